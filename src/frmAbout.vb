''' <summary>
''' ［ヘルプ］-［バージョン］で開く製品名とバージョンの表示。OK（Enter/Esc）で閉じる。
''' </summary>
Public Class frmAbout

    ''' <summary>
    ''' The label takes the shared SYSTEM_VER as it is at load time.
    ''' </summary>
    Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles Me.Load
        Lbl_Ver.Text = "Ver" & SYSTEM_VER
    End Sub

End Class
