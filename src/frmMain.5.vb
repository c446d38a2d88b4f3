' Moves the pier's basic design data between the shared Blgdata model and this tab's controls.
' GetTabData_Khn reads the controls into Blgdata, and SetTabData_Khn writes Blgdata back into the
' controls. Each of them hands the load-coefficient tables to a 2007 helper pair and a 2018 helper
' pair. The 2007 pair addresses the BK, KK and MK tables through the two selections held in
' Cmb_KB, so Cmb_KB must match the combos before either of them runs. The window-event handlers
' raise or lower two child forms' TopMost, but only when their flags show those forms are in use.
Imports Wellerex.Include

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Private Sub GetTabData_Khn()
        Dim i As Integer, j As Integer
        ' Maps each control slot j to a data slot: control 0 to data 1, 1 to 3, 2 to 0 and 3 to 2.
        ' SetTabData_Khn builds the same table by hand, so the two must be changed together or the
        ' check boxes and data will swap on reload.
        Dim KrD_Idx As Integer() = New Integer(3) {1, 3, 0, 2}

        Blgdata.G_Name = Txt_gm00(0).Text

        '406 構造形式,基本構造 00/03/18

        If Opt_gm0001.Checked = True Then
            Blgdata.Kihon.S_Syurui = 0          'RC桟橋
        Else
            Blgdata.Kihon.S_Syurui = 1          '矢板式桟橋
        End If

        '406 End

        If Opt_gm0002.Checked = True Then
            Blgdata.Kihon.UkehariPos = 0        '縦桟橋
        Else
            Blgdata.Kihon.UkehariPos = 1        '横桟橋
        End If

        ' Only the first three options map to 0 to 2; any other state of the radio group stores 3.
        If Opt_gm0008.Checked = True Then
            Blgdata.Kihon.S_Sekkei = 0          '鋼道示H14
        ElseIf Opt_gm0009.Checked = True Then
            Blgdata.Kihon.S_Sekkei = 1          '下部構造H24
        ElseIf Opt_gm0010.Checked = True Then
            Blgdata.Kihon.S_Sekkei = 2          '港湾基準H19
        Else
            Blgdata.Kihon.S_Sekkei = 3          '港湾基準H30
        End If

        '2023/04/14 再計算用にコピー(SI_AKK) ----- ST
        '2025/05/01 港湾基準2018追加 ----- ST
        If (Blgdata.Kihon.S_Sekkei = 2 Or Blgdata.Kihon.S_Sekkei = 3) AndAlso Blgdata.Cal.SekoHoHo = 2 Then
            Blgdata.Cal.SekoHoHo = 0
            AS_MSG_BOX.AS_MSG("検討方法の変更により、計算条件－打設工法を" & vbCr &
                   "「打込鋼管(打撃工法)」に変更しました", vbOKOnly, "横桟橋設計計算3", Nothing)
        End If
        If Blgdata.Kihon.S_Sekkei = 3 Then
            ' Under design option 3, only SekoHoHo values 0 and 4 are kept; every other value is
            ' forced to 0.
            If Blgdata.Cal.SekoHoHo <> 0 And Not (Blgdata.Cal.SekoHoHo = 4) Then
                Blgdata.Cal.SekoHoHo = 0
                AS_MSG_BOX.AS_MSG("検討方法の変更により、計算条件－打設工法を" & vbCr &
                       "「打込鋼管(打撃工法)」に変更しました", vbOKOnly, "横桟橋設計計算3", Nothing)
            ElseIf Blgdata.Cal.SekoHoHo = 0 Then
                ' SekoHoHo follows KuiBne between its two allowed values: KuiBne 2 moves 0 to 4,
                ' and KuiBne 1 moves 4 back to 0. Any other KuiBne value leaves SekoHoHo as it is.
                If Blgdata.KuiSun.KuiBne = 2 Then
                    Blgdata.Cal.SekoHoHo = 4
                    AS_MSG_BOX.AS_MSG("検討方法の変更により、計算条件－打設工法を" & vbCr &
                           "「中堀鋼管(平成29年道路橋示方書)」に変更しました", vbOKOnly, "横桟橋設計計算3", Nothing)
                End If
            ElseIf Blgdata.Cal.SekoHoHo = 4 Then
                If Blgdata.KuiSun.KuiBne = 1 Then
                    Blgdata.Cal.SekoHoHo = 0
                    AS_MSG_BOX.AS_MSG("検討方法の変更により、計算条件－打設工法を" & vbCr &
                           "「打込鋼管(打撃工法)」に変更しました", vbOKOnly, "横桟橋設計計算3", Nothing)
                End If
            End If
        End If
        '2023/04/14 再計算用にコピー(SI_AKK) ----- ED
        '2025/05/01 港湾基準2018追加 ----- ED

        Blgdata.Kihon.B_Length = Val(Txt_gm00(1).Text)                  '桟橋－延長
        Blgdata.Kihon.B_Width = Val(Txt_gm00(2).Text)                   '桟橋－幅
        Blgdata.Kihon.Jobu_Up = Val(Txt_gm00(3).Text)                   '桟橋－上部
        Blgdata.Kihon.Jobu_Dw = Val(Txt_gm00(4).Text)
        Blgdata.Kihon.W_Width = Val(Txt_gm00(5).Text)                   '桟橋－上部－幅
        Blgdata.Kihon.F_Suishin = Val(Txt_gm00(6).Text)                 '桟橋－水深
        Blgdata.Kihon.B_Suishin = Val(Txt_gm00(7).Text)                 '工事－築造水深
        Blgdata.Kihon.KobaiPos(0) = Val(Txt_gm00(8).Text)               '桟橋－小梁位置－前面
        Blgdata.Kihon.KobaiPos(1) = Val(Txt_gm00(9).Text)
        '追加
        If Opt_gm0024.Checked Then Blgdata.Kihon.Suishin_HK = 0 Else Blgdata.Kihon.Suishin_HK = 1 '－上端1.00m(1)又ﾊ3.00m(0)以下
        Blgdata.Kihon.S_Choi = Val(Txt_gm0017.Text)                     '桟橋－施工余長
        ' CInt rounds halves to even, so "2.5" stores 2 and "3.5" stores 4; an empty box stores 0.
        Blgdata.Kihon.KuiCount(0) = CInt(Val(Txt_Pil(0).Text))          '桟橋－延長方向杭本数  2015/03/19 Integer追加
        Blgdata.Kihon.KuiCount(1) = CInt(Val(Txt_Pil(1).Text))

        '杭本数チェック
        Call Chk_PC_RC_Data()

        ' Sizes each array to upper bound count + 1 and fills slots 1 to count + 1, leaving slot 0
        ' untouched. For example, KuiCount(0) = 3 gives T_Kui(0..4) with T_Pos(1..4) copied, so
        ' T_Pos must hold at least count + 1 entries. A count of 0 still copies one position.
        ReDim Preserve Blgdata.Kihon.T_Kui(Blgdata.Kihon.KuiCount(0) + 1)
        For i = 1 To Blgdata.Kihon.KuiCount(0) + 1
            Blgdata.Kihon.T_Kui(i) = T_Pos(i)
        Next
        ReDim Preserve Blgdata.Kihon.Y_Kui(Blgdata.Kihon.KuiCount(1) + 1)
        For i = 1 To Blgdata.Kihon.KuiCount(1) + 1
            Blgdata.Kihon.Y_Kui(i) = Y_Pos(i)
        Next

        ' Runs only after T_Kui and Y_Kui hold the new positions.
        Call My.Forms.FrmM_JbkDat_PC.Get_GLength_Dn_AB()

        '施工方法
        For j = 0 To 1
            ' Combos 0 and 1 feed HoH for one direction, and combos 2 and 3 feed HoT for the
            ' other. When a direction has no piles or its combo is empty, the stored values are
            ' left unchanged. If nothing is selected, SelectedIndex stores -1.
            If (Blgdata.Kihon.KuiCount(0) > 0 AndAlso Cmb_gm00(j + 0).Items.Count > 0) Then
                Blgdata.Kihon.HoH(j) = Cmb_gm00(j + 0).SelectedIndex
                Blgdata.Kihon.HoH_Moji(j) = Cmb_gm00(j + 0).Text
            End If
            If (Blgdata.Kihon.KuiCount(1) > 0 AndAlso Cmb_gm00(j + 2).Items.Count > 0) Then
                Blgdata.Kihon.HoT(j) = Cmb_gm00(j + 2).SelectedIndex
                Blgdata.Kihon.HoT_Moji(j) = Cmb_gm00(j + 2).Text
            End If
        Next

        For j = 0 To 3
            ' The check box at control slot j is stored at data slot KrD_Idx(j).
            If Chk_gm01(j).Checked = False Then
                Blgdata.Kihon.sw_Cal(KrD_Idx(j)) = 0
            Else
                Blgdata.Kihon.sw_Cal(KrD_Idx(j)) = 1
            End If
        Next

        '711-6 水面利用    96-08-18
        If Opt_gm0004.Checked = True Then
            Blgdata.Kihon.W_Cnd = 0
        Else
            Blgdata.Kihon.W_Cnd = 1
        End If

        ' This flag is inverted relative to its neighbours: the checked option stores 1, not 0.
        If Opt_gm0006.Checked = True Then
            Blgdata.Kihon.W_WKj = 1
        Else
            Blgdata.Kihon.W_WKj = 0
        End If

        If Opt_gm0019.Checked = True Then
            Blgdata.Kihon.W_Stg = 0
        Else
            Blgdata.Kihon.W_Stg = 1
        End If

        '桟橋－腹板
        Blgdata.Kihon.W_Atsu = Val(Txt_gm00(12).Text)
        Blgdata.Kihon.W_Jiju = Val(Txt_gm00(13).Text)
        Blgdata.Kihon.WHAtsu = Val(Txt_gm00(14).Text)
        Blgdata.Kihon.WHJiju = Val(Txt_gm00(15).Text)
        Blgdata.Kihon.WEpron = Val(Txt_gm00(16).Text)
        '桟橋－梁用途  2010/07/29
        For i = 0 To 1
            ' Stores -1 when nothing is selected; SetTabData_Khn writes the value straight back to
            ' SelectedIndex.
            Blgdata.Kihon.W_JA(i) = Cmb_gm01(i).SelectedIndex
        Next

        'コンクリート関連
        Blgdata.Kihon.Fck = Val(Txt_gm00(18).Text)  'フック強度
        Blgdata.Kihon.Eck = Val(Txt_gm00(19).Text)
        '鉄筋関連
        Blgdata.Kihon.Fyk = Val(Txt_gm00(45).Text)
        Blgdata.Kihon.Fuk = Val(Txt_gm00(46).Text)
        Blgdata.Kihon.Sgs = Val(Txt_gm00(47).Text)


        '水配管
        For j = 0 To 3
            For i = 0 To 6
                ' Chk_gm00 is indexed by the data slot KrD_Idx(j), while Opt_gm02 and Cmb_gm02
                ' below are indexed by the control slot j.
                If Chk_gm00(KrD_Idx(j), i).Checked = False Then
                    Blgdata.Kihon.Pattern(KrD_Idx(j), i) = 0
                Else
                    Blgdata.Kihon.Pattern(KrD_Idx(j), i) = 1
                End If
            Next i

            If Opt_gm02(j, 0).Checked = True Then
                Blgdata.Kihon.sw_gHk(KrD_Idx(j)) = 0
            Else
                Blgdata.Kihon.sw_gHk(KrD_Idx(j)) = 1
            End If
            Blgdata.Kihon.gKt_Hk(KrD_Idx(j)) = Cmb_gm02(j).SelectedIndex           '桟橋－小梁構造－控梁構造
        Next j

        Blgdata.Kihon.S_Keijo = Cmb_gm0020.SelectedIndex   '断面形状
        ' Cmb_KB picks which BK, KK and MK entries the 2007 helpers address. It is refreshed here
        ' so Get_BKS_Data_2007 stores the boxes under the current selection.
        Cmb_KB(0) = Cmb_gm0020.SelectedIndex
        Cmb_KB(1) = Cmb_gm0021.SelectedIndex

        ' A -1 selection would be an invalid array index, so the 2007 table is read only when both
        ' combos have a selection; the 2018 table has no such dependency.
        If Cmb_KB(0) >= 0 And Cmb_KB(1) >= 0 Then
            Get_BKS_Data_2007()
        End If
        Get_BKS_Data_2018()

        If Opt_gm0021.Checked = True Then       '基礎指針S55
            Blgdata.Kihon.sw_BKS = 0
        Else
            Blgdata.Kihon.sw_BKS = 1            '道示Ｈ７
        End If
    End Sub

    ''' <summary>
    ''' Mirrors GetTabData_Khn and also sets RCPC_Flg and UKeP_Flg. A stored S_Sekkei of 2 is
    ''' rewritten to 3 in Blgdata itself, not only in the controls.
    ''' </summary>
    Private Sub SetTabData_Khn()

        Dim i As Integer, j As Integer, KrD_Idx() As Integer

        ReDim KrD_Idx(3)
        KrD_Idx(0) = 1
        KrD_Idx(1) = 3
        KrD_Idx(2) = 0
        KrD_Idx(3) = 2

        Txt_gm00(0).Text = Blgdata.G_Name

        '406 構造形式,基本構造
        If Blgdata.Kihon.S_Syurui = 0 Then
            Opt_gm0001.Checked = True    'RC桟橋
            RCPC_Flg = 0
        Else
            Opt_gm0000.Checked = True    '矢板式桟橋
            RCPC_Flg = 1
        End If

        If Blgdata.Kihon.UkehariPos = 0 Then
            Opt_gm0002.Checked = True
            UKeP_Flg = 0
        Else
            Opt_gm0003.Checked = True
            UKeP_Flg = 1
        End If

        '港湾基準(H19基準)を削除
        If Blgdata.Kihon.S_Sekkei = 2 Then
            AS_MSG_BOX.AS_MSG("港湾基準(H19)は" & vbCr &
                   "港湾基準(H30)に変更しました", vbOKOnly, "横桟橋設計計算3", Nothing)
            Blgdata.Kihon.S_Sekkei = 3
        End If
        If Blgdata.Kihon.S_Sekkei = 0 Then
            Opt_gm0008.Checked = True
        ElseIf Blgdata.Kihon.S_Sekkei = 1 Then
            Opt_gm0009.Checked = True
        ElseIf Blgdata.Kihon.S_Sekkei = 2 Then
            Opt_gm0010.Checked = True
        Else
            Opt_gm0023.Checked = True
        End If

        '追加 1997.08.14
        Txt_gm0017.Text = Format(Blgdata.Kihon.S_Choi, "#0.000")    '桟橋－施工余長

        Txt_gm00(1).Text = Format(Blgdata.Kihon.B_Length, "##0.000")    '桟橋－延長
        Txt_gm00(2).Text = Format(Blgdata.Kihon.B_Width, "##0.000")     '桟橋－幅
        Txt_gm00(3).Text = Format(Blgdata.Kihon.Jobu_Up, "##0.000")     '桟橋－上部
        Txt_gm00(4).Text = Format(Blgdata.Kihon.Jobu_Dw, "##0.000")
        Txt_gm00(5).Text = Format(Blgdata.Kihon.W_Width, "##0.000")     '桟橋－上部－幅
        Txt_gm00(6).Text = Format(Blgdata.Kihon.F_Suishin, "##0.000")   '桟橋－水深
        Txt_gm00(7).Text = Format(Blgdata.Kihon.B_Suishin, "##0.000")   '工事－築造水深
        Txt_gm00(8).Text = Format(Blgdata.Kihon.KobaiPos(0), "##0.000") '桟橋－小梁位置－前面
        Txt_gm00(9).Text = Format(Blgdata.Kihon.KobaiPos(1), "##0.000")
        '追加 1997.08.26
        If Blgdata.Kihon.Suishin_HK = 0 Then
            Opt_gm0024.Checked = True '－上端1.00m(1)又ﾊ3.00m(0)以下
        Else
            Opt_gm0025.Checked = True '－上端1.00m(1)又ﾊ3.00m(0)以下
        End If

        For j = 0 To 1
            Txt_Pil(j).Text = Format(Blgdata.Kihon.KuiCount(j), "#0") '桟橋－延長方向杭本数
        Next
        ' SAVEDATA makes this run once: it clears UKEPOS, rebuilds pile-count data for both
        ' directions, then resets itself to False.
        If SAVEDATA = True Then
            UKEPOS = False
            Call Set_KuiCount_Data(0)
            Call Set_KuiCount_Data(1)
            SAVEDATA = False
        End If
        ' Set_Knt_Pos is called only when both directions have at least one pile.
        If Blgdata.Kihon.KuiCount(0) > 0 And Blgdata.Kihon.KuiCount(1) > 0 Then
            Call Set_Knt_Pos(0)
        End If

        For j = 0 To 1
            If (Blgdata.Kihon.KuiCount(0) > 0 AndAlso Cmb_gm00(j + 0).Items.Count > 0) Then
                ' A stored index past the end of the list falls back to the first item. An index
                ' of -1 clears the selection, and anything below -1 makes SelectedIndex throw.
                If Blgdata.Kihon.HoH(j) >= Cmb_gm00(j + 0).Items.Count Then
                    Cmb_gm00(j + 0).SelectedIndex = 0
                Else
                    Cmb_gm00(j + 0).SelectedIndex = Blgdata.Kihon.HoH(j)    '前後施工方法 (前面)
                End If
            End If
            If (Blgdata.Kihon.KuiCount(1) > 0 AndAlso Cmb_gm00(j + 2).Items.Count > 0) Then
                If Blgdata.Kihon.HoT(j) >= Cmb_gm00(j + 2).Items.Count Then
                    Cmb_gm00(j + 2).SelectedIndex = 0
                Else
                    Cmb_gm00(j + 2).SelectedIndex = Blgdata.Kihon.HoT(j)    '前後施工方法 (前面)
                End If
            End If
        Next

        '追加
        For j = 0 To 3
            If Blgdata.Kihon.sw_Cal(KrD_Idx(j)) = 0 Then
                Chk_gm01(j).Checked = False        '条件－照査
            Else
                Chk_gm01(j).Checked = True         '条件－照査
            End If
            ' Enabled states are updated after each check state is set, so they follow the loaded
            ' value.
            Call Set_Chk_gm00_Enabled(Chk_gm01(j), j)
        Next

        '水面利用    96-08-18
        If Blgdata.Kihon.W_Cnd = 0 Then
            Opt_gm0004.Checked = True
        Else
            Opt_gm0005.Checked = True
        End If

        If Blgdata.Kihon.W_WKj = 1 Then                     '上部工位置
            Opt_gm0006.Checked = True
        Else
            Opt_gm0007.Checked = True
        End If

        If Blgdata.Kihon.W_Stg = 0 Then                     '腹板段数
            Opt_gm0019.Checked = True
        Else
            Opt_gm0020.Checked = True
        End If
        ' Called after the W_Stg radio buttons are set, because the enabled state depends on them.
        Call Set_WBan_Enabled()

        '桟橋－腹板
        Txt_gm00(12).Text = Format(Blgdata.Kihon.W_Atsu, "#0.000")
        Txt_gm00(13).Text = Format(Blgdata.Kihon.W_Jiju, "#0.0")
        Txt_gm00(14).Text = Format(Blgdata.Kihon.WHAtsu, "#0.000")
        Txt_gm00(15).Text = Format(Blgdata.Kihon.WHJiju, "#0.0")
        Txt_gm00(16).Text = Format(Blgdata.Kihon.WEpron, "#0.0")
        '桟橋－梁用途  2010/07/29
        For i = 0 To 1
            ' No range guard here, so W_JA must lie between -1 and the combo's last index.
            Cmb_gm01(i).SelectedIndex = Blgdata.Kihon.W_JA(i)
        Next
        Call Draw_BK.DrawKetsugo_Joken(Pic_bm(1), Pic_gm(1), Cmb_gm01(0).SelectedIndex, -1)       '桟橋－梁用途  2010/07/29

        'コンクリート関連
        Txt_gm00(18).Text = Format(Blgdata.Kihon.Fck, "#0.0")           'フック強度
        Txt_gm00(19).Text = Format(Blgdata.Kihon.Eck, "##0.000")
        '鉄筋関連
        Txt_gm00(45).Text = Format(Blgdata.Kihon.Fyk, "#0.0")
        Txt_gm00(46).Text = Format(Blgdata.Kihon.Fuk, "#0.0")
        Txt_gm00(47).Text = Format(Blgdata.Kihon.Sgs, "#0.0")

        For j = 0 To 3
            '水配管
            For i = 0 To 6
                ' Only a stored 1 checks a box; any other value leaves it cleared.
                Chk_gm00(KrD_Idx(j), i).Checked = (Blgdata.Kihon.Pattern(KrD_Idx(j), i) = 1)
            Next i

            If Blgdata.Kihon.sw_gHk(KrD_Idx(j)) = 0 Then
                Opt_gm02(j, 0).Checked = True
            Else
                Opt_gm02(j, 1).Checked = True
            End If
            Cmb_gm02(j).SelectedIndex = Blgdata.Kihon.gKt_Hk(KrD_Idx(j))           '桟橋－小梁構造－控梁構造
        Next j

        Call Chk_Knt_Joken_ToolBt_Gyk_Enabled()             '岸壁形式

        '断面形状 95.10.28
        Cmb_KB(0) = -1    '断面形状   Cmd_KB1にて、２回呼び出しを防ぐため
        Cmb_gm0020.SelectedIndex = Blgdata.Kihon.S_Keijo    '断面形状
        Cmb_KB(0) = Cmb_gm0020.SelectedIndex    '荷重分野
        Cmb_KB(1) = Cmb_gm0021.SelectedIndex    '荷重分野
        ' As on read, the 2007 boxes are filled only when both selections are valid.
        If Cmb_KB(0) >= 0 And Cmb_KB(1) >= 0 Then
            Call Set_BKS_Data_2007()
        End If

        '基礎指針
        Select Case Blgdata.Kihon.sw_BKS
            Case 0      '基礎指針S55
                Opt_gm0021.Checked = True
            Case Else   '093:  道示Ｈ７  H7/7/10
                Opt_gm0022.Checked = True
        End Select
        Call Set_BKS_Data_2018()

    End Sub

    ''' <summary>
    ''' K1 chooses the caption shown on labels 21, 2 and 12: 0 and 1 have their own captions, and
    ''' every other value gets the third. Each i fills a block of ten boxes: i = 0 fills boxes 20 to
    ''' 29 and i = 1 fills boxes 30 to 39.
    ''' </summary>
    Private Sub Set_BKS_Data_2007()
        Dim i, KB0, K1 As Integer

        KB0 = Cmb_KB(0)
        K1 = Cmb_KB(1)

        If K1 = 0 Then
            Lbl_gm00(21).Text = "水平力"
        ElseIf K1 = 1 Then
            Lbl_gm00(21).Text = "照査用震度"
        Else
            Lbl_gm00(21).Text = "暴風時の作用"
        End If
        For i = 0 To 1
            If K1 = 0 Then
                Lbl_gm00(02 + i * 10).Text = "水平力"
            ElseIf K1 = 1 Then
                Lbl_gm00(02 + i * 10).Text = "照査用震度"
            Else
                Lbl_gm00(02 + i * 10).Text = "暴風時の作用"
            End If
            Txt_gm00(20 + i * 10).Text = Format(Blgdata.BK(K1).Gn(i).Gko(KB0), "#0.00")
            Txt_gm00(21 + i * 10).Text = Format(Blgdata.BK(K1).Gn(i).GKh(KB0), "#0.00")
            Txt_gm00(22 + i * 10).Text = Format(Blgdata.BK(K1).Gn(i).GPk(KB0), "#0.00")
            Txt_gm00(23 + i * 10).Text = Format(Blgdata.BK(K1).Gn(i).Gqk(KB0), "#0.00")
            Txt_gm00(24 + i * 10).Text = Format(Blgdata.BK(K1).Gn(i).Gak(KB0), "#0.00")
            Txt_gm00(25 + i * 10).Text = Format(Blgdata.BK(K1).Gn(i).Gc0(KB0), "#0.00")
            Txt_gm00(26 + i * 10).Text = Format(Blgdata.BK(K1).Gn(i).Gn0(KB0), "#0.00")
            ' Boxes 25, 26, 35 and 36 are overwritten with "1.00" and disabled. The next
            ' Get_BKS_Data_2007 therefore stores 1 into Gc0 and Gn0 for this selection, whatever
            ' was loaded before.
            Txt_gm00(25 + i * 10).Text = "1.00"
            Txt_gm00(26 + i * 10).Text = "1.00"
            Txt_gm00(25 + i * 10).Enabled = False
            Txt_gm00(26 + i * 10).Enabled = False
            Txt_gm00(27 + i * 10).Text = Format(Blgdata.BK(K1).Gn(i).Gh1(KB0), "#0.00")
            Txt_gm00(28 + i * 10).Text = Format(Blgdata.BK(K1).Gn(i).Ga1(KB0), "#0.00")
            Txt_gm00(29 + i * 10).Text = Format(Blgdata.BK(K1).Gn(i).Ga3(KB0), "#0.00")
        Next i

        ' These boxes depend on both selections, while the two MK boxes below depend only on KB0.
        Txt_gm00(40).Text = Format(Blgdata.KK(K1).GKh(KB0), "#0.00")
        Txt_gm00(41).Text = Format(Blgdata.KK(K1).GPk(KB0), "#0.00")    'change to 2 keta  1996-07-08
        Txt_gm00(42).Text = Format(Blgdata.KK(K1).Gqk(KB0), "#0.00")    'change to 2 keta  1996-07-08

        '追加 1997.08.27    つけ杭
        Txt_gm00(43).Text = Format(Blgdata.MK(0).Gsc(KB0), "#0.00")
        Txt_gm00(44).Text = Format(Blgdata.MK(1).Gsc(KB0), "#0.00")

    End Sub

    ''' <summary>
    ''' Writes into the slot chosen by the current Cmb_KB. If the combos changed after the boxes
    ''' were filled, the values land under the new selection.
    ''' </summary>
    Private Sub Get_BKS_Data_2007()
        Dim i, KB0, K1 As Integer

        KB0 = Cmb_KB(0)
        K1 = Cmb_KB(1)

        For i = 0 To 1
            Blgdata.BK(K1).Gn(i).Gko(KB0) = Val(Txt_gm00(20 + i * 10).Text)
            Blgdata.BK(K1).Gn(i).GKh(KB0) = Val(Txt_gm00(21 + i * 10).Text)
            Blgdata.BK(K1).Gn(i).GPk(KB0) = Val(Txt_gm00(22 + i * 10).Text)
            Blgdata.BK(K1).Gn(i).Gqk(KB0) = Val(Txt_gm00(23 + i * 10).Text)
            Blgdata.BK(K1).Gn(i).Gak(KB0) = Val(Txt_gm00(24 + i * 10).Text)
            Blgdata.BK(K1).Gn(i).Gc0(KB0) = Val(Txt_gm00(25 + i * 10).Text)
            Blgdata.BK(K1).Gn(i).Gn0(KB0) = Val(Txt_gm00(26 + i * 10).Text)
            Blgdata.BK(K1).Gn(i).Gh1(KB0) = Val(Txt_gm00(27 + i * 10).Text)
            Blgdata.BK(K1).Gn(i).Ga1(KB0) = Val(Txt_gm00(28 + i * 10).Text)
            Blgdata.BK(K1).Gn(i).Ga3(KB0) = Val(Txt_gm00(29 + i * 10).Text)
        Next i

        Blgdata.KK(K1).GKh(KB0) = Val(Txt_gm00(40).Text)
        Blgdata.KK(K1).GPk(KB0) = Val(Txt_gm00(41).Text)
        Blgdata.KK(K1).Gqk(KB0) = Val(Txt_gm00(42).Text)

        '追加 1997.08.27    つけ杭
        Blgdata.MK(0).Gsc(KB0) = Val(Txt_gm00(43).Text)
        Blgdata.MK(1).Gsc(KB0) = Val(Txt_gm00(44).Text)
    End Sub

    ''' <summary>
    ''' There are fifteen rows of three boxes, with row i using boxes 50 + 3i to 52 + 3i: row 0 uses
    ''' 50 to 52 and row 14 uses 92 to 94. GS and GR are disabled in every row except 4 and 5, which
    ''' instead have mG disabled. Nothing here re-enables a box.
    ''' </summary>
    Private Sub Set_BKS_Data_2018()
        Dim i As Integer
        For i = 0 To 3
            Txt_gm00(50 + i * 3).Enabled = False    'GS
            Txt_gm00(51 + i * 3).Enabled = False    'GR
        Next
        i = 4
        Txt_gm00(52 + i * 3).Enabled = False        'mG(L2)
        i = 5
        Txt_gm00(52 + i * 3).Enabled = False        'mG(L2)
        For i = 6 To 15 - 1
            Txt_gm00(50 + i * 3).Enabled = False    'GS
            Txt_gm00(51 + i * 3).Enabled = False    'GR
        Next
        ' Text is filled for all fifteen rows, including disabled boxes.
        For i = 0 To 14
            Txt_gm00(50 + i * 3).Text = Format(Blgdata.BK2018(i).GS, "#0.00")
            Txt_gm00(51 + i * 3).Text = Format(Blgdata.BK2018(i).GR, "#0.00")
            Txt_gm00(52 + i * 3).Text = Format(Blgdata.BK2018(i).mG, "#0.00")
        Next
    End Sub

    ''' <summary>
    ''' Reads all fifteen rows whether or not a box is enabled, so disabled boxes store their shown
    ''' text back.
    ''' </summary>
    Private Sub Get_BKS_Data_2018()
        Dim i As Integer
        For i = 0 To 14
            Blgdata.BK2018(i).GS = Val(Txt_gm00(50 + i * 3).Text)
            Blgdata.BK2018(i).GR = Val(Txt_gm00(51 + i * 3).Text)
            Blgdata.BK2018(i).mG = Val(Txt_gm00(52 + i * 3).Text)
        Next
    End Sub


    Private Sub SetTabData_Msk()
    End Sub

    Private Sub frmMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub

    Private Sub frmMain_CursorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.CursorChanged
        '2007/01/18 平面図、断面図の表示でRCタブが最前面に来てしまう(２枚目以降)
        ' RC設計を含むフォームを最前面に
        If frmBKDsp_Flg <> 0 Then My.Forms.frmBKDsp.TopMost = True
        If frmMSK_Flg <> 0 Then My.Forms.frmMSK.TopMost = True
    End Sub

    Private Sub frmMain_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        '2007/01/18 平面図、断面図の表示でRCタブが最前面に来てしまう(２枚目以降)
        ' RC設計を含むフォームを最背面に
        If frmBKDsp_Flg <> 0 Then My.Forms.frmBKDsp.TopMost = False
        If frmMSK_Flg <> 0 Then My.Forms.frmMSK.TopMost = False
        ' Runs after both child forms have dropped TopMost.
        Call Set_ToolStrip(True)
    End Sub

    Private Sub frmMain_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter

        '2007/01/18 平面図、断面図の表示でRCタブが最前面に来てしまう(２枚目以降)
        ' RC設計を含むフォームを最前面に
        If frmBKDsp_Flg <> 0 Then My.Forms.frmBKDsp.TopMost = True
        If frmMSK_Flg <> 0 Then My.Forms.frmMSK.TopMost = True
    End Sub

End Class
