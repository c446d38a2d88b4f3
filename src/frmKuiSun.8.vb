' Copies pile section data between this form's controls and the KKS block of a KRow record in
' Pile(KuHNum(0)). The Set routines read from row Pil_Ret into two radio buttons, the Cmb_gm30
' combo and two grids. The Get routines write the same controls back into row p, reversing each
' mapping. Per-row arrays are read from index 1 for grid row 0, while slot 0 of Kui_s holds the
' combo selection. Two radio-button handlers keep a text box's enabled state and a grid row header
' in step with the chosen option.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Windows.Forms
Partial Public Class frmKuiSun
	Inherits System.Windows.Forms.Form

    Private Sub Set_Grid_TgtKKS_Data(ByVal Grid As AEC_GRID)

        Dim i As Integer
        Dim bs As BindingSource

        With Grid
            ' m_in gives the number of filled rows, and each grid row i shows array element i+1.
            ' Elevation is formatted to three decimals and the other values to one.
            For i = 0 To Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.m_in - 1
                .Rows(i).HeaderCell.Value = CStr(i + 1)
                .Rows(i).Cells(0).Value = VB.Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.m_dHyoko(i + 1), "##0.000")
                If TypeOf .Columns(1) Is DataGridViewComboBoxColumn Then
                    bs = CType(CType(.Columns(1), DataGridViewComboBoxColumn).DataSource, BindingSource)
                    ' Kui_s holds an index into the combo column's list, so the cell shows the
                    ' list item at that position.
                    .Rows(i).Cells(1).Value = bs.List(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.Kui_s(i + 1))
                End If
                .Rows(i).Cells(2).Value = VB.Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.m_dAs(i + 1), "##0.0")
                .Rows(i).Cells(3).Value = VB.Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.m_dIs(i + 1), "##0.0")
                .Rows(i).Cells(4).Value = VB.Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.m_dI2(i + 1), "##0.0")
                .Rows(i).Cells(5).Value = VB.Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.m_dTgn(i + 1), "##0.0")
            Next
        End With

    End Sub
    Private Sub Get_Grid_TgtKKS_Data(ByVal Grid As AEC_GRID, ByVal p As Integer)

        Dim i As Integer
        Dim j As Integer
        Dim s As Integer
        Dim bs As BindingSource

        s = 0
        ' Commits any cell still being edited so that its typed text is included in the read
        ' below.
        Grid.EndEdit()

        With Grid

            For i = 0 To .RowCount - 1
                ' Counting stops at the first row with any blank cell. If rows 1 to 3 are full and
                ' row 4 lacks one value, s becomes 3, and filled rows after the gap are ignored.
                If Not (.Rows(i).Cells(0).Value <> "" And .Rows(i).Cells(1).Value <> "" And .Rows(i).Cells(2).Value <> "" And .Rows(i).Cells(3).Value <> "" And .Rows(i).Cells(4).Value <> "" And .Rows(i).Cells(5).Value <> "") Then Exit For
                s = s + 1
            Next i
            If s <> Pile(KuHNum(0)).KRow(p).Kui.KKS.m_in Then Pile(KuHNum(0)).KRow(p).Kui.KKS.m_in = s

            For i = 0 To Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.m_in - 1
                ' Val turns the cell text into a number and yields 0 when the text does not start
                ' with a number.
                Pile(KuHNum(0)).KRow(p).Kui.KKS.m_dHyoko(i + 1) = Val(.Rows(i).Cells(0).Value)
                If TypeOf .Columns(1) Is DataGridViewComboBoxColumn Then
                    bs = CType(CType(.Columns(1), DataGridViewComboBoxColumn).DataSource, BindingSource)
                    For j = 0 To bs.Count - 1
                        ' Finds the position of the chosen text in the combo list and stores that
                        ' position as Kui_s.
                        If .Rows(i).Cells(1).Value = bs.List(j) Then
                            Pile(KuHNum(0)).KRow(p).Kui.KKS.Kui_s(i + 1) = j
                            Exit For
                        End If
                    Next j
                    ' When no list item matches, the loop ends with j equal to bs.Count, so the
                    ' index falls back to 0.
                    If j = bs.Count Then Pile(KuHNum(0)).KRow(p).Kui.KKS.Kui_s(i + 1) = 0
                End If
                Pile(KuHNum(0)).KRow(p).Kui.KKS.m_dAs(i + 1) = Val(.Rows(i).Cells(2).Value)
                Pile(KuHNum(0)).KRow(p).Kui.KKS.m_dIs(i + 1) = Val(.Rows(i).Cells(3).Value)
                Pile(KuHNum(0)).KRow(p).Kui.KKS.m_dI2(i + 1) = Val(.Rows(i).Cells(4).Value)
                Pile(KuHNum(0)).KRow(p).Kui.KKS.m_dTgn(i + 1) = Val(.Rows(i).Cells(5).Value)
            Next
        End With

    End Sub
    Private Sub Set_KuiSgnKKS_Data()
        '------------------------------------------------------
        'Data が記録されている Pile(kuhnum(0)).krow(Pil_Ret).kui.kkSから GridofKuiSgn, GridofKuiTgtSgn に代入する
        '------------------------------------------------------

        If Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.m_iH = 0 Then
            ' An m_iH of 0 selects Opt_gm20, and any other value selects Opt_gm21. This matches
            ' Get_KuiSgnKKS_Data, which writes back 0 or 1.
            Opt_gm20.Checked = True
        Else
            Opt_gm21.Checked = True
        End If

        Cmb_gm30.SelectedIndex = Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.Kui_s(0)

        Call Set_Grid_KuiSgnKKS_Data(GridofKuiSgn)
        Call Set_Grid_TgtKKS_Data(GridofKuiTgtSgn)

    End Sub
    Private Sub GridofTgt_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofTgt.CellContentClick

    End Sub
    Private Sub Opt_gm10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm12.CheckedChanged, Opt_gm11.CheckedChanged, Opt_gm10.CheckedChanged

        ' All three options are handled here, so Txt_gm12 is enabled only while Opt_gm10 is
        ' checked.
        Txt_gm12.Enabled = Opt_gm10.Checked

    End Sub
    Private Sub Get_KuiSgnKKS_Data(ByVal p As Integer)

        If Opt_gm20.Checked = True Then
            Pile(KuHNum(0)).KRow(p).Kui.KKS.m_iH = 0
        Else
            Pile(KuHNum(0)).KRow(p).Kui.KKS.m_iH = 1
        End If

        Pile(KuHNum(0)).KRow(p).Kui.KKS.Kui_s(0) = Cmb_gm30.SelectedIndex
        Call Get_Grid_KuiSgnKKS_Data(GridofKuiSgn, p)
        Call Get_Grid_TgtKKS_Data(GridofKuiTgtSgn, p)

    End Sub
    Private Sub Opt_gm20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm21.CheckedChanged, Opt_gm20.CheckedChanged

        If Opt_gm20.Checked = True Then
            ' The second row header shows member wall thickness when Opt_gm20 is checked, and
            ' member height otherwise.
            GridofKuiSgn.Rows(1).HeaderCell.Value = "部材肉厚(mm)"
        Else
            GridofKuiSgn.Rows(1).HeaderCell.Value = "部材高さ(mm)"
        End If

    End Sub
End Class
