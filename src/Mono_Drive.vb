''' <summary>
''' 実行時ライブラリの ChDrive は、ドライブ文字のないパス（Linux/Mono の "/..."）を渡すと
''' ArgumentException になる。呼び出し側（ChDrive(PIR_PATH) など）はそのままにして、この同名の
''' Sub が先に解決される。ドライブのある Windows では元の ChDrive を呼び、ドライブのない環境では何もしない。
''' </summary>
Module Mono_Drive

    Public Sub ChDrive(ByVal Drive As String)
        If IO.Path.DirectorySeparatorChar = "\"c Then Microsoft.VisualBasic.FileSystem.ChDrive(Drive)
    End Sub

End Module
