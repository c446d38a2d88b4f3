' Handles one data tab of the form: it detects unsaved edits, redraws preview pictures when grids
' or options change, checks a computed length against an entered total, and manages the editable
' list of Horo sections. ChkTabData_Jbk compares the working Blgdata against the Chk_Blg snapshot
' field by field. The Horo handlers share form-level state (HoroNumber, HoroCstmNm, FHN, Horo_C,
' Horo_Index, Horo_T) and reach the edit dialog through frmHoroList. Selecting a combo entry
' copies it into Horo_T, recalculates it, redraws it and refills its grids. Navigation, delete and
' load all end by changing that selection.
Imports AS_MSGBOX

Partial Public Class FrmM_JbkDat_PC
    Inherits System.Windows.Forms.Form

    ' 変更なしのチェック
    Public Function ChkTabData_Jbk() As Integer

        ' Starts at 0 for "no change"; any differing field sets it to -1, and it is never reset.
        Dim CC As Integer = 0

        If Blgdata.Jobuko.PC.sw_Uke <> Chk_Blg.Jobuko.PC.sw_Uke Then
            CC = -1
        End If

        ' ホロー断面測定値
        If Blgdata.Jobuko.PC.Hr.np <> Chk_Blg.Jobuko.PC.Hr.np Then
            CC = -1
        Else
            ' Hr points are compared only when both sides have the same count, so the loops never
            ' read past the shorter array. Lengths and heights count as equal within 0.001, e.g.
            ' 2.5004 against 2.5000 differs by 0.0004 and is treated as unchanged.
            For i = 0 To Blgdata.Jobuko.PC.Hr.np - 1
                If Math.Abs(Blgdata.Jobuko.PC.Hr.L(i) - Chk_Blg.Jobuko.PC.Hr.L(i)) >= 0.001 Then
                    CC = -1
                End If
                If Math.Abs(Blgdata.Jobuko.PC.Hr.H(i) - Chk_Blg.Jobuko.PC.Hr.H(i)) >= 0.001 Then
                    CC = -1
                End If
            Next
        End If

        ' 受梁端のある場合の受け梁形状
        For i = 0 To 6
            If Math.Abs(Blgdata.Jobuko.PC.Ukehari.a(i) - Chk_Blg.Jobuko.PC.Ukehari.a(i)) >= 0.001 Then
                CC = -1
            End If
        Next
        ' 受梁端のない場合の受け梁断面詳細
        If Blgdata.Jobuko.PC.Ukehari.Np = Chk_Blg.Jobuko.PC.Ukehari.Np Then
            For i = 0 To Blgdata.Jobuko.PC.Ukehari.Np - 1
                If Math.Abs(Blgdata.Jobuko.PC.Ukehari.Dn(i).a - Chk_Blg.Jobuko.PC.Ukehari.Dn(i).a) >= 0.001 Then
                    CC = -1
                End If
                If Math.Abs(Blgdata.Jobuko.PC.Ukehari.Dn(i).b - Chk_Blg.Jobuko.PC.Ukehari.Dn(i).b) >= 0.001 Then
                    CC = -1
                End If
                If Math.Abs(Blgdata.Jobuko.PC.Ukehari.Dn(i).c - Chk_Blg.Jobuko.PC.Ukehari.Dn(i).c) >= 0.001 Then
                    CC = -1
                End If
            Next
        Else
            CC = -1
        End If

        ' Each of these settings is held as a pair (indexes 0 and 1), compared exactly.
        For i = 0 To 1
            If Blgdata.Jobuko.PC.sw_PC_hnj(i) <> Chk_Blg.Jobuko.PC.sw_PC_hnj(i) Then
                CC = -1
            End If
            If Blgdata.Jobuko.PC.sw_UkeHri(i) <> Chk_Blg.Jobuko.PC.sw_UkeHri(i) Then
                CC = -1
            End If
            If Blgdata.Jobuko.PC.Ukehari.tsw(i) <> Chk_Blg.Jobuko.PC.Ukehari.tsw(i) Then
                CC = -1
            End If
            If Blgdata.Jobuko.PC.Ukehari.d(i) <> Chk_Blg.Jobuko.PC.Ukehari.d(i) Then
                CC = -1
            End If
            If Blgdata.Jobuko.PC.Ukehari.e(i) <> Chk_Blg.Jobuko.PC.Ukehari.e(i) Then
                CC = -1
            End If
        Next


        If Blgdata.Jobuko.PC.sw_PCh_hk <> Chk_Blg.Jobuko.PC.sw_PCh_hk Then
            CC = -1
        End If
        If Blgdata.Jobuko.PC.UkeDan <> Chk_Blg.Jobuko.PC.UkeDan Then
            CC = -1
        End If
        If Blgdata.Jobuko.PC.U_Gnma <> Chk_Blg.Jobuko.PC.U_Gnma Then
            CC = -1
        End If

        If Blgdata.HoroNum <> Chk_Blg.HoroNum Then
            CC = -1
        End If

        ' ChkHoroNumber is the recorded entry count; it must equal the current built-in plus
        ' custom count before any entries are compared one by one.
        If ChkHoroNumber <> HoroNumber + HoroCstmNm Then
            CC = -1
        Else
            For j = 0 To ChkHoroNumber - 1
                If Chk_Blg.Jobuko.PC.Horo(j).Name <> Blgdata.Jobuko.PC.Horo(j).Name Then
                    CC = -1
                End If
                If Chk_Blg.Jobuko.PC.Horo(j).Np <> Blgdata.Jobuko.PC.Horo(j).Np Then
                    CC = -1
                Else
                    If Chk_Blg.Jobuko.PC.Horo.Length > j Then
                        For i = 0 To Chk_Blg.Jobuko.PC.Horo(j).Np - 1
                            If Chk_Blg.Jobuko.PC.Horo(j).PCK(i).X <> Blgdata.Jobuko.PC.Horo(j).PCK(i).X Then
                                CC = -1
                            End If
                            If Chk_Blg.Jobuko.PC.Horo(j).PCK(i).Y <> Blgdata.Jobuko.PC.Horo(j).PCK(i).Y Then
                                CC = -1
                            End If
                            If Chk_Blg.Jobuko.PC.Horo(j).PCK(i).Kei <> Blgdata.Jobuko.PC.Horo(j).PCK(i).Kei Then
                                CC = -1
                            End If
                            ' Once CC is -1, whether from this entry or any earlier check, the
                            ' loops stop early, since the result can no longer change.
                            If CC = -1 Then
                                Exit For
                            End If
                        Next
                    Else
                        CC = -1
                    End If
                End If
                ' Each entry carries 32 PC values, all compared exactly.
                For i = 0 To 31
                    If Chk_Blg.Jobuko.PC.Horo(j).PC(i) <> Blgdata.Jobuko.PC.Horo(j).PC(i) Then
                        CC = -1
                    End If
                    If CC = -1 Then
                        Exit For
                    End If
                Next
                If CC = -1 Then
                    Exit For
                End If
            Next
        End If

        If Blgdata.Jobuko.PC.sw_Hro <> Chk_Blg.Jobuko.PC.sw_Hro Then
            CC = -1
        Else
            ' The Horo_T values are compared only when sw_Hro is nonzero on both sides.
            If Blgdata.Jobuko.PC.sw_Hro <> 0 Then
                For i = 0 To 31
                    If Chk_Blg.Jobuko.PC.Horo_T.PC(i) <> Blgdata.Jobuko.PC.Horo_T.PC(i) Then
                        CC = -1
                    End If
                    If CC = -1 Then
                        Exit For
                    End If
                Next
            End If
        End If

        If Blgdata.Jobuko.PC.HoroCnt <> Chk_Blg.Jobuko.PC.HoroCnt Then
            CC = -1
        End If

        If Blgdata.Jobuko.PC.WM_Hba <> Chk_Blg.Jobuko.PC.WM_Hba Then
            CC = -1
        End If
        If Blgdata.Jobuko.PC.H_Gnma <> Chk_Blg.Jobuko.PC.H_Gnma Then
            CC = -1
        End If
        If Blgdata.Jobuko.PC.K_Gnma <> Chk_Blg.Jobuko.PC.K_Gnma Then
            CC = -1
        End If

        If Blgdata.Jobuko.PC.HDanse <> Chk_Blg.Jobuko.PC.HDanse Then
            CC = -1
        End If
        If Blgdata.Jobuko.PC.KDanse <> Chk_Blg.Jobuko.PC.KDanse Then
            CC = -1
        End If
        If Blgdata.Jobuko.PC.HoroKJ <> Chk_Blg.Jobuko.PC.HoroKJ Then
            CC = -1
        End If
        If Blgdata.HNum <> Chk_Blg.HNum Then
            CC = -1
        Else
            ' Horo here is read from index 1 to HNum, so slot 0 takes no part in the comparison.
            For i = 1 To Blgdata.HNum
                If Blgdata.Horo(i).p1 <> Chk_Blg.Horo(i).p1 Then
                    CC = -1
                End If
                If Blgdata.Horo(i).p2 <> Chk_Blg.Horo(i).p2 Then
                    CC = -1
                End If
                If Blgdata.Horo(i).Ny <> Chk_Blg.Horo(i).Ny Then
                    CC = -1
                End If
                If Blgdata.Horo(i).L(0) <> Chk_Blg.Horo(i).L(0) Then
                    CC = -1
                End If
                If Blgdata.Horo(i).L(1) <> Chk_Blg.Horo(i).L(1) Then
                    CC = -1
                End If
                If Blgdata.Horo(i).P(0) <> Chk_Blg.Horo(i).P(0) Then
                    CC = -1
                End If
                If Blgdata.Horo(i).P(1) <> Chk_Blg.Horo(i).P(1) Then
                    CC = -1
                End If
                If Blgdata.Horo(i).Q(0) <> Chk_Blg.Horo(i).Q(0) Then
                    CC = -1
                End If
                If Blgdata.Horo(i).Q(1) <> Chk_Blg.Horo(i).Q(1) Then
                    CC = -1
                End If
            Next
        End If

        If Blgdata.Jobuko.PC.HosoAtsu <> Chk_Blg.Jobuko.PC.HosoAtsu Then
            CC = -1
        End If

        ' Both Tifuku sets (0 and 1) and their matching sw_Rn_Hs switches are compared.
        For i = 0 To 1
            If Blgdata.Jobuko.PC.Tifuku(i).Haba_d <> Chk_Blg.Jobuko.PC.Tifuku(i).Haba_d Then
                CC = -1
            End If
            If Blgdata.Jobuko.PC.Tifuku(i).Haba_u <> Chk_Blg.Jobuko.PC.Tifuku(i).Haba_u Then
                CC = -1
            End If
            If Blgdata.Jobuko.PC.Tifuku(i).Pattern <> Chk_Blg.Jobuko.PC.Tifuku(i).Pattern Then
                CC = -1
            End If
            If Blgdata.Jobuko.PC.sw_Rn_Hs(i) <> Chk_Blg.Jobuko.PC.sw_Rn_Hs(i) Then
                CC = -1
            End If
        Next

        If Blgdata.Jobuko.PC.T_Gnma <> Chk_Blg.Jobuko.PC.T_Gnma Then
            CC = -1
        End If
        If Blgdata.Jobuko.PC.Hoso_Gnma <> Chk_Blg.Jobuko.PC.Hoso_Gnma Then
            CC = -1
        End If
        If Blgdata.Jobuko.PC.CS_Gnma <> Chk_Blg.Jobuko.PC.CS_Gnma Then
            CC = -1
        End If
        If Blgdata.Jobuko.PC.CS_b <> Chk_Blg.Jobuko.PC.CS_b Then
            CC = -1
        End If
        If Blgdata.Jobuko.PC.CS_h <> Chk_Blg.Jobuko.PC.CS_h Then
            CC = -1
        End If
        For i = 0 To 3
            If Blgdata.Jobuko.PC.CS_sw(i) <> Chk_Blg.Jobuko.PC.CS_sw(i) Then
                CC = -1
            End If
            If Blgdata.Jobuko.PC.CS_Ps(i) <> Chk_Blg.Jobuko.PC.CS_Ps(i) Then
                CC = -1
            End If
        Next
        ' Returns 0 when every compared field matches and -1 otherwise; callers can use it to
        ' decide whether there is anything to save.
        Return CC

    End Function

    ''' <summary>
    ''' Redraws the shape preview in picture 0 from the grid's contents. The three grid handlers
    ''' below do the same, so the drawing follows edits, value changes and focus.
    ''' </summary>
    Private Sub GridofPCJBK_Uke_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GridofPCJBK_Uke.CellEndEdit
        Dim Grid As AEC_GRID = sender
        DrawUkeHari_KeijoData(Pic_bm(0), Pic_gm(0), Grid)
    End Sub

    Private Sub GridofPCJBK_Uke_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles GridofPCJBK_Uke.CellValueChanged
        Dim Grid As AEC_GRID = sender
        DrawUkeHari_KeijoData(Pic_bm(0), Pic_gm(0), Grid)
    End Sub

    Private Sub GridofPCJBK_Uke_Enter(sender As Object, e As EventArgs) Handles GridofPCJBK_Uke.Enter
        Dim Grid As AEC_GRID = sender
        DrawUkeHari_KeijoData(Pic_bm(0), Pic_gm(0), Grid)
    End Sub

    Private Sub Chk_gm0201_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_gm0201.CheckedChanged
        ' Unchecked shows the panel inputs and draws from them with DrawUkehari_T. Checked hides
        ' the panel, shows the grid and draws from the grid. The two length labels are enabled
        ' only in panel mode, where Chk_Ukehari_Length fills them.
        If Chk_gm0201.Checked = False Then
            Pnl_gm0200.Visible = True
            GridofPCJBK_Uke.Visible = False
            Lbl_gm0211.Enabled = True
            Lbl_gm0212.Enabled = True
            DrawUkehari_T(Pic_bm(0), Pic_gm(0))
        Else
            Pnl_gm0200.Visible = False
            GridofPCJBK_Uke.Visible = True
            Lbl_gm0211.Enabled = False
            Lbl_gm0212.Enabled = False
            DrawUkeHari_KeijoData(Pic_bm(0), Pic_gm(0), GridofPCJBK_Uke)
        End If
    End Sub

    ' 受梁長さの計算
    Private Sub Chk_Ukehari_Length()

        ' Computes a total length from seven text boxes and shows it, colour-coded against the
        ' total typed in Txt_gm20(10).
        Dim i, n As Integer
        Dim L(6) As Double
        Dim UkeL As Double = 0

        ' L(0)..L(6) come from Txt_gm20(3)..Txt_gm20(9); Val turns empty or non-numeric text into
        ' 0.
        For i = 0 To 6
            L(i) = Val(Txt_gm20(i + 3).Text)
        Next

        If Blgdata.Kihon.UkehariPos = 0 Then    ' 上面
            n = Blgdata.Num(1)                  ' 側面杭本数
        Else                                    ' 中間
            n = Blgdata.Num(0)                  ' 正面杭本数
        End If
        ' Example: L(1)=0.5, L(2)=0.3, L(3)=1.0, L(4)=2.0 and n=3 give 1.0 + 1.2 + 2.0 + 2.0 =
        ' 6.2. With n=1 the L(4) term becomes negative, because (n-2) is -1.
        UkeL = L(1) * 2 + (n - 1) * L(2) * 2 + (n - 1) * L(3) + (n - 2) * L(4)
        Lbl_gm0212.Text = Format(UkeL, "#0.000")
        ' The match is a text comparison of formatted strings. "6.200" turns the label blue, but
        ' "6.2" typed in the box does not match and shows red.
        If Txt_gm20(10).Text = Lbl_gm0212.Text Then
            Lbl_gm0212.ForeColor = Color.Blue
        Else
            Lbl_gm0212.ForeColor = Color.Red
        End If

    End Sub

    Private Sub Cmb_gm0200_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm0200.SelectedIndexChanged
        Dim Hnum As Integer

        Dim Cmb As ComboBox = sender

        ' Stores the shown text in the shared Moji field for use elsewhere.
        Moji = Cmb.Text
        Hnum = Cmb.SelectedIndex

        ' Unless SAVEDATA_Hro is set, the selection is copied into the working Horo_T. With
        ' Chk_gm0202 checked, the copy happens only when the name differs, so a customised Horo_T
        ' of the same section is kept.
        If SAVEDATA_Hro = False Then
            If Chk_gm0202.Checked = False Then
                Blgdata.Jobuko.PC.Horo_T.Copy(Blgdata.Jobuko.PC.Horo(Hnum), 0, Blgdata.Jobuko.PC.sw_Hrs)
            Else
                If Blgdata.Jobuko.PC.Horo_T.Name <> Blgdata.Jobuko.PC.Horo(Hnum).Name Then
                    Blgdata.Jobuko.PC.Horo_T.Copy(Blgdata.Jobuko.PC.Horo(Hnum), 0, Blgdata.Jobuko.PC.sw_Hrs)
                End If
            End If
        End If
        ' Both the list entry and Horo_T are recalculated with the value in Txt_gm0216 before
        ' drawing, so the picture and grids use the current value.
        Blgdata.Jobuko.PC.Horo(Hnum).Cal_HoroShgn(Val(Txt_gm0216.Text))
        Blgdata.Jobuko.PC.Horo_T.Cal_HoroShgn(Val(Txt_gm0216.Text))

        Call DrawHoro(Hnum, Pic_bm(1), Pic_gm(1), Cmb, 0)

        ' The loop runs once (i = 0) and fills grids 0 and 1 with parts 0 and 1 of the selected
        ' entry.
        For i = 0 To 0
            Call Set_Grid_Horo_Data(GridofHoro(i * 2 + 0), Hnum, 0, i)
            Call Set_Grid_Horo_Data(GridofHoro(i * 2 + 1), Hnum, 1, i)
        Next
        ' The edit and delete buttons are enabled only for entries whose sw_Edt is nonzero.
        If Blgdata.Jobuko.PC.Horo(Hnum).sw_Edt = 0 Then
            Btn_gm0221.Enabled = False
            Btn_gm0222.Enabled = False
        Else
            Btn_gm0221.Enabled = True
            Btn_gm0222.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Order matters: fill the grid, then mark its check data, then size it, then draw the picture
    ''' for row 1, column 1.
    ''' </summary>
    Private Sub SetChk_Grid_HoroLen_Data(Grid As AEC_GRID)
        Set_Grid_HoroLen_Data(Grid, Blgdata.Kihon.UkehariPos)
        Set_Grid_HoroLen_Chk_Data(Grid)
        Set_Grid_HoroLen_Width(Grid)
        Draw_PCData.DrawHoroLength(1, 1, Grid, Pic_bm(2), Pic_gm(2))
    End Sub

    Private Sub Set_Grid_HoroLen_Width(ByVal Grid As AEC_GRID)

        ' HGyo is 1-based, so row HGyo-1 is made current, in column 0.
        Grid.CurrentCell = Grid.Item(0, HGyo - 1)
        Grid.Columns(12).Visible = Chk_gm0200.Checked
        Grid.Columns(13).Visible = Chk_gm0200.Checked
        Dim N As Integer
        ' Twelve columns are counted normally, fourteen when columns 12 and 13 are shown. Every
        ' column is assumed to be as wide as column 0.
        If Chk_gm0200.Checked = False Then
            N = 12
        Else
            N = 14
        End If
        ' Example: row headers 40, column width 60, N=14 gives 40 + 840 + 2 = 882, or 899 with the
        ' extra 17 pixels added above five rows.
        If Grid.RowCount > 5 Then
            Grid.Width = Grid.RowHeadersWidth + Grid.Columns(0).Width * N + 2 + 17
        Else
            Grid.Width = Grid.RowHeadersWidth + Grid.Columns(0).Width * N + 2
        End If

    End Sub

    Private Sub GridofHoroLen_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofHoroLen.CellClick

        ' HGyo and HRet hold the current row and column as 1-based numbers for DrawHoroLength,
        ' which redraws picture 2 for that cell.
        HGyo = GridofHoroLen.CurrentCell.RowIndex + 1
        HRet = GridofHoroLen.CurrentCell.ColumnIndex + 1

        Call DrawHoroLength(HGyo, HRet, GridofHoroLen, Pic_bm(2), Pic_gm(2))

    End Sub

    Private Sub GridofHoroLen_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles GridofHoroLen.CellEnter

        HGyo = GridofHoroLen.CurrentCell.RowIndex + 1
        HRet = GridofHoroLen.CurrentCell.ColumnIndex + 1

        Call DrawHoroLength(HGyo, HRet, GridofHoroLen, Pic_bm(2), Pic_gm(2))

    End Sub

    Private Sub GridofHoroLen_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GridofHoroLen.CellEndEdit
        ' Only columns 6 to 11 feed the check data, so edits elsewhere skip the recheck.
        If GridofHoroLen.CurrentCell.ColumnIndex >= 6 And GridofHoroLen.CurrentCell.ColumnIndex <= 11 Then
            Call Set_Grid_HoroLen_Chk_Data(GridofHoroLen)
        End If
    End Sub

    Private Sub GridofHoroLen_CurrentCellChanged(sender As Object, e As EventArgs) Handles GridofHoroLen.CurrentCellChanged
        ' The current cell is cleared (Nothing) when the grid is emptied or, under Mono, when its handle is made.
        If GridofHoroLen.CurrentCell Is Nothing Then Exit Sub

        ' Same 1-based row and column update as the click and enter handlers, so keyboard moves
        ' also redraw the picture.
        HGyo = GridofHoroLen.CurrentCell.RowIndex + 1
        HRet = GridofHoroLen.CurrentCell.ColumnIndex + 1

        Call DrawHoroLength(HGyo, HRet, GridofHoroLen, Pic_bm(2), Pic_gm(2))

    End Sub

    Private Sub GridofHoroLen_CellLeave(sender As Object, e As DataGridViewCellEventArgs) Handles GridofHoroLen.CellLeave
        ' Rechecks on leaving columns 6 to 11 as well as on end of edit, so the check data also
        ' follows cells that are left without an edit ending.
        If GridofHoroLen.CurrentCell.ColumnIndex >= 6 And GridofHoroLen.CurrentCell.ColumnIndex <= 11 Then
            Call Set_Grid_HoroLen_Chk_Data(GridofHoroLen)
        End If
    End Sub

    ''' <summary>
    ''' Opt_gm_Tifuku_Pattern at the end of the class handles the same six events, so each change
    ''' reaches Set_DrawTifuku through both handlers.
    ''' </summary>
    Private Sub Op_gm0Tfk_CheckedChanged(sender As Object, e As EventArgs) _
                                        Handles Opt_gm0203.CheckedChanged, Opt_gm0204.CheckedChanged, Opt_gm0205.CheckedChanged, Opt_gm0206.CheckedChanged, Opt_gm0207.CheckedChanged, Opt_gm0208.CheckedChanged
        Dim Index As Integer

        ' Character 10 of names like "Opt_gm0206" is the last digit, so the index is 3 to 8.
        Index = Val(Mid$(DirectCast(sender, RadioButton).Name, 10, 1))
        Set_DrawTifuku(Index)
    End Sub

    Private Sub Gpb_gm220_MouseEnter(sender As Object, e As EventArgs) _
                                    Handles Gpb_gm0220.MouseEnter, Gpb_gm0221.MouseEnter, Gpb_gm0222.MouseEnter, Gpb_gm0223.MouseEnter
        Dim i As Integer
        Dim sel(1) As Integer

        For i = 0 To 1
            If Opt_gm20(i * 2 + 3).Checked Then
                sel(i) = 1
            Else
                sel(i) = 0
            End If
        Next
        i = Val(Mid$(sender.name, 7)) - 220

    End Sub

    Private Sub Btn_gm0220_Click(sender As Object, e As EventArgs) Handles Btn_gm0220.Click

        ' FHN becomes the current total count, which is the index of the slot added next.
        FHN = HoroNumber + HoroCstmNm - 1
        FHN = FHN + 1
        ' Preserve keeps the existing entries while the array grows to hold index FHN; the new
        ' slot is then initialised and filled from the selected entry before being named.
        ReDim Preserve Blgdata.Jobuko.PC.Horo(FHN)  ' 追加
        Blgdata.Jobuko.PC.Horo(FHN).Init()
        Blgdata.Jobuko.PC.Copy_HoroData(Cmb_gm0200.SelectedIndex, FHN)
        Blgdata.Jobuko.PC.Set_Horo_Name(Cmb_gm0200.SelectedIndex, FHN)
        ' The new entry is copied into Horo_C with Horo_Index 0, so the modal dialog edits a list
        ' entry and not Horo_T.
        Horo_C.Copy(Blgdata.Jobuko.PC.Horo(FHN), 0, 0)
        Horo_Index = 0
        ' 追加するホロー桁の初期値を設定
        frmHoroList.ShowDialog()

    End Sub

    Private Sub Btn_gm0221_Click(sender As Object, e As EventArgs) Handles Btn_gm0221.Click
        '現在表示しているホロー桁のデータを編集

        FHN = Cmb_gm0200.SelectedIndex
        ' FHN and Horo_C tell the dialog which list entry it edits; Horo_Index 0 marks a list
        ' entry.
        Horo_C.Copy(Blgdata.Jobuko.PC.Horo(FHN), 0, 0)    ' コピー
        Horo_Index = 0      ' 編集
        frmHoroList.ShowDialog()

    End Sub

    Private Sub Btn_gm0222_Click(sender As Object, e As EventArgs) Handles Btn_gm0222.Click
        '現在表示しているホロー桁のデータを削除
        If AS_MSG_BOX.AS_MSG("現在表示しているホロー桁のデータを削除します" & vbCr & "よろしいですか", MsgBoxStyle.OkCancel, "確認", Nothing) = MsgBoxResult.Ok Then
            Dim Sct As Integer = Cmb_gm0200.SelectedIndex
            ' Shifts every later entry down by one over the selected one. Example: HoroNumber 5,
            ' HoroCstmNm 2, selection 3 copies 4→3, 5→4 and 6→5.
            For i = Sct To HoroNumber + HoroCstmNm - 2
                Blgdata.Jobuko.PC.Copy_HoroData(i + 1, i)
            Next
            ' The custom count is decremented but kept at 0 or more, and the array is then cut to
            ' the new total with Preserve.
            HoroCstmNm = HoroCstmNm - 1
            If HoroCstmNm < 0 Then
                HoroCstmNm = 0
            End If
            ReDim Preserve Blgdata.Jobuko.PC.Horo(HoroNumber + HoroCstmNm)
            Dim No As Integer = Cmb_gm0200.SelectedIndex
            ' If the deleted entry was last, the selection moves back to the new last index before
            ' the combo is rebuilt.
            If No > HoroNumber + HoroCstmNm - 1 Then
                No = HoroNumber + HoroCstmNm - 1
            End If
            Call Set_Cmb_Horo(No)
        End If
    End Sub

    Private Sub Btn_gm0223_Click(sender As Object, e As EventArgs) Handles Btn_gm0223.Click
        Dim FN As String
        '既存のホロー桁形状を読み込み
        With OpenFileDialog1
            ' The dialog lists only .hor files and opens in PIR_FPath.
            .FileName = ""
            .Filter = "ホロー桁(*.hor)|*.hor"
            .InitialDirectory = PIR_FPath
        End With

        ' Cancelling leaves the data untouched.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            FN = OpenFileDialog1.FileName
        Else
            FN = ""
            Exit Sub
        End If

        ' After loading, the combo is rebuilt with the old selection, clamped to the last index in
        ' case the count shrank.
        Read_Horo_Data_PCK_Cstm(FN)

        Dim No As Integer = Cmb_gm0200.SelectedIndex
        If No > HoroNumber + HoroCstmNm - 1 Then
            No = HoroNumber + HoroCstmNm - 1
        End If
        Call Set_Cmb_Horo(No)

    End Sub

    Private Sub Btn_gm0224_Click(sender As Object, e As EventArgs) Handles Btn_gm0224.Click
        '現在表示しているホロー桁のデータを編集

        Horo_C.Copy(Blgdata.Jobuko.PC.Horo_T, 0, 0)   ' コピー
        Horo_Index = 1      ' 編集
        frmHoroList.ShowDialog()

    End Sub

    Private Sub Chk_gm0202_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_gm0202.CheckedChanged
        ' sw_Hrs_FLG mirrors the checkbox as 1 or 0, and the picture is redrawn for the current
        ' selection.
        Btn_gm0224.Enabled = Chk_gm0202.Checked
        If Chk_gm0202.Checked = True Then
            sw_Hrs_FLG = 1
        Else
            sw_Hrs_FLG = 0
        End If
        DrawHoro(Cmb_gm0200.SelectedIndex, Pic_bm(1), Pic_gm(1), Cmb_gm0200, 0)
    End Sub

    Private Sub Btn_gm0200_Click(sender As Object, e As EventArgs) Handles Btn_gm0200.Click, Btn_gm0201.Click, Btn_gm0202.Click, Btn_gm0203.Click
        Dim Tp As Integer
        Dim Hnum As Integer

        ' Character 10 of "Btn_gm0200".."Btn_gm0203" gives 0 to 3: first, previous, next, last.
        Tp = Val(Mid$(DirectCast(sender, Button).Name, 10, 1))
        Hnum = Cmb_gm0200.SelectedIndex
        Select Case Tp
            Case 0  ' 先頭に移動
                Hnum = 0
            Case 1  ' １つ前へ
                Hnum = Hnum - 1
                If Hnum < 0 Then
                    Hnum = 0
                End If
            Case 2  ' 次へ
                Hnum = Hnum + 1
                ' Next and previous are clamped to the item range. With no items, "last" gives -1,
                ' which clears the selection.
                If Hnum >= Cmb_gm0200.Items.Count Then
                    Hnum = Cmb_gm0200.Items.Count - 1
                End If
            Case 3  ' 最終へ
                Hnum = Cmb_gm0200.Items.Count - 1
        End Select

        ' Setting SelectedIndex to a new value raises Cmb_gm0200_SelectedIndexChanged, which loads
        ' and draws that entry.
        Cmb_gm0200.SelectedIndex = Hnum

    End Sub

    Public Sub Tab_C_SelectedIndexChanged(Txt As String)

        ' Called with the selected tab's name; the section length grid is refilled only when
        ' "Tab_P207" is shown.
        If Txt = "Tab_P207" Then       ' ホロー桁断面詳細リスト
            Call SetChk_Grid_HoroLen_Data(GridofHoroLen)
        End If

    End Sub


    Private Sub Leave_Txt_gm02(Index As Integer, Txt As TextBox)

        ' Reformats the leaving box by index: three decimals, one decimal, or a whole number for
        ' index 13. Val makes non-numeric text 0, so "abc" becomes "0.000", and "12.3456" becomes
        ' "12.346".
        Select Case Index
            Case 0, 3 To 11, 14, 16, 18 To 28, 30 To 33
                Txt.Text = Format(Val(Txt.Text), "#0.000")
            Case 1, 2, 12, 15, 17, 29
                Txt.Text = Format(Val(Txt.Text), "#0.0")
            Case 13
                Txt.Text = Format(Val(Txt.Text), "##0")
        End Select
        Select Case Index
            ' Boxes 3 to 7 feed the length total, so leaving them recomputes it.
            Case 3 To 7
                Chk_Ukehari_Length()
        End Select

    End Sub

    Private Sub Set_DrawTifuku(ByVal Index As Integer)

        Dim Zo As Integer
        Dim Sw(1) As Integer

        ' Group 0 reads Opt_gm20(3)/(4) and group 1 reads Opt_gm20(6)/(7). A switch is 1 for the
        ' first option, 0 for the second and -1 when neither is checked.
        For i = 0 To 1
            If Opt_gm20(i * 3 + 3).Checked Then
                Sw(i) = 1
            ElseIf Opt_gm20(i * 3 + 4).Checked Then
                Sw(i) = 0
            Else
                Sw(i) = -1
            End If
        Next

        ' Indexes 3 to 5 choose 0 and 6 to 8 choose 1; any other index leaves Zo at 0.
        Select Case Index
            Case 3 To 5
                Zo = 0
            Case 6 To 8
                Zo = 1
        End Select
        ' Txt_gm20(0) must hold a number: unlike Val, CDbl raises an exception on text it cannot
        ' convert, such as an empty box.
        Call DrawTifuku(-1, Zo, Sw(0), Sw(1), CDbl(Txt_gm20(0).Text), Pic_bm(3), Pic_gm(3))

    End Sub

    Private Sub Chk_gm_UkehariDmn_Enabled() Handles Chk_gm0211.CheckedChanged, Chk_gm0212.CheckedChanged

        ' Each panel is usable only while its checkbox is checked.
        Pnl_gm0206.Enabled = Chk_gm0211.Checked
        Pnl_gm0207.Enabled = Chk_gm0212.Checked

    End Sub

    Private Sub Chk_KurumaDome_of_CheckedChanged() _
                Handles Chk_gm0207.CheckedChanged, Chk_gm0208.CheckedChanged, Chk_gm0209.CheckedChanged, Chk_gm0210.CheckedChanged

        Dim i As Integer
        ' Pairs checkbox Chk_gm20(4+i) with text box Txt_gm20(23+i) and label Lbl_gm20(i) for i =
        ' 0 to 3.
        For i = 0 To 3
            Txt_gm20(i + 23).Enabled = Chk_gm20(i + 4).Checked
            Lbl_gm20(i).Enabled = Chk_gm20(i + 4).Checked
        Next

    End Sub

    Private Sub GridofPil_Mode_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofPil_Mode.CellContentClick

        ' The four labels cycle in this order when the button column is clicked.
        Dim Sft As String() = New String(3) {"杭部材", "バネ(水平ローラー)", "水平ローラー", "ピン"}
        Dim Grid As AEC_GRID = sender
        Dim i As Integer

        ' Clicks on column 1 of a data row advance column 0 to the next label. The header row
        ' (index -1) is ignored.
        If e.RowIndex >= 0 And e.ColumnIndex = 1 Then
            For i = 0 To 3
                If Grid.Rows(e.RowIndex).Cells(0).Value = Sft(i) Then
                    Exit For
                End If
            Next
            ' After the last label it wraps to the first. An unrecognised value ends the search
            ' with i = 4, which becomes 5 and wraps, so it resets to the first label.
            i = i + 1
            If i > 3 Then i = 0
            Grid.Rows(e.RowIndex).Cells(0).Value = Sft(i)
        End If

    End Sub

    Private Sub GridofPil_Mode_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles GridofPil_Mode.CellValueChanged

        Dim i As Integer = 0

        ' Looks only at the first and last rows. A group box is disabled when its row holds the
        ' first label; with one row, both boxes follow that row.
        If GridofPil_Mode.Rows(i).Cells(0).Value = "杭部材" Then
            Gpb_gm0224.Enabled = False
        Else
            Gpb_gm0224.Enabled = True
        End If

        i = GridofPil_Mode.RowCount - 1
        If GridofPil_Mode.Rows(i).Cells(0).Value = "杭部材" Then
            Gpb_gm0225.Enabled = False
        Else
            Gpb_gm0225.Enabled = True
        End If

    End Sub

    Private Sub Opt_gm_Tifuku_Pattern(sender As Object, e As EventArgs) Handles Opt_gm0208.CheckedChanged,
                                           Opt_gm0207.CheckedChanged, Opt_gm0206.CheckedChanged, Opt_gm0205.CheckedChanged, Opt_gm0204.CheckedChanged, Opt_gm0203.CheckedChanged

        Dim Index As Integer

        Index = Val(Mid$(DirectCast(sender, RadioButton).Name, 10, 1))

        ' Pnl_gm0202 is enabled only with Opt_gm0205 and Pnl_gm0204 only with Opt_gm0208; the
        ' picture is then redrawn for the chosen option.
        Pnl_gm0202.Enabled = Opt_gm0205.Checked
        Pnl_gm0204.Enabled = Opt_gm0208.Checked

        Call Set_DrawTifuku(Index)

    End Sub

End Class
