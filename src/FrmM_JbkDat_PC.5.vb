' Event handlers for a data-entry form built from text boxes Txt_gm0200 to Txt_gm0233, two length
' grids, checkboxes and help buttons. Entering a field or grid cell redraws an illustration in a
' Pic_bm/Pic_gm pair and shows a status-bar message for that field. Leaving a field or grid passes
' its contents to Leave_Txt_gm02 or a Get_Grid_ routine. The text box handlers get segment and
' item numbers from the control's name, so names must keep the "Txt_gm" plus four-digit pattern.
' MD_TXT_SEL_FLG is shared by Enter, MouseDown and Leave to decide when a click selects all text.
Imports System.Windows.Forms.MouseEventArgs
Imports System.Windows.Forms.Keys
Imports System.Drawing.Image
Imports System.Windows.Forms
Imports System.Drawing

Partial Class FrmM_JbkDat_PC
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Redraws picture pair 0 for the cell just entered. It uses mode 1 with row 0 when the first
    ''' row is current and Chk_gm0211 is ticked, and mode 2 with the last row index when the last
    ''' row is current and Chk_gm0212 is ticked. Otherwise it uses mode 0 with row 0.
    ''' </summary>
    Private Sub GridofGLength_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles GridofGLength.CellEnter
        Dim MyRow As Integer

        ' With neither end checkbox ticked, no end row can be marked, so the picture is cleared
        ' without reading the grid.
        If Chk_gm0211.Checked = False And Chk_gm0212.Checked = False Then
            Draw_PCData.DrawUkehari_D(Pic_bm(0), Pic_gm(0), 0, 0)
            Exit Sub
        End If

        Try
            MyRow = GridofGLength.CurrentCell.RowIndex

            ' In a one-row grid, row 0 is both first and last. This branch wins when Chk_gm0211 is
            ' ticked; otherwise the ElseIf applies when Chk_gm0212 is ticked.
            If MyRow = 0 And Chk_gm0211.Checked Then
                Draw_PCData.DrawUkehari_D(Pic_bm(0), Pic_gm(0), 1, MyRow)
            ElseIf MyRow = GridofGLength.RowCount - 1 And Chk_gm0212.Checked Then
                Draw_PCData.DrawUkehari_D(Pic_bm(0), Pic_gm(0), 2, MyRow)
            Else
                Draw_PCData.DrawUkehari_D(Pic_bm(0), Pic_gm(0), 0, 0)
            End If
        Catch ex As Exception
            ' If the grid has no current cell, reading RowIndex throws, and the picture falls back
            ' to mode 0.
            Draw_PCData.DrawUkehari_D(Pic_bm(0), Pic_gm(0), 0, 0)
        End Try

    End Sub
    ''' <summary>
    ''' Makes the same drawing choice as Chk_gm0201_Enter: the plain drawing while Chk_gm0201 is
    ''' unticked, otherwise the shape data read from GridofPCJBK_Uke.
    ''' </summary>
    Private Sub Gpb_gm200_MouseEnter(sender As Object, e As EventArgs) Handles Gpb_gm0203.MouseEnter
        If Chk_gm0201.Checked = False Then
            Draw_PCData.DrawUkehari_T(Pic_bm(0), Pic_gm(0))
        Else
            Draw_PCData.DrawUkeHari_KeijoData(Pic_bm(0), Pic_gm(0), GridofPCJBK_Uke) '形状データを表示
        End If
    End Sub
    ''' <summary>
    ''' Leaving a grid reads its whole contents back through the matching Get_ routine, so cell
    ''' edits are collected when focus leaves the grid.
    ''' </summary>
    Private Sub GridofGLength_Leave(sender As Object, e As EventArgs) Handles GridofGLength.Leave
        Get_Grid_GLength_Data(GridofGLength)
    End Sub
    Private Sub GridofHoroLen_Leave(sender As Object, e As EventArgs) Handles GridofHoroLen.Leave
        Get_Grid_HoroLen_Data(GridofHoroLen)

    End Sub
    ''' <summary>
    ''' Each click flips MD_TXT_SEL_FLG, and text is selected only when the flag becomes True. Enter
    ''' and Leave reset it to False, so the first click after focus arrives selects all text and the
    ''' second leaves the caret where clicked. Later clicks keep alternating.
    ''' </summary>
    Private Sub Txt_gm_MouseDown(sender As Object, e As MouseEventArgs) _
        Handles Txt_gm0200.MouseDown, _
                Txt_gm0201.MouseDown, _
                Txt_gm0202.MouseDown, _
                Txt_gm0203.MouseDown, _
                Txt_gm0204.MouseDown, _
                Txt_gm0205.MouseDown, _
                Txt_gm0206.MouseDown, _
                Txt_gm0207.MouseDown, _
                Txt_gm0208.MouseDown, _
                Txt_gm0209.MouseDown, _
                Txt_gm0210.MouseDown, _
                Txt_gm0211.MouseDown, _
                Txt_gm0212.MouseDown, _
                Txt_gm0213.MouseDown, _
                Txt_gm0214.MouseDown, _
                Txt_gm0215.MouseDown, _
                Txt_gm0216.MouseDown, _
                Txt_gm0217.MouseDown, _
                Txt_gm0218.MouseDown, _
                Txt_gm0219.MouseDown, _
                Txt_gm0220.MouseDown, _
                Txt_gm0221.MouseDown, _
                Txt_gm0222.MouseDown, _
                Txt_gm0223.MouseDown, _
                Txt_gm0224.MouseDown, _
                Txt_gm0225.MouseDown, _
                Txt_gm0226.MouseDown, _
                Txt_gm0227.MouseDown, _
                Txt_gm0228.MouseDown, _
                Txt_gm0229.MouseDown, _
                Txt_gm0230.MouseDown, _
                Txt_gm0231.MouseDown, _
                Txt_gm0232.MouseDown, _
                Txt_gm0233.MouseDown

        Dim MyTxt As TextBox

        ' sender is assigned to a TextBox without a check, so this handler must be attached only
        ' to TextBox controls.
        MyTxt = sender

        If Not (MD_TXT_SEL_FLG) Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If
        If (MD_TXT_SEL_FLG) Then
            MyTxt.SelectAll()
        End If

    End Sub
    Private Sub Txt_gm_Leave _
        (sender As Object, _
         e As EventArgs) _
         Handles Txt_gm0200.Leave, _
                 Txt_gm0201.Leave, _
                 Txt_gm0202.Leave, _
                 Txt_gm0203.Leave, _
                 Txt_gm0204.Leave, _
                 Txt_gm0205.Leave, _
                 Txt_gm0206.Leave, _
                 Txt_gm0207.Leave, _
                 Txt_gm0208.Leave, _
                 Txt_gm0209.Leave, _
                 Txt_gm0210.Leave, _
                 Txt_gm0211.Leave, _
                 Txt_gm0212.Leave, _
                 Txt_gm0213.Leave, _
                 Txt_gm0214.Leave, _
                 Txt_gm0215.Leave, _
                 Txt_gm0216.Leave, _
                 Txt_gm0217.Leave, _
                 Txt_gm0218.Leave, _
                 Txt_gm0219.Leave, _
                 Txt_gm0220.Leave, _
                 Txt_gm0221.Leave, _
                 Txt_gm0222.Leave, _
                 Txt_gm0223.Leave, _
                 Txt_gm0224.Leave, _
                 Txt_gm0225.Leave, _
                 Txt_gm0226.Leave, _
                 Txt_gm0227.Leave, _
                 Txt_gm0228.Leave, _
                 Txt_gm0229.Leave, _
                 Txt_gm0230.Leave, _
                 Txt_gm0231.Leave, _
                 Txt_gm0232.Leave, _
                 Txt_gm0233.Leave

        Dim MyNameindex As Integer '入力中の項目
        Dim MyCategory As Integer '項目

        Dim MyTxt As TextBox

        MyTxt = sender

        ' For Txt_gm0215, characters 8 to 10 are "215", giving category 2 and item 15.
        MyNameindex = CInt(Mid(MyTxt.Name, 8, 3))
        MyCategory = Int(MyNameindex / 100)
        MyNameindex = MyNameindex - MyCategory * 100

        ' Resetting the flag here makes the next click after focus returns select all text again.
        MD_TXT_SEL_FLG = False
        ' Only the item number within the segment is passed, for example 15 for Txt_gm0215.
        Leave_Txt_gm02(MyNameindex, MyTxt)

    End Sub
    Private Sub Txt_gm_Enter(sender As Object, e As EventArgs) _
        Handles Txt_gm0200.Enter, _
                Txt_gm0201.Enter, _
                Txt_gm0202.Enter, _
                Txt_gm0203.Enter, _
                Txt_gm0204.Enter, _
                Txt_gm0205.Enter, _
                Txt_gm0206.Enter, _
                Txt_gm0207.Enter, _
                Txt_gm0208.Enter, _
                Txt_gm0209.Enter, _
                Txt_gm0210.Enter, _
                Txt_gm0211.Enter, _
                Txt_gm0212.Enter, _
                Txt_gm0213.Enter, _
                Txt_gm0214.Enter, _
                Txt_gm0215.Enter, _
                Txt_gm0216.Enter, _
                Txt_gm0217.Enter, _
                Txt_gm0218.Enter, _
                Txt_gm0219.Enter, _
                Txt_gm0220.Enter, _
                Txt_gm0221.Enter, _
                Txt_gm0222.Enter, _
                Txt_gm0223.Enter, _
                Txt_gm0224.Enter, _
                Txt_gm0225.Enter, _
                Txt_gm0226.Enter, _
                Txt_gm0227.Enter, _
                Txt_gm0228.Enter, _
                Txt_gm0229.Enter, _
                Txt_gm0230.Enter, _
                Txt_gm0231.Enter, _
                Txt_gm0232.Enter, _
                Txt_gm0233.Enter

        Dim MyNameIndex As Integer '入力中の項目
        Dim MySegment As Integer '項目
        Dim MyIndex(1) As Integer
        Dim MyMagazine As Integer '弾倉

        Dim MyTxt As TextBox

        MyTxt = sender
        ' For Txt_gm0215, characters 9 and 10 give item 15, and characters 7 and 8 give segment
        ' "02", which is 2.
        MyNameIndex = Val(Mid(MyTxt.Name, 9, 2))
        MySegment = Val(Mid(MyTxt.Name, 7, 2))

        MD_TXT_SEL_FLG = False
        ' Only segment 2 draws anything; other segments go straight to the status message.
        Select Case MySegment
            Case 2
                Select Case MyNameIndex
                    Case 3 To 7
                        Draw_PCData.DrawUkehari_T(Pic_bm(0), Pic_gm(0))

                    Case 8, 9
                        Draw_PCData.DrawUkehari_D(Pic_bm(0), Pic_gm(0), 0, 0) '0:データ消去

                    ' Items 19 and 21 pass 3 to Set_DrawTifuku, and items 20 and 22 pass 6.
                    Case 19, 20, 21, 22
                        If MyNameIndex = 19 Or MyNameIndex = 21 Then
                            MyMagazine = 3
                        Else
                            MyMagazine = 6
                        End If
                        Set_DrawTifuku(MyMagazine)
                    Case 23 To 28
                        Draw_PCData.DrawKurumaDome(Pic_bm(3), Pic_gm(3))

                    Case 30, 32
                        ' MyMagazine has not been assigned on this path, so it is still 0 and the
                        ' first grid row is marked, matching the first-row case in
                        ' GridofGLength_CellEnter.
                        Draw_PCData.DrawUkehari_D(Pic_bm(0), Pic_gm(0), 1, MyMagazine) ' 1: H上の点

                    Case 31, 33
                        ' Items 31 and 33 mark the last grid row; with 5 rows this passes row
                        ' index 4.
                        MyMagazine = GridofGLength.RowCount - 1
                        Draw_PCData.DrawUkehari_D(Pic_bm(0), Pic_gm(0), 2, MyMagazine)

                End Select

        End Select

        ' The message source is told which control is active before the status-bar text is looked
        ' up by segment and item.
        Msg_Lst.Set_Type_Number(sender)
        ToolStripStatusLabel1.Text = _
        Msg_Lst.Disp_Msg(MySegment, 0, MyNameIndex)

    End Sub
    Private Sub Chk_gm0200_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_gm0200.CheckedChanged
        ' Ticking or unticking Chk_gm0200 recomputes the HoroLen grid column widths.
        Set_Grid_HoroLen_Width(GridofHoroLen) '3.0.15
    End Sub
    Private Sub Chk_gm0201_Enter(sender As Object, e As EventArgs) Handles Chk_gm0201.Enter
        If Chk_gm0201.Checked = False Then
            Draw_PCData.DrawUkehari_T(Pic_bm(0), Pic_gm(0))
        Else
            Draw_PCData.DrawUkeHari_KeijoData(Pic_bm(0), Pic_gm(0), GridofPCJBK_Uke) '形状データを表示
        End If

    End Sub
    ''' <summary>
    ''' The segment and help index come from the button name. For Bt_Help0204, characters 8 and 9
    ''' give segment 2 and character 11 gives index 4, so only a single-digit last part is read. The
    ''' help program Msg_Lst.HlpEXE is then started with the looked-up help name as its argument.
    ''' </summary>
    Private Sub Bt_Help0000_Click(sender As Object, e As EventArgs) Handles _
        Bt_Help0204.Click, _
        Bt_Help0205.Click, _
        Bt_Help0207.Click, _
        Bt_Help0208.Click

        Dim MyBtn As Button
        Dim MySegment As Integer
        Dim MyNameIndex As Integer

        MyBtn = sender

        MySegment = Val(Mid(MyBtn.Name, 8, 2))
        MyNameIndex = Val(Mid(MyBtn.Name, 11, 1))

        Process.Start _
                     (Msg_Lst.HlpEXE,
                      Msg_Lst.HlpNm(MySegment, MyNameIndex)) '0: ヘルプ番号

    End Sub
End Class
