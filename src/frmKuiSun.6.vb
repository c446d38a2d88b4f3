' A pile-data dialog. Pil_Tab picks the page: "0" pile dimensions, "1" the Hky data, "2" the Tob
' data of Pile(KuHNum(5)), "3" KuiSgnKKS. OK copies the page's controls into the row Pil_Ret,
' refreshes the matching list grids on FrmM_KuiSun or FrmM_CalJkn, and closes. Cancel passes each
' saved PKui entry back to its row through the Copy_Pile_* methods. While editing, Enter, Leave
' and MouseEnter handlers take a control's number from the digits after its six-character name
' prefix, redraw the sketch in Pic_gm and put a help text from Msg_Dsp_KuiSun in the status bar.
Imports AEC
Partial Public Class frmKuiSun
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enables or hides the Tob-page panels from the design mode Blgdata.Kihon.S_Sekkei and the
    ''' check boxes on FrmM_CalJkn. Nothing here changes the data, so it can be called again at any
    ''' time.
    ''' </summary>
    Private Sub Set_KuiTob_Enabled()

        ' Modes 0 and 1 differ only in Pnl_gm04 and Pnl_gm09. Any other value takes the Case Else
        ' layout, which shows Pnl_gm03 in place of Pnl_gm04.
        Select Case Blgdata.Kihon.S_Sekkei
            Case 0
                '杭の条件 (既存杭が対象杭ならFalse に設定を修正)
                Me.Pnl_gm07.Enabled = (FrmM_CalJkn.Chk_gm0702.Checked Or FrmM_CalJkn.Chk_gm0703.Checked Or FrmM_CalJkn.Chk_gm0704.Checked)    'ただし 2013追加
                Me.Pnl_gm08.Enabled = FrmM_CalJkn.Chk_gm0701.Checked                                                                        'ただし 2013追加
                Me.Pnl_gm09.Enabled = False

                Me.Pnl_gm03.Visible = False
                Me.Pnl_gm04.Visible = FrmM_CalJkn.Chk_gm0704.Checked

                ' These True settings are overwritten at once by the sw_Cal tests below, so the
                ' tests alone decide Pnl_gm05 and Pnl_gm06.
                Me.Pnl_gm05.Enabled = True
                Me.Pnl_gm06.Enabled = True
                Me.Gpb_gm09.Enabled = False

                ' Pnl_gm05 follows calculation switches 0 and 2, and Pnl_gm06 follows switches 1
                ' and 3. For example, sw_Cal = (0,1,0,0) disables Pnl_gm05 and enables Pnl_gm06.
                If Blgdata.Kihon.sw_Cal(0) <> 0 Or Blgdata.Kihon.sw_Cal(2) <> 0 Then
                    Me.Pnl_gm05.Enabled = True           '既存杭  14.03.18
                Else
                    Me.Pnl_gm05.Enabled = False          '新設杭  14.03.18
                End If
                If Blgdata.Kihon.sw_Cal(1) <> 0 Or Blgdata.Kihon.sw_Cal(3) <> 0 Then
                    Me.Pnl_gm06.Enabled = True           '既存杭  14.03.18
                Else
                    Me.Pnl_gm06.Enabled = False          '新設杭  14.03.18
                End If

            Case 1
                '杭の条件
                Me.Pnl_gm07.Enabled = FrmM_CalJkn.Chk_gm0702.Checked Or FrmM_CalJkn.Chk_gm0703.Checked Or FrmM_CalJkn.Chk_gm0704.Checked    'ただし 2013追加
                Me.Pnl_gm08.Enabled = FrmM_CalJkn.Chk_gm0701.Checked                                                                        'ただし 2013追加
                Me.Pnl_gm09.Enabled = FrmM_CalJkn.Chk_gm0701.Checked
                Me.Pnl_gm03.Visible = False
                ' In mode 1 Pnl_gm04 is always shown and only greyed out by Chk_gm0704, whereas
                ' mode 0 hides it entirely when the box is clear.
                Me.Pnl_gm04.Visible = True
                Me.Pnl_gm04.Enabled = FrmM_CalJkn.Chk_gm0704.Checked
                Me.Pnl_gm05.Enabled = True
                Me.Pnl_gm06.Enabled = True
                Me.Gpb_gm09.Enabled = False

                If Blgdata.Kihon.sw_Cal(0) <> 0 Or Blgdata.Kihon.sw_Cal(2) <> 0 Then
                    Me.Pnl_gm05.Enabled = True           '既存杭  14.03.18
                Else
                    Me.Pnl_gm05.Enabled = False          '新設杭  14.03.18
                End If
                If Blgdata.Kihon.sw_Cal(1) <> 0 Or Blgdata.Kihon.sw_Cal(3) <> 0 Then
                    Me.Pnl_gm06.Enabled = True           '既存杭  14.03.18
                Else
                    Me.Pnl_gm06.Enabled = False          '新設杭  14.03.18
                End If
            ' This branch never sets Pnl_gm05, Pnl_gm06 or Pnl_gm04.Enabled, so they keep whatever
            ' state they already had. Chk_gm0704 no longer feeds Pnl_gm07 here; it drives Pnl_gm03
            ' instead.
            Case Else
                '杭の条件
                Me.Pnl_gm07.Enabled = FrmM_CalJkn.Chk_gm0702.Checked Or FrmM_CalJkn.Chk_gm0703.Checked
                Me.Pnl_gm08.Enabled = FrmM_CalJkn.Chk_gm0701.Checked
                Me.Pnl_gm09.Enabled = FrmM_CalJkn.Chk_gm0701.Checked
                Me.Pnl_gm03.Visible = True
                Me.Pnl_gm04.Visible = False
                Me.Pnl_gm03.Enabled = FrmM_CalJkn.Chk_gm0704.Checked
                Me.Gpb_gm09.Enabled = FrmM_CalJkn.Chk_gm0702.Checked
        End Select


    End Sub

    ''' <summary>
    ''' Fills Txt_gm25..Txt_gm39 from the Tob block of row Pil_Ret. Each format matches the one
    ''' Leave_Txt_gm uses for the same box, so a value shown here is not changed by a later Leave.
    ''' </summary>
    Private Sub Set_KuiTob_Data()

        Txt_gm25.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.Ume_Len, "##0.000")
        Txt_gm26.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.OshiAtsu, "##0.000")
        Txt_gm27.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.HikiAtsu, "##0.000")
        Txt_gm28.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.TekkinOshi, "##0.000000")
        Txt_gm29.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.TekkinHiki, "##0.000000")
        Txt_gm30.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.Tekkin_h, "##0.000000")
        Txt_gm31.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.Takasa_y, "##0.000")
        Txt_gm32.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.A_sendan, "##0.000")
        Txt_gm33.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.Rib_N, "##0")
        Txt_gm34.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.Rib_L, "##0.0")
        Txt_gm35.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.Rib_B, "##0.0")
        Txt_gm36.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.Entan(0, 0), "##0.000")
        Txt_gm37.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.Entan(0, 1), "##0.000")
        Txt_gm38.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.Entan(1, 0), "##0.000")
        Txt_gm39.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.Entan(1, 1), "##0.000")

    End Sub

    ''' <summary>
    ''' Reverses Set_KuiTob_Data for row p. Val reads the leading number and gives 0 for text that
    ''' does not start with one, so "12.5m" stores 12.5 and "abc" stores 0. Rib_N is stored from a
    ''' Double.
    ''' </summary>
    Private Sub Get_KuiTob_Data(p As Integer)

        Pile(KuHNum(5)).KRow(p).Tob.Ume_Len = Val(Txt_gm25.Text)
        Pile(KuHNum(5)).KRow(p).Tob.OshiAtsu = Val(Txt_gm26.Text)
        Pile(KuHNum(5)).KRow(p).Tob.HikiAtsu = Val(Txt_gm27.Text)
        Pile(KuHNum(5)).KRow(p).Tob.TekkinOshi = Val(Txt_gm28.Text)
        Pile(KuHNum(5)).KRow(p).Tob.TekkinHiki = Val(Txt_gm29.Text)
        Pile(KuHNum(5)).KRow(p).Tob.Tekkin_h = Val(Txt_gm30.Text)
        Pile(KuHNum(5)).KRow(p).Tob.Takasa_y = Val(Txt_gm31.Text)
        Pile(KuHNum(5)).KRow(p).Tob.A_sendan = Val(Txt_gm32.Text)
        Pile(KuHNum(5)).KRow(p).Tob.Rib_N = Val(Txt_gm33.Text)
        Pile(KuHNum(5)).KRow(p).Tob.Rib_L = Val(Txt_gm34.Text)
        Pile(KuHNum(5)).KRow(p).Tob.Rib_B = Val(Txt_gm35.Text)
        Pile(KuHNum(5)).KRow(p).Tob.Entan(0, 0) = Val(Txt_gm36.Text)
        Pile(KuHNum(5)).KRow(p).Tob.Entan(0, 1) = Val(Txt_gm37.Text)
        Pile(KuHNum(5)).KRow(p).Tob.Entan(1, 0) = Val(Txt_gm38.Text)
        Pile(KuHNum(5)).KRow(p).Tob.Entan(1, 1) = Val(Txt_gm39.Text)

    End Sub


    ''' <summary>
    ''' Cmb_gm(0) and Cmb_gm(1) get the pile-material list, and Cmb_gm(2) gets four fixed grades.
    ''' All three combos start on their first entry.
    ''' </summary>
    Private Sub Set_Cmb_Kuisyu()
        Dim n1 As Integer

        For n1 = 0 To 1 'OPT_KZAI
            Call Set_Cmb_KuiZai(Cmb_gm(n1))
        Next n1

        n1 = 2
        Me.Cmb_gm(n1).Items.Clear()
        Me.Cmb_gm(n1).Items.Add("SM400")
        Me.Cmb_gm(n1).Items.Add("SM490")
        Me.Cmb_gm(n1).Items.Add("SM520")
        Me.Cmb_gm(n1).Items.Add("SM570")
        Me.Cmb_gm(n1).SelectedIndex = 0
    End Sub

    Private Sub Set_Cmb_KuiZai(Cmb As ComboBox)
        Dim stk As String

        Cmb.Items.Clear()
        Cmb.Items.Add("SKK400")
        Cmb.Items.Add("SKK490")
        ' With KUI_S_FLG set, the list grows from two to four entries. Index 0 is still selected
        ' either way.
        If KUI_S_FLG Then    '暫定的に非表示のコードを復活 2018/6/19
            Cmb.Items.Add("SM490Y相当")
            Cmb.Items.Add("SM570相当")
        End If
        Cmb.SelectedIndex = 0
    End Sub

    '杭径の設定
    Private Sub Set_Cmb_Kuikei(Cmb As ComboBox)
        Dim n1 As Integer
        Cmb.Items.Clear()

        ' The loop bound is inclusive, so Kt_Num holds the last index and the list gets Kt_Num + 1
        ' diameters in table order.
        For n1 = 0 To Blgdata.Kt_Num
            Cmb.Items.Add(Format(Blgdata.Kt_Kui(n1).Kuikei, "###0.0"))
        Next n1
        ' Items(0) must exist, which means Kt_Num is at least 0. Otherwise the indexer throws.
        Cmb.Text = Cmb.Items.Item(0)

    End Sub

    '杭厚さの設定
    Private Sub Set_Cmb_Atsusa(Cmb As ComboBox, D As Double)
        Dim n1, n2, k, flg As Integer
        k = 0
        flg = 0
        ' The diameter is found by exact Double equality. If no table entry equals D, flg stays 0
        ' and the combo is left cleared.
        For n1 = 0 To Blgdata.Kt_Num
            If D = Blgdata.Kt_Kui(n1).Kuikei Then
                flg = 1
                Exit For
            End If
        Next n1
        n2 = n1
        Cmb.Items.Clear()
        If flg Then
            ' Lists the Ns wall thicknesses of the matched diameter. A match with Ns = 0 leaves no
            ' item for the Items(0) call below.
            For n1 = 0 To Blgdata.Kt_Kui(n2).Ns - 1
                Cmb.Items.Add(Format(Blgdata.Kt_Kui(n2).Atsu(n1), "#0.0"))
            Next n1

            Cmb.Text = Cmb.Items.Item(0)
        End If
    End Sub

    '杭径の設定
    Private Sub Set_Cmb_Kuikei(Cmb As BindingSource)
        Dim n1 As Integer

        ' This is the BindingSource form of the ComboBox overload above. It fills the same Kt_Num
        ' + 1 strings but sets no current item.
        Cmb.Clear()
        For n1 = 0 To Blgdata.Kt_Num

            Cmb.Add(Format(Blgdata.Kt_Kui(n1).Kuikei, "###0.0"))
        Next n1

    End Sub

    '杭厚さの設定
    Private Sub Set_Cmb_Atsusa(Cmb As BindingSource, D As Double)
        Dim n1, n2, k, flg As Integer
        k = 0
        flg = 0
        For n1 = 0 To Blgdata.Kt_Num
            If D = Blgdata.Kt_Kui(n1).Kuikei Then
                flg = 1
                Exit For
            End If
        Next n1
        ' After Exit For, n1 is the index of the matched diameter. Without a match, n1 is Kt_Num +
        ' 1 and is never used because flg is 0.
        n2 = n1
        Cmb.Clear()
        If flg Then
            For n1 = 0 To Blgdata.Kt_Kui(n2).Ns - 1
                Call Cmb.Add(Format(Blgdata.Kt_Kui(n2).Atsu(n1), "#0.0"))
            Next n1

        End If
    End Sub


    ''' <summary>
    ''' Radio buttons Opt_gm02..04 share one handler. Both the button being cleared and the button
    ''' being set raise CheckedChanged, so the panels are hidden on each event and shown again only
    ''' on the Checked one.
    ''' </summary>
    Private Sub Opt_Hkyo_CheckedChanged(sender As Object, e As EventArgs) _
    Handles Opt_gm02.CheckedChanged, Opt_gm03.CheckedChanged, Opt_gm04.CheckedChanged

        Dim no, ch As Integer
        Dim Obj As RadioButton

        ' Both optional panels are reset first, so at most one of them is left showing.
        For no = 0 To 1
            Pnl_gm(no).Visible = False
            Pnl_gm(no).Enabled = False
        Next no

        Obj = sender
        ' The two digits at name position 7 give the button number minus 3. Opt_gm02 gives -1 and
        ' shows no panel, Opt_gm03 gives 0 and Opt_gm04 gives 1.
        ch = Val(Mid(Obj.Name, 7, 2)) - 3

        If Obj.Checked = True Then
            If ch >= 0 Then
                Pnl_gm(ch).Visible = True
                Pnl_gm(ch).Enabled = True
            End If
            ' Dsp_Hky_Nm is set to 0, 1 or 2 before the redraw, so DrawKuiHky draws the variant of
            ' the chosen button.
            Dsp_Hky_Nm = ch + 1
            DrawKuiHky(Pic_bm, Pic_gm)
        End If
    End Sub

    Private Sub Bt_OK_Click(sender As Object, e As EventArgs) _
    Handles Bt_OK.Click

        Dim i As Integer

        ' Pil_Tab is compared as a string. A value other than "0" to "3" stores nothing, but the
        ' form still closes.
        Select Case Pil_Tab

            Case "0"
                Call Get_KuiSun_Data(Pil_Ret)    '杭装置データの格納
                Call Get_Grid_Tgt_Data(GridofTgt, Pil_Ret, Chk_gm00.Checked)    '着眼点データの格納
                Call Get_Grid_Juten_Data(GridofJuten, Pil_Ret)                  '杭側点データの格納
                '杭装置の一覧表の再描画
                Call FrmM_KuiSun.Set_Grid_KuiSun_Data(FrmM_KuiSun.GridofKuiSun, FrmM_KuiSun.Opt_gm0106.Checked)

                '杭配置の自動描画
                If FrmMain.MenuItem_Dsp_Moshiki.Checked = True Then
                    Call FrmMain.frmDsp_Show(True, True)   '模式図の表示
                    ' The Wellerex data is re-read only when sw_KntPos is also set, after the
                    ' schematic has been redrawn.
                    If sw_KntPos Then
                        Call frmMSK.Get_Wellerex_Data(Sel_TabC_Index, Sel_TabP_Index, -1, -1)
                    End If
                End If


            Case "1"
                Call Get_KuiHky_Data(Pil_Ret)

                ' After the Hky data is stored, all three Hky grids on FrmM_KuiSun are redrawn.
                Call FrmM_KuiSun.Set_Grid_KuiHky_Data(FrmM_KuiSun.GridofKuiHky0)
                Call FrmM_KuiSun.Set_Grid_Hkyo_C_Data(FrmM_KuiSun.GridofKuiHky1)
                Call FrmM_KuiSun.Set_Grid_Hkyo_S_Data(FrmM_KuiSun.GridofKuiHky2)

                '杭配置の自動描画
                If FrmMain.MenuItem_Dsp_Moshiki.Checked = True Then
                    Call FrmMain.frmDsp_Show(True, True)   '模式図の表示
                    If sw_KntPos Then
                        Call frmMSK.Get_Wellerex_Data(Sel_TabC_Index, Sel_TabP_Index, -1, -1)
                    End If

                End If


            Case "2"
                Call Get_KuiTob_Data(Pil_Ret)
                Call FrmM_CalJkn.Set_Grid_KuiTob_Data(FrmM_CalJkn.GridofKuiTob)

            ' The KuiSgnKKS page is stored, but no list grid is refreshed.
            Case "3"
                Call Get_KuiSgnKKS_Data(Pil_Ret)
        End Select

        Me.Close()
    End Sub

    Private Sub Bt_Cancel_Click(sender As Object, e As EventArgs) _
    Handles Bt_Cancel.Click

        Dim i As Integer

        Select Case Pil_Tab

            Case "0"
                ' Rows are numbered from 1 to KuiCount(1). Each row is handed its PKui entry with
                ' the same index, and the list grid is redrawn afterwards.
                For i = 1 To Blgdata.Kihon.KuiCount(1)
                    Call Pile(KuHNum(0)).KRow(i).Copy_Pile_KuiData(PKui(i))
                Next i
                '杭装置の一覧表の再描画
                Call FrmM_KuiSun.Set_Grid_KuiSun_Data(FrmM_KuiSun.GridofKuiSun, FrmM_KuiSun.Opt_gm0106.Checked)

            Case "1"
                For i = 1 To Blgdata.Kihon.KuiCount(1)
                    Call Pile(KuHNum(1)).KRow(i).Copy_Pile_HkyData(PKui(i))
                Next i
                Call FrmM_KuiSun.Set_Grid_KuiHky_Data(FrmM_KuiSun.GridofKuiHky0)   '杭配置の一覧表の再描画
            ' Page 2 works on group KuHNum(5), the same group Set_KuiTob_Data and Get_KuiTob_Data
            ' use.
            Case "2"
                For i = 1 To Blgdata.Kihon.KuiCount(1)
                    Call Pile(KuHNum(5)).KRow(i).Copy_Pile_TobData(PKui(i))
                Next i
                Call FrmM_CalJkn.Set_Grid_KuiTob_Data(FrmM_CalJkn.GridofKuiTob)
        End Select
        Me.Close()
    End Sub

    Private Sub Txt_Kui_Enter(sender As Object, e As EventArgs) _
    Handles Txt_gm01.Enter, Txt_gm02.Enter, Txt_gm03.Enter, Txt_gm04.Enter, _
            Txt_gm05.Enter, Txt_gm06.Enter, Txt_gm07.Enter, Txt_gm08.Enter, _
            Txt_gm09.Enter, Txt_gm10.Enter, Txt_gm11.Enter, Txt_gm12.Enter, _
            Txt_gm13.Enter, Txt_gm14.Enter, Txt_gm15.Enter, Txt_gm16.Enter, _
            Txt_gm17.Enter, Txt_gm18.Enter, Txt_gm19.Enter, Txt_gm20.Enter, _
            Txt_gm21.Enter, Txt_gm22.Enter, Txt_gm23.Enter, Txt_gm24.Enter, _
            Txt_gm25.Enter, Txt_gm26.Enter, Txt_gm27.Enter, Txt_gm28.Enter, _
            Txt_gm29.Enter, Txt_gm30.Enter, Txt_gm31.Enter, Txt_gm32.Enter, _
            Txt_gm33.Enter, Txt_gm34.Enter, Txt_gm35.Enter, Txt_gm36.Enter, _
            Txt_gm37.Enter, Txt_gm38.Enter, Txt_gm39.Enter, Txt_gm40.Enter, _
            Txt_gm00.Enter

        Dim Obj As TextBox
        Dim n As Integer

        Obj = sender
        ' The name after its six-character prefix gives the box number, for example "Txt_gm25"
        ' gives 25.
        n = Val(Mid(Obj.Name, 7))
        Select Case n
            Case 0 To 11
                Select Case n
                    ' Dsp_Number picks the dimension sketch that DrawKuiSun draws. Boxes 6 and 7
                    ' leave the previous value in place, and box 9 sets it to 3.
                    Case 0, 1, 5
                        Dsp_Number = 0
                    Case 2, 3, 4
                        Dsp_Number = 1
                    Case 8
                        Dsp_Number = 2
                    Case 9
                        Dsp_Number = 3
                    Case 10
                        Dsp_Number = 4
                    Case 11
                        Dsp_Number = 5
                End Select

                DrawKuiSun(Pic_bm, Pic_gm)

            Case 12 To 24
                DrawKuiHky(Pic_bm, Pic_gm)

            ' Boxes 25 to 32 draw the Tob sketch and 33 to 35 draw the rib sketch. Boxes 36 to 40
            ' draw nothing but still update the status text.
            Case 25 To 35
                Select Case n
                    Case 25 To 32
                        DrawKuiTob(Pic_bm, Pic_gm)
                    Case 33 To 35
                        DrawKuiRib(Pic_bm, Pic_gm)
                End Select
        End Select

        ' Category 0 of Msg_Dsp_KuiSun holds the text-box messages. The other Enter handlers below
        ' use categories 1 to 5.
        ToolStripStatusLabel1.Text = Msg_Dsp_KuiSun(0, n)
    End Sub

    Private Sub Txt_Kui_Leave(sender As Object, e As EventArgs) _
    Handles Txt_gm00.Leave, Txt_gm01.Leave, Txt_gm02.Leave, Txt_gm03.Leave, Txt_gm04.Leave, _
            Txt_gm05.Leave, Txt_gm06.Leave, Txt_gm07.Leave, Txt_gm08.Leave, _
            Txt_gm09.Leave, Txt_gm10.Leave, Txt_gm11.Leave, Txt_gm12.Leave, _
            Txt_gm13.Leave, Txt_gm14.Leave, Txt_gm15.Leave, Txt_gm16.Leave, _
            Txt_gm17.Leave, Txt_gm18.Leave, Txt_gm19.Leave, Txt_gm20.Leave, _
            Txt_gm21.Leave, Txt_gm22.Leave, Txt_gm23.Leave, Txt_gm24.Leave, _
            Txt_gm25.Leave, Txt_gm26.Leave, Txt_gm27.Leave, Txt_gm28.Leave, _
            Txt_gm29.Leave, Txt_gm30.Leave, Txt_gm31.Leave, Txt_gm32.Leave, _
            Txt_gm33.Leave, Txt_gm34.Leave, Txt_gm35.Leave, Txt_gm36.Leave, _
            Txt_gm37.Leave, Txt_gm38.Leave, Txt_gm39.Leave, Txt_gm40.Leave
        Dim n As Integer
        Dim Txt As System.Windows.Forms.TextBox

        Txt = sender
        n = Val(Mid(Txt.Name, 7))

        ' Leaving a box reformats it with the same rule as the Set_* routines, so what the user
        ' sees matches what gets stored.
        Call Leave_Txt_gm(n, Txt)

    End Sub

    Private Sub Txt_Kui_MouseDown(sender As Object, e As MouseEventArgs) _
    Handles Txt_gm01.MouseDown, Txt_gm02.MouseDown, Txt_gm03.MouseDown, Txt_gm04.MouseDown, _
            Txt_gm05.MouseDown, Txt_gm06.MouseDown, Txt_gm07.MouseDown, Txt_gm08.MouseDown, _
            Txt_gm09.MouseDown, Txt_gm10.MouseDown, Txt_gm11.MouseDown, Txt_gm12.MouseDown, _
            Txt_gm13.MouseDown, Txt_gm14.MouseDown, Txt_gm15.MouseDown, Txt_gm16.MouseDown, _
            Txt_gm17.MouseDown, Txt_gm18.MouseDown, Txt_gm19.MouseDown, Txt_gm20.MouseDown, _
            Txt_gm21.MouseDown, Txt_gm22.MouseDown, Txt_gm23.MouseDown, Txt_gm24.MouseDown, _
            Txt_gm25.MouseDown, Txt_gm26.MouseDown, Txt_gm27.MouseDown, Txt_gm28.MouseDown, _
            Txt_gm29.MouseDown, Txt_gm30.MouseDown, Txt_gm31.MouseDown, Txt_gm32.MouseDown, _
            Txt_gm33.MouseDown, Txt_gm34.MouseDown, Txt_gm35.MouseDown, Txt_gm36.MouseDown, _
            Txt_gm37.MouseDown, Txt_gm38.MouseDown, Txt_gm39.MouseDown, Txt_gm40.MouseDown, _
            Txt_gm00.MouseDown
        Dim n As Integer

        Dim Txt As System.Windows.Forms.TextBox

        Txt = sender
        n = Val(Mid(Txt.Name, 7))

        ' The whole contents are selected on each click, so typing replaces the old value.
        Txt.SelectAll()

    End Sub

    Private Sub Leave_Txt_gm(Index As Integer, Txt As TextBox)
        ' Every box from 0 to 40 falls into exactly one format class. For example, "12.34567" in
        ' box 25 becomes "12.346", and in box 28 it becomes "12.345670". Text that Val cannot read
        ' becomes a formatted 0.
        Select Case Index
            Case 0, 1, 5, 7 To 10, 12 To 14, 25 To 27, 31, 32, 36 To 39
                Txt.Text = Format(Val(Txt.Text), "#0.000")
            Case 2 To 4, 6, 11, 15, 18, 34, 35, 40
                Txt.Text = Format(Val(Txt.Text), "##0.0")
            Case 16, 17, 19 To 24, 33
                Txt.Text = Format(Val(Txt.Text), "##0")
            Case 28 To 30
                Txt.Text = Format(Val(Txt.Text), "##0.000000")
        End Select

    End Sub

    Private Sub Opt_gm00_Enter(sender As Object, e As EventArgs) _
    Handles Opt_gm00.Enter, Opt_gm01.Enter, Opt_gm02.Enter, Opt_gm03.Enter, Opt_gm04.Enter

        Dim Obj As RadioButton
        Dim n As Integer
        Obj = sender
        n = Val(Mid(Obj.Name, 7))

        ' Radio buttons use message category 1, with the button number taken from the name.
        ToolStripStatusLabel1.Text = Msg_Dsp_KuiSun(1, n)
    End Sub

    Private Sub Cmb_gm00_Enter(sender As Object, e As EventArgs) _
    Handles Cmb_gm00.Enter, Cmb_gm01.Enter, Cmb_gm02.Enter, Cmb_gm03.Enter, Cmb_gm04.Enter, _
    Cmb_gm05.Enter
        Dim Obj As ComboBox
        Dim n As Integer
        Obj = sender
        n = Val(Mid(Obj.Name, 7))

        ToolStripStatusLabel1.Text = Msg_Dsp_KuiSun(2, n)
    End Sub

    Private Sub Chk_gm_Enter(sender As Object, e As EventArgs) _
    Handles Chk_gm00.Enter, Chk_gm01.Enter

        Dim Obj As CheckBox
        Dim n As Integer
        Obj = sender
        n = Val(Mid(Obj.Name, 7))

        ToolStripStatusLabel1.Text = Msg_Dsp_KuiSun(3, n)
    End Sub

    Private Sub Gpb_gm00_MouseEnter(sender As Object, e As EventArgs) _
    Handles Gpb_gm00.MouseEnter, Gpb_gm01.MouseEnter, Gpb_gm02.MouseEnter, Gpb_gm03.MouseEnter, _
    Gpb_gm04.MouseEnter, Gpb_gm05.MouseEnter, Gpb_gm06.MouseEnter, Gpb_gm07.MouseEnter, _
    Gpb_gm08.MouseEnter, Gpb_gm09.MouseEnter
        Dim Obj As GroupBox
        Dim n As Integer
        Obj = sender
        n = Val(Mid(Obj.Name, 7))

        ToolStripStatusLabel1.Text = Msg_Dsp_KuiSun(4, n)
    End Sub

    Private Sub Btn_gm00_Enter(sender As Object, e As EventArgs) _
    Handles Btn_gm10.Enter, Btn_gm11.Enter
        Dim Obj As Button
        Dim n As Integer
        Obj = sender
        n = Val(Mid(Obj.Name, 7))

        ToolStripStatusLabel1.Text = Msg_Dsp_KuiSun(5, n)
    End Sub

    Private Sub Cmb_Kui_Enter(sender As Object, e As EventArgs) _
    Handles Cmb_gm20.Enter, Cmb_gm21.Enter, Cmb_gm22.Enter
        Dim Obj As ComboBox
        Dim n As Integer

        Obj = sender
        n = Val(Mid(Obj.Name, 7))
        ' Any of the diameter and thickness combos 20 to 22 switches the sketch to dimension view
        ' 1 before drawing.
        Dsp_Number = 1
        DrawKuiSun(Pic_bm, Pic_gm)
        ToolStripStatusLabel1.Text = Msg_Dsp_KuiSun(2, n)
    End Sub

    Private Sub Cmb_gm20_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm20.SelectedIndexChanged
        Dim i As Integer
        For i = 1 To 2
            ' Refills the thickness lists Cmb_Kz(1) and Cmb_Kz(2) for the diameter shown in
            ' Cmb_Kz(0). Its text is converted implicitly to Double for the exact-match lookup.
            Set_Cmb_Atsusa(Cmb_Kz(i), Cmb_Kz(0).Text)
        Next
    End Sub

    Private Sub GridofJuten_CellEnter(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
        Handles GridofJuten.CellEnter

        Dim aGrid As AEC_GRID
        Dim D As Double

        aGrid = sender

        ' D is the value in Txt_gm00 projected by the angle in Txt_gm01 given in degrees. For
        ' example, 1000 at 30° gives about 866.0. When Sel_Number is 0 and KUm_Number is non-zero,
        ' half of (Jobu_Up - Jobu_Dw) is added first: Jobu_Up 1200 and Jobu_Dw 1000 give 1100 ×
        ' 0.866 ≈ 952.6.
        If Sel_Number = 0 Then
            If KUm_Number = 0 Then
                D = Val(Txt_gm00.Text) * Math.Cos(Val(Txt_gm01.Text) * PI / 180)
            Else
                D = (Val(Txt_gm00.Text) + (Blgdata.Kihon.Jobu_Up - Blgdata.Kihon.Jobu_Dw) / 2) * Math.Cos(Val(Txt_gm01.Text) * PI / 180)
            End If
        Else
            D = Val(Txt_gm00.Text) * Math.Cos(Val(Txt_gm01.Text) * PI / 180)
        End If
        Call Draw_Kui_Juten(Pic_bm, Pic_gm, aGrid, D)
    End Sub

    Private Sub GridofJuten_CellLeave(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
        Handles GridofJuten.CellLeave

        Dim aGrid As AEC_GRID
        Dim D As Double

        aGrid = sender

        ' Uses the same D as CellEnter, so the sketch is redrawn identically when the current cell
        ' changes.
        If Sel_Number = 0 Then
            If KUm_Number = 0 Then
                D = Val(Txt_gm00.Text) * Math.Cos(Val(Txt_gm01.Text) * PI / 180)
            Else
                D = (Val(Txt_gm00.Text) + (Blgdata.Kihon.Jobu_Up - Blgdata.Kihon.Jobu_Dw) / 2) * Math.Cos(Val(Txt_gm01.Text) * PI / 180)
            End If
        Else
            D = Val(Txt_gm00.Text) * Math.Cos(Val(Txt_gm01.Text) * PI / 180)
        End If
        Call Draw_Kui_Juten(Pic_bm, Pic_gm, aGrid, D)
    End Sub

    Private Sub Btn_gm_Click(sender As Object, e As EventArgs) _
    Handles Btn_gm00.Click, Btn_gm01.Click, Btn_gm02.Click, Btn_gm03.Click
        Dim Obj As Button
        Dim n, SL As Integer

        Obj = sender
        ' The eighth character of the name picks the move: 0 first, 1 previous, 2 next, 3 last.
        n = Val(Mid(Obj.Name, 8, 1))
        SL = Cmb_gm04.SelectedIndex
        Select Case n
            Case 0
                SL = 0
            Case 1
                ' The step is clamped to the list. With no current selection (-1), "previous"
                ' gives 0 and "next" also gives 0.
                SL = SL - 1
                If SL < 0 Then SL = 0
            Case 2
                SL = SL + 1
                If SL >= Cmb_gm04.Items.Count Then SL = Cmb_gm04.Items.Count - 1
            Case 3
                SL = Cmb_gm04.Items.Count - 1
        End Select
        Cmb_gm04.SelectedIndex = SL

    End Sub

End Class
