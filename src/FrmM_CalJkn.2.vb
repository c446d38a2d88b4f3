' Sets up the form's control arrays and the seismic calculation conditions grid, and copies data
' between that grid and the Blgdata.Cal arrays. Set_Control_Dst and Set_Control_Cal group designer
' controls into arrays so they can be addressed by index. Set_Control_Cal calls Set_Grid_CalJoken,
' which builds the four-row grid layout, so it has to run before either data method touches rows
' or cells. Set_Grid_CalJoken_Data fills the grid and Get_Grid_CalJoken_Data reads it back. Both
' use the same row-to-slot table, so a grid row always maps to the same data index in both
' directions.
Partial Public Class FrmM_CalJkn
    Inherits System.Windows.Forms.Form

    Private Sub FrmM_CalJkn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++ ３ｓ追加
    Public Sub Set_Control_Dst()
        ' ReDim takes the upper bound, so Opt_gm30(4) holds five elements (0 to 4), matching the
        ' five assignments below; the other three arrays are sized the same way.
        ReDim Opt_gm30(4)
        ReDim Opt_gm31(2)
        ReDim Opt_gm32(5)
        ReDim Opt_gm33(3)
        ' One counter serves every group; the last assignment of each group resets it to 0 instead
        ' of incrementing, so the next group starts at index 0.
        Dim CT As Integer = 0
        'プラグ，ストッパーの配置
        Opt_gm30(CT) = Opt_gm0300 : CT += 1
        Opt_gm30(CT) = Opt_gm0301 : CT += 1
        Opt_gm30(CT) = Opt_gm0302 : CT += 1
        Opt_gm30(CT) = Opt_gm0303 : CT += 1
        ' Array order does not follow the name suffixes: Opt_gm0309 sits at index 4, right after
        ' Opt_gm0303.
        Opt_gm30(CT) = Opt_gm0309 : CT = 0
        Opt_gm31(CT) = Opt_gm0304 : CT += 1
        Opt_gm31(CT) = Opt_gm0305 : CT += 1
        Opt_gm31(CT) = Opt_gm0308 : CT = 0
        'プラグ，ストッパーの形状
        Opt_gm32(CT) = Opt_gm0320 : CT += 1
        Opt_gm32(CT) = Opt_gm0321 : CT += 1
        Opt_gm32(CT) = Opt_gm0322 : CT += 1
        Opt_gm32(CT) = Opt_gm0323 : CT += 1
        Opt_gm32(CT) = Opt_gm0324 : CT += 1
        Opt_gm32(CT) = Opt_gm0325 : CT = 0
        '地震計算ダイアログ
        Opt_gm33(CT) = Opt_gm0330 : CT += 1
        Opt_gm33(CT) = Opt_gm0331 : CT += 1
        Opt_gm33(CT) = Opt_gm0332 : CT += 1
        Opt_gm33(CT) = Opt_gm0333 : CT += 1

    End Sub
    '=========================================================================== ３ｓ追加

    Public Sub Set_Control_Cal(ByVal sw As Integer, ByVal Grid_On_BkColor As Color)

        '---------------------------------------------
        ReDim Cmb_gm70(1)
        Dim CT As Integer = 0
        Cmb_gm70(CT) = Cmb_gm0700 : CT += 1
        Cmb_gm70(CT) = Cmb_gm0701

        ' Fourteen slots (0 to 13); index n holds Txt_gm07nn, so index 5 is Txt_gm0705.
        ReDim Txt_gm70(13)
        CT = 0
        Txt_gm70(CT) = Txt_gm0700 : CT += 1
        Txt_gm70(CT) = Txt_gm0701 : CT += 1
        Txt_gm70(CT) = Txt_gm0702 : CT += 1
        Txt_gm70(CT) = Txt_gm0703 : CT += 1
        Txt_gm70(CT) = Txt_gm0704 : CT += 1
        Txt_gm70(CT) = Txt_gm0705 : CT += 1
        Txt_gm70(CT) = Txt_gm0706 : CT += 1
        Txt_gm70(CT) = Txt_gm0707 : CT += 1
        Txt_gm70(CT) = Txt_gm0708 : CT += 1
        Txt_gm70(CT) = Txt_gm0709 : CT += 1
        Txt_gm70(CT) = Txt_gm0710 : CT += 1
        Txt_gm70(CT) = Txt_gm0711 : CT += 1
        Txt_gm70(CT) = Txt_gm0712 : CT += 1
        Txt_gm70(CT) = Txt_gm0713 : CT += 1

        ReDim Chk_gm70(3)
        CT = 0
        ' Index is one lower than the suffix here: Chk_gm70(0) is Chk_gm0701, and Chk_gm71(0)
        ' below is Chk_gm0705.
        Chk_gm70(CT) = Chk_gm0701 : CT += 1
        Chk_gm70(CT) = Chk_gm0702 : CT += 1
        Chk_gm70(CT) = Chk_gm0703 : CT += 1
        Chk_gm70(CT) = Chk_gm0704

        ReDim Chk_gm71(3)
        CT = 0
        Chk_gm71(CT) = Chk_gm0705 : CT += 1
        Chk_gm71(CT) = Chk_gm0706 : CT += 1
        Chk_gm71(CT) = Chk_gm0707 : CT += 1
        Chk_gm71(CT) = Chk_gm0708

        Txt_gm0702.Visible = False
        ' sw is an Integer tested as a Boolean, so any nonzero value sets the highlight colour;
        ' zero leaves the grid's existing colour unchanged.
        If sw Then
            GridofCalJoken.AEC_CellColorCheckOn = Grid_On_BkColor
        End If

        Set_Grid_KuiSeko(GridofKuiSeko)
        Set_Grid_KuiTob(GridofKuiTob)
        Set_Grid_CalJoken(GridofCalJoken)
        Set_Grid_CaseName(GridofCaseName)
        Set_Grid_BKS_Name(GridofBKS_Name)

        Gpb_gm0721.Enabled = False          '荷風先
        Gpb_gm0721.Visible = False          '荷風先

        '三連橋用変数を再定義
        ReDim Chk_KC70(1)
        ReDim Pnl_KC70(1)
        ' Checkbox i and panel i share an index, so Chk_KC70(0) pairs with Pnl_KC70(0).
        Chk_KC70(0) = Chk_gm0720
        Chk_KC70(1) = Chk_gm0721
        Pnl_KC70(0) = Pnl_gm0710
        Pnl_KC70(1) = Pnl_gm0711

        Pnl_gm0704.Left = 281
        Pnl_gm0704.Top = 11
        Chk_gm0705.Visible = False   '詳細非表示
        Chk_gm0708.Visible = False   '詳細非表示
        GridofBKS_Name.Visible = False '地震データの断面諸元をグリッドをセットする際に，常に非表示->表示される

        'KC用140404
        For ct1 As Integer = 0 To Txt_gm70.Length - 1
            ' This depends on Txt_gm70 being filled above; running it before the array is built
            ' would hit empty elements.
            Txt_gm70(ct1).Font = Include.moFnt
        Next
        For i As Integer = 0 To Chk_KC70.Length - 1
            Chk_KC70(i).Checked = True
        Next
        ' Cmb_HH holds the same two combo boxes as Cmb_gm70, in the same order.
        ReDim Cmb_HH(1)
        Cmb_HH(0) = Cmb_gm0700
        Cmb_HH(1) = Cmb_gm0701
    End Sub

    '新設グリッド------------------------------------------------------ｎ７ｂ追加
    'L2地震用<-- datagridview の設定を追加.
    Private Sub Set_Grid_CalJoken(ByVal Grid As AEC_GRID)

        Dim ct0 As Integer

        '2011.2.20-------------------------------------start

        ''グリッドの基本設定
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        ' The header height and row header width set here are overwritten further down (38 and
        ' 155) once the row count is set.
        Grid.ColumnHeadersHeight = 20
        Grid.RowHeadersWidth = 250
        Grid.BorderStyle = BorderStyle.None
        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect

        ' All eleven columns start as text columns; the calls that follow convert columns 0, 3 and
        ' 6 to combo boxes, column 1 to an image and columns 2 and 5 to buttons.
        Grid.Set_GridofRowCount_TxtAll(11)

        Grid.Set_GridofCol_ComboBox(0, "上部工を杭列毎に分担して検討|上部工全体で検討", 2)
        Grid.Set_GridofCol_ComboBox(3, "直接入力|加速度応答スペクトルより計算", 2)

        Grid.Set_GridofCol_Image(1, ImageList1.Images(0))
        Grid.Set_GridofCol_DisableButton(2)
        Grid.Set_GridofCol_DisableButton(5)

        Grid.Set_GridofCol_ComboBox(6, "直接入力|係数より計算", 0)

        ' Column 1 shows image 0 for false and for disabled cells, and image 1 for true.
        Grid.Img_Val_False(1) = ImageList1.Images(0)
        Grid.Img_Val_True(1) = ImageList1.Images(1)
        Grid.Img_Enb_False(1) = ImageList1.Images(0)

        Grid.RowCount = 4
        Grid.ColumnHeadersHeight = 38
        Grid.RowHeadersWidth = 155
        Grid.Rows(0).HeaderCell.Value = "法線平行方向１"
        Grid.Rows(1).HeaderCell.Value = "法線平行方向２"
        Grid.Rows(2).HeaderCell.Value = "法線直角方向１"
        Grid.Rows(3).HeaderCell.Value = "法線直角方向２"
        ' Rows 1 and 3 are hidden, so only the first direction of each orientation is shown, but
        ' both data methods still process all four rows.
        Grid.Rows(1).Visible = False
        Grid.Rows(3).Visible = False

        Grid.Columns(0).HeaderText = "モデルの考え方"
        Grid.Columns(1).HeaderText = "杭本数の変更"
        Grid.Columns(2).HeaderText = "杭本数"
        Grid.Columns(3).HeaderText = "設計震度の計算方法"
        Grid.Columns(4).HeaderText = "設計震度"
        Grid.Columns(5).HeaderText = "設計震度の計算"
        Grid.Columns(6).HeaderText = "設計震度の計算方法"
        Grid.Columns(7).HeaderText = "設計震度"
        Grid.Columns(8).HeaderText = "地域別震度"
        Grid.Columns(9).HeaderText = "地盤種別震度"
        Grid.Columns(10).HeaderText = "重要度係数"
        ' Each row gets its button captions in columns 2 and 5.
        For ct0 = 0 To Grid.RowCount - 1
            Grid.Rows(ct0).Height = 24
            Grid.Rows(ct0).Cells(2).Value = "本数設定"
            Grid.Rows(ct0).Cells(5).Value = "算定"
        Next
        Grid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        '地震時の単位系●
        Grid.Set_KetaMoji(4, "#0.000", True)

        Grid.Set_KetaMoji(7, "#0.000", True)
        Grid.Set_CellTVal(7, 6, "係数より計算")

        Grid.Set_KetaMoji(8, "#0.000", True)
        Grid.Set_CellTVal(8, 6, "直接入力")

        Grid.Set_KetaMoji(9, "#0.000", True)
        Grid.Set_CellTVal(9, 6, "直接入力")

        Grid.Set_KetaMoji(10, "#0.000", True)
        Grid.Set_CellTVal(10, 6, "直接入力")

        Grid.Columns(0).Width = 228
        Grid.Columns(1).Width = 60
        Grid.Columns(2).Width = 82
        Grid.Columns(3).Width = 228
        Grid.Columns(4).Width = 72
        Grid.Columns(4).DefaultCellStyle.Font = Include.moFnt
        Grid.Columns(5).Width = 82
        Grid.Columns(6).Width = 82
        Grid.Columns(7).Width = 65
        Grid.Columns(8).Width = 65
        Grid.Columns(9).Width = 65
        Grid.Columns(10).Width = 65

        ' Help texts are set only for the first six columns; columns 6 to 10 have none.
        Grid.AEC_HelpMsgTxt(0, 0) = "フレーム計算における上部工の断面の取り方を指定します"
        Grid.AEC_HelpMsgTxt(1, 0) = "フレーム計算に用いる杭諸元を杭列における杭本数で指定します"
        Grid.AEC_HelpMsgTxt(2, 0) = "フレーム計算に用いる杭諸元を杭列における杭本数入力画面を開きます"
        Grid.AEC_HelpMsgTxt(3, 0) = "設計震度の設定方法を指定します"
        Grid.AEC_HelpMsgTxt(4, 0) = "設計震度を入力します"
        Grid.AEC_HelpMsgTxt(5, 0) = "加速度応答スペクトルによる設計震度の算定画面を開きます"

        Grid.AEC_SelectCellColor_Flg = True
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True

        '2011.2.20-------------------------------------end

    End Sub

    ''' <summary>
    ''' Fills the grid from the Blgdata.Cal arrays; the reverse of Get_Grid_CalJoken_Data, with the
    ''' same sidx table from grid row to data slot.
    ''' </summary>
    Public Sub Set_Grid_CalJoken_Data(ByVal Grid As AEC_GRID)

        Dim ct As Integer
        ' Maps grid row to data slot: row 0 to 1, row 1 to 3, row 2 to 0, row 3 to 2. The visible
        ' rows 0 and 2 therefore show slots 1 and 0.
        Dim sidx(3) As Integer
        sidx(0) = 1
        sidx(1) = 3
        sidx(2) = 0
        sidx(3) = 2

        For ct = 0 To 3

            ' Only 0 selects the first option; any other value shows the second.
            If Blgdata.Cal.SW_NK(sidx(ct)) = 0 Then
                Grid.Rows(ct).Cells(0).Value = "上部工を杭列毎に分担して検討"                 '上部工の分担杭
            Else
                Grid.Rows(ct).Cells(0).Value = "上部工全体で検討"
            End If

            '杭本数の変更（画像セル）と本数設定ボタン
            Grid.AEC_Img_Value(ct, 1) = (Blgdata.Cal.sw_KuiNum(sidx(ct)) <> 0)
            Grid.AEC_Set_Image(ct, 1)
            Grid.Set_DisableButtonEnabled(ct, 2, Grid.AEC_Img_Value(ct, 1))

            If Blgdata.Cal.sw_Jsn(sidx(ct)) = 0 Then
                Grid.Rows(ct).Cells(3).Value = "直接入力"
            Else
                Grid.Rows(ct).Cells(3).Value = "加速度応答スペクトルより計算"
            End If
            ' Jsn2007 of 0.2 is shown as "0.200".
            Grid.Rows(ct).Cells(4).Value = Format(Blgdata.Cal.Jsn2007(sidx(ct)), "#0.000")   '地震時設計震度(性能2007)

        Next

        Grid.Set_GridofCellEditData()

    End Sub

    Public Sub Get_Grid_CalJoken_Data(ByVal Grid As AEC_GRID)

        Dim ct As Integer
        Dim sidx(3) As Integer
        sidx(0) = 1
        sidx(1) = 3
        sidx(2) = 0
        sidx(3) = 2

        ' Commits any cell still being edited so that the value typed last is the one read below.
        Grid.EndEdit()

        For ct = 0 To 3

            ' This is an exact text match; any other content, including an empty cell, stores 1.
            If Grid.Rows(ct).Cells(0).Value = "上部工を杭列毎に分担して検討" Then
                Blgdata.Cal.SW_NK(sidx(ct)) = 0                                      '上部工の分担杭
            Else
                Blgdata.Cal.SW_NK(sidx(ct)) = 1                                      '上部工の分担杭
            End If

            ' False stores 0 and anything else stores 1, in the same slot that
            ' Set_Grid_CalJoken_Data reads to set the image.
            If Grid(ct, 1) = False Then
                Blgdata.Cal.sw_KuiNum(sidx(ct)) = 0                                  '杭本数
            Else
                Blgdata.Cal.sw_KuiNum(sidx(ct)) = 1
            End If

            ' sw_Jsn is written only when S_Sekkei is 2 or 3; for other values the stored setting
            ' is kept, whatever column 3 shows.
            If Blgdata.Kihon.S_Sekkei = 2 Or Blgdata.Kihon.S_Sekkei = 3 Then            '基準法2001 or 性能2007
                If Grid.Rows(ct).Cells(3).Value = "直接入力" Then                        '性能2007:C0_Jが直接入力
                    Blgdata.Cal.sw_Jsn(sidx(ct)) = 0
                Else
                    Blgdata.Cal.sw_Jsn(sidx(ct)) = 1
                End If
            End If
            ' Val reads the leading number, so "0.150" gives 0.15 and text that does not start
            ' with a number gives 0.
            Blgdata.Cal.Jsn2007(sidx(ct)) = Val(Grid.Rows(ct).Cells(4).Value)       '地震時設計震度(性能2007)

        Next

    End Sub

End Class
