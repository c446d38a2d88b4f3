Option Strict Off
Option Explicit On

Partial Public Class FrmM_KuiSun
    Inherits System.Windows.Forms.Form

#Region "杭寸法一覧"
    '***************************************************************************************************
    '   杭寸法一覧グリッド　データセット（列＝法線直角方向の杭、行＝Set_Grid_KuiSun の行見出し順）
    '   Flag：杭頭部結合条件 一括（Opt_gm0106）の時、杭毎の杭頭部結合条件の行を灰色にする
    '***************************************************************************************************
    Public Sub Set_Grid_KuiSun_Data(ByVal Grid As AEC_GRID, ByVal Flag As Boolean)
        Dim rCnt As Integer
        Dim cCnt As Integer
        Dim idxcnt As Integer
        ' Codes kui(0) and kui(1) index this table directly, so a code outside 0 to 3 throws
        ' IndexOutOfRangeException.
        Dim KuiZai() As String = {"SKK400", "SKK490", "SM490Y相当", "SM570相当"}

        ' KRow is 1-based and columns are 0-based. Example: KuiCount(1) = 3 fills columns 0 to 2
        ' from KRow(1) to KRow(3).
        For idxcnt = 1 To Blgdata.Kihon.KuiCount(1)
            cCnt = idxcnt - 1
            Grid.Columns(cCnt).Visible = True

            ' KuHNum(0) chooses which Pile entry feeds this grid; the same value goes into
            ' Dsp_Grid_IdxC below, so error highlights match the shown data.
            With Pile(KuHNum(0)).KRow(idxcnt).Kui
                Grid.Rows(0).Cells(cCnt).Value = KuiZai(.kui(0))                 '杭種
                ' "##0.000" gives at least one integer digit and three decimals. Example: 12.5
                ' shows as "12.500", 0.25 as "0.250".
                Grid.Rows(1).Cells(cCnt).Value = Format(.length, "##0.000")      '杭長
                Grid.Rows(2).Cells(cCnt).Value = Format(.Keisya, "##0.000")      '傾斜角
                Grid.Rows(3).Cells(cCnt).Value = Format(.Kuikei, "##0.0")        '杭径
                Grid.Rows(4).Cells(cCnt).Value = Format(.Atsusa(0), "##0.0")     '杭厚さ１
                Grid.Rows(5).Cells(cCnt).Value = Format(.HenkaPos, "##0.000")    '継杭－上杭長さ
                Grid.Rows(6).Cells(cCnt).Value = Format(.Atsusa(1), "##0.0")     '杭厚さ２
                Grid.Rows(7).Cells(cCnt).Value = KuiZai(.kui(1))                 '杭種２
                Grid.Rows(8).Cells(cCnt).Value = Format(.Teigen, "##0.0")        '継手位置低減率
                ' Only 0 means automatic; any other value shows direct input.
                If .sw_JCl = 0 Then                                              '杭自重の計算方法
                    Grid.Rows(9).Cells(cCnt).Value = "自動計算"
                Else
                    Grid.Rows(9).Cells(cCnt).Value = "直接入力"
                End If
                Grid.Rows(10).Cells(cCnt).Value = Format(.P_Jiju, "##0.000")     '杭自重
                Grid.Rows(11).Cells(cCnt).Value = Format(.Toshcy, "##0.000")     '突出長
                Grid.Rows(12).Cells(cCnt).Value = Format(.m_dEss, "##0.000")     'ヤング係数
                ' Only a positive count shows "する"; zero or negative shows "しない".
                If .Jtn_N > 0 Then                                               '中空部に充填材を注入
                    Grid.Rows(13).Cells(cCnt).Value = "する"
                Else
                    Grid.Rows(13).Cells(cCnt).Value = "しない"
                End If
                If .Ktlog <> 0 Then                                              'カタログ値
                    Grid.Rows(14).Cells(cCnt).Value = "する"
                Else
                    Grid.Rows(14).Cells(cCnt).Value = "しない"
                End If
                ' Only 0 is rigid; any other value shows pin.
                If .KuiTbp = 0 Then                                              '杭頭部結合条件
                    Grid.Rows(15).Cells(cCnt).Value = "剛結"
                Else
                    Grid.Rows(15).Cells(cCnt).Value = "ピン"
                End If
            End With
        Next

        ' Starts at the first column the loop above did not fill, so columns left from a pile set
        ' with more piles are hidden.
        For idxcnt = Blgdata.Kihon.KuiCount(1) To Grid.ColumnCount - 1
            Grid.Columns(idxcnt).Visible = False
        Next

        '入力不可（編集は杭寸法入力画面で行う）
        For rCnt = 0 To Grid.Rows.Count - 1
            ' Every cell, including hidden columns, is made read-only each time the data is set.
            For cCnt = 0 To Grid.Columns.Count - 1
                Grid.Rows(rCnt).Cells(cCnt).ReadOnly = True
            Next
        Next

        '杭頭部結合条件　一括の時は杭毎の値を使わない
        For cCnt = 0 To Grid.Columns.Count - 1
            ' Row 15 is recoloured for every column on each call, so switching Flag back to False
            ' restores white.
            If Flag Then
                Grid.Rows(15).Cells(cCnt).Style.BackColor = Color.Gray
            Else
                Grid.Rows(15).Cells(cCnt).Style.BackColor = Color.White
            End If
        Next

        ' HighlightGridErrorBackColor colours only registered errors whose data indexes match
        ' these two values, so they must be set before the call.
        Grid.Dsp_Grid_IdxC = KuHNum(0)
        Grid.Dsp_Grid_IdxR = 0
        Grid.HighlightGridErrorBackColor()

    End Sub
#End Region

#Region "杭補強一覧"
    '***************************************************************************************************
    '   杭補強一覧グリッドの設定（杭寸法一覧と同じ構成、行は画面左のラベル順）
    '***************************************************************************************************
    Private Sub Set_Grid_KuiHky(ByVal Grid As AEC_GRID)
        Dim i As Integer

        ' The size-grid layout is built first, and rows 0 to 15 of it are then re-labelled, so
        ' this grid has the same shape.
        Call Set_Grid_KuiSun(Grid)

        For i = 0 To Grid.Columns.Count - 1
            ' Each column's help text is for row index 0.
            Grid.AEC_HelpMsgTxt(i, 0) = "鋼管杭の補強に関する諸元を入力します（ダブルクリックで編集画面が表示されます）"
        Next

        ' These headers match the row order used by Set_Grid_KuiHky_Data.
        Grid.Rows(0).HeaderCell.Value = "補強・補修方法　　　　　"
        Grid.Rows(1).HeaderCell.Value = "補強・補修位置　上限 (m)"
        Grid.Rows(2).HeaderCell.Value = "補強・補修位置　下限 (m)"
        Grid.Rows(3).HeaderCell.Value = "単位体積重量　　(kN/m³)"
        Grid.Rows(4).HeaderCell.Value = "ヤング係数　　 (kN/mm²)"
        Grid.Rows(5).HeaderCell.Value = "コンクリート厚　　　(mm)"
        Grid.Rows(6).HeaderCell.Value = "鉄筋本数　　　　　　(本)"
        Grid.Rows(7).HeaderCell.Value = "有効かぶり　　　　　(mm)"
        Grid.Rows(8).HeaderCell.Value = "スタッド　軸径　　　(mm)"
        Grid.Rows(9).HeaderCell.Value = "スタッド　高さ　　　(mm)"
        Grid.Rows(10).HeaderCell.Value = "鉄筋径　　　　　　　　　"
        Grid.Rows(11).HeaderCell.Value = "鋼板径　　　　　　　(mm)"
        Grid.Rows(12).HeaderCell.Value = "鋼板厚　　　　　　　(mm)"
        Grid.Rows(13).HeaderCell.Value = "鋼材種類　　　　　　　　"
        Grid.Rows(14).HeaderCell.Value = "溶接のど厚　　　　　(mm)"
        Grid.Rows(15).HeaderCell.Value = "溶接低減率　　　　　 (%)"

        '文字の行（補強・補修方法、鉄筋径、鋼材種類）を杭種の行と同じフォントにする
        Grid.Rows(10).DefaultCellStyle.Font = Grid.Rows(0).DefaultCellStyle.Font
        ' Row 13 holds text from KziMj, so it takes the row 0 font like row 10; row 7 takes moFnt.
        Grid.Rows(13).DefaultCellStyle.Font = Grid.Rows(0).DefaultCellStyle.Font
        Grid.Rows(7).DefaultCellStyle.Font = moFnt

    End Sub

    '***************************************************************************************************
    '   杭補強一覧グリッド　データセット（列＝法線直角方向の杭）
    '***************************************************************************************************
    Public Sub Set_Grid_KuiHky_Data(ByVal Grid As AEC_GRID)
        Dim rCnt As Integer
        Dim cCnt As Integer
        Dim idxcnt As Integer
        ' The codes index these tables directly. HykSWMj(0) is never shown, because code 0 shows
        ' the numeric level instead.
        Dim HokyoMj() As String = {"補強なし", "コンクリート被覆", "鉄板被覆"}
        Dim HykSWMj() As String = {"直接入力", "上部工下端", "杭頭部位置"}
        Dim TekknMj() As String = {"D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"}
        Dim KziMj() As String = {"SM400", "SM490", "SM520", "SM570"}

        For idxcnt = 1 To Blgdata.Kihon.KuiCount(1)
            cCnt = idxcnt - 1
            Grid.Columns(cCnt).Visible = True

            ' The reinforcement grid reads Pile(KuHNum(1)), while the size grid reads
            ' Pile(KuHNum(0)).
            With Pile(KuHNum(1)).KRow(idxcnt).Hky
                Grid.Rows(0).Cells(cCnt).Value = HokyoMj(.sw_Hokyo)              '補強・補修方法
                ' Example: HHyk_SW = 1 shows "上部工下端" in place of Hyoko(0). The lower limit in row
                ' 2 is always numeric.
                If .HHyk_SW = 0 Then                                             '補強・補修位置　上限
                    Grid.Rows(1).Cells(cCnt).Value = Format(.Hyoko(0), "##0.000")
                Else
                    Grid.Rows(1).Cells(cCnt).Value = HykSWMj(.HHyk_SW)
                End If
                Grid.Rows(2).Cells(cCnt).Value = Format(.Hyoko(1), "##0.000")    '補強・補修位置　下限
                Grid.Rows(3).Cells(cCnt).Value = Format(.H_Jiju, "##0.0")        '単位体積重量
                Grid.Rows(4).Cells(cCnt).Value = Format(.m_dEss, "##0.000")      'ヤング係数
                Grid.Rows(5).Cells(cCnt).Value = Format(.Atsu_C, "##0")          'コンクリート厚
                Grid.Rows(6).Cells(cCnt).Value = Format(.TK_Num, "##0")          '鉄筋本数
                Grid.Rows(7).Cells(cCnt).Value = Format(.YkKb, "##0")            '有効かぶり
                Grid.Rows(8).Cells(cCnt).Value = Format(.Std_j, "##0")           'スタッド　軸径
                Grid.Rows(9).Cells(cCnt).Value = Format(.Std_h, "##0")           'スタッド　高さ
                ' With sw_TK = 0 a dash is shown and Tekkn is not read.
                If .sw_TK = 0 Then                                               '鉄筋径
                    Grid.Rows(10).Cells(cCnt).Value = "───"
                Else
                    Grid.Rows(10).Cells(cCnt).Value = TekknMj(.Tekkn)
                End If
                ' With sw_Kei_S = 0 the label is shown and KuiKei_S is not read.
                If .sw_Kei_S = 0 Then                                            '鋼板径
                    Grid.Rows(11).Cells(cCnt).Value = "自動計算"
                Else
                    Grid.Rows(11).Cells(cCnt).Value = Format(.KuiKei_S, "###0.0")
                End If
                Grid.Rows(12).Cells(cCnt).Value = Format(.Atsu_S, "##0")         '鋼板厚
                Grid.Rows(13).Cells(cCnt).Value = KziMj(.Kzi)                    '鋼材種類
                Grid.Rows(14).Cells(cCnt).Value = Format(.Yst_nd, "##0")         '溶接のど厚
                Grid.Rows(15).Cells(cCnt).Value = Format(.YstTgn, "##0.0")       '溶接低減率
            End With
        Next

        For idxcnt = Blgdata.Kihon.KuiCount(1) To Grid.ColumnCount - 1
            Grid.Columns(idxcnt).Visible = False
        Next

        '入力不可（編集は杭補強入力画面で行う）
        For rCnt = 0 To Grid.Rows.Count - 1
            For cCnt = 0 To Grid.Columns.Count - 1
                Grid.Rows(rCnt).Cells(cCnt).ReadOnly = True
            Next
        Next

        ' Same highlight rule as the size grid, but with the reinforcement index KuHNum(1).
        Grid.Dsp_Grid_IdxC = KuHNum(1)
        Grid.Dsp_Grid_IdxR = 0
        Grid.HighlightGridErrorBackColor()

    End Sub

    '***************************************************************************************************
    '   スタッドグリッドの設定（上部／下部 × 段数・本数）
    '***************************************************************************************************
    Private Sub Set_Grid_KuiHky_C(ByVal Grid As AEC_GRID)
        ' Two rows for the stud data (TKDan, TKHon) and three for the slit data (Slt_N, Slt_L,
        ' Slt_B), as the data setters write.
        Call Set_Grid_KuiHky_CS(Grid, 2, "スタッドに関する諸元を表示します")
    End Sub

    '***************************************************************************************************
    '   スリットグリッドの設定（上部／下部 × スリット数・長・幅）
    '***************************************************************************************************
    Private Sub Set_Grid_KuiHky_S(ByVal Grid As AEC_GRID)
        Call Set_Grid_KuiHky_CS(Grid, 3, "スリットに関する諸元を表示します")
    End Sub

    '***************************************************************************************************
    '   スタッド・スリット共通　見出しは画面のラベル、表示のみ
    '***************************************************************************************************
    Private Sub Set_Grid_KuiHky_CS(ByVal Grid As AEC_GRID, ByVal nRow As Integer, ByVal HelpMsg As String)
        Dim I As Integer

        ' Columns 0 and 1 are the only ones addressed later (upper and lower).
        Grid.Set_GridofRowCount_TxtAll(2)
        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False
        Grid.ColumnHeadersVisible = False
        Grid.RowHeadersVisible = False
        Grid.BorderStyle = BorderStyle.None
        Grid.ReadOnly = True
        ' nRow rows are set after the grid-wide options.
        Grid.RowCount = nRow

        ' Every column is 60 wide and formatted "##0".
        For I = 0 To Grid.ColumnCount - 1
            Grid.Columns(I).Width = 60
            Grid.Columns(I).DefaultCellStyle.Font = moFnt
            Call Grid.Set_KetaMoji(I, "##0", True)
            Grid.AEC_HelpMsgTxt(I, 0) = HelpMsg
        Next
        For I = 0 To Grid.RowCount - 1
            Grid.Rows(I).Height = 20
        Next

        ' グリッド幅、高さをセット
        Grid.Width = 1 + Grid.Columns(0).Width * Grid.ColumnCount
        ' Size is computed from column 0 and row 0 only, since all widths are 60 and heights 20.
        ' Example: the slit grid is 1 + 60 × 2 = 121 wide and 1 + 20 × 3 = 61 tall.
        Grid.Height = 1 + Grid.Rows(0).Height * Grid.RowCount

        ' Help text for the focused cell goes to the status bar label.
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True

    End Sub

    '***************************************************************************************************
    '    スタッド　杭コード別データセット（Pil_Ret 列目の杭）
    '***************************************************************************************************
    Public Sub Set_Grid_Hkyo_C_Data(ByVal Grid As AEC_GRID)
        Dim I As Integer

        ' Pil_Ret selects a single pile row, unlike the list grids, which loop over all piles.
        For I = 0 To 1
            Grid.Rows(0).Cells(I).Value = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.TKDan(I), "##0")
            Grid.Rows(1).Cells(I).Value = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.TKHon(I), "##0")
        Next

    End Sub

    '***************************************************************************************************
    '    スリット　杭コード別データセット（Pil_Ret 列目の杭）
    '***************************************************************************************************
    Public Sub Set_Grid_Hkyo_S_Data(ByVal Grid As AEC_GRID)
        Dim I As Integer

        For I = 0 To 1
            Grid.Rows(0).Cells(I).Value = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.Slt_N(I), "##0")
            Grid.Rows(1).Cells(I).Value = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.Slt_L(I), "##0")
            Grid.Rows(2).Cells(I).Value = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.Slt_B(I), "##0")
        Next

    End Sub
#End Region

#Region "腐食"
    ''' <summary>
    ''' 腐食グリッドの設定（Index 0：現状、1：耐用期間）
    ''' 列：範囲上限の指定方法／範囲上限／腐食量（腐食速度）／防食方法
    ''' </summary>
    ''' <param name="Grid">Grid変数名</param>
    ''' <param name="Index">0：現状（防食方法なし）　1：耐用期間</param>
    Private Sub Set_Grid_Fsk(ByVal Grid As AEC_GRID, ByVal Index As Integer)
        Dim ii As Integer                                       '行Index
        Dim W1 As Single                                        '幅計算用
        Dim W2 As Single                                        '高さ計算用
        ' A new font is created on each call for the two combo columns.
        Dim FONT_M11 As Font = New Font("MS UI Gothic", 11.25)
        Grid.AEC_LineMenuFlag = True

        Grid.Set_GridofRowCount_TxtAll(4)
        ' Item order matches the LvSW codes in Set_Grid_Fsk_Data (0 direct, 1 virtual ground, 2
        ' superstructure bottom); column 3 order matches Bosk (0 none, 1 electric).
        Grid.Set_GridofCol_ComboBox(0, "直接入力|仮想地表面|上部工下端", 0)
        Grid.Set_GridofCol_ComboBox(3, "防食なし|電気防食", 0)
        '入力チェックのハイライト位置（腐食－現況／腐食－耐用）
        Grid.Columns(1).DataPropertyName = "範囲上限"
        ' Dictionary_Event_CGrid.Get_Highlight_Grid_Error finds the error column by these names;
        ' any other name highlights the whole row.
        Grid.Columns(2).DataPropertyName = "腐食量"

        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.RowHeadersWidth = 42
        For ii = 0 To Grid.ColumnCount - 1
            Grid.Columns(ii).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            Grid.Columns(ii).SortMode = DataGridViewColumnSortMode.NotSortable
            Grid.Columns(ii).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next
        Grid.StandardTab = True
        Grid.Columns(0).HeaderText = FrmM_KuiPST.msgTbl(1311, 0)
        Grid.Columns(1).HeaderText = FrmM_KuiPST.msgTbl(1311, 1)
        ' The current-state grid hides the protection column and uses message numbers 2 and 6
        ' instead of 20 and 21.
        If Index = 0 Then
            Grid.Columns(2).HeaderText = FrmM_KuiPST.msgTbl(1311, 2)
            Grid.Columns(3).Visible = False
        Else
            Grid.Columns(2).HeaderText = FrmM_KuiPST.msgTbl(1311, 20)
        End If
        Grid.Columns(3).HeaderText = FrmM_KuiPST.msgTbl(1311, 3)

        Grid.DefaultCellStyle.Font = moFnt
        Grid.Columns(0).DefaultCellStyle.Font = FONT_M11
        Grid.Columns(3).DefaultCellStyle.Font = FONT_M11

        Grid.ColumnHeadersHeight = 40
        Grid.Columns(0).Width = 88
        Grid.Columns(1).Width = 75
        Grid.Columns(2).Width = 75
        Grid.Columns(3).Width = 75
        ' Five input rows; Set_Grid_Fsk_Data blanks any rows beyond the stored count.
        Grid.RowCount = 5
        For ii = 0 To Grid.RowCount - 1
            Grid.Rows(ii).Height = 21
        Next
        Grid.BorderStyle = BorderStyle.None            '境界線をなしにします

        ' Only visible columns are summed, so the hidden column 3 does not widen the grid.
        ' Example: Index 0 gives 42+88+75+75 = 280 wide, Index 1 gives 355; height is 40 + 5 × 21
        ' = 145.
        W1 = Grid.RowHeadersWidth
        W2 = Grid.ColumnHeadersHeight
        For ii = 0 To Grid.ColumnCount - 1
            If Grid.Columns(ii).Visible = True Then W1 = W1 + Grid.Columns(ii).Width
        Next
        For ii = 0 To Grid.RowCount - 1
            W2 = W2 + Grid.Rows(ii).Height
        Next
        Grid.Width = CInt(W1)
        Grid.Height = CInt(W2)

        Grid.AEC_HelpMsgTxt(0, 0) = FrmM_KuiPST.msgTbl(1311, 4)
        Grid.AEC_HelpMsgTxt(1, 0) = FrmM_KuiPST.msgTbl(1311, 5)
        If Index = 0 Then
            Grid.AEC_HelpMsgTxt(2, 0) = FrmM_KuiPST.msgTbl(1311, 6)
        Else
            Grid.AEC_HelpMsgTxt(2, 0) = FrmM_KuiPST.msgTbl(1311, 21)
        End If
        Grid.AEC_HelpMsgTxt(3, 0) = FrmM_KuiPST.msgTbl(1311, 7)
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True

        ' Range upper and corrosion amount show three decimals.
        Grid.Set_KetaMoji(1, "#0.000", True)
        Grid.Set_KetaMoji(2, "#0.000", True)

        '仮想地表面・上部工下端の時は範囲上限を入力不可
        Grid.Set_CellTVal(1, 0, "仮想地表面")
        Grid.Set_CellTVal(1, 0, "上部工下端")

        '行番号表示有り
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True

    End Sub

    '************************************
    'リプログリッドへfskデータをセット   *
    '************************************
    Public Sub Set_Grid_Fsk_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal KHN As Integer, ByVal KuN As Integer)
        Dim ii As Integer
        Dim jj As Integer
        ' Np stays 0 when no pile is chosen, so the fill loop never indexes Pile with -1 and every
        ' row is blanked.
        Dim Np As Integer = 0

        '杭が選ばれていない時（-1）は空欄にする
        If KHN >= 0 And KuN >= 0 Then Np = Pile(KHN).KRow(KuN).Fsk(Index).Np

        For ii = 0 To Np - 1
            With Pile(KHN).KRow(KuN).Fsk(Index)
                Grid.Rows(ii).HeaderCell.Value = CStr(ii + 1)
                '範囲上限（指定方法）
                Select Case .LvSW(ii)
                    Case 1
                        Grid.Rows(ii).Cells(0).Value = "仮想地表面"
                    Case 2
                        Grid.Rows(ii).Cells(0).Value = "上部工下端"
                    Case Else
                        Grid.Rows(ii).Cells(0).Value = "直接入力"
                End Select
                Grid.Rows(ii).Cells(1).Value = Format(.LvHe(ii), "#0.000")
                '腐食
                Grid.Rows(ii).Cells(2).Value = Format(.DVal(ii), "#0.000")
                '防食方法
                If .Bosk(ii) = 1 Then
                    ' Only Bosk = 1 shows electric protection; any other code shows none.
                    Grid.Rows(ii).Cells(3).Value = "電気防食"
                Else
                    Grid.Rows(ii).Cells(3).Value = "防食なし"
                End If
            End With
        Next
        ' Rows from Np down are blanked, header included, so rows left from a pile with more
        ' ranges disappear. Example: Np = 2 blanks rows 2 to 4.
        For ii = Np To Grid.Rows.Count - 1
            Grid.Rows(ii).HeaderCell.Value = ""
            For jj = 0 To Grid.Columns.Count - 1
                Grid.Rows(ii).Cells(jj).Value = ""
            Next
        Next
        ' AEC_RowCount is set to the filled row count before Set_GridofCellEditData is called.
        Grid.AEC_RowCount = Np
        Grid.Set_GridofCellEditData()
        Grid.ClearSelection()

        ' The pile and row just shown become the grid's data indexes, so only errors registered
        ' for this pile are coloured.
        Grid.Dsp_Grid_IdxC = KHN
        Grid.Dsp_Grid_IdxR = KuN
        Grid.HighlightGridErrorBackColor()
    End Sub
#End Region

End Class
