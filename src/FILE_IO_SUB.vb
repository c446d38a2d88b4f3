''' <summary>
''' ファイル入出力の補助
''' </summary>
Module FILE_IO_SUB
    ''' <summary>
    ''' 作業フォルダ（PIR_PATH\CAL\ など）を中身ごと削除し、空のフォルダにします。
    ''' 呼び出し側は直後にこのフォルダへ書き込む（開く・保存・ChkZIPData）。
    ''' </summary>
    Public Sub DeleteFolder(ByVal path As String)
        If System.IO.Directory.Exists(path) Then System.IO.Directory.Delete(path, True)
        System.IO.Directory.CreateDirectory(path)
    End Sub
End Module
