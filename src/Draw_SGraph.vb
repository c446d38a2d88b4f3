'**********************************************************************************
'   グラフ・フォームピクチャーデータの作成処理モジュール(Draw_Graph.vb)
'
'           2005.02.24 00:00  作成開始
'	        2005.02.24 00:00  作成完了
'	        2005.02.25 00:00  作成開始
'	        2005.02.25 00:00  作成完了
'
'**********************************************************************************
Option Explicit On
Imports System.Math

''' <summary>
''' Holds one graph's segment data and its view window in module-level state. Draw_Graph must run
''' first to set the pixel size and scale. The zoom, pan and lookup routines then rewrite gx_min to
''' gy_max and the scales, and redraw through Draw_Graph_Line.
''' </summary>
Module Draw_SGraph

    '------------------------------------------------------------------------
    '   共通定数定義
    '------------------------------------------------------------------------
    Public Const PLMAX2 = 10000


    '------------------------------------------------------------------------
    '   構造体定義
    '------------------------------------------------------------------------
    Public Structure Pir_Graph_Zahyo       'グラフの座標構造体
        ''' <summary>
        ''' Points are stored in x and y in graph units; the drawing code reaches them only through
        ''' the ps and pe indices of Pir_Graph_Line.
        ''' </summary>
        Dim np As Integer                   'データ数
        Dim x() As Double
        Dim y() As Double
        Dim Tim() As Double                 '時刻データ
        Dim Gal() As Double                 '加速度データ
        ''' <summary>
        ''' ReDim to upper bound PLMAX2 gives 10001 elements, so point indices must stay within 0 to
        ''' 10000.
        ''' </summary>
        Public Sub Init()
            ReDim x(PLMAX2)
            ReDim y(PLMAX2)
            ReDim Tim(PLMAX2)
            ReDim Gal(PLMAX2)
        End Sub
    End Structure
    ''' <summary>
    ''' Segment list: entry i joins point ps(i) to point pe(i), nl counts the valid entries, and
    ''' sw(i) is a flag the routines filter on (3 leaves the extents, 2 or 1 is skipped by drawing
    ''' mode).
    ''' </summary>
    Public Structure Pir_Graph_Line
        Dim nl As Integer                   '線データ数
        Dim tp() As Integer
        Dim sw() As Integer
        Dim ps() As Integer
        Dim pe() As Integer
        Public Sub Init()
            ReDim tp(PLMAX2)
            ReDim sw(PLMAX2)
            ReDim ps(PLMAX2)
            ReDim pe(PLMAX2)
        End Sub
    End Structure
    '------------------------------------------------------------------------
    '   変数定義
    '------------------------------------------------------------------------
    Public gzh As Pir_Graph_Zahyo    'グラフの座標
    Public gln As Pir_Graph_Line     'グラフの線データ
    Public o_gzh As Pir_Graph_Zahyo  '前回のグラフの座標
    Public o_gln As Pir_Graph_Line   '前回のグラフの線データ
    Public gzh_np As Integer

    ''' <summary>
    ''' Client-area pixel extent captured by Draw_Graph; a client rectangle starts at 0,0, so the
    ''' minima are 0 and the maxima are width and height.
    ''' </summary>
    Dim zx_min As Integer          'グラフ枠のサイズ
    Dim zx_max As Integer
    Dim zy_min As Integer
    Dim zy_max As Integer
    ''' <summary>
    ''' Pixels per graph unit on each axis, set by Mk_Graph_Scl; every graph-to-pixel conversion
    ''' multiplies by these.
    ''' </summary>
    Public zx_scl As Double        'グラフ枠の１補助線と画面解像度の比
    Public zy_scl As Double        'グラフ枠の１補助線と画面解像度の比

    ''' <summary>
    ''' Current view window in graph units; the grid labels show both axes hold log10 values.
    ''' </summary>
    Public gx_min As Double        'グラフのデータサイズ
    Public gx_max As Double
    Public gy_min As Double
    Public gy_max As Double


#Region "グラフxy座標の最大最小値を求める処理"
    '********************************************************************************
    '   ピクチャーのサイズ情報とグラフのx,y座標値の最大最小を求める処理。
    '
    '   引数：
    '
    '
    '   戻値：
    '
    '
    '	2005.02.24 00:00  作成開始
    '	2005.02.24 00:00  作成完了
    '********************************************************************************
    Public Sub Draw_Graph(ByVal Pic_gm As PictureBox)

        'グラフコントロールのサイズを求める
        zx_min = Pic_gm.ClientRectangle.Left
        ' Must be captured before Mk_Graph_Scl, which divides these pixel spans by the window
        ' size.
        zx_max = Pic_gm.ClientRectangle.Width
        zy_min = Pic_gm.ClientRectangle.Top
        zy_max = Pic_gm.ClientRectangle.Height

        'グラフxy座標の最大値、最小値を求める
        Call Mk_Graph_Min_Max(0)

        'グラフ枠と画面解像度の比率を求める
        Call Mk_Graph_Scl()

    End Sub
#End Region
    ''' <summary>
    ''' Scans both end points of every segment whose sw is not 3, starting from sentinels of plus
    ''' and minus 9999.9. If no segment qualifies, the range falls back to 0 to 10.
    ''' </summary>
    Public Sub Mk_Graph_Min_Max(ByVal SW As Integer)
        '********************************************************************************
        '   グラフのxyデータの最大値、最小値を求める処理（SW = 0 グラフデータの最大、最小を求める）
        '
        '   引数：
        '
        '
        '   戻値：
        '
        '
        '	2005.02.24 00:00  作成開始
        '	2005.02.24 00:00  作成完了
        '********************************************************************************
        Dim wn1 As Integer
        Dim wxe As Double
        Dim wxm1, wxm2, wym1, wym2 As Double
        wxm1 = 9999.9
        wxm2 = -9999.9
        wym1 = 9999.9
        wym2 = -9999.9

        'グラフデータｘｙ座標の最大値、最小値を求める
        For wn1 = 0 To gln.nl - 1
            If gln.sw(wn1) <> 3 Then
                If gzh.x(gln.ps(wn1)) < wxm1 Then wxm1 = gzh.x(gln.ps(wn1))
                If gzh.x(gln.ps(wn1)) > wxm2 Then wxm2 = gzh.x(gln.ps(wn1))
                If gzh.y(gln.ps(wn1)) < wym1 Then wym1 = gzh.y(gln.ps(wn1))
                If gzh.y(gln.ps(wn1)) > wym2 Then wym2 = gzh.y(gln.ps(wn1))

                If gzh.x(gln.pe(wn1)) < wxm1 Then wxm1 = gzh.x(gln.pe(wn1))
                If gzh.x(gln.pe(wn1)) > wxm2 Then wxm2 = gzh.x(gln.pe(wn1))
                If gzh.y(gln.pe(wn1)) < wym1 Then wym1 = gzh.y(gln.pe(wn1))
                If gzh.y(gln.pe(wn1)) > wym2 Then wym2 = gzh.y(gln.pe(wn1))
            End If
        Next
        'グラフデータの存在有無チェック
        If wxm1 = 9999.9 Then wxm1 = 0.0
        If wxm2 = -9999.9 Then wxm2 = 10.0
        If wym1 = 9999.9 Then wym1 = 0.0
        If wym2 = -9999.9 Then wym2 = 10.0
        '求めたグラフデータのxy座標の最大値、最小値からグラフの枠に納まるように修正
        'グラフの最大最小値の修正をする
        If (wxm2 - wxm1) < 10.0 Then
            ' In both branches x gets 10 percent headroom on the high side. For y, a span under 10
            ' gets 1 unit added, otherwise 10 percent. The low ends stay as they are.
            wxe = (wxm2 - wxm1) * 0.1
            wxm2 = wxm2 + wxe
            wxm1 = wxm1
        Else
            wxm2 = wxm2 + (wxm2 - wxm1) * 0.1       'データの10%分を上げる
            wxm1 = wxm1
        End If
        If (wym2 - wym1) < 10.0 Then
            wym2 = wym2 + 1
            wym1 = wym1
        Else
            wym2 = wym2 + (wym2 - wym1) * 0.1
            wym1 = wym1
        End If

        '計算結果の代入
        gx_min = wxm1
        gy_min = wym1
        gx_max = wxm2
        gy_max = wym2

        'グラフデータの初期データーの設定
        If gx_max > 1.0 Then
            gx_max = 1.0
        End If
        ' Whatever the scan produced, the window ends at x -1 to 1 and y 0 to 3. On the log axes
        ' that is 0.1 to 10 across and 1 to 1000 up.
        gx_min = -1.0
        gx_max = 1.0
        gy_min = 0.0
        gy_max = 3.0

    End Sub
    ''' <summary>
    ''' Sets pixels per unit from client size and window, then rebuilds the window around its
    ''' centre. This returns the same extents, except values within 0.0001 of zero snap to 0. For a
    ''' 400 by 300 client with x -1 to 1 and y 0 to 3, zx_scl is 200 and zy_scl is 100.
    ''' </summary>
    Public Sub Mk_Graph_Scl()
        '********************************************************************************
        '   グラフ枠と画面解像度の比を求める処理。
        '
        '   引数：
        '
        '
        '   戻値：
        '
        '
        '	2005.02.24 00:00  作成開始
        '	2005.02.24 00:00  作成完了
        '********************************************************************************
        Dim wzx As Integer
        Dim wzy As Integer
        Dim wgx As Double
        Dim wgy As Double
        Dim wgsx As Double
        Dim wgsy As Double

        'グラフコントロールのサイズを求める
        wzx = zx_max - zx_min
        wzy = zy_max - zy_min

        'グラフデータのサイズを求める
        wgx = gx_max - gx_min
        wgy = gy_max - gy_min

        '画面解像度とグラフ枠の比を求める
        zx_scl = wzx / wgx
        zy_scl = wzy / wgy

        '求めた値でグラフを修正
        wgsx = (gx_min + gx_max) / 2.0
        wgsy = (gy_min + gy_max) / 2.0
        gx_min = wgsx - wzx / zx_scl / 2.0
        If Abs(gx_min) < 0.0001 Then gx_min = 0.0
        gy_min = wgsy - wzy / zy_scl / 2.0
        If Abs(gy_min) < 0.0001 Then gy_min = 0.0
        gx_max = wgsx + wzx / zx_scl / 2.0
        gy_max = wgsy + wzy / zy_scl / 2.0

    End Sub
    ''' <summary>
    ''' Full redraw: an optional black clear, the grid from Draw_Graph_Sunpo, then each segment in
    ''' red. With SW 0, segments flagged 2 are skipped; with SW 1, those flagged 1 are skipped. Any
    ''' other SW draws all segments.
    ''' </summary>
    Public Sub Draw_Graph_Line(ByVal SW As Integer, ByVal SSW As Integer, ByRef Pic_gm As PictureBox, ByRef Pic_bm As Graphics)
        '********************************************************************************
        '   グラフを描く処理。
        '
        '   引数：
        '       SW = (0:実線、点線、右下座標表示  1:点  2:線を描かない)
        '       SSW = 0:背景処理（黒く塗りつぶす）
        '   戻値：
        '
        '
        '	2005.02.24 00:00  作成開始
        '	2005.02.24 00:00  作成完了
        '********************************************************************************
        Dim wn1 As Integer
        Dim wgx1, wgy1, wgx2, wgy2 As Single
        Dim wx1, wy1, wx2, wy2 As Double
        Dim ret As Integer

        '背景を黒くする
        If SSW = 0 Then
            ' With any SSW other than 0 the grid and lines are drawn over the existing picture.
            Pic_bm.Clear(Color.Black)
        End If

        'グラフの寸法線を描く
        Call Draw_Graph_Sunpo(Pic_gm, Pic_bm)

        '座標データの線
        Try

            For wn1 = 0 To gln.nl - 1
                If SW = 0 And gln.sw(wn1) = 2 Then GoTo Continue_wn1   '座標点データの無いものは描かない
                If SW = 1 And gln.sw(wn1) = 1 Then GoTo Continue_wn1
                wx1 = gzh.x(gln.ps(wn1))
                wy1 = gzh.y(gln.ps(wn1))
                wx2 = gzh.x(gln.pe(wn1))
                wy2 = gzh.y(gln.pe(wn1))
                ' Only segments for which funCal_lsoto returns 0 are drawn; it is given the
                ' current window as bounds.
                ret = funCal_lsoto(wx1, wy1, wx2, wy2, gx_min, gy_min, gx_max, gy_max)
                If ret = 0 Then

                    ' Graph-to-pixel mapping: x counts right from gx_min, y counts down from
                    ' gy_max since screen y grows downward; with gx_min -1 and zx_scl 200, x 0
                    ' lands on pixel 200.
                    wgx1 = Int((wx1 - gx_min) * zx_scl)
                    wgy1 = Int((gy_max - wy1) * zy_scl)
                    wgx2 = Int((wx2 - gx_min) * zx_scl)
                    wgy2 = Int((gy_max - wy2) * zy_scl)
                    Pic_bm.DrawLine(Pens.Red, wgx1, wgy1, wgx2, wgy2)

                End If
Continue_wn1:
            Next
        Catch ex As Exception
            ' An exception ends the loop, so segments after the failing one are not drawn in this
            ' call.
            wn1 = 0
        End Try
    End Sub
    ''' <summary>
    ''' Draws the log-log grid: gray horizontal lines at log10 of 1 to 9 per decade up to 1000,
    ''' white labelled ones at y 0 to 3, slate-blue vertical lines at log10 of 0.2 to 10, and white
    ''' labelled ones at x -1, 0 and 1.
    ''' </summary>
    Public Sub Draw_Graph_Sunpo(ByRef Pic_gm As PictureBox, ByRef Pic_bm As Graphics)
        '********************************************************************************
        '   グラフに寸法線と数字を描く処理。
        '
        '   引数：
        '
        '
        '   戻値：
        '
        '
        '	2005.02.24 00:00  作成開始
        '	2005.02.24 00:00  作成完了
        '********************************************************************************
        Dim wlen As Integer
        Dim wgx1, wgy1, wgx2, wgy2 As Single
        Dim xm As Double
        Dim xmr, ymr, xm2r, ym2r As Double
        Dim wfont As New Font("ＭＳ ゴシック", 10)


        Try
            '座標データが有る場合 2008/2/14
            If gx_max <> 0 Or gy_max <> 0 Or gx_min <> 0 Or gy_min <> 0 Then
                'グラフのxy軸10倍の罫線を描く
                For xm = 1.0 To 10.0
                    xmr = gx_min
                    xm2r = gx_max
                    ymr = Log10(xm)
                    ym2r = ymr
                    wgx1 = Int((xmr - gx_min) * zx_scl)
                    wgy1 = Int((gy_max - ymr) * zy_scl)
                    wgx2 = Int((xm2r - gx_min) * zx_scl)
                    wgy2 = Int((gy_max - ym2r) * zy_scl)
                    Pic_bm.DrawLine(Pens.DarkGray, wgx1, wgy1, wgx2, wgy2)
                Next
                For xm = 10.0 To 100.0 Step 10.0
                    xmr = gx_min
                    xm2r = gx_max
                    ymr = Log10(xm)
                    ym2r = ymr
                    wgx1 = Int((xmr - gx_min) * zx_scl)
                    wgy1 = Int((gy_max - ymr) * zy_scl)
                    wgx2 = Int((xm2r - gx_min) * zx_scl)
                    wgy2 = Int((gy_max - ym2r) * zy_scl)
                    Pic_bm.DrawLine(Pens.DarkGray, wgx1, wgy1, wgx2, wgy2)
                Next
                For xm = 100.0 To 1000.0 Step 100.0
                    xmr = gx_min
                    xm2r = gx_max
                    ymr = Log10(xm)
                    ym2r = ymr
                    wgx1 = Int((xmr - gx_min) * zx_scl)
                    wgy1 = Int((gy_max - ymr) * zy_scl)
                    wgx2 = Int((xm2r - gx_min) * zx_scl)
                    wgy2 = Int((gy_max - ym2r) * zy_scl)
                    Pic_bm.DrawLine(Pens.DarkGray, wgx1, wgy1, wgx2, wgy2)
                Next
                ' Integer y values are drawn white over the gray lines and labelled 10 ^ y, giving
                ' 1, 10, 100 and 1000, just below-right of each line's left end.
                For xm = 0.0 To 3.0
                    xmr = gx_min
                    xm2r = gx_max
                    ymr = xm
                    ym2r = ymr
                    wgx1 = Int((xmr - gx_min) * zx_scl)
                    wgy1 = Int((gy_max - ymr) * zy_scl)
                    wgx2 = Int((xm2r - gx_min) * zx_scl)
                    wgy2 = Int((gy_max - ym2r) * zy_scl)
                    Pic_bm.DrawLine(Pens.White, wgx1, wgy1, wgx2, wgy2)
                    wlen = Len(CStr(10 ^ xm))
                    Pic_bm.DrawString(CStr(10 ^ xm), wfont, Brushes.White, wgx1 + 1, wgy1 + 1)
                Next
                'グラフのy軸罫線
                For xm = 0.2 To 1.0 Step 0.1
                    xmr = Log10(xm)
                    xm2r = xmr
                    ymr = gy_min
                    ym2r = gy_max
                    wgx1 = Int((xmr - gx_min) * zx_scl)
                    wgy1 = Int((gy_max - ymr) * zy_scl)
                    wgx2 = Int((xm2r - gx_min) * zx_scl)
                    wgy2 = Int((gy_max - ym2r) * zy_scl)
                    Pic_bm.DrawLine(Pens.SlateBlue, wgx1, wgy1, wgx2, wgy2)
                Next
                For xm = 1.0 To 10.0 Step 1.0
                    xmr = Log10(xm)
                    xm2r = xmr
                    ymr = gy_min
                    ym2r = gy_max
                    wgx1 = Int((xmr - gx_min) * zx_scl)
                    wgy1 = Int((gy_max - ymr) * zy_scl)
                    wgx2 = Int((xm2r - gx_min) * zx_scl)
                    wgy2 = Int((gy_max - ym2r) * zy_scl)
                    Pic_bm.DrawLine(Pens.SlateBlue, wgx1, wgy1, wgx2, wgy2)
                Next
                For xm = -1.0 To 1.0
                    xmr = xm
                    xm2r = xmr
                    ymr = gy_min
                    ym2r = gy_max
                    wgx1 = Int((xmr - gx_min) * zx_scl)
                    wgy1 = Int((gy_max - ymr) * zy_scl)
                    wgx2 = Int((xm2r - gx_min) * zx_scl)
                    wgy2 = Int((gy_max - ym2r) * zy_scl)
                    Pic_bm.DrawLine(Pens.White, wgx1, wgy1, wgx2, wgy2)

                    wlen = Len(CStr(10 ^ xm))
                    ' The label shifts left by two thirds of the font size per character and up by
                    ' about 13 pixels. For "0.1" at size 10 that is 21 pixels left and 15.3 up,
                    ' placing it up-left of the line's bottom end.
                    Pic_bm.DrawString(CStr(10 ^ xm), wfont, Brushes.White, wgx1 - wlen * 10 * wfont.Size / 15 - 1, wgy1 - 20 * wfont.Size / 15 - 2)
                Next
            End If   'データチェック 2008/2/14
        Catch ex As Exception
            xm = 0
        End Try
        wfont.Dispose()
    End Sub
    ''' <summary>
    ''' Looks up the graph value at period Ts and marks it with a vertical line from y 0 up to that
    ''' value, silver for sw 0 and cyan otherwise. For nonzero sw, a cyan horizontal line also runs
    ''' from x -1 to the point. Gal gets 10 to the found y, rounded to 3 places, and Snd gets Gal
    ''' divided by 980, in units of standard gravity.
    ''' </summary>
    Public Sub Draw_Graph_Point(ByRef Gal As Double, ByRef Snd As Double, ByVal Ts As Double, ByVal sw As Integer, ByRef Pic_gm As PictureBox, ByRef Pic_bm As Graphics)
        '********************************************************************************
        '   グラフの座標ポイントデータの値を求める処理
        '
        '   引数：
        '       Ts:時刻
        '       SW: 0:光らせる
        '           1:グラフ枠を光らせる
        '   戻値：
        '       Ts:時刻
        '
        '	2005.02.24 00:00  作成開始
        '   2008/02/13 光らせる機能追加
        '********************************************************************************
        Dim wx As Double
        Dim ret As Integer
        Dim wn1 As Integer
        Dim wx2, wy2, wx3, wy3 As Single '切片
        Dim Gal_o, Snd_o As Double

        Try

            'TsをグラフＸ座標に変換
            wx = Log10((Ts))

            'グラフの座標データ内のTsが含まれる区間を求める
            For wn1 = 0 To gln.nl - 1
                ' The first segment whose x range contains log10(Ts) is passed to funCal_ktn with
                ' a vertical line at that x from y 0 to 10. Snd_o is then used as the y value. If
                ' no segment matches, Snd_o stays 0, giving Gal 1 and Snd 0.001.
                If gzh.x(gln.ps(wn1)) <= wx And wx <= gzh.x(gln.pe(wn1)) Then
                    ret = funCal_ktn(gzh.x(gln.ps(wn1)), gzh.y(gln.ps(wn1)), gzh.x(gln.pe(wn1)), gzh.y(gln.pe(wn1)), wx, 0, wx, 10, Gal_o, Snd_o)
                    Exit For
                End If
            Next
            wx2 = Int((wx - gx_min) * zx_scl)
            ' Pixel row of graph y 0, the base of the marker line.
            wy2 = Int((gy_max - 0) * zy_scl)
            wx3 = Int((wx - gx_min) * zx_scl)
            wy3 = Int((gy_max - Snd_o) * zy_scl)
            If sw = 0 Then
                Pic_bm.DrawLine(Pens.Silver, wx2, wy2, wx3, wy3)
            Else
                'ラインの光らせ 2008/02/13
                Pic_bm.DrawLine(Pens.Cyan, wx2, wy2, wx3, wy3)
            End If

            If sw <> 0 Then
                wx2 = Int((-1 - gx_min) * zx_scl)
                wy2 = Int((gy_max - Snd_o) * zy_scl)
                wx3 = Int((wx - gx_min) * zx_scl)
                wy3 = Int((gy_max - Snd_o) * zy_scl)
                Pic_bm.DrawLine(Pens.Cyan, wx2, wy2, wx3, wy3)
            End If

            ' For example Snd_o 2.5 gives Gal 316.228 and Snd 0.323.
            Gal = Round(10 ^ Snd_o, 3)
            Snd = Round((Gal / 980), 3)

        Catch ex As Exception
            wx = 0
        End Try
    End Sub
    ''' <summary>
    ''' Same lookup as Draw_Graph_Point without any drawing. Ts is first rounded to 4 places, which
    ''' changes only the local copy since it is passed ByVal.
    ''' </summary>
    Public Sub Cal_Graph_Point(ByRef Gal As Double, ByRef Snd As Double, ByVal Ts As Double)
        '********************************************************************************
        '   グラフの座標ポイントデータの値を求める処理
        '
        '       Ts:時刻
        '   戻値：
        '       Gal,Snd 
        '
        '	2008/02/13  作成開始
        '********************************************************************************
        Dim wx As Double
        Dim ret As Integer
        Dim wn1 As Integer
        Dim wy_c, wy_w As Double '切片位置とそのときの縦軸の値

        Try
            Ts = Round(Ts, 4)
            wx = Log10((Ts))
            'グラフの座標データ内のTsが含まれる区間を求める
            For wn1 = 0 To gln.nl - 1
                If gzh.x(gln.ps(wn1)) <= wx And wx <= gzh.x(gln.pe(wn1)) Then
                    ret = funCal_ktn(gzh.x(gln.ps(wn1)), gzh.y(gln.ps(wn1)), gzh.x(gln.pe(wn1)), gzh.y(gln.pe(wn1)), wx, 0, wx, 10, wy_c, wy_w)
                    Exit For
                End If
            Next
            Gal = Round(10 ^ wy_w, 3)
            Snd = Round((Gal / 980), 3)

        Catch ex As Exception
            wx = 0
        End Try
    End Sub
    ''' <summary>
    ''' Zooms in to a dragged rectangle: converts the pixel corners to graph units, orders and pads
    ''' them, rebuilds the scale and redraws. A rectangle thinner than 0.0001 units in either
    ''' direction only redraws the current view.
    ''' </summary>
    Public Sub Graph_Big_Disp(ByVal gxa As Integer, ByVal gya As Integer, ByVal gxb As Integer, ByVal gyb As Integer, ByVal Pic_gm As PictureBox, ByVal Pic_bm As Graphics)
        '****************************************
        '   グラフを拡大する処理
        '
        '   引数：
        '       gxa,gya = 左上座標
        '       gxb,gyb = 右下座標
        '   戻り値：
        '
        '	2007.08.04 作成開始
        '	2007.08.04 作成完了
        '****************************************
        Dim wgx(1) As Double
        Dim wgy(1) As Double
        Dim wxm1, wxm2, wym1, wym2 As Double

        ' Leaves unchanged when a scale is zero or negative, since the conversion below divides by
        ' it.
        If zx_scl <= 0 Or zy_scl <= 0 Then Exit Sub

        '座標の入替（小さい方から大きい方への変換）
        wgx(0) = (gxa - zx_min) / zx_scl + gx_min
        ' Inverse of the Draw_Graph_Line mapping: pixel rows count down from gy_max, hence the
        ' minus sign.
        wgy(0) = -(gya - zy_min) / zy_scl + gy_max
        wgx(1) = (gxb - zx_min) / zx_scl + gx_min
        wgy(1) = -(gyb - zy_min) / zy_scl + gy_max

        If Abs(wgx(0) - wgx(1)) < 0.0001 Or Abs(wgy(0) - wgy(1)) < 0.0001 Then
            Call Draw_Graph_Line(0, 0, Pic_gm, Pic_bm)
            frmShindo.Draw_Cmb_Point_Data()
            Exit Sub
        End If

        'データの入替
        If wgx(0) < wgx(1) Then
            gx_max = wgx(1)
            gx_min = wgx(0)
        Else
            gx_max = wgx(0)
            gx_min = wgx(1)
        End If
        If wgy(0) < wgy(1) Then
            gy_max = wgy(1)
            gy_min = wgy(0)
        Else
            gy_max = wgy(0)
            gy_min = wgy(1)
        End If

        'グラフの最大最小値の修正をする
        If gx_max - gx_min < 10.0 Then
            ' Spans under 10 units get 0.1 on each side, wider ones 1 percent. Dragging pixels 100
            ' to 300 with gx_min -1 and zx_scl 200 gives x -0.5 to 0.5, padded to -0.6 to 0.6.
            wxm2 = gx_max + 0.1
            wxm1 = gx_min - 0.1
        Else
            wxm2 = gx_max + (gx_max - gx_min) * 0.01
            wxm1 = gx_min - (gx_max - gx_min) * 0.01
        End If
        If gy_max - gy_min < 10.0 Then
            wym2 = gy_max + 0.1
            wym1 = gy_min - 0.1
        Else
            wym2 = gy_max + (gy_max - gy_min) * 0.01
            wym1 = gy_min - (gy_max - gy_min) * 0.01
        End If

        '計算結果の代入
        gx_min = wxm1
        gy_min = wym1
        gx_max = wxm2
        gy_max = wym2

        'グラフ枠と画面解像度の比率を求める
        Call Mk_Graph_Scl()

        'グラフの再描画
        Call Draw_Graph_Line(0, 0, Pic_gm, Pic_bm)
        frmShindo.Draw_Cmb_Point_Data()

    End Sub
    ''' <summary>
    ''' Zooms out by the ratio of the dragged rectangle's size to the window's size. That ratio
    ''' divides the distances from the rectangle's centre to the window edges, and the result is
    ''' placed around the current window's centre.
    ''' </summary>
    Public Sub Graph_Small_Disp(ByVal gxa As Integer, ByVal gya As Integer, ByVal gxb As Integer, ByVal gyb As Integer, ByVal Pic_gm As PictureBox, ByVal Pic_bm As Graphics)
        '****************************************
        '   グラフを縮小する処理
        '
        '   引数：
        '       gxa,gya = 左上座標
        '       gxb,gyb = 右下座標
        '   戻り値：
        '
        '	2007.08.04 作成開始
        '	2007.08.04 作成完了
        '****************************************
        Dim wgx(1) As Double
        Dim wgy(1) As Double
        Dim wgsx As Double
        Dim wgsy As Double
        Dim wszx As Double
        Dim wszy As Double
        Dim wtszx As Double
        Dim wtszy As Double
        Dim wgsxx As Double
        Dim wgsyy As Double
        Dim wsclx As Double
        Dim wscly As Double

        '座標の入替（小さい方から大きい方への変換）
        wgx(0) = (gxa - zx_min) / zx_scl + gx_min
        wgy(0) = -(gya - zy_min) / zy_scl + gy_max
        wgx(1) = (gxb - zx_min) / zx_scl + gx_min
        wgy(1) = -(gyb - zy_min) / zy_scl + gy_max

        ' Rectangles under 0.01 units wide or tall are ignored, which also keeps the ratios below
        ' from being zero.
        If Abs(wgx(0) - wgx(1)) < 0.01 Or Abs(wgy(0) - wgy(1)) < 0.01 Then Exit Sub

        wgsx = (wgx(0) + wgx(1)) / 2
        wgsy = (wgy(0) + wgy(1)) / 2
        wgsxx = (gx_min + gx_max) / 2
        wgsyy = (gy_min + gy_max) / 2

        wszx = gx_max - wgsx
        wtszx = wgsx - gx_min
        wszy = gy_max - wgsy
        wtszy = wgsy - gy_min

        ' With window x -1 to 1 and a rectangle from -0.5 to 0.5, the ratio is 0.5 and both
        ' distances are 1, so the new window is -2 to 2.
        wsclx = Abs(wgx(0) - wgx(1)) / (gx_max - gx_min)
        wscly = Abs(wgy(0) - wgy(1)) / (gy_max - gy_min)

        If wgx(0) < wgx(1) Then
            gx_max = wgsxx + wszx / wsclx
            gx_min = wgsxx - wtszx / wsclx
        Else
            gx_max = wgsxx + wszx / wsclx
            gx_min = wgsxx - wtszx / wsclx
        End If
        If wgy(0) < wgy(1) Then
            gy_max = wgsyy + wszy / wscly
            gy_min = wgsyy - wtszy / wscly
        Else
            gy_max = wgsyy + wszy / wscly
            gy_min = wgsyy - wtszy / wscly
        End If

        'グラフ枠と画面解像度の比率を求める
        Call Mk_Graph_Scl()

        'グラフの再描画
        Call Draw_Graph_Line(0, 0, Pic_gm, Pic_bm)
        frmShindo.Draw_Cmb_Point_Data()

    End Sub
    ''' <summary>
    ''' Pans by 10 pixels' worth of graph units; with zy_scl 100 one step is 0.1. Lowering both y
    ''' limits moves the drawing up on screen, and raising both x limits moves it left. Any dsw
    ''' other than 0, 1 or 2 pans right.
    ''' </summary>
    Public Sub Graph_Move_Disp(ByVal dsw As Integer, ByVal Pic_gm As PictureBox, ByVal Pic_bm As Graphics)
        '****************************************
        '   グラフを移動する処理
        '
        '   引数：
        '       dsw = 方向 0:上 1:下 2:左 3:右
        '   戻り値：
        '
        '	2008.08.15 作成開始
        '	2008.08.15 作成完了
        '****************************************

        If dsw = 0 Then
            '上へ移動
            gy_min = gy_min - (10 / zy_scl)
            gy_max = gy_max - (10 / zy_scl)
        ElseIf dsw = 1 Then
            '下へ移動
            gy_min = gy_min + (10 / zy_scl)
            gy_max = gy_max + (10 / zy_scl)
        ElseIf dsw = 2 Then
            '左へ移動
            gx_min = gx_min + (10 / zx_scl)
            gx_max = gx_max + (10 / zx_scl)
        Else
            '右へ移動
            gx_min = gx_min - (10 / zx_scl)
            gx_max = gx_max - (10 / zx_scl)
        End If

        'グラフの再描画
        Call Draw_Graph_Line(0, 0, Pic_gm, Pic_bm)
        frmShindo.Draw_Cmb_Point_Data()

    End Sub
    ''' <summary>
    ''' Pixel-to-graph conversion, the inverse of Graph_KzToGz; with zx_min and zy_min at 0 the pair
    ''' round-trips except for the truncation in Int.
    ''' </summary>
    Public Sub Graph_GzToKz(ByVal Gx As Integer, ByVal Gy As Integer, ByRef kx As Double, ByRef ky As Double)
        '********************************************************************************
        '   ピクチャーのサイズ情報を経緯度情報に変換する処理。
        '
        '   引数：
        '       Gx,Gy = ピクチャー内サイズ(グラフィック座標)s
        '       kx,ky = 経緯度(経緯度座標)
        '
        '   戻値：
        '       なし
        '
        '   備考：
        '	2007.08.04 00:00  作成開始
        '	2007.08.04 00:00  作成完了
        '********************************************************************************
        kx = (Gx - zx_min) / zx_scl + gx_min
        ky = -(Gy - zy_min) / zy_scl + gy_max
    End Sub
    ''' <summary>
    ''' Int rounds down, so a position between pixels maps to the lower pixel index.
    ''' </summary>
    Public Sub Graph_KzToGz(ByVal kx As Double, ByVal ky As Double, ByRef Gx As Integer, ByRef Gy As Integer)
        '********************************************************************************
        '   経緯度情報をピクチャーのサイズ情報に変換する処理。
        '
        '   引数：
        '       kx,ky = 経緯度(経緯度座標)
        '       Gx,Gy = ピクチャー内サイズs(グラフィック座標)
        '
        '   戻値：
        '       なし
        '
        '   備考：
        '	2007.08.04 00:00  作成開始
        '	2007.08.04 00:00  作成完了
        '********************************************************************************
        Gx = Int((kx - gx_min) * zx_scl)
        Gy = Int((gy_max - ky) * zy_scl)
    End Sub


End Module
