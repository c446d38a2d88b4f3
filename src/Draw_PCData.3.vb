' Draws a cross-section titled ホロー桁 through a Graphics surface and then has the PictureBox repaint
' it, scaled to the box's client area. DrawHoro first derives three values in the shared Horo_T
' record. It then copies record i (va) and Horo_T (vb) into local arrays and counts how many void
' values differ between them, which decides between one uniform section and a split view with the
' Horo_T side on the left. Next come the filled outer outline, the black void or half-voids, the
' mirrored bar circles, and cyan-labelled dimension chains above, below, left, right and through
' the void. The drawing reads module-level Moji, Longes, ax, ay and sw_Hrs_FLG, which are set
' outside this method.
Partial Module Draw_PCData

    ''' <summary>
    ''' Draws record i of Blgdata.Jobuko.PC.Horo through Pic_bm, sized to Pic_gm's client rectangle,
    ''' and stores Cmb.Text as that record's Name. Coordinates are absolute pixels about the centre
    ''' (L, H). Screen y grows downward, so H + dd*vaf(7)/2 is the lower edge on screen and H -
    ''' dd*vaf(7)/2 is the upper one. Every horizontal x is an offset from the centre line x = L,
    ''' which is what makes the left/right mirroring below possible.
    ''' </summary>
    Public Sub DrawHoro(ByVal i As Integer, ByVal Pic_bm As Drawing.Graphics, _
                        ByVal Pic_gm As PictureBox, ByVal Cmb As ComboBox, _
                        ByVal sw As Integer)

        ' va holds the record's values as entered and vb the Horo_T values after the derivations
        ' below. Both keep full Double precision, because they feed the labels and the exact-sum
        ' tests, while the Single copies that follow feed the geometry.
        Dim va(32) As Double            ' ★入力値
        Dim vb(32) As Double            ' ★仮想値
        ' The scaled Single copies are used for every pixel coordinate: multiplied by dd they give
        ' a distance in pixels.
        Dim vaf(32) As Single           ' ★入力値（表示用）
        Dim vbf(32) As Single           ' ★仮想値（表示用）

        ' When sw_Hrs is 0 nothing is cleared or drawn. The return happens before the fonts below
        ' are created, so there is nothing to release on this path.
        If Blgdata.Jobuko.PC.sw_Hrs = 0 Then Exit Sub

        Dim L As Single, H As Single, dd As Single, lr As Single, hopnum As Single
        Dim ii As Integer, jj As Integer
        Dim d_p As Single, h_m As Single
        Dim LPcs As Integer
        ' Size 14 is for the title, 11 for the stacked corner captions and 10 for every dimension
        ' value. All three fonts are disposed at the end of the method.
        Dim f_n As Font = New Font("ＭＳ Ｐゴシック", 14)
        Dim f_z As Font = New Font("ＭＳ Ｐゴシック", 11)
        Dim f_s As Font = New Font("ＭＳ Ｐゴシック", 10)
        Dim x1() As Point
        Dim x2() As Point
        Dim x3() As Point
        ' Mb is the common scale factor. Values are divided by 15 and multiplied by Mb, which
        ' gives value/12 in drawing units before dd is applied.
        Dim Mb As Single = 1.25

        ' hopnum is set to 2.5 again before the bars are drawn; in that later use it is the circle
        ' radius.
        hopnum = 11 / 3 * Mb

        ' Black background. L and H are half the client width and height, the pixel centre about
        ' which the section is laid out; the title goes at the top-left corner.
        Pic_bm.Clear(Color.Black)
        L = Pic_gm.ClientRectangle.Width / 2
        H = Pic_gm.ClientRectangle.Height / 2
        Pic_bm.DrawString("ホロー桁", f_n, Brushes.White, 3, 3)

        ' ///////// ★仮想定着長T3設定 /////////
        Blgdata.Jobuko.PC.Horo_T.PC(3) = Blgdata.Jobuko.PC.Horo_T.PC(7) - Blgdata.Jobuko.PC.Horo_T.PC(4) - Blgdata.Jobuko.PC.Horo_T.PC(5)
        '////// 終段ウェブ定着スパン T14の設定、ハンチスパン計算,仮想値のↄd1 を求める ////// 
        Blgdata.Jobuko.PC.Horo_T.PC(13) = (Blgdata.Jobuko.PC.Horo_T.PC(0) - Blgdata.Jobuko.PC.Horo_T.PC(17)) / 2
        ' Together with the two assignments above, this writes derived values into the shared
        ' Horo_T before they are copied into vb: PC(3) = PC(7) - PC(4) - PC(5), PC(13) = (PC(0) -
        ' PC(17)) / 2 and PC(14) = PC(7) - (PC(11) + PC(12) + PC(15) + PC(16)). Example: PC(7) =
        ' 1500, PC(4) = 200, PC(5) = 300 gives PC(3) = 1000; PC(0) = 2000, PC(17) = 1200 gives
        ' PC(13) = 400. The results stay in Horo_T after the call.
        Blgdata.Jobuko.PC.Horo_T.PC(14) = Blgdata.Jobuko.PC.Horo_T.PC(7) - _
                                        (Blgdata.Jobuko.PC.Horo_T.PC(11) + Blgdata.Jobuko.PC.Horo_T.PC(12) + _
                                         Blgdata.Jobuko.PC.Horo_T.PC(15) + Blgdata.Jobuko.PC.Horo_T.PC(16))
        '==============  入力値、仮想値の0-19は、0−b  / 20以降は末尾より、0-7六角ボルト本数等 ===================
        Blgdata.Jobuko.PC.Horo(i).Name = Cmb.Text
        ' This copy must come after the derivations above, so that vb(3), vb(13) and vb(14) carry
        ' the computed values rather than stale ones.
        For ii = 0 To 31
            va(ii) = Blgdata.Jobuko.PC.Horo(i).PC(ii)
            vb(ii) = Blgdata.Jobuko.PC.Horo_T.PC(ii)
            ' value / 15 * 1.25 equals value / 12. For example, 1500 becomes 125 and 600 becomes
            ' 50.
            vaf(ii) = va(ii) / 15 * Mb
            vbf(ii) = vb(ii) / 15 * Mb
        Next

        ' dd is the pixels per scaled unit, chosen so the full height vaf(7) fills about five
        ' sixths of the client height: dd*vaf(7) = height*10/va(7) * va(7)/12 = height*10/12.
        ' Example: a client height of 480 and va(7) = 1500 give dd = 3.2 and a section 400 px
        ' tall, running from y = 40 to y = 440 about H = 240.
        dd = Pic_gm.ClientRectangle.Height / va(7) * 10
        ' The cap keeps short sections from being blown up. For example, va(7) = 900 in a 480 px
        ' box would give 5.33, which becomes 4.5, so the section is 4.5*75 = 337.5 px tall. A zero
        ' va(7) with a positive height yields an infinite ratio, which the cap also turns into
        ' 4.5.
        If dd >= 4.5 Then dd = 4.5

        ' 変断面(T11 m or t12 m )の判定
        LPcs = 0
        ' LPcs counts how many of the five void values 11, 12, 15, 16 and 17 differ between Horo_T
        ' and the record, from 0 to 5, and it is counted only when sw_Hrs_FLG is nonzero. Any
        ' nonzero count switches to split mode. In split mode the right half shows the record and
        ' the left half the Horo_T values, with a shaded left half, half-void outlines, mirrored
        ' void dimensions and corner captions. The test uses the scaled Single copies.
        If sw_Hrs_FLG <> 0 Then
            If vbf(11) <> vaf(11) Then LPcs += 1
            If vbf(12) <> vaf(12) Then LPcs += 1
            If vbf(15) <> vaf(15) Then LPcs += 1
            If vbf(16) <> vaf(16) Then LPcs += 1
            If vbf(17) <> vaf(17) Then LPcs += 1
        End If

        '--------------------   Ｊオフセットへの描画処理 ------------------------------ 
        '// BOXホロー桁の橋軸直角方向図

        ' ★　仮想値を陰の位置に表示。Ｌ板をＧＲＹで描き、Ｒ板を黒で重ね書きする
        ' T3 右側面図の描画
        '-------------------  図の右表面の描画 --------------------------------------
        ReDim x1(7)
        ' The outer outline is built from eight points, starting at the lower-left on screen. The
        ' lower edge has width vaf(10) and rises vertically by vaf(5) at both ends. On the right a
        ' sloped edge climbs a further vaf(4) to the vaf(0) end, and the upper edge has width
        ' vaf(0). On the left the slope ends vaf(3) below the upper edge, so the two sides match
        ' only when vaf(3) + vaf(4) + vaf(5) = vaf(7). The derivation of PC(3) gives this for
        ' Horo_T, while the record's va(3) is used as entered.
        x1(0).X = L - (dd * vaf(10) / 2)
        x1(0).Y = H + (dd * vaf(7) / 2)
        x1(1).X = L + (dd * vaf(10) / 2)
        x1(1).Y = H + (dd * vaf(7) / 2)
        x1(2).X = L + (dd * vaf(10) / 2)
        x1(2).Y = H + (dd * vaf(7) / 2) - (dd * vaf(5))
        x1(3).X = L + (dd * vaf(0) / 2)
        x1(3).Y = H + (dd * vaf(7) / 2) - (dd * (vaf(5) + vaf(4)))
        x1(4).X = L + (dd * vaf(0) / 2)
        x1(4).Y = H - (dd * vaf(7) / 2)
        x1(5).X = L - (dd * vaf(0) / 2)
        x1(5).Y = H - (dd * vaf(7) / 2)
        x1(6).X = L - (dd * vaf(0) / 2)
        x1(6).Y = H - (dd * vaf(7) / 2) + (dd * vaf(3))
        x1(7).X = L - (dd * vaf(10) / 2)
        x1(7).Y = H + (dd * vaf(7) / 2) - (dd * vaf(5))
        '----------------------d5-------------------
        Pic_bm.FillPolygon(Brushes.DarkGray, x1)
        '----------------------d5-------------------
        '---------------------- 図の右面の変断面時の描画 -------------------------------
        If LPcs <> 0 Then
            ' Split mode refills the left half, from x = L outward, in SlateGray using the same
            ' left-side vertices. This marks that half as the Horo_T side, while the right half
            ' keeps the DarkGray fill.
            ReDim x1(5)                            ' 役不足、多少の仮想値が残る部分を描画
            x1(0).X = L
            x1(0).Y = H + (dd * vaf(7) / 2)
            x1(1).X = L - (dd * vaf(10) / 2)
            x1(1).Y = H + (dd * vaf(7) / 2)
            x1(2).X = L - (dd * vaf(10) / 2)
            x1(2).Y = H + (dd * vaf(7) / 2) - (dd * vaf(5))
            x1(3).X = L - (dd * vaf(0) / 2)
            x1(3).Y = H - (dd * vaf(7) / 2) + (dd * vaf(3))
            x1(4).X = L - (dd * vaf(0) / 2)
            x1(4).Y = H - (dd * vaf(7) / 2)
            x1(5).X = L
            x1(5).Y = H - (dd * vaf(7) / 2)
            Pic_bm.FillPolygon(Brushes.SlateGray, x1)
        End If
        '----------------------------------------------------------------
        '------------------------- 図のステージの輪郭線描画 --------------------------------
        ReDim x1(7)
        ' The same eight vertices as the fill are now stroked in white. DrawPolygon closes the
        ' last vertex back to the first, so the shape needs no repeated start point.
        x1(0).X = L - (dd * vaf(10) / 2)
        x1(0).Y = H + (dd * vaf(7) / 2)
        x1(1).X = L + (dd * vaf(10) / 2)
        x1(1).Y = H + (dd * vaf(7) / 2)
        x1(2).X = L + (dd * vaf(10) / 2)
        x1(2).Y = H + (dd * vaf(7) / 2) - (dd * vaf(5))
        x1(3).X = L + (dd * vaf(0) / 2)
        x1(3).Y = H + (dd * vaf(7) / 2) - (dd * (vaf(5) + vaf(4)))
        x1(4).X = L + (dd * vaf(0) / 2)
        x1(4).Y = H - (dd * vaf(7) / 2)
        x1(5).X = L - (dd * vaf(0) / 2)
        x1(5).Y = H - (dd * vaf(7) / 2)
        x1(6).X = L - (dd * vaf(0) / 2)
        x1(6).Y = H - (dd * vaf(7) / 2) + (dd * vaf(3))
        x1(7).X = L - (dd * vaf(10) / 2)
        x1(7).Y = H + (dd * vaf(7) / 2) - (dd * vaf(5))
        Pic_bm.DrawPolygon(Pens.White, x1)
        '---------------------- 変断面部分のステージ外形線描画 -------------------------------
        If LPcs <> 0 Then
            ' Split mode builds only the right half of the record's void, as five points. It
            ' starts at the centre apex vaf(11) above the lower edge and runs out to the wall at
            ' height vaf(11)+vaf(12). The wall stands vaf(13) in from the vaf(0) end and is
            ' followed upward to vaf(15)+vaf(16) below the upper edge. A corner then moves vaf(15)
            ' across and vaf(15) up, and the top at vaf(16) below the upper edge returns to x = L.
            ReDim x2(4)                            ' 必要な外形線描画
            x2(0).X = L
            x2(0).Y = H + (dd * vaf(7) / 2) - (dd * vaf(11))
            x2(1).X = L + (dd * vaf(0) / 2) - (dd * vaf(13))
            x2(1).Y = H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12)))
            x2(2).X = L + (dd * vaf(0) / 2) - (dd * vaf(13))
            x2(2).Y = H - (dd * vaf(7) / 2) + (dd * (vaf(16) + vaf(15)))
            x2(3).X = L + (dd * vaf(0) / 2) - (dd * (vaf(13) + vaf(15)))
            x2(3).Y = H - (dd * vaf(7) / 2) + (dd * vaf(16))
            x2(4).X = L
            x2(4).Y = H - (dd * vaf(7) / 2) + (dd * vaf(16))
        Else                            '  段毎の輪郭線の変化を出す為
            ' The uniform case builds the whole void as seven points, symmetric about x = L: the
            ' centre apex, both walls vaf(13) in from the vaf(0) ends, both 45-degree top corners
            ' and the top edge. Because the apex sits below the wall bottoms on screen, the void's
            ' lower boundary is a shallow V whose rise is vaf(12).
            ReDim x2(6)
            x2(0).X = L
            x2(0).Y = H + (dd * vaf(7) / 2) - (dd * vaf(11))
            x2(1).X = L + (dd * vaf(0) / 2) - (dd * vaf(13))
            x2(1).Y = H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12)))
            x2(2).X = L + (dd * vaf(0) / 2) - (dd * vaf(13))
            x2(2).Y = H - (dd * vaf(7) / 2) + (dd * (vaf(16) + vaf(15)))
            x2(3).X = L + (dd * vaf(0) / 2) - (dd * (vaf(13) + vaf(15)))
            x2(3).Y = H - (dd * vaf(7) / 2) + (dd * vaf(16))
            x2(4).X = L - (dd * vaf(0) / 2) + (dd * (vaf(13) + vaf(15)))
            x2(4).Y = H - (dd * vaf(7) / 2) + (dd * vaf(16))
            x2(5).X = L - (dd * vaf(0) / 2) + (dd * vaf(13))
            x2(5).Y = H - (dd * vaf(7) / 2) + (dd * (vaf(16) + vaf(15)))
            x2(6).X = L - (dd * vaf(0) / 2) + (dd * vaf(13))
            x2(6).Y = H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12)))
        End If
        '----------------------------------------------------------------
        '----------------------------- パネルの３角の描画 -----------------------------------
        ReDim x3(4)
        ' x3 is the left half of the void built from the Horo_T values (vbf), but placed against
        ' the record's frame through vaf(0) and vaf(7). This lets both half-voids share one outer
        ' box for comparison. It is drawn only when LPcs is nonzero.
        x3(0).X = L
        x3(0).Y = H - (dd * vaf(7) / 2) + (dd * vbf(16))
        x3(1).X = L - (dd * vaf(0) / 2) + (dd * (vbf(13) + vbf(15)))
        x3(1).Y = H - (dd * vaf(7) / 2) + (dd * vbf(16))
        x3(2).X = L - (dd * vaf(0) / 2) + (dd * vbf(13))
        x3(2).Y = H - (dd * vaf(7) / 2) + (dd * (vbf(16) + vbf(15)))
        x3(3).X = L - (dd * vaf(0) / 2) + (dd * vbf(13))
        x3(3).Y = H + (dd * vaf(7) / 2) - (dd * (vbf(11) + vbf(12)))
        x3(4).X = L
        x3(4).Y = H + (dd * vaf(7) / 2) - (dd * vbf(11))
        ' The record's void is drawn only when all five void values are positive. If any of them
        ' is zero or negative, the section stays solid gray with no hole.
        If vaf(11) > 0 And vaf(12) > 0 And vaf(15) > 0 And vaf(16) > 0 And vaf(17) > 0 Then
            Pic_bm.FillPolygon(Brushes.Black, x2)              '外形線内の塗潰し
            If LPcs = 0 Then                                    ' スパンが、段毎に同じである間は、外形線を描く
                Pic_bm.DrawPolygon(Pens.White, x2)                '外形線描画
            Else                                                ' 段毎のスパンが異なった場合、必要な箇所のみを描画する
                ' This draws an open polyline: the closing segment from the last point back to the
                ' first, which would lie on the centre line, is left out. The right half-void
                ' therefore meets the left half without a dividing line.
                For ii = 0 To x2.Length - 2
                    Pic_bm.DrawLine(Pens.White, x2(ii), x2(ii + 1))
                Next
            End If
        End If

        ' The Horo_T half-void follows the same all-positive rule, applied to vbf. It is filled
        ' black and stroked as an open polyline, so no line is drawn down x = L here either.
        If LPcs <> 0 AndAlso (vbf(11) > 0 And vbf(12) > 0 And vbf(15) > 0 And vbf(16) > 0 And vbf(17) > 0) Then
            Pic_bm.FillPolygon(Brushes.Black, x3)              '外形線内の塗潰し
            For ii = 0 To x3.Length - 2
                Pic_bm.DrawLine(Pens.White, x3(ii), x3(ii + 1))
            Next
        End If

        'd9----------------------------- ＰＣ鋼棒の描画 -----------------------------------
        Dim PcNum As Single = Blgdata.Jobuko.PC.Horo(i).Np
        ' Radius in pixels of each bar circle, giving 5 px circles regardless of dd.
        hopnum = 2.5
        ' PcNum comes from the record's Np. With 0 the loop body does not run and no circles are
        ' drawn.
        For ii = 0 To PcNum - 1
            d_p = Blgdata.Jobuko.PC.Horo(i).PCK(ii).X
            h_m = Blgdata.Jobuko.PC.Horo(i).PCK(ii).Y
            ' X and Y use the same value/12 scaling as the section, so they line up with the
            ' outline when multiplied by dd.
            d_p = d_p / 15 * Mb
            h_m = h_m / 15 * Mb
            For jj = 0 To 1
                ' Each bar is drawn twice, mirrored about L: jj = 0 gives (-1)^0 = 1, placing it
                ' right of L, and jj = 1 gives -1, placing it left. X is the horizontal offset
                ' from the centre line and Y the height above the lower edge on screen. The corner
                ' is shifted back by the radius so the circle is centred on that point. Example: X
                ' = 300 with dd = 3.2 gives 300/12*3.2 = 80 px on either side of L.
                Pic_bm.FillEllipse(Brushes.White _
                        , CSng(L + (dd * d_p * ((-1) ^ jj))) - hopnum _
                                                    , (H + (dd * vaf(7) / 2)) - (dd * h_m) - hopnum _
                                                                             , hopnum * 2 _
                                                                             , hopnum * 2)
            Next
        Next

        ' lr is a text-placement metric equal to 8/15*1.25, about 0.667. Longes/2*lr*10 shifts a
        ' label left by about 3.33 px per character to centre it. lr*20, about 13.3 px, lifts text
        ' above its line, and lr*10, about 6.7 px, centres text vertically on a point. Example:
        ' "1200" has 4 characters, so it starts 13.3 px left of its intended centre.
        lr = 8 / 15 * Mb
        '-----------------------------  寸法の表示 ---------------------------------------
        '--------------------- T1-1 上部の寸法ライン描画 -----------------------------
        Moji = Format(va(10), "##0")
        Longes = Len(Moji)
        Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L) - ((Longes / 2) * lr * 10) _
                                                    , H + (dd * vaf(7) / 2) + 40 - (lr * 20))
        ' Extension lines drop from both ends of the vaf(10) edge, running from 7 to 47 px below
        ' it. This makes them cross both the 20 px and the 40 px dimension lines.
        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2), H + (dd * vaf(7) / 2) + 7 _
                                                , L - (dd * vaf(10) / 2), H + (dd * vaf(7) / 2) + 47)
        Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2), H + (dd * vaf(7) / 2) + 7 _
                                                , L + (dd * vaf(10) / 2), H + (dd * vaf(7) / 2) + 47)

        If va(06) > 0 And va(08) > 0 And va(09) > 0 Then
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2), H + (dd * vaf(7) / 2) + 20 _
                                                    , L + (dd * vaf(10) / 2), H + (dd * vaf(7) / 2) + 20)
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2), H + (dd * vaf(7) / 2) + 20 _
                                                    , L - (dd * vaf(10) / 2) + ay, H + (dd * vaf(7) / 2) + 20 + ax)
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2), H + (dd * vaf(7) / 2) + 20 _
                                                    , L - (dd * vaf(10) / 2) + ay, H + (dd * vaf(7) / 2) + 20 - ax)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2), H + (dd * vaf(7) / 2) + 20 _
                                                    , L + (dd * vaf(10) / 2) - ay, H + (dd * vaf(7) / 2) + 20 + ax)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2), H + (dd * vaf(7) / 2) + 20 _
                                                    , L + (dd * vaf(10) / 2) - ay, H + (dd * vaf(7) / 2) + 20 - ax)
        End If
        ' Overall line at 40 px. At each end, two short strokes offset by ay along the line and
        ' ±ax across it form the arrowhead. The same pattern recurs throughout, with the two
        ' offsets swapped for vertical lines.
        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2), H + (dd * vaf(7) / 2) + 40 _
                                                , L + (dd * vaf(10) / 2), H + (dd * vaf(7) / 2) + 40)
        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2), H + (dd * vaf(7) / 2) + 40 _
                                                , L - (dd * vaf(10) / 2) + ay, H + (dd * vaf(7) / 2) + 40 + ax)
        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2), H + (dd * vaf(7) / 2) + 40 _
                                                , L - (dd * vaf(10) / 2) + ay, H + (dd * vaf(7) / 2) + 40 - ax)
        Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2), H + (dd * vaf(7) / 2) + 40 _
                                                , L + (dd * vaf(10) / 2) - ay, H + (dd * vaf(7) / 2) + 40 + ax)
        Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2), H + (dd * vaf(7) / 2) + 40 _
                                                , L + (dd * vaf(10) / 2) - ay, H + (dd * vaf(7) / 2) + 40 - ax)
        ' Symmetric split: when twice va(6)+va(8)+va(9) exactly equals va(10), the edge reads 6,
        ' 8, 9 | 9, 8, 6 from left to right, with ticks on both sides and at the centre. Example:
        ' va(10) = 1000, va(6) = 100, va(8) = 200 and va(9) = 200 give 2*500 = 1000, so this
        ' branch is taken. The test compares the raw Doubles.
        If 2 * (va(06) + va(08) + va(09)) = va(10) Then
            ' A tick vaf(6) in from the left end runs 7 to 27 px below the edge. It carries a
            ' double arrowhead on the 20 px line because two segments meet there.
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) + (dd * vaf(06)), H + (dd * vaf(7) / 2) + 7 _
                                                    , L - (dd * vaf(10) / 2) + (dd * vaf(06)), H + (dd * vaf(7) / 2) + 27)
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) + (dd * vaf(06)), H + (dd * vaf(7) / 2) + 20 _
                                                    , L - (dd * vaf(10) / 2) + (dd * vaf(06)) + ay, H + (dd * vaf(7) / 2) + 20 + ax)
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) + (dd * vaf(06)), H + (dd * vaf(7) / 2) + 20 _
                                                    , L - (dd * vaf(10) / 2) + (dd * vaf(06)) + ay, H + (dd * vaf(7) / 2) + 20 - ax)
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) + (dd * vaf(06)), H + (dd * vaf(7) / 2) + 20 _
                                                    , L - (dd * vaf(10) / 2) + (dd * vaf(06)) - ay, H + (dd * vaf(7) / 2) + 20 + ax)
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) + (dd * vaf(06)), H + (dd * vaf(7) / 2) + 20 _
                                                    , L - (dd * vaf(10) / 2) + (dd * vaf(06)) - ay, H + (dd * vaf(7) / 2) + 20 - ax)
            ' va(6) is labelled at the middle of both outer segments, at left end + vaf(6)/2 and
            ' right end - vaf(6)/2.
            Moji = Format(va(06), "##0")
            Longes = Len(Moji)
            Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L - (dd * vaf(10) / 2)) + ((dd * vaf(06) / 2)) - ((Longes / 2) * lr * 10) _
                                                        , H + (dd * vaf(7) / 2) + 20 - (lr * 20))
            Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L + (dd * vaf(10) / 2)) - ((dd * vaf(06) / 2)) - ((Longes / 2) * lr * 10) _
                                                        , H + (dd * vaf(7) / 2) + 20 - (lr * 20))
            ' The tick where the va(8) segment ends is at vaf(6)+vaf(8) in from the left end.
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) + (dd * (vaf(06) + vaf(08))), H + (dd * vaf(7) / 2) + 7 _
                                                    , L - (dd * vaf(10) / 2) + (dd * (vaf(06) + vaf(08))), H + (dd * vaf(7) / 2) + 27)
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) + (dd * (vaf(06) + vaf(08))), H + (dd * vaf(7) / 2) + 20 _
                                                    , L - (dd * vaf(10) / 2) + (dd * (vaf(06) + vaf(08))) + ay, H + (dd * vaf(7) / 2) + 20 + ax)
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) + (dd * (vaf(06) + vaf(08))), H + (dd * vaf(7) / 2) + 20 _
                                                    , L - (dd * vaf(10) / 2) + (dd * (vaf(06) + vaf(08))) + ay, H + (dd * vaf(7) / 2) + 20 - ax)
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) + (dd * (vaf(06) + vaf(08))), H + (dd * vaf(7) / 2) + 20 _
                                                    , L - (dd * vaf(10) / 2) + (dd * (vaf(06) + vaf(08))) - ay, H + (dd * vaf(7) / 2) + 20 + ax)
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) + (dd * (vaf(06) + vaf(08))), H + (dd * vaf(7) / 2) + 20 _
                                                    , L - (dd * vaf(10) / 2) + (dd * (vaf(06) + vaf(08))) - ay, H + (dd * vaf(7) / 2) + 20 - ax)
            ' The value is assigned without Format, so it gets the default Double-to-String
            ' conversion. A whole number prints the same as "##0", while a fractional one keeps
            ' its decimals.
            Moji = va(08)
            Longes = Len(Moji)
            Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L - (dd * vaf(10) / 2)) + (dd * vaf(06)) + ((dd * vaf(08)) / 2) - ((Longes / 2) * lr * 10) _
                                                        , H + (dd * vaf(7) / 2) + 20 - (lr * 20))
            Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L + (dd * vaf(10) / 2)) - (dd * vaf(06)) - ((dd * vaf(08)) / 2) - ((Longes / 2) * lr * 10) _
                                                        , H + (dd * vaf(7) / 2) + 20 - (lr * 20))
            ' The centre tick at x = L appears only in this symmetric case and splits the middle
            ' span into two va(9) segments.
            Pic_bm.DrawLine(Pens.White, L, H + (dd * vaf(7) / 2) + 7 _
                    , L, H + (dd * vaf(7) / 2) + 27)
            Pic_bm.DrawLine(Pens.White, L, H + (dd * vaf(7) / 2) + 20 _
                                        , L + ay, H + (dd * vaf(7) / 2) + 20 + ax)
            Pic_bm.DrawLine(Pens.White, L, H + (dd * vaf(7) / 2) + 20 _
                                        , L + ay, H + (dd * vaf(7) / 2) + 20 - ax)
            Pic_bm.DrawLine(Pens.White, L, H + (dd * vaf(7) / 2) + 20 _
                                        , L - ay, H + (dd * vaf(7) / 2) + 20 + ax)
            Pic_bm.DrawLine(Pens.White, L, H + (dd * vaf(7) / 2) + 20 _
                                        , L - ay, H + (dd * vaf(7) / 2) + 20 - ax)
            Moji = va(09)
            Longes = Len(Moji)
            ' va(9) is centred at L - vaf(9)/2 and L + vaf(9)/2, the midpoints of the two centre
            ' segments.
            Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L) - ((dd * vaf(09) / 2)) - ((Longes / 2) * lr * 10) _
                                                    , H + (dd * vaf(7) / 2) + 20 - (lr * 20))
            Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L) + ((dd * vaf(09) / 2)) - ((Longes / 2) * lr * 10) _
                                                    , H + (dd * vaf(7) / 2) + 20 - (lr * 20))
            ' The right-hand ticks mirror the left ones: vaf(6) and then vaf(6)+vaf(8) in from the
            ' right end.
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) - (dd * vaf(06)), H + (dd * vaf(7) / 2) + 7 _
                                        , L + (dd * vaf(10) / 2) - (dd * vaf(06)), H + (dd * vaf(7) / 2) + 27)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) - (dd * vaf(06)), H + (dd * vaf(7) / 2) + 20 _
                                        , L + (dd * vaf(10) / 2) - (dd * vaf(06)) + ay, H + (dd * vaf(7) / 2) + 20 + ax)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) - (dd * vaf(06)), H + (dd * vaf(7) / 2) + 20 _
                                        , L + (dd * vaf(10) / 2) - (dd * vaf(06)) + ay, H + (dd * vaf(7) / 2) + 20 - ax)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) - (dd * vaf(06)), H + (dd * vaf(7) / 2) + 20 _
                                        , L + (dd * vaf(10) / 2) - (dd * vaf(06)) - ay, H + (dd * vaf(7) / 2) + 20 + ax)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) - (dd * vaf(06)), H + (dd * vaf(7) / 2) + 20 _
                                        , L + (dd * vaf(10) / 2) - (dd * vaf(06)) - ay, H + (dd * vaf(7) / 2) + 20 - ax)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) - (dd * (vaf(06) + vaf(08))), H + (dd * vaf(7) / 2) + 7 _
                                        , L + (dd * vaf(10) / 2) - (dd * (vaf(06) + vaf(08))), H + (dd * vaf(7) / 2) + 27)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) - (dd * (vaf(06) + vaf(08))), H + (dd * vaf(7) / 2) + 20 _
                                        , L + (dd * vaf(10) / 2) - (dd * (vaf(06) + vaf(08))) + ay, H + (dd * vaf(7) / 2) + 20 + ax)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) - (dd * (vaf(06) + vaf(08))), H + (dd * vaf(7) / 2) + 20 _
                                        , L + (dd * vaf(10) / 2) - (dd * (vaf(06) + vaf(08))) + ay, H + (dd * vaf(7) / 2) + 20 - ax)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) - (dd * (vaf(06) + vaf(08))), H + (dd * vaf(7) / 2) + 20 _
                                        , L + (dd * vaf(10) / 2) - (dd * (vaf(06) + vaf(08))) - ay, H + (dd * vaf(7) / 2) + 20 + ax)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) - (dd * (vaf(06) + vaf(08))), H + (dd * vaf(7) / 2) + 20 _
                                        , L + (dd * vaf(10) / 2) - (dd * (vaf(06) + vaf(08))) - ay, H + (dd * vaf(7) / 2) + 20 - ax)
        ElseIf va(06) > 0 And va(08) > 0 And va(09) > 0 Then
            ' Otherwise, when the sum does not match va(10), the ticks at vaf(6) and vaf(6)+vaf(8)
            ' from both ends are still drawn but there is no centre tick. The middle span stays
            ' one segment labelled va(9) at L. Example: va(10) = 1000 with va(6) = 100, va(8) =
            ' 200 and va(9) = 400 gives 1400, not 1000, so drawing lands here.
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) + (dd * vaf(06)), H + (dd * vaf(7) / 2) + 7 _
                                                    , L - (dd * vaf(10) / 2) + (dd * vaf(06)), H + (dd * vaf(7) / 2) + 27)
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) + (dd * vaf(06)), H + (dd * vaf(7) / 2) + 20 _
                                                    , L - (dd * vaf(10) / 2) + (dd * vaf(06)) + ay, H + (dd * vaf(7) / 2) + 20 + ax)
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) + (dd * vaf(06)), H + (dd * vaf(7) / 2) + 20 _
                                                    , L - (dd * vaf(10) / 2) + (dd * vaf(06)) + ay, H + (dd * vaf(7) / 2) + 20 - ax)
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) + (dd * vaf(06)), H + (dd * vaf(7) / 2) + 20 _
                                                    , L - (dd * vaf(10) / 2) + (dd * vaf(06)) - ay, H + (dd * vaf(7) / 2) + 20 + ax)
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) + (dd * vaf(06)), H + (dd * vaf(7) / 2) + 20 _
                                                    , L - (dd * vaf(10) / 2) + (dd * vaf(06)) - ay, H + (dd * vaf(7) / 2) + 20 - ax)
            Moji = Format(va(06), "##0")
            Longes = Len(Moji)
            Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L - (dd * vaf(10) / 2)) + ((dd * vaf(06) / 2)) - ((Longes / 2) * lr * 10) _
                                                        , H + (dd * vaf(7) / 2) + 20 - (lr * 20))
            Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L + (dd * vaf(10) / 2)) - ((dd * vaf(06) / 2)) - ((Longes / 2) * lr * 10) _
                                                        , H + (dd * vaf(7) / 2) + 20 - (lr * 20))
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) + (dd * (vaf(06) + vaf(08))), H + (dd * vaf(7) / 2) + 7 _
                                                    , L - (dd * vaf(10) / 2) + (dd * (vaf(06) + vaf(08))), H + (dd * vaf(7) / 2) + 27)
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) + (dd * (vaf(06) + vaf(08))), H + (dd * vaf(7) / 2) + 20 _
                                                    , L - (dd * vaf(10) / 2) + (dd * (vaf(06) + vaf(08))) + ay, H + (dd * vaf(7) / 2) + 20 + ax)
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) + (dd * (vaf(06) + vaf(08))), H + (dd * vaf(7) / 2) + 20 _
                                                    , L - (dd * vaf(10) / 2) + (dd * (vaf(06) + vaf(08))) + ay, H + (dd * vaf(7) / 2) + 20 - ax)
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) + (dd * (vaf(06) + vaf(08))), H + (dd * vaf(7) / 2) + 20 _
                                                    , L - (dd * vaf(10) / 2) + (dd * (vaf(06) + vaf(08))) - ay, H + (dd * vaf(7) / 2) + 20 + ax)
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) + (dd * (vaf(06) + vaf(08))), H + (dd * vaf(7) / 2) + 20 _
                                                    , L - (dd * vaf(10) / 2) + (dd * (vaf(06) + vaf(08))) - ay, H + (dd * vaf(7) / 2) + 20 - ax)
            Moji = va(08)
            Longes = Len(Moji)
            Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L - (dd * vaf(10) / 2)) + (dd * vaf(06)) + ((dd * vaf(08)) / 2) - ((Longes / 2) * lr * 10) _
                                                        , H + (dd * vaf(7) / 2) + 20 - (lr * 20))
            Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L + (dd * vaf(10) / 2)) - (dd * vaf(06)) - ((dd * vaf(08)) / 2) - ((Longes / 2) * lr * 10) _
                                                        , H + (dd * vaf(7) / 2) + 20 - (lr * 20))
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) - (dd * vaf(06)), H + (dd * vaf(7) / 2) + 7 _
                    , L + (dd * vaf(10) / 2) - (dd * vaf(06)), H + (dd * vaf(7) / 2) + 27)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) - (dd * vaf(06)), H + (dd * vaf(7) / 2) + 20 _
                                        , L + (dd * vaf(10) / 2) - (dd * vaf(06)) + ay, H + (dd * vaf(7) / 2) + 20 + ax)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) - (dd * vaf(06)), H + (dd * vaf(7) / 2) + 20 _
                                        , L + (dd * vaf(10) / 2) - (dd * vaf(06)) + ay, H + (dd * vaf(7) / 2) + 20 - ax)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) - (dd * vaf(06)), H + (dd * vaf(7) / 2) + 20 _
                                        , L + (dd * vaf(10) / 2) - (dd * vaf(06)) - ay, H + (dd * vaf(7) / 2) + 20 + ax)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) - (dd * vaf(06)), H + (dd * vaf(7) / 2) + 20 _
                                        , L + (dd * vaf(10) / 2) - (dd * vaf(06)) - ay, H + (dd * vaf(7) / 2) + 20 - ax)
            Moji = va(09)
            Longes = Len(Moji)
            ' There is a single va(9) label centred on L, in contrast to the two half labels of
            ' the symmetric branch.
            Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L) - ((Longes / 2) * lr * 10) _
                                                        , H + (dd * vaf(7) / 2) + 20 - (lr * 20))
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) - (dd * (vaf(06) + vaf(08))), H + (dd * vaf(7) / 2) + 7 _
                                        , L + (dd * vaf(10) / 2) - (dd * (vaf(06) + vaf(08))), H + (dd * vaf(7) / 2) + 27)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) - (dd * (vaf(06) + vaf(08))), H + (dd * vaf(7) / 2) + 20 _
                                        , L + (dd * vaf(10) / 2) - (dd * (vaf(06) + vaf(08))) + ay, H + (dd * vaf(7) / 2) + 20 + ax)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) - (dd * (vaf(06) + vaf(08))), H + (dd * vaf(7) / 2) + 20 _
                                        , L + (dd * vaf(10) / 2) - (dd * (vaf(06) + vaf(08))) + ay, H + (dd * vaf(7) / 2) + 20 - ax)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) - (dd * (vaf(06) + vaf(08))), H + (dd * vaf(7) / 2) + 20 _
                                        , L + (dd * vaf(10) / 2) - (dd * (vaf(06) + vaf(08))) - ay, H + (dd * vaf(7) / 2) + 20 + ax)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) - (dd * (vaf(06) + vaf(08))), H + (dd * vaf(7) / 2) + 20 _
                                        , L + (dd * vaf(10) / 2) - (dd * (vaf(06) + vaf(08))) - ay, H + (dd * vaf(7) / 2) + 20 - ax)
        End If

        '----------------------------- 下段部分の寸法記入 -----------------------------------
        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(00) / 2), H - (dd * vaf(7) / 2) - 7 _
                                        , L - (dd * vaf(00) / 2), H - (dd * vaf(7) / 2) - 47)
        Pic_bm.DrawLine(Pens.White, L + (dd * vaf(00) / 2), H - (dd * vaf(7) / 2) - 7 _
                                        , L + (dd * vaf(00) / 2), H - (dd * vaf(7) / 2) - 47)
        If va(01) > 0 And va(02) > 0 Then
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(00) / 2), H - (dd * vaf(7) / 2) - 20 _
                                         , L + (dd * vaf(00) / 2), H - (dd * vaf(7) / 2) - 20)
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(00) / 2), H - (dd * vaf(7) / 2) - 20 _
                                         , L - (dd * vaf(00) / 2) + ay, H - (dd * vaf(7) / 2) - 20 + ax)
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(00) / 2), H - (dd * vaf(7) / 2) - 20 _
                                         , L - (dd * vaf(00) / 2) + ay, H - (dd * vaf(7) / 2) - 20 - ax)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(00) / 2), H - (dd * vaf(7) / 2) - 20 _
                                        , L + (dd * vaf(00) / 2) - ay, H - (dd * vaf(7) / 2) - 20 + ax)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(00) / 2), H - (dd * vaf(7) / 2) - 20 _
                                        , L + (dd * vaf(00) / 2) - ay, H - (dd * vaf(7) / 2) - 20 - ax)


            ' A tick at L - vaf(1)/2 carries a double arrowhead because the va(2) and va(1)
            ' segments meet there. The next group mirrors it at L + vaf(1)/2.
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(01) / 2), H - (dd * vaf(7) / 2) - 7 _
                                        , L - (dd * vaf(01) / 2), H - (dd * vaf(7) / 2) - 27)
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(01) / 2), H - (dd * vaf(7) / 2) - 20 _
                                        , L - (dd * vaf(01) / 2) + ay, H - (dd * vaf(7) / 2) - 20 + ax)
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(01) / 2), H - (dd * vaf(7) / 2) - 20 _
                                        , L - (dd * vaf(01) / 2) + ay, H - (dd * vaf(7) / 2) - 20 - ax)
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(01) / 2), H - (dd * vaf(7) / 2) - 20 _
                                        , L - (dd * vaf(01) / 2) - ay, H - (dd * vaf(7) / 2) - 20 + ax)
            Pic_bm.DrawLine(Pens.White, L - (dd * vaf(01) / 2), H - (dd * vaf(7) / 2) - 20 _
                                        , L - (dd * vaf(01) / 2) - ay, H - (dd * vaf(7) / 2) - 20 - ax)


            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(01) / 2), H - (dd * vaf(7) / 2) - 7 _
                                        , L + (dd * vaf(01) / 2), H - (dd * vaf(7) / 2) - 27)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(01) / 2), H - (dd * vaf(7) / 2) - 20 _
                                        , L + (dd * vaf(01) / 2) + ay, H - (dd * vaf(7) / 2) - 20 + ax)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(01) / 2), H - (dd * vaf(7) / 2) - 20 _
                                        , L + (dd * vaf(01) / 2) + ay, H - (dd * vaf(7) / 2) - 20 - ax)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(01) / 2), H - (dd * vaf(7) / 2) - 20 _
                                        , L + (dd * vaf(01) / 2) - ay, H - (dd * vaf(7) / 2) - 20 + ax)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(01) / 2), H - (dd * vaf(7) / 2) - 20 _
                                        , L + (dd * vaf(01) / 2) - ay, H - (dd * vaf(7) / 2) - 20 - ax)
            Moji = Format(va(01), "##0")
            Longes = Len(Moji)
            ' va(1) is centred on L because its span is symmetric about the centre line.
            Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L) - ((Longes / 2) * lr * 10) _
                                                        , H - (dd * vaf(7) / 2) - 20 - (lr * 20))
            Moji = Format(va(02), "##0")
            Longes = Len(Moji)
            ' va(2) is labelled vaf(2)/2 in from each vaf(0) end. Its placement does not depend on
            ' whether va(1) + 2*va(2) adds up to va(0).
            Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L - (dd * vaf(00) / 2)) + ((dd * vaf(02) / 2)) - ((Longes / 2) * lr * 10) _
                                                        , H - (dd * vaf(7) / 2) - 20 - (lr * 20))
            Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L + (dd * vaf(00) / 2)) - ((dd * vaf(02) / 2)) - ((Longes / 2) * lr * 10) _
                                                        , H - (dd * vaf(7) / 2) - 20 - (lr * 20))
        End If
        ' The overall upper width va(0) is placed over the 40 px line and drawn whether or not the
        ' split above was.
        Moji = Format(va(00), "##0")
        Longes = Len(Moji)
        Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L) - ((Longes / 2) * lr * 10) _
                                                    , H - (dd * vaf(7) / 2) - 40 - (lr * 20))
        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(00) / 2), H - (dd * vaf(7) / 2) - 40 _
                                        , L + (dd * vaf(00) / 2), H - (dd * vaf(7) / 2) - 40)
        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(00) / 2), H - (dd * vaf(7) / 2) - 40 _
                                        , L - (dd * vaf(00) / 2) + ay, H - (dd * vaf(7) / 2) - 40 + ax)
        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(00) / 2), H - (dd * vaf(7) / 2) - 40 _
                                        , L - (dd * vaf(00) / 2) + ay, H - (dd * vaf(7) / 2) - 40 - ax)
        Pic_bm.DrawLine(Pens.White, L + (dd * vaf(00) / 2), H - (dd * vaf(7) / 2) - 40 _
                                        , L + (dd * vaf(00) / 2) - ay, H - (dd * vaf(7) / 2) - 40 + ax)
        Pic_bm.DrawLine(Pens.White, L + (dd * vaf(00) / 2), H - (dd * vaf(7) / 2) - 40 _
                                        , L + (dd * vaf(00) / 2) - ay, H - (dd * vaf(7) / 2) - 40 - ax)

        '----------------------------- 左側部分の寸法記入 -----------------------------------
        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) - 7, H + (dd * vaf(7) / 2) _
                              , L - (dd * vaf(10) / 2) - 47, H + (dd * vaf(7) / 2))
        ' These are the left-side extension lines at the two horizontal edges. The lower one
        ' starts 7 px outside the vaf(10) end and the upper one 7 px outside the vaf(0) end. Both
        ' run to 47 px beyond the vaf(10) end, so they reach both vertical dimension lines.
        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(0) / 2) - 7, H - (dd * vaf(7) / 2) _
                              , L - (dd * vaf(10) / 2) - 47, H - (dd * vaf(7) / 2))

        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) - 20, H - (dd * vaf(7) / 2) _
                              , L - (dd * vaf(10) / 2) - 20, H + (dd * vaf(7) / 2))
        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) - 20, H - (dd * vaf(7) / 2) _
                              , L - (dd * vaf(10) / 2) - 20 + ax, H - (dd * vaf(7) / 2) + ay)
        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) - 20, H - (dd * vaf(7) / 2) _
                              , L - (dd * vaf(10) / 2) - 20 - ax, H - (dd * vaf(7) / 2) + ay)
        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) - 20, H + (dd * vaf(7) / 2) _
                              , L - (dd * vaf(10) / 2) - 20 + ax, H + (dd * vaf(7) / 2) - ay)
        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) - 20, H + (dd * vaf(7) / 2) _
                              , L - (dd * vaf(10) / 2) - 20 - ax, H + (dd * vaf(7) / 2) - ay)

        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) - 40, H - (dd * vaf(7) / 2) _
                              , L - (dd * vaf(10) / 2) - 40, H + (dd * vaf(7) / 2))
        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) - 40, H - (dd * vaf(7) / 2) _
                              , L - (dd * vaf(10) / 2) - 40 + ax, H - (dd * vaf(7) / 2) + ay)
        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) - 40, H - (dd * vaf(7) / 2) _
                              , L - (dd * vaf(10) / 2) - 40 - ax, H - (dd * vaf(7) / 2) + ay)
        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) - 40, H + (dd * vaf(7) / 2) _
                              , L - (dd * vaf(10) / 2) - 40 + ax, H + (dd * vaf(7) / 2) - ay)
        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) - 40, H + (dd * vaf(7) / 2) _
                              , L - (dd * vaf(10) / 2) - 40 - ax, H + (dd * vaf(7) / 2) - ay)
        ' Ticks on the 20 px line sit at vaf(5) above the lower edge and vaf(3) below the upper
        ' edge. They split the height into va(3), va(4) and va(5) from top to bottom on screen;
        ' each starts 7 px from the outline vertex it marks.
        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) - 7, H + (dd * vaf(7) / 2) - (dd * vaf(05)) _
                              , L - (dd * vaf(10) / 2) - 27, H + (dd * vaf(7) / 2) - (dd * vaf(05)))
        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) - 20, H + (dd * vaf(7) / 2) - (dd * vaf(05)) _
                              , L - (dd * vaf(10) / 2) - 20 + ax, H + (dd * vaf(7) / 2) - (dd * vaf(05)) + ay)
        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) - 20, H + (dd * vaf(7) / 2) - (dd * vaf(05)) _
                              , L - (dd * vaf(10) / 2) - 20 - ax, H + (dd * vaf(7) / 2) - (dd * vaf(05)) + ay)
        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) - 20, H + (dd * vaf(7) / 2) - (dd * vaf(05)) _
                      , L - (dd * vaf(10) / 2) - 20 + ax, H + (dd * vaf(7) / 2) - (dd * vaf(05)) - ay)
        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) - 20, H + (dd * vaf(7) / 2) - (dd * vaf(05)) _
                              , L - (dd * vaf(10) / 2) - 20 - ax, H + (dd * vaf(7) / 2) - (dd * vaf(05)) - ay)
        ' This tick starts 7 px outside the vaf(0) end because the point it marks, the end of the
        ' left slope, lies on the vaf(0) side.
        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(00) / 2) - 7, H - (dd * vaf(7) / 2) + (dd * vaf(03)) _
                              , L - (dd * vaf(10) / 2) - 27, H - (dd * vaf(7) / 2) + (dd * vaf(03)))
        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) - 20, H - (dd * vaf(7) / 2) + (dd * vaf(03)) _
                              , L - (dd * vaf(10) / 2) - 20 + ax, H - (dd * vaf(7) / 2) + (dd * vaf(03)) + ay)
        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) - 20, H - (dd * vaf(7) / 2) + (dd * vaf(03)) _
                              , L - (dd * vaf(10) / 2) - 20 - ax, H - (dd * vaf(7) / 2) + (dd * vaf(03)) + ay)
        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) - 20, H - (dd * vaf(7) / 2) + (dd * vaf(03)) _
                              , L - (dd * vaf(10) / 2) - 20 + ax, H - (dd * vaf(7) / 2) + (dd * vaf(03)) - ay)
        Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) - 20, H - (dd * vaf(7) / 2) + (dd * vaf(03)) _
                              , L - (dd * vaf(10) / 2) - 20 - ax, H - (dd * vaf(7) / 2) + (dd * vaf(03)) - ay)

        Moji = Format(va(07), "##0")
        Longes = Len(Moji)
        ' The total height va(7) is right-aligned against the 40 px line, ending about 2 px before
        ' it. It is centred vertically on H; for example, "1500" starts 4*6.67 + 2, about 28.7 px,
        ' left of the line.
        Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L - (dd * vaf(10) / 2)) - 40 - (Longes * lr * 10) - 2 _
                                                        , H - (lr * 10))
        Moji = Format(va(03), "##0")
        ' va(3), va(4) and va(5) sit 2 px right of the 20 px line, each at the midpoint of its own
        ' segment. va(4)'s segment begins where va(3)'s ends, vaf(3) below the upper edge.
        Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L - (dd * vaf(10) / 2)) - 20 + 2 _
                                                        , H - (dd * vaf(7) / 2) + (dd * vaf(03) / 2) - (lr * 10))
        Moji = Format(va(04), "##0")
        Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L - (dd * vaf(10) / 2)) - 20 + 2 _
                                                        , H - (dd * vaf(7) / 2) + (dd * vaf(03)) + (dd * vaf(04) / 2) - (lr * 10))
        Moji = Format(va(05), "##0")
        Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L - (dd * vaf(10) / 2)) - 20 + 2 _
                                                        , H + (dd * vaf(7) / 2) - (dd * vaf(05) / 2) - (lr * 10))
        '------------------------------------------------------------------------------------------------------
        '----------------------------- 右側部分の寸法記入 -----------------------------------
        If va(18) > 0 And va(19) > 0 And va(20) > 0 Then
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) + 7, H + (dd * vaf(7) / 2) _
                                        , L + (dd * vaf(10) / 2) + 47, H + (dd * vaf(7) / 2))
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(00) / 2) + 7, H - (dd * vaf(7) / 2) _
                                        , L + (dd * vaf(10) / 2) + 47, H - (dd * vaf(7) / 2))

            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) + 40, H - (dd * vaf(7) / 2) _
                                        , L + (dd * vaf(10) / 2) + 40, H + (dd * vaf(7) / 2))
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) + 40, H - (dd * vaf(7) / 2) _
                                        , L + (dd * vaf(10) / 2) + 40 + ax, H - (dd * vaf(7) / 2) + ay)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) + 40, H - (dd * vaf(7) / 2) _
                                        , L + (dd * vaf(10) / 2) + 40 - ax, H - (dd * vaf(7) / 2) + ay)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) + 40, H + (dd * vaf(7) / 2) _
                                        , L + (dd * vaf(10) / 2) + 40 + ax, H + (dd * vaf(7) / 2) - ay)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) + 40, H + (dd * vaf(7) / 2) _
                                        , L + (dd * vaf(10) / 2) + 40 - ax, H + (dd * vaf(7) / 2) - ay)
            ' In the three-part case, where va(18)+va(19)+va(20) equals va(7), there are ticks at
            ' vaf(18) below the top and vaf(20) above the bottom, leaving va(19) between them.
            ' Example: va(7) = 1500 split as 300, 900, 300.
            If va(18) + va(19) + va(20) = va(7) Then
                Pic_bm.DrawLine(Pens.White, L + (dd * vaf(00) / 2) + 7, H - (dd * vaf(7) / 2) + (dd * vaf(18)) _
                                            , L + (dd * vaf(10) / 2) + 47, H - (dd * vaf(7) / 2) + (dd * vaf(18)))
                Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) + 40, H - (dd * vaf(7) / 2) + (dd * vaf(18)) _
                                            , L + (dd * vaf(10) / 2) + 40 + ax, H - (dd * vaf(7) / 2) + (dd * vaf(18)) + ay)
                Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) + 40, H - (dd * vaf(7) / 2) + (dd * vaf(18)) _
                                            , L + (dd * vaf(10) / 2) + 40 - ax, H - (dd * vaf(7) / 2) + (dd * vaf(18)) + ay)
                Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) + 40, H - (dd * vaf(7) / 2) + (dd * vaf(18)) _
                                            , L + (dd * vaf(10) / 2) + 40 + ax, H - (dd * vaf(7) / 2) + (dd * vaf(18)) - ay)
                Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) + 40, H - (dd * vaf(7) / 2) + (dd * vaf(18)) _
                                            , L + (dd * vaf(10) / 2) + 40 - ax, H - (dd * vaf(7) / 2) + (dd * vaf(18)) - ay)

                Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) + 7, H + (dd * vaf(7) / 2) - (dd * vaf(20)) _
                                        , L + (dd * vaf(10) / 2) + 47, H + (dd * vaf(7) / 2) - (dd * vaf(20)))
                Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) + 40, H + (dd * vaf(7) / 2) - (dd * vaf(20)) _
                                        , L + (dd * vaf(10) / 2) + 40 + ax, H + (dd * vaf(7) / 2) - (dd * vaf(20)) + ay)
                Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) + 40, H + (dd * vaf(7) / 2) - (dd * vaf(20)) _
                                        , L + (dd * vaf(10) / 2) + 40 - ax, H + (dd * vaf(7) / 2) - (dd * vaf(20)) + ay)
                Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) + 40, H + (dd * vaf(7) / 2) - (dd * vaf(20)) _
                                        , L + (dd * vaf(10) / 2) + 40 + ax, H + (dd * vaf(7) / 2) - (dd * vaf(20)) - ay)
                Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) + 40, H + (dd * vaf(7) / 2) - (dd * vaf(20)) _
                                        , L + (dd * vaf(10) / 2) + 40 - ax, H + (dd * vaf(7) / 2) - (dd * vaf(20)) - ay)

                Moji = Format(va(18), "##0")
                Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L + (dd * vaf(10) / 2)) + 42 _
                                                            , H - (dd * vaf(7) / 2) + (dd * vaf(18) / 2) - (lr * 10))
                Moji = Format(va(19), "##0")
                Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L + (dd * vaf(10) / 2)) + 42 _
                                                    , H - (dd * vaf(7) / 2) + (dd * vaf(18)) + (dd * vaf(19) / 2) - (lr * 10))
                Moji = Format(va(20), "##0")
                Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L + (dd * vaf(10) / 2)) + 42 _
                                                    , H + (dd * vaf(7) / 2) - (dd * vaf(20) / 2) - (lr * 10))
            Else
                ' Otherwise a further tick at vaf(18)+vaf(19) below the top is added. The span
                ' from there down to the va(20) segment is labelled with va(21). Example: va(7) =
                ' 1500 with 300, 600, 300 leaves a 300 px-unit gap carrying the va(21) label.
                Pic_bm.DrawLine(Pens.White, L + (dd * vaf(00) / 2) + 7, H - (dd * vaf(7) / 2) + (dd * vaf(18)) _
                           , L + (dd * vaf(10) / 2) + 47, H - (dd * vaf(7) / 2) + (dd * vaf(18)))
                Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) + 40, H - (dd * vaf(7) / 2) + (dd * vaf(18)) _
                            , L + (dd * vaf(10) / 2) + 40 + ax, H - (dd * vaf(7) / 2) + (dd * vaf(18)) + ay)
                Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) + 40, H - (dd * vaf(7) / 2) + (dd * vaf(18)) _
                            , L + (dd * vaf(10) / 2) + 40 - ax, H - (dd * vaf(7) / 2) + (dd * vaf(18)) + ay)
                Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) + 40, H - (dd * vaf(7) / 2) + (dd * vaf(18)) _
                            , L + (dd * vaf(10) / 2) + 40 + ax, H - (dd * vaf(7) / 2) + (dd * vaf(18)) - ay)
                Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) + 40, H - (dd * vaf(7) / 2) + (dd * vaf(18)) _
                            , L + (dd * vaf(10) / 2) + 40 - ax, H - (dd * vaf(7) / 2) + (dd * vaf(18)) - ay)

                Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) + 7, H + (dd * vaf(7) / 2) - (dd * vaf(20)) _
                        , L + (dd * vaf(10) / 2) + 47, H + (dd * vaf(7) / 2) - (dd * vaf(20)))
                Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) + 40, H + (dd * vaf(7) / 2) - (dd * vaf(20)) _
                            , L + (dd * vaf(10) / 2) + 40 + ax, H + (dd * vaf(7) / 2) - (dd * vaf(20)) + ay)
                Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) + 40, H + (dd * vaf(7) / 2) - (dd * vaf(20)) _
                            , L + (dd * vaf(10) / 2) + 40 - ax, H + (dd * vaf(7) / 2) - (dd * vaf(20)) + ay)
                Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) + 40, H + (dd * vaf(7) / 2) - (dd * vaf(20)) _
                            , L + (dd * vaf(10) / 2) + 40 + ax, H + (dd * vaf(7) / 2) - (dd * vaf(20)) - ay)
                Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) + 40, H + (dd * vaf(7) / 2) - (dd * vaf(20)) _
                            , L + (dd * vaf(10) / 2) + 40 - ax, H + (dd * vaf(7) / 2) - (dd * vaf(20)) - ay)


                Pic_bm.DrawLine(Pens.White, L + (dd * vaf(00) / 2) + 7, H - (dd * vaf(7) / 2) + (dd * (vaf(18) + vaf(19))) _
                            , L + (dd * vaf(10) / 2) + 47, H - (dd * vaf(7) / 2) + (dd * (vaf(18) + vaf(19))))
                Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) + 40, H - (dd * vaf(7) / 2) + (dd * (vaf(18) + vaf(19))) _
                            , L + (dd * vaf(10) / 2) + 40 + ax, H - (dd * vaf(7) / 2) + (dd * (vaf(18) + vaf(19))) + ay)
                Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) + 40, H - (dd * vaf(7) / 2) + (dd * (vaf(18) + vaf(19))) _
                            , L + (dd * vaf(10) / 2) + 40 - ax, H - (dd * vaf(7) / 2) + (dd * (vaf(18) + vaf(19))) + ay)
                Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) + 40, H - (dd * vaf(7) / 2) + (dd * (vaf(18) + vaf(19))) _
                            , L + (dd * vaf(10) / 2) + 40 + ax, H - (dd * vaf(7) / 2) + (dd * (vaf(18) + vaf(19))) - ay)
                Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) + 40, H - (dd * vaf(7) / 2) + (dd * (vaf(18) + vaf(19))) _
                            , L + (dd * vaf(10) / 2) + 40 - ax, H - (dd * vaf(7) / 2) + (dd * (vaf(18) + vaf(19))) - ay)

                Moji = Format(va(18), "##0")
                Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L + (dd * vaf(10) / 2)) + 42 _
                                                            , H - (dd * vaf(7) / 2) + (dd * vaf(18) / 2) - (lr * 10))
                Moji = Format(va(19), "##0")
                Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L + (dd * vaf(10) / 2)) + 42 _
                                                            , H - (dd * vaf(7) / 2) + (dd * vaf(18)) + (dd * vaf(19) / 2) - (lr * 10))
                Moji = Format(va(20), "##0")
                Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L + (dd * vaf(10) / 2)) + 42 _
                                                            , H + (dd * vaf(7) / 2) - (dd * vaf(20) / 2) - (lr * 10))
                Moji = Format(va(21), "##0")
                ' va(21) is centred between the vaf(20) tick and the tick above it, measured up
                ' from the lower edge.
                Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L + (dd * vaf(10) / 2)) + 42 _
                                                            , H + (dd * vaf(7) / 2) - (dd * vaf(20)) - (dd * vaf(21) / 2) - (lr * 10))
            End If
        End If
        '------------------------------------------------------------------------------------------------------

        ' vaf(11),vaf(15)は内・外面伝達長／vaf(13):横合い芯／vaf(12),vaf(16)は横合い高さ T13 T15 //  vaf(17)はウェブ幅 T1
        If va(11) > 0 And va(12) > 0 Then
            ' A horizontal chain across the void sits 7 px above the wall tops, at height
            ' vaf(11)+vaf(12), and is drawn only when va(11) and va(12) are positive. In the
            ' uniform case it spans the full width plus 17 px on each side. In split mode the
            ' record covers only the right half from L, and the left half comes from the Horo_T
            ' block further down.
            If LPcs = 0 Then
                Pic_bm.DrawLine(Pens.White, L - (dd * vaf(00) / 2) - 17, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
                            , L + (dd * vaf(00) / 2) + 17, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7)
            Else
                ' In split mode the record's half-chain starts at L and ends in an arrowhead whose
                ' strokes go right, closing the chain at the centre line.
                Pic_bm.DrawLine(Pens.White, L, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
                                          , L + (dd * vaf(00) / 2) + 17, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7)
                Pic_bm.DrawLine(Pens.White, L, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
                            , L + ay, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 + ax)
                Pic_bm.DrawLine(Pens.White, L, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
                            , L + ay, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 - ax)

            End If
            If LPcs = 0 Then
                ' Arrowheads at the vaf(10) ends have strokes pointing away from the section. The
                ' left one is drawn for the record only in the uniform case; in split mode the
                ' Horo_T block draws it.
                Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) _
                                          , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
                            , (L - (dd * vaf(10) / 2)) - ay, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 + ax)
                Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) _
                                          , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
                            , (L - (dd * vaf(10) / 2)) - ay, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 - ax)
            End If
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) _
                                      , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
                        , (L + (dd * vaf(10) / 2)) + ay, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 + ax)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) _
                                      , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
                        , (L + (dd * vaf(10) / 2)) + ay, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 - ax)

            If LPcs = 0 Then
                ' A vertical leader rises from 7 px above the vaf(5) rise to 13 px above the wall
                ' top, connecting the vaf(10) end to the chain.
                Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) _
                            , H + (dd * vaf(7) / 2) - (dd * vaf(05)) - 7, L - (dd * vaf(10) / 2) _
                            , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 13)
            End If
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(10) / 2) _
                        , H + (dd * vaf(7) / 2) - (dd * vaf(05)) - 7, L + (dd * vaf(10) / 2) _
                        , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 13)

            If LPcs = 0 Then
                ' Arrowheads at the vaf(0) ends have strokes pointing toward the centre, so the
                ' vaf(10) and vaf(0) ends bracket the va(4) label between them.
                Pic_bm.DrawLine(Pens.White, L - (dd * vaf(00) / 2) _
                                          , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
                            , (L - (dd * vaf(00) / 2)) + ay, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 + ax)
                Pic_bm.DrawLine(Pens.White, L - (dd * vaf(00) / 2) _
                                          , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
                            , (L - (dd * vaf(00) / 2)) + ay, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 - ax)
            End If
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(00) / 2) _
                                        , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
                        , (L + (dd * vaf(00) / 2)) - ay, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 + ax)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(00) / 2) _
                                      , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
                        , (L + (dd * vaf(00) / 2)) - ay, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 - ax)

            If LPcs = 0 Then
                ' Double arrowheads mark the void walls, vaf(13) in from the vaf(0) ends, where
                ' the wall offset and the void width meet.
                Pic_bm.DrawLine(Pens.White, L - (dd * vaf(00) / 2) + (dd * vaf(13)) _
                                          , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
                            , (L - (dd * vaf(00) / 2)) + (dd * vaf(13)) + ay, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 + ax)
                Pic_bm.DrawLine(Pens.White, L - (dd * vaf(00) / 2) + (dd * vaf(13)) _
                                          , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
                            , (L - (dd * vaf(00) / 2)) + (dd * vaf(13)) + ay, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 - ax)
                Pic_bm.DrawLine(Pens.White, L - (dd * vaf(00) / 2) + (dd * vaf(13)) _
                                          , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
                            , (L - (dd * vaf(00) / 2)) + (dd * vaf(13)) - ay, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 + ax)
                Pic_bm.DrawLine(Pens.White, L - (dd * vaf(00) / 2) + (dd * vaf(13)) _
                                          , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
                            , (L - (dd * vaf(00) / 2)) + (dd * vaf(13)) - ay, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 - ax)
            End If

            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(00) / 2) - (dd * vaf(13)) _
                                      , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
               , (L + (dd * vaf(00) / 2)) - (dd * vaf(13)) + ay, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 + ax)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(00) / 2) - (dd * vaf(13)) _
                                      , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
               , (L + (dd * vaf(00) / 2)) - (dd * vaf(13)) + ay, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 - ax)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(00) / 2) - (dd * vaf(13)) _
                                      , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
               , (L + (dd * vaf(00) / 2)) - (dd * vaf(13)) - ay, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 + ax)
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(00) / 2) - (dd * vaf(13)) _
                                      , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
               , (L + (dd * vaf(00) / 2)) - (dd * vaf(13)) - ay, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 - ax)

            If LPcs = 0 Then
                ' In the uniform case the full void width va(17) is centred on L. Because Horo_T's
                ' PC(13) is (PC(0) - PC(17)) / 2, walls placed vaf(13) in from the vaf(0) ends are
                ' vaf(17) apart for Horo_T's values.
                Moji = Format(va(17), "##0")
                Longes = Len(Moji)
                Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L) - ((Longes / 2) * lr * 10) _
                                                            , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 - (lr * 20))
            Else
                ' In split mode the label is half the record's width, va(17)/2, centred on the
                ' right half-void at L + vaf(17)/4. Example: va(17) = 1200 prints 600.
                Moji = Format((va(17) / 2), "##0")
                Longes = Len(Moji)
                Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L) + ((dd * vaf(17) / 4)) - ((Longes / 2) * lr * 10) _
                                                            , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 - (lr * 20))
            End If

            ' The wall offset va(13) is labelled between each vaf(0) end and its wall. The left
            ' copy is drawn for the record only in the uniform case.
            Moji = Format(va(13), "##0")
            Longes = Len(Moji)
            If LPcs = 0 Then
                Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L - (dd * vaf(00) / 2)) + ((dd * vaf(13) / 2)) - ((Longes / 2) * lr * 10) _
                                                            , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 - (lr * 20))
            End If
            Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L + (dd * vaf(00) / 2)) - ((dd * vaf(13) / 2)) - ((Longes / 2) * lr * 10) _
                                                        , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 - (lr * 20))
            ' va(4) is centred vaf(4)/2 in from each vaf(10) end, beside that end's arrowheads;
            ' again the left copy is drawn only in the uniform case.
            Moji = Format(va(4), "##0")
            Longes = Len(Moji)
            If LPcs = 0 Then
                Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L - (dd * vaf(10) / 2)) + ((dd * vaf(04) / 2)) - ((Longes / 2) * lr * 10) _
                                                            , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 - (lr * 20))
            End If
            Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L + (dd * vaf(10) / 2)) - ((dd * vaf(4) / 2)) - ((Longes / 2) * lr * 10) _
                                           , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 - (lr * 20))

            ' A vertical chain 27 px right of L spans the whole height. Its marks are at the apex
            ' (vaf(11) above the lower edge), the wall bottom (vaf(11)+vaf(12)), the wall top
            ' (vaf(15)+vaf(16) below the upper edge) and the void top (vaf(16)). The void top
            ' needs no separate tick because the void's own top edge crosses the line there.
            Pic_bm.DrawLine(Pens.White, L + 27, H - (dd * vaf(7) / 2) _
                         , L + 27, H + (dd * vaf(7) / 2))
            Pic_bm.DrawLine(Pens.White, L + 7, H + (dd * vaf(7) / 2) - (dd * vaf(11)) _
                        , L + 33, H + (dd * vaf(7) / 2) - (dd * vaf(11)))
            ' Leaders run from 7 px inside the right wall to the chain at the wall bottom and wall
            ' top, so those two heights are tied to the wall rather than the centre.
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(0) / 2) - (dd * vaf(13)) - 7, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) _
                                    , L + 20, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))))
            Pic_bm.DrawLine(Pens.White, L + (dd * vaf(0) / 2) - (dd * vaf(13)) - 7, H - (dd * vaf(7) / 2) + (dd * (vaf(15) + vaf(16))) _
                                    , L + 20, H - (dd * vaf(7) / 2) + (dd * (vaf(15) + vaf(16))))
            Pic_bm.DrawLine(Pens.White, L + 27, H - (dd * vaf(7) / 2) _
                        , L + 27 + ax, H - (dd * vaf(7) / 2) + ay)
            Pic_bm.DrawLine(Pens.White, L + 27, H - (dd * vaf(7) / 2) _
                        , L + 27 - ax, H - (dd * vaf(7) / 2) + ay)
            Pic_bm.DrawLine(Pens.White, L + 27, H + (dd * vaf(7) / 2) _
                        , L + 27 + ax, H + (dd * vaf(7) / 2) - ay)
            Pic_bm.DrawLine(Pens.White, L + 27, H + (dd * vaf(7) / 2) _
                        , L + 27 - ax, H + (dd * vaf(7) / 2) - ay)
            Pic_bm.DrawLine(Pens.White, L + 27, H - (dd * vaf(7) / 2) + (dd * vaf(16)) _
                        , L + 27 + ax, H - (dd * vaf(7) / 2) + (dd * vaf(16)) + ay)
            Pic_bm.DrawLine(Pens.White, L + 27, H - (dd * vaf(7) / 2) + (dd * vaf(16)) _
                        , L + 27 - ax, H - (dd * vaf(7) / 2) + (dd * vaf(16)) + ay)
            Pic_bm.DrawLine(Pens.White, L + 27, H - (dd * vaf(7) / 2) + (dd * vaf(16)) _
                        , L + 27 + ax, H - (dd * vaf(7) / 2) + (dd * vaf(16)) - ay)
            Pic_bm.DrawLine(Pens.White, L + 27, H - (dd * vaf(7) / 2) + (dd * vaf(16)) _
                        , L + 27 - ax, H - (dd * vaf(7) / 2) + (dd * vaf(16)) - ay)

            Pic_bm.DrawLine(Pens.White, L + 27, H + (dd * vaf(7) / 2) - (dd * vaf(11)) _
                        , L + 27 + ax, H + (dd * vaf(7) / 2) - (dd * vaf(11)) + ay)
            Pic_bm.DrawLine(Pens.White, L + 27, H + (dd * vaf(7) / 2) - (dd * vaf(11)) _
                        , L + 27 - ax, H + (dd * vaf(7) / 2) - (dd * vaf(11)) + ay)
            Pic_bm.DrawLine(Pens.White, L + 27, H + (dd * vaf(7) / 2) - (dd * vaf(11)) _
                        , L + 27 + ax, H + (dd * vaf(7) / 2) - (dd * vaf(11)) - ay)
            Pic_bm.DrawLine(Pens.White, L + 27, H + (dd * vaf(7) / 2) - (dd * vaf(11)) _
                        , L + 27 - ax, H + (dd * vaf(7) / 2) - (dd * vaf(11)) - ay)

            Pic_bm.DrawLine(Pens.White, L + 27, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) _
                        , L + 27 + ax, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) + ay)
            Pic_bm.DrawLine(Pens.White, L + 27, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) _
                        , L + 27 - ax, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) + ay)
            Pic_bm.DrawLine(Pens.White, L + 27, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) _
                        , L + 27 + ax, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - ay)
            Pic_bm.DrawLine(Pens.White, L + 27, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) _
                        , L + 27 - ax, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - ay)

            Pic_bm.DrawLine(Pens.White, L + 27, H - (dd * vaf(7) / 2) + (dd * (vaf(15) + vaf(16))) _
                        , L + 27 + ax, H - (dd * vaf(7) / 2) + (dd * (vaf(15) + vaf(16))) + ay)
            Pic_bm.DrawLine(Pens.White, L + 27, H - (dd * vaf(7) / 2) + (dd * (vaf(15) + vaf(16))) _
                        , L + 27 - ax, H - (dd * vaf(7) / 2) + (dd * (vaf(15) + vaf(16))) + ay)
            Pic_bm.DrawLine(Pens.White, L + 27, H - (dd * vaf(7) / 2) + (dd * (vaf(15) + vaf(16))) _
                        , L + 27 + ax, H - (dd * vaf(7) / 2) + (dd * (vaf(15) + vaf(16))) - ay)
            Pic_bm.DrawLine(Pens.White, L + 27, H - (dd * vaf(7) / 2) + (dd * (vaf(15) + vaf(16))) _
                        , L + 27 - ax, H - (dd * vaf(7) / 2) + (dd * (vaf(15) + vaf(16))) - ay)

            ' Labels sit 2 px right of the chain, centred in their segments; reading upward they
            ' are va(11), va(12), va(14) for the wall, va(15) and va(16). With Horo_T's PC(14) =
            ' PC(7) - (PC(11)+PC(12)+PC(15)+PC(16)), the five segments add up to the height. For
            ' example, 1500 = 200 + 300 + 600 + 250 + 150.
            Moji = Format(va(11), "##0")
            Longes = Len(Moji)
            Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L + 27 + 2) _
                                                        , H + (dd * vaf(7) / 2) - (dd * vaf(11) / 2) - (lr * 10))
            Moji = Format(va(12), "##0")
            Longes = Len(Moji)
            Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L + 27 + 2) _
                                                        , H + (dd * vaf(7) / 2) - (dd * vaf(11)) - (dd * vaf(12) / 2) - (lr * 10))
            Moji = Format(va(14), "##0")
            Longes = Len(Moji)
            Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L + 27 + 2) _
                                                        , H - (dd * vaf(7) / 2) + (dd * vaf(16)) + (dd * vaf(15)) + (dd * vaf(14) / 2) - (lr * 10))
            Moji = Format(va(15), "##0")
            Longes = Len(Moji)
            Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L + 27 + 2) _
                                                        , H - (dd * vaf(7) / 2) + (dd * vaf(16)) + (dd * vaf(15) / 2) - (lr * 10))
            Moji = Format(va(16), "##0")
            Longes = Len(Moji)
            Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L + 27 + 2) _
                                     , H - (dd * vaf(7) / 2) + (dd * vaf(16) / 2) - (lr * 10))
        End If
        ' end 入力値描画処理

        ' ★仮想値を陰の位置に表示。Ｌ板をＧＲＹで描き、Ｒ板を黒で重ね書きする***************************
        If LPcs <> 0 Then

            ' In split mode the left half mirrors the void dimensions with the Horo_T values,
            ' provided vb(11) and vb(12) are positive. The horizontal chain's height still comes
            ' from the record's vaf(11)+vaf(12), while its labels sit at the vbf height, so line
            ' and text line up only when those values agree.
            If vb(11) > 0 And vb(12) > 0 Then
                ' The line runs from 17 px left of the vaf(0) end to L, where it meets the
                ' record's half-chain at the centre line.
                Pic_bm.DrawLine(Pens.White, L - (dd * vaf(00) / 2) - 17, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
                            , L, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7)
                Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) _
                                          , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
                            , (L - (dd * vaf(10) / 2)) - ay, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 + ax)
                Pic_bm.DrawLine(Pens.White, L - (dd * vaf(10) / 2) _
                                          , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
                            , (L - (dd * vaf(10) / 2)) - ay, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 - ax)

                Pic_bm.DrawLine(Pens.White, L - (dd * vaf(00) / 2) _
                          , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
               , (L - (dd * vaf(00) / 2)) + ay, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 + ax)
                Pic_bm.DrawLine(Pens.White, L - (dd * vaf(00) / 2) _
                          , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
                            , (L - (dd * vaf(00) / 2)) + ay, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 - ax)

                ' The wall arrowheads here use the record's vaf(13), while the vb(13) label below
                ' is centred on the Horo_T offset vbf(13)/2.
                Pic_bm.DrawLine(Pens.White, L - (dd * vaf(00) / 2) + (dd * vaf(13)) _
                                          , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
                            , (L - (dd * vaf(00) / 2)) + (dd * vaf(13)) + ay, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 + ax)
                Pic_bm.DrawLine(Pens.White, L - (dd * vaf(00) / 2) + (dd * vaf(13)) _
                                          , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
                            , (L - (dd * vaf(00) / 2)) + (dd * vaf(13)) + ay, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 - ax)
                Pic_bm.DrawLine(Pens.White, L - (dd * vaf(00) / 2) + (dd * vaf(13)) _
                                          , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
                            , (L - (dd * vaf(00) / 2)) + (dd * vaf(13)) - ay, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 + ax)
                Pic_bm.DrawLine(Pens.White, L - (dd * vaf(00) / 2) + (dd * vaf(13)) _
                                          , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
                            , (L - (dd * vaf(00) / 2)) + (dd * vaf(13)) - ay, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 - ax)

                ' An arrowhead at L with strokes to the left pairs with the record's arrowhead at
                ' L to form a double arrow on the centre line.
                Pic_bm.DrawLine(Pens.White, L _
                          , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
               , (L) - ay, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 + ax)
                Pic_bm.DrawLine(Pens.White, L _
                          , H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 _
                            , (L) - ay, H + (dd * vaf(7) / 2) - (dd * (vaf(11) + vaf(12))) - 7 - ax)

                Moji = Format((vb(17) / 2), "##0")
                Longes = Len(Moji)
                ' vb(17)/2 is centred on L - vaf(17)/4, mirroring the record's half-width label on
                ' the right.
                Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L) - ((dd * vaf(17) / 4)) - ((Longes / 2) * lr * 10) _
                                                            , H + (dd * vaf(7) / 2) - (dd * (vbf(11) + vbf(12))) - 7 - (lr * 20))

                Moji = Format(vb(13), "##0")
                Longes = Len(Moji)
                Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L - (dd * vaf(00) / 2)) + ((dd * vbf(13) / 2)) - ((Longes / 2) * lr * 10) _
                                                            , H + (dd * vaf(7) / 2) - (dd * (vbf(11) + vbf(12))) - 7 - (lr * 20))
                ' This mirrors the right-hand vertical chain at 27 px left of L, with tick heights
                ' from the vbf values. Its leaders start 7 px inside the Horo_T wall, vbf(13) in
                ' from the vaf(0) end.
                Pic_bm.DrawLine(Pens.White, L - 27, H - (dd * vaf(7) / 2) _
                             , L - 27, H + (dd * vaf(7) / 2))
                Pic_bm.DrawLine(Pens.White, L - 7, H + (dd * vaf(7) / 2) - (dd * vbf(11)) _
                            , L - 33, H + (dd * vaf(7) / 2) - (dd * vbf(11)))
                Pic_bm.DrawLine(Pens.White, L - (dd * vaf(0) / 2) + (dd * vbf(13)) + 7, H + (dd * vaf(7) / 2) - (dd * (vbf(11) + vbf(12))) _
                                        , L - 20, H + (dd * vaf(7) / 2) - (dd * (vbf(11) + vbf(12))))
                Pic_bm.DrawLine(Pens.White, L - (dd * vaf(0) / 2) + (dd * vbf(13)) + 7, H - (dd * vaf(7) / 2) + (dd * (vbf(15) + vbf(16))) _
                                        , L - 20, H - (dd * vaf(7) / 2) + (dd * (vbf(15) + vbf(16))))
                Pic_bm.DrawLine(Pens.White, L - 27, H - (dd * vaf(7) / 2) _
                            , L - 27 + ax, H - (dd * vaf(7) / 2) + ay)
                Pic_bm.DrawLine(Pens.White, L - 27, H - (dd * vaf(7) / 2) _
                            , L - 27 - ax, H - (dd * vaf(7) / 2) + ay)
                Pic_bm.DrawLine(Pens.White, L - 27, H + (dd * vaf(7) / 2) _
                            , L - 27 + ax, H + (dd * vaf(7) / 2) - ay)
                Pic_bm.DrawLine(Pens.White, L - 27, H + (dd * vaf(7) / 2) _
                            , L - 27 - ax, H + (dd * vaf(7) / 2) - ay)
                Pic_bm.DrawLine(Pens.White, L - 27, H - (dd * vaf(7) / 2) + (dd * vbf(16)) _
                            , L - 27 + ax, H - (dd * vaf(7) / 2) + (dd * vbf(16)) + ay)
                Pic_bm.DrawLine(Pens.White, L - 27, H - (dd * vaf(7) / 2) + (dd * vbf(16)) _
                            , L - 27 - ax, H - (dd * vaf(7) / 2) + (dd * vbf(16)) + ay)
                Pic_bm.DrawLine(Pens.White, L - 27, H - (dd * vaf(7) / 2) + (dd * vbf(16)) _
                            , L - 27 + ax, H - (dd * vaf(7) / 2) + (dd * vbf(16)) - ay)
                Pic_bm.DrawLine(Pens.White, L - 27, H - (dd * vaf(7) / 2) + (dd * vbf(16)) _
                            , L - 27 - ax, H - (dd * vaf(7) / 2) + (dd * vbf(16)) - ay)

                Pic_bm.DrawLine(Pens.White, L - 27, H + (dd * vaf(7) / 2) - (dd * vbf(11)) _
                            , L - 27 + ax, H + (dd * vaf(7) / 2) - (dd * vbf(11)) + ay)
                Pic_bm.DrawLine(Pens.White, L - 27, H + (dd * vaf(7) / 2) - (dd * vbf(11)) _
                            , L - 27 - ax, H + (dd * vaf(7) / 2) - (dd * vbf(11)) + ay)
                Pic_bm.DrawLine(Pens.White, L - 27, H + (dd * vaf(7) / 2) - (dd * vbf(11)) _
                            , L - 27 + ax, H + (dd * vaf(7) / 2) - (dd * vbf(11)) - ay)
                Pic_bm.DrawLine(Pens.White, L - 27, H + (dd * vaf(7) / 2) - (dd * vbf(11)) _
                            , L - 27 - ax, H + (dd * vaf(7) / 2) - (dd * vbf(11)) - ay)

                Pic_bm.DrawLine(Pens.White, L - 27, H + (dd * vaf(7) / 2) - (dd * (vbf(11) + vbf(12))) _
                            , L - 27 + ax, H + (dd * vaf(7) / 2) - (dd * (vbf(11) + vbf(12))) + ay)
                Pic_bm.DrawLine(Pens.White, L - 27, H + (dd * vaf(7) / 2) - (dd * (vbf(11) + vbf(12))) _
                            , L - 27 - ax, H + (dd * vaf(7) / 2) - (dd * (vbf(11) + vbf(12))) + ay)
                Pic_bm.DrawLine(Pens.White, L - 27, H + (dd * vaf(7) / 2) - (dd * (vbf(11) + vbf(12))) _
                            , L - 27 + ax, H + (dd * vaf(7) / 2) - (dd * (vbf(11) + vbf(12))) - ay)
                Pic_bm.DrawLine(Pens.White, L - 27, H + (dd * vaf(7) / 2) - (dd * (vbf(11) + vbf(12))) _
                            , L - 27 - ax, H + (dd * vaf(7) / 2) - (dd * (vbf(11) + vbf(12))) - ay)

                Pic_bm.DrawLine(Pens.White, L - 27, H - (dd * vaf(7) / 2) + (dd * (vbf(15) + vbf(16))) _
                            , L - 27 + ax, H - (dd * vaf(7) / 2) + (dd * (vbf(15) + vbf(16))) + ay)
                Pic_bm.DrawLine(Pens.White, L - 27, H - (dd * vaf(7) / 2) + (dd * (vbf(15) + vbf(16))) _
                            , L - 27 - ax, H - (dd * vaf(7) / 2) + (dd * (vbf(15) + vbf(16))) + ay)
                Pic_bm.DrawLine(Pens.White, L - 27, H - (dd * vaf(7) / 2) + (dd * (vbf(15) + vbf(16))) _
                            , L - 27 + ax, H - (dd * vaf(7) / 2) + (dd * (vbf(15) + vbf(16))) - ay)
                Pic_bm.DrawLine(Pens.White, L - 27, H - (dd * vaf(7) / 2) + (dd * (vbf(15) + vbf(16))) _
                            , L - 27 - ax, H - (dd * vaf(7) / 2) + (dd * (vbf(15) + vbf(16))) - ay)

                Moji = Format(vb(11), "##0")
                Longes = Len(Moji)
                ' Labels are right-aligned against the chain, each ending about 2 px left of it
                ' (Longes*lr*10 + 2 px of offset), so they do not overlap the line.
                Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L - 27 - (Longes * lr * 10) - 2) _
                                                            , H + (dd * vaf(7) / 2) - (dd * vbf(11) / 2) - (lr * 10))
                Moji = Format(vb(12), "##0")
                Longes = Len(Moji)
                Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L - 27 - (Longes * lr * 10) - 2) _
                                                            , H + (dd * vaf(7) / 2) - (dd * vbf(11)) - (dd * vbf(12) / 2) - (lr * 10))
                Moji = Format(vb(14), "##0")
                Longes = Len(Moji)
                Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L - 27 - (Longes * lr * 10) - 2) _
                                                            , H - (dd * vaf(7) / 2) + (dd * vbf(16)) + (dd * vbf(15)) + (dd * vbf(14) / 2) - (lr * 10))
                Moji = Format(vb(15), "##0")
                Longes = Len(Moji)
                Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L - 27 - (Longes * lr * 10) - 2) _
                                                        , H - (dd * vaf(7) / 2) + (dd * vbf(16)) + (dd * vbf(15) / 2) - (lr * 10))
                Moji = Format(vb(16), "##0")
                Longes = Len(Moji)
                Pic_bm.DrawString(Moji, f_s, Brushes.Cyan, (L - 27 - (Longes * lr * 10) - 2) _
                                                        , H - (dd * vaf(7) / 2) + (dd * vbf(16) / 2) - (lr * 10))
            End If

            ' In split mode only, single characters are stacked at a 13 px pitch in the bottom
            ' corners: 支点部 at the left, beneath the Horo_T half, and 標準部 at the right, beneath the
            ' record half. H*2 and L*2 recover the client height and width.
            Moji = "支"
            Pic_bm.DrawString(Moji, f_z, Brushes.White, 5, H * 2 - 39 - 5)
            Moji = "点"
            Pic_bm.DrawString(Moji, f_z, Brushes.White, 5, H * 2 - 26 - 5)
            Moji = "部"
            Pic_bm.DrawString(Moji, f_z, Brushes.White, 5, H * 2 - 13 - 5)

            Moji = "標"
            Pic_bm.DrawString(Moji, f_z, Brushes.White, L * 2 - 10 - 13, H * 2 - 39 - 5)
            Moji = "準"
            Pic_bm.DrawString(Moji, f_z, Brushes.White, L * 2 - 10 - 13, H * 2 - 26 - 5)
            Moji = "部"
            Pic_bm.DrawString(Moji, f_z, Brushes.White, L * 2 - 10 - 13, H * 2 - 13 - 5)

        End If
        ' Requests a repaint of the picture box so the drawing done through Pic_bm becomes
        ' visible. It comes after every drawing step, so the repaint sees the finished section.
        Pic_gm.Invalidate()              ' Bsの描画関数のコール
        ' The three fonts created by this call are released once all text has been drawn.
        f_n.Dispose()
        f_z.Dispose()
        f_s.Dispose()
        Exit Sub

    End Sub

End Module
