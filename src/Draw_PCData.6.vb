' Draws a schematic cross-section of two bridge curbs, one on each side of the picture, with
' hollow-girder labels, width dimensions and pavement-thickness markers. The left curb is
' controlled by sw1 and the right curb by sw2: a positive value, zero or a negative value each
' picks a different curb outline and pavement band, and Hoso ≤ 0 drops the pavement altogether.
' Both sides use the same eight-slot shape array `a`, so the right side overwrites the left side's
' values. The closing k-dependent marks therefore read the right curb's geometry. Moji, ax and ay
' come from outside this procedure; ax and ay set the arrowhead offsets.
Option Strict Off
Option Explicit On
Imports System.Math

Partial Module Draw_PCData
	'==============================================================================
	'   PC連結全体図 (地覆のとび出たもの) の表示
	'==============================================================================
	Public Sub DrawTifuku(ByVal k As Integer, ByVal p As Integer, ByVal sw1 As Integer, ByVal sw2 As Integer, ByVal Hoso As Double, ByVal Pic_bm As System.Drawing.Graphics, ByVal Pic_gm As PictureBox)
		' stx/sty is the anchor point for each curb: its horizontal centre and the vertical middle
		' of the picture. It is recomputed for the right side.
		Dim stx, sty As Single
		' In `a`, slot 0 is the curb's outer edge x, 1 the bottom width, 2 the lower face height,
		' 3 the chamfer size, 4 the upper face height, 5 the total height, 6 the base y, and 7 the
		' top lip size (0 when there is no lip).
		Dim a(7), c(1) As Single
		Dim KoboName As String
		' p0 starts as the left-side selector (sw1), j holds the right-side selector (sw2), and
		' sw_k (p) chooses the direction of the extra band drawn when k = 2.
		Dim i, j, p0, sw_k As Integer
		Dim V_font As New Font("ＭＳ Ｐゴシック", 14)
		Dim V_font7 As New Font("ＭＳ Ｐゴシック", 10)
		' hb1 hatches the regular pavement band in white; hb2 hatches the extra k = 2 band in
		' cyan.
		Dim hb1 As New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.ForwardDiagonal, Color.White)
		Dim hb2 As New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.ForwardDiagonal, Color.Cyan)
		' MojiSize scales nearly every drawing offset; with 1.25, a nominal 20 becomes 25 pixels.
		Dim MojiSize As Single = 1.25
		' The whole surface is cleared to black first, so nothing from an earlier call is left
		' behind.
		Pic_bm.Clear(Color.Black)
		sw_k = p : p0 = sw1
		' UkehariPos = 0 names the curbs sea-side and land-side; any other value names them left
		' and right.
		If Blgdata.Kihon.UkehariPos = 0 Then
			KoboName = "海側地覆"
		Else
			KoboName = "左側地覆"
		End If
		' The left anchor sits at a quarter of the width minus 50. For an 800-pixel-wide box this
		' gives stx = 150.
		stx = CSng(Pic_gm.ClientRectangle.Width / 4 - 40 * MojiSize) : sty = CSng(Pic_gm.ClientRectangle.Height / 2)
		If Hoso > 0 Then
			' With pavement, sw1 > 0 draws a plain curb with the band over its top, 0 draws a
			' taller curb that rises through the band, and < 0 adds a lip at the top corner.
			If p0 > 0 Then
				'コンクリートの図示
				a(1) = 70 / 1.5 * MojiSize
				a(2) = 40 / 1.5 * MojiSize
				a(3) = 15 / 1.5 * MojiSize
				a(4) = 195 / 1.5 * MojiSize
				a(5) = a(2) + a(3) + a(4)
				a(0) = CSng(stx - a(1) / 2)
				' The extra 10·MojiSize lowers the base so the curb top lands at sty−91.67. The
				' 25-pixel band above it then spans sty−116.67 to sty−91.67, the same band as in
				' the zero case.
				a(6) = CSng(sty + (a(2) + a(3) + a(4)) / 2 + 10 * MojiSize)
				a(7) = 0
				' These six lines trace the outline counter-clockwise: base, lower face, chamfer,
				' upper face, top, and back down the outer edge.
				Pic_bm.DrawLine(Pens.White, a(0), a(6), a(0) + a(1), a(6))
				Pic_bm.DrawLine(Pens.White, a(0) + a(1), a(6), a(0) + a(1), a(6) - a(2))
				Pic_bm.DrawLine(Pens.White, a(0) + a(1), a(6) - a(2), a(0) + a(1) + a(3), a(6) - a(2) - a(3))
				Pic_bm.DrawLine(Pens.White, a(0) + a(1) + a(3), a(6) - a(2) - a(3), a(0) + a(1) + a(3), a(6) - a(5))
				Pic_bm.DrawLine(Pens.White, a(0) + a(1) + a(3), a(6) - a(5), a(0), a(6) - a(5))
				Pic_bm.DrawLine(Pens.White, a(0), a(6) - a(5), a(0), a(6))
				' The label is written one character per line, 28 pixels apart, which makes
				' vertical text starting 70 pixels above sty.
				For i = 1 To Len(KoboName)
					Moji = Mid(KoboName, i, 1)
					Pic_bm.DrawString(Moji, V_font, Brushes.White, stx - 9, sty - 56 * MojiSize + (i - 1) * 28)
				Next i
				' This is the deck line, running 125 pixels from the curb's inner foot across the
				' girder.
				Pic_bm.DrawLine(Pens.White, a(0) + a(1), a(6), a(0) + a(1) + 100 * MojiSize, a(6))
				' The band covers the curb top plus 125 pixels of deck, sitting entirely above the
				' curb.
				Pic_bm.FillRectangle(hb1, a(0), a(6) - a(5) - 20 * MojiSize, a(1) + 100 * MojiSize, 20 * MojiSize)
				Pic_bm.DrawRectangle(Pens.White, a(0), a(6) - a(5) - 20 * MojiSize, a(1) + 100 * MojiSize, 20 * MojiSize)
				c(0) = a(0) + a(1) + 100 * MojiSize
				' The black line at the band's far end erases that edge of the outline, so the
				' band reads as continuing past the drawing.
				Pic_bm.DrawLine(Pens.Black, c(0), a(6) - a(5), c(0), a(6) - a(5) - 20 * MojiSize)
			ElseIf p0 = 0 Then
				'コンクリートの図示
				a(1) = 70 / 1.5 * MojiSize
				' The upper face here is 187.5, giving a total height of 233.33 without the
				' 10·MojiSize drop. The top is at sty−116.67, so the band runs downward from it
				' into sty−91.67.
				a(2) = 40 / 1.5 * MojiSize
				a(3) = 15 / 1.5 * MojiSize
				a(4) = 225 / 1.5 * MojiSize
				a(5) = a(2) + a(3) + a(4)
				a(0) = CSng(stx - a(1) / 2)
				a(6) = CSng(sty + (a(2) + a(3) + a(4)) / 2)
				a(7) = 0
				Pic_bm.DrawLine(Pens.White, a(0), a(6), a(0) + a(1), a(6))
				Pic_bm.DrawLine(Pens.White, a(0) + a(1), a(6), a(0) + a(1), a(6) - a(2))
				Pic_bm.DrawLine(Pens.White, a(0) + a(1), a(6) - a(2), a(0) + a(1) + a(3), a(6) - a(2) - a(3))
				Pic_bm.DrawLine(Pens.White, a(0) + a(1) + a(3), a(6) - a(2) - a(3), a(0) + a(1) + a(3), a(6) - a(5))
				Pic_bm.DrawLine(Pens.White, a(0) + a(1) + a(3), a(6) - a(5), a(0), a(6) - a(5))
				Pic_bm.DrawLine(Pens.White, a(0), a(6) - a(5), a(0), a(6))
				For i = 1 To Len(KoboName)
					Moji = Mid(KoboName, i, 1)
					Pic_bm.DrawString(Moji, V_font, Brushes.White, stx - 9, sty - 56 * MojiSize + (i - 1) * 28)
				Next i
				Pic_bm.DrawLine(Pens.White, a(0) + a(1), a(6), a(0) + a(1) + 100 * MojiSize, a(6))
				' The band starts at the top of the chamfer and is 112.5 wide, so it ends at the
				' same x (a(0)+a(1)+125) as in the positive case.
				Pic_bm.FillRectangle(hb1, a(0) + a(1) + a(3), a(6) - a(5), 100 * MojiSize - a(3), 20 * MojiSize)
				Pic_bm.DrawRectangle(Pens.White, a(0) + a(1) + a(3), a(6) - a(5), 100 * MojiSize - a(3), 20 * MojiSize)
				c(0) = a(0) + a(1) + 100 * MojiSize
				Pic_bm.DrawLine(Pens.Black, c(0), a(6) - a(5), c(0), a(6) - a(5) + 20 * MojiSize)
			Else
				'コンクリートの図示
				a(1) = 70 / 1.5 * MojiSize
				a(2) = 40 / 1.5 * MojiSize
				a(3) = 15 / 1.5 * MojiSize
				a(4) = 225 / 1.5 * MojiSize
				a(5) = a(2) + a(3) + a(4)
				a(0) = CSng(stx - a(1) / 2)
				a(6) = CSng(sty + (a(2) + a(3) + a(4)) / 2)
				' The lip a(7)=25 equals the 25-pixel band thickness, so the lip's step is exactly
				' as deep as the pavement.
				a(7) = CSng(30 / 1.5 * MojiSize)
				Pic_bm.DrawLine(Pens.White, a(0), a(6), a(0) + a(1), a(6))
				Pic_bm.DrawLine(Pens.White, a(0) + a(1), a(6), a(0) + a(1), a(6) - a(2))
				Pic_bm.DrawLine(Pens.White, a(0) + a(1), a(6) - a(2), a(0) + a(1) + a(3), a(6) - a(2) - a(3))
				' The upper face stops a(7) below the top, steps out by a(7), and then rises to
				' the top. This leaves a lip that overhangs the band.
				Pic_bm.DrawLine(Pens.White, a(0) + a(1) + a(3), a(6) - a(2) - a(3), a(0) + a(1) + a(3), a(6) - a(5) + a(7))
				Pic_bm.DrawLine(Pens.White, a(0) + a(1) + a(3), a(6) - a(5) + a(7), a(0) + a(1) + a(3) + a(7), a(6) - a(5) + a(7))
				Pic_bm.DrawLine(Pens.White, a(0) + a(1) + a(3) + a(7), a(6) - a(5) + a(7), a(0) + a(1) + a(3) + a(7), a(6) - a(5))
				Pic_bm.DrawLine(Pens.White, a(0) + a(1) + a(3) + a(7), a(6) - a(5), a(0), a(6) - a(5))
				Pic_bm.DrawLine(Pens.White, a(0), a(6) - a(5), a(0), a(6))
				For i = 1 To Len(KoboName)
					Moji = Mid(KoboName, i, 1)
					Pic_bm.DrawString(Moji, V_font, Brushes.White, stx - 9, sty - 56 * MojiSize + (i - 1) * 28)
				Next i
				Pic_bm.DrawLine(Pens.White, a(0) + a(1), a(6), a(0) + a(1) + 100 * MojiSize, a(6))
				' The band starts at the lip's outer edge and still ends at a(0)+a(1)+125.
				Pic_bm.FillRectangle(hb1, a(0) + a(1) + a(3) + a(7), a(6) - a(5), 100 * MojiSize - a(3) - a(7), 20 * MojiSize)
				Pic_bm.DrawRectangle(Pens.White, a(0) + a(1) + a(3) + a(7), a(6) - a(5), 100 * MojiSize - a(3) - a(7), 20 * MojiSize)
				c(0) = a(0) + a(1) + 100 * MojiSize
				Pic_bm.DrawLine(Pens.Black, c(0), a(6) - a(5), c(0), a(6) - a(5) + 20 * MojiSize)
				' The top-width dimension spans from the outer edge to the lip edge: 58.33+12.5+25
				' = 95.83 pixels.
				Pic_bm.DrawLine(Pens.Cyan, a(0), a(6) - a(5) - 7, a(0), a(6) - a(5) - 27 * MojiSize)
				Pic_bm.DrawLine(Pens.Cyan, a(0) + a(1) + a(3) + a(7), a(6) - a(5) - 7, a(0) + a(1) + a(3) + a(7), a(6) - a(5) - 27 * MojiSize)
				Pic_bm.DrawLine(Pens.Cyan, a(0), a(6) - a(5) - 20 * MojiSize, a(0) + a(1) + a(3) + a(7), a(6) - a(5) - 20 * MojiSize)
				' Each arrowhead is two short strokes offset by ay along the dimension line and
				' ±ax across it.
				Pic_bm.DrawLine(Pens.Cyan, a(0), a(6) - a(5) - 20 * MojiSize, a(0) + ay, a(6) - a(5) - 20 * MojiSize + ax)
				Pic_bm.DrawLine(Pens.Cyan, a(0), a(6) - a(5) - 20 * MojiSize, a(0) + ay, a(6) - a(5) - 20 * MojiSize - ax)
				Pic_bm.DrawLine(Pens.Cyan, a(0) + a(1) + a(3) + a(7), a(6) - a(5) - 20 * MojiSize, a(0) + a(1) + a(3) + a(7) - ay, a(6) - a(5) - 20 * MojiSize + ax)
				Pic_bm.DrawLine(Pens.Cyan, a(0) + a(1) + a(3) + a(7), a(6) - a(5) - 20 * MojiSize, a(0) + a(1) + a(3) + a(7) - ay, a(6) - a(5) - 20 * MojiSize - ax)
				Moji = "上幅"
				' The text is centred over the top width, shifted by half of its nominal character
				' count times the font size.
				Pic_bm.DrawString(Moji, V_font7, Brushes.Cyan, CSng(a(0) + (a(1) + a(3) + a(7)) / 2 - 7 - Len(Moji) * V_font7.Size * 1 / 2), a(6) - a(5) - 25 * MojiSize - V_font7.Size)
			End If
		Else
			' Without pavement, the shorter plain curb is drawn with no band, lip or top-width
			' dimension.
			a(1) = 70 / 1.5 * MojiSize
			a(2) = 40 / 1.5 * MojiSize
			a(3) = 15 / 1.5 * MojiSize
			a(4) = 195 / 1.5 * MojiSize
			a(5) = a(2) + a(3) + a(4)
			a(0) = CSng(stx - a(1) / 2)
			a(6) = CSng(sty + (a(2) + a(3) + a(4)) / 2 + 10 * MojiSize)
			Pic_bm.DrawLine(Pens.White, a(0), a(6), a(0) + a(1), a(6))
			Pic_bm.DrawLine(Pens.White, a(0) + a(1), a(6), a(0) + a(1), a(6) - a(2))
			Pic_bm.DrawLine(Pens.White, a(0) + a(1), a(6) - a(2), a(0) + a(1) + a(3), a(6) - a(2) - a(3))
			Pic_bm.DrawLine(Pens.White, a(0) + a(1) + a(3), a(6) - a(2) - a(3), a(0) + a(1) + a(3), a(6) - a(5))
			Pic_bm.DrawLine(Pens.White, a(0) + a(1) + a(3), a(6) - a(5), a(0), a(6) - a(5))
			Pic_bm.DrawLine(Pens.White, a(0), a(6) - a(5), a(0), a(6))
			For i = 1 To Len(KoboName)
				Moji = Mid(KoboName, i, 1)
				Pic_bm.DrawString(Moji, V_font, Brushes.White, stx - 9, sty - 56 * MojiSize + (i - 1) * 28)
			Next i
			Pic_bm.DrawLine(Pens.White, a(0) + a(1), a(6), a(0) + a(1) + 100 * MojiSize, a(6))
			' The second line marks the girder top level with the curb top.
			Pic_bm.DrawLine(Pens.White, a(0) + a(1), a(6) - a(5), a(0) + a(1) + 100 * MojiSize, a(6) - a(5))
		End If
		' The girder label is centred horizontally between the curb's upper face and the deck line
		' end, and vertically at a(6) − (a(2)+a(3)+162.5)/2.
		c(0) = CSng((a(0) + a(1) + a(3) + a(0) + a(1) + 100 * MojiSize) / 2)
		c(1) = CSng((a(6) + a(6) - a(2) - a(3) - 130 * MojiSize) / 2)
		KoboName = "ホロ｜桁"
		' The vertical bar in the label stands as a long-vowel mark in vertical text; characters
		' are spaced 23 pixels apart.
		For i = 1 To Len(KoboName)
			Moji = Mid(KoboName, i, 1)
			Pic_bm.DrawString(Moji, V_font, Brushes.White, c(0) - 20 * MojiSize, c(1) - 56 * MojiSize + (i - 1) * 23)
		Next i
		'幅寸法
		Pic_bm.DrawLine(Pens.Cyan, stx - a(1) / 2, a(6) + 7, stx - a(1) / 2, a(6) + 27 * MojiSize)
		Pic_bm.DrawLine(Pens.Cyan, stx + a(1) / 2, a(6) + 7, stx + a(1) / 2, a(6) + 27 * MojiSize)
		Pic_bm.DrawLine(Pens.Cyan, stx - a(1) / 2, a(6) + 20 * MojiSize, stx + a(1) / 2, a(6) + 20 * MojiSize)
		Pic_bm.DrawLine(Pens.Cyan, stx - a(1) / 2, a(6) + 20 * MojiSize, stx - a(1) / 2 + ay, a(6) + 20 * MojiSize + ax)
		Pic_bm.DrawLine(Pens.Cyan, stx - a(1) / 2, a(6) + 20 * MojiSize, stx - a(1) / 2 + ay, a(6) + 20 * MojiSize - ax)
		Pic_bm.DrawLine(Pens.Cyan, stx + a(1) / 2, a(6) + 20 * MojiSize, stx + a(1) / 2 - ay, a(6) + 20 * MojiSize + ax)
		Pic_bm.DrawLine(Pens.Cyan, stx + a(1) / 2, a(6) + 20 * MojiSize, stx + a(1) / 2 - ay, a(6) + 20 * MojiSize - ax)
		Moji = "下幅"
		' For two characters at size 10, the x offset is stx − 7 − 10 = stx − 17.
		Pic_bm.DrawString(Moji, V_font7, Brushes.Cyan, CSng(stx - 7 - Len(Moji) * V_font7.Size * 1 / 2), a(6) + 21 * MojiSize)
		j = sw2
		'ラベル
		If Blgdata.Kihon.UkehariPos = 0 Then
			KoboName = "陸側地覆"
		Else
			KoboName = "右側地覆"
		End If
		' The right anchor mirrors the left one: three quarters of the width plus 50.
		stx = CSng((Pic_gm.ClientRectangle.Width * 3) / 4 + 40 * MojiSize) : sty = CSng(Pic_gm.ClientRectangle.Height / 2)
		If Hoso > 0 Then
			If j > 0 Then
				'コンクリートの図示
				a(1) = 70 / 1.5 * MojiSize
				a(2) = 40 / 1.5 * MojiSize
				a(3) = 15 / 1.5 * MojiSize
				a(4) = 195 / 1.5 * MojiSize
				a(5) = a(2) + a(3) + a(4)
				' On this side a(0) is the right outer edge, and every horizontal step is
				' subtracted, mirroring the left outline.
				a(0) = CSng(stx + a(1) / 2)
				a(6) = CSng(sty + (a(2) + a(3) + a(4)) / 2 + 10 * MojiSize)
				a(7) = 0
				Pic_bm.DrawLine(Pens.White, a(0), a(6), a(0) - a(1), a(6))
				Pic_bm.DrawLine(Pens.White, a(0) - a(1), a(6), a(0) - a(1), a(6) - a(2))
				Pic_bm.DrawLine(Pens.White, a(0) - a(1), a(6) - a(2), a(0) - a(1) - a(3), a(6) - a(2) - a(3))
				Pic_bm.DrawLine(Pens.White, a(0) - a(1) - a(3), a(6) - a(2) - a(3), a(0) - a(1) - a(3), a(6) - a(5))
				Pic_bm.DrawLine(Pens.White, a(0) - a(1) - a(3), a(6) - a(5), a(0), a(6) - a(5))
				Pic_bm.DrawLine(Pens.White, a(0), a(6) - a(5), a(0), a(6))
				For i = 1 To Len(KoboName)
					Moji = Mid(KoboName, i, 1)
					Pic_bm.DrawString(Moji, V_font, Brushes.White, stx - 15, sty - 56 * MojiSize + (i - 1) * 28)
				Next i
				Pic_bm.DrawLine(Pens.White, a(0) - a(1), a(6), a(0) - a(1) - 100 * MojiSize, a(6))
				' The band starts 125 pixels past the inner foot and runs back across the curb top
				' to a(0).
				Pic_bm.FillRectangle(hb1, a(0) - a(1) - 100 * MojiSize, a(6) - a(5) - 20 * MojiSize, 100 * MojiSize + a(1), 20 * MojiSize)
				Pic_bm.DrawRectangle(Pens.White, a(0) - a(1) - 100 * MojiSize, a(6) - a(5) - 20 * MojiSize, 100 * MojiSize + a(1), 20 * MojiSize)
				c(0) = a(0) - a(1) - 100 * MojiSize
				Pic_bm.DrawLine(Pens.Black, c(0), a(6) - a(5), c(0), a(6) - a(5) - 20 * MojiSize)
			ElseIf j = 0 Then
				'コンクリートの図示
				a(1) = 70 / 1.5 * MojiSize
				a(2) = 40 / 1.5 * MojiSize
				a(3) = 15 / 1.5 * MojiSize
				a(4) = 225 / 1.5 * MojiSize
				a(5) = a(2) + a(3) + a(4)
				a(0) = CSng(stx + a(1) / 2)
				a(6) = CSng(sty + (a(2) + a(3) + a(4)) / 2)
				a(7) = 0
				Pic_bm.DrawLine(Pens.White, a(0), a(6), a(0) - a(1), a(6))
				Pic_bm.DrawLine(Pens.White, a(0) - a(1), a(6), a(0) - a(1), a(6) - a(2))
				Pic_bm.DrawLine(Pens.White, a(0) - a(1), a(6) - a(2), a(0) - a(1) - a(3), a(6) - a(2) - a(3))
				Pic_bm.DrawLine(Pens.White, a(0) - a(1) - a(3), a(6) - a(2) - a(3), a(0) - a(1) - a(3), a(6) - a(5))
				Pic_bm.DrawLine(Pens.White, a(0) - a(1) - a(3), a(6) - a(5), a(0), a(6) - a(5))
				Pic_bm.DrawLine(Pens.White, a(0), a(6) - a(5), a(0), a(6))
				For i = 1 To Len(KoboName)
					Moji = Mid(KoboName, i, 1)
					Pic_bm.DrawString(Moji, V_font, Brushes.White, stx - 15, sty - 56 * MojiSize + (i - 1) * 28)
				Next i
				Pic_bm.DrawLine(Pens.White, a(0) - a(1), a(6), a(0) - a(1) - 100 * MojiSize, a(6))
				' The band runs 112.5 pixels from the deck end and stops at the chamfer top,
				' a(0)−a(1)−a(3).
				Pic_bm.FillRectangle(hb1, a(0) - a(1) - 100 * MojiSize, a(6) - a(5), 100 * MojiSize - a(3), 20 * MojiSize)
				Pic_bm.DrawRectangle(Pens.White, a(0) - a(1) - 100 * MojiSize, a(6) - a(5), 100 * MojiSize - a(3), 20 * MojiSize)
				c(0) = a(0) - a(1) - 100 * MojiSize
				Pic_bm.DrawLine(Pens.Black, c(0), a(6) - a(5), c(0), a(6) - a(5) + 20 * MojiSize)
			Else
				'コンクリートの図示
				a(1) = 70 / 1.5 * MojiSize
				a(2) = 40 / 1.5 * MojiSize
				a(3) = 15 / 1.5 * MojiSize
				a(4) = 225 / 1.5 * MojiSize
				a(5) = a(2) + a(3) + a(4)
				a(0) = CSng(stx + a(1) / 2)
				a(6) = CSng(sty + (a(2) + a(3) + a(4)) / 2)
				' Same lip as on the left side, mirrored, so it points toward the centre of the
				' picture.
				a(7) = CSng(30 / 1.5 * MojiSize)
				Pic_bm.DrawLine(Pens.White, a(0), a(6), a(0) - a(1), a(6))
				Pic_bm.DrawLine(Pens.White, a(0) - a(1), a(6), a(0) - a(1), a(6) - a(2))
				Pic_bm.DrawLine(Pens.White, a(0) - a(1), a(6) - a(2), a(0) - a(1) - a(3), a(6) - a(2) - a(3))
				Pic_bm.DrawLine(Pens.White, a(0) - a(1) - a(3), a(6) - a(2) - a(3), a(0) - a(1) - a(3), a(6) - a(5) + a(7))
				Pic_bm.DrawLine(Pens.White, a(0) - a(1) - a(3), a(6) - a(5) + a(7), a(0) - a(1) - a(3) - a(7), a(6) - a(5) + a(7))
				Pic_bm.DrawLine(Pens.White, a(0) - a(1) - a(3) - a(7), a(6) - a(5) + a(7), a(0) - a(1) - a(3) - a(7), a(6) - a(5))
				Pic_bm.DrawLine(Pens.White, a(0) - a(1) - a(3) - a(7), a(6) - a(5), a(0), a(6) - a(5))
				Pic_bm.DrawLine(Pens.White, a(0), a(6) - a(5), a(0), a(6))
				For i = 1 To Len(KoboName)
					Moji = Mid(KoboName, i, 1)
					Pic_bm.DrawString(Moji, V_font, Brushes.White, stx - 15, sty - 56 * MojiSize + (i - 1) * 28)
				Next i
				Pic_bm.DrawLine(Pens.White, a(0) - a(1), a(6), a(0) - a(1) - 100 * MojiSize, a(6))
				Pic_bm.FillRectangle(hb1, a(0) - a(1) - 100 * MojiSize, a(6) - a(5), 100 * MojiSize - a(3) - a(7), 20 * MojiSize)
				Pic_bm.DrawRectangle(Pens.White, a(0) - a(1) - 100 * MojiSize, a(6) - a(5), 100 * MojiSize - a(3) - a(7), 20 * MojiSize)
				c(0) = a(0) - a(1) - 100 * MojiSize
				Pic_bm.DrawLine(Pens.Black, c(0), a(6) - a(5), c(0), a(6) - a(5) + 20 * MojiSize)
				Pic_bm.DrawLine(Pens.Cyan, a(0), a(6) - a(5) - 7, a(0), a(6) - a(5) - 27 * MojiSize)
				Pic_bm.DrawLine(Pens.Cyan, a(0) - a(1) - a(3) - a(7), a(6) - a(5) - 7, a(0) - a(1) - a(3) - a(7), a(6) - a(5) - 27 * MojiSize)
				Pic_bm.DrawLine(Pens.Cyan, a(0), a(6) - a(5) - 20 * MojiSize, a(0) - a(1) - a(3) - a(7), a(6) - a(5) - 20 * MojiSize)
				Pic_bm.DrawLine(Pens.Cyan, a(0), a(6) - a(5) - 20 * MojiSize, a(0) - ay, a(6) - a(5) - 20 * MojiSize + ax)
				Pic_bm.DrawLine(Pens.Cyan, a(0), a(6) - a(5) - 20 * MojiSize, a(0) - ay, a(6) - a(5) - 20 * MojiSize - ax)
				Pic_bm.DrawLine(Pens.Cyan, a(0) - a(1) - a(3) - a(7), a(6) - a(5) - 20 * MojiSize, a(0) - a(1) - a(3) - a(7) + ay, a(6) - a(5) - 20 * MojiSize + ax)
				Pic_bm.DrawLine(Pens.Cyan, a(0) - a(1) - a(3) - a(7), a(6) - a(5) - 20 * MojiSize, a(0) - a(1) - a(3) - a(7) + ay, a(6) - a(5) - 20 * MojiSize - ax)
				Moji = "上幅"
				' The top-width text is centred over the mirrored span ending at the lip edge.
				Pic_bm.DrawString(Moji, V_font7, Brushes.Cyan, CSng(a(0) - (a(1) + a(3) + a(7)) / 2 - 7 - Len(Moji) * V_font7.Size * 1 / 2), a(6) - a(5) - 25 * MojiSize - V_font7.Size)
			End If
		Else
			a(1) = 70 / 1.5 * MojiSize
			a(2) = 40 / 1.5 * MojiSize
			a(3) = 15 / 1.5 * MojiSize
			a(4) = 195 / 1.5 * MojiSize
			a(5) = a(2) + a(3) + a(4)
			a(0) = CSng(stx + a(1) / 2)
			a(6) = CSng(sty + (a(2) + a(3) + a(4)) / 2 + 10 * MojiSize)
			Pic_bm.DrawLine(Pens.White, a(0), a(6), a(0) - a(1), a(6))
			Pic_bm.DrawLine(Pens.White, a(0) - a(1), a(6), a(0) - a(1), a(6) - a(2))
			Pic_bm.DrawLine(Pens.White, a(0) - a(1), a(6) - a(2), a(0) - a(1) - a(3), a(6) - a(2) - a(3))
			Pic_bm.DrawLine(Pens.White, a(0) - a(1) - a(3), a(6) - a(2) - a(3), a(0) - a(1) - a(3), a(6) - a(5))
			Pic_bm.DrawLine(Pens.White, a(0) - a(1) - a(3), a(6) - a(5), a(0), a(6) - a(5))
			Pic_bm.DrawLine(Pens.White, a(0), a(6) - a(5), a(0), a(6))
			For i = 1 To Len(KoboName)
				Moji = Mid(KoboName, i, 1)
				Pic_bm.DrawString(Moji, V_font, Brushes.White, stx - 15, sty - 56 * MojiSize + (i - 1) * 28)
			Next i
			Pic_bm.DrawLine(Pens.White, a(0) - a(1), a(6), a(0) - a(1) - 100 * MojiSize, a(6))
			Pic_bm.DrawLine(Pens.White, a(0) - a(1), a(6) - a(5), a(0) - a(1) - 100 * MojiSize, a(6) - a(5))
		End If
		' c(0) is taken from the right curb's geometry. It positions this label and is reused by
		' the pavement-thickness marks below.
		c(0) = CSng((a(0) - a(1) - a(3) + a(0) - a(1) - 100) / 2)
		c(1) = CSng((a(6) + a(6) - a(2) - a(3) - 130 * MojiSize) / 2)
		KoboName = "ホロ｜桁"
		For i = 1 To Len(KoboName)
			Moji = Mid(KoboName, i, 1)
			Pic_bm.DrawString(Moji, V_font, Brushes.White, c(0) - 9, c(1) - 56 * MojiSize + (i - 1) * 23)
		Next i
		'幅寸法
		Pic_bm.DrawLine(Pens.Cyan, stx - a(1) / 2, a(6) + 7, stx - a(1) / 2, a(6) + 27 * MojiSize)
		Pic_bm.DrawLine(Pens.Cyan, stx + a(1) / 2, a(6) + 7, stx + a(1) / 2, a(6) + 27 * MojiSize)
		Pic_bm.DrawLine(Pens.Cyan, stx - a(1) / 2, a(6) + 20 * MojiSize, stx + a(1) / 2, a(6) + 20 * MojiSize)
		Pic_bm.DrawLine(Pens.Cyan, stx - a(1) / 2, a(6) + 20 * MojiSize, stx - a(1) / 2 + ay, a(6) + 20 * MojiSize + ax)
		Pic_bm.DrawLine(Pens.Cyan, stx - a(1) / 2, a(6) + 20 * MojiSize, stx - a(1) / 2 + ay, a(6) + 20 * MojiSize - ax)
		Pic_bm.DrawLine(Pens.Cyan, stx + a(1) / 2, a(6) + 20 * MojiSize, stx + a(1) / 2 - ay, a(6) + 20 * MojiSize + ax)
		Pic_bm.DrawLine(Pens.Cyan, stx + a(1) / 2, a(6) + 20 * MojiSize, stx + a(1) / 2 - ay, a(6) + 20 * MojiSize - ax)
		Moji = "下幅"
		Pic_bm.DrawString(Moji, V_font7, Brushes.Cyan, CSng(stx - 7 - Len(Moji) * V_font7.Size * 1 / 2), a(6) + 21 * MojiSize)
		' c(1) becomes the top of the right-side band: the curb top when sw2 ≤ 0, or 25 pixels
		' above it when sw2 > 0.
		If j <= 0 Then
			c(1) = a(6) - a(5)
		Else
			c(1) = CSng(a(6) - a(5) - 20 * MojiSize)
		End If
		' The thickness is shown with outside arrows: one points down onto c(1) from above, and
		' one points up onto c(1)+25 from below.
		Pic_bm.DrawLine(Pens.Cyan, c(0) - 13 * MojiSize, c(1), c(0) - 13 * MojiSize, c(1) - 20 * MojiSize)
		Pic_bm.DrawLine(Pens.Cyan, c(0) - 13 * MojiSize, c(1), c(0) - 13 * MojiSize + ax, c(1) - ay)
		Pic_bm.DrawLine(Pens.Cyan, c(0) - 13 * MojiSize, c(1), c(0) - 13 * MojiSize - ax, c(1) - ay)
		Pic_bm.DrawLine(Pens.Cyan, c(0) - 13 * MojiSize, c(1) + 20 * MojiSize, c(0) - 13 * MojiSize, c(1) + 40 * MojiSize)
		Pic_bm.DrawLine(Pens.Cyan, c(0) - 13 * MojiSize, c(1) + 20 * MojiSize, c(0) - 13 * MojiSize + ax, c(1) + 20 * MojiSize + ay)
		Pic_bm.DrawLine(Pens.Cyan, c(0) - 13 * MojiSize, c(1) + 20 * MojiSize, c(0) - 13 * MojiSize - ax, c(1) + 20 * MojiSize + ay)
		Moji = "舗装厚"
		' The label sits about 42 pixels left of c(0) and 45 above the band top.
		Pic_bm.DrawString(Moji, V_font7, Brushes.Cyan, CSng(c(0) - 34 * MojiSize), CSng(c(1) - 36 * MojiSize))
		' For k of 0 or 1, a second width dimension labelled "width" is drawn under the right curb
		' using unscaled offsets.
		If k = 0 Or k = 1 Then
			Pic_bm.DrawLine(Pens.Cyan, stx - a(1) / 2, a(6) + 7, stx - a(1) / 2, a(6) + 27)
			Pic_bm.DrawLine(Pens.Cyan, stx + a(1) / 2, a(6) + 7, stx + a(1) / 2, a(6) + 27)
			Pic_bm.DrawLine(Pens.Cyan, stx - a(1) / 2, a(6) + 20, stx + a(1) / 2, a(6) + 20)
			Pic_bm.DrawLine(Pens.Cyan, stx - a(1) / 2, a(6) + 20, stx - a(1) / 2 + ay, a(6) + 20 + ax)
			Pic_bm.DrawLine(Pens.Cyan, stx - a(1) / 2, a(6) + 20, stx - a(1) / 2 + ay, a(6) + 20 - ax)
			Pic_bm.DrawLine(Pens.Cyan, stx + a(1) / 2, a(6) + 20, stx + a(1) / 2 - ay, a(6) + 20 + ax)
			Pic_bm.DrawLine(Pens.Cyan, stx + a(1) / 2, a(6) + 20, stx + a(1) / 2 - ay, a(6) + 20 - ax)
			Moji = "幅"
			Pic_bm.DrawString(Moji, V_font7, Brushes.Cyan, CSng(stx - 7), CSng(a(6) + 21 * MojiSize))
		ElseIf k = 2 Then
			' For k = 2, sw_k = 0 builds the 175-pixel cyan band with formulas that extend
			' rightward from a(0); any other value extends leftward, using the right curb's
			' current `a` values.
			If sw_k = 0 Then
				' p0 is reused here as a direction sign: 1 when the band hangs down from the top
				' (j = 0), and −1 when it sits above it.
				If j = 0 Then
					Pic_bm.FillRectangle(hb2, a(0) + a(1) + a(3), a(6) - a(5), 140 * MojiSize - a(3), 20 * MojiSize)
					Pic_bm.DrawRectangle(Pens.Cyan, a(0) + a(1) + a(3), a(6) - a(5), 140 * MojiSize - a(3), 20 * MojiSize)
					c(1) = a(6) - a(5)
					p0 = 1
				Else
					Pic_bm.FillRectangle(hb2, a(0), a(6) - a(5) - 20 * MojiSize, a(1) + 140 * MojiSize, 20 * MojiSize)
					Pic_bm.DrawRectangle(Pens.Cyan, a(0), a(6) - a(5) - 20 * MojiSize, a(1) + 140 * MojiSize, 20 * MojiSize)
					c(1) = CSng(a(6) - a(5) - 20 * MojiSize)
					p0 = -1
				End If
				c(0) = CSng(a(0) + a(1) + 100 * MojiSize)
				' The black stroke runs down 25 for p0 = 1 and up 25 for p0 = −1, covering the
				' band's edge at c(0).
				Pic_bm.DrawLine(Pens.Black, c(0), a(6) - a(5), c(0), CSng(a(6) - a(5) + p0 * 20 * MojiSize))
				' Short horizontal extension lines mark the band's top and bottom just inside
				' c(0).
				Pic_bm.DrawLine(Pens.Cyan, c(0) - 7, c(1), c(0) - 20 * MojiSize, c(1))
				Pic_bm.DrawLine(Pens.Cyan, c(0) - 7, c(1) + 20 * MojiSize, c(0) - 20 * MojiSize, c(1) + 20 * MojiSize)
				Pic_bm.DrawLine(Pens.Cyan, c(0) - 13, c(1), c(0) - 13, c(1) - 20 * MojiSize)
				Pic_bm.DrawLine(Pens.Cyan, c(0) - 13, c(1), c(0) - 13 + ax, c(1) - ay)
				Pic_bm.DrawLine(Pens.Cyan, c(0) - 13, c(1), c(0) - 13 - ax, c(1) - ay)
				Pic_bm.DrawLine(Pens.Cyan, c(0) - 13, c(1) + 20 * MojiSize, c(0) - 13, c(1) + 40 * MojiSize)
				Pic_bm.DrawLine(Pens.Cyan, c(0) - 13, c(1) + 20 * MojiSize, c(0) - 13 + ax, c(1) + 20 * MojiSize + ay)
				Pic_bm.DrawLine(Pens.Cyan, c(0) - 13, c(1) + 20 * MojiSize, c(0) - 13 - ax, c(1) + 20 * MojiSize + ay)
			Else
				If j = 0 Then
					Pic_bm.FillRectangle(hb2, a(0) - a(1) - 140 * MojiSize, a(6) - a(5), 140 * MojiSize - a(3), 20 * MojiSize)
					Pic_bm.DrawRectangle(Pens.Cyan, a(0) - a(1) - 140 * MojiSize, a(6) - a(5), 140 * MojiSize - a(3), 20 * MojiSize)
					c(1) = a(6) - a(5)
					p0 = 1
				Else
					Pic_bm.FillRectangle(hb2, a(0) - a(1) - 140 * MojiSize, a(6) - a(5) - 20 * MojiSize, 140 * MojiSize + a(1), 20 * MojiSize)
					Pic_bm.DrawRectangle(Pens.Cyan, a(0) - a(1) - 140 * MojiSize, a(6) - a(5) - 20 * MojiSize, 140 * MojiSize + a(1), 20 * MojiSize)
					c(1) = CSng(a(6) - a(5) - 20 * MojiSize)
					p0 = -1
				End If
				c(0) = CSng(a(0) - a(1) - 100 * MojiSize)
				Pic_bm.DrawLine(Pens.Black, c(0), a(6) - a(5), c(0), CSng(a(6) - a(5) + p0 * 20 * MojiSize))
				Pic_bm.DrawLine(Pens.Cyan, c(0) - 7, c(1), c(0) - 20 * MojiSize, c(1))
				Pic_bm.DrawLine(Pens.Cyan, c(0) - 7, c(1) + 20 * MojiSize, c(0) - 20 * MojiSize, c(1) + 20 * MojiSize)
				Pic_bm.DrawLine(Pens.Cyan, c(0) - 13, c(1), c(0) - 13, c(1) - 20 * MojiSize)
				Pic_bm.DrawLine(Pens.Cyan, c(0) - 13, c(1), c(0) - 13 + ax, c(1) - ay)
				Pic_bm.DrawLine(Pens.Cyan, c(0) - 13, c(1), c(0) - 13 - ax, c(1) - ay)
				Pic_bm.DrawLine(Pens.Cyan, c(0) - 13, c(1) + 20 * MojiSize, c(0) - 13, c(1) + 40 * MojiSize)
				Pic_bm.DrawLine(Pens.Cyan, c(0) - 13, c(1) + 20 * MojiSize, c(0) - 13 + ax, c(1) + 20 * MojiSize + ay)
				Pic_bm.DrawLine(Pens.Cyan, c(0) - 13, c(1) + 20 * MojiSize, c(0) - 13 - ax, c(1) + 20 * MojiSize + ay)
			End If
			Moji = "舗装厚"
			' Here the thickness label goes below the lower arrow, 51.25 pixels under c(1).
			Pic_bm.DrawString(Moji, V_font7, Brushes.Cyan, CSng(c(0) - 40 * MojiSize), CSng(c(1) + 41 * MojiSize))
		End If
		' Fonts and brushes are created on each call, so all four are released here.
		V_font.Dispose()
		V_font7.Dispose()
		hb1.Dispose()
		hb2.Dispose()
		' Requests a repaint of Pic_gm so the content drawn through Pic_bm is shown.
		Pic_gm.Invalidate()
	End Sub
End Module
