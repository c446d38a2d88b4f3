' Part of a Windows Forms dialog that edits load-case names and partial-factor condition names in
' two grids, and checks whether calculation settings have changed. Each grid has three routines. A
' layout routine sets the headers, the row and column sizes and the grid's outer size. A Set
' routine copies names from Blgdata into the cells, and a Get routine commits any pending edit and
' writes the cells back into Blgdata. The layout routine must run before its Set routine, because
' the Set routine uses the rows and columns the layout creates and overwrites some of its row
' captions. ChkTabData_Cal compares the working data in Blgdata and Pile with the copies in
' Chk_Blg and CKui, field by field, and returns -1 if anything differs.
Option Explicit On
Partial Public Class FrmM_CalJkn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lays out the case-name grid with 7 rows and the columns created by
    ''' Set_GridofRowCount_TxtAll(4), then sizes the control to its headers plus all cells. With
    ''' four columns, the width is 240 + 155 × 4 = 860 and the height is 25 + 21 × 7 = 172.
    ''' </summary>
    Private Sub Set_Grid_CaseName(ByVal Grid As AEC_GRID)
        Dim wRow As Integer
        Dim w_Column As Integer
        Dim w_W As Single
        Dim w_H As Single

        ' Header height resizing is disabled because the header height is read into w_H just
        ' below; an auto-sized header could differ from the value used for the control height.
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.ColumnHeadersHeight = 25
        Grid.RowHeadersWidth = 240
        Grid.BorderStyle = BorderStyle.None
        w_W = Grid.RowHeadersWidth
        w_H = Grid.ColumnHeadersHeight

        '選択モード
        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect

        ' Columns 0 to 3 must exist after this call, since they are addressed by index below. The
        ' row count is then set to 7 to match the seven load cases and the 0 to 6 loops in the Set
        ' and Get routines.
        Grid.Set_GridofRowCount_TxtAll(4)
        Grid.RowCount = 7
        For wRow = 0 To Grid.RowCount - 1
            Grid.Rows(wRow).Height = 21
        Next
        For w_Column = 0 To Grid.Columns.Count - 1
            ' Every column gets the same width, which the size formula below relies on when it
            ' multiplies column 0's width by the column count.
            Grid.Columns(w_Column).Width = 155
            ' Help text is attached to row 0 of each column and appears in the status strip label
            ' once AEC_HelpMsgFlag is set.
            Grid.AEC_HelpMsgTxt(w_Column, 0) = "検討条件の名称を変更します"
        Next
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True

        '全体セグリットの大きさを変更
        '横幅
        w_W += Grid.Columns(0).Width * Grid.Columns.Count
        '高さ
        w_H += Grid.Rows(0).Height * Grid.RowCount
        ' The sizes are summed as Single and rounded to whole pixels by CInt.
        Grid.Width = CInt(w_W)
        Grid.Height = CInt(w_H)

        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight	'カラムヘッダー位置

        Grid.TopLeftHeaderCell.Value = "検討条件名称"

        ' These captions match the S_Sekkei 2 or 3 wording. Set_Grid_CaseName_Data rewrites rows
        ' 0, 1 and 3 afterwards according to that setting.
        Grid.Rows(0).HeaderCell.Value = "永続状態"
        Grid.Rows(1).HeaderCell.Value = "レベル1地震動"
        Grid.Rows(2).HeaderCell.Value = "クレーン設置時"
        Grid.Rows(3).HeaderCell.Value = "クレーン設置時(レベル1地震動)"
        Grid.Rows(4).HeaderCell.Value = "牽引時"
        Grid.Rows(5).HeaderCell.Value = "接岸時"
        Grid.Rows(6).HeaderCell.Value = "暴風時"

        ' These column indices 0 to 3 are the first index of Kj_Nm in the Set and Get routines.
        Grid.Columns(0).HeaderText = "法線平行方向１"
        Grid.Columns(1).HeaderText = "法線平行方向２"
        Grid.Columns(2).HeaderText = "法線直角方向１"
        Grid.Columns(3).HeaderText = "法線直角方向２"

    End Sub
    ''' <summary>
    ''' Fills the case-name grid from Blgdata and hides the columns whose calculation is switched
    ''' off. Set_Grid_CaseName must have run first so that 7 rows and 4 columns exist.
    ''' </summary>
    Private Sub Set_Grid_CaseName_Data(ByVal Grid As AEC_GRID)
        Dim i As Integer
        Dim j As Integer
        Dim sw_kaeta(3) As Integer

        ' Maps each grid column to an index in Kihon.sw_Cal: column 0 uses sw_Cal(1), column 1
        ' uses sw_Cal(3), column 2 uses sw_Cal(0) and column 3 uses sw_Cal(2). For example, if
        ' sw_Cal(3) is 0, column 1 is hidden, although its names are still loaded.
        sw_kaeta(0) = 1
        sw_kaeta(1) = 3
        sw_kaeta(2) = 0
        sw_kaeta(3) = 2

        ' When S_Sekkei is 2 or 3, the captions from the layout routine are written again. Any
        ' other value, including 0, switches rows 0, 1 and 3 to the alternative wording. Rows 2,
        ' 4, 5 and 6 keep the same captions in both cases.
        If Blgdata.Kihon.S_Sekkei = 2 Or Blgdata.Kihon.S_Sekkei = 3 Then

            Grid.Rows(0).HeaderCell.Value = "永続状態"
            Grid.Rows(1).HeaderCell.Value = "レベル1地震動"
            Grid.Rows(3).HeaderCell.Value = "クレーン設置時(レベル1地震動)"
        Else
            'H30.5.25
            Grid.Rows(0).HeaderCell.Value = "常時"
            Grid.Rows(1).HeaderCell.Value = "地震時"
            Grid.Rows(3).HeaderCell.Value = "クレーン設置時(地震時)"
        End If

        'データセット
        For i = 0 To 3
            For j = 0 To 6
                ' Kj_Nm is indexed (column, row): the first index is the grid column 0 to 3 and
                ' the second is the load-case row 0 to 6. This is the reverse of the grid's
                ' Rows(j).Cells(i) order.
                Grid.Rows(j).Cells(i).Value = Blgdata.Kj_Nm(i, j)
            Next j
        Next i

        ' Hiding a column keeps its cell values, so Get_Grid_CaseName_Data still writes hidden
        ' columns back unchanged.
        For i = 0 To 3
            If Blgdata.Kihon.sw_Cal(sw_kaeta(i)) = 0 Then
                Grid.Columns(i).Visible = False
            Else
                Grid.Columns(i).Visible = True
            End If
        Next

        ' Any exception while clearing the initial highlight is caught and ignored, so the
        ' selection step cannot stop the grid from being filled.
        Try
            '(2)選択状態の初期化(CurrentCellのSelected変更／既定値の適用後に実施)
            If Not IsNothing(Grid.CurrentCell) Then
                ' This is skipped when the grid has no current cell, for example when every column
                ' is hidden.
                Grid.CurrentCell.Selected = False       '現在のセルを未選択状態に
                Grid.CurrentRow.Selected = False        '現在のセルがある行を未選択状態に
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Writes all 4 × 7 cells back into Kj_Nm, including cells in hidden columns, using the same
    ''' (column, row) indexing as the Set routine.
    ''' </summary>
    Private Sub Get_Grid_CaseName_Data(ByVal Grid As AEC_GRID)
        Dim i As Integer
        Dim j As Integer

        ' EndEdit commits the cell still being edited. Without it, the last typed text would stay
        ' in the editing control and the previous value would be stored.
        Grid.EndEdit()

        For i = 0 To 3
            For j = 0 To 6
                Blgdata.Kj_Nm(i, j) = Grid.Rows(j).Cells(i).Value
            Next j
        Next i

    End Sub

    ''' <summary>
    ''' Uses the same layout scheme as the case-name grid for three partial-factor rows and the
    ''' columns from Set_GridofRowCount_TxtAll(1). With one column, the width is 240 + 140 = 380 and
    ''' the height is 20 + 16 × 3 = 68.
    ''' </summary>
    Private Sub Set_Grid_BKS_Name(ByVal Grid As AEC_GRID)
        Dim wRow As Integer
        Dim w_Column As Integer
        Dim w_W As Single
        Dim w_H As Single

        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.ColumnHeadersHeight = 20
        Grid.RowHeadersWidth = 240
        Grid.BorderStyle = BorderStyle.None
        w_W = Grid.RowHeadersWidth
        w_H = Grid.ColumnHeadersHeight

        '選択モード
        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect

        Grid.Set_GridofRowCount_TxtAll(1)
        ' Three rows match the 0 to 2 loops over BK_Nm in the Set and Get routines, which only
        ' read and write column 0.
        Grid.RowCount = 3
        For wRow = 0 To Grid.RowCount - 1
            Grid.Rows(wRow).Height = 16
        Next
        For w_Column = 0 To Grid.Columns.Count - 1
            Grid.Columns(w_Column).Width = 140
            ' The help text is set per column on row 0, as in the case-name grid, and shares the
            ' same status strip label.
            Grid.AEC_HelpMsgTxt(w_Column, 0) = "部分係数の条件名称を変更します"
        Next
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True

        '全体セグリットの大きさを変更
        '横幅
        w_W += Grid.Columns(0).Width * Grid.Columns.Count
        '高さ
        w_H += Grid.Rows(0).Height * Grid.RowCount
        Grid.Width = CInt(w_W)
        Grid.Height = CInt(w_H)

        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight	'カラムヘッダー位置

        Grid.TopLeftHeaderCell.Value = "部分係数条件名称"

        Grid.Rows(0).HeaderCell.Value = "船舶の作用による変動状態及びクレーン作業時"
        Grid.Rows(1).HeaderCell.Value = "　　　　　　　 レベル1地震動による変動状態"
        Grid.Rows(2).HeaderCell.Value = "　　　　　　　  暴風時の作用による変動状態"

    End Sub

    ''' <summary>
    ''' Copies the three BK_Nm names into column 0, then clears the selection highlight.
    ''' </summary>
    Private Sub Set_Grid_BKS_Name_Data(ByVal Grid As AEC_GRID)
        Dim i As Integer

        For i = 0 To 2
            Grid.Rows(i).Cells(0).Value = Blgdata.BK_Nm(i)
        Next i

        Try
            '(2)選択状態の初期化(CurrentCellのSelected変更／既定値の適用後に実施)
            Grid.CurrentCell = Grid.Item(0, 0)
            ' Unlike the case-name routine, this one first makes cell (0, 0) current, so there is
            ' a cell to deselect. If that assignment throws, the catch leaves the selection as it
            ' is.
            Grid.CurrentCell.Selected = False       '現在のセルを未選択状態に
            Grid.CurrentRow.Selected = False        '現在のセルがある行を未選択状態に
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Mirrors the Set routine: it commits the pending edit, then copies rows 0 to 2 of column 0
    ''' into BK_Nm.
    ''' </summary>
    Private Sub Get_Grid_BKS_Name_Data(ByVal Grid As AEC_GRID)
        Dim i As Integer

        Grid.EndEdit()

        For i = 0 To 2
            Blgdata.BK_Nm(i) = Grid.Rows(i).Cells(0).Value
        Next i

    End Sub
    'H28.12 流用･･･

    Public Function ChkTabData_Cal() As Integer
        Dim i, ii As Integer    'H30.5 追加 カウント用
        Dim j, jj As Integer    'H30.5 追加 カウント用
        Dim k, kk As Integer    'H30.5 追加 カウント用
        Dim l, ll As Integer    'H30.5
        Dim err As Integer

        ' err starts at 0 and is only ever set to -1, never reset. So the function returns 0 only
        ' if every comparison below finds equal values, and all comparisons still run after the
        ' first difference.
        err = 0

        '鋼管杭の継杭タブのチェック
        If Blgdata.KuiSun.KuiTop <> Chk_Blg.KuiSun.KuiTop Then err = -1
        '継手板の材料
        If Blgdata.KuiSun.sw_FLM_BZ(0) <> Chk_Blg.KuiSun.sw_FLM_BZ(0) Then err = -1    '上杭
        If Blgdata.KuiSun.sw_FLM_BZ(1) <> Chk_Blg.KuiSun.sw_FLM_BZ(1) Then err = -1    '下杭
        '杭施工の自動設定
        If Blgdata.KuiSun.JijuSW <> Chk_Blg.KuiSun.JijuSW Then err = -1
        '杭施工自動設定の時 VFPとVKKの値
        If Blgdata.KuiSun.sw_VFP <> Chk_Blg.KuiSun.sw_VFP Then err = -1
        If Blgdata.KuiSun.sw_VKK <> Chk_Blg.KuiSun.sw_VKK Then err = -1
        '軸方向の継ぎ方
        If Blgdata.KuiSun.sw_KEI_BZ <> Chk_Blg.KuiSun.sw_KEI_BZ Then err = -1
        '杭頭変位の扱い
        If Blgdata.KuiSun.sw_FSK_BZ <> Chk_Blg.KuiSun.sw_FSK_BZ Then err = -1
        '変位の断層位置
        If Blgdata.KuiSun.sw_SIJ_BZ <> Chk_Blg.KuiSun.sw_SIJ_BZ Then err = -1
        '杭の柱脚モデル（２０１０以降は未使用）
        If Blgdata.KuiSun.Ork_st <> Chk_Blg.KuiSun.Ork_st Then err = -1
        '杭の柱脚モデル（２０１０以降）（横断面検討用）
        If Blgdata.KuiSun.Zakutu <> Chk_Blg.KuiSun.Zakutu Then err = -1
        '地盤による拘束
        '杭の柱脚モデル（２０１０以降） 部材耐力照査用
        If Blgdata.KuiSun.Zkt_Bt <> Chk_Blg.KuiSun.Zkt_Bt Then err = -1
        '地震時水平地盤反力度の低減係数
        If Blgdata.KuiSun.sw_Lyz <> Chk_Blg.KuiSun.sw_Lyz Then err = -1
        '径方向鉄筋拘束
        If Blgdata.KuiSun.sw_Neire <> Chk_Blg.KuiSun.sw_Neire Then err = -1
        '径方向鉄筋拘束ばね係数
        If Blgdata.KuiSun.X_Neire(0) <> Chk_Blg.KuiSun.X_Neire(0) Then err = -1
        If Blgdata.KuiSun.X_Neire(1) <> Chk_Blg.KuiSun.X_Neire(1) Then err = -1
        '根入れ上限深さ(H28追加)
        If Blgdata.KuiSun.Dmn_kt <> Chk_Blg.KuiSun.Dmn_kt Then err = -1
        '根入れの考慮する中間層の深さ(H28追加)
        If Blgdata.KuiSun.Dmn_pt <> Chk_Blg.KuiSun.Dmn_pt Then err = -1

        '任意勾配施工
        If Blgdata.KuiSun.sw_KJj_BZ <> Chk_Blg.KuiSun.sw_KJj_BZ Then err = -1
        '耐力比による杭頭部分の設計鉄筋量の調整を行なう（H28追加）
        If Blgdata.KuiSun.sw_Bet_BZ <> Chk_Blg.KuiSun.sw_Bet_BZ Then err = -1
        'これより外力比により、鉄筋の添減を決定する杭種を指定する（H28追加）
        If Blgdata.KuiSun.sw_TgtNr <> Chk_Blg.KuiSun.sw_TgtNr Then err = -1
        'ＸＹ方向の複合を考慮してRC杭の設計断面力を求める(H29追加)
        If Blgdata.Cal.sw_Ks_Cal <> Chk_Blg.Cal.sw_Ks_Cal Then err = -1
        ' 風  荷  重
        If Blgdata.GPw.Wm <> Chk_Blg.GPw.Wm Then err = -1
        '設計水平震度Khsの補正を未満時に行なう(H28追加)
        '第１種地盤　　　　
        If Blgdata.Cal.SijiHan(0) <> Chk_Blg.Cal.SijiHan(0) Then err = -1
        '第２・３種地盤　　
        If Blgdata.Cal.SijiHan(1) <> Chk_Blg.Cal.SijiHan(1) Then err = -1
        '鋼管杭　製造上の長さの許容誤差の適用(H28追加)
        If Blgdata.Cal.sw_UKokn <> Chk_Blg.Cal.sw_UKokn Then err = -1
        '鋼管杭　鉛直力、曲げモーメント
        If Blgdata.KuiSun.sw_KvAc <> Chk_Blg.KuiSun.sw_KvAc Then err = -1
        '杭配置　方向(H28追加)
        If Blgdata.KuiSun.sw_OrkDsp <> Chk_Blg.KuiSun.sw_OrkDsp Then err = -1
        'Jsn_gk()  '(0) Verを選択（H29追加） (1) 2007耐力(2) 地震
        If Blgdata.Cal.sw_Jsn_gk <> Chk_Blg.Cal.sw_Jsn_gk Then err = -1

        'Jsn_H11()（H29追加）

        i = 0
        ' i is fixed at 0 here, so only JsnGyko(0) and the first row of Jsn_H11, entries (0,0) to
        ' (0,2), are compared.
        If Blgdata.Cal.JsnGyko(i) <> Chk_Blg.Cal.JsnGyko(i) Then err = -1

        For j = 0 To 2
            If Blgdata.Cal.Jsn_H11(i, j) <> Chk_Blg.Cal.Jsn_H11(i, j) Then err = -1
        Next j

        For i = 0 To 3
            ' Four entries of each array are compared, indices 0 to 3.
            If Blgdata.Cal.SW_NK(i) <> Chk_Blg.Cal.SW_NK(i) Then err = -1
            If Blgdata.Cal.sw_KuiNum(i) <> Chk_Blg.Cal.sw_KuiNum(i) Then err = -1
            If Blgdata.Cal.Jsn2007(i) <> Chk_Blg.Cal.Jsn2007(i) Then err = -1
        Next

        ' The per-pile comparison runs only when both pile counts match, so Pile and CKui are read
        ' over the same index range. jj runs from 1 to KuiCount(0) and kk from 1 to KuiCount(1).
        ' With counts 2 and 3, six positions are checked, each for Seko p, q and r (three entries
        ' each), s(0) and the Tob fields.
        If Blgdata.Kihon.KuiCount(0) = Chk_Blg.Kihon.KuiCount(0) And
                Blgdata.Kihon.KuiCount(1) = Chk_Blg.Kihon.KuiCount(1) Then

            For jj = 1 To Blgdata.Kihon.KuiCount(0)
                For kk = 1 To Blgdata.Kihon.KuiCount(1)
                    For ll = 0 To 2
                        If Pile(jj).KRow(kk).Seko.p(ll) <> CKui(jj).KRow(kk).Seko.p(ll) Then err = -1
                    Next
                    For ll = 0 To 2
                        If Pile(jj).KRow(kk).Seko.q(ll) <> CKui(jj).KRow(kk).Seko.q(ll) Then err = -1
                    Next
                    For ll = 0 To 2
                        If Pile(jj).KRow(kk).Seko.r(ll) <> CKui(jj).KRow(kk).Seko.r(ll) Then err = -1
                    Next
                    For ll = 0 To 0
                        ' The loop runs once, so only s(0) is compared.
                        If Pile(jj).KRow(kk).Seko.s(ll) <> CKui(jj).KRow(kk).Seko.s(ll) Then err = -1
                    Next
                    'H28.12.9
                    If Pile(jj).KRow(kk).Tob.Ume_Len <> CKui(jj).KRow(kk).Tob.Ume_Len Then err = -1
                    If Pile(jj).KRow(kk).Tob.OshiAtsu <> CKui(jj).KRow(kk).Tob.OshiAtsu Then err = -1
                    If Pile(jj).KRow(kk).Tob.HikiAtsu <> CKui(jj).KRow(kk).Tob.HikiAtsu Then err = -1
                    If Pile(jj).KRow(kk).Tob.TekkinOshi <> CKui(jj).KRow(kk).Tob.TekkinOshi Then err = -1
                    If Pile(jj).KRow(kk).Tob.TekkinHiki <> CKui(jj).KRow(kk).Tob.TekkinHiki Then err = -1
                    If Pile(jj).KRow(kk).Tob.Tekkin_h <> CKui(jj).KRow(kk).Tob.Tekkin_h Then err = -1
                    If Pile(jj).KRow(kk).Tob.Takasa_y <> CKui(jj).KRow(kk).Tob.Takasa_y Then err = -1
                    If Pile(jj).KRow(kk).Tob.A_sendan <> CKui(jj).KRow(kk).Tob.A_sendan Then err = -1
                    ' Entan is compared as its four separate elements (0,0), (0,1), (1,0) and
                    ' (1,1).
                    If Pile(jj).KRow(kk).Tob.Entan(0, 0) <> CKui(jj).KRow(kk).Tob.Entan(0, 0) Then err = -1
                    If Pile(jj).KRow(kk).Tob.Entan(0, 1) <> CKui(jj).KRow(kk).Tob.Entan(0, 1) Then err = -1
                    If Pile(jj).KRow(kk).Tob.Entan(1, 0) <> CKui(jj).KRow(kk).Tob.Entan(1, 0) Then err = -1
                    If Pile(jj).KRow(kk).Tob.Entan(1, 1) <> CKui(jj).KRow(kk).Tob.Entan(1, 1) Then err = -1
                    If Pile(jj).KRow(kk).Tob.Rib_N <> CKui(jj).KRow(kk).Tob.Rib_N Then err = -1
                    If Pile(jj).KRow(kk).Tob.Rib_L <> CKui(jj).KRow(kk).Tob.Rib_L Then err = -1
                    If Pile(jj).KRow(kk).Tob.Rib_B <> CKui(jj).KRow(kk).Tob.Rib_B Then err = -1
                Next
            Next
        End If

        '施工方法(別杭)
        If Blgdata.Cal.SekoHoHo <> Chk_Blg.Cal.SekoHoHo Then err = -1
        '中間層が存在する場合の施工方法(別杭)
        If Blgdata.Cal.NakaHoHo <> Chk_Blg.Cal.NakaHoHo Then err = -1
        '中間層の施工方法（H29 追加)
        If Blgdata.Cal.Naka2019 <> Chk_Blg.Cal.Naka2019 Then err = -1
        '中間層検討用断面荷重
        If Blgdata.Cal.Naka_Cal <> Chk_Blg.Cal.Naka_Cal Then err = -1
        '断面検討用断面荷重
        If Blgdata.Cal.Syumen <> Chk_Blg.Cal.Syumen Then err = -1
        '杭指定
        If Blgdata.KuiSun.KuiBne <> Chk_Blg.KuiSun.KuiBne Then err = -1
        'SW_Nd_Pil='杭本数の指定を行なう(H29追加)
        If Blgdata.Cal.sw_Nd_Pil <> Chk_Blg.Cal.sw_Nd_Pil Then err = -1
        'sw_smsl()='縦雑事項(X&Y方向)が入力されているか(H29追加)
        If Blgdata.Cal.sw_smsl <> Chk_Blg.Cal.sw_smsl Then err = -1
        'SW_CalBane(H29追加)
        If Blgdata.Cal.sw_CalBane <> Chk_Blg.Cal.sw_CalBane Then err = -1
        'SW_N2_ccl(H29追加)
        If Blgdata.Cal.sw_N2_ccl <> Chk_Blg.Cal.sw_N2_ccl Then err = -1
        '杭頭カット
        If Blgdata.KuiSun.KuiCut <> Chk_Blg.KuiSun.KuiCut Then err = -1
        '埋戻し有無(H28追加)
        If Blgdata.KuiSun.sw_Ume <> Chk_Blg.KuiSun.sw_Ume Then err = -1

        For i = 0 To 3
            ' Each of the four indices is checked in three arrays from two different groups, Cal
            ' and Gnk.
            If Blgdata.Cal.swKuiT(i) <> Chk_Blg.Cal.swKuiT(i) Then err = -1
            If Blgdata.Gnk.GnmaBK(i) <> Chk_Blg.Gnk.GnmaBK(i) Then err = -1
            If Blgdata.Cal.swWrms(i) <> Chk_Blg.Cal.swWrms(i) Then err = -1
        Next
        '部材耐力照査用水平荷重の単位
        If Blgdata.Cal.sw_Cskd <> Chk_Blg.Cal.sw_Cskd Then err = -1
        If Blgdata.Cal.jg_Cskd <> Chk_Blg.Cal.jg_Cskd Then err = -1
        '一次設計の地震时接地圧
        '一次設計用杭反力
        If Blgdata.Cal.sw_GmKT <> Chk_Blg.Cal.sw_GmKT Then err = -1
        If Blgdata.Cal.jg_GmKT <> Chk_Blg.Cal.jg_GmKT Then err = -1
        '小数点表示(H28追加)
        If Blgdata.Cal.Keta <> Chk_Blg.Cal.Keta Then err = -1

        '杭基礎の計算手法　MODE0:2005　MODE1:2011　MODE2:2017
        If Blgdata.sw_Kj <> Chk_Blg.sw_Kj Then err = -1
        '地震時杭体断面力の算定方法(H30追加)
        If Blgdata.Cal.sw_JKsw <> Chk_Blg.Cal.sw_JKsw Then err = -1

        'Kj_Nm() 検討条件0～6番の名称(1が地震時とする)
        For i = 0 To 3
            ' All four name columns are compared, so a change made in any column of the
            ' case-name grid makes this function return -1.
            For j = 0 To 6
                If Blgdata.Kj_Nm(i, j) <> Chk_Blg.Kj_Nm(i, j) Then err = -1
            Next
        Next

        '地盤情報の杭先端深度に杭長が表示される
        If Blgdata.Cal.sw_As <> Chk_Blg.Cal.sw_As Then err = -1
        '地盤情報の杭先端N値を指定する
        If Blgdata.Cal.sw_Zs <> Chk_Blg.Cal.sw_Zs Then err = -1
        '同一条件として入力　master 00 , 01 =杭情報3 , 4
        For i = 0 To 1
            If Blgdata.sw_cpy_Cal(i) <> Chk_Blg.sw_cpy_Cal(i) Then err = -1
        Next

        For i = 0 To 3
            '杭の許容応力度
            '応力計算式で求める杭断面性能
            If Blgdata.Spc(i).Cal_Sp <> Chk_Blg.Spc(i).Cal_Sp Then err = -1
            If Blgdata.Spc(i).Cal_Fp <> Chk_Blg.Spc(i).Cal_Fp Then err = -1
            If Blgdata.Spc(i).J_Chymn <> Chk_Blg.Spc(i).J_Chymn Then err = -1  'H29.5 追加
            If Blgdata.Spc(i).sw_Khx2 <> Chk_Blg.Spc(i).sw_Khx2 Then err = -1
            If Blgdata.Spc(i).sw_CSnd <> Chk_Blg.Spc(i).sw_CSnd Then err = -1

            If Blgdata.Spc(i).Gensui <> Chk_Blg.Spc(i).Gensui Then err = -1

            If Blgdata.Spc(i).Time_I <> Chk_Blg.Spc(i).Time_I Then err = -1

            If Blgdata.Spc(i).max_Ag <> Chk_Blg.Spc(i).max_Ag Then err = -1

            ' The samples are compared only when both sides have the same count np, so the loop
            ' from 0 to np - 1 reads the same indices on both sides. A different count marks a
            ' change without reading any samples, and np = 0 compares none. Example: np = 3 on
            ' both sides checks Tim(0) to Tim(2) and Gal(0) to Gal(2).
            If Blgdata.Spc(i).np <> Chk_Blg.Spc(i).np Then
                err = -1
            Else
                For j = 0 To Blgdata.Spc(i).np - 1
                    If Blgdata.Spc(i).Tim(j) <> Chk_Blg.Spc(i).Tim(j) Then err = -1
                    If Blgdata.Spc(i).Gal(j) <> Chk_Blg.Spc(i).Gal(j) Then err = -1
                Next j
            End If
            '入力地震波　地震記録
            If Blgdata.Spc(i).TimData <> Chk_Blg.Spc(i).TimData Then err = -1
            If Blgdata.Spc(i).GalData <> Chk_Blg.Spc(i).GalData Then err = -1
            If Blgdata.Spc(i).SndData <> Chk_Blg.Spc(i).SndData Then err = -1

        Next i

        ' The result is 0 when nothing changed and -1 otherwise; the function never returns any
        ' other value.
        ChkTabData_Cal = err

    End Function
End Class
