''' <summary>
''' Draws the schematic figures of a pier-input program onto a Graphics supplied by the caller,
''' together with the PictureBox it belongs to. The figures are a scaled plan view with dimensions,
''' pile grid, beam bands, pile highlighting and labels, plus support-condition sketches, load and
''' section profiles, and sign-convention diagrams. DrawBlock computes the plan's scale and corner
''' points into module fields (Scl, P1, Q1, P2, Q2, Pw2, Qw2), and the plan-view pile, beam, frame
''' and label routines position everything from those fields, so DrawBlock (directly or through
''' DrawBlock_Knt_Pos) has to run for the current data and control size before them. Dimensions and
''' positions are read from the shared Include, Include_Pile and Blgdata.Kihon state, and
''' Include.Moji and Longes are reused as scratch text and length across routines. The profile
''' routines read rows from AEC_GRID grids and stop at the first blank row; several routines finish
''' with Pic_gm.Invalidate() so the control repaints.
''' </summary>
Module Draw_BK

    '------------------------------------------------------------
    ' *  桟橋一般図を作図するモジュール
    '------------------------------------------------------------

    Private GreenPen As Pen = New Pen(Color.GreenYellow)

    ''' <summary>
    ''' Scl is pixels per model unit and Csx/Csy the drawing centre, all written by DrawBlock and
    ''' read later by the pile, beam, frame and name routines. They keep the values from the last
    ''' successful DrawBlock, so calling those routines after DrawBlock returned early on zero
    ''' dimensions draws against the previous geometry.
    ''' </summary>
    Private Scl As Single
    Private Csx As Single
    Private Csy As Single
    ''' <summary>
    ''' P1/Q1 are the top-left pixel corner of the deck rectangle, P2 its right edge covering BWidth
    ''' only, and Q2 its bottom edge covering length.
    ''' </summary>
    Private P1 As Single
    Private Q1 As Single
    Private P2 As Single
    Private Q2 As Single
    ''' <summary>
    ''' Pw2/Qw2 are the right and bottom edges of the full width, BWidth plus W_Wide. Pw2 equals P2
    ''' when W_Wide is 0, and Qw2 always equals Q2 because both use the same length.
    ''' </summary>
    Private Pw2 As Single
    Private Qw2 As Single
    ''' <summary>
    ''' Scratch character count used to estimate text width when centring or right-aligning strings.
    ''' Routines that declare their own local Longes shadow this field.
    ''' </summary>
    Private Longes As Integer

    ''' <summary>
    ''' Arrowhead size set outside this module. On horizontal dimension lines each arrowhead is two
    ''' strokes reaching ay along the line and ax to each side; vertical lines swap the roles. Zero
    ''' values make the arrowheads zero-length strokes.
    ''' </summary>
    Public ax As Integer
    Public ay As Integer
    ''' <summary>
    ''' Written by Get_Tab_Index_Data from the selected tab names. Sel_CmbP_Index is declared here
    ''' but not assigned in this module.
    ''' </summary>
    Public Sel_TabC_Index As Integer
    Public Sel_TabP_Index As Integer
    Public Sel_CmbP_Index As Integer

    ''' <summary>
    ''' HJ_Hoko(0) = 0 puts sea on the left and land on the right of the plan title; any other value
    ''' swaps them. HJ_Hoko(1) = 0 puts 左 at the top and 右 at the bottom; any other value swaps
    ''' them.
    ''' </summary>
    Public HJ_Hoko(1) As Integer

    ''' <summary>
    ''' Maps the parent tab name Mj1 to Sel_TabC_Index and the child tab name Mj2 to Sel_TabP_Index.
    ''' Sel_TabP_Index is reset to -1 first, so an unmatched child, or the child-less Tab_C004,
    ''' leaves it at -1, and an unknown parent gives Sel_TabC_Index 0. Examples:
    ''' ("Tab_C005","Tab_P505") gives 5 and 1. ("Tab_C001","Tab_P300") gives 1 and -1, because each
    ''' child name is tested only under its own parent.
    ''' </summary>
    Public Sub Get_Tab_Index_Data(Mj1 As String, Mj2 As String)     'タブのインデックス表示値を返す
        Sel_TabP_Index = -1
        If Mj1 = "Tab_C001" Then
            Sel_TabC_Index = 1
            If Mj2 = "Tab_P100" Then
                Sel_TabP_Index = 0
            ElseIf Mj2 = "Tab_P101" Then
                Sel_TabP_Index = 1
            ElseIf Mj2 = "Tab_P102" Then
                Sel_TabP_Index = 2
            End If
        ElseIf Mj1 = "Tab_C003" Then
            Sel_TabC_Index = 3
            If Mj2 = "Tab_P300" Then                                        'P300:港湾局、P301:漁港局
                Sel_TabP_Index = 0
            ElseIf Mj2 = "Tab_P301" Then
                Sel_TabP_Index = 1
            End If
        ElseIf Mj1 = "Tab_C004" Then
            Sel_TabC_Index = 4
        ElseIf Mj1 = "Tab_C005" Then
            Sel_TabC_Index = 5
            If Mj2 = "Tab_P504" Then                                        'P504:杭打ち桟橋、P505:ケーソン
                Sel_TabP_Index = 0
            ElseIf Mj2 = "Tab_P505" Then
                Sel_TabP_Index = 1
            End If
        ElseIf Mj1 = "Tab_C007" Then
            Sel_TabC_Index = 7
            If Mj2 = "Tab_P701" Then                                        'P701:車両、P702:小段
                Sel_TabP_Index = 0
            ElseIf Mj2 = "Tab_P702" Then
                Sel_TabP_Index = 1
            End If
        Else
            Sel_TabC_Index = 0                                              ' 項目なし
        End If
    End Sub

    ''' <summary>
    ''' Clears the surface and draws the scaled deck plan. tsw and ssw, when nonzero, add the title
    ''' labels and the dimension lines. cx and cy move the plan's centre away from the control
    ''' centre, by default 33 px right and 9 px down. The scale and corner fields it sets are what
    ''' every later plan-view call depends on.
    ''' </summary>
    Public Sub DrawBlock(Pic_bm As Graphics, Pic_gm As PictureBox, tsw As Integer, ssw As Integer, Optional cx As Single = 33, Optional cy As Single = 9)

        Dim Asp As Double

        ' With Asp 1.25 the longer of length and full width is drawn 233 × 1.25 = 291.25 px long.
        Asp = 1.25

        ' Example: on a 400 × 300 client area with the default offsets, Csx = 200 + 33 = 233 and
        ' Csy = 150 + 9 = 159.
        Csx = Pic_gm.ClientRectangle.Width / 2 + cx                                     '描画面のコントロール
        Csy = Pic_gm.ClientRectangle.Height / 2 + cy

        Pic_bm.Clear(Color.Black)

        ' Both length and BWidth must be positive; VB's And evaluates both sides. Otherwise the
        ' surface is only cleared, nothing else is drawn, and the module geometry keeps its
        ' previous values.
        If Include.length > 0 And Include.BWidth > 0 Then                               '数値が入っていれば
            ' The larger of length and total width sets the scale, so the whole plan fits in
            ' 291.25 px. Example: length 20, BWidth 10, W_Wide 5 gives 20 > 15, so Scl = 291.25 /
            ' 20 = 14.5625 px per unit.
            If Include.length > Include.BWidth + Include.W_Wide Then
                Scl = 233 * Asp / Include.length                                        'スケーリング・係数
            Else
                Scl = 233 * Asp / (Include.BWidth + Include.W_Wide)                     'スケーリング・係数
            End If
            ' The plan is centred on (Csx, Csy). Continuing the example: P1 = 233 − 14.5625 × 15 /
            ' 2 ≈ 123.8 and Q1 = 159 − 14.5625 × 10 ≈ 13.4. Then P2 ≈ 123.8 + 145.6 = 269.4 and Q2
            ' ≈ 13.4 + 291.25 = 304.6.
            P1 = Csx - Scl * (Include.BWidth + Include.W_Wide) / 2                      'スケール変換ポイント
            Q1 = Csy - Scl * Include.length / 2
            P2 = P1 + Scl * Include.BWidth
            Q2 = Q1 + Scl * Include.length

            ' Pw2 is the far edge of the full width, ≈ 233 + 109.2 = 342.2 in the example. The
            ' strip between P2 and Pw2 represents W_Wide.
            Pw2 = Csx + Scl * (Include.BWidth + Include.W_Wide) / 2
            Qw2 = Csy + Scl * Include.length / 2

            ' Syurui 0 fills the deck with the darker DimGray and any other value with DarkGray,
            ' so the beam bands drawn later in DarkGray stand out only on the Syurui 0 deck.
            If Include.Syurui = 0 Then
                Pic_bm.FillRectangle(Brushes.DimGray, P1, Q1, Math.Abs(P1 - P2), Math.Abs(Q1 - Q2))             '上面 DarkGray,DimGray
            Else
                Pic_bm.FillRectangle(Brushes.DarkGray, P1, Q1, Math.Abs(P1 - P2), Math.Abs(Q1 - Q2))             '上面 DarkGray,DimGray
            End If
            ' The first rectangle outlines the BWidth deck and the second the full width. When
            ' W_Wide > 0 the W_Wide strip is outlined but left unfilled.
            Pic_bm.DrawRectangle(Pens.White, P1, Q1, Math.Abs(P1 - P2), Math.Abs(Q1 - Q2))          '上面
            Pic_bm.DrawRectangle(Pens.White, P1, Q1, Math.Abs(P1 - Pw2), Math.Abs(Q1 - Qw2))        '全幅

            ' Title and dimensions are drawn after the fill so they sit on top, and only when the
            ' dimension check above passed.
            If tsw <> 0 Then DrawBlockTitle(Pic_bm, Pic_gm)                                         '表題を描画
            If ssw <> 0 Then DrawBlockSunpo(Pic_bm, Pic_gm)                                         '寸法を描画
        End If
    End Sub

    '------------------------------------------------------------------
    '   表題を描画
    '------------------------------------------------------------------
    Private Sub DrawBlockTitle(Pic_bm As Graphics, Pic_gm As PictureBox)

        ' Each call creates its fonts and disposes them at the end, so no font outlives the call.
        Dim mjL_font As Font = New Font("ＭＳ Ｐゴシック", 14)
        Dim mjM_font = New Font("ＭＳ Ｐゴシック", 12)
        Dim mjS_font = New Font("ＭＳ Ｐゴシック", 11)
        Dim mjSS_font = New Font("ＭＳ Ｐゴシック", 10)

        '【法線方向の矢印】
        If HJ_Hoko(0) = 0 Then
            Include.Moji = "海←"
        Else
            Include.Moji = "陸←"
        End If
        Pic_bm.DrawString(Include.Moji, mjM_font, Brushes.White, 19, 3)

        If HJ_Hoko(0) = 0 Then
            Include.Moji = "→陸"
        Else
            Include.Moji = "→海"
        End If

        ' Right-aligns the label using an estimate of 16 px per character. For the two-character
        ' labels x = width − 5 − 32, so the label follows the control's right edge.
        Longes = Len(Include.Moji)
        Pic_bm.DrawString(Include.Moji, mjM_font, Brushes.White, Pic_gm.ClientRectangle.Width - 5 - Longes * 16, 3)

        ' The vertical orientation is shown down the left edge: a side name and ↑ near the top, ↓
        ' and the opposite side name anchored to the bottom edge through Height − 37 and Height −
        ' 19.
        If HJ_Hoko(1) = 0 Then Include.Moji = "左" Else Include.Moji = "右"    'belもまったく同じ
        Pic_bm.DrawString(Include.Moji, mjM_font, Brushes.White, 3, 23)

        Include.Moji = "↑"
        Pic_bm.DrawString(Include.Moji, mjM_font, Brushes.White, 3, 40)

        Include.Moji = "↓"
        Pic_bm.DrawString(Include.Moji, mjM_font, Brushes.White, 3, Pic_gm.ClientRectangle.Height - 37)

        If HJ_Hoko(1) = 0 Then Include.Moji = "右" Else Include.Moji = "左"    'belもまったく同じ
        Pic_bm.DrawString(Include.Moji, mjM_font, Brushes.White, 3, Pic_gm.ClientRectangle.Height - 19)  'バーチカル

        '【連絡版まわり】
        If Include.W_Wide > 0 Then                                                  'Bの場合
            Include.Moji = "連"
            Longes = Len(Include.Moji)
            Dim X As Single
            If Longes < Pw2 - P2 Then X = (Pw2 + P2) / 2 - Longes * 14 / 2 Else X = Pw2 + 1
            Pic_bm.DrawString(Include.Moji, mjS_font, Brushes.White, X, Csy - 14)   'W_Wide

            Include.Moji = "接"
            Pic_bm.DrawString(Include.Moji, mjS_font, Brushes.White, X, Csy - 0)   'W_Wide

            Include.Moji = "版"
            Pic_bm.DrawString(Include.Moji, mjS_font, Brushes.White, X, Csy + 14)   'W_Wide
        End If

        mjL_font.Dispose()
        mjM_font.Dispose()
        mjS_font.Dispose()
        mjSS_font.Dispose()
    End Sub

    '------------------------------------------------------------------
    '   各部寸法を描画
    '------------------------------------------------------------------
    Private Sub DrawBlockSunpo(Pic_bm As Graphics, Pic_gm As PictureBox)

        ' Each call creates its fonts and disposes them at the end.
        Dim mjL_font As Font = New Font("ＭＳ Ｐゴシック", 14)
        Dim mjM_font As Font = New Font("ＭＳ Ｐゴシック", 12)
        Dim mjS_font As Font = New Font("ＭＳ Ｐゴシック", 11)
        Dim mjSS_font As Font = New Font("ＭＳ Ｐゴシック", 10)

        ' The top dimensions use two stacked levels above the deck. The line at Q1 − 37 carries
        ' the total-width number, and the line at Q1 − 51 carries the direction caption. Extension
        ' lines at P1 and Pw2 reach from Q1 − 43 down to Q1 − 7 and from Q1 − 55 to Q1 − 48.
        Pic_bm.DrawLine(Pens.White, P1, Q1 - 43, P1, Q1 - 7)            '一般部上面図（詳細）の横寸法線（左）
        Pic_bm.DrawLine(Pens.White, Pw2, Q1 - 43, Pw2, Q1 - 7)          '一般部上面図（詳細）の横寸法線（右）

        Pic_bm.DrawLine(Pens.White, P1, Q1 - 48, P1, Q1 - 55)           '全幅寸法補助線
        Pic_bm.DrawLine(Pens.White, Pw2, Q1 - 48, Pw2, Q1 - 55)         '全幅寸法補助線

        Pic_bm.DrawLine(Pens.White, P1, Q1 - 37, Pw2, Q1 - 37)          '一般部上面図（詳細）
        Pic_bm.DrawLine(Pens.White, P1, Q1 - 51, Pw2, Q1 - 51)          '一般部上面図（全幅）

        ' Centres the six-character caption by an estimate of 14 px per character: 6 × 7 = 42 px
        ' to the left of the midpoint of P1 and Pw2.
        Include.Moji = "法線直角方向"
        Longes = Len(Include.Moji)
        Pic_bm.DrawString(Include.Moji, mjS_font, Brushes.White, (P1 + Pw2) / 2 - Longes * 7, Q1 - 51 - 13)

        ' The total width shown is BWidth + W_Wide with three decimals. Example: 10 + 5 gives
        ' "15.000", six characters, which is shifted 6 × 3 = 18 px left of centre.
        Include.Moji = Format((Include.BWidth + Include.W_Wide), "0.000")
        Longes = Len(Include.Moji)
        Pic_bm.DrawString(Include.Moji, mjS_font, Brushes.Magenta, (P1 + Pw2) / 2 - Longes * 3, Q1 - 37 - 13)

        ' Arrowheads have their tips on the extension lines at P1 and Pw2 and their wings pointing
        ' inward, ay along the line and ax to each side.
        Pic_bm.DrawLine(Pens.White, P1, Q1 - 37, P1 + ay, Q1 - 37 + ax)                                 '方向を示す矢印線
        Pic_bm.DrawLine(Pens.White, P1, Q1 - 37, P1 + ay, Q1 - 37 - ax)
        Pic_bm.DrawLine(Pens.White, Pw2, Q1 - 37, Pw2 - ay, Q1 - 37 + ax)
        Pic_bm.DrawLine(Pens.White, Pw2, Q1 - 37, Pw2 - ay, Q1 - 37 - ax)

        Pic_bm.DrawLine(Pens.White, P1, Q1 - 51, P1 + ay, Q1 - 51 + ax)                                 '方向を示す矢印線
        Pic_bm.DrawLine(Pens.White, P1, Q1 - 51, P1 + ay, Q1 - 51 - ax)
        Pic_bm.DrawLine(Pens.White, Pw2, Q1 - 51, Pw2 - ay, Q1 - 51 + ax)
        Pic_bm.DrawLine(Pens.White, Pw2, Q1 - 51, Pw2 - ay, Q1 - 51 - ax)

        Pic_bm.DrawLine(Pens.White, P1, Q1 - 51, P1 + ay, Q1 - 51 + ax)                                 '方向を示す矢印線
        Pic_bm.DrawLine(Pens.White, P1, Q1 - 51, P1 + ay, Q1 - 51 - ax)
        Pic_bm.DrawLine(Pens.White, Pw2, Q1 - 51, Pw2 - ay, Q1 - 51 + ax)
        Pic_bm.DrawLine(Pens.White, Pw2, Q1 - 51, Pw2 - ay, Q1 - 51 - ax)

        '<----------------　渡版　------------------->
        Pic_bm.DrawLine(Pens.White, Pw2 + 15, Q1, Pw2 + 21, Q1)                 '渡版長補助線
        Pic_bm.DrawLine(Pens.White, Pw2 + 15, Q2, Pw2 + 21, Q2)                 '渡版長補助線
        Pic_bm.DrawLine(Pens.White, Pw2 + 18, Q1, Pw2 + 18, Q2)                 '渡版長寸法線

        Include.Moji = "法"                                                                     '文字
        Pic_bm.DrawString(Include.Moji, mjS_font, Brushes.White, Pw2 + 18 - 15, Csy - 28)  'W_Wide
        Include.Moji = "線"                                                                     '文字
        Pic_bm.DrawString(Include.Moji, mjS_font, Brushes.White, Pw2 + 18 - 15, Csy - 14)  'W_Wide
        Include.Moji = "方"                                                                     '文字
        Pic_bm.DrawString(Include.Moji, mjS_font, Brushes.White, Pw2 + 18 - 15, Csy - 0)  'W_Wide
        Include.Moji = "向"                                                                     '文字
        Pic_bm.DrawString(Include.Moji, mjS_font, Brushes.White, Pw2 + 18 - 15, Csy + 14)  'W_Wide

        ' Vertical arrowheads swap the roles of ax and ay: ax spreads sideways and ay runs along
        ' the line, away from Q1 and Q2.
        Pic_bm.DrawLine(Pens.White, Pw2 + 18, Q1, Pw2 + 18 + ax, Q1 + ay)                       '方向を示す矢印線
        Pic_bm.DrawLine(Pens.White, Pw2 + 18, Q1, Pw2 + 18 - ax, Q1 + ay)
        Pic_bm.DrawLine(Pens.White, Pw2 + 18, Q2, Pw2 + 18 + ax, Q2 - ay)
        Pic_bm.DrawLine(Pens.White, Pw2 + 18, Q2, Pw2 + 18 - ax, Q2 - ay)
        '--------------------------------------------

        '<----------------　桟橋部　------------------->
        Pic_bm.DrawLine(Pens.White, P1 - 73, Q1, P1 - 7, Q1)                    '桟橋長
        Pic_bm.DrawLine(Pens.White, P1 - 73, Q2, P1 - 7, Q2)
        Pic_bm.DrawLine(Pens.White, P1 - 63, Q1, P1 - 63, Q2)                   '補助線

        ' The length number is centred on the line by an estimate of 8 px per character and raised
        ' 7 px to centre it vertically. Example: length 20 gives "20.000", drawn at x = P1 − 63 −
        ' 24 = P1 − 87.
        Include.Moji = Format(Include.length, "0.000")                                     '文字
        Longes = Len(Include.Moji)
        Pic_bm.DrawString(Include.Moji, mjS_font, Brushes.Magenta, P1 - 63 - Longes * 4, (Q1 + Q2) / 2 - 7)
        Pic_bm.DrawLine(Pens.White, P1 - 63, Q1, P1 - 63 + ax, Q1 + ay)                         '方向を示す矢印線
        Pic_bm.DrawLine(Pens.White, P1 - 63, Q1, P1 - 63 - ax, Q1 + ay)
        Pic_bm.DrawLine(Pens.White, P1 - 63, Q2, P1 - 63 + ax, Q2 - ay)
        Pic_bm.DrawLine(Pens.White, P1 - 63, Q2, P1 - 63 - ax, Q2 - ay)
        '----------------------------------------------------
        '
        If Include.W_Wide > 0 Then                                                      '桟橋幅　内側
            Pic_bm.DrawLine(Pens.White, P2, Q1 - 30, P2, Q1 - 7)                        '一般部上面図（詳細）の横寸法線（左）     単線なら必要なし
            '<----------------　幅（内側）------------------->
            Pic_bm.DrawLine(Pens.White, P1, Q1 - 22, Pw2, Q1 - 22)                      '補助線                                   単線なら必要なし
            Include.Moji = Format(Include.BWidth, "0.000")                                     '文字                                     単線なら必要なし 
            Longes = Len(Include.Moji)
            Pic_bm.DrawString(Include.Moji, mjS_font, Brushes.Magenta, (P1 + P2) / 2 - Longes * 4, Q1 - 22 - 14)
            Include.Moji = Format(Include.W_Wide, "0.000")                                     '文字                                     単線なら必要なし 
            Longes = Len(Include.Moji)
            Pic_bm.DrawString(Include.Moji, mjS_font, Brushes.Magenta, (P2 + Pw2) / 2 - Longes * 4, Q1 - 22 - 14)
            Pic_bm.DrawLine(Pens.White, P1, Q1 - 22, P1 + ay, Q1 - 22 + ax)                         '方向を示す矢印線
            Pic_bm.DrawLine(Pens.White, P1, Q1 - 22, P1 + ay, Q1 - 22 - ax)
            Pic_bm.DrawLine(Pens.White, P2, Q1 - 22, P2 - ay, Q1 - 22 + ax)
            Pic_bm.DrawLine(Pens.White, P2, Q1 - 22, P2 - ay, Q1 - 22 - ax)
            '----------------------------------------------------
            Pic_bm.DrawLine(Pens.White, P2, Q1 - 22, P2 + ay, Q1 - 22 + ax)                         '方向を示す矢印線
            Pic_bm.DrawLine(Pens.White, P2, Q1 - 22, P2 + ay, Q1 - 22 - ax)
            Pic_bm.DrawLine(Pens.White, Pw2, Q1 - 22, Pw2 - ay, Q1 - 22 + ax)                       '方向を示す矢印線
            Pic_bm.DrawLine(Pens.White, Pw2, Q1 - 22, Pw2 - ay, Q1 - 22 - ax)
        End If

        mjL_font.Dispose()
        mjM_font.Dispose()
        mjS_font.Dispose()
        mjSS_font.Dispose()
    End Sub

    '上面図の杭位置を描画
    Public Sub DrawGR_KuiPos(Pic_bm As Graphics, Pic_gm As PictureBox, ssw As Integer)

        Dim Hi As Integer
        Dim Vi As Integer

        '杭位置を描画       【杭位置を描画】

        If Include.Syurui = 0 Then                  'VT　杭グレーダウン 
            If Include.Uk_Pos = 0 Then
                For Hi = 1 To Include.Kui_P(0)      '法線直角方向の受桁位置に桁割があったら    

                    FillUkehariPos(Include.BWidth, Include.T_Pos(Hi), True, Pic_bm, 1) '法線直角方向位置を描画
                Next
            Else
                For Vi = 1 To Include.Kui_P(1)      '縦向き受け桁を描画   
                    FillUkehariPos(Include.Y_Pos(Vi), Include.length, False, Pic_bm, 1) '法線平行方向位置を描画
                Next
            End If
        End If

        ' Pile coordinates are 1-based. Y_Pos(Vi) is the column's offset from the left edge (x)
        ' over Kui_P(1) columns, and T_Pos(Hi) is the row's offset from the top edge (y) over
        ' Kui_P(0) rows. A count of zero draws no piles.
        For Vi = 1 To Include.Kui_P(1)      '法線平行方向の杭                                                              
            For Hi = 1 To Include.Kui_P(0)  '法線直角方向の杭                    
                DrawKuiPos(0, Include.Y_Pos(Vi), Include.T_Pos(Hi), Pic_bm)
                ' A second, filled-centre symbol marks a pile whose column or row coordinate
                ' equals the previous one, i.e. two piles at one position. The Vi − 1 <> 0 and Hi
                ' − 1 <> 0 terms keep slot 0 from counting as a match. VB's And/Or do not
                ' short-circuit, so Y_Pos(0) and T_Pos(0) are still read and both arrays need a
                ' slot 0.
                If (Include.Y_Pos(Vi - 1) = Include.Y_Pos(Vi) And Vi - 1 <> 0) Or (Include.T_Pos(Hi - 1) = Include.T_Pos(Hi) And Hi - 1 <> 0) Then
                    DrawKuiPos2(0, Include.Y_Pos(Vi), Include.T_Pos(Hi), Pic_bm)
                End If

            Next
        Next


        ' Passes 0 for both highlight indexes. Its loops start at 1, so no spacing label is drawn
        ' in cyan.
        If ssw <> 0 Then DrawKuiSunpo(0, 0, Pic_bm, Pic_gm)     '杭位置寸法を描画

        ' Beam outlines repeat the band geometry of the fills above, drawn last so they stay
        ' visible over pile symbols and dimension lines.
        If Include.Syurui = 0 Then                  'VT　杭グレーダウン 
            If Include.Uk_Pos = 0 Then
                For Hi = 1 To Include.Kui_P(0)      '法線直角方向の受桁位置に桁割があったら
                    DrawUkehariPos(Include.BWidth, Include.T_Pos(Hi), True, Pic_bm, 1) '法線直角方向位置を描画
                Next
            Else
                For Vi = 1 To Include.Kui_P(1)      '縦向き受け桁を描画        
                    DrawUkehariPos(Include.Y_Pos(Vi), Include.length, False, Pic_bm, 1) '法線平行方向位置を描画
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' Converts a pile's model offsets to pixels from the deck corner (P1, Q1) and draws a 10 px
    ''' circle with a cross through its centre. Index 0 draws white, 1 black, and 2 a highlight: a
    ''' 14 px LimeGreen halo, a pale fill, then a green circle and cross. Any other Index draws
    ''' nothing. Example: Scl 14.5625 and Col 2 give xx ≈ 29.1, so the circle's box starts at P1 +
    ''' 24.1.
    ''' </summary>
    Private Sub DrawKuiPos(Index As Integer, Col As Double, Row As Double, Pic_bm As Graphics)

        Dim xx As Single
        Dim yy As Single
        Dim Wx As Single
        Dim W2 As Single

        xx = Col * Scl : yy = Row * Scl
        Wx = 5 : W2 = 10
        Select Case Index
            Case 0                                                                                  '通常時①（計画の位置）
                Pic_bm.DrawEllipse(Pens.White, P1 + xx - Wx, Q1 + yy - Wx, W2, W2)                  '杭位置（円として描画）
                Pic_bm.DrawLine(Pens.White, P1 + xx - Wx, Q1 + yy, P1 + xx + Wx, Q1 + yy)           '杭位置（円として描画）
                Pic_bm.DrawLine(Pens.White, P1 + xx, Q1 + yy - Wx, P1 + xx, Q1 + yy + Wx)           '杭位置（円として描画）
            Case 1                                                                                  '通常時②（本数削減後の位置）
                Pic_bm.DrawEllipse(Pens.Black, P1 + xx - Wx, Q1 + yy - Wx, W2, W2)                  '杭位置（円として描画）
                Pic_bm.DrawLine(Pens.Black, P1 + xx - Wx, Q1 + yy, P1 + xx + Wx, Q1 + yy)           '杭位置（円として描画）
                Pic_bm.DrawLine(Pens.Black, P1 + xx, Q1 + yy - Wx, P1 + xx, Q1 + yy + Wx)           '杭位置（円として描画）
            Case 2                                                                                  'カーソル行での杭位置赤B表示
                Pic_bm.FillEllipse(Brushes.LimeGreen, P1 + xx - Wx - 2, Q1 + yy - Wx - 2, W2 + 4, W2 + 4)
                Pic_bm.FillEllipse(Brushes.Honeydew, P1 + xx - Wx, Q1 + yy - Wx, W2, W2)                'L.Honeydew, プレオレンジ  
                Pic_bm.DrawEllipse(Pens.LimeGreen, P1 + xx - Wx, Q1 + yy - Wx, W2, W2)                  '杭位置（円として描画）
                Pic_bm.DrawLine(Pens.LimeGreen, P1 + xx - Wx, Q1 + yy, P1 + xx + Wx, Q1 + yy)           '杭位置（円として描画）
                Pic_bm.DrawLine(Pens.LimeGreen, P1 + xx, Q1 + yy - Wx, P1 + xx, Q1 + yy + Wx)           '杭位置（円として描画）
        End Select

    End Sub


    ''' <summary>
    ''' Same circle and cross as DrawKuiPos, plus a filled 6 px centre disc (offset Wy = 3), used to
    ''' mark a pile whose coordinate repeats the previous one. In the highlight case the disc is
    ''' filled LimeGreen.
    ''' </summary>
    Private Sub DrawKuiPos2(Index As Integer, Col As Double, Row As Double, Pic_bm As Graphics)

        Dim xx As Single
        Dim yy As Single
        Dim Wx As Single
        Dim Wy As Single
        Dim W1 As Single
        Dim W2 As Single

        xx = Col * Scl : yy = Row * Scl
        W2 = 10 : Wx = 6
        W1 = 5 : Wy = 3
        Select Case Index
            Case 0                                                                                  '通常時①（計画の位置）
                Pic_bm.DrawEllipse(Pens.White, P1 + xx - W1, Q1 + yy - W1, W2, W2)                  '杭位置（円として描画）
                Pic_bm.FillEllipse(Brushes.White, P1 + xx - Wy, Q1 + yy - Wy, Wx, Wx)               '杭位置（円として描画）
                Pic_bm.DrawLine(Pens.White, P1 + xx - W1, Q1 + yy, P1 + xx + W1, Q1 + yy)           '杭位置（円として描画）
                Pic_bm.DrawLine(Pens.White, P1 + xx, Q1 + yy - W1, P1 + xx, Q1 + yy + W1)           '杭位置（円として描画）
            Case 1                                                                                  '通常時②（本数削減後の位置）
                Pic_bm.DrawEllipse(Pens.Black, P1 + xx - W1, Q1 + yy - W1, W2, W2)                  '杭位置（円として描画）
                Pic_bm.FillEllipse(Brushes.Black, P1 + xx - Wy, Q1 + yy - Wy, Wx, Wx)               '杭位置（円として描画）
                Pic_bm.DrawLine(Pens.Black, P1 + xx - W1, Q1 + yy, P1 + xx + W1, Q1 + yy)           '杭位置（円として描画）
                Pic_bm.DrawLine(Pens.Black, P1 + xx, Q1 + yy - W1, P1 + xx, Q1 + yy + W1)           '杭位置（円として描画）
            Case 2                                                                                  'カーソル行での杭位置赤B表示
                Pic_bm.FillEllipse(Brushes.LimeGreen, P1 + xx - W1 - 2, Q1 + yy - W1 - 2, W2 + 4, W2 + 4)
                Pic_bm.FillEllipse(Brushes.Honeydew, P1 + xx - W1, Q1 + yy - W1, W2, W2)                'L.Honeydew, プレオレンジ  
                Pic_bm.DrawEllipse(Pens.LimeGreen, P1 + xx - W1, Q1 + yy - W1, W2, W2)                  '杭位置（円として描画）
                Pic_bm.FillEllipse(Brushes.LimeGreen, P1 + xx - Wy, Q1 + yy - Wy, Wx, Wx)               '杭位置（円として描画）
                Pic_bm.DrawLine(Pens.LimeGreen, P1 + xx - W1, Q1 + yy, P1 + xx + W1, Q1 + yy)           '杭位置（円として描画）
                Pic_bm.DrawLine(Pens.LimeGreen, P1 + xx, Q1 + yy - W1, P1 + xx, Q1 + yy + W1)           '杭位置（円として描画）
        End Select

    End Sub

    ''' <summary>
    ''' Draws pile-spacing dimensions below and to the left of the plan. Point1 is the row and
    ''' Point2 the column whose spacing text is drawn in cyan instead of magenta; 0 highlights
    ''' nothing. Nothing is drawn unless both pile counts are positive.
    ''' </summary>
    Public Sub DrawKuiSunpo(Point1 As Integer, Point2 As Integer, Pic_bm As Graphics, Pic_gm As PictureBox)

        Dim Hi As Integer
        Dim Vi As Integer
        Dim xx As Single
        Dim yy As Single
        Dim X0 As Single
        Dim xl As Single
        Dim swww As Integer
        Dim mjS_font As Font = New Font("ＭＳ Ｐゴシック", 10)

        swww = 0

        '【杭位置】
        If Include.Kui_P(0) > 0 And Include.Kui_P(1) > 0 Then
            '寸法線あり
            Pic_bm.DrawLine(Pens.White, P1, Q2 + 47, P2, Q2 + 47)       '一般部上面図（詳細）杭間隔を表す線
            Pic_bm.DrawLine(Pens.White, P1, Q2 + 7, P1, Q2 + 53)
            Pic_bm.DrawLine(Pens.White, P2, Q2 + 7, P2, Q2 + 53)
            Pic_bm.DrawLine(Pens.White, P1, Q2 + 47, P1 + ay, Q2 + 47 - ax)     '方向を示す矢印線
            Pic_bm.DrawLine(Pens.White, P1, Q2 + 47, P1 + ay, Q2 + 47 + ax)     '方向を示す矢印線
            Pic_bm.DrawLine(Pens.White, P2, Q2 + 47, P2 - ay, Q2 + 47 - ax)     '方向を示す矢印線
            Pic_bm.DrawLine(Pens.White, P2, Q2 + 47, P2 - ay, Q2 + 47 + ax)     '方向を示す矢印線

            ' Individual spacings are shown only with more than one column. A single column keeps
            ' just the overall line.
            If Include.Kui_P(1) > 1 Then
                For Vi = 1 To Include.Kui_P(1)                                          '縦寸法を表示　
                    ' Extension line at each pile column, from Q2 + 7 to Q2 + 53.
                    Pic_bm.DrawLine(Pens.White, P1 + CSng(Include.Y_Pos(Vi)) * Scl, Q2 + 7, P1 + CSng(Include.Y_Pos(Vi)) * Scl, Q2 + 53)   '一般部上面図（詳細）杭間隔を表す線
                    ' An arrowhead is drawn on a pile's left side only if the previous column
                    ' differs, and on its right side only if the next column differs, so
                    ' coincident piles get no arrowheads into a zero-length span. At the last
                    ' column the comparison reads Y_Pos(Vi + 1), the slot after the last pile.
                    If Include.Y_Pos(Vi - 1) <> Include.Y_Pos(Vi) Then
                        Pic_bm.DrawLine(Pens.White, P1 + CSng(Include.Y_Pos(Vi)) * Scl, Q2 + 47, P1 + CSng(Include.Y_Pos(Vi)) * Scl - ay, Q2 + 47 + ax) '方向を示す矢印線
                        Pic_bm.DrawLine(Pens.White, P1 + CSng(Include.Y_Pos(Vi)) * Scl, Q2 + 47, P1 + CSng(Include.Y_Pos(Vi)) * Scl - ay, Q2 + 47 - ax) '方向を示す矢印線
                    End If
                    If Include.Y_Pos(Vi) <> Include.Y_Pos(Vi + 1) Then
                        Pic_bm.DrawLine(Pens.White, P1 + CSng(Include.Y_Pos(Vi)) * Scl, Q2 + 47, P1 + CSng(Include.Y_Pos(Vi)) * Scl + ay, Q2 + 47 + ax) '方向を示す矢印線
                        Pic_bm.DrawLine(Pens.White, P1 + CSng(Include.Y_Pos(Vi)) * Scl, Q2 + 47, P1 + CSng(Include.Y_Pos(Vi)) * Scl + ay, Q2 + 47 - ax) '方向を示す矢印線
                    End If
                    ' Label text is the span from the previous column. Longes is measured before a
                    ' zero span is blanked, so a blank label still sets the right edge xl used by
                    ' the next one.
                    Include.Moji = Format(Include.Y_Pos(Vi) - Include.Y_Pos(Vi - 1), "0.000")
                    Longes = Len(Include.Moji)
                    If Include.Y_Pos(Vi) - Include.Y_Pos(Vi - 1) = 0 Then Include.Moji = ""
                    ' Overlap test. xx estimates the label's left edge (3 px per character) and xl
                    ' the previous label's right edge. If they touch, the label drops below the
                    ' line to Q2 + 49. Example: "1.500" (5 characters) centred at 100 gives xl =
                    ' 117; the next label centred at 125 starts at 111, which is ≤ 117, so it is
                    ' drawn below. xl starts at 0, so the first label stays above.
                    xx = P1 + (Include.Y_Pos(Vi) + Include.Y_Pos(Vi - 1)) / 2 * Scl - Longes * 3 + 1
                    yy = Q2 + 47 - 14
                    X0 = xx
                    If X0 <= xl Then yy = Q2 + 49
                    xl = P1 + (Include.Y_Pos(Vi) + Include.Y_Pos(Vi - 1)) / 2 * Scl + Longes * 3 + 2
                    ' The span ending at column Point2 is drawn in cyan and all others in magenta.
                    If Vi = Point2 Then
                        Pic_bm.DrawString(Include.Moji, mjS_font, Brushes.Cyan, xx, yy)
                    Else
                        Pic_bm.DrawString(Include.Moji, mjS_font, Brushes.Magenta, xx, yy)
                    End If
                Next
                ' After the For loop Vi equals Kui_P(1) + 1, so this labels the span from the last
                ' pile to the next slot of Y_Pos. It uses the same placement and is never cyan.
                Include.Moji = Format(Include.Y_Pos(Vi) - Include.Y_Pos(Vi - 1), "0.000")
                Longes = Len(Include.Moji)
                If Include.Y_Pos(Vi) - Include.Y_Pos(Vi - 1) = 0 Then Include.Moji = ""
                xx = P1 + (Include.Y_Pos(Vi) + Include.Y_Pos(Vi - 1)) / 2 * Scl - Longes * 3
                yy = Q2 + 47 - 14
                X0 = xx

                '杭間隔が狭い場合の処理
                If X0 <= xl And swww = 0 Then
                    yy = Q2 + 49 : swww = 0
                ElseIf X0 > xl And swww = 0 Then
                    yy = Q2 + 47 - 13
                ElseIf X0 <= xl And swww = 1 Then
                    yy = Q2 + 47 - 13
                Else
                    yy = (Q2 = 49)    '<-----------------------要注意（騙し）
                End If

                Pic_bm.DrawString(Include.Moji, mjS_font, Brushes.Magenta, xx, yy)           '間隔が小さければ下にずらす
            End If

            ' Row-spacing dimension along P1 − 33 from the deck top to the bottom, with arrowheads
            ' at both ends.
            Pic_bm.DrawLine(Pens.White, P1 - 33, Q1, P1 - 33, Q2)       '一般部上面図（詳細）杭間隔を表す線
            Pic_bm.DrawLine(Pens.White, P1 - 33, Q1, P1 - 33 + ax, Q1 + ay)     '方向を示す矢印線
            Pic_bm.DrawLine(Pens.White, P1 - 33, Q1, P1 - 33 - ax, Q1 + ay)     '方向を示す矢印線
            Pic_bm.DrawLine(Pens.White, P1 - 33, Q2, P1 - 33 + ax, Q2 - ay)     '方向を示す矢印線
            Pic_bm.DrawLine(Pens.White, P1 - 33, Q2, P1 - 33 - ax, Q2 - ay)     '方向を示す矢印線

            ' Row spacings, the vertical counterpart of the column loop. Labels sit at a fixed x =
            ' P1 − 28, centred vertically on each span by −7 px, and have no overlap test. The
            ' arrowhead rules for coincident rows are the same as for columns.
            If Include.Kui_P(0) > 1 Then
                For Hi = 1 To Include.Kui_P(0)                                                  '横寸法を表示　
                    Pic_bm.DrawLine(Pens.White, P1 - 40, Q1 + CSng(Include.T_Pos(Hi)) * Scl, P1 - 7, Q1 + CSng(Include.T_Pos(Hi)) * Scl)   '一般部上面図（詳細）杭間隔を表す線
                    If Include.T_Pos(Hi - 1) <> Include.T_Pos(Hi) Then
                        Pic_bm.DrawLine(Pens.White, P1 - 33, Q1 + CSng(Include.T_Pos(Hi)) * Scl, P1 - 33 + ax, Q1 + CSng(Include.T_Pos(Hi)) * Scl - ay)     '方向を示す矢印線
                        Pic_bm.DrawLine(Pens.White, P1 - 33, Q1 + CSng(Include.T_Pos(Hi)) * Scl, P1 - 33 - ax, Q1 + CSng(Include.T_Pos(Hi)) * Scl - ay)     '方向を示す矢印線
                    End If
                    If Include.T_Pos(Hi) <> Include.T_Pos(Hi + 1) Then
                        Pic_bm.DrawLine(Pens.White, P1 - 33, Q1 + CSng(Include.T_Pos(Hi)) * Scl, P1 - 33 + ax, Q1 + CSng(Include.T_Pos(Hi)) * Scl + ay)     '方向を示す矢印線
                        Pic_bm.DrawLine(Pens.White, P1 - 33, Q1 + CSng(Include.T_Pos(Hi)) * Scl, P1 - 33 - ax, Q1 + CSng(Include.T_Pos(Hi)) * Scl + ay)     '方向を示す矢印線
                    End If

                    Include.Moji = Format(Include.T_Pos(Hi) - Include.T_Pos(Hi - 1), "0.000")
                    Longes = Len(Include.Moji)
                    If Include.T_Pos(Hi) - Include.T_Pos(Hi - 1) = 0 Then Include.Moji = ""
                    xx = P1 - 28
                    yy = Q1 + (Include.T_Pos(Hi) + Include.T_Pos(Hi - 1)) / 2 * Scl - 7

                    If Hi = Point1 Then
                        Pic_bm.DrawString(Include.Moji, mjS_font, Brushes.Cyan, xx, yy)
                    Else
                        Pic_bm.DrawString(Include.Moji, mjS_font, Brushes.Magenta, xx, yy)
                    End If

                Next
                ' After the loop Hi is Kui_P(0) + 1, giving the last row's span to the next T_Pos
                ' slot.
                Include.Moji = Format(Include.T_Pos(Hi) - Include.T_Pos(Hi - 1), "0.000")
                Longes = Len(Include.Moji)
                If Include.T_Pos(Hi) - Include.T_Pos(Hi - 1) = 0 Then Include.Moji = ""
                xx = P1 - 28
                yy = Q1 + (Include.T_Pos(Hi) + Include.T_Pos(Hi - 1)) / 2 * Scl - 7
                Pic_bm.DrawString(Include.Moji, mjS_font, Brushes.Magenta, xx, yy)
            End If
            ' The invalidate happens only inside the positive-count branch. The font is disposed
            ' either way.
            Pic_gm.Invalidate()
        End If
        mjS_font.Dispose()
    End Sub

    '上面図のUKEHARI位置を描画
    Public Sub DrawUkehariPos(X As Double, Y As Double, PS As Boolean, Pic_bm As Graphics, ksw As Single)

        Dim Vx As Single
        Dim Vy As Single

        Vx = X * Scl                                        '浅分布部分の縦長さ
        Vy = Y * Scl
        ' A zero or negative ksw is replaced by 1, avoiding division by zero or negative band
        ' sizes. ksw is passed ByVal, so the caller's value is unchanged.
        If ksw <= 0 Then ksw = 1
        If PS = True Then

            Pic_bm.DrawRectangle(Pens.DeepSkyBlue, P1, Q1 + Vy - 8 / ksw, Vx, 16 / ksw)                      '一般部上面図（詳細）縦
        Else
            Pic_bm.DrawRectangle(Pens.DeepSkyBlue, P1 + Vx - 8 / ksw, Q1, 16 / ksw, Vy)      '一般部上面図（詳細）横
        End If
    End Sub

    ''' <summary>
    ''' Fills the same band geometry as DrawUkehariPos in DarkGray. Callers fill before drawing
    ''' piles and outline afterwards.
    ''' </summary>
    Public Sub FillUkehariPos(X As Double, Y As Double, PS As Boolean, Pic_bm As Graphics, ksw As Single)

        Dim Vx As Single
        Dim Vy As Single

        Vx = X * Scl
        Vy = Y * Scl
        If ksw <= 0 Then ksw = 1
        If PS = True Then
            Pic_bm.FillRectangle(Brushes.DarkGray, P1, Q1 + Vy - 8 / ksw, Vx, 16 / ksw)  '一般部上面図（詳細）縦
        Else
            Pic_bm.FillRectangle(Brushes.DarkGray, P1 + Vx - 8 / ksw, Q1, 16 / ksw, Vy)  '一般部上面図（詳細）横
        End If

    End Sub

    '------------------------------------------------------------
    '   上部工前後寸法を座標変換
    '------------------------------------------------------------
    Public Sub DrawBlock_Knt_Pos(Pic_bm As Graphics, Pic_gm As PictureBox, Cmb() As ComboBox, Chk() As CheckBox, Psw As Boolean, Usw As Boolean, Optional tsw As Integer = 1, Optional ssw As Integer = 1, Optional cx As Single = 33, Optional cy As Single = 7)

        Dim dosw As Integer
        Dim Ks As Integer
        Dim Row1 As Double
        Dim Row2 As Double
        Dim Col1 As Double
        Dim Col2 As Double
        Dim xx As Single
        Dim yy As Single
        Dim www As Single
        Dim hhh As Single

        Dim Pen1 As Pen = New Pen(Color.Yellow, 3)

        ' A full redraw each call means frames from a previous selection disappear instead of
        ' piling up.
        DrawBlock(Pic_bm, Pic_gm, tsw, ssw, cx, cy)                             '桟橋一般図

        DrawGR_KuiPos(Pic_bm, Pic_gm, ssw) '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<

        If Include.Kui_P(0) > 0 And Include.Kui_P(1) > 0 Then

            ' The empty Catch ends the loop quietly on any exception, such as an index outside the
            ' arrays. Frames already drawn stay, and the pen is still disposed afterwards.
            Try
                For Ks = 0 To Chk.Length - 1                                    '選択範囲の点数だけ繰り返し
                    If Chk(Ks).Checked = True Then
                        Select Case Ks
                            Case 0, 1
                                ' SelectedIndex + 1 picks an entry of Include_Pile.HoTP, whose Num
                                ' is the column index into Y_Pos. With no selection (−1) the entry
                                ' used is 0.
                                dosw = Cmb(Ks).SelectedIndex + 1
                                If Include_Pile.HoTP IsNot Nothing Then
                                    dosw = Include_Pile.HoTP(dosw).Num
                                    Col1 = Include.Y_Pos(dosw) : Col2 = Include.Y_Pos(dosw)
                                    Row1 = 0 : Row2 = Include.cLength
                                    ' www and hhh are first computed as the far corner and then
                                    ' reused as width and height. The frame is 20 px wide and
                                    ' centred on the column (xx − 10), running from Q1 down by
                                    ' cLength × Scl. Example: Scl 14.5625 and cLength 20 give a
                                    ' height of 291.25 px.
                                    xx = P1 + Col1 * Scl : yy = Q1 + Row1 * Scl
                                    www = P1 + Col2 * Scl : hhh = Q1 + Row2 * Scl

                                    www = 20 : hhh = Math.Abs(yy - hhh)
                                    ' Only when both Psw and Usw are True is the column frame
                                    ' extended 8 px past each end, 16 px taller in total.
                                    If Psw = True Then
                                        If Usw = True Then
                                            yy = yy - 8 : hhh = hhh + 16
                                        End If
                                    End If
                                    xx = xx - 10
                                    Pic_bm.DrawRectangle(Pen1, xx, yy, www, hhh)
                                End If
                            ' Row frame: HoHP(dosw).Num indexes T_Pos. The frame is 20 px tall and
                            ' centred on the row, spanning cWidth × Scl from P1. It is widened 8
                            ' px on each side when Psw is True and Usw is not, the opposite Usw
                            ' condition from the column frames.
                            Case 2, 3
                                dosw = Cmb(Ks).SelectedIndex + 1
                                If Include_Pile.HoHP IsNot Nothing Then
                                    dosw = Include_Pile.HoHP(dosw).Num
                                    Col1 = 0 : Col2 = Include.cWidth
                                    Row1 = Include.T_Pos(dosw) : Row2 = Include.T_Pos(dosw)
                                    xx = P1 + Col1 * Scl : yy = Q1 + Row1 * Scl
                                    www = P1 + Col2 * Scl : hhh = Q1 + Row2 * Scl

                                    www = Math.Abs(xx - www) : hhh = 20
                                    If Psw = True Then
                                        If Usw <> True Then
                                            xx = xx - 8 : www = www + 16
                                        End If
                                    End If
                                    yy = yy - 10
                                    Pic_bm.DrawRectangle(Pen1, xx, yy, www, hhh)
                                End If
                        End Select
                    End If
                Next
            Catch ex As Exception
            End Try
        End If

        Pen1.Dispose()
        Pic_gm.Invalidate()
    End Sub

    '上面図の杭位置をカーソル行で描画
    Public Sub DrawC_KuiPos(i As Integer, Pic_bm As Graphics)
        Dim Hi As Integer
        Dim Vi As Integer

        '通常の杭①　黒円    法線平行・直角
        For Vi = 1 To Include.Kui_P(1)                             '法線平行方向の杭
            For Hi = 1 To Include.Kui_P(0)                         '法線直角方向の杭
                DrawKuiPos(0, Include.Y_Pos(Vi), Include.T_Pos(Hi), Pic_bm)
            Next
        Next


        '通常の杭①　Lightgreen青信号    法線平行・直角
        If i = 0 Then
            For Vi = 1 To Include.Kui_P(1)                             '法線平行方向の杭
                DrawKuiPos(2, Include.Y_Pos(Vi), Include.T_Pos(Include.T_RealP), Pic_bm)
                ' The filled-centre overlay is added when the highlighted row or column repeats
                ' the previous one. The −1 <> 0 term stops a comparison with slot 0 from counting.
                If Include.T_Pos(Include.T_RealP - 1) = Include.T_Pos(Include.T_RealP) And Include.T_RealP - 1 <> 0 Then
                    DrawKuiPos2(2, Include.Y_Pos(Vi), Include.T_Pos(Include.T_RealP), Pic_bm)
                End If
            Next
            Include.T_PrevP = FrmMain.GridofPile(i).CurrentCell.RowIndex
        Else
            For Hi = 1 To Include.Kui_P(0)                             '法線直角方向の杭
                DrawKuiPos(2, Include.Y_Pos(Include.Y_RealP), Include.T_Pos(Hi), Pic_bm)
                If Include.Y_Pos(Include.Y_RealP - 1) = Include.Y_Pos(Include.Y_RealP) And Include.Y_RealP - 1 <> 0 Then
                    DrawKuiPos2(2, Include.Y_Pos(Include.Y_RealP), Include.T_Pos(Hi), Pic_bm)
                End If
            Next
            Include.Y_PrevP = FrmMain.GridofPile(i).CurrentCell.RowIndex
        End If

    End Sub

    '上面図の杭位置をカーソル行で描画
    Public Sub DrawSel_KuiPos(Pic_bm As Graphics, hsw As Integer, HH As Integer, HT As Integer)

        Dim Hi As Integer
        Dim Vi As Integer

        If HH >= 0 And HT >= 0 Then

            '通常の杭①　黒円    法線平行・直角
            For Vi = 1 To Include.Kui_P(1)                             '法線平行方向の杭
                For Hi = 1 To Include.Kui_P(0)                         '法線直角方向の杭
                    DrawKuiPos(0, Include.Y_Pos(Vi), Include.T_Pos(Hi), Pic_bm)
                Next
            Next

            Select Case hsw
                Case 0                                                     '行法線直角 
                    For Vi = 1 To Include.Kui_P(1)                             '法線平行方向の杭
                        DrawKuiPos(2, Include.Y_Pos(Vi), Include.T_Pos(HH), Pic_bm)
                        ' In the row and all-piles modes, the overlay test compares a pile's
                        ' column with the previous column, not its row with the previous row.
                        If Include.Y_Pos(Vi - 1) = Include.Y_Pos(Vi) And Vi - 1 <> 0 Then
                            DrawKuiPos2(2, Include.Y_Pos(Vi), Include.T_Pos(HH), Pic_bm)
                        End If
                    Next
                Case 1                                                     '列法線平行
                    For Hi = 1 To Include.Kui_P(0)                             '法線直角方向の杭
                        DrawKuiPos(2, Include.Y_Pos(HT), Include.T_Pos(Hi), Pic_bm)
                        If Include.Y_Pos(HT - 1) = Include.Y_Pos(HT) And HT - 1 <> 0 Then
                            DrawKuiPos2(2, Include.Y_Pos(HT), Include.T_Pos(Hi), Pic_bm)
                        End If
                    Next
                Case 2                                                     '位置決定済み 
                    For Vi = 1 To Include.Kui_P(1)                             '法線平行方向の杭
                        For Hi = 1 To Include.Kui_P(0)                         '法線直角方向の杭
                            DrawKuiPos(2, Include.Y_Pos(Vi), Include.T_Pos(Hi), Pic_bm)
                            If Include.Y_Pos(Vi - 1) = Include.Y_Pos(Vi) And Vi - 1 <> 0 Then
                                DrawKuiPos2(2, Include.Y_Pos(Vi), Include.T_Pos(Hi), Pic_bm)
                            End If
                        Next
                    Next
                Case 3                                                            '新規追加 
                    DrawKuiPos(2, Include.Y_Pos(HT), Include.T_Pos(HH), Pic_bm)
                    If Include.Y_Pos(HT - 1) = Include.Y_Pos(HT) And HT - 1 <> 0 Then
                        DrawKuiPos2(2, Include.Y_Pos(HT), Include.T_Pos(HH), Pic_bm)
                    End If
            End Select
            DrawSel_KuiPosName(Pic_bm, hsw, HH, HT)
        End If
    End Sub

    '上面図の杭位置に名称を記入
    Public Sub DrawSel_KuiPosName(Pic_bm As Graphics, hsw As Integer, HH As Integer, HT As Integer)

        Dim Moji As String
        Dim Mjt As Integer
        Dim MS_font As Font

        Mjt = 9
        MS_font = New Font("ＭＳ Ｐゴシック", Mjt)

        Select Case hsw
            Case 0                                                                  '行法線直角
                '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<g法線直角方向〇列目>>>>>>>>>>>>>>>>>>>>>
                Moji = "法線平行方向" & ValToStr(HH, "#0", 2) & "列目"
                Pic_bm.DrawString(Moji, MS_font, Brushes.Aquamarine, P1 - 5 - Moji.Length * Mjt * 1.3, Q1 + Include.T_Pos(HH) * Scl - Mjt / 2)
            Case 1                                                                  '列法線平行
                '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<g平行方向　〇目　>>>>>>>>>>>>>>>>>>>>>
                Moji = "目"
                Pic_bm.DrawString(Moji, MS_font, Brushes.Aquamarine, P1 + Include.Y_Pos(HT) * Scl - Mjt / 2, Q1 - 10 - Mjt * 1 * 1.3)
                Moji = "列"
                Pic_bm.DrawString(Moji, MS_font, Brushes.Aquamarine, P1 + Include.Y_Pos(HT) * Scl - Mjt / 2, Q1 - 10 - Mjt * 2 * 1.3)

                ' HT converts implicitly to text. A one-digit number is shifted left by only Mjt/4
                ' (2.25 px) instead of Mjt/2 so the narrower digit sits centred over the column.
                Moji = HT
                If Moji.Length = 1 Then
                    Pic_bm.DrawString(Moji, MS_font, Brushes.Aquamarine, P1 + Include.Y_Pos(HT) * Scl - Mjt / 4, Q1 - 10 - Mjt * 3 * 1.3)
                Else
                    Pic_bm.DrawString(Moji, MS_font, Brushes.Aquamarine, P1 + Include.Y_Pos(HT) * Scl - Mjt / 2, Q1 - 10 - Mjt * 3 * 1.3)
                End If

                Moji = "向"
                Pic_bm.DrawString(Moji, MS_font, Brushes.Aquamarine, P1 + Include.Y_Pos(HT) * Scl - Mjt / 2, Q1 - 10 - Mjt * 4 * 1.3)
                Moji = "方"
                Pic_bm.DrawString(Moji, MS_font, Brushes.Aquamarine, P1 + Include.Y_Pos(HT) * Scl - Mjt / 2, Q1 - 10 - Mjt * 5 * 1.3)
                Moji = "角"
                Pic_bm.DrawString(Moji, MS_font, Brushes.Aquamarine, P1 + Include.Y_Pos(HT) * Scl - Mjt / 2, Q1 - 10 - Mjt * 6 * 1.3)
                Moji = "直"
                Pic_bm.DrawString(Moji, MS_font, Brushes.Aquamarine, P1 + Include.Y_Pos(HT) * Scl - Mjt / 2, Q1 - 10 - Mjt * 7 * 1.3)
                Moji = "線"
                Pic_bm.DrawString(Moji, MS_font, Brushes.Aquamarine, P1 + Include.Y_Pos(HT) * Scl - Mjt / 2, Q1 - 10 - Mjt * 8 * 1.3)
                Moji = "法"
                Pic_bm.DrawString(Moji, MS_font, Brushes.Aquamarine, P1 + Include.Y_Pos(HT) * Scl - Mjt / 2, Q1 - 10 - Mjt * 9 * 1.3)
            ' The single-pile mode writes both labels: the row label at HH and the vertical column
            ' stack at HT.
            Case 3                                                                  '新規追加
                '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<g法線直角方向〇列目>>>>>>>>>>>>>>>>>>>>>
                Moji = "法線平行方向" & ValToStr(HH, "#0", 2) & "列目"
                Pic_bm.DrawString(Moji, MS_font, Brushes.Aquamarine, P1 - 5 - Moji.Length * Mjt * 1.3, Q1 + Include.T_Pos(HH) * Scl - Mjt / 2)
                '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<g平行方向　〇目　>>>>>>>>>>>>>>>>>>>>>
                Moji = "目"
                Pic_bm.DrawString(Moji, MS_font, Brushes.Aquamarine, P1 + Include.Y_Pos(HT) * Scl - Mjt / 2, Q1 - 10 - Mjt * 1 * 1.3)
                Moji = "列"
                Pic_bm.DrawString(Moji, MS_font, Brushes.Aquamarine, P1 + Include.Y_Pos(HT) * Scl - Mjt / 2, Q1 - 10 - Mjt * 2 * 1.3)

                Moji = HT
                If Moji.Length = 1 Then
                    Pic_bm.DrawString(Moji, MS_font, Brushes.Aquamarine, P1 + Include.Y_Pos(HT) * Scl - Mjt / 4, Q1 - 10 - Mjt * 3 * 1.3)
                Else
                    Pic_bm.DrawString(Moji, MS_font, Brushes.Aquamarine, P1 + Include.Y_Pos(HT) * Scl - Mjt / 2, Q1 - 10 - Mjt * 3 * 1.3)
                End If

                Moji = "向"
                Pic_bm.DrawString(Moji, MS_font, Brushes.Aquamarine, P1 + Include.Y_Pos(HT) * Scl - Mjt / 2, Q1 - 10 - Mjt * 4 * 1.3)
                Moji = "方"
                Pic_bm.DrawString(Moji, MS_font, Brushes.Aquamarine, P1 + Include.Y_Pos(HT) * Scl - Mjt / 2, Q1 - 10 - Mjt * 5 * 1.3)
                Moji = "角"
                Pic_bm.DrawString(Moji, MS_font, Brushes.Aquamarine, P1 + Include.Y_Pos(HT) * Scl - Mjt / 2, Q1 - 10 - Mjt * 6 * 1.3)
                Moji = "直"
                Pic_bm.DrawString(Moji, MS_font, Brushes.Aquamarine, P1 + Include.Y_Pos(HT) * Scl - Mjt / 2, Q1 - 10 - Mjt * 7 * 1.3)
                Moji = "線"
                Pic_bm.DrawString(Moji, MS_font, Brushes.Aquamarine, P1 + Include.Y_Pos(HT) * Scl - Mjt / 2, Q1 - 10 - Mjt * 8 * 1.3)
                Moji = "法"
                Pic_bm.DrawString(Moji, MS_font, Brushes.Aquamarine, P1 + Include.Y_Pos(HT) * Scl - Mjt / 2, Q1 - 10 - Mjt * 9 * 1.3)
        End Select
        MS_font.Dispose()
    End Sub

    '--------------------------------------------------------------------------------------
    '   結合条件を作図
    '--------------------------------------------------------------------------------------
    Public Sub DrawKetsugo_Joken(Pic_bm As Graphics, Pic_gm As PictureBox, KJ1 As Integer, KJ2 As Integer)

        Dim Loops As Single
        Dim X1 As Single
        Dim Y1 As Single
        Dim X2 As Single
        Dim Y2 As Single
        Dim mjL_font As Font = New Font("ＭＳ Ｐゴシック", 14)
        Dim mjM_font As Font = New Font("ＭＳ Ｐゴシック", 12)
        Dim mjSM_font As Font = New Font("ＭＳ Ｐゴシック", 10)
        Dim mjS_font As Font = New Font("ＭＳ Ｐゴシック", 9)
        Dim Pts(2) As Point

        Pic_bm.Clear(Color.Black)

        '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<g上部工の結合条件>>>>>>>>>>>>>>>>>>>>>
        Pic_bm.DrawString("上部工の結合条件", mjL_font, Brushes.White, 10, 10)

        '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<g上部工>>>>>>>>>>>>>>>>>>>>>
        Pic_bm.DrawString("上部工", mjM_font, Brushes.White, 28, 114)

        '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<g上部工形状>>>>>>>>>>>>>>>>>>>>>
        X1 = 16 : Y1 = 132
        X2 = 144 : Y2 = 132
        Pic_bm.DrawLine(Pens.White, X1, Y1, X2, Y2)
        X1 = X2 : Y2 = Y1
        Y2 = 167
        Pic_bm.DrawLine(Pens.White, X1, Y1, X2, Y2)
        X1 = X2 : Y1 = Y2
        X2 = 16
        Pic_bm.DrawLine(Pens.White, X1, Y1, X2, Y2)

        '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<g法線及び法線直角方向線>>>>>>>>>>>>>>>>>>>>>
        X1 = 50 : Y1 = 167
        X2 = 50 : Y2 = 220
        Pic_bm.DrawLine(Pens.White, X1, Y1, X2, Y2)
        X1 = 70 : Y1 = 167
        X2 = 70 : Y2 = 220
        Pic_bm.DrawLine(Pens.White, X1, Y1, X2, Y2)

        ' With a W_Wide value the slab rectangle (164 to 280, 132 to 150) is drawn. The joint
        ' circle is filled black before being outlined so it covers the slab edge line.
        If Include.W_Wide <> 0 Then
            '渡版まわり
            Pic_bm.DrawString("渡版", mjM_font, Brushes.White, 196, 114)

            '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<g上部工形状>>>>>>>>>>>>>>>>>>>>>

            X1 = 164 : Y1 = 132
            X2 = 280 : Y2 = 150
            Pic_bm.DrawRectangle(Pens.White, X1, Y1, Math.Abs(X1 - X2), Math.Abs(Y1 - Y2))
            Pic_bm.FillEllipse(Brushes.Black, 140, 136, 28, 28)
            Pic_bm.DrawEllipse(Pens.White, 140, 136, 28, 28)
        End If

        Select Case KJ1
            ' Fixed support: a yellow block under the joint, a ground line from x 108 to 203 at y
            ' 186, and eight 45° hatch strokes 11 px apart (each running 19 px left and down). Two
            ' short strokes close the hatch at each end.
            Case 0              '固定
                X1 = 140 : Y1 = 148
                X2 = 28 : Y2 = 36
                Pic_bm.FillRectangle(Brushes.Yellow, X1, Y1, X2, Y2)
                Pic_bm.FillEllipse(Brushes.Cyan, 140, 136, 28, 28)
                Pic_bm.DrawEllipse(Pens.White, 140, 136, 28, 28)
                Pic_bm.DrawLine(Pens.White, 108, 186, 203, 186)
                X1 = 127 : Y1 = 186 : X2 = 108 : Y2 = 205
                For Loops = 0 To 7
                    Pic_bm.DrawLine(Pens.White, X1, Y1, X2, Y2)
                    X1 = X1 + 11
                    X2 = X2 + 11
                Next
                X1 = 116 : Y1 = 186 : X2 = 108 : Y2 = 193
                Pic_bm.DrawLine(Pens.White, X1, Y1, X2, Y2)
                X1 = 203 : Y1 = 198 : X2 = 196 : Y2 = 205
                Pic_bm.DrawLine(Pens.White, X1, Y1, X2, Y2)

                Pic_bm.DrawString("固定", mjL_font, Brushes.White, 15, 274)
                Pic_bm.DrawString("上部工端部での", mjM_font, Brushes.White, 15, 300)
                Pic_bm.DrawString("水平変位・鉛直変位・回転変位が拘束されるので", mjM_font, Brushes.White, 15, 300 + 17)
                Pic_bm.DrawString("この点での全ての変位はゼロになります", mjM_font, Brushes.White, 15, 300 + 34)
            ' Pin: a yellow triangle with its apex at the circle's bottom (154,164) and its base
            ' from x 139 to 169 at y 186, sitting on the same hatched ground.
            Case 1              'Pin
                Pic_bm.FillEllipse(Brushes.Cyan, 140, 136, 28, 28)
                Pic_bm.DrawEllipse(Pens.White, 140, 136, 28, 28)
                Pts(0).X = 140 + 14 : Pts(0).Y = 136 + 28
                Pts(1).X = 140 - 1 : Pts(1).Y = 136 + 50
                Pts(2).X = 140 + 29 : Pts(2).Y = 136 + 50
                Pic_bm.FillPolygon(Brushes.Yellow, Pts)
                Pic_bm.DrawPolygon(Pens.White, Pts)
                Pic_bm.DrawLine(Pens.White, 108, 186, 203, 186)
                X1 = 127 : Y1 = 186 : X2 = 108 : Y2 = 205
                For Loops = 0 To 7
                    Pic_bm.DrawLine(Pens.White, X1, Y1, X2, Y2)
                    X1 = X1 + 11
                    X2 = X2 + 11
                Next
                X1 = 116 : Y1 = 186 : X2 = 108 : Y2 = 193
                Pic_bm.DrawLine(Pens.White, X1, Y1, X2, Y2)
                X1 = 203 : Y1 = 198 : X2 = 196 : Y2 = 205
                Pic_bm.DrawLine(Pens.White, X1, Y1, X2, Y2)

                Pic_bm.DrawString("ピン", mjL_font, Brushes.White, 15, 274)
                Pic_bm.DrawString("上部工端部での", mjM_font, Brushes.White, 15, 300)
                Pic_bm.DrawString("水平変位・鉛直変位が拘束されるので", mjM_font, Brushes.White, 15, 300 + 17)
                Pic_bm.DrawString("この点での水平変位・鉛直変位はゼロになります", mjM_font, Brushes.White, 15, 300 + 34)
            ' Horizontal roller: the same triangle, with the hatched ground lowered 6 px to y 192
            ' so a gap separates them.
            Case 2              '水平ローラ
                Pic_bm.FillEllipse(Brushes.Cyan, 140, 136, 28, 28)
                Pic_bm.DrawEllipse(Pens.White, 140, 136, 28, 28)
                Pts(0).X = 140 + 14 : Pts(0).Y = 136 + 28
                Pts(1).X = 140 - 1 : Pts(1).Y = 136 + 50
                Pts(2).X = 140 + 29 : Pts(2).Y = 136 + 50
                Pic_bm.FillPolygon(Brushes.Yellow, Pts)
                Pic_bm.DrawPolygon(Pens.White, Pts)
                Pic_bm.DrawLine(Pens.White, 108, 192, 203, 192)
                X1 = 127 : Y1 = 192 : X2 = 108 : Y2 = 211
                For Loops = 0 To 7
                    Pic_bm.DrawLine(Pens.White, X1, Y1, X2, Y2)
                    X1 = X1 + 11
                    X2 = X2 + 11
                Next
                X1 = 116 : Y1 = 192 : X2 = 108 : Y2 = 200
                Pic_bm.DrawLine(Pens.White, X1, Y1, X2, Y2)
                X1 = 203 : Y1 = 204 : X2 = 196 : Y2 = 211
                Pic_bm.DrawLine(Pens.White, X1, Y1, X2, Y2)

                Pic_bm.DrawString("水平ローラー", mjL_font, Brushes.White, 15, 274)
                Pic_bm.DrawString("上部工端部での", mjM_font, Brushes.White, 15, 300)
                Pic_bm.DrawString("鉛直変位が拘束されるので", mjM_font, Brushes.White, 15, 300 + 17)
                Pic_bm.DrawString("この点での鉛直変位はゼロになります", mjM_font, Brushes.White, 15, 300 + 34)
            Case 3              '剛結(解放)
                Pic_bm.FillEllipse(Brushes.Cyan, 140, 136, 28, 28)
                Pic_bm.DrawEllipse(Pens.White, 140, 136, 28, 28)

                Pic_bm.DrawString("剛結（自由）", mjL_font, Brushes.White, 15, 274)
                Pic_bm.DrawString("上部工端部での", mjM_font, Brushes.White, 15, 300)
                Pic_bm.DrawString("全ての変位で全く拘束されない状態です", mjM_font, Brushes.White, 15, 300 + 17)
            ' Vertical roller: the triangle points left into the circle's right side, with a
            ' vertical wall at x 196 from y 101 to 196 hatched on its right.
            Case 4              '鉛直ローラ
                Pic_bm.FillEllipse(Brushes.Cyan, 140, 136, 28, 28)
                Pic_bm.DrawEllipse(Pens.White, 140, 136, 28, 28)
                Pts(0).X = 140 + 28 : Pts(0).Y = 136 + 14
                Pts(1).X = 140 + 50 : Pts(1).Y = 136 + 29
                Pts(2).X = 140 + 50 : Pts(2).Y = 136 - 1
                Pic_bm.FillPolygon(Brushes.Yellow, Pts)
                Pic_bm.DrawPolygon(Pens.White, Pts)
                Pic_bm.DrawLine(Pens.White, 196, 101, 196, 196)
                X1 = 197 : Y1 = 101 : X2 = 215 : Y2 = 119
                For Loops = 0 To 7
                    Pic_bm.DrawLine(Pens.White, X1, Y1, X2, Y2)
                    Y1 = Y1 + 11
                    Y2 = Y2 + 11
                Next
                X1 = 208 : Y1 = 101 : X2 = 215 : Y2 = 108
                Pic_bm.DrawLine(Pens.White, X1, Y1, X2, Y2)

                X1 = 197 : Y1 = 189 : X2 = 204 : Y2 = 196
                Pic_bm.DrawLine(Pens.White, X1, Y1, X2, Y2)

                Pic_bm.DrawString("鉛直ローラー", mjL_font, Brushes.White, 15, 274)
                Pic_bm.DrawString("上部工端部での", mjM_font, Brushes.White, 15, 300)
                Pic_bm.DrawString("水平変位が拘束されるので", mjM_font, Brushes.White, 15, 300 + 17)
                Pic_bm.DrawString("この点での水平変位はゼロになります", mjM_font, Brushes.White, 15, 300 + 34)
        End Select

        ' The slab-end symbols repeat the KJ1 drawings shifted 134 px right (140 to 274), with
        ' slightly different hatch end strokes.
        Select Case KJ2
            Case 0              '固定
                X1 = 274 : Y1 = 148
                X2 = 28 : Y2 = 38
                Pic_bm.FillRectangle(Brushes.Yellow, X1, Y1, X2, Y2)
                Pic_bm.FillEllipse(Brushes.Cyan, 274, 136, 28, 28)
                Pic_bm.DrawEllipse(Pens.White, 274, 136, 28, 28)
                Pic_bm.DrawLine(Pens.White, 242, 186, 337, 186)
                X1 = 261 : Y1 = 186 : X2 = 242 : Y2 = 205
                For Loops = 0 To 7
                    Pic_bm.DrawLine(Pens.White, X1, Y1, X2, Y2)
                    X1 = X1 + 11
                    X2 = X2 + 11
                Next
                X1 = 249 : Y1 = 187 : X2 = 242 : Y2 = 194
                Pic_bm.DrawLine(Pens.White, X1, Y1, X2, Y2)
                X1 = 337 : Y1 = 198 : X2 = 330 : Y2 = 205
                Pic_bm.DrawLine(Pens.White, X1, Y1, X2, Y2)

                Pic_bm.DrawString("固定", mjL_font, Brushes.White, 15, 274)
                Pic_bm.DrawString("渡版端部での", mjM_font, Brushes.White, 15, 300)
                Pic_bm.DrawString("水平変位・鉛直変位・回転変位が拘束されるので", mjM_font, Brushes.White, 15, 300 + 17)
                Pic_bm.DrawString("この点での全ての変位はゼロになります", mjM_font, Brushes.White, 15, 300 + 34)
            Case 1              'Pin
                Pic_bm.FillEllipse(Brushes.Cyan, 274, 136, 28, 28)
                Pic_bm.DrawEllipse(Pens.White, 274, 136, 28, 28)
                Pts(0).X = 274 + 14 : Pts(0).Y = 136 + 28
                Pts(1).X = 274 - 1 : Pts(1).Y = 136 + 50
                Pts(2).X = 274 + 29 : Pts(2).Y = 136 + 50
                Pic_bm.FillPolygon(Brushes.Yellow, Pts)
                Pic_bm.DrawPolygon(Pens.White, Pts)
                Pic_bm.DrawLine(Pens.White, 242, 186, 337, 186)
                X1 = 261 : Y1 = 186 : X2 = 242 : Y2 = 205
                For Loops = 0 To 7
                    Pic_bm.DrawLine(Pens.White, X1, Y1, X2, Y2)
                    X1 = X1 + 11
                    X2 = X2 + 11
                Next
                X1 = 249 : Y1 = 187 : X2 = 242 : Y2 = 194
                Pic_bm.DrawLine(Pens.White, X1, Y1, X2, Y2)
                X1 = 337 : Y1 = 198 : X2 = 330 : Y2 = 205
                Pic_bm.DrawLine(Pens.White, X1, Y1, X2, Y2)

                Pic_bm.DrawString("ピン", mjL_font, Brushes.White, 15, 274)
                Pic_bm.DrawString("渡版端部での", mjM_font, Brushes.White, 15, 300)
                Pic_bm.DrawString("水平変位・鉛直変位が拘束されるので", mjM_font, Brushes.White, 15, 300 + 17)
                Pic_bm.DrawString("この点での水平変位・鉛直変位はゼロになります", mjM_font, Brushes.White, 15, 300 + 34)
            Case 2              '水平ローラ
                Pic_bm.FillEllipse(Brushes.Cyan, 274, 136, 28, 28)
                Pic_bm.DrawEllipse(Pens.White, 274, 136, 28, 28)
                Pts(0).X = 274 + 14 : Pts(0).Y = 136 + 28
                Pts(1).X = 274 - 1 : Pts(1).Y = 136 + 50
                Pts(2).X = 274 + 29 : Pts(2).Y = 136 + 50
                Pic_bm.FillPolygon(Brushes.Yellow, Pts)
                Pic_bm.DrawPolygon(Pens.White, Pts)
                Pic_bm.DrawLine(Pens.White, 242, 192, 337, 192)
                X1 = 261 : Y1 = 192 : X2 = 242 : Y2 = 211
                For Loops = 0 To 7
                    Pic_bm.DrawLine(Pens.White, X1, Y1, X2, Y2)
                    X1 = X1 + 11
                    X2 = X2 + 11
                Next
                X1 = 249 : Y1 = 193 : X2 = 242 : Y2 = 200
                Pic_bm.DrawLine(Pens.White, X1, Y1, X2, Y2)
                X1 = 337 : Y1 = 204 : X2 = 330 : Y2 = 211
                Pic_bm.DrawLine(Pens.White, X1, Y1, X2, Y2)
                Pic_bm.DrawString("水平ローラー", mjL_font, Brushes.White, 15, 274)
                Pic_bm.DrawString("渡版端部での", mjM_font, Brushes.White, 15, 300)
                Pic_bm.DrawString("鉛直変位が拘束されるので", mjM_font, Brushes.White, 15, 300 + 17)
                Pic_bm.DrawString("この点での鉛直変位はゼロになります", mjM_font, Brushes.White, 15, 300 + 34)
            Case 3              '剛結(解放)
                Pic_bm.FillEllipse(Brushes.Cyan, 274, 136, 28, 28)
                Pic_bm.DrawEllipse(Pens.White, 274, 136, 28, 28)

                Pic_bm.DrawString("剛結（自由）", mjL_font, Brushes.White, 15, 274)
                Pic_bm.DrawString("渡版端部での", mjM_font, Brushes.White, 15, 300)
                Pic_bm.DrawString("全ての変位で全く拘束されない状態です", mjM_font, Brushes.White, 15, 300 + 17)
            Case 4              '鉛直ローラ
                Pic_bm.FillEllipse(Brushes.Cyan, 274, 136, 28, 28)
                Pic_bm.DrawEllipse(Pens.White, 274, 136, 28, 28)
                Pts(0).X = 274 + 28 : Pts(0).Y = 136 + 14
                Pts(1).X = 274 + 50 : Pts(1).Y = 136 + 29
                Pts(2).X = 274 + 50 : Pts(2).Y = 136 - 1
                Pic_bm.FillPolygon(Brushes.Yellow, Pts)
                Pic_bm.DrawPolygon(Pens.White, Pts)
                Pic_bm.DrawLine(Pens.White, 330, 101, 330, 196)
                X1 = 331 : Y1 = 101 : X2 = 349 : Y2 = 119
                For Loops = 0 To 7
                    Pic_bm.DrawLine(Pens.White, X1, Y1, X2, Y2)
                    Y1 = Y1 + 11
                    Y2 = Y2 + 11
                Next
                X1 = 342 : Y1 = 101 : X2 = 349 : Y2 = 108
                Pic_bm.DrawLine(Pens.White, X1, Y1, X2, Y2)

                X1 = 331 : Y1 = 189 : X2 = 338 : Y2 = 196
                Pic_bm.DrawLine(Pens.White, X1, Y1, X2, Y2)

                Pic_bm.DrawString("鉛直ローラー", mjL_font, Brushes.White, 15, 274)
                Pic_bm.DrawString("渡版端部での", mjM_font, Brushes.White, 15, 300)
                Pic_bm.DrawString("水平変位が拘束されるので", mjM_font, Brushes.White, 15, 300 + 17)
                Pic_bm.DrawString("この点での水平変位はゼロになります", mjM_font, Brushes.White, 15, 300 + 34)
        End Select

        mjL_font.Dispose()
        mjM_font.Dispose()
        mjSM_font.Dispose()
        mjS_font.Dispose()
        Pic_gm.Invalidate()
    End Sub


    '--------------------------------------------------------------------------------------
    '   自重分布を描画
    '--------------------------------------------------------------------------------------
    Public Sub DrawJiju_Data(Pic_bm As Graphics, Pic_gm As PictureBox, Grid As AEC_GRID, Index As Integer)

        Dim mjL_font As Font = New Font("ＭＳ Ｐゴシック", 12)
        Dim mjS_font As Font = New Font("ＭＳ Ｐゴシック", 9)
        Dim i As Integer
        Dim Vorx As Single
        Dim Vory As Single
        Dim Longes As Integer
        Dim Scx As Single
        Dim Scy As Single
        Dim Vormin As Double
        Dim Jt() As Single
        Dim Jw() As Single
        Dim Num As Integer
        ' Coorys holds only the baseline for the dimension line, Vory + 20, so the dimension line
        ' sits at Vory + 80.
        Dim Coorys() As Single = New Single(0) {}
        Dim Pts(3) As Point

        Pic_bm.Clear(Color.Black)

        If Index = 1 Or Index = 3 Then
            '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<g法線（VT-B,BT−BT)>>>>>>>>>>>>>>>>>>>>>
            Pic_bm.DrawString("左←", mjL_font, Brushes.White, 10, Pic_gm.ClientRectangle.Height - 25)
            Pic_bm.DrawString("→右", mjL_font, Brushes.White, Pic_gm.ClientRectangle.Width - 45, Pic_gm.ClientRectangle.Height - 25)
        Else
            '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<g法線直角（BT-BT,BT−VT)>>>>>>>>>>>>>>>>>>>>>
            Pic_bm.DrawString("海←", mjL_font, Brushes.White, 10, Pic_gm.ClientRectangle.Height - 25)
            Pic_bm.DrawString("→陸", mjL_font, Brushes.White, Pic_gm.ClientRectangle.Width - 45, Pic_gm.ClientRectangle.Height - 25)
        End If


        '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<g自重分布>>>>>>>>>>>>>>>>>>>>>
        Vorx = Pic_gm.ClientRectangle.Width / 2 + 40
        Vory = Pic_gm.ClientRectangle.Height / 2

        Num = 0
        ' Counts the leading rows that have a position. The first empty or unset cell ends the
        ' count, so rows after a blank are ignored.
        For i = 0 To Grid.Rows.Count - 1
            If Grid.Rows(i).Cells(0).Value <> "" Then
                Num = Num + 1
            Else
                Exit For
            End If
        Next

        Scy = 60
        Longes = Num
        Coorys(0) = Vory + 20

        ' Jt(0) is the profile's left screen x and Jw(0) its baseline y. Slots 1 to n hold the
        ' grid positions and values. Slot n + 1 holds the total extent and repeats the last value,
        ' so the final segment runs flat to the far end.
        ReDim Jt(Longes + 1), Jw(Longes + 1)
        Jt(0) = Vorx - 160
        Jw(0) = Vory - 20

        If Include.BWidth > 0 And Include.length > 0 Then
            Vormin = 0
            If Index = 1 Or Index = 3 Then                                          '左右
                ' Horizontal scale maps the full extent onto 270 px. Example: length 20 gives Scx
                ' = 13.5 px per unit. If either dimension is not positive, Scx stays 0 and the
                ' whole profile collapses onto the left end.
                Scx = 270 / Include.length
                Jt(Longes + 1) = Include.length
            Else
                Scx = 270 / Include.BWidth                                          '上下
                Jt(Longes + 1) = Include.BWidth
            End If

            For i = 1 To Longes
                ' Val reads non-numeric text as 0.
                Jt(i) = Val(Grid.Rows(i - 1).Cells(0).Value)
                Jw(i) = Val(Grid.Rows(i - 1).Cells(1).Value)
                ' Despite its name, Vormin ends as the largest value, starting from 0.
                If Vormin <= Jw(i) Then Vormin = Jw(i)
            Next

            If Longes = 0 Then
                Jw(Longes + 1) = 0
            Else
                Jw(Longes + 1) = Jw(Longes)
            End If

            ' Vertical scale example: a largest value of 50 gives 100 ≥ 60, so Scy = 60 / 100 =
            ' 0.6 and the peak is 30 px. A largest value of 20 gives 40 < 60, so Scy = 2 and the
            ' peak is 40 px.
            If Vormin * 2 >= Scy Then                                                   '係数加算
                Scy = (Scy) / (Vormin * 2)
            Else
                Scy = 2
            End If
        End If

        Pic_bm.DrawString("自重分布形状", mjL_font, Brushes.White, 4, 4)
        ' Pts(1) and Pts(2) coincide, so the first polygon is a triangle rising from the baseline
        ' at the left end to the first value. Each later polygon is a trapezoid between
        ' consecutive points down to the baseline.
        Pts(0).X = Jt(0) : Pts(0).Y = Jw(0)
        Pts(1).X = Jt(0) + Jt(1) * Scx : Pts(1).Y = Jw(0) - Jw(1) * Scy
        Pts(2).X = Jt(0) + Jt(1) * Scx : Pts(2).Y = Jw(0) - Jw(1) * Scy
        Pts(3).X = Jt(0) + Jt(1) * Scx : Pts(3).Y = Jw(0)
        Pic_bm.FillPolygon(Brushes.Cyan, Pts)
        For i = 2 To Longes + 1
            Pts(0).X = Jt(0) + Jt(i - 1) * Scx : Pts(0).Y = Jw(0)
            Pts(1).X = Jt(0) + Jt(i - 1) * Scx : Pts(1).Y = Jw(0) - Jw(i - 1) * Scy
            Pts(2).X = Jt(0) + Jt(i) * Scx : Pts(2).Y = Jw(0) - Jw(i) * Scy
            Pts(3).X = Jt(0) + Jt(i) * Scx : Pts(3).Y = Jw(0)
            Pic_bm.FillPolygon(Brushes.Cyan, Pts)
        Next
        ' The frame is 270 × 30 px, directly below the baseline.
        Pic_bm.DrawRectangle(Pens.White, Jt(0), Jw(0), 270, 30)

        GreenPen.DashStyle = Drawing2D.DashStyle.Dot

        ' Dotted extension lines at both ends and a dimension line with an arrowhead only at the
        ' right end. The B_Length or B_Width text is centred using an estimate of 2.25 px per
        ' character.
        If Include.BWidth > 0 And Include.length > 0 Then
            Pic_bm.DrawLine(GreenPen, Jt(0), Jw(0), Jt(0), Coorys(0) + 65)
            Pic_bm.DrawLine(GreenPen, Jt(0) + Jt(Longes + 1) * Scx, Jw(0), Jt(0) + Jt(Longes + 1) * Scx, Coorys(0) + 65)

            Pic_bm.DrawLine(GreenPen, Jt(0), Coorys(0) + 60, Jt(0) + Jt(Longes + 1) * Scx, Coorys(0) + 60)
            Pic_bm.DrawLine(GreenPen, Jt(0) + Jt(Longes + 1) * Scx, Coorys(0) + 60, Jt(0) + Jt(Longes + 1) * Scx - 8, Coorys(0) + 60 + 3)
            Pic_bm.DrawLine(GreenPen, Jt(0) + Jt(Longes + 1) * Scx, Coorys(0) + 60, Jt(0) + Jt(Longes + 1) * Scx - 8, Coorys(0) + 60 - 3)

            Select Case Index
                Case 1, 3
                    Include.Moji = Format(Blgdata.Kihon.B_Length, "#0.000 m")
                    Pic_bm.DrawString(Include.Moji, mjS_font, Brushes.GreenYellow, Jt(0) + Jt(Longes + 1) * Scx / 2 - Len(Include.Moji) / 2 / 2 * 9, Coorys(0) + 60 - 12)
                Case 0, 2
                    Include.Moji = Format(Blgdata.Kihon.B_Width, "#0.000 m")
                    Pic_bm.DrawString(Include.Moji, mjS_font, Brushes.GreenYellow, Jt(0) + Jt(Longes + 1) * Scx / 2 - Len(Include.Moji) / 2 / 2 * 9, Coorys(0) + 60 - 12)
            End Select

        End If


        ' Jt is reused for pile positions: ReDim discards the profile data. Index 1 and 3 take
        ' T_Kui with KuiCount(0), and Index 0 and 2 take Y_Kui with KuiCount(1). Jw keeps its
        ' baseline because only Jt is redimensioned.
        Select Case Index
            Case 1, 3
                Longes = Blgdata.Kihon.KuiCount(0)
                ReDim Jt(Longes)
                For i = 1 To Blgdata.Kihon.KuiCount(0)
                    Jt(i) = Blgdata.Kihon.T_Kui(i)
                Next
            Case 0, 2
                Longes = Blgdata.Kihon.KuiCount(1)
                ReDim Jt(Longes)
                For i = 1 To Blgdata.Kihon.KuiCount(1)
                    Jt(i) = Blgdata.Kihon.Y_Kui(i)
                Next
        End Select

        ' Jt(0) is reset because the ReDim cleared it. Each pile gets a yellow line from 20 to 65
        ' px below the baseline, at the same Scx as the profile.
        Jt(0) = Vorx - 160
        For i = 1 To Longes
            Jt(i) = Jt(i) * Scx
            Pic_bm.DrawLine(Pens.Yellow, Jt(0) + Jt(i), Jw(0) + 20, Jt(0) + Jt(i), Jw(0) + 65)
        Next

        mjL_font.Dispose()
        mjS_font.Dispose()
        Pic_gm.Invalidate()
    End Sub

    '--------------------------------------------------------------------------------------
    '   幅・高さデータを描画
    '--------------------------------------------------------------------------------------
    Public Sub DrawHari_KeijoData(Pic_bm As Graphics, Pic_gm As PictureBox, Grid As AEC_GRID, Index As Integer, sw As Integer, ksw As Integer)

        Dim i As Integer
        Dim j As Integer
        Dim r As Integer
        Dim Vorx As Single
        Dim Vory As Single
        Dim Csjx As Integer
        Dim Csjy As Integer
        Dim Num As Integer
        Dim Longes As Integer
        Dim Scx As Single
        Dim Scy As Single
        Dim cLcw As Double                  '幅分割閾値
        Dim Vormin As Double
        Dim Jt() As Single
        Dim Jw() As Single
        Dim Jh() As Single
        Dim Pts(3) As Point

        Dim mjL_font As Font = New Font("ＭＳ Ｐゴシック", 14)
        Dim mjM_font As Font = New Font("ＭＳ Ｐゴシック", 12)
        Dim mjMS_font As Font = New Font("ＭＳ Ｐゴシック", 10)
        Dim mjS_font As Font = New Font("ＭＳ Ｐゴシック", 9)
        Dim mjSS_font As Font = New Font("ＭＳ Ｐゴシック", 8)

        Pic_bm.Clear(Color.Black)

        '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<g幅,高さデータ>>>>>>>>>>>>>>>>>>>>>
        Vorx = Pic_gm.ClientRectangle.Width / 2 + 40
        Vory = Pic_gm.ClientRectangle.Height / 2

        ' Counts leading rows with a position. The first empty or unset cell ends the count.
        Num = 0
        For i = 0 To Grid.Rows.Count - 1
            If Grid.Rows(i).Cells(0).Value <> "" Then
                Num = Num + 1
            Else
                Exit For
            End If
        Next

        If ksw = 0 Then
            cLcw = 35
        Else
            cLcw = 50
        End If
        cLcw = 33

        Longes = Num

        ' Jt/Jw/Jh follow the same layout as the self-weight profile: slot 0 is the screen anchor,
        ' slots 1 to n hold data and slot n + 1 holds the far end. Jw(0) and Jh(0) are the two
        ' baselines.
        ReDim Jt(Longes + 1), Jw(Longes + 1), Jh(Longes + 1)                '補助変数を消去

        Jt(0) = Vorx - 160
        Jw(0) = Vory - 45
        Jh(0) = Vory + 20

        GreenPen.DashStyle = Drawing2D.DashStyle.Dot                        '補助線用ペン


        If Include.BWidth > 0 And Include.length > 0 Then
            '幅データ長
            Vormin = 0
            ' Here Index 0 and 1 use the length direction with 左/右, and 2 and 3 use BWidth with
            ' 海/陸. This is a different grouping from DrawJiju_Data and DrawGPow_Data, where 1 and
            ' 3 select length.
            If Index = 0 Or Index = 1 Then '連絡版配置(縦)

                Scx = 270 / Include.length
                Jt(Longes + 1) = Include.length

                Pic_bm.DrawString("左←", mjM_font, Brushes.White, 10, Pic_gm.ClientRectangle.Height - 25)
                Pic_bm.DrawString("→右", mjM_font, Brushes.White, Pic_gm.ClientRectangle.Width - 45, Pic_gm.ClientRectangle.Height - 25)

            Else

                Scx = 270 / Include.BWidth
                Jt(Longes + 1) = Include.BWidth

                Pic_bm.DrawString("海←", mjM_font, Brushes.White, 10, Pic_gm.ClientRectangle.Height - 25)
                Pic_bm.DrawString("→陸", mjM_font, Brushes.White, Pic_gm.ClientRectangle.Width - 45, Pic_gm.ClientRectangle.Height - 25)

            End If
            For r = 1 To Longes
                Jt(r) = Val(Grid.Rows(r - 1).Cells(0).Value)
                Jh(r) = Val(Grid.Rows(r - 1).Cells(1).Value) '高さ
                ' With ksw 0 every width is 5, which also makes the largest value at least 5.
                If ksw = 0 Then
                    '配置図向けはスラブ厚をｈ分布から設定する
                    Jw(r) = 5
                Else
                    Jw(r) = Val(Grid.Rows(r - 1).Cells(2).Value) 'スラブ厚
                End If
                If Vormin <= Jh(r) Then Vormin = Jh(r)
                If Vormin <= Jw(r) Then Vormin = Jw(r)                                   '2018.6.4 スラブ追加
            Next

            If Longes = 0 Then
                Jh(Longes + 1) = 0 : Jw(Longes + 1) = 0
            Else
                Jh(Longes + 1) = Jh(Longes) : Jw(Longes + 1) = Jw(Longes)
            End If

            ' The common vertical scale makes the largest of heights and widths 33 px when 20 ×
            ' that value reaches 33, and otherwise uses 20 px per unit. Example: ksw 0 with
            ' heights up to 3 gives a largest value of 5 and Scy = 6.6, so widths draw 33 px
            ' across (±16.5) and a height of 3 draws 3 × 6.6 × 5/4 ≈ 24.8 px.
            If Vormin * 20 >= cLcw Then                                         '幅[m]を[mm]に変換　もし最大深さ20倍が閾値を越えているなら縮尺設定
                Scy = ((cLcw) / (Vormin))                                       '高さ方向の縮尺
            Else
                Scy = 20                                                        '縮尺補正（固定）
            End If

            ' The far-end slot is scaled too, so Jt(Longes + 1) becomes the profile's pixel
            ' length, 270.
            For r = 1 To Longes + 1
                Jt(r) = Jt(r) * Scx                                             '幅[m]を[mm]に変換　m当たり
                Jh(r) = Jh(r) * Scy
                Jw(r) = Jw(r) * Scy                                             '幅[m]を[mm]に変換　m当たり
            Next


            ' ss and sh are the largest pixel width and height. They size the cyan dimension bars
            ' left of the profiles, the height bar stretched by 5/4 to match the drawn height.
            Dim ss As Single
            Dim sh As Single
            ss = 0 : sh = 0
            For r = 1 To Longes + 1
                If ss < Jw(r) Then ss = Jw(r)
                If sh < Jh(r) Then sh = Jh(r)
            Next
            '上部工形状
            Pic_bm.DrawString("上部工形状", mjM_font, Brushes.White, 4, 4)
            '幅
            Pic_bm.DrawString("幅", mjM_font, Brushes.White, Jt(0) - 70, Jw(0) - (mjM_font.Size / 2))
            If Math.Abs(Jw(0) - ss) > 0 Then
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) - 10, Jw(0) - ss / 2, Jt(0) - 40, Jw(0) - ss / 2)
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) - 10, Jw(0) + ss / 2, Jt(0) - 40, Jw(0) + ss / 2)
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) - 30, Jw(0) - ss / 2, Jt(0) - 30, Jw(0) + ss / 2)
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) - 30, Jw(0) - ss / 2, Jt(0) - 30 + 1, Jw(0) - ss / 2 + 4)
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) - 30, Jw(0) - ss / 2, Jt(0) - 30 - 1, Jw(0) - ss / 2 + 4)
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) - 30, Jw(0) + ss / 2, Jt(0) - 30 + 1, Jw(0) + ss / 2 - 4)
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) - 30, Jw(0) + ss / 2, Jt(0) - 30 - 1, Jw(0) + ss / 2 - 4)
            End If
            '高さ
            Pic_bm.DrawString("高さ", mjM_font, Brushes.White, Jt(0) - 70, Jh(0) + sh / 2 - (mjM_font.Size / 2))
            If Math.Abs(Jh(0) - sh) > 0 Then
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) - 10, Jh(0), Jt(0) - 40, Jh(0))
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) - 10, Jh(0) + sh * 5 / 4, Jt(0) - 40, Jh(0) + sh * 5 / 4)
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) - 30, Jh(0), Jt(0) - 30, Jh(0) + sh * 5 / 4)
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) - 30, Jh(0), Jt(0) - 30 + 1, Jh(0) + 4)
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) - 30, Jh(0), Jt(0) - 30 - 1, Jh(0) + 4)
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) - 30, Jh(0) + sh * 5 / 4, Jt(0) - 30 + 1, Jh(0) + sh * 5 / 4 - 4)
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) - 30, Jh(0) + sh * 5 / 4, Jt(0) - 30 - 1, Jh(0) + sh * 5 / 4 - 4)
            End If


            '〈〈〈〈〈〈〈〈〈〈〈〈〈〈〈〈〈〈　舗装厚さ　〉〉〉〉〉〉〉〉〉〉〉〉〉〉〉〉
            Dim tb As Single
            ' The deck band is tb = 10 px high, directly above the height baseline. The paving
            ' layer is its top ts = 3 px.
            Dim ts As Single
            tb = 10 : ts = 3
            Pic_bm.FillRectangle(Brushes.DarkGray, Jt(0), Jh(0) - tb, Jt(Longes + 1), tb)
            Pic_bm.DrawRectangle(Pens.White, Jt(0), Jh(0) - tb, Jt(Longes + 1), tb)

            ' Paving thickness highlights the 3 px top strip and dimensions it to the right, with
            ' arrows pointing at the strip from outside.
            If sw = 1 Then                  '舗装厚
                Pic_bm.FillRectangle(Brushes.Cyan, Jt(0), Jh(0) - tb, Jt(Longes + 1), ts)
                Pic_bm.DrawString("舗装厚", mjMS_font, Brushes.Cyan, Jt(0) + Jt(Longes + 1) + 30 + 1, Jh(0) - 25)
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) + Jt(Longes + 1) + 10, Jh(0) - tb, Jt(0) + Jt(Longes + 1) + 40, Jh(0) - tb)
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) + Jt(Longes + 1) + 10, Jh(0) - tb + ts, Jt(0) + Jt(Longes + 1) + 40, Jh(0) - tb + ts)
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) + Jt(Longes + 1) + 30, Jh(0) - tb, Jt(0) + Jt(Longes + 1) + 30, Jh(0) - tb - 15)
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) + Jt(Longes + 1) + 30, Jh(0) - tb + ts, Jt(0) + Jt(Longes + 1) + 30, Jh(0) - tb + ts + 15)
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) + Jt(Longes + 1) + 30, Jh(0) - tb + ts, Jt(0) + Jt(Longes + 1) + 30 + 2, Jh(0) - tb + ts + 4)
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) + Jt(Longes + 1) + 30, Jh(0) - tb + ts, Jt(0) + Jt(Longes + 1) + 30 - 2, Jh(0) - tb + ts + 4)
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) + Jt(Longes + 1) + 30, Jh(0) - tb, Jt(0) + Jt(Longes + 1) + 30 + 2, Jh(0) - tb - 4)
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) + Jt(Longes + 1) + 30, Jh(0) - tb, Jt(0) + Jt(Longes + 1) + 30 - 2, Jh(0) - tb - 4)

            ElseIf sw = 2 Then      '上部工勾配

                ' Slope mode draws a 60 px line centred over the deck with an upward tick at its
                ' left end.
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) + Jt(Longes + 1) / 2 - 30, Jh(0) - 15, Jt(0) + Jt(Longes + 1) / 2 + 30, Jh(0) - 15)
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) + Jt(Longes + 1) / 2 - 30, Jh(0) - 15, Jt(0) + Jt(Longes + 1) / 2 - 30 + 10, Jh(0) - 15 - 5)
                Pic_bm.DrawString("上部工勾配", mjMS_font, Brushes.Cyan, Jt(0) + Jt(Longes + 1) / 2 - 10, Jh(0) - 28)

            ElseIf sw = 3 Then      '床版厚

                ' Slab thickness highlights the whole 10 px band, with a dimension running from
                ' the band's top to its bottom.
                Pic_bm.FillRectangle(Brushes.Cyan, Jt(0), Jh(0) - tb, Jt(Longes + 1), tb)
                Pic_bm.DrawString("床版厚", mjMS_font, Brushes.Cyan, Jt(0) + Jt(Longes + 1) + 30 + 1, Jh(0) - 25)
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) + Jt(Longes + 1) + 10, Jh(0) - tb, Jt(0) + Jt(Longes + 1) + 40, Jh(0) - tb)
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) + Jt(Longes + 1) + 10, Jh(0) - 0, Jt(0) + Jt(Longes + 1) + 40, Jh(0) - 0)
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) + Jt(Longes + 1) + 30, Jh(0) - tb, Jt(0) + Jt(Longes + 1) + 30, Jh(0) - 0)
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) + Jt(Longes + 1) + 30, Jh(0) - 0, Jt(0) + Jt(Longes + 1) + 30 + 2, Jh(0) - 4)
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) + Jt(Longes + 1) + 30, Jh(0) - 0, Jt(0) + Jt(Longes + 1) + 30 - 2, Jh(0) - 4)
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) + Jt(Longes + 1) + 30, Jh(0) - tb, Jt(0) + Jt(Longes + 1) + 30 + 2, Jh(0) - tb + 4)
                Pic_bm.DrawLine(Pens.Cyan, Jt(0) + Jt(Longes + 1) + 30, Jh(0) - tb, Jt(0) + Jt(Longes + 1) + 30 - 2, Jh(0) - tb + 4)
            End If

            ' i = 0 draws the half below the centreline ((−1)^0 = +1) and i = 1 the half above it.
            ' The polygons follow the self-weight shape: a triangle from the left anchor, then
            ' trapezoids back to the centreline. Csjx/Csjy are Integers, so the carried corner is
            ' rounded to whole pixels.
            For i = 0 To 1

                Csjx = Jt(0) : Csjy = Jw(0)

                For j = 1 To Longes
                    Pts(0).X = Csjx : Pts(0).Y = Csjy
                    Pts(1).X = Jt(0) + Jt(j) : Pts(1).Y = Jw(0) + Jw(j) / 2 * (-1) ^ i
                    Pts(2).X = Jt(0) + Jt(j + 1) : Pts(2).Y = Jw(0) + Jw(j + 1) / 2 * (-1) ^ i
                    Pts(3).X = Jt(0) + Jt(j + 1) : Pts(3).Y = Jw(0)
                    Pic_bm.FillPolygon(Brushes.Gray, Pts)
                    Csjx = Pts(3).X : Csjy = Pts(3).Y
                Next
            Next



            '高さ


            Csjx = Jt(0) : Csjy = Jh(0)

            ' The height profile hangs downward from Jh(0) with depths stretched by 5/4.
            For j = 1 To Longes
                Pts(0).X = Csjx : Pts(0).Y = Csjy
                Pts(1).X = Jt(0) + Jt(j) : Pts(1).Y = Jh(0) + Jh(j) * 5 / 4
                Pts(2).X = Jt(0) + Jt(j + 1) : Pts(2).Y = Jh(0) + Jh(j + 1) * 5 / 4
                Pts(3).X = Jt(0) + Jt(j + 1) : Pts(3).Y = Jh(0)
                Pic_bm.FillPolygon(Brushes.Gray, Pts)
                Csjx = Pts(3).X : Csjy = Pts(3).Y
            Next
            '幅 をライン描画

            For j = 0 To 1
                Pic_bm.DrawLine(Pens.White, Jt(0), Jw(0), Jt(0) + Jt(1), CSng(Jw(0) + Jw(1) / 2 * (-1) ^ j))
            Next

            '高さ
            Pic_bm.DrawLine(Pens.White, Jt(0), Jh(0), Jt(0) + Jt(1), Jh(0) + Jh(1) * 5 / 4)


            For i = 2 To Longes + 1
                For j = 0 To 1

                    Pic_bm.DrawLine(Pens.White, Jt(0) + Jt(i - 1), CSng(Jw(0) + Jw(i - 1) / 2 * (-1) ^ j), Jt(0) + Jt(i + 0), CSng(Jw(0) + Jw(i + 0) / 2 * (-1) ^ j))
                Next
                Pic_bm.DrawLine(Pens.White, Jt(0) + Jt(i - 1), Jh(0) + Jh(i - 1) * 5 / 4, Jt(0) + Jt(i + 0), Jh(0) + Jh(i + 0) * 5 / 4)
            Next


            For j = 0 To 1
                Pic_bm.DrawLine(Pens.White, Jt(0) + Jt(Longes + 1), Jw(0), Jt(0) + Jt(Longes + 1), CSng(Jw(0) + Jw(Longes + 1) / 2 * (-1) ^ j))
            Next
            '高さ
            Pic_bm.DrawLine(Pens.White, Jt(0) + Jt(Longes + 1), Jh(0), Jt(0) + Jt(Longes + 1), Jh(0) + Jh(Longes + 1) * 5 / 4)


            Pic_bm.DrawLine(Pens.White, Jt(0), Jh(0), Jt(0) + Jt(Longes + 1), Jh(0))

            Pic_bm.DrawLine(GreenPen, Jt(0), Jw(0), Jt(0), Jh(0) + 65)
            Pic_bm.DrawLine(GreenPen, Jt(0) + Jt(Longes + 1), Jw(0), Jt(0) + Jt(Longes + 1), Jh(0) + 65)
            Pic_bm.DrawLine(GreenPen, Jt(0), Jh(0) + 60, Jt(0) + Jt(Longes + 1), Jh(0) + 60)
            Pic_bm.DrawLine(GreenPen, Jt(0) + Jt(Longes + 1), Jh(0) + 60, Jt(0) + Jt(Longes + 1) - 8, Jh(0) + 60 + 3)
            Pic_bm.DrawLine(GreenPen, Jt(0) + Jt(Longes + 1), Jh(0) + 60, Jt(0) + Jt(Longes + 1) - 8, Jh(0) + 60 - 3)


            ' The dimension text and the pile list follow the Index grouping above. Longes and Jt
            ' are replaced by the pile count and pile positions here, after the profile has been
            ' drawn.
            Select Case Index
                Case 0, 1
                    Include.Moji = Format(Blgdata.Kihon.B_Length, "#0.000 m")
                    Pic_bm.DrawString(Include.Moji, mjS_font, Brushes.GreenYellow, Jt(0) + Jt(Longes + 1) / 2 - Len(Include.Moji) / 2 / 2 * 9, Jh(0) + 60 - 12)
                    Longes = Blgdata.Kihon.KuiCount(0)
                    ReDim Jt(Longes)
                    For i = 1 To Blgdata.Kihon.KuiCount(0)
                        Jt(i) = Blgdata.Kihon.T_Kui(i)
                    Next
                Case 2, 3
                    Include.Moji = Format(Blgdata.Kihon.B_Width, "#0.000 m")
                    Pic_bm.DrawString(Include.Moji, mjS_font, Brushes.GreenYellow, Jt(0) + Jt(Longes + 1) / 2 - Len(Include.Moji) / 2 / 2 * 9, Jh(0) + 60 - 12)
                    Longes = Blgdata.Kihon.KuiCount(1)
                    ReDim Jt(Longes)
                    For i = 1 To Blgdata.Kihon.KuiCount(1)
                        Jt(i) = Blgdata.Kihon.Y_Kui(i)
                    Next
            End Select

            ' Each pile is shown as a yellow crossed circle on the width centreline and a vertical
            ' line from just below the deck band down to 65 px under the height baseline.
            Jt(0) = Vorx - 160
            For i = 1 To Longes
                Jt(i) = Jt(i) * Scx
                Pic_bm.DrawEllipse(Pens.Yellow, Jt(0) + Jt(i) - 5, Jw(0) - 5, 10, 10)
                Pic_bm.DrawLine(Pens.Yellow, Jt(0) + Jt(i) - 5, Jw(0), Jt(0) + Jt(i) + 5, Jw(0))
                Pic_bm.DrawLine(Pens.Yellow, Jt(0) + Jt(i), Jw(0) - 5, Jt(0) + Jt(i), Jw(0) + 5)
                Pic_bm.DrawLine(Pens.Yellow, Jt(0) + Jt(i), Jh(0) + tb + 5, Jt(0) + Jt(i), Jh(0) + 65)
            Next

        End If

        mjL_font.Dispose()
        mjM_font.Dispose()
        mjMS_font.Dispose()
        mjS_font.Dispose()
        mjSS_font.Dispose()
        Pic_gm.Invalidate()
    End Sub

    '--------------------------------------------------------------------------------------
    '   施工機械荷重等データを作図
    '--------------------------------------------------------------------------------------
    Public Sub DrawGPow_Data(Pic_bm As Graphics, Pic_gm As PictureBox, Grid1 As AEC_GRID, Grid2 As AEC_GRID, Index As Integer, Txt As String)

        Dim mjL_font As Font = New Font("ＭＳ Ｐゴシック", 12)
        Dim mjS_font As Font = New Font("ＭＳ Ｐゴシック", 9)
        Dim i As Integer
        Dim Vorx As Single
        Dim Vory As Single
        Dim Longes As Integer
        Dim Scx As Single
        Dim Scy As Single
        Dim Vormin As Double
        Dim Jt() As Single
        Dim Jw() As Single
        Dim dx As Single
        Dim dy As Single
        Dim Num As Integer
        Dim Coorys() As Single
        Dim Coorxs() As Single
        Dim Coorbs() As Single = New Single(0) {}
        Dim Pts(3) As Point
        Dim RedPen As Pen = New Pen(Color.Salmon, 3)


        Pic_bm.Clear(Color.Black)
        Vorx = Pic_gm.ClientRectangle.Width / 2 + 40
        Vory = Pic_gm.ClientRectangle.Height / 2 + 40
        ' Coorbs(0) is the dimension baseline, Vory − 20, the same y as the load baseline Jw(0).
        Coorbs(0) = Vory - 20

        Pic_bm.DrawString(Txt, mjL_font, Brushes.White, 5, 5)

        If Index = 1 Or Index = 3 Then
            Pic_bm.DrawString("左←", mjL_font, Brushes.White, 10, Pic_gm.ClientRectangle.Height - 25)
            Pic_bm.DrawString("→右", mjL_font, Brushes.White, Pic_gm.ClientRectangle.Width - 45, Pic_gm.ClientRectangle.Height - 25)
        Else
            Pic_bm.DrawString("海←", mjL_font, Brushes.White, 10, Pic_gm.ClientRectangle.Height - 25)
            Pic_bm.DrawString("→陸", mjL_font, Brushes.White, Pic_gm.ClientRectangle.Width - 45, Pic_gm.ClientRectangle.Height - 25)
        End If

        '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<g上載荷重>>>>>>>>>>>>>>>>>>>>>
        Num = 0
        For i = 0 To Grid1.Rows.Count - 1
            If Grid1.Rows(i).Cells(0).Value <> "" Then
                Num = Num + 1
            Else
                Exit For
            End If
        Next

        Scy = 40
        Longes = Num
        Dim cLen As Single
        cLen = 240

        ReDim Jt(Longes + 1), Jw(Longes + 1)

        Jt(0) = Vorx - 160
        Jw(0) = Vory - 20

        If Include.BWidth > 0 And Include.length > 0 Then
            Vormin = 0

            If Index = 1 Or Index = 3 Then                                          '左右
                Scx = cLen / Include.length
                Jt(Longes + 1) = Include.length
            Else
                Scx = cLen / Include.BWidth                                          '上下
                Jt(Longes + 1) = Include.BWidth
            End If

            For i = 1 To Longes
                Jt(i) = Val(Grid1.Rows(i - 1).Cells(0).Value)
                Jw(i) = Val(Grid1.Rows(i - 1).Cells(1).Value)
                If Vormin <= Jw(i) Then Vormin = Jw(i)
            Next

            If Longes = 0 Then
                Jw(Longes + 1) = 0
            Else
                Jw(Longes + 1) = Jw(Longes)
            End If

            ' Surcharge scale: a largest value of 80 gives Scy = 0.5 and a 40 px peak; a largest
            ' value of 10 gives Scy = 1 and a 10 px peak.
            If Vormin >= Scy Then                                                   '係数加算
                Scy = (Scy) / (Vormin)
            Else
                Scy = 1
            End If
        End If

        Pts(0).X = Jt(0) : Pts(0).Y = Jw(0)
        Pts(1).X = Jt(0) + Jt(1) * Scx : Pts(1).Y = Jw(0) - Jw(1) * Scy
        Pts(2).X = Jt(0) + Jt(1) * Scx : Pts(2).Y = Jw(0) - Jw(1) * Scy
        Pts(3).X = Jt(0) + Jt(1) * Scx : Pts(3).Y = Jw(0)
        Pic_bm.FillPolygon(Brushes.Cyan, Pts)
        For i = 2 To Longes + 1
            Pts(0).X = Jt(0) + Jt(i - 1) * Scx : Pts(0).Y = Jw(0)
            Pts(1).X = Jt(0) + Jt(i - 1) * Scx : Pts(1).Y = Jw(0) - Jw(i - 1) * Scy
            Pts(2).X = Jt(0) + Jt(i) * Scx : Pts(2).Y = Jw(0) - Jw(i) * Scy
            Pts(3).X = Jt(0) + Jt(i) * Scx : Pts(3).Y = Jw(0)
            Pic_bm.FillPolygon(Brushes.Cyan, Pts)
        Next
        '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<g施工機械荷重>>>>>>>>>>>>>>>>>>>>>
        Num = 0
        ' Counts leading rows of Grid2 that have a position, stopping at the first blank.
        For i = 0 To Grid2.Rows.Count - 1
            If Grid2.Rows(i).Cells(0).Value <> "" Then
                Num = Num + 1
            Else
                Exit For
            End If
        Next

        Scy = 80
        Longes = Num
        Dim Vk As Integer
        ' ReDim discards the surcharge arrays. Coorxs and Coorys now hold each load's horizontal
        ' force and moment, and the baseline Jw(0) is set again to the same value.
        ReDim Jt(Longes), Jw(Longes), Coorys(Longes), Coorxs(Longes)

        Jt(0) = Vorx - 160
        Jw(0) = Vory - 20

        If Include.BWidth > 0 And Include.length > 0 Then
            Vormin = 0
            For i = 1 To Longes
                Jt(i) = Val(Grid2.Rows(i - 1).Cells(0).Value)
                Jw(i) = Val(Grid2.Rows(i - 1).Cells(1).Value)
                Coorxs(i) = Val(Grid2.Rows(i - 1).Cells(4).Value) '垂直力
                Coorys(i) = Val(Grid2.Rows(i - 1).Cells(5).Value) '引張り(釣合バネ力)
                If Vormin <= Jw(i) Then Vormin = Jw(i)
            Next

            ' Point-load scale: the fixed 0.02 px per unit applies until the largest value reaches
            ' 4000. Example: 1000 draws 20 px. At 5000, 5000 / 50 = 100 ≥ 80, so Scy = 80 / 5000 =
            ' 0.016 and the largest draws 80 px.
            If Vormin / 50 >= Scy Then
                Scy = (Scy) / (Vormin)
            Else
                Scy = 0.02
            End If

            For i = 1 To Longes
                ' Vk is the sign of the vertical force and orients the arrowhead; a zero force
                ' gives zero-length wings.
                Vk = 0
                If Jw(i) > 0 Then
                    Vk = 1
                ElseIf Jw(i) < 0 Then
                    Vk = -1
                End If
                ' Jt(i) and Jw(i) are turned into screen x and the line's top y, using the Scx
                ' computed for the surcharge under the same dimension check. A positive value
                ' rises above the baseline.
                Jt(i) = Jt(0) + Jt(i) * Scx
                Jw(i) = Jw(0) - Jw(i) * Scy

                Pic_bm.DrawLine(RedPen, Jt(i), Jw(0), Jt(i), Jw(i))                                         'ライン描画
                '
                Pic_bm.DrawLine(RedPen, Jt(i), Jw(0), Jt(i) + 3 * Vk, Jw(0) - 8 * Vk)                       '矢印描画　＋
                Pic_bm.DrawLine(RedPen, Jt(i), Jw(0), Jt(i) - 3 * Vk, Jw(0) - 8 * Vk)                       '矢印描画　ー

                ' A nonzero horizontal force adds a 30 px arrow along the baseline, to the right
                ' for positive and to the left for negative.
                If Coorxs(i) > 0 Then                                                                       '横荷重
                    Pic_bm.DrawLine(RedPen, Jt(i), Jw(0), Jt(i) + 30, Jw(0))                                '矢印描画
                    Pic_bm.DrawLine(RedPen, Jt(i) + 30, Jw(0), Jt(i) + 30 - 8, Jw(0) + 3)                   '矢印描画
                    Pic_bm.DrawLine(RedPen, Jt(i) + 30, Jw(0), Jt(i) + 30 - 8, Jw(0) - 3)                   '矢印描画
                ElseIf Coorxs(i) < 0 Then
                    Pic_bm.DrawLine(RedPen, Jt(i), Jw(0), Jt(i) - 30, Jw(0))                                '矢印描画
                    Pic_bm.DrawLine(RedPen, Jt(i) - 30, Jw(0), Jt(i) - 30 + 8, Jw(0) + 3)                   '矢印描画
                    Pic_bm.DrawLine(RedPen, Jt(i) - 30, Jw(0), Jt(i) - 30 + 8, Jw(0) - 3)                   '矢印描画
                End If

                ' A nonzero moment draws a 15 px-radius arc starting at 30° and sweeping 300°.
                ' GDI+ angles run clockwise on screen, so the gap is on the right. dx ≈ 12.99 and
                ' dy = 7.5 locate the arc's ends: a negative moment gets its arrowhead at the
                ' lower-right start, a positive one at the upper-right end.
                If Coorys(i) <> 0 Then
                    Pic_bm.DrawArc(RedPen, Jt(i) - 15, Jw(0) - 15, 30, 30, 30, 300)
                    dx = 15 * Math.Cos(Math.PI * (30 / 180))                                                    '三角定数［六十分法／ラジアン］
                    dy = 15 * Math.Sin(Math.PI * (30 / 180))                                                    '三角定数［六十分法／ラジアン］
                    If Coorys(i) < 0 Then
                        Pic_bm.DrawLine(RedPen, Jt(i) + dx, Jw(0) + dy, Jt(i) + dx, Jw(0) + dy + ay)
                        Pic_bm.DrawLine(RedPen, Jt(i) + dx, Jw(0) + dy, Jt(i) + dx - ay, Jw(0) + dy + ax)
                    ElseIf Coorys(i) > 0 Then
                        Pic_bm.DrawLine(RedPen, Jt(i) + dx, Jw(0) - dy, Jt(i) + dx, Jw(0) - dy - ay)
                        Pic_bm.DrawLine(RedPen, Jt(i) + dx, Jw(0) - dy, Jt(i) + dx - ay, Jw(0) - dy - ax)
                    End If
                End If
            Next
        End If
        '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<g幅,高さデータ>>>>>>>>>>>>>>>>>>>>>

        Pic_bm.DrawRectangle(Pens.White, Jt(0), Jw(0), cLen, 30)

        GreenPen.DashStyle = Drawing2D.DashStyle.Dot

        If Include.BWidth > 0 And Include.length > 0 Then
            Pic_bm.DrawLine(GreenPen, Jt(0), Jw(0), Jt(0), Coorbs(0) + 65)
            Pic_bm.DrawLine(GreenPen, Jt(0) + cLen, Jw(0), Jt(0) + cLen, Coorbs(0) + 65)

            Pic_bm.DrawLine(GreenPen, Jt(0), Coorbs(0) + 60, Jt(0) + cLen, Coorbs(0) + 60)
            Pic_bm.DrawLine(GreenPen, Jt(0) + cLen, Coorbs(0) + 60, Jt(0) + cLen - 8, Coorbs(0) + 60 + 3)
            Pic_bm.DrawLine(GreenPen, Jt(0) + cLen, Coorbs(0) + 60, Jt(0) + cLen - 8, Coorbs(0) + 60 - 3)

            Select Case Index
                Case 1, 3
                    Include.Moji = Format(Blgdata.Kihon.B_Length, "#0.000 m")
                    Pic_bm.DrawString(Include.Moji, mjS_font, Brushes.GreenYellow, Jt(0) + cLen / 2 - Len(Include.Moji) / 2 / 2 * 9, Coorbs(0) + 60 - 12)
                Case 0, 2
                    Include.Moji = Format(Blgdata.Kihon.B_Width, "#0.000 m")
                    Pic_bm.DrawString(Include.Moji, mjS_font, Brushes.GreenYellow, Jt(0) + cLen / 2 - Len(Include.Moji) / 2 / 2 * 9, Coorbs(0) + 60 - 12)
            End Select
        End If

        '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<g杭位置寸法>>>>>>>>>>>>>>>>>>>>>
        Select Case Index
            Case 1, 3
                Longes = Blgdata.Kihon.KuiCount(0)
                ReDim Jt(Longes)
                For i = 1 To Blgdata.Kihon.KuiCount(0)
                    Jt(i) = Blgdata.Kihon.T_Kui(i)
                Next
            Case 0, 2
                Longes = Blgdata.Kihon.KuiCount(1)
                ReDim Jt(Longes)
                For i = 1 To Blgdata.Kihon.KuiCount(1)
                    Jt(i) = Blgdata.Kihon.Y_Kui(i)
                Next
        End Select

        Jt(0) = Vorx - 160
        For i = 1 To Longes
            Jt(i) = Jt(i) * Scx
            Pic_bm.DrawLine(Pens.Yellow, Jt(0) + Jt(i), Jw(0) + 20, Jt(0) + Jt(i), Jw(0) + 65)
        Next

        mjL_font.Dispose()
        mjS_font.Dispose()
        RedPen.Dispose()
        Pic_gm.Invalidate()

    End Sub

    '方向の規約図を描画
    Public Sub Draw_Gyk_Hoko(Pic_bm As Graphics, Pic_gm As PictureBox, p As Integer)

        Pic_bm.Clear(Color.Black)
        Select Case p
            Case 0          '”0”:港湾局様式
                Draw_Gyk_Hoko_HT(Pic_bm, Pic_gm)
            Case 1          '”1”:漁港港局様式
                Draw_Gyk_Hoko_HH(Pic_bm, Pic_gm)
        End Select

    End Sub

    ''' <summary>
    ''' Fixed-pixel sketch for the 法線平行方向 direction. It shows a 240 × 20 deck at (29,118), four 7 ×
    ''' 96 piles 74 px apart, flat ground at y 201, thirteen surcharge arrows 20 px apart, a yellow
    ''' origin mark at the deck's left edge, and the moment and vertical-force sign legend.
    ''' </summary>
    Public Sub Draw_Gyk_Hoko_HH(Pic_bm As Graphics, Pic_gm As PictureBox)


        Dim mjL_font As Font = New Font("ＭＳ ゴシック", 12)
        Dim mjM_font As Font = New Font("ＭＳ ゴシック", 10)
        Dim mjs_font As Font = New Font("ＭＳ ゴシック", 9)
        Dim mjsI_font As Font = New Font("ＭＳ ゴシック", 9, FontStyle.Italic)
        Dim Loops As Integer

        Pic_bm.DrawString("法線平行方向", mjL_font, Brushes.White, 3, 3)

        '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<g幅,高さデータ>>>>>>>>>>>>>>>>>>>>>
        Pic_bm.DrawEllipse(Pens.Cyan, 30, 26, 38, 38)
        Pic_bm.FillRectangle(Brushes.Black, 42, 42, 50, 50)

        Pic_bm.DrawLine(Pens.Cyan, 67, 38, 67, 45)

        Pic_bm.FillRectangle(Brushes.Cyan, 66, 41, 3, 3)
        Pic_bm.DrawLine(Pens.Cyan, 65, 41, 69, 41)

        Pic_bm.DrawString("＋:モーメント", mjs_font, Brushes.Cyan, 75, 37)
        Pic_bm.DrawString("＋:鉛直力:－", mjs_font, Brushes.Cyan, 186, 40)

        ' Two vertical legend arrows: at x 174 the head is near the bottom (y 57), and at x 271 it
        ' is near the top (y 37). They sit either side of the "＋:鉛直力:－" text.
        For Loops = 0 To 1

            Pic_bm.DrawLine(Pens.Cyan, 174 + 97 * Loops, 35, 174 + 97 * Loops, 61)
            Pic_bm.FillRectangle(Brushes.Cyan, 173 + 97 * Loops, 57 - 20 * Loops, 3, 3)
            Pic_bm.DrawLine(Pens.Cyan, 172 + 97 * Loops, 56 - 16 * Loops, 176 + 97 * Loops, 56 - 16 * Loops)
        Next

        Pic_bm.DrawRectangle(Pens.White, 29, 118, 240, 20)

        Pic_bm.FillRectangle(Brushes.White, 34, 139, 7, 96)
        Pic_bm.FillRectangle(Brushes.White, 108, 139, 7, 96)
        Pic_bm.FillRectangle(Brushes.White, 182, 139, 7, 96)
        Pic_bm.FillRectangle(Brushes.White, 256, 139, 7, 96)

        '地盤高
        Pic_bm.DrawLine(Pens.White, 3, 201, 296, 201)
        Pic_bm.DrawLine(Pens.Cyan, 29, 91, 269, 91)

        ' Loops 0 to 12 give 13 arrows from x 29 to 269, one every 20 px across the deck.
        For Loops = 0 To 12
            Pic_bm.DrawLine(Pens.Cyan, 29 + Loops * 20, 91, 29 + Loops * 20, 117)
            Pic_bm.FillRectangle(Brushes.Cyan, 28 + Loops * 20, 113, 3, 3)
            Pic_bm.DrawLine(Pens.Cyan, 29 + Loops * 20, 114, 27 + Loops * 20, 112)
            Pic_bm.DrawLine(Pens.Cyan, 29 + Loops * 20, 114, 31 + Loops * 20, 112)
        Next

        Pic_bm.DrawString("上載荷重", mjs_font, Brushes.Cyan, 125, 78)

        Pic_bm.DrawString(":原点", mjs_font, Brushes.Yellow, 24, 66)
        Pic_bm.DrawString("X", mjsI_font, Brushes.Yellow, 13, 66)
        Pic_bm.DrawLine(Pens.Yellow, 29, 78, 29, 87)
        Pic_bm.FillRectangle(Brushes.Yellow, 28, 83, 3, 3)
        Pic_bm.DrawLine(Pens.Yellow, 27, 82, 31, 82)

        mjL_font.Dispose()
        mjM_font.Dispose()
        mjs_font.Dispose()
        mjsI_font.Dispose()
        Pic_gm.Invalidate()
    End Sub

    ''' <summary>
    ''' Fixed-pixel sketch for the 法線直角方向 direction. It shows a 200 px deck at x 71, three piles
    ''' about 86 px apart, ground rising from (74,201) to (296,167), eleven surcharge arrows from x
    ''' 71 to 271, and two horizontal force arrows left of the deck labelled 牽引力 and 接岸力.
    ''' </summary>
    Public Sub Draw_Gyk_Hoko_HT(Pic_bm As Graphics, Pic_gm As PictureBox)

        Dim mjL_font As Font = New Font("ＭＳ ゴシック", 12)
        Dim mjM_font As Font = New Font("ＭＳ ゴシック", 10)
        Dim mjs_font As Font = New Font("ＭＳ ゴシック", 9)
        Dim mjsI_font As Font = New Font("ＭＳ ゴシック", 9, FontStyle.Italic)
        Dim Loops As Single

        Pic_bm.DrawString("法線直角方向", mjL_font, Brushes.White, 3, 3)

        '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<g幅,高さデータ>>>>>>>>>>>>>>>>>>>>>
        Pic_bm.DrawEllipse(Pens.Cyan, 30, 26, 38, 38)
        Pic_bm.FillRectangle(Brushes.Black, 42, 42, 50, 50)

        Pic_bm.DrawLine(Pens.Cyan, 67, 38, 67, 45)

        Pic_bm.FillRectangle(Brushes.Cyan, 66, 41, 3, 3)
        Pic_bm.DrawLine(Pens.Cyan, 65, 41, 69, 41)

        Pic_bm.DrawString("＋:モーメント", mjs_font, Brushes.Cyan, 75, 37)
        Pic_bm.DrawString("＋:鉛直力:－", mjs_font, Brushes.Cyan, 186, 40)

        For Loops = 0 To 1

            Pic_bm.DrawLine(Pens.Cyan, 174 + 97 * Loops, 35, 174 + 97 * Loops, 61)
            Pic_bm.FillRectangle(Brushes.Cyan, 173 + 97 * Loops, 57 - 20 * Loops, 3, 3)
            Pic_bm.DrawLine(Pens.Cyan, 172 + 97 * Loops, 56 - 16 * Loops, 176 + 97 * Loops, 56 - 16 * Loops)
        Next


        Pic_bm.DrawRectangle(Pens.White, 71, 118, 200, 20)

        Pic_bm.FillRectangle(Brushes.White, 81, 139, 7, 96)
        Pic_bm.FillRectangle(Brushes.White, 167, 139, 7, 96)
        Pic_bm.FillRectangle(Brushes.White, 254, 139, 7, 96)


        '地盤高
        Pic_bm.DrawLine(Pens.White, 3, 201, 74, 201)
        Pic_bm.DrawLine(Pens.White, 74, 201, 296, 167)

        Pic_bm.DrawLine(Pens.Cyan, 71, 91, 271, 91)

        For Loops = 0 To 10
            Pic_bm.DrawLine(Pens.Cyan, 71 + Loops * 20, 91, 71 + Loops * 20, 117)
            Pic_bm.FillRectangle(Brushes.Cyan, 70 + Loops * 20, 113, 3, 3)
            Pic_bm.DrawLine(Pens.Cyan, 71 + Loops * 20, 114, 69 + Loops * 20, 112)
            Pic_bm.DrawLine(Pens.Cyan, 71 + Loops * 20, 114, 73 + Loops * 20, 112)
        Next


        Pic_bm.DrawString("上載荷重", mjs_font, Brushes.Cyan, 146, 78)


        Pic_bm.DrawString("牽引力", mjs_font, Brushes.Cyan, 25, 105)
        Pic_bm.DrawString("接岸力", mjs_font, Brushes.Cyan, 25, 141)

        ' (−1)^Loops flips the arrowhead. Loops 0 puts a left-pointing head at x 26 on y 123, and
        ' Loops 1 a right-pointing head at x 61 on y 133.
        For Loops = 0 To 1
            Pic_bm.DrawLine(Pens.Cyan, 24, 123 + 10 * Loops, 64, 123 + 10 * Loops)
            Pic_bm.FillRectangle(Brushes.Cyan, 26 + 35 * Loops, 122 + 10 * Loops, 2, 3)
            Pic_bm.DrawLine(Pens.Cyan, 26 + 35 * Loops, 123 + 10 * Loops, CSng(26 + 35 * Loops + 2 * (-1) ^ Loops), 123 + 10 * Loops - 2)
            Pic_bm.DrawLine(Pens.Cyan, 26 + 35 * Loops, 123 + 10 * Loops, CSng(26 + 35 * Loops + 2 * (-1) ^ Loops), 123 + 10 * Loops + 2)
        Next

        Pic_bm.DrawString(":原点", mjs_font, Brushes.Yellow, 66, 66)
        Pic_bm.DrawString("X", mjsI_font, Brushes.Yellow, 55, 66)
        Pic_bm.DrawLine(Pens.Yellow, 71, 78, 71, 87)
        Pic_bm.FillRectangle(Brushes.Yellow, 70, 83, 3, 3)
        Pic_bm.DrawLine(Pens.Yellow, 69, 82, 73, 82)
        mjL_font.Dispose()
        mjM_font.Dispose()
        mjs_font.Dispose()
        mjsI_font.Dispose()
        Pic_gm.Invalidate()
    End Sub


    '--------------------------------------------------------------------------------------
    '   結合条件の上部工ばん部の自重を描画
    '--------------------------------------------------------------------------------------
    Public Sub Draw_JointBan(Pic_bm As Graphics, Pic_gm As PictureBox, n As Integer, Hoso As Double)

        Dim mjL_font As Font = New Font("ＭＳ Ｐゴシック", 14)
        Dim mjM_font As Font = New Font("ＭＳ Ｐゴシック", 10)
        Dim Loops As Integer

        Dim Vorx As Single
        Dim Vory As Single
        Dim Hankei As Single
        Pic_bm.Clear(Color.Black)

        '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<g渡版>>>>>>>>>>>>>>>>>>>>>
        Vorx = Pic_gm.ClientRectangle.Width / 2
        Vory = Pic_gm.ClientRectangle.Height / 2
        ' Hankei is the arrow spacing. Loops 0 to 15 place 16 arrows 16 px apart, starting at the
        ' slab's left edge (Vorx − 120) and ending 240 px to its right.
        Hankei = 16
        Include.Moji = "渡版"
        Pic_bm.DrawString(Include.Moji, mjL_font, Brushes.White, 4, 4)

        If Hoso > 0 Then
            Pic_bm.FillRectangle(Brushes.White, Vorx - 120, Vory - 28, 240, 13)
        End If
        Pic_bm.DrawRectangle(Pens.White, Vorx - 120, Vory - 14, 240, 42)

        Select Case n
            Case 1
                ' Slab thickness: extension lines at the slab's top (Vory − 14) and bottom (Vory +
                ' 28). The dimension line at Vorx − 140 has arrowheads at those edges pointing
                ' inward from outside.
                Pic_bm.DrawLine(Pens.Cyan, Vorx - 127, Vory + 28, Vorx - 147, Vory + 28)
                Pic_bm.DrawLine(Pens.Cyan, Vorx - 127, Vory - 14, Vorx - 147, Vory - 14)
                Pic_bm.DrawLine(Pens.Cyan, Vorx - 140, Vory - 33, Vorx - 140, Vory - 14)
                Pic_bm.DrawLine(Pens.Cyan, Vorx - 140, Vory + 28, Vorx - 140, Vory + 47)
                Pic_bm.DrawLine(Pens.Cyan, Vorx - 140, Vory - 14, Vorx - 140 + ax, Vory - 14 - ay)      '方向を示す矢印線
                Pic_bm.DrawLine(Pens.Cyan, Vorx - 140, Vory - 14, Vorx - 140 - ax, Vory - 14 - ay)      '方向を示す矢印線
                Pic_bm.DrawLine(Pens.Cyan, Vorx - 140, Vory + 28, Vorx - 140 + ax, Vory + 28 + ay)      '方向を示す矢印線
                Pic_bm.DrawLine(Pens.Cyan, Vorx - 140, Vory + 28, Vorx - 140 - ax, Vory + 28 + ay)      '方向を示す矢印線
                Include.Moji = "渡版厚"
                Pic_bm.DrawString(Include.Moji, mjM_font, Brushes.Cyan, Vorx - 137, Vory + 40)
            Case 2

                For Loops = 0 To 15
                    Pic_bm.DrawLine(Pens.Cyan, Vorx - 120 + Hankei * Loops, Vory - 7, Vorx - 120 + Hankei * Loops, Vory + 20)
                    Pic_bm.DrawLine(Pens.Cyan, Vorx - 120 + Hankei * Loops, Vory + 20, Vorx - 120 + Hankei * Loops + 3, Vory + 20 - 8)
                    Pic_bm.DrawLine(Pens.Cyan, Vorx - 120 + Hankei * Loops, Vory + 20, Vorx - 120 + Hankei * Loops - 3, Vory + 20 - 8)
                Next
                Include.Moji = "渡版自重"
                ' Centres the label by an estimate of two-thirds of the font size per character.
                ' Four characters at size 10 shift about 26.7 px left.
                Pic_bm.DrawString(Include.Moji, mjM_font, Brushes.Cyan, Vorx - Len(Include.Moji) * mjM_font.Size * 10 / 15, Vory - 30 - mjM_font.Size * 20 / 15)

            Case 3
                ' Paving thickness: the cyan band covers the paving position (Vory − 28 to Vory −
                ' 15) and is dimensioned with outside arrowheads on the same left-hand line.
                Pic_bm.FillRectangle(Brushes.Cyan, Vorx - 120, Vory - 28, 240, 13)
                Pic_bm.DrawLine(Pens.Cyan, Vorx - 127, Vory - 27, Vorx - 147, Vory - 27)
                Pic_bm.DrawLine(Pens.Cyan, Vorx - 127, Vory - 14, Vorx - 147, Vory - 14)
                Pic_bm.DrawLine(Pens.Cyan, Vorx - 140, Vory - 27, Vorx - 140, Vory - 47)
                Pic_bm.DrawLine(Pens.Cyan, Vorx - 140, Vory - 14, Vorx - 140, Vory + 7)
                Pic_bm.DrawLine(Pens.Cyan, Vorx - 140, Vory - 27, Vorx - 140 + ax, Vory - 27 - ay)      '方向を示す矢印線
                Pic_bm.DrawLine(Pens.Cyan, Vorx - 140, Vory - 27, Vorx - 140 - ax, Vory - 27 - ay)      '方向を示す矢印線
                Pic_bm.DrawLine(Pens.Cyan, Vorx - 140, Vory - 14, Vorx - 140 + ax, Vory - 14 + ay)      '方向を示す矢印線
                Pic_bm.DrawLine(Pens.Cyan, Vorx - 140, Vory - 14, Vorx - 140 - ax, Vory - 14 + ay)      '方向を示す矢印線
                Include.Moji = "渡版舗装厚"
                Pic_bm.DrawString(Include.Moji, mjM_font, Brushes.Cyan, Vorx - 137, Vory - 47 - mjM_font.Size * 20 / 15)

            Case 4
                ' Paving weight: an outlined band with 16 arrows ending at the slab top, Vory −
                ' 14.
                Pic_bm.DrawRectangle(Pens.Cyan, Vorx - 120, Vory - 27, 240, 13)


                For Loops = 0 To 15
                    Pic_bm.DrawLine(Pens.Cyan, Vorx - 120 + Hankei * Loops, Vory - 27, Vorx - 120 + Hankei * Loops, Vory - 14)
                    Pic_bm.DrawLine(Pens.Cyan, Vorx - 120 + Hankei * Loops, Vory - 14, Vorx - 120 + Hankei * Loops + 3, Vory - 14 - 8)
                    Pic_bm.DrawLine(Pens.Cyan, Vorx - 120 + Hankei * Loops, Vory - 14, Vorx - 120 + Hankei * Loops - 3, Vory - 14 - 8)
                Next
                Include.Moji = "渡版舗装自重"
                Pic_bm.DrawString(Include.Moji, mjM_font, Brushes.Cyan, Vorx - Len(Include.Moji) * mjM_font.Size * 10 / 15, Vory - 34 - mjM_font.Size * 20 / 15)

            Case 5
                '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<g勾配>>>>>>>>>>>>>>>>>>>>>
                Pic_bm.FillRectangle(Brushes.Cyan, Vorx - 120, Vory - 27, 240, 13)
                Pic_bm.DrawLine(Pens.Cyan, Vorx - 27, Vory - 33, Vorx + 27, Vory - 33)
                Pic_bm.DrawLine(Pens.Cyan, Vorx - 27, Vory - 33, Vorx - 27 + ay * 2, Vory - 33 - ax * 2)

                Include.Moji = "勾配"
                Pic_bm.DrawString(Include.Moji, mjM_font, Brushes.Cyan, Vorx - Len(Include.Moji) * mjM_font.Size * 10 / 15, Vory - 37 - mjM_font.Size * 20 / 15)
        End Select


        mjL_font.Dispose()
        mjM_font.Dispose()
        Pic_gm.Invalidate()
    End Sub

End Module
