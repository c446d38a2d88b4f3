' Renders pile diagrams onto a Graphics buffer, then invalidates the PictureBox that shows it so
' the new image is repainted. DrawKuiSun and DrawKuiHky are dispatchers: each clears the buffer
' and calls one drawing routine picked by public selector fields, which callers set first. Most
' routines draw fixed sketches whose coordinates are multiplied by 1.25. Draw_Kui_Juten,
' Draw_Kui_Tgt and Draw_Kui_TKj instead compute a vertical scale from elevations in Blgdata and
' from AEC_GRID rows. The module fields Ckx and Cky are set by DrawKuiSun and Draw_Kui_Hokyo and
' read by several other routines, so those routines expect one of the setters to have run for the
' current PictureBox.
#Region "使用クラス一覧"
Imports System.Drawing.Drawing2D
Imports GARDENIAList.GARDENIAList
Imports AEC_DOCUNAVI
Imports Wellerex.StrTool
#End Region

Module Draw_KuiSun
    Private Scl As Single
    ''' <summary>
    ''' Half the client width and height of the last PictureBox given to DrawKuiSun or
    ''' Draw_Kui_Hokyo. Ckx is the horizontal centre for the rings and sets the right end of
    ''' full-width lines as 2 * Ckx - 2.
    ''' </summary>
    Private Ckx As Single
    Private Cky As Single

    ''' <summary>
    ''' Selects what DrawKuiSun draws: 0 to 5 each pick one branch, and any other value leaves only
    ''' the black background.
    ''' </summary>
    Public Dsp_Number As Integer = 0
    ''' <summary>
    ''' Nonzero blanks the pile head in Draw_Kui_Keijo. In the elevation routines it hides the pile
    ''' head line and replaces kisyo with a Jobu_Dw based value in two of the three ways kisyo is
    ''' computed.
    ''' </summary>
    Public Sel_Number As Integer = 0
    ''' <summary>
    ''' Chooses the Draw_Kui_Hokyo variant in DrawKuiHky; only 1 and 2 draw anything.
    ''' </summary>
    Public Dsp_Hky_Nm As Integer = 0
    ''' <summary>
    ''' Passed to Draw_Kui_Keijo as qsw. In Draw_Kui_Juten and Draw_Kui_Tgt a nonzero value,
    ''' together with Sel_Number 0, lengthens the drawn pile and its scale span by the same amount.
    ''' </summary>
    Public KUm_Number As Integer = 0
    ''' <summary>
    ''' Read only by DrawKuiTob: 0 draws the pile head outline solid, and any other value draws it
    ''' dashed with a solid cut edge.
    ''' </summary>
    Public Dsp_KuiCut As Integer = 0

    ''' <summary>
    ''' Fonts are created once and kept for the module's lifetime and shared by every routine.
    ''' </summary>
    Dim obFnt0 = New Font("ＭＳ Ｐゴシック", 14), obFnt1 = New Font("ＭＳ Ｐゴシック", 11)
    Dim obFnt2 = New Font("ＭＳ Ｐゴシック", 9)
    Dim ogFnt0 = New Font("ＭＳ ゴシック", 12), ogFnt1 = New Font("ＭＳ ゴシック", 11)
    Dim ogFnt2 = New Font("ＭＳ ゴシック", 10)
    ''' <summary>
    ''' Shared pen. Draw_Kui_Keijo and Draw_Kui_Hokyo set its DashStyle to Dash and nothing resets
    ''' it, so it draws dashed after either routine has run once.
    ''' </summary>
    Dim WhitePen As New Pen(Drawing.Color.White)


    ''' <summary>
    ''' Recomputes Ckx and Cky from the target control before any drawing, so every Dsp_Number
    ''' branch sees the current size. It then clears the buffer to black and draws the chosen
    ''' diagram.
    ''' </summary>
    Public Sub DrawKuiSun(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox)

        ' The integer width halved can end in .5: a width of 301 gives Ckx 150.5.
        Ckx = Pic_gm.ClientRectangle.Width / 2
        Cky = Pic_gm.ClientRectangle.Height / 2
        Pic_bm.Clear(Drawing.Color.Black)
        Select Case Dsp_Number
            Case 0
                ' Sel_Number and KUm_Number become psw and qsw: psw decides whether the pile head
                ' is blanked, and the pair decides where the length dimensions start.
                Draw_Kui_Keijo(Pic_bm, Pic_gm, Sel_Number, KUm_Number)
            Case 1
                Draw_Kokan_Keijo(Pic_bm, Pic_gm)
            Case 2
                Draw_Kokan_E(Pic_bm, Pic_gm)
            Case 3
                Draw_Kokan_J(Pic_bm, Pic_gm)
            Case 4
                Draw_Kokan_E_Juten(Pic_bm, Pic_gm)
            Case 5
                Draw_Kokan_J_Juten(Pic_bm, Pic_gm)
        End Select
        Pic_gm.Invalidate()
    End Sub

    ''' <summary>
    ''' Unlike DrawKuiSun this does not update Ckx and Cky itself; Draw_Kui_Hokyo does. Any
    ''' Dsp_Hky_Nm other than 1 or 2 gives an all-black image.
    ''' </summary>
    Public Sub DrawKuiHky(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox)

        Pic_bm.Clear(Drawing.Color.Black)
        Select Case Dsp_Hky_Nm
            Case 1, 2
                Draw_Kui_Hokyo(Pic_bm, Pic_gm, Dsp_Hky_Nm)
        End Select

        Pic_gm.Invalidate()
    End Sub

    ''' <summary>
    ''' Draws an inclined pile with a darker upper section, a horizontal reference line, an angle
    ''' mark, and diameter and length dimensions. psw nonzero erases everything above the reference
    ''' line. Length dimensions start at the pile head only when psw and qsw are both zero;
    ''' otherwise they start at the reference line.
    ''' </summary>
    Public Sub Draw_Kui_Keijo(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox, ByVal psw As Integer, ByVal qsw As Integer)

        ' Coordinates are Integers, so each scaled value is rounded on assignment: 17 * 1.25 =
        ' 21.25 becomes 21, and 63 * 1.25 = 78.75 becomes 79.
        Dim i, x, y, x2, y2 As Integer
        Dim scl As Single
        ' apt is reused for two quadrilaterals, and its first two points stay at the pile head for
        ' both.
        Dim apt(3) As Point

        scl = 1.25
        i = 0
        x = 17 * scl : y = 45 * scl
        apt(i).X = x : apt(i).Y = y
        i = i + 1
        x = 63 * scl : y = 27 * scl
        apt(i).X = x : apt(i).Y = y
        i = i + 1
        x = 192 * scl : y = 347 * scl
        apt(i).X = x : apt(i).Y = y
        i = i + 1
        x = 145 * scl : y = 365 * scl
        apt(i).X = x : apt(i).Y = y
        ' After rounding, the whole pile has corners (21,56), (79,34), (240,434) and (181,456).
        Pic_bm.FillPolygon(Brushes.DeepSkyBlue, apt)
        ' Only the two lower corners are replaced, moving up to (171,265) and (115,286), so the
        ' second fill covers just the upper section on top of the first.
        i = 2
        x = 137 * scl : y = 212 * scl
        apt(i).X = x : apt(i).Y = y
        i = 3
        x = 92 * scl : y = 229 * scl
        apt(i).X = x : apt(i).Y = y
        Pic_bm.FillPolygon(Brushes.DodgerBlue, apt)

        '上部工下端
        x = 2 : y = 95 * scl : x2 = 2 * Ckx - 2 : y2 = 95 * scl
        ' The line runs at y 119 (118.75 rounded) from 2 px in from the left edge to 2 px in from
        ' the right edge.
        Pic_bm.DrawLine(Pens.White, x, y, x2, y2)
        Pic_bm.DrawString("上部工下端", obFnt1, Brushes.White, 180 * scl, 81 * scl)
        ' Outline of the pile is drawn corner to corner over both fills so the fills do not hide
        ' it.
        x = 17 * scl : y = 45 * scl : x2 = 63 * scl : y2 = 27 * scl
        Pic_bm.DrawLine(Pens.White, x, y, x2, y2)
        x2 = 145 * scl : y2 = 365 * scl
        Pic_bm.DrawLine(Pens.White, x, y, x2, y2)
        x = 192 * scl : y = 347 * scl
        Pic_bm.DrawLine(Pens.White, x, y, x2, y2)
        x2 = 63 * scl : y2 = 27 * scl
        Pic_bm.DrawLine(Pens.White, x, y, x2, y2)

        ' The style change is made on the shared pen, so the section boundary drawn later in this
        ' routine is also dashed.
        WhitePen.DashStyle = DashStyle.Dash
        ' Dashed centre line between the midpoints of the head and foot edges: x (17+63)/2 = 40
        ' and (192+145)/2 = 168.5, y 36 and 356, before scaling.
        x = 40 * scl : y = 36 * scl : x2 = 168 * scl : y2 = 356 * scl
        Pic_bm.DrawLine(WhitePen, x, y, x2, y2)

        If psw <> 0 Then
            '上部工下端
            x = 2 : y = 95 * scl : x2 = 2 * Ckx - 2 : y2 = 95 * scl
            ' Painting black from the top down to the reference line erases the pile head above
            ' it. The line and its label are drawn again afterwards because the fill covered them.
            Pic_bm.FillRectangle(Brushes.Black, x, 0, x2 - x, y)
            Pic_bm.DrawLine(Pens.White, x, y, x2, y2)
            Pic_bm.DrawString("上部工下端", obFnt1, Brushes.White, 180 * scl, 81 * scl)
        End If

        ' The angle mark starts at the reference line with a vertical stroke and ends in short
        ' Lime strokes near the pile side.
        x = 64 * scl : y = 96 * scl : x2 = 64 * scl : y2 = 155 * scl
        Pic_bm.DrawLine(Pens.Lime, x, y, x2, y2)
        Pic_bm.DrawString("傾斜角", obFnt1, Brushes.Cyan, 15 * scl, 151 * scl)

        x = 64 * scl : y = 141 * scl : x2 = 70 * scl : y2 = 141 * scl
        Pic_bm.DrawLine(Pens.Lime, x, y, x2, y2)
        x = 79 * scl : y = 135 * scl
        Pic_bm.DrawLine(Pens.Lime, x, y, x2, y2)
        x2 = 74 * scl : y2 = 136 * scl
        Pic_bm.DrawLine(Pens.Lime, x, y, x2, y2)
        x2 = 76 * scl : y2 = 140 * scl
        Pic_bm.DrawLine(Pens.Lime, x, y, x2, y2)

        Pic_bm.DrawString("杭径", obFnt1, Brushes.Cyan, 42 * scl, 186 * scl)
        ' Diameter dimension across the pile; the arrowheads at both ends are 6 to 8 px strokes
        ' that do not scale.
        x = 76 * scl : y = 188 * scl : x2 = 120 * scl : y2 = 170 * scl
        Pic_bm.DrawLine(Pens.Lime, x, y, x2, y2)
        Pic_bm.DrawLine(Pens.Lime, x, y, x + 6, y - 6)
        Pic_bm.DrawLine(Pens.Lime, x, y, x + 8, y)
        Pic_bm.DrawLine(Pens.Lime, x2, y2, x2 - 8, y2)
        Pic_bm.DrawLine(Pens.Lime, x2, y2, x2 - 6, y2 + 6)

        ' With both switches zero, the extension lines start at the pile head, at unscaled y 25.
        ' Otherwise they start at y 93, beside the reference line at 95, so the dimensions measure
        ' from where the head is cut.
        If psw = 0 And qsw = 0 Then
            x = 66 * scl : y = 25 * scl : x2 = 112 * scl : y2 = 7 * scl
            Pic_bm.DrawLine(Pens.Lime, x, y, x2, y2)
            x = 140 * scl : y = 209 * scl : x2 = 166 * scl : y2 = 199 * scl
            Pic_bm.DrawLine(Pens.Lime, x, y, x2, y2)
            x = 195 * scl : y = 346 * scl : x2 = 240 * scl : y2 = 328 * scl
            Pic_bm.DrawLine(Pens.Lime, x, y, x2, y2)
            ' This upper length dimension ends at the extension line beside the section boundary;
            ' the one after it ends at the extension line from the pile foot.
            x = 78 * scl : y = 21 * scl : x2 = 151 * scl : y2 = 204 * scl
            Pic_bm.DrawLine(Pens.Lime, x, y, x2, y2)
            Pic_bm.DrawLine(Pens.Lime, x, y, x, y + 7)
            Pic_bm.DrawLine(Pens.Lime, x, y, x + 5, y + 5)
            Pic_bm.DrawLine(Pens.Lime, x2, y2, x2 - 5, y2 - 5)
            Pic_bm.DrawLine(Pens.Lime, x2, y2, x2, y2 - 7)
            x = 103 * scl : y = 11 * scl : x2 = 231 * scl : y2 = 331 * scl
            Pic_bm.DrawLine(Pens.Lime, x, y, x2, y2)
            Pic_bm.DrawLine(Pens.Lime, x, y, x, y + 7)
            Pic_bm.DrawLine(Pens.Lime, x, y, x + 5, y + 5)
            Pic_bm.DrawLine(Pens.Lime, x2, y2, x2 - 5, y2 - 5)
            Pic_bm.DrawLine(Pens.Lime, x2, y2, x2, y2 - 7)
        Else
            x = 66 * scl : y = 93 * scl : x2 = 135 * scl : y2 = 65 * scl
            Pic_bm.DrawLine(Pens.Lime, x, y, x2, y2)
            x = 140 * scl : y = 209 * scl : x2 = 166 * scl : y2 = 199 * scl
            Pic_bm.DrawLine(Pens.Lime, x, y, x2, y2)
            x = 195 * scl : y = 346 * scl : x2 = 240 * scl : y2 = 328 * scl
            Pic_bm.DrawLine(Pens.Lime, x, y, x2, y2)
            x = 101 * scl : y = 79 * scl : x2 = 151 * scl : y2 = 204 * scl
            Pic_bm.DrawLine(Pens.Lime, x, y, x2, y2)
            Pic_bm.DrawLine(Pens.Lime, x, y, x, y + 7)
            Pic_bm.DrawLine(Pens.Lime, x, y, x + 5, y + 5)
            Pic_bm.DrawLine(Pens.Lime, x2, y2, x2 - 5, y2 - 5)
            Pic_bm.DrawLine(Pens.Lime, x2, y2, x2, y2 - 7)
            x = 126 * scl : y = 69 * scl : x2 = 231 * scl : y2 = 331 * scl
            Pic_bm.DrawLine(Pens.Lime, x, y, x2, y2)
            Pic_bm.DrawLine(Pens.Lime, x, y, x, y + 7)
            Pic_bm.DrawLine(Pens.Lime, x, y, x + 5, y + 5)
            Pic_bm.DrawLine(Pens.Lime, x2, y2, x2 - 5, y2 - 5)
            Pic_bm.DrawLine(Pens.Lime, x2, y2, x2, y2 - 7)
        End If

        ' Boundary between the two fills, drawn with the now dashed WhitePen.
        x = 92 * scl : y = 229 * scl : x2 = 137 * scl : y2 = 212 * scl
        Pic_bm.DrawLine(WhitePen, x, y, x2, y2)


        ' The black box clears the lines behind the label drawn next so the text stays readable.
        Pic_bm.FillRectangle(Brushes.Black, 118 * scl, 101 * scl, 100 * scl, 14 * scl)

        Pic_bm.DrawString("上杭長さ", obFnt1, Brushes.Cyan, 120 * scl, 102 * scl)
        Pic_bm.DrawString("杭長", obFnt1, Brushes.Cyan, 183 * scl, 183 * scl)
    End Sub


    ''' <summary>
    ''' Pipe cross-section centred at (Ckx, 200): a ring with outer radius 100 px and inner radius
    ''' 87.5 px (80 and 70 times 1.25), with wall thickness arrows and an outer diameter dimension
    ''' below.
    ''' </summary>
    Public Sub Draw_Kokan_Keijo(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox)

        Dim scl, x, y As Single

        scl = 1.25
        x = Ckx : y = 160 * scl

        '外枠
        Pic_bm.FillEllipse(Brushes.DodgerBlue, x - 80 * scl, y - 80 * scl, 160 * scl, 160 * scl)
        ' Filling the inner disc black after the outer one leaves only the ring coloured.
        Pic_bm.FillEllipse(Brushes.Black, x - 70 * scl, y - 70 * scl, 140 * scl, 140 * scl)
        Pic_bm.DrawEllipse(Pens.White, x - 80 * scl, y - 80 * scl, 160 * scl, 160 * scl)
        Pic_bm.DrawEllipse(Pens.White, x - 70 * scl, y - 70 * scl, 140 * scl, 140 * scl)

        ' Two opposing arrows on the right touch the inner and outer circles to mark the wall.
        ' Their 6 by 3 px barbs are not scaled.
        Pic_bm.DrawLine(Pens.Lime, x + 70 * scl, y, x + 70 * scl - 22 * scl, y)
        Pic_bm.DrawLine(Pens.Lime, x + 70 * scl, y, x + 70 * scl - 6, y + 3)
        Pic_bm.DrawLine(Pens.Lime, x + 70 * scl, y, x + 70 * scl - 6, y - 3)
        Pic_bm.DrawLine(Pens.Lime, x + 80 * scl, y, x + 80 * scl + 22 * scl, y)
        Pic_bm.DrawLine(Pens.Lime, x + 80 * scl, y, x + 80 * scl + 6, y + 3)
        Pic_bm.DrawLine(Pens.Lime, x + 80 * scl, y, x + 80 * scl + 6, y - 3)
        Pic_bm.DrawString("杭厚さ", obFnt1, Brushes.Cyan, x + 70 * scl - 22 * scl - 35 * scl, y - 15 * scl)
        ' Extension lines drop from both outer edges, and the dimension line sits 125 px below the
        ' centre across the full outer diameter.
        Pic_bm.DrawLine(Pens.Lime, x - 80 * scl, y + 15 * scl, x - 80 * scl, y + 105 * scl)
        Pic_bm.DrawLine(Pens.Lime, x + 80 * scl, y + 15 * scl, x + 80 * scl, y + 105 * scl)
        Pic_bm.DrawLine(Pens.Lime, x - 80 * scl, y + 100 * scl, x + 80 * scl, y + 100 * scl)
        Pic_bm.DrawLine(Pens.Lime, x - 80 * scl, y + 100 * scl, x - 80 * scl + 6, y + 100 * scl + 3)
        Pic_bm.DrawLine(Pens.Lime, x - 80 * scl, y + 100 * scl, x - 80 * scl + 6, y + 100 * scl - 3)
        Pic_bm.DrawLine(Pens.Lime, x + 80 * scl, y + 100 * scl, x + 80 * scl - 6, y + 100 * scl + 3)
        Pic_bm.DrawLine(Pens.Lime, x + 80 * scl, y + 100 * scl, x + 80 * scl - 6, y + 100 * scl - 3)
        Pic_bm.DrawString("杭径", obFnt1, Brushes.Cyan, x - 15 * scl, y + 100 * scl + 5)

    End Sub

    ''' <summary>
    ''' Same ring as Draw_Kokan_Keijo, plus lines of explanatory text. Each text is stored in Moji
    ''' before it is drawn.
    ''' </summary>
    Public Sub Draw_Kokan_E(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox)

        Dim scl, x, y As Single

        scl = 1.25
        x = Ckx : y = 160 * scl

        '外枠
        Pic_bm.FillEllipse(Brushes.DodgerBlue, x - 80 * scl, y - 80 * scl, 160 * scl, 160 * scl)
        Pic_bm.FillEllipse(Brushes.Black, x - 70 * scl, y - 70 * scl, 140 * scl, 140 * scl)
        Pic_bm.DrawEllipse(Pens.White, x - 80 * scl, y - 80 * scl, 160 * scl, 160 * scl)
        Pic_bm.DrawEllipse(Pens.White, x - 70 * scl, y - 70 * scl, 140 * scl, 140 * scl)

        Moji = "鋼管杭のヤング係数を入力します"
        Pic_bm.DrawString(Moji, obFnt0, Brushes.Cyan, 20 * scl, 260 * scl)
        Moji = "「0.000」を入力した場合には"
        Pic_bm.DrawString(Moji, obFnt0, Brushes.Cyan, 20 * scl, 320 * scl)
        ' The text on this line is laid out with blank gaps. The small-font digits drawn next, at
        ' y 336 instead of 338 (both times 1.25), fill those gaps as raised exponents.
        Moji = "2.000×10  kN/m  が設定されます"
        Pic_bm.DrawString(Moji, obFnt0, Brushes.Cyan, 20 * scl, 338 * scl)
        Moji = "8"
        Pic_bm.DrawString(Moji, obFnt2, Brushes.Cyan, 86 * scl, 336 * scl)
        Moji = "2"
        Pic_bm.DrawString(Moji, obFnt2, Brushes.Cyan, 130 * scl, 336 * scl)

    End Sub

    ''' <summary>
    ''' The outer ring is filled Cyan instead of DodgerBlue, so this diagram looks different from
    ''' Draw_Kokan_E.
    ''' </summary>
    Public Sub Draw_Kokan_J(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox)

        Dim scl, x, y As Single

        scl = 1.25
        x = Ckx : y = 160 * scl

        '外枠
        Pic_bm.FillEllipse(Brushes.Cyan, x - 80 * scl, y - 80 * scl, 160 * scl, 160 * scl)
        Pic_bm.FillEllipse(Brushes.Black, x - 70 * scl, y - 70 * scl, 140 * scl, 140 * scl)
        Pic_bm.DrawEllipse(Pens.White, x - 80 * scl, y - 80 * scl, 160 * scl, 160 * scl)
        Pic_bm.DrawEllipse(Pens.White, x - 70 * scl, y - 70 * scl, 140 * scl, 140 * scl)

        Moji = "鋼管杭に作用する"
        Pic_bm.DrawString(Moji, obFnt0, Brushes.Cyan, 20 * scl, 260 * scl)

        Moji = "ｍ当たりの杭自重を入力します"
        Pic_bm.DrawString(Moji, obFnt0, Brushes.Cyan, 20 * scl, 275 * scl)

    End Sub

    ''' <summary>
    ''' Only the inner disc is filled, in Cyan, so the hollow is highlighted instead of the wall;
    ''' both circles are still outlined.
    ''' </summary>
    Public Sub Draw_Kokan_E_Juten(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox)

        Dim scl, x, y As Single

        scl = 1.25
        x = Ckx : y = 160 * scl

        '外枠
        Pic_bm.FillEllipse(Brushes.Cyan, x - 70 * scl, y - 70 * scl, 140 * scl, 140 * scl)
        Pic_bm.DrawEllipse(Pens.White, x - 80 * scl, y - 80 * scl, 160 * scl, 160 * scl)
        Pic_bm.DrawEllipse(Pens.White, x - 70 * scl, y - 70 * scl, 140 * scl, 140 * scl)

        Moji = "中空部に注入した"
        Pic_bm.DrawString(Moji, obFnt0, Brushes.Cyan, 20 * scl, 260 * scl)

        Moji = "充填材のヤング係数を入力します"
        Pic_bm.DrawString(Moji, obFnt0, Brushes.Cyan, 20 * scl, 278 * scl)

    End Sub

    ''' <summary>
    ''' Same figure as Draw_Kokan_E_Juten, with three text lines spaced 18 units apart before
    ''' scaling.
    ''' </summary>
    Public Sub Draw_Kokan_J_Juten(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox)

        Dim scl, x, y As Single

        scl = 1.25
        x = Ckx : y = 160 * scl
        '外枠
        Pic_bm.FillEllipse(Brushes.Cyan, x - 70 * scl, y - 70 * scl, 140 * scl, 140 * scl)
        Pic_bm.DrawEllipse(Pens.White, x - 80 * scl, y - 80 * scl, 160 * scl, 160 * scl)
        Pic_bm.DrawEllipse(Pens.White, x - 70 * scl, y - 70 * scl, 140 * scl, 140 * scl)

        Moji = "中空部に注入した"
        Pic_bm.DrawString(Moji, obFnt0, Brushes.Cyan, 20 * scl, 260 * scl)

        Moji = "充填材の単位体積重量を"
        Pic_bm.DrawString(Moji, obFnt0, Brushes.Cyan, 20 * scl, 278 * scl)

        Moji = "入力します"
        Pic_bm.DrawString(Moji, obFnt0, Brushes.Cyan, 20 * scl, 296 * scl)

    End Sub

    ''' <summary>
    ''' Draws a pile between two plates. bsw 1 fills the plates DarkGray and uses one thickness
    ''' label; any other value uses BlueViolet and the other label. It sets Ckx and Cky itself, so
    ''' it works without a prior DrawKuiSun call.
    ''' </summary>
    Public Sub Draw_Kui_Hokyo(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox, ByVal bsw As Integer)
        Dim x, y, x2, y2 As Integer
        Dim scl As Single
        scl = 1.25

        Ckx = Pic_gm.ClientRectangle.Width / 2
        Cky = Pic_gm.ClientRectangle.Height / 2
        '上部工下端
        x = 2 : y = 95 * scl : x2 = 2 * Ckx - 2 : y2 = 95 * scl
        Pic_bm.DrawLine(Pens.White, x, y, x2, y2)
        Pic_bm.DrawString("上部工下端", obFnt1, Brushes.White, 180 * scl, 81 * scl)
        ' After rounding, the pile outline runs from x 58 to 124 (57.5 rounds to the even 58,
        ' 123.75 to 124).
        x = 46 * scl : y = 18 * scl : x2 = 99 * scl : y2 = 356 * scl
        Pic_bm.DrawLine(Pens.White, x, y, x, y2)
        Pic_bm.DrawLine(Pens.White, x2, y, x2, y2)
        Pic_bm.DrawLine(Pens.White, x, y, x2, y)
        x = 72 * scl
        WhitePen.DashStyle = DashStyle.Dash
        Pic_bm.DrawLine(WhitePen, x, y, x, y2)
        ' Here x2 and y2 are a width and a height, not a second corner: 22 by 214 px after
        ' rounding (22.5 rounds to 22, 213.75 to 214).
        x = 29 * scl : y = 105 * scl : x2 = 18 * scl : y2 = 171 * scl
        If bsw = 1 Then
            Pic_bm.FillRectangle(Brushes.DarkGray, x, y, x2, y2)
        Else
            Pic_bm.FillRectangle(Brushes.BlueViolet, x, y, x2, y2)
        End If
        Pic_bm.DrawRectangle(Pens.White, x, y, x2, y2)
        ' The right plate starts at 124, the pile's right edge, and the left plate spans 36 to 58,
        ' ending at the left edge, so both plates touch the pile.
        x = 99 * scl : y = 105 * scl
        If bsw = 1 Then
            Pic_bm.FillRectangle(Brushes.DarkGray, x, y, x2, y2)
        Else
            Pic_bm.FillRectangle(Brushes.BlueViolet, x, y, x2, y2)
        End If
        Pic_bm.DrawRectangle(Pens.White, x, y, x2, y2)
        ' Upper limit leader: a short horizontal at y 131 (the top of the plates), a slanted line
        ' to y 155, and a long horizontal under the label.
        x = 122 * scl : y = 105 * scl : x2 = 136 * scl : y2 = 105 * scl
        Pic_bm.DrawLine(Pens.Lime, x, y, x2, y2)
        x = 150 * scl : y = 124 * scl
        Pic_bm.DrawLine(Pens.Lime, x, y, x2, y2)
        x2 = 245 * scl : y2 = 124 * scl
        Pic_bm.DrawLine(Pens.Lime, x, y, x2, y2)
        Pic_bm.DrawString("補強位置　上限", obFnt1, Brushes.Cyan, 160 * scl, 110 * scl)

        ' At 276 * 1.25 = 345 this line matches the plates' bottom edge, 131 + 214.
        x = 122 * scl : y = 276 * scl : x2 = 245 * scl : y2 = 276 * scl
        Pic_bm.DrawLine(Pens.Lime, x, y, x2, y2)
        Pic_bm.DrawString("補強位置　下限", obFnt1, Brushes.Cyan, 160 * scl, 262 * scl)

        ' Two arrows point toward the right plate from both sides, marking its thickness from
        ' outside.
        x = 85 * scl : y = 198 * scl : x2 = 98 * scl : y2 = 198 * scl
        Pic_bm.DrawLine(Pens.Lime, x, y, x2, y2)
        Pic_bm.DrawLine(Pens.Lime, x2, y2, x2 - 6, y2 + 3)
        Pic_bm.DrawLine(Pens.Lime, x2, y2, x2 - 6, y2 - 3)
        x = 131 * scl : y = 198 * scl : x2 = 118 * scl : y2 = 198 * scl
        Pic_bm.DrawLine(Pens.Lime, x, y, x2, y2)
        Pic_bm.DrawLine(Pens.Lime, x2, y2, x2 + 6, y2 + 3)
        Pic_bm.DrawLine(Pens.Lime, x2, y2, x2 + 6, y2 - 3)
        If bsw = 1 Then
            Pic_bm.DrawString("コンクリート厚", obFnt1, Brushes.Cyan, 136 * scl, 194 * scl)
        Else
            Pic_bm.DrawString("鉄板厚", obFnt1, Brushes.Cyan, 136 * scl, 194 * scl)
        End If
    End Sub

    ''' <summary>
    ''' Draws the pile against a vertical elevation scale and shades the segments that Grid lists as
    ''' filled. kisyo is the elevation at the top of the scale and kiten the one at its bottom; an
    ''' elevation e is drawn at y = (kisyo - e) * yupd + 45 * 1.25. Grid rows are read from the top
    ''' until the first row with an empty elevation or fill cell.
    ''' </summary>
    Public Sub Draw_Kui_Juten(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox, ByVal Grid As AEC_GRID, ByVal leng As Double)


        Pic_bm.Clear(Drawing.Color.Black)

        ' A zero or negative length returns after clearing and without calling Invalidate, so the
        ' scale below never gets a zero span from leng itself.
        If leng <= 0 Then Exit Sub

        Dim Kuisu_Len As Double
        Dim x, y, x2, y2 As Single
        Dim scl As Single
        Dim kisyo, Hekka As Double, kiten, kari_kiten As Double
        Dim kinokan As Double
        Dim hyoj_kiten As Double     '描画基点
        Dim Luke As Double
        Dim yupd As Single
        Dim padn_Kn() As Double   '標高
        Dim Judanz() As Single    '断面区分
        scl = 1.25

        Kuisu_Len = leng        '杭長 = 上杭長 + 下杭長（2008/08/01）
        kari_kiten = 0
        Hekka = 0

        ' When S_Syurui is 0, kisyo is Jobu_Up minus HosoAtsu and minus an offset from the Ukehari
        ' or Hr data. kari_kiten is then kisyo - Jobu_Dw.
        If Blgdata.Kihon.S_Syurui = 0 Then
            If Blgdata.Jobuko.PC.sw_Uke = 0 Then
                kisyo = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - (Blgdata.Jobuko.PC.Ukehari.a(6) + (Blgdata.Jobuko.PC.Ukehari.a(5) - Blgdata.Jobuko.PC.Ukehari.a(0)) / 2)
            Else
                ' Takes the minimum of Hr.H over its np entries, starting from 99999; if np is 0
                ' that starting value is used.
                Luke = 99999
                For m = 0 To Blgdata.Jobuko.PC.Hr.np - 1
                    If Luke > Blgdata.Jobuko.PC.Hr.H(m) Then
                        Luke = Blgdata.Jobuko.PC.Hr.H(m)
                    End If
                Next
                kisyo = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - (Blgdata.Jobuko.PC.Ukehari.a(6) + (Luke) / 2)
                If Sel_Number <> 0 Then
                    kisyo = (Blgdata.Kihon.Jobu_Dw + Blgdata.Kihon.Jobu_Dw) / 2
                End If
            End If
            kari_kiten = kisyo - Blgdata.Kihon.Jobu_Dw
        Else
            kinokan = (Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2
            ' Hekka is Y_Kui at Pil_Ret times Epron / 100, rounded to 3 decimals: 1.5 * 20 / 100 =
            ' 0.3. It shifts kisyo and the superstructure bottom line by the same amount.
            Hekka = Math.Round(Blgdata.Kihon.Y_Kui(Pil_Ret) * Blgdata.Jobuko.RC.Epron / 100, 3)
            If Sel_Number = 0 Then
                ' Midpoint of Jobu_Up and Jobu_Dw plus Hekka: values 5.0, 3.0 and 0.3 give 4.3.
                kisyo = (Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2 + Hekka
            Else
                kisyo = (Blgdata.Kihon.Jobu_Dw + Blgdata.Kihon.Jobu_Dw) / 2 + Hekka
            End If
        End If

        kiten = kisyo - Kuisu_Len

        hyoj_kiten = Kuisu_Len
        ' In every branch hyoj_kiten ends equal to kisyo - kiten. Extending one extends the other
        ' by the same amount, so the drawn pile always ends at y 355 * 1.25.
        If Sel_Number = 0 Then
            If KUm_Number <> 0 Then
                If Blgdata.Kihon.S_Syurui = 0 Then
                    hyoj_kiten = hyoj_kiten + kari_kiten
                    kiten = kiten - kari_kiten
                Else

                    hyoj_kiten = hyoj_kiten + (Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2 - Blgdata.Kihon.Jobu_Dw
                    kiten = kiten - ((Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2 - Blgdata.Kihon.Jobu_Dw)
                End If
            End If
        End If

        ' yupd is pixels per unit of elevation over a 387.5 px span. A span of 10 gives 38.75, so
        ' an elevation 2 below kisyo is drawn at 2 * 38.75 + 56.25 = 133.75.
        y = 45 * scl : yupd = (355 * scl - y) / (kisyo - kiten)

        ' The y on the right-hand side still holds the 56.25 top offset assigned just before.
        x = 2 : y = (kisyo - (Blgdata.Kihon.Jobu_Dw + Hekka)) * yupd + y : x2 = 2 * Ckx - 2 : y2 = y
        Pic_bm.DrawLine(Pens.White, x, y, x2, y2)
        Pic_bm.DrawString(ValToStr(Blgdata.Kihon.Jobu_Dw + Hekka, "##0.000 m", 11), ogFnt1, Brushes.White, 175 * scl, y2 + 3)
        Pic_bm.DrawString("上部工", ogFnt1, Brushes.White, 3, y2 - 30 * scl)
        Pic_bm.DrawString("下端高", ogFnt1, Brushes.White, 3, y2 - 15 * scl)
        x = 56 * scl : y = 45 * scl : x2 = 109 * scl : y2 = y + hyoj_kiten * yupd

        Pic_bm.DrawLine(Pens.White, x, y, x, y2)
        Pic_bm.DrawLine(Pens.White, x2, y, x2, y2)
        Pic_bm.DrawLine(Pens.White, x, y, x2, y)
        Pic_bm.DrawLine(Pens.White, x + 5, y, x + 5, y2)
        Pic_bm.DrawLine(Pens.White, x2 - 5, y, x2 - 5, y2)
        '杭頭
        If Sel_Number = 0 Then

            ' The pile head line and its elevation are drawn only while the head is shown.
            x = 150 * scl : y = 45 * scl : x2 = 2 * Ckx - 2 : y2 = y
            Pic_bm.DrawLine(Pens.White, x, y, x2, y2)
            Pic_bm.DrawString(ValToStr(kisyo, "##0.000 m", 11), ogFnt1, Brushes.White, 175 * scl, y2 - 12 * scl)
        End If

        Dim Ha_Syori As Integer
        Ha_Syori = 0
        ' Counts consecutive complete rows from the first one; rows after the first incomplete row
        ' are ignored even if they are filled.
        For k = 0 To Grid.Rows.Count - 1
            If Grid.Rows(k).Cells(0).Value <> "" And Grid.Rows(k).Cells(1).Value <> "" Then
                Ha_Syori = Ha_Syori + 1
            Else
                Exit For
            End If
        Next

        ' One slot more than the row count, so padn_Kn(k + 1) exists for the last row; that slot
        ' is set to kiten below.
        ReDim padn_Kn(Ha_Syori)
        ReDim Judanz(Ha_Syori)

        For k = 0 To Ha_Syori - 1
            ' Val reads leading numeric text and returns 0 when there is none, so a non-numeric
            ' elevation is drawn at 0.
            padn_Kn(k) = Val(Grid.Rows(k).Cells(0).Value)
            ' Only this exact text marks a segment unfilled; any other non-empty text marks it
            ' filled.
            If Grid.Rows(k).Cells(1).Value = "充填無" Then
                Judanz(k) = 0
            Else
                Judanz(k) = 1
            End If
        Next

        ' The last segment runs down to the pile bottom. Rows 2.0 (filled) and 0.0 (unfilled) with
        ' kiten -6 shade only 2.0 to 0.0; if the 0.0 row were filled, 0.0 to -6 would also be
        ' shaded.
        padn_Kn(Ha_Syori) = kiten

        For k = 0 To Ha_Syori - 1
            y = (kisyo - padn_Kn(k)) * yupd + 45 * scl
            Pic_bm.DrawLine(Pens.Lime, 120 * scl, y, 190 * scl, y)
            Pic_bm.DrawString(ValToStr(padn_Kn(k), "##0.000 m", 11), ogFnt1, Brushes.Cyan, 120 * scl, y - 12 * scl)
            '充填
            If Judanz(k) <> 0 Then
                y = (kisyo - padn_Kn(k)) * yupd + 45 * scl
                ' The height in pixels is the distance to the next elevation, taken as an absolute
                ' value.
                y2 = Math.Abs(padn_Kn(k) - padn_Kn(k + 1)) * yupd
                Pic_bm.FillRectangle(Brushes.DarkGray, 61 * scl, y, 43 * scl, y2)
                ' The label and its leader sit at the midpoint between the two elevations.
                y = (kisyo - (padn_Kn(k) + padn_Kn(k + 1)) / 2) * yupd + 45 * scl
                Pic_bm.DrawString("充填", obFnt1, Brushes.White, 10 * scl, y - 6 * scl)
                Pic_bm.DrawLine(Pens.White, 40 * scl, y, 83 * scl, y)
            End If
        Next
        Pic_bm.DrawString("上限位置は標高を入力します", obFnt1, Brushes.White, 70 * scl, 360 * scl)

        Pic_gm.Invalidate()

    End Sub

    ''' <summary>
    ''' Uses the same kisyo, kiten and scale computation as Draw_Kui_Juten. It marks each elevation
    ''' from column 0 with a line across the pile and a labelled leader, and shades nothing.
    ''' </summary>
    Public Sub Draw_Kui_Tgt(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox, ByVal Grid As AEC_GRID, ByVal leng As Double)

        Pic_bm.Clear(Drawing.Color.Black)

        If leng <= 0 Then Exit Sub

        Dim Kuisu_Len As Double
        Dim x, y, x2, y2 As Single
        Dim scl As Single
        Dim kisyo, Hekka As Double, kiten, kari_kiten As Double
        Dim kinokan As Double
        Dim hyoj_kiten As Double     '描画基点
        Dim Luke As Double
        Dim yupd As Single
        Dim padn_Kn() As Double   '標高

        scl = 1.25

        Kuisu_Len = leng        '杭長 = 上杭長 + 下杭長（2008/08/01）
        kari_kiten = 0
        Hekka = 0

        If Blgdata.Kihon.S_Syurui = 0 Then
            If Blgdata.Jobuko.PC.sw_Uke = 0 Then
                kisyo = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - (Blgdata.Jobuko.PC.Ukehari.a(6) + (Blgdata.Jobuko.PC.Ukehari.a(5) - Blgdata.Jobuko.PC.Ukehari.a(0)) / 2)
            Else
                Luke = 99999
                For m = 0 To Blgdata.Jobuko.PC.Hr.np - 1
                    If Luke > Blgdata.Jobuko.PC.Hr.H(m) Then
                        Luke = Blgdata.Jobuko.PC.Hr.H(m)
                    End If
                Next
                kisyo = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - (Blgdata.Jobuko.PC.Ukehari.a(6) + (Luke) / 2)
                If Sel_Number <> 0 Then
                    kisyo = (Blgdata.Kihon.Jobu_Dw + Blgdata.Kihon.Jobu_Dw) / 2
                End If
            End If
            kari_kiten = kisyo - Blgdata.Kihon.Jobu_Dw
        Else
            kinokan = (Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2
            Hekka = Math.Round(Blgdata.Kihon.Y_Kui(Pil_Ret) * Blgdata.Jobuko.RC.Epron / 100, 3)
            If Sel_Number = 0 Then
                kisyo = (Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2 + Hekka
            Else
                kisyo = (Blgdata.Kihon.Jobu_Dw + Blgdata.Kihon.Jobu_Dw) / 2 + Hekka
            End If
        End If

        kiten = kisyo - Kuisu_Len

        hyoj_kiten = Kuisu_Len
        If Sel_Number = 0 Then
            If KUm_Number <> 0 Then
                If Blgdata.Kihon.S_Syurui = 0 Then
                    hyoj_kiten = hyoj_kiten + kari_kiten
                    kiten = kiten - kari_kiten
                Else

                    hyoj_kiten = hyoj_kiten + (Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2 - Blgdata.Kihon.Jobu_Dw
                    kiten = kiten - ((Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2 - Blgdata.Kihon.Jobu_Dw)
                End If
            End If
        End If


        '上部工下端

        y = 45 * scl : yupd = (355 * scl - y) / (kisyo - kiten)

        ' The y on the right-hand side still holds the 56.25 top offset assigned just before.
        x = 2 : y = (kisyo - (Blgdata.Kihon.Jobu_Dw + Hekka)) * yupd + y : x2 = 2 * Ckx - 2 : y2 = y
        Pic_bm.DrawLine(Pens.White, x, y, x2, y2)
        Pic_bm.DrawString(ValToStr(Blgdata.Kihon.Jobu_Dw + Hekka, "##0.000 m", 11), ogFnt1, Brushes.White, 175 * scl, y2 + 3)
        Pic_bm.DrawString("上部工", ogFnt1, Brushes.White, 3, y2 - 30 * scl)
        Pic_bm.DrawString("下端高", ogFnt1, Brushes.White, 3, y2 - 15 * scl)
        x = 56 * scl : y = 45 * scl : x2 = 109 * scl : y2 = y + hyoj_kiten * yupd

        Pic_bm.DrawLine(Pens.White, x, y, x, y2)
        Pic_bm.DrawLine(Pens.White, x2, y, x2, y2)
        Pic_bm.DrawLine(Pens.White, x, y, x2, y)
        Pic_bm.DrawLine(Pens.White, x + 5, y, x + 5, y2)
        Pic_bm.DrawLine(Pens.White, x2 - 5, y, x2 - 5, y2)
        '杭頭
        If Sel_Number = 0 Then

            x = 150 * scl : y = 45 * scl : x2 = 2 * Ckx - 2 : y2 = y
            Pic_bm.DrawLine(Pens.White, x, y, x2, y2)
            Pic_bm.DrawString(ValToStr(kisyo, "##0.000 m", 11), ogFnt1, Brushes.White, 175 * scl, y2 - 12 * scl)
        End If

        Dim Ha_Syori As Integer
        Ha_Syori = 0
        For k = 0 To Grid.Rows.Count - 1
            ' Unlike Draw_Kui_Juten, a row counts when only column 0 is filled.
            If Grid.Rows(k).Cells(0).Value <> "" Then
                Ha_Syori = Ha_Syori + 1
            Else
                Exit For
            End If
        Next

        ReDim padn_Kn(Ha_Syori)
        For k = 0 To Ha_Syori - 1
            padn_Kn(k) = Val(Grid.Rows(k).Cells(0).Value)
            y = (kisyo - padn_Kn(k)) * yupd + 45 * scl
            ' The SkyBlue line crosses the pile outline from 56 to 109 (times 1.25), and the Lime
            ' leader starts to the right of it.
            Pic_bm.DrawLine(Pens.SkyBlue, 56 * scl, y, 109 * scl, y)
            Pic_bm.DrawLine(Pens.Lime, 120 * scl, y, 190 * scl, y)
            Pic_bm.DrawString(ValToStr(padn_Kn(k), "##0.000 m", 11), ogFnt1, Brushes.Cyan, 120 * scl, y - 12 * scl)
        Next

        Pic_bm.DrawString("上限位置は標高を入力します", obFnt1, Brushes.White, 70 * scl, 365 * scl)

        Pic_gm.Invalidate()


    End Sub

    ''' <summary>
    ''' Draws a fixed sketch of a pile running into a slab, with dimensions for two effective
    ''' thicknesses and the embedded length. Dsp_KuiCut 0 draws the head solid to the corner at
    ''' (143,77). Any other value draws that corner dashed with a solid edge through hp(2), and
    ''' moves the dimension points in hp(5) to hp(8) down.
    ''' </summary>
    Public Sub DrawKuiTob(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox)

        Dim scl, x, y, x2, y2, y0 As Single
        ' hp and hp2 hold the x and y of reference points, so the two Dsp_KuiCut branches can set
        ' them and the drawing after the branch can share them.
        Dim hp(20), hp2(20) As Single
        ' Local dash and dash-dot pens, disposed before the routine returns.
        Dim bluePen As New Pen(Drawing.Color.White, 1)
        Dim bluePen2 As New Pen(Drawing.Color.White, 1)
        bluePen.DashStyle = DashStyle.Dash
        bluePen2.DashStyle = DashStyle.DashDot

        scl = 1.25

        Pic_bm.Clear(Drawing.Color.Black)

        ' Added to every y below, in unscaled pixels, moving the whole figure down 50 px.
        y0 = 50
        ' Top and bottom faces of the slab from x 11 to 236, before scaling.
        x = 11 * scl : y = 10 * scl : x2 = 236 * scl : y2 = 168 * scl
        Pic_bm.DrawLine(Pens.White, x, y + y0, x2, y + y0)
        Pic_bm.DrawLine(Pens.White, x, y2 + y0, x2, y2 + y0)
        x = 76 * scl : y = 99 * scl : x2 = 138 * scl : y2 = 286 * scl
        Pic_bm.DrawLine(Pens.White, x, y + y0, x2, y2 + y0)
        '押込み
        x2 = 143 * scl : y2 = 77 * scl
        hp(0) = 213 * scl : hp2(0) = 286 * scl
        hp(1) = 176 * scl : hp2(1) = 286 * scl
        hp(2) = 150 * scl : hp2(2) = 99 * scl
        hp(3) = 169 * scl : hp2(3) = 135 * scl
        hp(4) = 163 * scl : hp2(4) = 137 * scl
        Pic_bm.DrawLine(bluePen2, hp(3), hp2(3) + y0, hp(4), hp2(4) + y0)

        If Dsp_KuiCut = 0 Then
            hp(5) = 153 * scl : hp2(5) = 87 * scl
            hp(6) = 147 * scl : hp2(6) = 89 * scl
            hp(7) = 110 * scl : hp2(7) = 87 * scl
            hp(8) = 110 * scl : hp2(8) = 88 * scl
            Pic_bm.DrawLine(Pens.White, x, y + y0, x2, y2 + y0)
            Pic_bm.DrawLine(Pens.White, x2, y2 + y0, hp(0), hp2(0) + y0)
        Else
            hp(5) = 160 * scl : hp2(5) = 108 * scl
            hp(6) = 154 * scl : hp2(6) = 110 * scl
            hp(7) = 110 * scl : hp2(7) = 98 * scl
            hp(8) = 114 * scl : hp2(8) = 99 * scl
            Pic_bm.DrawLine(bluePen, x, y + y0, x2, y2 + y0)
            Pic_bm.DrawLine(Pens.White, x, y + y0, hp(2), hp2(2) + y0)
            Pic_bm.DrawLine(bluePen, x2, y2 + y0, hp(2), hp2(2) + y0)
            Pic_bm.DrawLine(Pens.White, hp(2), hp2(2) + y0, hp(0), hp2(0) + y0)

        End If
        ' Drawn after the branch because hp(5) and hp(6) depend on Dsp_KuiCut.
        Pic_bm.DrawLine(Pens.White, hp(5), hp2(5) + y0, hp(6), hp2(6) + y0)
        Pic_bm.DrawLine(Pens.White, hp(3), hp2(3) + y0, hp(5), hp2(5) + y0)
        Pic_bm.DrawLine(bluePen2, hp(1), hp2(1) + y0, hp(8), hp2(8) + y0)


        x = 74 * scl : y = 113 * scl
        x2 = 80 * scl : y2 = 111 * scl
        Pic_bm.DrawLine(Pens.White, x, y + y0, x2, y2 + y0)

        x2 = 90 * scl : y2 = 161 * scl
        Pic_bm.DrawLine(Pens.White, x, y + y0, x2, y2 + y0)

        x = 90 * scl : y = 161 * scl
        x2 = 96 * scl : y2 = 159 * scl
        Pic_bm.DrawLine(Pens.White, x, y + y0, x2, y2 + y0)
        ' Dimension with arrowheads at both ends. Draw_BK.ax and Draw_BK.ay offset the barbs,
        ' added in y at the top and subtracted at the bottom, so each tip points toward its own
        ' end.
        Pic_bm.DrawLine(Pens.Lime, hp(7), 11 + y0, hp(7), hp2(7) + y0)
        Pic_bm.DrawLine(Pens.Lime, hp(7), 11 + y0, hp(7) + Draw_BK.ax, 11 + Draw_BK.ay + y0)
        Pic_bm.DrawLine(Pens.Lime, hp(7), 11 + y0, hp(7) - Draw_BK.ax, 11 + Draw_BK.ay + y0)
        Pic_bm.DrawLine(Pens.Lime, hp(7), hp2(7) + y0, hp(7) + Draw_BK.ax, hp2(7) - Draw_BK.ay + y0)
        Pic_bm.DrawLine(Pens.Lime, hp(7), hp2(7) + y0, hp(7) - Draw_BK.ax, hp2(7) - Draw_BK.ay + y0)
        Pic_bm.DrawString("押し込み有効厚", ogFnt1, Brushes.Cyan, 119 * scl, 40 * scl + y0)
        '引き抜き
        x = 97 * scl : y = 159 * scl : x2 = 162 * scl : y2 = 137 * scl
        Pic_bm.DrawLine(Pens.Lime, x, y + y0, x2, y2 + y0)

        ' Extension line for the pull-out thickness; the dimension line below runs at x 58 from y
        ' 149 to 167.
        x = 52 * scl : y = 148 * scl : x2 = 130 * scl : y2 = 148 * scl
        Pic_bm.DrawLine(Pens.Lime, x, y + y0, x2, y2 + y0)

        x = 58 * scl : y = 149 * scl : x2 = 58 * scl : y2 = 167 * scl
        Pic_bm.DrawLine(Pens.Lime, x, y + y0, x2, y2 + y0)
        Pic_bm.DrawLine(Pens.Lime, x, y + y0, x + Draw_BK.ax, y + Draw_BK.ay + y0)
        Pic_bm.DrawLine(Pens.Lime, x, y + y0, x - Draw_BK.ax, y + Draw_BK.ay + y0)
        Pic_bm.DrawLine(Pens.Lime, x2, y2 + y0, x2 + Draw_BK.ax, y2 - Draw_BK.ay + y0)
        Pic_bm.DrawLine(Pens.Lime, x2, y2 + y0, x2 - Draw_BK.ax, y2 - Draw_BK.ay + y0)

        Pic_bm.DrawString("引き抜き有効厚", ogFnt1, Brushes.Cyan, 10 * scl, 172 * scl + y0)
        '埋込長
        x = 144 * scl : y = 76 * scl : x2 = 176 * scl : y2 = 66 * scl
        Pic_bm.DrawLine(Pens.Lime, x, y + y0, x2, y2 + y0)

        x = 137 * scl : y = 167 * scl : x2 = 202 * scl : y2 = 146 * scl
        Pic_bm.DrawLine(Pens.Lime, x, y + y0, x2, y2 + y0)

        ' The embedded length dimension is slanted, so each end gets one axis-aligned barb and one
        ' diagonal barb.
        x = 169 * scl : y = 69 * scl : x2 = 195 * scl : y2 = 147 * scl
        Pic_bm.DrawLine(Pens.Lime, x, y + y0, x2, y2 + y0)
        Pic_bm.DrawLine(Pens.Lime, x, y + y0, x + Draw_BK.ax, y + Draw_BK.ay + y0)
        Pic_bm.DrawLine(Pens.Lime, x, y + y0, x, y + Draw_BK.ay + y0)
        Pic_bm.DrawLine(Pens.Lime, x2, y2 + y0, x2, y2 - Draw_BK.ay + y0)
        Pic_bm.DrawLine(Pens.Lime, x2, y2 + y0, x2 - Draw_BK.ax, y2 - Draw_BK.ay + y0)
        Pic_bm.DrawString("埋込長", ogFnt1, Brushes.Cyan, 191 * scl, 96 * scl + y0)

        ' Only the local pens are released; the module fonts and the stock pens stay usable.
        bluePen.Dispose()
        bluePen2.Dispose()


        Pic_gm.Invalidate()

    End Sub


    ''' <summary>
    ''' Draws a fixed sketch in two views, one above the other. The upper view has a circle over two
    ''' crossing diagonal plates and a horizontal plate; the lower view has top, bottom and side
    ''' plates. Each view has Lime dimensions.
    ''' </summary>
    Public Sub DrawKuiRib(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox)

        Dim scl, x, y, x2, y2 As Single

        scl = 1.25

        Pic_bm.Clear(Drawing.Color.Black)

        'リブ板厚

        x = 164 * scl : y = 7 * scl
        x2 = 167 * scl : y2 = 128 * scl

        ' A thin vertical plate 3 units wide from y 7 to 128, before scaling.
        Pic_bm.DrawLine(Pens.White, x, y, x2, y)
        Pic_bm.DrawLine(Pens.White, x, y2, x2, y2)

        Pic_bm.DrawLine(Pens.White, x, y, x, y2)
        Pic_bm.DrawLine(Pens.White, x2, y, x2, y2)         '后のもの と重なる

        '                           ２本目
        x = 121 * scl : y = 25 * scl
        x2 = 123 * scl : y2 = 23 * scl

        Pic_bm.DrawLine(Pens.White, x, y, x2, y2)


        x = 208 * scl : y = 112 * scl
        x2 = 210 * scl : y2 = 110 * scl

        Pic_bm.DrawLine(Pens.White, x, y, x2, y2)

        x = 121 * scl : y = 25 * scl
        x2 = 208 * scl : y2 = 112 * scl

        Pic_bm.DrawLine(Pens.White, x, y, x2, y2)


        x = 123 * scl : y = 23 * scl
        x2 = 210 * scl : y2 = 110 * scl

        Pic_bm.DrawLine(Pens.White, x, y, x2, y2)

        x = 105 * scl : y = 69 * scl
        x2 = 226 * scl : y2 = 66 * scl

        Pic_bm.DrawLine(Pens.White, x, y, x, y2)
        Pic_bm.DrawLine(Pens.White, x2, y, x2, y2)   '後のものと重なる

        Pic_bm.DrawLine(Pens.White, x, y, x2, y)
        Pic_bm.DrawLine(Pens.White, x, y2, x2, y2)

        x = 210 * scl : y = 25 * scl
        x2 = 208 * scl : y2 = 23 * scl
        Pic_bm.DrawLine(Pens.White, x, y, x2, y2)


        x = 123 * scl : y = 112 * scl
        x2 = 121 * scl : y2 = 110 * scl
        Pic_bm.DrawLine(Pens.White, x, y, x2, y2)


        x = 210 * scl : y = 25 * scl
        x2 = 123 * scl : y2 = 112 * scl
        Pic_bm.DrawLine(Pens.White, x, y, x2, y2)


        x = 208 * scl : y = 23 * scl
        x2 = 121 * scl : y2 = 110 * scl
        Pic_bm.DrawLine(Pens.White, x, y, x2, y2)
        ' Filling the circle black removes the plate lines inside it, then two concentric outlines
        ' draw the ring.
        Pic_bm.FillEllipse(Brushes.Black, 122 * scl, 24 * scl, 88 * scl, 88 * scl)       '2008/07/31
        Pic_bm.DrawEllipse(Pens.White, 122 * scl, 24 * scl, 88 * scl, 88 * scl)
        Pic_bm.DrawEllipse(Pens.White, 125 * scl, 27 * scl, 82 * scl, 82 * scl)

        '上の寸法線
        '"｢リブ板厚の表示" 

        x = 73 * scl : y = 66 * scl
        ' Extension lines at y 66 and 69 line up with the edges of the horizontal plate drawn
        ' above.
        x2 = 98 * scl : y2 = 69 * scl : Pic_bm.DrawLine(Pens.Lime, x, y, x2, y)
        Pic_bm.DrawLine(Pens.Lime, x, y2, x2, y2)

        x = 85 * scl
        ' The arrows come from outside the 3 unit gap toward each edge, because the gap is too
        ' narrow for arrows between them.
        Pic_bm.DrawLine(Pens.Lime, x, y, x, y - 16 * scl)
        Pic_bm.DrawLine(Pens.Lime, x, y, x + Draw_BK.ax, y - Draw_BK.ay)
        Pic_bm.DrawLine(Pens.Lime, x, y, x - Draw_BK.ax, y - Draw_BK.ay)
        Pic_bm.DrawLine(Pens.Lime, x, y2, x, y2 + 16 * scl)
        Pic_bm.DrawLine(Pens.Lime, x, y2, x + Draw_BK.ax, y2 + Draw_BK.ay)
        Pic_bm.DrawLine(Pens.Lime, x, y2, x - Draw_BK.ax, y2 + Draw_BK.ay)

        Pic_bm.DrawString("リブ板厚", ogFnt1, Brushes.Cyan, 18 * scl, 48 * scl)

        '上下プレート

        Pic_bm.DrawRectangle(Pens.White, 122 * scl, 152 * scl, 88 * scl, 140 * scl)

        x = 122 * scl : y = 291 * scl : x2 = 209 * scl : y2 = 5
        ' A black strip 5 px high over the rectangle's bottom edge at y 365 hides that edge. Here
        ' y2 is a height, not a coordinate.
        Pic_bm.FillRectangle(Brushes.Black, x, y, 88 * scl, y2)

        'サイドプレート

        Pic_bm.FillRectangle(Brushes.Black, 105 * scl, 164 * scl, 31 * scl, 85 * scl)
        ' The side plates are filled black before they are outlined, so they hide the rectangle
        ' edges behind them.
        Pic_bm.FillRectangle(Brushes.Black, 196 * scl, 164 * scl, 31 * scl, 85 * scl)
        Pic_bm.DrawRectangle(Pens.White, 105 * scl, 164 * scl, 31 * scl, 85 * scl)
        Pic_bm.DrawRectangle(Pens.White, 196 * scl, 164 * scl, 31 * scl, 85 * scl)
        ' The widths 3 and 4 are unscaled pixels, so these strips stay thin whatever the scale
        ' factor.
        Pic_bm.DrawRectangle(Pens.White, 121 * scl, 164 * scl, 3, 85 * scl)
        Pic_bm.DrawRectangle(Pens.White, 208 * scl, 164 * scl, 3, 85 * scl)
        Pic_bm.DrawRectangle(Pens.White, 164 * scl, 164 * scl, 4, 85 * scl)


        '左の寸法線
        '｢プレート幅の表示"

        x = 105 * scl : y = 160 * scl
        x2 = 105 * scl : y2 = 128 * scl

        Pic_bm.DrawLine(Pens.Lime, x, y, x2, y2)
        x = 122 * scl : y = 147 * scl
        x2 = 122 * scl : y2 = 128 * scl
        Pic_bm.DrawLine(Pens.Lime, x, y, x2, y2)

        x = 105 * scl : y = 139 * scl
        Pic_bm.DrawLine(Pens.Lime, x, y, x - 16 * scl, y)
        ' ax and ay are swapped so the barbs suit a horizontal line; the arrows point inward from
        ' outside the plate width.
        Pic_bm.DrawLine(Pens.Lime, x, y, x - Draw_BK.ay, y + Draw_BK.ax)
        Pic_bm.DrawLine(Pens.Lime, x, y, x - Draw_BK.ay, y - Draw_BK.ax)

        x2 = 122 * scl : y2 = 139 * scl

        Pic_bm.DrawLine(Pens.Lime, x2, y2, x2 + 16 * scl, y2)
        Pic_bm.DrawLine(Pens.Lime, x2, y2, x2 + Draw_BK.ay, y2 + Draw_BK.ax)
        Pic_bm.DrawLine(Pens.Lime, x2, y2, x2 + Draw_BK.ay, y2 - Draw_BK.ax)
        Pic_bm.DrawString("プレート幅", ogFnt1, Brushes.Cyan, 22 * scl, 121 * scl)


        '下の寸法線
        '｢プレート長の表示" 

        x = 72 * scl : y = 164 * scl
        x2 = 101 * scl : y2 = 248 * scl

        Pic_bm.DrawLine(Pens.Lime, x, y, x2, y)
        Pic_bm.DrawLine(Pens.Lime, x, y2, x2, y2)

        x = 86 * scl

        Pic_bm.DrawLine(Pens.Lime, x, y, x, y2)
        Pic_bm.DrawLine(Pens.Lime, x, y, x + Draw_BK.ax, y + Draw_BK.ay)
        Pic_bm.DrawLine(Pens.Lime, x, y, x - Draw_BK.ax, y + Draw_BK.ay)
        Pic_bm.DrawLine(Pens.Lime, x, y2, x + Draw_BK.ax, y2 - Draw_BK.ay)
        Pic_bm.DrawLine(Pens.Lime, x, y2, x - Draw_BK.ax, y2 - Draw_BK.ay)

        Pic_bm.DrawString("プレート長", ogFnt1, Brushes.Cyan, 6, 198 * scl)


        Pic_gm.Invalidate()

    End Sub

    ''' <summary>
    ''' Draws ground conditions for one pile: the superstructure bottom, the pile's virtual ground
    ''' elevation, and side friction from Grid as polygons beside the pile. Index picks the pile
    ''' through KuHNum and kuiNum. A negative entry in either exits before the buffer is cleared, so
    ''' the previous image stays.
    ''' </summary>
    Public Sub Draw_Kui_TKj(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox, ByVal Grid As AEC_GRID, ByVal Index As Integer)

        '*****************************************************************************
        '           名称：地盤条件を描画
        '*****************************************************************************

        Dim scl As Single             '表示倍率
        ' These local Ckx and Cky hide the module fields, so this routine leaves the shared centre
        ' unchanged.
        Dim Ckx, Cky As Single
        Dim x, y, x2, y2 As Single
        Dim x3, x4 As Single
        Dim Kssy, Ksso2 As Double
        Dim kisyo, Hekka As Double, kari_kiten As Double
        Dim kinokan, xmax As Double
        Dim xp, xp2 As Single       '描画位置
        Dim yp, yp2 As Single
        Dim Kskb As Double, Kskk As Double, Luke As Double
        Dim y0 As Double
        Dim ytop, ybtm As Single
        Dim xup, yupd As Single
        Dim x1 As Double
        Dim ZPile As System.Drawing.Point()

        scl = 1.25
        If KuHNum(Index) < 0 Then Exit Sub
        If kuiNum(Index) < 0 Then Exit Sub

        ' Four corners of one friction polygon, reused for every Grid row.
        ReDim ZPile(3)

        Ckx = Pic_gm.ClientRectangle.Width / 2
        Cky = Pic_gm.ClientRectangle.Height / 2
        Pic_bm.Clear(Drawing.Color.Black)


        ' A pile with no soil layers leaves a black image and returns without calling Invalidate.
        If Pile(KuHNum(Index)).KRow(kuiNum(Index)).Doso.Np = 0 Then Exit Sub

        kari_kiten = 0
        kinokan = 0
        Hekka = 0
        If Blgdata.Kihon.S_Syurui = 0 Then
            If Blgdata.Jobuko.PC.sw_Uke = 0 Then
                kisyo = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - (Blgdata.Jobuko.PC.Ukehari.a(6) + (Blgdata.Jobuko.PC.Ukehari.a(5) - Blgdata.Jobuko.PC.Ukehari.a(0)) / 2)
            Else
                Luke = 99999
                For m = 0 To Blgdata.Jobuko.PC.Hr.np - 1
                    If Luke > Blgdata.Jobuko.PC.Hr.H(m) Then
                        Luke = Blgdata.Jobuko.PC.Hr.H(m)
                    End If
                Next
                kisyo = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - (Blgdata.Jobuko.PC.Ukehari.a(6) + (Luke) / 2)
                If Sel_Number <> 0 Then
                    kisyo = (Blgdata.Kihon.Jobu_Dw + Blgdata.Kihon.Jobu_Dw) / 2
                End If
            End If
            kari_kiten = kisyo - Blgdata.Kihon.Jobu_Dw
        Else
            kinokan = (Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2
            Hekka = Math.Round(Blgdata.Kihon.Y_Kui(kuiNum(Index)) * Blgdata.Jobuko.RC.Epron / 100, 3)
            If Sel_Number = 0 Then
                kisyo = (Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2 + Hekka
            Else
                kisyo = (Blgdata.Kihon.Jobu_Dw + Blgdata.Kihon.Jobu_Dw) / 2 + Hekka
            End If
        End If

        ' Finds the lowest Hyoko(1) over piles 1 to KuiCount(0) and rows 1 to KuiCount(1). Every
        ' pile is therefore drawn on one vertical scale whose bottom is the lowest virtual ground.
        y0 = 99999
        For k = 1 To Blgdata.Kihon.KuiCount(0)
            For k2 = 1 To Blgdata.Kihon.KuiCount(1)
                If Pile(k).KRow(k2).Doso.Hyoko(1) < y0 Then
                    y0 = Pile(k).KRow(k2).Doso.Hyoko(1)
                End If
            Next
        Next

        ' Maps kisyo to ytop and y0 to ybtm. A 500 px high control with kisyo - y0 = 8 gives
        ' (443.75 - 43.75) / 8 = 50 px per unit. If the two coincide, yupd falls back to 1 so
        ' there is no division by zero.
        ytop = 35 * scl : ybtm = 2 * Cky - 45 * scl : If kisyo - y0 <> 0 Then yupd = (ybtm - ytop) / (kisyo - y0) Else yupd = 1


        x = 2 : y = (kisyo - (Blgdata.Kihon.Jobu_Dw + Hekka)) * yupd + ytop : x2 = 2 * Ckx - 2 : y2 = y

        Pic_bm.DrawLine(Pens.White, x, y, x2, y2)
        Pic_bm.DrawString(ValToStr(Blgdata.Kihon.Jobu_Dw + Hekka, "##0.000 m", 11), ogFnt1, Brushes.White, 210 * scl, y2 - 15 * scl)
        Pic_bm.DrawString("上部工", ogFnt1, Brushes.White, 3, y2 - 30 * scl)
        Pic_bm.DrawString("下端高", ogFnt1, Brushes.White, 3, y2 - 15 * scl)

        ' Index 8 uses a different pair of direction labels from every other index.
        If Index = 8 Then
            Pic_bm.DrawString("左←", obFnt0, Brushes.White, 10 * scl, y2 + 2)
            Pic_bm.DrawString("→右", obFnt0, Brushes.White, Pic_gm.ClientRectangle.Width - 45 * scl, y2 + 2)
        Else
            Pic_bm.DrawString("海←", obFnt0, Brushes.White, 10 * scl, y2 + 2)
            Pic_bm.DrawString("→陸", obFnt0, Brushes.White, Pic_gm.ClientRectangle.Width - 45 * scl, y2 + 2)
        End If

        ' The pile outline is centred on Ckx, 67.5 px wide, and runs 37.5 px below ybtm.
        x = Ckx - 27 * scl : y = ytop : x2 = Ckx + 27 * scl : y2 = ybtm + 30 * scl

        Pic_bm.DrawLine(Pens.White, x, y, x, y2)
        Pic_bm.DrawLine(Pens.White, x2, y, x2, y2)
        Pic_bm.DrawLine(Pens.White, x, y, x2, y)
        Pic_bm.DrawLine(Pens.White, x + 5, y, x + 5, y2)
        Pic_bm.DrawLine(Pens.White, x2 - 5, y, x2 - 5, y2)

        '埋込長の表示
        x3 = x : x4 = x2
        ' y still equals ytop here, so this uses the same mapping as the other elevation lines.
        x = 2 : y = (kisyo - Pile(KuHNum(Index)).KRow(kuiNum(Index)).Doso.Hyoko(1)) * yupd + y : x2 = 2 * Ckx - 2 : y2 = y

        Pic_bm.DrawLine(Pens.White, x, y, x2, y2)
        Pic_bm.DrawString(ValToStr(Pile(KuHNum(Index)).KRow(kuiNum(Index)).Doso.Hyoko(1), "##0.000 m", 11), ogFnt1, Brushes.White, 210 * scl, y2 + 3)
        Pic_bm.DrawString("仮想地表面", ogFnt1, Brushes.White, 3, y2 + 5)
        Pic_bm.DrawString("土層標高", ogFnt1, Brushes.White, 3, y2 + 20 * scl)

        '側面摩擦力の描画
        x1 = 40
        '側面摩擦力グラフの幅の最大
        xmax = 40
        ' This first pass finds the largest absolute friction value at either end of any row.
        ' Starting xmax at 40 keeps the scale at or below 1 px per unit.
        For Say = 0 To Grid.RowCount - 1
            If Grid.Rows(Say).Cells(0).Value <> "" And Grid.Rows(Say).Cells(2).Value <> "" Then
                Kskb = Math.Abs(Val(Grid.Rows(Say).Cells(2).Value))
                Kskk = Math.Abs(Val(Grid.Rows(Say).Cells(5).Value))

                If xmax < Kskb Then xmax = Kskb
                If xmax < Kskk Then xmax = Kskk
            End If

        Next
        ' Below an xmax of 2000 the widest band is 40 px (xmax 80 gives xup 0.5). From 2000 up the
        ' factor is fixed at 0.02, so bigger values draw wider (3000 gives 60 px). Both rules give
        ' 0.02 at 2000.
        If xmax / 50 < x1 Then xup = x1 / xmax Else xup = 0.02

        '側面摩擦力データの取り込み
        '側面摩擦力を調べる

        For Retu = 0 To Grid.RowCount - 1

            ' All four cells must be filled; the first row that is not ends the drawing.
            If Grid.Rows(Retu).Cells(0).Value <> "" And Grid.Rows(Retu).Cells(1).Value <> "" And Grid.Rows(Retu).Cells(3).Value <> "" And Grid.Rows(Retu).Cells(4).Value <> "" Then

                ' Columns 0 and 3 each pick how an elevation is found, for the top and the bottom:
                ' a typed value from the next column, this pile's Doso.Hyoko(1), or Jobu_Dw +
                ' Hekka.
                If Grid.Rows(Retu).Cells(0).Value = "直接入力" Then
                    Kssy = Val(Grid.Rows(Retu).Cells(1).Value)
                ElseIf Grid.Rows(Retu).Cells(0).Value = "仮想地表面" Then
                    Kssy = Pile(KuHNum(Index)).KRow(kuiNum(Index)).Doso.Hyoko(1)
                ElseIf Grid.Rows(Retu).Cells(0).Value = "上部工下端" Then
                    Kssy = Blgdata.Kihon.Jobu_Dw + Hekka
                End If

                ' Columns 2 and 5 hold the friction values at the top and bottom elevations.
                Kskb = Val(Grid.Rows(Retu).Cells(2).Value)

                If Grid.Rows(Retu).Cells(3).Value = "直接入力" Then
                    Ksso2 = Val(Grid.Rows(Retu).Cells(4).Value)
                ElseIf Grid.Rows(Retu).Cells(3).Value = "仮想地表面" Then
                    Ksso2 = Pile(KuHNum(Index)).KRow(kuiNum(Index)).Doso.Hyoko(1)
                ElseIf Grid.Rows(Retu).Cells(3).Value = "上部工下端" Then
                    Ksso2 = Blgdata.Kihon.Jobu_Dw + Hekka
                End If

                Kskk = Val(Grid.Rows(Retu).Cells(5).Value)

                yp = (kisyo - Kssy) * yupd + ytop : yp2 = (kisyo - Ksso2) * yupd + ytop
                ' Negated so positive values extend to the left. Kskb 20 and Kskk 40 with xup 0.5
                ' give offsets -10 and -20: a band that widens downward.
                xp = Kskb * xup * -1 : xp2 = Kskk * xup * -1

                'Zグラフデータの作成v1
                If Kskb > 0 And Kskk > 0 Or Kskb > 0 And Kskk = 0 Or Kskb = 0 And Kskk > 0 Then
                    ' When no value is negative and at least one is positive, the polygon hangs
                    ' off the pile's left edge x3. ZPile holds integer Points, so each Single is
                    ' rounded on assignment.
                    ZPile(0).X = x3 : ZPile(0).Y = yp
                    ZPile(1).X = x3 + xp : ZPile(1).Y = yp
                    ZPile(2).X = x3 + xp2 : ZPile(2).Y = yp2
                    ZPile(3).X = x3 : ZPile(3).Y = yp2
                End If

                'Zグラフデータの作成

                If Kskb < 0 And Kskk < 0 Or Kskb < 0 And Kskk = 0 Or Kskb = 0 And Kskk < 0 Then
                    ' When no value is positive and at least one is negative, the polygon attaches
                    ' to the right edge x4, where the negated offsets point right.
                    ZPile(0).X = x4 : ZPile(0).Y = yp
                    ZPile(1).X = x4 + xp : ZPile(1).Y = yp
                    ZPile(2).X = x4 + xp2 : ZPile(2).Y = yp2
                    ZPile(3).X = x4 : ZPile(3).Y = yp2
                End If

                Pic_bm.FillPolygon(Brushes.Cyan, ZPile)
                ' DrawLines does not close the figure, so the edge along the pile stays
                ' unoutlined.
                Pic_bm.DrawLines(Pens.SkyBlue, ZPile)

            Else
                Exit For
            End If

        Next

        ' Reached only when the Index and soil layer checks passed; the earlier exits return
        ' without repainting.
        Pic_gm.Invalidate()
    End Sub
End Module
