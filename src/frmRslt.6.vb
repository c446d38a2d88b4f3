' Fills the form's result panels for one pile m and one case n, reading values from result set
' kek(sw), whose index sw also picks the row of each label array. Every check follows one pattern:
' a nonzero switch shows its labels, writes the values with three decimals, puts a relation symbol
' between them, and colours the judged value blue when the check holds and red otherwise; a zero
' switch hides the row. The Lbl_…n arrays only have their visibility switched, while the Lbl_…d
' arrays take values, symbols and colours. The Gnk and 2007 methods read the same per-case
' switches swKT but give some slots different checks.
Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Unlike the other two methods, the switches here are the result-set flags sw_KT(0..3), which
    ''' do not depend on case n; only the values do. Every shown branch rewrites its data text and
    ''' colour, so a pile shown earlier leaves nothing stale in a visible label.
    ''' </summary>
    Private Sub Set_Result_Data_KTo_Kyy(sw As Integer, m As Integer, n As Integer, Index As Integer)
        ' sw_KT(0) drives the push-in/pull-out block. hnt(n) = 0 selects push-in, where both the σ
        ' row (data 1–3) and the τ row (data 4–6) show; any other value selects pull-out, where
        ' only the τ row remains.
        If kek(sw).sw_KT(0) <> 0 Then
            If kek(sw).Pil(m).hnt(n) = 0 Then
                Lbl_gmKyd(sw, 0).Text = "押込み力に" & vbCr & "対する照査"
                Lbl_gmKyn(sw, 0).Visible = True
                Lbl_gmKyn(sw, 1).Visible = True
                Lbl_gmKyn(sw, 2).Visible = True
                Lbl_gmKyn(sw, 3).Visible = True
                Lbl_gmKyd(sw, 1).Visible = True
                Lbl_gmKyd(sw, 2).Visible = True
                Lbl_gmKyd(sw, 3).Visible = True

                Lbl_gmKyd(sw, 4).Visible = True
                Lbl_gmKyd(sw, 5).Visible = True
                Lbl_gmKyd(sw, 6).Visible = True

                Lbl_gmKyd(sw, 1).Text = "σca = " & Format(kek(sw).Pil(m).Sgma(n), "#0.000")
                Lbl_gmKyd(sw, 2).Text = "σcv = " & Format(kek(sw).Pil(m).Sgcv(n), "#0.000")
                ' The check holds when σca is at least σcv, so equality passes, and the σcv label
                ' gets the colour. The unrounded values are compared: 12.3458 against 12.3456
                ' shows "12.346" on both sides yet gets "≧" and blue.
                If kek(sw).Pil(m).Sgma(n) >= kek(sw).Pil(m).Sgcv(n) Then
                    Lbl_gmKyd(sw, 3).Text = "≧"
                    Lbl_gmKyd(sw, 2).ForeColor = Color.Blue
                Else
                    Lbl_gmKyd(sw, 3).Text = "＜"
                    Lbl_gmKyd(sw, 2).ForeColor = Color.Red
                End If
            Else
                ' In the pull-out case only the σ row and name labels 0 and 1 are hidden. The τ
                ' labels are shown as in push-in, because the code after End If fills them for
                ' both cases.
                Lbl_gmKyd(sw, 0).Text = "引抜き力に" & vbCr & "対する照査"
                Lbl_gmKyn(sw, 0).Visible = False
                Lbl_gmKyn(sw, 1).Visible = False
                Lbl_gmKyn(sw, 2).Visible = True
                Lbl_gmKyn(sw, 3).Visible = True
                Lbl_gmKyd(sw, 1).Visible = False
                Lbl_gmKyd(sw, 2).Visible = False
                Lbl_gmKyd(sw, 3).Visible = False

                Lbl_gmKyd(sw, 4).Visible = True
                Lbl_gmKyd(sw, 5).Visible = True
                Lbl_gmKyd(sw, 6).Visible = True
            End If
            ' τa passes when it is at least τv, and the τv label is coloured.
            Lbl_gmKyd(sw, 4).Text = "τa = " & Format(kek(sw).Pil(m).Taua(n), "#0.000")
            Lbl_gmKyd(sw, 5).Text = "τv = " & Format(kek(sw).Pil(m).Tauv(n), "#0.000")

            If kek(sw).Pil(m).Taua(n) >= kek(sw).Pil(m).Tauv(n) Then
                Lbl_gmKyd(sw, 6).Text = "≧"
                Lbl_gmKyd(sw, 5).ForeColor = Color.Blue
            Else
                Lbl_gmKyd(sw, 6).Text = "＜"
                Lbl_gmKyd(sw, 5).ForeColor = Color.Red
            End If
        Else
            ' With sw_KT(0) zero, every name and data label of the block is hidden. Heading label
            ' 0, whose visibility is not touched here, is reset to the push-in caption.
            Lbl_gmKyd(sw, 0).Text = "押込み力に" & vbCr & "対する照査"
            Lbl_gmKyn(sw, 0).Visible = False
            Lbl_gmKyn(sw, 1).Visible = False
            Lbl_gmKyn(sw, 2).Visible = False
            Lbl_gmKyn(sw, 3).Visible = False
            Lbl_gmKyd(sw, 1).Visible = False
            Lbl_gmKyd(sw, 2).Visible = False
            Lbl_gmKyd(sw, 3).Visible = False

            Lbl_gmKyd(sw, 4).Visible = False
            Lbl_gmKyd(sw, 5).Visible = False
            Lbl_gmKyd(sw, 6).Visible = False
        End If

        ' sw_KT(1) compares UmeL, a pile value without a case index, with d_La(n). For example,
        ' 12.500 against 11.800 gives "≧" and a blue d_La label. "0.000" and "#0.000" give the
        ' same text, since both keep one integer digit.
        If kek(sw).sw_KT(1) <> 0 Then
            Lbl_gmKyn(sw, 4).Visible = True
            Lbl_gmKyn(sw, 5).Visible = True

            Lbl_gmKyd(sw, 7).Visible = True
            Lbl_gmKyd(sw, 8).Visible = True
            Lbl_gmKyd(sw, 9).Visible = True

            Lbl_gmKyd(sw, 7).Text = Format(kek(sw).Pil(m).UmeL, "0.000")
            Lbl_gmKyd(sw, 8).Text = Format(kek(sw).Pil(m).d_La(n), "0.000")
            If kek(sw).Pil(m).UmeL >= kek(sw).Pil(m).d_La(n) Then
                Lbl_gmKyd(sw, 9).Text = "≧"
                Lbl_gmKyd(sw, 8).ForeColor = Color.Blue
            Else
                Lbl_gmKyd(sw, 9).Text = "＜"
                Lbl_gmKyd(sw, 8).ForeColor = Color.Red
            End If
        Else
            Lbl_gmKyn(sw, 4).Visible = False
            Lbl_gmKyn(sw, 5).Visible = False

            Lbl_gmKyd(sw, 7).Visible = False
            Lbl_gmKyd(sw, 8).Visible = False
            Lbl_gmKyd(sw, 9).Visible = False
        End If

        ' This is the same check against d_Lb(n), written to data labels 10–12. UmeL is written
        ' again into label 10, so both rows display it.
        If kek(sw).sw_KT(2) <> 0 Then
            Lbl_gmKyn(sw, 6).Visible = True
            Lbl_gmKyn(sw, 7).Visible = True

            Lbl_gmKyd(sw, 10).Visible = True
            Lbl_gmKyd(sw, 11).Visible = True
            Lbl_gmKyd(sw, 12).Visible = True

            Lbl_gmKyd(sw, 10).Text = Format(kek(sw).Pil(m).UmeL, "0.000")
            Lbl_gmKyd(sw, 11).Text = Format(kek(sw).Pil(m).d_Lb(n), "0.000")
            If kek(sw).Pil(m).UmeL >= kek(sw).Pil(m).d_Lb(n) Then
                Lbl_gmKyd(sw, 12).Text = "≧"
                Lbl_gmKyd(sw, 11).ForeColor = Color.Blue
            Else
                Lbl_gmKyd(sw, 12).Text = "＜"
                Lbl_gmKyd(sw, 11).ForeColor = Color.Red
            End If
        Else
            Lbl_gmKyn(sw, 6).Visible = False
            Lbl_gmKyn(sw, 7).Visible = False

            Lbl_gmKyd(sw, 10).Visible = False
            Lbl_gmKyd(sw, 11).Visible = False
            Lbl_gmKyd(sw, 12).Visible = False
        End If

        ' sw_KT(3) shows two comparisons in one block of four name and six data labels. σca is
        ' compared with σch and τa with τh; each passes when the first value is at least the
        ' second, and the second value is coloured.
        If kek(sw).sw_KT(3) <> 0 Then
            Lbl_gmKyn(sw, 8).Visible = True
            Lbl_gmKyn(sw, 9).Visible = True
            Lbl_gmKyn(sw, 10).Visible = True
            Lbl_gmKyn(sw, 11).Visible = True

            Lbl_gmKyd(sw, 13).Visible = True
            Lbl_gmKyd(sw, 14).Visible = True
            Lbl_gmKyd(sw, 15).Visible = True
            Lbl_gmKyd(sw, 16).Visible = True
            Lbl_gmKyd(sw, 17).Visible = True
            Lbl_gmKyd(sw, 18).Visible = True


            Lbl_gmKyd(sw, 13).Text = "σca = " & Format(kek(sw).Pil(m).Sgma(n), "#0.000")
            Lbl_gmKyd(sw, 14).Text = "σch = " & Format(kek(sw).Pil(m).Sgch(n), "#0.000")
            If kek(sw).Pil(m).Sgma(n) >= kek(sw).Pil(m).Sgch(n) Then
                Lbl_gmKyd(sw, 15).Text = "≧"
                Lbl_gmKyd(sw, 14).ForeColor = Color.Blue
            Else
                Lbl_gmKyd(sw, 15).Text = "＜"
                Lbl_gmKyd(sw, 14).ForeColor = Color.Red
            End If

            Lbl_gmKyd(sw, 16).Text = "τa = " & Format(kek(sw).Pil(m).Taua(n), "#0.000")
            Lbl_gmKyd(sw, 17).Text = "τh = " & Format(kek(sw).Pil(m).Tauh(n), "#0.000")
            If kek(sw).Pil(m).Taua(n) >= kek(sw).Pil(m).Tauh(n) Then
                Lbl_gmKyd(sw, 18).Text = "≧"
                Lbl_gmKyd(sw, 17).ForeColor = Color.Blue
            Else
                Lbl_gmKyd(sw, 18).Text = "＜"
                Lbl_gmKyd(sw, 17).ForeColor = Color.Red
            End If
        Else
            Lbl_gmKyn(sw, 8).Visible = False
            Lbl_gmKyn(sw, 9).Visible = False
            Lbl_gmKyn(sw, 10).Visible = False
            Lbl_gmKyn(sw, 11).Visible = False

            Lbl_gmKyd(sw, 13).Visible = False
            Lbl_gmKyd(sw, 14).Visible = False
            Lbl_gmKyd(sw, 15).Visible = False
            Lbl_gmKyd(sw, 16).Visible = False
            Lbl_gmKyd(sw, 17).Visible = False
            Lbl_gmKyd(sw, 18).Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Each row here is switched per case by swKT(n, 0..4) and shown or hidden independently. The
    ''' judged value stands on the left and passes when it is at most the right-hand value or 1.0.
    ''' </summary>
    Private Sub Set_Result_Data_KTo_Gnk(sw As Integer, m As Integer, n As Integer, Index As Integer)
        Dim i As Integer

        ' giVsGpd(n, 0) passes at or below 1.0. The unrounded ratio is compared, so 1.0004 shows
        ' "1.000" but gets "＞" and red. Data label 1 is made visible, but its text is not written
        ' here.
        If kek(sw).Pil(m).swKT(n, 0) <> 0 Then
            Lbl_gmGKn(sw, 0).Visible = True
            Lbl_gmGKd(sw, 0).Visible = True
            Lbl_gmGKd(sw, 1).Visible = True
            Lbl_gmGKd(sw, 2).Visible = True

            Lbl_gmGKd(sw, 0).Text = Format(kek(sw).Pil(m).giVsGpd(n, 0), "0.000")
            If kek(sw).Pil(m).giVsGpd(n, 0) <= 1.0 Then
                Lbl_gmGKd(sw, 2).Text = "≦"
                Lbl_gmGKd(sw, 0).ForeColor = Color.Blue
            Else
                Lbl_gmGKd(sw, 2).Text = "＞"
                Lbl_gmGKd(sw, 0).ForeColor = Color.Red
            End If
        Else
            Lbl_gmGKn(sw, 0).Visible = False
            Lbl_gmGKd(sw, 0).Visible = False
            Lbl_gmGKd(sw, 1).Visible = False
            Lbl_gmGKd(sw, 2).Visible = False
        End If

        ' d_La(n) passes when it does not exceed UmeL, and the d_La label (data 6) is coloured.
        If kek(sw).Pil(m).swKT(n, 1) <> 0 Then
            Lbl_gmGKn(sw, 2).Visible = True
            Lbl_gmGKn(sw, 3).Visible = True
            Lbl_gmGKd(sw, 6).Visible = True
            Lbl_gmGKd(sw, 7).Visible = True
            Lbl_gmGKd(sw, 8).Visible = True

            Lbl_gmGKd(sw, 6).Text = Format(kek(sw).Pil(m).d_La(n), "#0.000")
            Lbl_gmGKd(sw, 7).Text = Format(kek(sw).Pil(m).UmeL, "#0.000")
            If kek(sw).Pil(m).d_La(n) <= kek(sw).Pil(m).UmeL Then
                Lbl_gmGKd(sw, 8).Text = "≦"
                Lbl_gmGKd(sw, 6).ForeColor = Color.Blue
            Else
                Lbl_gmGKd(sw, 8).Text = "＞"
                Lbl_gmGKd(sw, 6).ForeColor = Color.Red
            End If
        Else
            Lbl_gmGKn(sw, 2).Visible = False
            Lbl_gmGKn(sw, 3).Visible = False
            Lbl_gmGKd(sw, 6).Visible = False
            Lbl_gmGKd(sw, 7).Visible = False
            Lbl_gmGKd(sw, 8).Visible = False
        End If

        ' This repeats the previous check with d_Lb(n) in data labels 9–11.
        If kek(sw).Pil(m).swKT(n, 2) <> 0 Then
            Lbl_gmGKn(sw, 4).Visible = True
            Lbl_gmGKn(sw, 5).Visible = True
            Lbl_gmGKd(sw, 9).Visible = True
            Lbl_gmGKd(sw, 10).Visible = True
            Lbl_gmGKd(sw, 11).Visible = True

            Lbl_gmGKd(sw, 9).Text = Format(kek(sw).Pil(m).d_Lb(n), "#0.000")
            Lbl_gmGKd(sw, 10).Text = Format(kek(sw).Pil(m).UmeL, "#0.000")
            If kek(sw).Pil(m).d_Lb(n) <= kek(sw).Pil(m).UmeL Then
                Lbl_gmGKd(sw, 11).Text = "≦"
                Lbl_gmGKd(sw, 9).ForeColor = Color.Blue
            Else
                Lbl_gmGKd(sw, 11).Text = "＞"
                Lbl_gmGKd(sw, 9).ForeColor = Color.Red
            End If
        Else
            Lbl_gmGKn(sw, 4).Visible = False
            Lbl_gmGKn(sw, 5).Visible = False
            Lbl_gmGKd(sw, 9).Visible = False
            Lbl_gmGKd(sw, 10).Visible = False
            Lbl_gmGKd(sw, 11).Visible = False
        End If

        ' swKT(n, 3) covers two sub-rows, i = 0 and 1, and mdHs(n, i) gates each one again. When
        ' the switch is zero, the Else loop hides both sub-rows.
        If kek(sw).Pil(m).swKT(n, 3) <> 0 Then
            For i = 0 To 1
                ' Because of Math.Abs, a negative mdHs shows the row too; only an exact zero hides
                ' it. Name labels i*4+6 to i*4+9 give 6–9 and 10–13, and data labels i*3+12 to
                ' i*3+14 give 12–14 and 15–17.
                If Math.Abs(kek(sw).Pil(m).mdHs(n, i)) > 0.0 Then
                    Lbl_gmGKn(sw, i * 4 + 6).Visible = True
                    Lbl_gmGKn(sw, i * 4 + 7).Visible = True
                    Lbl_gmGKn(sw, i * 4 + 8).Visible = True
                    Lbl_gmGKn(sw, i * 4 + 9).Visible = True
                    Lbl_gmGKd(sw, i * 3 + 12).Visible = True
                    Lbl_gmGKd(sw, i * 3 + 13).Visible = True
                    Lbl_gmGKd(sw, i * 3 + 14).Visible = True

                    Lbl_gmGKd(sw, i * 3 + 12).Text = Format(kek(sw).Pil(m).Tugh(n, i), "#0.000")
                    Lbl_gmGKd(sw, i * 3 + 13).Text = Format(kek(sw).Pil(m).Fpdg, "#0.000")
                    ' Fpdg has no case or row index, so both sub-rows compare Tugh(n, i) against
                    ' the same value.
                    If kek(sw).Pil(m).Tugh(n, i) <= kek(sw).Pil(m).Fpdg Then
                        Lbl_gmGKd(sw, i * 3 + 14).Text = "≦"
                        Lbl_gmGKd(sw, i * 3 + 12).ForeColor = Color.Blue
                    Else
                        Lbl_gmGKd(sw, i * 3 + 14).Text = "＞"
                        Lbl_gmGKd(sw, i * 3 + 12).ForeColor = Color.Red
                    End If
                Else
                    Lbl_gmGKn(sw, i * 4 + 6).Visible = False
                    Lbl_gmGKn(sw, i * 4 + 7).Visible = False
                    Lbl_gmGKn(sw, i * 4 + 8).Visible = False
                    Lbl_gmGKn(sw, i * 4 + 9).Visible = False
                    Lbl_gmGKd(sw, i * 3 + 12).Visible = False
                    Lbl_gmGKd(sw, i * 3 + 13).Visible = False
                    Lbl_gmGKd(sw, i * 3 + 14).Visible = False
                End If
            Next
        Else
            For i = 0 To 1
                Lbl_gmGKn(sw, i * 4 + 6).Visible = False
                Lbl_gmGKn(sw, i * 4 + 7).Visible = False
                Lbl_gmGKn(sw, i * 4 + 8).Visible = False
                Lbl_gmGKn(sw, i * 4 + 9).Visible = False
                Lbl_gmGKd(sw, i * 3 + 12).Visible = False
                Lbl_gmGKd(sw, i * 3 + 13).Visible = False
                Lbl_gmGKd(sw, i * 3 + 14).Visible = False
            Next
        End If

        ' swKT(n, 4) is handled last but fills row slot 1 (name 1, data 3–5). It checks giVsGpd(n,
        ' 1) as the first block checks giVsGpd(n, 0); data label 4 is shown but never written.
        If kek(sw).Pil(m).swKT(n, 4) <> 0 Then
            Lbl_gmGKn(sw, 1).Visible = True
            Lbl_gmGKd(sw, 3).Visible = True
            Lbl_gmGKd(sw, 4).Visible = True
            Lbl_gmGKd(sw, 5).Visible = True

            Lbl_gmGKd(sw, 3).Text = Format(kek(sw).Pil(m).giVsGpd(n, 1), "0.000")
            If kek(sw).Pil(m).giVsGpd(n, 1) <= 1.0 Then
                Lbl_gmGKd(sw, 5).Text = "≦"
                Lbl_gmGKd(sw, 3).ForeColor = Color.Blue
            Else
                Lbl_gmGKd(sw, 5).Text = "＞"
                Lbl_gmGKd(sw, 3).ForeColor = Color.Red
            End If
        Else
            Lbl_gmGKn(sw, 1).Visible = False
            Lbl_gmGKd(sw, 3).Visible = False
            Lbl_gmGKd(sw, 4).Visible = False
            Lbl_gmGKd(sw, 5).Visible = False
        End If
    End Sub

    ''' <summary>
    ''' 杭体応力度照査：H19道示　結果表示
    ''' </summary>
    Private Sub Set_Result_Data_KTo2007(sw As Integer, m As Integer, n As Integer, Index As Integer)

        ' Slots 0 and 4 of swKT(n, k) carry the same giVsGpd checks as in the Gnk method, but
        ' slots 1 to 3 drive other ratios here. Every row passes at or below 1.0 and colours its
        ' ratio label. The middle data label of each row is only shown, never written.
        If kek(sw).Pil(m).swKT(n, 0) <> 0 Then
            Lbl_gmGHn(sw, 0).Visible = True
            Lbl_gmGHd(sw, 0).Visible = True
            Lbl_gmGHd(sw, 1).Visible = True
            Lbl_gmGHd(sw, 2).Visible = True

            Lbl_gmGHd(sw, 0).Text = Format(kek(sw).Pil(m).giVsGpd(n, 0), "#0.000")
            If kek(sw).Pil(m).giVsGpd(n, 0) <= 1.0 Then
                Lbl_gmGHd(sw, 2).Text = "≦"
                Lbl_gmGHd(sw, 0).ForeColor = Color.Blue
            Else
                Lbl_gmGHd(sw, 2).Text = "＞"
                Lbl_gmGHd(sw, 0).ForeColor = Color.Red
            End If
        Else
            Lbl_gmGHn(sw, 0).Visible = False
            Lbl_gmGHd(sw, 0).Visible = False
            Lbl_gmGHd(sw, 1).Visible = False
            Lbl_gmGHd(sw, 2).Visible = False
        End If

        If kek(sw).Pil(m).swKT(n, 1) <> 0 Then
            Lbl_gmGHn(sw, 2).Visible = True
            Lbl_gmGHd(sw, 6).Visible = True
            Lbl_gmGHd(sw, 7).Visible = True
            Lbl_gmGHd(sw, 8).Visible = True

            ' For example, a giPdPud ratio of 0.950 shows "≦" and blue, while 1.250 shows "＞" and
            ' red.
            Lbl_gmGHd(sw, 6).Text = Format(kek(sw).Pil(m).giPdPud(n), "#0.000")
            If kek(sw).Pil(m).giPdPud(n) <= 1.0 Then
                Lbl_gmGHd(sw, 8).Text = "≦"
                Lbl_gmGHd(sw, 6).ForeColor = Color.Blue
            Else
                Lbl_gmGHd(sw, 8).Text = "＞"
                Lbl_gmGHd(sw, 6).ForeColor = Color.Red
            End If
        Else
            Lbl_gmGHn(sw, 2).Visible = False
            Lbl_gmGHd(sw, 6).Visible = False
            Lbl_gmGHd(sw, 7).Visible = False
            Lbl_gmGHd(sw, 8).Visible = False
        End If

        ' giMdMud(n) is checked the same way in data labels 9–11 under name label 3.
        If kek(sw).Pil(m).swKT(n, 2) <> 0 Then
            Lbl_gmGHn(sw, 3).Visible = True
            Lbl_gmGHd(sw, 9).Visible = True
            Lbl_gmGHd(sw, 10).Visible = True
            Lbl_gmGHd(sw, 11).Visible = True

            Lbl_gmGHd(sw, 9).Text = Format(kek(sw).Pil(m).giMdMud(n), "#0.000")
            If kek(sw).Pil(m).giMdMud(n) <= 1.0 Then
                Lbl_gmGHd(sw, 11).Text = "≦"
                Lbl_gmGHd(sw, 9).ForeColor = Color.Blue
            Else
                Lbl_gmGHd(sw, 11).Text = "＞"
                Lbl_gmGHd(sw, 9).ForeColor = Color.Red
            End If
        Else
            Lbl_gmGHn(sw, 3).Visible = False
            Lbl_gmGHd(sw, 9).Visible = False
            Lbl_gmGHd(sw, 10).Visible = False
            Lbl_gmGHd(sw, 11).Visible = False
        End If

        ' giVdVud(n) is checked the same way in data labels 12–14 under name label 4.
        If kek(sw).Pil(m).swKT(n, 3) <> 0 Then
            Lbl_gmGHn(sw, 4).Visible = True
            Lbl_gmGHd(sw, 12).Visible = True
            Lbl_gmGHd(sw, 13).Visible = True
            Lbl_gmGHd(sw, 14).Visible = True

            Lbl_gmGHd(sw, 12).Text = Format(kek(sw).Pil(m).giVdVud(n), "#0.000")
            If kek(sw).Pil(m).giVdVud(n) <= 1.0 Then
                Lbl_gmGHd(sw, 14).Text = "≦"
                Lbl_gmGHd(sw, 12).ForeColor = Color.Blue
            Else
                Lbl_gmGHd(sw, 14).Text = "＞"
                Lbl_gmGHd(sw, 12).ForeColor = Color.Red
            End If
        Else
            Lbl_gmGHn(sw, 4).Visible = False
            Lbl_gmGHd(sw, 12).Visible = False
            Lbl_gmGHd(sw, 13).Visible = False
            Lbl_gmGHd(sw, 14).Visible = False
        End If
        ' Slot 4 fills row 1 with giVsGpd(n, 1), as in the Gnk method.
        If kek(sw).Pil(m).swKT(n, 4) <> 0 Then
            Lbl_gmGHn(sw, 1).Visible = True
            Lbl_gmGHd(sw, 3).Visible = True
            Lbl_gmGHd(sw, 4).Visible = True
            Lbl_gmGHd(sw, 5).Visible = True

            Lbl_gmGHd(sw, 3).Text = Format(kek(sw).Pil(m).giVsGpd(n, 1), "#0.000")
            If kek(sw).Pil(m).giVsGpd(n, 1) <= 1.0 Then
                Lbl_gmGHd(sw, 5).Text = "≦"
                Lbl_gmGHd(sw, 3).ForeColor = Color.Blue
            Else
                Lbl_gmGHd(sw, 5).Text = "＞"
                Lbl_gmGHd(sw, 3).ForeColor = Color.Red
            End If
        Else
            Lbl_gmGHn(sw, 1).Visible = False
            Lbl_gmGHd(sw, 3).Visible = False
            Lbl_gmGHd(sw, 4).Visible = False
            Lbl_gmGHd(sw, 5).Visible = False
        End If

    End Sub

End Class
