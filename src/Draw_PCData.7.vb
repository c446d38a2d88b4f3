' Draws a fixed diagram of a wheel stop sitting on a superstructure. The diagram is centred in the
' client area of the given PictureBox, with cyan dimension lines for width, action position and
' height. All sizes are constant pixel values. Only the arrowhead offsets come from Draw_BK.ax and
' Draw_BK.ay.
Option Explicit On
Imports System.IO.Compression

Partial Module Draw_PCData

#Region "車どめタブ描画（サブルーチン）"
    Public Sub DrawKurumaDome(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox)

        Dim x As Single
        Dim y As Single
        Dim e(6) As Single

        Dim pfont As New Font("ＭＳ Ｐゴシック", 14)
        Dim pfont2 As New Font("ＭＳ Ｐゴシック", 10)
        ' Scale on the 80-pixel base length, so the wheel-stop square is 100 pixels on a side.
        Dim h As Single = 1.25

        '画面クリア
        Pic_bm.Clear(System.Drawing.Color.Black)

        '描画するピクチャー枠の中心の求める
        x = Pic_gm.ClientRectangle.Width / 2
        y = Pic_gm.ClientRectangle.Height / 2

        '上部工要素の求める
        e(0) = 80 * h    '基本座標(長さ1mを基本長さとする)

        ' Top-left corner of the square, chosen so its centre is the picture centre; for a 400 by
        ' 300 client area the square spans x 150 to 250 and y 100 to 200.
        e(1) = x - e(0) / 2
        e(2) = y - (e(0)) / 2

        '車どめ
        Pic_bm.DrawLine(Pens.White, e(1), e(2), e(1) + e(0), e(2))
        Pic_bm.DrawLine(Pens.White, e(1) + e(0), e(2), e(1) + e(0), e(2) + e(0))
        Pic_bm.DrawLine(Pens.White, e(1) + e(0), e(2) + e(0), e(1), e(2) + e(0))
        Pic_bm.DrawLine(Pens.White, e(1), e(2) + e(0), e(1), e(2))
        '上部工
        Pic_bm.DrawLine(Pens.White, e(1) - e(0), e(2) + e(0), e(1) + 2 * e(0), e(2) + e(0))
        ' The superstructure line runs along the square's bottom, one side length past each side,
        ' and drops from its left end; in the example it spans x 50 to 350 at y 200.
        Pic_bm.DrawLine(Pens.White, e(1) - e(0), e(2) + e(0), e(1) - e(0), e(2) + e(0) + e(0))

        Pic_bm.DrawString("車止め", pfont, Brushes.White, x - 11 - pfont.Size * 1.5, y - pfont.Size * 0.5)
        Pic_bm.DrawString("上部工", pfont, Brushes.White, x - 11 - pfont.Size * 1.5, y + e(0) - pfont.Size * 0.5)

        '幅の長さの広がり
        Pic_bm.DrawLine(Pens.Cyan, e(1), e(2) - 7, e(1), e(2) - 27)
        Pic_bm.DrawLine(Pens.Cyan, e(1) + e(0), e(2) - 7, e(1) + e(0), e(2) - 27)
        Pic_bm.DrawLine(Pens.Cyan, e(1), e(2) - 20, e(1) + e(0), e(2) - 20)
        ' Each arrowhead is two short lines from a dimension end, with Draw_BK.ay along the line
        ' and Draw_BK.ax across it; the sign of ay makes both heads point outward.
        Pic_bm.DrawLine(Pens.Cyan, e(1), e(2) - 20, e(1) + Draw_BK.ay, e(2) - 20 + (Draw_BK.ax))
        Pic_bm.DrawLine(Pens.Cyan, e(1), e(2) - 20, e(1) + Draw_BK.ay, e(2) - 20 - (Draw_BK.ax))
        Pic_bm.DrawLine(Pens.Cyan, e(1) + e(0), e(2) - 20, e(1) + e(0) - Draw_BK.ay, e(2) - 20 + (Draw_BK.ax))
        Pic_bm.DrawLine(Pens.Cyan, e(1) + e(0), e(2) - 20, e(1) + e(0) - Draw_BK.ay, e(2) - 20 - (Draw_BK.ax))
        Pic_bm.DrawString("幅", pfont2, Brushes.Cyan, e(1) + (e(0) / 2) - 7 - (pfont2.Size * 0.5), e(2) - 27 - pfont2.Size)

        ' The action-position dimension runs from the superstructure's left end to the square's
        ' left side, level with the width dimension.
        Pic_bm.DrawLine(Pens.Cyan, e(1) - e(0), e(2) + e(0) - 7, e(1) - e(0), e(2) - 27)
        Pic_bm.DrawLine(Pens.Cyan, e(1) - e(0), e(2) - 20, e(1), e(2) - 20)
        Pic_bm.DrawLine(Pens.Cyan, e(1) - e(0), e(2) - 20, e(1) - e(0) + Draw_BK.ay, e(2) - 20 + (Draw_BK.ax))
        Pic_bm.DrawLine(Pens.Cyan, e(1) - e(0), e(2) - 20, e(1) - e(0) + Draw_BK.ay, e(2) - 20 - (Draw_BK.ax))
        Pic_bm.DrawLine(Pens.Cyan, e(1), e(2) - 20, e(1) - Draw_BK.ay, e(2) - 20 + (Draw_BK.ax))
        Pic_bm.DrawLine(Pens.Cyan, e(1), e(2) - 20, e(1) - Draw_BK.ay, e(2) - 20 - (Draw_BK.ax))
        Pic_bm.DrawString("作用位置", pfont2, Brushes.Cyan, e(1) - (e(0) / 2) - 7 - (pfont2.Size * 2), e(2) - 27 - pfont2.Size)


        '高さの長さの広がり
        Pic_bm.DrawLine(Pens.Cyan, e(1) + e(0) + 7, e(2), e(1) + e(0) + 27, e(2))
        Pic_bm.DrawLine(Pens.Cyan, e(1) + e(0) + 7, e(2) + e(0), e(1) + e(0) + 27, e(2) + e(0))
        Pic_bm.DrawLine(Pens.Cyan, e(1) + e(0) + 20, e(2), e(1) + e(0) + 20, e(2) + e(0))
        Pic_bm.DrawLine(Pens.Cyan, e(1) + e(0) + 20, e(2), e(1) + e(0) + 20 + Draw_BK.ax, e(2) + (Draw_BK.ay))
        Pic_bm.DrawLine(Pens.Cyan, e(1) + e(0) + 20, e(2), e(1) + e(0) + 20 - Draw_BK.ax, e(2) + (Draw_BK.ay))
        Pic_bm.DrawLine(Pens.Cyan, e(1) + e(0) + 20, e(2) + e(0), e(1) + e(0) + 20 + Draw_BK.ax, e(2) + e(0) - (Draw_BK.ay))
        Pic_bm.DrawLine(Pens.Cyan, e(1) + e(0) + 20, e(2) + e(0), e(1) + e(0) + 20 - Draw_BK.ax, e(2) + e(0) - (Draw_BK.ay))
        Pic_bm.DrawString("高さ", pfont2, Brushes.Cyan, e(1) + e(0) + 20 + 5, e(2) + (e(0) / 2) - 7)

        pfont.Dispose()
        pfont2.Dispose()

        ' The fonts are created on every call, so they are disposed here; the repaint request then
        ' shows the new drawing.
        Pic_gm.Invalidate()

    End Sub
#End Region

End Module
