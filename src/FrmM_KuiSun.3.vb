' Handles the pile-row selection, copy and navigation controls of the pile-dimension screen. It
' keeps the shared row numbers (KuHNum, kuiNum), the last-known combo texts (KuH_Mj, Kui_Mj) and
' the Blgdata copy flags in step with what the user picks. Set_Cmb_gm_KuiSun fills the row combos
' from Blgdata.Kihon.KuiCount. The SelectedIndexChanged handlers then write the sheet-pile grids
' back for the old row, parse the new row number from the item text, and reload the grids for it.
' Copy buttons overwrite Pile(...).KRow(...) data from the selected row after a Yes/No prompt, and
' step buttons move a combo's selection, which fires those handlers. Combo, check-box and
' grid-click changes also ask FrmMain to redraw the shown drawing windows.
Option Strict Off
Option Explicit On

Imports System.Math
Imports AS_MSGBOX.AS_MSG_BOX
Imports Wellerex.Include
Imports Wellerex.StrTool

Partial Public Class FrmM_KuiSun
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナーで必要です。"
#End Region

    ''' <summary>
    ''' Rebuilds the four row combos. Indices 0 to 2 list one item per normal-parallel row
    ''' (KuiCount(0)) and index 3 one per normal-perpendicular row (KuiCount(1)), numbered from 1.
    ''' Each item carries its row number right after an eight-character prefix (six kanji, a space
    ''' and 杭), which the change handlers and copy buttons read back with Mid(text, 9, 4). After
    ''' refilling, stored copy counts that no longer fit the combos are reset.
    ''' </summary>
    Public Sub Set_Cmb_gm_KuiSun()
        Dim i, j As Integer

        '-------------------------------------------------------------------------------------
        '   データ入力画面の杭列位置選択コンボボックスに項目を加える
        '   法線平行方向杭列／法線直角方向杭列
        '-------------------------------------------------------------------------------------
        For j = 0 To 3
            ' Clearing first means repeated calls never duplicate items.
            Cmb_gm10(j).Items.Clear()
            If j < 3 Then
                '-------------------------------------------------------------------------------------
                '   法線平行方向杭列
                '-------------------------------------------------------------------------------------
                For i = 1 To Blgdata.Kihon.KuiCount(0)
                    Cmb_gm10(j).Items.Add("法線平行方向 杭" & ValToStr(i, "#0", 4) & "列目")
                Next

            Else
                '-------------------------------------------------------------------------------------
                '   法線直角方向杭列
                '-------------------------------------------------------------------------------------
                For i = 1 To Blgdata.Kihon.KuiCount(1)
                    Cmb_gm10(j).Items.Add("法線直角方向 杭" & ValToStr(i, "#0", 4) & "列目")
                Next

            End If
            ' Selecting the first item and then recording its text as the last-known value gives
            ' the change handlers a non-empty baseline; while that value is empty they skip
            ' writing back grid data for the previous row.
            Cmb_gm10(j).SelectedIndex = 0
            If j < 3 Then
                KuH_Mj(j) = Cmb_gm10(j).Text
            ElseIf j = 3 Then
                Kui_Mj(2) = Cmb_gm10(j).Text
            End If
        Next
        '-------------------------------------------------------------------------------------
        '   杭列／矢板のコピー実行数が変わった場合のチェック
        '-------------------------------------------------------------------------------------
        If Cmb_gm0100.Items.Count <= Blgdata.Nm_cpy_Kui(0) Then Blgdata.Nm_cpy_Kui(0) = 0
        ' Each stored copy count here, like the Nm_cpy_Kui(0) check just before, is kept only
        ' while it is below its combo's item count: with three items a stored 3 falls back to 0
        ' while 2 stays.
        If Cmb_gm0101.Items.Count <= Blgdata.Nm_cpy_Kui(1) Then Blgdata.Nm_cpy_Kui(1) = 0
        If Cmb_gm0102.Items.Count <= Blgdata.Nm_cpy_Fsk(0) Then Blgdata.Nm_cpy_Fsk(0) = 0
        If Cmb_gm0103.Items.Count <= Blgdata.Nm_cpy_Fsk(1) Then Blgdata.Nm_cpy_Fsk(1) = 0

    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '   ダブルクリック時
    '   杭寸法入力画面表示
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub GridofKuiSun_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofKuiSun.CellDoubleClick

        ' Header cells report a row or column index of -1, so only body cells open the dialog.
        ' Pil_Tab is 3 when Chk_gm0110 is checked and 0 otherwise, and Pil_Ret holds the column as
        ' a 1-based number (column 0 gives 1); both are set before ShowDialog, which blocks until
        ' frmKuiSun closes.
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            Pil_Tab = 0
            If Chk_gm0110.Checked = True Then Pil_Tab = 3
            Pil_Ret = e.ColumnIndex + 1
            frmKuiSun.ShowDialog()
        End If

    End Sub
    ''' <summary>
    ''' Selecting a reinforcement cell records its 1-based column in Pil_Ret and refreshes the two
    ''' detail grids. When the schematic menu is checked, the schematic is redrawn for that column.
    ''' Any exception while redrawing is caught and ignored, so a drawing error does not interrupt
    ''' the selection.
    ''' </summary>
    Private Sub GridofKuiHky0_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofKuiHky0.CellClick
        Dim ex As Exception

        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then

            Pil_Ret = e.ColumnIndex + 1
            '   補強データ表示（2段）
            Set_Grid_Hkyo_C_Data(GridofKuiHky1)
            Set_Grid_Hkyo_S_Data(GridofKuiHky2)
            '-------------------------------------------------------------------------------------------------------
            '   模式図表示中なら作図
            '-------------------------------------------------------------------------------------------------------
            Try
                With FrmMain
                    If .MenuItem_Dsp_Moshiki.Checked = True Then
                        .frmDsp_Show(True, True)
                        If sw_KntPos Then
                            frmMSK.Get_Wellerex_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index, e.ColumnIndex + 1, Draw_BK.Sel_CmbP_Index)
                        End If
                    End If
                End With
            Catch ex
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Same as the dimension grid's double-click, but always opens the dialog with Pil_Tab set to
    ''' 1.
    ''' </summary>
    Private Sub GridofKuiHky0_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofKuiHky0.CellDoubleClick
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            Pil_Tab = 1
            Pil_Ret = e.ColumnIndex + 1
            frmKuiSun.ShowDialog()
        End If

    End Sub
    ''' <summary>
    ''' Bound to both radio buttons, so switching between them runs it twice: once for the button
    ''' losing its check and once for the one gaining it. Every assignment depends only on the
    ''' current Checked states, so both runs leave the same result.
    ''' </summary>
    Private Sub Opt_gm0104_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0104.CheckedChanged, Opt_gm0105.CheckedChanged
        '-----------------------------------------------------------------------------
        '   杭列・矢板形式選択
        '-----------------------------------------------------------------------------
        Call Set_Tab_Hkyo_Fsk_Data(Opt_gm0105.Checked)
        '----------------------------------------------------------------------------
        '   作図メニュー，ボタンの可否
        '----------------------------------------------------------------------------
        With FrmMain
            .Tool_Bt03.Enabled = Opt_gm0105.Checked
            .MenuItem_Input003.Enabled = Opt_gm0105.Checked
            ' KuiHky stores the choice as 0 when Opt_gm0104 is checked and 1 otherwise.
            If Opt_gm0104.Checked = True Then
                Blgdata.KuiSun.KuiHky = 0
            Else
                Blgdata.KuiSun.KuiHky = 1
            End If
        End With
    End Sub

    ''' <summary>
    ''' Enables or disables together the second tab page, Btn_gm0124, Btn_gm0134 and group box
    ''' Gpb_gm0104; the group box is also hidden when B is False.
    ''' </summary>
    Private Sub Set_Tab_Hkyo_Fsk_Data(ByVal B As Boolean)
        Tab_C001.TabPages(1).Enabled = B
        Btn_gm0124.Enabled = B
        Btn_gm0134.Enabled = B
        Gpb_gm0104.Enabled = B
        Gpb_gm0104.Visible = B
    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '   杭列位置コンボボックス（法線平行方向）変更
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub Cmb_gmHoH_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Cmb_gm0100.SelectedIndexChanged, Cmb_gm0101.SelectedIndexChanged, Cmb_gm0102.SelectedIndexChanged
        ' KumNum picks which slot of KuHNum and KuH_Mj this change updates: 0 for Cmb_gm0100
        ' (dimensions), 1 for Cmb_gm0101 (reinforcement) and 2 for Cmb_gm0102 (sheet pile). The
        ' steps run in the order write back, parse, reload. Corrosion grids are written back for
        ' the old row while KuHNum still holds it, then the new number is parsed from the item
        ' text, then the grids are filled for that number.
        Dim KumNum, Index As Integer
        Dim cb As ComboBox
        Dim i As Integer

        cb = CType(sender, ComboBox)    '   イベントの発生元を取得

        If cb.Name = "Cmb_gm0100" Then
            KumNum = 0
        ElseIf cb.Name = "Cmb_gm0101" Then
            KumNum = 1
        ElseIf cb.Name = "Cmb_gm0102" Then
            KumNum = 2
        End If

        ' Moji is a shared string that the copy buttons also overwrite; here it holds the new item
        ' text until the row number is cut out below.
        Moji = cb.Text
        '   選択が変わったか？
        If Moji <> KuH_Mj(KumNum) And KuH_Mj(KumNum) <> "" Then
            ' A real change means the text differs from the last-known one and that one is
            ' non-empty, so the first selection after the combo is filled skips the write-back.
            ' Only sheet-pile rows write back here, for both corrosion grids, using the old
            ' KuHNum(2) and the current kuiNum(2). This happens only while Kui_P(0) is not below
            ' the old row number.
            If KuHNum(KumNum) >= 1 Then
                '----------------------------------------------------------------
                '   測点が無くなる場合は読み込まない
                '----------------------------------------------------------------
                If Kui_P(0) >= KuHNum(KumNum) Then
                    Select Case KumNum
                        Case 0, 1      '   杭
                        Case 2      '   矢板
                            For Index = 0 To 1
                                Call Get_Grid_Fsk_Data(GridofFsk(Index), Index, KuHNum(2), kuiNum(2))
                            Next

                    End Select
                End If
            End If
        End If
        ' The number sits at characters 9 to 12 of the item text; Trim strips padding and Val
        ' reads it. The fallback to row 1 applies only when the old number is below 1 and Kui_P(0)
        ' is below it as well.
        If Kui_P(0) >= KuHNum(KumNum) Or KuHNum(KumNum) >= 1 Then
            Moji = Mid(Moji, 9, 4)
            Moji = Trim(Moji)
            KuHNum(KumNum) = Val(Moji)
        Else
            KuHNum(KumNum) = 1
        End If
        '----------------------------------------------------------------------------------------
        '   選択されたどの杭列をアクティブにするか？
        '----------------------------------------------------------------------------------------
        Select Case KumNum
            Case 0
                ' Dimension and reinforcement rows update the drawing index through
                ' Set_Sel_CmbP_Index before refreshing their grid; the dimension grid also takes
                ' the Opt_gm0106 state.
                Call Set_Sel_CmbP_Index(Draw_BK.Sel_CmbP_Index)
                Call Set_Grid_KuiSun_Data(GridofKuiSun, Opt_gm0106.Checked)
            Case 1
                Call Set_Sel_CmbP_Index(Draw_BK.Sel_CmbP_Index)
                Call Set_Grid_KuiHky_Data(GridofKuiHky0)
            Case 2
                ' Sheet-pile rows keep no Sel_CmbP_Index, so it is set to -1. A negative
                ' perpendicular row number ends the handler before the grids are filled and before
                ' KuH_Mj is updated, so the next change still compares against the older text.
                Draw_BK.Sel_CmbP_Index = -1
                If kuiNum(KumNum) < 0 Then Exit Sub
                For i = 0 To 1
                    Call Set_Grid_Fsk_Data(GridofFsk(i), i, KuHNum(2), kuiNum(2))
                Next
        End Select

        ' Recording the text only after the grids reload ties the comparison above to the row
        ' whose data is on screen.
        KuH_Mj(KumNum) = cb.Text
        '-------------------------------------------------------------------------------
        '   新しい杭の位置を作図
        '-------------------------------------------------------------------------------
        Try
            ' Shows the drawing windows and, when sw_KntPos is set, fetches data into them. The
            ' cross-section pile positions are redrawn when their menu is checked and a
            ' cross-section tab index is not negative; the schematic is redrawn when its menu is
            ' checked, with -1 in the two places where the grid click passes a column. Errors are
            ' swallowed.
            With FrmMain
                If .MenuItem_Dsp_KuiPos.Checked = True And Draw_BK.Sel_TabC_Index >= 0 Then
                    .frmDsp_Show(True, True)
                    If sw_KntPos Then
                        frmBKDsp.Get_KuiPos_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index)
                    End If
                End If
                If .MenuItem_Dsp_Moshiki.Checked = True Then
                    .frmDsp_Show(True, True)
                    If sw_KntPos Then
                        frmMSK.Get_Wellerex_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index, -1, -1)
                    End If
                End If
            End With
        Catch ex As Exception

        End Try

    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '   杭列位置コンボボックス（法線直角方向）変更
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub Cmb_gmHoT_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Cmb_gm0103.SelectedIndexChanged
        ' Counterpart for the normal-perpendicular combo Cmb_gm0103, which always maps to slot 2
        ' of kuiNum and Kui_Mj and is checked against Kui_P(1). It follows the same write-back,
        ' parse, reload order but parses with CInt, which throws on non-numeric text where Val
        ' would give 0.
        Dim KumNum, Index As Integer
        Dim cb As ComboBox
        Dim i As Integer

        cb = CType(sender, ComboBox)    '   イベントの発生元を取得
        If cb.Name = "Cmb_gm0103" Then
            KumNum = 2
        End If
        Moji = cb.Text
        '   選択が変わったか？
        If Moji <> Kui_Mj(KumNum) And Kui_Mj(KumNum) <> "" Then
            If kuiNum(KumNum) >= 1 Then
                '----------------------------------------------------------------
                '   測点が無くなる場合は読み込まない
                '----------------------------------------------------------------
                If Kui_P(1) >= kuiNum(KumNum) Then
                    Select Case KumNum
                        Case 0, 1      '   杭
                        Case 2      '   矢板
                            For Index = 0 To 1
                                Call Get_Grid_Fsk_Data(GridofFsk(Index), Index, KuHNum(2), kuiNum(2))
                            Next
                    End Select
                End If
            End If
        End If
        If Kui_P(1) >= kuiNum(KumNum) Or kuiNum(KumNum) >= 1 Then
            Moji = Mid(Moji, 9, 4)
            Moji = Trim(Moji)
            kuiNum(KumNum) = CInt(Moji)
        Else
            kuiNum(KumNum) = 1
        End If
        '----------------------------------------------------------------------------------------
        '   選択されたどの杭列をアクティブにするか？
        '----------------------------------------------------------------------------------------
        Select Case KumNum
            Case 0
                Call Set_Grid_KuiSun_Data(GridofKuiSun, Opt_gm0106.Checked)
            Case 1
                Call Set_Grid_KuiHky_Data(GridofKuiHky0)
            Case 2
                ' Here the guard checks the parallel row number KuHNum(2); a negative value stops
                ' before the corrosion grids reload and before Kui_Mj is updated.
                If KuHNum(KumNum) < 0 Then Exit Sub
                For i = 0 To 1
                    Call Set_Grid_Fsk_Data(GridofFsk(i), i, KuHNum(2), kuiNum(2))
                Next
        End Select

        Kui_Mj(KumNum) = cb.Text
        '-------------------------------------------------------------------------------
        '   新しい杭の位置を作図
        '-------------------------------------------------------------------------------
        With FrmMain
            If .MenuItem_Dsp_KuiPos.Checked = True And Draw_BK.Sel_TabC_Index >= 0 Then
                Call .frmDsp_Show(True, True)
                If sw_KntPos Then
                    Call frmBKDsp.Get_KuiPos_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index)
                End If
            End If
            If .MenuItem_Dsp_Moshiki.Checked = True Then
                Call .frmDsp_Show(True, True)
                If sw_KntPos Then
                    frmMSK.Get_Wellerex_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index, -1, -1)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' After a Yes answer, the row chosen in Cmb_gm0100 becomes the source, and every other
    ''' parallel row receives that row's dimension data position by position along the perpendicular
    ''' direction. With three rows and row 2 selected, rows 1 and 3 are overwritten and row 2 is
    ''' left alone. KuHNum(0) is also updated to the parsed number.
    ''' </summary>
    Private Sub Btn_gm_KuiSun_Copy(sender As Object, e As EventArgs) Handles Btn_gm0104.Click
        Dim i As Integer

        Title = "データのコピー"
        Msg = "選択している杭列での寸法データを" & vbCr & _
              "各法線平行方向杭列の寸法データにコピーします。" & vbCr & _
              "よろしいですか？"

        If AS_MSG(Msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, Title) = MsgBoxResult.Yes Then
            Moji = Cmb_gm0100.Text
            Moji = Mid(Moji, 9, 4)
            Moji = Trim(Moji)
            KuHNum(0) = CInt(Moji)

            For i = 1 To Blgdata.Kihon.KuiCount(0)
                If i <> KuHNum(0) Then
                    For ii = 1 To Blgdata.Kihon.KuiCount(1)
                        Call Pile(i).KRow(ii).Copy_Pile_KuiData(Pile(KuHNum(0)).KRow(ii))
                    Next
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for reinforcement data, with Cmb_gm0101 as the source. The skip test sits
    ''' inside the inner loop, so for the source row every perpendicular position is visited but
    ''' none is copied.
    ''' </summary>
    Private Sub Btn_gmKuiHky_Copy(sender As Object, e As EventArgs) Handles Btn_gm0114.Click
        Dim i As Integer

        Title = "データのコピー"
        Msg = "選択している杭列での補強データを" & vbCr & _
              "各法線平行方向杭列の補強データにコピーします。" & vbCr & _
              "よろしいですか？"

        If AS_MSG(Msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, Title) = MsgBoxResult.Yes Then
            Moji = Cmb_gm0101.Text
            Moji = Mid(Moji, 9, 4)
            Moji = Trim(Moji)
            KuHNum(1) = CInt(Moji)

            For i = 1 To Blgdata.Kihon.KuiCount(0)
                For ii = 1 To Blgdata.Kihon.KuiCount(1)
                    If i <> KuHNum(1) Then
                        Call Pile(i).KRow(ii).Copy_Pile_HkyData(Pile(KuHNum(1)).KRow(ii))
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Serves both corrosion grids. The button name read from character 7 gives 124 or 125
    ''' (Btn_gm0125 gives "0125", so 125), and minus 124 that makes Index 0 or 1, selecting
    ''' GridofFsk(Index). Both row numbers are refreshed from their combos, and the grid is written
    ''' into the pile data before copying, so the copy uses what is on screen.
    ''' </summary>
    Private Sub Btn_gmKuiFsk_HH_Copy(sender As Object, e As EventArgs) Handles Btn_gm0124.Click, _
                                                                               Btn_gm0125.Click
        Dim ii, Index As Integer
        Dim KumNum As Integer

        Index = Val(Mid(CType(sender, Button).Name, 7)) - 124
        Title = "データのコピー"
        If Index = 0 Then
            Msg = "選択している杭列での腐食データを" & vbCr & _
                  "各法線平行方向杭列の腐食データにコピーします。" & vbCr & _
                  "よろしいですか？"
        Else
            Msg = "選択している杭列での腐食データを" & vbCr & _
                  "各法線平行方向杭列の腐食データにコピーします。" & vbCr & _
                  "よろしいですか？"
        End If

        If AS_MSG(Msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, Title) = MsgBoxResult.Yes Then
            KumNum = 2
            Moji = Cmb_gm0102.Text
            Moji = Mid(Moji, 9, 4)
            Moji = Trim(Moji)
            KuHNum(KumNum) = CInt(Moji)
            Moji = Cmb_gm0103.Text
            Moji = Mid(Moji, 9, 4)
            Moji = Trim(Moji)
            kuiNum(KumNum) = CInt(Moji)

            Call Get_Grid_Fsk_Data(GridofFsk(Index), Index, KuHNum(KumNum), kuiNum(KumNum))
            ' With one parallel row there is no other row to copy to, so the handler stops after
            ' writing the grid back.
            If Blgdata.Kihon.KuiCount(0) <= 1 Then Exit Sub

            For ii = 1 To Blgdata.Kihon.KuiCount(0)
                If ii <> KuHNum(KumNum) Then
                    For iii = 1 To Blgdata.Kihon.KuiCount(1)
                        Call Pile(ii).KRow(iii).Copy_Pile_FskData(Pile(KuHNum(KumNum)).KRow(iii))
                    Next
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Copies within a single parallel row: the selected pile's corrosion data goes to every other
    ''' perpendicular position of the KuHNum(2) row. Index comes from the button name, 134 or 135
    ''' minus 134. The grid is written back first, as in the parallel copy.
    ''' </summary>
    Private Sub Btn_gmKuiFsk_HT_Copy(sender As Object, e As EventArgs) Handles Btn_gm0134.Click, _
                                                                               Btn_gm0135.Click
        Dim Index As Integer
        Dim ii As Integer
        Dim KumNum As Integer

        Index = Val(Mid(CType(sender, Button).Name, 7)) - 134
        Title = "データのコピー"

        If Index = 0 Then
            Msg = "現在表示している杭の腐食データを" & vbCr & _
                  "法線直角方向の杭の腐食データにコピーします。" & vbCr & _
                  "よろしいですか？"
        Else
            Msg = "現在表示している杭の腐食データを" & vbCr & _
                  "法線直角方向の杭の腐食データにコピーします。" & vbCr & _
                  "よろしいですか？"
        End If

        If AS_MSG(Msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, Title) = MsgBoxResult.Yes Then
            KumNum = 2
            Moji = Cmb_gm0102.Text
            Moji = Mid(Moji, 9, 4)
            Moji = Trim(Moji)
            KuHNum(KumNum) = CInt(Moji)
            Moji = Cmb_gm0103.Text
            Moji = Mid(Moji, 9, 4)
            Moji = Trim(Moji)
            kuiNum(KumNum) = CInt(Moji)

            Call Get_Grid_Fsk_Data(GridofFsk(Index), Index, KuHNum(KumNum), kuiNum(KumNum))
            ' With only one perpendicular position there is no target, so nothing is copied.
            If Blgdata.Kihon.KuiCount(1) <= 1 Then Exit Sub

            ' A negative Np on the selected pile's entry for this grid stops the copy, so such an
            ' entry is never spread to other positions.
            If Pile(KuHNum(KumNum)).KRow(kuiNum(KumNum)).Fsk(Index).Np < 0 Then Exit Sub

            For ii = 1 To Blgdata.Kihon.KuiCount(1)
                If ii <> kuiNum(KumNum) Then
                    Pile(KuHNum(KumNum)).KRow(ii).Copy_Pile_FskData(Pile(KuHNum(KumNum)).KRow(kuiNum(KumNum)))

                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler. Sel_Number is 0 when Opt_gm0100 is checked and 1
    ''' otherwise, and Gpb_gm0101 is usable only in the first case.
    ''' </summary>
    Private Sub Opt_gm0100_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0100.CheckedChanged, Opt_gm0101.CheckedChanged
        If Opt_gm0100.Checked = True Then
            Draw_KuiSun.Sel_Number = 0
        Else
            Draw_KuiSun.Sel_Number = 1
        End If
        Gpb_gm0101.Enabled = Opt_gm0100.Checked

    End Sub

    ''' <summary>
    ''' KUm_Number records 0 when Opt_gm0102 is checked and 1 otherwise.
    ''' </summary>
    Private Sub Opt_gm0102_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0102.CheckedChanged, Opt_gm0103.CheckedChanged
        If Opt_gm0102.Checked = True Then
            Draw_KuiSun.KUm_Number = 0
        Else
            Draw_KuiSun.KUm_Number = 1
        End If
    End Sub

    ''' <summary>
    ''' The check-box name encodes two digits: character 8 gives ChkInd and character 10 gives
    ''' CmbInd, so Chk_gm0102 gives ChkInd 1 and CmbInd 2. Each box enables its panel and stores its
    ''' state as a 1/0 flag in Blgdata. Slot 0 sets sw_cpy_Kui(0), slots 1 and 2 set sw_cpy_Fsk(0)
    ''' and (1) through CmbInd - 1, and slot 3 sets sw_cpy_Kui(1). The views are then redrawn as in
    ''' the combo handlers.
    ''' </summary>
    Private Sub Chk_gm0100_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_gm0100.CheckedChanged, Chk_gm0103.CheckedChanged, Chk_gm0102.CheckedChanged, Chk_gm0101.CheckedChanged
        Dim ChkInd, CmbInd As Integer
        Dim CK As CheckBox = CType(sender, CheckBox)

        ChkInd = Val(Mid(CK.Name, 8, 1))
        CmbInd = Val(Mid(CK.Name, 10, 1))
        '   設定値の反転，コンボボックスの可否（有効・無効）
        If ChkInd = 1 Then
            Pnl_KC10(CmbInd).Enabled = Chk_KC10(CmbInd).Checked
            Select Case CmbInd
                Case 0      '   法線平行方向杭列
                    Call Set_Sel_CmbP_Index(Draw_BK.Sel_CmbP_Index)
                    If Chk_KC10(CmbInd).Checked Then
                        Blgdata.sw_cpy_Kui(0) = 1
                    Else
                        Blgdata.sw_cpy_Kui(0) = 0
                    End If

                Case 1, 2      '   矢板
                    Draw_BK.Sel_CmbP_Index = -1
                    If Chk_KC10(CmbInd).Checked Then
                        Blgdata.sw_cpy_Fsk(CmbInd - 1) = 1
                    Else
                        Blgdata.sw_cpy_Fsk(CmbInd - 1) = 0
                    End If

                Case 3      '   法線直角方向杭列
                    Call Set_Sel_CmbP_Index(Draw_BK.Sel_CmbP_Index)
                    If Chk_KC10(CmbInd).Checked Then
                        Blgdata.sw_cpy_Kui(1) = 1
                    Else
                        Blgdata.sw_cpy_Kui(1) = 0
                    End If
            End Select
        End If
        '-------------------------------------------------------------------------------
        '   横断図上に杭位置（杭断面）を作図
        '-------------------------------------------------------------------------------
        Try
            With FrmMain
                If .MenuItem_Dsp_KuiPos.Checked = True And Draw_BK.Sel_TabC_Index >= 0 Then
                    Call .frmDsp_Show(True, True)
                    If sw_KntPos Then
                        Call frmBKDsp.Get_KuiPos_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index)
                    End If
                End If
                If .MenuItem_Dsp_Moshiki.Checked = True Then
                    Call .frmDsp_Show(True, True)
                    If sw_KntPos Then
                        frmMSK.Get_Wellerex_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index, -1, -1)
                    End If
                End If
            End With
        Catch ex As Exception

        End Try

    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '   入力項目エンタ−
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub Opt_gm_Enter(sender As System.Object, e As System.EventArgs) Handles Opt_gm0100.Enter, Opt_gm0101.Enter, Opt_gm0103.Enter, Opt_gm0104.Enter
        ' Builds the status-bar help key from the radio button's name: characters 7 and 8 are the
        ' tab number and 9 and 10 the item number, so Opt_gm0104 gives tab 1, item 4. An
        ' eleven-character name ending in A or B adds 100 or 200 to the item. The middle argument
        ' 1 to Disp_Msg is what radio buttons pass, where text boxes pass 0.
        Dim Tab_Index, Data_Index As Integer
        Dim Array_Index(1) As Integer

        Dim rb As RadioButton = CType(sender, RadioButton)
        Tab_Index = Val(Mid(rb.Name, 7, 2))
        Data_Index = Val(Mid(rb.Name, 9, 2))
        If Len(rb.Name) = 11 Then
            If Mid(rb.Name, 11, 1) = "A" Then
                Data_Index += 100
            ElseIf Mid(rb.Name, 11, 1) = "B" Then
                Data_Index += 200
            End If
        End If

        Call Msg_Lst.Set_Type_Number(sender)
        ToolStripStatusLabel1.Text = Msg_Lst.Disp_Msg(Tab_Index, 1, Data_Index)

    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '   ＭｏｕｓｅＤｏｗｎ設定
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub Txt_gm_MouseDown(sender As Object, e As MouseEventArgs) Handles Txt_gm0100.MouseDown, Txt_gm0101.MouseDown, Txt_gm0102.MouseDown, Txt_gm0104.MouseDown, Txt_gm0105.MouseDown, Txt_gm0106.MouseDown, Txt_gm0107.MouseDown, Txt_gm0103.MouseDown
        ' MD_TXT_SEL_FLG flips on each click and Enter resets it to False. So the first click
        ' after entering a box selects all its text, the next click leaves the caret where the
        ' user clicked, and later clicks keep alternating.
        Dim Txt As TextBox = CType(sender, TextBox)

        If MD_TXT_SEL_FLG = False Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If
        If MD_TXT_SEL_FLG = True Then Txt.SelectAll()

    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '   入力項目エンタ−
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub Txt_gm_Enter(sender As System.Object, e As System.EventArgs) Handles Txt_gm0100.Enter, Txt_gm0101.Enter, Txt_gm0102.Enter, Txt_gm0104.Enter, Txt_gm0105.Enter, Txt_gm0106.Enter, Txt_gm0107.Enter, Txt_gm0103.Enter
        ' Same name decoding as the radio-button version, e.g. Txt_gm0106 gives tab 1, item 6.
        ' Resetting the flag here makes the next click select all text.
        Dim Tab_Index, Data_Index As Integer
        Dim Array_Index(1) As Integer
        Dim txt As TextBox = CType(sender, TextBox)

        Data_Index = Val(Mid(txt.Name, 9, 2))
        Tab_Index = Val(Mid(txt.Name, 7, 2))
        If Len(txt.Name) = 11 Then
            If Mid(txt.Name, 11, 1) = "A" Then
                Data_Index += 100
            ElseIf Mid(txt.Name, 11, 1) = "B" Then
                Data_Index += 200
            End If
        End If

        MD_TXT_SEL_FLG = False
        Call Msg_Lst.Set_Type_Number(sender)
        ToolStripStatusLabel1.Text = Msg_Lst.Disp_Msg(Tab_Index, 0, Data_Index)

    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '   入力項目リーブ
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub Txt_gm_Leave(sender As Object, e As EventArgs) Handles Txt_gm0100.Leave, Txt_gm0101.Leave, Txt_gm0102.Leave, Txt_gm0104.Leave, Txt_gm0105.Leave, Txt_gm0106.Leave, Txt_gm0107.Leave, Txt_gm0103.Leave
        ' Reads characters 8 to 10 as one number and splits it: Txt_gm0103 gives 103, so tab 1 and
        ' item 3. Only the item number is passed on, to choose the display format.
        Dim Tab_Index, Data_Index As Integer
        Dim txt As TextBox = CType(sender, TextBox)

        Data_Index = CInt(Mid(txt.Name, 8, 3))
        Tab_Index = CInt(Int(Data_Index / 100))
        Data_Index -= Tab_Index * 100

        MD_TXT_SEL_FLG = False
        Call Leave_Txt_gm01(Data_Index, txt)

    End Sub
    ''' <summary>
    ''' Normalizes the box text through Val, so non-numeric text becomes 0. Items 0 and 3 get two
    ''' decimals (1.5 becomes 1.50), items 1, 2, 4 and 5 become whole numbers (7.6 becomes 8), and
    ''' any other item, here 6 and 7, gets one decimal.
    ''' </summary>
    Private Sub Leave_Txt_gm01(ByVal Index As Integer, ByVal Txt As TextBox)

        Select Case Index
            Case 0, 3
                Txt.Text = Format(Val(Txt.Text), "0.00")
            Case 1, 2, 4, 5
                Txt.Text = Format(Val(Txt.Text), "#0")
            Case Else
                Txt.Text = Format(Val(Txt.Text), "#0.0")
        End Select

    End Sub
    ''' <summary>
    ''' Twelve step buttons over three combos. Characters 8 and 9 of the name (10, 11 or 12) choose
    ''' Cmb_HH(0 to 2), and character 10 chooses the action. Action 0 jumps to the first item and 3
    ''' to the last, while 1 and 2 step back or forward and clamp at the ends: with five items at
    ''' index 4, +1 stays at 4.
    ''' </summary>
    Private Sub Btn_gm0100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                Btn_gm0100.Click, Btn_gm0101.Click, Btn_gm0102.Click, Btn_gm0103.Click, _
                Btn_gm0110.Click, Btn_gm0111.Click, Btn_gm0112.Click, Btn_gm0113.Click, _
                Btn_gm0120.Click, Btn_gm0121.Click, Btn_gm0122.Click, Btn_gm0123.Click

        Dim Tab_Index, Pls_Mns As Integer
        Dim Cmb As ComboBox
        Dim New_Index As Integer

        With CType(sender, Button)
            Tab_Index = Val(Mid(.Name, 8, 2))
            Pls_Mns = Val(Mid(.Name, 10, 1))
        End With
        If Tab_Index = 10 Then
            Tab_Index = 0
        ElseIf Tab_Index = 11 Then
            Tab_Index = 1
        ElseIf Tab_Index = 12 Then
            Tab_Index = 2
        End If
        Cmb = Cmb_HH(Tab_Index)
        New_Index = Cmb.SelectedIndex
        Select Case Pls_Mns
            Case 0  '  MAX
                New_Index = 0
            Case 1  '  -1
                New_Index -= 1
                If New_Index < 0 Then New_Index = 0
            Case 2  '  +1
                New_Index += 1
                If New_Index >= Cmb.Items.Count Then New_Index = Cmb.Items.Count - 1
            Case 3  '  MIN
                New_Index = Cmb.Items.Count - 1
        End Select
        ' Assigning SelectedIndex raises SelectedIndexChanged only when the value differs, so a
        ' real step runs the combo's change handling for the new row, while a clamped step at an
        ' end raises nothing.
        Cmb.SelectedIndex = New_Index

    End Sub

    ''' <summary>
    ''' Four step buttons that act only on Cmb_HT(0). The name's number from character 7 (130 to
    ''' 133) minus 130 gives the same four actions as the parallel step buttons.
    ''' </summary>
    Private Sub Btn_gm0130_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                Btn_gm0130.Click, Btn_gm0131.Click, Btn_gm0132.Click, Btn_gm0133.Click

        Dim Tab_Index, Pls_Mns As Integer
        Dim Cmb As ComboBox
        Dim New_Index As Integer

        With CType(sender, Button)
            Tab_Index = Val(Mid(.Name, 7))
        End With
        Pls_Mns = Tab_Index - 130
        Tab_Index = 0
        Cmb = Cmb_HT(Tab_Index)
        New_Index = Cmb.SelectedIndex
        Select Case Pls_Mns
            Case 0  '  MAX
                New_Index = 0
            Case 1  '  -1
                New_Index -= 1
                If New_Index < 0 Then New_Index = 0
            Case 2  '  +1
                New_Index += 1
                If New_Index >= Cmb.Items.Count Then New_Index = Cmb.Items.Count - 1
            Case 3  '  MIN
                New_Index = Cmb.Items.Count - 1
        End Select
        Cmb.SelectedIndex = New_Index

    End Sub

End Class
