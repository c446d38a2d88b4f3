' Moves the pile-tab settings of the form between its controls and the shared structures Blgdata
' and Pile, and reports whether they differ from Chk_Blg and CKui. GetTabData_Kui reads option
' buttons, text boxes, check boxes, combo boxes and the two GridofFsk grids into Blgdata and the
' current pile's Fsk rows. SetTabData_Kui writes the same values back to the controls.
' ChkTabData_Kui and ChkTabData_Hky compare only the stored structures, not the controls, so edits
' show up as changes only after GetTabData_Kui has run. KuHNum(2) and kuiNum(2) choose which Pile
' row the grids read from and write to.
Option Explicit On

Imports System.Math
Imports Wellerex.KoteiCls
Imports Wellerex.KoteiCls.ClsCommand
Partial Public Class FrmM_KuiSun
    Inherits System.Windows.Forms.Form

    '************************************
    'リプログリッドよりfskデーター取得   *
    'リプログリッドよりfskデータをセット *
    '************************************

    Public Sub Get_Grid_Fsk_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal KHN As Integer, ByVal KuN As Integer)
        ' Copies the grid's leading complete rows into Fsk(Index) of pile KHN, row KuN, and sets
        ' Np to the number of rows taken.
        Dim i As Integer
        Dim cou As Integer = 0
        ' Commits any cell still being edited, so the loops below read the edited text and not the
        ' value from before the edit.
        Grid.EndEdit()
        ' Counts leading rows until one has an empty column 0 or column 2. For example, with rows
        ' 0 and 1 complete and row 2 missing its column 2 value, cou is 2, and row 3 is ignored
        ' even if it is filled.
        For i = 0 To Grid.Rows.Count - 1
            If Not (Grid.Rows(i).Cells(0).Value <> "" And Grid.Rows(i).Cells(2).Value <> "") Then
                Exit For
            End If
            cou = cou + 1
        Next

        ' A negative pile or row index skips the write entirely, so nothing in Pile changes and
        ' the counted rows are discarded.
        If KHN >= 0 And KuN >= 0 Then
            ' Np is set before the loop because it is the loop's upper bound; rows beyond the new
            ' Np keep their old array contents but fall outside the count.
            If cou <> Pile(KHN).KRow(KuN).Fsk(Index).Np Then
                Pile(KHN).KRow(KuN).Fsk(Index).Np = cou
            End If
            For i = 0 To Pile(KHN).KRow(KuN).Fsk(Index).Np - 1
                Pile(KHN).KRow(KuN).Fsk(Index).LvMj(i) = Grid.Rows(i).Cells(0).Value
                ' The two fixed level names get their own switch values (2 and 1); any other text
                ' is treated as a numeric level (0) whose height comes from column 1.
                If Pile(KHN).KRow(KuN).Fsk(Index).LvMj(i) = "上部工下端" Then
                    Pile(KHN).KRow(KuN).Fsk(Index).LvSW(i) = 2
                ElseIf Pile(KHN).KRow(KuN).Fsk(Index).LvMj(i) = "仮想地表面" Then
                    Pile(KHN).KRow(KuN).Fsk(Index).LvSW(i) = 1
                Else
                    Pile(KHN).KRow(KuN).Fsk(Index).LvSW(i) = 0
                    ' LvHe is read only in the numeric case, so for the two named levels LvHe(i)
                    ' keeps whatever value it already had. Val of non-numeric text gives 0.
                    Pile(KHN).KRow(KuN).Fsk(Index).LvHe(i) = Val(Grid.Rows(i).Cells(1).Value)
                End If
                ' Val reads the leading number of the cell text; for example, "1.5" gives 1.5 and
                ' "abc" gives 0.
                Pile(KHN).KRow(KuN).Fsk(Index).DVal(i) = Val(Grid.Rows(i).Cells(2).Value)
                ' Only the exact text 電気防食 gives 1. Any other text, including an empty cell,
                ' counts as no protection (0).
                If Grid.Rows(i).Cells(3).Value = "電気防食" Then
                    Pile(KHN).KRow(KuN).Fsk(Index).Bosk(i) = 1
                Else
                    Pile(KHN).KRow(KuN).Fsk(Index).Bosk(i) = 0
                End If
            Next
        End If
    End Sub


    ''' <summary>
    ''' Option Opt_gm0106 enables Panel28 and tells Set_Grid_KuiSun_Data to use its True mode;
    ''' otherwise the panel is disabled and the grid is set up with False.
    ''' </summary>
    Private Sub Set_Tbp_Enabled()
        '打止方法
        If Opt_gm0106.Checked Then
            Panel28.Enabled = True
            Set_Grid_KuiSun_Data(GridofKuiSun, True)
        Else
            Panel28.Enabled = False
            Set_Grid_KuiSun_Data(GridofKuiSun, False)
        End If
    End Sub

    ''' <summary>
    ''' Each setting is stored from one option button of its pair, with the checked button's value
    ''' and the other value in every other case. Set_Tbp_Enabled runs midway so the panel and grid
    ''' follow the current Opt_gm0106 state.
    ''' </summary>
    Public Sub GetTabData_Kui()
        Dim i As Integer
        '杭工法
        If Opt_gm0100.Checked Then
            Blgdata.KuiSun.KuiTob = 0   '正回転
        Else
            Blgdata.KuiSun.KuiTob = 1   '逆回転
        End If
        '埋設方法
        If Opt_gm0103.Checked Then
            Blgdata.KuiSun.KuiUme = 1
        Else
            Blgdata.KuiSun.KuiUme = 0
        End If
        '杭支持方法
        If Opt_gm0104.Checked Then
            Blgdata.KuiSun.KuiHky = 0
        Else
            Blgdata.KuiSun.KuiHky = 1
        End If
        '摩擦杭の打止基準方式
        If Opt_gm0106.Checked Then
            Blgdata.KuiSun.sw_Tbp = 0
        Else
            Blgdata.KuiSun.sw_Tbp = 1
        End If
        '打止方法
        Set_Tbp_Enabled()
        '打止方法
        If Opt_gm0110.Checked Then
            Blgdata.KuiSun.KuiTbp = 0
        Else
            Blgdata.KuiSun.KuiTbp = 1
        End If
        ' Val turns empty or non-numeric text into 0, so a blank box stores 0 and not an error.
        Blgdata.Kihon.Std_Fuk = Val(Txt_gm0107.Text)
        Blgdata.Kihon.Fck_Chk = Val(Txt_gm0106.Text)

        ' Pass i uses text boxes i*3 to i*3+2: indexes 0, 1 and 2 for i = 0, and 3, 4 and 5 for i
        ' = 1. GridofFsk(i) fills Fsk(i) of the current pile.
        For i = 0 To 1
            Blgdata.KuiSun.Denki_Ritsu(i) = Val(Txt_gm10(i * 3 + 0).Text)
            Blgdata.KuiSun.Denki_Nensu(i) = Val(Txt_gm10(i * 3 + 1).Text)
            Blgdata.KuiSun.Taiyo_Nensu(i) = Val(Txt_gm10(i * 3 + 2).Text)
            Get_Grid_Fsk_Data(GridofFsk(i), i, KuHNum(2), kuiNum(2))
        Next i

        '選定載荷計算
        If Opt_gm0108.Checked Then
            Blgdata.KuiSun.SltCal = 0
        Else
            Blgdata.KuiSun.SltCal = 1
        End If
        '基礎仕様コピー 杭
        If Chk_KC10(0).Checked = False Then
            Blgdata.sw_cpy_Kui(0) = 0
        Else
            Blgdata.sw_cpy_Kui(0) = 1
        End If
        '基礎仕様コピー 連杭
        If Chk_KC10(3).Checked = False Then
            Blgdata.sw_cpy_Kui(1) = 0
        Else
            Blgdata.sw_cpy_Kui(1) = 1
        End If
        'αとαt-nを異なる値にする。
        If Chk_gm0110.Checked = False Then
            Blgdata.KuiSun.KuiAny = 0
        Else
            Blgdata.KuiSun.KuiAny = 1
        End If
        '摩擦杭・杭内充填部
        If Chk_KC10(1).Checked = False Then
            Blgdata.sw_cpy_Fsk(0) = 0
        Else
            Blgdata.sw_cpy_Fsk(0) = 1
        End If
        '摩擦杭・地盤改良部
        If Chk_KC10(2).Checked = False Then
            Blgdata.sw_cpy_Fsk(1) = 0
        Else
            Blgdata.sw_cpy_Fsk(1) = 1
        End If

        ' SelectedIndex is -1 when nothing is selected, and that -1 is stored as is.
        Blgdata.Nm_cpy_Kui(0) = Cmb_gm0100.SelectedIndex
        Blgdata.Nm_cpy_Kui(1) = Cmb_gm0101.SelectedIndex
        Blgdata.Nm_cpy_Fsk(0) = Cmb_gm0102.SelectedIndex
        Blgdata.Nm_cpy_Fsk(1) = Cmb_gm0103.SelectedIndex

        ' Entries 2 and 3 mirror entries 0 and 1, so ChkTabData_Hky, which checks sw_cpy_Fsk(2)
        ' and (3), sees the same switches that this tab sets.
        For i = 0 To 1
            Blgdata.Nm_cpy_Fsk(i + 2) = Blgdata.Nm_cpy_Fsk(i)
            Blgdata.sw_cpy_Fsk(i + 2) = Blgdata.sw_cpy_Fsk(i)
        Next i

    End Sub

    ''' <summary>
    ''' Does the reverse of GetTabData_Kui, turning stored codes into checked options, formatted
    ''' text, grid contents and combo selections.
    ''' </summary>
    Public Sub SetTabData_Kui()
        Dim i As Integer
        '杭工法
        If Blgdata.KuiSun.KuiTob = 0 Then   '正回転
            Opt_gm0100.Checked = True
            ' Sel_Number and KUm_Number follow the stored pile method and burial codes, so they
            ' stay equal to the codes shown by the options.
            Sel_Number = 0
        Else                                '逆回転
            Opt_gm0101.Checked = True
            Sel_Number = 1
        End If

        '埋設方法
        If Blgdata.KuiSun.KuiUme = 0 Then
            Opt_gm0102.Checked = True
            KUm_Number = 0
        Else
            Opt_gm0103.Checked = True
            KUm_Number = 1
        End If

        '杭支持方法
        If Blgdata.KuiSun.KuiHky = 0 Then
            Opt_gm0104.Checked = True
        Else
            Opt_gm0105.Checked = True
        End If

        '摩擦杭の打止基準方式
        If Blgdata.KuiSun.sw_Tbp = 0 Then
            Opt_gm0106.Checked = True
        Else
            Opt_gm0107.Checked = True
        End If

        '打止方法表示
        If Blgdata.KuiSun.KuiTbp = 0 Then
            Opt_gm0110.Checked = True
        Else
            Opt_gm0111.Checked = True
        End If
        ' Passes the same flag that Set_Tbp_Enabled would pass, but Panel28.Enabled is not changed
        ' here.
        Set_Grid_KuiSun_Data(GridofKuiSun, Opt_gm0106.Checked)
        'αとαt-nを異なる値にする
        If KUIANYFLG = 0 Then
            Chk_gm0110.Visible = False
        Else
            Chk_gm0110.Visible = True
        End If
        If Blgdata.KuiSun.KuiAny = 0 Then
            Chk_gm0110.Checked = False
        Else
            Chk_gm0110.Checked = True
        End If
        ' "##0.0" shows one decimal place; for example, 12.345 is shown as 12.3 and 5 as 5.0.
        Txt_gm0107.Text = Format(Blgdata.Kihon.Std_Fuk, "##0.0")
        Txt_gm0106.Text = Format(Blgdata.Kihon.Fck_Chk, "##0.0")
        Set_Grid_KuiHky_Data(GridofKuiHky0)

        For i = 0 To 1
            ' "#0.00" shows two decimals, so 0.5 becomes 0.50; the two year counts use "##0",
            ' which rounds to a whole number.
            Txt_gm10(i * 3 + 0).Text = Format(Blgdata.KuiSun.Denki_Ritsu(i), "#0.00")
            Txt_gm10(i * 3 + 1).Text = Format(Blgdata.KuiSun.Denki_Nensu(i), "##0")
            Txt_gm10(i * 3 + 2).Text = Format(Blgdata.KuiSun.Taiyo_Nensu(i), "##0")
            ' Fills GridofFsk(i) from Fsk(i) of the pile chosen by KuHNum(2) and kuiNum(2), the
            ' same pile that GetTabData_Kui writes back to.
            Set_Grid_Fsk_Data(GridofFsk(i), i, KuHNum(2), kuiNum(2))
        Next i

        '選定載荷計算
        If Blgdata.KuiSun.SltCal = 0 Then
            Opt_gm0108.Checked = True
        Else
            Opt_gm0109.Checked = True
        End If
        '基礎仕様コピー 杭
        If Blgdata.sw_cpy_Kui(0) = 0 Then
            Chk_KC10(0).Checked = False
        Else
            Chk_KC10(0).Checked = True
        End If
        '基礎仕様コピー 連杭
        If Blgdata.sw_cpy_Kui(1) = 0 Then
            Chk_KC10(3).Checked = False
        Else
            Chk_KC10(3).Checked = True
        End If
        '摩擦杭・杭内充填部
        If Blgdata.sw_cpy_Fsk(0) = 0 Then
            Chk_KC10(1).Checked = False
        Else
            Chk_KC10(1).Checked = True
        End If
        '摩擦杭・地盤改良部
        If Blgdata.sw_cpy_Fsk(1) = 0 Then
            Chk_KC10(2).Checked = False
        Else
            Chk_KC10(2).Checked = True
        End If

        ' A stored index past the end of the list, for example 5 when only 3 items remain, falls
        ' back to item 0. A stored -1 passes the test and clears the selection.
        If Cmb_gm0100.Items.Count > Blgdata.Nm_cpy_Kui(0) Then
            Cmb_gm0100.SelectedIndex = Blgdata.Nm_cpy_Kui(0) '基礎仕様コピー 杭
        Else
            Cmb_gm0100.SelectedIndex = 0                     '基礎仕様コピー 杭
        End If
        If Cmb_gm0101.Items.Count > Blgdata.Nm_cpy_Kui(1) Then
            Cmb_gm0101.SelectedIndex = Blgdata.Nm_cpy_Kui(1) '基礎仕様コピー 連杭
        Else
            Cmb_gm0101.SelectedIndex = 0                     '基礎仕様コピー 連杭
        End If
        If Cmb_gm0102.Items.Count > Blgdata.Nm_cpy_Fsk(0) Then
            Cmb_gm0102.SelectedIndex = Blgdata.Nm_cpy_Fsk(0) '基礎仕様コピー 杭内充填部
        Else
            Cmb_gm0102.SelectedIndex = 0                     '基礎仕様コピー 杭内充填部
        End If
        If Cmb_gm0103.Items.Count > Blgdata.Nm_cpy_Fsk(1) Then
            Cmb_gm0103.SelectedIndex = Blgdata.Nm_cpy_Fsk(1) '基礎仕様コピー 地盤改良部
        Else
            Cmb_gm0103.SelectedIndex = 0                     '基礎仕様コピー 地盤改良部
        End If
        ' Passed ByRef, so the shared Sel_CmbP_Index field itself is updated from the selection
        ' just restored.
        Set_Sel_CmbP_Index(Sel_CmbP_Index)
    End Sub
    ''' <summary>
    ''' Sets Index to the combo selection of the current tab when that tab's copy check box is
    ''' ticked, and to -1 otherwise; any tab other than 0 or 1 leaves Index unchanged.
    ''' </summary>
    Private Sub Set_Sel_CmbP_Index(ByRef Index As Integer)
        Select Case Tab_C001.SelectedIndex
            Case 0
                If Chk_KC10(0).Checked Then Index = Cmb_gm0100.SelectedIndex Else Index = -1
            Case 1
                If Chk_KC10(3).Checked Then Index = Cmb_gm0101.SelectedIndex Else Index = -1
        End Select
    End Sub

    ''' <summary>
    ''' Returns -1 if any pile method setting or pile shape value in Blgdata or Pile differs from
    ''' Chk_Blg or CKui, and 0 if none differ. It runs every check instead of stopping at the first
    ''' difference.
    ''' </summary>
    Public Function ChkTabData_Kui() As Integer
        Dim k As Integer
        Dim ii As Integer
        Dim i As Integer
        Dim d As Integer
        Dim JCd As Integer
        ChkTabData_Kui = 0

        ' Integer codes must match exactly; real values further down count as changed only when
        ' they differ by 0.001 or more.
        If Blgdata.KuiSun.KuiTob <> Chk_Blg.KuiSun.KuiTob Then ChkTabData_Kui = -1 '杭工法
        If Blgdata.KuiSun.KuiUme <> Chk_Blg.KuiSun.KuiUme Then ChkTabData_Kui = -1 '埋設方法
        If Blgdata.KuiSun.KuiHky <> Chk_Blg.KuiSun.KuiHky Then ChkTabData_Kui = -1 '杭支持方法
        If Blgdata.KuiSun.sw_Tbp <> Chk_Blg.KuiSun.sw_Tbp Then ChkTabData_Kui = -1 '摩擦杭の打止基準方式
        If Blgdata.KuiSun.KuiTbp <> Chk_Blg.KuiSun.KuiTbp Then ChkTabData_Kui = -1 '打止め方法

        For i = 0 To 1
            ' For example, 20.0004 against 20.0 differs by 0.0004 and counts as unchanged, while
            ' 20.002 counts as changed.
            If Abs(Blgdata.KuiSun.Taiyo_Nensu(i) - Chk_Blg.KuiSun.Taiyo_Nensu(i)) >= 0.001 Then ChkTabData_Kui = -1 '杭地方公共団体等の指針による耐用年数
            If Abs(Blgdata.KuiSun.Denki_Nensu(i) - Chk_Blg.KuiSun.Denki_Nensu(i)) >= 0.001 Then ChkTabData_Kui = -1
            If Abs(Blgdata.KuiSun.Denki_Ritsu(i) - Chk_Blg.KuiSun.Denki_Ritsu(i)) >= 0.001 Then ChkTabData_Kui = -1 '電気防食の電流利用率
        Next i

        '杭情報 & 杭リスト
        If Blgdata.Kihon.KuiCount(0) = Chk_Blg.Kihon.KuiCount(0) And _
           Blgdata.Kihon.KuiCount(1) = Chk_Blg.Kihon.KuiCount(1) Then
            ' Piles are indexed from 1 up to the counts. Each pile is compared only when both
            ' dimensions match, because a count change is already a difference.
            For k = 1 To Blgdata.Kihon.KuiCount(0)
                For ii = 1 To Blgdata.Kihon.KuiCount(1)

                    '杭形状 
                    For i = 0 To 1
                        If Pile(k).KRow(ii).Kui.kui(i) <> CKui(k).KRow(ii).Kui.kui(i) Then ChkTabData_Kui = -1

                        If Abs(Pile(k).KRow(ii).Kui.Atsusa(i) - CKui(k).KRow(ii).Kui.Atsusa(i)) >= 0.001 Then ChkTabData_Kui = -1
                    Next i

                    If Abs(Pile(k).KRow(ii).Kui.length - CKui(k).KRow(ii).Kui.length) >= 0.001 Then ChkTabData_Kui = -1
                    If Abs(Pile(k).KRow(ii).Kui.Keisya - CKui(k).KRow(ii).Kui.Keisya) >= 0.001 Then ChkTabData_Kui = -1
                    If Abs(Pile(k).KRow(ii).Kui.Kuikei - CKui(k).KRow(ii).Kui.Kuikei) >= 0.001 Then ChkTabData_Kui = -1
                    If Abs(Pile(k).KRow(ii).Kui.HenkaPos - CKui(k).KRow(ii).Kui.HenkaPos) >= 0.001 Then ChkTabData_Kui = -1
                    If Abs(Pile(k).KRow(ii).Kui.Teigen - CKui(k).KRow(ii).Kui.Teigen) >= 0.001 Then ChkTabData_Kui = -1

                    If Pile(k).KRow(ii).Kui.sw_JCl <> CKui(k).KRow(ii).Kui.sw_JCl Then ChkTabData_Kui = -1
                    If Abs(Pile(k).KRow(ii).Kui.Toshcy - CKui(k).KRow(ii).Kui.Toshcy) >= 0.001 Then ChkTabData_Kui = -1
                    If Abs(Pile(k).KRow(ii).Kui.m_dEss - CKui(k).KRow(ii).Kui.m_dEss) >= 0.001 Then ChkTabData_Kui = -1
                    If Abs(Pile(k).KRow(ii).Kui.m_dEjt - CKui(k).KRow(ii).Kui.m_dEjt) >= 0.001 Then ChkTabData_Kui = -1
                    If Pile(k).KRow(ii).Kui.KuiTbp <> CKui(k).KRow(ii).Kui.KuiTbp Then ChkTabData_Kui = -1
                    If Pile(k).KRow(ii).Kui.Ktlog <> CKui(k).KRow(ii).Kui.Ktlog Then
                        ChkTabData_Kui = -1
                    End If
                    '変断面杭の段数
                    If Pile(k).KRow(ii).Kui.Jtn_N <> CKui(k).KRow(ii).Kui.Jtn_N Then
                        ChkTabData_Kui = -1
                    Else
                        For JCd = 0 To Pile(k).KRow(ii).Kui.Jtn_N - 1

                            '変断面杭の各段高さ
                            If Abs(Pile(k).KRow(ii).Kui.JtnHyoko(JCd) - CKui(k).KRow(ii).Kui.JtnHyoko(JCd)) >= 0.001 Then ChkTabData_Kui = -1
                            '変断面杭の段範囲　0;側面摩擦力考慮外   1;側面摩擦力考慮内
                            If Pile(k).KRow(ii).Kui.Jtn_Hnti(JCd) <> CKui(k).KRow(ii).Kui.Jtn_Hnti(JCd) Then ChkTabData_Kui = -1

                        Next JCd
                    End If

                    If Pile(k).KRow(ii).Kui.Tgtsw <> CKui(k).KRow(ii).Kui.Tgtsw Then ChkTabData_Kui = -1
                    '変断面杭拡張  支持層の節数
                    If Pile(k).KRow(ii).Kui.Tgt_N <> CKui(k).KRow(ii).Kui.Tgt_N Then
                        ChkTabData_Kui = -1
                    Else
                        For JCd = 0 To Pile(k).KRow(ii).Kui.Tgt_N - 1
                            If Abs(Pile(k).KRow(ii).Kui.Tgt_Hyok(JCd) - CKui(k).KRow(ii).Kui.Tgt_Hyok(JCd)) >= 0.001 Then ChkTabData_Kui = -1
                            If Abs(Pile(k).KRow(ii).Kui.Tgt_Kuik(JCd) - CKui(k).KRow(ii).Kui.Tgt_Kuik(JCd)) >= 0.001 Then ChkTabData_Kui = -1
                            If Abs(Pile(k).KRow(ii).Kui.Tgt_Atsu(JCd) - CKui(k).KRow(ii).Kui.Tgt_Atsu(JCd)) >= 0.001 Then ChkTabData_Kui = -1
                            If Abs(Pile(k).KRow(ii).Kui.Tgt_Tegn(JCd) - CKui(k).KRow(ii).Kui.Tgt_Tegn(JCd)) >= 0.001 Then ChkTabData_Kui = -1

                            If Pile(k).KRow(ii).Kui.Tgt_Kuis(JCd) <> CKui(k).KRow(ii).Kui.Tgt_Kuis(JCd) Then ChkTabData_Kui = -1

                        Next JCd
                    End If

                    ' Only Fsk(1), filled from GridofFsk(1), is checked here; Fsk(0) is checked by
                    ' ChkTabData_Hky.
                    d = 1   '杭形式
                    If Pile(k).KRow(ii).Fsk(d).Np <> CKui(k).KRow(ii).Fsk(d).Np Then
                        ChkTabData_Kui = -1
                    Else
                        For JCd = 0 To Pile(k).KRow(ii).Fsk(d).Np - 1

                            If Abs(Pile(k).KRow(ii).Fsk(d).LvSW(JCd) - CKui(k).KRow(ii).Fsk(d).LvSW(JCd)) >= 0.001 Then ChkTabData_Kui = -1
                            If Abs(Pile(k).KRow(ii).Fsk(d).LvHe(JCd) - CKui(k).KRow(ii).Fsk(d).LvHe(JCd)) >= 0.001 Then ChkTabData_Kui = -1
                            If Abs(Pile(k).KRow(ii).Fsk(d).DVal(JCd) - CKui(k).KRow(ii).Fsk(d).DVal(JCd)) >= 0.001 Then ChkTabData_Kui = -1
                            If Abs(Pile(k).KRow(ii).Fsk(d).Bosk(JCd) - CKui(k).KRow(ii).Fsk(d).Bosk(JCd)) >= 0.001 Then ChkTabData_Kui = -1
                        Next JCd
                    End If
                Next ii
            Next k
        Else
            ' Different pile counts alone mark the tab as changed, without comparing any pile.
            ChkTabData_Kui = -1
        End If

        '基礎仕様コピー
        If Blgdata.sw_cpy_Kui(0) <> Chk_Blg.sw_cpy_Kui(0) Then ChkTabData_Kui = -1
        ' Only copy switch 0 for Kui is checked here, while both Fsk switches 0 and 1 are;
        ' ChkTabData_Hky checks the remaining entries.
        For d = 0 To 1
            If Blgdata.sw_cpy_Fsk(d) <> Chk_Blg.sw_cpy_Fsk(d) Then ChkTabData_Kui = -1
        Next d
        ' Assigning to the function name above and returning it here give the same value: 0 for no
        ' change, -1 for any change.
        Return ChkTabData_Kui

    End Function

    ''' <summary>
    ''' Returns -1 if any reinforcement setting, Fsk(0) row or related copy switch differs between
    ''' the stored data and Chk_Blg or CKui, and 0 otherwise.
    ''' </summary>
    Public Function ChkTabData_Hky() As Integer
        Dim k As Integer
        Dim ii As Integer
        Dim i As Integer
        Dim d As Integer
        Dim JCd As Integer
        ChkTabData_Hky = 0

        ' Std_Fuk and Fck_Chk come from Txt_gm0107 and Txt_gm0106 in GetTabData_Kui, and use the
        ' same 0.001 tolerance as the Kui check.
        If Abs(Blgdata.Kihon.Std_Fuk - Chk_Blg.Kihon.Std_Fuk) >= 0.001 Then ChkTabData_Hky = -1
        If Abs(Blgdata.Kihon.Fck_Chk - Chk_Blg.Kihon.Fck_Chk) >= 0.001 Then ChkTabData_Hky = -1

        If Blgdata.KuiSun.SltCal <> Chk_Blg.KuiSun.SltCal Then ChkTabData_Hky = -1 '選定載荷計算

        '杭情報 & 杭リスト
        If Blgdata.Kihon.KuiCount(0) = Chk_Blg.Kihon.KuiCount(0) And _
           Blgdata.Kihon.KuiCount(1) = Chk_Blg.Kihon.KuiCount(1) Then
            For k = 1 To Blgdata.Kihon.KuiCount(0)
                For ii = 1 To Blgdata.Kihon.KuiCount(1)

                    ' Every Hky field here is compared with exact inequality, without a tolerance,
                    ' so any difference at all counts as a change.
                    If Pile(k).KRow(ii).Hky.sw_Hokyo <> CKui(k).KRow(ii).Hky.sw_Hokyo Then ChkTabData_Hky = -1
                    If Pile(k).KRow(ii).Hky.HHyk_SW <> CKui(k).KRow(ii).Hky.HHyk_SW Then ChkTabData_Hky = -1
                    If Pile(k).KRow(ii).Hky.Hyoko(0) <> CKui(k).KRow(ii).Hky.Hyoko(0) Then ChkTabData_Hky = -1
                    If Pile(k).KRow(ii).Hky.Hyoko(1) <> CKui(k).KRow(ii).Hky.Hyoko(1) Then ChkTabData_Hky = -1
                    If Pile(k).KRow(ii).Hky.m_dEss <> CKui(k).KRow(ii).Hky.m_dEss Then ChkTabData_Hky = -1
                    If Pile(k).KRow(ii).Hky.H_Jiju <> CKui(k).KRow(ii).Hky.H_Jiju Then ChkTabData_Hky = -1
                    If Pile(k).KRow(ii).Hky.Atsu_S <> CKui(k).KRow(ii).Hky.Atsu_S Then ChkTabData_Hky = -1
                    If Pile(k).KRow(ii).Hky.Yst_nd <> CKui(k).KRow(ii).Hky.Yst_nd Then ChkTabData_Hky = -1
                    If Pile(k).KRow(ii).Hky.YstTgn <> CKui(k).KRow(ii).Hky.YstTgn Then ChkTabData_Hky = -1
                    If Pile(k).KRow(ii).Hky.Kzi <> CKui(k).KRow(ii).Hky.Kzi Then ChkTabData_Hky = -1
                    If Pile(k).KRow(ii).Hky.Atsu_C <> CKui(k).KRow(ii).Hky.Atsu_C Then ChkTabData_Hky = -1

                    If Pile(k).KRow(ii).Hky.TK_Num <> CKui(k).KRow(ii).Hky.TK_Num Then ChkTabData_Hky = -1
                    If Pile(k).KRow(ii).Hky.YkKb <> CKui(k).KRow(ii).Hky.YkKb Then ChkTabData_Hky = -1
                    If Pile(k).KRow(ii).Hky.Std_j <> CKui(k).KRow(ii).Hky.Std_j Then ChkTabData_Hky = -1
                    If Pile(k).KRow(ii).Hky.Std_h <> CKui(k).KRow(ii).Hky.Std_h Then ChkTabData_Hky = -1
                    If Pile(k).KRow(ii).Hky.W_C <> CKui(k).KRow(ii).Hky.W_C Then ChkTabData_Hky = -1

                    If Pile(k).KRow(ii).Hky.sw_Kei_S <> CKui(k).KRow(ii).Hky.sw_Kei_S Then ChkTabData_Hky = -1
                    If Pile(k).KRow(ii).Hky.KuiKei_S <> CKui(k).KRow(ii).Hky.KuiKei_S Then ChkTabData_Hky = -1

                    For JCd = 0 To 1

                        If Pile(k).KRow(ii).Hky.TKDan(JCd) <> CKui(k).KRow(ii).Hky.TKDan(JCd) Then ChkTabData_Hky = -1
                        If Pile(k).KRow(ii).Hky.TKHon(JCd) <> CKui(k).KRow(ii).Hky.TKHon(JCd) Then ChkTabData_Hky = -1
                        If Pile(k).KRow(ii).Hky.Slt_B(JCd) <> CKui(k).KRow(ii).Hky.Slt_B(JCd) Then ChkTabData_Hky = -1
                        If Pile(k).KRow(ii).Hky.Slt_L(JCd) <> CKui(k).KRow(ii).Hky.Slt_L(JCd) Then ChkTabData_Hky = -1
                        If Pile(k).KRow(ii).Hky.Slt_N(JCd) <> CKui(k).KRow(ii).Hky.Slt_N(JCd) Then ChkTabData_Hky = -1

                    Next JCd
                    ' Fsk(0) is the data GetTabData_Kui reads from GridofFsk(0); an Np mismatch
                    ' marks a change without comparing rows.
                    d = 0   '杭形式
                    If Pile(k).KRow(ii).Fsk(d).Np <> CKui(k).KRow(ii).Fsk(d).Np Then
                        ChkTabData_Hky = -1
                    Else
                        For JCd = 0 To Pile(k).KRow(ii).Fsk(d).Np - 1


                            If Abs(Pile(k).KRow(ii).Fsk(d).LvSW(JCd) - CKui(k).KRow(ii).Fsk(d).LvSW(JCd)) >= 0.001 Then ChkTabData_Hky = -1
                            If Abs(Pile(k).KRow(ii).Fsk(d).LvHe(JCd) - CKui(k).KRow(ii).Fsk(d).LvHe(JCd)) >= 0.001 Then ChkTabData_Hky = -1
                            If Abs(Pile(k).KRow(ii).Fsk(d).DVal(JCd) - CKui(k).KRow(ii).Fsk(d).DVal(JCd)) >= 0.001 Then ChkTabData_Hky = -1
                            If Abs(Pile(k).KRow(ii).Fsk(d).Bosk(JCd) - CKui(k).KRow(ii).Fsk(d).Bosk(JCd)) >= 0.001 Then ChkTabData_Hky = -1

                        Next JCd
                    End If

                Next ii
            Next k
        Else
            ' As in ChkTabData_Kui, a change in either pile count alone returns -1.
            ChkTabData_Hky = -1
        End If

        '基礎仕様コピー
        If Blgdata.sw_cpy_Kui(1) <> Chk_Blg.sw_cpy_Kui(1) Then ChkTabData_Hky = -1
        ' Entries 2 and 3 are the mirrors GetTabData_Kui copies from entries 0 and 1, so they
        ' change together with the Fsk copy check boxes.
        For d = 2 To 3
            If Blgdata.sw_cpy_Fsk(d) <> Chk_Blg.sw_cpy_Fsk(d) Then ChkTabData_Hky = -1
        Next d

        Return ChkTabData_Hky
    End Function

End Class
