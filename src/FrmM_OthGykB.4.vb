' Builds the load-case selector for the current index, handles the choice the user makes, and
' keeps the external-force grids and drawing in step with that choice. Set_Cmb_KntJoken fills
' Cmb_gm50 from the main form's check boxes for index p. It sets the shared CmbSW flag while it
' does so, because the selection handler only acts when CmbSW is 0. The selection handler turns
' the chosen caption into a case number in GNum(B_Index), loads the force data for that case and
' redraws through DrawGPow_Data. The grid, button and option handlers lock or unlock columns, move
' the selection, copy the shown data into every enabled case slot, and reformat text boxes. These
' handlers share B_Index, GNum, CmbSW and the Blgdata tables.
Option Strict Off
Option Explicit On
Imports AS_MSGBOX

Imports VB = Microsoft.VisualBasic
Partial Public Class FrmM_OthGykB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the case list for index p. Column n of FrmMain.Chk_gm00(p, n) enables one case: 0
    ''' permanent, 1 earthquake, 2 crane, 3 crane with earthquake, 4 towing, 5 berthing, 6 storm.
    ''' For p of 0 or 2, directional cases use sea/land captions, and for any other p they use
    ''' left/right. The captions must match the strings tested in the selection handler exactly, or
    ''' the case number is not updated.
    ''' </summary>
    Private Sub Set_Cmb_KntJoken(ByVal p As Integer)
        ' A nonzero CmbSW makes the selection handler ignore the changes that Clear and Add cause
        ' while the list is half built.
        CmbSW = 10
        Cmb_gm50.Items.Clear()

        ' The permanent case is offered for every p. Its caption depends only on S_Sekkei: 2 or 3
        ' gives the state-level wording, and any other value gives the ordinary one.
        If FrmMain.Chk_gm00(p, 0).Checked = True Then
            '   永続状態,変動状態
            If Blgdata.Kihon.S_Sekkei = 2 Or Blgdata.Kihon.S_Sekkei = 3 Then
                '   保有水平耐力計算を選択した場合は状態レベルをつける
                Cmb_gm50.Items.Add("永続状態")
            Else
                '   許容応力度設定計算と限界状態設計法を選択した場合
                Cmb_gm50.Items.Add("常時")
            End If
        End If
        ' The sea/land branch. When sw_gHk(p) is 0, both directions are listed. Otherwise
        ' gKt_Hk(p) keeps only one: 0 keeps sea→land and any other value keeps land→sea. For
        ' example, sw_gHk(0)=1 and gKt_Hk(0)=1 list only the land→sea earthquake caption.
        If (p = 0 Or p = 2) Then
            If FrmMain.Chk_gm00(p, 1).Checked = True Then
                '   地震時
                If Blgdata.Kihon.S_Sekkei = 2 Or Blgdata.Kihon.S_Sekkei = 3 Then
                    '   保有水平耐力計算を選択した場合は状態レベルをつける レベル1地震動
                    If Blgdata.Kihon.sw_gHk(p) = 0 Then
                        Cmb_gm50.Items.Add("レベル1地震動(海→陸)")
                        Cmb_gm50.Items.Add("レベル1地震動(陸→海)")
                    Else
                        If Blgdata.Kihon.gKt_Hk(p) = 0 Then
                            Cmb_gm50.Items.Add("レベル1地震動(海→陸)")
                        Else
                            Cmb_gm50.Items.Add("レベル1地震動(陸→海)")
                        End If
                    End If
                Else
                    '   許容応力度設定計算と限界状態設計法を選択した場合 地震時
                    If Blgdata.Kihon.sw_gHk(p) = 0 Then
                        Cmb_gm50.Items.Add("地震時(海→陸)")
                        Cmb_gm50.Items.Add("地震時(陸→海)")
                    Else
                        If Blgdata.Kihon.gKt_Hk(p) = 0 Then
                            Cmb_gm50.Items.Add("地震時(海→陸)")
                        Else
                            Cmb_gm50.Items.Add("地震時(陸→海)")
                        End If
                    End If
                End If
            End If
            '   クレーン設置時
            If FrmMain.Chk_gm00(p, 2).Checked = True Then
                '   クレーン設置時
                If Blgdata.Kihon.sw_gHk(p) = 0 Then
                    Cmb_gm50.Items.Add("クレーン設置時(海→陸)")
                    Cmb_gm50.Items.Add("クレーン設置時(陸→海)")
                Else
                    If Blgdata.Kihon.gKt_Hk(p) = 0 Then
                        Cmb_gm50.Items.Add("クレーン設置時(海→陸)")
                    Else
                        Cmb_gm50.Items.Add("クレーン設置時(陸→海)")
                    End If
                End If
            End If

            ' The crane-with-earthquake captions follow the same S_Sekkei and direction rules as
            ' the plain earthquake case. The design method changes only the wording inside the
            ' parentheses.
            If FrmMain.Chk_gm00(p, 3).Checked = True Then
                '   クレーン設置時地震時
                If Blgdata.Kihon.S_Sekkei = 2 Or Blgdata.Kihon.S_Sekkei = 3 Then
                    '   保有水平耐力計算を選択した場合は状態レベルをつける
                    If Blgdata.Kihon.sw_gHk(p) = 0 Then
                        Cmb_gm50.Items.Add("クレーン設置時(レベル1地震動)(海→陸)")
                        Cmb_gm50.Items.Add("クレーン設置時(レベル1地震動)(陸→海)")
                    Else
                        If Blgdata.Kihon.gKt_Hk(p) = 0 Then
                            Cmb_gm50.Items.Add("クレーン設置時(レベル1地震動)(海→陸)")
                        Else
                            Cmb_gm50.Items.Add("クレーン設置時(レベル1地震動)(陸→海)")
                        End If
                    End If
                Else
                    '   許容応力度設定計算と限界状態設計法を選択した場合は 地震時
                    If Blgdata.Kihon.sw_gHk(p) = 0 Then
                        Cmb_gm50.Items.Add("クレーン設置時(地震時)(海→陸)")
                        Cmb_gm50.Items.Add("クレーン設置時(地震時)(陸→海)")
                    Else
                        If Blgdata.Kihon.gKt_Hk(p) = 0 Then
                            Cmb_gm50.Items.Add("クレーン設置時(地震時)(海→陸)")
                        Else
                            Cmb_gm50.Items.Add("クレーン設置時(地震時)(陸→海)")
                        End If
                    End If
                End If
            End If
        Else
            '   地震時
            If FrmMain.Chk_gm00(p, 1).Checked = True Then
                '   地震時
                If Blgdata.Kihon.S_Sekkei = 2 Or Blgdata.Kihon.S_Sekkei = 3 Then
                    '   保有水平耐力計算を選択した場合は状態レベルをつける レベル1地震動
                    If Blgdata.Kihon.sw_gHk(p) = 0 Then
                        ' The p other than 0 or 2 branch repeats the cases above with left→right
                        ' and right→left captions. Here a gKt_Hk(p) of 0 keeps left→right.
                        Cmb_gm50.Items.Add("レベル1地震動(左→右)")
                        Cmb_gm50.Items.Add("レベル1地震動(右→左)")
                    Else
                        If Blgdata.Kihon.gKt_Hk(p) = 0 Then
                            Cmb_gm50.Items.Add("レベル1地震動(左→右)")
                        Else
                            Cmb_gm50.Items.Add("レベル1地震動(右→左)")
                        End If
                    End If
                Else
                    '   許容応力度設定計算と限界状態設計法を選択した場合 地震時
                    If Blgdata.Kihon.sw_gHk(p) = 0 Then
                        Cmb_gm50.Items.Add("地震時(左→右)")
                        Cmb_gm50.Items.Add("地震時(右→左)")
                    Else
                        If Blgdata.Kihon.gKt_Hk(p) = 0 Then
                            Cmb_gm50.Items.Add("地震時(左→右)")
                        Else
                            Cmb_gm50.Items.Add("地震時(右→左)")
                        End If
                    End If
                End If
            End If
            '   クレーン設置時
            If FrmMain.Chk_gm00(p, 2).Checked = True Then
                ' The crane case has no S_Sekkei wording switch, so only the direction rule
                ' applies.
                If Blgdata.Kihon.sw_gHk(p) = 0 Then
                    Cmb_gm50.Items.Add("クレーン設置時(左→右)")
                    Cmb_gm50.Items.Add("クレーン設置時(右→左)")
                Else
                    If Blgdata.Kihon.gKt_Hk(p) = 0 Then
                        Cmb_gm50.Items.Add("クレーン設置時(左→右)")
                    Else
                        Cmb_gm50.Items.Add("クレーン設置時(右→左)")
                    End If
                End If
            End If

            '   クレーン設置時地震時
            If FrmMain.Chk_gm00(p, 3).Checked = True Then
                '   クレーン設置時地震時
                If Blgdata.Kihon.S_Sekkei = 2 Or Blgdata.Kihon.S_Sekkei = 3 Then
                    '   保有水平耐力計算を選択した場合は状態レベルをつける
                    If Blgdata.Kihon.sw_gHk(p) = 0 Then
                        Cmb_gm50.Items.Add("クレーン設置時(レベル1地震動)(左→右)")
                        Cmb_gm50.Items.Add("クレーン設置時(レベル1地震動)(右→左)")
                    Else
                        If Blgdata.Kihon.gKt_Hk(p) = 0 Then
                            Cmb_gm50.Items.Add("クレーン設置時(レベル1地震動)(左→右)")
                        Else
                            Cmb_gm50.Items.Add("クレーン設置時(レベル1地震動)(右→左)")
                        End If
                    End If
                Else
                    '   許容応力度設定計算と限界状態設計法を選択した場合 地震時
                    If Blgdata.Kihon.sw_gHk(p) = 0 Then
                        Cmb_gm50.Items.Add("クレーン設置時(地震時)(左→右)")
                        Cmb_gm50.Items.Add("クレーン設置時(地震時)(右→左)")
                    Else
                        If Blgdata.Kihon.gKt_Hk(p) = 0 Then
                            Cmb_gm50.Items.Add("クレーン設置時(地震時)(左→右)")
                        Else
                            Cmb_gm50.Items.Add("クレーン設置時(地震時)(右→左)")
                        End If
                    End If
                End If
            End If
        End If

        ' Towing and berthing are offered only for p of 0 or 2, and they have no direction. This
        ' matches the copy button, which drops those two groups for m of 1 or 3.
        If p = 0 Or p = 2 Then
            If FrmMain.Chk_gm00(p, 4).Checked = True Then
                '   自己牽引動時
                Cmb_gm50.Items.Add("牽引時")
            End If
            If FrmMain.Chk_gm00(p, 5).Checked = True Then
                '   接岸時
                Cmb_gm50.Items.Add("接岸時")
            End If

        End If
        ' The storm case is listed for every p. Only the sea/land or left/right captions differ.
        If p = 0 Or p = 2 Then
            If FrmMain.Chk_gm00(p, 6).Checked = True Then
                '   暴風時
                If Blgdata.Kihon.sw_gHk(p) = 0 Then
                    Cmb_gm50.Items.Add("暴風時(海→陸)")
                    Cmb_gm50.Items.Add("暴風時(陸→海)")
                Else
                    If Blgdata.Kihon.gKt_Hk(p) = 0 Then
                        Cmb_gm50.Items.Add("暴風時(海→陸)")
                    Else
                        Cmb_gm50.Items.Add("暴風時(陸→海)")
                    End If
                End If
            End If
        Else
            '   暴風時
            If FrmMain.Chk_gm00(p, 6).Checked = True Then
                If Blgdata.Kihon.sw_gHk(p) = 0 Then
                    Cmb_gm50.Items.Add("暴風時(左→右)")
                    Cmb_gm50.Items.Add("暴風時(右→左)")
                Else
                    If Blgdata.Kihon.gKt_Hk(p) = 0 Then
                        Cmb_gm50.Items.Add("暴風時(左→右)")
                    Else
                        Cmb_gm50.Items.Add("暴風時(右→左)")
                    End If
                End If
            End If
        End If
        ' The flag is cleared before index 0 is selected, so the selection handler runs once for
        ' the first case and loads its data. An empty list leaves the selection untouched.
        CmbSW = 0
        If Cmb_gm50.Items.Count > 0 Then
            Cmb_gm50.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Acts only when the list is not being rebuilt. It works on the case of the current B_Index,
    ''' not on a value taken from the event.
    ''' </summary>
    Private Sub Cmb_gm0500_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_gm0500.SelectedIndexChanged
        Dim Cmb As ComboBox = sender
        Dim p, s As Integer

        p = B_Index
        s = Cmb.SelectedIndex
        If CmbSW = 0 Then
            ' Get_GPow_Data runs while GNum(p) still holds the previous case, so it works with the
            ' old case number before the new one is written. SAVE_DTG(p) set to True skips it
            ' once, and the flag is then reset so the next change calls it again.
            If SAVE_DTG(p) = False Then
                Get_GPow_Data(p)    ' 外力データの設定
            End If
            SAVE_DTG(p) = False
            ' Maps the caption to GNum slots 0–10. Both earthquake wordings map to the same slot,
            ' so S_Sekkei does not change the numbering. For example, "クレーン設置時(地震時)(陸→海)" gives 6.
            ' Text that matches no caption leaves GNum(p) as it was.
            Select Case p
                Case 1, 3
                    'GNum(0) = 常時, GNum(1) = 左側地震時, GNum(2) = 右側地震時, GNum(3) = 左側クレーン設置, GNum(4) = 右側クレーン設置
                    '       GNum(5) = クレーン設置時地震時左, GNum(6) = クレーン設置時地震時右, GNum(7) = 牽引時, GNum(8) = 接岸時
                    '       GNum(9) = 暴風時左, GNum(10) = 暴風時右
                    If Cmb.Text = "永続状態" Or Cmb.Text = "常時" Then
                        GNum(p) = 0
                    ElseIf Cmb.Text = "レベル1地震動(左→右)" Or Cmb.Text = "地震時(左→右)" Then
                        GNum(p) = 1
                    ElseIf Cmb.Text = "レベル1地震動(右→左)" Or Cmb.Text = "地震時(右→左)" Then
                        GNum(p) = 2
                    ElseIf Cmb.Text = "クレーン設置時(左→右)" Then
                        GNum(p) = 3
                    ElseIf Cmb.Text = "クレーン設置時(右→左)" Then
                        GNum(p) = 4
                    ElseIf Cmb.Text = "クレーン設置時(レベル1地震動)(左→右)" Or _
                            Cmb.Text = "クレーン設置時(地震時)(左→右)" Then
                        GNum(p) = 5
                    ElseIf Cmb.Text = "クレーン設置時(レベル1地震動)(右→左)" Or _
                            Cmb.Text = "クレーン設置時(地震時)(右→左)" Then
                        GNum(p) = 6
                    ElseIf Cmb.Text = "牽引時" Then
                        GNum(p) = 7
                    ElseIf Cmb.Text = "接岸時" Then
                        GNum(p) = 8
                    ElseIf Cmb.Text = "暴風時(左→右)" Then
                        GNum(p) = 9
                    ElseIf Cmb.Text = "暴風時(右→左)" Then
                        GNum(p) = 10
                    End If
                Case 0, 2
                    'GNum(0) = 常時, GNum(1) = 海側地震時, GNum(2) = 陸側地震時, GNum(3) = 海側クレーン設置, GNum(4) = 陸側クレーン設置
                    '       GNum(5) = クレーン設置時地震時海側, GNum(6) = クレーン設置時地震時陸側, GNum(7) = 牽引時, GNum(8) = 接岸時
                    '       GNum(9) = 暴風時海側, GNum(10) = 暴風時陸側
                    If Cmb.Text = "永続状態" Or Cmb.Text = "常時" Then
                        GNum(p) = 0
                    ElseIf Cmb.Text = "レベル1地震動(海→陸)" Or Cmb.Text = "地震時(海→陸)" Then
                        GNum(p) = 1
                    ElseIf Cmb.Text = "レベル1地震動(陸→海)" Or Cmb.Text = "地震時(陸→海)" Then
                        GNum(p) = 2
                    ElseIf Cmb.Text = "クレーン設置時(海→陸)" Then
                        GNum(p) = 3
                    ElseIf Cmb.Text = "クレーン設置時(陸→海)" Then
                        GNum(p) = 4
                    ElseIf Cmb.Text = "クレーン設置時(レベル1地震動)(海→陸)" Or _
                            Cmb.Text = "クレーン設置時(地震時)(海→陸)" Then
                        GNum(p) = 5
                    ElseIf Cmb.Text = "クレーン設置時(レベル1地震動)(陸→海)" Or _
                            Cmb.Text = "クレーン設置時(地震時)(陸→海)" Then
                        GNum(p) = 6
                    ElseIf Cmb.Text = "牽引時" Then
                        GNum(p) = 7
                    ElseIf Cmb.Text = "接岸時" Then
                        GNum(p) = 8
                    ElseIf Cmb.Text = "暴風時(海→陸)" Then
                        GNum(p) = 9
                    ElseIf Cmb.Text = "暴風時(陸→海)" Then
                        GNum(p) = 10
                    End If
            End Select
            ' Loads the data for the newly chosen slot and then redraws both grids and pictures
            ' with the caption shown.
            Set_GPow_Data(p)        '   外力データの設定

            Call DrawGPow_Data(Pic_bm, Pic_gm, GridofGJKj, GridofGPow, p, Cmb_gm50.Text)
        End If
    End Sub
    ''' <summary>
    ''' Shared handler for four navigation buttons. The tenth character of the button name picks the
    ''' move: 0 first, 1 previous, 2 next, 3 last.
    ''' </summary>
    Private Sub Btn_gm0500_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_gm0500.Click, _
                                                Btn_gm0501.Click, _
                                                Btn_gm0502.Click, _
                                                Btn_gm0503.Click
        Dim Btn_gm50 As Button = sender
        Dim k, ksel As Integer
        Dim i As Integer

        ' The ninth character is read but does not affect the move.
        i = Val(Mid(Btn_gm50.Name, 9, 1))
        k = Val(Mid(Btn_gm50.Name, 10, 1))
        ksel = Cmb_gm50.SelectedIndex
        ' The move is clamped to the list. With 5 items and index 4 selected, Next gives 5, which
        ' is clamped to 4. With index 0 selected, Previous gives -1, which is raised to 0.
        Select Case k
            Case 0
                ksel = 0
            Case 1
                ksel = ksel - 1
                If ksel <= 0 Then ksel = 0
            Case 2
                ksel = ksel + 1
                If ksel >= Cmb_gm50.Items.Count - 1 Then ksel = Cmb_gm50.Items.Count - 1
            Case 3
                ksel = Cmb_gm50.Items.Count - 1
        End Select
        ' Changing SelectedIndex fires the selection handler, which loads and draws the new case.
        Cmb_gm50.SelectedIndex = ksel
    End Sub
    ''' <summary>
    ''' The tenth character of the sending option's name decides the result. An event from
    ''' Opt_gm0504 enables Btn_gm50, and an event from Opt_gm0502 or Opt_gm0503 disables it.
    ''' </summary>
    Private Sub Opt_gm0502_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm0502.CheckedChanged, _
                                                Opt_gm0503.CheckedChanged, _
                                                Opt_gm0504.CheckedChanged
        Dim Opt_gmjSetu As RadioButton = sender
        Dim i, k As Integer

        i = Val(Mid(Opt_gmjSetu.Name, 9, 1))
        k = Val(Mid(Opt_gmjSetu.Name, 10, 1))
        If k = 4 Then
            Btn_gm50.Enabled = True
        Else
            Btn_gm50.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then writes the rows now in both grids into every slot of each
    ''' enabled case group for the current B_Index.
    ''' </summary>
    Private Sub Btn_gm0504_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_gm0504.Click
        '   コピーボタン
        Dim i, k, j, m, jj, jl As Integer
        Dim Index(6) As Integer
        Dim Ofset(6) As Integer
        Dim Doffset(6) As Integer

        Dim Btn_gm06 As Button = sender
        m = B_Index

        Msg = "現在表示している外力データを全外力データにコピーします" & vbCr & "よろしいですか？"
        Title = "データのコピー"
        If AS_MSG_BOX.AS_MSG(Msg, MsgBoxStyle.YesNo + MsgBoxStyle.Question, Title, Nothing) = MsgBoxResult.Yes Then
            ' Pattern(m, i) acts as an on/off switch for each of the seven case groups. A zero
            ' skips that group in the copy loop.
            For i = 0 To 6
                Ofset(i) = Blgdata.Kihon.Pattern(m, i)
            Next
            ' For m of 1 or 3, the towing and berthing groups are always skipped, matching the
            ' combo, which never lists them for those indexes.
            If m = 1 Or m = 3 Then
                Ofset(4) = 0
                Ofset(5) = 0
            End If

            ' Index holds the first GNum slot of each group, and Doffset holds how many more slots
            ' follow it. Group 0 gives slot 0, group 1 slots 1–2, group 2 slots 3–4, group 3 slots
            ' 5–6, group 4 slot 7, group 5 slot 8 and group 6 slots 9–10. Together they cover all
            ' eleven slots once.
            Index(0) = 0 : Index(1) = 1 : Index(2) = 3 : Index(3) = 5
            Index(4) = 7 : Index(5) = 8 : Index(6) = 9
            Doffset(0) = 0 : Doffset(1) = 1 : Doffset(2) = 1 : Doffset(3) = 1
            Doffset(4) = 0 : Doffset(5) = 0 : Doffset(6) = 1

            '   集中荷重データペ－ジから外力データセット
            For j = GridofGPow.Rows.Count - 1 To 0 Step -1
                ' Scans up from the bottom to the last row with both cells 0 and 1 filled. Rows
                ' above it are copied even if partly blank.
                If GridofGPow.Rows(j).Cells(0).Value <> "" And _
                   GridofGPow.Rows(j).Cells(1).Value <> "" Then
                    Exit For
                End If
            Next
            ' Turns the row index into a row count. If no row qualifies, the loop leaves j at -1,
            ' so the count becomes 0 and nothing is copied.
            j = j + 1

            For jj = GridofGJKj.Rows.Count - 1 To 0 Step -1
                If GridofGJKj.Rows(jj).Cells(0).Value <> "" And _
                   GridofGJKj.Rows(jj).Cells(1).Value <> "" Then
                    Exit For
                End If
            Next
            ' Same count for the second grid. A grid with its last filled row at index 4 gives jj
            ' = 5.
            jj = jj + 1
            For i = 0 To 6
                If Ofset(i) = 0 Then GoTo NEXTj
                ' k runs from 0 to Doffset(i), so a two-direction group receives the same rows in
                ' both of its slots.
                For k = 0 To Doffset(i)
                    Blgdata.GPw.Sh_Kju(m, Index(i) + k).GPNum = j
                    For jl = 0 To j - 1
                        ' Val converts the cell text to a number. Text that does not start with a
                        ' number gives 0.
                        Blgdata.GPw.Sh_Kju(m, Index(i) + k).Pos(jl) = Val(GridofGPow.Rows(jl).Cells(0).Value)
                        Blgdata.GPw.Sh_Kju(m, Index(i) + k).Kaju(jl) = Val(GridofGPow.Rows(jl).Cells(1).Value)
                    Next
                    ' Positions and loads from GridofGJKj go to To_Kju, while those from
                    ' GridofGPow went to Sh_Kju. Each target's count is set before its rows are
                    ' filled.
                    Blgdata.GPw.To_Kju(m, Index(i) + k).GPNum = jj
                    For jl = 0 To jj - 1
                        Blgdata.GPw.To_Kju(m, Index(i) + k).Pos(jl) = Val(GridofGJKj.Rows(jl).Cells(0).Value)
                        Blgdata.GPw.To_Kju(m, Index(i) + k).Kaju(jl) = Val(GridofGJKj.Rows(jl).Cells(1).Value)
                    Next
                Next
NEXTj:
            Next
        End If


    End Sub

    Private Sub Btn_gm0505_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_gm0505.Click
        Dim Btn_gm09 As Button = sender
        ' Passes the current index through S_K_Index before the modal dialog opens, so the dialog
        ' sees it.
        S_K_Index = B_Index
        Call frmPYat.ShowDialog()
    End Sub

    ''' <summary>
    ''' The local GridofGPow is the sender and hides the form member of that name. The column lock
    ''' depends on the current case.
    ''' </summary>
    Private Sub GridofGPow00_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles GridofGPow00.CellEndEdit
        Dim GridofGPow As AEC_GRID = sender
        Dim k, kSelect As Integer

        k = B_Index
        kSelect = GNum(k)
        ' The permanent, earthquake, towing and berthing cases (0, 1, 2, 7, 8) lock columns 2–5.
        ' The crane and storm cases (3–6, 9, 10) unlock column 2 only here, and columns 3–5 keep
        ' their current state.
        Select Case kSelect
            Case 0, 1, 2, 7, 8
                GridofGPow.Columns(2).ReadOnly = True
                GridofGPow.Columns(3).ReadOnly = True
                GridofGPow.Columns(4).ReadOnly = True
                GridofGPow.Columns(5).ReadOnly = True
            Case 3, 4, 5, 6, 9, 10
                GridofGPow.Columns(2).ReadOnly = False
        End Select
        ' Called with the same 2–5 column range whose read-only state was just set.
        GridofGPow.Set_GridofCellEditColor(2, 5)
        Call DrawGPow_Data(Pic_bm, Pic_gm, GridofGJKj, GridofGPow, k, Cmb_gm50.Text)
    End Sub
    Private Sub GridofGPow01_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles GridofGPow01.CellEndEdit
        ' The local GridofGJKj is the edited grid, and it is passed to the redraw in place of the
        ' form member.
        Dim GridofGJKj As AEC_GRID = sender
        Dim k As Integer

        k = B_Index
        Call DrawGPow_Data(Pic_bm, Pic_gm, GridofGJKj, GridofGPow, k, Cmb_gm50.Text)
    End Sub
    Private Sub Grid_Data_MenuStrip_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid_Data_Pst00.Click, _
                                          Grid_Data_Ins00.Click, Grid_Data_Del00.Click, Grid_Data_CIs00.Click, Grid_Data_Pst01.Click, _
                                          Grid_Data_Ins01.Click, Grid_Data_Del01.Click, Grid_Data_CIs01.Click

        ' Redraws after any of the context-menu items on either grid, because each can change
        ' rows.
        Call DrawGPow_Data(Pic_bm, Pic_gm, GridofGJKj, GridofGPow, B_Index, Cmb_gm50.Text)

    End Sub

    ''' <summary>
    ''' Group boxes 4 and 6 follow the first Opt_gm5y0 option. Gpb_gmYat also needs Opt_gm0008 or
    ''' Opt_gm0009 on the main form.
    ''' </summary>
    Private Sub Opt_gm0500_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm0500.CheckedChanged, Opt_gm0501.CheckedChanged
        Dim i As Integer
        Dim Opt_gm50 As RadioButton = sender
        i = B_Index
        Gpb_gm50(4).Enabled = Opt_gm5y0(0).Checked
        Gpb_gm50(6).Enabled = Opt_gm5y0(0).Checked
        Gpb_gmYat.Enabled = (Opt_gm5y0(0).Checked And (FrmMain.Opt_gm0008.Checked Or FrmMain.Opt_gm0009.Checked))
    End Sub

    Private Sub Opt_gm050Kenin_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm0507A.CheckedChanged, Opt_gm0508A.CheckedChanged
        Dim i, k As Integer
        Dim Opt_gm050 As RadioButton = sender
        k = Val(Mid(Opt_gm050.Name, 9, 1)) / 2
        ' Each of panels 0 and 1 is enabled exactly when its own option is checked.
        For i = 0 To 1
            Pnl_gmHT1(i).Enabled = Opt_gmHT1(i).Checked
        Next
    End Sub
    Private Sub Opt_gm050Setgn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm0507B.CheckedChanged, Opt_gm0508B.CheckedChanged
        Dim i, k As Integer
        Dim Opt_gm050 As RadioButton = sender
        k = Val(Mid(Opt_gm050.Name, 9, 1)) / 2
        ' Same rule for panels 2 and 3.
        For i = 2 To 3
            Pnl_gmHT1(i).Enabled = Opt_gmHT1(i).Checked
        Next
    End Sub

    ''' <summary>
    ''' Applies the same case rule as CellEndEdit, but the crane and storm cases unlock all of
    ''' columns 2–5 and also call Set_GridofCellEditData.
    ''' </summary>
    Private Sub GridofGPow00_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridofGPow00.KeyUp
        Dim GridofGPow As AEC_GRID = sender

        Dim k, kSelect As Integer

        k = B_Index
        kSelect = GNum(k)
        Select Case kSelect
            Case 0, 1, 2, 7, 8
                GridofGPow.Columns(2).ReadOnly = True
                GridofGPow.Columns(3).ReadOnly = True
                GridofGPow.Columns(4).ReadOnly = True
                GridofGPow.Columns(5).ReadOnly = True
                GridofGPow.Set_GridofCellEditColor(2, 5)
            Case 3, 4, 5, 6, 9, 10
                GridofGPow.Columns(2).ReadOnly = False
                GridofGPow.Columns(3).ReadOnly = False
                GridofGPow.Columns(4).ReadOnly = False
                GridofGPow.Columns(5).ReadOnly = False
                GridofGPow.Set_GridofCellEditColor(2, 5)
                GridofGPow.Set_GridofCellEditData()
        End Select
        Call DrawGPow_Data(Pic_bm, Pic_gm, GridofGJKj, GridofGPow, k, Cmb_gm50.Text)
    End Sub

    Private Sub GridofGPow00_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofGPow00.CellContentClick
        Dim grid As AEC_GRID = CType(sender, AEC_GRID)

        ' Negative indexes are header clicks and are ignored.
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            Select Case e.ColumnIndex
                Case 6
                    ' Opens the list dialog only when the column-6 cell holds True. It first
                    ' stores the index, current case and row in the TK_ variables the dialog
                    ' reads.
                    If CType(grid(e.RowIndex, e.ColumnIndex), Boolean) Then
                        '   杭データ
                        TK_nsw = B_Index
                        TK_Joken = GNum(TK_nsw)
                        TK_Index = e.RowIndex
                        Call frmTKList.ShowDialog()
                    End If
            End Select

        End If
    End Sub

    Private Sub GridofGPow00_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles GridofGPow00.CellValueChanged
        Dim GridofGPow As AEC_GRID = sender
        Dim k As Integer

        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            k = e.ColumnIndex
            Select Case k
                Case 2
                    ' Typing the half-width "ｸﾚｰﾝ" in column 2 enables that row's column-6 button,
                    ' and any other value disables it. The grid is refreshed after any valid cell
                    ' change.
                    If GridofGPow.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "ｸﾚｰﾝ" Then
                        GridofGPow.Set_DisableButtonEnabled(e.RowIndex, 6, True)
                    Else
                        GridofGPow.Set_DisableButtonEnabled(e.RowIndex, 6, False)
                    End If
            End Select
            GridofGPow.Refresh()
        End If
    End Sub

    Private Sub Txt_gm_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Txt_gm0500.MouseDown, _
                                                Txt_gm0501.MouseDown, _
                                                Txt_gm0502.MouseDown, _
                                                Txt_gm0503.MouseDown, _
                                                Txt_gm0504.MouseDown, _
                                                Txt_gm0505.MouseDown, _
                                                Txt_gm0506.MouseDown, _
                                                Txt_gm0507.MouseDown, _
                                                Txt_gm0508.MouseDown, _
                                                Txt_gm0509.MouseDown, _
                                                Txt_gm0510.MouseDown, _
                                                Txt_gm0511.MouseDown
        Dim Txt As TextBox
        Txt = CType(sender, TextBox)

        ' The flag flips on each click. Enter and Leave clear it, so the first click after focus
        ' selects all text and the next click leaves the caret where it was clicked.
        If MD_TXT_SEL_FLG = False Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If

        If MD_TXT_SEL_FLG Then Txt.SelectAll()
    End Sub
    Private Sub Txt_gm_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm0500.Enter, _
                                                Txt_gm0501.Enter, _
                                                Txt_gm0502.Enter, _
                                                Txt_gm0503.Enter, _
                                                Txt_gm0504.Enter, _
                                                Txt_gm0505.Enter, _
                                                Txt_gm0506.Enter, _
                                                Txt_gm0507.Enter, _
                                                Txt_gm0508.Enter, _
                                                Txt_gm0509.Enter, _
                                                Txt_gm0510.Enter, _
                                                Txt_gm0511.Enter
        Dim i, k As Integer
        Dim l(1) As Integer
        Dim Txt As TextBox = sender

        ' Characters 9–10 of the name give the item number and characters 7–8 give the sheet
        ' number. For example, Txt_gm0507 gives i=5 and k=7, so the message shown is Disp_Msg(5,
        ' 0, 7).
        k = Val(Mid(Txt.Name, 9, 2))
        i = Val(Mid(Txt.Name, 7, 2))

        ' The A or B suffix shifts the item number by 100 or 200. None of the ten-character names
        ' handled here has that suffix.
        If Len(Txt.Name) = 11 Then
            If Mid(Txt.Name, 11, 1) = "A" Then
                k = k + 100
            ElseIf Mid(Txt.Name, 11, 1) = "B" Then
                k = k + 200
            End If
        End If

        ' Clears the click toggle so the first mouse-down after entry selects all text.
        MD_TXT_SEL_FLG = False
        Set_Type_Number(sender)
        ToolStripStatusLabel1.Text = Disp_Msg(i, 0, k)
    End Sub

    Private Sub Txt_gm_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm0500.Leave, _
                                                Txt_gm0501.Leave, _
                                                Txt_gm0502.Leave, _
                                                Txt_gm0503.Leave, _
                                                Txt_gm0504.Leave, _
                                                Txt_gm0505.Leave, _
                                                Txt_gm0506.Leave, _
                                                Txt_gm0507.Leave, _
                                                Txt_gm0508.Leave, _
                                                Txt_gm0509.Leave, _
                                                Txt_gm0510.Leave, _
                                                Txt_gm0511.Leave
        '   フレームシートの連番を求める,変数初期設定
        Dim k As Integer
        Dim Txt As TextBox = sender

        k = Int(CInt(Mid(Txt.Name, 8, 3)) / 100)
        '   必要な変数に値をセットする
        MD_TXT_SEL_FLG = False
        ' Reformats the entry as soon as focus leaves, so the box always holds a number with three
        ' decimals.
        Leave_Txt_gm05(Txt)
    End Sub
    '|===============================================================|
    '|   <<   Sub Leave_Txt_gm05 ( )                                 |
    '|---------------------------------------------------------------|
    '|   機能: テキストボックスの入力内容を数値として再設定する      |
    '|---------------------------------------------------------------|
    '|   <<入力>>                                                    |
    '|      Txt : 対象のテキストボックス                             |
    '|---------------------------------------------------------------|
    '|   <<処理>>                                                    |
    '|      入力内容を数値に変換し, 小数点以下3桁で再設定する        |
    '|  <<出力>>                                                     |
    '|      なし                                                     |
    '|===============================================================|
    Private Sub Leave_Txt_gm05(ByVal Txt As TextBox)
        ' Val reads the leading number and ignores the rest. For example, "12.3456" gives
        ' "12.346", "12abc" gives "12.000", text with no leading number gives "0.000", and -2.5
        ' gives "-2.500".
        Txt.Text = Format(Val(Txt.Text), "###0.000")
    End Sub
    Private Sub Cmb_gm_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_gm0500.Enter
        '   フレームシートの連番を求める
        Dim i, k As Integer
        Dim Cmb As ComboBox = sender

        ' For Cmb_gm0500 this gives k=5 and i=0. The middle argument 2, in place of the 0 used for
        ' text boxes, selects the message set for combo boxes.
        k = Val(Mid(Cmb.Name, 7, 2))    '   事項番号の前2桁
        i = Val(Mid(Cmb.Name, 9, 2))    '   事項番号の後2桁
        ToolStripStatusLabel1.Text = Disp_Msg(k, 2, i)
    End Sub

    Private Sub Bt_Help0000_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bt_Help0500.Click
        Dim i, k As Integer

        Dim Bt_Help As Button
        Bt_Help = CType(sender, Button)

        ' Bt_Help0500 gives k=5 from characters 8–9 and i=0 from character 11, so HlpNm(5, 0) is
        ' passed as the argument.
        k = Val(Mid(Bt_Help.Name, 8, 2))
        i = Val(Mid(Bt_Help.Name, 11, 1))

        ' Starts the help program HlpEXE as a separate process and does not wait for it.
        Call System.Diagnostics.Process.Start(HlpEXE, HlpNm(k, i))

    End Sub

End Class
