''' <summary>
''' Edits four beam sections, indexed 0 to 3. Each section has a self-weight table, a shape table,
''' three text values and a check box, and the code moves these between the controls and
''' Blgdata.Jobuko.RC and Blgdata.Saika. Set_Control_Jbk must run first: it gathers the designer
''' controls into the index arrays and formats every grid, and the other methods reach the controls
''' only through those arrays. SetTabData_Jbk fills the controls from Blgdata and draws each
''' section's picture, GetTabData_Jbk reads them back, and ChkTabData_Jbk compares Blgdata with
''' Chk_Blg to report any change. Event handlers recover the section number from digits in the
''' sender's control name, redraw the matching picture through Draw_BK, and copy the first two text
''' columns across all four sections.
''' </summary>
Public Class FrmM_JbkDat_RC

    'RC:空間梁
    'コントロール
    '検討断面：0=最大支間
    Public Pic_bm() As Graphics               '描画用ビットマップ
    Public Pic_gm() As PictureBox             '描画用ピクチャーボックス
    Public Txt_gmRC(,) As TextBox             '床版形状諸元テキスト(横＝検討断面、縦＝項目)
    ''' <summary>
    ''' Check boxes by section; Set_Control_Jbk fills indexes 0 to 3. Checked mirrors
    ''' Blgdata.Saika(i) being 1 and decides whether column 2 of the shape grid is shown.
    ''' </summary>
    Public Chk_gm20() As CheckBox
    ''' <summary>
    ''' Self-weight grids by section index 0 to 3; the event handlers recover the index from the
    ''' last character of the grid's name.
    ''' </summary>
    Public GridofRCJBK_ji() As AEC_GRID
    ''' <summary>
    ''' Shape grids by section index 0 to 3, read and written by the Hr data methods.
    ''' </summary>
    Public GridofRCJBK_Sn() As AEC_GRID
    ''' <summary>
    ''' Status label that receives help messages; it must be assigned before Set_Control_Jbk runs,
    ''' because the grids take its value as AEC_HelpMsgCtl at that point.
    ''' </summary>
    Public ToolStripStatusLabel1 As ToolStripStatusLabel


    Private Sub FrmM_JbkDat_RC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Must run once the designer controls exist and before any other method here. After it,
    ''' section index i means the same picture, grids, text row and check box everywhere.
    ''' </summary>
    Sub Set_Control_Jbk()

        'コントロール配列領域を確保(検討断面数) 0=最大支間
        ReDim Pic_bm(3)                       '描画用ビットマップ
        ReDim Pic_gm(3)                       '描画用ピクチャー

        'ピクチャーのコントロール配列に値をセット
        Pic_gm(0) = Pic_gm0200
        Pic_gm(1) = Pic_gm0210
        Pic_gm(2) = Pic_gm0220
        Pic_gm(3) = Pic_gm0230

        Dim i, j As Integer

        'コントロール初期化
        For i = 0 To Pic_gm.Length - 1
            ' Each bitmap is sized to the picture box's client area when this runs, and the
            ' Graphics kept in Pic_bm draws onto that bitmap.
            Pic_gm(i).Image = New Bitmap(Pic_gm(i).ClientRectangle.Width, Pic_gm(i).ClientRectangle.Height)
            Pic_bm(i) = Graphics.FromImage(Pic_gm(i).Image)
        Next i
        ReDim Chk_gm20(11)
        Dim ckno As Integer = 0
        ' Chk_gm0203 to Chk_gm0206 go to indexes 0 to 3, and Chk_gm02RC_CheckedChanged relies on
        ' this by subtracting 203 from the number in the name.
        Chk_gm20(ckno) = Chk_gm0203 : ckno += 1
        Chk_gm20(ckno) = Chk_gm0204 : ckno += 1
        Chk_gm20(ckno) = Chk_gm0205 : ckno += 1
        Chk_gm20(ckno) = Chk_gm0206 : ckno += 1

        '部材条件の諸元コントロール配列の生成（横幅は適切な幅を設定してください）
        ReDim Txt_gmRC(3, 2)
        ' Row i is section i. Column 0 takes Txt_gm0230/32/34/36, column 1 takes
        ' Txt_gm0231/33/35/37 and column 2 takes Txt_gm0238 to 0241. SetTabData_Jbk fills column 0
        ' from Hr(i).HosoAtsu, column 1 from RC.Epron and column 2 from Hr(i).B_Atsu.
        i = 0 : j = 0
        Txt_gmRC(i, j) = Txt_gm0230 : j += 1
        Txt_gmRC(i, j) = Txt_gm0231 : j += 1
        Txt_gmRC(i, j) = Txt_gm0238 : i += 1
        j = 0
        Txt_gmRC(i, j) = Txt_gm0232 : j += 1
        Txt_gmRC(i, j) = Txt_gm0233 : j += 1
        Txt_gmRC(i, j) = Txt_gm0239 : i += 1
        j = 0
        Txt_gmRC(i, j) = Txt_gm0234 : j += 1
        Txt_gmRC(i, j) = Txt_gm0235 : j += 1
        Txt_gmRC(i, j) = Txt_gm0240 : i += 1
        j = 0
        Txt_gmRC(i, j) = Txt_gm0236 : j += 1
        Txt_gmRC(i, j) = Txt_gm0237 : j += 1
        Txt_gmRC(i, j) = Txt_gm0241 : i += 1
        j = 0
        For i = 0 To 3
            For j = 0 To 2
                Txt_gmRC(i, j).Font = moFnt
            Next
        Next

        'グリッドコントロールを配列に割り付け
        ReDim GridofRCJBK_ji(3)
        ReDim GridofRCJBK_Sn(3)

        i = 0
        ' Jiju and Sun grids pair up by their trailing digit, which is also the section index the
        ' event handlers parse back out of the name.
        GridofRCJBK_ji(i) = GridofRCJBK_Jiju0
        GridofRCJBK_Sn(i) = GridofRCJBK_Sun0
        i += 1
        GridofRCJBK_ji(i) = GridofRCJBK_Jiju1
        GridofRCJBK_Sn(i) = GridofRCJBK_Sun1
        i += 1
        GridofRCJBK_ji(i) = GridofRCJBK_Jiju2
        GridofRCJBK_Sn(i) = GridofRCJBK_Sun2
        i += 1
        GridofRCJBK_ji(i) = GridofRCJBK_Jiju3
        GridofRCJBK_Sn(i) = GridofRCJBK_Sun3
        i += 1

        'グリッドの初期設定
        For i = 0 To 3
            ' Formatting only; no data is loaded until SetTabData_Jbk.
            Set_Grid_RC_Jj(GridofRCJBK_ji(i))
            Set_Grid_RC_Hr(GridofRCJBK_Sn(i))
        Next

    End Sub

    ''' <summary>
    ''' 自重グリッドの初期設定-2015/09/27
    ''' </summary>
    ''' <param name="Grid"></param>
    ''' <remarks></remarks>
    Private Sub Set_Grid_RC_Jj(ByVal Grid As AEC_GRID)

        ' Formats a two-column grid of X and a per-area value with 50 rows. Its size is computed
        ' rather than fitted: width 42 + 2 × 75 + 17 = 209 and height 22 + 7 × 21 = 169, so seven
        ' data rows show at once.
        Dim i As Integer
        Dim gridw, gridh As Single
        Grid.AEC_LineMenuFlag = True
        Grid.Font = moFnt
        Grid.ColumnHeadersHeight = 22
        Grid.RowHeadersWidth = 42
        Grid.BorderStyle = BorderStyle.None

        gridw = Grid.RowHeadersWidth
        gridh = Grid.ColumnHeadersHeight

        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect
        'グリッドのカラム数を設定
        Grid.Set_GridofRowCount_TxtAll(2)

        'グリッドの行数を指定
        Grid.RowCount = 50

        'ヘッダーテキスト
        Grid.Columns(0).HeaderText = "X(m)"
        Grid.Columns(1).HeaderText = "(kN/㎡)"

        'テキスト数値の書式を設定[ ##0 .00, #0 .00 ]
        Grid.Set_KetaMoji(0, "##0.000", True)
        Grid.Set_KetaMoji(1, "##0.000", True)

        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
        Next
        ' The height uses the row height just set to 21, so it must be computed after the loop
        ' above.
        gridh += Grid.Rows(0).Height * 7

        ''列の幅を設定
        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).Width = 75
            gridw += Grid.Columns(i).Width
        Next

        'グリッドの幅と高さを設定
        Grid.Width = gridw + 17
        Grid.Height = gridh

        Grid.AEC_HelpMsgTxt(0, 0) = "上部工梁－自重に関する諸元を入力します"
        Grid.AEC_HelpMsgTxt(1, 0) = "上部工梁－自重関する諸元を入力します"
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True

    End Sub

    ''' <summary>
    ''' 自重グリッドのデータ設定
    ''' </summary>
    ''' <param name="Grid"></param>
    ''' <remarks></remarks>
    Private Sub Set_Grid_RC_Jj_Data(ByVal Grid As AEC_GRID, ByVal p As Integer)

        'データ設定ループ
        Dim i As Integer
        'テキスト変換のループ
        For i = 0 To Blgdata.Jobuko.RC.Jijyu(p).Ns - 1
            'データ
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
            ' Rows(i) is indexed directly, so Ns must not exceed the grid's 50 rows. Values show
            ' three decimals, e.g. 1.5 becomes "1.500".
            Grid.Rows(i).Cells(0).Value = Format(Blgdata.Jobuko.RC.Jijyu(p).Pos(i), "#0.000")
            Grid.Rows(i).Cells(1).Value = Format(Blgdata.Jobuko.RC.Jijyu(p).Sig(i), "#0.000")
        Next i

        'データなし行
        For i = Blgdata.Jobuko.RC.Jijyu(p).Ns To Grid.Rows.Count - 1
            'ヘッダーセルＮｏ
            Grid.Rows(i).HeaderCell.Value = ""
            ' Rows past Ns are blanked so that leftover text from an earlier fill is not read back
            ' by Get_Grid_RC_Jj_Data, which stops at the first blank X cell.
            Grid.Rows(i).Cells(0).Value = ""
            Grid.Rows(i).Cells(1).Value = ""
        Next i

        '有効桁数のセット
        Grid.AEC_RowCount = Blgdata.Jobuko.RC.Jijyu(p).Ns

        ' The drawing reads the grid contents just written, so it must follow both fill loops.
        Draw_BK.DrawJiju_Data(Pic_bm(p), Pic_gm(p), Grid, p)
        Grid.Dsp_Grid_IdxC = 0 : Grid.Dsp_Grid_IdxR = 0
        Grid.HighlightGridErrorBackColor()

    End Sub

    ''' <summary>
    ''' 自重グリッドのデータ取得
    ''' </summary>
    ''' <param name="Grid"></param>
    ''' <remarks></remarks>
    Private Sub Get_Grid_RC_Jj_Data(ByVal Grid As AEC_GRID, ByVal p As Integer)

        Dim Gyosu As Integer = 0

        ' Commits a cell that is still being edited, so that its text is included in the scan
        ' below.
        Grid.EndEdit()
        'リストの行数
        For i As Integer = 0 To Grid.Rows.Count - 1
            ' Counts only the unbroken run of filled X cells from the top. With rows 1 to 3
            ' filled, row 4 blank and row 5 filled, Gyosu is 3 and row 5 is ignored. A row with X
            ' filled and its second cell blank still counts.
            If Grid.Rows(i).Cells(0).Value <> "" Then
                Gyosu += 1
            Else
                Exit For
            End If
        Next

        '行数の確定
        If Gyosu <> Blgdata.Jobuko.RC.Jijyu(p).Ns Then Blgdata.Jobuko.RC.Jijyu(p).Ns = Gyosu

        'データ取得ループ
        For i As Integer = 0 To Blgdata.Jobuko.RC.Jijyu(p).Ns - 1
            ' Val turns text that does not start with a number into 0 and ignores trailing text,
            ' e.g. "2.5m" gives 2.5, so odd input is stored as a number without raising an error.
            Blgdata.Jobuko.RC.Jijyu(p).Pos(i) = Val(Grid.Rows(i).Cells(0).Value)    'データ取得
            Blgdata.Jobuko.RC.Jijyu(p).Sig(i) = Val(Grid.Rows(i).Cells(1).Value)
        Next

    End Sub

    ''' <summary>
    ''' 床版形状グリッドの初期設定-2015/09/27
    ''' </summary>
    ''' <param name="Grid"></param>
    ''' <remarks></remarks>
    Private Sub Set_Grid_RC_Hr(ByVal Grid As AEC_GRID)

        ' Formats a three-column grid of X, height and width with 20 rows. Its width is 42 + 3 ×
        ' 75 + 17 = 284 and its height 22 + 6 × 21 = 148, so six data rows show at once.
        Dim i As Integer
        Dim gridw, gridh As Single

        Grid.AEC_LineMenuFlag = True
        Grid.ColumnHeadersHeight = 22
        Grid.RowHeadersWidth = 42
        Grid.BorderStyle = BorderStyle.None

        gridw = Grid.RowHeadersWidth
        gridh = Grid.ColumnHeadersHeight

        Grid.Font = moFnt

        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect
        'グリッドのカラム数を設定
        Grid.Set_GridofRowCount_TxtAll(3)

        'ヘッダーテキスト
        Grid.Columns(0).HeaderText = "X(m)"
        Grid.Columns(1).HeaderText = "高さ(m)"
        Grid.Columns(2).HeaderText = "幅(m)"

        'バインドデータ名
        Grid.Columns(0).DataPropertyName = "X"
        Grid.Columns(1).DataPropertyName = "高さ"
        Grid.Columns(2).DataPropertyName = "幅"

        'グリッドの行数を指定
        Grid.RowCount = 20
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
        Next

        gridh += Grid.Rows(0).Height * 6

        ''列の幅を設定
        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).Width = 75
            ' Every column gets the same three-decimal format, set in the same loop as its width.
            Grid.Set_KetaMoji(i, "##0.000", True)
            gridw += Grid.Columns(i).Width
        Next

        Grid.AEC_HelpMsgTxt(0, 0) = "上部工梁形状に関する諸元を入力します"
        Grid.AEC_HelpMsgTxt(1, 0) = "上部工梁形状に関する諸元を入力します"
        Grid.AEC_HelpMsgTxt(2, 0) = "上部工梁形状に関する諸元を入力します"
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True

        'グリッドの幅と高さを設定
        Grid.Width = gridw + 17
        Grid.Height = gridh
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True

    End Sub

    ''' <summary>
    ''' 床版形状グリッドのデータ設定
    ''' </summary>
    ''' <param name="Grid"></param>
    ''' <remarks></remarks>
    Private Sub Set_Grid_RC_Hr_Data(ByVal Grid As AEC_GRID, ByVal p As Integer)

        'データ設定ループ
        Dim i As Integer
        'テキスト変換のループ
        For i = 0 To Blgdata.Jobuko.RC.Hr(p).np - 1
            'データ
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
            ' np must not exceed the grid's 20 rows, because Rows(i) is indexed directly.
            Grid.Rows(i).Cells(0).Value = Format(Blgdata.Jobuko.RC.Hr(p).L(i), "#0.000")
            Grid.Rows(i).Cells(1).Value = Format(Blgdata.Jobuko.RC.Hr(p).H(i), "#0.000")
            Grid.Rows(i).Cells(2).Value = Format(Blgdata.Jobuko.RC.Hr(p).B(i), "#0.000")
        Next i

        'データなし行
        For i = Blgdata.Jobuko.RC.Hr(p).np To Grid.Rows.Count - 1
            Grid.Rows(i).HeaderCell.Value = ""
            'ヘッダーセルＮｏ
            Grid.Rows(i).Cells(0).Value = ""
            Grid.Rows(i).Cells(1).Value = ""
            Grid.Rows(i).Cells(2).Value = ""
        Next i

        '有効桁数のセット
        Grid.AEC_RowCount = Blgdata.Jobuko.RC.Hr(p).np
        ' This fill draws nothing itself. Picture p is shared with the self-weight drawing and
        ' shows a shape only when a Sun grid event or a check box change calls
        ' Draw_BK.DrawHari_KeijoData.
        Grid.Dsp_Grid_IdxC = 0 : Grid.Dsp_Grid_IdxR = 0
        Grid.HighlightGridErrorBackColor()
    End Sub

    ''' <summary>
    ''' 床版形状グリッドのデータ取得
    ''' </summary>
    ''' <param name="Grid"></param>
    ''' <remarks></remarks>
    Private Sub Get_Grid_RC_Hr_Data(ByVal Grid As AEC_GRID, ByVal p As Integer)

        Dim Gyosu As Integer = 0

        ' Commits any pending edit, then counts rows the same way as Get_Grid_RC_Jj_Data: only
        ' filled X cells up to the first blank.
        Grid.EndEdit()
        'リストの行数
        For i As Integer = 0 To Grid.Rows.Count - 1
            If Grid.Rows(i).Cells(0).Value <> "" Then
                Gyosu += 1
            Else
                Exit For
            End If
        Next
        '行数の確定
        If Gyosu <> Blgdata.Jobuko.RC.Hr(p).np Then Blgdata.Jobuko.RC.Hr(p).np = Gyosu

        'データ取得ループ
        For i As Integer = 0 To Blgdata.Jobuko.RC.Hr(p).np - 1
            Blgdata.Jobuko.RC.Hr(p).L(i) = Val(Grid.Rows(i).Cells(0).Value)    'データ取得
            Blgdata.Jobuko.RC.Hr(p).H(i) = Val(Grid.Rows(i).Cells(1).Value)
            Blgdata.Jobuko.RC.Hr(p).B(i) = Val(Grid.Rows(i).Cells(2).Value)
        Next

    End Sub

    ''' <summary>
    ''' Reads all four sections back into Blgdata. The grids' row counts replace Ns and np, and each
    ''' check box becomes a Saika value of 1 or 0.
    ''' </summary>
    Public Sub GetTabData_Jbk()
        Dim l As Integer
        For i As Integer = 0 To 3
            Get_Grid_RC_Jj_Data(GridofRCJBK_ji(i), i)
            Get_Grid_RC_Hr_Data(GridofRCJBK_Sn(i), i)
            'LODの入力
            Blgdata.Jobuko.RC.Hr(i).HosoAtsu = Val(Txt_gmRC(i, 0).Text)
            Blgdata.Jobuko.RC.Epron = Val(Txt_gmRC(l, 1).Text)
            Blgdata.Jobuko.RC.Hr(i).B_Atsu = Val(Txt_gmRC(i, 2).Text)
            '裾幅の変更
            If Chk_gm20(i).Checked Then
                Blgdata.Saika(i) = 1
            Else
                Blgdata.Saika(i) = 0
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills every control for sections 0 to 3 from Blgdata. Setting Checked to a new value also
    ''' raises Chk_gm02RC_CheckedChanged, which redraws picture p as a shape drawing.
    ''' </summary>
    Public Sub SetTabData_Jbk()
        Dim i As Integer
        For i = 0 To 3
            Set_Grid_RC_Jj_Data(GridofRCJBK_ji(i), i)
            Set_Grid_RC_Hr_Data(GridofRCJBK_Sn(i), i)
            Txt_gmRC(i, 0).Text = Format(Blgdata.Jobuko.RC.Hr(i).HosoAtsu, "##0.000")
            ' Epron is a single value shown in all four rows with one decimal, the same format
            ' Leave_Txt_gm02 uses for column 1.
            Txt_gmRC(i, 1).Text = Format(Blgdata.Jobuko.RC.Epron, "#0.0")
            Txt_gmRC(i, 2).Text = Format(Blgdata.Jobuko.RC.Hr(i).B_Atsu, "#0.000")
            '裾幅の変更
            If Blgdata.Saika(i) = 1 Then
                Chk_gm20(i).Checked = True
            Else
                Chk_gm20(i).Checked = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns 0 when Blgdata matches Chk_Blg in every field checked and -1 otherwise, and it does
    ''' not stop at the first difference. Coordinates and values count as equal within 0.001, e.g.
    ''' 2.0004 against 2.000 matches. Epron, B_Atsu, HosoAtsu, the counts and Saika must match
    ''' exactly.
    ''' </summary>
    Public Function ChkTabData_Jbk() As Integer
        ChkTabData_Jbk = 0
        If Blgdata.Jobuko.RC.Epron <> Chk_Blg.Jobuko.RC.Epron Then
            ChkTabData_Jbk = -1
        End If
        Dim i As Integer
        For n As Integer = 0 To 3
            ' Points are compared only when the counts agree, so a differing count alone decides
            ' the result and no index past either count is read.
            If Blgdata.Jobuko.RC.Hr(n).np <> Chk_Blg.Jobuko.RC.Hr(n).np Then
                ChkTabData_Jbk = -1
            Else
                For i = 0 To Blgdata.Jobuko.RC.Hr(n).np - 1
                    If Math.Abs(Blgdata.Jobuko.RC.Hr(n).L(i) - Chk_Blg.Jobuko.RC.Hr(n).L(i)) >= 0.001 Then ChkTabData_Jbk = -1
                    If Math.Abs(Blgdata.Jobuko.RC.Hr(n).B(i) - Chk_Blg.Jobuko.RC.Hr(n).B(i)) >= 0.001 Then ChkTabData_Jbk = -1
                    If Math.Abs(Blgdata.Jobuko.RC.Hr(n).H(i) - Chk_Blg.Jobuko.RC.Hr(n).H(i)) >= 0.001 Then ChkTabData_Jbk = -1
                Next
            End If
            If Blgdata.Jobuko.RC.Hr(n).B_Atsu <> Chk_Blg.Jobuko.RC.Hr(n).B_Atsu Then
                ChkTabData_Jbk = -1
            End If
            If Blgdata.Jobuko.RC.Hr(n).HosoAtsu <> Chk_Blg.Jobuko.RC.Hr(n).HosoAtsu Then
                ChkTabData_Jbk = -1
            End If
            If Blgdata.Jobuko.RC.Jijyu(n).Ns <> Chk_Blg.Jobuko.RC.Jijyu(n).Ns Then
                ChkTabData_Jbk = -1
            Else
                For i = 0 To Blgdata.Jobuko.RC.Jijyu(n).Ns - 1
                    If Math.Abs(Blgdata.Jobuko.RC.Jijyu(n).Pos(i) - Chk_Blg.Jobuko.RC.Jijyu(n).Pos(i)) >= 0.001 Then ChkTabData_Jbk = -1
                    If Math.Abs(Blgdata.Jobuko.RC.Jijyu(n).Sig(i) - Chk_Blg.Jobuko.RC.Jijyu(n).Sig(i)) >= 0.001 Then ChkTabData_Jbk = -1
                Next
            End If
            If Blgdata.Saika(n) <> Chk_Blg.Saika(n) Then
                ChkTabData_Jbk = -1
            End If
        Next
    End Function

    ''' <summary>
    ''' 自重グリッドのイベント化（Grid変更時、DgvCellEndEditイベント）
    ''' </summary>
    Private Sub GridofRCJBK_Jiju_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GridofRCJBK_Jiju0.CellEndEdit, GridofRCJBK_Jiju1.CellEndEdit, GridofRCJBK_Jiju2.CellEndEdit, GridofRCJBK_Jiju3.CellEndEdit

        Dim p As Integer
        Dim G_Name As AEC_GRID
        G_Name = CType(sender, AEC_GRID)
        ' Position 17 is the trailing digit of the names GridofRCJBK_Jiju0 to Jiju3, giving p as 0
        ' to 3, so the grid names must keep this exact pattern and length.
        p = Val(Mid(G_Name.Name, 17, 1))
        Draw_BK.DrawJiju_Data(Pic_bm(p), Pic_gm(p), G_Name, p)

    End Sub

    ''' <summary>
    ''' Redraws on every cell value change, which includes values written by Set_Grid_RC_Jj_Data, as
    ''' well as on edit end and on focus entry.
    ''' </summary>
    Private Sub GridofRCJBK_Jiju_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles GridofRCJBK_Jiju0.CellValueChanged, GridofRCJBK_Jiju1.CellValueChanged, GridofRCJBK_Jiju2.CellValueChanged, GridofRCJBK_Jiju3.CellValueChanged

        Dim p As Integer
        Dim G_Name As AEC_GRID
        G_Name = CType(sender, AEC_GRID)
        p = Val(Mid(G_Name.Name, 17, 1))
        Draw_BK.DrawJiju_Data(Pic_bm(p), Pic_gm(p), G_Name, p)

    End Sub

    ''' <summary>
    ''' 自重グリッドのイベント化（Gridフォーカス時）
    ''' </summary>
    Private Sub GridofRCJBK_Jiju_Enter(sender As Object, e As EventArgs) Handles GridofRCJBK_Jiju0.Enter, GridofRCJBK_Jiju1.Enter, GridofRCJBK_Jiju2.Enter, GridofRCJBK_Jiju3.Enter

        Dim p As Integer
        Dim G_Name As AEC_GRID
        G_Name = CType(sender, AEC_GRID)
        p = Val(Mid(G_Name.Name, 17, 1))
        Draw_BK.DrawJiju_Data(Pic_bm(p), Pic_gm(p), G_Name, p)

    End Sub

    ''' <summary>
    ''' 上部工梁形状グリッドのイベント化（Grid変更時、DgvCellEndEditイベント）
    ''' </summary>
    Private Sub GridofRCJBK_Sun_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GridofRCJBK_Sun0.CellEndEdit, GridofRCJBK_Sun1.CellEndEdit, GridofRCJBK_Sun2.CellEndEdit, GridofRCJBK_Sun3.CellEndEdit

        Dim p As Integer
        Dim P_Hosei() As Integer
        ReDim P_Hosei(3)
        P_Hosei(0) = 2 : P_Hosei(1) = 0 : P_Hosei(2) = 3 : P_Hosei(3) = 1
        Dim G_Name As AEC_GRID
        G_Name = CType(sender, AEC_GRID)
        ' Position 16 is the digit after "GridofRCJBK_Sun", one place earlier than for the Jiju
        ' names. P_Hosei maps sections 0, 1, 2, 3 to 2, 0, 3, 1 for the drawing call, and the 0
        ' argument stands where Txt_gm0RC_Enter passes 1 to 3.
        p = Val(Mid(G_Name.Name, 16, 1))
        Draw_BK.DrawHari_KeijoData(Pic_bm(p), Pic_gm(p), G_Name, P_Hosei(p), 0, Chk_gm20(p).Checked)

    End Sub

    Private Sub GridofRCJBK_Sun_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles GridofRCJBK_Sun0.CellValueChanged, GridofRCJBK_Sun1.CellValueChanged, GridofRCJBK_Sun2.CellValueChanged, GridofRCJBK_Sun3.CellValueChanged

        Dim p As Integer
        Dim P_Hosei() As Integer
        ReDim P_Hosei(3)
        P_Hosei(0) = 2 : P_Hosei(1) = 0 : P_Hosei(2) = 3 : P_Hosei(3) = 1
        Dim G_Name As AEC_GRID
        G_Name = CType(sender, AEC_GRID)
        ' Same index parsing and drawing as the CellEndEdit handler above.
        p = Val(Mid(G_Name.Name, 16, 1))
        Draw_BK.DrawHari_KeijoData(Pic_bm(p), Pic_gm(p), G_Name, P_Hosei(p), 0, Chk_gm20(p).Checked)

    End Sub

    ''' <summary>
    ''' 上部工梁形状グリッドのイベント化（Gridフォーカス時）
    ''' </summary>
    Private Sub GridofRCJBK_Sun_Enter(sender As Object, e As EventArgs) Handles GridofRCJBK_Sun0.Enter, GridofRCJBK_Sun1.Enter, GridofRCJBK_Sun2.Enter, GridofRCJBK_Sun3.Enter

        Dim p As Integer
        Dim P_Hosei() As Integer
        ReDim P_Hosei(3)
        P_Hosei(0) = 2 : P_Hosei(1) = 0 : P_Hosei(2) = 3 : P_Hosei(3) = 1
        Dim G_Name As AEC_GRID
        G_Name = CType(sender, AEC_GRID)
        ' Same index parsing and drawing as the CellEndEdit handler, run when the grid gains
        ' focus.
        p = Val(Mid(G_Name.Name, 16, 1))
        Draw_BK.DrawHari_KeijoData(Pic_bm(p), Pic_gm(p), G_Name, P_Hosei(p), 0, Chk_gm20(p).Checked)

    End Sub

    ''' <summary>
    ''' Takes the selected tab's name; Tab_P200 to Tab_P203 select sections 0 to 3. That section's
    ''' column-1 text is then copied to the other three rows, so all sections show one Epron value.
    ''' </summary>
    Public Sub Tab_C_SelectedIndexChanged(Txt As String)
        Dim fno As Integer = Nothing
        If Txt = "Tab_P200" Then
            fno = 0
        ElseIf Txt = "Tab_P201" Then
            fno = 1
        ElseIf Txt = "Tab_P202" Then
            fno = 2
        ElseIf Txt = "Tab_P203" Then
            fno = 3
        End If
        If fno >= 0 Then
            For i As Integer = 0 To 3
                If i <> fno Then
                    Txt_gmRC(i, 1).Text = Txt_gmRC(fno, 1).Text
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' フォーカス消失時処理/上部工
    ''' </summary>
    ''' <param name="Index">コントロールの項目インデックス</param>
    ''' <param name="Txt">コントロール</param>
    ''' <remarks></remarks>
    Private Sub Leave_Txt_gm02(ByVal Index As Integer, ByVal Txt As TextBox)

        ' Index is the last two digits of the text box number. The values 31, 33, 35 and 37 are
        ' column 1 of Txt_gmRC and keep one decimal, and the rest keep three. Val makes
        ' non-numeric text 0, so "abc" becomes "0.000".
        Select Case Index
            Case 30, 32, 34, 36, 38, 39, 40, 41
                Txt.Text = Format(Val(Txt.Text), "#0.000")
            Case 31, 33, 35, 37
                Txt.Text = Format(Val(Txt.Text), "#0.0")
        End Select

    End Sub

    ''' <summary>
    ''' Column 0 boxes share one value: leaving any of them copies its text into column 0 of all
    ''' four sections.
    ''' </summary>
    Private Sub Txt_gm0230_Leave(sender As Object, e As EventArgs) Handles Txt_gm0230.Leave, Txt_gm0232.Leave, Txt_gm0234.Leave, Txt_gm0236.Leave
        Dim Txt As TextBox
        Txt = CType(sender, TextBox)
        For i As Integer = 0 To 3
            Txt_gmRC(i, 0).Text = Txt.Text
        Next
    End Sub

    ''' <summary>
    ''' Column 1 boxes share one value in the same way, like the copy made on a tab change.
    ''' </summary>
    Private Sub Txt_gm0231_Leave(sender As Object, e As EventArgs) Handles Txt_gm0231.Leave, Txt_gm0233.Leave, Txt_gm0235.Leave, Txt_gm0237.Leave
        Dim Txt As TextBox
        Txt = CType(sender, TextBox)
        For i As Integer = 0 To 3
            Txt_gmRC(i, 1).Text = Txt.Text
        Next
    End Sub

    Private Sub Txt_gm_MouseDown(sender As Object, e As MouseEventArgs) Handles Txt_gm0230.MouseDown, Txt_gm0231.MouseDown, Txt_gm0232.MouseDown, Txt_gm0233.MouseDown, Txt_gm0234.MouseDown, Txt_gm0235.MouseDown, Txt_gm0236.MouseDown, Txt_gm0237.MouseDown,
                                                                                           Txt_gm0238.MouseDown, Txt_gm0239.MouseDown, Txt_gm0240.MouseDown, Txt_gm0241.MouseDown

        Dim Txt As TextBox
        Txt = CType(sender, TextBox)

        ' Toggles on each click. Enter and Leave both reset the flag, so the first click after
        ' either selects all the text, the second click only places the caret and the third
        ' selects all again.
        If MD_TXT_SEL_FLG = False Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If

        If MD_TXT_SEL_FLG = True Then
            Txt.SelectAll()
        End If

    End Sub

    ''' <summary>
    ''' 上部工/寸法系テキストのフォーカス消失処理のイベント化Leave Txt_gm0230_230 ～　Leave Txt_gm0235_238
    ''' </summary>
    Private Sub Txt_gm_Leave(sender As Object, e As EventArgs) Handles Txt_gm0230.Leave, Txt_gm0231.Leave, Txt_gm0232.Leave, Txt_gm0233.Leave, Txt_gm0234.Leave, Txt_gm0235.Leave, Txt_gm0236.Leave, Txt_gm0237.Leave,
                                                Txt_gm0238.Leave, Txt_gm0239.Leave, Txt_gm0240.Leave, Txt_gm0241.Leave
        Dim Txt As TextBox
        Dim i As Integer, j As Integer
        Txt = CType(sender, TextBox)

        ' For a name like Txt_gm0231, characters 8 to 10 give 231. Subtracting the hundreds (j =
        ' 2) leaves 31, the index that Leave_Txt_gm02 formats by.
        i = CInt(Mid(Txt.Name, 8, 3))
        j = Int(i / 100)
        i -= (j * 100)

        MD_TXT_SEL_FLG = False

        Leave_Txt_gm02(i, Txt)

    End Sub

    ''' <summary>
    ''' 上部工/寸法系テキストのフォーカス取得処理のイベント化　Enter Txt_gm0230_230 ～　Enter Txt_gm0235_238
    ''' </summary>
    Private Sub Txt_gm_Enter(sender As Object, e As EventArgs) Handles Txt_gm0230.Enter, Txt_gm0231.Enter, Txt_gm0232.Enter, Txt_gm0233.Enter, Txt_gm0234.Enter, Txt_gm0235.Enter, Txt_gm0236.Enter, Txt_gm0237.Enter,
                                                Txt_gm0238.Enter, Txt_gm0239.Enter, Txt_gm0240.Enter, Txt_gm0241.Enter
        Dim Txt As TextBox

        Txt = CType(sender, TextBox)
        Dim i As Integer, j As Integer
        ' For Txt_gm0231, positions 9 and 10 give i = 31 and positions 7 and 8 give j = 2; these
        ' are the arguments passed to Msg_Lst.Disp_Msg for the status text.
        i = CInt(Val(Mid(Txt.Name, 9, 2)))
        j = CInt(Val(Mid(Txt.Name, 7, 2)))
        MD_TXT_SEL_FLG = False

        'フォーカスキャッチ
        Msg_Lst.Set_Type_Number(sender)
        ToolStripStatusLabel1.Text = Msg_Lst.Disp_Msg(j, 0, i)

    End Sub

    Private Sub Chk_gm02RC_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_gm0203.CheckedChanged, Chk_gm0204.CheckedChanged, Chk_gm0205.CheckedChanged, Chk_gm0206.CheckedChanged
        Dim Chk As CheckBox
        Dim p As Integer
        Dim P_Hosei() As Integer
        ReDim P_Hosei(3)
        P_Hosei(0) = 2 : P_Hosei(1) = 0 : P_Hosei(2) = 3 : P_Hosei(3) = 1

        Chk = CType(sender, CheckBox)
        ' Mid from position 7 of Chk_gm0205 gives "0205", so p = 205 − 203 = 2. Hiding column 2
        ' does not clear its values, and Get_Grid_RC_Hr_Data still reads them.
        p = Val(Mid(Chk.Name, 7)) - 203
        'グリッドの裾幅の行を変更 
        GridofRCJBK_Sn(p).Columns(2).Visible = Chk.Checked
        Draw_BK.DrawHari_KeijoData(Pic_bm(p), Pic_gm(p), GridofRCJBK_Sn(p), P_Hosei(p), 0, Chk.Checked)
    End Sub

    Private Sub Txt_gm0RC_Enter(sender As Object, e As EventArgs) Handles Txt_gm0230.Enter, Txt_gm0231.Enter, Txt_gm0232.Enter, Txt_gm0233.Enter, Txt_gm0234.Enter, Txt_gm0235.Enter, Txt_gm0236.Enter, Txt_gm0237.Enter,
                                                          Txt_gm0238.Enter, Txt_gm0239.Enter, Txt_gm0240.Enter, Txt_gm0241.Enter
        Dim P_Hosei() As Integer
        Dim Txt As TextBox, k As Integer, l As Integer, p As Integer
        ReDim P_Hosei(3)
        P_Hosei(0) = 2 : P_Hosei(1) = 0 : P_Hosei(2) = 3 : P_Hosei(3) = 1
        Txt = CType(sender, TextBox)
        ' Works out the section and column from the box name. For Txt_gm0230 to 0237, k is 0 or
        ' below, and the last digit d gives p = d \ 2 and l = d Mod 2 + 1, so 0235 gives p 2 and l
        ' 2. For 0238 to 0241, k is 1 to 4, so l = 3 and p = k − 1, and 0240 gives p 2 and l 3. In
        ' both cases l is the Txt_gmRC column plus 1 and p is its row.
        k = Val(Mid(Txt.Name, 9, 2)) - 37
        l = Val(Mid(Txt.Name, 10, 1)) Mod 2 + 1
        p = Int(Val(Mid(Txt.Name, 10, 1)) / 2)
        If k > 0 Then
            l = 3
            p = k - 1
        End If
        Draw_BK.DrawHari_KeijoData(Pic_bm(p), Pic_gm(p), GridofRCJBK_Sn(p), P_Hosei(p), l, Chk_gm20(p).Checked)
    End Sub

    Private Sub Bt_Help0000_Click(sender As Object, e As EventArgs) Handles Bt_Help0200.Click, Bt_Help0201.Click, Bt_Help0202.Click, Bt_Help0203.Click
        Dim Btn As Button
        Dim a1, a2 As Integer
        Btn = CType(sender, Button)
        '画面番号呼び出し
        a1 = Val(Mid(Btn.Name, 8, 2))
        a2 = Val(Mid(Btn.Name, 11, 1))
        System.Diagnostics.Process.Start(Msg_Lst.HlpEXE, Msg_Lst.HlpNm(a1, a2))
    End Sub


End Class
