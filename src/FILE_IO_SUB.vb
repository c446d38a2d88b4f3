''' <summary>
''' ファイル入出力の補助
''' </summary>
Module FILE_IO_SUB
    ''' <summary>
    ''' 作業フォルダ（PIR_PATH\CAL\ など）を中身ごと削除し、空のフォルダにします。
    ''' 新規作成・開く（ChkZIPData）と保存（File_SaveData）はこのフォルダがある前提で使います。
    ''' </summary>
    Public Sub DeleteFolder(ByVal path As String)
        If System.IO.Directory.Exists(path) Then System.IO.Directory.Delete(path, True)
        System.IO.Directory.CreateDirectory(path)
    End Sub
End Module
