' Event handlers for one tab of pile-calculation settings, kept in step with the shared pile and
' building data (Pile, Blgdata, KuHNum, KuH_Mj). Two combo boxes pick a pile line in the direction
' parallel to the normal line. On a change, the construction grid is first saved back into the old
' line's data, then the grid is reloaded for the new line. Copy buttons send one line's per-row
' data to every other line. Option buttons write the chosen method index into Blgdata.Cal and
' rebuild the grid layout. Set_Cmb_gm_KuiCal must fill the combos and seed KuH_Mj before the
' selection handler can compare old and new text.
Imports System.Math

Partial Public Class FrmM_CalJkn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the construction-condition data of the chosen pile line into every other line, row by
    ''' row, once the user confirms.
    ''' </summary>
    Private Sub Btn_gm0704_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0704.Click
        Dim i As Integer

        Include.Msg = "選択している杭列での打設条件データを" & vbCr & _
                        "各法線平行方向杭列の打設条件データにコピーします。" & vbCr & _
                        "よろしいですか？"
        Include.Title = "データのコピー"

        If AS_MSG(Include.Msg, _
                  vbQuestion + vbYesNo, Include.Title, Nothing) = MsgBoxResult.Yes Then

            Include.Moji = Cmb_gm0700.Text      'コンボボックス
            ' Item text is built in Set_Cmb_gm_KuiCal as a seven-character prefix, one more
            ' character, then the number, so the number field starts at position 9. Trim removes
            ' padding before CInt.
            Include.Moji = Mid(Include.Moji, 9, 4)
            Include.Moji = Trim(Include.Moji)
            KuHNum(4) = CInt(Include.Moji)

            ' Saves the grid back into pile data first, so the source line's unsaved edits are
            ' part of what gets copied.
            Get_Grid_KuiSeko_Data(GridofKuiSeko)

            For I = 1 To Include.Blgdata.Kihon.KuiCount(0) Step 1
                If I <> KuHNum(4) Then
                    For j As Integer = 1 To Include.Blgdata.Kihon.KuiCount(1) Step 1
                        Pile(I).KRow(j).Copy_Pile_SekData(Pile(KuHNum(4)).KRow(j))
                    Next
                End If
            Next
        End If
    End Sub
    Private Sub Btn_gm0714_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0714.Click
        Dim i As Integer

        Include.Msg = "選択している杭列での杭頭部諸元データを" & vbCr & _
                        "各法線平行方向杭列の杭頭部諸元データにコピーします。" & vbCr & _
                        "よろしいですか？"
        Include.Title = "データのコピー"

        If AS_MSG(Include.Msg, _
                  vbQuestion + vbYesNo, Include.Title, Nothing) = MsgBoxResult.Yes Then

            Include.Moji = Cmb_gm0701.Text      'コンボボックス
            Include.Moji = Mid(Include.Moji, 9, 4)
            Include.Moji = Trim(Include.Moji)
            KuHNum(5) = CInt(Include.Moji)

            ' Same loop as the construction copy, but it copies pile-head data through
            ' Copy_Pile_TobData from line KuHNum(5).
            For I = 1 To Include.Blgdata.Kihon.KuiCount(0) Step 1
                If I <> KuHNum(5) Then
                    For j As Integer = 1 To Include.Blgdata.Kihon.KuiCount(1) Step 1
                        Pile(I).KRow(j).Copy_Pile_TobData(Pile(KuHNum(5)).KRow(j))
                    Next
                End If
            Next
        End If
    End Sub
    Private Sub Opt_gm0300_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
                        Handles Opt_gm0309.CheckedChanged, Opt_gm0300.CheckedChanged, Opt_gm0301.CheckedChanged, _
                                Opt_gm0302.CheckedChanged, Opt_gm0303.CheckedChanged

        Gpb_gm0301.Enabled = Opt_gm0301.Checked
        Gpb_gm0309.Enabled = Opt_gm0309.Checked

        ' SekoHoHo becomes the index of the first checked option in Opt_gm30. If none is checked,
        ' it keeps its old value. CheckedChanged fires for both the option losing its check and
        ' the one gaining it, so this runs twice per switch and gives the same result.
        For I As Integer = 0 To Opt_gm30.Length - 1
            If Opt_gm30(I).Checked Then
                Blgdata.Cal.SekoHoHo = I
                Exit For
            End If
        Next
        Gpb_gm0715.Enabled = Opt_gm0300.Checked Or Opt_gm0303.Checked
        ' Rebuilds the construction grid for the current construction method, the current NakaHoHo
        ' and the Opt_gm0727 state.
        Set_Grid_KuiSeko(GridofKuiSeko, Blgdata.Cal.SekoHoHo, Blgdata.Cal.NakaHoHo, Opt_gm0727.Checked)
    End Sub
    Private Sub Opt_gm0320_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
                    Handles Opt_gm0320.CheckedChanged, Opt_gm0321.CheckedChanged, _
                            Opt_gm0322.CheckedChanged, Opt_gm0323.CheckedChanged, Opt_gm0324.CheckedChanged, Opt_gm0325.CheckedChanged
        Dim I As Integer

        ' Fixed bound of 5 matches the six option buttons handled here. The first checked one
        ' gives NakaHoHo.
        For I = 0 To 5
            If Opt_gm32(I).Checked Then
                Blgdata.Cal.NakaHoHo = I
                Exit For
            End If
        Next
        Call Set_Grid_KuiSeko(GridofKuiSeko, Blgdata.Cal.SekoHoHo, Blgdata.Cal.NakaHoHo, Opt_gm0727.Checked)
    End Sub
    Private Sub Cmb_gmHoH_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_gm0700.SelectedIndexChanged, Cmb_gm0701.SelectedIndexChanged
        Dim pilenum As Integer
        Dim def As Integer
        Dim cb As ComboBox = CType(sender, ComboBox)


        ' def selects slot 4 (construction grid) or slot 5 (pile-head grid) in KuHNum and KuH_Mj.
        Select Case cb.Name
            Case "Cmb_gm0700"
                def = 4
            Case "Cmb_gm0701"
                def = 5
        End Select


        Moji = cb.Text
        ' Runs only when the text differs from the last recorded one and a previous text exists.
        ' The old line's number must be at least 1 and no more than Kui_P(0). Only slot 4 saves
        ' its grid here.
        If Moji <> KuH_Mj(def) And KuH_Mj(def) <> "" Then
            If KuHNum(def) >= 1 Then
                If Kui_P(0) >= KuHNum(def) Then
                    Select Case def
                        Case 4
                            Call Get_Grid_KuiSeko_Data(GridofKuiSeko)
                    End Select
                End If
            End If
        End If

        If Kui_P(0) >= KuHNum(def) Or KuHNum(def) >= 1 Then
            Moji = Mid(Moji, 9, 4)
            Moji = Trim(Moji)
            pilenum = CInt(Val(Moji))
            KuHNum(def) = pilenum
        Else
            KuHNum(def) = 1
        End If

        ' KuHNum(def) is already updated here, so each grid is refilled after the new line number
        ' is stored.
        Select Case def
            Case 4
                Call Set_Grid_KuiSeko_Data(GridofKuiSeko)
            Case 5
                Call Set_Grid_KuiTob_Data(GridofKuiTob)
        End Select

        ' Records the text so the next change can tell whether the selection really moved.
        KuH_Mj(def) = cb.Text
        ' Refreshes the pile-position and model display windows when their menu items are checked.
        ' Any exception here is swallowed, so a display failure never blocks the selection change.
        Try
            If FrmMain.MenuItem_Dsp_KuiPos.Checked And 0 <= Sel_TabC_Index Then
                Call FrmMain.frmDsp_Show(True, True)
                If sw_KntPos <> 0 Then
                    Call frmBKDsp.Get_KuiPos_Data(Sel_TabC_Index, Sel_TabP_Index)
                End If
            End If

            If FrmMain.MenuItem_Dsp_Moshiki.Checked Then
                Call FrmMain.frmDsp_Show(True, True)
                If sw_KntPos <> 0 Then
                    Call frmMSK.Get_Wellerex_Data(Sel_TabC_Index, Sel_TabP_Index, -1, -1)
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
    Public Sub Set_Cmb_gm_KuiCal()
        Dim I As Integer
        Dim j As Integer
        Dim b As Boolean

        ' Loops over the two combos in Cmb_gm70, then slots 4 and 5 of KuH_Mj. Tab_C007's enabled
        ' state is saved in b, forced on while the items are rebuilt, and restored at the end of
        ' each pass.
        For j = 0 To 1
            b = Tab_C007.Enabled
            If Tab_C007.Enabled = False Then
                Tab_C007.Enabled = True
            End If
            Cmb_gm70(j).Items.Clear()
            For I = 1 To Include.Blgdata.Kihon.KuiCount(0) Step 1
                ' One item per line from 1 to KuiCount(0), in the text format that the selection
                ' handlers parse from position 9.
                Cmb_gm70(j).Items.Add("法線平行方向 杭" & ValToStr(I, "#0", 4) & "列目")
            Next
            ' Selecting index 0 can raise SelectedIndexChanged. KuH_Mj is set again right after,
            ' so the first line becomes the recorded baseline.
            Cmb_gm70(j).SelectedIndex = 0
            Include_pile.KuH_Mj(j + 4) = Cmb_gm70(j).Text
            If b <> Tab_C007.Enabled Then
                Tab_C007.Enabled = b
            End If
        Next

        ' Stored indices at or beyond the new item count are reset to 0. Example: with 3 items, a
        ' stored 3 becomes 0.
        If Cmb_gm0700.Items.Count <= Blgdata.Nm_cpy_Cal(0) Then Blgdata.Nm_cpy_Cal(0) = 0
        If Cmb_gm0701.Items.Count <= Blgdata.Nm_cpy_Cal(1) Then Blgdata.Nm_cpy_Cal(1) = 0


    End Sub
    Private Sub Btn_gm0100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Btn_gm0700.Click, Btn_gm0701.Click, Btn_gm0702.Click, Btn_gm0703.Click, _
                Btn_gm0710.Click, Btn_gm0711.Click, Btn_gm0712.Click, Btn_gm0713.Click
        Dim btn As Button = CType(sender, Button)
        Dim idx As Integer
        Dim max As Integer
        Dim n As Integer

        ' The button name encodes both the target and the action. "Btn_gm0713" gives "71" from
        ' position 8, so Cmb_HH(1), and "3" from position 10.
        idx = CInt(Val(Mid(btn.Name, 8, 2)))
        n = CInt(Val(Mid(btn.Name, 10, 1)))

        Select Case idx
            Case 70
                idx = 0
            Case 71
                idx = 1
        End Select

        max = Cmb_HH(idx).SelectedIndex

        ' Action digit: 0 first, 1 previous, 2 next, 3 last. Previous and next are clamped to stay
        ' between 0 and Count - 1.
        Select Case n
            Case 0
                max = 0
            Case 1
                max -= 1
                If max < 0 Then max = 0
            Case 2
                max += 1
                If max >= Cmb_HH(idx).Items.Count Then max = Cmb_HH(idx).Items.Count - 1
            Case 3
                max = Cmb_HH(idx).Items.Count - 1
        End Select

        Cmb_HH(idx).SelectedIndex = max

    End Sub

    Private Sub Txt_gm_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
                    Handles Txt_gm0700.MouseDown, Txt_gm0701.MouseDown, Txt_gm0702.MouseDown, Txt_gm0703.MouseDown, Txt_gm0704.MouseDown, _
                            Txt_gm0705.MouseDown, Txt_gm0706.MouseDown, Txt_gm0707.MouseDown, Txt_gm0708.MouseDown, Txt_gm0709.MouseDown, _
                            Txt_gm0710.MouseDown, Txt_gm0711.MouseDown, Txt_gm0712.MouseDown, Txt_gm0713.MouseDown
        Dim tb As TextBox = CType(sender, TextBox)
        ' The flag flips on each mouse down. Enter and Leave reset it to False, so the first click
        ' after focusing selects all text and the next click leaves the caret where clicked.
        If MD_TXT_SEL_FLG = False Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If
        If MD_TXT_SEL_FLG = True Then
            tb.SelectAll()
        End If
    End Sub

    Private Sub Txt_gm_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
               Handles Txt_gm0700.Enter, Txt_gm0701.Enter, Txt_gm0702.Enter, Txt_gm0703.Enter, Txt_gm0704.Enter, _
                       Txt_gm0705.Enter, Txt_gm0706.Enter, Txt_gm0707.Enter, Txt_gm0708.Enter, Txt_gm0709.Enter, _
                       Txt_gm0710.Enter, Txt_gm0711.Enter, Txt_gm0712.Enter, Txt_gm0713.Enter
        Dim Index(1) As Integer
        Dim TabNum As Integer
        Dim Num As Integer

        Dim tb As TextBox = CType(sender, TextBox)

        ' "Txt_gm0705" gives Num 5 from position 9 and TabNum 7 from position 7. These choose the
        ' status-bar help message.
        Num = CInt(Val(Mid(tb.Name, 9, 2)))
        TabNum = CInt(Val(Mid(tb.Name, 7, 2)))
        MD_TXT_SEL_FLG = False

        Call Msg_Lst.Set_Type_Number(sender)
        ToolStripStatusLabel1.Text = Msg_Lst.Disp_Msg(TabNum, 0, Num)
    End Sub

    Private Sub Txt_gm_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Txt_gm0700.Leave, Txt_gm0701.Leave, Txt_gm0702.Leave, Txt_gm0703.Leave, Txt_gm0704.Leave, _
                Txt_gm0705.Leave, Txt_gm0706.Leave, Txt_gm0707.Leave, Txt_gm0708.Leave, Txt_gm0709.Leave, _
                Txt_gm0710.Leave, Txt_gm0711.Leave, Txt_gm0712.Leave, Txt_gm0713.Leave

        Dim Index As Integer
        Dim Num As Integer

        Dim tb As TextBox = CType(sender, TextBox)

        ' Three digits from position 8, e.g. "705" from Txt_gm0705. Int(705 / 100) = 7, and 705 -
        ' 700 leaves field index 5 for Leave_Txt_gm07.
        Index = CInt(Mid(tb.Name, 8, 3))
        Num = CInt(Int(Index / 100))
        Index -= Num * 100

        MD_TXT_SEL_FLG = False
        Call Leave_Txt_gm07(Index, tb)

    End Sub

    Private Sub Leave_Txt_gm07(ByVal Index As Integer, ByVal Txt As TextBox)
        ' Indices 0 to 13 each fall in exactly one case, so every one of the fourteen boxes is
        ' reformatted. Val turns non-numeric text into 0, so such input shows as 0.0, 0.00 or
        ' 0.000.
        Select Case Index
            Case 0, 1, 11, 13
                'X座標,杭長,支持地盤天端標高,根入れ長さ
                Txt.Text = Format(Val(Txt.Text), "#0.0")
            Case 2, 7, 8, 9, 10
                'τ
                Txt.Text = Format(Val(Txt.Text), "#0.000")
            Case 3, 4, 5, 6, 12
                'σ，ka，kp
                Txt.Text = Format(Val(Txt.Text), "#0.00")
        End Select

    End Sub
    Private Sub Opt_gm0703_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Opt_gm0703.CheckedChanged, Opt_gm0704.CheckedChanged
        Pnl_gm0723.Enabled = Opt_gm0704.Checked
    End Sub

    Private Sub Opt_gm0713_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Opt_gm0713.CheckedChanged, Opt_gm0714.CheckedChanged
        Gpb_gm0735.Enabled = Opt_gm0714.Checked
    End Sub
    Private Sub Opt_gmKKTN_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Opt_gm0707.CheckedChanged, Opt_gm0708.CheckedChanged
        Gpb_gm0705.Enabled = Opt_gm0708.Checked
    End Sub
    Private Sub Chk_gm0710_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_gm0710.CheckedChanged
        If Chk_gm0710.Checked Then
            Opt_gm0711.Enabled = False
            Opt_gm0712.Enabled = False
        Else
            Opt_gm0711.Enabled = True
            Opt_gm0712.Enabled = True
        End If
    End Sub
    Private Sub Opt_gm0700_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Opt_gm0719.CheckedChanged, Opt_gm0720.CheckedChanged

        ' Both name grids are editable only when Opt_gm0720 is selected.
        GridofCaseName.Enabled = Opt_gm0720.Checked
        GridofBKS_Name.Enabled = Opt_gm0720.Checked

    End Sub

    Private Sub Opt_gm0737_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
         Handles Opt_gm0737.CheckedChanged, Opt_gm0738.CheckedChanged
        Pnl_gm0701.Enabled = Opt_gm0737.Checked
        Pnl_gm0702.Enabled = Opt_gm0738.Checked
    End Sub

    Private Sub Opt_gm0721_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Opt_gm0721.CheckedChanged, Opt_gm0722.CheckedChanged
        ' Dsp_KuiCut is 0 when Opt_gm0721 is chosen and 1 otherwise.
        If Opt_gm0721.Checked Then
            Dsp_KuiCut = 0
        Else
            Dsp_KuiCut = 1
        End If
    End Sub

    Private Sub Chk_gm0705_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_gm0705.CheckedChanged, Chk_gm0706.CheckedChanged, Chk_gm0707.CheckedChanged, Chk_gm0708.CheckedChanged
        Dim ckb As CheckBox = CType(sender, CheckBox)
        If ckb.Checked Then
            ckb.Text = "する"
        Else
            ckb.Text = "する"
        End If
    End Sub
    Private Sub GridofCalJoken_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofCalJoken.CellClick
        Dim Grid As AEC_GRID = CType(sender, AEC_GRID)
        Dim i As Integer
        Dim j As Integer

        ' Header clicks give index -1 and skip this block, but the read-only rule below still
        ' runs.
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            Select Case e.ColumnIndex
                Case 1  'コンボボックス
                    ' The combo cell's state decides whether the button in column 2 of the same
                    ' row is enabled.
                    Grid.Set_DisableButtonEnabled(e.RowIndex, 2, Grid.AEC_Grid_DisableButton(e.RowIndex, e.ColumnIndex))
                    Grid.AEC_Set_Image(e.RowIndex, e.ColumnIndex)
                    Grid.Set_GridofCellEditData()
                Case Else
            End Select
        End If
        ' Column 2 is forced read-only in every row and all other columns are made editable. The
        ' two handlers below apply the same rule again after their own changes.
        For i = 0 To Grid.Rows.Count - 1 Step 1
            For j = 0 To Grid.Columns.Count - 1
                If j = 2 Then
                    Grid.Rows(i).Cells(j).ReadOnly = True
                Else
                    Grid.Rows(i).Cells(j).ReadOnly = False
                End If
            Next
        Next
    End Sub
    Private Sub GridofCalJoken_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofCalJoken.CellContentClick
        Dim Grid As AEC_GRID = CType(sender, AEC_GRID)
        Dim i As Integer
        Dim j As Integer

        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            If TypeOf Grid.Columns(e.ColumnIndex) Is DataGridViewButtonColumn Then
                ' Maps grid rows to data indices: 0 to 1, 1 to 3, 2 to 0, 3 to 2. This is the same
                ' mapping as IDX in CellValueChanged. Other rows leave S_R_Index unchanged.
                Select Case e.RowIndex
                    Case 0
                        S_R_Index = 1
                    Case 1
                        S_R_Index = 3
                    Case 2
                        S_R_Index = 0
                    Case 3
                        S_R_Index = 2
                End Select

                ' Only enabled buttons in rows 0 and 1 open a dialog: column 2 opens FrmkuiNum and
                ' column 5 opens frmShindo, both modal. S_R_Index is already set when they open.
                If Grid.AEC_Grid_DisableButton(e.RowIndex, e.ColumnIndex) Then
                    Select Case e.RowIndex
                        Case 0, 1
                            Select Case e.ColumnIndex
                                Case 2
                                    FrmkuiNum.ShowDialog()
                                Case 5
                                    frmShindo.ShowDialog()
                                Case Else
                            End Select
                    End Select
                End If
            End If
        End If
        For i = 0 To Grid.Rows.Count - 1 Step 1
            For j = 0 To Grid.Columns.Count - 1
                If j = 2 Then
                    Grid.Rows(i).Cells(j).ReadOnly = True
                Else
                    Grid.Rows(i).Cells(j).ReadOnly = False
                End If
            Next
        Next
    End Sub
    Private Sub GridofCalJoken_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles GridofCalJoken.CellValueChanged
        Dim Grid As AEC_GRID = CType(sender, AEC_GRID)
        Dim i As Integer
        Dim j As Integer
        Dim IDX(3) As Integer


        ' Row-to-data mapping, as in CellContentClick.
        IDX(0) = 1
        IDX(1) = 3
        IDX(2) = 0
        IDX(3) = 2

        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            Select Case e.ColumnIndex
                Case 3
                    ' For the direct-input choice, the column 5 button is disabled. Otherwise it
                    ' is enabled only if Pattern at column 1 or 3 of the mapped index is non-zero.
                    ' Example: row 2 maps to 0, so the button is disabled when both Pattern(0, 1)
                    ' and Pattern(0, 3) are 0.
                    If Grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "直接入力" Then
                        Grid.Set_DisableButtonEnabled(e.RowIndex, 5, False)
                    Else
                        If Blgdata.Kihon.Pattern(IDX(e.RowIndex), 1) = 0 And Blgdata.Kihon.Pattern(IDX(e.RowIndex), 3) = 0 Then
                            Grid.Set_DisableButtonEnabled(e.RowIndex, 5, False)
                        Else
                            Grid.Set_DisableButtonEnabled(e.RowIndex, 5, True)
                        End If
                    End If
                Case Else
            End Select

            Grid.Refresh()

        End If


        For i = 0 To Grid.Rows.Count - 1 Step 1
            For j = 0 To Grid.Columns.Count - 1
                If j = 2 Then
                    Grid.Rows(i).Cells(j).ReadOnly = True
                Else
                    Grid.Rows(i).Cells(j).ReadOnly = False
                End If
            Next
        Next    'i

    End Sub
    Private Sub GridofKuiTob_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofKuiTob.CellDoubleClick
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            ' Pil_Tab and the one-based column in Pil_Ret are set before the modal dialog opens.
            ' For example, column 0 gives Pil_Ret 1.
            Pil_Tab = 2
            Pil_Ret = e.ColumnIndex + 1
            FrmkuiSun.ShowDialog()
        End If
    End Sub
    Private Sub Tab_C_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Tab_C007.SelectedIndexChanged
        Dim tb As TabControl = CType(sender, TabControl)

        Try
            If tb.TabPages.Count > 0 Then
                ' Updates the selected tab indices from the control and page names, then refreshes
                ' the pile-position view when its menu item is checked. Any exception is
                ' swallowed.
                Call Get_Tab_Index_Data(tb.Name, tb.SelectedTab.Name)

                If FrmMain.MenuItem_Dsp_KuiPos.Checked And Sel_TabC_Index >= 0 Then
                    FrmMain.frmDsp_Show(True, True)
                    If sw_KntPos <> 0 Then
                        Call frmBKDsp.Get_KuiPos_Data(Sel_TabC_Index, Sel_TabP_Index)
                    End If
                End If

            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Bt_Help0000_Click(sender As Object, e As EventArgs) Handles Bt_Help0701.Click, Bt_Help0700.Click, Bt_Help0704.Click, Bt_Help0703.Click, Bt_Help0702.Click
        Dim btn As Button = CType(sender, Button)
        Dim Hmd_No As Integer
        Dim Hmd_Sno As Integer

        ' "Bt_Help0701" gives Hmd_No 7 from position 8 and Hmd_Sno 1 from position 11. These pick
        ' the HlpNm entry that is passed as the argument to HlpEXE.
        Hmd_No = CInt(Val(Mid(btn.Name, 8, 2)))
        Hmd_Sno = CInt(Val(Mid(btn.Name, 11, 1)))

        Call System.Diagnostics.Process.Start(HlpEXE, HlpNm(Hmd_No, Hmd_Sno))

    End Sub

End Class
