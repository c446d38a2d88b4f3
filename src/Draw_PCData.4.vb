' Draws a side view of a PC member onto the back buffer Pic_bm and then asks the picture box
' Pic_gm to repaint. It first draws a grey outline of the member. When the grid has rows, it adds
' a row of black boxes whose count comes from column 6 of grid row m - 1. It then draws SL, GL and
' KS dimension lines, labelled with values read from Blgdata.Jobuko.PC.Ukehari.Dn at m and m + 1,
' and a cyan highlight chosen by the selected column n. All geometry lives in the local array W,
' whose slots are overwritten and reused as drawing moves from the outline to the boxes to the
' dimensions, so the order of the steps matters. The routine reads the module-level flag
' FLG_DrawHoroLngth, writes the shared Moji and Longes, and draws only when that flag is 0.
Partial Module Draw_PCData

    '****************************************************************************
    '**  PC部材の水平長さ図、寸法線表示処理
    '**
    '**   引き数  m : ﾃﾞｰﾀｸﾞﾘｯﾄﾞの行
    '**           n : ﾃﾞｰﾀｸﾞﾘｯﾄﾞの列
    '****************************************************************************
    Public Sub DrawHoroLength(m As Integer, n As Integer, Grid As AEC_GRID, Pic_bm As System.Drawing.Graphics, Pic_gm As System.Windows.Forms.PictureBox)
        ' i is the index of the 12 outline vertices and k counts the cyan marks in the n = 8 and n
        ' = 9 loops. Both are Single, so i is converted to an integer index each time it is used
        ' on PointAr.
        Dim i, k As Single
        ' W holds every length and coordinate used below, and only slots 0 to 16 are ever filled.
        ' Slots 10 to 12 stay 0 unless column 6 of the row matches one of the cases 1 to 10. The n
        ' = 7, 8 and 9 highlights later reuse whatever the box cases left in them. Only W is an
        ' array here; Dx and Dy are plain Singles.
        Dim W(20), Dx, Dy As Single
        ' The font is created on every call and disposed at the end of the method, whether or not
        ' the flag check lets drawing happen.
        Dim MojiFont As System.Drawing.Font = New System.Drawing.Font("ＭＳ ゴシック", 11)
        ' Twelve points (indices 0 to 11), one per outline vertex, traced from ① to the last ⑩.
        ' FillPolygon closes the shape from the last point back to the first.
        Dim PointAr(11) As Point
        Dim Bairitsu As Single

        ' The back buffer is cleared even when the flag check below skips all drawing. Invalidate
        ' is only called on the drawing path.
        Pic_bm.Clear(Color.Black)       'バックバッファのクリア
        ' Dx and Dy are the centre of the picture box client area, and every horizontal position
        ' below is placed symmetrically about Dx. For a 900 by 500 client area, Dx = 450 and Dy =
        ' 250.
        Dx = CSng(Pic_gm.ClientRectangle.Width / 2)
        Dy = CSng(Pic_gm.ClientRectangle.Height / 2)
        ' Nothing beyond the clear is drawn unless the module-level FLG_DrawHoroLngth is 0.
        If FLG_DrawHoroLngth = 0 Then
            ' Every fixed length below is multiplied by this factor, so changing it scales the
            ' whole drawing about the centre. At 1.25, W(0) becomes about 666.67 pixels, W(1) 40,
            ' W(2) 20 and W(3) 10.
            Bairitsu = 1.25     '表示倍率
            ' The base lengths are constants, not values from the grid or Blgdata, so the outline
            ' has the same shape for every row. Only the boxes, highlights and printed values
            ' vary.
            W(0) = 533.3333333333334 * Bairitsu  '全長
            W(1) = 32 * Bairitsu  '見掛け上の最大径
            W(2) = 16 * Bairitsu  '見掛け上の最小径
            W(3) = 8 * Bairitsu  '端部のスペース
            W(4) = 66.66666666666667 * Bairitsu  '中間部のスペース
            W(5) = 100 * Bairitsu   'ｵｰﾌﾟﾝ長
            W(6) = 33.333333333333336 * Bairitsu   'DP長(L1)
            ' W(7) is the left end of the member, so the member spans W(7) to W(7) + W(0), centred
            ' on Dx. With W(0) = 666.67, it runs from Dx - 333.33 to Dx + 333.33.
            W(7) = Dx - (W(0) / 2)  'ﾋﾞｰﾑ描画開始位置（横）
            ' W(8) is the bottom edge. The outline's full height is W(9) + W(3) = W(1) + W(2) +
            ' W(3) = 40 + 20 + 10 = 70 at 1.25, so putting the bottom at Dy + 35 puts the top at
            ' Dy - 35 and centres the outline vertically.
            W(8) = Dy + (W(1) + W(2) + W(3)) / 2     'ﾋﾞｰﾑ描画開始位置（縦）
            ' W(9) is the height of the outline at its two ends, 60 at 1.25. The raised middle
            ' part of the top face adds W(3) more.
            W(9) = W(1) + W(2)    'DP
            ' ｵｰﾌﾟﾝ描画
            i = 0 : PointAr(i).X = W(7) : PointAr(i).Y = W(8)           '①
            ' The points run along the bottom first: flat for W(5) from the left end, then up by
            ' W(2) over a run of W(6) to ③, then flat to the mirrored point ④. Y grows downward in
            ' GDI+, so subtracting from W(8) moves a point up.
            i = i + 1 : PointAr(i).X = W(7) + W(5) : PointAr(i).Y = W(8)           '②
            i = i + 1 : PointAr(i).X = W(7) + W(5) + W(6) : PointAr(i).Y = W(8) - W(2)           '③
            i = i + 1 : PointAr(i).X = W(7) + W(0) - W(5) - W(6) : PointAr(i).Y = W(8) - W(2)    '④
            ' ⑤ and ⑥ mirror ② and the left end about Dx, measured from W(7) as W(0) - W(5) and
            ' W(0).
            i = i + 1 : PointAr(i).X = W(7) + W(0) - W(5) : PointAr(i).Y = W(8)           '⑤
            i = i + 1 : PointAr(i).X = W(7) + W(0) : PointAr(i).Y = W(8)       '⑥
            ' ⑦ is the top right corner, W(9) above the bottom. From there the top edge steps
            ' inward by W(4) to ⑧, rises by W(3) to ⑧-1, runs left to W(7) + W(4) at ⑨ and drops
            ' back at ⑩. The raised middle is therefore W(0) - 2·W(4) wide, about 500 pixels at
            ' 1.25.
            i = i + 1 : PointAr(i).X = W(7) + W(0) : PointAr(i).Y = W(8) - W(9)    '⑦
            i = i + 1 : PointAr(i).X = W(7) + W(0) - W(4) : PointAr(i).Y = W(8) - W(9)     '⑧　下部水平寸法間隔 W(4)
            i = i + 1 : PointAr(i).X = W(7) + W(0) - W(4) : PointAr(i).Y = W(8) - W(9) - W(3)     '⑧-1
            i = i + 1 : PointAr(i).X = W(7) + W(4) : PointAr(i).Y = W(8) - W(9) - W(3)  '⑨　下部水平寸法間隔 W(4)
            i = i + 1 : PointAr(i).X = W(7) + W(4) : PointAr(i).Y = W(8) - W(9)  '⑩　下部水平寸法間隔 W(4)
            i = i + 1 : PointAr(i).X = W(7) : PointAr(i).Y = W(8) - W(9)  '⑩　下部水平寸法間隔 W(4)
            ' i ends at 12 and is not read after this point.
            i = i + 1
            ' The grey fill is drawn before the white edges so that the edges stay visible on top
            ' of it.
            Pic_bm.FillPolygon(Brushes.DarkGray, PointAr)
            ' These white lines repeat the polygon edges in the same order as the points, each
            ' starting where the previous one ended.
            Pic_bm.DrawLine(Pens.White, W(7), W(8), W(7) + W(5), W(8))     '②
            Pic_bm.DrawLine(Pens.White, W(7) + W(5), W(8), W(7) + W(5) + W(6), W(8) - W(2))     '③
            Pic_bm.DrawLine(Pens.White, W(7) + W(5) + W(6), W(8) - W(2), W(7) + W(0) - W(5) - W(6), W(8) - W(2))     '④
            Pic_bm.DrawLine(Pens.White, W(7) + W(0) - W(5) - W(6), W(8) - W(2), W(7) + W(0) - W(5), W(8))     '⑤
            Pic_bm.DrawLine(Pens.White, W(7) + W(0) - W(5), W(8), W(7) + W(0), W(8))     '⑥
            ' This is the right end face, from the bottom corner up by W(9). The matching left
            ' face is the closing line at the end of this block.
            Pic_bm.DrawLine(Pens.White, W(7) + W(0), W(8), W(7) + W(0), W(8) - W(9))    '⑦
            Pic_bm.DrawLine(Pens.White, W(7) + W(0), W(8) - W(9), W(7) + W(0) - W(4), W(8) - W(9))     '⑧
            Pic_bm.DrawLine(Pens.White, W(7) + W(0) - W(4), W(8) - W(9), W(7) + W(0) - W(4), W(8) - W(9) - W(3))     '⑧-1　
            Pic_bm.DrawLine(Pens.White, W(7) + W(0) - W(4), W(8) - W(9) - W(3), W(7) + W(4), W(8) - W(9) - W(3))  '⑨ 下部水平寸法間隔 W(4)
            Pic_bm.DrawLine(Pens.White, W(7) + W(4), W(8) - W(9) - W(3), W(7) + W(4), W(8) - W(9))  '⑩ 下部水平寸法間隔 W(4)
            Pic_bm.DrawLine(Pens.White, W(7) + W(4), W(8) - W(9), W(7), W(8) - W(9))  '⑩ 下部水平寸法間隔 W(4)
            ' This closes the outline back to the bottom left corner ①, which FillPolygon did
            ' implicitly for the fill.
            Pic_bm.DrawLine(Pens.White, W(7), W(8) - W(9), W(7), W(8))  '最終ライン

            ' With an empty grid only the outline is drawn. The boxes, dimensions and highlights
            ' all read row m - 1, so m is treated as 1-based.
            If Grid.RowCount > 0 Then
                ' Column 6 (index 5) of the row, read through Val, picks one of ten layouts, and
                ' value v draws v + 1 black boxes. Any other value, including text that Val reads
                ' as 0, draws no boxes and leaves W(10) to W(12) at 0. In every case 2·W(11) + (v
                ' - 1)·W(12) + v·W(10) equals 373.33·Bairitsu, so the boxes always fill the same
                ' span.
                If Val(Grid.Rows(m - 1).Cells(5).Value) = 1 Then

                    '各幅幅設定
                    W(10) = 80 * Bairitsu
                    ' In each case W(10) is the gap between boxes, W(11) the width of the two end
                    ' boxes and W(12) the width of inner boxes. For case 1 at 1.25, the boxes
                    ' start 100 from the left end and are 183.33 + 100 + 183.33 wide. They end at
                    ' 566.67, leaving 100 to the right end at 666.67.
                    W(11) = 146.66666666666666 * Bairitsu
                    W(12) = 146.66666666666666 * Bairitsu
                    ' W(14) - W(15) puts the top of each box 60 above the bottom edge at 1.25, at
                    ' Dy - 25. W(16) = 31.67 makes the box reach Dy + 6.67, inside the outline.
                    W(14) = W(8)    '水平直線枠　高さ
                    W(15) = 48 * Bairitsu
                    W(16) = 25.333333333333332 * Bairitsu

                    '開始位置設定
                    W(13) = W(7) + W(4) + 13.333333333333334 * Bairitsu


                    ' Each box is filled black first, hiding the grey fill behind it, and then
                    ' outlined in white. W(13) is the running left edge of the next box.
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(11), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(11), W(16))

                    ' Stepping by W(10) + W(11) passes the end box just drawn and the gap after
                    ' it. After an inner box the step is W(10) + W(12) instead, as in the cases
                    ' below.
                    W(13) = W(13) + W(10) + W(11)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))
                ElseIf Val(Grid.Rows(m - 1).Cells(5).Value) = 2 Then

                    '各幅幅設定
                    W(10) = 53.333333333333336 * Bairitsu
                    ' Case 2 at 1.25: 116.67 + 66.67 + 100 + 66.67 + 116.67 = 466.67, the same
                    ' span as case 1, so the three boxes again end 100 from the right end.
                    W(11) = 93.33333333333333 * Bairitsu
                    W(12) = 80 * Bairitsu
                    W(14) = W(8)    '水平直線枠　高さ
                    W(15) = 48 * Bairitsu
                    W(16) = 25.333333333333332 * Bairitsu

                    '開始位置設定
                    W(13) = W(7) + W(4) + 13.333333333333334 * Bairitsu


                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(11), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(11), W(16))

                    W(13) = W(13) + W(10) + W(11)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    ' The middle box was W(12) wide, so the step to the last box uses W(12). The
                    ' last box returns to W(11) so that both ends match.
                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(11), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(11), W(16))

                ElseIf Val(Grid.Rows(m - 1).Cells(5).Value) = 3 Then

                    '各幅幅設定
                    W(10) = 40 * Bairitsu
                    ' Case 3, four boxes at 1.25: 83.33 + 50 + 75 + 50 + 75 + 50 + 83.33 = 466.67.
                    W(11) = 66.66666666666667 * Bairitsu
                    W(12) = 60 * Bairitsu
                    W(14) = W(8)    '水平直線枠　高さ
                    W(15) = 48 * Bairitsu
                    W(16) = 25.333333333333332 * Bairitsu

                    '開始位置設定
                    W(13) = W(7) + W(4) + 13.333333333333334 * Bairitsu


                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(11), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(11), W(16))

                    W(13) = W(13) + W(10) + W(11)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    ' Each further inner box repeats the same W(10) + W(12) step, so the number of
                    ' these blocks grows by one per case value.
                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    ' The final box of every case uses W(11), mirroring the first.
                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(11), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(11), W(16))
                ElseIf Val(Grid.Rows(m - 1).Cells(5).Value) = 4 Then

                    '各幅幅設定
                    W(10) = 33.333333333333336 * Bairitsu
                    ' Case 4, five boxes at 1.25: 2 × 62.5 + 3 × 58.33 + 4 × 41.67 = 466.67.
                    W(11) = 50 * Bairitsu
                    W(12) = 46.666666666666664 * Bairitsu
                    W(14) = W(8)    '水平直線枠　高さ
                    W(15) = 48 * Bairitsu
                    W(16) = 25.333333333333332 * Bairitsu

                    '開始位置設定
                    W(13) = W(7) + W(4) + 13.333333333333334 * Bairitsu


                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(11), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(11), W(16))

                    W(13) = W(13) + W(10) + W(11)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(11), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(11), W(16))
                ElseIf Val(Grid.Rows(m - 1).Cells(5).Value) = 5 Then

                    '各幅幅設定
                    W(10) = 26.666666666666668 * Bairitsu
                    ' Case 5, six boxes at 1.25: 2 × 66.67 + 4 × 41.67 + 5 × 33.33 = 466.67. Here
                    ' the end boxes are wider than the inner ones.
                    W(11) = 53.333333333333336 * Bairitsu
                    W(12) = 33.333333333333336 * Bairitsu
                    W(14) = W(8)    '水平直線枠　高さ
                    W(15) = 48 * Bairitsu
                    W(16) = 25.333333333333332 * Bairitsu

                    '開始位置設定
                    W(13) = W(7) + W(4) + 13.333333333333334 * Bairitsu


                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(11), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(11), W(16))

                    W(13) = W(13) + W(10) + W(11)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(11), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(11), W(16))
                ElseIf Val(Grid.Rows(m - 1).Cells(5).Value) = 6 Then

                    '各幅幅設定
                    W(10) = 20 * Bairitsu
                    ' Case 6, seven boxes at 1.25: 2 × 33.33 + 5 × 50 + 6 × 25 = 466.67. Here the
                    ' end boxes are narrower than the inner ones.
                    W(11) = 26.666666666666668 * Bairitsu
                    W(12) = 40 * Bairitsu
                    W(14) = W(8)    '水平直線枠　高さ
                    W(15) = 48 * Bairitsu
                    W(16) = 25.333333333333332 * Bairitsu

                    '開始位置設定
                    W(13) = W(7) + W(4) + 13.333333333333334 * Bairitsu


                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(11), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(11), W(16))

                    W(13) = W(13) + W(10) + W(11)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(11), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(11), W(16))
                ElseIf Val(Grid.Rows(m - 1).Cells(5).Value) = 7 Then

                    '各幅幅設定
                    W(10) = 13.333333333333334 * Bairitsu
                    ' Case 7, eight boxes at 1.25: 2 × 50 + 6 × 41.67 + 7 × 16.67 = 466.67. Cases
                    ' 7 to 10 share the same gap W(10).
                    W(11) = 40 * Bairitsu
                    W(12) = 33.333333333333336 * Bairitsu
                    W(14) = W(8)    '水平直線枠　高さ
                    W(15) = 48 * Bairitsu
                    W(16) = 25.333333333333332 * Bairitsu

                    '開始位置設定
                    W(13) = W(7) + W(4) + 13.333333333333334 * Bairitsu


                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(11), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(11), W(16))

                    W(13) = W(13) + W(10) + W(11)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(11), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(11), W(16))
                ElseIf Val(Grid.Rows(m - 1).Cells(5).Value) = 8 Then

                    '各幅幅設定
                    W(10) = 13.333333333333334 * Bairitsu
                    ' Case 8, nine boxes at 1.25: 2 × 50 + 7 × 33.33 + 8 × 16.67 = 466.67.
                    W(11) = 40 * Bairitsu
                    W(12) = 26.666666666666668 * Bairitsu
                    W(14) = W(8)    '水平直線枠　高さ
                    W(15) = 48 * Bairitsu
                    W(16) = 25.333333333333332 * Bairitsu

                    '開始位置設定
                    W(13) = W(7) + W(4) + 13.333333333333334 * Bairitsu


                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(11), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(11), W(16))

                    W(13) = W(13) + W(10) + W(11)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(11), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(11), W(16))
                ElseIf Val(Grid.Rows(m - 1).Cells(5).Value) = 9 Then

                    '各幅幅設定
                    W(10) = 13.333333333333334 * Bairitsu
                    ' Case 9, ten boxes at 1.25, all the same width: 10 × 31.67 + 9 × 16.67 =
                    ' 466.67.
                    W(11) = 25.333333333333332 * Bairitsu
                    W(12) = 25.333333333333332 * Bairitsu
                    W(14) = W(8)    '水平直線枠　高さ
                    W(15) = 48 * Bairitsu
                    W(16) = 25.333333333333332 * Bairitsu

                    '開始位置設定
                    W(13) = W(7) + W(4) + 13.333333333333334 * Bairitsu


                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(11), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(11), W(16))

                    W(13) = W(13) + W(10) + W(11)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(11), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(11), W(16))
                ElseIf Val(Grid.Rows(m - 1).Cells(5).Value) = 10 Then

                    '各幅幅設定
                    W(10) = 13.333333333333334 * Bairitsu
                    ' Case 10, eleven boxes at 1.25: 2 × 37.5 + 9 × 25 + 10 × 16.67 = 466.67.
                    W(11) = 30 * Bairitsu
                    W(12) = 20 * Bairitsu
                    W(14) = W(8)    '水平直線枠　高さ
                    W(15) = 48 * Bairitsu
                    W(16) = 25.333333333333332 * Bairitsu

                    '開始位置設定
                    W(13) = W(7) + W(4) + 13.333333333333334 * Bairitsu


                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(11), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(11), W(16))

                    W(13) = W(13) + W(10) + W(11)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(12), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(12), W(16))

                    ' The last of the eleven boxes ends at W(7) + 566.67 at 1.25, like every other
                    ' case.
                    W(13) = W(13) + W(10) + W(12)
                    Pic_bm.FillRectangle(Brushes.Black, W(13), W(14) - W(15), W(11), W(16))
                    Pic_bm.DrawRectangle(Pens.White, W(13), W(14) - W(15), W(11), W(16))
                End If


                ' After the boxes, W(13) and W(14) are reused as the left and right ends of the
                ' member, equal to W(7) and W(7) + W(0). The highlight branches further down set
                ' W(13) again before using it.
                W(13) = Dx - W(0) / 2
                W(14) = Dx + W(0) / 2


                ' W(8) now becomes the top edge (Dy - 35 at 1.25) for the dimensions above the
                ' member. It is reset to the bottom edge before the lower dimensions.
                W(8) = Dy - (W(1) + W(2) + W(3)) / 2
                ' The SL extension lines stand at Dx ± 375 at 1.25, 41.67 beyond each member end,
                ' and run from Dy up to Dy - 103.33.
                Pic_bm.DrawLine(Pens.White, Dx - 300 * Bairitsu, Dy, Dx - 300 * Bairitsu, Dy - CSng(82.66666666666667 * Bairitsu))     '⑩左高さ
                Pic_bm.DrawLine(Pens.White, Dx + 300 * Bairitsu, Dy, Dx + 300 * Bairitsu, Dy - CSng(82.66666666666667 * Bairitsu))      '⑩右高さ

                ' The SL line is at Dy - 95. Each following stroke runs from an end of that line
                ' to a point offset by ay in x and ±ax in y. The left end uses +ay and the right
                ' end -ay, so each pair opens toward the middle.
                Pic_bm.DrawLine(Pens.White, Dx - 300 * Bairitsu, Dy - 76 * Bairitsu, Dx + 300 * Bairitsu, Dy - 76 * Bairitsu)      '左右線
                Pic_bm.DrawLine(Pens.White, Dx - 300 * Bairitsu, Dy - 76 * Bairitsu, Dx - 300 * Bairitsu + ay, Dy - 76 * Bairitsu + ax)      '⑩左右線 
                Pic_bm.DrawLine(Pens.White, Dx - 300 * Bairitsu, Dy - 76 * Bairitsu, Dx - 300 * Bairitsu + ay, Dy - 76 * Bairitsu - ax)      '⑩左右線
                Pic_bm.DrawLine(Pens.White, Dx + 300 * Bairitsu, Dy - 76 * Bairitsu, Dx + 300 * Bairitsu - ay, Dy - 76 * Bairitsu + ax)      '⑩左右線
                Pic_bm.DrawLine(Pens.White, Dx + 300 * Bairitsu, Dy - 76 * Bairitsu, Dx + 300 * Bairitsu - ay, Dy - 76 * Bairitsu - ax)      '⑩左右線


                ' Moji and Longes are module-level, not local. Longes * 4 is used throughout as
                ' half the text width, so this two-character label is shifted 8 pixels left to sit
                ' roughly centred on Dx.
                Moji = "SL"
                Longes = Len(Moji)
                ' The label sits above the SL line, at Dy - 113.75 at 1.25.
                Pic_bm.DrawString(Moji, MojiFont, Brushes.White, Dx - Longes * 4, Dy - 91 * Bairitsu)
                ' Short ticks at the member ends, from 7 pixels above the top edge to 27·Bairitsu
                ' above it.
                Pic_bm.DrawLine(Pens.White, W(13), W(8) - 7, W(13), W(8) - 27 * Bairitsu)      '水平直線枠　枠
                Pic_bm.DrawLine(Pens.White, W(14), W(8) - 7, W(14), W(8) - 27 * Bairitsu)      '水平直線枠　枠

                ' The GL line lies 20·Bairitsu above the top edge and spans Dx ± 375, wider than
                ' the member. Strokes are drawn both at the member ends and at the line ends.
                Pic_bm.DrawLine(Pens.White, Dx - 300 * Bairitsu, W(8) - 20 * Bairitsu, Dx + 300 * Bairitsu, W(8) - 20 * Bairitsu)      '⑩左右線
                Pic_bm.DrawLine(Pens.White, W(13), W(8) - 20 * Bairitsu, W(13) + ay, W(8) - 20 * Bairitsu + ax)      '⑩左右線
                Pic_bm.DrawLine(Pens.White, W(13), W(8) - 20 * Bairitsu, W(13) + ay, W(8) - 20 * Bairitsu - ax)      '⑩左右線
                Pic_bm.DrawLine(Pens.White, W(14), W(8) - 20 * Bairitsu, W(14) - ay, W(8) - 20 * Bairitsu + ax)      '⑩左右線
                Pic_bm.DrawLine(Pens.White, W(14), W(8) - 20 * Bairitsu, W(14) - ay, W(8) - 20 * Bairitsu - ax)      '⑩左右線


                Moji = "GL"
                Longes = Len(Moji)
                ' The GL label sits 35·Bairitsu above the top edge, just over its line, centred
                ' with the same Longes * 4 shift.
                Pic_bm.DrawString(Moji, MojiFont, Brushes.White, Dx - Longes * 4, W(8) - 35 * Bairitsu)

                Pic_bm.DrawLine(Pens.White, Dx - 300 * Bairitsu, W(8) - 20 * Bairitsu, Dx - 300 * Bairitsu + ay, W(8) - 20 * Bairitsu + ax)      '⑩左右線
                Pic_bm.DrawLine(Pens.White, Dx - 300 * Bairitsu, W(8) - 20 * Bairitsu, Dx - 300 * Bairitsu + ay, W(8) - 20 * Bairitsu - ax)      '⑩左右線
                Pic_bm.DrawLine(Pens.White, Dx + 300 * Bairitsu, W(8) - 20 * Bairitsu, Dx + 300 * Bairitsu - ay, W(8) - 20 * Bairitsu + ax)      '⑩左右線
                Pic_bm.DrawLine(Pens.White, Dx + 300 * Bairitsu, W(8) - 20 * Bairitsu, Dx + 300 * Bairitsu - ay, W(8) - 20 * Bairitsu - ax)      '⑩左右線

                ' At the member ends these strokes point outward (-ay on the left, +ay on the
                ' right), opposite to the first pair drawn there. Each member end therefore
                ' carries strokes on both sides.
                Pic_bm.DrawLine(Pens.White, W(13), W(8) - 20 * Bairitsu, W(13) - ay, W(8) - 20 * Bairitsu + ax)      '⑩左右線
                Pic_bm.DrawLine(Pens.White, W(13), W(8) - 20 * Bairitsu, W(13) - ay, W(8) - 20 * Bairitsu - ax)      '⑩左右線
                Pic_bm.DrawLine(Pens.White, W(14), W(8) - 20 * Bairitsu, W(14) + ay, W(8) - 20 * Bairitsu + ax)      '⑩左右線
                Pic_bm.DrawLine(Pens.White, W(14), W(8) - 20 * Bairitsu, W(14) + ay, W(8) - 20 * Bairitsu - ax)      '⑩左右線

                ' The left and right values come from Dn(m) and Dn(m + 1), while the grid row used
                ' above is m - 1. b is halved and formatted to three decimals, so b = 2.5 prints
                ' as 1.250.
                Moji = Format(Blgdata.Jobuko.PC.Ukehari.Dn(m).b / 2, "0.000")

                Longes = Len(Moji)
                ' 283·Bairitsu is 353.75 at 1.25. This places the text between the member end
                ' (333.33) and the line end (375), centred by Longes * 4.
                Pic_bm.DrawString(Moji, MojiFont, Brushes.White, Dx - 283 * Bairitsu - Longes * 4, W(8) - 35 * Bairitsu)
                Moji = Format(Blgdata.Jobuko.PC.Ukehari.Dn(m + 1).b / 2, "0.000")
                Longes = Len(Moji)

                ' The right value mirrors the left one about Dx, at the same height.
                Pic_bm.DrawString(Moji, MojiFont, Brushes.White, Dx + 283 * Bairitsu - Longes * 4, W(8) - 35 * Bairitsu)


                ' W(8) is set back to the bottom edge, Dy + 35 at 1.25, as computed at the start.
                ' The KS dimension and all cyan highlights are placed below this edge.
                W(8) = Dy + (W(1) + W(2) + W(3)) / 2

                ' Two pairs of extension lines hang below the bottom edge, at Dx ± 333.75 and Dx ±
                ' 316.25 at 1.25, from 7 pixels below the edge to 40·Bairitsu below.
                Pic_bm.DrawLine(Pens.White, Dx - 267 * Bairitsu, W(8) + 7, Dx - 267 * Bairitsu, W(8) + 40 * Bairitsu)
                Pic_bm.DrawLine(Pens.White, Dx + 267 * Bairitsu, W(8) + 7, Dx + 267 * Bairitsu, W(8) + 40 * Bairitsu)

                Pic_bm.DrawLine(Pens.White, Dx - 253 * Bairitsu, W(8) + 7, Dx - 253 * Bairitsu, W(8) + 40 * Bairitsu)
                Pic_bm.DrawLine(Pens.White, Dx + 253 * Bairitsu, W(8) + 7, Dx + 253 * Bairitsu, W(8) + 40 * Bairitsu)

                ' The KS line, 33·Bairitsu below the bottom, runs only between the inner pair.
                ' Outside each outer line a short 20·Bairitsu piece is drawn, so the 17.5-pixel
                ' gap inside each pair stays open.
                Pic_bm.DrawLine(Pens.White, Dx - 287 * Bairitsu, W(8) + 33 * Bairitsu, Dx - 267 * Bairitsu, W(8) + 33 * Bairitsu)
                Pic_bm.DrawLine(Pens.White, Dx + 287 * Bairitsu, W(8) + 33 * Bairitsu, Dx + 267 * Bairitsu, W(8) + 33 * Bairitsu)

                Pic_bm.DrawLine(Pens.White, Dx - 253 * Bairitsu, W(8) + 33 * Bairitsu, Dx + 253 * Bairitsu, W(8) + 33 * Bairitsu)

                ' The strokes at the inner lines point toward the centre.
                Pic_bm.DrawLine(Pens.White, Dx - 253 * Bairitsu, W(8) + 33 * Bairitsu, Dx - 253 * Bairitsu + ay, W(8) + 33 * Bairitsu + ax)      'ｽﾗｯｼｭ 
                Pic_bm.DrawLine(Pens.White, Dx - 253 * Bairitsu, W(8) + 33 * Bairitsu, Dx - 253 * Bairitsu + ay, W(8) + 33 * Bairitsu - ax)      'ｽﾗｯｼｭ

                Pic_bm.DrawLine(Pens.White, Dx + 253 * Bairitsu, W(8) + 33 * Bairitsu, Dx + 253 * Bairitsu - ay, W(8) + 33 * Bairitsu + ax)      'ｽﾗｯｼｭ
                Pic_bm.DrawLine(Pens.White, Dx + 253 * Bairitsu, W(8) + 33 * Bairitsu, Dx + 253 * Bairitsu - ay, W(8) + 33 * Bairitsu - ax)      'ｽﾗｯｼｭ

                ' The strokes at the outer lines point away from the centre, toward the short
                ' outside pieces.
                Pic_bm.DrawLine(Pens.White, Dx - 267 * Bairitsu, W(8) + 33 * Bairitsu, Dx - 267 * Bairitsu - ay, W(8) + 33 * Bairitsu + ax)
                Pic_bm.DrawLine(Pens.White, Dx - 267 * Bairitsu, W(8) + 33 * Bairitsu, Dx - 267 * Bairitsu - ay, W(8) + 33 * Bairitsu - ax)

                Pic_bm.DrawLine(Pens.White, Dx + 267 * Bairitsu, W(8) + 33 * Bairitsu, Dx + 267 * Bairitsu + ay, W(8) + 33 * Bairitsu + ax)
                Pic_bm.DrawLine(Pens.White, Dx + 267 * Bairitsu, W(8) + 33 * Bairitsu, Dx + 267 * Bairitsu + ay, W(8) + 33 * Bairitsu - ax)

                Moji = "KS"

                Longes = Len(Moji)
                ' The KS label is centred on Dx, 35·Bairitsu below the bottom edge.
                Pic_bm.DrawString(Moji, MojiFont, Brushes.White, Dx - Longes * 4, W(8) + 35 * Bairitsu)
                ' The c values of Dn(m) and Dn(m + 1) are printed with the same three-decimal
                ' format as the b values above.
                Moji = Format(Blgdata.Jobuko.PC.Ukehari.Dn(m).c, "0.000")

                Longes = Len(Moji)
                ' At 1.25, 260·Bairitsu is 325, which centres the value under the gap between each
                ' pair of extension lines.
                Pic_bm.DrawString(Moji, MojiFont, Brushes.White, Dx - 260 * Bairitsu - Longes * 4, W(8) + 41 * Bairitsu)
                Moji = Format(Blgdata.Jobuko.PC.Ukehari.Dn(m + 1).c, "0.000")

                Longes = Len(Moji)
                Pic_bm.DrawString(Moji, MojiFont, Brushes.White, Dx + 260 * Bairitsu - Longes * 4, W(8) + 41 * Bairitsu)

                '水平直線枠　枠表記分け
                Moji = Grid.Columns(n - 1).HeaderCell.Value
                ' Moji now holds the header text of column n - 1, so n is treated as 1-based, and
                ' Longes is its length in characters.
                Longes = Len(Moji)
                ' For columns 4 and 5, a cyan dot with a labelled leader line outside the member
                ' marks the left or right bottom corner. These two Ifs stand apart from the If
                ' chain below, which starts at 7.
                If n = 4 Then
                    ' The dot's bounding box starts 5 pixels left of and above the bottom-left
                    ' corner, and its size is 10·Bairitsu.
                    Pic_bm.FillEllipse(Brushes.Cyan, W(7) - 5, W(8) - 5, 10 * Bairitsu, 10 * Bairitsu)
                    ' The text starts 70·Bairitsu (87.5 at 1.25) left of the member, on the same
                    ' line as the leader.
                    Pic_bm.DrawString("結合条件1", MojiFont, Brushes.Cyan, W(7) - 70 * Bairitsu, W(8) - 12 * Bairitsu)
                    Pic_bm.DrawLine(Pens.Cyan, W(7) - 70 * Bairitsu, W(8), W(7), W(8))     '⑩
                End If

                ' The mirror of the column 4 case: the dot is at the bottom right corner, and the
                ' label and leader extend to the right.
                If n = 5 Then
                    Pic_bm.FillEllipse(Brushes.Cyan, W(7) + W(0) - 5, W(8) - 5, 10 * Bairitsu, 10 * Bairitsu)
                    ' The label starts a fixed 5 pixels past the right end, while the leader
                    ' extends 70·Bairitsu.
                    Pic_bm.DrawString("結合条件2", MojiFont, Brushes.Cyan, W(7) + W(0) + 5, W(8) - 12 * Bairitsu)
                    Pic_bm.DrawLine(Pens.Cyan, W(7) + W(0) + 70 * Bairitsu, W(8), W(7) + W(0), W(8))     '⑩
                End If

                ' Columns 7 to 12 each draw cyan marks below the bottom edge. The marks are ticks
                ' from 7 pixels to 27·Bairitsu below, a line at 20·Bairitsu with strokes at both
                ' ends, and the header text 5 pixels below the edge. Only the marked spans differ.
                If n = 7 Then
                    ' n = 7 marks the two end boxes, each W(11) wide: first the left one, then its
                    ' mirror on the right. If no box case matched, W(11) is 0 and both marks
                    ' collapse to a single x.
                    W(13) = Dx - W(0) / 2 + W(4) + 13 * Bairitsu

                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 7, W(13), W(8) + 27 * Bairitsu)      '水平直線枠　枠
                    Pic_bm.DrawLine(Pens.Cyan, W(13) + W(11), W(8) + 7, W(13) + W(11), W(8) + 27 * Bairitsu)      '水平直線枠　枠

                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + W(11), W(8) + 20 * Bairitsu)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + ay, W(8) + 20 * Bairitsu + ax)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + ay, W(8) + 20 * Bairitsu - ax)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13) + W(11), W(8) + 20 * Bairitsu, W(13) + W(11) - ay, W(8) + 20 * Bairitsu + ax)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13) + W(11), W(8) + 20 * Bairitsu, W(13) + W(11) - ay, W(8) + 20 * Bairitsu - ax)      '⑩左右線

                    ' The header text is centred over the marked span using half its width, W(11)
                    ' / 2, minus Longes * 4.
                    Pic_bm.DrawString(Moji, MojiFont, Brushes.Cyan, W(13) + W(11) / 2 - Longes * 4, W(8) + 5)

                    ' The right box's left edge is the right end minus the same left margin minus
                    ' W(11), mirroring the left box about Dx.
                    W(13) = Dx + W(0) / 2 - W(4) - 13 * Bairitsu - W(11)

                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 7, W(13), W(8) + 27 * Bairitsu)      '水平直線枠　枠
                    Pic_bm.DrawLine(Pens.Cyan, W(13) + W(11), W(8) + 7, W(13) + W(11), W(8) + 27 * Bairitsu)      '水平直線枠　枠

                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + W(11), W(8) + 20 * Bairitsu)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + ay, W(8) + 20 * Bairitsu + ax)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + ay, W(8) + 20 * Bairitsu - ax)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13) + W(11), W(8) + 20 * Bairitsu, W(13) + W(11) - ay, W(8) + 20 * Bairitsu + ax)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13) + W(11), W(8) + 20 * Bairitsu, W(13) + W(11) - ay, W(8) + 20 * Bairitsu - ax)      '⑩左右線

                    Pic_bm.DrawString(Moji, MojiFont, Brushes.Cyan, W(13) + W(11) / 2 - Longes * 4, W(8) + 5)


                ElseIf n = 8 Then
                    ' n = 8 marks the inner boxes, each W(12) wide. The first starts past the left
                    ' end box and one gap.
                    W(13) = Dx - W(0) / 2 + W(4) + 13 * Bairitsu + W(11) + W(10)
                    ' The loop runs v - 1 times, one per inner box. For v = 1 (only the two end
                    ' boxes), or when the cell reads as 0, the loop does not run and nothing is
                    ' marked.
                    For k = 1 To (Val(Grid.Rows(m - 1).Cells(5).Value) - 1)
                        Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 7, W(13), W(8) + 27 * Bairitsu)      '水平直線枠　枠
                        Pic_bm.DrawLine(Pens.Cyan, W(13) + W(12), W(8) + 7, W(13) + W(12), W(8) + 27 * Bairitsu)      '水平直線枠　枠

                        Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + W(12), W(8) + 20 * Bairitsu)      '⑩左右線
                        Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + ay, W(8) + 20 * Bairitsu + ax)      '⑩左右線
                        Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + ay, W(8) + 20 * Bairitsu - ax)      '⑩左右線
                        Pic_bm.DrawLine(Pens.Cyan, W(13) + W(12), W(8) + 20 * Bairitsu, W(13) + W(12) - ay, W(8) + 20 * Bairitsu + ax)      '⑩左右線
                        Pic_bm.DrawLine(Pens.Cyan, W(13) + W(12), W(8) + 20 * Bairitsu, W(13) + W(12) - ay, W(8) + 20 * Bairitsu - ax)      '⑩左右線

                        ' This label uses Longes * 5 rather than 4, so it sits further left than
                        ' the labels in the other branches.
                        Pic_bm.DrawString(Moji, MojiFont, Brushes.Cyan, W(13) + W(12) / 2 - Longes * 5, W(8) + 5)

                        ' The step is one inner box plus one gap, matching the box layout.
                        W(13) = W(13) + W(12) + W(10)
                    Next

                ElseIf n = 9 Then

                    ' n = 9 marks the gaps, each W(10) wide, starting right after the left end
                    ' box.
                    W(13) = Dx - W(0) / 2 + W(4) + W(11) + 13 * Bairitsu
                    ' v + 1 boxes leave v gaps, so k runs v times. For v = 3 the marks fall at the
                    ' three gaps between four boxes.
                    For k = 1 To (Val(Grid.Rows(m - 1).Cells(5).Value))
                        Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 7, W(13), W(8) + 27 * Bairitsu)      '水平直線枠　枠
                        Pic_bm.DrawLine(Pens.Cyan, W(13) + W(10), W(8) + 7, W(13) + W(10), W(8) + 27 * Bairitsu)      '水平直線枠　枠

                        Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + W(10), W(8) + 20 * Bairitsu)      '⑩左右線
                        Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + ay, W(8) + 20 * Bairitsu + ax)      '⑩左右線
                        Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + ay, W(8) + 20 * Bairitsu - ax)      '⑩左右線
                        Pic_bm.DrawLine(Pens.Cyan, W(13) + W(10), W(8) + 20 * Bairitsu, W(13) + W(10) - ay, W(8) + 20 * Bairitsu + ax)      '⑩左右線
                        Pic_bm.DrawLine(Pens.Cyan, W(13) + W(10), W(8) + 20 * Bairitsu, W(13) + W(10) - ay, W(8) + 20 * Bairitsu - ax)      '⑩左右線


                        ' The label is centred over the gap width W(10).
                        Pic_bm.DrawString(Moji, MojiFont, Brushes.Cyan, W(13) + W(10) / 2 - Longes * 4, W(8) + 5)

                        ' Stepping by W(10) + W(12) skips the inner box after each gap to reach
                        ' the next gap.
                        W(13) = W(13) + W(10) + W(12)
                    Next

                ElseIf n = 10 Then
                    ' n = 10 marks the end space from each member end to the nearest box, W(4) +
                    ' 13·Bairitsu wide (100 at 1.25), on both sides.
                    W(13) = Dx - W(0) / 2
                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 7, W(13), W(8) + 27 * Bairitsu)      '水平直線枠　枠
                    ' The second tick stands at the box start, so the mark spans exactly the
                    ' margin left of the first box.
                    Pic_bm.DrawLine(Pens.Cyan, W(13) + W(4) + 13 * Bairitsu, W(8) + 7, W(13) + W(4) + 13 * Bairitsu, W(8) + 27 * Bairitsu)      '水平直線枠　枠

                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + W(4) + 13 * Bairitsu, W(8) + 20 * Bairitsu)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + ay, W(8) + 20 * Bairitsu + ax)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + ay, W(8) + 20 * Bairitsu - ax)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13) + W(4) + 13 * Bairitsu, W(8) + 20 * Bairitsu, W(13) + W(4) + 13 * Bairitsu - ay, W(8) + 20 * Bairitsu + ax)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13) + W(4) + 13 * Bairitsu, W(8) + 20 * Bairitsu, W(13) + W(4) + 13 * Bairitsu - ay, W(8) + 20 * Bairitsu - ax)      '⑩左右線
                    Pic_bm.DrawString(Moji, MojiFont, Brushes.Cyan, W(13) + (W(4) + 13 * Bairitsu) / 2 - Longes * 4, W(8) + 5)

                    ' The right-side mark starts the same margin in from the right end, so it ends
                    ' at the member end.
                    W(13) = Dx + W(0) / 2 - W(4) - 13 * Bairitsu
                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 7, W(13), W(8) + 27 * Bairitsu)      '水平直線枠　枠
                    Pic_bm.DrawLine(Pens.Cyan, W(13) + W(4) + 13 * Bairitsu, W(8) + 7, W(13) + W(4) + 13 * Bairitsu, W(8) + 27 * Bairitsu)      '水平直線枠　枠

                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + W(4) + 13 * Bairitsu, W(8) + 20 * Bairitsu)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + ay, W(8) + 20 * Bairitsu + ax)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + ay, W(8) + 20 * Bairitsu - ax)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13) + W(4) + 13 * Bairitsu, W(8) + 20 * Bairitsu, W(13) + W(4) + 13 * Bairitsu - ay, W(8) + 20 * Bairitsu + ax)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13) + W(4) + 13 * Bairitsu, W(8) + 20 * Bairitsu, W(13) + W(4) + 13 * Bairitsu - ay, W(8) + 20 * Bairitsu - ax)      '⑩左右線
                    Pic_bm.DrawString(Moji, MojiFont, Brushes.Cyan, W(13) + (W(4) + 13 * Bairitsu) / 2 - Longes * 4, W(8) + 5)
                ElseIf n = 11 Then
                    ' n = 11 marks length W(5) from each end: the flat bottom stretches that run
                    ' from each end of the outline to ② and ⑤.
                    W(13) = Dx - W(0) / 2
                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 7, W(13), W(8) + 27 * Bairitsu)      '水平直線枠　枠
                    Pic_bm.DrawLine(Pens.Cyan, W(13) + W(5), W(8) + 7, W(13) + W(5), W(8) + 27 * Bairitsu)      '水平直線枠　枠

                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + W(5), W(8) + 20 * Bairitsu)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + ay, W(8) + 20 * Bairitsu + ax)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + ay, W(8) + 20 * Bairitsu - ax)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13) + W(5), W(8) + 20 * Bairitsu, W(13) + W(5) - ay, W(8) + 20 * Bairitsu + ax)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13) + W(5), W(8) + 20 * Bairitsu, W(13) + W(5) - ay, W(8) + 20 * Bairitsu - ax)      '⑩左右線
                    Pic_bm.DrawString(Moji, MojiFont, Brushes.Cyan, W(13) + W(5) / 2 - Longes * 4, W(8) + 5)

                    ' The right mark starts W(5) in from the right end and ends at that end.
                    W(13) = Dx + W(0) / 2 - W(5)
                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 7, W(13), W(8) + 27 * Bairitsu)      '水平直線枠　枠
                    Pic_bm.DrawLine(Pens.Cyan, W(13) + W(5), W(8) + 7, W(13) + W(5), W(8) + 27 * Bairitsu)      '水平直線枠　枠

                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + W(5), W(8) + 20 * Bairitsu)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + ay, W(8) + 20 * Bairitsu + ax)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + ay, W(8) + 20 * Bairitsu - ax)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13) + W(5), W(8) + 20 * Bairitsu, W(13) + W(5) - ay, W(8) + 20 * Bairitsu + ax)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13) + W(5), W(8) + 20 * Bairitsu, W(13) + W(5) - ay, W(8) + 20 * Bairitsu - ax)      '⑩左右線
                    Pic_bm.DrawString(Moji, MojiFont, Brushes.Cyan, W(13) + W(5) / 2 - Longes * 4, W(8) + 5)
                ElseIf n = 12 Then
                    ' n = 12 marks the sloped stretches of the bottom, each W(6) wide, starting
                    ' W(5) in from each end.
                    W(13) = Dx - W(0) / 2 + W(5)
                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 7, W(13), W(8) + 27 * Bairitsu)      '水平直線枠　枠
                    Pic_bm.DrawLine(Pens.Cyan, W(13) + W(6), W(8) + 7, W(13) + W(6), W(8) + 27 * Bairitsu)      '水平直線枠　枠

                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + W(6), W(8) + 20 * Bairitsu)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + ay, W(8) + 20 * Bairitsu + ax)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + ay, W(8) + 20 * Bairitsu - ax)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13) + W(6), W(8) + 20 * Bairitsu, W(13) + W(6) - ay, W(8) + 20 * Bairitsu + ax)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13) + W(6), W(8) + 20 * Bairitsu, W(13) + W(6) - ay, W(8) + 20 * Bairitsu - ax)      '⑩左右線
                    Pic_bm.DrawString(Moji, MojiFont, Brushes.Cyan, W(13) + W(6) / 2 - Longes * 4, W(8) + 5)

                    ' The right sloped stretch mirrors the left one: it ends W(5) in from the
                    ' right end.
                    W(13) = Dx + W(0) / 2 - W(5) - W(6)
                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 7, W(13), W(8) + 27 * Bairitsu)      '水平直線枠　枠
                    Pic_bm.DrawLine(Pens.Cyan, W(13) + W(6), W(8) + 7, W(13) + W(6), W(8) + 27 * Bairitsu)      '水平直線枠　枠

                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + W(6), W(8) + 20 * Bairitsu)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + ay, W(8) + 20 * Bairitsu + ax)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13), W(8) + 20 * Bairitsu, W(13) + ay, W(8) + 20 * Bairitsu - ax)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13) + W(6), W(8) + 20 * Bairitsu, W(13) + W(6) - ay, W(8) + 20 * Bairitsu + ax)      '⑩左右線
                    Pic_bm.DrawLine(Pens.Cyan, W(13) + W(6), W(8) + 20 * Bairitsu, W(13) + W(6) - ay, W(8) + 20 * Bairitsu - ax)      '⑩左右線
                    Pic_bm.DrawString(Moji, MojiFont, Brushes.Cyan, W(13) + W(6) / 2 - Longes * 4, W(8) + 5)


                End If
            End If
            ' Drawing went to Pic_bm, so the picture box only updates after this repaint request,
            ' which is made only when the flag allowed drawing.
            Pic_gm.Invalidate()     'ピクチャボックスの再描画
        End If
        ' The font is disposed on both paths of the flag check, after all text that uses it has
        ' been drawn.
        MojiFont.Dispose()
    End Sub

End Module
