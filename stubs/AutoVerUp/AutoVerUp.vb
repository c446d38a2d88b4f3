' AutoVerUp.exe（更新プログラム）のスタンドイン。
' 本物は Wellerex の起動時（引数 True/False = 起動時に最新バージョンをチェック）と
' メニュー［ヘルプ］-［更新バージョン］（引数 /update）で起動され、新しいバージョンを探して入れ替える。
' 終了コード: 0 = 最新バージョン（そのまま続行）、3 = 更新のため本体を終了させる。
' ここには更新の配布元がないので新しいバージョンは見つからず、常に 0 で終わる。
Module AutoVerUp

    Function Main(ByVal args() As String) As Integer
        Console.WriteLine("AutoVerUp (" & String.Join(" ", args) & "): 新しいバージョンは見つかりません。")
        Return 0
    End Function

End Module
