' Renders a profile diagram onto a Graphics surface from a grid of distance/height pairs and
' module-level building data, then asks the PictureBox to repaint. The subroutine clears the
' surface and counts the filled grid rows. It scales their values so the whole span fits
' 270*native_rate pixels wide, then draws the profile, baseline, dotted span dimension and a
' formatted span label. It then reuses the X array for positions taken from Blgdata.Kihon and
' draws a yellow tick at each. GreenPen's dash style is changed as a side effect, and all four
' fonts are disposed before returning.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Math

Partial Module Draw_PCData

    Sub DrawUkeHari_KeijoData(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox, ByVal Grid As AEC_GRID)
        Dim i As Integer
        Dim Kui As Integer
        Dim yG As Double, hG As Double
        Dim KuiSpcG As Single, KuiHeiG As Single
        Dim Xp() As Single, Yp() As Single
        Dim KuiHei() As Single
        Dim MaxKui As Integer

        Dim native_rate As Single = 1.25 '画面へのレート
        Dim f1 As Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 14)
        Dim f2 As Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12)
        Dim f3 As Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11)
        Dim f4 As Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10)
        Pic_bm.Clear(Color.Black)

        Dim Hx As Single, Hy As Single

        ' The horizontal reference sits 40*native_rate right of centre. The profile starts
        ' 160*native_rate left of it, so a 270*native_rate span ends at Hx+110*native_rate.
        Hx = Pic_gm.ClientRectangle.Width / 2 + 40 * native_rate
        Hy = Pic_gm.ClientRectangle.Height / 2

        Kui = 0
        With Grid
            For i = 0 To .Rows.Count - 1
                ' Counting stops at the first row whose first cell is blank, so rows after a gap
                ' are ignored.
                If .Rows(i).Cells(0).Value = "" Then Exit For
                Kui = Kui + 1
            Next
        End With

        hG = 50 * native_rate

        MaxKui = Kui
        ' Index 0 holds the drawing origin, indexes 1..Kui hold the grid points, and index Kui+1
        ' holds the far end of the span.
        ReDim Xp(MaxKui + 1)
        ReDim KuiHei(MaxKui + 1)
        ReDim Yp(MaxKui + 1)

        Xp(0) = Hx - 160 * native_rate
        KuiHei(0) = Hy - 45 * native_rate

        Yp(0) = Hy + 20 * native_rate

        GreenPen.DashStyle = Drawing2D.DashStyle.Dot

        ' With a non-positive width or length only the black clear happens, and the fonts are
        ' still disposed below.
        If BWidth > 0 And length > 0 Then
            yG = 0

            If Blgdata.Kihon.UkehariPos <> 0 Then
                ' Scale example: a length of 27 gives 270/27*1.25 = 12.5 px per unit, so the end
                ' point 27 lands 337.5 px from the origin.
                KuiSpcG = 270 / length * native_rate
                Xp(Kui + 1) = length
                Pic_bm.DrawString("左←", f1, Brushes.White, 10 * native_rate, Pic_gm.ClientRectangle.Height - 25 * native_rate)
                Pic_bm.DrawString("→右", f1, Brushes.White, Pic_gm.ClientRectangle.Width - 45 * native_rate, Pic_gm.ClientRectangle.Height - 25 * native_rate)
            Else
                KuiSpcG = 270 / BWidth * native_rate
                Xp(Kui + 1) = BWidth
                Pic_bm.DrawString("海←", f2, Brushes.White, 10 * native_rate, Pic_gm.ClientRectangle.Height - 25 * native_rate)
                Pic_bm.DrawString("→陸", f2, Brushes.White, Pic_gm.ClientRectangle.Width - 45 * native_rate, Pic_gm.ClientRectangle.Height - 25 * native_rate)
            End If

            With Grid
                For i = 1 To Kui
                    Xp(i) = Val(.Rows(i - 1).Cells(0).Value)
                    Yp(i) = Val(.Rows(i - 1).Cells(1).Value)
                    ' yG tracks the largest height starting from 0, so negative heights never
                    ' raise it.
                    If yG <= Yp(i) Then
                        yG = Yp(i)
                    End If
                Next
            End With
            ' The closing point repeats the last height, or uses 0 when there are no rows, so the
            ' profile ends level at the span end.
            If Kui = 0 Then
                Yp(Kui + 1) = 0
            Else
                Yp(Kui + 1) = Yp(Kui)
            End If


            ' Vertical scale example with hG = 62.5: yG 4 gives 80 >= 62.5, so the scale is 62.5/4
            ' = 15.625 px per unit and the tallest point reaches 62.5 px. yG 2 gives 40, so the
            ' fixed 20 px per unit is used, which also avoids dividing by a zero yG.
            If yG * 20 >= hG Then
                KuiHeiG = hG / yG
            Else
                KuiHeiG = 20
            End If

            For i = 1 To Kui + 1
                Xp(i) *= KuiSpcG
                Yp(i) *= KuiHeiG
            Next

            Pic_bm.DrawString("受梁－桁長諸元", f2, Brushes.White, 4, 4)

            Pic_bm.DrawString("高さ", f2, Brushes.White, Xp(0) - 40 * native_rate, Yp(0))
            ' Four short strokes 30*native_rate past the right end of the span draw a small marker
            ' at baseline height.
            Pic_bm.DrawLine(Pens.White, Xp(0) + Xp(Kui + 1) + 30 * native_rate, Yp(0) - 0, Xp(0) + Xp(Kui + 1) + 30 * native_rate + 1, Yp(0) - 4)
            Pic_bm.DrawLine(Pens.White, Xp(0) + Xp(Kui + 1) + 30 * native_rate, Yp(0) - 0, Xp(0) + Xp(Kui + 1) + 30 * native_rate - 1, Yp(0) - 4)
            Pic_bm.DrawLine(Pens.White, Xp(0) + Xp(Kui + 1) + 30 * native_rate, Yp(0) - 10, Xp(0) + Xp(Kui + 1) + 30 * native_rate + 1, Yp(0) - 6)
            Pic_bm.DrawLine(Pens.White, Xp(0) + Xp(Kui + 1) + 30 * native_rate, Yp(0) - 10, Xp(0) + Xp(Kui + 1) + 30 * native_rate - 1, Yp(0) - 6)

            ' Heights are drawn 5/4 larger than their scaled values and extend downward from the
            ' baseline, since screen Y grows downward.
            Pic_bm.DrawLine(Pens.White, Xp(0), Yp(0), Xp(0) + Xp(1), Yp(0) + Yp(1) * 5 / 4)
            For i = 2 To Kui + 1
                Pic_bm.DrawLine(Pens.White, Xp(0) + Xp(i - 1), Yp(0) + Yp(i - 1) * 5 / 4, Xp(0) + Xp(i), Yp(0) + Yp(i) * 5 / 4)
            Next i
            Pic_bm.DrawLine(Pens.White, Xp(0) + Xp(Kui + 1), Yp(0), Xp(0) + Xp(Kui + 1), Yp(0) + Yp(Kui + 1) * 5 / 4)

            Pic_bm.DrawLine(Pens.White, Xp(0), Yp(0), Xp(0) + Xp(Kui + 1), Yp(0))
            Pic_bm.DrawLine(GreenPen, Xp(0), Yp(0), Xp(0), Yp(0) - 65 * native_rate)
            Pic_bm.DrawLine(GreenPen, Xp(0) + Xp(Kui + 1), Yp(0), Xp(0) + Xp(Kui + 1), Yp(0) - 65 * native_rate)

            Pic_bm.DrawLine(GreenPen, Xp(0), Yp(0) - 55 * native_rate, Xp(0) + Xp(Kui + 1), Yp(0) - 55 * native_rate)
            Pic_bm.DrawLine(GreenPen, Xp(0) + Xp(Kui + 1), Yp(0) - 55 * native_rate, Xp(0) + Xp(Kui + 1) - 8, Yp(0) - 55 * native_rate + 3)
            Pic_bm.DrawLine(GreenPen, Xp(0) + Xp(Kui + 1), Yp(0) - 55 * native_rate, Xp(0) + Xp(Kui + 1) - 8, Yp(0) - 55 * native_rate - 3)

            Select Case Blgdata.Kihon.UkehariPos
                Case 0
                    Moji = Format(Blgdata.Kihon.B_Width, "#0.000 m")
                    ' The label is centred by subtracting an estimate of half its width, at 4.5 px
                    ' per character.
                    Pic_bm.DrawString(Moji, f4, Brushes.GreenYellow, Xp(0) + Xp(Kui + 1) / 2 - Len(Moji) / 2 / 2 * 9, Yp(0) - 55 - 12)

                    ' ReDim without Preserve clears Xp, which is why Xp(0) is set again below. The
                    ' yellow ticks come from KuiCount and Y_Kui/T_Kui, not from the grid rows.
                    Kui = Blgdata.Kihon.KuiCount(1)
                    ReDim Xp(Kui)
                    For i = 1 To Blgdata.Kihon.KuiCount(1)
                        Xp(i) = Blgdata.Kihon.Y_Kui(i)
                    Next
                Case 1
                    Moji = Format(Blgdata.Kihon.B_Length, "#0.000 m")
                    Pic_bm.DrawString(Moji, f4, Brushes.GreenYellow, Xp(0) + Xp(Kui + 1) / 2 - Len(Moji) / 2 / 2 * 9, Yp(0) - 55 - 12)

                    Kui = Blgdata.Kihon.KuiCount(0)
                    ReDim Xp(Kui)
                    For i = 1 To Blgdata.Kihon.KuiCount(0)
                        Xp(i) = Blgdata.Kihon.T_Kui(i)
                    Next
            End Select


            Xp(0) = Hx - 160 * native_rate
            For i = 1 To Kui
                Xp(i) *= KuiSpcG
                Pic_bm.DrawLine(Pens.Yellow, Xp(0) + Xp(i), Yp(0) + 20 * native_rate, Xp(0) + Xp(i), Yp(0) + 65 * native_rate)

            Next i

            ' Invalidate makes the PictureBox repaint with the new drawing.
            Pic_gm.Invalidate()
        End If

        f1.Dispose() : f2.Dispose() : f3.Dispose() : f4.Dispose()
    End Sub

End Module
