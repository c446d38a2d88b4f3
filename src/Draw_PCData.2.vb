' Draws a dimensioned cross-section of a beam onto the Graphics Pic_bm and then invalidates the
' PictureBox Pic_gm. Every size is fixed in pixels in the array d, and the shape is centred on the
' client area of Pic_gm. The argument sw selects one of three outlines: a centred raised part, a
' part overhanging to the left, or a part overhanging to the right. Each dimension reuses d(0) and
' d(6) as its working anchor, so the order of the blocks matters. d(3) is also halved and doubled
' in place partway through.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Drawing2D

Partial Module Draw_PCData
    ''' <summary>
    ''' sw 0, 1 or 2 chooses the outline. Any other value draws no outline but still draws the
    ''' annotations through the non-1, non-2 branches. Gyo only appears in the title, and only when
    ''' sw is not 0.
    ''' </summary>
    Public Sub DrawUkehari_D(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox, ByVal sw As Integer, ByVal Gyo As Integer)
        Dim High, i As Integer
        Dim cx, cy As Single
        ' d(1) to d(5) are sizes in pixels, and d(0) and d(6) are a scratch x and y that each
        ' annotation block recomputes.
        Dim d(6) As Single
        Dim MFont As New Font("ＭＳ Ｐゴシック", 14)
        Dim KFont As New Font("ＭＳ Ｐゴシック", 11)
        ' Point holds integers, so with Option Strict Off the Single coordinates are rounded when
        ' they are assigned.
        Dim Poi() As Point
        Dim Pen1 As Pen = New Pen(Color.Yellow, 1)
        Pen1.DashStyle = Drawing2D.DashStyle.Dash
        Pic_bm.Clear(Color.Black)
        'Get the X center coordinate.
        cx = Pic_gm.ClientRectangle.Width / 2
        ' cy sits 20 pixels below the true centre, which leaves room for the title at the top.
        cy = Pic_gm.ClientRectangle.Height / 2 + 20
        d(1) = 133  'B
        d(2) = 107  'H
        d(3) = 33   'A1
        d(4) = 50   'A
        d(5) = 67   'α
        ' d(0) = cx - 66.5 is the left edge of the body and d(6) = cy + 78.5 is its bottom. The
        ' body (107) plus the raised part (50) makes 157, which spans cy + 78.5 up to cy - 78.5.
        d(0) = cx - d(1) / 2
        d(6) = cy + (d(2) + d(4)) / 2
        '**** 図形の描画 ****
        Select Case sw
            ' The trace runs bottom-left, bottom-right, up 107, left 33, up 50, left 67, down 50,
            ' then back to x = d(0). The raised part spans d(0)+33 to d(0)+100, so it is centred
            ' on the body.
            Case 0
                ReDim Poi(7)
                i = 0
                Poi(i).X = d(0) : Poi(i).Y = d(6)
                i = i + 1
                Poi(i).X = Poi(i - 1).X + d(1) : Poi(i).Y = Poi(i - 1).Y
                i = i + 1
                Poi(i).X = Poi(i - 1).X : Poi(i).Y = Poi(i - 1).Y - d(2)
                i = i + 1
                Poi(i).X = Poi(i - 1).X - d(3) : Poi(i).Y = Poi(i - 1).Y
                i = i + 1
                Poi(i).X = Poi(i - 1).X : Poi(i).Y = Poi(i - 1).Y - d(4)
                i = i + 1
                Poi(i).X = Poi(i - 1).X - d(5) : Poi(i).Y = Poi(i - 1).Y
                i = i + 1
                Poi(i).X = Poi(i - 1).X : Poi(i).Y = Poi(i - 1).Y + d(4)
                i = i + 1
                Poi(i).X = d(0) : Poi(i).Y = Poi(i - 1).Y
                Pic_bm.FillPolygon(Brushes.DimGray, Poi)
                Pic_bm.DrawPolygon(Pens.White, Poi)
            ' The top is twice as wide, at 134. It runs from d(0)+100 left to d(0)-34, so it
            ' overhangs the left edge by 34.
            Case 1
                ReDim Poi(7)
                i = 0
                Poi(i).X = d(0) : Poi(i).Y = d(6)
                i = i + 1
                Poi(i).X = Poi(i - 1).X + d(1) : Poi(i).Y = Poi(i - 1).Y
                i = i + 1
                Poi(i).X = Poi(i - 1).X : Poi(i).Y = Poi(i - 1).Y - d(2)
                i = i + 1
                Poi(i).X = Poi(i - 1).X - d(3) : Poi(i).Y = Poi(i - 1).Y
                i = i + 1
                Poi(i).X = Poi(i - 1).X : Poi(i).Y = Poi(i - 1).Y - d(4)
                i = i + 1
                Poi(i).X = Poi(i - 1).X - d(5) * 2 : Poi(i).Y = Poi(i - 1).Y
                i = i + 1
                Poi(i).X = Poi(i - 1).X : Poi(i).Y = Poi(i - 1).Y + d(4)
                i = i + 1
                Poi(i).X = d(0) : Poi(i).Y = Poi(i - 1).Y
                Pic_bm.FillPolygon(Brushes.DimGray, Poi)
                Pic_bm.DrawPolygon(Pens.White, Poi)
            ' The outline steps right 33 to d(0)+166 and then left 100 to d(0)+66, so the raised
            ' part overhangs the right edge by 33.
            Case 2
                ReDim Poi(7)
                i = 0
                Poi(i).X = d(0) : Poi(i).Y = d(6)
                i = i + 1
                Poi(i).X = Poi(i - 1).X + d(1) : Poi(i).Y = Poi(i - 1).Y
                i = i + 1
                Poi(i).X = Poi(i - 1).X : Poi(i).Y = Poi(i - 1).Y - d(2)
                i = i + 1
                Poi(i).X = Poi(i - 1).X + d(3) : Poi(i).Y = Poi(i - 1).Y
                i = i + 1
                Poi(i).X = Poi(i - 1).X : Poi(i).Y = Poi(i - 1).Y - d(4)
                i = i + 1
                Poi(i).X = Poi(i - 1).X - d(3) - d(5) : Poi(i).Y = Poi(i - 1).Y
                i = i + 1
                Poi(i).X = Poi(i - 1).X : Poi(i).Y = Poi(i - 1).Y + d(4)
                i = i + 1
                Poi(i).X = d(0) : Poi(i).Y = Poi(i - 1).Y
                Pic_bm.FillPolygon(Brushes.DimGray, Poi)
                Pic_bm.DrawPolygon(Pens.White, Poi)
        End Select
        '= 文字入れ =
        If sw = 0 Then
            Moji = "受梁－断面"
        Else
            ' Gyo is shown one-based, so 0 appears as 1.
            Moji = "受梁－断面  " & Gyo + 1 & "列目"
        End If
        Pic_bm.DrawString(Moji, MFont, Brushes.White, 3, 3)
        ' k spans 66 pixels, from 33 left of the body to 33 inside it. It sits 30 pixels above the
        ' top of the body, over the left overhang.
        If sw = 1 Then
            Moji = "k"
            d(0) = cx - d(1) / 2 - d(3)
            d(6) = cy + (d(2) + d(4)) / 2
            d(6) = d(6) - d(2) - 30
            Pic_bm.DrawLine(Pens.Cyan, d(0), d(6) + 7, d(0), d(6) + 27)
            Pic_bm.DrawLine(Pens.Cyan, d(0) + d(3) * 2, d(6) + 7, d(0) + d(3) * 2, d(6) + 47)
            Pic_bm.DrawLine(Pens.Cyan, d(0), d(6) + 20, d(0) + d(3) * 2, d(6) + 20)
            ' The two strokes from each end form an arrowhead. At the far end Draw_BK.ay is
            ' subtracted so that the head points back the other way.
            Pic_bm.DrawLine(Pens.Cyan, d(0), d(6) + 20, d(0) + Draw_BK.ay, d(6) + 20 + Draw_BK.ax)
            Pic_bm.DrawLine(Pens.Cyan, d(0), d(6) + 20, d(0) + Draw_BK.ay, d(6) + 20 - Draw_BK.ax)
            Pic_bm.DrawLine(Pens.Cyan, d(0) + d(3) * 2, d(6) + 20, d(0) + d(3) * 2 - Draw_BK.ay, d(6) + 20 + Draw_BK.ax)
            Pic_bm.DrawLine(Pens.Cyan, d(0) + d(3) * 2, d(6) + 20, d(0) + d(3) * 2 - Draw_BK.ay, d(6) + 20 - Draw_BK.ax)
            Pic_bm.DrawString(Moji, KFont, Brushes.Cyan, d(0) + d(3) - 6, d(6) + 4)
            ' This resets d(0) to the left edge, because the next block derives its x from d(0).
            d(0) = cx - d(1) / 2
        Else
            ' h spans the first 33 pixels from the left edge, 30 pixels below the top of the body.
            Moji = "h"
            d(0) = cx - d(1) / 2
            d(6) = cy + (d(2) + d(4)) / 2
            d(6) = d(6) - d(2) + 30
            Pic_bm.DrawLine(Pens.Cyan, d(0), d(6) + 7, d(0), d(6) + 27)
            Pic_bm.DrawLine(Pens.Cyan, d(0), d(6) + 20, d(0) + d(3), d(6) + 20)
            Pic_bm.DrawLine(Pens.Cyan, d(0), d(6) + 20, d(0) + Draw_BK.ay, d(6) + 20 + Draw_BK.ax)
            Pic_bm.DrawLine(Pens.Cyan, d(0), d(6) + 20, d(0) + Draw_BK.ay, d(6) + 20 - Draw_BK.ax)
            Pic_bm.DrawLine(Pens.Cyan, d(0) + d(3), d(6) + 20, d(0) + d(3) - Draw_BK.ay, d(6) + 20 + Draw_BK.ax)
            Pic_bm.DrawLine(Pens.Cyan, d(0) + d(3), d(6) + 20, d(0) + d(3) - Draw_BK.ay, d(6) + 20 - Draw_BK.ax)
            Pic_bm.DrawString(Moji, KFont, Brushes.Cyan, d(0) + d(3) / 2 - 4, d(6) + 4)
        End If
        If sw = 2 Then
            Moji = "k'"
            ' Starting from the left edge, adding 133 and subtracting 33 gives left+100. k' then
            ' spans left+100 to left+166, over the right overhang.
            d(0) = d(0) + d(1) - d(3)
            d(6) = cy + (d(2) + d(4)) / 2
            d(6) = d(6) - d(2) - 30
            Pic_bm.DrawLine(Pens.Cyan, d(0), d(6) + 7, d(0), d(6) + 47)
            Pic_bm.DrawLine(Pens.Cyan, d(0) + d(3) * 2, d(6) + 7, d(0) + d(3) * 2, d(6) + 27)
            Pic_bm.DrawLine(Pens.Cyan, d(0), d(6) + 20, d(0) + d(3) * 2, d(6) + 20)
            Pic_bm.DrawLine(Pens.Cyan, d(0), d(6) + 20, d(0) + Draw_BK.ay, d(6) + 20 + Draw_BK.ax)
            Pic_bm.DrawLine(Pens.Cyan, d(0), d(6) + 20, d(0) + Draw_BK.ay, d(6) + 20 - Draw_BK.ax)
            Pic_bm.DrawLine(Pens.Cyan, d(0) + d(3) * 2, d(6) + 20, d(0) + d(3) * 2 - Draw_BK.ay, d(6) + 20 + Draw_BK.ax)
            Pic_bm.DrawLine(Pens.Cyan, d(0) + d(3) * 2, d(6) + 20, d(0) + d(3) * 2 - Draw_BK.ay, d(6) + 20 - Draw_BK.ax)
            Pic_bm.DrawString(Moji, KFont, Brushes.Cyan, d(0) + d(3) - 6, d(6) + 4)
        Else
            Moji = "h"
            ' This is the mirror of the left h, covering the last 33 pixels up to the right edge.
            d(0) = d(0) + d(1) - d(3)
            d(6) = cy + (d(2) + d(4)) / 2
            d(6) = d(6) - d(2) + 30
            Pic_bm.DrawLine(Pens.Cyan, d(0) + d(3), d(6) + 7, d(0) + d(3), d(6) + 27)
            Pic_bm.DrawLine(Pens.Cyan, d(0), d(6) + 20, d(0) + d(3), d(6) + 20)
            Pic_bm.DrawLine(Pens.Cyan, d(0), d(6) + 20, d(0) + Draw_BK.ay, d(6) + 20 + Draw_BK.ax)
            Pic_bm.DrawLine(Pens.Cyan, d(0), d(6) + 20, d(0) + Draw_BK.ay, d(6) + 20 - Draw_BK.ax)
            Pic_bm.DrawLine(Pens.Cyan, d(0) + d(3), d(6) + 20, d(0) + d(3) - Draw_BK.ay, d(6) + 20 + Draw_BK.ax)
            Pic_bm.DrawLine(Pens.Cyan, d(0) + d(3), d(6) + 20, d(0) + d(3) - Draw_BK.ay, d(6) + 20 - Draw_BK.ax)
            Pic_bm.DrawString(Moji, KFont, Brushes.Cyan, d(0) + d(3) / 2 - 4, d(6) + 4)
        End If
        ' Longes is the label's length and is used at 8 pixels per character to centre the text.
        Moji = "i"
        Longes = Len(Moji)
        d(0) = cx - 67
        ' Adding 30 and then subtracting 107 puts the dimension 30 pixels below the top of the
        ' body. It spans cx-34 to cx+33, which is the 67-wide raised part in variant 0.
        d(6) = cy + (d(2) + d(4)) / 2 + 30
        d(0) = d(0) + d(3)
        d(6) = d(6) - d(2)
        Pic_bm.DrawLine(Pens.Cyan, d(0), d(6) + 7, d(0), d(6) + 27)
        Pic_bm.DrawLine(Pens.Cyan, d(0) + d(5), d(6) + 7, d(0) + d(5), d(6) + 27)
        Pic_bm.DrawLine(Pens.Cyan, d(0), d(6) + 20, d(0) + d(5), d(6) + 20)
        Pic_bm.DrawLine(Pens.Cyan, d(0), d(6) + 20, d(0), d(6) + 20)
        Pic_bm.DrawLine(Pens.Cyan, d(0), d(6) + 20, d(0) + Draw_BK.ay, d(6) + 20 + Draw_BK.ax)
        Pic_bm.DrawLine(Pens.Cyan, d(0), d(6) + 20, d(0) + Draw_BK.ay, d(6) + 20 - Draw_BK.ax)
        Pic_bm.DrawLine(Pens.Cyan, d(0) + d(5), d(6) + 20, d(0) + d(5) - Draw_BK.ay, d(6) + 20 + Draw_BK.ax)
        Pic_bm.DrawLine(Pens.Cyan, d(0) + d(5), d(6) + 20, d(0) + d(5) - Draw_BK.ay, d(6) + 20 - Draw_BK.ax)
        Pic_bm.DrawString(Moji, KFont, Brushes.Cyan, d(0) + d(5) / 2 - (8 * Longes), d(6) + 4)
        ' High is the side sign. +1 puts the vertical dimensions 20 pixels outside the right edge,
        ' and -1 puts them outside the left edge.
        If sw = 2 Then
            High = -1
        Else
            High = 1
        End If
        Moji = "f"
        ' cx - 67 lies within half a pixel of the left edge cx - 66.5. Adding B moves it to the
        ' right edge.
        d(0) = cx - 67
        d(6) = cy + (d(2) + d(4)) / 2
        If sw = 2 Then
            d(0) = d(0)
        Else
            d(0) = d(0) + d(1)
        End If
        d(6) = d(6) - d(2)
        ' The ticks are horizontal here, at the top and bottom of the body. The arrowheads below
        ' swap the roles of ax and ay so that they point vertically.
        Pic_bm.DrawLine(Pens.Cyan, d(0) + 7 * High, d(6), d(0) + 27 * High, d(6))
        Pic_bm.DrawLine(Pens.Cyan, d(0) + 7 * High, d(6) + d(2), d(0) + 27 * High, d(6) + d(2))
        Pic_bm.DrawLine(Pens.Cyan, d(0) + 20 * High, d(6), d(0) + 20 * High, d(6) + d(2))
        Pic_bm.DrawLine(Pens.Cyan, d(0) + 20 * High, d(6), d(0) + 20 * High + Draw_BK.ax, d(6) + Draw_BK.ay)
        Pic_bm.DrawLine(Pens.Cyan, d(0) + 20 * High, d(6), d(0) + 20 * High - Draw_BK.ax, d(6) + Draw_BK.ay)
        Pic_bm.DrawLine(Pens.Cyan, d(0) + 20 * High, d(6) + d(2), d(0) + 20 * High + Draw_BK.ax, d(6) + d(2) - Draw_BK.ay)
        Pic_bm.DrawLine(Pens.Cyan, d(0) + 20 * High, d(6) + d(2), d(0) + 20 * High - Draw_BK.ax, d(6) + d(2) - Draw_BK.ay)
        If sw = 2 Then
            Pic_bm.DrawString(Moji, KFont, Brushes.Cyan, d(0) - 18, d(6) + d(2) / 2 - 8)
        Else
            Pic_bm.DrawString(Moji, KFont, Brushes.Cyan, d(0) + 22, d(6) + d(2) / 2 - 8)
        End If
        Moji = "g"
        d(0) = cx - 67
        d(6) = cy + (d(2) + d(4)) / 2
        If sw = 2 Then
            d(0) = d(0)
        Else
            d(0) = d(0) + d(1)
        End If
        ' g measures the raised part, from its top at d(6) down to the top of the body at
        ' d(6)+d(4).
        d(6) = d(6) - d(2) - d(4)
        ' The upper tick starts d(3) further toward the body, so it reaches the edge of the raised
        ' part rather than the edge of the body.
        Pic_bm.DrawLine(Pens.Cyan, d(0) - d(3) * High + 7 * High, d(6), d(0) + 27 * High, d(6))
        Pic_bm.DrawLine(Pens.Cyan, d(0) + 7 * High, d(6) + d(4), d(0) + 27 * High, d(6) + d(4))
        Pic_bm.DrawLine(Pens.Cyan, d(0) + 20 * High, d(6), d(0) + 20 * High, d(6) + d(2))
        Pic_bm.DrawLine(Pens.Cyan, d(0) + 20 * High, d(6), d(0) + 20 * High + Draw_BK.ax, d(6) + Draw_BK.ay)
        Pic_bm.DrawLine(Pens.Cyan, d(0) + 20 * High, d(6), d(0) + 20 * High - Draw_BK.ax, d(6) + Draw_BK.ay)
        Pic_bm.DrawLine(Pens.Cyan, d(0) + 20 * High, d(6) + d(4), d(0) + 20 * High + Draw_BK.ax, d(6) + d(4) - Draw_BK.ay)
        Pic_bm.DrawLine(Pens.Cyan, d(0) + 20 * High, d(6) + d(4), d(0) + 20 * High - Draw_BK.ax, d(6) + d(4) - Draw_BK.ay)
        If sw = 2 Then
            Pic_bm.DrawString(Moji, KFont, Brushes.Cyan, d(0) - 18, d(6) + d(4) / 2 - 8)
        Else
            Pic_bm.DrawString(Moji, KFont, Brushes.Cyan, d(0) + 22, d(6) + d(4) / 2 - 8)
        End If
        ' Poi is reused as a three-point triangle marker.
        ReDim Poi(2)
        ' For sw=1, l covers the full 33 pixels from the left edge. Otherwise d(3) is halved to
        ' 16.5, and j spans left+16.5 to left+33. The halved value carries into the next blocks.
        If sw = 1 Then
            Moji = "l"
            d(0) = cx - d(1) / 2
            d(6) = cy + (d(2) + d(4)) / 2
            d(6) = d(6) - d(2)
        Else
            Moji = "j"
            d(3) /= 2
            d(0) = cx - d(1) / 2 + d(3)
            d(6) = cy + (d(2) + d(4)) / 2
            d(6) = d(6) - d(2)
        End If
        Pic_bm.DrawLine(Pens.Cyan, d(0), d(6) + 7, d(0), d(6) + 27)
        Pic_bm.DrawLine(Pens.Cyan, d(0) + d(3), d(6) + 7, d(0) + d(3), d(6) + 37)
        Pic_bm.DrawLine(Pens.Cyan, d(0), d(6) + 20, d(0) + d(3), d(6) + 20)
        Pic_bm.DrawLine(Pens.Cyan, d(0), d(6) + 20, d(0) + Draw_BK.ay, d(6) + 20 + Draw_BK.ax)
        Pic_bm.DrawLine(Pens.Cyan, d(0), d(6) + 20, d(0) + Draw_BK.ay, d(6) + 20 - Draw_BK.ax)
        Pic_bm.DrawLine(Pens.Cyan, d(0) + d(3), d(6) + 20, d(0) + d(3) - Draw_BK.ay, d(6) + 20 + Draw_BK.ax)
        Pic_bm.DrawLine(Pens.Cyan, d(0) + d(3), d(6) + 20, d(0) + d(3) - Draw_BK.ay, d(6) + 20 - Draw_BK.ax)
        Pic_bm.DrawString(Moji, KFont, Brushes.Cyan, d(0) + d(3) / 2 - 4, d(6) + 4)
        If sw <> 1 Then
            ' The apex is 11 pixels above the top of the body, marking the point 16.5 in from the
            ' left edge. It is omitted for sw=1, where the top overhangs that edge.
            Poi(0).X = d(0) - 5 : Poi(0).Y = d(6) - 3
            Poi(1).X = d(0) + 0 : Poi(1).Y = d(6) - 11
            Poi(2).X = d(0) + 5 : Poi(2).Y = d(6) - 3
            Pic_bm.FillPolygon(Brushes.Cyan, Poi)
        End If
        ' After this, every variant has d(3) = 16.5 and d(0) = left+16.5, which the next block
        ' relies on.
        If sw = 1 Then
            Moji = "j"
            d(3) /= 2
            d(0) = cx - d(1) / 2 + d(3)
            d(6) = cy + (d(2) + d(4)) / 2
            d(6) = d(6) - d(2)
        End If
        ' For sw=2, d(3) goes back to 33 and d(0) = left+33+133-66 = left+100, so l' runs to the
        ' right edge. Otherwise d(0) = left+16.5+133-49.5 = left+100, and the span of 16.5 reuses
        ' the label j.
        If sw = 2 Then
            Moji = "l'"
            d(3) *= 2
            d(0) = cx - d(1) / 2 + d(3)
            d(0) = d(0) + d(1) - d(3) * 2
        Else
            d(0) = d(0) + d(1) - d(3) * 3
        End If
        Pic_bm.DrawLine(Pens.Cyan, d(0), d(6) + 7, d(0), d(6) + 37)
        Pic_bm.DrawLine(Pens.Cyan, d(0) + d(3), d(6) + 7, d(0) + d(3), d(6) + 27)
        Pic_bm.DrawLine(Pens.Cyan, d(0), d(6) + 20, d(0) + d(3), d(6) + 20)
        Pic_bm.DrawLine(Pens.Cyan, d(0), d(6) + 20, d(0) + Draw_BK.ay, d(6) + 20 + Draw_BK.ax)
        Pic_bm.DrawLine(Pens.Cyan, d(0), d(6) + 20, d(0) + Draw_BK.ay, d(6) + 20 - Draw_BK.ax)
        Pic_bm.DrawLine(Pens.Cyan, d(0) + d(3), d(6) + 20, d(0) + d(3) - Draw_BK.ay, d(6) + 20 + Draw_BK.ax)
        Pic_bm.DrawLine(Pens.Cyan, d(0) + d(3), d(6) + 20, d(0) + d(3) - Draw_BK.ay, d(6) + 20 - Draw_BK.ax)
        Pic_bm.DrawString(Moji, KFont, Brushes.Cyan, d(0) + d(3) / 2 - 4, d(6) + 4)
        If sw <> 2 Then
            ' The triangle sits at left+116.5, which is 16.5 in from the right edge and mirrors
            ' the left marker. It is skipped for sw=2, where the top overhangs that edge.
            Poi(0).X = d(0) + d(3) - 5 : Poi(0).Y = d(6) - 3
            Poi(1).X = d(0) + d(3) + 0 : Poi(1).Y = d(6) - 11
            Poi(2).X = d(0) + d(3) + 5 : Poi(2).Y = d(6) - 3
            Pic_bm.FillPolygon(Brushes.Cyan, Poi)
        End If
        ' This is a dashed centre line. Because cy = height/2 + 20, the end at 2*cy - 50 lands at
        ' height - 10.
        Pic_bm.DrawLine(Pen1, cx, 50, cx, 2 * cy - 50)
        ' The fonts and the dashed pen are created on every call, so they are released here. The
        ' stock Pens and Brushes are shared and are not disposed.
        MFont.Dispose()
        KFont.Dispose()
        Pen1.Dispose()
        ' Invalidate requests a repaint of Pic_gm once all the drawing above is finished.
        Pic_gm.Invalidate()
    End Sub
End Module
