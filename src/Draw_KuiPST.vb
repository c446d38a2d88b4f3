' Draws a diagram onto the given Graphics, sized to the PictureBox: a top line, two pairs of
' vertical lines near each side labelled Txt1 and Txt2, optional boxes at either side, and a bar
' with rounded ends between them. DrawKuiPST stores the client width and height in Lnx and Lny,
' which the private routines read, so they must run after it. A switch value of zero fills a shape
' black, and any other value fills it cyan.
Option Strict Off
Option Explicit On
Module Draw_KuiPST
    Dim Lnx As Single
    Dim Lny As Single

    Public Sub DrawKuiPST(Pic_bm As System.Drawing.Graphics, Pic_gm As PictureBox, Txt1 As String, Txt2 As String, ps1 As Boolean, ps2 As Boolean, sw_ps1 As Integer, sw_ps2 As Integer, sw_st As Integer)
        Lnx = Pic_gm.ClientRectangle.Width
        Lny = Pic_gm.ClientRectangle.Height
        Pic_bm.Clear(Color.Black)
        ' When both texts are equal, the surface is only cleared and Invalidate is not called.
        If Txt1 <> Txt2 Then
            Draw_Kui_Pos(Pic_bm, Txt1, Txt2)
            If ps1 Then Draw_Sayakan(Pic_bm, 0, sw_ps1)
            If ps2 Then Draw_Sayakan(Pic_bm, 1, sw_ps2)
            Draw_Strut(Pic_bm, ps1, ps2, sw_st)
            Pic_gm.Invalidate()
        End If
    End Sub

    Private Sub Draw_Kui_Pos(Pic_bm As System.Drawing.Graphics, Txt1 As String, Txt2 As String)
        Dim x1, y1, x2, y2 As Single

        x1 = 0 : y1 = 35 : x2 = Lnx : y2 = y1
        Pic_bm.DrawLine(Pens.White, x1, y1, x2, y2)

        For n As Integer = 0 To 1
            ' (-1)^n is +1 for n=0 and -1 for n=1, so the lines sit at 40 and 77 from the left
            ' edge, then at Lnx-40 and Lnx-77; a width of 300 gives 260 and 223.
            x1 = Lnx * n + 40 * (-1) ^ n : y1 = 35 : x2 = x1 : y2 = Lny
            Pic_bm.DrawLine(Pens.White, x1, y1, x2, y2)
            x1 = Lnx * n + 77 * (-1) ^ n : y1 = 35 : x2 = x1 : y2 = Lny
            Pic_bm.DrawLine(Pens.White, x1, y1, x2, y2)
            If n = 0 Then
                x1 = Lnx * n + 40 * (-1) ^ n : x1 = x1 - 8 : y1 = 12
                Pic_bm.DrawString(Txt1, moFnt, Brushes.White, x1, y1)
            Else
                ' x2 still holds Lnx-77 from the line above, so Txt2 starts at Lnx-85.
                x1 = x2 - 8 : y1 = 12
                Pic_bm.DrawString(Txt2, moFnt, Brushes.White, x1, y1)
            End If
        Next
    End Sub

    Private Sub Draw_Sayakan(Pic_bm As System.Drawing.Graphics, pos As Integer, sw As Integer)
        Dim x, y As Single

        If pos = 0 Then
            x = 32 : y = 85
        Else
            ' For pos 1 this gives Lnx-85, mirroring the left box, which spans 32 to 86.
            x = Lnx * pos + 77 * (-1) ^ pos - 8 : y = 85
        End If
        If sw = 0 Then
            Pic_bm.FillRectangle(Brushes.Black, x, y, 54, 70)
        Else
            Pic_bm.FillRectangle(Brushes.Cyan, x, y, 54, 70)
        End If
        Pic_bm.DrawRectangle(Pens.White, x, y, 54, 70)
    End Sub

    Private Sub Draw_Strut(Pic_bm As System.Drawing.Graphics, ps1 As Boolean, ps2 As Boolean, sw As Integer)
        Dim x1, x2, y1, y2 As Single

        y1 = 110 : y2 = 130
        ' When a box is present, that end of the bar moves 8 pixels inward.
        If Not ps1 Then x1 = 77 Else x1 = 85
        If Not ps2 Then x2 = Lnx - 77 Else x2 = Lnx - 77 - 8
        If sw = 0 Then
            ' A start angle of 90 with a 180 sweep fills the left half-circle centred on x1, which
            ' rounds the bar's left end.
            Pic_bm.FillPie(Brushes.Black, x1 - 10, y1, 20, 20, 90, 180)
        Else
            Pic_bm.FillPie(Brushes.Cyan, x1 - 10, y1, 20, 20, 90, 180)
        End If

        Pic_bm.DrawPie(Pens.White, x1 - 10, y1, 20, 20, 90, 180)
        If sw = 0 Then
            Pic_bm.FillPie(Brushes.Black, x2 - 10, y1, 20, 20, -90, 180)
        Else
            Pic_bm.FillPie(Brushes.Cyan, x2 - 10, y1, 20, 20, -90, 180)
        End If
        Pic_bm.DrawPie(Pens.White, x2 - 10, y1, 20, 20, -90, 180)

        If sw = 0 Then
            ' The extra 1 makes the fill reach the pixel at x2.
            Pic_bm.FillRectangle(Brushes.Black, x1, y1, x2 - x1 + 1, y2 - y1)
        Else
            Pic_bm.FillRectangle(Brushes.Cyan, x1, y1, x2 - x1 + 1, y2 - y1)
        End If
        Pic_bm.DrawLine(Pens.White, x1, y1, x2, y1)
        Pic_bm.DrawLine(Pens.White, x1, y2, x2, y2)
    End Sub


End Module
