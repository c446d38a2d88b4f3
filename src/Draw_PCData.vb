' Draws a dimensioned sketch of a receiving beam's profile onto a Graphics surface, then asks the
' PictureBox it belongs to to repaint. DrawUkehari_T first draws a filled outline, 300 pixels wide
' and centred on the box. Over it go a white overall-length dimension and cyan dimensions lettered
' a to f. Every position comes from the box's client size and a small table of scaled lengths in
' XX, so the outline and its dimensions line up only while both use the same XX values. The
' arrowhead offsets ay and ax are read but never set here, and Moji is overwritten with each label
' letter.
Imports System.Math
Imports VB = Microsoft.VisualBasic

Partial Module Draw_PCData

    ''' <summary>
    ''' Created once, when the module is first used, and kept for the module's lifetime.
    ''' </summary>
    Dim GreenPen As New Pen(System.Drawing.Color.GreenYellow)
    Public sw_Hrs_FLG As Integer
    '************************************************
    '* Ukehari DrawUkehari_T
    '************************************************
    Public Sub DrawUkehari_T(ByVal Pic_bm As System.Drawing.Graphics, ByVal Pic_gm As PictureBox)
        ' The sketch reaches the screen only through the Pic_gm repaint requested at the end, so
        ' Pic_bm is expected to draw onto what Pic_gm shows.
        Dim Lft As Single, Top As Single
        Dim XX(5) As Single, i As Integer
        Dim Font1 As System.Drawing.Font
        Dim Font2 As System.Drawing.Font
        ' Both fonts are created on every call and disposed after the last DrawString.
        Font1 = New System.Drawing.Font("ＭＳ Ｐゴシック", 14)
        Font2 = New System.Drawing.Font("ＭＳ Ｐゴシック", 11)

        ' Clearing first keeps a repeated call from drawing over the previous sketch.
        Pic_bm.Clear(Color.Black)

        ' The outline spans Lft-150 to Lft+150, so a client width under 300 clips its ends. Top
        ' sits 14 px below the centre, which puts the beam's top edge (Top-14) exactly on the
        ' vertical centre.
        Lft = Pic_gm.ClientRectangle.Width / 2
        Top = Pic_gm.ClientRectangle.Height / 2 + 14

        ' After the divisions below, XX(1)=21 (slope run), XX(2)=51 (notch flat), XX(3)=42 (middle
        ' flat) and XX(4)=36 (end flat), while XX(5)=10 is the notch depth. XX(0) is used as a
        ' moving x cursor.
        XX(5) = 10
        XX(1) = 84              '溝－柱芯々間
        XX(2) = 102               '支間
        XX(3) = 42                '柱幅
        XX(4) = 72                '軒先
        XX(1) = XX(1) / 4
        XX(2) = XX(2) / 2
        XX(3) = XX(3) / 1
        XX(4) = XX(4) / 2

        Pic_bm.DrawLine(Pens.White, Lft - 150, Top + 33, Lft - 150 + XX(4), Top + 33)
        XX(0) = Lft - 150 + XX(4)
        ' The 12 vertices (indices 0 to 11) are all filled in by i_i. Single values assigned to
        ' Point are rounded to whole pixels.
        Dim P(11) As Point, i_i As Integer
        i_i = 0
        ' The first notch rises XX(5) over a run of XX(1) (screen y decreases upward), stays flat
        ' for XX(2), falls over XX(1), then the XX(3) middle flat follows. Starting at Lft-150+36,
        ' this ends at Lft-150+171.
        P(i_i).X = XX(0)
        P(i_i).Y = Top + 33
        i_i = i_i + 1
        P(i_i).X = XX(0) + XX(1)
        P(i_i).Y = Top + 33 - XX(5)
        i_i = i_i + 1
        P(i_i).X = XX(0) + XX(1) + XX(2)
        P(i_i).Y = Top + 33 - XX(5)
        i_i = i_i + 1
        P(i_i).X = XX(0) + 2 * XX(1) + XX(2)
        P(i_i).Y = Top + 33
        i_i = i_i + 1
        P(i_i).X = XX(0) + 2 * XX(1) + XX(2) + XX(3)
        P(i_i).Y = Top + 33
        XX(0) = XX(0) + (2 * XX(1) + XX(2) + XX(3))
        '上部
        i_i = i_i + 1
        ' The second notch mirrors the first but ends with the XX(4) end flat, so the cursor
        ' reaches Lft-150+300, that is Lft+150, which keeps the outline symmetric about Lft.
        P(i_i).X = XX(0) + XX(1)
        P(i_i).Y = Top + 33 - XX(5)
        i_i = i_i + 1
        P(i_i).X = XX(0) + XX(1) + XX(2)
        P(i_i).Y = Top + 33 - XX(5)
        i_i = i_i + 1
        P(i_i).X = XX(0) + 2 * XX(1) + XX(2)
        P(i_i).Y = Top + 33
        i_i = i_i + 1
        P(i_i).X = XX(0) + 2 * XX(1) + XX(2) + XX(4)
        P(i_i).Y = Top + 33
        XX(0) = XX(0) + (2 * XX(1) + XX(2) + XX(4))

        i_i = i_i + 1
        ' The outline closes along the top edge at Top-14, giving a profile 47 px tall.
        P(i_i).X = XX(0)
        P(i_i).Y = Top - 14
        i_i = i_i + 1
        P(i_i).X = Lft - 150
        P(i_i).Y = Top - 14
        i_i = i_i + 1
        P(i_i).X = Lft - 150
        P(i_i).Y = Top + 33
        ' Filling before outlining keeps the white border on top of the gray.
        Pic_bm.FillPolygon(Brushes.DimGray, P)            '塗りつぶし
        Pic_bm.DrawPolygon(Pens.White, P)

        ' Extension lines at both ends rise above the top edge to carry the overall-length
        ' dimension at Top-47.
        Pic_bm.DrawLine(Pens.White, Lft - 150, Top - 20, Lft - 150, Top - 53)
        Pic_bm.DrawLine(Pens.White, XX(0), Top - 20, XX(0), Top - 53)
        '受梁長寸法
        Pic_bm.DrawLine(Pens.White, Lft - 150, Top - 47, XX(0), Top - 47)
        ' Horizontal arrowheads use ay along the line and ax across it. At the right end ay is
        ' subtracted so both heads face their extension lines.
        Pic_bm.DrawLine(Pens.White, Lft - 150, Top - 47, Lft - 150 + ay, Top - 47 - ax)     '左下がり短線（←－）
        Pic_bm.DrawLine(Pens.White, Lft - 150, Top - 47, Lft - 150 + ay, Top - 47 + ax)     '左上り短線（←－）
        Pic_bm.DrawLine(Pens.White, XX(0), Top - 47, XX(0) - ay, Top - 47 - ax)     '左下がり短線（←－）
        Pic_bm.DrawLine(Pens.White, XX(0), Top - 47, XX(0) - ay, Top - 47 + ax)     '左上り短線（←－）

        Pic_bm.DrawString("受梁－桁長", Font1, Brushes.White, 3, 3)
        Pic_bm.DrawString("受梁長", Font2, Brushes.White, Lft - 22, Top - 50 - 15)
        '勾配
        XX(5) = 10
        ' The scaled values are reset to match the outline; the cyan dimensions below fit the
        ' polygon only while these stay equal to the values above.
        XX(1) = 84              '溝－柱芯々間
        XX(2) = 102               '支間
        XX(3) = 42                '柱幅
        XX(4) = 72                '軒先
        XX(1) = XX(1) / 4
        XX(2) = XX(2) / 2
        XX(3) = XX(3) / 1
        XX(4) = XX(4) / 2


        '（a)

        XX(0) = XX(1) + XX(2) + XX(3) + XX(1)

        ' With XX(0)=21+51+42+21=135, the line runs from Lft-150+199 to Lft-150+236, which is the
        ' second notch's flat inset 7 px on each side. At its midpoint (Lft-150+224.5), verticals
        ' put arrowheads at the notch face (Top+23) and at the bottom edge (Top+33), marking the
        ' depth XX(5).
        Moji = "a" : Pic_bm.DrawLine(Pens.Cyan, Lft - 150 + XX(0) + XX(4) + XX(1) + 7, Top + 33, Lft - 150 + XX(0) + XX(4) + XX(1) + XX(2) - 7, Top + 33)              '左下がり短線（←－）
        Pic_bm.DrawLine(Pens.Cyan, Lft - 150 + XX(0) + XX(4) + XX(1) + XX(2) / 2, Top + 33 - XX(5), Lft - 150 + XX(0) + XX(4) + XX(1) + XX(2) / 2, Top + 14 - XX(5))              '左下がり短線（←－）
        Pic_bm.DrawLine(Pens.Cyan, Lft - 150 + XX(0) + XX(4) + XX(1) + XX(2) / 2, Top + 33, Lft - 150 + XX(0) + XX(4) + XX(1) + XX(2) / 2, Top + 53)              '左下がり短線（←－）
        Pic_bm.DrawLine(Pens.Cyan, Lft - 150 + XX(0) + XX(4) + XX(1) + XX(2) / 2, Top + 33 - XX(5), Lft - 150 + XX(0) + XX(4) + XX(1) + XX(2) / 2 + ax, Top + 33 - XX(5) - ay)     '左上り短線（←－）
        Pic_bm.DrawLine(Pens.Cyan, Lft - 150 + XX(0) + XX(4) + XX(1) + XX(2) / 2, Top + 33 - XX(5), Lft - 150 + XX(0) + XX(4) + XX(1) + XX(2) / 2 - ax, Top + 33 - XX(5) - ay)     '左下がり短線（←－）
        Pic_bm.DrawLine(Pens.Cyan, Lft - 150 + XX(0) + XX(4) + XX(1) + XX(2) / 2, Top + 33, Lft - 150 + XX(0) + XX(4) + XX(1) + XX(2) / 2 + ax, Top + 33 + ay)     '左下がり短線（←－）
        Pic_bm.DrawLine(Pens.Cyan, Lft - 150 + XX(0) + XX(4) + XX(1) + XX(2) / 2, Top + 33, Lft - 150 + XX(0) + XX(4) + XX(1) + XX(2) / 2 - ax, Top + 33 + ay)     '左下がり短線（←－）
        Pic_bm.DrawString(Moji, Font2, Brushes.Cyan, Lft - 150 + XX(0) + XX(4) + XX(1) + XX(2) / 2 + 3, Top + 39)                          '文　字　表　示
        '（b)
        Moji = "b"
        ' Dimension b is the left end flat, Lft-150 to Lft-150+36, drawn at Top+53 between
        ' extension lines running from Top+40 to Top+60.
        XX(0) = Lft - 150
        Pic_bm.DrawLine(Pens.Cyan, XX(0), Top + 40, XX(0), Top + 60)                        '左
        Pic_bm.DrawLine(Pens.Cyan, XX(0) + XX(4), Top + 40, XX(0) + XX(4), Top + 60)         '右
        Pic_bm.DrawLine(Pens.Cyan, XX(0), Top + 53, XX(0) + XX(4), Top + 53)
        Pic_bm.DrawLine(Pens.Cyan, XX(0), Top + 53, XX(0) + ay, Top + 53 + ax)              '左下がり短線（←－）
        Pic_bm.DrawLine(Pens.Cyan, XX(0), Top + 53, XX(0) + ay, Top + 53 - ax)             '左上り短線（←－）
        Pic_bm.DrawLine(Pens.Cyan, XX(0) + XX(4), Top + 53, XX(0) + XX(4) - ay, Top + 53 + ax)  '左下がり短線（←－）
        Pic_bm.DrawLine(Pens.Cyan, XX(0) + XX(4), Top + 53, XX(0) + XX(4) - ay, Top + 53 - ax)  '左上り短線（←－）
        Pic_bm.DrawString(Moji, Font2, Brushes.Cyan, XX(0) + XX(4) / 2 - 4, Top + 55)       '文　字　表　示
        '（c)
        Moji = "c"
        ' The cursor sums to Lft-150+243, where the second notch's falling slope starts. Its left
        ' extension line starts XX(5) higher so that it meets the raised notch face.
        XX(0) = Lft - 150 + XX(4)
        XX(0) = XX(0) + XX(1) + XX(2)
        XX(0) = XX(0) + XX(1) + XX(3)
        XX(0) = XX(0) + XX(1) + XX(2)
        Pic_bm.DrawLine(Pens.Cyan, XX(0), Top + 40 - XX(5), XX(0), Top + 60)                        '左
        Pic_bm.DrawLine(Pens.Cyan, XX(0) + XX(1), Top + 40, XX(0) + XX(1), Top + 60)         '右
        Pic_bm.DrawLine(Pens.Cyan, XX(0), Top + 53, XX(0) + XX(1), Top + 53)
        Pic_bm.DrawLine(Pens.Cyan, XX(0), Top + 53, XX(0) + ay, Top + 53 + ax)              '左下がり短線（←－）
        Pic_bm.DrawLine(Pens.Cyan, XX(0), Top + 53, XX(0) + ay, Top + 53 - ax)             '左上り短線（←－）
        Pic_bm.DrawLine(Pens.Cyan, XX(0) + XX(1), Top + 53, XX(0) + XX(1) - ay, Top + 53 + ax)  '左下がり短線（←－）
        Pic_bm.DrawLine(Pens.Cyan, XX(0) + XX(1), Top + 53, XX(0) + XX(1) - ay, Top + 53 - ax)  '左上り短線（←－）
        Pic_bm.DrawString(Moji, Font2, Brushes.Cyan, XX(0) + XX(1) / 2 - 4, Top + 55)       '文　字　表　示
        '（d)
        Moji = "d"
        ' Dimension d is the first notch's flat, Lft-150+57 to Lft-150+108. Both extension lines
        ' start at Top+30 to reach the raised face.
        XX(0) = Lft - 150 + XX(4) + XX(1)
        Pic_bm.DrawLine(Pens.Cyan, XX(0), Top + 40 - XX(5), XX(0), Top + 60)                        '左
        Pic_bm.DrawLine(Pens.Cyan, XX(0) + XX(2), Top + 40 - XX(5), XX(0) + XX(2), Top + 60)         '右
        Pic_bm.DrawLine(Pens.Cyan, XX(0), Top + 53, XX(0) + XX(2), Top + 53)
        Pic_bm.DrawLine(Pens.Cyan, XX(0), Top + 53, XX(0) + ay, Top + 53 + ax)              '左下がり短線（←－）
        Pic_bm.DrawLine(Pens.Cyan, XX(0), Top + 53, XX(0) + ay, Top + 53 - ax)             '左上り短線（←－）
        Pic_bm.DrawLine(Pens.Cyan, XX(0) + XX(2), Top + 53, XX(0) + XX(2) - ay, Top + 53 + ax)     '左下がり短線（←－）
        Pic_bm.DrawLine(Pens.Cyan, XX(0) + XX(2), Top + 53, XX(0) + XX(2) - ay, Top + 53 - ax)   '左上り短線（←－）
        Pic_bm.DrawString(Moji, Font2, Brushes.Cyan, XX(0) + XX(2) / 2 + 4, Top + 53)       '文　字　表　示
        '（e)
        Moji = "e"
        ' Dimension e is the middle flat, Lft-150+129 to Lft-150+171, the same span the outline's
        ' cursor crosses before the second notch.
        XX(0) = Lft - 150 + XX(4) + 2 * XX(1) + XX(2)
        Pic_bm.DrawLine(Pens.Cyan, XX(0), Top + 40, XX(0), Top + 60)                        '左
        Pic_bm.DrawLine(Pens.Cyan, XX(0) + XX(3), Top + 40, XX(0) + XX(3), Top + 60)         '右
        Pic_bm.DrawLine(Pens.Cyan, XX(0), Top + 53, XX(0) + XX(3), Top + 53)
        Pic_bm.DrawLine(Pens.Cyan, XX(0), Top + 53, XX(0) + ay, Top + 53 + ax)              '左下がり短線（←－）
        Pic_bm.DrawLine(Pens.Cyan, XX(0), Top + 53, XX(0) + ay, Top + 53 - ax)             '左上り短線（←－）
        Pic_bm.DrawLine(Pens.Cyan, XX(0) + XX(3), Top + 53, XX(0) + XX(3) - ay, Top + 53 + ax)  '左下がり短線（←－）
        Pic_bm.DrawLine(Pens.Cyan, XX(0) + XX(3), Top + 53, XX(0) + XX(3) - ay, Top + 53 - ax)  '左上り短線（←－）
        Pic_bm.DrawString(Moji, Font2, Brushes.Cyan, XX(0) + XX(3) / 2 - 4, Top + 53)          '文　字　表　示
        '（f)
        Moji = "f"
        ' Dimension f is a vertical at the middle of the left end flat (Lft-150+18), from the
        ' bottom edge Top+33 to the top edge Top-14, and gives the 47 px height. Here ax is across
        ' and ay along.
        Pic_bm.DrawLine(Pens.Cyan, Lft - 150 + XX(4) / 2, Top + 33, Lft - 150 + XX(4) / 2, Top - 14)            '左下がり短線（←－）
        Pic_bm.DrawLine(Pens.Cyan, Lft - 150 + XX(4) / 2, Top - 14, Lft - 150 + XX(4) / 2 + ax, Top - 14 + ay)     '左下がり短線（←－）
        Pic_bm.DrawLine(Pens.Cyan, Lft - 150 + XX(4) / 2, Top - 14, Lft - 150 + XX(4) / 2 - ax, Top - 14 + ay)     '左下がり短線（←－）
        Pic_bm.DrawLine(Pens.Cyan, Lft - 150 + XX(4) / 2, Top + 33, Lft - 150 + XX(4) / 2 + ax, Top + 33 - ay)     '左下がり短線（←－）
        Pic_bm.DrawLine(Pens.Cyan, Lft - 150 + XX(4) / 2, Top + 33, Lft - 150 + XX(4) / 2 - ax, Top + 33 - ay)     '左下がり短線（←－）
        Pic_bm.DrawString(Moji, Font2, Brushes.Cyan, Lft - 150 + XX(4) / 2 + 3, Top + 10 - 8)            '文　字　表　示

        ' Drawing on Pic_bm does not appear until this repaint request is handled.
        Pic_gm.Invalidate()
        ' Only the fonts are disposed; the pens and brushes used are shared system objects.
        Font1.Dispose()
        Font2.Dispose()

    End Sub

End Module
