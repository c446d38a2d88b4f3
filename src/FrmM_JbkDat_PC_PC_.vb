' Lays out the input screen for PC strand data, moves strand coordinates between the grid and
' Blgdata.Jobuko.PC.Hr, and reads them back. Set_Control_Jbk gathers numbered designer controls
' into arrays so other code can address them by index. It also creates drawing surfaces and
' configures the grids through the Set_Grid_* routines. Set_Grid_PC_Hr fixes the coordinate grid's
' shape once. Set_Grid_PC_Hr_Data then fills it from Blgdata, and Get_Grid_PC_Hr_Data writes the
' edited rows back. The count np is the shared boundary between filled and blank rows.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
#Disable Warning IDE1006 ' 命名スタイル
Partial Public Class FrmM_JbkDat_PC
#Enable Warning IDE1006 ' 命名スタイル
    Inherits System.Windows.Forms.Form

    Private Sub FrmM_JbkDat_PC_Load(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Every array built here is filled before anything loops over it: the font loop runs only
    ''' after all 34 text slots are set. The radio-button handlers are attached last, after the
    ''' option array exists.
    ''' </summary>
    Public Sub Set_Control_Jbk()
        Dim i As Integer

        ' ReDim (3) creates four slots, 0 to 3. Pic_bm(i) is the Graphics object for Pic_gm(i), so
        ' the two arrays must keep the same size and order.
        ReDim Pic_bm(3)                         '描画イメージ設定
        ReDim Pic_gm(3)
        Pic_gm(0) = Pic_gm0201
        Pic_gm(1) = Pic_gm0202
        Pic_gm(2) = Pic_gm0204
        Pic_gm(3) = Pic_gm0205
        For i = 0 To Pic_gm.Length - 1
            ' Each bitmap is sized to the control's client area at this moment, and drawing
            ' through Pic_bm(i) lands on that image. A later resize of the control does not resize
            ' the bitmap.
            Pic_gm(i).Image = New Bitmap(Pic_gm(i).ClientRectangle.Width, Pic_gm(i).ClientRectangle.Height)
            Pic_bm(i) = Graphics.FromImage(Pic_gm(i).Image)
        Next

        ' 34 slots, 0 to 33, and index i holds the control with suffix 02i. For example,
        ' Txt_gm20(10) is Txt_gm0210.
        ReDim Txt_gm20(33)                                  '文字コントロールの配列設定
        i = 0
        Txt_gm20(i) = Txt_gm0200
        i = i + 1 : Txt_gm20(i) = Txt_gm0201
        i = i + 1 : Txt_gm20(i) = Txt_gm0202
        i = i + 1 : Txt_gm20(i) = Txt_gm0203
        i = i + 1 : Txt_gm20(i) = Txt_gm0204
        i = i + 1 : Txt_gm20(i) = Txt_gm0205
        i = i + 1 : Txt_gm20(i) = Txt_gm0206
        i = i + 1 : Txt_gm20(i) = Txt_gm0207
        i = i + 1 : Txt_gm20(i) = Txt_gm0208
        i = i + 1 : Txt_gm20(i) = Txt_gm0209
        i = i + 1 : Txt_gm20(i) = Txt_gm0210
        i = i + 1 : Txt_gm20(i) = Txt_gm0211
        i = i + 1 : Txt_gm20(i) = Txt_gm0212
        i = i + 1 : Txt_gm20(i) = Txt_gm0213
        i = i + 1 : Txt_gm20(i) = Txt_gm0214
        i = i + 1 : Txt_gm20(i) = Txt_gm0215
        i = i + 1 : Txt_gm20(i) = Txt_gm0216
        i = i + 1 : Txt_gm20(i) = Txt_gm0217
        i = i + 1 : Txt_gm20(i) = Txt_gm0218
        i = i + 1 : Txt_gm20(i) = Txt_gm0219
        i = i + 1 : Txt_gm20(i) = Txt_gm0220
        i = i + 1 : Txt_gm20(i) = Txt_gm0221
        i = i + 1 : Txt_gm20(i) = Txt_gm0222
        i = i + 1 : Txt_gm20(i) = Txt_gm0223
        i = i + 1 : Txt_gm20(i) = Txt_gm0224
        i = i + 1 : Txt_gm20(i) = Txt_gm0225
        i = i + 1 : Txt_gm20(i) = Txt_gm0226
        i = i + 1 : Txt_gm20(i) = Txt_gm0227
        i = i + 1 : Txt_gm20(i) = Txt_gm0228
        i = i + 1 : Txt_gm20(i) = Txt_gm0229
        i = i + 1 : Txt_gm20(i) = Txt_gm0230
        i = i + 1 : Txt_gm20(i) = Txt_gm0231
        i = i + 1 : Txt_gm20(i) = Txt_gm0232
        i = i + 1 : Txt_gm20(i) = Txt_gm0233

        ReDim GridofHoro(1)                                 'Gridデザイン設定
        GridofHoro(0) = GridofHoro0
        GridofHoro(1) = GridofHoro1

        ' If any slot above were left empty, setting Font here would fail with a null reference.
        For i = 0 To Txt_gm20.Length - 1
            Txt_gm20(i).Font = moFnt
        Next

        ' The mapping is offset by seven: index k holds Chk_gm02(07+k). For example, Chk_gm20(3)
        ' is Chk_gm0210.
        ReDim Chk_gm20(8)                                   'チェックコントロール配列の設定
        i = 0
        Chk_gm20(i) = Chk_gm0207
        i = i + 1 : Chk_gm20(i) = Chk_gm0208
        i = i + 1 : Chk_gm20(i) = Chk_gm0209
        i = i + 1 : Chk_gm20(i) = Chk_gm0210
        i = i + 1 : Chk_gm20(i) = Chk_gm0211
        i = i + 1 : Chk_gm20(i) = Chk_gm0212
        i = i + 1 : Chk_gm20(i) = Chk_gm0213
        i = i + 1 : Chk_gm20(i) = Chk_gm0214
        i = i + 1

        ReDim Lbl_gm20(3)
        Lbl_gm20(0) = Lbl_gm0201
        Lbl_gm20(1) = Lbl_gm0202
        Lbl_gm20(2) = Lbl_gm0203
        Lbl_gm20(3) = Lbl_gm0204

        '------------------------------------------------------------------------------
        '   鉄筋継手の鉄筋径別定着に用いる定着長さの最小値 
        '   Jwari_T の初期設定
        '------------------------------------------------------------------------------
        Chk_gm0201.Checked = True
        ' Setting True then False leaves the box unchecked. At least one CheckedChanged fires
        ' whatever its design-time state was, so its handler always runs once during setup.
        Chk_gm0201.Checked = False

        '-----------------------------------------------------------------------------------
        '　　PC鋼線設定用 グリッドコントロール設定
        '-----------------------------------------------------------------------------------
        ' PC 鋼線座標
        GridofPCJBK_Uke.Left = Pnl_gm0200.Left
        ' The grid is moved onto the panel's position so it overlays that panel.
        GridofPCJBK_Uke.Top = Pnl_gm0200.Top
        Call Set_Grid_PC_Hr(GridofPCJBK_Uke)

        '-----------------------------------------------------------------------------------
        '　　PC鋼線長さテーブル用 グリッドコントロール設定
        '-----------------------------------------------------------------------------------
        Call Set_Grid_GLength(GridofGLength)

        '-----------------------------------------------------------------------------------
        '　　PC鋼線ピッチテーブル用 グリッドコントロール設定
        '-----------------------------------------------------------------------------------
        Call Set_Grid_PileMode(GridofPil_Mode)

        '-----------------------------------------------------------------------------------
        '　　PC鋼線本数テーブル用 グリッドコントロール設定
        '-----------------------------------------------------------------------------------
        For i = 0 To 1
            ' For i = 0 and 1, i Mod 2 equals i, so the two grids receive modes 0 and 1.
            Call Set_Grid_Horo(GridofHoro(i), i Mod 2)
        Next

        '-----------------------------------------------------------------------------------
        '　　PC鋼線長さ入力用 グリッドコントロール設定
        '-----------------------------------------------------------------------------------
        Call Set_Grid_HoroLen(GridofHoroLen)

        '-----------------------------------------------------------------------------------
        '　　PC鋼線設定関係オプションコントロール配列
        '-----------------------------------------------------------------------------------
        ReDim Opt_gm20(8)
        ' Nine slots, all filled: index k holds Opt_gm02(00+k).
        i = 0
        Opt_gm20(i) = Opt_gm0200
        i = i + 1 : Opt_gm20(i) = Opt_gm0201
        i = i + 1 : Opt_gm20(i) = Opt_gm0202
        i = i + 1 : Opt_gm20(i) = Opt_gm0203
        i = i + 1 : Opt_gm20(i) = Opt_gm0204
        i = i + 1 : Opt_gm20(i) = Opt_gm0205
        i = i + 1 : Opt_gm20(i) = Opt_gm0206
        i = i + 1 : Opt_gm20(i) = Opt_gm0207
        i = i + 1 : Opt_gm20(i) = Opt_gm0208
        i = i + 1

        '   鉄筋表示コンボボックス設定
        Call Set_Cmb_Horo(0)

        '----------------- 16/06/23
        Txt_gm0210.Enabled = False
        ' Both boxes start disabled here, whatever the designer set.
        Txt_gm0211.Enabled = False

        '-----------------------------------------------------------------------------------
        '　　PC鋼線パターン オプション用 チェックドチェンジドイベントハンドラないの設定
        '-----------------------------------------------------------------------------------
        Custom_Opt.AddHandlerToRadioButtons(Me)
    End Sub


    '-----------------------------------------------------------------------------------
    '　　PC鋼線座標用 グリッドセット関数
    '-----------------------------------------------------------------------------------
    Private Sub Set_Grid_PC_Hr(Grid As AEC_GRID)
        ' Size accumulators start from the header dimensions and grow with rows and columns below.
        Dim Total_Width, Total_Height As Single
        Dim i As Integer

        Grid.AEC_LineMenuFlag = True   '16/08/25 追加
        Grid.ColumnHeadersHeight = 25
        Grid.RowHeadersWidth = 42
        Grid.BorderStyle = BorderStyle.None

        Total_Width = Grid.RowHeadersWidth
        Total_Height = Grid.ColumnHeadersHeight

        ' フォントの設定
        Grid.Font = moFnt        ' グリッドコントロールに設定

        'セルの選択    
        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect

        '行数の設定    
        Call Grid.Set_GridofRowCount_TxtAll(2)

        ''タイトルの設定       
        Grid.Columns(0).HeaderText = "長さ(m)"
        Grid.Columns(1).HeaderText = "高さ(m)"

        'プロパティ　データソース　にマッピング       
        Grid.Columns(0).DataPropertyName = "長さ"
        Grid.Columns(1).DataPropertyName = "高さ"

        '固定行数を超えれるようにX軸を設定
        Grid.RowCount = 50

        '行の高さを設定
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
        Next

        '列の幅を設定
        Total_Height += Grid.Rows(0).Height * 5

        ' Visible height = 25 header + 5 rows × 21 = 130 pixels, so only five of the 50 rows show
        ' without scrolling.
        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).Width = 75

            Grid.Set_KetaMoji(i, "##0.000", True)

            Total_Width += Grid.Columns(i).Width
        Next
        ' Width = 42 + 2 × 75 = 192, plus 17 = 209. The extra space sits beside the columns, where
        ' the vertical scroll bar appears because 50 rows do not fit.
        Grid.Width = Total_Width + 17
        Grid.Height = Total_Height

        Grid.AEC_LineNoFlag = True   ' 単セル選択アクティベイト用フラグ
        Grid.AEC_EnterFlg = True
    End Sub

    '-----------------------------------------------------------------------------------
    '　　PC鋼線座標用 グリッドテータセット関数
    '-----------------------------------------------------------------------------------
    Private Sub Set_Grid_PC_Hr_Data(Grid As AEC_GRID)
        Dim i As Integer

        ' Rows 0 to np−1 get headers 1 to np and three-decimal text. For example, a length of 2.5
        ' becomes "2.500".
        For i = 0 To Blgdata.Jobuko.PC.Hr.np - 1
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
            Grid.Rows(i).Cells(0).Value = Format$(Blgdata.Jobuko.PC.Hr.L(i), "#0.000")
            Grid.Rows(i).Cells(1).Value = Format$(Blgdata.Jobuko.PC.Hr.H(i), "#0.000")
        Next i
        ' Rows after the data are blanked so values from an earlier load do not remain. When np is
        ' 0, every row is cleared.
        For i = Blgdata.Jobuko.PC.Hr.np To Grid.Rows.Count - 1
            '16/09/02 追加
            Grid.Rows(i).HeaderCell.Value = ""
            Grid.Rows(i).Cells(0).Value = ""
            Grid.Rows(i).Cells(1).Value = ""
        Next i

        Grid.AEC_RowCount = Blgdata.Jobuko.PC.Hr.np
        Grid.Dsp_Grid_IdxC = 0
        Grid.Dsp_Grid_IdxR = 0

        Grid.HighlightGridErrorBackColor()

    End Sub
    '-----------------------------------------------------------------------------------
    '　　PC鋼線座標用 グリッドテータゲット関数
    '-----------------------------------------------------------------------------------
    Private Sub Get_Grid_PC_Hr_Data(Grid As AEC_GRID)
        Dim i, db_pc_hr_np As Integer

        db_pc_hr_np = 0
        ' EndEdit commits a cell still being edited, so its typed value is the one read below.
        Grid.EndEdit()
        For i = 0 To Grid.Rows.Count - 1
            ' Counting stops at the first row whose length cell is blank, since with Option Strict
            ' Off a Nothing cell compares equal to "". For example, with rows 1–2 filled, row 3
            ' blank and row 4 filled, np becomes 2 and row 4 is dropped.
            If Not Grid.Rows(i).Cells(0).Value <> "" Then Exit For
            db_pc_hr_np += 1
        Next i
        If db_pc_hr_np <> Blgdata.Jobuko.PC.Hr.np Then Blgdata.Jobuko.PC.Hr.np = db_pc_hr_np

        For i = 0 To Blgdata.Jobuko.PC.Hr.np - 1
            ' Val reads the leading number of the text. A blank or non-numeric height becomes 0
            ' rather than raising an error.
            Blgdata.Jobuko.PC.Hr.L(i) = Val(Grid.Rows(i).Cells(0).Value)
            Blgdata.Jobuko.PC.Hr.H(i) = Val(Grid.Rows(i).Cells(1).Value)
        Next i
    End Sub

End Class
