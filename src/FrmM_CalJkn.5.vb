' Copies the calculation-condition tab between the shared Blgdata model and this form's controls,
' and keeps the tab's enabled and visible states consistent. GetTabData_Cal reads option buttons,
' check boxes, text boxes, combo boxes and grids into Blgdata.Cal, Blgdata.KuiSun and related
' members. SetTabData_Cal goes the other way and then calls helper routines such as
' Set_Control_Opt_Seko, Set_Enabled_Kui_Jiju and the grid setters to rebuild dependent states.
' Setting Checked in SetTabData_Cal fires the CheckedChanged handlers below, so the same helpers
' also run while the tab loads. Some enabling rules also read options on FrmMain.
Partial Public Class FrmM_CalJkn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Most two-button groups are stored as 0 when the named button is checked and 1 otherwise, so
    ''' a group with neither button checked also yields 1. Check boxes use the reverse test:
    ''' unchecked gives 0 and checked gives 1. Grid contents are pulled first, through
    ''' Get_Grid_CalJoken_Data.
    ''' </summary>
    Public Sub GetTabData_Cal()

        Call Get_Grid_CalJoken_Data(GridofCalJoken)

        If Opt_gm0737.Checked = True Then
            Blgdata.Cal.sw_Jsn_gk = 0
        Else
            Blgdata.Cal.sw_Jsn_gk = 1
        End If
        ' Val reads the leading number and ignores the rest, so "1.5m" gives 1.5 and "abc" gives
        ' 0. Only slot 0 is entered on the form.
        Blgdata.Cal.JsnGyko(0) = Val(Txt_gm0707.Text)
        Blgdata.Cal.Jsn_H11(0, 0) = Val(Txt_gm0708.Text)
        Blgdata.Cal.Jsn_H11(0, 1) = Val(Txt_gm0709.Text)
        Blgdata.Cal.Jsn_H11(0, 2) = Val(Txt_gm0710.Text)
        ' Copies the slot-0 values into slots 1 to 3 so all four entries match. For example,
        ' Txt_gm0708 = 2.5 sets Jsn_H11(0..3, 0) to 2.5.
        For i = 1 To 3
            Blgdata.Cal.JsnGyko(i) = Blgdata.Cal.JsnGyko(0)
            For j = 0 To 2
                Blgdata.Cal.Jsn_H11(i, j) = Blgdata.Cal.Jsn_H11(0, j)
            Next
        Next

        ' A three-way choice: KuiTop becomes 2 whenever neither of the first two buttons is
        ' checked.
        If Opt_gm0700.Checked = True Then
            Blgdata.KuiSun.KuiTop = 0
        ElseIf Opt_gm0701.Checked = True Then
            Blgdata.KuiSun.KuiTop = 1
        Else
            Blgdata.KuiSun.KuiTop = 2
        End If
        If Opt_gm0703.Checked = True Then
            Blgdata.KuiSun.sw_FLM_BZ(0) = 0
        Else
            Blgdata.KuiSun.sw_FLM_BZ(0) = 1
        End If
        If Opt_gm0705.Checked = True Then
            Blgdata.KuiSun.JijuSW = 0
        Else
            Blgdata.KuiSun.JijuSW = 1
        End If
        If Opt_gm0762.Checked = True Then
            Blgdata.KuiSun.sw_KJj_BZ = 0
        Else
            Blgdata.KuiSun.sw_KJj_BZ = 1
        End If
        If Opt_gm0707.Checked = True Then
            Blgdata.KuiSun.sw_VFP = 0
        Else
            Blgdata.KuiSun.sw_VFP = 1
        End If
        If Opt_gm0709.Checked = True Then
            Blgdata.KuiSun.sw_VKK = 0
        Else
            Blgdata.KuiSun.sw_VKK = 1
        End If
        If Opt_gm0748.Checked = True Then
            Blgdata.Cal.sw_CalBane = 0
        Else
            Blgdata.Cal.sw_CalBane = 1
        End If
        If Opt_gm0741.Checked = True Then
            Blgdata.KuiSun.sw_KEI_BZ = 0
        Else
            Blgdata.KuiSun.sw_KEI_BZ = 1
        End If
        ' Stores the index of the first checked button in the Opt_gm31 array. If none is checked,
        ' the loop ends without a match and KuiBne keeps its earlier value.
        For i = 0 To Opt_gm31.Length - 1
            If Opt_gm31(i).Checked = True Then
                Blgdata.KuiSun.KuiBne = i
                Exit For
            End If
        Next
        If Opt_gm0306.Checked = True Then
            Blgdata.KuiSun.sw_KvAc = 0
        Else
            Blgdata.KuiSun.sw_KvAc = 1
        End If
        If Opt_gm0764.Checked = True Then
            Blgdata.Cal.sw_Ks_Cal = 0
        Else
            Blgdata.Cal.sw_Ks_Cal = 1
        End If

        ' Ork_st becomes 2 when neither Opt_gm0711 nor Opt_gm0712 is checked.
        If Opt_gm0711.Checked = True Then
            Blgdata.KuiSun.Ork_st = 0
        ElseIf Opt_gm0712.Checked = True Then
            Blgdata.KuiSun.Ork_st = 1
        Else
            Blgdata.KuiSun.Ork_st = 2
        End If

        If Opt_gm0713.Checked = True Then
            Blgdata.KuiSun.Zakutu = 0
        Else
            Blgdata.KuiSun.Zakutu = 1
        End If
        If Opt_gm0731.Checked = True Then
            Blgdata.KuiSun.sw_FLM_BZ(1) = 0
        Else
            Blgdata.KuiSun.sw_FLM_BZ(1) = 1
        End If
        If Opt_gm0770.Checked = True Then
            Blgdata.KuiSun.Zkt_Bt = 0
        Else
            Blgdata.KuiSun.Zkt_Bt = 1
        End If
        ' For check boxes the test is on False, so an unchecked box gives 0 and a checked box
        ' gives 1.
        If Chk_gm0713.Checked = False Then
            Blgdata.KuiSun.sw_Lyz = 0
        Else
            Blgdata.KuiSun.sw_Lyz = 1
        End If
        If Chk_gm0710.Checked = False Then
            Blgdata.KuiSun.Dmn_kt = 0
        Else
            Blgdata.KuiSun.Dmn_kt = 1
        End If
        If Opt_gm0735.Checked = True Then
            Blgdata.KuiSun.Dmn_pt = 0
        Else
            Blgdata.KuiSun.Dmn_pt = 1
        End If
        If Opt_gm0715.Checked = True Then
            Blgdata.KuiSun.sw_Neire = 0
        Else
            Blgdata.KuiSun.sw_Neire = 1
        End If
        If Chk_gm0709.Checked = False Then
            Blgdata.KuiSun.sw_TgtNr = 0
        Else
            Blgdata.KuiSun.sw_TgtNr = 1
        End If
        Blgdata.KuiSun.X_Neire(0) = Val(Txt_gm0700.Text)
        Blgdata.KuiSun.X_Neire(1) = Val(Txt_gm0713.Text)
        ' This value goes into Blgdata.GPw rather than KuiSun, and it is read by Val in the same
        ' way as the other text boxes.
        Blgdata.GPw.Wm = Val(Txt_gm0701.Text)
        If Chk_gm0711.Checked = False Then
            Blgdata.KuiSun.sw_FSK_BZ = 0
        Else
            Blgdata.KuiSun.sw_FSK_BZ = 1
        End If
        If Chk_gm0712.Checked = False Then
            Blgdata.KuiSun.sw_OrkDsp = 0
        Else
            Blgdata.KuiSun.sw_OrkDsp = 1
        End If
        If Opt_gm0766.Checked = True Then
            Blgdata.KuiSun.sw_Bet_BZ = 0
        Else
            Blgdata.KuiSun.sw_Bet_BZ = 1
        End If
        ' Uses the same first-checked-index pattern as Opt_gm31. SetTabData_Cal later uses
        ' SekoHoHo directly as an index into Opt_gm30.
        For i = 0 To Opt_gm30.Length - 1
            If Opt_gm30(i).Checked = True Then
                Blgdata.Cal.SekoHoHo = i
                Exit For
            End If
        Next
        For i = 0 To Opt_gm32.Length - 1
            If Opt_gm32(i).Checked = True Then
                Blgdata.Cal.NakaHoHo = i
                Exit For
            End If
        Next
        For i = 0 To Opt_gm33.Length - 1
            If Opt_gm33(i).Checked = True Then
                Blgdata.Cal.Naka2019 = i
                Exit For
            End If
        Next
        If Opt_gm0326.Checked = True Then
            Blgdata.Cal.Naka_Cal = 0
        Else
            Blgdata.Cal.Naka_Cal = 1
        End If
        If Opt_gm0758.Checked = True Then
            Blgdata.Cal.sw_smsl = 0
        Else
            Blgdata.Cal.sw_smsl = 1
        End If
        If Opt_gm0730.Checked = True Then
            Blgdata.Cal.Syumen = 0
        Else
            Blgdata.Cal.Syumen = 1
        End If
        If Opt_gm0743.Checked = True Then
            Blgdata.Cal.sw_Nd_Pil = 0
        Else
            Blgdata.Cal.sw_Nd_Pil = 1
        End If
        If Opt_gm0723.Checked = True Then
            Blgdata.Cal.SijiHan(0) = 0
        Else
            Blgdata.Cal.SijiHan(0) = 1
        End If
        If Opt_gm0725.Checked = True Then
            Blgdata.Cal.SijiHan(1) = 0
        Else
            Blgdata.Cal.SijiHan(1) = 1
        End If
        If Opt_gm0727.Checked = True Then
            Blgdata.Cal.sw_UKokn = 0
        Else
            Blgdata.Cal.sw_UKokn = 1
        End If
        ' The pile-construction grid is read at this point, between the option groups, through
        ' Get_Grid_KuiSeko_Data.
        Call Get_Grid_KuiSeko_Data(GridofKuiSeko)
        If Opt_gm0760.Checked = True Then
            Blgdata.KuiSun.sw_SIJ_BZ = 0
        Else
            Blgdata.KuiSun.sw_SIJ_BZ = 1
        End If

        If Opt_gm0774.Checked = True Then
            Blgdata.Cal.sw_N2_ccl = 0
        Else
            Blgdata.Cal.sw_N2_ccl = 1
        End If
        '2-16-2021
        If Chk_KC70(0).Checked = False Then
            ' Chk_gm0100_CheckedChanged also writes this flag directly when the user toggles the
            ' box.
            Blgdata.sw_cpy_Cal(0) = 0
        Else
            Blgdata.sw_cpy_Cal(0) = 1
        End If
        If Opt_gm0721.Checked = True Then
            Blgdata.KuiSun.KuiCut = 0
        Else
            Blgdata.KuiSun.KuiCut = 1
        End If


        '2-8-2021
        If Opt_gm0733.Checked = True Then
            Blgdata.KuiSun.sw_Ume = 0
        Else
            Blgdata.KuiSun.sw_Ume = 1
        End If

        '2-1-2021-Start---------
        For i = 0 To 3
            ' Covers four items. Each item's check box feeds swKuiT(i), Txt_gm70(i + 3) feeds
            ' GnmaBK(i), and Chk_gm71(i) feeds swWrms(i). So text boxes 3 to 6 map to GnmaBK 0 to
            ' 3.
            If Chk_gm70(i).Checked = False Then
                Blgdata.Cal.swKuiT(i) = 0
            Else
                Blgdata.Cal.swKuiT(i) = 1
            End If
            Blgdata.Gnk.GnmaBK(i) = Val(Txt_gm70(i + 3).Text)

            '3-15--------
            If Chk_gm71(i).Checked = False Then
                Blgdata.Cal.swWrms(i) = 0
            Else
                Blgdata.Cal.swWrms(i) = 1
            End If
        Next


        If Opt_gm0739.Checked = True Then
            Blgdata.Cal.sw_Cskd = 0
        Else
            Blgdata.Cal.sw_Cskd = 1
        End If
        ' The value is read even when sw_Cskd is 0. SetTabData_Cal disables the matching panel in
        ' that case, but the stored number is still kept.
        Blgdata.Cal.jg_Cskd = Val(Txt_gm0711.Text)

        If Opt_gm0746.Checked = True Then
            Blgdata.Cal.sw_GmKT = 0
        Else
            Blgdata.Cal.sw_GmKT = 1
        End If
        Blgdata.Cal.jg_GmKT = Val(Txt_gm0712.Text)

        '2-16-2021
        If Chk_KC70(1).Checked = False Then
            Blgdata.sw_cpy_Cal(1) = 0
        Else
            Blgdata.sw_cpy_Cal(1) = 1
        End If
        If Opt_gm0718.Checked = True Then
            Blgdata.Cal.Keta = 0
        Else
            Blgdata.Cal.Keta = 1
        End If
        If Opt_gm0719.Checked = True Then
            Blgdata.sw_Kj = 0
        Else
            Blgdata.sw_Kj = 1
        End If
        '３）計算等条件入力 追加仕様（２ 0 2 0 0 9 2 0）
        If Opt_gm0752.Checked = True Then
            Blgdata.Cal.sw_JKsw = 0
        Else
            Blgdata.Cal.sw_JKsw = 1
        End If

        '23-09-11
        If Opt_gm0755.Checked = True Then
            Blgdata.Cal.sw_As = 0
        Else
            Blgdata.Cal.sw_As = 1
        End If
        If Opt_gm0757.Checked = True Then
            Blgdata.Cal.sw_Zs = 0
        Else
            Blgdata.Cal.sw_Zs = 1
        End If
        ' The case-name and BKS-name grids are read before the two combo-box indices that follow.
        Call Get_Grid_CaseName_Data(GridofCaseName)
        Call Get_Grid_BKS_Name_Data(GridofBKS_Name)

        ' SelectedIndex is -1 when nothing is selected, and that value is stored as is.
        ' SetTabData_Cal passes it back, and -1 clears the selection.
        Blgdata.Nm_cpy_Cal(0) = Cmb_gm0700.SelectedIndex
        Blgdata.Nm_cpy_Cal(1) = Cmb_gm0701.SelectedIndex
    End Sub

    ''' <summary>
    ''' Pushes Blgdata into the controls, then recalculates which groups, panels and grid rows are
    ''' enabled or visible, and sets labels that depend on Kihon.S_Sekkei. The order matters:
    ''' helpers such as Set_Control_Opt_Seko and Set_Enabled_Kui_Jiju run only after the buttons
    ''' they read have been set.
    ''' </summary>
    Public Sub SetTabData_Cal()
        ' Maps each grid row to its sw_Cal index, as sidx in Set_Grid_CalJoken_Data: row 0 shows
        ' sw_Cal(1), row 1 sw_Cal(3), row 2 sw_Cal(0) and row 3 sw_Cal(2). The grid needs at least
        ' four rows.
        Dim swURow(3) As Integer
        swURow(0) = 1
        swURow(1) = 3
        swURow(2) = 0
        swURow(3) = 2
        ' A grid row is shown only when its sw_Cal flag is nonzero. Visibility is set before
        ' Set_Grid_CalJoken_Data fills the grid.
        For i = 0 To 3
            If Blgdata.Kihon.sw_Cal(swURow(i)) <> 0 Then
                GridofCalJoken.Rows(i).Visible = True
            Else
                GridofCalJoken.Rows(i).Visible = False
            End If
        Next
        Call Set_Grid_CalJoken_Data(GridofCalJoken)

        ' A value of 0 checks Opt_gm0737, and any other value checks Opt_gm0738.
        If Blgdata.Cal.sw_Jsn_gk = 0 Then
            Opt_gm0737.Checked = True
        Else
            Opt_gm0738.Checked = True
        End If
        ' The "0.000" format gives three decimals, so 2.5 shows as "2.500". Only slot 0 is shown,
        ' because GetTabData_Cal copies it to the other slots.
        Txt_gm0707.Text = Format(Blgdata.Cal.JsnGyko(0), "0.000")
        Txt_gm0708.Text = Format(Blgdata.Cal.Jsn_H11(0, 0), "0.000")
        Txt_gm0709.Text = Format(Blgdata.Cal.Jsn_H11(0, 1), "0.000")
        Txt_gm0710.Text = Format(Blgdata.Cal.Jsn_H11(0, 2), "0.000")

        'Ｓ4-30
        'シン界面ある？無し？すべり
        Gpb_gm0722.Visible = (Blgdata.Kihon.S_Sekkei <> 2) And (Blgdata.Kihon.S_Sekkei <> 3)
        ' Any value other than 0 or 1, not only 2, selects Opt_gm0702.
        If Blgdata.KuiSun.KuiTop = 0 Then
            Opt_gm0700.Checked = True
        ElseIf Blgdata.KuiSun.KuiTop = 1 Then
            Opt_gm0701.Checked = True
        Else
            Opt_gm0702.Checked = True
        End If
        If Blgdata.KuiSun.sw_FLM_BZ(0) = 0 Then
            Opt_gm0703.Checked = True
        Else
            Opt_gm0704.Checked = True
        End If
        If Blgdata.KuiSun.JijuSW = 0 Then
            Opt_gm0705.Checked = True
        Else
            Opt_gm0706.Checked = True
        End If
        If Blgdata.KuiSun.sw_KJj_BZ = 0 Then
            Opt_gm0762.Checked = True
        Else
            Opt_gm0763.Checked = True
        End If
        If Blgdata.KuiSun.sw_VFP = 0 Then
            Opt_gm0707.Checked = True
        Else
            Opt_gm0708.Checked = True
        End If
        If Blgdata.KuiSun.sw_VKK = 0 Then
            Opt_gm0709.Checked = True
        Else
            Opt_gm0710.Checked = True
        End If
        If Blgdata.Cal.sw_CalBane = 0 Then
            Opt_gm0748.Checked = True
        Else
            Opt_gm0749.Checked = True
        End If
        If Blgdata.KuiSun.sw_KEI_BZ = 0 Then
            Opt_gm0741.Checked = True
        Else
            Opt_gm0742.Checked = True
        End If
        ' KuiBne is used directly as an array index, so it must lie within the bounds of Opt_gm31.
        Opt_gm31(Blgdata.KuiSun.KuiBne).Checked = True
        If Blgdata.KuiSun.sw_KvAc = 0 Then
            Opt_gm0306.Checked = True
        Else
            Opt_gm0307.Checked = True
        End If
        If Blgdata.Cal.sw_Ks_Cal = 0 Then
            Opt_gm0764.Checked = True
        Else
            Opt_gm0765.Checked = True
        End If
        ' Any nonzero stored flag checks the box.
        If Blgdata.sw_cpy_Cal(0) = 0 Then
            Chk_KC70(0).Checked = False
        Else
            Chk_KC70(0).Checked = True
        End If
        If Blgdata.sw_cpy_Cal(1) = 0 Then
            Chk_KC70(1).Checked = False
        Else
            Chk_KC70(1).Checked = True
        End If

        ' KuiHky 0 disables Gpb_gm0728 and 1 enables it. Any other value leaves the group's
        ' current state unchanged.
        Select Case Blgdata.KuiSun.KuiHky
            Case 0
                Gpb_gm0728.Enabled = False
            Case 1
                Gpb_gm0728.Enabled = True
        End Select

        ' Only the values 0 and 1 set a button here. When Ork_st is 2, both buttons keep their
        ' current state.
        If Blgdata.KuiSun.Ork_st = 0 Then
            Opt_gm0711.Checked = True
        ElseIf Blgdata.KuiSun.Ork_st = 1 Then
            Opt_gm0712.Checked = True
        End If
        If Blgdata.KuiSun.Zakutu = 0 Then
            Opt_gm0713.Checked = True
        Else
            Opt_gm0714.Checked = True
        End If
        If Blgdata.KuiSun.Zkt_Bt = 0 Then
            Opt_gm0770.Checked = True
        Else
            Opt_gm0771.Checked = True
        End If
        If Blgdata.KuiSun.sw_Lyz = 0 Then
            ' The integer is converted to Boolean, so 0 gives False and 1 gives True.
            Chk_gm0713.Checked = 0
        Else
            Chk_gm0713.Checked = 1
        End If
        If Blgdata.KuiSun.sw_FLM_BZ(1) = 0 Then
            Opt_gm0731.Checked = True
        Else
            Opt_gm0732.Checked = True
        End If

        If Blgdata.KuiSun.Dmn_kt = 0 Then
            Chk_gm0710.Checked = False
        Else
            Chk_gm0710.Checked = True
        End If
        If Blgdata.KuiSun.Dmn_pt = 0 Then
            Opt_gm0735.Checked = True
        Else
            Opt_gm0736.Checked = True
        End If
        If Blgdata.KuiSun.sw_Neire = 0 Then
            Opt_gm0715.Checked = True
        Else
            Opt_gm0716.Checked = True
        End If
        If Blgdata.KuiSun.sw_TgtNr = 0 Then
            Chk_gm0709.Checked = False
        Else
            Chk_gm0709.Checked = True
        End If
        ' The "#0.0" format keeps at least one integer digit and one decimal, so 12.34 shows as
        ' "12.3" and 0.5 shows as "0.5".
        Txt_gm0700.Text = Format(Blgdata.KuiSun.X_Neire(0), "#0.0")
        Txt_gm0713.Text = Format(Blgdata.KuiSun.X_Neire(1), "#0.0")
        Txt_gm0701.Text = Format(Blgdata.GPw.Wm, "#0.0")
        ' Unlike the If/Else pairs, this Select Case handles only 0 and 1. Any other value leaves
        ' the check box as it was.
        Select Case Blgdata.KuiSun.sw_FSK_BZ
            Case 0
                Chk_gm0711.Checked = False
            Case 1
                Chk_gm0711.Checked = True
        End Select

        Select Case Blgdata.KuiSun.sw_OrkDsp
            Case 0
                Chk_gm0712.Checked = False
            Case 1
                Chk_gm0712.Checked = True
        End Select
        If Blgdata.KuiSun.sw_Bet_BZ = 0 Then
            Opt_gm0766.Checked = True
        Else
            Opt_gm0767.Checked = True
        End If

        ' The stored method is checked before Set_Control_Opt_Seko runs, so that call may then
        ' disable the very button just checked, depending on Opt_gm0308, Opt_gm0304 and FrmMain
        ' options.
        Opt_gm30(Blgdata.Cal.SekoHoHo).Checked = True

        Call Set_Control_Opt_Seko()

        Opt_gm32(Blgdata.Cal.NakaHoHo).Checked = True
        Opt_gm33(Blgdata.Cal.Naka2019).Checked = True
        If Blgdata.Cal.Naka_Cal = 0 Then
            Opt_gm0326.Checked = True
        Else
            Opt_gm0327.Checked = True
        End If
        If Blgdata.Cal.sw_smsl = 0 Then
            Opt_gm0758.Checked = True
        Else
            Opt_gm0759.Checked = True
        End If
        If Blgdata.Cal.SijiHan(0) = 0 Then
            Opt_gm0723.Checked = True
        Else
            Opt_gm0724.Checked = True
        End If
        If Blgdata.Cal.SijiHan(1) = 0 Then
            Opt_gm0725.Checked = True
        Else
            Opt_gm0726.Checked = True
        End If
        If Blgdata.Cal.Syumen = 0 Then
            Opt_gm0730.Checked = True
        Else
            Opt_gm0729.Checked = True
        End If
        ' Changing these buttons fires Opt_gm0727_CheckedChanged, which rebuilds the KuiSeko grid
        ' from the current SekoHoHo and NakaHoHo.
        If Blgdata.Cal.sw_UKokn = 0 Then
            Opt_gm0727.Checked = True
        Else
            Opt_gm0728.Checked = True
        End If

        'UKoKn 杭体Ｎ値伝播設定が切り替わったときの初期動作
        Call Set_Gpb_gm07_N2_Enabled(Opt_gm0728.Enabled)

        If Blgdata.Cal.sw_Nd_Pil = 0 Then
            Opt_gm0743.Checked = True
        Else
            Opt_gm0744.Checked = True
        End If

        ' Runs only after both the JijuSW pair and the sw_Nd_Pil pair are set, because it reads
        ' Opt_gm0706 and Opt_gm0744.
        Call Set_Enabled_Kui_Jiju()

        ' Gpb_gm0715 is enabled only for construction methods 0 and 3.
        If Blgdata.Cal.SekoHoHo = 0 Or Blgdata.Cal.SekoHoHo = 3 Then
            Gpb_gm0715.Enabled = True
        Else
            Gpb_gm0715.Enabled = False
        End If

        Select Case Blgdata.KuiSun.sw_SIJ_BZ
            Case 0
                Opt_gm0760.Checked = True
            Case Else
                Opt_gm0761.Checked = True
        End Select
        Select Case Blgdata.Cal.sw_N2_ccl
            Case 0
                Opt_gm0774.Checked = True
            Case Else
                Opt_gm0775.Checked = True
        End Select

        ' Loads the grid values first. Set_Grid_KuiSeko then configures the grid for the current
        ' method pair and for whether Opt_gm0727 is checked.
        Call Set_Grid_KuiSeko_Data(GridofKuiSeko)

        Call Set_Grid_KuiSeko(GridofKuiSeko, Blgdata.Cal.SekoHoHo, Blgdata.Cal.NakaHoHo, Opt_gm0727.Checked)
        ' S_Sekkei 0 selects the first set of labels, and any other value selects the second.
        ' Toggling these four boxes reruns the two enabling helpers through
        ' Chk_gm0701_CheckedChanged.
        If Blgdata.Kihon.S_Sekkei = 0 Then
            Chk_gm0701.Text = "押込み力／引抜き力に対する検討"
            Chk_gm0702.Text = "軸方向力に対する検討"
            Chk_gm0703.Text = "杭頭モーメントに対する検討"
            Chk_gm0704.Text = "水平力及びモーメントに対する検討"
        Else
            Chk_gm0701.Text = "押込み／引抜きせん断の検討"
            Chk_gm0702.Text = "軸方向力に対する検討"
            Chk_gm0703.Text = "杭頭モーメントに対する検討"
            Chk_gm0704.Text = "水平方向の押し抜きせん断の検討"
        End If
        ' Runs after the labels are set. The KuiTob grid's data is filled later, by
        ' Set_Grid_KuiTob_Data.
        Call Set_Grid_KuiTob_Enabled(GridofKuiTob)
        Call Set_Txt_Gb_Enabled()

        ' Dsp_KuiCut mirrors the choice: 0 when KuiCut is 0, and 1 for any other value.
        If Blgdata.KuiSun.KuiCut = 0 Then
            Opt_gm0721.Checked = True
            Dsp_KuiCut = 0
        Else
            Opt_gm0722.Checked = True
            Dsp_KuiCut = 1
        End If

        '2-8-2021
        If Blgdata.KuiSun.sw_Ume = 0 Then
            Opt_gm0733.Checked = True
        Else
            Opt_gm0734.Checked = True
        End If

        Call Set_Grid_KuiTob_Data(GridofKuiTob)
        '2-1-2021-Start---------
        For i = 0 To 3
            ' Any nonzero flag checks the box. Txt_gm70(3..6) show GnmaBK(0..3) with two decimals,
            ' so 1.5 shows as "1.50".
            Chk_gm70(i).Checked = (Blgdata.Cal.swKuiT(i) <> 0)
            Txt_gm70(i + 3).Text = Format(Blgdata.Gnk.GnmaBK(i), "#0.00")
            Chk_gm71(i).Checked = (Blgdata.Cal.swWrms(i) <> 0)
        Next

        ' Checking Opt_gm0740, which happens for a nonzero sw_Cskd, enables Pnl_gm0703 through
        ' Opt_gm0739_CheckedChanged.
        If Blgdata.Cal.sw_Cskd = 0 Then
            Opt_gm0739.Checked = True
        Else
            Opt_gm0740.Checked = True
        End If
        Txt_gm0711.Text = Format(Blgdata.Cal.jg_Cskd, "#0.0")

        ' The polarity is the opposite of sw_Cskd. Pnl_gm0705 is enabled when Opt_gm0746 is
        ' checked, which means sw_GmKT is 0.
        If Blgdata.Cal.sw_GmKT = 0 Then
            Opt_gm0746.Checked = True
        Else
            Opt_gm0747.Checked = True
        End If
        Txt_gm0712.Text = Format(Blgdata.Cal.jg_GmKT, "#0.00")
        '2-1-2021-End---------------

        '２）杭体応力度算定 追加仕様（２ 0 2 0 0 6 2 0）

        If Blgdata.Kihon.S_Sekkei = 0 Then
            ' S_Sekkei 0 shows Pnl_gm0704, hides Pnl_gm0700 and enables Gpb_gm0725. Any other
            ' value does the reverse.
            Pnl_gm0700.Visible = False
            Pnl_gm0704.Visible = True
            Gpb_gm0725.Enabled = True
        Else
            Pnl_gm0700.Visible = True
            Pnl_gm0704.Visible = False
            Gpb_gm0725.Enabled = False
        End If

        If Blgdata.Cal.Keta = 0 Then
            Opt_gm0718.Checked = True
        Else
            Opt_gm0717.Checked = True
        End If
        If Blgdata.sw_Kj = 0 Then
            Opt_gm0719.Checked = True
        Else
            Opt_gm0720.Checked = True
        End If
        '３）計算等条件入力 追加仕様（２ 0 2 0 0 9 2 0）
        If Blgdata.Cal.sw_JKsw = 0 Then
            Opt_gm0752.Checked = True
        Else
            Opt_gm0753.Checked = True
        End If

        Call Set_Grid_CaseName_Data(GridofCaseName)
        Call Set_Grid_BKS_Name_Data(GridofBKS_Name)

        ' The stored index is used only when it is below the item count; otherwise the selection
        ' falls back to 0. For example, a stored 5 with three items selects item 0.
        If Cmb_gm0700.Items.Count > Blgdata.Nm_cpy_Cal(0) Then
            Cmb_gm0700.SelectedIndex = Blgdata.Nm_cpy_Cal(0)
        Else
            Cmb_gm0700.SelectedIndex = 0
        End If
        If Cmb_gm0701.Items.Count > Blgdata.Nm_cpy_Cal(1) Then
            Cmb_gm0701.SelectedIndex = Blgdata.Nm_cpy_Cal(1)
        Else
            Cmb_gm0701.SelectedIndex = 0
        End If

        'end-----23-09-11
        If Blgdata.Cal.sw_As = 0 Then
            Opt_gm0755.Checked = True
        Else
            Opt_gm0754.Checked = True
        End If
        ' For sw_As and sw_Zs, the 0 case checks the higher-numbered button of each pair, matching
        ' the mapping in GetTabData_Cal.
        If Blgdata.Cal.sw_Zs = 0 Then
            Opt_gm0757.Checked = True
        Else
            Opt_gm0756.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Any of the three buttons changing reruns the construction-method enabling.
    ''' </summary>
    Private Sub Opt_gm_Kv_a_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0308.CheckedChanged, Opt_gm0304.CheckedChanged, Opt_gm0305.CheckedChanged
        Call Set_Control_Opt_Seko()
    End Sub

    ''' <summary>
    ''' Sets which of the five Opt_gm30 buttons are enabled, without changing which one is checked.
    ''' With Opt_gm0308 checked, only index 4 is enabled. Otherwise indices 0, 1, 2 and 3 follow the
    ''' rules below, and index 4 is enabled only when Opt_gm0304 is checked.
    ''' </summary>
    Private Sub Set_Control_Opt_Seko()
        If Opt_gm0308.Checked = True Then
            Opt_gm30(0).Enabled = False
            Opt_gm30(1).Enabled = False
            Opt_gm30(2).Enabled = False
            Opt_gm30(3).Enabled = False
            Opt_gm30(4).Enabled = True
        Else
            If Opt_gm0304.Checked = True Then
                Opt_gm30(0).Enabled = True
                ' Indices 1 and 3 are disabled while FrmMain.Opt_gm0023 is checked. Index 2 needs
                ' FrmMain.Opt_gm0008 or Opt_gm0009 to be checked.
                Opt_gm30(1).Enabled = Not FrmMain.Opt_gm0023.Checked
                Opt_gm30(2).Enabled = (FrmMain.Opt_gm0008.Checked Or FrmMain.Opt_gm0009.Checked)
                Opt_gm30(3).Enabled = Not FrmMain.Opt_gm0023.Checked
                Opt_gm30(4).Enabled = True
            Else
                Opt_gm30(0).Enabled = True
                Opt_gm30(1).Enabled = Not FrmMain.Opt_gm0023.Checked
                Opt_gm30(2).Enabled = (FrmMain.Opt_gm0008.Checked Or FrmMain.Opt_gm0009.Checked)
                Opt_gm30(3).Enabled = Not FrmMain.Opt_gm0023.Checked
                Opt_gm30(4).Enabled = False
            End If
        End If
        ' Gpb_gm0701 is disabled whenever only index 4 is selectable.
        Gpb_gm0701.Enabled = Not Opt_gm0308.Checked
    End Sub

    Private Sub Opt_gm0739_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0739.CheckedChanged, Opt_gm0740.CheckedChanged
        ' The handler serves both buttons of the pair, so it runs whichever one changes. The panel
        ' follows Opt_gm0740.
        Pnl_gm0703.Enabled = Opt_gm0740.Checked
    End Sub

    Private Sub Opt_gm0746_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0746.CheckedChanged, Opt_gm0747.CheckedChanged
        ' The panel follows Opt_gm0746, so it is enabled when the first button of the pair is
        ' checked.
        Pnl_gm0705.Enabled = Opt_gm0746.Checked
    End Sub

    '応答変位法又は、限界状態設計法
    Private Sub Opt_gm0727_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0727.CheckedChanged, Opt_gm0728.CheckedChanged
        '杭種類を変更

        Call Set_Grid_KuiSeko(GridofKuiSeko, Blgdata.Cal.SekoHoHo, Blgdata.Cal.NakaHoHo, Opt_gm0727.Checked)

        'N2値
        Call Set_Gpb_gm07_N2_Enabled(Opt_gm0728.Enabled)
    End Sub

    ''' <summary>
    ''' The callers in this file pass Opt_gm0728.Enabled, meaning the button's enabled state rather
    ''' than its checked state.
    ''' </summary>
    Public Sub Set_Gpb_gm07_N2_Enabled(B As Boolean)
        Gpb_gm0737.Enabled = B
    End Sub

    ''' <summary>
    ''' Serves both the JijuSW pair and the sw_Nd_Pil pair, because Set_Enabled_Kui_Jiju depends on
    ''' one button from each.
    ''' </summary>
    Private Sub Opt_gm0705_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0705.CheckedChanged, Opt_gm0706.CheckedChanged, Opt_gm0743.CheckedChanged, Opt_gm0744.CheckedChanged
        Call Set_Enabled_Kui_Jiju()
    End Sub
    Private Sub Set_Enabled_Kui_Jiju()
        ' Gpb_gm0712 is disabled only when both second buttons are checked, which means JijuSW and
        ' sw_Nd_Pil are both 1 in GetTabData_Cal's mapping.
        If Opt_gm0706.Checked = True And Opt_gm0744.Checked = True Then
            Gpb_gm0712.Enabled = False
        Else
            Gpb_gm0712.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Handles Chk_gm0720 and Chk_gm0721 and picks the pair index from the sender's name. Mid is
    ''' 1-based, so the tenth character of "Chk_gm0720" gives ij = 0, and "Chk_gm0721" gives ij = 1.
    ''' </summary>
    Private Sub Chk_gm0100_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_gm0720.CheckedChanged, Chk_gm0721.CheckedChanged
        Dim Chk As CheckBox = sender
        Dim sNo As Integer
        Dim ij As Integer

        sNo = Val(Mid(Chk.Name, 8, 1))
        ij = Val(Mid(Chk.Name, 10, 1))

        ' The panel's enabled state and the flag below are taken from Chk_KC70(ij), not from the
        ' sender object.
        Pnl_KC70(ij).Enabled = Chk_KC70(ij).Checked
        ' ij 0 writes sw_cpy_Cal(0), and any other value writes sw_cpy_Cal(1). Blgdata is updated
        ' at once rather than waiting for GetTabData_Cal.
        If ij = 0 Then
            If Chk_KC70(ij).Checked = True Then
                Blgdata.sw_cpy_Cal(0) = 1
            Else
                Blgdata.sw_cpy_Cal(0) = 0
            End If
        Else
            If Chk_KC70(ij).Checked = True Then
                Blgdata.sw_cpy_Cal(1) = 1
            Else
                Blgdata.sw_cpy_Cal(1) = 0
            End If
        End If
        ' Any exception from the redisplay calls is caught and dropped. The check-box and Blgdata
        ' changes above stay in place, and no message is shown.
        Try
            ' The pile-position display is refreshed only when its menu item is checked and a tab
            ' index is selected (0 or above). Its data is reloaded only when sw_KntPos is nonzero.
            If FrmMain.MenuItem_Dsp_KuiPos.Checked And Sel_TabC_Index >= 0 Then
                Call FrmMain.frmDsp_Show(True, True)
                If sw_KntPos <> 0 Then
                    Call frmBKDsp.Get_KuiPos_Data(Sel_TabC_Index, Sel_TabP_Index)
                End If
            End If
            If FrmMain.MenuItem_Dsp_Moshiki.Checked Then
                Call FrmMain.frmDsp_Show(True, True)
                ' When sw_KntPos is 0 the routine ends here, so Get_Wellerex_Data is not called.
                If sw_KntPos = 0 Then Exit Sub
                Call frmMSK.Get_Wellerex_Data(Sel_TabC_Index, Sel_TabP_Index, -1, -1)
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Reruns the same two enabling helpers that SetTabData_Cal calls after setting these check
    ''' boxes' labels.
    ''' </summary>
    Private Sub Chk_gm0701_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_gm0701.CheckedChanged, Chk_gm0702.CheckedChanged, Chk_gm0703.CheckedChanged, Chk_gm0704.CheckedChanged
        Call Set_Grid_KuiTob_Enabled(GridofKuiTob)
        Call Set_Txt_Gb_Enabled()
    End Sub

End Class
