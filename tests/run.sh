#!/usr/bin/env bash
# テストのビルドと実行（README のテストコマンド）。フォームを作るテストがあるので Xvfb 上で動かす。
set -eo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/Wellerex.Tests.vbproj -nologo -v q
cd tests/bin/Debug/net48
MONO_IOMAP=all xvfb-run -a mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe Wellerex.Tests.dll -parallel none
