''' <summary>
''' 起動画面。MyApplication_Startup が表示し（更新チェックの間）、FrmMain の Shown で破棄される。
''' </summary>
Public Class frmSplash

    Private Sub frmSplash_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' SYSTEM_VER は表示の前に Get_SystemVer が SYSVER.DAT から読んでいる。
        Lbl_Ver.Text = "Ver" & SYSTEM_VER
    End Sub

End Class
