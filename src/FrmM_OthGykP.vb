''' <summary>
''' Edits the distributed external loads on piles for one direction, chosen by P_Index, as rows in
''' GridofGPow40: how the upper and lower action positions are given, their elevations, and the load
''' intensity at each. Set_Control_GykP binds the designer controls to the public fields and lays
''' out the grid, so it must run before the other methods. Set_Cmb_KntJoken_Pil and
''' Set_Cmb_gm_KuiGyk then fill the load-condition combo and the pile-row combos. Each selection
''' change first writes the grid back into Pile(...).KRow(...).GHT or GHH .GK(GKNm) through
''' Get_Grid_GPow_Pil_Data, updates KuHNum, kuiNum or GKNm, then reloads with Set_Grid_GPow_Pil_Data
''' and redraws with Draw_Kui_TKj. Copy buttons spread the shown data across conditions, piles or
''' rows.
''' </summary>
Public Class FrmM_OthGykP
    ''' <summary>
    ''' Graphics drawn onto the bitmap that Set_Control_GykP places in Pic_gm. It is passed with
    ''' Pic_gm to every Draw_Kui_TKj call in this form.
    ''' </summary>
    Public Pic_bm As Graphics          '*** 杭芯参照格納ｸﾞﾗﾌｨｯｸｽｵﾌﾞｼﾞｪｸﾄ
    ''' <summary>
    ''' Set to Pic_gm0500 in Set_Control_GykP. It stays Nothing until then, so the drawing calls in
    ''' the event handlers depend on that setup having run.
    ''' </summary>
    Public Pic_gm As PictureBox        '*** 杭芯参照格納バッファ
    '============================================================================
    '   変数定義
    '============================================================================
    Public Cmb_HH As ComboBox
    ''' <summary>
    ''' Cmb_HH and Cmb_HT are Cmb_gm0541 and Cmb_gm0542, the same controls as Cmb_gm5Pl(0) and
    ''' Cmb_gm5Pl(1). The first/previous/next/last buttons move these two combos by index.
    ''' </summary>
    Public Cmb_HT As ComboBox
    ''' <summary>
    ''' Refers to GridofGPow40 once Set_Control_GykP has run. All reading and writing of load rows,
    ''' and every redraw, goes through this field.
    ''' </summary>
    Public GridofGPl As AEC_GRID   'H20/11/4
    ''' <summary>
    ''' Two pile-row combos. Set_Cmb_gm_KuiGyk fills element 0 from KuiCount(0) and element 1 from
    ''' KuiCount(1), and their handlers store the parsed row numbers in KuHNum and kuiNum.
    ''' </summary>
    Public Cmb_gm5Pl() As ComboBox
    ''' <summary>
    ''' Load-condition combo Cmb_gm0540. The text of its selected item, not its index, decides GKNm
    ''' in the selection handler and in the copy-to-all-conditions button.
    ''' </summary>
    Public Cmb_gm5GP As ComboBox
    ''' <summary>
    ''' Element 0 and element 1 pair with slots P_Index*2+0 and P_Index*2+1 of Blgdata.sw_cpy_Gyk.
    ''' The checkbox handler keeps each slot equal to its box's Checked state.
    ''' </summary>
    Public Chk_KC50() As CheckBox   '杭外力データコピー表示のチェックボックス
    Public Pnl_KC50() As Panel      '杭外力データコピー表示のパネル
    Public Btn_KC50() As Button     '杭外力データコピー全て表示ボタン
    '-----------------------------------
    Public P_Index As Integer           '１：法線直角方向　２：法線平行方向
    '--------------------------------------------------------------------------------------
    Public ToolStripStatusLabel1 As ToolStripStatusLabel

    ''' <summary>
    ''' Left empty; all control binding and grid layout happen in Set_Control_GykP instead.
    ''' </summary>
    Private Sub FrmM_OthGykP_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    '-----------------------------------------------------------------------------------
    '   各種変数定義と入力データの表示
    '-----------------------------------------------------------------------------------
    Public Sub Set_Control_GykP()
        ' P_Index 0 gives the tab the 法線直角方向 title and 1 gives the 法線平行方向 title. Any other value
        ' leaves the tab text unchanged.
        Select Case P_Index 'AddStr2
            Case 0
                Tab_P500.Text = "杭外力－法線直角方向"
            Case 1
                Tab_P500.Text = "杭外力－法線平行方向"
        End Select
        '--- 杭芯参照用グラフィック初期設定 ------------------------------------------
        Pic_gm = Pic_gm0500
        ' The bitmap takes the picture box's client size at the time of this call and is not
        ' resized afterwards. A zero width or height makes the Bitmap constructor throw
        ' ArgumentException.
        Pic_gm.Image = New Bitmap(Pic_gm.ClientRectangle.Width, Pic_gm.ClientRectangle.Height)
        ' Pic_bm draws into the bitmap just assigned, so the Graphics must be created after the
        ' Image is set. Each call to Set_Control_GykP replaces both.
        Pic_bm = Graphics.FromImage(Pic_gm.Image)
        '----------------------------------------------------------------------------
        Cmb_HH = Cmb_gm0541
        Cmb_HT = Cmb_gm0542
        '----------------------------------------------------------------------------
        Cmb_gm5GP = Cmb_gm0540
        ' Two slots, 0 and 1, which hold the same controls as Cmb_HH and Cmb_HT. Either name
        ' reaches the same combo.
        ReDim Cmb_gm5Pl(1)
        Cmb_gm5Pl(0) = Cmb_gm0541
        Cmb_gm5Pl(1) = Cmb_gm0542
        '----------------------------------------------------------------------------
        GridofGPl = GridofGPow40
        ' Lays out columns, widths, row count and help text before any data is loaded.
        ' Set_Grid_GPow_Pil_Data and Get_Grid_GPow_Pil_Data address cells by fixed column numbers
        ' 0 to 5 that rely on this layout.
        Set_Grid_GPow_Pil(GridofGPl)   ''H20/11/4
        '------------------------------------------------------------------------
        '【合計作用力･モーメント】データコピー
        '------------------------------------------------------------------------
        ReDim Chk_KC50(1)
        ' Each array gets indexes 0 and 1, matching the loop bound Chk_KC50.Length - 1 used below
        ' and the 0-or-1 index that Chk_gm0100_CheckedChanged reads from the checkbox name.
        ReDim Pnl_KC50(1)
        ReDim Btn_KC50(1)
        Chk_KC50(0) = Chk_gm0540    '法線平行方向
        Chk_KC50(1) = Chk_gm0541    '法線直角方向
        Pnl_KC50(0) = Pnl_gm0500    '法線平行方向
        Pnl_KC50(1) = Pnl_gm0501    '法線直角方向
        Btn_KC50(0) = Btn_gm0554    '法線平行方向
        Btn_KC50(1) = Btn_gm0559    '法線直角方向
        ' A box that changes to checked raises Chk_gm0100_CheckedChanged. That handler enables the
        ' matching panel and writes 1 into Blgdata.sw_cpy_Gyk, until SetTabData_Gyk restores saved
        ' states.
        For I = 0 To Chk_KC50.Length - 1
            Chk_KC50(I).Checked = True
        Next
    End Sub

    '-----------------------------------------------------------------------------------
    '   各種コンボボックスの設定
    '   【戻り値】　　０：正　　１：異常（無荷重）
    '-----------------------------------------------------------------------------------
    Public Function Set_Cmb_KntJoken_Pil() As Integer
        ' Builds the condition list from two of the four rows of Blgdata.Kihon.sw_Cal and
        ' FrmMain.Chk_gm00, picked through IJT. Each block checks one column of Chk_gm00 for one
        ' kind of load. It returns 0 with the first item selected, or 1 when no item was added.
        Dim Pcnt As Integer
        Dim I, J, II As Integer
        ' Per-direction counters reset at each block. IS1(0) counts rows that offer the first
        ' direction (海→陸 or 左→右), and IS1(1) counts rows that offer the second.
        Dim IS1() As Integer
        ' Holds the two sw_Cal / Chk_gm00 row indexes used by every block except towing and
        ' berthing.
        Dim IJT(1) As Integer
        '-----------------------------------------------------------
        ReDim IS1(1)
        '-----------------------------------------------------------
        CbGSW = 10            'AddStr Combo1_Click処理抑止フラグ　Start
        '-----------------------------------------------------------
        Dim J1 As Integer = P_Index
        '------------------------------------------------
        ' 作用荷重／条件　選択コンボボックス　選択項目クリア
        '------------------------------------------------
        Cmb_gm5GP.Items.Clear()
        ' P_Index 0 reads rows 0 and 2 and any other value reads rows 1 and 3. For example, with
        ' J1 = 1 each loop below looks at sw_Cal(1) and sw_Cal(3).
        If J1 = 0 Then
            IJT(0) = 0
            IJT(1) = 2
        Else
            IJT(0) = 1
            IJT(1) = 3
        End If
        '-----------------------------------------
        Pcnt = 0
        ' J runs 0 then 1, so the loop visits exactly the two rows in IJT and exits when J reaches
        ' 2.
        J = 0
        Do
            '-----------------------------------------
            '***   Ｈ１は　永続状態   ***
            '***   Ｈ２は　常時       ***
            '-----------------------------------------
            If Blgdata.Kihon.sw_Cal(IJT(J)) <> 0 Then
                ' A row counts only when its calculation switch is nonzero and its column-0
                ' checkbox on the main form is ticked.
                If FrmMain.Chk_gm00(IJT(J), 0).Checked = True Then
                    Pcnt = Pcnt + 1
                End If
            End If
            J = J + 1
            ' Pcnt only tells whether at least one row qualified. A single "常時" or "永続状態" item is
            ' added however many rows count.
            If J > 1 Then Exit Do
        Loop
        '-----------------------------------------
        If Pcnt <> 0 Then
            ' S_Sekkei values 2 and 3 choose the 永続状態 wording and the others choose 常時. The
            ' selection handler maps both texts to GKNm 0, so only the label changes.
            If Blgdata.Kihon.S_Sekkei = 2 Or Blgdata.Kihon.S_Sekkei = 3 Then      'H27/04/09  下部S追加
                Cmb_gm5GP.Items.Add("永続状態")
            Else
                Cmb_gm5GP.Items.Add("常時")
            End If
        End If
        '-----------------------------------------
        Pcnt = 0
        ' Counters are cleared before each block so one load kind's direction counts do not carry
        ' into the next.
        IS1(0) = 0
        IS1(1) = 0
        J = 0
        Do
            '-----------------------------------------
            '***   Ｈ１は　地震時（海→陸）   ***
            '***   Ｈ２は　地震時（陸→海）   ***
            '-----------------------------------------
            If Blgdata.Kihon.sw_Cal(IJT(J)) <> 0 Then
                If FrmMain.Chk_gm00(IJT(J), 1).Checked = True Then
                    Pcnt = Pcnt + 1
                    ' When sw_gHk is 0 the row supports both directions. Otherwise gKt_Hk picks
                    ' one: 0 means the first direction, and any other value the second. Example
                    ' with J1 = 0: row 0 has sw_gHk 1 and gKt_Hk 0, row 2 has sw_gHk 0, so IS1
                    ' becomes (2,1) and both direction items are added. If both rows branch with
                    ' gKt_Hk 2, IS1 is (0,2) and only the second-direction item appears.
                    If Blgdata.Kihon.sw_gHk(IJT(J)) = 0 Then
                        '--- 分岐無しの場合 -----------------------------
                        IS1(0) += 1
                        IS1(1) += 1
                    Else
                        '--- 分岐ありの場合 -----------------------------
                        If Blgdata.Kihon.gKt_Hk(IJT(J)) = 0 Then
                            IS1(0) += 1
                        Else
                            IS1(1) += 1
                        End If
                    End If
                End If
            End If
            J = J + 1
            If J > 1 Then Exit Do
        Loop
        If Pcnt <> 0 Then
            ' J1 0 words directions as 海→陸 / 陸→海 and any other value as 左→右 / 右→左. The selection
            ' handler treats each pair of wordings as the same GKNm.
            If J1 = 0 Then
                If Blgdata.Kihon.S_Sekkei = 2 Or Blgdata.Kihon.S_Sekkei = 3 Then 'H27/04/09  下部S追加
                    If IS1(0) <> 0 Then Cmb_gm5GP.Items.Add("レベル1地震動(海→陸)")
                    If IS1(1) <> 0 Then Cmb_gm5GP.Items.Add("レベル1地震動(陸→海)")
                Else
                    If IS1(0) <> 0 Then Cmb_gm5GP.Items.Add("地震時(海→陸)")
                    If IS1(1) <> 0 Then Cmb_gm5GP.Items.Add("地震時(陸→海)")
                End If
            Else
                If Blgdata.Kihon.S_Sekkei = 2 Or Blgdata.Kihon.S_Sekkei = 3 Then 'H27/04/09  下部S追加
                    If IS1(0) <> 0 Then Cmb_gm5GP.Items.Add("レベル1地震動(左→右)")
                    If IS1(1) <> 0 Then Cmb_gm5GP.Items.Add("レベル1地震動(右→左)")
                Else
                    If IS1(0) <> 0 Then Cmb_gm5GP.Items.Add("地震時(左→右)")
                    If IS1(1) <> 0 Then Cmb_gm5GP.Items.Add("地震時(右→左)")
                End If
            End If
        End If
        '-----------------------------------------
        Pcnt = 0
        IS1(0) = 0
        IS1(1) = 0
        J = 0
        Do
            '-----------------------------------------
            '***   Ｈ１はクレーン設置時（海→陸）   ***
            '***   Ｈ２はクレーン設置時（陸→海）   ***
            '-----------------------------------------
            If Blgdata.Kihon.sw_Cal(IJT(J)) <> 0 Then
                ' Column 2 of Chk_gm00 governs the crane-installation condition. Direction
                ' counting works as in the seismic block.
                If FrmMain.Chk_gm00(IJT(J), 2).Checked = True Then
                    Pcnt = Pcnt + 1
                    If Blgdata.Kihon.sw_gHk(IJT(J)) = 0 Then
                        '--- 分岐無しの場合 -----------------------------
                        IS1(0) += 1
                        IS1(1) += 1
                    Else
                        '--- 分岐ありの場合 -----------------------------
                        If Blgdata.Kihon.gKt_Hk(IJT(J)) = 0 Then
                            IS1(0) += 1
                        Else
                            IS1(1) += 1
                        End If
                    End If
                End If
            End If
            J = J + 1
            If J > 1 Then Exit Do
        Loop
        If Pcnt <> 0 Then
            If J1 = 0 Then
                If IS1(0) <> 0 Then Cmb_gm5GP.Items.Add("クレーン設置時(海→陸)")
                If IS1(1) <> 0 Then Cmb_gm5GP.Items.Add("クレーン設置時(陸→海)")
            Else
                If IS1(0) <> 0 Then Cmb_gm5GP.Items.Add("クレーン設置時(左→右)")
                If IS1(1) <> 0 Then Cmb_gm5GP.Items.Add("クレーン設置時(右→左)")
            End If
        End If
        '---------------------------------
        Pcnt = 0
        IS1(0) = 0
        IS1(1) = 0
        J = 0
        Do
            '-----------------------------------------
            '***   Ｈ１はクレーン設置時（レベル1地震動）   ***
            '-----------------------------------------
            If Blgdata.Kihon.sw_Cal(IJT(J)) <> 0 Then
                ' Column 3 governs crane installation combined with the seismic case. The wording
                ' again depends on both J1 and S_Sekkei.
                If FrmMain.Chk_gm00(IJT(J), 3).Checked = True Then
                    Pcnt = Pcnt + 1
                    If Blgdata.Kihon.sw_gHk(IJT(J)) = 0 Then
                        '--- 分岐無しの場合 -----------------------------
                        IS1(0) += 1
                        IS1(1) += 1
                    Else
                        '--- 分岐ありの場合 -----------------------------
                        If Blgdata.Kihon.gKt_Hk(IJT(J)) = 0 Then
                            IS1(0) += 1
                        Else
                            IS1(1) += 1
                        End If
                    End If
                End If
            End If
            J = J + 1
            If J > 1 Then Exit Do
        Loop
        If Pcnt <> 0 Then
            If J1 = 0 Then
                If Blgdata.Kihon.S_Sekkei = 2 Or Blgdata.Kihon.S_Sekkei = 3 Then        'H27/04/09  下部S追加
                    If IS1(0) <> 0 Then Cmb_gm5GP.Items.Add("クレーン設置時(レベル1地震動)(海→陸)")
                    If IS1(1) <> 0 Then Cmb_gm5GP.Items.Add("クレーン設置時(レベル1地震動)(陸→海)")
                Else
                    If IS1(0) <> 0 Then Cmb_gm5GP.Items.Add("クレーン設置時(地震時)(海→陸)")
                    If IS1(1) <> 0 Then Cmb_gm5GP.Items.Add("クレーン設置時(地震時)(陸→海)")
                End If
            Else
                If Blgdata.Kihon.S_Sekkei = 2 Or Blgdata.Kihon.S_Sekkei = 3 Then        'H27/04/09  下部S追加
                    If IS1(0) <> 0 Then Cmb_gm5GP.Items.Add("クレーン設置時(レベル1地震動)(左→右)")
                    If IS1(1) <> 0 Then Cmb_gm5GP.Items.Add("クレーン設置時(レベル1地震動)(右→左)")
                Else
                    If IS1(0) <> 0 Then Cmb_gm5GP.Items.Add("クレーン設置時(地震時)(左→右)")
                    If IS1(1) <> 0 Then Cmb_gm5GP.Items.Add("クレーン設置時(地震時)(右→左)")
                End If
            End If
        End If
        '-----------------------------------------
        If J1 = 0 Then
            ' Towing and berthing are offered only when J1 is 0. These loops index sw_Cal and
            ' Chk_gm00 directly with J = 0 and then 2, the same rows IJT holds for J1 0, and they
            ' do no direction counting.
            Pcnt = 0
            J = 0
            Do
                '-----------------------------------------
                '***   Ｈ１は　牽引時（海→陸）   ***
                '***   Ｈ２は　牽引時（陸→海）   ***
                '-----------------------------------------
                If Blgdata.Kihon.sw_Cal(J) <> 0 Then
                    If FrmMain.Chk_gm00(J, 4).Checked = True Then
                        Pcnt = Pcnt + 1
                    End If
                End If
                ' Steps 0, then 2, then exits at 4, so exactly two rows are checked.
                J = J + 2
                If J > 3 Then Exit Do
            Loop
            '-----------------------------------------
            If Pcnt <> 0 Then
                Cmb_gm5GP.Items.Add("牽引時")
            End If
            '-----------------------------------------
            Pcnt = 0
            J = 0
            Do
                '-----------------------------------------
                '***   Ｈ１は　接岸時（海→陸）   ***
                '***   Ｈ２は　接岸時（陸→海）   ***
                '-----------------------------------------
                If Blgdata.Kihon.sw_Cal(J) <> 0 Then
                    If FrmMain.Chk_gm00(J, 5).Checked = True Then
                        Pcnt = Pcnt + 1
                    End If
                End If
                J = J + 2
                If J > 3 Then Exit Do
            Loop
            '-----------------------------------------
            If Pcnt <> 0 Then
                Cmb_gm5GP.Items.Add("接岸時")
            End If
        End If
        '-----------------------------------------
        Pcnt = 0
        IS1(0) = 0
        IS1(1) = 0
        J = 0
        Do
            '-----------------------------------------
            '***   Ｈ１は　暴風時（海→陸）   ***
            '***   Ｈ２は　暴風時（陸→海）   ***
            '-----------------------------------------
            If Blgdata.Kihon.sw_Cal(IJT(J)) <> 0 Then
                ' Column 6 governs the storm condition, with the same branch-based direction
                ' counting as the seismic and crane blocks.
                If FrmMain.Chk_gm00(IJT(J), 6).Checked = True Then
                    Pcnt = Pcnt + 1
                    If Blgdata.Kihon.sw_gHk(IJT(J)) = 0 Then
                        '--- 分岐無しの場合 -----------------------------
                        IS1(0) += 1
                        IS1(1) += 1
                    Else
                        '--- 分岐ありの場合 -----------------------------
                        If Blgdata.Kihon.gKt_Hk(IJT(J)) = 0 Then
                            IS1(0) += 1
                        Else
                            IS1(1) += 1
                        End If
                    End If
                End If
            End If
            J = J + 1
            If J > 1 Then Exit Do
        Loop
        If Pcnt <> 0 Then
            If J1 = 0 Then
                If IS1(0) <> 0 Then Cmb_gm5GP.Items.Add("暴風時(海→陸)")
                If IS1(1) <> 0 Then Cmb_gm5GP.Items.Add("暴風時(陸→海)")
            Else
                If IS1(0) <> 0 Then Cmb_gm5GP.Items.Add("暴風時(左→右)")
                If IS1(1) <> 0 Then Cmb_gm5GP.Items.Add("暴風時(右→左)")
            End If
        End If
        ' Cmb_gm0540_SelectedIndexChanged does nothing while CbGSW is nonzero. Resetting it here,
        ' before SelectedIndex is set, lets the selection below run the handler, while the Clear
        ' and Add calls above did not.
        CbGSW = 0            'AddStr Combo1_Click処理抑止フラグ　End
        If Cmb_gm5GP.Items.Count > 0 Then
            ' Clearing the items left SelectedIndex at -1, so setting 0 is a change. It fires the
            ' handler, which saves the grid under the old GKNm unless SAVE_DTG_Pil says otherwise,
            ' then loads the first listed condition.
            Cmb_gm5GP.SelectedIndex = 0
            Set_Cmb_KntJoken_Pil = 0
        Else
            Set_Cmb_KntJoken_Pil = 1
        End If
    End Function
    '-------------------------------------------------------------------
    '   複数データ表示グリッドのセット
    '       Grid        対象グリッド
    '-------------------------------------------------------------------
    Private Sub Set_Grid_GPow_Pil(ByVal Grid As AEC_GRID)
        ' tDTG accumulates total height and tSPG total width. They start from the header height
        ' and row-header width, and the grid is sized from them at the end.
        Dim tDTG As Single
        Dim tSPG As Single
        Dim I As Integer    'AddStr
        Grid.AEC_LineMenuFlag = True   'H30/3/16
        '============================================================================
        ' 複数データ表示グリッドの設定
        ' 杭本数・行数の設定   'H30/03/16
        '============================================================================
        Grid.Set_GridofRowCount_TxtAll(6)
        '============================================================================
        ' 杭本数・行数の設定
        '============================================================================
        Call Grid.Set_GridofCol_ComboBox(0, "直接入力|上部工下端", 0)
        ' Columns 0 and 3 become two-choice combo columns. Get_Grid_GPow_Pil_Data turns their text
        ' back into si and sj by comparing with "上部工下端" and "仮想地表面", so these option strings must
        ' stay in step with that method.
        Call Grid.Set_GridofCol_ComboBox(3, "直接入力|仮想地表面", 0)
        '
        Grid.RowCount = 15
        '
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        '
        Grid.ColumnHeadersHeight = 63 'H21/07/14
        ' Both header sizes are read back just below as the starting values for the size totals.
        Grid.RowHeadersWidth = 53    'H30/3/16
        '
        tDTG = Grid.ColumnHeadersHeight
        tSPG = Grid.RowHeadersWidth

        '-----------------------------------
        ' カラムヘッダーコメント設定
        '-----------------------------------
        Grid.Columns(0).HeaderText = "層上限の標高(m)"
        Grid.Columns(1).HeaderText = "粘着力Co"
        Grid.Columns(2).HeaderText = "粘着勾配K"
        Grid.Columns(3).HeaderText = " 粘着力 基準高"
        '
        Grid.Columns(0).HeaderText = "作用位置上限の" & vbCr & "指定方法"   'H30/07/11
        Grid.Columns(1).HeaderCell.Value = " 作用位置" & vbCr & "上限標高" & vbCr & "(m)"
        Grid.Columns(2).HeaderCell.Value = "荷重上限" & vbCr & "(kN/㎡)"
        '
        Grid.Columns(3).HeaderText = "作用位置下限の" & vbCr & "指定方法"   'H30/07/11
        Grid.Columns(4).HeaderCell.Value = " 作用位置" & vbCr & "下限標高" & vbCr & "(m)"
        Grid.Columns(5).HeaderCell.Value = "荷重下限" & vbCr & "(kN/㎡)"

        '-----------------------------------
        ' セルテンプレート設定
        '-----------------------------------
        For I = 0 To Grid.Columns.Count - 1
            ' Position-method columns 0 and 3 are 85 wide, elevation columns 1 and 4 are 80, and
            ' the rest 75. Non-combo columns get the "#0.000" format. With six columns the total
            ' is 53 + 85 + 80 + 75 + 85 + 80 + 75 = 533, so the grid becomes 535 wide.
            If I = 0 Or I = 3 Then
                Grid.Columns(I).Width = 85
            ElseIf I = 1 Or I = 4 Then
                Grid.Columns(I).Width = 80
                Grid.Set_KetaMoji(I, "#0.000", True)
                Grid.Columns(I).DefaultCellStyle.Font = moFnt   'H30/08/21
            Else
                Grid.Columns(I).Width = 75
                Grid.Set_KetaMoji(I, "#0.000", True)
                Grid.Columns(I).DefaultCellStyle.Font = moFnt   'H30/08/21
            End If
            tSPG += Grid.Columns(I).Width
        Next
        '-----------------------------------
        ' 縦メモリサイズ
        '-----------------------------------
        For I = 0 To Grid.Rows.Count - 1
            ' Every row is 21 high. With the 15 rows set above the total is 63 + 15 × 21 = 378,
            ' giving a grid height of 380.
            Grid.Rows(I).Height = 21
            tDTG += Grid.Rows(I).Height
        Next
        Grid.Set_CellTVal(1, 0, "仮想地表面")
        Grid.Set_CellTVal(1, 0, "上部工下端")
        Grid.Set_CellTVal(4, 3, "仮想地表面")
        Grid.Set_CellTVal(4, 3, "上部工下端")

        '-----------------------------------
        ' ｸﾞﾘｯﾄﾞﾍｯﾙﾌﾟﾒｯｾｰｼﾞの設定
        '-----------------------------------
        Grid.AEC_HelpMsgTxt(0, 0) = "杭・上部方向に作用する荷重の標高の入力方法を指定します" 'H30/08/02
        ' Help texts are indexed by column, and each matches the header of the same column.
        Grid.AEC_HelpMsgTxt(1, 0) = "杭・上部方向に作用する荷重の標高を入力します"
        Grid.AEC_HelpMsgTxt(2, 0) = "杭・上部方向に作用する荷重を入力します"
        Grid.AEC_HelpMsgTxt(3, 0) = "杭・下部方向に作用する荷重の標高の入力方法を指定します" 'H30/08/02
        Grid.AEC_HelpMsgTxt(4, 0) = "杭・下部方向に作用する荷重の標高を入力します"
        Grid.AEC_HelpMsgTxt(5, 0) = "杭・下部方向に作用する荷重を入力します"
        '
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True
        '
        Grid.Width = tSPG + 2
        ' The extra 2 on each side lets the whole header and 15 rows show without scroll bars.
        Grid.Height = tDTG + 2
        '
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True
        ' Focusing cell (0,0) and then clearing the selection opens the grid with no highlighted
        ' cell. Any exception from this is caught and ignored.
        Try
            Grid.CurrentCell = Grid.Item(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception

        End Try
        '
    End Sub

    '-------------------------------------------------------------------
    '   複数データ表示グリッドへ杭外力データをセット
    '       Grid        対象グリッド
    '       Index       0：法線直角方向(GHT)　1：法線平行方向(GHH)
    '       n           荷重条件番号（GKNm）
    '-------------------------------------------------------------------
    Friend Sub Set_Grid_GPow_Pil_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal n As Integer)
        ' Loads one condition's load rows into the grid. Index picks GHT (0) or GHH (other) and
        ' entry 7 + Index of KuHNum and kuiNum, and n picks the GK element. Rows past the data are
        ' blanked.
        Dim I As Integer, J As Integer
        Dim GK As Kui_Gairyk_Data
        Dim Np As Integer = 0
        '--- 杭が選ばれていない時（-1）は空欄 -------------------------------
        If KuHNum(7 + Index) >= 0 And kuiNum(7 + Index) >= 0 Then
            If Index = 0 Then
                GK = Pile(KuHNum(7 + Index)).KRow(kuiNum(7 + Index)).GHT.GK(n)
            Else
                GK = Pile(KuHNum(7 + Index)).KRow(kuiNum(7 + Index)).GHH.GK(n)
            End If
            Np = GK.np
        End If
        '
        For I = 0 To Np - 1
            Grid.Rows(I).HeaderCell.Value = Format(I + 1, "")
            ' si 0 shows "直接入力" and any other value shows "上部工下端". sj uses "仮想地表面" for the same
            ' test. Get_Grid_GPow_Pil_Data maps those texts back to 1.
            If GK.si(I) = 0 Then                                       '作用位置上限の指定方法
                Grid.Rows(I).Cells(0).Value = "直接入力"
            Else
                Grid.Rows(I).Cells(0).Value = "上部工下端"
            End If
            ' Values are shown with three decimals, for example 1.5 becomes "1.500" and -2 becomes
            ' "-2.000".
            Grid.Rows(I).Cells(1).Value = Format(GK.xi(I), "#0.000")   '作用位置上限標高
            Grid.Rows(I).Cells(2).Value = Format(GK.qi(I), "#0.000")   '荷重上限
            If GK.sj(I) = 0 Then                                       '作用位置下限の指定方法
                Grid.Rows(I).Cells(3).Value = "直接入力"
            Else
                Grid.Rows(I).Cells(3).Value = "仮想地表面"
            End If
            Grid.Rows(I).Cells(4).Value = Format(GK.xj(I), "#0.000")   '作用位置下限標高
            Grid.Rows(I).Cells(5).Value = Format(GK.qj(I), "#0.000")   '荷重下限
        Next I
        '--- 残りの行はクリア --------------------------------------------
        For I = Np To Grid.Rows.Count - 1
            Grid.Rows(I).HeaderCell.Value = ""
            For J = 0 To Grid.Columns.Count - 1
                Grid.Rows(I).Cells(J).Value = ""
            Next J
        Next I
        '
        Grid.AEC_RowCount = Np
        Grid.Set_GridofCellEditData()
    End Sub

    '-------------------------------------------------------------------
    '   複数データ表示グリッドから杭外力データを取得
    '       （引数は Set_Grid_GPow_Pil_Data と同じ）
    '-------------------------------------------------------------------
    Friend Sub Get_Grid_GPow_Pil_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal n As Integer)
        ' Writes the grid back into the same GHT or GHH .GK(n) slot that Set_Grid_GPow_Pil_Data
        ' reads. Callers run it before changing KuHNum, kuiNum or GKNm so the edits land under the
        ' old selection.
        Dim I As Integer
        Dim Np As Integer = 0
        '
        Grid.EndEdit()
        ' With no pile or row selected (negative number) nothing is stored, not even a cleared
        ' count.
        If KuHNum(7 + Index) < 0 Or kuiNum(7 + Index) < 0 Then Exit Sub
        '--- 作用位置（上限・下限）が揃っている行を先頭から数える -----------
        For I = 0 To Grid.Rows.Count - 1
            ' Counting stops at the first row with an empty method or elevation cell (columns 0,
            ' 1, 3, 4). Rows after it are not stored. For example, if rows 0 and 1 are complete
            ' and row 2 lacks column 4, Np is 2 even when row 3 is filled. Load columns 2 and 5
            ' may be blank and then store 0.
            If Grid.Rows(I).Cells(0).Value <> "" And Grid.Rows(I).Cells(1).Value <> "" And Grid.Rows(I).Cells(3).Value <> "" And Grid.Rows(I).Cells(4).Value <> "" Then
                Np = Np + 1
            Else
                Exit For
            End If
        Next I
        '
        If Index = 0 Then
            ' Index 0 writes GHT and any other value GHH, in the same choice
            ' Set_Grid_GPow_Pil_Data makes. Only the first Np entries of each array change, and np
            ' is set to Np.
            With Pile(KuHNum(7 + Index)).KRow(kuiNum(7 + Index)).GHT.GK(n)
                .np = Np
                For I = 0 To Np - 1
                    ' Only the exact text "上部工下端" gives si 1. "直接入力" and any other text give 0,
                    ' and the same test with "仮想地表面" sets sj.
                    If Grid.Rows(I).Cells(0).Value = "上部工下端" Then .si(I) = 1 Else .si(I) = 0
                    ' Val reads the leading number and yields 0 for text that does not start with
                    ' one, so "1.500" stores 1.5 and a blank load stores 0.
                    .xi(I) = Val(Grid.Rows(I).Cells(1).Value)
                    .qi(I) = Val(Grid.Rows(I).Cells(2).Value)
                    If Grid.Rows(I).Cells(3).Value = "仮想地表面" Then .sj(I) = 1 Else .sj(I) = 0
                    .xj(I) = Val(Grid.Rows(I).Cells(4).Value)
                    .qj(I) = Val(Grid.Rows(I).Cells(5).Value)
                Next I
            End With
        Else
            With Pile(KuHNum(7 + Index)).KRow(kuiNum(7 + Index)).GHH.GK(n)
                .np = Np
                For I = 0 To Np - 1
                    If Grid.Rows(I).Cells(0).Value = "上部工下端" Then .si(I) = 1 Else .si(I) = 0
                    .xi(I) = Val(Grid.Rows(I).Cells(1).Value)
                    .qi(I) = Val(Grid.Rows(I).Cells(2).Value)
                    If Grid.Rows(I).Cells(3).Value = "仮想地表面" Then .sj(I) = 1 Else .sj(I) = 0
                    .xj(I) = Val(Grid.Rows(I).Cells(4).Value)
                    .qj(I) = Val(Grid.Rows(I).Cells(5).Value)
                Next I
            End With
        End If
    End Sub


    '-----------------------------------------------------------------------------------
    '-----------------------------------------------------------------------------------
    Private Sub Cmb_gmHoH_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm0541.SelectedIndexChanged
        ' Handles the combo whose row numbers go into KuHNum. cmd is 7 for P_Index 0 and 8
        ' otherwise, the same 7 + P_Index slot the grid methods use.
        Dim cmd As Integer , Pcmb As ComboBox
        Pcmb = CType(sender, ComboBox)
        If P_Index = 0 Then
            cmd = 7
        Else
            cmd = 8
        End If
        ' Moji and KuH_Mj are shared state. KuH_Mj(cmd) still holds the text of the previous
        ' selection and is compared here to detect a real change.
        Moji = Pcmb.Text

        ' Saves the grid to the previously selected pile only when the text changed, an earlier
        ' selection exists and the old number is at least 1. The save runs while KuHNum(cmd) still
        ' holds the old number; after the update below it would store into the new pile.
        If Moji <> KuH_Mj(cmd) And KuH_Mj(cmd) <> "" And KuHNum(cmd) >= 1 Then
            '
            If Kui_P(0) >= KuHNum(cmd) Then '  上部工集計範囲内にある場合
                Call Get_Grid_GPow_Pil_Data(GridofGPl, P_Index, GKNm(P_Index))
            End If

        End If
        '
        If Kui_P(0) >= KuHNum(cmd) Or KuHNum(cmd) >= 1 Then
            ' Characters 9 to 12 hold the number that Set_Cmb_gm_KuiGyk put after "法線平行方向 杭"
            ' (eight characters). For "法線平行方向 杭" followed by a padded 3 and "列目", Mid gives the
            ' padded number, Trim removes the padding and Val gives 3.
            Moji = Mid(Moji, 9, 4)
            Moji = Trim(Moji)
            KuHNum(cmd) = Val(Moji)
        Else
            KuHNum(cmd) = 1
        End If
        ' Reloads and redraws only when both indices are non-negative, so a half-set selection
        ' leaves the grid as it was.
        If (kuiNum(cmd) >= 0) And (KuHNum(cmd) >= 0) Then
            Call Set_Grid_GPow_Pil_Data(GridofGPl, P_Index, GKNm(P_Index))
            Draw_Kui_TKj(Pic_bm, Pic_gm, GridofGPl, cmd)


            ' Remembers the shown text so the next change can be compared against it at the top of
            ' this handler.
            KuH_Mj(cmd) = Pcmb.Text

            ' Other display windows are refreshed only when their menu items are checked. The
            ' pile-position refresh also needs a tab selected (Sel_TabC_Index ≥ 0), and both need
            ' sw_KntPos nonzero to reload data.
            If FrmMain.MenuItem_Dsp_KuiPos.Checked And Sel_TabC_Index >= 0 Then
                Call FrmMain.frmDsp_Show(True, True)
                If sw_KntPos <> 0 Then frmBKDsp.Get_KuiPos_Data(Sel_TabC_Index, Sel_TabP_Index)
            End If
            '
            If FrmMain.MenuItem_Dsp_Moshiki.Checked Then
                Call FrmMain.frmDsp_Show(True, True)
                If sw_KntPos <> 0 Then frmMSK.Get_Wellerex_Data(Sel_TabC_Index, Sel_TabP_Index, -1, -1)
            End If
        End If
        '
    End Sub

    '-----------------------------------------------------------------------------------
    '-----------------------------------------------------------------------------------
    Private Sub Cmb_gmHoT_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm0542.SelectedIndexChanged
        ' Same flow as the KuHNum handler but for Cmb_gm0542, using kuiNum, Kui_Mj and Kui_P(1) in
        ' slot 7 or 8.
        Dim cmd As Integer, cmb As ComboBox
        cmb = CType(sender, ComboBox)
        If P_Index = 0 Then
            cmd = 7
        Else
            cmd = 8
        End If

        Moji = cmb.Text
        ' The save condition mirrors the other handler. The grid is written to the old row before
        ' kuiNum(cmd) is overwritten below.
        If Moji <> Kui_Mj(cmd) And Kui_Mj(cmd) <> "" And kuiNum(cmd) >= 1 Then
            '
            If Kui_P(1) >= kuiNum(cmd) Then '  上部工集計範囲内にある場合
                Call Get_Grid_GPow_Pil_Data(GridofGPl, P_Index, GKNm(P_Index))
            End If

        End If
        '
        If Kui_P(1) >= kuiNum(cmd) Or kuiNum(cmd) >= 1 Then
            ' Takes the row number from the same character positions 9 to 12 as the KuHNum
            ' handler, which fits the text that Set_Cmb_gm_KuiGyk builds.
            Moji = Mid(Moji, 9, 4)
            Moji = Trim(Moji)
            kuiNum(cmd) = Val(Moji)
        Else
            kuiNum(cmd) = 1
        End If
        '
        Call Set_Grid_GPow_Pil_Data(GridofGPl, P_Index, GKNm(P_Index))
        ' The grid is reloaded and redrawn whatever the resulting index. Set_Grid_GPow_Pil_Data
        ' itself shows an empty grid when either index is negative.
        Draw_Kui_TKj(Pic_bm, Pic_gm, GridofGPl, cmd)

        ' Stored after the reload so the next selection change compares against this text.
        Kui_Mj(cmd) = cmb.Text

        If FrmMain.MenuItem_Dsp_KuiPos.Checked And Sel_TabC_Index >= 0 Then
            Call FrmMain.frmDsp_Show(True, True)
            If sw_KntPos <> 0 Then frmBKDsp.Get_KuiPos_Data(Sel_TabC_Index, Sel_TabP_Index)
        End If
        '
        If FrmMain.MenuItem_Dsp_Moshiki.Checked Then
            Call FrmMain.frmDsp_Show(True, True)
            If sw_KntPos <> 0 Then frmMSK.Get_Wellerex_Data(Sel_TabC_Index, Sel_TabP_Index, -1, -1)
        End If
        '
    End Sub

    '-----------------------------------------------------------------------------------
    '-----------------------------------------------------------------------------------
    Private Sub Btn_gm0100_Click(sender As Object, e As EventArgs) Handles Btn_gm0550.Click, Btn_gm0551.Click, Btn_gm0552.Click, Btn_gm0553.Click
        ' Serves Btn_gm0550 to Btn_gm0553. Only the tenth character of the name, 0 to 3, is used,
        ' and it selects first, previous, next or last. Setting SelectedIndex then raises the
        ' combo's handler, which saves and loads the grid.
        Dim Pbtn As Button
        Dim Prow As Integer
        Dim nNum As Integer
        Dim ChgFlg As Integer
        Pbtn = CType(sender, Button)
        nNum = Val(Mid(Pbtn.Name, 8, 2))
        ' For "Btn_gm0552" the tenth character is "2", so Prow is 2 and the selection moves one
        ' item forward.
        Prow = Val(Mid(Pbtn.Name, 10, 1))
        ChgFlg = Cmb_HH.SelectedIndex
        Select Case Prow
            Case 0                                      '<<   最初
                ChgFlg = 0
            Case 1                                      '<    前
                ChgFlg = ChgFlg - 1
                If ChgFlg < 0 Then ChgFlg = 0
            Case 2                                      '>    次
                ChgFlg = ChgFlg + 1
                ' Next and previous are clamped to the item range. For example, with 4 items at
                ' index 3, next stays at 3, and at index 0, previous stays at 0.
                If ChgFlg >= Cmb_HH.Items.Count Then
                    ChgFlg = Cmb_HH.Items.Count - 1
                End If
            Case 3                                      '>>   最後
                ChgFlg = Cmb_HH.Items.Count - 1
        End Select
        ' On an empty combo the "last" case yields -1, which clears the selection.
        Cmb_HH.SelectedIndex = ChgFlg
        '
    End Sub

    '-----------------------------------------------------------------------------------
    '-----------------------------------------------------------------------------------
    Private Sub Btn_gm0130_Click(sender As Object, e As EventArgs) Handles Btn_gm0556.Click, Btn_gm0557.Click, Btn_gm0558.Click, Btn_gm0555.Click
        Dim Pbtn As Button
        Dim Prow As Integer
        Dim ChgFlg As Integer
        Pbtn = CType(sender, Button)
        ' Serves Btn_gm0555 to Btn_gm0558, whose tenth characters 5 to 8 become 0 to 3 after
        ' subtracting 5. For example, "Btn_gm0557" gives 2, which means next.
        Prow = Val(Mid(Pbtn.Name, 10, 1)) - 5
        ChgFlg = Cmb_HT.SelectedIndex
        Select Case Prow
            Case 0                                      '<<   最初
                ChgFlg = 0
            Case 1                                      '<    前
                ChgFlg = ChgFlg - 1
                If ChgFlg < 0 Then ChgFlg = 0
            Case 2                                      '>    次
                ChgFlg = ChgFlg + 1
                If ChgFlg >= Cmb_HT.Items.Count Then
                    ChgFlg = Cmb_HT.Items.Count - 1
                End If
            Case 3                                      '>>   最後
                ChgFlg = Cmb_HT.Items.Count - 1
        End Select
        Cmb_HT.SelectedIndex = ChgFlg
        '
    End Sub

    '-----------------------------------------------------------------------------------
    '   杭外力コンボボックスの設定
    '-----------------------------------------------------------------------------------
    Public Sub Set_Cmb_gm_KuiGyk()      '*** 杭地震時･杭周辺地表面の地震時　杭選択の設定
        ' Refills both pile-row combos, selects their first items and then clamps the saved copy
        ' indices. Selecting the first item raises the row handlers, which may save and reload the
        ' grid.
        Dim J1 As Integer, K As Integer
        '--------------------------------------------------------------------
        For J1 = 0 To 1
            Cmb_gm5Pl(J1).Items.Clear()
            If J1 = 0 Or J1 = 2 Then    '' H29/04/10 単杭
                ' Entries run from 1 to the count, so item index K - 1 names row K, the number the
                ' handlers parse back out of characters 9 to 12.
                For K = 1 To Blgdata.Kihon.KuiCount(0)
                    Cmb_gm5Pl(J1).Items.Add("法線平行方向 杭" & StrTool.ValToStr(K, "#0", 4) & "列目")
                Next K
            Else
                For K = 1 To Blgdata.Kihon.KuiCount(1)
                    Cmb_gm5Pl(J1).Items.Add("法線直角方向 杭" & StrTool.ValToStr(K, "#0", 4) & "列目")
                Next K
            End If
            '
            Cmb_gm5Pl(J1).SelectedIndex = 0
            KuH_Mj(P_Index + 7) = Cmb_gm5Pl(J1).Text
        Next
        '
        If Cmb_gm0541.Items.Count <= Blgdata.Nm_cpy_Gyk(P_Index * 2 + 0) Then
            Blgdata.Nm_cpy_Gyk(P_Index * 2 + 0) = 0
        End If
        '
        If Cmb_gm0542.Items.Count <= Blgdata.Nm_cpy_Gyk(P_Index * 2 + 1) Then
            Blgdata.Nm_cpy_Gyk(P_Index * 2 + 1) = 0
        End If
    End Sub

    ''' <summary>
    ''' Saves this tab's state into Blgdata: checkbox states into sw_cpy_Gyk, the grid into the Pile
    ''' data, and the two combo indices into Nm_cpy_Gyk. P_Index 1 uses slots 2 and 3, and P_Index 0
    ''' uses slots 0 and 1.
    ''' </summary>
    Public Sub GetTabData_Gyk()
        Dim Pcnt As Integer

        For Pcnt = 0 To 1
            '------------------------------------------------
            ' 【合計作用力･モーメント】データコピーの表示状態
            '------------------------------------------------
            If Chk_KC50(Pcnt).Checked = False Then
                Blgdata.sw_cpy_Gyk(P_Index * 2 + Pcnt) = 0
            Else
                Blgdata.sw_cpy_Gyk(P_Index * 2 + Pcnt) = 1
            End If
        Next
        '
        Call Get_Grid_GPow_Pil_Data(GridofGPl, P_Index, GKNm(P_Index))
        ' Combo indices are stored after the grid save so they describe the selection the grid
        ' data was written to.
        Blgdata.Nm_cpy_Gyk(P_Index * 2 + 0) = Cmb_gm0541.SelectedIndex
        Blgdata.Nm_cpy_Gyk(P_Index * 2 + 1) = Cmb_gm0542.SelectedIndex
    End Sub

    ''' <summary>
    ''' Restores the state that GetTabData_Gyk saved. Any nonzero switch checks the box, and an
    ''' index out of range falls back to 0.
    ''' </summary>
    Public Sub SetTabData_Gyk()
        Dim Pcnt As Integer

        For Pcnt = 0 To 1
            '------------------------------------------------
            If Blgdata.sw_cpy_Gyk(P_Index * 2 + Pcnt) = 0 Then
                ' Changing Checked raises Chk_gm0100_CheckedChanged, which writes the same value
                ' back to sw_cpy_Gyk and sets the panel's Enabled state.
                Chk_KC50(Pcnt).Checked = False
            Else
                Chk_KC50(Pcnt).Checked = True
            End If
        Next

        ' Selecting an index raises the row handlers, so the grid is saved for the old row and
        ' loaded for the restored one.
        If Cmb_gm0541.Items.Count > Blgdata.Nm_cpy_Gyk(P_Index * 2 + 0) Then
            Cmb_gm0541.SelectedIndex = Blgdata.Nm_cpy_Gyk(P_Index * 2 + 0)
        Else
            Cmb_gm0541.SelectedIndex = 0
        End If

        If Cmb_gm0542.Items.Count > Blgdata.Nm_cpy_Gyk(P_Index * 2 + 1) Then
            Cmb_gm0542.SelectedIndex = Blgdata.Nm_cpy_Gyk(P_Index * 2 + 1)
        Else
            Cmb_gm0542.SelectedIndex = 0
        End If
    End Sub
    '''-------------------------------------------------------------------
    ''' 作用荷重／条件選択コンボボックス選択変更
    '''-------------------------------------------------------------------
    Private Sub Cmb_gm0540_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm0540.SelectedIndexChanged
        ' Saves the shown grid under the current GKNm, maps the newly chosen text to a new GKNm,
        ' then loads and redraws. While CbGSW is nonzero the whole body is skipped.
        Dim IJ As Integer, Pcmb As ComboBox, J1 As Integer
        Pcmb = CType(sender, ComboBox)
        J1 = P_Index
        '--------------------------------------------------------------------
        If CbGSW = 0 Then
            ' SAVE_DTG_Pil(J1) works as a one-shot skip. When it is True the grid is not written
            ' back this time, and it is cleared right after so the next change saves normally.
            If SAVE_DTG_Pil(J1) = False Then          'AddStr Strat
                '--------------------------------------------------------------------
                '   杭外力データを表示する
                '--------------------------------------------------------------------
                Call Get_Grid_GPow_Pil_Data(GridofGPl, J1, GKNm(J1))
            End If                                    'AddStr End
            '--------------------------------------------------------------------
            SAVE_DTG_Pil(J1) = False                    'AddStr
            ' Maps the item text to GKNm 0 to 10. Both direction wordings and both design-standard
            ' wordings share a number, the same table Btn_gm0544_Click uses. Text matching no
            ' branch leaves GKNm unchanged, so new labels in Set_Cmb_KntJoken_Pil need a branch
            ' here too.
            If Pcmb.Text = "永続状態" Or Pcmb.Text = "常時" Then
                GKNm(J1) = 0
                '
            ElseIf Pcmb.Text = "レベル1地震動(海→陸)" Or Pcmb.Text = "地震時(海→陸)" Or
                   Pcmb.Text = "レベル1地震動(左→右)" Or Pcmb.Text = "地震時(左→右)" Then
                GKNm(J1) = 1
                '
            ElseIf Pcmb.Text = "レベル1地震動(陸→海)" Or Pcmb.Text = "地震時(陸→海)" Or
                   Pcmb.Text = "レベル1地震動(右→左)" Or Pcmb.Text = "地震時(右→左)" Then
                GKNm(J1) = 2
                '
            ElseIf Pcmb.Text = "クレーン設置時(海→陸)" Or Pcmb.Text = "クレーン設置時(左→右)" Then
                GKNm(J1) = 3
                '
            ElseIf Pcmb.Text = "クレーン設置時(陸→海)" Or Pcmb.Text = "クレーン設置時(右→左)" Then
                GKNm(J1) = 4
                '
            ElseIf Pcmb.Text = "クレーン設置時(レベル1地震動)(海→陸)" Or
                   Pcmb.Text = "クレーン設置時(地震時)(海→陸)" Or
                   Pcmb.Text = "クレーン設置時(レベル1地震動)(左→右)" Or
                   Pcmb.Text = "クレーン設置時(地震時)(左→右)" Then
                GKNm(J1) = 5
                '
            ElseIf Pcmb.Text = "クレーン設置時(レベル1地震動)(陸→海)" Or
                   Pcmb.Text = "クレーン設置時(地震時)(陸→海)" Or
                   Pcmb.Text = "クレーン設置時(レベル1地震動)(右→左)" Or
                   Pcmb.Text = "クレーン設置時(地震時)(右→左)" Then
                GKNm(J1) = 6
                '
            ElseIf Pcmb.Text = "牽引時" Then
                GKNm(J1) = 7
                '
            ElseIf Pcmb.Text = "接岸時" Then
                GKNm(J1) = 8
                '
            ElseIf Pcmb.Text = "暴風時(海→陸)" Or Pcmb.Text = "暴風時(左→右)" Then
                GKNm(J1) = 9
                '
            ElseIf Pcmb.Text = "暴風時(陸→海)" Or Pcmb.Text = "暴風時(右→左)" Then
                GKNm(J1) = 10
                '
            End If
            '-------------------------------------------------
            Call Set_Grid_GPow_Pil_Data(GridofGPl, J1, GKNm(J1))
            '------------------------------------------------
            IJ = 7 + J1
            ' The slot 7 + J1 matches the KuHNum and kuiNum entries that Set_Grid_GPow_Pil_Data
            ' reads.
            Draw_Kui_TKj(Pic_bm, Pic_gm, GridofGPl, IJ)
            '
        End If
        '
    End Sub

    '-------------------------------------------------------------------
    '   複数荷重表示用グリッドエンターイベント：杭芯位置参照描画処理
    '-------------------------------------------------------------------
    Private Sub GridofGPow40_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles GridofGPow40.CellEnter
        ' Redraws the pile reference picture whenever a grid cell is entered, so the drawing
        ' follows the current cell. The sender cast is not needed because GridofGPl is used
        ' directly.
        Dim Grid As AEC_GRID, J1 As Integer
        Grid = CType(sender, AEC_GRID)
        J1 = P_Index
        Draw_Kui_TKj(Pic_bm, Pic_gm, GridofGPl, 7 + J1)
        '
    End Sub

    '-------------------------------------------------------------------
    '   複数作用力表示用グリッドリーブイベント：杭芯位置参照描画処理
    '-------------------------------------------------------------------
    Private Sub GridofGPow40_CellLeave(sender As Object, e As DataGridViewCellEventArgs) Handles GridofGPow40.CellLeave
        ' Redraws on leaving a cell as well, so the picture also reflects the state after an edit
        ' ends.
        Dim Grid As AEC_GRID, J1 As Integer
        Grid = CType(sender, AEC_GRID)

        J1 = P_Index
        '
        Draw_Kui_TKj(Pic_bm, Pic_gm, GridofGPl, 7 + J1)
        '
    End Sub
    '-------------------------------------------------------------------
    '   作用荷重／条件選択コンボコントロール：一つ前、一つ先、最初、最後コマンド
    '-------------------------------------------------------------------
    Private Sub Btn_gm0540_Click(sender As Object, e As EventArgs) Handles Btn_gm0542.Click, Btn_gm0543.Click, Btn_gm0540.Click, Btn_gm0541.Click
        ' Serves Btn_gm0540 to Btn_gm0543 with the same first/previous/next/last clamping as the
        ' pile-row buttons, acting on the condition combo.
        Dim Pbtn As Button
        Dim J2 As Integer
        Dim Prow As Integer
        Dim ChgFlg As Integer

        '----------------------------------------------------
        Pbtn = CType(sender, Button)
        J2 = Int(Val(Mid(Pbtn.Name, 10, 1)) / 5)
        ' For "Btn_gm0543" the tenth character is "3", so the last condition is selected.
        Prow = Val(Mid(Pbtn.Name, 10, 1))
        ChgFlg = Cmb_gm5GP.SelectedIndex
        Select Case Prow
            Case 0                                      '<<   最初
                ChgFlg = 0
            Case 1                                      '<    前
                ChgFlg = ChgFlg - 1
                If ChgFlg < 0 Then ChgFlg = 0
            Case 2                                      '>    次
                ChgFlg = ChgFlg + 1
                If ChgFlg >= Cmb_gm5GP.Items.Count Then
                    ChgFlg = Cmb_gm5GP.Items.Count - 1
                End If
            Case 3                                      '>>   最後
                ChgFlg = Cmb_gm5GP.Items.Count - 1
        End Select
        ' Setting the index raises Cmb_gm0540_SelectedIndexChanged, which saves the grid under the
        ' old condition and loads the new one, provided CbGSW is 0.
        Cmb_gm5GP.SelectedIndex = ChgFlg
    End Sub

    '   杭外力一括データーコピー
    '-------------------------------------------------------------------
    Private Sub Btn_gm0544_Click(sender As Object, e As EventArgs) Handles Btn_gm0544.Click
        Dim I As Integer, K1 As Integer, J1 As Integer
        Dim Jw1 As Integer, Jwa(0) As Integer, Jw4 As Integer
        '-----------------------------------------------------------------------------------------
        J1 = P_Index
        '-----------------------------------------------------------------------------------------
        Msg = "現在表示している条件での各杭の外力データを" &
              "全条件での各杭の外力データにコピーします" & vbCr &
              "よろしいですか？"
        Title = "データのコピー"

        ' Nothing is changed unless the answer is Yes.
        If AS_MSG(Msg, vbQuestion + vbYesNo, Title, Nothing) = vbYes Then
            '----------------------------------------------
            '   デフォルト作用力データを編集するデータが
            '   表示している荷重条件と異なる場合の処理
            '----------------------------------------------
            Jw1 = -1
            '-------------------------------------------------------------------------
            For I = 0 To Cmb_gm5GP.Items.Count - 1
                ' Jwa starts with one element and grows by ReDim Preserve, so after the loop it
                ' has one entry per combo item. For example, items "常時", "地震時(海→陸)", "暴風時(陸→海)"
                ' give Jwa = (0, 1, 10). An item matching no branch leaves 0 in its slot.
                Jw1 = Jw1 + 1
                ' For the first item Jw1 is 0, so the ReDim keeps the single initial element.
                ReDim Preserve Jwa(Jw1)
                If Cmb_gm5GP.Items(I) = "永続状態" Or Cmb_gm5GP.Items(I) = "常時" Then
                    Jwa(Jw1) = 0
                ElseIf Cmb_gm5GP.Items(I) = "レベル1地震動(海→陸)" Or
                       Cmb_gm5GP.Items(I) = "地震時(海→陸)" Or
                       Cmb_gm5GP.Items(I) = "レベル1地震動(左→右)" Or
                       Cmb_gm5GP.Items(I) = "地震時(左→右)" Then
                    Jwa(Jw1) = 1
                ElseIf Cmb_gm5GP.Items(I) = "レベル1地震動(陸→海)" Or
                       Cmb_gm5GP.Items(I) = "地震時(陸→海)" Or
                       Cmb_gm5GP.Items(I) = "レベル1地震動(右→左)" Or
                       Cmb_gm5GP.Items(I) = "地震時(右→左)" Then
                    Jwa(Jw1) = 2
                ElseIf Cmb_gm5GP.Items(I) = "クレーン設置時(海→陸)" Or
                   Cmb_gm5GP.Items(I) = "クレーン設置時(左→右)" Then
                    Jwa(Jw1) = 3
                ElseIf Cmb_gm5GP.Items(I) = "クレーン設置時(陸→海)" Or
                        Cmb_gm5GP.Items(I) = "クレーン設置時(右→左)" Then
                    Jwa(Jw1) = 4
                ElseIf Cmb_gm5GP.Items(I) = "クレーン設置時(レベル1地震動)(海→陸)" Or
                       Cmb_gm5GP.Items(I) = "クレーン設置時(地震時)(海→陸)" Or
                       Cmb_gm5GP.Items(I) = "クレーン設置時(レベル1地震動)(左→右)" Or
                       Cmb_gm5GP.Items(I) = "クレーン設置時(地震時)(左→右)" Then
                    Jwa(Jw1) = 5
                ElseIf Cmb_gm5GP.Items(I) = "クレーン設置時(レベル1地震動)(陸→海)" Or
                       Cmb_gm5GP.Items(I) = "クレーン設置時(地震時)(陸→海)" Or
                       Cmb_gm5GP.Items(I) = "クレーン設置時(レベル1地震動)(右→左)" Or
                       Cmb_gm5GP.Items(I) = "クレーン設置時(地震時)(右→左)" Then
                    Jwa(Jw1) = 6
                ElseIf Cmb_gm5GP.Items(I) = "牽引時" Then
                    Jwa(Jw1) = 7
                ElseIf Cmb_gm5GP.Items(I) = "接岸時" Then
                    Jwa(Jw1) = 8
                ElseIf Cmb_gm5GP.Items(I) = "暴風時(海→陸)" Or
                       Cmb_gm5GP.Items(I) = "暴風時(左→右)" Then
                    Jwa(Jw1) = 9
                ElseIf Cmb_gm5GP.Items(I) = "暴風時(陸→海)" Or
                       Cmb_gm5GP.Items(I) = "暴風時(右→左)" Then
                    Jwa(Jw1) = 10
                End If
            Next I
            '-------------------------------------------------------------------------
            Call Get_Grid_GPow_Pil_Data(GridofGPl, J1, GKNm(J1))
            '-------------------------------------------------------------------------
            For I = 1 To Blgdata.Kihon.KuiCount(0)
                For K1 = 1 To Blgdata.Kihon.KuiCount(1)
                    ' Jw1 is reused as the element index in the copy loops, which is fine because
                    ' Jwa is complete by this point.
                    For Jw4 = 0 To Jwa.Length - 1       '  コピー先条件数分ループ
                        If J1 = 0 Then
                            '----------------------------------------
                            '  条件を設定する
                            '----------------------------------------
                            Pile(I).KRow(K1).GHT.GK(Jwa(Jw4)).np =
                            Pile(I).KRow(K1).GHT.GK(GKNm(J1)).np
                            '----------------------------------------
                            For Jw1 = 0 To Pile(I).KRow(K1).GHT.GK(Jwa(Jw4)).np - 1
                                ' Only the first np elements of each of the six arrays are copied.
                                ' Elements beyond np in the target keep their old values, but the
                                ' stored np hides them from the grid.
                                Pile(I).KRow(K1).GHT.GK(Jwa(Jw4)).xi(Jw1) =
                                Pile(I).KRow(K1).GHT.GK(GKNm(J1)).xi(Jw1)
                                Pile(I).KRow(K1).GHT.GK(Jwa(Jw4)).xj(Jw1) =
                                Pile(I).KRow(K1).GHT.GK(GKNm(J1)).xj(Jw1)
                                Pile(I).KRow(K1).GHT.GK(Jwa(Jw4)).qi(Jw1) =
                                Pile(I).KRow(K1).GHT.GK(GKNm(J1)).qi(Jw1)
                                Pile(I).KRow(K1).GHT.GK(Jwa(Jw4)).qj(Jw1) =
                                Pile(I).KRow(K1).GHT.GK(GKNm(J1)).qj(Jw1)
                                Pile(I).KRow(K1).GHT.GK(Jwa(Jw4)).si(Jw1) =
                                Pile(I).KRow(K1).GHT.GK(GKNm(J1)).si(Jw1)
                                Pile(I).KRow(K1).GHT.GK(Jwa(Jw4)).sj(Jw1) =
                                Pile(I).KRow(K1).GHT.GK(GKNm(J1)).sj(Jw1)
                            Next
                        Else
                            '----------------------------------------
                            '  条件を設定する
                            '----------------------------------------
                            Pile(I).KRow(K1).GHH.GK(Jwa(Jw4)).np =
                            Pile(I).KRow(K1).GHH.GK(GKNm(J1)).np
                            '----------------------------------------
                            For Jw1 = 0 To Pile(I).KRow(K1).GHH.GK(Jwa(Jw4)).np - 1
                                Pile(I).KRow(K1).GHH.GK(Jwa(Jw4)).xi(Jw1) =
                                Pile(I).KRow(K1).GHH.GK(GKNm(J1)).xi(Jw1)
                                Pile(I).KRow(K1).GHH.GK(Jwa(Jw4)).xj(Jw1) =
                                Pile(I).KRow(K1).GHH.GK(GKNm(J1)).xj(Jw1)
                                Pile(I).KRow(K1).GHH.GK(Jwa(Jw4)).qi(Jw1) =
                                Pile(I).KRow(K1).GHH.GK(GKNm(J1)).qi(Jw1)
                                Pile(I).KRow(K1).GHH.GK(Jwa(Jw4)).qj(Jw1) =
                                Pile(I).KRow(K1).GHH.GK(GKNm(J1)).qj(Jw1)
                                Pile(I).KRow(K1).GHH.GK(Jwa(Jw4)).si(Jw1) =
                                Pile(I).KRow(K1).GHH.GK(GKNm(J1)).si(Jw1)
                                Pile(I).KRow(K1).GHH.GK(Jwa(Jw4)).sj(Jw1) =
                                Pile(I).KRow(K1).GHH.GK(GKNm(J1)).sj(Jw1)
                            Next
                        End If
                    Next Jw4
                Next K1
            Next I
        End If
    End Sub

    '-------------------------------------------------------------------
    '   杭外力（全杭列）一括データーコピー
    '-------------------------------------------------------------------
    Private Sub Btn_gm0554_Click(sender As Object, e As EventArgs) Handles Btn_gm0554.Click
        ' After confirmation, copies the shown condition's data from the pile selected in
        ' KuHNum(P_Index + 7) to all piles. Each target row K22 takes the source pile's row K22,
        ' and the copy itself is done by Copy_Pil_GPw_Knt_Data with GKNm(J1).
        Dim Pbtn As Button, K11 As Integer, K22 As Integer, K1 As Integer, J1 As Integer
        '-----------------------------------------------------------------------------------
        Pbtn = CType(sender, Button)
        J1 = P_Index
        Title = "データのコピー"
        If J1 = 0 Then
            Msg = "選択している杭列での外力データを" & vbCr &
                  "各法線平行方向杭列の外力データにコピーします。" & vbCr &
                  "よろしいですか？"
        Else
            Msg = "選択している杭列での外力データを" & vbCr &
                  "各法線平行方向杭列の外力データにコピーします。" & vbCr &
                  "よろしいですか？"
        End If

        ' The grid is saved first so the source pile holds the latest edits before it is copied.
        If AS_MSG(Msg, vbQuestion + vbYesNo, Title, Nothing) = vbYes Then
            Call Get_Grid_GPow_Pil_Data(GridofGPl, J1, GKNm(J1))
            '-------------------------------------------------------------------------
            For K11 = 1 To Blgdata.Kihon.KuiCount(0)
                For K22 = 1 To Blgdata.Kihon.KuiCount(1)
                    ' J1 0 copies GHT and any other value copies GHH, matching which structure the
                    ' grid edits for this P_Index.
                    If J1 = 0 Then
                        '----------------------------------------
                        '  条件を設定する
                        '----------------------------------------
                        Pile(K11).KRow(K22).GHT.Copy_Pil_GPw_Knt_Data(Pile(KuHNum(P_Index + 7)).KRow(K22).GHT, GKNm(J1))

                        '----------------------------------------
                    Else
                        '----------------------------------------
                        '  条件を設定する
                        '----------------------------------------
                        Pile(K11).KRow(K22).GHH.Copy_Pil_GPw_Knt_Data(Pile(KuHNum(P_Index + 7)).KRow(K22).GHH, GKNm(J1))

                        '----------------------------------------
                    End If
                Next K22
            Next K11
        End If
    End Sub

    '-------------------------------------------------------------------
    '   杭外力（法線直角方向）一括データーコピー
    '-------------------------------------------------------------------
    Private Sub Btn_gm0559_Click(sender As Object, e As EventArgs) Handles Btn_gm0559.Click
        ' After confirmation, copies the shown condition from the selected row kuiNum to every
        ' other row of the selected pile KuHNum, both taken from slot J1 + 7.
        Dim Pbtn As Button, K22 As Integer, J1 As Integer
        '-----------------------------------------------------------------------------------
        Pbtn = CType(sender, Button)
        J1 = P_Index
        Title = "データのコピー"
        If J1 = 0 Then
            Msg = "現在表示している杭の外力データを" & vbCr &
                  "法線直角方向の杭の外力データにコピーします。" & vbCr &
                  "よろしいですか？"
        Else
            Msg = "現在表示している杭の外力データを" & vbCr &
                  "法線直角方向の杭の外力データにコピーします。" & vbCr &
                  "よろしいですか？"
        End If

        ' Saving first puts any unsaved grid edits into the source row before it is copied.
        If AS_MSG(Msg, vbQuestion + vbYesNo, Title, Nothing) = vbYes Then
            Call Get_Grid_GPow_Pil_Data(GridofGPl, J1, GKNm(J1))
            '-------------------------------------------------------------------------
            For K22 = 1 To Blgdata.Kihon.KuiCount(1)
                ' Skips the source row so it is not passed as both source and target.
                If kuiNum(P_Index + 7) <> K22 Then
                    If J1 = 0 Then
                        '----------------------------------------
                        '  条件を設定する
                        '----------------------------------------
                        Pile(KuHNum(J1 + 7)).KRow(K22).GHT.
                        Copy_Pil_GPw_Knt_Data(Pile(KuHNum(J1 + 7)).KRow(kuiNum(J1 + 7)).GHT, GKNm(J1))
                        '----------------------------------------
                    Else
                        '----------------------------------------
                        '  条件を設定する
                        '----------------------------------------
                        Pile(KuHNum(J1 + 7)).KRow(K22).GHH.
                        Copy_Pil_GPw_Knt_Data(Pile(KuHNum(J1 + 7)).KRow(kuiNum(J1 + 7)).GHH, GKNm(J1))
                        '----------------------------------------
                    End If
                End If
            Next K22
        End If
    End Sub

    ''' <summary>
    ''' Serves Chk_gm0540 and Chk_gm0541. The tenth character of the name, 0 or 1, picks the panel
    ''' and the sw_cpy_Gyk slot 2 * P_Index + J1.
    ''' </summary>
    Private Sub Chk_gm0100_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_gm0540.CheckedChanged, Chk_gm0541.CheckedChanged
        Dim IQ0 As Integer, J1 As Integer, Pchk As CheckBox
        Pchk = CType(sender, CheckBox)
        '----------------------------------------------------------------------------------
        IQ0 = Val(Mid(Pchk.Name, 8, 1))
        J1 = Val(Mid(Pchk.Name, 10, 1))
        ' The panel follows the box, so its controls can be used only while the copy option is on.
        Pnl_KC50(J1).Enabled = Chk_KC50(J1).Checked
        If Chk_KC50(J1).Checked Then
            Blgdata.sw_cpy_Gyk(2 * P_Index + J1) = 1
        Else
            Blgdata.sw_cpy_Gyk(2 * P_Index + J1) = 0
        End If
        '-----------------------------------------------------------------------------------
        Try
            ' The refresh of other windows is wrapped in Try. An exception there is swallowed, and
            ' the stored switch and panel state set above are kept.
            If FrmMain.MenuItem_Dsp_KuiPos.Checked And Sel_TabC_Index >= 0 Then
                Call FrmMain.frmDsp_Show(True, True)
                If sw_KntPos <> 0 Then frmBKDsp.Get_KuiPos_Data(Sel_TabC_Index, Sel_TabP_Index)
            End If
            '
            If FrmMain.MenuItem_Dsp_Moshiki.Checked Then
                Call FrmMain.frmDsp_Show(True, True)
                If sw_KntPos <> 0 Then frmMSK.Get_Wellerex_Data(Sel_TabC_Index, Sel_TabP_Index, -1, -1)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows the condition combo's help line in the status label when it gets focus.
    ''' </summary>
    Private Sub Cmb_gm_Enter(sender As Object, e As EventArgs) Handles Cmb_gm0540.Enter
        Dim ICW As Integer, ICL As Integer, Pcmb As ComboBox
        Pcmb = CType(sender, ComboBox)
        ' For "Cmb_gm0540", characters 7 to 8 give "05" and 9 to 10 give "40", so the message
        ' looked up is Disp_Msg(5, 2, 40).
        ICW = Val(Mid(Pcmb.Name, 7, 2))
        ICL = Val(Mid(Pcmb.Name, 9, 2))
        ToolStripStatusLabel1.Text = Msg_Lst.Disp_Msg(CInt(ICW), 2, ICL)
    End Sub

    ''' <summary>
    ''' Opens help for Bt_Help0504 by starting HlpEXE with an argument taken from HlpNm, indexed by
    ''' digits in the button name.
    ''' </summary>
    Private Sub Bt_Help0000_Click(sender As Object, e As EventArgs) Handles Bt_Help0504.Click
        Dim Pbtn As Button, II As Integer, IJ As Integer
        Pbtn = CType(sender, Button)
        ' For "Bt_Help0504", characters 8 to 9 give "05" and character 11 gives "4", so the
        ' argument is HlpNm(5, 4).
        II = Val(Mid(Pbtn.Name, 8, 2)) '  ヘルプMsg行番号の取得
        IJ = Val(Mid(Pbtn.Name, 11, 1)) '  ヘルプファイル内のアンカー場所の取得  
        ' Process.Start throws if HlpEXE cannot be started, and nothing here catches it.
        System.Diagnostics.Process.Start(HlpEXE, HlpNm(II, IJ))
    End Sub
End Class
