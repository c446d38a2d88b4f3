''' <summary>
''' Dialog for one number: leaving the box reformats it to three decimals (Val reads text like "abc"
''' as 0). OK hands the value to FrmMain.Set_Cal_Chinka and closes, and Cancel just closes.
''' </summary>
Public Class frmChinka

    Private Sub frmChinka_Load(sender As Object, e As EventArgs) Handles Me.Load
        Txt_gm.Text = "0.000"
    End Sub

    Private Sub Txt_gm_Leave(sender As Object, e As EventArgs) Handles Txt_gm.Leave
        Txt_gm.Text = Format(Val(Txt_gm.Text), "#0.000")
    End Sub

    Private Sub Bt_OK_Click(sender As Object, e As EventArgs) Handles Bt_OK.Click

        Call FrmMain.Set_Cal_Chinka(Val(Txt_gm.Text))

        Me.Close()

    End Sub

    Private Sub Bt_Cancel_Click(sender As Object, e As EventArgs) Handles Bt_Cancel.Click
        Me.Close()
    End Sub
End Class
