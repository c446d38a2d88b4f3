' Builds, fills and reads back two grids on this form: pile-tip conditions and pile-head
' dimensions. Each grid column is one pile row, and values move to and from the shared Pile array
' at the entry chosen by KuHNum(4) for the tip grid or KuHNum(5) for the head grid. For the tip
' grid, the one-argument Set_Grid_KuiSeko builds the fixed 11-row layout first. The four-argument
' overload then shows only the rows for the chosen condition and resizes the grid.
' Set_Grid_KuiSeko_Data fills the cells and Get_Grid_KuiSeko_Data writes them back, both using the
' same row-to-field order. For the head grid, Set_Grid_KuiTob builds 15 rows, Set_Grid_KuiTob_Data
' picks visible rows by S_Sekkei and fills read-only cells, and Set_Grid_KuiTob_Enabled greys
' cells according to the calculation checkboxes.
Imports ClsModelCgs.CLS
Imports Wellerex.Const_Renamed
Partial Public Class FrmM_CalJkn
    Inherits System.Windows.Forms.Form

    '杭先端の設計条件   2018/11/12 ADD
    ''' <summary>
    ''' 杭先端の設計条件 作成
    ''' </summary>
    ''' <param name="Grid"></param>
    Private Sub Set_Grid_KuiSeko(ByVal Grid As AEC_GRID)
#Disable Warning IDE0044 ' 読み取り用に只為れたフィールドに修飾子 Readonly を追加してください
        ' This 11-point font is used only for the row header text; cell text gets moFnt further
        ' down.
        Dim CtlFont As New Font("MS UI Gothic", 11)
#Enable Warning IDE0044 ' 読み取り用に只為れたフィールドに修飾子 Readonly を追加してください
        ' colCntr is used first as a column index when naming columns, and then again as a row
        ' index when writing the row labels.
        Dim colCntr As Integer 'コントロール用のカウンタ
        Dim rCnt As Integer '行数をカウント
        Dim cCnt As Integer '列数をカウント

        '処理計画/GridView構造
        Grid.BorderStyle = BorderStyle.None                     '枠を消す
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing 'ヘッダースタイル変更禁止
        Grid.ColumnHeadersHeight = 25  'ヘッダ高さ

        '行ヘッダ幅を指定             2017/1/30
        Grid.RowHeadersWidth = 320

        ' This grid selects single cells, whereas the pile-head grid built in Set_Grid_KuiTob
        ' selects whole columns.
        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect   'セル選択

        '列数＆列幅
        Grid.Set_GridofRowCount_TxtAll(20)  '2016/11/28 ADD

        ' The loop relies on the columns already existing after the call above. Each column gets
        ' the header text and property name "1列目", "2列目" and so on, one per pile row.
        For colCntr = 0 To Grid.Columns.Count - 1             '行ヘッダを追加

            Grid.Columns(colCntr).HeaderText = (colCntr + 1) & "列目"
            Grid.Columns(colCntr).DataPropertyName = (colCntr + 1) & "列目"

        Next
        ' Eleven rows (0 to 10). The data methods map them in order to Seko.p(0..2), q(0..4),
        ' r(0..1) and s(0), so this count and that order must change together.
        Grid.RowCount = 11

        Grid.Font = moFnt                                       'フォント MS UI Gothic 9
        '行ヘッダーのテキストは、MS UI Gothic 11
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.RowHeadersDefaultCellStyle.Font = CtlFont


        ' Rows 4, 5 and 6 carry the same label but are separate rows. The display overload shows
        ' only one of them at a time, chosen by p.
        colCntr = 0
        Grid.Rows(colCntr).HeaderCell.Value = "杭先端位置でのN値：N1"
        colCntr += 1
        Grid.Rows(colCntr).HeaderCell.Value = "杭先端から4×杭径の範囲の平均N値：N2"
        colCntr += 1
        Grid.Rows(colCntr).HeaderCell.Value = "杭の閉塞率：α"
        colCntr += 1
        Grid.Rows(colCntr).HeaderCell.Value = "支持層への換算根入れ／杭径：a"
        colCntr += 1
        Grid.Rows(colCntr).HeaderCell.Value = "先端地盤平均N値：N"
        colCntr += 1
        Grid.Rows(colCntr).HeaderCell.Value = "先端地盤平均N値：N"
        colCntr += 1
        Grid.Rows(colCntr).HeaderCell.Value = "先端地盤平均N値：N"
        colCntr += 1
        Grid.Rows(colCntr).HeaderCell.Value = "一軸圧縮強度：qu"
        colCntr += 1
        Grid.Rows(colCntr).HeaderCell.Value = "開端杭の閉塞効力：ηu"
        colCntr += 1
        Grid.Rows(colCntr).HeaderCell.Value = " 先端地盤抵抗N値：N  "
        colCntr += 1
        Grid.Rows(colCntr).HeaderCell.Value = " 先端地盤平均N値：N  "

        ' For every column this sets the number pattern of each of the 11 rows. For rows 0 to 9
        ' the patterns are the same ones Set_Grid_KuiSeko_Data uses when filling, e.g. row 2 (α)
        ' uses "0.00", so 0.5 shows as 0.50.
        For cCnt = 0 To Grid.Columns.Count - 1
            rCnt = 0
            Grid.Set_KetaMoji(cCnt, rCnt, "#0.0", True)

            rCnt = rCnt + 1 '行カウンタアップ
            Grid.Set_KetaMoji(cCnt, rCnt, "#0.0", True)

            rCnt = rCnt + 1 '行カウンタアップ
            Grid.Set_KetaMoji(cCnt, rCnt, "0.00", True)

            rCnt = rCnt + 1 '行カウンタアップ
            Grid.Set_KetaMoji(cCnt, rCnt, "#0.00", True)

            rCnt = rCnt + 1 '行カウンタアップ
            Grid.Set_KetaMoji(cCnt, rCnt, "##0.0", True)

            rCnt = rCnt + 1 '行カウンタアップ
            Grid.Set_KetaMoji(cCnt, rCnt, "##0.0", True)

            rCnt = rCnt + 1 '行カウンタアップ
            Grid.Set_KetaMoji(cCnt, rCnt, "##0.0", True)


            rCnt = rCnt + 1 '行カウンタアップ
            Grid.Set_KetaMoji(cCnt, rCnt, "#0.00", True)

            rCnt = rCnt + 1 '行カウンタアップ
            Grid.Set_KetaMoji(cCnt, rCnt, "#0.00", True)

            rCnt = rCnt + 1 '行カウンタアップ
            Grid.Set_KetaMoji(cCnt, rCnt, "##0.0", True)

            rCnt = rCnt + 1 '行カウンタアップ
            Grid.Set_KetaMoji(cCnt, rCnt, "##0.0", True)

            ' The help text is assigned once per column, with a second index of 0.
            rCnt = rCnt + 1 '行カウンタアップ
            Grid.AEC_HelpMsgTxt(cCnt, 0) = "打設条件に関する諸元を入力します"

        Next

        '2020/07/08 ToolStripStatusLabel1設定  必須
        '******************************************************
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1 'ヘルプメッセージコントロールのIF
        ' Assigning the status label and turning the flag on together makes the help text appear
        ' in ToolStripStatusLabel1.
        Grid.AEC_HelpMsgFlag = True                 'ヘルプメッセージを表示する
        '******************************************************

    End Sub

    '杭先端のグリッドセレクト
    ''' <summary>
    ''' 杭先端の計算条件 表示
    ''' </summary>
    ''' <param name="Grid"></param>
    ''' <param name="Index"></param>
    ''' <param name="p"></param>
    ''' <param name="sw"></param>
    Private Sub Set_Grid_KuiSeko(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal p As Integer, ByVal sw As Boolean)

        ' Index selects the condition group. p selects the sub-case only when Index is 1. sw
        ' decides whether rows 0 and 1 are shown when Index is 0 or 3.
        Grid.BorderStyle = BorderStyle.None                     '枠を消す

        Dim cCnt As Integer '列数をカウント
        Dim rCnt As Integer '行数をカウント

        Dim xsize As Single = Grid.RowHeadersWidth
        Dim ysize As Single = Grid.ColumnHeadersHeight

        Dim rcount As Integer

        ' The panel is shown by default. It is hidden only for Index 1 with p 3 or 4, and in that
        ' case the method returns before any row visibility or size is changed.
        Pnl_gm0712.Visible = True

        '深さ：δ→20G,9E,t
        '押込み：α→9A,9B,G
        '引抜き：β→10C,9C
        '水平+：ε→18A
        '水平-：ζ→18B

        Select Case Index

            'カウンター取得
            Case 0, 3
                ' rcount is the number of rows the height is sized for. Index 0 and 3 reserve
                ' three rows even when sw hides rows 0 and 1.
                rcount = 3

            Case 1
                Select Case p
                    Case 0
                        ' For p 0, both rows 3 (a) and 4 (N) are shown, so two rows are reserved.
                        rcount = 2
                    Case 1, 2, 5
                        rcount = 1
                    Case 3, 4
                        Pnl_gm0712.Visible = False
                        Return
                End Select

            Case 2
                rcount = 2

            Case 4
                rcount = 1
        End Select

        '列幅を均等に
        For cCnt = 0 To Grid.Columns.Count - 1
            ' Every column is 75 pixels wide. The width sum below depends on this value.
            Grid.Columns(cCnt).Width = 75
        Next

        '全行の大きさを設定
        For cCnt = 0 To Grid.RowCount - 1
            ' Every row is first set to height 21 and hidden, so that the second Select re-shows
            ' only the rows of the current case.
            Grid.Rows(cCnt).Height = 21     '行の高さ

            '非表示
            Grid.Rows(cCnt).Visible = False
        Next

        ' The width is sized for eight columns: with 320-pixel row headers, 320 + 8×75 = 920. The
        ' height is header + 21×rcount + 17; for Index 0 that is 25 + 63 + 17 = 105. An Index or p
        ' not listed above leaves rcount at 0, giving only header + 17.
        xsize += Grid.Columns(0).Width * 8
        ysize += Grid.Rows(0).Height * rcount + 17

        Grid.TopLeftHeaderCell.Value = "法線直角方向　"

        '行表示
        Select Case Index

            'N値    
            Case 0, 3
                ' sw toggles N1 (row 0) and N2 (row 1), while α (row 2) is always shown for Index
                ' 0 and 3.
                Grid.Rows(0).Visible = sw
                Grid.Rows(1).Visible = sw
                Grid.Rows(2).Visible = True

            '先端地盤
            Case 1
                Select Case p
                    Case 0
                        ' p picks which of the rows 3 to 7 appear: p 0 shows rows 3 and 4, p 1
                        ' shows row 5, p 2 shows row 6, p 5 shows row 7 (qu).
                        Grid.Rows(3).Visible = True
                        Grid.Rows(4).Visible = True
                    Case 1
                        Grid.Rows(5).Visible = True
                    Case 2
                        Grid.Rows(6).Visible = True
                    Case 5
                        Grid.Rows(7).Visible = True
                End Select

            '杭寸法効果
            Case 2
                ' Rows 8 and 9 hold ηu and the tip-resistance N value.
                Grid.Rows(8).Visible = True
                Grid.Rows(9).Visible = True

            '施工条件
            Case 4
                ' Only row 10 is shown for Index 4, matching rcount 1.
                Grid.Rows(10).Visible = True

        End Select

        ' xsize and ysize are Single values that are converted implicitly when assigned to the
        ' Integer size properties.
        Grid.Width = xsize
        Grid.Height = ysize

        '行ヘッダー 右詰め
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' The alignment and resize lock are applied again here, so the grid keeps them even if
        ' only this overload has run.
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing 'ヘッダースタイル変更禁止

    End Sub

    '杭先端の大きさ
    ''' <summary>
    ''' 杭先端の計算条件 データ表示
    ''' </summary>
    ''' <param name="Grid"></param>
    Public Sub Set_Grid_KuiSeko_Data(ByVal Grid As AEC_GRID)
        ' Pile rows are numbered from 1 in KRow, while grid columns start at 0, so pile row idxcnt
        ' goes into column idxcnt - 1.
        Dim rCnt As Integer '行数をカウント
        Dim cCnt As Integer
        Dim idxcnt As Integer

        'Data Insert-----------------------------------------------
        For idxcnt = 1 To Blgdata.Kihon.KuiCount(1)
            rCnt = 0   '行数カウンタ
            cCnt = idxcnt - 1

            ' Columns for existing pile rows are made visible here, and the loop after the fill
            ' hides the rest.
            Grid.Columns(cCnt).Visible = True

            ' Row order must match Get_Grid_KuiSeko_Data exactly: rows 0–2 are p(0..2), rows 3–7
            ' are q(0..4), rows 8–9 are r(0..1), and row 10 is s(0).
            Grid.Rows(rCnt).Cells(cCnt).Value = Format(Pile(KuHNum(4)).KRow(idxcnt).Seko.p(0), "#0.0")
            rCnt += 1
            Grid.Rows(rCnt).Cells(cCnt).Value = Format(Pile(KuHNum(4)).KRow(idxcnt).Seko.p(1), "#0.0")
            rCnt += 1
            Grid.Rows(rCnt).Cells(cCnt).Value = Format(Pile(KuHNum(4)).KRow(idxcnt).Seko.p(2), "0.00")
            rCnt += 1
            Grid.Rows(rCnt).Cells(cCnt).Value = Format(Pile(KuHNum(4)).KRow(idxcnt).Seko.q(0), "#0.00")
            rCnt += 1
            Grid.Rows(rCnt).Cells(cCnt).Value = Format(Pile(KuHNum(4)).KRow(idxcnt).Seko.q(1), "##0.0")
            rCnt += 1
            Grid.Rows(rCnt).Cells(cCnt).Value = Format(Pile(KuHNum(4)).KRow(idxcnt).Seko.q(2), "##0.0")
            rCnt += 1
            Grid.Rows(rCnt).Cells(cCnt).Value = Format(Pile(KuHNum(4)).KRow(idxcnt).Seko.q(3), "##0.0")
            rCnt += 1
            Grid.Rows(rCnt).Cells(cCnt).Value = Format(Pile(KuHNum(4)).KRow(idxcnt).Seko.q(4), "#0.00")
            rCnt += 1
            Grid.Rows(rCnt).Cells(cCnt).Value = Format(Pile(KuHNum(4)).KRow(idxcnt).Seko.r(0), "#0.00")
            rCnt += 1
            Grid.Rows(rCnt).Cells(cCnt).Value = Format(Pile(KuHNum(4)).KRow(idxcnt).Seko.r(1), "##0.0")
            rCnt += 1
            Grid.Rows(rCnt).Cells(cCnt).Value = Format(Pile(KuHNum(4)).KRow(idxcnt).Seko.s(0), "#0.0")
            rCnt += 1


        Next

        ' This hides columns from index KuiCount(1) onward. With KuiCount(1) = 3, columns 0–2 stay
        ' visible and columns 3 to ColumnCount-1 are hidden. If the count is 0, the fill loop does
        ' not run and every column is hidden.
        For idxcnt = Blgdata.Kihon.KuiCount(1) To Grid.ColumnCount - 1
            Grid.Columns(idxcnt).Visible = False
        Next

        'データ保持
        Grid.Set_GridofCellEditData()

        ' The column index is set to the current pile number and the row index to 0 before the
        ' highlight call, which runs last on the filled grid.
        Grid.Dsp_Grid_IdxC = KuHNum(4)
        Grid.Dsp_Grid_IdxR = 0
        Grid.HighlightGridErrorBackColor()

    End Sub

    '杭先端の大きさ更新
    ''' <summary>
    '''  杭先端の計算条件 データ取得
    ''' </summary>
    ''' <param name="Grid"></param>
    Public Sub Get_Grid_KuiSeko_Data(ByVal Grid As AEC_GRID)
        Dim rCnt As Integer '行数をカウント
        Dim cCnt As Integer
        Dim idxcnt As Integer

        ' EndEdit commits a cell that is still being edited, so the last typed value is in Value
        ' before the cells are read; without it that entry would be lost.
        Grid.EndEdit()

        'Data Insert-----------------------------------------------
        For idxcnt = 1 To Blgdata.Kihon.KuiCount(1)
            rCnt = 0   '行数カウンタ
            ' Only columns 0 to KuiCount(1)-1 are read back. Rows hidden by the display overload
            ' are still read and stored.
            cCnt = idxcnt - 1

            ' Val reads the leading numeric part of the text, e.g. "12.5" gives 12.5, while blank
            ' or non-numeric text gives 0. A cleared cell is therefore stored as 0.
            Pile(KuHNum(4)).KRow(idxcnt).Seko.p(0) = Val(Grid.Rows(rCnt).Cells(cCnt).Value)
            rCnt = rCnt + 1
            Pile(KuHNum(4)).KRow(idxcnt).Seko.p(1) = Val(Grid.Rows(rCnt).Cells(cCnt).Value)
            rCnt = rCnt + 1
            Pile(KuHNum(4)).KRow(idxcnt).Seko.p(2) = Val(Grid.Rows(rCnt).Cells(cCnt).Value)
            rCnt = rCnt + 1
            Pile(KuHNum(4)).KRow(idxcnt).Seko.q(0) = Val(Grid.Rows(rCnt).Cells(cCnt).Value)
            rCnt = rCnt + 1
            Pile(KuHNum(4)).KRow(idxcnt).Seko.q(1) = Val(Grid.Rows(rCnt).Cells(cCnt).Value)
            rCnt = rCnt + 1
            Pile(KuHNum(4)).KRow(idxcnt).Seko.q(2) = Val(Grid.Rows(rCnt).Cells(cCnt).Value)
            rCnt = rCnt + 1
            Pile(KuHNum(4)).KRow(idxcnt).Seko.q(3) = Val(Grid.Rows(rCnt).Cells(cCnt).Value)
            rCnt = rCnt + 1
            Pile(KuHNum(4)).KRow(idxcnt).Seko.q(4) = Val(Grid.Rows(rCnt).Cells(cCnt).Value)
            rCnt = rCnt + 1
            Pile(KuHNum(4)).KRow(idxcnt).Seko.r(0) = Val(Grid.Rows(rCnt).Cells(cCnt).Value)
            rCnt = rCnt + 1
            Pile(KuHNum(4)).KRow(idxcnt).Seko.r(1) = Val(Grid.Rows(rCnt).Cells(cCnt).Value)
            rCnt = rCnt + 1
            Pile(KuHNum(4)).KRow(idxcnt).Seko.s(0) = Val(Grid.Rows(rCnt).Cells(cCnt).Value)

        Next

    End Sub

    '杭頭部の大きさ
    ''' <summary>
    ''' 杭部部の大きさの表示
    ''' </summary>
    ''' <param name="Grid"></param>
    Private Sub Set_Grid_KuiTob(ByVal Grid As AEC_GRID)
#Disable Warning IDE0044 ' 読み取り用に只為れたフィールドに修飾子 Readonly を追加してください
        ' This 11-point font is for row header text only; the cells use moFnt.
        Dim CtlFont As New Font("MS UI Gothic", 11)
#Enable Warning IDE0044 ' 読み取り用に只為れたフィールドに修飾子 Readonly を追加してください
        Dim cCnt As Integer '列数をカウント
        Dim Base_Width As Single

        '処理計画/GridView構造
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing 'ヘッダースタイル変更禁止
        Grid.ColumnHeadersHeight = 25  'ヘッダ高さ

        '行ヘッダ幅を指定           2017/1/30
        Grid.RowHeadersWidth = 320

        ' Base_Width starts at the row header width, 320. Adding eight 75-pixel columns below
        ' gives 920.
        Base_Width = Grid.RowHeadersWidth '基本幅

        Grid.BorderStyle = BorderStyle.None                     '枠を消す

        '列数＆列幅
        Grid.Set_GridofRowCount_TxtAll(20)  '2016/11/26 ADD

        ' Fifteen rows, whose meaning is fixed by the labels below and by the indices used in
        ' Set_Grid_KuiTob_Data and Set_Grid_KuiTob_Enabled.
        Grid.RowCount = 15

        ' Only the header text is set here, unlike the tip grid, which also sets DataPropertyName.
        For cCnt = 0 To Grid.Columns.Count - 1             '行ヘッダを追加

            Grid.Columns(cCnt).HeaderText = (cCnt + 1) & "列目"

            'クリック時のヘルプメッセージを指定する
            Grid.AEC_HelpMsgTxt(cCnt, 0) = "杭頭部に関する諸元を入力します（ダブルクリックで編集画面が表示されます）"

        Next

        '2020/07/08 ToolStripStatusLabel1設定  必須
        '******************************************************
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1 'ヘルプメッセージコントロールのIF
        Grid.AEC_HelpMsgFlag = True   '2020/07/09 Flag設定 必須
        '******************************************************

        '左上ヘッダー
        Grid.TopLeftHeaderCell.Value = "法線直角方向"

        '行ヘッダー
        Grid.Rows(0).HeaderCell.Value = "埋め込み長(m)"
        Grid.Rows(1).HeaderCell.Value = "押込み有効厚(m)"
        Grid.Rows(2).HeaderCell.Value = "引抜き有効厚(m)"
        Grid.Rows(3).HeaderCell.Value = "押込み鉄筋比"
        Grid.Rows(4).HeaderCell.Value = "引抜き鉄筋比"
        Grid.Rows(5).HeaderCell.Value = "鉄筋比"
        Grid.Rows(6).HeaderCell.Value = "有効高さ(m)"
        Grid.Rows(7).HeaderCell.Value = "せん断抵抗面積(㎡)"
        ' Rows 8 to 11 are filled from Tob.Entan: rows 8 and 9 come from its first index 0, and
        ' rows 10 and 11 from first index 1.
        Grid.Rows(8).HeaderCell.Value = "法直 有効縁端距離 水平力+(m)"  '2009/08/25
        Grid.Rows(9).HeaderCell.Value = "法直 有効縁端距離 水平力-(m)"  '2009/08/25
        Grid.Rows(10).HeaderCell.Value = "法平 有効縁端距離 水平力+(m)"  '2009/08/25
        Grid.Rows(11).HeaderCell.Value = "法平 有効縁端距離 水平力-(m)"  '2009/08/25
        Grid.Rows(12).HeaderCell.Value = "リブ枚数(個)"
        Grid.Rows(13).HeaderCell.Value = "プレート長(mm)"
        Grid.Rows(14).HeaderCell.Value = "プレート幅(mm)"

        Grid.Font = moFnt                                       'フォント MS UI Gothic 9
        '行ヘッダーのテキストは、MS UI Gothic 11
        Grid.RowHeadersDefaultCellStyle.Font = CtlFont

        '全行の大きさを設定
        For cCnt = 0 To Grid.RowCount - 1
            ' The 21-pixel height is what Set_Grid_KuiTob_Data adds up per visible row when sizing
            ' the grid.
            Grid.Rows(cCnt).Height = 21     '行の高さ
        Next

        '列幅を均等に
        For cCnt = 0 To Grid.Columns.Count - 1
            Grid.Columns(cCnt).Width = 75
        Next

        ' The width holds eight columns beside the row headers. Columns beyond the eighth are
        ' reached by scrolling.
        Base_Width += Grid.Columns(0).Width * 8

        Grid.Width = Base_Width
        '行ヘッダー 右詰め
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing 'ヘッダースタイル変更禁止

        ' With whole-column selection, one click highlights every field of a single pile row in
        ' the colours set here.
        Grid.Set_CellColorSelected(Color.White, Color.Navy)
        '列選択にする
        Grid.SelectionMode = DataGridViewSelectionMode.FullColumnSelect

    End Sub
    ''' <summary>
    ''' 杭頭部 大きさ表示
    ''' </summary>
    ''' <param name="Grid"></param>
    Public Sub Set_Grid_KuiTob_Data(ByVal Grid As AEC_GRID)
        ' Row visibility depends on S_Sekkei: 0 and 1 have their own branches, and every other
        ' value takes the last branch. Rows 0 to 2 are never hidden here.
        Dim rCnt As Integer '行数をカウント
        Dim cCnt As Integer '行数をカウント
        Dim idxcnt As Integer, idxcnt2 As Integer
        Dim Base_Hight As Single

        '杭施設の場合の表記を変える
        If Blgdata.Kihon.S_Sekkei = 0 Then
            '液状化検討を変える ←鉄筋比を非表示
            Grid.Rows(3).Visible = False  '押込み鉄筋比
            Grid.Rows(4).Visible = False  '引抜き鉄筋比
            Grid.Rows(5).Visible = False  '鉄筋比
            Grid.Rows(6).Visible = False  '有効高さ(m)
            Grid.Rows(7).Visible = False  '有効せん断抵抗面積(m)
            ' The 法直 rows 8 and 9 show when sw_Cal(0) or sw_Cal(2) is nonzero, and the 法平 rows 10
            ' and 11 when sw_Cal(1) or sw_Cal(3) is nonzero.
            If Blgdata.Kihon.sw_Cal(0) <> 0 Or Blgdata.Kihon.sw_Cal(2) <> 0 Then
                Grid.Rows(8).Visible = True '法直 有効縁端距離+(m)
                Grid.Rows(9).Visible = True '法直 有効縁端距離-(m)
            Else
                Grid.Rows(8).Visible = False '法直 有効縁端距離+(m)
                Grid.Rows(9).Visible = False '法直 有効縁端距離-(m)
            End If
            If Blgdata.Kihon.sw_Cal(1) <> 0 Or Blgdata.Kihon.sw_Cal(3) <> 0 Then
                Grid.Rows(10).Visible = True '法平 有効縁端距離+(m)
                Grid.Rows(11).Visible = True '法平 有効縁端距離-(m)
            Else
                Grid.Rows(10).Visible = False '法平 有効縁端距離+(m)
                Grid.Rows(11).Visible = False '法平 有効縁端距離-(m)
            End If
            Grid.Rows(12).Visible = False 'リブ枚数(個)'2009/08/25
            Grid.Rows(13).Visible = False 'プレート長(mm)'2009/08/25
            Grid.Rows(14).Visible = False 'プレート幅(mm)'2009/08/25
        ElseIf Blgdata.Kihon.S_Sekkei = 1 Then   '鋼管施設の場合'1,2009/08/25
            ' This branch differs from the S_Sekkei 0 branch only in showing the two
            ' reinforcement-ratio rows 3 and 4.
            Grid.Rows(3).Visible = True  '押込み鉄筋比
            Grid.Rows(4).Visible = True  '引抜き鉄筋比
            Grid.Rows(5).Visible = False  '鉄筋比
            Grid.Rows(6).Visible = False  '有効高さ(m)
            Grid.Rows(7).Visible = False  '有効せん断抵抗面積(m)
            If Blgdata.Kihon.sw_Cal(0) <> 0 Or Blgdata.Kihon.sw_Cal(2) <> 0 Then
                Grid.Rows(8).Visible = True '法直 有効縁端距離+(m)
                Grid.Rows(9).Visible = True '法直 有効縁端距離-(m)
            Else
                Grid.Rows(8).Visible = False '法直 有効縁端距離+(m)
                Grid.Rows(9).Visible = False '法直 有効縁端距離-(m)
            End If
            If Blgdata.Kihon.sw_Cal(1) <> 0 Or Blgdata.Kihon.sw_Cal(3) <> 0 Then
                Grid.Rows(10).Visible = True '法平 有効縁端距離+(m)
                Grid.Rows(11).Visible = True '法平 有効縁端距離-(m)
            Else
                Grid.Rows(10).Visible = False '法平 有効縁端距離+(m)
                Grid.Rows(11).Visible = False '法平 有効縁端距離-(m)
            End If
            Grid.Rows(12).Visible = False 'リブ枚数(個)'2009/08/25
            Grid.Rows(13).Visible = False 'プレート長(mm)'2009/08/25
            Grid.Rows(14).Visible = False 'プレート幅(mm)'2009/08/25
        Else '2 or 3　'2009/08/25
            ' This branch shows rows 3–7 and 12–14 and hides rows 8–11 whatever sw_Cal holds.
            Grid.Rows(3).Visible = True  '押込み鉄筋比
            Grid.Rows(4).Visible = True  '引抜き鉄筋比
            Grid.Rows(5).Visible = True  '鉄筋比
            Grid.Rows(6).Visible = True  '有効高さ(m)
            Grid.Rows(7).Visible = True  '有効せん断抵抗面積(m)
            Grid.Rows(8).Visible = False '法直 有効縁端距離+(m)
            Grid.Rows(9).Visible = False '法直 有効縁端距離-(m)
            Grid.Rows(10).Visible = False '法平 有効縁端距離+(m)
            Grid.Rows(11).Visible = False '法平 有効縁端距離-(m)
            Grid.Rows(12).Visible = True 'リブ枚数(個)'2009/08/25
            Grid.Rows(13).Visible = True 'プレート長(mm)'2009/08/25
            Grid.Rows(14).Visible = True 'プレート幅(mm)'2009/08/25
        End If

        ' The height is the header plus 21 per visible row, plus 17. For example, S_Sekkei 0 with
        ' all sw_Cal flags on shows rows 0–2 and 8–11, so 25 + 7×21 + 17 = 189.
        Base_Hight = Grid.ColumnHeadersHeight
        For rCnt = 0 To Grid.RowCount - 1
            If Grid.Rows(rCnt).Visible = True Then
                Base_Hight += Grid.Rows(rCnt).Height
            End If
        Next
        Grid.Height = Base_Hight + 17   'スクロール用

        'Data Insert-----------------------------------------------
        For idxcnt = 1 To Blgdata.Kihon.KuiCount(1)
            cCnt = idxcnt - 1
            Grid.Columns(cCnt).Visible = True

            ' Lengths and thicknesses show three decimals, the ratios in rows 3 to 5 show six, and
            ' rows 13 and 14 show one.
            Grid.Rows(0).Cells(cCnt).Value = Format(Pile(KuHNum(5)).KRow(idxcnt).Tob.Ume_Len, "##0.000")
            Grid.Rows(1).Cells(cCnt).Value = Format(Pile(KuHNum(5)).KRow(idxcnt).Tob.OshiAtsu, "##0.000")
            Grid.Rows(2).Cells(cCnt).Value = Format(Pile(KuHNum(5)).KRow(idxcnt).Tob.HikiAtsu, "##0.000")
            Grid.Rows(3).Cells(cCnt).Value = Format(Pile(KuHNum(5)).KRow(idxcnt).Tob.TekkinOshi, "##0.000000")
            Grid.Rows(4).Cells(cCnt).Value = Format(Pile(KuHNum(5)).KRow(idxcnt).Tob.TekkinHiki, "##0.000000")
            Grid.Rows(5).Cells(cCnt).Value = Format(Pile(KuHNum(5)).KRow(idxcnt).Tob.Tekkin_h, "##0.000000")
            Grid.Rows(6).Cells(cCnt).Value = Format(Pile(KuHNum(5)).KRow(idxcnt).Tob.Takasa_y, "##0.000")
            Grid.Rows(7).Cells(cCnt).Value = Format(Pile(KuHNum(5)).KRow(idxcnt).Tob.A_sendan, "##0.000") '2018/02/06

            For idxcnt2 = 0 To 1
                ' For idxcnt2 = d, Entan(d, 0) goes to row 8 + 2d and Entan(d, 1) to row 9 + 2d,
                ' so d 0 fills rows 8 and 9 and d 1 fills rows 10 and 11.
                Grid.Rows(idxcnt2 * 2 + 8).Cells(cCnt).Value = Format(Pile(KuHNum(5)).KRow(idxcnt).Tob.Entan(idxcnt2, 0), "##0.000") '2009/12/11
                Grid.Rows(idxcnt2 * 2 + 9).Cells(cCnt).Value = Format(Pile(KuHNum(5)).KRow(idxcnt).Tob.Entan(idxcnt2, 1), "##0.000")

            Next idxcnt2

            ' The rib count is shown as a whole number with no decimals.
            Grid.Rows(12).Cells(cCnt).Value = Format(Pile(KuHNum(5)).KRow(idxcnt).Tob.Rib_N, "##0") '2009/08/25
            Grid.Rows(13).Cells(cCnt).Value = Format(Pile(KuHNum(5)).KRow(idxcnt).Tob.Rib_L, "##0.0") '2009/08/25
            Grid.Rows(14).Cells(cCnt).Value = Format(Pile(KuHNum(5)).KRow(idxcnt).Tob.Rib_B, "##0.0") '2009/08/25

        Next


        ' As in the tip grid, columns from index KuiCount(1) onward are hidden.
        For idxcnt = Blgdata.Kihon.KuiCount(1) To Grid.ColumnCount - 1
            Grid.Columns(idxcnt).Visible = False
        Next

        '入力不可の設定
        For rCnt = 0 To Grid.Rows.Count - 1
            ' Every cell, including hidden ones, becomes read-only, so this grid only displays
            ' values.
            For cCnt = 0 To Grid.Columns.Count - 1
                Grid.Rows(rCnt).Cells(cCnt).ReadOnly = True
            Next
        Next

    End Sub
    ''' <summary>
    ''' 杭頭部 計算項目と色の設定
    ''' </summary>
    ''' <param name="Grid"></param>
    Public Sub Set_Grid_KuiTob_Enabled(ByVal Grid As AEC_GRID)
        ' Every cell is reset to white first, so cells greyed by an earlier call return to white
        ' once their checkbox is ticked again.
        Dim rCnt As Integer '行数をカウント
        Dim cCnt As Integer '行数をカウント

        '全て白に変える
        For rCnt = 0 To Grid.Rows.Count - 1
            For cCnt = 0 To Grid.Columns.Count - 1
                Grid.Rows(rCnt).Cells(cCnt).Style.BackColor = Color.White
            Next
        Next

        '杭施設の場合の表記を変える
        For cCnt = 0 To Grid.Columns.Count - 1
            ' S_Sekkei is checked for each column, but the same branch runs for every column. A
            ' value outside 0 to 3 leaves the whole grid white.
            If Blgdata.Kihon.S_Sekkei = 0 Then

                ' Grey marks cells whose related calculation checkbox is unticked. For S_Sekkei 0,
                ' Chk_gm0701 controls rows 1 and 2.
                If Not Chk_gm0701.Checked Then
                    '押込み有効厚
                    Grid.Rows(1).Cells(cCnt).Style.BackColor = Color.Gray
                    '引抜有効厚
                    Grid.Rows(2).Cells(cCnt).Style.BackColor = Color.Gray
                End If

                ' The embedded length (row 0) turns grey only when all three of Chk_gm0702, 0703
                ' and 0704 are unticked.
                If Not Chk_gm0702.Checked And Not Chk_gm0703.Checked And Not Chk_gm0704.Checked Then
                    '埋め込み長
                    Grid.Rows(0).Cells(cCnt).Style.BackColor = Color.Gray
                End If

                ' Chk_gm0704 controls all four edge-distance rows 8 to 11 together.
                If Not Chk_gm0704.Checked Then
                    '法直+
                    Grid.Rows(8).Cells(cCnt).Style.BackColor = Color.Gray
                    '法直-
                    Grid.Rows(9).Cells(cCnt).Style.BackColor = Color.Gray
                    '法平+
                    Grid.Rows(10).Cells(cCnt).Style.BackColor = Color.Gray
                    '法平-
                    Grid.Rows(11).Cells(cCnt).Style.BackColor = Color.Gray
                End If

            ElseIf Blgdata.Kihon.S_Sekkei = 1 Then

                ' For S_Sekkei 1, Chk_gm0701 also controls the reinforcement-ratio rows 3 and 4.
                If Not Chk_gm0701.Checked Then
                    '鋼管の場合
                    '押込み有効厚
                    Grid.Rows(1).Cells(cCnt).Style.BackColor = Color.Gray
                    '引抜有効厚
                    Grid.Rows(2).Cells(cCnt).Style.BackColor = Color.Gray
                    '押込み鉄筋比
                    Grid.Rows(3).Cells(cCnt).Style.BackColor = Color.Gray
                    '引抜鉄筋比
                    Grid.Rows(4).Cells(cCnt).Style.BackColor = Color.Gray
                End If

                If Not Chk_gm0702.Checked And Not Chk_gm0703.Checked And Not Chk_gm0704.Checked Then
                    '埋め込み長
                    Grid.Rows(0).Cells(cCnt).Style.BackColor = Color.Gray
                End If

                If Not Chk_gm0704.Checked Then
                    '法直+
                    Grid.Rows(8).Cells(cCnt).Style.BackColor = Color.Gray
                    '法直-
                    Grid.Rows(9).Cells(cCnt).Style.BackColor = Color.Gray
                    '法平+
                    Grid.Rows(10).Cells(cCnt).Style.BackColor = Color.Gray
                    '法平-
                    Grid.Rows(11).Cells(cCnt).Style.BackColor = Color.Gray
                End If

            ElseIf Blgdata.Kihon.S_Sekkei = 2 Or Blgdata.Kihon.S_Sekkei = 3 Then

                ' For S_Sekkei 2 and 3, Chk_gm0701 controls rows 1 to 4, as it does for S_Sekkei
                ' 1.
                If Not Chk_gm0701.Checked Then
                    '押込み有効厚
                    Grid.Rows(1).Cells(cCnt).Style.BackColor = Color.Gray
                    '引抜有効厚
                    Grid.Rows(2).Cells(cCnt).Style.BackColor = Color.Gray
                    '押込み鉄筋比
                    Grid.Rows(3).Cells(cCnt).Style.BackColor = Color.Gray
                    '引抜鉄筋比
                    Grid.Rows(4).Cells(cCnt).Style.BackColor = Color.Gray
                End If

                ' The rib rows 12 to 14 depend only on Chk_gm0702.
                If Not Chk_gm0702.Checked Then
                    'リブ枚数
                    Grid.Rows(12).Cells(cCnt).Style.BackColor = Color.Gray
                    'リブ長さＬ
                    Grid.Rows(13).Cells(cCnt).Style.BackColor = Color.Gray
                    'リブ幅Ｂ
                    Grid.Rows(14).Cells(cCnt).Style.BackColor = Color.Gray
                End If

                ' Here only Chk_gm0702 and Chk_gm0703 decide row 0, and Chk_gm0704 plays no part
                ' in it.
                If Not Chk_gm0702.Checked And Not Chk_gm0703.Checked Then
                    '埋め込み長
                    Grid.Rows(0).Cells(cCnt).Style.BackColor = Color.Gray
                End If

                ' Chk_gm0704 controls rows 5 to 11 here, including the edge-distance rows that
                ' Set_Grid_KuiTob_Data hides for these S_Sekkei values.
                If Not Chk_gm0704.Checked Then
                    '鉄筋比Ｐｈ
                    Grid.Rows(5).Cells(cCnt).Style.BackColor = Color.Gray
                    '有効高さＹ(m)
                    Grid.Rows(6).Cells(cCnt).Style.BackColor = Color.Gray
                    '有効せん断抵抗面積Ａs(㎡)
                    Grid.Rows(7).Cells(cCnt).Style.BackColor = Color.Gray
                    '法直 有効縁端距離
                    Grid.Rows(8).Cells(cCnt).Style.BackColor = Color.Gray
                    Grid.Rows(9).Cells(cCnt).Style.BackColor = Color.Gray
                    '法平 有効縁端距離
                    Grid.Rows(10).Cells(cCnt).Style.BackColor = Color.Gray
                    Grid.Rows(11).Cells(cCnt).Style.BackColor = Color.Gray


                End If

            End If

        Next

        '入力不可の設定
        For rCnt = 0 To Grid.Rows.Count - 1
            ' Read-only is applied again, so the grid stays display-only after recolouring.
            For cCnt = 0 To Grid.Columns.Count - 1
                Grid.Rows(rCnt).Cells(cCnt).ReadOnly = True
            Next
        Next


    End Sub

    '危険側検討タブ
    ''' <summary>
    ''' 大部分の計算方法TextEnableを決める
    ''' </summary>
    Public Sub Set_Txt_Gb_Enabled()
        ' Checkbox i enables text box i + 3: Chk_gm70(0) controls Txt_gm70(3) and so on up to
        ' Chk_gm70(3) controlling Txt_gm70(6).
        For i As Integer = 0 To 3
            Txt_gm70(i + 3).Enabled = Chk_gm70(i).Checked
        Next

    End Sub

End Class
