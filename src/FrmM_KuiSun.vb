' Sets up the pile-dimension form by collecting its designer controls into index-addressed arrays
' and configuring its grids. Set_Control_Kui fills those arrays, sets fonts, calls one setup
' routine per grid, hides one panel and ticks four check boxes. Set_Control_Init selects a default
' option, and Set_ToolTip attaches help text to three inputs. Set_Grid_KuiSun gives the main grid
' 16 labelled rows and sizes the control to fit them. Code that reads a control through one of
' these arrays needs Set_Control_Kui to have run first.
Partial Public Class FrmM_KuiSun
    Inherits System.Windows.Forms.Form

#Region "初期処理"
    Private Sub FrmM_KuiSun_Load(sender As Object, e As EventArgs)

    End Sub
    Public Sub Set_Control_Kui()

        '<<<<<<<<<杭１、杭２,中掘杭>>>>>>>>>>>>>>>>
        ReDim Cmb_gm10(3)
        ReDim Txt_gm10(5)
        ReDim Btn_Fsk(1)
        ReDim Gpb_Fsk(1)
        ReDim GridofFsk(1)
        Dim i As Integer = 0

        Cmb_gm10(i) = Cmb_gm0100 '杭杭継手
        i += 1
        Cmb_gm10(i) = Cmb_gm0101
        i += 1
        Cmb_gm10(i) = Cmb_gm0102
        i += 1
        Cmb_gm10(i) = Cmb_gm0103

        i = 0
        Txt_gm10(i) = Txt_gm0100
        i += 1
        Txt_gm10(i) = Txt_gm0101
        i += 1
        Txt_gm10(i) = Txt_gm0102
        i += 1
        Txt_gm10(i) = Txt_gm0103
        i += 1
        Txt_gm10(i) = Txt_gm0104
        i += 1
        Txt_gm10(i) = Txt_gm0105
        ' Txt_gm0106 and Txt_gm0107 are not in Txt_gm10, so the font loop further down skips them
        ' and they are set here instead.
        Txt_gm0107.Font = moFnt
        Txt_gm0106.Font = moFnt

        i = 0

        ' Index 0 and index 1 each pair a grid with its group box and button across three parallel
        ' arrays.
        GridofFsk(i) = GridofKuiFsk0
        Gpb_Fsk(i) = Gpb_gm0104
        Btn_Fsk(i) = Btn_gm0124
        i += 1
        GridofFsk(i) = GridofKuiFsk1
        Gpb_Fsk(i) = Gpb_gm0105
        Btn_Fsk(i) = Btn_gm0134

        Set_Grid_KuiSun(GridofKuiSun)
        Set_Grid_KuiHky(GridofKuiHky0)
        Set_Grid_KuiHky_C(GridofKuiHky1)
        Set_Grid_KuiHky_S(GridofKuiHky2)
        ' GridofFsk must be filled before this loop runs, or each empty slot passes Nothing to
        ' Set_Grid_Fsk.
        For i = 0 To 1
            Set_Grid_Fsk(GridofFsk(i), i)
        Next

        ' Cmb_HH and Cmb_HT hold the same combos already in Cmb_gm10: the first three go to Cmb_HH
        ' and the fourth goes to Cmb_HT.
        ReDim Cmb_HH(2)
        ReDim Cmb_HT(0)
        i = 0
        Cmb_HH(i) = Cmb_gm0100
        i += 1
        Cmb_HH(i) = Cmb_gm0101
        i += 1
        Cmb_HH(i) = Cmb_gm0102

        i += 1
        i = 0
        Cmb_HT(i) = Cmb_gm0103


        Pnl_gm0100.Visible = False
        Pnl_gm0100.Enabled = False


        ' Chk_KC10 and Pnl_KC10 are filled in parallel, so each index holds one check box and one
        ' panel.
        ReDim Chk_KC10(3)
        ReDim Pnl_KC10(3)
        Chk_KC10(0) = Chk_gm0100
        Chk_KC10(1) = Chk_gm0101
        Chk_KC10(2) = Chk_gm0102
        Chk_KC10(3) = Chk_gm0103

        Pnl_KC10(0) = Pnl_gm0102
        Pnl_KC10(1) = Pnl_gm0103
        Pnl_KC10(2) = Pnl_gm0104
        Pnl_KC10(3) = Pnl_gm0110
        For i = 0 To Txt_gm10.Length - 1
            Txt_gm10(i).Font = moFnt
        Next

        For i = 0 To Chk_KC10.Length - 1
            Chk_KC10(i).Checked = True
        Next
    End Sub
    Sub Set_Control_Init()

        Opt_gm0104.Checked = True


    End Sub

    ''' <summary>
    ''' Adds help text to the inputs for the electrical protection rate, the years that protection
    ''' is effective, and the service life.
    ''' </summary>
    Sub Set_ToolTip(ByRef Ttp As ToolTip)

        Ttp.SetToolTip(Txt_gm0103, "電気防食率を入力します")
        Ttp.SetToolTip(Txt_gm0104, "電気防食有効年数を入力します")
        Ttp.SetToolTip(Txt_gm0105, "耐用年数を入力します")

    End Sub
#End Region

    ''' <summary>
    ''' Works only on the grid passed in, and sets its header sizes, fonts, row layout, help
    ''' messages and the control's outer size.
    ''' </summary>
    Private Sub Set_Grid_KuiSun(ByVal Grid As AEC_GRID)

        Dim i As Integer
        Dim colW As Single
        Dim rowH As Single
        Dim fnt As Font

        fnt = New Font(Grid.Font, Grid.Font.Style)
        Dim myFont As New Font("ＭＳ ゴシック", 10)
        Grid.Font = moFnt


        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.ColumnHeadersHeight = 24

        '行ヘッダー幅固定
        Grid.RowHeadersWidth = 180

        Grid.BorderStyle = BorderStyle.None

        '行ヘッダー非表示
        Grid.RowHeadersVisible = False

        '幅
        colW = 1
        '高さ
        rowH = Grid.ColumnHeadersHeight

        'グリッドの行数
        Grid.Set_GridofRowCount_TxtAll(20)
        ' The 16 rows set here match the header labels for rows 0 to 15 below, so the count and
        ' the labels must change together.
        Grid.RowCount = 16

        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).HeaderText = CStr(i + 1) & "列目"
            Grid.Columns(i).DataPropertyName = CStr(i + 1) & "列目"
            Grid.Columns(i).DefaultCellStyle.Font = moFnt
        Next

        For i = 0 To Grid.RowCount - 1

            Grid.Rows(i).Height = 20

        Next

        For i = 0 To Grid.Columns.Count - 1

            Grid.Columns(i).Width = 88

            ' Each column gets the same help message in slot 0.
            Grid.AEC_HelpMsgTxt(i, 0) = "杭寸法に関する諸元を入力します（ダブルクリックで編集画面が表示されます）"

        Next
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True


        '行、列ヘッダを除いたセルの幅
        colW = colW + Grid.Columns(0).Width * 8

        '行、列ヘッダを除いたセルの高さ
        rowH = rowH + Grid.Rows(0).Height * Grid.RowCount

        ' The width assumes eight columns of 88, so it is 1 + 88 × 8 = 705. The height is 24 + 20
        ' × 16 = 344, plus 18, giving 362.
        Grid.Width = colW
        Grid.Height = rowH + 18

        Grid.TopLeftHeaderCell.Value = "法線直角方向"

        Grid.Rows(0).HeaderCell.Value = "杭種　　　　　　　　　　"
        Grid.Rows(1).HeaderCell.Value = "杭長　　　　　　　　 (m)"
        Grid.Rows(2).HeaderCell.Value = "傾斜角　　　　　　　(度)"
        Grid.Rows(3).HeaderCell.Value = "杭径　　　　　　　　(mm)"
        Grid.Rows(4).HeaderCell.Value = "杭厚さ１　　　　　　(mm)"
        Grid.Rows(5).HeaderCell.Value = "継杭－上杭長さ　　　 (m)"
        Grid.Rows(6).HeaderCell.Value = "杭厚さ２　　　　　　(mm)"
        Grid.Rows(7).HeaderCell.Value = "杭種２　　　　　　　　　"
        Grid.Rows(8).HeaderCell.Value = "継手位置低減率　　　　　"
        Grid.Rows(9).HeaderCell.Value = "杭自重の計算方法　　　　"
        Grid.Rows(10).HeaderCell.Value = "杭自重　　　　　　(kN/m)"
        Grid.Rows(11).HeaderCell.Value = "突出長(座屈長）　　　(m)"
        Grid.Rows(12).HeaderCell.Value = "ヤング係数　　　(kN/m㎡)"
        Grid.Rows(13).HeaderCell.Value = "中空部に充填材を注入　　"
        Grid.Rows(14).HeaderCell.Value = "カタログ値　　　　　　　"
        Grid.Rows(15).HeaderCell.Value = "杭頭部結合条件　　　　　"

        ' Rows 0 and 7 are the two pile-type rows and use the 10-point font instead of moFnt.
        Grid.Rows(0).DefaultCellStyle.Font = myFont
        Grid.Rows(7).DefaultCellStyle.Font = myFont

        '行ヘッダーセルのテキストを右揃えに
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing

        Grid.Set_CellColorSelected(System.Drawing.Color.White, System.Drawing.Color.Navy)
        'グリッド列選択に設定
        Grid.SelectionMode = DataGridViewSelectionMode.FullColumnSelect

    End Sub

End Class
