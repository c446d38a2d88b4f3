' Shows the results of up to four result slots, each on its own tab, and fills check labels for a
' chosen record and entry. On load, each slot is read with Read_Result, and only slots with a
' nonzero result get a tab. Those slots also get a grid, pile or stiffening-section combo lists,
' and a set of sub-tabs picked from flags in kek(i). Combo positions map to record indexes through
' Cn(sw, n).p, so a SelectedIndex must go through that array before it indexes kek(sw).Pil or
' kek(sw).Hog. Set_Result_Data sends each sub-tab index to its label writer, which colours a value
' blue when it meets its limit and red when it does not.
Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form



    '--------------------------------------
    '内部変数
    '--------------------------------------
    '
    Public P_sw As Integer = 0


    ''' <summary>
    ''' Fills combo n of slot sw with one entry per pile whose m_ipJKN is 0, scanning K_Jfk+1 layers
    ''' of K_Cnt columns. The flat index idx = i*K_Cnt + j goes into Cn(sw, n).p(k), so combo
    ''' position k maps back to Pil(idx). For example, with K_Cnt = 4 the pile at layer 1, column 2
    ''' has idx 6.
    ''' </summary>
    Private Sub Set_Cmb_Pil_Data(sw As Integer, n As Integer)
        Cmb_gmLst(sw, n).Items.Clear()

        Dim i As Integer, j As Integer, idx As Integer, k As Integer = 0
        For i = 0 To kek(sw).K_Jfk
            For j = 0 To kek(sw).K_Cnt - 1
                idx = i * kek(sw).K_Cnt + j
                ' A skipped pile gets neither a combo entry nor a slot in p, so after the first
                ' skip a combo position no longer equals the flat pile index.
                If kek(sw).Pil(idx).m_ipJKN <> 0 Then Continue For

                ' Each kept pile grows p by one while keeping the earlier entries, so p ends with
                ' exactly one element per combo item.
                ReDim Preserve Cn(sw, n).p(k) : Cn(sw, n).p(k) = idx
                k = k + 1

                ' A single layer (K_Jfk = 0) labels only the column, while several layers also
                ' show the layer number i+1.
                If kek(sw).K_Jfk = 0 Then
                    Cmb_gmLst(sw, n).Items.Add("杭" & ValToStr(j + 1, "0", 3) & "列目")
                Else
                    Cmb_gmLst(sw, n).Items.Add("重複" & ValToStr(i + 1, "0", 1) & "  杭" & ValToStr(j + 1, "0", 3) & "列目")
                End If

            Next
        Next
        ' Needs at least one kept pile, because setting index 0 on an empty ComboBox raises
        ' ArgumentOutOfRangeException.
        Cmb_gmLst(sw, n).SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Lists one entry per stiffening section with an identity mapping p(k) = k, so combo position
    ''' and Hog index are equal. The caller runs this only when H_Cnt is nonzero, which keeps the
    ''' SelectedIndex = 0 call valid.
    ''' </summary>
    Private Sub Set_Cmb_Hog_Data(sw As Integer, n As Integer)
        Cmb_gmLst(sw, n).Items.Clear()

        Dim j As Integer, k As Integer = 0

        For j = 0 To kek(sw).H_Cnt - 1
            ReDim Preserve Cn(sw, n).p(k) : Cn(sw, n).p(k) = j
            k = k + 1
            Cmb_gmLst(sw, n).Items.Add("補剛部" & ValToStr(j + 1, "0", 3))
        Next
        Cmb_gmLst(sw, n).SelectedIndex = 0

    End Sub

    '**************************************************
    'コンストラクタ
    '**************************************************
    Public Sub New()

        '-------------------
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        '-------------------
        InitializeComponent()

        '-----------------------------------------
        ' InitializeComponent() 呼び出しの後で初期設定を追加します。
        '-----------------------------------------
        Set_Control()


    End Sub

    '**************************************************
    '   フォームロード時処理
    '**************************************************
    Private Sub frmRslt_Load(
                ByVal sender As System.Object,
                ByVal e As System.EventArgs) Handles MyBase.Load

        'タブコントロールのクリア
        '-----
        For i As Integer = 0 To Tab_Rslt.TabPages.Count - 1
            ' Always removes the first page; Count is read once when the loop starts, so this
            ' empties the control completely.
            Tab_Rslt.TabPages.RemoveAt(0)
        Next
        'グリッド、タブ構成機能
        '----------------------------
        Dim Hyd As Single = 674
        ' Both base sizes drop by 194 and later grow by Yps. For example, Yps = 300 gives a form
        ' height of 480+300 = 780 and a tab height of 404+300 = 704.
        Dim Tsx As Single = 598
        Hyd = Hyd - 194
        Tsx = Tsx - 194
        Dim Yps As Single = 0, tst As Single

        For i As Integer = 0 To 3
            '結果データの読込み
            '-----
            kek(i).SWK = Read_Result(i)

            ' A zero result leaves the slot with no tab at all, so its grid, combos and sub-tabs
            ' are never filled.
            If kek(i).SWK <> 0 Then
                'タブ構成機能
                '----------------------------
                Tab_Rslt.TabPages.Add(Tab_Plst(i))
                Set_Grid_Rslt(GridofLst(i), i)
                ' Combos 0 to 3 of the slot all receive the same filtered pile list.
                For j As Integer = 0 To 3
                    Call Set_Cmb_Pil_Data(i, j)
                Next

                ' Yps keeps the tallest grid height among the loaded slots, so every result tab is
                ' sized to fit the largest grid.
                tst = Set_Grid_Rslt_Height(GridofLst(i), i)
                If Yps < tst Then Yps = tst


                ' Clears the sub-tabs before re-adding them, so pages are added in index order and
                ' any skipped page shifts the later ones left.
                For j As Integer = 0 To Tab_Clst(i).TabPages.Count - 1
                    Tab_Clst(i).TabPages.RemoveAt(0)
                Next
                Tab_Clst(i).TabPages.Add(Tab_PRslt(i, 0))

                ' Sub-tab 1 appears only when at least one of the four sw_KT flags is set, while
                ' sub-tabs 0 and 2 are always present.
                If kek(i).sw_KT(0) <> 0 Or kek(i).sw_KT(1) <> 0 Or kek(i).sw_KT(2) <> 0 Or kek(i).sw_KT(3) <> 0 Then Tab_Clst(i).TabPages.Add(Tab_PRslt(i, 1))
                Tab_Clst(i).TabPages.Add(Tab_PRslt(i, 2))

                If kek(i).Symen <> 0 Then Tab_Clst(i).TabPages.Add(Tab_PRslt(i, 3))

                If kek(i).Hky_C <> 0 Then
                    ' Sub-tab 4 needs both a nonzero Hky_C and a nonzero return from
                    ' OpenFile_Hky_kg.
                    If OpenFile_Hky_kg(i) <> 0 Then
                        Tab_Clst(i).TabPages.Add(Tab_PRslt(i, 4))
                        ' OpenFile_Hky must run and combo 4 must be filled before HKhn is read.
                        ' The selected combo position is turned into a pile index through Cn(i,
                        ' 4).p, and that pile's TKK sets the other combo.
                        Call OpenFile_Hky(i, kek(i).Sekki)
                        Call Set_Cmb_Pil_Data(i, 4)
                        Cmb_gmTKK(i).SelectedIndex = HKhn(i).Pil(Cn(i, 4).p(Cmb_gmLst(i, 4).SelectedIndex)).TKK
                    End If
                End If
                ' Grid data is written only after all combos and sub-tabs of the slot exist.
                Call Set_Grid_Rslt_Data(GridofLst(i), i)


                ' Sub-tab 5 and its grid are built only when the slot has stiffening sections; the
                ' grid is laid out, then sized, then filled.
                If kek(i).H_Cnt <> 0 Then
                    Tab_Clst(i).TabPages.Add(Tab_PRslt(i, 5))
                    Call Set_Cmb_Hog_Data(i, 5)
                    Call Set_Grid_Rslt_PST(GridofPst(i), i)
                    Call Set_Grid_Rslt_PST_Height(GridofPst(i), i)
                    Call Set_Grid_Rslt_PST_Data(GridofPst(i), i)
                End If

            End If
        Next

        P_sw = 1
        Me.Height = CInt(Hyd + Yps)
        Tab_Rslt.Height = CInt(Tsx + Yps)
        For i As Integer = 0 To 3
            ' Places each sub-tab control 12 below the tallest grid so that it does not overlap
            ' any slot's grid.
            Tab_Clst(i).Top = CInt(Yps + 12)
        Next
    End Sub

    ''' <summary>
    ''' Index is the sub-tab number: only 0 to 5 are handled, and any other value writes nothing. m
    ''' selects the pile or section record, and n selects the entry within it, which is shown as n+1
    ''' of the total.
    ''' </summary>
    Private Sub Set_Result_Data(sw As Integer, m As Integer, n As Integer, Index As Integer)
        Select Case Index
            ' Sub-tab 0 combines four label groups; each one writes into Lbl_gmOhd at its own
            ' label indexes.
            Case 0
                Call Set_Result_Data_Ork(sw, m, n, Index)
                Call Set_Result_Data_Hni(sw, m, n, Index)
                Call Set_Result_Data_Sij(sw, m, n, Index)
                Call Set_Result_Data_HkS(sw, m, n, Index)
            Case 1  '支持地盤検討結果
                Call Set_Result_Data_KTo(sw, m, n, Index)
            Case 2  'その他検討項目結果
                Call Set_Result_Data_Nre(sw, m, n, Index)
            Case 3  '沈下検討項目結果
                Call Set_Result_Data_Smn(sw, m, n, Index)
            Case 4  '杭応力度計算結果
                Call Set_Result_Data_HkC(sw, m, n, Index)
            Case 5  '補剛部用の検討項目結果
                Call Set_Result_Data_Hog(sw, m, n, Index)
        End Select

    End Sub

    ''' <summary>
    ''' Shows Sgbc(n) against its limit. The limit is 1.0 for compression, and also for tension when
    ''' Sekki &gt;= 2; otherwise tension uses Styd(n) and shows the Lbl_gmOhn labels. Equality
    ''' passes: Sgbc = 1.000 gives "≦" in blue, and 1.020 gives "＞" in red.
    ''' </summary>
    Private Sub Set_Result_Data_Ork(sw As Integer, m As Integer, n As Integer, Index As Integer)

        '杭引数の設定
        '-----
        '
        Lbl_gmLst(sw, Index).Text = (n + 1) & "/" & kek(sw).k_Num
        Lbl_gmOhd(sw, 0).Text = kek(sw).PName(n)
        Lbl_gmOhd(sw, 2).Text = Format(kek(sw).Pil(m).Sgbc(n), "##0.000")
        '
        If kek(sw).Pil(m).OsHk(n) = 0 Then
            '圧縮杭の場合
            '-----
            Lbl_gmOhd(sw, 1).Text = "圧縮"
            Lbl_gmOhn(sw, 0).Visible = False
            Lbl_gmOhn(sw, 1).Visible = False
            ' The limit label also sets the visibility of the Ohn labels on every call, so a stale
            ' state from the previously shown pile cannot remain.
            Lbl_gmOhd(sw, 3).Text = Format(1.0, "#0.000")
            If kek(sw).Pil(m).Sgbc(n) <= 1 Then
                Lbl_gmOhd(sw, 4).Text = "≦"
                Lbl_gmOhd(sw, 2).ForeColor = Color.Blue
            Else
                Lbl_gmOhd(sw, 4).Text = "＞"
                Lbl_gmOhd(sw, 2).ForeColor = Color.Red
            End If
        Else
            '引張杭の場合
            '-----
            Lbl_gmOhd(sw, 1).Text = "引張"
            If kek(sw).Sekki >= 2 Then
                Lbl_gmOhn(sw, 0).Visible = False
                Lbl_gmOhn(sw, 1).Visible = False
                Lbl_gmOhd(sw, 3).Text = Format(1.0, "#0.000")
                '
                If kek(sw).Pil(m).Sgbc(n) <= 1 Then
                    Lbl_gmOhd(sw, 4).Text = "≦"
                    Lbl_gmOhd(sw, 2).ForeColor = Color.Blue
                Else
                    Lbl_gmOhd(sw, 4).Text = "＞"
                    Lbl_gmOhd(sw, 2).ForeColor = Color.Red
                End If
            Else
                Lbl_gmOhn(sw, 0).Visible = True
                Lbl_gmOhn(sw, 1).Visible = True
                Lbl_gmOhd(sw, 3).Text = Format(kek(sw).Pil(m).Styd(n), "##0.000")
                '
                If kek(sw).Pil(m).Sgbc(n) <= kek(sw).Pil(m).Styd(n) Then
                    Lbl_gmOhd(sw, 4).Text = "≦"
                    Lbl_gmOhd(sw, 2).ForeColor = Color.Blue
                Else
                    Lbl_gmOhd(sw, 4).Text = "＞"
                    Lbl_gmOhd(sw, 2).ForeColor = Color.Red
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Repeats the Set_Result_Data_Ork logic step for step, but reads Hog(m) and writes the
    ''' Lbl_gmHgd and Lbl_gmHgn labels of sub-tab 5.
    ''' </summary>
    Private Sub Set_Result_Data_Hog(sw As Integer, m As Integer, n As Integer, Index As Integer)

        Lbl_gmLst(sw, Index).Text = (n + 1) & "/" & kek(sw).k_Num
        Lbl_gmHgd(sw, 0).Text = kek(sw).PName(n)
        Lbl_gmHgd(sw, 2).Text = Format(kek(sw).Hog(m).Sgbc(n), "##0.000")
        '
        If kek(sw).Hog(m).OsHk(n) = 0 Then
            '圧縮杭の場合
            '-----
            Lbl_gmHgd(sw, 1).Text = "圧縮"
            Lbl_gmHgn(sw, 0).Visible = False
            Lbl_gmHgn(sw, 1).Visible = False
            Lbl_gmHgd(sw, 3).Text = Format(1.0, "#0.000")
            If kek(sw).Hog(m).Sgbc(n) <= 1 Then
                Lbl_gmHgd(sw, 4).Text = "≦"
                Lbl_gmHgd(sw, 2).ForeColor = Color.Blue
            Else
                Lbl_gmHgd(sw, 4).Text = "＞"
                Lbl_gmHgd(sw, 2).ForeColor = Color.Red
            End If
        Else
            '引張杭の場合
            '-----
            Lbl_gmHgd(sw, 1).Text = "引張"
            If kek(sw).Sekki >= 2 Then
                Lbl_gmHgn(sw, 0).Visible = False
                Lbl_gmHgn(sw, 1).Visible = False
                Lbl_gmHgd(sw, 3).Text = Format(1.0, "#0.000")
                '
                If kek(sw).Hog(m).Sgbc(n) <= 1 Then
                    Lbl_gmHgd(sw, 4).Text = "≦"
                    Lbl_gmHgd(sw, 2).ForeColor = Color.Blue
                Else
                    Lbl_gmHgd(sw, 4).Text = "＞"
                    Lbl_gmHgd(sw, 2).ForeColor = Color.Red
                End If
            Else
                Lbl_gmHgn(sw, 0).Visible = True
                Lbl_gmHgn(sw, 1).Visible = True
                Lbl_gmHgd(sw, 3).Text = Format(kek(sw).Hog(m).Styd(n), "##0.000")
                '
                If kek(sw).Hog(m).Sgbc(n) <= kek(sw).Hog(m).Styd(n) Then
                    Lbl_gmHgd(sw, 4).Text = "≦"
                    Lbl_gmHgd(sw, 2).ForeColor = Color.Blue
                Else
                    Lbl_gmHgd(sw, 4).Text = "＞"
                    Lbl_gmHgd(sw, 2).ForeColor = Color.Red
                End If
            End If
        End If

    End Sub

    Private Sub Set_Result_Data_Hni(sw As Integer, m As Integer, n As Integer, Index As Integer)

        ' Shows Dx(n) to three decimals only; it is compared with no limit and its colour is never
        ' changed.
        Lbl_gmOhd(sw, 5).Text = Format(kek(sw).Pil(m).Dx(n), "##0.000")

    End Sub

    ''' <summary>
    ''' The i_Ru flag picks the direction text. When Sekki = 3 the labels show Sjhn as a ratio
    ''' against 1.0; otherwise they show R = d_Rd against Ra = d_Ra, which passes when Ra &gt;= R.
    ''' For example, R = 120 and Ra = 150 gives "≦" in blue.
    ''' </summary>
    Private Sub Set_Result_Data_Sij(sw As Integer, m As Integer, n As Integer, Index As Integer)

        '杭先端の設定
        '-----
        '
        If kek(sw).Pil(m).i_Ru(n) = 0 Then
            Lbl_gmOhd(sw, 6).Text = "押込み"
        Else
            Lbl_gmOhd(sw, 6).Text = "引抜き"
        End If
        If kek(sw).Sekki = 3 Then
            ' Both layouts share labels 7 to 9, so every call sets their positions again, because
            ' the previous call may have used the other layout.
            Lbl_gmOhd(sw, 7).Top = 13
            Lbl_gmOhd(sw, 8).Left = 98
            Lbl_gmOhd(sw, 8).Top = 13
            Lbl_gmOhd(sw, 9).Left = 69
            Lbl_gmOhd(sw, 9).Top = 13
            Lbl_gmOhd(sw, 7).Text = Format(kek(sw).Pil(m).Sjhn(n), "###0.000")
            Lbl_gmOhd(sw, 8).Text = Format(1.0, "#0.000")
            If 1 >= kek(sw).Pil(m).Sjhn(n) Then
                Lbl_gmOhd(sw, 9).Text = "≦"
                Lbl_gmOhd(sw, 7).ForeColor = Color.Blue
            Else
                Lbl_gmOhd(sw, 9).Text = "＞"
                Lbl_gmOhd(sw, 7).ForeColor = Color.Red
            End If
            Lbl_gmOhd(sw, 16).Visible = False
        Else
            Lbl_gmOhd(sw, 7).Top = 4
            Lbl_gmOhd(sw, 8).Left = 69
            Lbl_gmOhd(sw, 8).Top = 21
            Lbl_gmOhd(sw, 9).Left = 15
            Lbl_gmOhd(sw, 9).Top = 21
            Lbl_gmOhd(sw, 7).Text = "R = " & Format(kek(sw).Pil(m).d_Rd(n), "###0.000")
            Lbl_gmOhd(sw, 8).Text = "Ra = " & Format(kek(sw).Pil(m).d_Ra(n), "###0.000")
            '
            If kek(sw).Pil(m).d_Ra(n) >= kek(sw).Pil(m).d_Rd(n) Then
                Lbl_gmOhd(sw, 9).Text = "≦"
                Lbl_gmOhd(sw, 7).ForeColor = Color.Blue
            Else
                Lbl_gmOhd(sw, 9).Text = "＞"
                Lbl_gmOhd(sw, 7).ForeColor = Color.Red
            End If
            Lbl_gmOhd(sw, 16).Visible = True
        End If


    End Sub

    Private Sub Set_Result_Data_HkS(sw As Integer, m As Integer, n As Integer, Index As Integer)

        '摩擦杭の場合の設定
        '-----
        '
        If kek(sw).Pil(m).Hokyo <> 2 Then
            Pnl_gmYst(sw).Visible = False
            Exit Sub
        End If
        Pnl_gmYst(sw).Visible = True

        ' Each pass l uses a group of three labels, 10+3l to 12+3l, so l = 0 uses labels 10 to 12
        ' and l = 1 uses labels 13 to 15.
        For l As Integer = 0 To 1

            '安全率算出用
            '-----
            '
            If kek(sw).Sekki = 3 Then
                Lbl_gmOhd(sw, 10 + l * 3).Text = Format(kek(sw).Pil(m).Slt_Sc(n, l), "#0.000")
                Lbl_gmOhd(sw, 11 + l * 3).Text = Format(1.0, "#0.000")
                If kek(sw).Pil(m).Slt_Sc(n, l) <= 1 Then
                    Lbl_gmOhd(sw, 12 + l * 3).Text = "≦"
                    Lbl_gmOhd(sw, 10 + l * 3).ForeColor = Color.Blue
                Else
                    Lbl_gmOhd(sw, 12 + l * 3).Text = "＞"
                    Lbl_gmOhd(sw, 10 + l * 3).ForeColor = Color.Red
                End If
                Lbl_gmOhd(sw, 11 + l * 3).ForeColor = Color.Black
                Lbl_gmOhd(sw, 17).Visible = False
                Lbl_gmOhd(sw, 18).Visible = False
            Else
                Lbl_gmOhd(sw, 10 + l * 3).Text = Format(kek(sw).Pil(m).Slt_Ls(n, l), "###0")
                Lbl_gmOhd(sw, 11 + l * 3).Text = Format(kek(sw).Pil(m).Slt_Sc(n, l), "###0")
                If kek(sw).Pil(m).Slt_Sc(n, l) >= kek(sw).Pil(m).Slt_Ls(n, l) Then
                    Lbl_gmOhd(sw, 12 + l * 3).Text = "≦"
                    Lbl_gmOhd(sw, 11 + l * 3).ForeColor = Color.Blue
                Else
                    Lbl_gmOhd(sw, 12 + l * 3).Text = "＞"
                    Lbl_gmOhd(sw, 11 + l * 3).ForeColor = Color.Red
                End If
                Lbl_gmOhd(sw, 10 + l * 3).ForeColor = Color.Black
                Lbl_gmOhd(sw, 17).Visible = True
                Lbl_gmOhd(sw, 18).Visible = True
            End If

        Next

    End Sub


    Private Sub Set_Result_Data_KTo(sw As Integer, m As Integer, n As Integer, Index As Integer)
        Dim ktb_idx As Integer
        Dim j As Integer

        ' Sekki values 0, 1, 2 and 3 map to panels 0, 1, 2 and 2, and only that one panel stays
        ' visible.
        ktb_idx = kek(sw).Sekki
        If ktb_idx = 3 Then ktb_idx = 2
        For j = 0 To 2
            Pnl_gmKtb(sw, j).Visible = False
        Next
        Pnl_gmKtb(sw, ktb_idx).Visible = True

        ' Sekki 0 labels each pile with PName and counts against k_Num. Other Sekki values label
        ' each pattern with ptnNm and count against k_Ptn; Sekki 1 goes to the Gnk routine, and
        ' both 2 and 3 go to KTo2007.
        If kek(sw).Sekki = 0 Then
            Lbl_gmKtb(sw).Text = kek(sw).PName(n)
            Lbl_gmLst(sw, Index).Text = (n + 1) & "/" & kek(sw).k_Num
            Call Set_Result_Data_KTo_Kyy(sw, m, n, Index)
        Else
            Lbl_gmKtb(sw).Text = kek(sw).ptnNm(n)
            Lbl_gmLst(sw, Index).Text = (n + 1) & "/" & kek(sw).k_Ptn
            If kek(sw).Sekki = 1 Then
                Call Set_Result_Data_KTo_Gnk(sw, m, n, Index)
            Else
                Call Set_Result_Data_KTo2007(sw, m, n, Index)
            End If
        End If


    End Sub

End Class
