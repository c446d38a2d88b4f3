#!/usr/bin/env bash
# テストのビルドと実行（README のテストコマンド）。フォームを作るテストがあるので Xvfb 上で動かす。
set -eo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/Wellerex.Tests.vbproj -nologo -v q
cd tests/bin/Debug/net48
# 同時に走る別の実行と重ならないように: Mono のレジストリ（最近のファイルの一覧など）は HOME の下なので実行ごとの HOME、
# 表示番号の探し始めはプロセス番号から（xvfb-run -a が同じ番号を同時に選ばないように）
h="$(mktemp -d)"; trap 'rm -rf "$h"' EXIT
HOME="$h" MONO_IOMAP=all xvfb-run -a -n $((100 + $$ % 800)) mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe Wellerex.Tests.dll -parallel none
