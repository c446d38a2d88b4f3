' Moves pile input between the shared Pile record store and this form's controls. Set routines
' read row Pil_Ret and Get routines write row p; the Kui values use Pile(KuHNum(0)) and the Hky
' values use Pile(KuHNum(1)). Set_Grid_Hkyo_C and Set_Grid_Hkyo_S build two small upper/lower
' grids, which must have their rows before their _Data routines run. Set_KuiHky_Data and
' Get_KuiHky_Data fill and read those grids through the matching grid routines. Every Set routine
' has a Get counterpart that mirrors its control-to-field mapping, so the two ends must be changed
' together.
Imports Wellerex.CInp_Msg
Imports Wellerex.COvr_Msg
Partial Public Class frmKuiSun
    Inherits System.Windows.Forms.Form


#Region "杭データの読み込み"

#Region "スタッドの設定"

    '***************************************************************************************************
    '   スタッド寸法数量設定（全鋼種用）
    '***************************************************************************************************
    Private Sub Set_Grid_Hkyo_C(ByVal Grid As AEC_GRID)

        Dim I As Integer
        Dim Ret As Single
        Dim retH As Single

        Grid.AEC_LineMenuFlag = True '共通オリジナル選択メニューの表示を有効にする

        ' The stud grid gets row headers, no user row edits, fixed sizes and a 127-pixel header
        ' column. The width and height are then summed from these settings.
        Grid.Set_GridofRowCount_TxtAll(2)
        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.StandardTab = True
        Grid.RowHeadersWidth = 127
        Grid.ColumnHeadersHeight = 23

        ' 最初の列の幅をセット
        Ret = Grid.RowHeadersWidth + 0
        ' Both running totals start at the header sizes and grow by each column width and row
        ' height. This lets the grid be sized to show every cell without scrolling.
        retH = Grid.ColumnHeadersHeight + 0
        ' RowCount is set before the height loop, because that loop and the later header and data
        ' code expect rows 0 and 1 to exist.
        Grid.RowCount = 2

        '列の幅をセット
        For I = 0 To Grid.ColumnCount - 1
            ' With two columns the width comes to 127 + 88 × 2 = 303 pixels.
            Grid.Columns(I).Width = 88
            Grid.Columns(I).DefaultCellStyle.Font = moFnt
            ' 列幅をセット
            Ret = Ret + Grid.Columns(I).Width
        Next

        '***********************************
        '  行の高さをセット
        '***********************************
        For I = 0 To Grid.RowCount - 1
            ' With two rows the height comes to 23 + 21 × 2 = 65 pixels.
            Grid.Rows(I).Height = 21
            ' 行高さをセット
            retH = retH + Grid.Rows(I).Height
        Next

        Grid.TopLeftHeaderCell.Value = "スタッド"
        Grid.BorderStyle = BorderStyle.None

        ' グリッド幅、高さをセット
        Grid.Width = CInt(Ret)
        ' CInt rounds the Single totals. Setting the control size from them leaves no empty area
        ' and no scroll bars.
        Grid.Height = CInt(retH)

        Grid.Columns(0).HeaderText = "上部"
        Grid.Columns(1).HeaderText = "下部"
        Grid.Rows(0).HeaderCell.Value = "段数   (段)"
        Grid.Rows(1).HeaderCell.Value = "本数(本/段)"

        '**********************************
        ' ヘルプメッセージの設定
        '**********************************
        Grid.AEC_HelpMsgTxt(0, 0) = "スタッドに関する諸元を入力します"
        ' Both rows share one help text, shown in ToolStripStatusLabel1 when AEC_HelpMsgFlag is
        ' on.
        Grid.AEC_HelpMsgTxt(1, 0) = "スタッドに関する諸元を入力します"
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True

        For I = 0 To Grid.Columns.Count - 1
            ' Every column gets the same "##0" pattern that Set_Grid_Hkyo_C_Data uses when it
            ' writes the values.
            Call Grid.Set_KetaMoji(I, "##0", True)
        Next I

        ' Making cell (0,0) current and then clearing the cell and row selection leaves the grid
        ' with no highlighted cell. Any exception here is discarded, and since this is the last
        ' step the layout already applied stays.
        Try
            Grid.CurrentCell = Grid.Item(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try

    End Sub

    '***************************************************************************************************
    '    杭コード別データセット
    '***************************************************************************************************
    Private Sub Set_Grid_Hkyo_C_Data(ByVal Grid As AEC_GRID)

        Dim I As Integer

        For I = 0 To 1
            ' "##0" writes whole numbers, so a stored 2.6 shows as "3". Reading it back through
            ' Get_Grid_Hkyo_C_Data then stores 3.
            Grid.Rows(0).Cells(I).Value = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.TKDan(I), "##0")
            Grid.Rows(1).Cells(I).Value = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.TKHon(I), "##0")
        Next

    End Sub
    '***************************************************************************************************
    '    杭コード別データ取込
    '***************************************************************************************************
    Private Sub Get_Grid_Hkyo_C_Data(ByVal Grid As AEC_GRID, ByVal p As Integer)

        Dim I As Integer

        For I = 0 To 1
            ' Val takes the leading numeric part of the cell text, so "4 pcs" gives 4 and blank or
            ' non-numeric text gives 0. The result is written to row p, not to Pil_Ret.
            Pile(KuHNum(1)).KRow(p).Hky.TKDan(I) = Val(Grid.Rows(0).Cells(I).Value)
            Pile(KuHNum(1)).KRow(p).Hky.TKHon(I) = Val(Grid.Rows(1).Cells(I).Value)
        Next

    End Sub
#End Region

#Region "スリットの設定"
    '***************************************************************************************************
    '   スリット寸法数量設定（全鋼種用）
    '***************************************************************************************************
    Private Sub Set_Grid_Hkyo_S(ByVal Grid As AEC_GRID)

        Dim I As Integer
        Dim Ret As Single
        Dim retH As Single

        Grid.AEC_LineMenuFlag = True '共通オリジナル選択メニューの表示を有効にする

        Grid.Set_GridofRowCount_TxtAll(2)
        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.StandardTab = True
        Grid.RowHeadersWidth = 127
        Grid.ColumnHeadersHeight = 23

        ' 最初の列の幅をセット
        Ret = Grid.RowHeadersWidth + 0
        retH = Grid.ColumnHeadersHeight + 0
        ' The slit grid differs from the stud grid only in its three rows (count, length in mm,
        ' width in mm), its corner caption and its help text.
        Grid.RowCount = 3

        '列の幅をセット
        For I = 0 To Grid.ColumnCount - 1
            Grid.Columns(I).Width = 88
            Grid.Columns(I).DefaultCellStyle.Font = moFnt
            ' 列幅をセット
            Ret = Ret + Grid.Columns(I).Width
        Next

        '***********************************
        '  行の高さをセット
        '***********************************
        For I = 0 To Grid.RowCount - 1
            Grid.Rows(I).Height = 21
            ' 行高さをセット
            retH = retH + Grid.Rows(I).Height
        Next

        Grid.TopLeftHeaderCell.Value = "スリット"
        Grid.BorderStyle = BorderStyle.None

        ' グリッド幅、高さをセット
        Grid.Width = CInt(Ret)
        ' With two columns the height is 23 + 21 × 3 = 86 pixels and the width is 303 pixels, as
        ' for the stud grid.
        Grid.Height = CInt(retH)

        Grid.Columns(0).HeaderText = "上部"
        Grid.Columns(1).HeaderText = "下部"
        ' Row order 0 to 2 must match the Slt_N, Slt_L, Slt_B order in Set_Grid_Hkyo_S_Data and
        ' Get_Grid_Hkyo_S_Data.
        Grid.Rows(0).HeaderCell.Value = "スリット数(個)"
        Grid.Rows(1).HeaderCell.Value = "スリット長(mm)"
        Grid.Rows(2).HeaderCell.Value = "スリット幅(mm)"

        '**********************************
        ' ヘルプメッセージの設定
        '**********************************
        Grid.AEC_HelpMsgTxt(0, 0) = "スリットに関する諸元を入力します"
        Grid.AEC_HelpMsgTxt(1, 0) = "スリットに関する諸元を入力します"
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True

        For I = 0 To Grid.Columns.Count - 1
            Call Grid.Set_KetaMoji(I, "##0", True)
        Next I

        ' This focuses cell (0,0) without leaving a selection. Failures are swallowed, as in the
        ' stud grid.
        Try
            Grid.CurrentCell = Grid.Item(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try

    End Sub

    '***************************************************************************************************
    '    杭コード別データセット
    '***************************************************************************************************
    Private Sub Set_Grid_Hkyo_S_Data(ByVal Grid As AEC_GRID)

        Dim I As Integer

        ' Each pass writes one column: I = 0 is the upper part and I = 1 the lower part of all
        ' three slit values.
        For I = 0 To 1
            Grid.Rows(0).Cells(I).Value = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.Slt_N(I), "##0")
            Grid.Rows(1).Cells(I).Value = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.Slt_L(I), "##0")
            Grid.Rows(2).Cells(I).Value = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.Slt_B(I), "##0")
        Next

    End Sub
    '***************************************************************************************************
    '    杭コード別データ取込
    '***************************************************************************************************
    Private Sub Get_Grid_Hkyo_S_Data(ByVal Grid As AEC_GRID, ByVal p As Integer)

        Dim I As Integer

        ' Rows 0 to 2 go back into Slt_N, Slt_L and Slt_B of row p. Non-numeric text becomes 0
        ' through Val.
        For I = 0 To 1
            Pile(KuHNum(1)).KRow(p).Hky.Slt_N(I) = Val(Grid.Rows(0).Cells(I).Value)
            Pile(KuHNum(1)).KRow(p).Hky.Slt_L(I) = Val(Grid.Rows(1).Cells(I).Value)
            Pile(KuHNum(1)).KRow(p).Hky.Slt_B(I) = Val(Grid.Rows(2).Cells(I).Value)
        Next

    End Sub
#End Region

#Region "杭杭データの設定"
    '***************************************************************************************************
    '   データセット
    '***************************************************************************************************
    Private Sub Set_KuiSun_Data()

        Dim I As Integer
        Dim J As Integer

        ' The number of decimals differs by field: "##0.000" keeps three and "##0.0" keeps one. A
        ' field shown with fewer decimals is stored back rounded when Get_KuiSun_Data reads the
        ' text.
        Txt_gm00.Text = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.length, "##0.000")
        Txt_gm01.Text = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Keisya, "##0.000")

        Txt_gm02.Text = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Kuikei, "##0.0")
        Txt_gm03.Text = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Atsusa(0), "##0.0")   '杭厚さ（上部）
        Txt_gm04.Text = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Atsusa(1), "##0.0") '杭厚さ（下部）

        Txt_gm05.Text = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.HenkaPos, "##0.000")
        Txt_gm06.Text = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Teigen, "##0.0")
        Txt_gm07.Text = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Toshcy, "##0.000")
        Txt_gm08.Text = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.m_dEss, "##0.000")
        Txt_gm09.Text = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.P_Jiju, "##0.000")
        Txt_gm10.Text = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.m_dEjt, "##0.000")
        Txt_gm11.Text = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.J_Jiju, "##0.0")

        For I = 0 To 1
            ' The stored kui values are used directly as combo indexes. Get_KuiSun_Data writes
            ' SelectedIndex back in the same way.
            Cmb_gm(I).SelectedIndex = Pile(KuHNum(0)).KRow(Pil_Ret).Kui.kui(I)
        Next

        ' Any nonzero Ktlog or Tgtsw checks the box, and Get_KuiSun_Data stores it back as exactly
        ' 1.
        Chk_gm00.Checked = (Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Ktlog <> 0)
        Chk_gm02.Checked = (Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Tgtsw <> 0)
        ' Both handlers are called with the restored check states only after both boxes are set.
        Call Chk_gm_Ktlog_Click(Chk_gm00.Checked)
        Call Gpb_gm_Tgt_Click(Chk_gm02.Checked)

        '*****************************************************************************
        'オリジナルデータの場合
        '*****************************************************************************
        If Chk_gm00.Checked = True Then

            'オリジナルコードのコンボボックスを選択
            For I = 0 To Cmb_Kz(0).Items.Count - 1
                ' Each item is compared as the number Val reads from its text, so an item "500"
                ' matches a Kuikei of 500. The comparison is exact Double equality.
                If Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Kuikei = CDbl(Val(Cmb_Kz(0).Items.Item(I))) Then Exit For
            Next

            If I < Cmb_Kz(0).Items.Count Then
                Cmb_Kz(0).SelectedIndex = I
            Else
                Cmb_Kz(0).SelectedIndex = 0
            End If

            For I = 1 To 2
                Call Set_Cmb_Atsusa(Cmb_Kz(I), Cmb_Kz(0).Text)
                For J = 0 To Cmb_Kz(I).Items.Count - 1
                    If Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Atsusa(I - 1) = CDbl(Val(Cmb_Kz(I).Items.Item(J))) Then Exit For
                Next
                ' The same fallback applies: when no thickness item matches, item 0 is selected.
                If J < Cmb_Kz(I).Items.Count Then
                    Cmb_Kz(I).SelectedIndex = J
                Else
                    Cmb_Kz(I).SelectedIndex = 0
                End If
            Next

        End If

        '杭厚さ、杭径、杭種の計算区分
        If Pile(KuHNum(0)).KRow(Pil_Ret).Kui.sw_JCl = 0 Then
            ' A value of 0 selects Opt_gm00 and any other value selects Opt_gm01, which
            ' Get_KuiSun_Data saves as 1.
            Opt_gm00.Checked = True
        Else
            Opt_gm01.Checked = True
        End If

        'フランジを作成する
        If Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KuiTbp = 0 Then
            ' KuiTbp follows the same rule: 0 selects Opt_gm07 and any nonzero value selects
            ' Opt_gm08.
            Opt_gm07.Checked = True
        Else
            Opt_gm08.Checked = True
        End If

    End Sub
    '***************************************************************************************************
    '   データ取込
    '***************************************************************************************************
    Private Sub Get_KuiSun_Data(ByVal p As Integer)

        Dim I  As Integer

        ' Text boxes are read through Val, so empty or non-numeric text stores 0.
        Pile(KuHNum(0)).KRow(p).Kui.length = Val(Txt_gm00.Text)
        Pile(KuHNum(0)).KRow(p).Kui.Keisya = Val(Txt_gm01.Text)

        Pile(KuHNum(0)).KRow(p).Kui.Kuikei = Val(Txt_gm02.Text)
        Pile(KuHNum(0)).KRow(p).Kui.Atsusa(0) = Val(Txt_gm03.Text)
        Pile(KuHNum(0)).KRow(p).Kui.Atsusa(1) = Val(Txt_gm04.Text)

        Pile(KuHNum(0)).KRow(p).Kui.HenkaPos = Val(Txt_gm05.Text)
        Pile(KuHNum(0)).KRow(p).Kui.Teigen = Val(Txt_gm06.Text)
        Pile(KuHNum(0)).KRow(p).Kui.Toshcy = Val(Txt_gm07.Text)
        Pile(KuHNum(0)).KRow(p).Kui.m_dEss = Val(Txt_gm08.Text)
        Pile(KuHNum(0)).KRow(p).Kui.P_Jiju = Val(Txt_gm09.Text)
        Pile(KuHNum(0)).KRow(p).Kui.m_dEjt = Val(Txt_gm10.Text)
        Pile(KuHNum(0)).KRow(p).Kui.J_Jiju = Val(Txt_gm11.Text)

        For I = 0 To 1
            Pile(KuHNum(0)).KRow(p).Kui.kui(I) = Cmb_gm(I).SelectedIndex             '杭材質
        Next

        ' The check boxes are stored as 0 or 1, which Set_KuiSun_Data reads back as unchecked or
        ' checked.
        If Chk_gm00.Checked = False Then            '杭寸法
            Pile(KuHNum(0)).KRow(p).Kui.Ktlog = 0
        Else
            Pile(KuHNum(0)).KRow(p).Kui.Ktlog = 1
        End If

        If Chk_gm02.Checked = False Then
            Pile(KuHNum(0)).KRow(p).Kui.Tgtsw = 0
        Else
            Pile(KuHNum(0)).KRow(p).Kui.Tgtsw = 1
        End If

        'オリジナルの場合
        If Chk_gm00.Checked = True Then
            ' When Chk_gm00 is checked, the combo texts overwrite the diameter and thicknesses
            ' just read from Txt_gm02 to Txt_gm04. These assignments must stay after the text box
            ' reads.
            Pile(KuHNum(0)).KRow(p).Kui.Kuikei = CDbl(Val(Cmb_Kz(0).Text))         '杭径
            Pile(KuHNum(0)).KRow(p).Kui.Atsusa(0) = CDbl(Val(Cmb_Kz(1).Text))      '杭厚さ（上部） 
            Pile(KuHNum(0)).KRow(p).Kui.Atsusa(1) = CDbl(Val(Cmb_Kz(2).Text))      '杭厚さ（下部）
        End If

        '杭厚さ、杭径、杭種の計算区分 
        If Opt_gm00.Checked = True Then
            ' Only Opt_gm00 gives 0. Any other state, including neither button checked, stores 1.
            Pile(KuHNum(0)).KRow(p).Kui.sw_JCl = 0
        Else
            Pile(KuHNum(0)).KRow(p).Kui.sw_JCl = 1
        End If

        'フランジを作成する
        If Opt_gm07.Checked = True Then
            Pile(KuHNum(0)).KRow(p).Kui.KuiTbp = 0
        Else
            Pile(KuHNum(0)).KRow(p).Kui.KuiTbp = 1
        End If

    End Sub
#End Region


#Region "杭杭スラブデータの設定"
    '***************************************************************************************************
    '   データセット
    '***************************************************************************************************
    Private Sub Set_KuiHky_Data()

        Dim I As Integer

        'フーチング形状
        Opt_gm(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.sw_Hokyo).Checked = True
        'スパイラル筋
        Opt_hk(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.HHyk_SW).Checked = True

        ' The drawing gets the same footing-shape index that selects the Opt_gm button.
        Draw_KuiSun.Dsp_Hky_Nm = Pile(KuHNum(1)).KRow(Pil_Ret).Hky.sw_Hokyo

        ' Hyoko(0) and Hyoko(1) map to Txt_gm12 and Txt_gm13, in the same order as in
        ' Get_KuiHky_Data.
        Txt_gm12.Text = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.Hyoko(0), "##0.000")
        Txt_gm13.Text = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.Hyoko(1), "##0.000")

        Txt_gm14.Text = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.m_dEss, "##0.000")    '断面係数
        Txt_gm15.Text = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.H_Jiju, "##0.0")  '単位体積重量

        Txt_gm16.Text = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.Atsu_S, "##0")

        Txt_gm17.Text = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.Yst_nd, "##0")

        Txt_gm18.Text = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.YstTgn, "##0.0")
        ' Kzi and Tekkn are used directly as combo indexes. Get_KuiHky_Data stores SelectedIndex
        ' back unchanged.
        Cmb_gm02.SelectedIndex = Pile(KuHNum(1)).KRow(Pil_Ret).Hky.Kzi                       '躯体材質

        Txt_gm19.Text = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.Atsu_C, "##0")
        '2019/07/30 検討用に、共通ルーチン作成（主鉄筋個数）
        Txt_gm20.Text = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.TK_Num, "##0")

        Txt_gm21.Text = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.YkKb, "##0")

        Txt_gm22.Text = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.Std_j, "##0")

        Txt_gm23.Text = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.Std_h, "##0")

        Txt_gm24.Text = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.W_C, "##0")

        ' A nonzero sw_TK checks Chk_gm01, and Get_KuiHky_Data stores it back as 1.
        Chk_gm01.Checked = (Pile(KuHNum(1)).KRow(Pil_Ret).Hky.sw_TK <> 0)

        Cmb_gm05.SelectedIndex = Pile(KuHNum(1)).KRow(Pil_Ret).Hky.Tekkn  '使用材料

        ' This is called after both Chk_gm01 and Cmb_gm05 are restored, with the restored check
        ' state.
        Set_Cmb_gm05_Enabled(Chk_gm01.Checked)

        '杭コード共通データをセット
        Call Set_Grid_Hkyo_C_Data(GridofHkyo0)
        'スリット杭コード
        Call Set_Grid_Hkyo_S_Data(GridofHkyo1)

        ' 0 selects Opt_gm05 and any other value selects Opt_gm06, which is saved back as 1.
        If Pile(KuHNum(1)).KRow(Pil_Ret).Hky.sw_Kei_S = 0 Then
            Opt_gm05.Checked = True
        Else
            Opt_gm06.Checked = True
        End If

        ' The slit pile diameter keeps one decimal here.
        Txt_gm40.Text = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.KuiKei_S, "###0.0")

    End Sub
    '***************************************************************************************************
    '   データ取込
    '***************************************************************************************************
    Private Sub Get_KuiHky_Data(ByVal p As Integer)

        Dim I As Integer

        ' All fields below go to the Hky data of row p in Pile(KuHNum(1)).
        With Pile(KuHNum(1)).KRow(p).Hky
            '***************************************************

            'フーチング形状
            For I = 0 To Opt_gm.Length - 1
                If Opt_gm(I).Checked = True Then Exit For
            Next
            .sw_Hokyo = I

            'スパイラル筋設置判定
            For I = 0 To Opt_hk.Length - 1
                If Opt_hk(I).Checked = True Then Exit For
            Next
            ' The spiral-bar option is found in the same way, giving the index of the first
            ' checked Opt_hk button.
            .HHyk_SW = I

            .Hyoko(0) = Val(Txt_gm12.Text)
            .Hyoko(1) = Val(Txt_gm13.Text)

            .m_dEss = Val(Txt_gm14.Text)     '断面係数
            .H_Jiju = Val(Txt_gm15.Text)     '単位体積重量

            .Atsu_S = Val(Txt_gm16.Text)     'コンクリート被り

            .Yst_nd = Val(Txt_gm17.Text)     '溶接段数
            .YstTgn = Val(Txt_gm18.Text)     '溶接径

            ' The selected index is stored as it is, so the combo's item order defines the meaning
            ' of Kzi.
            .Kzi = Cmb_gm02.SelectedIndex    '躯体材質

            .Atsu_C = Val(Txt_gm19.Text)     '躯体厚さ

            .TK_Num = Val(Txt_gm20.Text)     'スラブ上端の主鉄筋本数   2019/7/30 検討用

            .YkKb = Val(Txt_gm21.Text)       'スラブ内の主鉄筋本数<->上端の主鉄筋本数:比
            .Std_j = Val(Txt_gm22.Text)      '躯体側 隅肉サイズ
            .Std_h = Val(Txt_gm23.Text)      '杭側 隅肉サイズ
            .W_C = Val(Txt_gm24.Text)        'スラブ幅

            '2017/01/31 追加 使用材料
            If Chk_gm01.Checked = False Then
                .sw_TK = 0
            Else
                .sw_TK = 1
            End If

            .Tekkn = Cmb_gm05.SelectedIndex
            '********************************************************************************************

            '上下杭コード
            Call Get_Grid_Hkyo_C_Data(GridofHkyo0, p)
            'スリットタイプ
            Call Get_Grid_Hkyo_S_Data(GridofHkyo1, p)


            ' As with the other option pairs, only Opt_gm05 gives 0 and every other state gives 1.
            If Opt_gm05.Checked = True Then
                .sw_Kei_S = 0
            Else
                .sw_Kei_S = 1
            End If

            ' Reading the grids and Txt_gm40 back completes the mirror of Set_KuiHky_Data for row
            ' p.
            .KuiKei_S = Val(Txt_gm40.Text)     'スリット杭径

        End With

    End Sub

#End Region

#End Region

End Class
