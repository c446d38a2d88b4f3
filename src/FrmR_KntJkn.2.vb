' Writes one item's check results from the kek result sets onto the form's label and panel arrays,
' with one routine per result group. Every routine takes sw to pick a result set, m to pick an
' entry in its Hog or Pil array and n to pick the item. Each check follows one pattern: show the
' computed value and its limit, put a comparison sign between them, and colour one of the two blue
' on a pass (equality included) or red on a fail. Labels are reused across modes, so most branches
' set visibility, position and colour explicitly rather than relying on earlier calls.
' Set_Result_Data_KTo picks the panel and the filling routine from Sekki; only it and
' Set_Result_Data_Hog update the Lbl_gmLst counter.
Option Strict Off
Option Explicit On

Imports Wellerex.FILE_IO_RT
Imports Wellerex.COMMONS

Partial Public Class FrmR_KntJkn
    Inherits System.Windows.Forms.Form

#Region "計算結果を出力"
    ''' <summary>
    ''' Shows result n of Hog entry m, with p choosing which Lbl_gmLst label gets the counter text,
    ''' e.g. n = 0 and k_Num = 5 give "1/5". The limit in Lbl_gmHgd(3) is a fixed 1.000 except in
    ''' the tension case with Sekki below 2, which uses Styd(n); in every case Sgbc(n) passes when
    ''' it is not above the limit.
    ''' </summary>
    Private Sub Set_Result_Data_Hog(ByVal sw As Integer, ByVal m As Integer, ByVal n As Integer, ByVal p As Integer)
        Lbl_gmLst(p).Text = CStr(n + 1) & "/" & CStr(kek(sw).k_Num)
        Lbl_gmHgd(0).Text = kek(sw).PName(n)
        Lbl_gmHgd(2).Text = Format(kek(sw).Hog(m).Sgbc(n), "##0.000")
        ' OsHk(n) = 0 selects the compression branch; any other value, not only 1, is treated as
        ' tension.
        If kek(sw).Hog(m).OsHk(n) = 0 Then
            Lbl_gmHgd(1).Text = "圧縮"
            ' The Lbl_gmHgn pair only accompanies the Styd limit, so it is hidden whenever the
            ' fixed limit of 1.000 is used.
            Lbl_gmHgn(0).Visible = False
            Lbl_gmHgn(1).Visible = False
            Lbl_gmHgd(3).Text = Format(1#, "#0.000")
            ' Equality counts as a pass: a value of exactly 1.000 gets "≦" and blue, while 1.001
            ' gets "＞" and red.
            If kek(sw).Hog(m).Sgbc(n) <= 1.0# Then
                Lbl_gmHgd(4).Text = "≦"
                Lbl_gmHgd(2).ForeColor = Color.Blue
            Else
                Lbl_gmHgd(4).Text = "＞"
                Lbl_gmHgd(2).ForeColor = Color.Red
            End If
        Else
            Lbl_gmHgd(1).Text = "引張"
            ' For Sekki 2 or above, tension is judged against 1.000 like compression; any lower
            ' Sekki falls through to the Styd comparison.
            If kek(sw).Sekki >= 2 Then
                Lbl_gmHgn(0).Visible = False
                Lbl_gmHgn(1).Visible = False
                Lbl_gmHgd(3).Text = Format(1#, "#0.000")
                If kek(sw).Hog(m).Sgbc(n) <= 1.0# Then
                    Lbl_gmHgd(4).Text = "≦"
                    Lbl_gmHgd(2).ForeColor = Color.Blue
                Else
                    Lbl_gmHgd(4).Text = "＞"
                    Lbl_gmHgd(2).ForeColor = Color.Red
                End If
            Else
                Lbl_gmHgn(0).Visible = True
                Lbl_gmHgn(1).Visible = True
                Lbl_gmHgd(3).Text = Format(kek(sw).Hog(m).Styd(n), "##0.000")
                ' Example: Sgbc 0.850 against Styd 0.900 gives "≦" and blue, and 0.950 gives "＞"
                ' and red. Both are shown rounded to three decimals, but the comparison uses the
                ' full values, so two equal-looking figures can still fail.
                If kek(sw).Hog(m).Sgbc(n) <= kek(sw).Hog(m).Styd(n) Then
                    Lbl_gmHgd(4).Text = "≦"
                    Lbl_gmHgd(2).ForeColor = Color.Blue
                Else
                    Lbl_gmHgd(4).Text = "＞"
                    Lbl_gmHgd(2).ForeColor = Color.Red
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only writes the text of Lbl_gmOhd(5); its colour and visibility are left as earlier code set
    ''' them.
    ''' </summary>
    Private Sub Set_Result_Data_Hni(ByVal sw As Integer, ByVal m As Integer, ByVal n As Integer)
        Lbl_gmOhd(5).Text = Format(kek(sw).Pil(m).Dx(n), "##0.000")
    End Sub

    Private Sub Set_Result_Data_Sij(ByVal sw As Integer, ByVal m As Integer, ByVal n As Integer)
        ' i_Ru(n) = 0 selects the push-in text; any non-zero value shows the pull-out text.
        If kek(sw).Pil(m).i_Ru(n) = 0 Then
            '押込み
            Lbl_gmOhd(6).Text = "押込み"
        Else
            '引抜き
            Lbl_gmOhd(6).Text = "引抜き"
        End If
        ' Sekki 3 and the other values place Lbl_gmOhd(7) to (9) differently, so both branches set
        ' Top and Left every time. Without this, a label would keep the position from the last
        ' item shown in the other mode.
        If kek(sw).Sekki = 3 Then
            Lbl_gmOhd(7).Top = 13
            Lbl_gmOhd(8).Left = 98
            Lbl_gmOhd(8).Top = 13
            Lbl_gmOhd(9).Left = 69
            Lbl_gmOhd(9).Top = 13
            '安全率
            Lbl_gmOhd(7).Text = Format(kek(sw).Pil(m).Sjhn(n), "###0.000")
            '必要安全率
            Lbl_gmOhd(8).Text = Format(1.0#, "#0.000")
            ' The limit is written on the left here: a Sjhn(n) of 1.000 or less gives "≦" and
            ' blue, so 0.742 passes and 1.120 fails.
            If 1.0# >= kek(sw).Pil(m).Sjhn(n) Then
                Lbl_gmOhd(9).Text = "≦"
                Lbl_gmOhd(7).ForeColor = Color.Blue
            Else
                Lbl_gmOhd(9).Text = "＞"
                Lbl_gmOhd(7).ForeColor = Color.Red
            End If
            ' Lbl_gmOhd(16) belongs only to the R/Ra layout, so it is hidden here and shown again
            ' in the other branch.
            Lbl_gmOhd(16).Visible = False
        Else
            Lbl_gmOhd(7).Top = 4
            Lbl_gmOhd(8).Left = 69
            Lbl_gmOhd(8).Top = 21
            Lbl_gmOhd(9).Left = 15
            Lbl_gmOhd(9).Top = 21

            ' In this layout Lbl_gmOhd(7) sits above Lbl_gmOhd(8) and (9) rather than on their
            ' row, and each value carries its name in the text.
            Lbl_gmOhd(7).Text = "R = " & Format(kek(sw).Pil(m).d_Rd(n), "###0.000")
            '許容支持力
            Lbl_gmOhd(8).Text = "Ra = " & Format(kek(sw).Pil(m).d_Ra(n), "###0.000")
            ' Passes when Ra(n) is at least R(n), equality included: R 850.000 against Ra 900.000
            ' is blue, while R 950.000 is red. Only the R label is coloured.
            If kek(sw).Pil(m).d_Ra(n) >= kek(sw).Pil(m).d_Rd(n) Then
                Lbl_gmOhd(9).Text = "≦"
                Lbl_gmOhd(7).ForeColor = Color.Blue
            Else
                Lbl_gmOhd(9).Text = "＞"
                Lbl_gmOhd(7).ForeColor = Color.Red
            End If
            'Ra
            Lbl_gmOhd(16).Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Fills the panel only when Pil entry m has Hokyo = 2; otherwise Pnl_ys000 is hidden and none
    ''' of its labels change. The loop writes two rows of three labels at 10 + p*3 to 12 + p*3, so p
    ''' = 0 uses 10 to 12 and p = 1 uses 13 to 15.
    ''' </summary>
    Private Sub Set_Result_Data_HkS(ByVal sw As Integer, ByVal m As Integer, ByVal n As Integer)
        Dim p As Integer
        If kek(sw).Pil(m).Hokyo = 2 Then
            Pnl_ys000.Visible = True
            For p = 0 To 1
                ' Sekki does not change between the two passes, so both rows use the same mode and
                ' agree on the visibility of Lbl_gmOhd(17) and (18).
                If kek(sw).Sekki = 3 Then
                    Lbl_gmOhd(10 + p * 3).Text = Format(kek(sw).Pil(m).Slt_Sc(n, p), "#0.000")
                    Lbl_gmOhd(11 + p * 3).Text = Format(1.0#, "#0.000")
                    '判定
                    If kek(sw).Pil(m).Slt_Sc(n, p) <= 1.0# Then
                        Lbl_gmOhd(12 + p * 3).Text = "≦"
                        Lbl_gmOhd(10 + p * 3).ForeColor = Color.Blue
                    Else
                        Lbl_gmOhd(12 + p * 3).Text = "＞"
                        Lbl_gmOhd(10 + p * 3).ForeColor = Color.Red
                    End If
                    ' The two modes colour different labels of the row, so the unjudged one is
                    ' reset to black; without this it would keep red or blue from the other mode.
                    Lbl_gmOhd(11 + p * 3).ForeColor = Color.Black
                    Lbl_gmOhd(17).Visible = False
                    Lbl_gmOhd(18).Visible = False
                Else
                    ' Both values here use the whole-number "###0" format, so 1234.6 shows as
                    ' "1235". The second label, Slt_Sc, is the one judged and passes when it is at
                    ' least Slt_Ls.
                    Lbl_gmOhd(10 + p * 3).Text = Format(kek(sw).Pil(m).Slt_Ls(n, p), "###0")
                    Lbl_gmOhd(11 + p * 3).Text = Format(kek(sw).Pil(m).Slt_Sc(n, p), "###0")
                    '判定
                    If kek(sw).Pil(m).Slt_Sc(n, p) >= kek(sw).Pil(m).Slt_Ls(n, p) Then
                        Lbl_gmOhd(12 + p * 3).Text = "≦"
                        Lbl_gmOhd(11 + p * 3).ForeColor = Color.Blue
                    Else
                        Lbl_gmOhd(12 + p * 3).Text = "＞"
                        Lbl_gmOhd(11 + p * 3).ForeColor = Color.Red
                    End If
                    Lbl_gmOhd(10 + p * 3).ForeColor = Color.Black

                    Lbl_gmOhd(17).Visible = True
                    Lbl_gmOhd(18).Visible = True
                End If
            Next
        Else
            Pnl_ys000.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Hides all three Pnl_gmKtb panels, then shows the one at the Sekki index, with 3 folded onto
    ''' 2. Sekki 0 lists items by PName out of k_Num; any other Sekki lists patterns by ptnNm out of
    ''' k_Ptn.
    ''' </summary>
    Private Sub Set_Result_Data_KTo(ByVal sw As Integer, ByVal m As Integer, ByVal n As Integer, ByVal p As Integer)
        Dim sekki As Integer
        Dim ii As Integer
        sekki = kek(sw).Sekki
        ' Only the local copy is folded. The routing below reads kek(sw).Sekki again, and both 2
        ' and 3 reach Set_Result_Data_KTo2007.
        If sekki = 3 Then sekki = 2
        For ii = 0 To 2
            Pnl_gmKtb(ii).Visible = False
        Next
        Pnl_gmKtb(sekki).Visible = True

        If kek(sw).Sekki = 0 Then
            Lbl_gmKtb.Text = kek(sw).PName(n)
            Lbl_gmLst(p).Text = CStr(n + 1) & "/" & CStr(kek(sw).k_Num)

            '杭軸体の押込み・引抜きに対する検討結果
            Call Set_Result_Data_KTo_Kyy(sw, m, n)
        Else
            Lbl_gmKtb.Text = kek(sw).ptnNm(n)
            Lbl_gmLst(p).Text = CStr(n + 1) & "/" & CStr(kek(sw).k_Ptn)

            If kek(sw).Sekki = 1 Then
                '杭頭接合部の結果
                Call Set_Result_Data_KTo_Gnk(sw, m, n)
            Else
                ' Every Sekki other than 0 and 1 reaches this call.
                Call Set_Result_Data_KTo2007(sw, m, n)
            End If
        End If
    End Sub

    ''' <summary>
    ''' 杭軸体の押込み・引抜きに対する検討結果
    ''' </summary>
    Private Sub Set_Result_Data_KTo_Kyy(ByVal sw As Integer, ByVal m As Integer, ByVal n As Integer)
        ' sw_KT holds one switch per check group for the whole result set; a zero switch hides
        ' that group's labels entirely. Groups are read in order 0 to 3, each on its own labels.
        If kek(sw).sw_KT(0) <> 0 Then
            ' hnt(n) = 0 shows both the σ and τ rows. Any other value keeps only the τ rows and
            ' hides Lbl_gmKyn(0), Lbl_gmKyn(1) and Lbl_gmKyd(1) to (3).
            If kek(sw).Pil(m).hnt(n) = 0 Then
                Lbl_gmKyd(0).Text = "押込み力に" & vbCr & "対する照査"
                '押込み
                Lbl_gmKyn(0).Visible = True
                Lbl_gmKyn(1).Visible = True
                Lbl_gmKyn(2).Visible = True
                Lbl_gmKyn(3).Visible = True

                Lbl_gmKyd(1).Visible = True
                Lbl_gmKyd(2).Visible = True
                Lbl_gmKyd(3).Visible = True
                Lbl_gmKyd(4).Visible = True
                Lbl_gmKyd(5).Visible = True
                Lbl_gmKyd(6).Visible = True

                Lbl_gmKyd(1).Text = "σca = " & Format(kek(sw).Pil(m).Sgma(n), "#0.000")
                Lbl_gmKyd(2).Text = "σcv = " & Format(kek(sw).Pil(m).Sgcv(n), "#0.000")
                ' The allowable value is on the left here, so a pass shows "≧". With σca 10.000,
                ' σcv 8.500 is blue and 12.000 is "＜" and red; it is the computed value that gets
                ' coloured.
                If kek(sw).Pil(m).Sgma(n) >= kek(sw).Pil(m).Sgcv(n) Then
                    Lbl_gmKyd(3).Text = "≧"
                    Lbl_gmKyd(2).ForeColor = Color.Blue
                Else
                    Lbl_gmKyd(3).Text = "＜"
                    Lbl_gmKyd(2).ForeColor = Color.Red
                End If
            Else
                Lbl_gmKyd(0).Text = "引抜き力に" & vbCr & "対する照査"
                Lbl_gmKyn(0).Visible = False
                Lbl_gmKyn(1).Visible = False
                Lbl_gmKyn(2).Visible = True
                Lbl_gmKyn(3).Visible = True

                Lbl_gmKyd(1).Visible = False
                Lbl_gmKyd(2).Visible = False
                Lbl_gmKyd(3).Visible = False
                Lbl_gmKyd(4).Visible = True
                Lbl_gmKyd(5).Visible = True
                Lbl_gmKyd(6).Visible = True
            End If
            ' The τ row is filled after the branch, so it reflects item n for both hnt values
            ' whenever sw_KT(0) is non-zero.
            Lbl_gmKyd(4).Text = "τa = " & Format(kek(sw).Pil(m).Taua(n), "#0.000")
            Lbl_gmKyd(5).Text = "τv = " & Format(kek(sw).Pil(m).Tauv(n), "#0.000")
            If kek(sw).Pil(m).Taua(n) >= kek(sw).Pil(m).Tauv(n) Then
                Lbl_gmKyd(6).Text = "≧"
                Lbl_gmKyd(5).ForeColor = Color.Blue
            Else
                Lbl_gmKyd(6).Text = "＜"
                Lbl_gmKyd(5).ForeColor = Color.Red
            End If
        Else
            ' With the group switched off, the heading still gets the push-in text while every
            ' value label is hidden.
            Lbl_gmKyd(0).Text = "押込み力に" & vbCr & "対する照査"
            '押込み
            Lbl_gmKyn(0).Visible = False
            Lbl_gmKyn(1).Visible = False
            Lbl_gmKyn(2).Visible = False
            Lbl_gmKyn(3).Visible = False

            Lbl_gmKyd(1).Visible = False
            Lbl_gmKyd(2).Visible = False
            Lbl_gmKyd(3).Visible = False
            Lbl_gmKyd(4).Visible = False
            Lbl_gmKyd(5).Visible = False
            Lbl_gmKyd(6).Visible = False
        End If
        '曲げモーメント（ Ｌa≦Ｌu の判定 ）
        '曲げモーメント（ Ｌa≦２Ｌe の判定 ）
        If kek(sw).sw_KT(1) <> 0 Then
            Lbl_gmKyn(4).Visible = True
            Lbl_gmKyn(5).Visible = True
            Lbl_gmKyd(7).Visible = True
            Lbl_gmKyd(8).Visible = True
            Lbl_gmKyd(9).Visible = True
            ' UmeL is one value per Pil entry rather than per item, so the left figure is the same
            ' for every n. The check passes when UmeL is at least d_La(n); the d_Lb group below
            ' repeats this on labels 10 to 12.
            Lbl_gmKyd(7).Text = Format(kek(sw).Pil(m).UmeL, "0.000")
            Lbl_gmKyd(8).Text = Format(kek(sw).Pil(m).d_La(n), "0.000")
            If kek(sw).Pil(m).UmeL >= kek(sw).Pil(m).d_La(n) Then
                Lbl_gmKyd(9).Text = "≧"
                Lbl_gmKyd(8).ForeColor = Color.Blue
            Else
                Lbl_gmKyd(9).Text = "＜"
                Lbl_gmKyd(8).ForeColor = Color.Red
            End If
        Else
            Lbl_gmKyn(4).Visible = False
            Lbl_gmKyn(5).Visible = False

            Lbl_gmKyd(7).Visible = False
            Lbl_gmKyd(8).Visible = False
            Lbl_gmKyd(9).Visible = False
        End If
        '曲げモーメント（ Ｌb≦Ｌu の判定 ）
        '曲げモーメント（ Ｌb≦２Ｌe の判定 ）
        If kek(sw).sw_KT(2) <> 0 Then
            Lbl_gmKyn(6).Visible = True
            Lbl_gmKyn(7).Visible = True
            Lbl_gmKyd(10).Visible = True
            Lbl_gmKyd(11).Visible = True
            Lbl_gmKyd(12).Visible = True
            Lbl_gmKyd(10).Text = Format(kek(sw).Pil(m).UmeL, "0.000")
            Lbl_gmKyd(11).Text = Format(kek(sw).Pil(m).d_Lb(n), "0.000")
            If kek(sw).Pil(m).UmeL >= kek(sw).Pil(m).d_Lb(n) Then
                Lbl_gmKyd(12).Text = "≧"
                Lbl_gmKyd(11).ForeColor = Color.Blue
            Else
                Lbl_gmKyd(12).Text = "＜"
                Lbl_gmKyd(11).ForeColor = Color.Red
            End If
        Else
            Lbl_gmKyn(6).Visible = False
            Lbl_gmKyn(7).Visible = False

            Lbl_gmKyd(10).Visible = False
            Lbl_gmKyd(11).Visible = False
            Lbl_gmKyd(12).Visible = False
        End If
        '合成応力度
        If kek(sw).sw_KT(3) <> 0 Then
            Lbl_gmKyn(8).Visible = True
            Lbl_gmKyn(9).Visible = True
            Lbl_gmKyn(10).Visible = True
            Lbl_gmKyn(11).Visible = True

            Lbl_gmKyd(13).Visible = True
            Lbl_gmKyd(14).Visible = True
            Lbl_gmKyd(15).Visible = True
            Lbl_gmKyd(16).Visible = True
            Lbl_gmKyd(17).Visible = True
            Lbl_gmKyd(18).Visible = True

            ' Sgma(n) and Taua(n) appear again beside Sgch and Tauh, so with groups 0 and 3 both
            ' on, the same allowable values are shown twice.
            Lbl_gmKyd(13).Text = "σca = " & Format(kek(sw).Pil(m).Sgma(n), "#0.000")

            Lbl_gmKyd(14).Text = "σch = " & Format(kek(sw).Pil(m).Sgch(n), "#0.000")
            If kek(sw).Pil(m).Sgma(n) >= kek(sw).Pil(m).Sgch(n) Then
                Lbl_gmKyd(15).Text = "≧"
                Lbl_gmKyd(14).ForeColor = Color.Blue
            Else
                Lbl_gmKyd(15).Text = "＜"
                Lbl_gmKyd(14).ForeColor = Color.Red
            End If

            Lbl_gmKyd(16).Text = "τa = " & Format(kek(sw).Pil(m).Taua(n), "#0.000")

            Lbl_gmKyd(17).Text = "τh = " & Format(kek(sw).Pil(m).Tauh(n), "#0.000")
            If kek(sw).Pil(m).Taua(n) >= kek(sw).Pil(m).Tauh(n) Then
                Lbl_gmKyd(18).Text = "≧"
                Lbl_gmKyd(17).ForeColor = Color.Blue
            Else
                Lbl_gmKyd(18).Text = "＜"
                Lbl_gmKyd(17).ForeColor = Color.Red
            End If
        Else
            Lbl_gmKyn(8).Visible = False
            Lbl_gmKyn(9).Visible = False
            Lbl_gmKyn(10).Visible = False
            Lbl_gmKyn(11).Visible = False

            Lbl_gmKyd(13).Visible = False
            Lbl_gmKyd(14).Visible = False
            Lbl_gmKyd(15).Visible = False
            Lbl_gmKyd(16).Visible = False
            Lbl_gmKyd(17).Visible = False
            Lbl_gmKyd(18).Visible = False
        End If
    End Sub

    ''' <summary>
    ''' 杭頭接合部の結果
    ''' </summary>
    Private Sub Set_Result_Data_KTo_Gnk(ByVal sw As Integer, ByVal m As Integer, ByVal n As Integer)
        ' Unlike the pile-body routine, the switches here are per item: swKT(n, k) of Pil entry m,
        ' with k from 0 to 4 each controlling one check group.
        Dim p As Integer
        If kek(sw).Pil(m).swKT(n, 0) <> 0 Then
            Lbl_gmGKn(0).Visible = True
            Lbl_gmGKd(0).Visible = True
            Lbl_gmGKd(1).Visible = True
            Lbl_gmGKd(2).Visible = True
            ' giVsGpd(n, 0) is judged against 1.000; Lbl_gmGKd(1) is only made visible, and its
            ' text is not set here.
            Lbl_gmGKd(0).Text = Format(kek(sw).Pil(m).giVsGpd(n, 0), "0.000")
            If kek(sw).Pil(m).giVsGpd(n, 0) <= 1.0# Then
                Lbl_gmGKd(2).Text = "≦"
                Lbl_gmGKd(0).ForeColor = Color.Blue
            Else
                Lbl_gmGKd(2).Text = "＞"
                Lbl_gmGKd(0).ForeColor = Color.Red
            End If
        Else
            Lbl_gmGKn(0).Visible = False
            Lbl_gmGKd(0).Visible = False
            Lbl_gmGKd(1).Visible = False
            Lbl_gmGKd(2).Visible = False
        End If
        '鉄筋の定着長
        If kek(sw).Pil(m).swKT(n, 1) <> 0 Then
            Lbl_gmGKn(2).Visible = True
            Lbl_gmGKn(3).Visible = True
            Lbl_gmGKd(6).Visible = True
            Lbl_gmGKd(7).Visible = True
            Lbl_gmGKd(8).Visible = True
            ' The computed length is on the left here, so a pass is d_La(n) ≦ UmeL, written the
            ' other way round from the pile-body routine's "≧".
            Lbl_gmGKd(6).Text = Format(kek(sw).Pil(m).d_La(n), "#0.000")
            Lbl_gmGKd(7).Text = Format(kek(sw).Pil(m).UmeL, "#0.000")
            If kek(sw).Pil(m).d_La(n) <= kek(sw).Pil(m).UmeL Then
                Lbl_gmGKd(8).Text = "≦"
                Lbl_gmGKd(6).ForeColor = Color.Blue
            Else
                Lbl_gmGKd(8).Text = "＞"
                Lbl_gmGKd(6).ForeColor = Color.Red
            End If
        Else
            Lbl_gmGKn(2).Visible = False
            Lbl_gmGKn(3).Visible = False
            Lbl_gmGKd(6).Visible = False
            Lbl_gmGKd(7).Visible = False
            Lbl_gmGKd(8).Visible = False
        End If
        'ウェブまたは壁により受けもたれる鉄筋の継手長
        If kek(sw).Pil(m).swKT(n, 2) <> 0 Then
            Lbl_gmGKn(4).Visible = True
            Lbl_gmGKn(5).Visible = True
            Lbl_gmGKd(9).Visible = True
            Lbl_gmGKd(10).Visible = True
            Lbl_gmGKd(11).Visible = True
            Lbl_gmGKd(9).Text = Format(kek(sw).Pil(m).d_Lb(n), "#0.000")
            Lbl_gmGKd(10).Text = Format(kek(sw).Pil(m).UmeL, "#0.000")
            If kek(sw).Pil(m).d_Lb(n) <= kek(sw).Pil(m).UmeL Then
                Lbl_gmGKd(11).Text = "≦"
                Lbl_gmGKd(9).ForeColor = Color.Blue
            Else
                Lbl_gmGKd(11).Text = "＞"
                Lbl_gmGKd(9).ForeColor = Color.Red
            End If
        Else
            Lbl_gmGKn(4).Visible = False
            Lbl_gmGKn(5).Visible = False
            Lbl_gmGKd(9).Visible = False
            Lbl_gmGKd(10).Visible = False
            Lbl_gmGKd(11).Visible = False
        End If
        '海洋鋼管ぐいの合成応力度
        If kek(sw).Pil(m).swKT(n, 3) <> 0 Then
            ' Two rows, p = 0 and 1, each using Lbl_gmGKn from p*4 + 6 and Lbl_gmGKd from p*3 +
            ' 12. So p = 0 uses 6 to 9 and 12 to 14, and p = 1 uses 10 to 13 and 15 to 17.
            For p = 0 To 1
                ' A row is shown only when mdHs(n, p) is non-zero, of either sign; exactly 0.0
                ' hides it, so a switched-on group can still show no rows.
                If System.Math.Abs(kek(sw).Pil(m).mdHs(n, p)) > 0.0# Then
                    Lbl_gmGKn(p * 4 + 6).Visible = True
                    Lbl_gmGKn(p * 4 + 7).Visible = True
                    Lbl_gmGKn(p * 4 + 8).Visible = True
                    Lbl_gmGKn(p * 4 + 9).Visible = True
                    Lbl_gmGKd(p * 3 + 12).Visible = True
                    Lbl_gmGKd(p * 3 + 13).Visible = True
                    Lbl_gmGKd(p * 3 + 14).Visible = True
                    Lbl_gmGKd(p * 3 + 12).Text = Format(kek(sw).Pil(m).Tugh(n, p), "#0.000")
                    Lbl_gmGKd(p * 3 + 13).Text = Format(kek(sw).Pil(m).Fpdg, "#0.000")
                    ' Fpdg is one value per Pil entry, shared by both rows; a Tugh(n, p) equal to
                    ' it still passes.
                    If kek(sw).Pil(m).Tugh(n, p) <= kek(sw).Pil(m).Fpdg Then
                        Lbl_gmGKd(p * 3 + 14).Text = "≦"
                        Lbl_gmGKd(p * 3 + 12).ForeColor = Color.Blue
                    Else
                        Lbl_gmGKd(p * 3 + 14).Text = "＞"
                        Lbl_gmGKd(p * 3 + 12).ForeColor = Color.Red
                    End If
                Else
                    Lbl_gmGKn(p * 4 + 6).Visible = False
                    Lbl_gmGKn(p * 4 + 7).Visible = False
                    Lbl_gmGKn(p * 4 + 8).Visible = False
                    Lbl_gmGKn(p * 4 + 9).Visible = False
                    Lbl_gmGKd(p * 3 + 12).Visible = False
                    Lbl_gmGKd(p * 3 + 13).Visible = False
                    Lbl_gmGKd(p * 3 + 14).Visible = False
                End If
            Next
        Else
            For p = 0 To 1
                Lbl_gmGKn(p * 4 + 6).Visible = False
                Lbl_gmGKn(p * 4 + 7).Visible = False
                Lbl_gmGKn(p * 4 + 8).Visible = False
                Lbl_gmGKn(p * 4 + 9).Visible = False
                Lbl_gmGKd(p * 3 + 12).Visible = False
                Lbl_gmGKd(p * 3 + 13).Visible = False
                Lbl_gmGKd(p * 3 + 14).Visible = False
            Next
        End If
        '定着すべり破壊に対する照査
        If kek(sw).Pil(m).swKT(n, 4) <> 0 Then
            ' Group 4 uses Lbl_gmGKn(1) and Lbl_gmGKd(3) to (5), the slots between groups 0 and 1,
            ' and judges giVsGpd(n, 1) against 1.000 as group 0 does.
            Lbl_gmGKn(1).Visible = True
            Lbl_gmGKd(3).Visible = True
            Lbl_gmGKd(4).Visible = True
            Lbl_gmGKd(5).Visible = True
            Lbl_gmGKd(3).Text = Format(kek(sw).Pil(m).giVsGpd(n, 1), "0.000")
            If kek(sw).Pil(m).giVsGpd(n, 1) <= 1.0# Then
                Lbl_gmGKd(5).Text = "≦"
                Lbl_gmGKd(3).ForeColor = Color.Blue
            Else
                Lbl_gmGKd(5).Text = "＞"
                Lbl_gmGKd(3).ForeColor = Color.Red
            End If
        Else
            Lbl_gmGKn(1).Visible = False
            Lbl_gmGKd(3).Visible = False
            Lbl_gmGKd(4).Visible = False
            Lbl_gmGKd(5).Visible = False
        End If
    End Sub
#End Region

End Class
