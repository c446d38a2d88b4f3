' Draws influence-line diagrams and moving-load sketches onto a Graphics surface for a PictureBox
' that is split into two stacked panels, each half the client height. Draw_ETK must run first: it
' sets the shared pixel extents, world extents and the scale z_scl. Every later draw call uses
' these to map a world point (x, y) to the pixel ((x - x_min)·z_scl, (y_max - y)·z_scl + n·yz) in
' panel n. ETK_Disp clears the surface and then, for each panel, draws the influence-line fill,
' the baseline with supports, and the unit-load intervals with their point-load arrows. The two
' pattern methods draw fixed explanatory sketches that do not read the loaded data.
Option Strict Off
Option Explicit On
Module Draw_EK

    ''' <summary>
    ''' Passed as the second argument to eTK.tkpNp when the number of loading intervals is fetched.
    ''' </summary>
    Public SF As Integer                           '自由度数
    ''' <summary>
    ''' Used as the index into Fzh and Fln, so it must be 0 or 1. It is also the first argument to
    ''' every eTK query.
    ''' </summary>
    Public VH As Integer                           'バリエーション/ハンチ
    Public SW_ETK As Integer                       'スイッチ（０：影響面の非表示／１：影響面の表示）
    ''' <summary>
    ''' When nonzero, ETK_Disp_Data draws the interval whose index equals frmTKList.TGyo in yellow
    ''' and may draw one of its points in gold; when zero, everything is drawn in lime.
    ''' </summary>
    Public SW_ETK_Sel As Integer                   'スイッチ（０：影響線の非選択／１：影響線の選択）

    ''' <summary>
    ''' Indexed by panel n (0 top, 1 bottom). dp(n) picks which point set zp and line group lp are
    ''' drawn in that panel, and its parity picks the left/right label.
    ''' </summary>
    Public dp(1) As Integer                        'データポインタ（０：左側の部材の影響線データ、１：右側の部材の影響線データ）

    ''' <summary>
    ''' zp is indexed by dp and holds the X/Y arrays of a member. EK_snpo_Disp reads Pzp as
    ''' positions along the baseline, using its first Nzp entries.
    ''' </summary>
    Structure Pjr_Zahyo                            '座標値の構造体
        Dim Nzp As Integer                         '表示する座標の個数
        Dim Nzi As Integer                         '入力する座標の個数
        Dim Pzp() As Double                        '任意点の座標値（左端からの距離）
        Dim zp() As Pir_zahyo                      '部材の座標
    End Structure
    ''' <summary>
    ''' Two entries, like dp. The drawing code here reads only Fzh.
    ''' </summary>
    Public Jzh(1) As Pjr_Zahyo                     '座標入力用（部材毎）
    Public Fzh(1) As Pjr_Zahyo                     '座標読み込み用（部材毎）

    ''' <summary>
    ''' lp(m) supplies the segment count nl and the start/end point indices ps/pe into the matching
    ''' zp(m). Nlp bounds the group loop in EK_Min_Max.
    ''' </summary>
    Structure Pjr_line                             '線素の座標値の構造体
        Dim Nlp As Integer                         '表示する線素の個数
        Dim Nli As Integer                         '入力する線素の個数
        Dim lp() As Pir_line                       '線素の座標
        Dim li() As Pir_line                       '線要素の座標
    End Structure
    Public Jln(1) As Pjr_line                      '線素入力用（部材毎）
    Public Fln(1) As Pjr_line                      '線素読み込み用（部材毎）

    ''' <summary>
    ''' Supplies the interval count, interval length, interval start positions, point-load positions
    ''' and point-load values read by the two unit-load drawing methods.
    ''' </summary>
    Public eTK As New CTKed                        '単位荷重データ算出

    ''' <summary>
    ''' These are declared without a type, so they are held as Object and resolved at call time. The
    ''' pattern-drawing methods use them for the title, caption and glyph labels.
    ''' </summary>
    Private obFnt0 = New Font("ＭＳ Ｐゴシック", 14)
    Private obFnt1 = New Font("ＭＳ Ｐゴシック", 11)
    Private obFnt2 = New Font("ＭＳ Ｐゴシック", 9)

    '========================= 影響線データの表示 ==========================
    Public Sub Draw_ETK(Pic_gm As PictureBox)      '影響線データの表示

        ' The vertical pixel extent is half the client height because ETK_Disp stacks two panels,
        ' shifting panel n down by n·yz. The extents and scale computed here are module state read
        ' by every drawing method below, so those methods use stale values until this runs again.
        zx_min = Pic_gm.ClientRectangle.Left
        zx_max = Pic_gm.ClientRectangle.Width
        zy_min = Pic_gm.ClientRectangle.Top
        zy_max = Pic_gm.ClientRectangle.Height / 2

        ' Must precede EK_Scl, which reads the padded world box this call leaves in x_min..y_max.
        Call EK_Min_Max()
        Call EK_Scl()                              '初期倍率
    End Sub

    Public Sub EK_Min_Max()                        'ＸＹのMin,Max 算出

        ' The ±999.9 values are sentinels meaning no point has been seen yet. Any bound still
        ' holding its sentinel after the scan is replaced by 0 or 10, so an empty data set still
        ' gives a finite box.
        x_min = 999.9
        x_max = -999.9
        y_min = 999.9
        y_max = -999.9

        Dim m As Integer
        Dim nn As Integer

        ' Scans both Fzh/Fln entries, every line group and both end points of every segment. The
        ' box therefore covers the data of both indices, not only the one VH selects. Y is negated
        ' to match the sign used when segments are drawn.
        For i As Integer = 0 To 1
            For m = 0 To Fln(i).Nlp - 1
                For nn = 0 To Fln(i).lp(m).nl - 1
                    If Fzh(i).zp(m).X(Fln(i).lp(m).ps(nn)) < x_min Then x_min = Fzh(i).zp(m).X(Fln(i).lp(m).ps(nn))
                    If Fzh(i).zp(m).X(Fln(i).lp(m).ps(nn)) > x_max Then x_max = Fzh(i).zp(m).X(Fln(i).lp(m).ps(nn))
                    If -Fzh(i).zp(m).Y(Fln(i).lp(m).ps(nn)) < y_min Then y_min = -Fzh(i).zp(m).Y(Fln(i).lp(m).ps(nn))
                    If -Fzh(i).zp(m).Y(Fln(i).lp(m).ps(nn)) > y_max Then y_max = -Fzh(i).zp(m).Y(Fln(i).lp(m).ps(nn))

                    If Fzh(i).zp(m).X(Fln(i).lp(m).pe(nn)) < x_min Then x_min = Fzh(i).zp(m).X(Fln(i).lp(m).pe(nn))
                    If Fzh(i).zp(m).X(Fln(i).lp(m).pe(nn)) > x_max Then x_max = Fzh(i).zp(m).X(Fln(i).lp(m).pe(nn))
                    If -Fzh(i).zp(m).Y(Fln(i).lp(m).pe(nn)) < y_min Then y_min = -Fzh(i).zp(m).Y(Fln(i).lp(m).pe(nn))
                    If -Fzh(i).zp(m).Y(Fln(i).lp(m).pe(nn)) > y_max Then y_max = -Fzh(i).zp(m).Y(Fln(i).lp(m).pe(nn))
                Next
            Next
        Next i

        If x_min = 999.9 Then x_min = 0
        If x_max = -999.9 Then x_max = 10
        If y_min = 999.9 Then y_min = 0
        If y_max = -999.9 Then y_max = 10

        Dim xmin2, ymin2, xmax2, ymax2 As Double

        '余白の調節
        If (x_max - x_min) < 10 Then
            xmax2 = x_max + 1
            xmin2 = x_min - 1
        Else
            xmax2 = x_max + (x_max - x_min) * 0.1
            xmin2 = x_min - (x_max - x_min) * 0.1
        End If

        If (y_max - y_min) < 10 Then
            ymax2 = y_max + 1
            ymin2 = y_min - 1
        Else
            ymax2 = y_max + (y_max - y_min) * 0.1
            ymin2 = y_min - (y_max - y_min) * 0.1
        End If

        ' Makes the y box symmetric about zero, so world y = 0 lands at the vertical middle of
        ' each panel. Continuing the example, -3..4 has 4 > |-3|, so the box becomes -4..4.
        If ymax2 > Math.Abs(ymin2) Then
            ymin2 = -ymax2
        Else
            ymax2 = Math.Abs(ymin2)
        End If

        x_min = xmin2
        y_min = ymin2
        x_max = xmax2
        y_max = ymax2

    End Sub

    Public Sub EK_Scl()                            '初期倍率の設定

        ' Picks the smaller of the horizontal and vertical pixels-per-unit so the whole box fits.
        ' It then widens the other axis about the box centre to fill the panel exactly. Example:
        ' with zw = 400, zh = 200 and box -4..44 × -4..4, svx = 400/48 ≈ 8.33 and svy = 200/8 =
        ' 25, so z_scl ≈ 8.33. The y box becomes 0 ± 200/8.33/2, that is -12..12, while x stays
        ' -4..44. The spans are never zero here because EK_Min_Max pads each by at least 2 units.
        Dim zw, zh As Integer
        Dim xw, yh, svx, svy As Double

        zw = zx_max - zx_min                        '幅(ピクセル)
        zh = zy_max - zy_min                        '高さ(ピクセル)
        xw = x_max - x_min                          '幅(実寸)
        yh = y_max - y_min                          '高さ(実寸)

        svx = zw / xw                               'x方向 倍率
        svy = zh / yh                               'y方向 倍率

        If svx < svy Then
            z_scl = svx                             '横（x方向）でぴったりのとき
        Else
            z_scl = svy                             '縦（y方向）でぴったりのとき
        End If

        Dim cx As Double
        Dim cy As Double
        cx = (x_min + x_max) / 2 '中心座標
        ' EK_Min_Max leaves y_min = -y_max, so cy is 0 and the baseline stays centred after
        ' rescaling.
        cy = (y_min + y_max) / 2 'ｙ＝０のｙ座標

        x_min = cx - (zw / z_scl) / 2   '変形図左下ｘ座標（実寸）
        y_min = cy - (zh / z_scl) / 2   '変形図左下ｙ座標（実寸）

        x_max = cx + (zw / z_scl) / 2    '変形図右上ｘ座標（実寸）
        y_max = cy + (zh / z_scl) / 2    '変形図右上ｙ座標（実寸）

    End Sub

    '============================ 影響線の表示 =============================
    Public Sub ETK_Disp(Pic_bm As Graphics, Pic_gm As PictureBox)

        ' The surface is cleared once for both panels; none of the per-panel methods clear it.
        Pic_bm.Clear(Color.Black)                       '背景色

        ' i is the panel index. The three-argument ETK_Disp call resolves to the overload further
        ' down, not to this method.
        For i As Integer = 0 To 1
            EK_Disp(Pic_bm, Pic_gm, i)                  '影響線データの表示
            ETK_Disp(Pic_bm, Pic_gm, i)                 '単位荷重の表示
        Next i

    End Sub

    '============================ 影響線データの表示 =============================
    Public Sub EK_Disp(Pic_bm As Graphics, Pic_gm As PictureBox, n As Integer)

        Dim i As Integer

        Dim fnt As Font = New Font("ＭＳ Ｐゴシック", 14)            '表示フォントの設定

        ' Panel offset in pixels. Height/2 is converted to Integer, so an odd height is rounded
        ' (301/2 = 150.5 becomes 150).
        Dim yz As Integer = Pic_gm.ClientRectangle.Height / 2

        ' The label follows the parity of dp(n), not the panel index: an even dp gives 左側 and an
        ' odd dp gives 右側.
        If dp(n) Mod 2 = 0 Then
            Pic_bm.DrawString("左側", fnt, Brushes.White, 10, 10 + n * yz)
        Else
            Pic_bm.DrawString("右側", fnt, Brushes.White, 10, 10 + n * yz)
        End If

        ' Kzh and Kln are module-level variables declared outside this file. They are loaded with
        ' the dp(n)-th point set and line group of data set VH, and the loop below reads their X,
        ' Y, ps, pe and nl.
        Kzh = Fzh(VH).zp(dp(n))      '座標セット
        Kln = Fln(VH).lp(dp(n))      '線素グループのセット

        Dim x0p, y0p, x1p, y1p As Integer
        Dim x_sp, y_sp, x_ep, y_ep As Double
        Dim szo As Integer
        Dim ysp As Integer

        ' Alpha &H80 is 128 of 255, so the fill is half transparent and the outline and other
        ' shapes drawn over it remain visible.
        Dim pgb As New SolidBrush(Color.FromArgb(&H80, Color.Cyan))       '軸方向力のブラシ

        '線素ごとに描く
        For i = 0 To Kln.nl - 1

            ' Y is negated and then plotted as (y_max - y). A stored positive Y therefore appears
            ' below the baseline and a negative Y above it.
            x_sp = Kzh.X(Kln.ps(i))
            y_sp = -Kzh.Y(Kln.ps(i))
            x_ep = Kzh.X(Kln.pe(i))
            y_ep = -Kzh.Y(Kln.pe(i))

            ' A segment is drawn only when funCal_lsoto returns 0 for it. The same test on the
            ' world box gates every shape in this module.
            szo = funCal_lsoto(x_sp, y_sp, x_ep, y_ep, x_min, y_min, x_max, y_max)
            If szo = 0 Then
                x0p = Int((x_sp - x_min) * z_scl)
                y0p = Int((y_max - y_sp) * z_scl) + n * yz
                x1p = Int((x_ep - x_min) * z_scl)
                y1p = Int((y_max - y_ep) * z_scl) + n * yz

                ' ysp is the pixel row of world y = 0 in this panel. The quadrilateral runs from
                ' the baseline up to the segment start, along the segment, and back down to the
                ' baseline at the segment end, filling the area between the influence line and the
                ' axis.
                ysp = Int((y_max - 0.0#) * z_scl) + n * yz

                Dim SLiP(3) As Point
                SLiP(0).X = x0p
                SLiP(0).Y = ysp
                SLiP(1).X = x0p
                SLiP(1).Y = y0p
                SLiP(2).X = x1p
                SLiP(2).Y = y1p
                SLiP(3).X = x1p
                SLiP(3).Y = ysp
                Pic_bm.FillPolygon(pgb, SLiP)               '軸方向力のブラシで線素ブロックを作画

                ' The opaque outline is drawn after the fill so it stays crisp on top of the
                ' translucent area.
                Pic_bm.DrawLine(Pens.Cyan, x0p, y0p, x1p, y1p)

            End If

        Next

        ' The baseline and supports are drawn after the fill so they sit over it.
        Call EK_snpo_Disp(Pic_bm, Pic_gm, n)

        fnt.Dispose()
        pgb.Dispose()

    End Sub

    '============================ 支点部の影響線の表示 =============================
    Public Sub EK_snpo_Disp(Pic_bm As Graphics, Pic_gm As PictureBox, n As Integer)

        Dim i As Integer

        Dim yz As Integer = Pic_gm.ClientRectangle.Height / 2
        Dim szo As Integer

        Dim isk As Integer
        Dim x_sp, y_sp, x_ep, y_ep As Double

        Dim x0p, y0p, x1p, y1p As Integer

        ' Draws the baseline along y = 0 through the Pzp points of Fzh(1) in order. It goes from
        ' the first X of member dp(n) to Pzp(0), then from each Pzp(i-1) to Pzp(i), then from the
        ' last Pzp to the last X of zp(0). Pzp(0) is read unconditionally, so Pzp needs at least
        ' one entry.
        i = 0
        x_sp = Fzh(1).zp(dp(n)).X(0)
        y_sp = 0.0#
        x_ep = Fzh(1).Pzp(i)
        y_ep = 0.0#

        isk = funCal_lsoto(x_sp, y_sp, x_ep, y_ep, x_min, y_min, x_max, y_max)
        szo = isk

        If szo = 0 Then
            x0p = Int((x_sp - x_min) * z_scl)
            y0p = Int((y_max - y_sp) * z_scl) + n * yz
            x1p = Int((x_ep - x_min) * z_scl)
            y1p = Int((y_max - y_ep) * z_scl) + n * yz

            Pic_bm.DrawLine(Pens.White, x0p, y0p, x1p, y1p)
        End If

        ' The end point is carried forward as the next segment's start, so the pieces join.
        x_sp = x_ep
        y_sp = y_ep

        For i = 1 To Fzh(1).Nzp - 1

            x_ep = Fzh(1).Pzp(i)
            y_ep = 0.0#

            If szo = 0 Then
                x0p = Int((x_sp - x_min) * z_scl)
                y0p = Int((y_max - y_sp) * z_scl) + n * yz
                x1p = Int((x_ep - x_min) * z_scl)
                y1p = Int((y_max - y_ep) * z_scl) + n * yz

                Pic_bm.DrawLine(Pens.White, x0p, y0p, x1p, y1p)
            End If

            x_sp = x_ep
            y_sp = y_ep

        Next

        ' The closing segment ends at the last point of zp(0), index np - 1.
        x_ep = Fzh(1).zp(0).X(Fzh(1).zp(0).np - 1)
        y_ep = 0.0#

        szo = funCal_lsoto(x_sp, y_sp, x_ep, y_ep, x_min, y_min, x_max, y_max)
        If szo = 0 Then
            x0p = Int((x_sp - x_min) * z_scl)
            y0p = Int((y_max - y_sp) * z_scl) + n * yz
            x1p = Int((x_ep - x_min) * z_scl)
            y1p = Int((y_max - y_ep) * z_scl) + n * yz

            Pic_bm.DrawLine(Pens.White, x0p, y0p, x1p, y1p)
        End If

        ' Each Pzp point gets a 6-pixel white dot centred on it and a 12-pixel tick downward.
        ' Passing the same point as both ends makes funCal_lsoto test a single point.
        For i = 0 To Fzh(1).Nzp - 1

            x_sp = Fzh(1).Pzp(i)
            y_sp = 0.0#

            szo = funCal_lsoto(x_sp, y_sp, x_sp, y_sp, x_min, y_min, x_max, y_max)
            If szo = 0 Then
                x0p = Int((x_sp - x_min) * z_scl)
                y0p = Int((y_max - y_sp) * z_scl) + n * yz
                Pic_bm.FillEllipse(Brushes.White, x0p - 3, y0p - 3, 6, 6)
                Pic_bm.DrawLine(Pens.White, x0p, y0p, x0p, y0p + 12)
            End If

        Next

    End Sub

    '============================ 単位荷重の表示 =============================
    Public Sub ETK_Disp(Pic_bm As Graphics, Pic_gm As PictureBox, n As Integer)

        Dim jj, i As Integer

        Dim yz As Integer = Pic_gm.ClientRectangle.Height / 2

        Dim szo As Integer

        Dim lng As Double
        Dim itten1, itten2 As Double
        Dim kikan As Integer
        Dim x_sp, y_sp, x_ep, y_ep As Double

        Dim x0p, y0p, x1p, y1p As Integer

        ' jj is the panel index, passed as the second index of the eTK position query.
        jj = n
        kikan = eTK.tkpNp(VH, SF, 0, 1)                     '単位荷重の載荷区間数の取得
        ' The same interval length is used for every interval.
        lng = eTK.tkpLng

        ' For each interval, a lime bar spanning [start, start + lng] is drawn. ETK_Disp_Data then
        ' redraws the same bar and adds its arrows, so its colour choice replaces this one.
        For i = 0 To kikan - 1

            itten1 = eTK.TkpQp(VH, jj, 0, i, 1)
            itten2 = itten1 + lng

            x_sp = itten1
            x_ep = itten2
            y_sp = 0.0#

            szo = funCal_lsoto(x_sp, y_sp, x_ep, y_sp, x_min, y_min, x_max, y_max)

            If szo = 0 Then
                x0p = Int((x_sp - x_min) * z_scl)
                ' The -20 lifts the bar 20 pixels above the baseline, which is where the
                ' point-load arrows drawn in ETK_Disp_Data end.
                y0p = Int((y_max - y_sp) * z_scl) - 20 + n * yz
                x1p = Int((x_ep - x_min) * z_scl)
                y1p = Int((y_max - y_ep) * z_scl) - 20 + n * yz

                Pic_bm.DrawLine(Pens.Lime, x0p, y0p, x1p, y1p)

            End If

            Call ETK_Disp_Data(Pic_bm, Pic_gm, i, n)

        Next

    End Sub

    '============================ 単位荷重の表示 =============================
    Public Sub ETK_Disp_Data(Pic_bm As Graphics, Pic_gm As PictureBox, m As Integer, n As Integer)

        Dim jj, i As Integer

        Dim yz As Integer = Pic_gm.ClientRectangle.Height / 2

        Dim szo As Integer

        Dim itten, ily As Double
        Dim kikan As Integer
        Dim sgn As Integer
        Dim x_sp, y_sp, x_ep, y_ep As Double

        Dim x0p, y0p, x1p, y1p As Integer

        jj = n

        Dim fnt As Font = New Font("ＭＳ Ｐゴシック", 12)

        ' sgn is the panel (0 or 1) in which the gold point highlight may appear: 0 when Opt_gm002
        ' is checked, 1 otherwise. It is compared with jj below.
        If frmTKList.Opt_gm002.Checked = True Then
            sgn = 0
        Else
            sgn = 1
        End If

        kikan = eTK.tkpNp(VH, SF, 0, 1)            '単位荷重の載荷区間数の取得
        Dim itten1, itten2 As Double
        ' itten holds the interval length here, the same value the caller uses as lng.
        itten = eTK.tkpLng
        ily = 0.0#

        Dim ja, ia As Integer

        ' Interval m is drawn here only when TGyo is less than the interval count. Otherwise
        ' neither its bar nor its arrows are drawn by this method, although the caller's lime bar
        ' remains.
        If frmTKList.TGyo < kikan Then

            i = m
            ' ia is the number of point loads in interval i. ily sums their TkpDpp values into one
            ' total shown in kN; for example, 50.0 and 30.25 give "80.250 kN".
            ia = eTK.TkpNt(VH, jj, 0, i, 1)

            itten1 = eTK.TkpQp(VH, jj, 0, i, 1)

            itten2 = itten1 + itten

            x_sp = itten1
            x_ep = itten2
            y_sp = 0.0#

            ily = 0.0#
            For ja = 0 To ia - 1
                ily += eTK.TkpDpp(VH, jj, 0, i, ja, 1)
            Next

            szo = funCal_lsoto(x_sp, y_sp, x_ep, y_sp, x_min, y_min, x_max, y_max)

            If szo = 0 Then
                x0p = Int((x_sp - x_min) * z_scl)
                y0p = Int((y_max - y_sp) * z_scl) - 20 + n * yz
                x1p = Int((x_ep - x_min) * z_scl)
                y1p = Int((y_max - y_ep) * z_scl) - 20 + n * yz

                ' The selected interval is drawn in yellow with its total roughly centred above
                ' the bar. The text is shifted left by 4 pixels per character plus 5; "80.250 kN"
                ' has 9 characters, so it starts 41 pixels left of the bar's midpoint.
                If SW_ETK_Sel <> 0 And frmTKList.TGyo = m Then
                    Pic_bm.DrawLine(Pens.Yellow, x0p, y0p, x1p, y1p)
                    Dim sval As String = Format(ily, "###0.000") & " kN"
                    Pic_bm.DrawString(sval, fnt, Brushes.Yellow, ((x0p + x1p) / 2) - sval.Length * 4 - 5, y0p - 18)
                Else
                    Pic_bm.DrawLine(Pens.Lime, x0p, y0p, x1p, y1p)
                End If

            End If

            ' Each point load at its TkpDxx position is a vertical line from the baseline up 20
            ' pixels to the bar. Two short strokes, 2 pixels wide and 5 pixels high, form a
            ' downward arrowhead at the baseline.
            For ja = 0 To ia - 1

                x_sp = eTK.TkpDxx(VH, jj, 0, i, ja, 1)
                y_sp = 0.0#

                szo = funCal_lsoto(x_sp, y_sp, x_sp, y_sp, x_min, y_min, x_max, y_max)
                If szo = 0 Then
                    x0p = Int((x_sp - x_min) * z_scl)
                    y0p = Int((y_max - y_sp) * z_scl) + n * yz
                    x1p = x0p
                    y1p = y0p - 20

                    If SW_ETK_Sel <> 0 And frmTKList.TGyo = m Then

                        Pic_bm.DrawLine(Pens.Yellow, x0p, y0p, x1p, y1p)
                        Pic_bm.DrawLine(Pens.Yellow, x0p, y0p, x0p + 2, y0p - 5)
                        Pic_bm.DrawLine(Pens.Yellow, x0p, y0p, x0p - 2, y0p - 5)

                        ' Inside the selected interval, the point whose index equals PGyo is
                        ' redrawn in gold, but only in panel sgn. Its 1-based number and a
                        ' 24-pixel circle are drawn below the baseline. The number is shifted left
                        ' 5 pixels per character (Length·20/4), so "3" moves 5 pixels.
                        If frmTKList.PGyo = ja And sgn = jj Then

                            Pic_bm.DrawLine(Pens.Gold, x0p, y0p, x1p, y1p)
                            Pic_bm.DrawLine(Pens.Gold, x0p, y0p, x0p + 2, y0p - 5)
                            Pic_bm.DrawLine(Pens.Gold, x0p, y0p, x0p - 2, y0p - 5)

                            Dim sval As String
                            sval = ja + 1
                            Pic_bm.DrawString(sval, fnt, Brushes.Gold, x0p - sval.Length * 20 / 4, y0p + 10)
                            Pic_bm.DrawEllipse(Pens.Gold, x0p - 12, y0p + 10 - 4, 24, 24)

                        End If

                    Else

                        Pic_bm.DrawLine(Pens.Lime, x0p, y0p, x1p, y1p)
                        Pic_bm.DrawLine(Pens.Lime, x0p, y0p, x0p + 2, y0p - 5)
                        Pic_bm.DrawLine(Pens.Lime, x0p, y0p, x0p - 2, y0p - 5)

                    End If

                End If
            Next

        End If

        fnt.Dispose()

    End Sub
    '=========================　荷重データを表示するパターンを描く　=========================
    Public Sub Draw_ETK_Ptn(Pic_bm As Graphics, Pic_gm As PictureBox, sw As Integer)

        Dim x, y, lx, ly, lx2, ly2 As Single              '座標値

        Dim Pnt(2) As Point
        Dim put As String

        Dim ox, oy As Single
        ' The baseline is 20 × 19.15 = 383 pixels long, so starting 191 pixels left of centre
        ' centres it horizontally. oy puts it 13 pixels below the middle.
        ox = (Pic_gm.ClientRectangle.Width / 2) - 191
        oy = (Pic_gm.ClientRectangle.Height / 2) + 13

        Pic_bm.Clear(Color.Black)

        x = 4.0F : y = 4.0F : put = ""
        ' sw = 0 selects pattern 1; any other value selects pattern 2. The caption at the bottom
        ' uses the same split.
        If sw = 0 Then
            put = put & "移動荷重の設置方法－パターン１"
        Else
            put = put & "移動荷重の設置方法－パターン２"
        End If
        Pic_bm.DrawString(put, obFnt0, Brushes.White, x, y)

        lx = ox : ly = oy : lx2 = ox + 20 * 19.15F : ly2 = oy
        Pic_bm.DrawLine(Pens.White, lx, ly, lx2, ly2)

        ' Four supports at offsets 25, 136, 247 and 358 are spaced 111 pixels apart, each drawn as
        ' a 30-pixel tick below the baseline.
        x = ox + 25
        Pic_bm.DrawLine(Pens.White, x, ly, x, ly + 30)
        x = ox + 136
        Pic_bm.DrawLine(Pens.White, x, ly, x, ly + 30)
        x = ox + 247
        Pic_bm.DrawLine(Pens.White, x, ly, x, ly + 30)
        x = ox + 358.0F
        Pic_bm.DrawLine(Pens.White, x, ly, x, ly + 30)

        ' Load glyph: a 119-pixel top bar 40 pixels above the baseline, and legs at +25 and +96
        ' ending at oy - 1. The right leg starts 13 pixels higher, and a diagonal runs from the
        ' left leg (ly + 13) to the right leg (ly - 13). This glyph sits at ox - 25, putting its
        ' left leg at the baseline's left end, ox.
        lx = ox - 25 : ly = oy - 40
        lx2 = lx : ly2 = oy - 1
        Pic_bm.DrawLine(Pens.Cyan, lx, ly, lx + 119, ly)
        Pic_bm.DrawLine(Pens.Cyan, lx + 25, ly, lx2 + 25, ly2)
        Pic_bm.DrawLine(Pens.Cyan, lx + 96, ly - 13, lx2 + 96, ly2)
        Pic_bm.DrawLine(Pens.Cyan, lx + 25, ly + 13, lx + 96, ly - 13)

        ' Arrowhead: a triangle with its tip at the leg's end, a corner 3 pixels right and 7 up,
        ' and a point 4 up on the leg. The second fill mirrors it to the left, giving a symmetric
        ' head. The same four fills repeat for every leg in both pattern methods.
        Pnt(0).X = CInt(lx + 25) : Pnt(0).Y = CInt(ly2) : Pnt(1).X = Pnt(0).X + 3 : Pnt(1).Y = Pnt(0).Y - 7
        Pnt(2).X = Pnt(0).X : Pnt(2).Y = Pnt(0).Y - 4
        Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
        Pnt(1).X = Pnt(0).X - 3
        Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
        Pnt(0).X = CInt(lx + 96) : Pnt(0).Y = CInt(ly2) : Pnt(1).X = Pnt(0).X + 3 : Pnt(1).Y = Pnt(0).Y - 7
        Pnt(2).X = Pnt(0).X : Pnt(2).Y = Pnt(0).Y - 4
        Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
        Pnt(1).X = Pnt(0).X - 3
        Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
        Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, lx + 38, ly + 12)

        x = ox + 128
        Pic_bm.DrawLine(Pens.Cyan, x, ly, x + 119, ly)
        ' The middle glyph at ox + 128 matches the others when sw = 0. Otherwise its leg heights
        ' and diagonal are mirrored (the left leg starts higher and the diagonal falls to the
        ' right), so it faces the opposite way.
        If sw = 0 Then
            Pic_bm.DrawLine(Pens.Cyan, x + 25, ly, x + 25, ly2)
            Pic_bm.DrawLine(Pens.Cyan, x + 96, ly - 13, x + 96, ly2)
            Pic_bm.DrawLine(Pens.Cyan, x + 25, ly + 13, x + 96, ly - 13)
        Else
            Pic_bm.DrawLine(Pens.Cyan, x + 25, ly - 13, x + 25, ly2)
            Pic_bm.DrawLine(Pens.Cyan, x + 96, ly, x + 96, ly2)
            Pic_bm.DrawLine(Pens.Cyan, x + 25, ly - 13, x + 96, ly + 13)
        End If
        Pnt(0).X = CInt(x + 25) : Pnt(0).Y = CInt(ly2) : Pnt(1).X = Pnt(0).X + 3 : Pnt(1).Y = Pnt(0).Y - 7
        Pnt(2).X = Pnt(0).X : Pnt(2).Y = Pnt(0).Y - 4
        Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
        Pnt(1).X = Pnt(0).X - 3
        Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
        Pnt(0).X = CInt(x + 96) : Pnt(0).Y = CInt(ly2) : Pnt(1).X = Pnt(0).X + 3 : Pnt(1).Y = Pnt(0).Y - 7
        Pnt(2).X = Pnt(0).X : Pnt(2).Y = Pnt(0).Y - 4
        Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
        Pnt(1).X = Pnt(0).X - 3
        Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
        Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, x + 38, ly + 12)

        '-----------
        x = ox + 287
        ' The third glyph at ox + 287 has its legs at ox + 312 and ox + 383, so its right leg sits
        ' on the baseline's right end.
        Pic_bm.DrawLine(Pens.Cyan, x, ly, x + 119, ly)
        Pic_bm.DrawLine(Pens.Cyan, x + 25, ly, x + 25, ly2)
        Pic_bm.DrawLine(Pens.Cyan, x + 96, ly - 13, x + 96, ly2)
        Pic_bm.DrawLine(Pens.Cyan, x + 25, ly + 13, x + 96, ly - 13)
        Pnt(0).X = CInt(x + 25) : Pnt(0).Y = CInt(ly2) : Pnt(1).X = Pnt(0).X + 3 : Pnt(1).Y = Pnt(0).Y - 7
        Pnt(2).X = Pnt(0).X : Pnt(2).Y = Pnt(0).Y - 4
        Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
        Pnt(1).X = Pnt(0).X - 3
        Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
        Pnt(0).X = CInt(x + 96) : Pnt(0).Y = CInt(ly2) : Pnt(1).X = Pnt(0).X + 3 : Pnt(1).Y = Pnt(0).Y - 7
        Pnt(2).X = Pnt(0).X : Pnt(2).Y = Pnt(0).Y - 4
        Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
        Pnt(1).X = Pnt(0).X - 3
        Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
        Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, x + 38, ly + 12)

        x = ox - 10 : y = oy + 35
        Dim actg As String
        If sw = 0 Then
            actg = "荷重を常に一定の向きに載荷させる"
        Else
            actg = "荷重を向きに限らず載荷させる"
        End If
        Pic_bm.DrawString(actg, obFnt1, Brushes.White, x, y)

        ' Invalidate requests a repaint, so the control shows the new drawing.
        Pic_gm.Invalidate()

    End Sub

    '=========================　影響線データを表示するパターンを描く　=========================
    Public Sub Draw_EKS_Ptn(Pic_bm As Graphics, Pic_gm As PictureBox, sw As Integer)

        Dim x, y, lx, ly, lx2, ly2 As Single              '座標値
        Dim Pnt(2) As Point
        Dim put As String
        Dim lxb, lxc As Single

        Dim ox, oy As Single
        ' Same origin as Draw_ETK_Ptn. lxb is the baseline's midpoint and is used to centre the
        ' red label.
        ox = (Pic_gm.ClientRectangle.Width / 2) - 191
        oy = (Pic_gm.ClientRectangle.Height / 2) + 13

        Pic_bm.Clear(Color.Black)

        x = 4.0F : y = 4.0F : put = ""
        ' An sw outside 0..3 leaves the title empty and matches no case below, so only the
        ' baseline and supports are drawn.
        If sw = 0 Then
            put = put & "影響線の使用方法－パターン１"
        ElseIf sw = 1 Then
            put = put & "影響線の使用方法－パターン２"
        ElseIf sw = 2 Then
            put = put & "影響線の使用方法－パターン３"
        ElseIf sw = 3 Then
            put = put & "影響線の使用方法－パターン４"
        End If
        Pic_bm.DrawString(put, obFnt0, Brushes.White, x, y)

        lx = ox : ly = oy : lx2 = ox + 20 * 19.15F : ly2 = oy : lxb = (lx + lx2) / 2
        Pic_bm.DrawLine(Pens.White, lx, ly, lx2, ly2)

        x = ox + 25
        Pic_bm.DrawLine(Pens.White, x, ly, x, ly + 30)
        x = ox + 136
        Pic_bm.DrawLine(Pens.White, x, ly, x, ly + 30)
        x = ox + 247
        Pic_bm.DrawLine(Pens.White, x, ly, x, ly + 30)
        x = ox + 358.0F
        Pic_bm.DrawLine(Pens.White, x, ly, x, ly + 30)

        ' Each case places two load glyphs and a red range arrow between them. Against the
        ' baseline ends ox and ox + 383: a glyph at ox - 25 has its left leg at ox, a glyph at ox
        ' - 96 has its right leg at ox, a glyph at ox + 287 has its right leg at ox + 383, and a
        ' glyph at ox + 358 has its left leg at ox + 383.
        Select Case sw

            Case 0
                lx = ox - 25 : ly = oy - 40
                lx2 = lx : ly2 = oy - 1
                Pic_bm.DrawLine(Pens.Cyan, lx, ly, lx + 119, ly)
                Pic_bm.DrawLine(Pens.Cyan, lx + 25, ly, lx2 + 25, ly2)
                Pic_bm.DrawLine(Pens.Cyan, lx + 96, ly - 13, lx2 + 96, ly2)
                Pic_bm.DrawLine(Pens.Cyan, lx + 25, ly + 13, lx + 96, ly - 13)
                Pnt(0).X = CInt(lx + 25) : Pnt(0).Y = CInt(ly2) : Pnt(1).X = Pnt(0).X + 3 : Pnt(1).Y = Pnt(0).Y - 7
                Pnt(2).X = Pnt(0).X : Pnt(2).Y = Pnt(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pnt(1).X = Pnt(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pnt(0).X = CInt(lx + 96) : Pnt(0).Y = CInt(ly2) : Pnt(1).X = Pnt(0).X + 3 : Pnt(1).Y = Pnt(0).Y - 7
                Pnt(2).X = Pnt(0).X : Pnt(2).Y = Pnt(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pnt(1).X = Pnt(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, lx + 38, ly + 12)
                ' lxc is the right end of the left glyph's top bar. The range arrow stops 10
                ' pixels beyond it.
                lxc = lx + 119

                lx = ox + 287 : ly = oy - 40
                lx2 = lx : ly2 = oy - 1
                Pic_bm.DrawLine(Pens.Cyan, lx, ly, lx + 119, ly)
                Pic_bm.DrawLine(Pens.Cyan, lx + 25, ly, lx2 + 25, ly2)
                Pic_bm.DrawLine(Pens.Cyan, lx + 96, ly - 13, lx2 + 96, ly2)
                Pic_bm.DrawLine(Pens.Cyan, lx + 25, ly + 13, lx + 96, ly - 13)
                Pnt(0).X = CInt(lx + 25) : Pnt(0).Y = CInt(ly2) : Pnt(1).X = Pnt(0).X + 3 : Pnt(1).Y = Pnt(0).Y - 7
                Pnt(2).X = Pnt(0).X : Pnt(2).Y = Pnt(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pnt(1).X = Pnt(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pnt(0).X = CInt(lx + 96) : Pnt(0).Y = CInt(ly2) : Pnt(1).X = Pnt(0).X + 3 : Pnt(1).Y = Pnt(0).Y - 7
                Pnt(2).X = Pnt(0).X : Pnt(2).Y = Pnt(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pnt(1).X = Pnt(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, lx + 38, ly + 12)

                ' The red line runs 20 pixels above the baseline, from 10 pixels left of the right
                ' glyph to 10 pixels right of the left glyph. Each end has a 7-pixel triangle
                ' whose tip points outward toward the nearer glyph. The label starts Len·10 = 40
                ' pixels left of lxb and 20 pixels above the line.
                y = oy - 20
                Pic_bm.DrawLine(Pens.Red, lx - 10, y, lxc + 10, y)
                Pnt(0).X = CInt(lxc + 10) : Pnt(0).Y = CInt(y) : Pnt(1).X = Pnt(0).X + 7 : Pnt(1).Y = Pnt(0).Y + 4
                Pnt(2).X = Pnt(1).X : Pnt(2).Y = Pnt(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Red, Pnt)
                Pnt(0).X = CInt(lx - 10) : Pnt(0).Y = CInt(y) : Pnt(1).X = Pnt(0).X - 7 : Pnt(1).Y = Pnt(0).Y + 4
                Pnt(2).X = Pnt(1).X : Pnt(2).Y = Pnt(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Red, Pnt)
                Pic_bm.DrawString("移動範囲", obFnt0, Brushes.Red, lxb - Len("移動範囲") * 10, y - 20)

            ' Both glyphs sit outside the baseline, touching its ends with one leg each: the right
            ' leg at ox and the left leg at ox + 383.
            Case 1
                lx = ox - 96 : ly = oy - 40
                lx2 = lx : ly2 = oy - 1
                Pic_bm.DrawLine(Pens.Cyan, lx, ly, lx + 119, ly)
                Pic_bm.DrawLine(Pens.Cyan, lx + 25, ly, lx2 + 25, ly2)
                Pic_bm.DrawLine(Pens.Cyan, lx + 96, ly - 13, lx2 + 96, ly2)
                Pic_bm.DrawLine(Pens.Cyan, lx + 25, ly + 13, lx + 96, ly - 13)
                Pnt(0).X = CInt(lx + 25) : Pnt(0).Y = CInt(ly2) : Pnt(1).X = Pnt(0).X + 3 : Pnt(1).Y = Pnt(0).Y - 7
                Pnt(2).X = Pnt(0).X : Pnt(2).Y = Pnt(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pnt(1).X = Pnt(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pnt(0).X = CInt(lx + 96) : Pnt(0).Y = CInt(ly2) : Pnt(1).X = Pnt(0).X + 3 : Pnt(1).Y = Pnt(0).Y - 7
                Pnt(2).X = Pnt(0).X : Pnt(2).Y = Pnt(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pnt(1).X = Pnt(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, lx + 38, ly + 12)
                lxc = lx + 119

                ' ox + 358 puts this glyph's left leg on the baseline's right end, ox + 383.
                lx = ox + 358.0F : ly = oy - 40
                lx2 = lx : ly2 = oy - 1
                Pic_bm.DrawLine(Pens.Cyan, lx, ly, lx + 119, ly)
                Pic_bm.DrawLine(Pens.Cyan, lx + 25, ly, lx2 + 25, ly2)
                Pic_bm.DrawLine(Pens.Cyan, lx + 96, ly - 13, lx2 + 96, ly2)
                Pic_bm.DrawLine(Pens.Cyan, lx + 25, ly + 13, lx + 96, ly - 13)
                Pnt(0).X = CInt(lx + 25) : Pnt(0).Y = CInt(ly2) : Pnt(1).X = Pnt(0).X + 3 : Pnt(1).Y = Pnt(0).Y - 7
                Pnt(2).X = Pnt(0).X : Pnt(2).Y = Pnt(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pnt(1).X = Pnt(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pnt(0).X = CInt(lx + 96) : Pnt(0).Y = CInt(ly2) : Pnt(1).X = Pnt(0).X + 3 : Pnt(1).Y = Pnt(0).Y - 7
                Pnt(2).X = Pnt(0).X : Pnt(2).Y = Pnt(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pnt(1).X = Pnt(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, lx + 38, ly + 12)

                y = oy - 20
                Pic_bm.DrawLine(Pens.Red, lx - 10, y, lxc + 10, y)
                Pnt(0).X = CInt(lxc + 10) : Pnt(0).Y = CInt(y) : Pnt(1).X = Pnt(0).X + 7 : Pnt(1).Y = Pnt(0).Y + 4
                Pnt(2).X = Pnt(1).X : Pnt(2).Y = Pnt(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Red, Pnt)
                Pnt(0).X = CInt(lx - 10) : Pnt(0).Y = CInt(y) : Pnt(1).X = Pnt(0).X - 7 : Pnt(1).Y = Pnt(0).Y + 4
                Pnt(2).X = Pnt(1).X : Pnt(2).Y = Pnt(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Red, Pnt)
                Pic_bm.DrawString("移動範囲", obFnt0, Brushes.Red, lxb - Len("移動範囲") * 10, y - 20)

            ' The left glyph matches case 0, with its left leg at ox, and the right glyph matches
            ' case 1, with its left leg at ox + 383.
            Case 2
                lx = ox - 25 : ly = oy - 40
                lx2 = lx : ly2 = oy - 1
                Pic_bm.DrawLine(Pens.Cyan, lx, ly, lx + 119, ly)
                Pic_bm.DrawLine(Pens.Cyan, lx + 25, ly, lx2 + 25, ly2)
                Pic_bm.DrawLine(Pens.Cyan, lx + 96, ly - 13, lx2 + 96, ly2)
                Pic_bm.DrawLine(Pens.Cyan, lx + 25, ly + 13, lx + 96, ly - 13)
                Pnt(0).X = CInt(lx + 25) : Pnt(0).Y = CInt(ly2) : Pnt(1).X = Pnt(0).X + 3 : Pnt(1).Y = Pnt(0).Y - 7
                Pnt(2).X = Pnt(0).X : Pnt(2).Y = Pnt(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pnt(1).X = Pnt(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pnt(0).X = CInt(lx + 96) : Pnt(0).Y = CInt(ly2) : Pnt(1).X = Pnt(0).X + 3 : Pnt(1).Y = Pnt(0).Y - 7
                Pnt(2).X = Pnt(0).X : Pnt(2).Y = Pnt(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pnt(1).X = Pnt(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, lx + 38, ly + 12)
                lxc = lx + 119

                lx = ox + 358 : ly = oy - 40
                lx2 = lx : ly2 = oy - 1
                Pic_bm.DrawLine(Pens.Cyan, lx, ly, lx + 119, ly)
                Pic_bm.DrawLine(Pens.Cyan, lx + 25, ly, lx2 + 25, ly2)
                Pic_bm.DrawLine(Pens.Cyan, lx + 96, ly - 13, lx2 + 96, ly2)
                Pic_bm.DrawLine(Pens.Cyan, lx + 25, ly + 13, lx + 96, ly - 13)
                Pnt(0).X = CInt(lx + 25) : Pnt(0).Y = CInt(ly2) : Pnt(1).X = Pnt(0).X + 3 : Pnt(1).Y = Pnt(0).Y - 7
                Pnt(2).X = Pnt(0).X : Pnt(2).Y = Pnt(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pnt(1).X = Pnt(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pnt(0).X = CInt(lx + 96) : Pnt(0).Y = CInt(ly2) : Pnt(1).X = Pnt(0).X + 3 : Pnt(1).Y = Pnt(0).Y - 7
                Pnt(2).X = Pnt(0).X : Pnt(2).Y = Pnt(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pnt(1).X = Pnt(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, lx + 38, ly + 12)

                y = oy - 20
                Pic_bm.DrawLine(Pens.Red, lx - 10, y, lxc + 10, y)
                Pnt(0).X = CInt(lxc + 10) : Pnt(0).Y = CInt(y) : Pnt(1).X = Pnt(0).X + 7 : Pnt(1).Y = Pnt(0).Y + 4
                Pnt(2).X = Pnt(1).X : Pnt(2).Y = Pnt(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Red, Pnt)
                Pnt(0).X = CInt(lx - 10) : Pnt(0).Y = CInt(y) : Pnt(1).X = Pnt(0).X - 7 : Pnt(1).Y = Pnt(0).Y + 4
                Pnt(2).X = Pnt(1).X : Pnt(2).Y = Pnt(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Red, Pnt)
                Pic_bm.DrawString("移動範囲", obFnt0, Brushes.Red, lxb - Len("移動範囲") * 10, y - 20)

            ' The left glyph matches case 1, with its right leg at ox, and the right glyph matches
            ' case 0, with its right leg at ox + 383.
            Case 3
                lx = ox - 96 : ly = oy - 40
                lx2 = lx : ly2 = oy - 1
                Pic_bm.DrawLine(Pens.Cyan, lx, ly, lx + 119, ly)
                Pic_bm.DrawLine(Pens.Cyan, lx + 25, ly, lx2 + 25, ly2)
                Pic_bm.DrawLine(Pens.Cyan, lx + 96, ly - 13, lx2 + 96, ly2)
                Pic_bm.DrawLine(Pens.Cyan, lx + 25, ly + 13, lx + 96, ly - 13)
                Pnt(0).X = CInt(lx + 25) : Pnt(0).Y = CInt(ly2) : Pnt(1).X = Pnt(0).X + 3 : Pnt(1).Y = Pnt(0).Y - 7
                Pnt(2).X = Pnt(0).X : Pnt(2).Y = Pnt(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pnt(1).X = Pnt(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pnt(0).X = CInt(lx + 96) : Pnt(0).Y = CInt(ly2) : Pnt(1).X = Pnt(0).X + 3 : Pnt(1).Y = Pnt(0).Y - 7
                Pnt(2).X = Pnt(0).X : Pnt(2).Y = Pnt(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pnt(1).X = Pnt(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, lx + 38, ly + 12)
                lxc = lx + 119

                lx = ox + 287 : ly = oy - 40
                lx2 = lx : ly2 = oy - 1
                Pic_bm.DrawLine(Pens.Cyan, lx, ly, lx + 119, ly)
                Pic_bm.DrawLine(Pens.Cyan, lx + 25, ly, lx2 + 25, ly2)
                Pic_bm.DrawLine(Pens.Cyan, lx + 96, ly - 13, lx2 + 96, ly2)
                Pic_bm.DrawLine(Pens.Cyan, lx + 25, ly + 13, lx + 96, ly - 13)
                Pnt(0).X = CInt(lx + 25) : Pnt(0).Y = CInt(ly2) : Pnt(1).X = Pnt(0).X + 3 : Pnt(1).Y = Pnt(0).Y - 7
                Pnt(2).X = Pnt(0).X : Pnt(2).Y = Pnt(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pnt(1).X = Pnt(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pnt(0).X = CInt(lx + 96) : Pnt(0).Y = CInt(ly2) : Pnt(1).X = Pnt(0).X + 3 : Pnt(1).Y = Pnt(0).Y - 7
                Pnt(2).X = Pnt(0).X : Pnt(2).Y = Pnt(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pnt(1).X = Pnt(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, Pnt)
                Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, lx + 38, ly + 12)

                y = oy - 20
                Pic_bm.DrawLine(Pens.Red, lx - 10, y, lxc + 10, y)
                Pnt(0).X = CInt(lxc + 10) : Pnt(0).Y = CInt(y) : Pnt(1).X = Pnt(0).X + 7 : Pnt(1).Y = Pnt(0).Y + 4
                Pnt(2).X = Pnt(1).X : Pnt(2).Y = Pnt(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Red, Pnt)
                Pnt(0).X = CInt(lx - 10) : Pnt(0).Y = CInt(y) : Pnt(1).X = Pnt(0).X - 7 : Pnt(1).Y = Pnt(0).Y + 4
                Pnt(2).X = Pnt(1).X : Pnt(2).Y = Pnt(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Red, Pnt)
                Pic_bm.DrawString("移動範囲", obFnt0, Brushes.Red, lxb - Len("移動範囲") * 10, y - 20)

        End Select

        ' Repaint request, as in Draw_ETK_Ptn, so the sketch becomes visible.
        Pic_gm.Invalidate()

    End Sub

End Module
