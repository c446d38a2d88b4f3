''' <summary>
''' Holds ten bar size labels, D13 to D41, in an array and fills combo boxes with the same labels in
''' the same order, so an index means the same label in both.
''' </summary>
Module Ctrl_Tool
    Public tkmj As String() = New String(9) {}
    Sub Set_tkmj()
        tkmj(0) = "D13"
        tkmj(1) = "D16"
        tkmj(2) = "D19"
        tkmj(3) = "D22"
        tkmj(4) = "D25"
        tkmj(5) = "D29"
        tkmj(6) = "D32"
        tkmj(7) = "D35"
        tkmj(8) = "D38"
        tkmj(9) = "D41"

    End Sub

    ''' <summary>
    ''' Clears first, so repeated calls don't duplicate items; a nonzero sw selects the first label,
    ''' while zero leaves nothing selected.
    ''' </summary>
    Sub Set_Cmb_TKK(ByVal Cmb As ComboBox, ByVal sw As Integer)

        Cmb.Items.Clear()
        Cmb.Items.Add("D13")
        Cmb.Items.Add("D16")
        Cmb.Items.Add("D19")
        Cmb.Items.Add("D22")
        Cmb.Items.Add("D25")
        Cmb.Items.Add("D29")
        Cmb.Items.Add("D32")
        Cmb.Items.Add("D35")
        Cmb.Items.Add("D38")
        Cmb.Items.Add("D41")


        If sw <> 0 Then
            Cmb.SelectedIndex = 0
        End If

    End Sub


End Module
