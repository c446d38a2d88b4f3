''' <summary>
''' Builds a two-dimensional section of a structure and its piles from the shared Blgdata and Pile
''' records, fits it to a PictureBox and paints it with GDI+, then supports zoom and pan.
''' Draw_Moshiki prepares the bitmap and calls MK_Pir_xy, MK_PIR_MIN_MAX and Mk_Pir_Scl in that
''' order. Mk_Pir_Disp later paints from the same module state and calls Draw_Doso_Line for the soil
''' boundaries. They all share the point table Kzh, the link table Kln, the per-group arrays Pcw,
''' Kcw and Ncw counted by PW_np, the pile index table kzh_np, and the world window x_min..y_max
''' with scale z_scl.
''' </summary>
Module Draw_Dan

    Public Const PI As Double = 3.14159265358979
    ''' <summary>
    ''' Capacity passed to Initialize for both Kzh and Kln, so each has entries 0 to 1024. Every
    ''' point and link index that MK_Pir_xy writes must stay inside that range. Kzh.SW also limits
    ''' fill-group numbers to 0 to 100.
    ''' </summary>
    Public Const PLMAX = 1024       '描画点数ＭＡＸ	

    ''' <summary>
    ''' Point table shared by construction, bounds, painting and the soil drawing. X and Y are world
    ''' coordinates with Y increasing upward, np is the next free index, and SW(i, g) = g marks
    ''' point i as a vertex of fill group g.
    ''' </summary>
    Public Kzh As Pir_zahyo     '構造物座標構造体
    ''' <summary>
    ''' Link table: each entry joins Kzh points ps and pe. tp picks the pen (0 solid, 2 dotted, 3
    ''' dash-dot). SW is a category that Mk_Pir_Disp and MK_PIR_MIN_MAX use to hide segments or to
    ''' attach elevation labels. nl is the number of links in use.
    ''' </summary>
    Public Kln As Pir_line      '構造物連結座標

    ''' <summary>
    ''' Next fill-group number. MK_Pir_xy resets it to 1 and increments it after each group, so
    ''' groups 1 to PW_np - 1 are the ones painted. Pcw, Kcw and Ncw are grown with ReDim Preserve
    ''' to index PW_np just before each increment, so an entry not assigned in this build keeps its
    ''' earlier value, or 0 if newly added.
    ''' </summary>
    Public PW_np As Integer
    ''' <summary>
    ''' Fill kind per group, read by Mk_Pir_Disp to pick a brush. 0 and 1 are the grey structure
    ''' fills; 2 to 5 and 11 to 13 are the coloured pile, plate and post fills. Any other value
    ''' leaves the group unfilled.
    ''' </summary>
    Public Pcw() As Integer
    ''' <summary>
    ''' Per-group pile key, set to pile number + 1 on pile-related groups. A group with exactly two
    ''' vertices uses it to find an earlier group with the same key and borrow vertices from it.
    ''' </summary>
    Public Kcw() As Integer
    ''' <summary>
    ''' Per-group selection code: 1 to 99 for pile bodies, HenkaP bands and Tgt segments; 101 to 199
    ''' for Hky parts, which carry a 100 offset; 301 to 399 for plate and post rows. Side-view parts
    ''' outside the chosen pile get 0, so they never highlight.
    ''' </summary>
    Public Ncw() As Integer

    ''' <summary>
    ''' Per-pile soil layer rows, rebuilt on every Draw_Doso_Line call for piles 1 to Nk. Their X
    ''' entries are filled lazily by Doso_Link and Doso_Xpos.
    ''' </summary>
    Public Dsl() As Dos_Data    'Ｈ⁻Ｃ－Ｋｚ（土層計算用）
    ''' <summary>
    ''' While MK_Pir_xy runs this holds the Y_Pos value for the side view. It is then converted in
    ''' place into a rise by the Epron percentage, which raises the side-view pile start points
    ''' above Jobu_Dw.
    ''' </summary>
    Public dmyLen As Double 'ダミー寸法

    ''' <summary>
    ''' For pile k (1-based), the Kzh index of the lower end of its axis. The soil code always
    ''' measures layer crossings on the segment from index kzh_np(k) - 1 to kzh_np(k). For a pile
    ''' without Tgt segments, that earlier point is the axis point at the Jobu_Dw level.
    ''' </summary>
    Public kzh_np() As Integer


    'Ｍin,MAX
    Public x_min As Double
    ''' <summary>
    ''' Together with x_min above, these four values are the world window shown in the picture.
    ''' Screen x = Int((x - x_min) * z_scl) and screen y = Int((y_max - y) * z_scl), so y_max maps
    ''' to the top pixel row.
    ''' </summary>
    Public x_max As Double
    Public y_min As Double
    Public y_max As Double
    ''' <summary>
    ''' Pixels per world unit, set by Mk_Pir_Scl and changed by the zoom routines; Big_Disp and
    ''' Small_Disp do nothing while it is zero or negative. Example: with z_scl 20, a point 1.5
    ''' units right of x_min lands on pixel column 30.
    ''' </summary>
    Public z_scl As Double

    ''' <summary>
    ''' Picture client bounds captured in Draw_Moshiki. The max values hold the width and height,
    ''' not the right and bottom edges. Mk_Pir_Scl fits the world window into zx_max - zx_min by
    ''' zy_max - zy_min pixels, and the margin labels are placed relative to zx_max.
    ''' </summary>
    Public zx_min As Integer    'ｸﾘｯﾋﾟﾝｸﾞ領域 X値
    Public zx_max As Integer
    Public zy_min As Integer
    Public zy_max As Integer

    Public CmbNum6 As Integer       '杭本数
    ''' <summary>
    ''' Row or column of the pile grid being viewed, taken from the Num of Zkhohp or Zkhotp at Index
    ''' + 1. MK_Pir_xy, Mk_Pir_Disp and Draw_Doso_Line hold one index of the pile table at this
    ''' value while k or j runs over the other.
    ''' </summary>
    Public KePos As Integer         '参照する杭情報の位置

    Public sw_Pile_KRow As Integer '杭のパターン（一般配筋：０、各段配筋：１）

    '********************************************************

    'モスキート図作成
    Sub Draw_Moshiki(ByRef Pic_bm As Graphics, ByVal Pic_gm As PictureBox, _
                     ByVal Hoko As Integer, ByVal Index As Integer, ByVal K_Index As Integer)

        ' Nothing happens unless both B_Length and B_Width are nonzero and File_Moshiki_Flg is
        ' True. Otherwise the previous picture, geometry, window and scale are left exactly as
        ' they were.
        If (Blgdata.Kihon.B_Length <> 0 And Blgdata.Kihon.B_Width <> 0) Then    '横幅、側面長さがある
            If File_Moshiki_Flg = True Then
                ' Reallocating both tables discards the previous geometry, giving zeroed arrays of
                ' 1025 entries before MK_Pir_xy fills them; Initialize does not touch np or nl.
                Kzh.Initialize(PLMAX)
                Kln.Initialize(PLMAX)

                ' A fresh bitmap the size of the client area replaces the picture. Pic_bm is
                ' handed back by reference so the caller can pass it to Mk_Pir_Disp, which does
                ' the painting; this routine itself draws nothing.
                Pic_gm.Image = New Bitmap(Pic_gm.ClientRectangle.Width, Pic_gm.ClientRectangle.Height)
                Pic_bm = Graphics.FromImage(Pic_gm.Image)

                ' zx_max and zy_max receive the width and height, which Mk_Pir_Scl treats as the
                ' pixel extent of the drawing.
                zx_min = Pic_gm.ClientRectangle.Left
                zx_max = Pic_gm.ClientRectangle.Width
                zy_min = Pic_gm.ClientRectangle.Top
                zy_max = Pic_gm.ClientRectangle.Height


                Dim Ret As Integer

                ' Bounds and scale are recomputed only when MK_Pir_xy returns 0. On 1 (the needed
                ' Zkhohp or Zkhotp is Nothing) the window and z_scl keep their earlier values.
                ' MK_PIR_MIN_MAX is passed 0, so only SW 3 label links are left out of the bounds.
                Ret = MK_Pir_xy(Hoko, Index, K_Index)   '　形状座標作成
                If Ret = 0 Then
                    Call MK_PIR_MIN_MAX(0)  'モスキート図の最大・最少値計算
                    Call Mk_Pir_Scl()                   '描画倍率設定
                End If
            End If
        End If
    End Sub

    '****************************************************
    '　形状形状座標　
    Function MK_Pir_xy(ByVal Hoko As Integer, ByVal Index As Integer, ByVal K_Index As Integer) As Integer
        ' Hoko 0 builds the front view over the KuiCount(1) piles of one line; any other value
        ' builds the side view over KuiCount(0) piles. Index chooses the line through Zkhohp or
        ' Zkhotp. K_Index, when 0 or more, limits side-view selection codes to pile K_Index + 1.
        ' The function returns 1 only when that array is Nothing, and 0 otherwise.
        Dim ret, nk, i, k, Dan, Roop, KK, KD, Hp, L, Sc, kui_d, m, ttt As Integer
        Dim S_Cen, ht, h, S_mn1, qYsa, hh As Double
        Dim yn(2) As Double
        Dim Jbc(1) As Integer
        Dim Temp_Hokyo(1) As Double
        Dim CKpNo() As Integer
        Dim CKnNo() As Integer
        Dim KuiPos() As Double          '杭位置
        Dim TSW() As Integer
        Dim Lr() As Double
        Dim S_mn() As Double
        Dim KZT() As Double
        Dim HenkaP() As Double          '地表面 変化点位置
        Dim In_Angle() As Double
        Dim KKn() As Integer
        Dim KKd() As Integer
        Dim SWHK() As Integer
        Dim TgtLenS() As TgtLen_Data

        Dim HakiX() As Double
        Dim HakiL() As Double           '端部 短縮距離
        Dim Ba() As Double

        Dim yysta, yyend, Sq, yyKuisita, yyF_Suisin As Double
        Dim xs, ys, xe, ye, xspA, yspA As Double
        Dim Kui_X, Kui_Y, McLength, Pp_High, Pp_High0, Pp_High1 As Double
        Dim x, y As Double

        ht = 0
        Roop = 0
        yn(0) = 0
        yn(1) = 0
        yn(2) = 0
        ' Fill groups are numbered from 1. Each outline or pile part marks its vertices with the
        ' current number in Kzh.SW and then advances the number.
        PW_np = 1

        ' CKpNo and CKnNo map a pile position to the Pile record that is actually read. Both are
        ' sized KuiCount(0) + 1 and start as the identity. When sw_cpy_Kui(0) or (1) is 0, every
        ' entry becomes Nm_cpy_Kui + 1, so all positions read one shared record. CKpNo feeds the
        ' pile shape and CKnNo the Hky data.
        ReDim CKpNo(Blgdata.Kihon.KuiCount(0))
        ReDim CKnNo(Blgdata.Kihon.KuiCount(0))
        For i = 0 To CKpNo.Length - 1
            CKpNo(i) = i
            CKnNo(i) = i
        Next

        If Blgdata.sw_cpy_Kui(0) = 0 Then
            For i = 0 To CKpNo.Length - 1
                CKpNo(i) = Blgdata.Nm_cpy_Kui(0) + 1
            Next
        End If
        If Blgdata.sw_cpy_Kui(1) = 0 Then
            For i = 0 To CKpNo.Length - 1
                CKnNo(i) = Blgdata.Nm_cpy_Kui(1) + 1
            Next
        End If

        '*** 最大・最少を求める(mm)	
        Dan = Index
        ' Dan first holds the caller's Index; later it is reused as a loop counter for outline
        ' notches, footing gaps and plate rows.
        If Hoko = 0 Then        '前後面
            ' Front view: KePos is the line taken from Zkhohp, KK is the pile count along it, KD
            ' sets the number of notches in the sw_Uke 0 outline, and S_Cen becomes the drawn
            ' width. yn(0) is the rise across the full width by the Epron percentage; for example,
            ' width 10 at 2 percent gives 0.2.
            If Not Zkhohp Is Nothing Then
                KePos = Zkhohp(Dan + 1).Num               '=== 100301 ===
                KK = Blgdata.Kihon.KuiCount(1)              '本数
                KD = Blgdata.Num(1)                         '列数（行数）	
                S_Cen = Blgdata.Kihon.B_Width                '前面長さに統一
                If Blgdata.Kihon.S_Syurui = 1 Then
                    yn(0) = S_Cen * Blgdata.Jobuko.RC.Epron / 100
                End If
                yn(1) = Blgdata.Kihon.W_Width * Blgdata.Kihon.WEpron / 100
                ' Per-pile work arrays are sized KK + 1 and used from index 1, matching the
                ' 1-based pile numbering of Y_Pos, T_Pos and KRow.
                ReDim KuiPos(KK)
                ReDim Lr(KK)
                ReDim KZT(KK)
                ReDim S_mn(KK)
                ReDim HenkaP(KK)
                ReDim In_Angle(KK)
                ReDim TSW(KK)
                ReDim KKn(KK)
                ReDim KKd(KK)
                ReDim HakiX(KK)
                ReDim Ba(KK)
                ReDim HakiL(KK)
                ReDim SWHK(KK)
                ReDim TgtLenS(KK)
            Else
                ret = 1
                GoTo MK_PIR2
            End If
        Else                    '左右面		
            ' Side view: the drawn width is B_Length and dmyLen takes Y_Pos at Index + 1. yn(2)
            ' turns that into a rise by the Epron percentage, and the rise lifts both left-hand
            ' points of the slab outline.
            If Not Zkhotp Is Nothing Then
                KePos = Zkhotp(Dan + 1).Num               '=== 100301 ressai ===
                KK = Blgdata.Kihon.KuiCount(0)              '本数
                KD = Blgdata.Num(0)                         '列数（行数）	
                S_Cen = Blgdata.Kihon.B_Length               '側面長さに統一
                dmyLen = Y_Pos(Dan + 1)    'たぬき!
                yn(2) = dmyLen * Blgdata.Jobuko.RC.Epron / 100    'ダミー寸法

                ReDim KuiPos(KK)
                ReDim Lr(KK)
                ReDim KZT(KK)
                ReDim S_mn(KK)
                ReDim HenkaP(KK)
                ReDim In_Angle(KK)
                ReDim TSW(KK)
                ReDim KKn(KK)
                ReDim KKd(KK)
                ReDim HakiX(KK)
                ReDim Ba(KK)
                ReDim HakiL(KK)
                ReDim SWHK(KK)
                ReDim TgtLenS(KK)

            Else
                ' Without Zkhotp or Zkhohp the function jumps to its exit and returns 1 before any
                ' point or link is written.
                ret = 1
                GoTo MK_PIR2
            End If
        End If


        ' kzh_np is reallocated on each build; entry k is filled in the pile loop below.
        ReDim kzh_np(KK)

        ' Points and links are written from index 0, and k is the running point index for the
        ' outline branches.
        Kzh.np = 0
        Kln.nl = 0

        ' S_Syurui 0 builds either the Ukehari outline (when UkehariPos equals Hoko) or a row of
        ' footing blocks. Any other S_Syurui builds the four-point slab in the final Else of this
        ' block.
        k = 0
        'Ｍin,MAX座標を作成する	
        If Blgdata.Kihon.S_Syurui = 0 Then

            '土木など
            If Blgdata.Kihon.UkehariPos = Hoko Then
                ' With sw_Uke 0 the outline starts at the top-left corner, at Jobu_Up minus a(6)
                ' and HosoAtsu, and runs right across S_Cen; that corner's index is kept in nk for
                ' the wing. It then drops a(5), steps left a(1), and walks left through notches
                ' made of a(2) and a(0) slants and a(3) and a(4) runs.
                If Blgdata.Jobuko.PC.sw_Uke = 0 Then ' だれなし
                    Kzh.X(k) = 0                        'Ｍin X座標
                    Kzh.Y(k) = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.Ukehari.a(6) - Blgdata.Jobuko.PC.HosoAtsu            'Ｍin Y座標
                    Kzh.SW(k, PW_np) = PW_np     'スイッチセット（新構造線）	
                    k = k + 1

                    Kzh.X(k) = S_Cen                    'Max X座標
                    Kzh.Y(k) = Kzh.Y(k - 1)             'Ｍax Y座標
                    Kzh.SW(k, PW_np) = PW_np     'スイッチセット（新構造線）	
                    nk = k
                    k = k + 1

                    Kzh.X(k) = Kzh.X(k - 1)             'Max X座標
                    Kzh.Y(k) = Kzh.Y(k - 1) - Blgdata.Jobuko.PC.Ukehari.a(5)          'Ｍax Y座標	
                    Kzh.SW(k, PW_np) = PW_np     'スイッチセット（新構造線）			
                    k = k + 1

                    Kzh.X(k) = Kzh.X(k - 1) - Blgdata.Jobuko.PC.Ukehari.a(1)          'Max X座標
                    Kzh.Y(k) = Kzh.Y(k - 1)             'Ｍax Y座標
                    Kzh.SW(k, PW_np) = PW_np     'スイッチセット（新構造線）			
                    k = k + 1

                    ' The loop adds KD - 2 notches of four points, and the closing notch below
                    ' adds four more. This branch therefore ends with 4 * KD points when KD is 2
                    ' or more (KD 3 gives 12), and with 8 points for any smaller KD.
                    For Dan = 0 To (KD - 3)

                        Kzh.X(k) = Kzh.X(k - 1) - Blgdata.Jobuko.PC.Ukehari.a(2)          'Max X座標
                        Kzh.Y(k) = Kzh.Y(k - 1) + Blgdata.Jobuko.PC.Ukehari.a(0)         'Ｍax Y座標
                        Kzh.SW(k, PW_np) = PW_np     'スイッチセット（新構造線）			
                        k = k + 1

                        Kzh.X(k) = Kzh.X(k - 1) - Blgdata.Jobuko.PC.Ukehari.a(3)          'Max X座標
                        Kzh.Y(k) = Kzh.Y(k - 1)             'Ｍax Y座標
                        Kzh.SW(k, PW_np) = PW_np     'スイッチセット（新構造線）			
                        k = k + 1

                        Kzh.X(k) = Kzh.X(k - 1) - Blgdata.Jobuko.PC.Ukehari.a(2)          'Max X座標
                        Kzh.Y(k) = Kzh.Y(k - 1) - Blgdata.Jobuko.PC.Ukehari.a(0)         'Ｍax Y座標
                        Kzh.SW(k, PW_np) = PW_np     'スイッチセット（新構造線）			
                        k = k + 1

                        Kzh.X(k) = Kzh.X(k - 1) - Blgdata.Jobuko.PC.Ukehari.a(4)          'Max X座標
                        Kzh.Y(k) = Kzh.Y(k - 1)             'Ｍax Y座標
                        Kzh.SW(k, PW_np) = PW_np     'スイッチセット（新構造線）			
                        k = k + 1

                    Next

                    Kzh.X(k) = Kzh.X(k - 1) - Blgdata.Jobuko.PC.Ukehari.a(2)          'Max X座標
                    Kzh.Y(k) = Kzh.Y(k - 1) + Blgdata.Jobuko.PC.Ukehari.a(0)         'Ｍax Y座標
                    Kzh.SW(k, PW_np) = PW_np     'スイッチセット（新構造線）			
                    k = k + 1

                    Kzh.X(k) = Kzh.X(k - 1) - Blgdata.Jobuko.PC.Ukehari.a(3)          'Max X座標
                    Kzh.Y(k) = Kzh.Y(k - 1)             'Ｍax Y座標
                    Kzh.SW(k, PW_np) = PW_np     'スイッチセット（新構造線）			
                    k = k + 1

                    Kzh.X(k) = Kzh.X(k - 1) - Blgdata.Jobuko.PC.Ukehari.a(2)          'Max X座標
                    Kzh.Y(k) = Kzh.Y(k - 1) - Blgdata.Jobuko.PC.Ukehari.a(0)         'Ｍax Y座標
                    Kzh.SW(k, PW_np) = PW_np     'スイッチセット（新構造線）			
                    k = k + 1

                    ' The last step left by a(1) mirrors the first step on the right; the ring
                    ' closure below then links this point back to point 0.
                    Kzh.X(k) = Kzh.X(k - 1) - Blgdata.Jobuko.PC.Ukehari.a(1)          'Max X座標
                    Kzh.Y(k) = Kzh.Y(k - 1)             'Ｍax Y座標
                    Kzh.SW(k, PW_np) = PW_np     'スイッチセット（新構造線）			
                    k = k + 1


                Else
                    ' Otherwise the outline follows the Hr polyline. Each entry adds a point Hr.L
                    ' across and Hr.H below the top line. The last Y is then carried to the right
                    ' edge (index kept in nk), and the outline climbs back to the top line at
                    ' S_Cen.
                    Kzh.X(k) = 0                        'Ｍin X座標
                    Kzh.Y(k) = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.Ukehari.a(6) - Blgdata.Jobuko.PC.HosoAtsu            'Ｍin Y座標
                    Kzh.SW(k, PW_np) = PW_np     'スイッチセット（新構造線）	
                    k = k + 1

                    ' LH線郡
                    For Dan = 0 To Blgdata.Jobuko.PC.Hr.np - 1
                        Kzh.X(k) = Blgdata.Jobuko.PC.Hr.L(Dan)    'Max X座標
                        Kzh.Y(k) = Kzh.Y(0) - Blgdata.Jobuko.PC.Hr.H(Dan)     'Ｍax Y座標
                        Kzh.SW(k, PW_np) = PW_np     'スイッチセット（新構造線）			
                        k = k + 1
                    Next

                    Kzh.X(k) = S_Cen                    'Max X座標
                    Kzh.Y(k) = Kzh.Y(k - 1)             'Ｍax Y座標
                    Kzh.SW(k, PW_np) = PW_np     'スイッチセット（新構造線）	
                    nk = k
                    k = k + 1

                    Kzh.X(k) = S_Cen                    'Max X座標
                    Kzh.Y(k) = Kzh.Y(0)             'Ｍax Y座標
                    Kzh.SW(k, PW_np) = PW_np     'スイッチセット（新構造線）	
                    k = k + 1

                End If

                Kzh.np = k
                ' Links 0 to np - 1 form a closed ring in point order, with the last link
                ' returning to point 0, so the outline must be stored in drawing order.
                For Roop = 0 To Kzh.np - 1
                    Kln.ps(Roop) = Roop
                    If Roop = Kzh.np - 1 Then
                        Kln.pe(Roop) = 0
                    Else
                        Kln.pe(Roop) = Roop + 1
                    End If
                    Kln.tp(Roop) = 0
                    Kln.SW(Roop) = 0
                Next
                Kln.nl = Kzh.np

                '新構造線！！　始	
                ReDim Preserve Pcw(PW_np)
                ReDim Preserve Kcw(PW_np)
                ReDim Preserve Ncw(PW_np)


                PW_np = PW_np + 1     ' pw_np + 1 →壁高欄の後ろになった. 080115
                k = Kzh.np

                ' A second group is added: two points on Jobu_Up from x 0 to S_Cen, linked up from
                ' point 0 and on down to the outline's top-right corner. That corner is point 1
                ' with sw_Uke 0 and the last outline point otherwise.
                Kzh.X(k) = 0            'Min X座標
                Kzh.Y(k) = Blgdata.Kihon.Jobu_Up
                k = k + 1

                Kzh.X(k) = S_Cen               'Max X座標
                Kzh.Y(k) = Kzh.Y(k - 1)
                Kln.ps(k - 1) = 0                       'Link START !!
                Kln.pe(k - 1) = (k - 1)
                Kln.ps(k) = (k - 1)                  'FRONT
                Kln.pe(k) = k
                Kln.ps(k + 1) = k
                If Blgdata.Jobuko.PC.sw_Uke = 0 Then ' だれなし
                    Kln.pe(k + 1) = 1
                Else
                    Kln.pe(k + 1) = Kzh.np - 1
                End If
                For i = k - 1 To k + 1
                    Kln.tp(i) = 0
                    Kln.SW(i) = 0
                Next

                k = k + 1
                ' These two points are stored right first, then left. Mk_Pir_Disp collects
                ' vertices in ascending index, so the group comes out as point 0, the top-right
                ' corner, this right point and this left point at Jobu_Up - HosoAtsu, which is an
                ' untwisted rectangle.
                Kzh.X(k + 1) = 0            'Min X座標
                Kzh.Y(k + 1) = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu
                Kzh.X(k) = S_Cen               'Max X座標
                Kzh.Y(k) = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu
                Kzh.SW(0, PW_np) = PW_np       'スイッチセット（新構造線）	
                Kzh.SW(k + 0, PW_np) = PW_np     'スイッチセット（新構造線）	
                Kzh.SW(k + 1, PW_np) = PW_np     'スイッチセット（新構造線）	
                If Blgdata.Jobuko.PC.sw_Uke = 0 Then ' だれなし
                    Kzh.SW(1, PW_np) = PW_np
                Else
                    Kzh.SW(Kzh.np - 1, PW_np) = PW_np
                End If
                Kzh.np = k + 2
                Kln.ps(k + 1) = k
                Kln.pe(k + 1) = k + 1
                Kln.tp(k + 1) = 0
                Kln.SW(k + 1) = 0
                Kln.nl = Kzh.np
                '新構造線 
                ReDim Preserve Pcw(PW_np)
                ReDim Preserve Kcw(PW_np)
                ReDim Preserve Ncw(PW_np)
                ' Pcw 1 gives this top band the DimGray fill.
                Pcw(PW_np) = 1                        '======== KRMODEL=1 freerom =======
                PW_np = PW_np + 1      ' pw_np + 1　→　壁高欄の手前・裏面

                '新構造線！！　終
            Else
                'フーチングの場合

                For htn = 0 To Blgdata.HNum
                    ' Footing case: for each htn from 0 to HNum an eight-point block is built
                    ' around the running centre ht. It goes from ht - b/2 down a(6), out a to the
                    ' left, down a(5), across b + 2a, up a(5), in a, and up a(6) to ht + b/2. So
                    ' point 8 * htn is each block's top-left and 8 * htn + 7 its top-right, with
                    ' Dn read at htn + 1.
                    Jbc(0) = k
                    Kzh.X(k) = ht - Blgdata.Jobuko.PC.Ukehari.Dn(htn + 1).b / 2   'Max X座標
                    Kzh.Y(k) = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu    'Ｍin Y座標
                    Kzh.SW(k, PW_np) = PW_np     'スイッチセット（新構造線）	
                    k = k + 1

                    Kzh.X(k) = Kzh.X(k - 1)             'Ｍax Y座標	
                    Kzh.Y(k) = Kzh.Y(k - 1) - Blgdata.Jobuko.PC.Ukehari.a(6) 'Max X座標
                    Kzh.SW(k, PW_np) = PW_np     'スイッチセット（新構造線）	
                    k = k + 1

                    Kzh.X(k) = (Kzh.X(k - 1) - Blgdata.Jobuko.PC.Ukehari.Dn(htn + 1).a)  'Max X座標
                    Kzh.Y(k) = Kzh.Y(k - 1)             'Ｍax Y座標
                    Kzh.SW(k, PW_np) = PW_np     'スイッチセット（新構造線）	
                    k = k + 1

                    Kzh.X(k) = Kzh.X(k - 1)             'Max X座標	
                    Kzh.Y(k) = Kzh.Y(k - 1) - Blgdata.Jobuko.PC.Ukehari.a(5)          'Ｍax Y座標	
                    Kzh.SW(k, PW_np) = PW_np     'スイッチセット（新構造線）	
                    k = k + 1

                    Kzh.X(k) = Kzh.X(k - 1) + Blgdata.Jobuko.PC.Ukehari.Dn(htn + 1).b + 2 * Blgdata.Jobuko.PC.Ukehari.Dn(htn + 1).a         'Ｍax Y座標	
                    Kzh.Y(k) = Kzh.Y(k - 1)             'Ｍax Y座標	
                    Kzh.SW(k, PW_np) = PW_np     'スイッチセット（新構造線）	
                    k = k + 1

                    Kzh.X(k) = Kzh.X(k - 1)             'Max X座標	
                    Kzh.Y(k) = Kzh.Y(k - 1) + Blgdata.Jobuko.PC.Ukehari.a(5)          'Ｍax Y座標	
                    Kzh.SW(k, PW_np) = PW_np     'スイッチセット（新構造線）	
                    k = k + 1

                    Kzh.X(k) = (Kzh.X(k - 1) - Blgdata.Jobuko.PC.Ukehari.Dn(htn + 1).a)  'Max X座標
                    Kzh.Y(k) = Kzh.Y(k - 1)             'Ｍax Y座標
                    Kzh.SW(k, PW_np) = PW_np     'スイッチセット（新構造線）	
                    k = k + 1

                    Kzh.X(k) = Kzh.X(k - 1)             'Max X座標
                    Kzh.Y(k) = Kzh.Y(k - 1) + Blgdata.Jobuko.PC.Ukehari.a(6)          'Ｍax Y座標	
                    Kzh.SW(k, PW_np) = PW_np     'スイッチセット（新構造線）	
                    k = k + 1

                    ' Jbc(0) and Jbc(1) bracket this block's points for the ring below. After the
                    ' loop, Jbc(1) - 1 is the top-right point of the last block.
                    Jbc(1) = k

                    For i = Jbc(0) To Jbc(1) - 1
                        Kln.ps(i) = i                   'Link START !!!
                        If i = Jbc(1) - 1 Then
                            Kln.pe(i) = Jbc(0)
                        Else
                            Kln.pe(i) = i + 1
                        End If
                        Kln.tp(i) = 0
                        Kln.SW(i) = 0
                    Next


                    ' Between blocks ht advances by the next Horo SL. On the last block, nk
                    ' records its final point for the wing.
                    If htn < Blgdata.HNum Then
                        ht = ht + Blgdata.Horo(htn + 1).SL
                    Else
                        nk = k - 1
                    End If

                    '新構造線！！　始	
                    ReDim Preserve Pcw(PW_np)
                    ReDim Preserve Kcw(PW_np)
                    ReDim Preserve Ncw(PW_np)

                    PW_np = PW_np + 1      ' pw_np + 1 
                Next

                Kzh.np = k
                Kln.nl = Kzh.np

                ' Two points on Jobu_Up, above the outer top corners, are linked up from point 0,
                ' across, and down to the last block's top-right, giving an open top line. No fill
                ' group includes them.
                Kzh.X(k) = Kzh.X(0)                 'Min X座標フーチング始点
                Kzh.Y(k) = Blgdata.Kihon.Jobu_Up
                Kzh.X(k + 1) = Kzh.X(Jbc(1) - 1)    'Max X座標フーチング終点
                Kzh.Y(k + 1) = Blgdata.Kihon.Jobu_Up
                Kzh.np = k + 2
                Kln.ps(k) = 0
                Kln.pe(k) = k
                Kln.ps(k + 1) = k
                Kln.pe(k + 1) = k + 1
                Kln.ps(k + 2) = k + 1
                Kln.pe(k + 2) = Jbc(1) - 1
                Kln.tp(k) = 0
                Kln.SW(k) = 0
                Kln.tp(k + 1) = 0
                Kln.SW(k + 1) = 0
                Kln.tp(k + 2) = 0
                Kln.SW(k + 2) = 0

                Kln.nl = k + 3


                '********************
                Dim a As Integer
                ' Hp marks where the gap points start, so gap Dan owns points Hp + 8 * Dan to Hp +
                ' 8 * Dan + 7. The link loop below relies on that stride of 8.
                Hp = Kzh.np

                ' For each gap between block Dan and block Dan + 1, eight points trace a shape
                ' from the top-right of block Dan (point 7 + 8 * Dan) to the top-left of the next
                ' block (point 8 * (Dan + 1)). The shape drops by PC(7) of Horo(HoroNum) divided
                ' by 1000, plus WM_Hba when a is 1, then follows runs of Q(0) and Q(1) that rise
                ' and fall by WM_Hba. a is 1 only when Q(0) is nonzero, so a zero Q(0) gives a
                ' flat underside.
                For Dan = 0 To Blgdata.HNum - 1
                    If Blgdata.Horo(Dan + 1).Q(0) <> 0 Then
                        a = 1
                    Else
                        a = 0
                    End If
                    Kzh.X(Kzh.np) = Kzh.X(7 + 8 * Dan)                    '影のI
                    Kzh.Y(Kzh.np) = Kzh.Y(7 + 8 * Dan) - Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(7) / 1000 - Blgdata.Jobuko.PC.WM_Hba * a
                    Kzh.SW(Kzh.np, PW_np) = PW_np  'スイッチセット（新構造線）	
                    Kzh.np = Kzh.np + 1

                    Kzh.X(Kzh.np) = Kzh.X(Kzh.np - 1) + Blgdata.Horo(Dan + 1).Q(0)           '影のI
                    Kzh.Y(Kzh.np) = Kzh.Y(Kzh.np - 1)                    '影のI
                    Kzh.SW(Kzh.np, PW_np) = PW_np  'スイッチセット（新構造線）	
                    Kzh.np = Kzh.np + 1

                    Kzh.X(Kzh.np) = Kzh.X(Kzh.np - 1) + Blgdata.Horo(Dan + 1).Q(1)                 '影のI
                    Kzh.Y(Kzh.np) = Kzh.Y(Kzh.np - 1) + Blgdata.Jobuko.PC.WM_Hba * a            '影のI
                    Kzh.SW(Kzh.np, PW_np) = PW_np  'スイッチセット（新構造線）	
                    Kzh.np = Kzh.np + 1

                    ' The mirrored point is set back from the next block's top-left by Q(0) +
                    ' Q(1), so the shape stays symmetric for any gap width. With gap 6, Q(0) 1 and
                    ' Q(1) 0.5, the runs cover 0 to 1.5 and 4.5 to 6 measured from the left
                    ' block's corner.
                    Kzh.X(Kzh.np) = Kzh.X(0 + 8 * (Dan + 1)) - Blgdata.Horo(Dan + 1).Q(0) - Blgdata.Horo(Dan + 1).Q(1)      '影のI
                    Kzh.Y(Kzh.np) = Kzh.Y(Kzh.np - 1)                    '影のI
                    Kzh.SW(Kzh.np, PW_np) = PW_np  'スイッチセット（新構造線）	
                    Kzh.np = Kzh.np + 1

                    Kzh.X(Kzh.np) = Kzh.X(Kzh.np - 1) + Blgdata.Horo(Dan + 1).Q(1)              '影のI
                    Kzh.Y(Kzh.np) = Kzh.Y(Kzh.np - 1) - Blgdata.Jobuko.PC.WM_Hba * a            '影のI
                    Kzh.SW(Kzh.np, PW_np) = PW_np  'スイッチセット（新構造線）	
                    Kzh.np = Kzh.np + 1

                    Kzh.X(Kzh.np) = Kzh.X(Kzh.np - 1) + Blgdata.Horo(Dan + 1).Q(0)                 '影のI
                    Kzh.Y(Kzh.np) = Kzh.Y(Kzh.np - 1)                    '影のI
                    Kzh.SW(Kzh.np, PW_np) = PW_np  'スイッチセット（新構造線）	
                    Kzh.np = Kzh.np + 1

                    Kzh.X(Kzh.np) = Kzh.X(8 * (Dan + 1))             'Max X座標
                    Kzh.Y(Kzh.np) = Kzh.Y(8 * (Dan + 1))            'Min Y座標
                    Kzh.SW(Kzh.np, PW_np) = PW_np  'スイッチセット（新構造線）	
                    Kzh.np = Kzh.np + 1

                    Kzh.X(Kzh.np) = Kzh.X(7 + 8 * Dan)                    '影のI
                    Kzh.Y(Kzh.np) = Kzh.Y(7 + 8 * Dan)                    '影のI
                    Kzh.SW(Kzh.np, PW_np) = PW_np  'スイッチセット（新構造線）	
                    Kzh.np = Kzh.np + 1


                    '新構造線！！	
                    ReDim Preserve Pcw(PW_np)
                    ReDim Preserve Kcw(PW_np)
                    ReDim Preserve Ncw(PW_np)

                    ' Each gap shape is filled DimGray through Pcw 1.
                    Pcw(PW_np) = 1        '======== KRMODEL=1 freerom =======
                    PW_np = PW_np + 1      ' pw_np + 1 
                Next

                ' Gap links start at slot Kln.nl. Each gap adds six links: a top link between the
                ' two blocks and five along the lower edge of its shape. Kln.nl then becomes the
                ' slot after the last link written.
                k = Kln.nl
                k = k + 1
                For Dan = 0 To Blgdata.HNum - 1

                    Kln.ps(k - 1) = 7 + 8 * Dan
                    Kln.pe(k - 1) = 8 * (Dan + 1)
                    Kln.tp(k - 1) = 0
                    Kln.SW(k - 1) = 0
                    k = k + 1

                    Kln.ps(k - 1) = Hp + 8 * Dan
                    Kln.pe(k - 1) = Hp + 1 + 8 * Dan
                    Kln.tp(k - 1) = 0
                    Kln.SW(k - 1) = 0
                    k = k + 1

                    Kln.ps(k - 1) = Hp + 1 + 8 * Dan
                    Kln.pe(k - 1) = Hp + 2 + 8 * Dan
                    Kln.tp(k - 1) = 0
                    Kln.SW(k - 1) = 0
                    k = k + 1

                    Kln.ps(k - 1) = Hp + 2 + 8 * Dan
                    Kln.pe(k - 1) = Hp + 3 + 8 * Dan
                    Kln.tp(k - 1) = 0
                    Kln.SW(k - 1) = 0
                    k = k + 1

                    Kln.ps(k - 1) = Hp + 3 + 8 * Dan
                    Kln.pe(k - 1) = Hp + 4 + 8 * Dan
                    Kln.tp(k - 1) = 0
                    Kln.SW(k - 1) = 0
                    k = k + 1

                    Kln.ps(k - 1) = Hp + 4 + 8 * Dan
                    Kln.pe(k - 1) = Hp + 5 + 8 * Dan
                    Kln.tp(k - 1) = 0
                    Kln.SW(k - 1) = 0
                    k = k + 1

                    '********************
                Next

                Kln.nl = k - 1

            End If

        Else        '側面
            ' Slab case: four points linked as a ring and filled as one group. Top-left is at
            ' Jobu_Up + yn(2); top-right is raised further by yn(0) and kept in nk; bottom-right
            ' is Jobu_Up - Jobu_Dw below it; bottom-left is at Jobu_Dw + yn(2). yn(0) is nonzero
            ' only in the front view with S_Syurui 1, and yn(2) only in the side view.
            Kzh.X(k) = 0                        'Ｍin X座標
            Kzh.Y(k) = Blgdata.Kihon.Jobu_Up + yn(2)            'Ｍin Y座標
            Kzh.SW(k, PW_np) = PW_np    'スイッチセット（新構造線）	
            k = k + 1

            Kzh.X(k) = S_Cen                    'Max X座標
            Kzh.Y(k) = Kzh.Y(k - 1) + yn(0)             'Ｍax Y座標
            Kzh.SW(k, PW_np) = PW_np     'スイッチセット（新構造線）	
            nk = k
            k = k + 1

            Kzh.X(k) = S_Cen                    'Max X座標
            Kzh.Y(k) = Kzh.Y(k - 1) - (Blgdata.Kihon.Jobu_Up - Blgdata.Kihon.Jobu_Dw)            'Ｍax Y座標			
            Kzh.SW(k, PW_np) = PW_np     'スイッチセット（新構造線）	
            k = k + 1

            Kzh.X(k) = 0                        'Max X座標
            Kzh.Y(k) = Blgdata.Kihon.Jobu_Dw + yn(2)             'Ｍax Y座標		
            Kzh.SW(k, PW_np) = PW_np    'スイッチセット（新構造線）	
            k = k + 1

            Kzh.np = k
            Hp = k

            For Roop = 0 To Kzh.np - 1
                Kln.ps(Roop) = Roop
                If Roop = Kzh.np - 1 Then
                    Kln.pe(Roop) = 0
                Else
                    Kln.pe(Roop) = Roop + 1
                End If
                Kln.tp(Roop) = 0
                Kln.SW(Roop) = 0
            Next
            Kln.nl = Kzh.np

            '新構造線！！　始	
            ReDim Preserve Pcw(PW_np)
            ReDim Preserve Kcw(PW_np)
            ReDim Preserve Ncw(PW_np)

            PW_np = PW_np + 1      ' pw_np + 1 

        End If

        ' Front view with a wing: three points extend from corner nk by W_Width, rising by the
        ' WEpron percentage, then drop W_Atsu and return to nk's X. They are linked nk, k, k + 1,
        ' k + 2 and back to nk, with links placed from index Kzh.np onward. The wing gets no fill
        ' group, so it shows only as lines.
        If Hoko = 0 And Blgdata.Kihon.W_Width > 0 Then
            'Wingsありの時
            k = Kzh.np

            'wing 
            Kzh.X(k) = Kzh.X(nk) + Blgdata.Kihon.W_Width            'Max X座標
            Kzh.Y(k) = Kzh.Y(nk) + Blgdata.Kihon.W_Width * Blgdata.Kihon.WEpron / 100            'Ｍax Y座標			
            Kzh.X(k + 1) = Kzh.X(k)             'Max X座標
            Kzh.Y(k + 1) = Kzh.Y(k) - Blgdata.Kihon.W_Atsu          'Ｍax Y座標			
            Kzh.X(k + 2) = Kzh.X(nk)             'Max X座標
            Kzh.Y(k + 2) = Kzh.Y(nk) - Blgdata.Kihon.W_Atsu         'Ｍax Y座標			

            Kln.ps(k) = nk      'Link START !!
            Kln.pe(k) = k
            Kln.tp(k) = 0
            Kln.SW(k) = 0
            Kln.ps(k + 1) = k
            Kln.pe(k + 1) = k + 1
            Kln.tp(k + 1) = 0
            Kln.SW(k + 1) = 0
            Kln.ps(k + 2) = k + 1
            Kln.pe(k + 2) = k + 2
            Kln.tp(k + 2) = 0
            Kln.SW(k + 2) = 0
            Kln.ps(k + 3) = k + 2
            Kln.pe(k + 3) = nk
            Kln.tp(k + 3) = 0
            Kln.SW(k + 3) = 0
            Kzh.np = k + 3
            ' nl ends one past the last wing link at k + 3.
            Kln.nl = Kzh.np + 1     'Kln.nl
        End If

        ' L is the next free link slot from here on. Pile, plate and post links are appended
        ' through it, and Kln.nl is set from it afterwards.
        L = Kln.nl
        ' h is the height of the pile's upper end above Jobu_Dw when KuiTob is 0. For S_Syurui 1
        ' it is half of Jobu_Up - Jobu_Dw; otherwise it is Jobu_Up less HosoAtsu, a(6) and half of
        ' a(5) - a(0), minus Jobu_Dw. Example: Jobu_Up 5 and Jobu_Dw 3 with S_Syurui 1 give h = 1.
        ' With KuiTob nonzero, h is 0.
        h = 0
        '仮排土杭
        If Blgdata.Kihon.S_Syurui = 1 Then
            If Blgdata.KuiSun.KuiTob = 0 Then
                h = (Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2
                h = h - Blgdata.Kihon.Jobu_Dw
            Else
                h = 0
            End If

        Else
            If Blgdata.KuiSun.KuiTob = 0 Then
                h = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - (Blgdata.Jobuko.PC.Ukehari.a(6) + (Blgdata.Jobuko.PC.Ukehari.a(5) - Blgdata.Jobuko.PC.Ukehari.a(0)) / 2)
                h = h - Blgdata.Kihon.Jobu_Dw
            Else
                h = 0
            End If

        End If

        ' S_mn1 is the same level as an absolute elevation (Jobu_Dw + h), or Jobu_Dw when KuiTob
        ' is nonzero. It is used as the Hky top elevation when HHyk_SW is 2.
        If Blgdata.Kihon.S_Syurui = 1 Then
            If Blgdata.KuiSun.KuiTob = 0 Then
                S_mn1 = (Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2
            Else
                S_mn1 = Blgdata.Kihon.Jobu_Dw
            End If
        Else
            If Blgdata.KuiSun.KuiTob = 0 Then
                S_mn1 = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - (Blgdata.Jobuko.PC.Ukehari.a(6) + (Blgdata.Jobuko.PC.Ukehari.a(5) - Blgdata.Jobuko.PC.Ukehari.a(0)) / 2)
            Else
                S_mn1 = Blgdata.Kihon.Jobu_Dw
            End If
        End If


        '*** Rate Set	
        If Hoko = 0 Then                'Kui
            ' Front view per pile: data are read from Pile(CKpNo(KePos)).KRow(k), so KePos fixes
            ' the first index and k runs along KRow. The side-view loop below swaps the two
            ' indexes.
            For k = 1 To KK

                KuiPos(k) = Y_Pos(k)


                ' qYsa is the slab rise at this pile's position for S_Syurui 1, equal to the
                ' position times the Epron percentage. It shifts the Hky top elevation chosen by
                ' HHyk_SW.
                qYsa = 0
                If Blgdata.Kihon.S_Syurui = 1 Then
                    qYsa = KuiPos(k) * Blgdata.Jobuko.RC.Epron / 100
                End If
                ' Lr is the axis length below Jobu_Dw: the pile length less the slanted part above
                ' it, h / cos(Keisya). Example: length 10, h 1 and Keisya 0 give Lr 9. When KuiUme
                ' is nonzero, the full length is kept and a nonzero HenkaP is pushed down by the
                ' same slanted part instead.
                If Blgdata.KuiSun.KuiTob = 0 Then
                    If Blgdata.KuiSun.KuiUme = 0 Then           '突起つき
                        Lr(k) = Pile(CKpNo(KePos)).KRow(k).Kui.length - h / System.Math.Cos(Pile(CKpNo(KePos)).KRow(k).Kui.Keisya * PI / 180)
                        HenkaP(k) = Pile(CKpNo(KePos)).KRow(k).Kui.HenkaPos   '地表面 変化点位置		
                    Else
                        Lr(k) = Pile(CKpNo(KePos)).KRow(k).Kui.length
                        HenkaP(k) = Pile(CKpNo(KePos)).KRow(k).Kui.HenkaPos   '地表面 変化点位置		
                        If HenkaP(k) <> 0 Then
                            HenkaP(k) = HenkaP(k) + h / System.Math.Cos(Pile(CKpNo(KePos)).KRow(k).Kui.Keisya * PI / 180)
                        End If
                    End If
                Else    '空中
                    Lr(k) = Pile(CKpNo(KePos)).KRow(k).Kui.length - h / System.Math.Cos(Pile(CKpNo(KePos)).KRow(k).Kui.Keisya * PI / 180)
                    HenkaP(k) = Pile(CKpNo(KePos)).KRow(k).Kui.HenkaPos   '地表面 変化点位置		
                End If
                ' KZT is the axis length from Jobu_Dw up to the upper end, and S_mn is the pile
                ' radius from Kuikei / 1000 (800 gives 0.4). In_Angle is the axis direction, 270 +
                ' Keisya degrees in radians: 0 points straight down, and a positive Keisya leans
                ' the lower end toward +X.
                KZT(k) = h / System.Math.Cos(Pile(CKpNo(KePos)).KRow(k).Kui.Keisya * PI / 180)
                S_mn(k) = Pile(CKpNo(KePos)).KRow(k).Kui.Kuikei / 1000 / 2
                In_Angle(k) = 270 + Pile(CKpNo(KePos)).KRow(k).Kui.Keisya
                In_Angle(k) = In_Angle(k) * PI / 180
                KKn(k) = Pile(CKpNo(KePos)).KRow(k).Kui.kui(0)
                KKd(k) = Pile(CKpNo(KePos)).KRow(k).Kui.kui(1)
                ' TSW records the lean direction: 0 for a negative Keisya in the front view, the
                ' opposite in the side view. It picks which upper corner sets the level for the
                ' KuiCut trim.
                If Pile(CKpNo(KePos)).KRow(k).Kui.Keisya < 0 Then
                    TSW(k) = 0
                Else
                    TSW(k) = 1
                End If
                ' SWHK is the Hky kind and is forced to 0 when KuiHky is 0. HakiX and Ba are axis
                ' distances from Jobu_Dw down to the two Hky elevations. HakiL is the radius plus
                ' Atsu_C (kind 1) or Atsu_S (any other kind), divided by 1000.
                SWHK(k) = Pile(CKnNo(KePos)).KRow(k).Hky.sw_Hokyo * Blgdata.KuiSun.KuiHky
                If Pile(CKnNo(KePos)).KRow(k).Hky.sw_Hokyo <> 0 Then    '表示スイッチON
                    Temp_Hokyo(0) = Pile(CKnNo(KePos)).KRow(k).Hky.Hyoko(0)
                    Temp_Hokyo(1) = Pile(CKnNo(KePos)).KRow(k).Hky.Hyoko(1)

                    ' HHyk_SW 1 replaces the top elevation with Jobu_Dw + qYsa and 2 with S_mn1 +
                    ' qYsa; any other value keeps Hyoko(0). Example: Jobu_Dw 3, Hyoko(0) 1 and
                    ' Keisya 0 give HakiX 2.
                    Select Case Pile(CKnNo(KePos)).KRow(k).Hky.HHyk_SW
                        Case 1
                            Temp_Hokyo(0) = Blgdata.Kihon.Jobu_Dw + qYsa
                        Case 2
                            Temp_Hokyo(0) = S_mn1 + qYsa
                    End Select

                    HakiX(k) = (Blgdata.Kihon.Jobu_Dw - Temp_Hokyo(0)) / System.Math.Cos(Pile(CKnNo(KePos)).KRow(k).Kui.Keisya * PI / 180)
                    Ba(k) = (Blgdata.Kihon.Jobu_Dw - Temp_Hokyo(1)) / System.Math.Cos(Pile(CKnNo(KePos)).KRow(k).Kui.Keisya * PI / 180)

                    If Pile(CKnNo(KePos)).KRow(k).Hky.sw_Hokyo = 1 Then
                        HakiL(k) = S_mn(k) + Pile(CKnNo(KePos)).KRow(k).Hky.Atsu_C / 1000
                    Else
                        HakiL(k) = S_mn(k) + Pile(CKnNo(KePos)).KRow(k).Hky.Atsu_S / 1000
                    End If
                End If

                ' TgtLenS holds the optional segment list of the pile: Lt is each segment start's
                ' axis distance below Jobu_Dw, DK its half width and kt its kind. Init allocates
                ' the arrays only for a positive Tgt_N, which is why the fill loop checks nT.
                TgtLenS(k).sw = Pile(CKpNo(KePos)).KRow(k).Kui.Tgtsw
                TgtLenS(k).Init(Pile(CKpNo(KePos)).KRow(k).Kui.Tgt_N)
                If (TgtLenS(k).sw <> 0 And TgtLenS(k).nT <> 0) Then     '養生杭
                    For ttt = 0 To TgtLenS(k).nT - 1
                        TgtLenS(k).Lt(ttt) = (Blgdata.Kihon.Jobu_Dw - Pile(CKpNo(KePos)).KRow(k).Kui.Tgt_Hyok(ttt)) / System.Math.Cos(Pile(CKpNo(KePos)).KRow(k).Kui.Keisya * PI / 180)
                        TgtLenS(k).DK(ttt) = Pile(CKpNo(KePos)).KRow(k).Kui.Tgt_Kuik(ttt) / 1000 / 2
                        TgtLenS(k).kt(ttt) = Pile(CKpNo(KePos)).KRow(k).Kui.Tgt_Kuis(ttt)
                    Next
                End If

            Next
        Else        'Yoko
            ' Side view per pile: T_Pos gives the position, and data come from
            ' Pile(CKpNo(k)).KRow(KePos).
            For k = 1 To KK

                KuiPos(k) = T_Pos(k)

                qYsa = 0
                If Blgdata.Kihon.S_Syurui = 1 Then
                    qYsa = KuiPos(k) * Blgdata.Jobuko.RC.Epron / 100
                End If
                If Blgdata.KuiSun.KuiTob = 0 Then
                    If Blgdata.KuiSun.KuiUme = 0 Then           '突起つき
                        Lr(k) = Pile(CKpNo(k)).KRow(KePos).Kui.length - h / System.Math.Cos(Pile(CKpNo(k)).KRow(KePos).Kui.Keisya * PI / 180)
                        HenkaP(k) = Pile(CKpNo(k)).KRow(KePos).Kui.HenkaPos   '地表面 変化点位置		
                    Else
                        Lr(k) = Pile(CKpNo(k)).KRow(KePos).Kui.length
                        HenkaP(k) = Pile(CKpNo(k)).KRow(KePos).Kui.HenkaPos   '地表面 変化点位置		
                        If HenkaP(k) <> 0 Then
                            HenkaP(k) = HenkaP(k) + h / System.Math.Cos(Pile(CKpNo(k)).KRow(KePos).Kui.Keisya * PI / 180)
                        End If
                    End If
                Else    '空中
                    Lr(k) = Pile(CKpNo(k)).KRow(KePos).Kui.length - h / System.Math.Cos(Pile(CKpNo(k)).KRow(KePos).Kui.Keisya * PI / 180)
                    HenkaP(k) = Pile(CKpNo(k)).KRow(KePos).Kui.HenkaPos   '地表面 変化点位置		
                End If
                KZT(k) = h / System.Math.Cos(Pile(CKpNo(k)).KRow(KePos).Kui.Keisya * PI / 180)
                S_mn(k) = Pile(CKpNo(k)).KRow(KePos).Kui.Kuikei / 1000 / 2
                In_Angle(k) = 270 + Pile(CKpNo(k)).KRow(KePos).Kui.Keisya
                In_Angle(k) = In_Angle(k) * PI / 180
                ' Only when Hoko is 1, the lengths along the axis are scaled by cos(Keisya) to
                ' their vertical extent and the axis is forced to 270 degrees. A leaning pile is
                ' then drawn upright with its vertical height; Keisya 10 turns Lr 10 into about
                ' 9.85.
                If Hoko = 1 Then
                    HenkaP(k) = HenkaP(k) * System.Math.Cos(Pile(CKpNo(k)).KRow(KePos).Kui.Keisya * PI / 180)
                    Lr(k) = Lr(k) * System.Math.Cos(Pile(CKpNo(k)).KRow(KePos).Kui.Keisya * PI / 180)
                    KZT(k) = KZT(k) * System.Math.Cos(Pile(CKpNo(k)).KRow(KePos).Kui.Keisya * PI / 180)
                    In_Angle(k) = 270
                    In_Angle(k) = In_Angle(k) * PI / 180
                End If
                KKn(k) = Pile(CKpNo(k)).KRow(KePos).Kui.kui(0)
                KKd(k) = Pile(CKpNo(k)).KRow(KePos).Kui.kui(1)
                If Pile(CKpNo(k)).KRow(KePos).Kui.Keisya < 0 Then
                    TSW(k) = 1
                Else
                    TSW(k) = 0
                End If
                SWHK(k) = Pile(CKnNo(k)).KRow(KePos).Hky.sw_Hokyo * Blgdata.KuiSun.KuiHky
                If Pile(CKnNo(k)).KRow(KePos).Hky.sw_Hokyo <> 0 Then
                    Temp_Hokyo(0) = Pile(CKnNo(k)).KRow(KePos).Hky.Hyoko(0)
                    Temp_Hokyo(1) = Pile(CKnNo(k)).KRow(KePos).Hky.Hyoko(1)

                    Select Case Pile(CKnNo(k)).KRow(KePos).Hky.HHyk_SW
                        Case 1
                            Temp_Hokyo(0) = Blgdata.Kihon.Jobu_Dw + qYsa
                        Case 2
                            Temp_Hokyo(0) = S_mn1 + qYsa
                    End Select
                    HakiX(k) = (Blgdata.Kihon.Jobu_Dw - Temp_Hokyo(0)) / System.Math.Cos(Pile(CKnNo(k)).KRow(KePos).Kui.Keisya * PI / 180)
                    Ba(k) = (Blgdata.Kihon.Jobu_Dw - Temp_Hokyo(1)) / System.Math.Cos(Pile(CKnNo(k)).KRow(KePos).Kui.Keisya * PI / 180)
                    If Pile(CKnNo(k)).KRow(KePos).Hky.sw_Hokyo = 1 Then
                        HakiL(k) = S_mn(k) + Pile(CKnNo(k)).KRow(KePos).Hky.Atsu_C / 1000
                    Else
                        HakiL(k) = S_mn(k) + Pile(CKnNo(k)).KRow(KePos).Hky.Atsu_S / 1000
                    End If
                End If

                TgtLenS(k).sw = Pile(CKpNo(k)).KRow(KePos).Kui.Tgtsw
                TgtLenS(k).Init(Pile(CKpNo(k)).KRow(KePos).Kui.Tgt_N)
                If (TgtLenS(k).sw <> 0 And TgtLenS(k).nT <> 0) Then     '養生杭
                    For ttt = 0 To TgtLenS(k).nT - 1
                        TgtLenS(k).Lt(ttt) = (Blgdata.Kihon.Jobu_Dw - Pile(CKpNo(k)).KRow(KePos).Kui.Tgt_Hyok(ttt)) / System.Math.Cos(Pile(CKpNo(k)).KRow(KePos).Kui.Keisya * PI / 180)
                        TgtLenS(k).DK(ttt) = Pile(CKpNo(k)).KRow(KePos).Kui.Tgt_Kuik(ttt) / 1000 / 2
                        TgtLenS(k).kt(ttt) = Pile(CKpNo(k)).KRow(KePos).Kui.Tgt_Kuis(ttt)
                    Next
                End If

            Next
        End If


        ' yysta and yyend are the X ends of the horizontal lines passed to funCal_ktn below. Sq
        ' and yyKuisita are both Jobu_Dw, and yyF_Suisin is the F_Suishin level.
        yysta = -100
        yyend = 100
        Sq = Blgdata.Kihon.Jobu_Dw
        yyKuisita = Blgdata.Kihon.Jobu_Dw
        yyF_Suisin = Blgdata.Kihon.F_Suishin
        ' dmyLen becomes the side-view rise by the Epron percentage, which lifts each side-view
        ' pile's start point when S_Syurui is 1.
        dmyLen = dmyLen * Blgdata.Jobuko.RC.Epron / 100


        ' Front view with KuiHky nonzero: for each plate row Dan of PST(1), three parallel links
        ' join the two piles named by Kui_Nb(0) and Kui_Nb(1). Each index plus 1 addresses the
        ' 1-based pile arrays. The links run at the axis point for P_Hyko and at S_Cen (Kei / 1000
        ' / 2) either side of it along each axis.
        If Hoko = 0 And Blgdata.KuiSun.KuiHky <> 0 Then          '板付き杭を描画するかどうか
            m = 1
            If Include_PST.KST.PST.Length >= 2 Then
                If (Include_PST.KST.PST(m).Num <> 0) Then
                    For Dan = 1 To Include_PST.KST.PST(m).Num
                        S_Cen = Include_PST.KST.PST(m).Stt(Dan).Kei / 1000 / 2
                        k = 0
                        kui_d = Include_PST.KST.PST(m).Stt(Dan).Kui_Nb(k) + 1
                        ' Kui_X is where the pile axis meets Jobu_Dw. KuiPos - KZT * cos(In_Angle
                        ' - PI) equals KuiPos + KZT * cos(In_Angle); for example, KZT 1.015 at 280
                        ' degrees adds about 0.176.
                        Kui_X = KuiPos(kui_d) - KZT(kui_d) * System.Math.Cos(In_Angle(kui_d) - PI)
                        If Blgdata.Kihon.S_Syurui = 1 Then
                            qYsa = KuiPos(kui_d) * Blgdata.Jobuko.RC.Epron / 100
                        End If

                        If Blgdata.Kihon.S_Syurui = 1 Then
                            If Hoko = 0 Then
                                Kui_Y = Blgdata.Kihon.Jobu_Dw
                            Else
                                Kui_Y = Blgdata.Kihon.Jobu_Dw
                            End If
                        Else
                            Kui_Y = Blgdata.Kihon.Jobu_Dw
                        End If

                        ' Pp_High is the distance from Jobu_Dw down to P_Hyko, divided by
                        ' cos(Keisya) so that a leaning pile is measured along its axis.
                        Pp_High = (Blgdata.Kihon.Jobu_Dw - Include_PST.KST.PST(m).Stt(Dan).P_Hyko(k)) / System.Math.Cos(Pile(CKpNo(KePos)).KRow(kui_d).Kui.Keisya * PI / 180)
                        Kzh.X(Kzh.np + 0) = Kui_X + (Pp_High + 0) * System.Math.Cos(In_Angle(kui_d))
                        Kzh.Y(Kzh.np + 0) = Kui_Y + (Pp_High + 0) * System.Math.Sin(In_Angle(kui_d))
                        Kzh.X(Kzh.np + 1) = Kui_X + (Pp_High - S_Cen) * System.Math.Cos(In_Angle(kui_d))
                        Kzh.Y(Kzh.np + 1) = Kui_Y + (Pp_High - S_Cen) * System.Math.Sin(In_Angle(kui_d))
                        Kzh.X(Kzh.np + 2) = Kui_X + (Pp_High + S_Cen) * System.Math.Cos(In_Angle(kui_d))
                        Kzh.Y(Kzh.np + 2) = Kui_Y + (Pp_High + S_Cen) * System.Math.Sin(In_Angle(kui_d))

                        k = 1
                        kui_d = Include_PST.KST.PST(m).Stt(Dan).Kui_Nb(k) + 1
                        Kui_X = KuiPos(kui_d) - KZT(kui_d) * System.Math.Cos(In_Angle(kui_d) - PI)
                        If Blgdata.Kihon.S_Syurui = 1 Then
                            qYsa = KuiPos(kui_d) * Blgdata.Jobuko.RC.Epron / 100
                        End If

                        If Blgdata.Kihon.S_Syurui = 1 Then
                            If Hoko = 0 Then
                                Kui_Y = Blgdata.Kihon.Jobu_Dw
                            Else
                                Kui_Y = Blgdata.Kihon.Jobu_Dw
                            End If
                        Else
                            Kui_Y = Blgdata.Kihon.Jobu_Dw
                        End If

                        Pp_High = (Blgdata.Kihon.Jobu_Dw - Include_PST.KST.PST(m).Stt(Dan).P_Hyko(k)) / System.Math.Cos(Pile(CKpNo(KePos)).KRow(kui_d).Kui.Keisya * PI / 180)
                        Kzh.X(Kzh.np + 3) = Kui_X + (Pp_High + 0) * System.Math.Cos(In_Angle(kui_d))
                        Kzh.Y(Kzh.np + 3) = Kui_Y + (Pp_High + 0) * System.Math.Sin(In_Angle(kui_d))
                        Kzh.X(Kzh.np + 4) = Kui_X + (Pp_High - S_Cen) * System.Math.Cos(In_Angle(kui_d))
                        Kzh.Y(Kzh.np + 4) = Kui_Y + (Pp_High - S_Cen) * System.Math.Sin(In_Angle(kui_d))
                        Kzh.X(Kzh.np + 5) = Kui_X + (Pp_High + S_Cen) * System.Math.Cos(In_Angle(kui_d))
                        Kzh.Y(Kzh.np + 5) = Kui_Y + (Pp_High + S_Cen) * System.Math.Sin(In_Angle(kui_d))

                        ' The middle link uses tp 3 (dash-dot) and the outer two are solid. The
                        ' fill group takes the four outer points, and Pcw Kzi + 2 picks the brush.
                        ' Ncw 300 + Dan lets Mk_Pir_Disp highlight row Dan.
                        Kln.ps(L + 0) = Kzh.np + 0      'Link START !!
                        Kln.pe(L + 0) = Kzh.np + 3
                        Kln.tp(L + 0) = 3
                        Kln.SW(L) = 0
                        Kln.ps(L + 1) = Kzh.np + 1
                        Kln.pe(L + 1) = Kzh.np + 4
                        Kln.tp(L + 1) = 0
                        Kln.SW(L) = 0
                        Kln.ps(L + 2) = Kzh.np + 2
                        Kln.pe(L + 2) = Kzh.np + 5
                        Kln.tp(L + 2) = 0
                        Kln.SW(L) = 0
                        Kzh.SW(Kzh.np + 1, PW_np) = PW_np  'スイッチセット（新構造線）	
                        Kzh.SW(Kzh.np + 2, PW_np) = PW_np  'スイッチセット（新構造線）	
                        Kzh.SW(Kzh.np + 4, PW_np) = PW_np  'スイッチセット（新構造線）	
                        Kzh.SW(Kzh.np + 5, PW_np) = PW_np  'スイッチセット（新構造線）	

                        '新構造線！！	
                        ReDim Preserve Pcw(PW_np)
                        ReDim Preserve Kcw(PW_np)
                        ReDim Preserve Ncw(PW_np)
                        Pcw(PW_np) = Include_PST.KST.PST(m).Stt(Dan).Kzi + 2            '=========================== 板　杭
                        Ncw(PW_np) = 300 + Dan
                        PW_np = PW_np + 1

                        'Draw End
                        Kzh.np = Kzh.np + 6
                        L = L + 3

                    Next
                    Kln.nl = L
                End If
            End If

        End If

        ' Per pile, point np is the axis at Jobu_Dw, raised by qYsa or dmyLen for S_Syurui 1. np +
        ' 1 is the lower end, Lr along In_Angle, or the first Tgt start. np + 2 is the upper end,
        ' KZT back up the axis, which lands at X = KuiPos and h above np.
        For k = 1 To KK
            Kzh.X(Kzh.np) = KuiPos(k) - KZT(k) * System.Math.Cos(In_Angle(k) - PI)

            'モスキート図  '矢板高
            If Blgdata.Kihon.S_Syurui = 1 Then
                qYsa = KuiPos(k) * Blgdata.Jobuko.RC.Epron / 100
            End If

            If Blgdata.Kihon.S_Syurui = 1 Then
                If Hoko = 0 Then
                    Kzh.Y(Kzh.np) = Blgdata.Kihon.Jobu_Dw + qYsa
                Else
                    Kzh.Y(Kzh.np) = Blgdata.Kihon.Jobu_Dw + dmyLen
                End If
            Else
                Kzh.Y(Kzh.np) = Blgdata.Kihon.Jobu_Dw
            End If

            If TgtLenS(k).sw = 0 Or TgtLenS(k).nT = 0 Then
                Kzh.X(Kzh.np + 1) = Kzh.X(Kzh.np) + Lr(k) * System.Math.Cos(In_Angle(k))
                Kzh.Y(Kzh.np + 1) = Kzh.Y(Kzh.np) + Lr(k) * System.Math.Sin(In_Angle(k))

            Else
                ttt = 0
                Kzh.X(Kzh.np + 1) = Kzh.X(Kzh.np) + TgtLenS(k).Lt(ttt) * System.Math.Cos(In_Angle(k))
                Kzh.Y(Kzh.np + 1) = Kzh.Y(Kzh.np) + TgtLenS(k).Lt(ttt) * System.Math.Sin(In_Angle(k))
            End If

            Kzh.X(Kzh.np + 2) = Kzh.X(Kzh.np) + KZT(k) * System.Math.Cos(In_Angle(k) - PI)
            Kzh.Y(Kzh.np + 2) = Kzh.Y(Kzh.np) + KZT(k) * System.Math.Sin(In_Angle(k) - PI)
            ' The axis link from the upper end to the lower end is dash-dot with SW 1. Its slot is
            ' kept in Sc so that a Tgt pile can move its end to the real lower end later.
            Kln.ps(L) = Kzh.np + 2             'Link START !!
            Kln.pe(L) = Kzh.np + 1
            Sc = L
            Kln.tp(L) = 3           '新ＣＡＤに送る 種別
            Kln.SW(L) = 1         'Link SW    '  =================  modify 01/xx/xx
            L = L + 1
            ' xs, ys keep the Jobu_Dw axis point, and xe, ye a point 2 units up the axis. The Tgt
            ' and Hky offsets below are laid out from these along the same line.
            xs = Kzh.X(Kzh.np + 0)
            ys = Kzh.Y(Kzh.np + 0)
            xe = Kzh.X(Kzh.np + 2)
            ye = Kzh.Y(Kzh.np + 2)
            xe = xs + 2 * System.Math.Cos(In_Angle(k) - PI)
            ye = ys + 2 * System.Math.Sin(In_Angle(k) - PI)


            xspA = Kzh.X(Kzh.np + 0)
            yspA = Blgdata.Kihon.Jobu_Dw
            ' kzh_np records np + 1 for the soil code; a Tgt pile overwrites it with its last
            ' segment's end.
            kzh_np(k) = Kzh.np + 1        '杭上部　始点データ位置

            ' Corners 3 and 4 are ±S_mn offsets computed by funCal_vrt with the upper end as its
            ' second point. Corners 5 and 6 use the lower end as second point, with the direction
            ' reversed.
            hh = funCal_vrt(Kzh.X(Kzh.np + 1), Kzh.Y(Kzh.np + 1), Kzh.X(Kzh.np + 2), Kzh.Y(Kzh.np + 2), S_mn(k), Kzh.X(Kzh.np + 3), Kzh.Y(Kzh.np + 3))
            hh = funCal_vrt(Kzh.X(Kzh.np + 1), Kzh.Y(Kzh.np + 1), Kzh.X(Kzh.np + 2), Kzh.Y(Kzh.np + 2), -S_mn(k), Kzh.X(Kzh.np + 4), Kzh.Y(Kzh.np + 4))
            hh = funCal_vrt(Kzh.X(Kzh.np + 2), Kzh.Y(Kzh.np + 2), Kzh.X(Kzh.np + 1), Kzh.Y(Kzh.np + 1), -S_mn(k), Kzh.X(Kzh.np + 5), Kzh.Y(Kzh.np + 5))
            hh = funCal_vrt(Kzh.X(Kzh.np + 2), Kzh.Y(Kzh.np + 2), Kzh.X(Kzh.np + 1), Kzh.Y(Kzh.np + 1), S_mn(k), Kzh.X(Kzh.np + 6), Kzh.Y(Kzh.np + 6))

            '地中梁下部
            hh = funCal_ktn(yysta, Sq, yyend, yyKuisita, Kzh.X(Kzh.np + 3), Kzh.Y(Kzh.np + 3), Kzh.X(Kzh.np + 5), Kzh.Y(Kzh.np + 5), Kzh.X(Kzh.np + 7), Kzh.Y(Kzh.np + 7))
            ' 7 and 8 are where edges 3-5 and 4-6 cross the Jobu_Dw level, so the code treats
            ' those two pairs as the long sides of the pile. 9, 10 and 11 are where the axis and
            ' those edges cross F_Suishin. Each horizontal is passed to funCal_ktn as X -100 to
            ' 100 at the given level.
            hh = funCal_ktn(yysta, Sq, yyend, yyKuisita, Kzh.X(Kzh.np + 4), Kzh.Y(Kzh.np + 4), Kzh.X(Kzh.np + 6), Kzh.Y(Kzh.np + 6), Kzh.X(Kzh.np + 8), Kzh.Y(Kzh.np + 8))
            hh = funCal_ktn(yysta, yyF_Suisin, yyend, yyF_Suisin, Kzh.X(Kzh.np), Kzh.Y(Kzh.np), Kzh.X(Kzh.np + 1), Kzh.Y(Kzh.np + 1), Kzh.X(Kzh.np + 9), Kzh.Y(Kzh.np + 9))
            hh = funCal_ktn(yysta, yyF_Suisin, yyend, yyF_Suisin, Kzh.X(Kzh.np + 7), Kzh.Y(Kzh.np + 7), Kzh.X(Kzh.np + 5), Kzh.Y(Kzh.np + 5), Kzh.X(Kzh.np + 10), Kzh.Y(Kzh.np + 10))
            hh = funCal_ktn(yysta, yyF_Suisin, yyend, yyF_Suisin, Kzh.X(Kzh.np + 8), Kzh.Y(Kzh.np + 8), Kzh.X(Kzh.np + 6), Kzh.Y(Kzh.np + 6), Kzh.X(Kzh.np + 11), Kzh.Y(Kzh.np + 11))
            '*********  z t r a n
            Kln.ps(L) = Kzh.np + 7     'Link START !!
            ' Dotted links 7-3-4-8 outline the part above Jobu_Dw with SW 0, so they are never
            ' hidden.
            Kln.pe(L) = Kzh.np + 3
            Kln.tp(L) = 2
            Kln.SW(L) = 0     '  second lain    modify 01/xx/xx
            L = L + 1

            Kln.ps(L) = Kzh.np + 3     'Link START !!
            Kln.pe(L) = Kzh.np + 4
            Kln.tp(L) = 2
            Kln.SW(L) = 0     '  second lain    modify 01/xx/xx
            L = L + 1

            Kln.ps(L) = Kzh.np + 4     'Link START !!
            Kln.pe(L) = Kzh.np + 8
            Kln.tp(L) = 2
            Kln.SW(L) = 0     '  second lain    modify 01/xx/xx
            L = L + 1

            ' The pile body group is corners 3, 4, 5, 6. Collected in index order, that gives
            ' upper pair then lower pair, so Mk_Pir_Disp swaps the third and fourth vertices for
            ' Pcw 2 to 5 to make the fill run round the outline.
            Kzh.SW(Kzh.np + 3, PW_np) = PW_np  'スイッチセット（新構造線）	
            Kzh.SW(Kzh.np + 4, PW_np) = PW_np  'スイッチセット（新構造線）	
            Kzh.SW(Kzh.np + 5, PW_np) = PW_np  'スイッチセット（新構造線）	
            Kzh.SW(Kzh.np + 6, PW_np) = PW_np  'スイッチセット（新構造線）	

            '新構造線！！	
            ReDim Preserve Pcw(PW_np)
            ReDim Preserve Kcw(PW_np)
            ReDim Preserve Ncw(PW_np)

            ' Pcw KKn + 2 picks the body brush, and Kcw k + 1 ties this pile's later band groups
            ' to this body. Ncw is k in the front view. In the side view it is Index + 1 when
            ' K_Index is negative; otherwise only pile K_Index + 1 gets Index + 1 and the rest get
            ' 0.
            Pcw(PW_np) = KKn(k) + 2        'KK_Pcw  add 03/10/20	'=========================== 主鋼管
            Kcw(PW_np) = k + 1
            Select Case Hoko
                Case 0
                    Ncw(PW_np) = k
                Case Else
                    'KPOS=くい位置
                    If K_Index < 0 Then
                        Ncw(PW_np) = (Index + 1)
                    Else
                        If k = (K_Index + 1) Then
                            Ncw(PW_np) = (Index + 1)
                        Else
                            Ncw(PW_np) = 0
                        End If
                    End If
            End Select

            PW_np = PW_np + 1


            ' With KuiTob 0 and KuiCut 1 the upper end is trimmed flat. The axis end 2 and one
            ' upper corner are moved onto the horizontal through the other upper corner (corner 4
            ' for TSW 0, corner 3 for TSW 1), so a leaning pile shows a level top.
            If Blgdata.KuiSun.KuiTob = 0 Then
                If Blgdata.KuiSun.KuiCut = 1 Then
                    If TSW(k) = 0 Then
                        hh = funCal_ktn(-100, Kzh.Y(Kzh.np + 4), 100, Kzh.Y(Kzh.np + 4), Kzh.X(Kzh.np + 0), Kzh.Y(Kzh.np + 0), Kzh.X(Kzh.np + 2), Kzh.Y(Kzh.np + 2), x, y)
                        Kzh.X(Kzh.np + 2) = x
                        Kzh.Y(Kzh.np + 2) = y
                        hh = funCal_ktn(-100, Kzh.Y(Kzh.np + 4), 100, Kzh.Y(Kzh.np + 4), Kzh.X(Kzh.np + 3), Kzh.Y(Kzh.np + 3), Kzh.X(Kzh.np + 7), Kzh.Y(Kzh.np + 7), x, y)
                        Kzh.X(Kzh.np + 3) = x
                        Kzh.Y(Kzh.np + 3) = y
                    Else
                        hh = funCal_ktn(-100, Kzh.Y(Kzh.np + 3), 100, Kzh.Y(Kzh.np + 3), Kzh.X(Kzh.np + 0), Kzh.Y(Kzh.np + 0), Kzh.X(Kzh.np + 2), Kzh.Y(Kzh.np + 2), x, y)
                        Kzh.X(Kzh.np + 2) = x
                        Kzh.Y(Kzh.np + 2) = y
                        hh = funCal_ktn(-100, Kzh.Y(Kzh.np + 3), 100, Kzh.Y(Kzh.np + 3), Kzh.X(Kzh.np + 4), Kzh.Y(Kzh.np + 4), Kzh.X(Kzh.np + 8), Kzh.Y(Kzh.np + 8), x, y)
                        Kzh.X(Kzh.np + 4) = x
                        Kzh.Y(Kzh.np + 4) = y
                    End If
                End If
            End If
            ' Solid links 7-5-6-8 outline the part below Jobu_Dw with SW 1. Mk_Pir_Disp hides
            ' them, and MK_PIR_MIN_MAX ignores them, when either is called with SW 1.
            Kln.ps(L) = Kzh.np + 7     'Link START !!
            Kln.pe(L) = Kzh.np + 5
            Kln.tp(L) = 0
            Kln.SW(L) = 1     '  second lain    modify 01/xx/xx
            L = L + 1

            Kln.ps(L) = Kzh.np + 5     'Link START !!
            Kln.pe(L) = Kzh.np + 6
            Kln.tp(L) = 0
            Kln.SW(L) = 1     '  second lain    modify 01/xx/xx
            L = L + 1

            Kln.ps(L) = Kzh.np + 6     'Link START !!
            Kln.pe(L) = Kzh.np + 8
            Kln.tp(L) = 0
            Kln.SW(L) = 1     '  second lain    modify 01/xx/xx
            L = L + 1

            ' Links from the upper points down to the F_Suishin crossings 9, 10 and 11 carry SW 2
            ' and are hidden when Mk_Pir_Disp is called with SW 0.
            Kln.ps(L) = Kzh.np + 2     'Link START !!
            Kln.pe(L) = Kzh.np + 9
            Kln.tp(L) = 3
            Kln.SW(L) = 2     '  third lain     modify 01/xx/xx
            L = L + 1

            Kln.ps(L) = Kzh.np + 7     'Link START !!
            Kln.pe(L) = Kzh.np + 10
            Kln.tp(L) = 0
            Kln.SW(L) = 2     '  third lain    modify 01/xx/xx
            L = L + 1

            Kln.ps(L) = Kzh.np + 8     'Link START !!
            Kln.pe(L) = Kzh.np + 11
            Kln.tp(L) = 0
            Kln.SW(L) = 2     '  third lain    modify 01/xx/xx
            L = L + 1


            '防蝕
            If TgtLenS(k).sw = 0 Then
                ' Without Tgt segments, a positive HenkaP adds point 12 on the axis, HenkaP below
                ' the upper end, with ±S_mn offsets 13 and 14. Link 13-14 has SW 3, so Mk_Pir_Disp
                ' labels it with the Y of point 12, the point stored just before the link's start.
                If HenkaP(k) > 0 Then                 'add 080801
                    Kzh.X(Kzh.np + 12) = Kzh.X(Kzh.np) + (HenkaP(k) - KZT(k)) * System.Math.Cos(In_Angle(k))          'add 080801
                    Kzh.Y(Kzh.np + 12) = Kzh.Y(Kzh.np) + (HenkaP(k) - KZT(k)) * System.Math.Sin(In_Angle(k))          'add 080801

                    hh = funCal_vrt(Kzh.X(Kzh.np), Kzh.Y(Kzh.np), Kzh.X(Kzh.np + 12), Kzh.Y(Kzh.np + 12), -S_mn(k), Kzh.X(Kzh.np + 13), Kzh.Y(Kzh.np + 13))
                    hh = funCal_vrt(Kzh.X(Kzh.np), Kzh.Y(Kzh.np), Kzh.X(Kzh.np + 12), Kzh.Y(Kzh.np + 12), S_mn(k), Kzh.X(Kzh.np + 14), Kzh.Y(Kzh.np + 14))

                    Kln.ps(L) = Kzh.np + 13 'Link START !!        'add 080801
                    Kln.pe(L) = Kzh.np + 14          'add 080801
                    Kln.tp(L) = 0         'add 080801
                    Kln.SW(L) = 3  '  fourth lain     modify 02/12/05 　　　7ならない！！　要注意　
                    Kzh.SW(Kzh.np + 13, PW_np) = PW_np    '新構造線 add 02/12/17   'add 080801
                    Kzh.SW(Kzh.np + 14, PW_np) = PW_np    '新構造線 add 02/12/17   'add 080801

                    '新構造線！！
                    ReDim Preserve Pcw(PW_np)
                    ReDim Preserve Kcw(PW_np)
                    ReDim Preserve Ncw(PW_np)

                    ' This two-point group gets Pcw KKd + 2 and the same Kcw as the body.
                    ' Mk_Pir_Disp completes it with the body corners that lie below point 13 on
                    ' screen, giving a band from point 12 down to the lower end.
                    Pcw(PW_np) = KKd(k) + 2   '===========================  防食
                    Kcw(PW_np) = k + 1          '
                    Select Case Hoko
                        Case 0
                            Ncw(PW_np) = k
                        Case Else
                            If K_Index < 0 Then
                                Ncw(PW_np) = (Index + 1)
                            Else
                                If k = (K_Index + 1) Then
                                    Ncw(PW_np) = Index + 1
                                Else
                                    Ncw(PW_np) = 0
                                End If
                            End If
                    End Select
                    PW_np = PW_np + 1       'add 02/12/05

                    ' L skips past the link just written. np grows by 15 with the band points or
                    ' by 12 without, covering the slots used by this pile.
                    L = L + 1       'add 02/12/05
                    Kzh.np = Kzh.np + 15      'add 02/12/17   'add 080801
                Else
                    Kzh.np = Kzh.np + 12      'add 02/12/17   'add 080801
                End If      'add 080801
            Else        '養生杭
                ' Tgt pile: each of the nT segments uses seven slots. Slot 1 is its start, Lt
                ' along the axis from the Jobu_Dw point, and 2 and 3 are ±DK offsets linked with
                ' SW 3 for a level label. Slot 4 is the next start, or the lower end Lr on the
                ' last segment; 5 and 6 are offsets there, with side links 2-5 and 3-6.
                Kzh.np = Kzh.np + 12      'add 02/12/17   'add 080801
                If TgtLenS(k).nT > 0 Then
                    For ttt = 1 To TgtLenS(k).nT
                        Kzh.X(Kzh.np + 1) = xs + TgtLenS(k).Lt(ttt - 1) * System.Math.Cos(In_Angle(k))
                        Kzh.Y(Kzh.np + 1) = ys + TgtLenS(k).Lt(ttt - 1) * System.Math.Sin(In_Angle(k))
                        hh = funCal_vrt(xe, ye, Kzh.X(Kzh.np + 1), Kzh.Y(Kzh.np + 1), -TgtLenS(k).DK(ttt - 1), Kzh.X(Kzh.np + 2), Kzh.Y(Kzh.np + 2))
                        hh = funCal_vrt(xe, ye, Kzh.X(Kzh.np + 1), Kzh.Y(Kzh.np + 1), TgtLenS(k).DK(ttt - 1), Kzh.X(Kzh.np + 3), Kzh.Y(Kzh.np + 3))

                        Kln.ps(L) = Kzh.np + 2     'Link START !!
                        Kln.pe(L) = Kzh.np + 3
                        Kln.tp(L) = 0
                        Kln.SW(L) = 3  '  fourth lain     modify 02/12/05 　　　7ならない！！　要注意
                        L = L + 1

                        ' On the last segment, the lower end becomes this pile's kzh_np entry and
                        ' the axis link Sc is re-ended there, because np + 1 was the first segment
                        ' start rather than the lower end.
                        If ttt = TgtLenS(k).nT Then
                            Kzh.X(Kzh.np + 4) = xs + Lr(k) * System.Math.Cos(In_Angle(k))
                            Kzh.Y(Kzh.np + 4) = ys + Lr(k) * System.Math.Sin(In_Angle(k))
                            kzh_np(k) = Kzh.np + 4        '杭上部　始点データ位置
                            Kln.pe(Sc) = kzh_np(k)  '地中梁
                        Else
                            Kzh.X(Kzh.np + 4) = xs + TgtLenS(k).Lt(ttt) * System.Math.Cos(In_Angle(k))
                            Kzh.Y(Kzh.np + 4) = ys + TgtLenS(k).Lt(ttt) * System.Math.Sin(In_Angle(k))
                        End If
                        hh = funCal_vrt(xe, ye, Kzh.X(Kzh.np + 4), Kzh.Y(Kzh.np + 4), -TgtLenS(k).DK(ttt - 1), Kzh.X(Kzh.np + 5), Kzh.Y(Kzh.np + 5))
                        hh = funCal_vrt(xe, ye, Kzh.X(Kzh.np + 4), Kzh.Y(Kzh.np + 4), TgtLenS(k).DK(ttt - 1), Kzh.X(Kzh.np + 6), Kzh.Y(Kzh.np + 6))

                        Kln.ps(L) = Kzh.np + 5     'Link START !!
                        Kln.pe(L) = Kzh.np + 6
                        Kln.tp(L) = 0
                        Kln.SW(L) = 0
                        L = L + 1

                        Kln.ps(L) = Kzh.np + 2     'Link START !!
                        Kln.pe(L) = Kzh.np + 5
                        Kln.tp(L) = 0
                        Kln.SW(L) = 0
                        L = L + 1

                        Kln.ps(L) = Kzh.np + 3     'Link START !!
                        Kln.pe(L) = Kzh.np + 6
                        Kln.tp(L) = 0
                        Kln.SW(L) = 0
                        L = L + 1

                        Kzh.SW(Kzh.np + 2, PW_np) = PW_np  'スイッチセット（新構造線）	
                        Kzh.SW(Kzh.np + 3, PW_np) = PW_np  'スイッチセット（新構造線）	
                        Kzh.SW(Kzh.np + 5, PW_np) = PW_np  'スイッチセット（新構造線）	
                        Kzh.SW(Kzh.np + 6, PW_np) = PW_np  'スイッチセット（新構造線）	

                        '新構造線！！
                        ReDim Preserve Pcw(PW_np)
                        ReDim Preserve Kcw(PW_np)
                        ReDim Preserve Ncw(PW_np)
                        ' Each segment is its own group, filled by kind kt + 2, keyed to the pile
                        ' by Kcw k + 1 and selectable with the same Ncw rule as the body.
                        Pcw(PW_np) = TgtLenS(k).kt(ttt - 1) + 2          '===========================  養生杭
                        Kcw(PW_np) = k + 1
                        Select Case Hoko
                            Case 0
                                Ncw(PW_np) = k
                            Case Else
                                If K_Index < 0 Then
                                    Ncw(PW_np) = Index + 1
                                Else
                                    If k = (K_Index + 1) Then
                                        Ncw(PW_np) = (Index + 1)
                                    Else
                                        Ncw(PW_np) = 0
                                    End If
                                End If
                        End Select
                        PW_np = PW_np + 1

                        Kzh.np = Kzh.np + 7

                    Next
                End If
            End If

            ' Hky part when SWHK is nonzero: points 1 and 4 lie HakiX and Ba along the axis from
            ' (Jobu_Dw axis X, Jobu_Dw), with ±HakiL offsets. The top link has SW 4 and the bottom
            ' link SW 5, so Mk_Pir_Disp labels them with the Y of points 1 and 4.
            If SWHK(k) <> 0 Then

                Kzh.X(Kzh.np + 1) = xspA + HakiX(k) * System.Math.Cos(In_Angle(k))
                Kzh.Y(Kzh.np + 1) = yspA + HakiX(k) * System.Math.Sin(In_Angle(k))

                hh = funCal_vrt(xe, ye, Kzh.X(Kzh.np + 1), Kzh.Y(Kzh.np + 1), -HakiL(k), Kzh.X(Kzh.np + 2), Kzh.Y(Kzh.np + 2))
                hh = funCal_vrt(xe, ye, Kzh.X(Kzh.np + 1), Kzh.Y(Kzh.np + 1), HakiL(k), Kzh.X(Kzh.np + 3), Kzh.Y(Kzh.np + 3))

                Kln.ps(L) = Kzh.np + 2     'Link START !!
                Kln.pe(L) = Kzh.np + 3
                Kln.tp(L) = 0
                Kln.SW(L) = 4  '　ここだけが、３じゃない．＝＞　修正済み  modify 02/12/05
                L = L + 1

                Kzh.X(Kzh.np + 4) = xspA + Ba(k) * System.Math.Cos(In_Angle(k))
                Kzh.Y(Kzh.np + 4) = yspA + Ba(k) * System.Math.Sin(In_Angle(k))

                ' The bottom pair is computed in the opposite sign order to the top (+ before -).
                ' The group's vertices in index order, 2, 3, 5, 6, therefore already go round the
                ' rectangle, and Pcw above 5 gets no vertex swap.
                hh = funCal_vrt(xe, ye, Kzh.X(Kzh.np + 4), Kzh.Y(Kzh.np + 4), HakiL(k), Kzh.X(Kzh.np + 5), Kzh.Y(Kzh.np + 5))
                hh = funCal_vrt(xe, ye, Kzh.X(Kzh.np + 4), Kzh.Y(Kzh.np + 4), -HakiL(k), Kzh.X(Kzh.np + 6), Kzh.Y(Kzh.np + 6))

                Kln.ps(L) = Kzh.np + 5     'Link START !!
                Kln.pe(L) = Kzh.np + 6
                Kln.tp(L) = 0
                Kln.SW(L) = 5  '  fourth lain     modify 02/12/05 　　　7ならない！！　要注意        'add 080801
                L = L + 1
                Kln.ps(L) = Kzh.np + 2     'Link START !!          'add 080801
                Kln.pe(L) = Kzh.np + 6          'add 080801
                Kln.tp(L) = 0         'add 080801
                Kln.SW(L) = 0     '  third lain    change 080801
                L = L + 1
                Kln.ps(L) = Kzh.np + 3     'Link START !!          'add 080801
                Kln.pe(L) = Kzh.np + 5          'add 080801
                Kln.tp(L) = 0         'add 080801
                Kln.SW(L) = 0     '  third lain    change 080801
                L = L + 1


                Kzh.SW(Kzh.np + 2, PW_np) = PW_np  'スイッチセット（新構造線）	
                Kzh.SW(Kzh.np + 3, PW_np) = PW_np  'スイッチセット（新構造線）	
                Kzh.SW(Kzh.np + 5, PW_np) = PW_np  'スイッチセット（新構造線）	
                Kzh.SW(Kzh.np + 6, PW_np) = PW_np  'スイッチセット（新構造線）	

                '新構造線！！
                ReDim Preserve Pcw(PW_np)
                ReDim Preserve Kcw(PW_np)
                ReDim Preserve Ncw(PW_np)

                ' Pcw SWHK + 10 picks the brush. Ncw adds 100 to the pile code, so only
                ' Mk_Pir_Disp's P_Index 1 path highlights this part.
                Pcw(PW_np) = SWHK(k) + 10                    'HK NUMBER
                Select Case Hoko
                    Case 0
                        Ncw(PW_np) = (k + 100)
                    Case Else
                        If K_Index < 0 Then
                            Ncw(PW_np) = (Index + 1 + 100)
                        Else
                            If k = (K_Index + 1) Then
                                Ncw(PW_np) = (Index + 1 + 100)
                            Else
                                Ncw(PW_np) = 0
                            End If
                        End If
                End Select
                PW_np = PW_np + 1                                  'jgp
                Kzh.np = Kzh.np + 7
            End If

        Next
        ' Kln.nl is set only after every pile, so the link count covers all pile parts.
        Kln.nl = L

        ' Front-view posts: for each PST(1) row, and each of its two piles whose Sykn FLG is
        ' nonzero, a post band is added between P_Hyko(0) and P_Hyko(1) along that pile's axis.
        ' Its half width is Kei / 1000 / 2. It is labelled top and bottom through SW 4 and 5,
        ' filled with Pcw 13 and coded 300 + Dan.
        If Hoko = 0 Then
            m = 1               'ポスト列数

            If Blgdata.KuiSun.KuiHky <> 0 Then          '板付き杭を描画するかどうか
                If Include_PST.KST.PST.Length >= 2 Then
                    If (Include_PST.KST.PST(m).Num <> 0) Then
                        For Dan = 1 To Include_PST.KST.PST(m).Num
                            k = 0
                            If Include_PST.KST.PST(m).Stt(Dan).Sykn(k).FLG <> 0 Then   '１番目　ポスト杭が無い
                                kui_d = Include_PST.KST.PST(m).Stt(Dan).Kui_Nb(k) + 1
                                Kui_X = KuiPos(kui_d) - KZT(kui_d) * System.Math.Cos(In_Angle(kui_d) - PI)
                                If Blgdata.Kihon.S_Syurui = 1 Then
                                    qYsa = KuiPos(kui_d) * Blgdata.Jobuko.RC.Epron / 100
                                End If

                                If Blgdata.Kihon.S_Syurui = 1 Then
                                    If Hoko = 0 Then
                                        Kui_Y = Blgdata.Kihon.Jobu_Dw
                                    Else
                                        Kui_Y = Blgdata.Kihon.Jobu_Dw
                                    End If
                                Else
                                    Kui_Y = Blgdata.Kihon.Jobu_Dw
                                End If

                                ' McLength is KZT * cos(Keisya), which equals h. (Kui_X, Kui_Y +
                                ' McLength) is the reference point that gives funCal_vrt its
                                ' direction. Example: h 1 at Keisya 10 gives KZT 1.015 and
                                ' McLength 1.
                                McLength = KZT(kui_d) * System.Math.Cos(In_Angle(kui_d) - 3 * PI / 2)   'ポスト杭

                                Pp_High0 = (Blgdata.Kihon.Jobu_Dw - Include_PST.KST.PST(m).Stt(Dan).Sykn(k).P_Hyko(0)) / System.Math.Cos(Pile(CKpNo(KePos)).KRow(kui_d).Kui.Keisya * PI / 180)
                                Pp_High1 = (Blgdata.Kihon.Jobu_Dw - Include_PST.KST.PST(m).Stt(Dan).Sykn(k).P_Hyko(1)) / System.Math.Cos(Pile(CKpNo(KePos)).KRow(kui_d).Kui.Keisya * PI / 180)

                                Kzh.X(Kzh.np + 0) = Kui_X + (Pp_High0 + 0) * System.Math.Cos(In_Angle(kui_d))
                                Kzh.Y(Kzh.np + 0) = Kui_Y + (Pp_High0 + 0) * System.Math.Sin(In_Angle(kui_d))


                                S_Cen = Include_PST.KST.PST(m).Stt(Dan).Sykn(k).Kei / 1000 / 2
                                hh = funCal_vrt(Kui_X, Kui_Y + McLength, Kzh.X(Kzh.np + 0), Kzh.Y(Kzh.np + 0), -S_Cen, Kzh.X(Kzh.np + 1), Kzh.Y(Kzh.np + 1))
                                hh = funCal_vrt(Kui_X, Kui_Y + McLength, Kzh.X(Kzh.np + 0), Kzh.Y(Kzh.np + 0), S_Cen, Kzh.X(Kzh.np + 2), Kzh.Y(Kzh.np + 2))

                                Kln.ps(L) = Kzh.np + 1     'Link START !!
                                Kln.pe(L) = Kzh.np + 2
                                Kln.tp(L) = 0
                                Kln.SW(L) = 4  '　ここだけが、３じゃない．＝＞　修正済み  modify 02/12/05
                                L = L + 1

                                Kzh.X(Kzh.np + 3) = Kui_X + (Pp_High1 + 0) * System.Math.Cos(In_Angle(kui_d))
                                Kzh.Y(Kzh.np + 3) = Kui_Y + (Pp_High1 + 0) * System.Math.Sin(In_Angle(kui_d))

                                hh = funCal_vrt(Kui_X, Kui_Y + McLength, Kzh.X(Kzh.np + 3), Kzh.Y(Kzh.np + 3), S_Cen, Kzh.X(Kzh.np + 4), Kzh.Y(Kzh.np + 4))
                                ' As with Hky, the lower pair is computed + then -, so index order
                                ' 1, 2, 4, 5 traces the band.
                                hh = funCal_vrt(Kui_X, Kui_Y + McLength, Kzh.X(Kzh.np + 3), Kzh.Y(Kzh.np + 3), -S_Cen, Kzh.X(Kzh.np + 5), Kzh.Y(Kzh.np + 5))

                                Kln.ps(L) = Kzh.np + 4         'Link START !!          'add 080801
                                Kln.pe(L) = Kzh.np + 5              'add 080801
                                Kln.tp(L) = 0             'add 080801
                                Kln.SW(L) = 5  '  fourth lain     modify 02/12/05 　　　7ならない！！　要注意        'add 080801
                                L = L + 1
                                Kln.ps(L) = Kzh.np + 1         'Link START !!          'add 080801
                                Kln.pe(L) = Kzh.np + 5              'add 080801
                                Kln.tp(L) = 0             'add 080801
                                Kln.SW(L) = 0     '  third lain    change 080801
                                L = L + 1
                                Kln.ps(L) = Kzh.np + 2         'Link START !!          'add 080801
                                Kln.pe(L) = Kzh.np + 4              'add 080801
                                Kln.tp(L) = 0             'add 080801
                                Kln.SW(L) = 0     '  third lain    change 080801
                                L = L + 1


                                Kzh.SW(Kzh.np + 1, PW_np) = PW_np  'スイッチセット（新構造線）	
                                Kzh.SW(Kzh.np + 2, PW_np) = PW_np  'スイッチセット（新構造線）	
                                Kzh.SW(Kzh.np + 4, PW_np) = PW_np  'スイッチセット（新構造線）	
                                Kzh.SW(Kzh.np + 5, PW_np) = PW_np  'スイッチセット（新構造線）	

                                '新構造線！！
                                ReDim Preserve Pcw(PW_np)
                                ReDim Preserve Kcw(PW_np)
                                ReDim Preserve Ncw(PW_np)

                                Pcw(PW_np) = 13                    'PST GA
                                Ncw(PW_np) = 300 + Dan
                                PW_np = PW_np + 1                                  'jgp
                                Kzh.np = Kzh.np + 6
                            End If

                            ' The second pile of the row repeats the same steps with Sykn(1) and
                            ' Kui_Nb(1).
                            k = 1

                            If Include_PST.KST.PST(m).Stt(Dan).Sykn(k).FLG <> 0 Then   '２番目　ポスト杭が無い
                                kui_d = Include_PST.KST.PST(m).Stt(Dan).Kui_Nb(k) + 1
                                Kui_X = KuiPos(kui_d) - KZT(kui_d) * System.Math.Cos(In_Angle(kui_d) - PI)
                                If Blgdata.Kihon.S_Syurui = 1 Then
                                    qYsa = KuiPos(kui_d) * Blgdata.Jobuko.RC.Epron / 100
                                End If

                                If Blgdata.Kihon.S_Syurui = 1 Then
                                    If Hoko = 0 Then
                                        Kui_Y = Blgdata.Kihon.Jobu_Dw
                                    Else
                                        Kui_Y = Blgdata.Kihon.Jobu_Dw
                                    End If
                                Else
                                    Kui_Y = Blgdata.Kihon.Jobu_Dw
                                End If

                                McLength = KZT(kui_d) * System.Math.Cos(In_Angle(kui_d) - 3 * PI / 2)   'ポスト杭

                                Pp_High0 = (Blgdata.Kihon.Jobu_Dw - Include_PST.KST.PST(m).Stt(Dan).Sykn(k).P_Hyko(0)) / System.Math.Cos(Pile(CKpNo(KePos)).KRow(kui_d).Kui.Keisya * PI / 180)
                                Pp_High1 = (Blgdata.Kihon.Jobu_Dw - Include_PST.KST.PST(m).Stt(Dan).Sykn(k).P_Hyko(1)) / System.Math.Cos(Pile(CKpNo(KePos)).KRow(kui_d).Kui.Keisya * PI / 180)

                                Kzh.X(Kzh.np + 0) = Kui_X + (Pp_High0 + 0) * System.Math.Cos(In_Angle(kui_d))
                                Kzh.Y(Kzh.np + 0) = Kui_Y + (Pp_High0 + 0) * System.Math.Sin(In_Angle(kui_d))


                                S_Cen = Include_PST.KST.PST(m).Stt(Dan).Sykn(k).Kei / 1000 / 2
                                hh = funCal_vrt(Kui_X, Kui_Y + McLength, Kzh.X(Kzh.np + 0), Kzh.Y(Kzh.np + 0), -S_Cen, Kzh.X(Kzh.np + 1), Kzh.Y(Kzh.np + 1))
                                hh = funCal_vrt(Kui_X, Kui_Y + McLength, Kzh.X(Kzh.np + 0), Kzh.Y(Kzh.np + 0), S_Cen, Kzh.X(Kzh.np + 2), Kzh.Y(Kzh.np + 2))

                                Kln.ps(L) = Kzh.np + 1     'Link START !!
                                Kln.pe(L) = Kzh.np + 2
                                Kln.tp(L) = 0
                                Kln.SW(L) = 4  '　ここだけが、３じゃない．＝＞　修正済み  modify 02/12/05
                                L = L + 1

                                Kzh.X(Kzh.np + 3) = Kui_X + (Pp_High1 + 0) * System.Math.Cos(In_Angle(kui_d))
                                Kzh.Y(Kzh.np + 3) = Kui_Y + (Pp_High1 + 0) * System.Math.Sin(In_Angle(kui_d))

                                hh = funCal_vrt(Kui_X, Kui_Y + McLength, Kzh.X(Kzh.np + 3), Kzh.Y(Kzh.np + 3), S_Cen, Kzh.X(Kzh.np + 4), Kzh.Y(Kzh.np + 4))
                                hh = funCal_vrt(Kui_X, Kui_Y + McLength, Kzh.X(Kzh.np + 3), Kzh.Y(Kzh.np + 3), -S_Cen, Kzh.X(Kzh.np + 5), Kzh.Y(Kzh.np + 5))

                                Kln.ps(L) = Kzh.np + 4         'Link START !!          'add 080801
                                Kln.pe(L) = Kzh.np + 5              'add 080801
                                Kln.tp(L) = 0             'add 080801
                                Kln.SW(L) = 5  '  fourth lain     modify 02/12/05 　　　7ならない！！　要注意        'add 080801
                                L = L + 1
                                Kln.ps(L) = Kzh.np + 1         'Link START !!          'add 080801
                                Kln.pe(L) = Kzh.np + 5              'add 080801
                                Kln.tp(L) = 0             'add 080801
                                Kln.SW(L) = 0     '  third lain    change 080801
                                L = L + 1
                                Kln.ps(L) = Kzh.np + 2         'Link START !!          'add 080801
                                Kln.pe(L) = Kzh.np + 4              'add 080801
                                Kln.tp(L) = 0             'add 080801
                                Kln.SW(L) = 0     '  third lain    change 080801
                                L = L + 1

                                Kzh.SW(Kzh.np + 1, PW_np) = PW_np  'スイッチセット（新構造線）	
                                Kzh.SW(Kzh.np + 2, PW_np) = PW_np  'スイッチセット（新構造線）	
                                Kzh.SW(Kzh.np + 4, PW_np) = PW_np  'スイッチセット（新構造線）	
                                Kzh.SW(Kzh.np + 5, PW_np) = PW_np  'スイッチセット（新構造線）	

                                '新構造線！！
                                ReDim Preserve Pcw(PW_np)
                                ReDim Preserve Kcw(PW_np)
                                ReDim Preserve Ncw(PW_np)
                                Pcw(PW_np) = 13          '=========================== PST GA
                                Ncw(PW_np) = 300 + Dan
                                PW_np = PW_np + 1                           'jgp
                                Kzh.np = Kzh.np + 6
                            End If

                        Next

                        Kln.nl = L


                    End If
                End If

            End If


        End If


        ' Success returns 0. The label is the jump target of the missing-data exit, which returns
        ' 1.
        ret = 0
MK_PIR2:
        MK_Pir_xy = ret

    End Function


    '***** X,Y形状最大,最少を求める
    Sub MK_PIR_MIN_MAX(ByVal SW As Integer)
        ' Only link end points are scanned, so a point no link uses does not widen the bounds. SW
        ' 3 label links never count, and SW 1 additionally drops category 1 links so the bounds
        ' match a display that hides them.
        Dim i As Integer

        ' ±999.9 are starting sentinels. If no link qualifies, each value still at its sentinel
        ' falls back to 0 or 10, giving a 0 to 10 window.
        x_min = 999.9
        x_max = -999.9
        y_min = 999.9
        y_max = -999.9

        For i = 0 To (Kln.nl - 1)
            If (Kln.SW(i) <> 3 And Not (SW = 1 And Kln.SW(i) = 1)) Then
                If (Kzh.X(Kln.ps(i)) < x_min) Then x_min = Kzh.X(Kln.ps(i))
                If (Kzh.X(Kln.ps(i)) > x_max) Then x_max = Kzh.X(Kln.ps(i))
                If (Kzh.Y(Kln.ps(i)) < y_min) Then y_min = Kzh.Y(Kln.ps(i))
                If (Kzh.Y(Kln.ps(i)) > y_max) Then y_max = Kzh.Y(Kln.ps(i))
                If (Kzh.X(Kln.pe(i)) < x_min) Then x_min = Kzh.X(Kln.pe(i))
                If (Kzh.X(Kln.pe(i)) > x_max) Then x_max = Kzh.X(Kln.pe(i))
                If (Kzh.Y(Kln.pe(i)) < y_min) Then y_min = Kzh.Y(Kln.pe(i))
                If (Kzh.Y(Kln.pe(i)) > y_max) Then y_max = Kzh.Y(Kln.pe(i))
            End If
        Next

        If (x_min = 999.9) Then x_min = 0
        If (x_max = -999.9) Then x_max = 10
        If (y_min = 999.9) Then y_min = 0
        If (y_max = -999.9) Then y_max = 10

        '**** X,Y MAX, MIN にマージンを加える	

        Dim x1 As Double, y1 As Double, x2 As Double, y2 As Double
        ' A span under 10 gets a margin of 1 unit on each side, otherwise 10 percent. For example,
        ' x 2 to 50 becomes -2.8 to 54.8, and y 0 to 5 becomes -1 to 6.
        If (x_max - x_min < 10) Then
            x2 = x_max + 1
            x1 = x_min - 1
        Else
            x2 = x_max + (x_max - x_min) * 0.1
            x1 = x_min - (x_max - x_min) * 0.1
        End If

        If (y_max - y_min < 10) Then
            y2 = y_max + 1
            y1 = y_min - 1
        Else
            y2 = y_max + (y_max - y_min) * 0.1
            y1 = y_min - (y_max - y_min) * 0.1
        End If

        x_min = x1
        y_min = y1
        x_max = x2
        y_max = y2

    End Sub


    '*****************************************************
    '***** 描画座標、スケール設定
    Sub Mk_Pir_Scl()
        ' Chooses the scale so that the whole window fits, then widens the looser axis about its
        ' centre to match the picture's aspect. The window then exactly fills zx_max - zx_min by
        ' zy_max - zy_min pixels.
        Dim Sy As Double, Sx As Double
        Dim Cy As Double, Cx As Double

        Sx = zx_max - zx_min
        Sy = zy_max - zy_min
        Cx = x_max - x_min
        Cy = y_max - y_min

        Dim sy2 As Double, sx2 As Double
        ' sy2 and sx2 are pixels per unit across and down; the smaller one wins. Example: a 400 by
        ' 300 picture with window 0..20 by 0..10 gives 20 and 30, so z_scl is 20 and y widens to
        ' -2.5..12.5 while x stays 0..20. The margins from MK_PIR_MIN_MAX keep both spans above
        ' zero.
        sy2 = Sx / Cx
        sx2 = Sy / Cy
        If (sy2 < sx2) Then
            z_scl = sy2
        Else
            z_scl = sx2
        End If


        Cx = (x_min + x_max) / 2
        Cy = (y_min + y_max) / 2

        x_min = Cx - Sx / z_scl / 2
        y_min = Cy - Sy / z_scl / 2
        x_max = Cx + Sx / z_scl / 2
        y_max = Cy + Sy / z_scl / 2
    End Sub

    '*****************************************************	
    '*****形状描画	
    Sub Mk_Pir_Disp(ByVal SW As Integer, ByVal Pic_bm As Graphics, ByVal Hoko As Integer, _
                    ByVal C_Index As Integer, ByVal P_Index As Integer, ByVal K_Index As Integer, ByVal K_Flg As Integer)
        ' Paints the current geometry: fills, highlighted selection, links, soil layers and level
        ' marks. SW hides links of category 2 (SW 0) or category 1 (SW 1). C_Index 1 highlights
        ' pile parts whose Ncw equals K_Index (P_Index 0) or K_Index + 100 (P_Index 1) when K_Flg
        ' is nonzero. C_Index 3 highlights the row whose Ncw is K_Index + 300.
        Dim s1 As String
        Dim aX, aY, am, i As Integer
        Dim j, KK As Integer
        Dim pp() As Point
        Dim pp1 As Point
        Dim xx, yy As Double
        Dim xs, ys, xe, ye As Double
        Dim zz1 As Integer
        Dim zz3 As Integer
        Dim pzs, gzs, pzf, gzf As Integer
        Dim cz, c1 As Integer

        Dim zX(2) As Double
        Dim zY(2) As Double

        Dim zkPKW() As Integer
        Dim zkNKW() As Integer

        ' With no links nothing is painted, not even the background.
        If (Kln.nl > 0) Then

            Dim s2 As String
            s2 = ""

            Dim pnr As Pen = New Pen(Color.White, 1)
            Dim pgr As Pen = New Pen(Color.White, 1)

            '点線　　　ペンの作成　 入力　　White, 幅1　 点線
            pnr.DashStyle = Drawing2D.DashStyle.Dot

            '二点鎖線
            pgr.DashStyle = Drawing2D.DashStyle.DashDot

            '文字
            Dim gPoint As Single = 15           'ギャップ
            Dim gFont As Font = Nothing

            ' Any exception inside this Try stops painting at that point without a message,
            ' leaving whatever was already drawn. The pens and the font are still disposed
            ' afterwards.
            Try

                ' zkPKW and zkNKW redirect soil-data lookups the way CKpNo and CKnNo redirect pile
                ' shapes. They are the identity by default, or all point at Nm_cpy_Dos + 1 when
                ' sw_cpy_Dos is 0.
                ReDim zkPKW(Blgdata.Kihon.KuiCount(0))
                ReDim zkNKW(Blgdata.Kihon.KuiCount(1))

                For i = 0 To zkPKW.Length - 1
                    zkPKW(i) = i
                Next
                For i = 0 To zkNKW.Length - 1
                    zkNKW(i) = i
                Next

                If (Blgdata.sw_cpy_Dos(0) = 0) Then
                    For i = 0 To zkPKW.Length - 1
                        zkPKW(i) = Blgdata.Nm_cpy_Dos(0) + 1
                    Next
                End If
                If (Blgdata.sw_cpy_Dos(1) = 0) Then
                    For i = 0 To zkNKW.Length - 1
                        zkNKW(i) = Blgdata.Nm_cpy_Dos(1) + 1
                    Next
                End If


                gFont = New Font("ＭＳ ゴシック", 11)

                ' Painting starts from a black background.
                Pic_bm.Clear(Color.Black)

                '構造物塗りつぶし
                ReDim Preserve pp(am)
                ' For each group, the vertices are every point i from 0 to Kzh.np whose SW(i,
                ' group) equals the group number, taken in ascending index. MK_Pir_xy orders its
                ' points so that this order yields a usable polygon.
                For zz1 = 1 To PW_np - 1
                    am = 0

                    For i = 0 To (Kzh.np)
                        If (Kzh.SW(i, zz1) = zz1) Then
                            ReDim Preserve pp(am)
                            xx = Kzh.X(i)
                            yy = Kzh.Y(i)
                            aX = CInt(Int((xx - x_min) * z_scl))
                            aY = CInt(Int((y_max - yy) * z_scl))
                            pp(am) = New System.Drawing.Point(aX, aY)
                            am = am + 1
                        End If
                    Next
                    ' Pcw 0 fills DarkGray and 1 fills DimGray.
                    Select Case Pcw(zz1)
                        Case 0, 1
                            If (Pcw(zz1) = 0) Then      '構造物（外枠)＝０
                                Pic_bm.FillPolygon(Brushes.DarkGray, pp, System.Drawing.Drawing2D.FillMode.Winding)
                            ElseIf (Pcw(zz1) = 1) Then
                                Pic_bm.FillPolygon(Brushes.DimGray, pp, System.Drawing.Drawing2D.FillMode.Winding)
                            End If
                        Case 2, 3, 4, 5, 11, 12, 13
                            '********** Junbi 03/06/25 **********
                            If (pp.Length = 2) Then
                                ' A two-point group, such as a HenkaP band, is completed from the
                                ' first earlier group with the same Kcw. Points from that group
                                ' that lie below the first vertex on screen are appended until
                                ' four vertices are collected. If no earlier group matches, the
                                ' search loop ends with i at zz1 and the group's own points are
                                ' scanned.
                                For i = 0 To zz1 - 1
                                    If (Kcw(i) = Kcw(zz1)) Then
                                        Exit For
                                    End If
                                Next
                                zz3 = i

                                For i = 0 To (Kzh.np)
                                    If (Kzh.SW(i, zz3) = zz3) Then
                                        ReDim Preserve pp(am)
                                        xx = Kzh.X(i)
                                        yy = Kzh.Y(i)
                                        aX = CInt(Int((xx - x_min) * z_scl))
                                        aY = CInt(Int((y_max - yy) * z_scl))

                                        If (aY > pp(0).Y) Then
                                            pp(am) = New System.Drawing.Point(aX, aY)
                                            am = am + 1
                                        End If

                                        If (am = 4) Then
                                            Exit For
                                        End If
                                    End If
                                Next

                            End If
                            '********************************

                            If (pp.Length > 3 And (Pcw(zz1) = 2 Or Pcw(zz1) = 3 Or Pcw(zz1) = 4 Or Pcw(zz1) = 5)) Then
                                ' For Pcw 2 to 5 with four or more vertices the third and fourth
                                ' vertices are swapped. This turns the index order of a pile body
                                ' (upper pair, then lower pair on the same sides) into a path
                                ' round the outline.
                                pp1 = pp(2)
                                pp(2) = pp(3)
                                pp(3) = pp1
                            End If
                            If (Pcw(zz1) = 2) Then      'フーチング(コンクリート)=2
                                Pic_bm.FillPolygon(Brushes.DeepSkyBlue, pp, System.Drawing.Drawing2D.FillMode.Winding)
                            ElseIf (Pcw(zz1) = 3) Then      'フーチング(鉄骨)=3
                                Pic_bm.FillPolygon(Brushes.DodgerBlue, pp, System.Drawing.Drawing2D.FillMode.Winding)
                            ElseIf (Pcw(zz1) = 4) Then      '1柱式=4
                                Pic_bm.FillPolygon(Brushes.DarkTurquoise, pp, System.Drawing.Drawing2D.FillMode.Winding)
                            ElseIf (Pcw(zz1) = 5) Then      '2柱式=5
                                Pic_bm.FillPolygon(Brushes.SteelBlue, pp, System.Drawing.Drawing2D.FillMode.Winding)
                            ElseIf (Pcw(zz1) = 11) Then      '擁壁(1柱式) backgray flatnail
                                Pic_bm.FillPolygon(Brushes.DarkGray, pp, System.Drawing.Drawing2D.FillMode.Winding)
                            ElseIf (Pcw(zz1) = 12) Then      '擁壁(2柱式)
                                Pic_bm.FillPolygon(Brushes.BlueViolet, pp, System.Drawing.Drawing2D.FillMode.Winding)
                            ElseIf (Pcw(zz1) = 13) Then      '防護柵（PST)
                                Pic_bm.FillPolygon(Brushes.DarkBlue, pp, System.Drawing.Drawing2D.FillMode.Winding)
                            End If

                    End Select

                Next

                '選択杭の彩色()              '杭 黄色に塗りつぶし


                Select Case C_Index
                    ' Highlighting repeats the same vertex collection for the matching groups and
                    ' refills them yellow over their normal colour.
                    Case 1          '杭

                        Select Case P_Index

                            Case 0
                                If (K_Flg <> 0) Then
                                    For zz1 = 1 To PW_np - 1
                                        If Ncw(zz1) > 0 And Ncw(zz1) < 100 Then
                                            If (Ncw(zz1) = K_Index) Then
                                                am = 0

                                                For i = 0 To (Kzh.np)
                                                    If (Kzh.SW(i, zz1) = zz1) Then
                                                        ReDim Preserve pp(am)
                                                        xx = Kzh.X(i)
                                                        yy = Kzh.Y(i)
                                                        aX = CInt(Int((xx - x_min) * z_scl))
                                                        aY = CInt(Int((y_max - yy) * z_scl))
                                                        pp(am) = New System.Drawing.Point(aX, aY)
                                                        am = am + 1
                                                    End If
                                                Next

                                                Select Case Pcw(zz1)
                                                    Case 2, 3, 4, 5, 11, 12, 13
                                                        '********** Junbi 03/06/25 **********
                                                        If (pp.Length = 2) Then
                                                            For i = 0 To zz1 - 1
                                                                If (Kcw(i) = Kcw(zz1)) Then
                                                                    Exit For
                                                                End If
                                                            Next
                                                            zz3 = i

                                                            For i = 0 To (Kzh.np)
                                                                If (Kzh.SW(i, zz3) = zz3) Then
                                                                    ReDim Preserve pp(am)
                                                                    xx = Kzh.X(i)
                                                                    yy = Kzh.Y(i)
                                                                    aX = CInt(Int((xx - x_min) * z_scl))
                                                                    aY = CInt(Int((y_max - yy) * z_scl))

                                                                    If (aY > pp(0).Y) Then
                                                                        pp(am) = New System.Drawing.Point(aX, aY)
                                                                        am = am + 1
                                                                    End If

                                                                    If (am = 4) Then
                                                                        Exit For
                                                                    End If
                                                                End If
                                                            Next

                                                        End If
                                                        '********************************

                                                        If (pp.Length > 3 And (Pcw(zz1) = 2 Or Pcw(zz1) = 3 Or Pcw(zz1) = 4 Or Pcw(zz1) = 5)) Then
                                                            pp1 = pp(2)
                                                            pp(2) = pp(3)
                                                            pp(3) = pp1
                                                        End If
                                                        Pic_bm.FillPolygon(Brushes.Yellow, pp, System.Drawing.Drawing2D.FillMode.Winding)
                                                End Select
                                            End If

                                        End If

                                    Next
                                End If

                            Case 1
                                If (K_Flg <> 0) Then
                                    For zz1 = 1 To PW_np - 1
                                        ' P_Index 1 selects Hky groups, whose Ncw carries the 100
                                        ' offset.
                                        If (Ncw(zz1) - 100 > 0 And Ncw(zz1) - 100 < 100) Then
                                            If (Ncw(zz1) - 100 = K_Index) Then
                                                am = 0

                                                For i = 0 To (Kzh.np)
                                                    If (Kzh.SW(i, zz1) = zz1) Then
                                                        ReDim Preserve pp(am)
                                                        xx = Kzh.X(i)
                                                        yy = Kzh.Y(i)
                                                        aX = CInt(Int((xx - x_min) * z_scl))
                                                        aY = CInt(Int((y_max - yy) * z_scl))
                                                        pp(am) = New System.Drawing.Point(aX, aY)
                                                        am = am + 1
                                                    End If
                                                Next
                                                Select Case Pcw(zz1)
                                                    Case 2, 3, 4, 5, 11, 12, 13
                                                        '********** Junbi 03/06/25 **********
                                                        If (pp.Length = 2) Then
                                                            For i = 0 To zz1 - 1
                                                                If (Kcw(i) = Kcw(zz1)) Then
                                                                    Exit For
                                                                End If
                                                            Next
                                                            zz3 = i

                                                            For i = 0 To (Kzh.np)
                                                                If (Kzh.SW(i, zz3) = zz3) Then
                                                                    ReDim Preserve pp(am)
                                                                    xx = Kzh.X(i)
                                                                    yy = Kzh.Y(i)
                                                                    aX = CInt(Int((xx - x_min) * z_scl))
                                                                    aY = CInt(Int((y_max - yy) * z_scl))

                                                                    If (aY > pp(0).Y) Then
                                                                        pp(am) = New System.Drawing.Point(aX, aY)
                                                                        am = am + 1
                                                                    End If

                                                                    If (am = 4) Then
                                                                        Exit For
                                                                    End If
                                                                End If
                                                            Next

                                                        End If
                                                        '********************************

                                                        If (pp.Length > 3 And (Pcw(zz1) = 2 Or Pcw(zz1) = 3 Or Pcw(zz1) = 4 Or Pcw(zz1) = 5)) Then
                                                            pp1 = pp(2)
                                                            pp(2) = pp(3)
                                                            pp(3) = pp1
                                                        End If
                                                        Pic_bm.FillPolygon(Brushes.Yellow, pp, System.Drawing.Drawing2D.FillMode.Winding)

                                                End Select
                                            End If

                                        End If

                                    Next
                                End If

                        End Select              '### Case 1

                    Case 3          'PST柵


                        Select Case P_Index

                            Case 0, 1

                                '###################################################################################################################

                                For zz1 = 1 To PW_np - 1

                                    ' Plate and post groups carry Ncw 300 + row and are matched
                                    ' against K_Index for both P_Index 0 and 1.
                                    If (Ncw(zz1) - 300 > 0 And Ncw(zz1) - 300 < 100) Then
                                        If (Ncw(zz1) - 300 = K_Index) Then
                                            am = 0

                                            For i = 0 To (Kzh.np)
                                                If (Kzh.SW(i, zz1) = zz1) Then
                                                    ReDim Preserve pp(am)
                                                    xx = Kzh.X(i)
                                                    yy = Kzh.Y(i)
                                                    aX = CInt(Int((xx - x_min) * z_scl))
                                                    aY = CInt(Int((y_max - yy) * z_scl))
                                                    pp(am) = New System.Drawing.Point(aX, aY)
                                                    am = am + 1
                                                End If
                                            Next


                                            Select Case Pcw(zz1)
                                                Case 2, 3, 4, 5, 11, 12, 13

                                                    '********** Junbi 03/06/25 **********
                                                    If (pp.Length = 2) Then
                                                        For i = 0 To zz1 - 1
                                                            If (Kcw(i) = Kcw(zz1)) Then
                                                                Exit For
                                                            End If
                                                        Next
                                                        zz3 = i

                                                        For i = 0 To (Kzh.np)
                                                            If (Kzh.SW(i, zz3) = zz3) Then
                                                                ReDim Preserve pp(am)
                                                                xx = Kzh.X(i)
                                                                yy = Kzh.Y(i)
                                                                aX = CInt(Int((xx - x_min) * z_scl))
                                                                aY = CInt(Int((y_max - yy) * z_scl))

                                                                If (aY > pp(0).Y) Then
                                                                    pp(am) = New System.Drawing.Point(aX, aY)
                                                                    am = am + 1
                                                                End If

                                                                If (am = 4) Then
                                                                    Exit For
                                                                End If
                                                            End If
                                                        Next

                                                    End If
                                                    '********************************


                                                    If (pp.Length > 3 And (Pcw(zz1) = 2 Or Pcw(zz1) = 3 Or Pcw(zz1) = 4 Or Pcw(zz1) = 5)) Then
                                                        pp1 = pp(2)
                                                        pp(2) = pp(3)
                                                        pp(3) = pp1
                                                    End If
                                                    Pic_bm.FillPolygon(Brushes.Yellow, pp, System.Drawing.Drawing2D.FillMode.Winding)

                                            End Select

                                        End If

                                    End If

                                Next

                                '###################################################################################################################

                        End Select
                End Select


                '形状描画（線）
                For j = 0 To (Kln.nl - 1)
                    ' Links are drawn after the fills so outlines sit on top. SW 0 skips category
                    ' 2 and SW 1 skips category 1. A nonzero result from funCal_lsoto against the
                    ' window also skips the link.
                    If (SW = 0 And Kln.SW(j) = 2) Then GoTo 890             'PST walu wo mie kur modify 020314
                    If (SW = 1 And Kln.SW(j) = 1) Then GoTo 890
                    xs = Kzh.X(Kln.ps(j))
                    ys = Kzh.Y(Kln.ps(j))
                    xe = Kzh.X(Kln.pe(j))
                    ye = Kzh.Y(Kln.pe(j))
                    zz1 = funCal_lsoto(xs, ys, xe, ye, x_min, y_min, x_max, y_max)
                    If (zz1 <> 0) Then GoTo 890


                    pzs = CInt(Int((xs - x_min) * z_scl))
                    gzs = CInt(Int((y_max - ys) * z_scl))

                    pzf = CInt(Int((xe - x_min) * z_scl))
                    gzf = CInt(Int((y_max - ye) * z_scl))

                    ' tp 0 is solid white, 2 uses the dotted pen and 3 the dash-dot pen; any other
                    ' tp is not drawn.
                    If (Kln.tp(j) = 0) Then
                        Pic_bm.DrawLine(System.Drawing.Pens.White, pzs, gzs, pzf, gzf)
                    ElseIf (Kln.tp(j) = 2) Then
                        Pic_bm.DrawLine(pnr, pzs, gzs, pzf, gzf)
                    ElseIf (Kln.tp(j) = 3) Then
                        Pic_bm.DrawLine(pgr, pzs, gzs, pzf, gzf)
                    End If
                    '************************************


                    If (Kln.SW(j) = 3) Then         '正面と側面の高さを表示

                        ' Categories 3 and 4 print the Y of the point stored just before the
                        ' link's start, and category 5 the Y of the point two before its end.
                        ' MK_Pir_xy stores the axis point of each labelled pair in exactly that
                        ' slot.
                        s2 = Format(Kzh.Y(Kln.ps(j) - 1), "0.000")

                        Pic_bm.DrawString(s2, gFont, Brushes.White, pzf + gPoint / 2, gzf - gPoint / 2)

                    End If

                    If (Kln.SW(j) = 4) Then         '杭上部本数表示

                        s2 = Format(Kzh.Y(Kln.ps(j) - 1), "0.000")

                        Pic_bm.DrawString(s2, gFont, Brushes.White, pzf + gPoint / 2, gzf - gPoint / 2)

                    End If

                    If (Kln.SW(j) = 5) Then         '杭上部本数表示

                        s2 = Format(Kzh.Y(Kln.pe(j) - 2), "0.000")

                        Pic_bm.DrawString(s2, gFont, Brushes.White, pzs + gPoint / 2, gzf - gPoint / 2)

                    End If


890:            Next


                'RECORD (ポスト杭、PST )

                aX = 1          'ポスト杭

                '一般配筋


                If Hoko = 0 Then     '前後面

                    ' Front-view soil: Draw_Doso_Line first draws the boundary lines for the
                    ' KuiCount(1) piles. Then, for each pile j and each layer aX, the layer's top
                    ' elevation and a property label are printed.
                    Draw_Doso_Line(Blgdata.Kihon.KuiCount(1), KePos, Hoko, Pic_bm)   '杭の浮きをチェックする
                    For j = 1 To Blgdata.Kihon.KuiCount(1)        '内容記載
                        KK = Pile(zkPKW(KePos)).KRow(zkNKW(j)).Doso.Np
                        aX = 1
                        Do While aX <= KK

                            ' The first layer's top is read from Pile(KePos).KRow(j) directly,
                            ' while deeper layers go through zkPKW and zkNKW. The top elevation
                            ' therefore follows each pile even when the other layer data are
                            ' shared.
                            If (aX = 1) Then
                                xx = Pile(KePos).KRow(j).Doso.Hyoko(0 + aX)
                            Else
                                xx = Pile(zkPKW(KePos)).KRow(zkNKW(j)).Doso.Hyoko(0 + aX)
                            End If

                            If (j < Blgdata.Kihon.KuiCount(1)) Then
                                If (aX = 1) Then
                                    yy = Pile(KePos).KRow(j + 1).Doso.Hyoko(aX)
                                Else
                                    yy = Pile(zkPKW(KePos)).KRow(zkNKW(j + 1)).Doso.Hyoko(aX)
                                End If
                            Else
                                yy = xx
                            End If

                            ' zX(0), zX(1) and zX(2) are the X where the layer top crosses the
                            ' previous pile's, this pile's and the next pile's axis segment
                            ' (kzh_np - 1 to kzh_np). On the return codes tested, the segment's
                            ' first point's X is used instead. At the first and last pile the
                            ' missing neighbour becomes pixel 8 or zx_max - 8, flagged by zY =
                            ' -999, and is used as a pixel directly.
                            If (j = 1) Then

                                zX(0) = 8
                                zY(0) = -999
                            Else

                                sw = funCal_ktn(-100, xx, 100, xx, Kzh.X(kzh_np(j - 1) - 1), Kzh.Y(kzh_np(j - 1) - 1), Kzh.X(kzh_np(j - 1)), Kzh.Y(kzh_np(j - 1)), zX(0), zY(0))
                                If (sw = -1 Or sw = 2 Or sw = 3) Then
                                    zX(0) = Kzh.X(kzh_np(j - 1) - 1)
                                    zY(0) = xx
                                End If
                            End If

                            sw = funCal_ktn(-100, xx, 100, xx, Kzh.X(kzh_np(j) - 1), Kzh.Y(kzh_np(j) - 1), Kzh.X(kzh_np(j)), Kzh.Y(kzh_np(j)), zX(1), zY(1))
                            If (sw = -1 Or sw = 2 Or sw = 3) Then
                                zX(1) = Kzh.X(kzh_np(j) - 1)
                            End If


                            If (j = Blgdata.Kihon.KuiCount(1)) Then             'add 080601
                                zX(2) = zx_max - 8
                                zY(2) = -999

                            Else
                                sw = funCal_ktn(-100, yy, 100, yy, Kzh.X(kzh_np(j + 1) - 1), Kzh.Y(kzh_np(j + 1) - 1), Kzh.X(kzh_np(j + 1)), Kzh.Y(kzh_np(j + 1)), zX(2), zY(2))
                                If (sw = -1 Or sw = 3) Then
                                    zX(2) = Kzh.X(kzh_np(j + 1) - 1)
                                    zY(2) = yy
                                End If
                            End If                      'add 080601

                            xs = zX(1)
                            xe = zX(2)
                            pzs = CInt(Int((xs - x_min) * z_scl))
                            gzs = CInt(Int((y_max - xx) * z_scl))
                            If (zY(2) = -999) Then      'add 080601
                                pzf = CInt(zX(2))
                            Else
                                pzf = CInt(Int((xe - x_min) * z_scl))
                            End If


                            gzf = CInt(Int((y_max - yy) * z_scl))

                            xs = (zX(0) + zX(1)) / 2
                            xe = (zX(1) + zX(2)) / 2
                            If (zY(0) = -999) Then      'add 080601
                                pzs = CInt(zX(0))
                            Else
                                pzs = CInt(Int((xs - x_min) * z_scl))
                            End If
                            gzs = CInt(Int((y_max - xx) * z_scl))
                            If (zY(2) = -999) Then      'add 080601
                                pzf = CInt(zX(2))
                            Else
                                pzf = CInt(Int((xe - x_min) * z_scl))
                            End If
                            gzf = CInt(Int((y_max - yy) * z_scl))


                            ' Values at or above 0 are formatted with +0.000 and negative ones
                            ' with 0.000.
                            If (xx < 0) Then
                                s1 = StrTool.ValToStr(xx, "0.000", 7)
                            Else
                                s1 = StrTool.ValToStr(xx, "+0.000", 7)
                            End If

                            pzs = CInt(Int((zX(1) - x_min) * z_scl))

                            Pic_bm.DrawString(s1, gFont, Brushes.White, pzs + gPoint, gzs - gPoint)

                            ' The property label sits midway between this layer's top and the next
                            ' layer's top, or 10 pixels below this top for the last layer.
                            If (aX < Pile(zkPKW(KePos)).KRow(zkNKW(j)).Doso.Np) Then
                                gzf = CInt(Int((y_max - Pile(zkPKW(KePos)).KRow(zkNKW(j)).Doso.Hyoko(aX + 1)) * z_scl))
                                pzs = CInt(gzs / 2 + gzf / 2)
                            Else
                                pzs = gzs + 10
                            End If

                            ' Label text: N alone when C0 is about 0; C and N when SekoHoHo is 2
                            ' and N0 is nonzero; otherwise C alone. A nonzero kz appends +kz Z to
                            ' C. Example: C0 25, kz 1.5 and SekoHoHo 1 give C=25.000+1.500Z, while
                            ' C0 0 and N0 12 give N=12.0.
                            If (Math.Abs(Pile(zkPKW(KePos)).KRow(zkNKW(j)).Doso.C0(aX)) < 0.0001) Then
                                s1 = "N=" & Format(Pile(zkPKW(KePos)).KRow(zkNKW(j)).Doso.N0(aX), "0.0")
                            ElseIf (Blgdata.Cal.SekoHoHo = 2 And Pile(zkPKW(KePos)).KRow(zkNKW(j)).Doso.N0(aX) <> 0) Then
                                If (Math.Abs(Pile(zkPKW(KePos)).KRow(zkNKW(j)).Doso.kz(aX)) < 0.0001) Then
                                    s1 = "C=" & Format(Pile(zkPKW(KePos)).KRow(zkNKW(j)).Doso.C0(aX), "0.000") _
                                                    & " , N=" & Format(Pile(zkPKW(KePos)).KRow(zkNKW(j)).Doso.N0(aX), "0.0")
                                Else
                                    s1 = "C=" & Format(Pile(zkPKW(KePos)).KRow(zkNKW(j)).Doso.C0(aX), "0.000") & _
                                                    "+" & Format(Pile(zkPKW(KePos)).KRow(zkNKW(j)).Doso.kz(aX), "0.000") _
                                                    & "Z , N=" & Format(Pile(zkPKW(KePos)).KRow(zkNKW(j)).Doso.N0(aX), "0.0")
                                End If
                            Else
                                If (Math.Abs(Pile(zkPKW(KePos)).KRow(zkNKW(j)).Doso.kz(aX)) < 0.0001) Then
                                    s1 = "C=" & Format(Pile(zkPKW(KePos)).KRow(zkNKW(j)).Doso.C0(aX), "0.000")
                                Else
                                    s1 = "C=" & Format(Pile(zkPKW(KePos)).KRow(zkNKW(j)).Doso.C0(aX), "0.000") & _
                                                    "+" & Format(Pile(zkPKW(KePos)).KRow(zkNKW(j)).Doso.kz(aX), "0.000") & "Z"
                                End If
                            End If

                            ' For the last pile the label is centred between that pile's lower end
                            ' and the right margin. Otherwise it starts at the midpoint between
                            ' this pile's and the next pile's crossings.
                            If (zY(2) = -999) Then
                                Pic_bm.DrawString(s1, gFont, Brushes.LightGreen, Int((Kzh.X(kzh_np(j)) - x_min) * z_scl) / 2 + (zx_max - 8) / 2, pzs - gPoint / 2)
                            Else
                                Pic_bm.DrawString(s1, gFont, Brushes.LightGreen, pzf, pzs - gPoint / 2)      '82 GRENN ADD 0515 0516 top
                            End If

                            aX = aX + 1
                        Loop
                    Next
                    '************************************************************************************************************************************



                Else                'Yoko  左右面


                    ' The side view repeats the front-view labelling over KuiCount(0) piles with
                    ' the Pile indexes swapped. Its fallback accepts only return codes -1 and 3
                    ' for all three crossings.
                    Draw_Doso_Line(Blgdata.Kihon.KuiCount(0), KePos, Hoko, Pic_bm)   'mass
                    For j = 1 To Blgdata.Kihon.KuiCount(0)
                        KK = Pile(zkPKW(j)).KRow(zkNKW(KePos)).Doso.Np
                        aX = 1
                        Do While aX <= KK
                            If (aX = 1) Then
                                xx = Pile(j).KRow(KePos).Doso.Hyoko(0 + aX)
                            Else
                                xx = Pile(zkPKW(j)).KRow(zkNKW(KePos)).Doso.Hyoko(0 + aX)
                            End If

                            If (j < Blgdata.Kihon.KuiCount(0)) Then
                                If (aX = 1) Then
                                    yy = Pile(j + 1).KRow(KePos).Doso.Hyoko(aX)
                                Else
                                    yy = Pile(zkPKW(j + 1)).KRow(zkNKW(KePos)).Doso.Hyoko(aX)
                                End If
                            Else
                                yy = xx
                            End If

                            If (j = 1) Then

                                zX(0) = 8
                                zY(0) = -999
                            Else

                                sw = funCal_ktn(-100, xx, 100, xx, Kzh.X(kzh_np(j - 1) - 1), Kzh.Y(kzh_np(j - 1) - 1), Kzh.X(kzh_np(j - 1)), Kzh.Y(kzh_np(j - 1)), zX(0), zY(0))
                                If (sw = -1 Or sw = 3) Then
                                    zX(0) = Kzh.X(kzh_np(j - 1) - 1)
                                    zY(0) = xx
                                End If
                            End If

                            sw = funCal_ktn(-100, xx, 100, xx, Kzh.X(kzh_np(j) - 1), Kzh.Y(kzh_np(j) - 1), Kzh.X(kzh_np(j)), Kzh.Y(kzh_np(j)), zX(1), zY(1))
                            If (sw = -1 Or sw = 3) Then
                                zX(1) = Kzh.X(kzh_np(j) - 1)
                            End If


                            If (j = Blgdata.Kihon.KuiCount(0)) Then             'add 080601
                                zX(2) = zx_max - 8
                                zY(2) = -999

                            Else
                                sw = funCal_ktn(-100, yy, 100, yy, Kzh.X(kzh_np(j + 1) - 1), Kzh.Y(kzh_np(j + 1) - 1), Kzh.X(kzh_np(j + 1)), Kzh.Y(kzh_np(j + 1)), zX(2), zY(2))
                                If (sw = -1 Or sw = 3) Then
                                    zX(2) = Kzh.X(kzh_np(j + 1) - 1)
                                    zY(2) = yy
                                End If
                            End If                      'add 080601

                            xs = zX(1)
                            xe = zX(2)
                            pzs = CInt(Int((xs - x_min) * z_scl))
                            gzs = CInt(Int((y_max - xx) * z_scl))
                            If (zY(2) = -999) Then      'add 080601
                                pzf = CInt(zX(2))
                            Else
                                pzf = CInt(Int((xe - x_min) * z_scl))
                            End If

                            gzf = CInt(Int((y_max - yy) * z_scl))

                            xs = (zX(0) + zX(1)) / 2
                            xe = (zX(1) + zX(2)) / 2
                            If (zY(0) = -999) Then      'add 080601
                                pzs = CInt(zX(0))
                            Else
                                pzs = CInt(Int((xs - x_min) * z_scl))
                            End If
                            gzs = CInt(Int((y_max - xx) * z_scl))
                            If (zY(2) = -999) Then      'add 080601
                                pzf = CInt(zX(2))
                            Else
                                pzf = CInt(Int((xe - x_min) * z_scl))
                            End If
                            gzf = CInt(Int((y_max - yy) * z_scl))


                            If (xx < 0) Then
                                s1 = StrTool.ValToStr(xx, "0.000", 7)
                            Else
                                s1 = StrTool.ValToStr(xx, "+0.000", 7)
                            End If

                            pzs = CInt(Int((zX(1) - x_min) * z_scl))

                            Pic_bm.DrawString(s1, gFont, Brushes.White, pzs + gPoint, gzs - gPoint)

                            If (aX < Pile(zkPKW(j)).KRow(zkNKW(KePos)).Doso.Np) Then
                                gzf = CInt(Int((y_max - Pile(zkPKW(j)).KRow(zkNKW(KePos)).Doso.Hyoko(aX + 1)) * z_scl))
                                pzs = CInt(gzs / 2 + gzf / 2)
                            Else
                                pzs = gzs + 10
                            End If

                            If (Math.Abs(Pile(zkPKW(j)).KRow(zkNKW(KePos)).Doso.C0(aX)) < 0.0001) Then
                                s1 = "N=" & Format(Pile(zkPKW(j)).KRow(zkNKW(KePos)).Doso.N0(aX), "0.0")
                            ElseIf (Blgdata.Cal.SekoHoHo = 2 And Pile(zkPKW(j)).KRow(zkNKW(KePos)).Doso.N0(aX) <> 0) Then
                                If (Math.Abs(Pile(zkPKW(j)).KRow(zkNKW(KePos)).Doso.kz(aX)) < 0.0001) Then
                                    s1 = "C=" & Format(Pile(zkPKW(j)).KRow(zkNKW(KePos)).Doso.C0(aX), "0.000") _
                                                    & " , N=" & Format(Pile(zkPKW(j)).KRow(zkNKW(KePos)).Doso.N0(aX), "0.0")
                                Else
                                    s1 = "C=" & Format(Pile(zkPKW(j)).KRow(zkNKW(KePos)).Doso.C0(aX), "0.000") & _
                                                    "+" & Format(Pile(zkPKW(j)).KRow(zkNKW(KePos)).Doso.kz(aX), "0.000") _
                                                    & "Z , N=" & Format(Pile(zkPKW(j)).KRow(zkNKW(KePos)).Doso.N0(aX), "0.0")
                                End If
                            Else
                                If (Math.Abs(Pile(zkPKW(j)).KRow(zkNKW(KePos)).Doso.kz(aX)) < 0.0001) Then
                                    s1 = "C=" & Format(Pile(zkPKW(j)).KRow(zkNKW(KePos)).Doso.C0(aX), "0.000")
                                Else
                                    s1 = "C=" & Format(Pile(zkPKW(j)).KRow(zkNKW(KePos)).Doso.C0(aX), "0.000") & _
                                                    "+" & Format(Pile(zkPKW(j)).KRow(zkNKW(KePos)).Doso.kz(aX), "0.000") & "Z"
                                End If
                            End If

                            If (zY(2) = -999) Then
                                Pic_bm.DrawString(s1, gFont, Brushes.LightGreen, Int((Kzh.X(kzh_np(j)) - x_min) * z_scl) / 2 + (zx_max - 8) / 2, pzs - gPoint / 2)
                            Else
                                Pic_bm.DrawString(s1, gFont, Brushes.LightGreen, pzf, pzs - gPoint / 2)      '82 GRENN ADD 0515 0516 top
                            End If

                            '***********************
                            aX = aX + 1
                        Loop
                    Next
                End If

                '高さ
                gzs = CInt(Int((y_max - Blgdata.Kihon.Jobu_Up) * z_scl))
                ' A short tick at the left edge marks Jobu_Up, with its value printed beside it.
                Pic_bm.DrawLine(System.Drawing.Pens.White, 2, gzs, 2 + (9 * gPoint / 2), gzs)
                If (Blgdata.Kihon.Jobu_Up < 0) Then
                    s1 = StrTool.ValToStr(Blgdata.Kihon.Jobu_Up, "0.000", 7)
                Else
                    s1 = StrTool.ValToStr(Blgdata.Kihon.Jobu_Up, "+0.000", 7)
                End If

                Pic_bm.DrawString(s1, gFont, Brushes.White, 2 + gPoint / 2, gzs - gPoint)

                ' S_Choi is drawn as a cyan line across the whole picture, with its value near the
                ' right end.
                gzs = CInt(Int((y_max - Blgdata.Kihon.S_Choi) * z_scl))

                Pic_bm.DrawLine(System.Drawing.Pens.Cyan, 2, gzs, zx_max - 2, gzs)

                If (Blgdata.Kihon.S_Choi < 0) Then
                    s1 = StrTool.ValToStr(Blgdata.Kihon.S_Choi, "0.000", 7)
                Else
                    s1 = StrTool.ValToStr(Blgdata.Kihon.S_Choi, "+0.000", 7)
                End If

                Pic_bm.DrawString(s1, gFont, Brushes.Cyan, 2 + zx_max - 2 - 60, gzs - gPoint)

                '前面水深、後面水深
                'フーチング中心線を水深としない場合はキチンと入れる modify 02/11/05

                If (Hoko = Blgdata.Kihon.Suishin_HK) Then
                    ' Only in the view chosen by Suishin_HK: F_Suishin is printed at the left, and
                    ' the mean of F_Suishin and B_Suishin at the right, shifted left by half a gap
                    ' per character so the text ends near the edge.
                    s1 = StrTool.ValToStr(Blgdata.Kihon.F_Suishin, "0.000", 7)
                    yy = Blgdata.Kihon.F_Suishin

                    gzs = CInt(Int((y_max - yy) * z_scl))
                    Pic_bm.DrawString(s1, gFont, Brushes.White, 2 + gPoint / 2, gzs - gPoint)
                    s1 = StrTool.ValToStr((Blgdata.Kihon.F_Suishin + Blgdata.Kihon.B_Suishin) / 2, "0.000", 7)
                    yy = (Blgdata.Kihon.F_Suishin + Blgdata.Kihon.B_Suishin) / 2

                    gzs = CInt(Int((y_max - yy) * z_scl))
                    Pic_bm.DrawString(s1, gFont, Brushes.White, zx_max - 8 - gPoint / 2 * Len(s1), gzs - gPoint)

                End If

                '杭天端
                If (Hoko = 0) Then      'Kui
                    ' Each pile's kzh_np point, the lower end of its axis, is labelled with its Y.
                    ' cz must equal the pile count MK_Pir_xy used for this view.
                    cz = Blgdata.Kihon.KuiCount(1)
                Else
                    cz = Blgdata.Kihon.KuiCount(0)
                End If
                For c1 = 1 To cz
                    xs = Kzh.X(kzh_np(c1))
                    ys = Kzh.Y(kzh_np(c1))
                    pzs = CInt(Int((xs - x_min) * z_scl))
                    gzs = CInt(Int((y_max - ys) * z_scl))
                    s1 = Format(ys, "0.000")
                    Pic_bm.DrawString(s1, gFont, Brushes.White, pzs + gPoint, gzs - gPoint / 2)
                Next


            Catch ex As Exception

            End Try

            'リソース解放
            pnr.Dispose()
            pgr.Dispose()
            If gFont IsNot Nothing Then gFont.Dispose()

        End If                      '####① Kln.nl=0

    End Sub


    '*****************************************************************
    Sub Draw_Doso_Line(ByVal Nk As Integer, ByVal Pos As Integer, ByVal Hoko As Integer, ByVal Pic_bm As Graphics)
        ' Draws the soil layer boundaries. The ground line runs through the first layer tops,
        ' further links join matching layers of neighbouring piles, and the outer piles' layers
        ' are extended to the picture edges. Nk is the pile count and Pos the fixed grid index,
        ' used as in Mk_Pir_Disp.
        Dim i, j, a, c, sw, S_mn, sw1, sw2, zk1, k2 As Integer
        Dim xx, yy As Double
        Dim sx, sy As Double
        Dim gx, gy As Double
        Dim pzs, gzs, pzf, gzf As Integer
        Dim ppx, ppxc As Integer
        Dim ppy, ppyc As Integer

        Dim zp(3) As Single
        Dim zg(3) As Single
        Dim pgxn As Double
        Dim pgyn As Double

        Dim zkPKW() As Integer
        Dim zkNKW() As Integer

        ' Red dotted pen used for every boundary; the ground line segments are also drawn in solid
        ' white underneath it.
        Dim pn As Pen = New Pen(Color.Red)

        'ペンの作成 入力　黒　幅1　　 点線　　　
        pn.DashStyle = Drawing2D.DashStyle.Dot

        '*** STRESS LINE  Slope **************************************************************

        ReDim zkPKW(Blgdata.Kihon.KuiCount(0))
        ReDim zkNKW(Blgdata.Kihon.KuiCount(1))

        Try
            For i = 0 To zkPKW.Length - 1
                zkPKW(i) = i
            Next
            For i = 0 To zkNKW.Length - 1
                zkNKW(i) = i
            Next

            If (Blgdata.sw_cpy_Dos(0) = 0) Then
                For i = 0 To zkPKW.Length - 1
                    zkPKW(i) = Blgdata.Nm_cpy_Dos(0) + 1
                Next
            End If

            If (Blgdata.sw_cpy_Dos(1) = 0) Then
                For i = 0 To zkNKW.Length - 1
                    zkNKW(i) = Blgdata.Nm_cpy_Dos(1) + 1
                Next
            End If

            '***************

            '定数設定
            ReDim Dsl(Nk)

            ' Dsl is rebuilt for piles 0 to Nk, each with 31 zeroed slots; rows are used from 1.
            For j = 0 To Nk
                Dsl(j).Initialize()
            Next

            'データ設定
            c = 0
            ' Layer tops, properties and counts are copied per pile. As in Mk_Pir_Disp, the first
            ' layer's top bypasses the sharing maps.
            If (Hoko = 0) Then

                For j = 1 To Nk 'A04 Kui count de moyou
                    Dsl(j).np = Pile(zkPKW(Pos)).KRow(zkNKW(j)).Doso.Np
                    If (c < Dsl(j).np) Then
                        c = Dsl(j).np
                    End If
                    For i = 1 To Pile(zkPKW(Pos)).KRow(zkNKW(j)).Doso.Np
                        If (i = 1) Then
                            Dsl(j).hk(i) = Pile(Pos).KRow(j).Doso.Hyoko(i)
                        Else
                            Dsl(j).hk(i) = Pile(zkPKW(Pos)).KRow(zkNKW(j)).Doso.Hyoko(i)
                        End If
                        Dsl(j).n(i) = Pile(zkPKW(Pos)).KRow(zkNKW(j)).Doso.N0(i)
                        Dsl(j).C0(i) = Pile(zkPKW(Pos)).KRow(zkNKW(j)).Doso.C0(i)
                        Dsl(j).kz(i) = Pile(zkPKW(Pos)).KRow(zkNKW(j)).Doso.kz(i)

                        Dsl(j).KH(i) = Pile(zkPKW(Pos)).KRow(zkNKW(j)).Doso.KH(i)
                        Dsl(j).E0(i) = Pile(zkPKW(Pos)).KRow(zkNKW(j)).Doso.E0(i)
                        Dsl(j).KC(i) = Pile(zkPKW(Pos)).KRow(zkNKW(j)).Doso.khCal(i)
                        Dsl(j).kj(i) = Pile(zkPKW(Pos)).KRow(zkNKW(j)).Doso.CKjun(i)

                        Dsl(j).SW(i) = 0

                    Next
                    ' Rows past the last layer up to 20 get an elevation 2 below the pile's kzh_np
                    ' point. A link to row np + 1 or np + 2 within that range therefore reaches
                    ' below the pile; rows 21 to 30 stay 0.
                    For i = Dsl(j).np + 1 To 20
                        Dsl(j).hk(i) = Kzh.Y(kzh_np(j)) - 2

                    Next
                Next
            Else

                For j = 1 To Nk 'A04 Kui count de moyou
                    Dsl(j).np = Pile(zkPKW(j)).KRow(zkNKW(Pos)).Doso.Np
                    If (c < Dsl(j).np) Then
                        c = Dsl(j).np
                    End If
                    For i = 1 To Pile(zkPKW(j)).KRow(zkNKW(Pos)).Doso.Np
                        If (i = 1) Then
                            Dsl(j).hk(i) = Pile(j).KRow(Pos).Doso.Hyoko(i)
                        Else
                            Dsl(j).hk(i) = Pile(zkPKW(j)).KRow(zkNKW(Pos)).Doso.Hyoko(i)
                        End If
                        Dsl(j).n(i) = Pile(zkPKW(j)).KRow(zkNKW(Pos)).Doso.N0(i)
                        Dsl(j).C0(i) = Pile(zkPKW(j)).KRow(zkNKW(Pos)).Doso.C0(i)
                        Dsl(j).kz(i) = Pile(zkPKW(j)).KRow(zkNKW(Pos)).Doso.kz(i)

                        Dsl(j).KH(i) = Pile(zkPKW(j)).KRow(zkNKW(Pos)).Doso.KH(i)
                        Dsl(j).E0(i) = Pile(zkPKW(j)).KRow(zkNKW(Pos)).Doso.E0(i)
                        Dsl(j).KC(i) = Pile(zkPKW(j)).KRow(zkNKW(Pos)).Doso.khCal(i)
                        Dsl(j).kj(i) = Pile(zkPKW(j)).KRow(zkNKW(Pos)).Doso.CKjun(i)
                        Dsl(j).SW(i) = 0

                    Next
                    For i = Dsl(j).np + 1 To 20
                        Dsl(j).hk(i) = Kzh.Y(kzh_np(j)) - 2

                    Next

                Next
            End If


            '矢板X座標
            If (Nk = 1) Then
                ' With a single pile there is no neighbour pass to fill X, so every layer's
                ' crossing is computed here.
                For i = 1 To Dsl(Nk).np
                    xx = Dsl(Nk).hk(i)
                    sw = funCal_ktn(-100, xx, 100, xx, Kzh.X(kzh_np(Nk) - 1), Kzh.Y(kzh_np(Nk) - 1), Kzh.X(kzh_np(Nk)), Kzh.Y(kzh_np(Nk)), sx, sy)
                    If (sw = -1 Or sw = 2 Or sw = 3) Then
                        gx = Kzh.X(kzh_np(Nk) - 1)
                    Else
                        gx = sx
                    End If
                    Dsl(Nk).X(i) = gx
                Next
            End If


            '********************************

            '*** STRESS LINE Set Scale **************************************
            If (Hoko = Blgdata.Kihon.Suishin_HK) Then
                ' Ground line in the Suishin_HK view: the break points are KobaiPos(0) at
                ' F_Suishin and KobaiPos(1) at the mean of F_Suishin and B_Suishin, ordered left
                ' to right by the sign test. zp and zg hold four screen points: left edge, first
                ' break, second break, right edge, each edge at its neighbour's height.
                If (Math.Sign(Blgdata.Kihon.KobaiPos(1) - Blgdata.Kihon.KobaiPos(0)) >= 0) Then
                    gx = Blgdata.Kihon.KobaiPos(0)
                    gy = Blgdata.Kihon.F_Suishin
                    sx = Blgdata.Kihon.KobaiPos(1)
                    sy = (Blgdata.Kihon.F_Suishin + Blgdata.Kihon.B_Suishin) / 2

                Else
                    gx = Blgdata.Kihon.KobaiPos(1)
                    gy = (Blgdata.Kihon.F_Suishin + Blgdata.Kihon.B_Suishin) / 2
                    sx = Blgdata.Kihon.KobaiPos(0)
                    sy = Blgdata.Kihon.F_Suishin

                End If
                zp(1) = Int((gx - x_min) * z_scl)
                zg(1) = Int((y_max - gy) * z_scl)
                zp(2) = Int((sx - x_min) * z_scl)
                zg(2) = Int((y_max - sy) * z_scl)
                zp(0) = 2                   'modify 03/xx/xx
                zg(0) = zg(1)               'modify 03/xx/xx
                zp(3) = zx_max - 2          'modify 03/xx/xx
                zg(3) = zg(2)               'modify 03/xx/xx

                ' When both breaks share one X, the second break moves to the right edge.
                If (gx = sx) Then       'modify 03/01/20
                    zp(2) = zx_max - 2
                End If

                ' The first break in world units is kept for the right-end logic below.
                pgxn = gx
                pgyn = gy

            Else

                ' In other views the ground line runs level from the left edge at pile 1's first
                ' layer top to the right edge at pile Nk's, with Suishin_HK choosing which Pile
                ' index is fixed.
                If (Blgdata.Kihon.Suishin_HK = 0) Then  '----------
                    gy = Pile(1).KRow(Pos).Doso.Hyoko(1)
                Else
                    gy = Pile(Pos).KRow(1).Doso.Hyoko(1)

                End If
                a = 0

                Do While (a <= 1)

                    zg(a) = Int((y_max - gy) * z_scl)
                    a = a + 1
                Loop

                If (Blgdata.Kihon.Suishin_HK = 0) Then
                    sy = Pile(Nk).KRow(Pos).Doso.Hyoko(1)
                Else
                    sy = Pile(Pos).KRow(Nk).Doso.Hyoko(1)

                End If
                a = 2
                Do While (a <= 3)
                    zg(a) = Int((y_max - sy) * z_scl)
                    a = a + 1
                Loop

                '*** STRESS LINE Draw
                zp(0) = 2
                zp(1) = 2
                zp(2) = zx_max - 2
                zp(3) = zx_max - 2
            End If

            '*** Stress Main

            S_mn = 1

            ' Between each pair of neighbouring piles, the first layer's crossings are joined,
            ' bending through any break whose screen X lies strictly between them. The crossings
            ' are stored in Dsl X(1) for later links. Each segment is drawn in white and then with
            ' the red dotted pen.
            For i = 1 To Nk - 1


                xx = Dsl(i).hk(S_mn)

                sw = funCal_ktn(-100, xx, 100, xx, Kzh.X(kzh_np(i) - 1), Kzh.Y(kzh_np(i) - 1), Kzh.X(kzh_np(i)), Kzh.Y(kzh_np(i)), sx, sy)
                If (sw = -1 Or sw = 2 Or sw = 3) Then
                    gx = Kzh.X(kzh_np(i) - 1)
                Else
                    gx = sx
                End If
                Dsl(i).X(S_mn) = gx

                pzs = CInt(Int((gx - x_min) * z_scl))
                gzs = CInt(Int((y_max - xx) * z_scl))

                xx = Dsl(i + 1).hk(S_mn)
                sw = funCal_ktn(-100, xx, 100, xx, Kzh.X(kzh_np(i + 1) - 1), Kzh.Y(kzh_np(i + 1) - 1), Kzh.X(kzh_np(i + 1)), Kzh.Y(kzh_np(i + 1)), sx, sy)
                If (sw = -1 Or sw = 2 Or sw = 3) Then
                    gx = Kzh.X(kzh_np(i + 1) - 1)
                Else
                    gx = sx
                End If
                Dsl(i + 1).X(S_mn) = gx

                pzf = CInt(Int((gx - x_min) * z_scl))
                gzf = CInt(Int((y_max - xx) * z_scl))

                'modify  2005/04/21 
                If (pzs < zp(1) And zp(1) < pzf) Then
                    sw1 = 1
                Else
                    sw1 = 0
                End If
                If (pzs < zp(2) And zp(2) < pzf) Then
                    sw2 = 1
                Else
                    sw2 = 0
                End If

                '********** KOUBAI **********	### START ###
                If (sw1 <> 0 And sw2 <> 0) Then
                    Pic_bm.DrawLine(System.Drawing.Pens.White, pzs, gzs, zp(1), zg(1))  '1-2
                    Pic_bm.DrawLine(System.Drawing.Pens.White, zp(1), zg(1), zp(2), zg(2))  '2-3
                    Pic_bm.DrawLine(System.Drawing.Pens.White, zp(2), zg(2), pzf, gzf)  '3-2 
                    Pic_bm.DrawLine(pn, pzs, gzs, zp(1), zg(1))  '1-2
                    Pic_bm.DrawLine(pn, zp(1), zg(1), zp(2), zg(2))  '2-3
                    Pic_bm.DrawLine(pn, zp(2), zg(2), pzf, gzf)  '3-2 
                Else
                    If (sw1 <> 0 And sw2 = 0) Then
                        Pic_bm.DrawLine(System.Drawing.Pens.White, pzs, gzs, zp(1), zg(1))  '1-2
                        Pic_bm.DrawLine(System.Drawing.Pens.White, zp(1), zg(1), pzf, gzf)  '3-2 
                        Pic_bm.DrawLine(pn, pzs, gzs, zp(1), zg(1))  '1-2
                        Pic_bm.DrawLine(pn, zp(1), zg(1), pzf, gzf)  '3-2 
                    Else
                        If (sw1 = 0 And sw2 <> 0) Then
                            Pic_bm.DrawLine(System.Drawing.Pens.White, pzs, gzs, zp(2), zg(2))  '2-3
                            Pic_bm.DrawLine(System.Drawing.Pens.White, zp(2), zg(2), pzf, gzf)  '3-2 
                            Pic_bm.DrawLine(pn, pzs, gzs, zp(2), zg(2))  '2-3
                            Pic_bm.DrawLine(pn, zp(2), zg(2), pzf, gzf)  '3-2 
                        Else
                            Pic_bm.DrawLine(System.Drawing.Pens.White, pzs, gzs, pzf, gzf)  '3-2 
                            Pic_bm.DrawLine(pn, pzs, gzs, pzf, gzf)  '3-2 
                        End If
                    End If
                End If

            Next

            ' Right end: the last pile's crossing joins the right-edge point, through the second
            ' break when the crossing lies left of it. In the Suishin_HK view, if the first break
            ' lies at or right of that crossing, the line starts from the break instead and
            ' another segment joins the break to the crossing.
            S_mn = Nk           '外線
            pzs = CInt(zp(3))
            gzs = CInt(zg(3))

            pzf = CInt(zp(2))
            gzf = CInt(zg(2))

            sw = 0
            If (Hoko = Blgdata.Kihon.Suishin_HK) Then
                xx = pgxn
                yy = pgyn

                If (xx < Dsl(S_mn).X(1)) Then

                    xx = Dsl(S_mn).X(1)
                    yy = Dsl(S_mn).hk(1)


                Else
                    ppx = CInt(Int((Dsl(S_mn).X(1) - x_min) * z_scl))
                    ppy = CInt(Int((y_max - Dsl(S_mn).hk(1)) * z_scl))

                    sw = 1
                End If
            Else
                xx = Dsl(S_mn).X(1)
                yy = Dsl(S_mn).hk(1)


            End If

            ppxc = CInt(Int((xx - x_min) * z_scl))
            ppyc = CInt(Int((y_max - yy) * z_scl))

            '-------------------
            If (ppxc <= pzf) Then

                Pic_bm.DrawLine(System.Drawing.Pens.White, pzs, gzs, pzf, gzf)  '3-2 
                Pic_bm.DrawLine(System.Drawing.Pens.White, ppxc, ppyc, pzf, gzf)  '3-2 
                Pic_bm.DrawLine(pn, pzs, gzs, pzf, gzf)  '3-2 
                Pic_bm.DrawLine(pn, ppxc, ppyc, pzf, gzf)  '3-2 
                If (sw <> 0) Then

                    Pic_bm.DrawLine(System.Drawing.Pens.White, ppxc, ppyc, ppx, ppy)  '3-G(+A)
                    Pic_bm.DrawLine(pn, ppxc, ppyc, ppx, ppy)  '3-G(+A)

                End If


            Else

                Pic_bm.DrawLine(System.Drawing.Pens.White, ppxc, ppyc, pzs, gzs)  '3-2 
                Pic_bm.DrawLine(pn, ppxc, ppyc, pzs, gzs)  '3-2 
            End If

            '**************
            S_mn = 1
            ' Left end: the first pile's crossing joins the left-edge point, through the first
            ' break when the crossing lies at or right of that break.
            pzs = CInt(zp(1))
            gzs = CInt(zg(1))

            pzf = CInt(zp(0))

            gzf = CInt(zg(0))

            xx = Dsl(S_mn).X(1)
            yy = Dsl(S_mn).hk(1)

            ppxc = CInt(Int((xx - x_min) * z_scl))
            ppyc = CInt(Int((y_max - yy) * z_scl))

            '----------------------------------
            If (ppxc >= pzs) Then

                Pic_bm.DrawLine(System.Drawing.Pens.White, pzs, gzs, pzf, gzf)  '1-7 
                Pic_bm.DrawLine(System.Drawing.Pens.White, pzs, gzs, ppxc, ppyc)  '1-G 
                Pic_bm.DrawLine(pn, pzs, gzs, pzf, gzf)  '1-7 
                Pic_bm.DrawLine(pn, pzs, gzs, ppxc, ppyc)  '1-G 
            Else
                Pic_bm.DrawLine(System.Drawing.Pens.White, pzf, gzf, ppxc, ppyc)  '7-G 
                Pic_bm.DrawLine(pn, pzf, gzf, ppxc, ppyc)  '7-G 
            End If


            '*** USER RECORD 'user record ****************************************************		

            Dim pp1, pp2 As Integer

            ' For each pair of neighbouring piles Kp and Kq, layers are grouped into runs with the
            ' same N, C0 and kz. The runs are matched by a longest common subsequence on those
            ' properties, and dotted links are drawn between the layer tops. DCONN records links
            ' already drawn so none repeats.
            For zk1 = 1 To Nk - 1
                Dim Kp As Integer = zk1
                Dim Kq As Integer = zk1 + 1
                ' X of layers 2 onward is filled for both piles before linking; layer 1 already
                ' has X from the ground line pass.
                pp1 = Dsl(Kp).np
                pp2 = Dsl(Kq).np
                '********** Junbi 03/06/26 **********
                For j = 2 To pp1
                    '++++++++++ 04/07/28 +++++++++++
                    Dsl(Kp).X(j) = Doso_Xpos(Kp, Dsl(Kp).hk(j))
                Next

                For j = 2 To pp2
                    '++++++++++ 04/07/28 +++++++++++
                    Dsl(Kq).X(j) = Doso_Xpos(Kq, Dsl(Kq).hk(j))
                Next

                Dim DDP As New Collections.Generic.List(Of Integer)
                Dim DDQ As New Collections.Generic.List(Of Integer)
                Dim DNP As Integer
                Dim DNQ As Integer
                Dim DTBL(,) As Integer
                Dim DPJ() As Integer
                Dim DQI() As Integer
                Dim DI As Integer
                Dim DJ As Integer
                Dim DK As Integer
                Dim DK2 As Integer
                Dim DCONN(,) As Boolean

                ' DDP and DDQ list the layers that start a run: layer 1, and each layer that
                ' differs from the one above it. Example: properties A, A, B, C, C give run starts
                ' 1, 3 and 4.
                For j = 1 To pp1
                    If (j = 1) Then
                        DDP.Add(j)
                    Else
                        If (Not Doso_SameLayer(Dsl(Kp), j, Dsl(Kp), j - 1)) Then
                            DDP.Add(j)
                        End If
                    End If
                Next
                For j = 1 To pp2
                    If (j = 1) Then
                        DDQ.Add(j)
                    Else
                        If (Not Doso_SameLayer(Dsl(Kq), j, Dsl(Kq), j - 1)) Then
                            DDQ.Add(j)
                        End If
                    End If
                Next
                DNP = DDP.Count
                DNQ = DDQ.Count

                If (Not (DNP = 0 Or DNQ = 0)) Then
                    ' DTBL(i, j) is the length of the longest common subsequence of Kp's runs from
                    ' i on and Kq's runs from j on, filled from the ends; the extra row and column
                    ' stay 0. Example: Kp runs A, B, C against Kq runs A, C give DTBL(0, 0) = 2.
                    ReDim DTBL(DNP, DNQ)

                    For DI = DNP - 1 To 0 Step -1
                        For DJ = DNQ - 1 To 0 Step -1
                            If (Doso_SameLayer(Dsl(Kp), DDP.Item(DI), Dsl(Kq), DDQ.Item(DJ))) Then
                                DTBL(DI, DJ) = DTBL(DI + 1, DJ + 1) + 1
                            Else
                                DTBL(DI, DJ) = System.Math.Max(DTBL(DI + 1, DJ), DTBL(DI, DJ + 1))
                            End If
                        Next
                    Next
                    ReDim DPJ(DNP - 1)
                    ReDim DQI(DNQ - 1)
                    For DI = 0 To DNP - 1
                        DPJ(DI) = -1
                    Next
                    For DJ = 0 To DNQ - 1
                        DQI(DJ) = -1
                    Next
                    ' Walking forward, equal runs are paired; otherwise the side whose skip keeps
                    ' the larger remaining match advances, with ties advancing Kp. This leaves DPJ
                    ' (Kp run to Kq run) and DQI (the reverse), with -1 for unpaired runs. With A,
                    ' B, C against A, C: DPJ = 0, -1, 1 and DQI = 0, 2.
                    DI = 0
                    DJ = 0
                    Do While (DI < DNP And DJ < DNQ)
                        If (Doso_SameLayer(Dsl(Kp), DDP.Item(DI), Dsl(Kq), DDQ.Item(DJ))) Then
                            DPJ(DI) = DJ
                            DQI(DJ) = DI
                            DI = DI + 1
                            DJ = DJ + 1
                        Else
                            If (DTBL(DI + 1, DJ) >= DTBL(DI, DJ + 1)) Then
                                DI = DI + 1
                            Else
                                DJ = DJ + 1
                            End If
                        End If
                    Loop

                    ' DCONN is sized up to rows pp + 2, the highest row any link below can name.
                    ReDim DCONN(pp1 + 2, pp2 + 2)

                    ' A paired run links its first layers. It also links the first layers of the
                    ' next runs when both piles have one and that pairing is consecutive or the
                    ' next Kq run is unpaired. Each deeper layer of the run links to the same
                    ' depth in the other run, or to that run's first layer once the other run is
                    ' shorter.
                    For DI = 0 To DNP - 1
                        Dim DP As Integer = DDP.Item(DI)
                        Dim DPMX As Integer = If(DI < DNP - 1, DDP.Item(DI + 1) - 1, pp1)
                        If (DPJ(DI) >= 0) Then
                            Dim DQ As Integer = DDQ.Item(DPJ(DI))
                            Dim DQMX As Integer = If(DPJ(DI) < DNQ - 1, DDQ.Item(DPJ(DI) + 1) - 1, pp2)
                            Doso_Link(Pic_bm, pn, Kp, DP, Kq, DQ, DCONN)
                            Dim DCANR As Boolean = DI < DNP - 1
                            Dim DCANL As Boolean = DPJ(DI) < DNQ - 1
                            Dim DCONTR As Boolean = DCANL AndAlso DQI(DPJ(DI) + 1) < 0
                            If ((DPMX + 1 <= pp1) And (DQMX + 1 <= pp2)) Then
                                If DCANR AndAlso DCANL AndAlso (DCONTR OrElse DPJ(DI + 1) = DPJ(DI) + 1) Then
                                    Doso_Link(Pic_bm, pn, Kp, DPMX + 1, Kq, DQMX + 1, DCONN)
                                End If
                            End If
                            For DK2 = 1 To (DPMX - DP)
                                Doso_Link(Pic_bm, pn, Kp, DP + DK2, Kq, If(DK2 <= (DQMX - DQ), DQ + DK2, DQ), DCONN)
                            Next
                        Else
                            ' An unpaired Kp run links to DQB: the first layer of the Kq run after
                            ' the last earlier pairing, 1 when there is none, or pp2 + 2 past the
                            ' end. Its top links only when the run above was also unpaired. The
                            ' first run instead links its successor to Kq's top when that
                            ' successor is paired.
                            Dim DQB As Integer = 1
                            For DK = DI - 1 To 0 Step -1
                                If (DPJ(DK) >= 0) Then
                                    DQB = If(DPJ(DK) < DNQ - 1, DDQ.Item(DPJ(DK) + 1), pp2 + 2)
                                    Exit For
                                End If
                            Next

                            If (DI > 0 AndAlso DPJ(DI - 1) < 0) Then
                                Doso_Link(Pic_bm, pn, Kp, DP, Kq, DQB, DCONN)
                            End If
                            If (DI = 0 AndAlso DI < DNP - 1 AndAlso DPJ(DI + 1) >= 0) Then
                                Doso_Link(Pic_bm, pn, Kp, DPMX + 1, Kq, 1, DCONN)
                            End If
                            For DK2 = 1 To (DPMX - DP)
                                Doso_Link(Pic_bm, pn, Kp, DP + DK2, Kq, DQB, DCONN)
                            Next

                        End If
                    Next

                    ' Unpaired Kq runs are handled the same way with DPB, the first Kp layer of
                    ' the next paired run (pp1 + 2 when there is none). The run's top links to it
                    ' only when at least one Kp run lies unpaired between the previous pairing and
                    ' the next.
                    For DJ = 0 To DNQ - 1
                        If (DQI(DJ) < 0) Then
                            Dim DQ As Integer = DDQ.Item(DJ)
                            Dim DQMX As Integer = If(DJ < DNQ - 1, DDQ.Item(DJ + 1) - 1, pp2)
                            Dim DPB As Integer = pp1 + 2
                            For DK = DJ + 1 To DNQ - 1
                                If (DQI(DK) >= 0) Then
                                    DPB = DDP.Item(DQI(DK))
                                    Exit For
                                End If
                            Next

                            If (DJ > 0 AndAlso DQI(DJ - 1) < 0) Then
                                Doso_Link(Pic_bm, pn, Kp, DPB, Kq, DQ, DCONN)
                            End If
                            If (DJ = 0 OrElse DQI(DJ - 1) >= 0) Then
                                If (DPB <= pp1) Then
                                    Dim DKB As Integer = If(DJ = 0, -1, DQI(DJ - 1))
                                    For DK = DJ + 1 To DNQ - 1
                                        If (DQI(DK) >= 0) Then
                                            If (DQI(DK) <= DKB + 1) Then
                                                Exit For
                                            Else
                                                Doso_Link(Pic_bm, pn, Kp, DPB, Kq, DQ, DCONN)
                                                Exit For
                                            End If
                                        End If
                                    Next
                                End If
                            End If
                            For DK2 = 1 To (DQMX - DQ)
                                Doso_Link(Pic_bm, pn, Kp, DPB, Kq, DQ + DK2, DCONN)
                            Next
                        End If
                    Next
                End If

            Next

            ' The last pile's boundaries are extended to the right margin at each row 2 to 30 that
            ' has an X. When X(np + 2) was set by a link past the end, every row is extended from
            ' it. The first pile's boundaries are extended the same way to pixel -999 on the left.
            For k2 = 2 To 30

                yy = Dsl(Nk).hk(k2)
                If (Dsl(Nk).X(k2) <> 0 Or Dsl(Nk).X(Dsl(Nk).np + 2) <> 0) Then
                    If (Dsl(Nk).X(k2) <> 0) Then
                        xx = Dsl(Nk).X(k2)
                    Else
                        xx = Dsl(Nk).X(Dsl(Nk).np + 2)
                    End If
                    pzs = CInt(Int((xx - x_min) * z_scl))
                    gzs = CInt(Int((y_max - yy) * z_scl))
                    pzf = zx_max - 2
                    gzf = gzs
                    Pic_bm.DrawLine(pn, pzs, gzs, pzf, gzf)
                End If

            Next
            For k2 = 2 To 30
                yy = Dsl(1).hk(k2)
                If (Dsl(1).X(k2) <> 0 Or Dsl(1).X(Dsl(1).np + 2) <> 0) Then
                    If (Dsl(1).X(k2) <> 0) Then
                        xx = Dsl(1).X(k2)
                    Else
                        xx = Dsl(1).X(Dsl(1).np + 2)
                    End If
                    pzs = CInt(Int((xx - x_min) * z_scl))
                    gzs = CInt(Int((y_max - yy) * z_scl))
                    pzf = -999
                    gzf = gzs
                    Pic_bm.DrawLine(pn, pzs, gzs, pzf, gzf)
                End If
            Next

        Catch ex As Exception     ' １一般的例外のキャッチ


        End Try
        pn.Dispose()
    End Sub
    ''' <summary>
    ''' Two layers match when N, C0 and kz are exactly equal as Doubles; elevations are not
    ''' compared.
    ''' </summary>
    Private Function Doso_SameLayer(ByVal da As Dos_Data, ByVal la As Integer, ByVal db As Dos_Data, ByVal lb As Integer) As Boolean
        Return (da.n(la) = db.n(lb) And da.C0(la) = db.C0(lb) And da.kz(la) = db.kz(lb))
    End Function
    ''' <summary>
    ''' Returns the X where level y crosses pile Pn's segment from kzh_np(Pn) - 1 to kzh_np(Pn).
    ''' When funCal_ktn reports -1, 2 or 3, it returns that segment's first point's X.
    ''' </summary>
    Private Function Doso_Xpos(ByVal Pn As Integer, ByVal y As Double) As Double
        Dim sx, sy, gx As Double
        Dim sw As Integer
        sw = funCal_ktn(-100, y, 100, y, Kzh.X(kzh_np(Pn) - 1), Kzh.Y(kzh_np(Pn) - 1), Kzh.X(kzh_np(Pn)), Kzh.Y(kzh_np(Pn)), sx, sy)
        If (sw = -1 Or sw = 2 Or sw = 3) Then
            gx = Kzh.X(kzh_np(Pn) - 1)
        Else
            gx = sx
        End If
        Return gx
    End Function
    ''' <summary>
    ''' Draws one link from layer jP's top on pile dP to layer jQ's top on pile dQ. An index below 1
    ''' is ignored, and the pair (1, 1) is left to the ground line code. lnk is shared with the
    ''' caller, since an array passed ByVal still refers to the same elements, so a pair is never
    ''' drawn twice.
    ''' </summary>
    Private Sub Doso_Link(ByVal Pic_bm As Graphics, ByVal LPen As Pen, ByVal dP As Integer, ByVal jP As Integer, ByVal dQ As Integer, ByVal jQ As Integer, ByVal lnk(,) As Boolean)
        Dim jxP As Integer
        Dim jyP As Integer
        Dim jxQ As Integer
        Dim jyQ As Integer
        If (jP >= 1 And jQ >= 1) Then
            If (Not (jP = 1 And jQ = 1)) Then
                If (Not lnk(jP, jQ)) Then
                    lnk(jP, jQ) = True
                    ' An X of 0 means not yet computed, so it is filled once from Doso_Xpos and
                    ' reused afterwards.
                    If (Dsl(dP).X(jP) = 0) Then
                        Dsl(dP).X(jP) = Doso_Xpos(dP, Dsl(dP).hk(jP))
                    End If
                    If (Dsl(dQ).X(jQ) = 0) Then
                        Dsl(dQ).X(jQ) = Doso_Xpos(dQ, Dsl(dQ).hk(jQ))
                    End If

                    jxP = CInt(Int((Dsl(dP).X(jP) - x_min) * z_scl))
                    jyP = CInt(Int((y_max - Dsl(dP).hk(jP)) * z_scl))
                    jxQ = CInt(Int((Dsl(dQ).X(jQ) - x_min) * z_scl))
                    jyQ = CInt(Int((y_max - Dsl(dQ).hk(jQ)) * z_scl))
                    Pic_bm.DrawLine(LPen, jxP, jyP, jxQ, jyQ)
                End If
            End If
        End If
    End Sub

    '***** 拡大表示
    Sub Big_Disp(ByVal gxa As Integer, ByVal gya As Integer, ByVal gxb As Integer, ByVal gyb As Integer, ByVal Pic_gm As PictureBox)
        ' Zooms to the box dragged between two pixel points. The points are converted to world
        ' units, and the window becomes their box plus a margin of 0.1 (span under 10) or 1
        ' percent. Mk_Pir_Scl then refits the window to the picture's aspect.
        Dim xa, ya, xb, yb As Double
        Dim x1, y1, x2, y2 As Double

        If (z_scl <= 0) Then Exit Sub

        xa = (CDbl(gxa) - zx_min) / z_scl + x_min
        ya = -(CDbl(gya) - zy_min) / z_scl + y_max
        xb = (CDbl(gxb) - zx_min) / z_scl + x_min
        yb = -(CDbl(gyb) - zy_min) / z_scl + y_max

        ' A box under 0.3 world units in either direction is ignored, so a click without a drag
        ' changes nothing.
        If (Math.Abs(xa - xb) < 0.3 Or Math.Abs(ya - yb) < 0.3) Then Exit Sub

        If (xa < xb) Then
            x_max = xb
            x_min = xa
        Else
            x_max = xa
            x_min = xb
        End If
        If (ya < yb) Then
            y_max = yb
            y_min = ya
        Else
            y_max = ya
            y_min = yb
        End If

        If (x_max - x_min < 10) Then
            x2 = x_max + 0.1
            x1 = x_min - 0.1
        Else
            x2 = x_max + (x_max - x_min) * 0.01
            x1 = x_min - (x_max - x_min) * 0.01
        End If

        If (y_max - y_min < 10) Then
            y2 = y_max + 0.1
            y1 = y_min - 0.1
        Else
            y2 = y_max + (y_max - y_min) * 0.01
            y1 = y_min - (y_max - y_min) * 0.01
        End If

        x_min = x1
        y_min = y1
        x_max = x2
        y_max = y2

        Call Mk_Pir_Scl()
    End Sub

    '***** 縮小表示
    Sub Small_Disp(ByVal gxa As Integer, ByVal gya As Integer, ByVal gxb As Integer, ByVal gyb As Integer, ByVal Pic_gm As PictureBox)
        ' Zooms out by the ratio of the dragged box to the window. rt is the smaller of the box's
        ' width and height fractions, and each distance from the box centre to a window edge is
        ' divided by rt and laid off from the old window centre. Example: window 0..100 with box
        ' 40..60 gives rt 0.2 and a new window of -200..300.
        Dim xa, ya, xb, yb As Double
        Dim cx, cy, mx, my As Double
        Dim dxr, dxl, dyu, dyd As Double
        Dim rx, ry, rt As Double

        If (z_scl <= 0) Then Exit Sub

        xa = (CDbl(gxa) - zx_min) / z_scl + x_min
        ya = -(CDbl(gya) - zy_min) / z_scl + y_max
        xb = (CDbl(gxb) - zx_min) / z_scl + x_min
        yb = -(CDbl(gyb) - zy_min) / z_scl + y_max

        ' Boxes under 0.01 units in either direction are ignored, which also keeps rt above 0.
        If (Math.Abs(xa - xb) < 0.01 Or Math.Abs(ya - yb) < 0.01) Then Exit Sub

        cx = (xa + xb) / 2
        cy = (ya + yb) / 2
        mx = (x_min + x_max) / 2
        my = (y_min + y_max) / 2
        dxr = x_max - cx
        dxl = cx - x_min
        dyu = y_max - cy
        dyd = cy - y_min
        rx = Math.Abs(xa - xb) / (x_max - x_min)
        ry = Math.Abs(ya - yb) / (y_max - y_min)
        If (rx < ry) Then
            rt = rx
        Else
            rt = ry
        End If

        If (xa < xb) Then
            x_max = mx + dxr / rt
            x_min = mx - dxl / rt
        Else
            x_max = mx + dxr / rt
            x_min = mx - dxl / rt
        End If
        If (ya < yb) Then
            y_max = my + dyu / rt
            y_min = my - dyd / rt
        Else
            y_max = my + dyu / rt
            y_min = my - dyd / rt
        End If

        Call Mk_Pir_Scl()
    End Sub

    '***** 表示移動
    Sub Move_Disp(ByVal dsw As Integer, ByVal Pic_gm As PictureBox)
        ' Pans by 10 pixels' worth of world units (0.5 at z_scl 20). dsw 0 lowers the window, 1
        ' raises it, 2 moves it right, and any other value moves it left. z_scl is unchanged, so
        ' no rescale is needed.
        If (dsw = 0) Then
            y_min = y_min - 10 / z_scl
            y_max = y_max - 10 / z_scl
        ElseIf (dsw = 1) Then
            y_min = y_min + 10 / z_scl
            y_max = y_max + 10 / z_scl
        ElseIf (dsw = 2) Then
            x_min = x_min + 10 / z_scl
            x_max = x_max + 10 / z_scl
        Else
            x_min = x_min - 10 / z_scl
            x_max = x_max - 10 / z_scl
        End If
    End Sub

    '***** 画面座標 → 構造座標
    Sub GzToKz(ByVal Gx As Integer, ByVal Gy As Integer, ByRef kx As Double, ByRef ky As Double)
        ' Inverse of KzToGz up to the Int truncation, also subtracting zx_min and zy_min, which
        ' Draw_Moshiki takes from the client rectangle's Left and Top.
        kx = (CDbl(Gx) - zx_min) / z_scl + x_min
        ky = -(CDbl(Gy) - zy_min) / z_scl + y_max
    End Sub

    '***** 構造座標 → 画面座標
    Sub KzToGz(ByVal kx As Double, ByVal ky As Double, ByRef Gx As Integer, ByRef Gy As Integer)
        ' The same mapping Mk_Pir_Disp applies inline. Int rounds toward negative infinity, so
        ' -0.5 pixel becomes -1.
        Gx = CInt(Int((kx - x_min) * z_scl))
        Gy = CInt(Int((y_max - ky) * z_scl))
    End Sub

    '***** ホイールによる拡大縮小
    Sub Scrl_MSK_Scl(ByVal sw As Integer, ByVal kx As Double, ByVal ky As Double)
        ' Wheel zoom about the world point (kx, ky): sw 0 enlarges by 1.25 and any other value
        ' shrinks by 0.8. Each edge's distance from the point is divided by the same factor, so
        ' the point keeps its pixel. Example: z_scl 20, kx 10 and window 0..20 zooming in give
        ' z_scl 25 and window 2..18.
        Dim rt As Double

        If (sw = 0) Then
            rt = 1.25
        Else
            rt = 0.8
        End If

        ' A step that would take z_scl above 100000 or below 2.5 is ignored entirely.
        If (z_scl * rt > 100000) Then Exit Sub
        If (z_scl * rt < 2.5) Then Exit Sub

        z_scl = z_scl * rt
        x_min = kx - (kx - x_min) / rt
        y_min = ky - (ky - y_min) / rt
        x_max = kx + (x_max - kx) / rt
        y_max = ky + (y_max - ky) / rt
    End Sub

    ''' <summary>
    ''' Point storage: Initialize allocates PMAX + 1 coordinates and a PMAX + 1 by 101 group table,
    ''' and does not reset np.
    ''' </summary>
    Structure Pir_zahyo
        Dim np As Integer
        Dim X() As Double
        Dim Y() As Double
        ''' <summary>
        ''' SW(i, g) = g makes point i a vertex of group g; 0 means not in the group.
        ''' </summary>
        Dim SW(,) As Integer
        Public Sub Initialize(ByVal PMAX As Integer)
            ReDim X(PMAX)
            ReDim Y(PMAX)
            ReDim SW(PMAX, 100)
        End Sub

    End Structure

    ''' <summary>
    ''' Link storage of PMAX + 1 entries. ps and pe index into Kzh, so links are meaningful only
    ''' together with the point table built alongside them.
    ''' </summary>
    Structure Pir_line
        Dim nl As Integer
        Dim tp() As Integer
        Dim SW() As Integer
        Dim ps() As Integer
        Dim pe() As Integer
        Public Sub Initialize(ByVal PMAX As Integer)
            ReDim tp(PMAX)
            ReDim SW(PMAX)
            ReDim ps(PMAX)
            ReDim pe(PMAX)
        End Sub
    End Structure



    '*** 杭土層データ

    Structure Dos_Data
        ''' <summary>
        ''' Layer count for the pile. Rows 1 to np hold layers; later rows hold filler elevations.
        ''' </summary>
        Dim np As Integer
        Dim hk() As Double
        ''' <summary>
        ''' World X where each layer top meets the pile axis; 0 means not yet computed.
        ''' </summary>
        Dim X() As Double
        Dim n() As Double
        Dim C0() As Double
        Dim kz() As Double
        Dim KH() As Double
        Dim E0() As Double
        Dim kj() As Double
        Dim KC() As Integer
        Dim SW() As Integer
        Dim dl() As Integer
        ''' <summary>
        ''' Allocates 31 slots (0 to 30) per array, matching the row loops in Draw_Doso_Line that
        ''' run up to 30.
        ''' </summary>
        Public Sub Initialize()
            ReDim hk(30)
            ReDim X(30)
            ReDim n(30)
            ReDim C0(30)
            ReDim kz(30)
            ReDim KH(30)
            ReDim E0(30)
            ReDim kj(30)
            ReDim KC(30)
            ReDim SW(30)
            ReDim dl(30)
        End Sub
    End Structure

    ''' <summary>
    ''' Segment list of one pile; MK_Pir_xy uses it only when both sw and nT are nonzero.
    ''' </summary>
    Structure TgtLen_Data
        Dim sw As Integer
        Dim nT As Integer
        Dim Lt() As Double
        Dim DK() As Double
        Dim kt() As Integer
        ''' <summary>
        ''' Sets nT to n and allocates n slots only when n is positive, so callers must check nT
        ''' before indexing.
        ''' </summary>
        Sub Init(ByVal n As Integer)
            nT = n
            If (n > 0) Then
                ReDim DK(n - 1)
                ReDim Lt(n - 1)
                ReDim kt(n - 1)
            End If

        End Sub
    End Structure

End Module
