' Moves the on-site girder load data between this tab's controls and the shared Blgdata.GPw store.
' SetTabData_Gyk fills the tab for section n: it always writes the moment arm, and only when
' Set_KntJkn_Count reports at least one load state does Set_GPow_Data push the concentrated-load
' and surcharge arrays into GridofGPow and GridofGJKj and set the member options. GetTabData_Gyk
' runs the reverse path, reading the grids back through Get_GPow_Data only when Cmb_gm50 holds
' items. Both directions pick the data row with GNum(p) and, for even n, also handle a margin
' block stored at index n \ 2. The grid data routines index the columns and rows that
' Set_Grid_GPow and Set_Grid_GJKj create.
Option Strict Off
Option Explicit On

Partial Public Class FrmM_OthGykB
    Inherits System.Windows.Forms.Form

    '現場打桁メソッド  2021/01/05 START
#Region "現場打桁メソッド データセット・取得"

    ''' <summary>
    ''' Builds the concentrated-load grid: seven columns, 50 rows, combo columns for crane and
    ''' state, and a button column that opens the influence-line screen.
    ''' </summary>
    Private Sub Set_Grid_GPow(Grid As AEC_GRID)

        Dim i As Integer
        Dim ColWidth As Single
        Dim Gwidth As Single
        Dim GHeight As Single
        Dim Fnt = New System.Drawing.Font("ＭＳ ゴシック", 9)

        Grid.AEC_LineMenuFlag = True

        ''Row, Col数
        Call Grid.Set_GridofRowCount_TxtAll(7)

        'コンボでタイプを決める並び順
        Call Grid.Set_GridofCol_DisabledComboBox(2, "───|ｸﾚｰﾝ", 0)
        ' Combo items are pipe-separated. Set_Grid_GPow_Data writes exactly these strings and
        ' Get_Grid_GPow_Data compares cell text against them, so a renamed label must be changed
        ' in all three places.
        Call Grid.Set_GridofCol_DisabledComboBox(3, "休止時|作業時", 0)

        ' Column 6 becomes a button cell. Set_Grid_GPow_Data enables it row by row, only where
        ' column 2 reads as a crane.
        Call Grid.Set_GridofCol_DisableButton(6)

        ''列名定義
        Grid.Columns(0).HeaderText = "x (m)" '作用位置x　(m)
        Grid.Columns(1).HeaderText = "V (kN)" '作用位置での鉛直力　(kN/m)
        Grid.Columns(2).HeaderText = "クレーン" 'クレーン
        Grid.Columns(3).HeaderText = "状態" '状態
        Grid.Columns(4).HeaderText = "H (kN)" '作用位置での水平力　(kN/m)
        Grid.Columns(5).HeaderText = "M (kN･m)" '作用位置に作用するねじりモーメント　(kN･m)
        Grid.Columns(6).HeaderText = "影響線での算定" '影響線での算定

        '行数定義
        Grid.RowCount = 50

        Grid.Columns(6).DefaultCellStyle.Font = Fnt
        Grid.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.BorderStyle = BorderStyle.None

        With Grid

            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        End With

        ' Uses the same "##0.000" pattern that the data routines pass to Format, so values look
        ' alike whether they are typed or loaded.
        Grid.Set_KetaMoji(0, "##0.000", True) '作用位置x
        Grid.Set_KetaMoji(1, "##0.000", True) '作用位置での鉛直力
        Grid.Set_KetaMoji(4, "##0.000", True) '作用位置での水平力
        Grid.Set_KetaMoji(5, "##0.000", True) '作用位置に作用するねじりモーメント

        Grid.Set_CellTVal(3, 2, "───")
        Grid.Set_CellTVal(4, 2, "───")
        Grid.Set_CellTVal(5, 2, "───")

        Grid.Set_CellTVal(4, 3, "休止時")
        Grid.Set_CellTVal(5, 3, "休止時")

        '列名幅設定
        Grid.ColumnHeadersHeight = 60

        Grid.RowHeadersWidth = 50
        Gwidth = Grid.RowHeadersWidth
        GHeight = Grid.ColumnHeadersHeight

        Grid.Columns(0).Width = 60 'x
        Grid.Columns(0).DefaultCellStyle.Font = moFnt

        Grid.Columns(1).Width = 83 'V
        Grid.Columns(1).DefaultCellStyle.Font = moFnt

        Grid.Columns(2).Width = 60 'クレーン
        Grid.Columns(3).Width = 60 '状態

        Grid.Columns(4).Width = 83 'H
        Grid.Columns(4).DefaultCellStyle.Font = moFnt

        Grid.Columns(5).Width = 75 'M
        Grid.Columns(5).DefaultCellStyle.Font = moFnt

        Grid.Columns(6).Width = 69 '影響線での算定
        Grid.Columns(6).DefaultCellStyle.Font = moFnt

        ' The control width is the row header plus every column: 50 + (60+83+60+60+83+75+69) =
        ' 540, then 557 after the 17 added below.
        For i = 0 To Grid.Columns.Count - 1
            Gwidth = Gwidth + Grid.Columns(i).Width
        Next i

        '行高設定
        For i = 0 To Grid.RowCount - 1
            ' With 23-pixel rows the control height becomes 60 + 6×23 = 198, so six data rows show
            ' under the header.
            Grid.Rows(i).Height = 23
            ' Every row gets the button caption here. Set_Grid_GPow_Data clears columns only up to
            ' Count-2, so the caption in column 6 survives in unused rows.
            Grid.Rows(i).Cells(6).Value = "設定"
        Next i
        'グリッドヘッダー行の高さ　行数ｘ幅
        GHeight = GHeight + Grid.Rows(0).Height * 6

        'コントロール幅設定
        Grid.Width = Gwidth + 17
        'コントロール高設定
        Grid.Height = GHeight

        ''ヘルプメッセージ
        Grid.AEC_HelpMsgTxt(0, 0) = "作用位置を入力します"
        Grid.AEC_HelpMsgTxt(1, 0) = "作用位置での鉛直力を入力します"
        Grid.AEC_HelpMsgTxt(2, 0) = "対象の荷重はクレーンであるかどうかを指定します"
        Grid.AEC_HelpMsgTxt(3, 0) = "クレーンの状態は作業時か休止時かを指定します"
        Grid.AEC_HelpMsgTxt(4, 0) = "作用位置での水平力を入力します"
        Grid.AEC_HelpMsgTxt(5, 0) = "作用位置でのモーメントを入力します"
        Grid.AEC_HelpMsgTxt(6, 0) = "影響線によりクレーン荷重を算定する画面を開きます"
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True
        Grid.AEC_Txt_Enb_Change = 1
    End Sub

    ''' <summary>
    ''' Loads the Sh_Kju(p, Index) loads into the grid. The first GPNum rows are filled and
    ''' numbered, the remaining rows are blanked, and Index decides whether the crane, state, H and
    ''' M columns may be edited.
    ''' </summary>
    Private Sub Set_Grid_GPow_Data(Grid As AEC_GRID, Index As Integer, p As Integer)

        Dim intRow As Integer
        Dim intCol As Integer

        For intRow = 0 To Blgdata.GPw.Sh_Kju(p, Index).GPNum - 1
            Grid.Rows(intRow).HeaderCell.Value = Format(intRow + 1, "")
            Grid.Rows(intRow).Cells(0).Value = Format(Blgdata.GPw.Sh_Kju(p, Index).Pos(intRow), "##0.000")
            Grid.Rows(intRow).Cells(1).Value = Format(Blgdata.GPw.Sh_Kju(p, Index).Kaju(intRow), "##0.000")
            ' Crne 0 means no crane and any other value means crane. Crjt works the same way, with
            ' 0 for resting and any other value for working.
            If (Blgdata.GPw.Sh_Kju(p, Index).Crne(intRow) = 0) Then
                Grid.Rows(intRow).Cells(2).Value = "───" 'クレーン
            Else
                Grid.Rows(intRow).Cells(2).Value = "ｸﾚｰﾝ" 'クレーン
            End If
            If (Blgdata.GPw.Sh_Kju(p, Index).Crjt(intRow) = 0) Then
                Grid.Rows(intRow).Cells(3).Value = "休止時" '状態
            Else
                Grid.Rows(intRow).Cells(3).Value = "作業時" '状態
            End If
            Grid.Rows(intRow).Cells(4).Value = Format(Blgdata.GPw.Sh_Kju(p, Index).HKju(intRow), "##0.000")
            Grid.Rows(intRow).Cells(5).Value = Format(Blgdata.GPw.Sh_Kju(p, Index).MKju(intRow), "##0.000")

            ' Tests the text just written to column 2, so the button is live only on crane rows.
            If Grid.Rows(intRow).Cells(2).Value = "ｸﾚｰﾝ" Then
                Grid.Set_DisableButtonEnabled(intRow, 6, True)
            Else
                Grid.Set_DisableButtonEnabled(intRow, 6, False)
            End If

        Next intRow
        ' Column 2 was just cleared in these rows, so this test always disables the button for
        ' them.
        For intRow = Blgdata.GPw.Sh_Kju(p, Index).GPNum To Grid.Rows.Count - 1
            Grid.Rows(intRow).HeaderCell.Value = ""
            For intCol = 0 To Grid.Columns.Count - 2
                Grid.Rows(intRow).Cells(intCol).Value = ""
            Next intCol

            If Grid.Rows(intRow).Cells(2).Value = "ｸﾚｰﾝ" Then
                Grid.Set_DisableButtonEnabled(intRow, 6, True)
            Else
                Grid.Set_DisableButtonEnabled(intRow, 6, False)
            End If
        Next intRow

        'クレーンの有無、作業時か休止時か
        '導床版などの数値を固定
        Select Case Index
            ' For Index 0, 1, 2, 7 and 8, only x and V stay editable. For 3, 4, 5, 6, 9 and 10,
            ' columns 2–5 are opened for editing. Any other Index leaves the ReadOnly settings as
            ' they were.
            Case 0, 1, 2, 7, 8
                Grid.Columns(2).ReadOnly = True
                Grid.Columns(3).ReadOnly = True
                Grid.Columns(4).ReadOnly = True
                Grid.Columns(5).ReadOnly = True
                Grid.Set_GridofCellEditColor(2, 5)
                '集中荷重のみ荷重の種類ごとに編集可能にする
            Case 3, 4, 5, 6, 9, 10
                Grid.Columns(2).ReadOnly = False
                Grid.Columns(3).ReadOnly = False
                Grid.Columns(4).ReadOnly = False
                Grid.Columns(5).ReadOnly = False
                Grid.Set_GridofCellEditColor(2, 5)
                Grid.Set_GridofCellEditData()
        End Select

        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True
        ' Tells the grid how many rows hold data, which is the GPNum loaded above.
        Grid.AEC_RowCount = Blgdata.GPw.Sh_Kju(p, Index).GPNum

    End Sub

    ''' <summary>
    ''' Reads the grid back into Sh_Kju(p, Index). EndEdit commits the cell still being edited so
    ''' that its text is included.
    ''' </summary>
    Private Sub Get_Grid_GPow_Data(Grid As AEC_GRID, Index As Integer, p As Integer)
        Dim intRow As Integer
        Dim i As Integer

        Grid.EndEdit()
        i = 0
        ' Counts only the unbroken run of rows with a non-empty x. For example, if rows 0 and 1
        ' are filled, row 2 is empty and row 3 is filled, GPNum becomes 2 and row 3 is dropped.
        For intRow = 0 To Grid.Rows.Count - 1
            If Grid.Rows(intRow).Cells(0).Value <> "" Then
                i = i + 1
            Else
                Exit For
            End If
        Next intRow

        If Blgdata.GPw.Sh_Kju(p, Index).GPNum <> i Then
            Blgdata.GPw.Sh_Kju(p, Index).GPNum = i
        End If
        For intRow = 0 To Blgdata.GPw.Sh_Kju(p, Index).GPNum - 1
            ' Val turns text with no leading number into 0.
            Blgdata.GPw.Sh_Kju(p, Index).Pos(intRow) = Val(Grid.Rows(intRow).Cells(0).Value)
            Blgdata.GPw.Sh_Kju(p, Index).Kaju(intRow) = Val(Grid.Rows(intRow).Cells(1).Value)
            ' A row with no crane, or a blank crane cell, stores zero for state, H and M whatever
            ' the grid shows. A crane row with a blank state is stored as resting (0).
            If Grid.Rows(intRow).Cells(2).Value = "───" _
                Or Grid.Rows(intRow).Cells(2).Value = "" Then
                Blgdata.GPw.Sh_Kju(p, Index).Crne(intRow) = 0
                Blgdata.GPw.Sh_Kju(p, Index).Crjt(intRow) = 0
                Blgdata.GPw.Sh_Kju(p, Index).HKju(intRow) = 0
                Blgdata.GPw.Sh_Kju(p, Index).MKju(intRow) = 0
            Else
                Blgdata.GPw.Sh_Kju(p, Index).Crne(intRow) = 1
                If Grid.Rows(intRow).Cells(3).Value = "休止時" _
                    Or Grid.Rows(intRow).Cells(3).Value = "" Then
                    Blgdata.GPw.Sh_Kju(p, Index).Crjt(intRow) = 0
                    Blgdata.GPw.Sh_Kju(p, Index).HKju(intRow) = Val(Grid.Rows(intRow).Cells(4).Value)
                    Blgdata.GPw.Sh_Kju(p, Index).MKju(intRow) = Val(Grid.Rows(intRow).Cells(5).Value)
                Else
                    Blgdata.GPw.Sh_Kju(p, Index).Crjt(intRow) = 1
                    Blgdata.GPw.Sh_Kju(p, Index).HKju(intRow) = Val(Grid.Rows(intRow).Cells(4).Value)
                    Blgdata.GPw.Sh_Kju(p, Index).MKju(intRow) = Val(Grid.Rows(intRow).Cells(5).Value)
                End If
            End If
        Next intRow

    End Sub

    ''' <summary>
    ''' Builds the two-column surcharge grid with 20 rows. Width is 56+2+75+75+17 = 225 and height
    ''' is 20+2+3×21 = 85, so three rows show.
    ''' </summary>
    Private Sub Set_Grid_GJKj(Grid As AEC_GRID)

        Dim i As Integer
        Dim ColWidth As Single
        Dim Gwidth As Single
        Dim GHeight As Single

        Grid.AEC_LineMenuFlag = True

        'ヘッダー設定
        Grid.ColumnHeadersHeight = 20
        '行ヘッダー幅
        Grid.RowHeadersWidth = 56
        Gwidth = Grid.RowHeadersWidth + 2
        GHeight = Grid.ColumnHeadersHeight + 2

        'セル設定
        Grid.Font = moFnt
        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect 'セルの選択方法
        Grid.Set_GridofRowCount_TxtAll(2)

        ''列名定義
        Grid.Columns(0).HeaderText = "(m)" '(m)
        Grid.Columns(1).HeaderText = "(kN/㎡)" '(kN/㎡)

        Grid.RowCount = 20
        Grid.Set_KetaMoji(0, "##0.000", True) '(m)
        Grid.Set_KetaMoji(1, "##0.000", True) '(kN/㎡)


        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
        Next i


        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).Width = 75
            Gwidth = Gwidth + Grid.Columns(i).Width
        Next i

        'グリッドヘッダー行の高さ　行数ｘ幅
        GHeight = GHeight + Grid.Rows(0).Height * 3

        'コントロール幅設定
        Grid.Width = Gwidth + 17
        'コントロール高設定
        Grid.Height = GHeight

        'ヘルプメッセージ
        Grid.AEC_HelpMsgTxt(0, 0) = "上載荷重作用位置を入力します"
        Grid.AEC_HelpMsgTxt(1, 0) = "上載荷重を入力します"
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1

        Grid.AEC_HelpMsgFlag = True
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True

    End Sub

    ''' <summary>
    ''' Loads the same way as Set_Grid_GPow_Data, but from To_Kju. With no button column, the
    ''' clearing loop blanks every column of the unused rows.
    ''' </summary>
    Private Sub Set_Grid_GJKj_Data(Grid As AEC_GRID, Index As Integer, p As Integer)
        Dim intRow As Integer
        Dim intCol As Integer

        For intRow = 0 To Blgdata.GPw.To_Kju(p, Index).GPNum - 1
            Grid.Rows(intRow).HeaderCell.Value = Format(intRow + 1, "")
            Grid.Rows(intRow).Cells(0).Value = Format(Blgdata.GPw.To_Kju(p, Index).Pos(intRow), "##0.000")
            Grid.Rows(intRow).Cells(1).Value = Format(Blgdata.GPw.To_Kju(p, Index).Kaju(intRow), "##0.000")
        Next intRow
        For intRow = Blgdata.GPw.To_Kju(p, Index).GPNum To Grid.Rows.Count - 1
            Grid.Rows(intRow).HeaderCell.Value = ""

            For intCol = 0 To Grid.Columns.Count - 1
                Grid.Rows(intRow).Cells(intCol).Value = ""
            Next intCol
        Next intRow
        Grid.Set_GridofCellEditData()
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True
        Grid.AEC_RowCount = Blgdata.GPw.To_Kju(p, Index).GPNum
    End Sub

    ''' <summary>
    ''' Uses the same contiguous-row count as Get_Grid_GPow_Data, so the first empty position ends
    ''' the list.
    ''' </summary>
    Private Sub Get_Grid_GJKj_Data(Grid As AEC_GRID, Index As Integer, p As Integer)
        Dim intRow As Integer
        Dim i As Integer

        Grid.EndEdit()
        i = 0
        For intRow = 0 To Grid.Rows.Count - 1
            If Grid.Rows(intRow).Cells(0).Value <> "" Then
                i = i + 1
            Else
                Exit For
            End If
        Next intRow

        If Blgdata.GPw.To_Kju(p, Index).GPNum <> i Then
            Blgdata.GPw.To_Kju(p, Index).GPNum = i
        End If
        For intRow = 0 To Blgdata.GPw.To_Kju(p, Index).GPNum - 1
            Blgdata.GPw.To_Kju(p, Index).Pos(intRow) = Val(Grid.Rows(intRow).Cells(0).Value)
            Blgdata.GPw.To_Kju(p, Index).Kaju(intRow) = Val(Grid.Rows(intRow).Cells(1).Value)
        Next intRow
    End Sub
#End Region

#Region "タブページに記載する項目個数を調べる"
    ''' <summary>
    ''' Returns 0 when sw_Cal(n) is 0. Otherwise it counts the nonzero entries in Pattern(n, 0..6),
    ''' giving a value from 0 to 7. No return type is declared, so callers convert the result with
    ''' CInt.
    ''' </summary>
    Public Function Set_KntJkn_Count(n As Integer)
        '計算断面での荷重状態個数を返す

        Dim myCntJ As Integer   '荷重状態数
        Dim i As Integer

        myCntJ = 0     '06/10/12

        If Blgdata.Kihon.sw_Cal(n) <> 0 Then
            For i = 0 To 6
                If Blgdata.Kihon.Pattern(n, i) <> 0 Then
                    myCntJ = myCntJ + 1
                End If
            Next i
        End If

        Return myCntJ
    End Function
#End Region

#Region "タブページ表示時のデータセット"
    Public Sub SetTabData_Gyk(n As Integer)

        Dim i As Integer
        Dim j As Integer

        'モーメントアームセット
        Me.Txt_gm50(1).Text = Format$(Blgdata.GPw.Hm(n), "#0.000")
        '集中荷重データセット
        If CInt(Me.Set_KntJkn_Count(n)) <> 0 Then
            ' With no load states, the grids and member controls keep whatever they showed before.
            Call Set_GPow_Data(n)
        End If

        ' The flag is True only while Set_Cmb_KntJoken runs and is reset straight afterwards.
        SAVE_DTG(B_Index) = True  '書き換えﾌﾗｸﾞをセット
        '荷重状態ﾏｽﾀ複合ﾘｽﾄ表示
        Call Set_Cmb_KntJoken(n)
        SAVE_DTG(B_Index) = False '書き換えﾌﾗｸﾞをﾘｾｯﾄ

        '線量荷重データセット
        Opt_gm5y1(Blgdata.GPw.sw_YCl(n)).Checked = True            'YCl0=下に "／" YCl1 = "──" YCl2 = "＼"
        ' The stored values are used directly as option-button indexes. sw_YCl must be 0–2 and
        ' sw_yKT must be 0–1, which are the ranges GetTabData_Gyk writes.
        Opt_gm5y2(Blgdata.GPw.sw_yKT(n)).Checked = True            'yKT0 = " L/2" YKT1 = "ｸﾚｰﾝ"
        If Blgdata.Kihon.sw_Cal(n) <> 0 Then
            ' The preview is drawn only for sections whose sw_Cal is nonzero.
            Call Draw_BK.DrawGPow_Data(Pic_bm, Pic_gm, GridofGJKj, GridofGPow, n, Cmb_gm50.Text)
        End If
        ' Only even sections carry margin data. Sections 0 and 1 both map to i = 0, but section 1
        ' never reaches this block.
        If n Mod 2 = 0 Then
            'マージン部分を表示
            i = n \ 2
            Txt_gmHT(0, 0).Text = Format$(Blgdata.GPw.Kenin(i), "##0.000") '   H
            Txt_gmHT(1, 0).Text = Format$(Blgdata.GPw.Setgn(i), "##0.000") '   h

            For j = 0 To 1
                If Blgdata.GPw.SW_hsn(i, j) = 0 Then
                    ' Each j owns a pair of buttons: j = 0 uses buttons 0 and 1, and j = 1 uses
                    ' buttons 2 and 3. The first button of a pair means SW_hsn = 0.
                    Me.Opt_gmHT1(j * 2 + 0).Checked = True
                Else
                    Me.Opt_gmHT1(j * 2 + 1).Checked = True
                End If '  選択チェックボックス

                Txt_gmHT(j, 1).Text = Format$(Blgdata.GPw.StKn_b(i, j), "##0.000")   'Bj
                Txt_gmHT(j, 2).Text = Format$(Blgdata.GPw.hsn_ps(i, j), "##0.000")   'ps

                ' Set_Jo(i, 0) selects button 0 or 1 and Set_Jo(i, 1) selects button 2 or 3. These
                ' lines do not depend on j, so both passes set the same buttons.
                Me.Opt_gmHT2(Blgdata.GPw.Set_Jo(i, 0) + 0).Checked = True '  接合構面
                Me.Opt_gmHT2(Blgdata.GPw.Set_Jo(i, 1) + 2).Checked = True
            Next

            ' StKn_h takes the section index second, unlike StKn_b and hsn_ps.
            Txt_gmHT(0, 3).Text = Format$(Blgdata.GPw.StKn_h(0, i), "##0.000")   'h0
            Txt_gmHT(1, 3).Text = Format$(Blgdata.GPw.StKn_h(1, i), "##0.000")   'hm

            ' The mapping is inverted: jsn_cl 0 checks button 1. GetTabData_Gyk applies the same
            ' inversion.
            If Blgdata.GPw.jsn_cl(i) = 0 Then
                Me.Opt_gmHT3(1).Checked = True
            Else
                Me.Opt_gmHT3(0).Checked = True
            End If
        End If

    End Sub

#End Region

#Region "タブページ移動時のデータ取得"
    ''' <summary>
    ''' Mirrors SetTabData_Gyk and writes the controls back into Blgdata.GPw for section n.
    ''' </summary>
    Public Sub GetTabData_Gyk(n As Integer)
        '現場打桁状態荷重データ取得

        Dim i As Integer
        Dim j As Integer

        'ﾀﾌﾞ移動時のデータ取得
        '集中荷重データを取得
        If Me.Cmb_gm50.Items.Count > 0 Then
            ' When the combo is empty, the grid and member settings are not saved, just as
            ' SetTabData_Gyk skips loading them when there are no load states.
            Call Get_GPow_Data(n)
        End If

        '線量荷重データ取得
        For i = 0 To 2
            ' The first checked button sets the value. If none is checked, the stored value is
            ' left unchanged.
            If Me.Opt_gm5y1(i).Checked Then
                Blgdata.GPw.sw_YCl(n) = i           'YCl0=下に "／" YCl1 = "──" YCl2 = "＼"
                Exit For
            End If
        Next
        For i = 0 To 1
            If Me.Opt_gm5y2(i).Checked Then
                Blgdata.GPw.sw_yKT(n) = i            'yKT0 = " L/2" YKT1 = "ｸﾚｰﾝ"
                Exit For
            End If
        Next
        '２スパン荷重モーメントアーム
        Blgdata.GPw.Hm(n) = Val(Me.Txt_gm50(1).Text)              '作用点距離モーメントアームの値をセット
        ' Uses the same even-section rule and the same n \ 2 index as SetTabData_Gyk.
        If n Mod 2 = 0 Then
            'マージン部分を表示
            i = n \ 2
            Blgdata.GPw.Kenin(i) = Val(Me.Txt_gmHT(0, 0).Text)    '   H
            Blgdata.GPw.Setgn(i) = Val(Me.Txt_gmHT(1, 0).Text)    '   h

            For j = 0 To 1
                If Opt_gmHT1(j * 2 + 0).Checked = True Then
                    Blgdata.GPw.SW_hsn(i, j) = 0
                Else
                    Blgdata.GPw.SW_hsn(i, j) = 1
                End If '  選択チェックボックス

                Blgdata.GPw.StKn_b(i, j) = Val(Me.Txt_gmHT(j, 1).Text)          'Bj
                Blgdata.GPw.hsn_ps(i, j) = Val(Me.Txt_gmHT(j, 2).Text)          'ps

                ' The j = 0 pass tests buttons 0 and 2 and the j = 1 pass tests 1 and 3. Each
                ' Set_Jo entry therefore gets the position of the checked button within its pair,
                ' and stays unchanged if neither is checked.
                If Me.Opt_gmHT2(j + 0).Checked = True Then
                    Blgdata.GPw.Set_Jo(i, 0) = j  '  接合構面
                End If
                If Me.Opt_gmHT2(j + 2).Checked = True Then
                    Blgdata.GPw.Set_Jo(i, 1) = j
                End If
            Next

            Blgdata.GPw.StKn_h(0, i) = Val(Me.Txt_gmHT(0, 3).Text)          'h0
            Blgdata.GPw.StKn_h(1, i) = Val(Me.Txt_gmHT(1, 3).Text)            'hm

            ' This reverses the inverted mapping in SetTabData_Gyk: button 1 stores 0.
            If Me.Opt_gmHT3(1).Checked = True Then
                Blgdata.GPw.jsn_cl(i) = 0
            Else
                Blgdata.GPw.jsn_cl(i) = 1
            End If
        End If

    End Sub
#End Region

#Region "現場打桁状態荷重データセット"

    ''' <summary>
    ''' Fills the grids and member controls for section p. GNum(p) selects both the Sh_Kju/To_Kju
    ''' entry and the per-member flags, and it also decides which group boxes are enabled or shown.
    ''' </summary>
    Private Sub Set_GPow_Data(p As Integer)

        Dim j As Integer

        Set_Grid_GPow_Data(GridofGPow, GNum(p), p) 'グリッドへ集中荷重データセット
        Set_Grid_GJKj_Data(GridofGJKj, GNum(p), p) 'グリッドへ上載荷重データセット


        '横組部材はy'軸集中荷重は無し
        '2017/02/15 縦桁は横方向集中荷重有り
        Gpb_gm50(1).Enabled = (GNum(p) = 1 Or GNum(p) = 2 Or GNum(p) = 5 Or GNum(p) = 6)
        ' Group boxes 1 and 5 are enabled only when GNum(p) is 1, 2, 5 or 6.
        Gpb_gm50(5).Enabled = (GNum(p) = 1 Or GNum(p) = 2 Or GNum(p) = 5 Or GNum(p) = 6)

        If Blgdata.GPw.sw_Mtt(p, GNum(p)) = 0 Then Chk_gm50(0).Checked = False Else Chk_gm50(0).Checked = True '集中荷重を入力する
        Txt_gm50(0).Text = Format$(Blgdata.GPw.lmmMtt(p, GNum(p)), "##0.000") '作用位置Y(桁基準からの距離)
        Txt_gm50(3).Text = Format$(Blgdata.GPw.lmmMtj(p, GNum(p)), "##0.000") '橋面上からの距離

        If Blgdata.GPw.sw_Mts(p, GNum(p)) = 0 Then Chk_gm50(2).Checked = False Else Chk_gm50(2).Checked = True '集中荷重を入力する
        Txt_gm50(2).Text = Format$(Blgdata.GPw.lmmMts(p, GNum(p)), "##0.000") '作用位置Z(桁基準からの距離)
        ' Check box 1 is disabled for every member, so only the vertical concentrated load can be
        ' entered.
        Chk_gm50(1).Enabled = False '縦桁・横桁とも鉛直力のみ集中荷重を入力する

        ' sw_Frk 0 checks button 1 and any other value checks button 0. Get_GPow_Data reverses
        ' this mapping.
        If Blgdata.GPw.sw_Frk(p, GNum(p)) = 0 Then
            Opt_gmFrk(1).Checked = True
        Else
            Opt_gmFrk(0).Checked = True
        End If

        '2017/02/22(StartLine)
        '上段床組み部材の場合のみ、集中荷重作用位置か座屈長かを選択できるようにする
        If GNum(p) = 0 Or GNum(p) = 3 Or GNum(p) = 4 Or GNum(p) = 9 Or GNum(p) = 10 Then
            ' Box 3 is enabled for GNum(p) 0, 3, 4, 9 and 10, which are the complement of the 1,
            ' 2, 5, 6 set above within 0–6 and 9–10.
            Gpb_gm50(3).Enabled = True
        Else
            Gpb_gm50(3).Enabled = False
        End If

        If Blgdata.GPw.Yoatsu(p, GNum(p)) = 0 Then
            Opt_gm5y0(1).Checked = True
        Else
            Opt_gm5y0(0).Checked = True
        End If

        ' The Yoatsu group is usable only when its first option is checked and either Opt_gm0008
        ' or Opt_gm0009 is checked on FrmMain.
        Gpb_gmYat.Enabled = Opt_gm5y0(0).Checked And (FrmMain.Opt_gm0008.Checked Or FrmMain.Opt_gm0009.Checked)

        For j = 0 To 1
            ' Boxes 0 and 2 are hidden first. The next two lines then show box 0 only for GNum(p)
            ' = 7 and box 2 only for GNum(p) = 8.
            Gpb_gmHT1(j * 2).Visible = False
        Next j

        Gpb_gmHT1(0).Visible = GNum(p) = 7
        Gpb_gmHT1(2).Visible = GNum(p) = 8

        Gpb_gmHT2(0).Enabled = FrmMain.Opt_gm0008.Checked Or FrmMain.Opt_gm0009.Checked
        Gpb_gmHT2(1).Enabled = FrmMain.Opt_gm0008.Checked Or FrmMain.Opt_gm0009.Checked

        Gpb_gmHT3.Visible = GNum(p) = 7 Or GNum(p) = 8

        '2017/02/22(EndLine)

    End Sub

    ''' <summary>
    ''' Reverses Set_GPow_Data. The grids are read first, then the member flags and distances, all
    ''' written to the GNum(p) slot for section p.
    ''' </summary>
    Private Sub Get_GPow_Data(p As Integer)

        Call Get_Grid_GPow_Data(GridofGPow, GNum(p), p)     'グリッドから集中荷重データ取得
        Call Get_Grid_GJKj_Data(GridofGJKj, GNum(p), p)     'グリッドから上載荷重データ取得

        If Chk_gm50(0).Checked = False Then Blgdata.GPw.sw_Mtt(p, GNum(p)) = 0 Else Blgdata.GPw.sw_Mtt(p, GNum(p)) = 1 '集中荷重を入力する
        Blgdata.GPw.lmmMtt(p, GNum(p)) = Val(Txt_gm50(0).Text) '作用位置Y(桁基準からの距離)
        Blgdata.GPw.lmmMtj(p, GNum(p)) = Val(Txt_gm50(3).Text) '橋面上からの距離

        If Chk_gm50(2).Checked = False Then Blgdata.GPw.sw_Mts(p, GNum(p)) = 0 Else Blgdata.GPw.sw_Mts(p, GNum(p)) = 1 '集中荷重を入力する
        Blgdata.GPw.lmmMts(p, GNum(p)) = Val(Txt_gm50(2).Text) '作用位置Z(桁基準からの距離)

        ' Button 1 checked stores 0 and anything else stores 1, matching the mapping used by
        ' Set_GPow_Data.
        If Opt_gmFrk(1).Checked Then Blgdata.GPw.sw_Frk(p, GNum(p)) = 0 Else Blgdata.GPw.sw_Frk(p, GNum(p)) = 1

        If Opt_gm5y0(1).Checked = True Then
            Blgdata.GPw.Yoatsu(p, GNum(p)) = 0
        Else
            Blgdata.GPw.Yoatsu(p, GNum(p)) = 1
        End If

    End Sub

#End Region

End Class
'現場打桁メソッド  2021/01/05 END
