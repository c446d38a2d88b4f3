''' <summary>
''' ファイル入出力の補助
''' </summary>
Module FILE_IO_SUB
    ''' <summary>
    ''' 作業フォルダ（PIR_PATH\CAL\ など）を中身ごと削除します。無ければ何もしません。
    ''' </summary>
    Public Sub DeleteFolder(ByVal path As String)
        If System.IO.Directory.Exists(path) Then System.IO.Directory.Delete(path, True)
    End Sub
End Module
