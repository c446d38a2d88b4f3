' Validates the pier design input before calculation and reports the first problem it finds.
' Chk_Data checks the main data in a fixed order and returns at the first failure: superstructure
' size, pile counts, selected sections and load cases, then pier-type specific geometry, pile
' dimensions, bearing-capacity inputs and load positions. Chk_Data_Kui and Chk_Data_Jju instead
' read status codes from text files named CHK_DAT or CHK_JJU followed by the mode number.
' Chk_Data_Snd asks OpenFileAs_CHK_JS2007 and OpenFileAs_CHK_PST for a status per section. Every
' failure is reported through the same shared state: ErrIndex, ErNumber, ErMsgMoji, ErMsgMjDt,
' ErMsgTitl and ErMsgPath for the message, highlight requests to ECD, EGD and the pile forms, and
' Set_Er_fg or Er_fg for the affected input tabs. Each function calls Er_fg_Clear before recording
' any flag.
Imports Wellerex.Include
Imports Wellerex.Include_Pile
Imports Wellerex.Msg_Lst
Imports Wellerex.FILE_IO
Imports Wellerex.FILE_IO_CK

Module FILE_EO_CK
    ''' <summary>
    ''' Returns 0 when every check passes, 1 for an input error reported with ErrIndex 0, and 2 for
    ''' the bearing-capacity errors reported with ErrIndex 1, so the caller can tell the two help
    ''' groups apart from the return value alone. Checks run strictly in order and the first failure
    ''' returns, so a later rule can rely on every earlier one having passed. For example, the pile
    ''' loops below rely on KuiCount(0) and KuiCount(1) being nonzero. In the PC pier branch it also
    ''' writes Horo(i).GL and Horo(i).KS back into Blgdata.
    ''' </summary>
    Function Chk_Data() As Integer
        '【機能】本体データにおけるエラー検出機能
        '　　　　(鉛直荷重計算用）
        Dim ct As Integer = ErPg_St_No
        ' Offset added to every ErNumber in this module. ErNumber ends up as the page number in
        ' ErMsgPath, so check 3 becomes page 8 (3 + 5), and changing sBase moves every help page
        ' reference of these functions at once.
        Dim sBase As Integer = 5

        Er_fg_Clear()       'エラーフラグ初期化

        '【上部工形状】
        Dim i As Integer
        Dim j As Integer
        ' Upper bound that positions along a section may not exceed. It is B_Width for the
        ' perpendicular sections (index 0 and 2) and B_Length for the parallel ones (1 and 3). In
        ' the load-position check, W_Width is added for the perpendicular sections when W_Cnd is
        ' 0.
        Dim chkwid As Double

        '①上部工寸法
        If Blgdata.Kihon.B_Length = 0 Or Blgdata.Kihon.B_Width = 0 Then
            ErrIndex = 0
            ErNumber = 3 + sBase
            ErMsgMoji = "横桟橋の上部工の寸法が入力されていません"
            ErMsgMjDt = ""
            ErMsgTitl = "入力エラー"
            '▽エラーハイライト予約
            ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
            ECD.HighlightError("上部工形状")
            '▽エラーフラグセット
            Set_Er_fg(0, "条件その１")
            Return 1
        ElseIf Blgdata.Kihon.Jobu_Up <= Blgdata.Kihon.Jobu_Dw Then
            ErrIndex = 0
            ErNumber = 4 + sBase
            ErMsgMoji = "横桟橋の上部工天端高・上部工下端高の入力が正しくありません"
            ErMsgMjDt = ""
            ErMsgTitl = "入力エラー"
            '▽エラーハイライト予約
            ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
            ECD.HighlightError("上部工形状")
            '▽エラーフラグセット
            Set_Er_fg(0, "条件その１")
            Return 1
        End If

        '②杭本数
        If Blgdata.Kihon.KuiCount(0) = 0 Or Blgdata.Kihon.KuiCount(1) = 0 Then
            ErrIndex = 0
            ErNumber = 5 + sBase
            ErMsgMoji = "杭の本数が入力されていません"
            ErMsgMjDt = ""
            ErMsgTitl = "入力エラー"
            '▽エラーハイライト予約
            ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
            ' Each zero count is highlighted on its own, so when both are zero both fields are
            ' marked.
            If Blgdata.Kihon.KuiCount(0) = 0 Then
                ECD.HighlightError("法線平行方向杭本数")
            End If
            If Blgdata.Kihon.KuiCount(1) = 0 Then
                ECD.HighlightError("法線直角方向杭本数")
            End If
            '▽エラーフラグセット
            Set_Er_fg(0, "条件その２")
            Return 1
        End If

        '③計算検討箇所
        Dim ipasen As Integer = 0
        ' sw_Cal holds one switch per calculation section, indexed as the labels below show: 0
        ' perpendicular 1, 1 parallel 1, 2 perpendicular 2, 3 parallel 2. Only the number of
        ' enabled sections matters here, and it must be at least one.
        For i = 0 To 3
            If Blgdata.Kihon.sw_Cal(i) <> 0 Then
                ipasen += 1
            End If
        Next i
        If ipasen = 0 Then
            '▽エラー対象の画面表示
            ErrIndex = 0
            ErNumber = 6 + sBase
            ErMsgMoji = "計算検討箇所が選択されておりません"
            ErMsgMjDt = ""
            ErMsgTitl = "設定エラー"
            '▽エラーハイライト予約
            ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
            ECD.HighlightError("計算検討箇所")
            '▽エラーフラグセット
            Set_Er_fg(0, "条件その２")
            Return 1
        Else
            '④荷重状態選択
            For i = 0 To 3
                If Blgdata.Kihon.sw_Cal(i) <> 0 Then
                    Dim ipt As Integer = 0
                    For j = 0 To 6
                        If Blgdata.Kihon.Pattern(i, j) <> 0 Then
                            ipt = ipt + 1
                        End If
                    Next j
                    If ipt = 0 Then
                        ErrIndex = 0
                        ErNumber = 7 + sBase
                        ErMsgMoji = "検討条件が選択されておりません"
                        ErMsgMjDt = ""
                        ErMsgTitl = "設定エラー"
                        '▽エラーハイライト予約
                        ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                        Dim strHighlight As String = ""
                        Select Case i
                            Case 0
                                strHighlight = "検討条件－法線直角方向1"
                            Case 1
                                strHighlight = "検討条件－法線平行方向1"
                            Case 2
                                strHighlight = "検討条件－法線直角方向2"
                            Case 3
                                strHighlight = "検討条件－法線平行方向2"
                        End Select
                        ECD.HighlightError(strHighlight)

                        '▽エラーフラグセット
                        Set_Er_fg(0, "検討条件")
                        Return 1
                    End If
                End If
            Next i
        End If

        '⑤杭重複／用地地盤
        For i = 0 To 1
            ' Runs only for the parallel sections: sw_Cal(1) for i = 0 and sw_Cal(3) for i = 1,
            ' looking up HoTP at HoH(i) + 1. AndAlso keeps HoTP from being indexed when the
            ' section is switched off. A Jufuku above 1 rejects the section, matching the message
            ' that rows with three or more overlapping piles cannot be checked.
            If ((Blgdata.Kihon.sw_Cal(i * 2 + 1) <> 0) AndAlso (HoTP(Blgdata.Kihon.HoH(i) + 1).Jufuku > 1)) Then
                ErrIndex = 0
                ErNumber = 8 + sBase
                ErMsgMoji = "３本以上重複した杭列での検討は出来ません"
                ErMsgMjDt = ""
                ErMsgTitl = "入力エラー"
                '▽エラーハイライト予約
                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                ECD.HighlightError("計算検討箇所")
                '▽エラーフラグセット
                Set_Er_fg(0, "条件その２")
                Return 1
            End If
        Next i

        '⑥渡版
        '渡版有れば、厚さ、自重は必ず必要
        If (Blgdata.Kihon.W_Width > 0) Then     '渡版幅:0より大きければ渡版有
            ' Thickness and self weight are each highlighted only when they are zero, so the user
            ' sees which of the two is missing. A negative value passes this test.
            If (Blgdata.Kihon.W_Atsu = 0) Or (Blgdata.Kihon.W_Jiju = 0) Then
                ErrIndex = 0
                ErNumber = 9 + sBase
                ErMsgMoji = "渡版を作用させる渡版厚さと渡版自重が設定されていません"
                ErMsgMjDt = ""
                ErMsgTitl = "入力エラー"
                '▽エラーハイライト予約
                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString

                If (Blgdata.Kihon.W_Atsu = 0) Then
                    ECD.HighlightError("渡版厚さ")
                End If

                If (Blgdata.Kihon.W_Jiju = 0) Then
                    ECD.HighlightError("渡版自重")
                End If

                '▽エラーフラグセット
                Set_Er_fg(0, "条件その３")
                Return 1
            End If
        End If

        '⑦杭の配置(1)　（PC桟橋）
        If Blgdata.Kihon.S_Syurui = 0 Then          '桟橋種類＝0:PC&RC桟橋

            ' sw_Er is the overall failure flag for the position check. sw_ErPos(0) marks the
            ' first pile and sw_ErPos(1) the last, so only the offending end rows of the grid are
            ' highlighted.
            Dim sw_Er As Integer = 0
            Dim sw_ErPos(1) As Integer
            sw_ErPos(0) = 0
            sw_ErPos(1) = 0
            ' UkehariPos 1 checks the perpendicular arrangement Y_Pos against B_Width; any other
            ' value checks the parallel arrangement T_Pos against B_Length. In both cases the
            ' first pile (index 1) must sit at 0 and the last pile (index KuiCount) must land on
            ' the deck edge within 0.001. For B_Width 12.0, a last Y_Pos of 11.9995 passes and
            ' 11.99 fails. Grid rows are 0-based, hence row KuiCount - 1 for the last pile.
            If Blgdata.Kihon.UkehariPos = 1 Then
                If Y_Pos(1) <> 0 Then
                    sw_Er = 1
                    sw_ErPos(0) = 1
                End If
                If sw_ErPos(0) <> 0 Then
                    EGD.Get_Highlight_Grid_Error("法線直角方向杭配置", "杭間隔", 0, 0, 0)
                End If

                If Math.Abs(Y_Pos(Blgdata.Kihon.KuiCount(1)) - Blgdata.Kihon.B_Width) >= 0.001 Then
                    sw_Er = 1
                    sw_ErPos(1) = 1
                End If
                If sw_ErPos(1) <> 0 Then
                    EGD.Get_Highlight_Grid_Error("法線直角方向杭配置", "杭間隔", Blgdata.Kihon.KuiCount(1) - 1, 0, 0)
                End If

                ' Called after the cell reservations whether or not a position failed; the error
                ' itself is raised only through sw_Er below.
                EGD.HighlightGridErrorBackColor("法線直角方向杭配置")
            Else
                If T_Pos(1) <> 0 Then
                    sw_Er = 1
                    sw_ErPos(0) = 1
                End If
                If sw_ErPos(0) <> 0 Then
                    EGD.Get_Highlight_Grid_Error("法線平行方向杭配置", "杭間隔", 0, 0, 0)
                End If

                If Math.Abs(T_Pos(Blgdata.Kihon.KuiCount(0)) - Blgdata.Kihon.B_Length) >= 0.001 Then
                    sw_Er = 1
                    sw_ErPos(1) = 1
                End If
                If sw_ErPos(1) <> 0 Then
                    EGD.Get_Highlight_Grid_Error("法線平行方向杭配置", "杭間隔", Blgdata.Kihon.KuiCount(0) - 1, 0, 0)
                End If
                EGD.HighlightGridErrorBackColor("法線平行方向杭配置")
            End If

            ' The message is raised only after both ends were examined and reserved for
            ' highlighting, so a wrong first and a wrong last position are marked together.
            If sw_Er <> 0 Then
                ErrIndex = 0
                ErNumber = 10 + sBase
                ErMsgMoji = "PC桟橋での杭設置位置が正しくありません"
                ErMsgMjDt = ""
                ErMsgTitl = "入力エラー"
                '▽エラーハイライト予約
                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                '▽エラーフラグセット
                Set_Er_fg(0, "条件その２")
                Return 1
            End If

            '②受梁データ
            sw_Er = 0
            ' sw_Uke 0 means the simple input, where a(1) through a(6) must all be nonzero and
            ' a(0) is not checked. Otherwise the detailed table Hr must have at least one row,
            ' every H(i) must be nonzero and L must be non-decreasing: L values 0, 2, 1.5 fail at
            ' i = 2 because 1.5 - 2 is negative. The loop keeps going after a failure, but only
            ' the flag is used.
            If Blgdata.Jobuko.PC.sw_Uke = 0 Then
                If Blgdata.Jobuko.PC.Ukehari.a(1) = 0 Or _
                   Blgdata.Jobuko.PC.Ukehari.a(2) = 0 Or _
                   Blgdata.Jobuko.PC.Ukehari.a(3) = 0 Or _
                   Blgdata.Jobuko.PC.Ukehari.a(4) = 0 Or _
                   Blgdata.Jobuko.PC.Ukehari.a(5) = 0 Or _
                   Blgdata.Jobuko.PC.Ukehari.a(6) = 0 Then

                    sw_Er = 1
                End If
            Else
                If Blgdata.Jobuko.PC.Hr.np <= 0 Then    '上部工側-受梁データ

                    sw_Er = 1
                Else
                    For i = 0 To Blgdata.Jobuko.PC.Hr.np - 1
                        If Blgdata.Jobuko.PC.Hr.H(i) = 0 Then
                            sw_Er = 1
                        End If

                        If i > 0 Then
                            If Blgdata.Jobuko.PC.Hr.L(i) - Blgdata.Jobuko.PC.Hr.L(i - 1) < 0 Then
                                sw_Er = 1
                            End If
                        End If

                    Next i
                End If
            End If

            If sw_Er <> 0 Then
                ErrIndex = 0
                ErNumber = 11 + sBase
                ErMsgMoji = "PC桟橋での受梁諸元が入力されていません"
                ErMsgMjDt = ""
                ErMsgTitl = "入力エラー"
                '▽エラーハイライト予約
                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                ' The simple input highlights one field, while the detailed table is reserved as a
                ' whole grid rather than by row.
                If Blgdata.Jobuko.PC.sw_Uke = 0 Then
                    ECD.HighlightError("受梁諸元簡易")
                Else
                    EGD.Get_Highlight_Grid_Error("受梁諸元詳細", "XXX", -1, 0, 0)
                    EGD.HighlightGridErrorBackColor("受梁諸元詳細")
                End If

                '▽エラーフラグセット
                Set_Er_fg(2, "受梁")
                Return 1
            End If

            '③ホロー桁
            If Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(11) = 0 And _
               Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(12) = 0 And _
               Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(15) = 0 And _
               Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(16) = 0 And _
               Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(17) = 0 Then

                '標準部
            Else
                ' The five hollow-girder dimensions PC(11), PC(12), PC(15), PC(16) and PC(17) of
                ' the selected HoroNum must be either all zero, which passes with no further test
                ' here, or all nonzero; any mix fails. When all are set, PC(0) must be strictly
                ' greater than PC(17), so PC(0) 0.8 with PC(17) 0.8 fails because the difference
                ' is 0.
                If Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(11) <> 0 And _
                   Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(12) <> 0 And _
                   Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(15) <> 0 And _
                   Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(16) <> 0 And _
                   Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(17) <> 0 Then

                    If (Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(0) - Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(17)) <= 0 Then '標準部ＣＨx < Ｔ1
                        ErrIndex = 0
                        ErNumber = 12 + sBase
                        ErMsgMoji = "ホロー桁の寸法の入力が正しくありません"
                        ErMsgMjDt = "標準部"
                        ErMsgTitl = "入力エラー"
                        '▽エラーハイライト予約
                        ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                        ECD.HighlightError("ホロー桁標準部")
                        '▽エラーフラグセット
                        Set_Er_fg(2, "ホロー桁（断面）")
                        Return 1
                    End If

                Else
                    ErrIndex = 0
                    ErNumber = 12 + sBase
                    ErMsgMoji = "ホロー桁の寸法の入力が正しくありません"
                    ErMsgMjDt = "標準部"
                    ErMsgTitl = "入力エラー"
                    '▽エラーハイライト予約
                    ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                    ECD.HighlightError("ホロー桁標準部")
                    '▽エラーフラグセット
                    Set_Er_fg(2, "ホロー桁（断面）")
                    Return 1
                End If
            End If

            ' Applies in both the all-zero and the all-set case: PC(7) may not be smaller than
            ' PC(11) + PC(12) + PC(15) + PC(16). With PC(7) 0.5 and a sum of 0.6 the difference is
            ' -0.1 and the input fails; an exact match passes.
            If (Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(7) - _
               (Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(11) + _
                Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(12) + _
                Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(15) + _
                Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(16))) < 0 Then   '標準部ＣＨx1 < Ｈ4＋Ｈ5＋Ｈ8＋Ｈ9ならﾀﾞﾒ

                ErrIndex = 0
                ErNumber = 12 + sBase
                ErMsgMoji = "ホロー桁の寸法の入力が正しくありません"
                ErMsgMjDt = "標準部"
                ErMsgTitl = "入力エラー"
                '▽エラーハイライト予約
                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                ECD.HighlightError("ホロー桁標準部")
                '▽エラーフラグセット
                Set_Er_fg(2, "ホロー桁（断面）")
                Return 1
            End If

            ' With sw_Hro set, the support-section data Horo_T goes through the same two rules as
            ' the standard section. Horo_T is a single entry, not indexed by HoroNum, and its
            ' messages name the support hollow part.
            If Blgdata.Jobuko.PC.sw_Hro <> 0 Then
                '支点部－中空部
                If Blgdata.Jobuko.PC.Horo_T.PC(11) = 0 And _
                   Blgdata.Jobuko.PC.Horo_T.PC(12) = 0 And _
                   Blgdata.Jobuko.PC.Horo_T.PC(15) = 0 And _
                   Blgdata.Jobuko.PC.Horo_T.PC(16) = 0 And _
                   Blgdata.Jobuko.PC.Horo_T.PC(17) = 0 Then

                    '標準部
                Else
                    If Blgdata.Jobuko.PC.Horo_T.PC(11) <> 0 And _
                       Blgdata.Jobuko.PC.Horo_T.PC(12) <> 0 And _
                       Blgdata.Jobuko.PC.Horo_T.PC(15) <> 0 And _
                       Blgdata.Jobuko.PC.Horo_T.PC(16) <> 0 And _
                       Blgdata.Jobuko.PC.Horo_T.PC(17) <> 0 Then

                        If (Blgdata.Jobuko.PC.Horo_T.PC(0) - Blgdata.Jobuko.PC.Horo_T.PC(17)) <= 0 Then '標準部ＣＨx < Ｔ1
                            ErrIndex = 0
                            ErNumber = 12 + sBase
                            ErMsgMoji = "ホロー桁の寸法の入力が正しくありません"
                            ErMsgMjDt = "支点部－中空部"
                            ErMsgTitl = "入力エラー"
                            '▽エラーハイライト予約
                            ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                            ECD.HighlightError("ホロー桁支点部")
                            '▽エラーフラグセット
                            Set_Er_fg(2, "ホロー桁（断面）")
                            Return 1
                        End If

                    Else
                        ErrIndex = 0
                        ErNumber = 12 + sBase
                        ErMsgMoji = "ホロー桁の寸法の入力が正しくありません"
                        ErMsgMjDt = "支点部－中空部"
                        ErMsgTitl = "入力エラー"
                        '▽エラーハイライト予約
                        ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                        ECD.HighlightError("ホロー桁支点部")
                        '▽エラーフラグセット
                        Set_Er_fg(2, "ホロー桁（断面）")
                        Return 1
                    End If
                End If

                If (Blgdata.Jobuko.PC.Horo_T.PC(7) - _
                   (Blgdata.Jobuko.PC.Horo_T.PC(11) + _
                    Blgdata.Jobuko.PC.Horo_T.PC(12) + _
                    Blgdata.Jobuko.PC.Horo_T.PC(15) + _
                    Blgdata.Jobuko.PC.Horo_T.PC(16))) < 0 Then   '標準部ＣＨx1 < Ｈ4＋Ｈ5＋Ｈ8＋Ｈ9ならﾀﾞﾒ
                    ErrIndex = 0
                    ErNumber = 12 + sBase
                    ErMsgMoji = "ホロー桁の寸法の入力が正しくありません"
                    ErMsgMjDt = "支点部－中空部"
                    ErMsgTitl = "入力エラー"
                    '▽エラーハイライト予約
                    ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                    ECD.HighlightError("ホロー桁支点部")
                    '▽エラーフラグセット
                    Set_Er_fg(2, "ホロー桁（断面）")
                    Return 1
                End If
            End If

            '④ホロー桁長
            Const e1 As Double = 0.001

            '④－１ 桁長
            sw_Er = 0
            ' For each span 1..HNum, the girder length GL is the span SL minus half the b widths
            ' of the two beams Dn(i) and Dn(i+1), and KS is GL minus both c values, so Dn needs
            ' entries up to HNum + 1. Example: SL 10.0, b 0.8 and 1.0, c 0.3 and 0.3 give GL 9.1
            ' and KS 8.5. The values stay in Blgdata.Horo even when a test below then fails.
            For i = 1 To Blgdata.HNum
                Blgdata.Horo(i).GL = Blgdata.Horo(i).SL - (Blgdata.Jobuko.PC.Ukehari.Dn(i).b + Blgdata.Jobuko.PC.Ukehari.Dn(i + 1).b) / 2
                Blgdata.Horo(i).KS = Blgdata.Horo(i).GL - (Blgdata.Jobuko.PC.Ukehari.Dn(i).c + Blgdata.Jobuko.PC.Ukehari.Dn(i + 1).c)

                ' GL must equal the sum of its parts within e1: two end pieces L(0), Ny - 1 inner
                ' pieces L(1), Ny pieces P(0) and two P(1). With L(0) 0.5, L(1) 1.9, Ny 4, P(0)
                ' 0.3 and P(1) 0.6 the sum is 1.0 + 5.7 + 1.2 + 1.2 = 9.1, matching GL 9.1. L(1)
                ' 2.0 would give 9.4 and fail.
                If (Math.Abs(Blgdata.Horo(i).GL - (2 * Blgdata.Horo(i).L(0) + (Blgdata.Horo(i).Ny - 1) * Blgdata.Horo(i).L(1) + _
                                           Blgdata.Horo(i).Ny * Blgdata.Horo(i).P(0) + 2 * Blgdata.Horo(i).P(1)))) >= e1 Then
                    ' sw_Er stores the 1-based span number rather than a plain flag, and the
                    ' message shows it as the span; grid rows are 0-based, hence i - 1.
                    sw_Er = i
                    EGD.Get_Highlight_Grid_Error("ホロー桁長", "L1", i - 1, 0, 0)
                    EGD.Get_Highlight_Grid_Error("ホロー桁長", "L2", i - 1, 0, 0)
                    EGD.Get_Highlight_Grid_Error("ホロー桁長", "P1", i - 1, 0, 0)
                    EGD.Get_Highlight_Grid_Error("ホロー桁長", "P2", i - 1, 0, 0)
                    EGD.Get_Highlight_Grid_Error("ホロー桁長", "横桁数", i - 1, 0, 0)
                End If

                ' Both Q values must be nonzero, and GL must exceed twice their sum. With Q 1.0
                ' and 1.2 the limit is 4.4, so GL 9.1 passes and GL 4.4 fails.
                If Blgdata.Horo(i).Q(0) = 0 Or Blgdata.Horo(i).Q(1) = 0 Then
                    sw_Er = i
                    EGD.Get_Highlight_Grid_Error("ホロー桁長", "Q1", i - 1, 0, 0)
                    EGD.Get_Highlight_Grid_Error("ホロー桁長", "Q2", i - 1, 0, 0)
                End If
                If Blgdata.Horo(i).GL <= ((Blgdata.Horo(i).Q(0) + Blgdata.Horo(i).Q(1)) * 2) Then
                    sw_Er = i
                    EGD.Get_Highlight_Grid_Error("ホロー桁長", "Q1", i - 1, 0, 0)
                    EGD.Get_Highlight_Grid_Error("ホロー桁長", "Q2", i - 1, 0, 0)
                End If
                ' Together with the next test, this requires P(1)/2 to be strictly greater than
                ' the c of both adjacent beams. A value within 0.00001 of either c fails here, and
                ' a smaller value fails below. For P(1) 0.6 and c 0.3 the half is 0.3, so this
                ' equality test fails the span.
                If Math.Abs(Blgdata.Horo(i).P(1) / 2 - Blgdata.Jobuko.PC.Ukehari.Dn(i + 0).c) < 0.00001 Or _
                   Math.Abs(Blgdata.Horo(i).P(1) / 2 - Blgdata.Jobuko.PC.Ukehari.Dn(i + 1).c) < 0.00001 Then
                    sw_Er = i
                    EGD.Get_Highlight_Grid_Error("ホロー桁長", "P2", i - 1, 0, 0)
                End If
                If Blgdata.Horo(i).P(1) / 2 - Blgdata.Jobuko.PC.Ukehari.Dn(i + 0).c < 0 Or _
                   Blgdata.Horo(i).P(1) / 2 - Blgdata.Jobuko.PC.Ukehari.Dn(i + 1).c < 0 Then
                    sw_Er = i
                    EGD.Get_Highlight_Grid_Error("ホロー桁長", "P2", i - 1, 0, 0)
                End If
                ' All tests of the span run first, so every bad cell of that span is reserved for
                ' highlighting; then the loop stops at the first failing span.
                If sw_Er <> 0 Then
                    Exit For
                End If
            Next i

            If sw_Er <> 0 Then
                ' The failing span number is appended to the detail text, e.g. span 3 gives the
                ' span label followed by 3.
                ErrIndex = 0
                ErNumber = 13 + sBase
                ErMsgMoji = "ホロー桁（桁長）に関する諸元が正しく入力されていません"
                ErMsgMjDt = "　　区間" & sw_Er
                ErMsgTitl = "入力エラー"
                '▽エラーハイライト予約
                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                '▽エラーフラグセット
                Set_Er_fg(2, "ホロー桁（桁長）")
                Return 1
            End If

            '④－２ ホロー桁本数
            If Blgdata.Jobuko.PC.HoroCnt <= 0 Then
                ErrIndex = 0
                ErNumber = 14 + sBase
                ErMsgMoji = "ホロー桁本数が入力されていません"
                ErMsgMjDt = ""
                ErMsgTitl = "入力エラー"
                '▽エラーハイライト予約
                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                ECD.HighlightError("ホロー桁本数")
                '▽エラーフラグセット
                Set_Er_fg(2, "ホロー桁（断面）")
                Return 1
            End If
        Else      '桟橋種類≠0
            '-----------------------------------------
            '上部工寸法はすでにチェックしているのでOK

            '上部工形状
            Const e As Double = 0.001
            ' Name is the section label used in the message detail, in the grid name built as
            ' "上部工形状－" & Name and in the Set_Er_fg tab name, so one string addresses the grid and
            ' the tab.
            Dim Name As String = ""
            For i = 0 To 3
                If i = 0 Or i = 2 Then
                    chkwid = Blgdata.Kihon.B_Width
                Else
                    chkwid = Blgdata.Kihon.B_Length
                End If

                Select Case i
                    Case 0
                        Name = "法線直角方向1"
                    Case 1
                        Name = "法線平行方向1"
                    Case 2
                        Name = "法線直角方向2"
                    Case 3
                        Name = "法線平行方向2"
                End Select

                If Blgdata.Kihon.sw_Cal(i) <> 0 Then
                    ' An enabled section needs at least one shape row. The row count np also
                    ' bounds both loops below.
                    If (Blgdata.Jobuko.RC.Hr(i).np <= 0) Then
                        ErrIndex = 0
                        ErNumber = 15 + sBase
                        ErMsgMoji = "RC桟橋での上部工形状が入力されておりません"
                        ErMsgMjDt = "【上部工】－「" & Name & "」"
                        ErMsgTitl = "入力エラー"
                        '▽エラーハイライト予約
                        ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                        EGD.Get_Highlight_Grid_Error("上部工形状－" & Name, "XXX", -1, 0, 0)
                        EGD.HighlightGridErrorBackColor("上部工形状－" & Name)
                        '▽エラーフラグセット
                        Set_Er_fg(2, "上部工－" & Name)
                        Return 1
                    End If

                    For j = 0 To Blgdata.Jobuko.RC.Hr(i).np - 1
                        '-h
                        If Blgdata.Saika(i) = 0 Then    '一定幅でない場合
                            If Blgdata.Jobuko.RC.Hr(i).H(j) <= 0 Then
                                ErrIndex = 0
                                ErNumber = 16 + sBase
                                ErMsgMoji = "上部工形状が正しく入力されておりません"
                                ErMsgMjDt = "【上部工】－「" & Name & "」"
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                EGD.Get_Highlight_Grid_Error("上部工形状－" & Name, "高さ", j, 0, 0)
                                EGD.HighlightGridErrorBackColor("上部工形状－" & Name)
                                '▽エラーフラグセット
                                Set_Er_fg(2, "上部工－" & Name)
                                Return 1
                            End If
                        Else
                            If Blgdata.Jobuko.RC.Hr(i).H(j) <= 0 Or Blgdata.Jobuko.RC.Hr(i).B(j) <= 0 Then
                                ErrIndex = 0
                                ErNumber = 16 + sBase
                                ErMsgMoji = "上部工形状が正しく入力されておりません"
                                ErMsgMjDt = "【上部工】－「" & Name & "」"
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                If Blgdata.Jobuko.RC.Hr(i).H(j) <= 0 Then
                                    EGD.Get_Highlight_Grid_Error("上部工形状－" & Name, "高さ", j, 0, 0)
                                End If
                                If Blgdata.Jobuko.RC.Hr(i).B(j) <= 0 Then
                                    EGD.Get_Highlight_Grid_Error("上部工形状－" & Name, "幅", j, 0, 0)
                                End If
                                EGD.HighlightGridErrorBackColor("上部工形状－" & Name)
                                '▽エラーフラグセット
                                Set_Er_fg(2, "上部工－" & Name)
                                Return 1
                            End If
                        End If

                        '-l
                        If Blgdata.Jobuko.RC.Hr(i).L(j) > chkwid And Math.Abs(chkwid - Blgdata.Jobuko.RC.Hr(i).L(j)) >= e Then  '計算区間幅より大きい場合
                            ErrIndex = 0
                            ErNumber = 16 + sBase
                            ErMsgMoji = "上部工形状が正しく入力されておりません"
                            ErMsgMjDt = "【上部工】－「" & Name & "」"
                            ErMsgTitl = "入力エラー"
                            '▽エラーハイライト予約
                            ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                            EGD.Get_Highlight_Grid_Error("上部工形状－" & Name, "X", j, 0, 0)
                            EGD.HighlightGridErrorBackColor("上部工形状－" & Name)
                            '▽エラーフラグセット
                            Set_Er_fg(2, "上部工－" & Name)
                            Return 1
                        End If

                    Next j

                    ' Positions must be non-decreasing; repeated values are allowed, so two rows
                    ' at the same position describe a step. Where the position strictly increases
                    ' and Saika(i) is set, the two rows may change width or height, but not both
                    ' by more than 0.0001. B 1.0 to 1.2 with H kept at 0.8 passes; B 1.0 to 1.2
                    ' with H 0.8 to 0.9 fails, and all four cells are highlighted.
                    For j = 0 To Blgdata.Jobuko.RC.Hr(i).np - 2
                        If Blgdata.Jobuko.RC.Hr(i).L(j) > Blgdata.Jobuko.RC.Hr(i).L(j + 1) Then
                            ErrIndex = 0
                            ErNumber = 16 + sBase
                            ErMsgMoji = "上部工形状が正しく入力されておりません"
                            ErMsgMjDt = "【上部工】－「" & Name & "」"
                            ErMsgTitl = "入力エラー"
                            '▽エラーハイライト予約
                            ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                            EGD.Get_Highlight_Grid_Error("上部工形状－" & Name, "X", j, 0, 0)
                            EGD.HighlightGridErrorBackColor("上部工形状－" & Name)
                            '▽エラーフラグセット
                            Set_Er_fg(2, "上部工－" & Name)
                            Return 1
                        End If

                        If (Blgdata.Jobuko.RC.Hr(i).L(j) < Blgdata.Jobuko.RC.Hr(i).L(j + 1)) Then   '区間拡幅あり
                            If (Blgdata.Saika(i) <> 0) Then
                                If Math.Abs(Blgdata.Jobuko.RC.Hr(i).B(j) - _
                                            Blgdata.Jobuko.RC.Hr(i).B(j + 1)) > 0.0001 And _
                                   Math.Abs(Blgdata.Jobuko.RC.Hr(i).H(j) - _
                                            Blgdata.Jobuko.RC.Hr(i).H(j + 1)) > 0.0001 Then
                                    ErrIndex = 0
                                    ErNumber = 16 + sBase
                                    ErMsgMoji = "上部工形状が正しく入力されておりません"
                                    ErMsgMjDt = "【上部工】－「" & Name & "」"
                                    ErMsgTitl = "入力エラー"
                                    '▽エラーハイライト予約
                                    ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                    EGD.Get_Highlight_Grid_Error("上部工形状－" & Name, "高さ", j, 0, 0)
                                    EGD.Get_Highlight_Grid_Error("上部工形状－" & Name, "高さ", j + 1, 0, 0)
                                    EGD.Get_Highlight_Grid_Error("上部工形状－" & Name, "幅", j, 0, 0)
                                    EGD.Get_Highlight_Grid_Error("上部工形状－" & Name, "幅", j + 1, 0, 0)
                                    EGD.HighlightGridErrorBackColor("上部工形状－" & Name)
                                    '▽エラーフラグセット
                                    Set_Er_fg(2, "上部工－" & Name)
                                    Return 1
                                End If
                            End If
                        End If
                    Next j

                    ' Self-weight positions Pos(0..Ns-1) get the same width bound and tolerance as
                    ' the shape positions. This failure sets only the message and the tab flag,
                    ' with no grid highlight.
                    For j = 0 To Blgdata.Jobuko.RC.Jijyu(i).Ns - 1
                        If Blgdata.Jobuko.RC.Jijyu(i).Pos(j) > chkwid And Math.Abs(chkwid - Blgdata.Jobuko.RC.Jijyu(i).Pos(j)) >= e Then
                            ErrIndex = 0
                            ErNumber = 17 + sBase
                            ErMsgMoji = "上部工自重が設定されておりません"
                            ErMsgMjDt = "【上部工】－「" & Name & "」"
                            ErMsgTitl = "入力エラー"
                            '▽エラーハイライト予約
                            ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                            '▽エラーフラグセット
                            Set_Er_fg(2, "上部工－" & Name)
                            Return 1
                        End If
                    Next j
                End If
            Next i
        End If

        '杭条件
        Dim R1 As Integer, R2 As Integer
        ' When sw_cpy_Kui(0) is 0, only one pile column is checked: the stored column
        ' Nm_cpy_Kui(0) plus 1, to make it a 1-based Pile index. For example, Nm_cpy_Kui(0) 2
        ' checks m = 3 only. Otherwise every column 1..KuiCount(0) is checked, each for every row
        ' n.
        If Blgdata.sw_cpy_Kui(0) = 0 Then
            R1 = Blgdata.Nm_cpy_Kui(0) + 1
            R2 = Blgdata.Nm_cpy_Kui(0) + 1
        Else
            R1 = 1
            R2 = Blgdata.Kihon.KuiCount(0)
        End If

        Dim m As Integer, n As Integer
        For m = R1 To R2
            For n = 1 To Blgdata.Kihon.KuiCount(1)
                '杭長
                If (Pile(m).KRow(n).Kui.Length <= 0) Then
                    ErrIndex = 0
                    ErNumber = 18 + sBase
                    ErMsgMoji = "杭長が正しく入力されておりません"
                    ErMsgMjDt = "　　法線平行方向" & m & "列目" & vbCr _
                         & "　　法線直角方向" & n & "列目"
                    ErMsgTitl = "入力エラー"
                    '▽エラーハイライト予約
                    ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                    EGD.Get_Highlight_Grid_Error("杭寸法", n & "列目", -1, m, 0)
                    EGD.HighlightGridErrorBackColor("杭寸法")
                    frmKuiSun.Get_Dictionary_Event_Custom_Flg(1) '辞書設定
                    frmKuiSun.Er_Col = m
                    frmKuiSun.Er_Row = n
                    frmKuiSun.Er_Flg = 1
                    '▽エラーフラグセット
                    Set_Er_fg(1, "杭寸法")
                    Return 1
                End If

                '杭径
                If (Pile(m).KRow(n).Kui.Kuikei <= 0) Then
                    ErrIndex = 0
                    ErNumber = 19 + sBase
                    ErMsgMoji = "杭径が正しく入力されておりません"
                    ErMsgMjDt = "　　法線平行方向" & m & "列目" & vbCr _
                         & "　　法線直角方向" & n & "列目"
                    ErMsgTitl = "入力エラー"
                    '▽エラーハイライト予約
                    ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                    EGD.Get_Highlight_Grid_Error("杭寸法", n & "列目", -1, m, 0)
                    EGD.HighlightGridErrorBackColor("杭寸法")
                    frmKuiSun.Get_Dictionary_Event_Custom_Flg(1) '辞書設定
                    frmKuiSun.Er_Col = m
                    frmKuiSun.Er_Row = n
                    frmKuiSun.Er_Flg = 2
                    '▽エラーフラグセット
                    Set_Er_fg(1, "杭寸法")
                    Return 1
                End If

                '杭厚さ
                If (Pile(m).KRow(n).Kui.Atsusa(0) <= 0) Then
                    ErrIndex = 0
                    ErNumber = 20 + sBase
                    ErMsgMoji = "杭厚さが正しく入力されておりません"
                    ErMsgMjDt = "　　法線平行方向" & m & "列目" & vbCr _
                         & "　　法線直角方向" & n & "列目"
                    ErMsgTitl = "入力エラー"
                    '▽エラーハイライト予約
                    ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                    EGD.Get_Highlight_Grid_Error("杭寸法", n & "列目", -1, m, 0)
                    EGD.HighlightGridErrorBackColor("杭寸法")
                    frmKuiSun.Get_Dictionary_Event_Custom_Flg(1) '辞書設定
                    frmKuiSun.Er_Col = m
                    frmKuiSun.Er_Row = n
                    frmKuiSun.Er_Flg = 3
                    '▽エラーフラグセット
                    Set_Er_fg(1, "杭寸法")
                    Return 1
                End If

                '継杭－上杭長さ
                If (Pile(m).KRow(n).Kui.HenkaPos < 0) Or _
                   (Pile(m).KRow(n).Kui.HenkaPos >= Pile(m).KRow(n).Kui.Length) Then

                    ' Reached when HenkaPos is negative or not below Length: 0 is allowed, and
                    ' with Length 20.0 a HenkaPos of 20.0 fails.
                    ErrIndex = 0
                    ErNumber = 21 + sBase
                    ErMsgMoji = "継杭－上杭長さが正しく入力されておりません"
                    ErMsgMjDt = "　　法線平行方向" & m & "列目" & vbCr _
                         & "　　法線直角方向" & n & "列目"
                    ErMsgTitl = "入力エラー"
                    '▽エラーハイライト予約
                    ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                    EGD.Get_Highlight_Grid_Error("杭寸法", n & "列目", -1, m, 0)
                    EGD.HighlightGridErrorBackColor("杭寸法")
                    frmKuiSun.Get_Dictionary_Event_Custom_Flg(1)
                    frmKuiSun.Er_Col = m
                    frmKuiSun.Er_Row = n
                    frmKuiSun.Er_Flg = 4
                    '▽エラーフラグセット
                    Set_Er_fg(1, "杭寸法")
                    Return 1
                End If

                '充填箇所の標高の入力
                If Pile(m).KRow(n).Kui.Jtn_N > 0 Then
                    ' Fill elevations must strictly decrease from entry to entry: each pair i, i+1
                    ' is compared, and the last i has no successor. For 5.0, 3.0, 3.0 the pair at
                    ' i = 1 fails and Er_Flg becomes 502, the 1-based number of the later entry.
                    ' This loop reuses the function-wide i.
                    For i = 0 To Pile(m).KRow(n).Kui.Jtn_N - 1
                        If i < (Pile(m).KRow(n).Kui.Jtn_N - 1) Then
                            If (Pile(m).KRow(n).Kui.JtnHyoko(i + 1) >= Pile(m).KRow(n).Kui.JtnHyoko(i)) Then
                                ErrIndex = 0
                                ErNumber = 22 + sBase
                                ErMsgMoji = "充填箇所の標高の入力が正しくありません"
                                ErMsgMjDt = "　　法線平行方向" & m & "列目" & vbCr _
                                     & "　　法線直角方向" & n & "列目"
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                EGD.Get_Highlight_Grid_Error("杭寸法", n & "列目", -1, m, 0)
                                EGD.HighlightGridErrorBackColor("杭寸法")
                                frmKuiSun.Get_Dictionary_Event_CGrid_Flg(1)
                                frmKuiSun.Er_Col = m
                                frmKuiSun.Er_Row = n
                                frmKuiSun.Er_Flg = 500 + (i + 1)
                                '▽エラーフラグセット
                                Set_Er_fg(1, "杭寸法")
                                Return 1
                            End If
                        End If
                    Next i
                End If

            Next n
        Next m

        '杭補強
        If Blgdata.sw_cpy_Kui(1) = 0 Then
            ' Same column selection as for the pile dimensions, but driven by sw_cpy_Kui(1) and
            ' Nm_cpy_Kui(1).
            R1 = Blgdata.Nm_cpy_Kui(1) + 1
            R2 = Blgdata.Nm_cpy_Kui(1) + 1
        Else
            R1 = 1
            R2 = Blgdata.Kihon.KuiCount(0)
        End If


        Dim hy1 As Double, hy2 As Double
        For m = R1 To R2
            For n = 1 To Blgdata.Kihon.KuiCount(1)
                If (Pile(m).KRow(n).Hky.sw_Hokyo <> 0) Then
                    hy1 = Pile(m).KRow(n).Hky.Hyoko(0)
                    hy2 = Pile(m).KRow(n).Hky.Hyoko(1)
                End If
            Next n
        Next m

        ' The spring-constant setting KuiBne and the driving method SekoHoHo must agree. KuiBne 1
        ' is rejected when SekoHoHo is 4, and KuiBne 2 is rejected for every other SekoHoHo. Both
        ' cases report ErNumber 44 (39 + 5) in the first help group.
        If (Blgdata.Cal.SekoHoHo = 4) Then
            If Blgdata.KuiSun.KuiBne = 1 Then
                '▽エラー対象の画面表示
                ErrIndex = 0
                ErNumber = 39 + sBase
                ErMsgMoji = "適切な打設工法が設定されていません"
                ErMsgMjDt = ""
                ErMsgTitl = "入力エラー"
                '▽エラーハイライト予約
                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                ECD.HighlightError("杭軸方向のバネ定数")
                '▽エラーフラグセット
                Set_Er_fg(7, "計算条件")
                Return 1
            End If

        ElseIf (Blgdata.KuiSun.KuiBne = 2) Then
            '▽エラー対象の画面表示
            ErrIndex = 0
            ErNumber = 39 + sBase
            ErMsgMoji = "適切な打設工法が設定されていません"
            ErMsgMjDt = ""
            ErMsgTitl = "入力エラー"
            '▽エラーハイライト予約
            ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
            ECD.HighlightError("杭軸方向のバネ定数")
            '▽エラーフラグセット
            Set_Er_fg(7, "計算条件")
            Return 1
        End If

        ct = CtPg_St_No

        '条件４　/* 支持力 */
        '使用しない場合は、必要以上にデータを設定しても支障はない。

        '杭①支持力
        If Blgdata.sw_cpy_Cal(0) = 0 Then
            ' Column selection for the bearing-capacity data follows sw_cpy_Cal(0) and
            ' Nm_cpy_Cal(0) in the same way as for the pile data.
            R1 = Blgdata.Nm_cpy_Cal(0) + 1
            R2 = Blgdata.Nm_cpy_Cal(0) + 1
        Else
            R1 = 1
            R2 = Blgdata.Kihon.KuiCount(0)
        End If

        For m = R1 To R2
            For n = 1 To Blgdata.Kihon.KuiCount(1)
                ' SekoHoHo 0 and 3 need no bearing-capacity values. For 1 the required value
                ' depends on NakaHoHo: 0 needs q(0) and q(1), 1 needs q(2), 2 needs q(3) and 5
                ' needs q(4); any other NakaHoHo is not checked. SekoHoHo 2 needs r(1) and 4 needs
                ' s(0). These errors use ErrIndex 1, so they point into the second help path and
                ' Chk_Data returns 2.
                If (Blgdata.Cal.SekoHoHo <> 0) And _
                   (Blgdata.Cal.SekoHoHo <> 3) Then
                    '本体データが完全に入力されていないとエラー
                    If (Blgdata.Cal.SekoHoHo = 1) Then
                        If (Blgdata.Cal.NakaHoHo = 0) Then
                            If (Pile(m).KRow(n).Seko.q(0) = 0 Or _
                                Pile(m).KRow(n).Seko.q(1) = 0) Then
                                ErrIndex = 1
                                ErNumber = 3 + sBase
                                ErMsgMoji = "支持力に関する諸元が入力されておりません"
                                ErMsgMjDt = "　　法線平行方向" & m & "列目" & vbCr _
                                 & "　　法線直角方向" & n & "列目"
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                ECD.HighlightError("杭の支持力諸元")
                                '▽エラーフラグセット
                                Set_Er_fg(7, "支持力")
                                Return 2
                            End If

                        ElseIf (Blgdata.Cal.NakaHoHo = 1) Then

                            If (Pile(m).KRow(n).Seko.q(2) = 0) Then
                                ErrIndex = 1
                                ErNumber = 3 + sBase
                                ErMsgMoji = "支持力に関する諸元が入力されておりません"
                                ErMsgMjDt = "　　法線平行方向" & m & "列目" & vbCr _
                                 & "　　法線直角方向" & n & "列目"
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                ECD.HighlightError("杭の支持力諸元")
                                '▽エラーフラグセット
                                Set_Er_fg(7, "支持力")
                                Return 2
                            End If
                        ElseIf (Blgdata.Cal.NakaHoHo = 2) Then
                            If (Pile(m).KRow(n).Seko.q(3) = 0) Then
                                ErrIndex = 1
                                ErNumber = 3 + sBase
                                ErMsgMoji = "支持力に関する諸元が入力されておりません"
                                ErMsgMjDt = "　　法線平行方向" & m & "列目" & vbCr _
                                 & "　　法線直角方向" & n & "列目"
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                ECD.HighlightError("杭の支持力諸元")
                                '▽エラーフラグセット
                                Set_Er_fg(7, "支持力")
                                Return 2
                            End If
                        ElseIf (Blgdata.Cal.NakaHoHo = 5) Then
                            If (Pile(m).KRow(n).Seko.q(4) = 0) Then
                                ErrIndex = 1
                                ErNumber = 3 + sBase
                                ErMsgMoji = "支持力に関する諸元が入力されておりません"
                                ErMsgMjDt = "　　法線平行方向" & m & "列目" & vbCr _
                                 & "　　法線直角方向" & n & "列目"
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                ECD.HighlightError("杭の支持力諸元")
                                '▽エラーフラグセット
                                Set_Er_fg(7, "支持力")
                                Return 2
                            End If
                        End If
                    ElseIf (Blgdata.Cal.SekoHoHo = 2) Then
                        If (Pile(m).KRow(n).Seko.r(1) = 0) Then
                            ErrIndex = 1
                            ErNumber = 3 + sBase
                            ErMsgMoji = "支持力に関する諸元が入力されておりません"
                            ErMsgMjDt = "　　法線平行方向" & m & "列目" & vbCr _
                             & "　　法線直角方向" & n & "列目"
                            ErMsgTitl = "入力エラー"
                            '▽エラーハイライト予約
                            ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                            ECD.HighlightError("杭の支持力諸元")
                            '▽エラーフラグセット
                            Set_Er_fg(7, "支持力")
                            Return 2
                        End If
                    ElseIf (Blgdata.Cal.SekoHoHo = 4) Then
                        If (Pile(m).KRow(n).Seko.s(0) = 0) Then
                            ' For SekoHoHo 4 with KuiBne 2, a missing s(0) is reported in the
                            ' first help group as ErNumber 46 and the function returns 1.
                            ' Otherwise it is the usual bearing-capacity error, returning 2, so
                            ' the return value follows ErrIndex.
                            If Blgdata.KuiSun.KuiBne = 2 Then
                                ErrIndex = 0
                                ErNumber = 41 + sBase
                            Else
                                ErrIndex = 1
                                ErNumber = 3 + sBase
                            End If

                            ErMsgMoji = "支持力に関する諸元が入力されておりません"
                            ErMsgMjDt = "　　法線平行方向" & m & "列目" & vbCr _
                               & "　　法線直角方向" & n & "列目"
                            ErMsgTitl = "入力エラー"
                            '▽エラーハイライト予約
                            ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                            ECD.HighlightError("杭の支持力諸元")
                            '▽エラーフラグセット
                            Set_Er_fg(7, "支持力")
                            If ErrIndex = 0 Then
                                Return 1
                            Else
                                Return 2
                            End If

                        End If
                    End If
                End If
            Next n
        Next m


        '荷重作用位置
        Dim sw_errTo(3), sw_errSh(3), pr(6), qr(10) As Integer
        Dim sw_Big_Err(3) As Integer
        Dim pjr As Integer, qjr As Integer
        Dim k As Integer, k1 As Integer, m1 As Integer

        ' k1 is set when any load position fails, k when a surcharge position fails and m1 when a
        ' concentrated-load position fails. k and m1 decide which headings appear in the message.
        k1 = 0    '荷重なし
        k = 0
        m1 = 0
        ' qr is built for all four sections, but positions are checked only for sections enabled
        ' in sw_Cal.
        For m = 0 To 3
            For n = 0 To 6
                pr(n) = Blgdata.Kihon.Pattern(m, n)
            Next n
            '法線平行方向なら、ポンプ・吐き出し管荷重をオミット
            If m = 1 Or m = 3 Then
                pr(4) = 0
                pr(5) = 0
            End If
            '荷重に正負の注意
            If Blgdata.Kihon.sw_gHk(m) = 0 Then
                pjr = 1
                qjr = 1
            Else
                If Blgdata.Kihon.gKt_Hk(m) = 0 Then
                    pjr = 1
                    qjr = 0
                Else
                    pjr = 0
                    qjr = 1
                End If
            End If

            ' The seven switches expand into eleven slots. pr(0) goes to qr(0); pr(1), pr(2),
            ' pr(3) and pr(6) each fill a pair scaled by pjr and qjr; pr(4) and pr(5) fill the
            ' single slots qr(7) and qr(8). Example: pr(1) 1 with sw_gHk set and gKt_Hk 0 gives
            ' qr(1) 1 and qr(2) 0, so only To_Kju(m, 1) and Sh_Kju(m, 1) are scanned for that
            ' case.
            n = 0
            qr(n) = pr(0)
            n = n + 1
            qr(n) = pr(1) * pjr
            n = n + 1
            qr(n) = pr(1) * qjr
            n = n + 1
            qr(n) = pr(2) * pjr
            n = n + 1
            qr(n) = pr(2) * qjr
            n = n + 1
            qr(n) = pr(3) * pjr
            n = n + 1
            qr(n) = pr(3) * qjr
            n = n + 1
            qr(n) = pr(4)
            n = n + 1
            qr(n) = pr(5)
            n = n + 1
            qr(n) = pr(6) * pjr
            n = n + 1
            qr(n) = pr(6) * qjr
            '------
            If (m = 0 Or m = 2) Then
                chkwid = Blgdata.Kihon.B_Width
                If (Blgdata.Kihon.W_Cnd = 0) Then chkwid += Blgdata.Kihon.W_Width
            Else
                chkwid = Blgdata.Kihon.B_Length
            End If
            '---------
            If (Blgdata.Kihon.sw_Cal(m) <> 0) Then
                sw_errTo(m) = 0
                ' For each active slot, the GPNum positions are scanned. The first position beyond
                ' chkwid by at least 0.001 marks the section and ends both loops, so at most one
                ' failure per section and load kind is recorded. Surcharge and concentrated loads
                ' are scanned independently, so one section can fail for both.
                For n = 0 To 10
                    If qr(n) <> 0 Then
                        For j = 0 To Blgdata.GPw.To_Kju(m, n).GPNum - 1
                            If Blgdata.GPw.To_Kju(m, n).Pos(j) > chkwid And Math.Abs(Blgdata.GPw.To_Kju(m, n).Pos(j) - chkwid) >= 0.001 Then
                                k1 = 1
                                k = 1
                                sw_errTo(m) = 1
                                sw_Big_Err(m) = 1
                                Exit For
                            End If
                        Next j
                        If sw_errTo(m) <> 0 Then
                            Exit For
                        End If
                    End If
                Next n

                sw_errSh(m) = 0
                For n = 0 To 10
                    If qr(n) <> 0 Then
                        For j = 0 To Blgdata.GPw.Sh_Kju(m, n).GPNum - 1
                            If Blgdata.GPw.Sh_Kju(m, n).Pos(j) > chkwid And Math.Abs(Blgdata.GPw.Sh_Kju(m, n).Pos(j) - chkwid) >= 0.001 Then
                                k1 = 1
                                m1 = 1
                                sw_errSh(m) = 1
                                sw_Big_Err(m) = 1
                                Exit For
                            End If
                        Next j
                        If sw_errSh(m) <> 0 Then
                            Exit For
                        End If
                    End If
                Next n
            End If

        Next m
        '-------------

        If k1 <> 0 Then
            ErrIndex = 0
            ErNumber = 56 + sBase

            ErMsgMoji = "横桟橋に作用する集中荷重または上載荷重の作用位置が正しく入力されていない箇所があります"
            ErMsgMjDt = ""

            ' The detail lists the sections with bad concentrated loads first, then those with bad
            ' surcharges, with an empty line between the two groups when both occur. A
            ' concentrated-load failure in the first parallel section alone gives its heading line
            ' followed by that section's line.
            If m1 <> 0 Then
                ErMsgMjDt &= vbCr & "【集中荷重】"
                For m = 0 To 3
                    If sw_errSh(m) <> 0 Then
                        Select Case m
                            Case 0
                                ErMsgMjDt &= vbCr & "  法線直角方向1"
                            Case 1
                                ErMsgMjDt &= vbCr & "  法線平行方向1"
                            Case 2
                                ErMsgMjDt &= vbCr & "  法線直角方向2"
                            Case 3
                                ErMsgMjDt &= vbCr & "  法線平行方向2"
                        End Select
                    End If
                Next m
                If k <> 0 Then
                    ErMsgMjDt &= vbCr
                End If

            End If

            If k <> 0 Then
                ErMsgMjDt &= vbCr & "【上載荷重】"
                For m = 0 To 3
                    If sw_errTo(m) <> 0 Then
                        Select Case m
                            Case 0
                                ErMsgMjDt &= vbCr & "  法線直角方向1"
                            Case 1
                                ErMsgMjDt &= vbCr & "  法線平行方向1"
                            Case 2
                                ErMsgMjDt &= vbCr & "  法線直角方向2"
                            Case 3
                                ErMsgMjDt &= vbCr & "  法線平行方向2"
                        End Select
                    End If
                Next m
            End If


            ErMsgTitl = "入力エラー"
            '▽エラーハイライト予約
            ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString

            ' The tab flags are written into Er_fg directly rather than through Set_Er_fg.
            ' Starting at index 0, ReDim Preserve grows the array by one entry per failing
            ' section, each with the section label and ErTabIdx 5. Failures in sections 0 and 3
            ' give Er_fg(0) for perpendicular section 1 and Er_fg(1) for parallel section 2.
            If m1 <> 0 Or k <> 0 Then
                '▽エラーフラグセット(荷重条件より必ず上になる）
                ct = 0
                For m = 0 To 3      '計算箇所
                    If (sw_Big_Err(m) <> 0) Then
                        ReDim Preserve Er_fg(ct)
                        Select Case m
                            Case 0
                                Er_fg(ct).ErPsName = "法線直角方向1"
                            Case 1
                                Er_fg(ct).ErPsName = "法線平行方向1"
                            Case 2
                                Er_fg(ct).ErPsName = "法線直角方向2"
                            Case 3
                                Er_fg(ct).ErPsName = "法線平行方向2"
                        End Select
                        Er_fg(ct).ErTabIdx = 5
                        ct = ct + 1
                    End If
                Next m

            End If

            Return 1
        Else
            ' The only path that reports success; every failure above has already returned.
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Reads the fixed-width status file "CHK_DAT" plus Modd, turns the first nonzero status it
    ''' recognises into a message with highlights, and returns 1. It returns 0 when nothing is
    ''' flagged, and also after the one warning it shows directly through frmError. The status
    ''' groups are examined in index order: 0 pile dimensions and reinforcement, 1 soil, 2 corrosion
    ''' and 3 stiffener members, so an earlier group hides a later one.
    ''' </summary>
    Function Chk_Data_Kui(Modd As Integer) As Integer
        '【機能】杭具備データのチェック

        Dim i As Integer, m As Integer, n As Integer
        Dim ct As Integer
        '杭具備データは、杭断面性能計算の入力項目である。

        Dim jc_sw(3) As Integer
        Dim Ch_Dt_Ho(3) As String
        Dim ipd As Integer, idn As Integer
        Dim dectrgp As Integer, dectrdn As Integer
        Dim ipc As Integer

        Dim hokyo_sw(0) As Integer
        Dim Ch_Dt_Ho2(0) As String
        Dim d3 As Integer

        Er_fg_Clear()

        Dim sBase As Integer = 5

        ' Any exception while opening or reading is caught and ignored. Values read before it
        ' stay, and unread statuses keep their zero default, so a missing file yields no error
        ' from the group checks.
        Try
            ' The file is opened by a relative name and read as Shift-JIS; Using closes it even
            ' when a read throws. It holds three status lines for groups 0 to 2, one reinforcement
            ' line, the d3 line and the status line for group 3. Each status line has the status
            ' in columns 1-11 and a location code in columns 12-22.
            Using sr As New System.IO.StreamReader("CHK_DAT" & Modd, System.Text.Encoding.GetEncoding("Shift-JIS"))
                Dim line As String

                For i = 0 To 2
                    line = sr.ReadLine()
                    ' Val reads the leading number of the field, so blanks or text give 0, which
                    ' means no error for that group.
                    jc_sw(i) = Val(Mid(line, 1, 11))
                    Ch_Dt_Ho(i) = Trim(Mid(line, 12, 11))
                Next i

                For i = 0 To 0
                    line = sr.ReadLine()
                    hokyo_sw(i) = Val(Mid(line, 1, 11))
                    Ch_Dt_Ho2(i) = Trim(Mid(line, 12, 11))
                Next i

                ' i is set to 3 so that the last status line lands in group 3; the d3 line between
                ' them is read first.
                i = 3
                line = sr.ReadLine()
                d3 = Val(Mid(line, 1, 11))
                line = sr.ReadLine()
                jc_sw(i) = Val(Mid(line, 1, 11))
                Ch_Dt_Ho(i) = Trim(Mid(line, 12, 11))

            End Using
        Catch ex As Exception
        End Try

        ct = ErPg_St_No     'エラーページ初期化
        ' Groups are visited in index order, so with errors in groups 0 and 2 only the group 0
        ' error is reported. A status that matches no case in its group is passed over.
        For i = 0 To 3
            If (jc_sw(i) <> 0) Then
                ' The location code is split by position: character 1 is idn, characters 2-3
                ' dectrdn, 4-5 ipd and 6-7 dectrgp. For the code "1030204" that gives idn 1,
                ' dectrdn 3, ipd 2 and dectrgp 4. Missing characters give 0.
                idn = Val(Mid$(Ch_Dt_Ho(i), 1, 1))       '断面性能項目
                dectrdn = Val(Mid$(Ch_Dt_Ho(i), 2, 2))   '断面性能項目代入用
                ipd = Val(Mid$(Ch_Dt_Ho(i), 4, 2))       'ブロック番号
                dectrgp = Val(Mid$(Ch_Dt_Ho(i), 6, 2))   '杭番号
                '------------------------------------------------
                '杭具備データチェック

                Select Case i
                    Case 2
                        ' In the corrosion group, a dectrdn of 10 or more carries an extra flag:
                        ' 10 is subtracted and ipc becomes 1. So dectrdn 12 becomes row 2 with ipc
                        ' 1, which later selects Er_Flg 5 instead of 3.
                        ipc = dectrdn
                        If ipc >= 10 Then
                            dectrdn = dectrdn - 10
                            ipc = 1
                        Else
                            ipc = 0
                        End If

                        Select Case jc_sw(i)
                            Case 1
                                ErrIndex = 0
                                ErNumber = 24 + sBase
                                ErMsgMoji = "腐食上限位置が上部工下端高よりも高い位置で入力されている箇所があります"
                                ErMsgMjDt = "　　法線平行方向" & ipd & "列目" & vbCr _
                                 & "　　法線直角方向" & dectrgp & "列目"
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                ' With sw_cpy_Fsk(0) 0, the corrosion grid is addressed by the
                                ' stored column Nm_cpy_Fsk(0) + 1 instead of ipd. With
                                ' sw_cpy_Fsk(1) 0, it uses Nm_cpy_Fsk(1) + 1 instead of dectrgp.
                                ' idn 1 selects the current-state grid and any other value the
                                ' service-life grid.
                                If Blgdata.sw_cpy_Fsk(0) = 0 Then
                                    m = Blgdata.Nm_cpy_Fsk(0) + 1
                                Else
                                    m = ipd
                                End If
                                If Blgdata.sw_cpy_Fsk(1) = 0 Then
                                    n = Blgdata.Nm_cpy_Fsk(1) + 1
                                Else
                                    n = dectrgp
                                End If
                                If idn = 1 Then
                                    EGD.Get_Highlight_Grid_Error("腐食－現況", "範囲上限", dectrdn, m, n)
                                    EGD.HighlightGridErrorBackColor("腐食－現況")
                                Else
                                    EGD.Get_Highlight_Grid_Error("腐食－耐用", "範囲上限", dectrdn, m, n)
                                    EGD.HighlightGridErrorBackColor("腐食－耐用")
                                End If

                                Set_Er_fg(1, "腐食")
                                Return 1
                            Case 2
                                ErrIndex = 0
                                ErNumber = 23 + sBase
                                ErMsgMoji = "腐食後の杭厚さが０以下になる箇所があります"
                                ErMsgMjDt = "　　法線平行方向" & ipd & "列目" & vbCr _
                                 & "　　法線直角方向" & dectrgp & "列目"
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                If Blgdata.sw_cpy_Fsk(0) = 0 Then
                                    m = Blgdata.Nm_cpy_Fsk(0) + 1
                                Else
                                    m = ipd
                                End If
                                If Blgdata.sw_cpy_Fsk(1) = 0 Then
                                    n = Blgdata.Nm_cpy_Fsk(1) + 1
                                Else
                                    n = dectrgp
                                End If

                                If idn = 1 Then
                                    EGD.Get_Highlight_Grid_Error("腐食－現況", "腐食量", dectrdn, m, n)
                                    EGD.HighlightGridErrorBackColor("腐食－現況")
                                Else
                                    EGD.Get_Highlight_Grid_Error("腐食－耐用", "腐食量", dectrdn, m, n)
                                    EGD.HighlightGridErrorBackColor("腐食－耐用")
                                End If
                                Set_Er_fg(1, "腐食")

                                ' Besides the corrosion cell, the thickness of the same pile is
                                ' highlighted, since the thickness after corrosion is what dropped
                                ' to zero or below; both tabs are flagged.
                                EGD.Get_Highlight_Grid_Error("杭寸法", dectrgp & "列目", -1, ipd, 0)
                                EGD.HighlightGridErrorBackColor("杭寸法")
                                frmKuiSun.Get_Dictionary_Event_Custom_Flg(1) '辞書設定
                                frmKuiSun.Er_Col = ipd
                                frmKuiSun.Er_Row = dectrgp
                                If ipc = 0 Then
                                    frmKuiSun.Er_Flg = 3
                                Else
                                    frmKuiSun.Er_Flg = 5
                                End If
                                '▽エラーフラグセット
                                Set_Er_fg(1, "杭寸法")
                                Return 1
                            ' A reinforcement plate corroded to zero or below is shown on the
                            ' reinforcement grid with Er_Flg 6 and on the corrosion cell, and both
                            ' tabs are flagged.
                            Case 3
                                '▽エラーフラグ
                                ErrIndex = 0
                                ErNumber = 35 + sBase
                                ErMsgMoji = "腐食後の補強材－鉄板の厚みが０以下になる箇所があります"
                                ErMsgMjDt = "　　法線平行方向" & ipd & "列目" & vbCr _
                                 & "　　法線直角方向" & dectrgp & "列目"
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                EGD.Get_Highlight_Grid_Error("杭補強", dectrgp & "列目", -1, ipd, 0)
                                EGD.HighlightGridErrorBackColor("杭補強")
                                frmKuiSun.Get_Dictionary_Event_Custom_Flg(2) '辞書設定
                                frmKuiSun.Er_Col = ipd
                                frmKuiSun.Er_Row = dectrgp
                                frmKuiSun.Er_Flg = 6
                                '▽エラーフラグセット
                                Set_Er_fg(1, "補強")

                                If Blgdata.sw_cpy_Fsk(0) = 0 Then
                                    m = Blgdata.Nm_cpy_Fsk(0) + 1
                                Else
                                    m = ipd
                                End If
                                If Blgdata.sw_cpy_Fsk(1) = 0 Then
                                    n = Blgdata.Nm_cpy_Fsk(1) + 1
                                Else
                                    n = dectrgp
                                End If
                                If idn = 1 Then
                                    EGD.Get_Highlight_Grid_Error("腐食－現況", "腐食量", dectrdn, m, n)
                                    EGD.HighlightGridErrorBackColor("腐食－現況")
                                Else
                                    EGD.Get_Highlight_Grid_Error("腐食－耐用", "腐食量", dectrdn, m, n)
                                    EGD.HighlightGridErrorBackColor("腐食－耐用")
                                End If
                                Set_Er_fg(1, "腐食")


                                Return 1
                            Case 4
                                ErrIndex = 0
                                ErNumber = 33 + sBase
                                ErMsgMoji = "腐食上限位置が正しく入力されていない箇所があります"
                                ErMsgMjDt = "　　法線平行方向" & ipd & "列目" & vbCr _
                                 & "　　法線直角方向" & dectrgp & "列目"
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                If Blgdata.sw_cpy_Fsk(0) = 0 Then
                                    m = Blgdata.Nm_cpy_Fsk(0) + 1
                                Else
                                    m = ipd
                                End If
                                If Blgdata.sw_cpy_Fsk(1) = 0 Then
                                    n = Blgdata.Nm_cpy_Fsk(1) + 1
                                Else
                                    n = dectrgp
                                End If
                                If idn = 1 Then
                                    EGD.Get_Highlight_Grid_Error("腐食－現況", "範囲上限", dectrdn, m, n)
                                    EGD.HighlightGridErrorBackColor("腐食－現況")
                                Else
                                    EGD.Get_Highlight_Grid_Error("腐食－耐用", "範囲上限", dectrdn, m, n)
                                    EGD.HighlightGridErrorBackColor("腐食－耐用")
                                End If
                                Set_Er_fg(1, "腐食")
                                Return 1
                            ' Statuses of 100 and above carry the strut row: ipc = status - 100,
                            ' so 103 highlights ST row 3 and gives frmKuiPST.Er_Row 4. Statuses 5
                            ' to 99 match no case, and the loop moves on to the next group.
                            Case Is >= 100
                                ipc = jc_sw(i) - 100
                                '▽エラーフラグセット
                                ErrIndex = 0
                                ErNumber = 58 + sBase

                                ErMsgMoji = "腐食後の鞘管部－肉厚が０以下になる箇所があります"
                                ErMsgMjDt = "　　法線平行方向" & ipd & "列目" & vbCr _
                                 & "　　法線直角方向" & dectrgp & "列目"
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                If Blgdata.sw_cpy_Fsk(0) = 0 Then
                                    m = Blgdata.Nm_cpy_Fsk(0) + 1
                                Else
                                    m = ipd
                                End If
                                If Blgdata.sw_cpy_Fsk(1) = 0 Then
                                    n = Blgdata.Nm_cpy_Fsk(1) + 1
                                Else
                                    n = dectrgp
                                End If
                                If idn = 1 Then
                                    EGD.Get_Highlight_Grid_Error("腐食－現況", "腐食量", dectrdn, m, n)
                                    EGD.HighlightGridErrorBackColor("腐食－現況")
                                Else
                                    EGD.Get_Highlight_Grid_Error("腐食－耐用", "腐食量", dectrdn, m, n)
                                    EGD.HighlightGridErrorBackColor("腐食－耐用")
                                End If
                                Set_Er_fg(1, "腐食")

                                'ST部
                                EGD.Get_Highlight_Grid_Error("ST部", "XXX", ipc, 0, 0)
                                EGD.HighlightGridErrorBackColor("ST部")
                                frmKuiPST.Get_Dictionary_Event_Custom_Flg(1)
                                frmKuiPST.Er_Col = 1
                                frmKuiPST.Er_Row = ipc + 1
                                ' Er_Flg is 100 plus dectrdn after the adjustment by 10 above.
                                frmKuiPST.Er_Flg = 100 + dectrdn

                                Set_Er_fg(3, "ストラット部")
                                Return 1

                        End Select

                    Case 1
                        Select Case jc_sw(i)
                            Case 1
                                ErrIndex = 0
                                ErNumber = 28 + sBase
                                ErMsgMoji = "土質条件が設定されていない箇所があります"
                                ErMsgMjDt = "　　法線平行方向" & ipd & "列目" & vbCr _
                                 & "　　法線直角方向" & dectrgp & "列目"
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                ' Soil errors address the soil grid with dectrdn as the layer row
                                ' and ipd, dectrgp as the pile column and row, taken straight from
                                ' the code without the copy switches used for corrosion.
                                EGD.Get_Highlight_Grid_Error("土質条件", "層上限標高", dectrdn, ipd, dectrgp)
                                EGD.HighlightGridErrorBackColor("土質条件")
                                Set_Er_fg(4, "土質条件")
                                Return 1
                            Case 2
                                ErrIndex = 0
                                ErNumber = 29 + sBase
                                ErMsgMoji = "杭長が土層の最下層まで貫入しておりません"
                                ErMsgMjDt = "　　法線平行方向" & ipd & "列目" & vbCr _
                                 & "　　法線直角方向" & dectrgp & "列目"
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                ' A pile too short for the soil layers is marked on both sides:
                                ' the pile length field (Er_Flg 1) and the layer elevation. The
                                ' MenuItem_Dsp_Moshiki item is also checked.
                                EGD.Get_Highlight_Grid_Error("杭寸法", dectrgp & "列目", -1, ipd, 0)
                                EGD.HighlightGridErrorBackColor("杭寸法")
                                frmKuiSun.Get_Dictionary_Event_Custom_Flg(1) '辞書設定
                                frmKuiSun.Er_Col = ipd
                                frmKuiSun.Er_Row = dectrgp
                                frmKuiSun.Er_Flg = 1
                                Set_Er_fg(1, "杭寸法")
                                EGD.Get_Highlight_Grid_Error("土質条件", "層上限標高", dectrdn, ipd, dectrgp)
                                EGD.HighlightGridErrorBackColor("土質条件")

                                Set_Er_fg(4, "土質条件")
                                FrmMain.MenuItem_Dsp_Moshiki.Checked = True
                                Return 1
                            Case 3
                                ErrIndex = 0
                                ErNumber = 30 + sBase
                                ErMsgMoji = "土層の諸元が正しく設定されていない箇所があります"
                                ErMsgMjDt = "　　法線平行方向" & ipd & "列目" & vbCr _
                                 & "　　法線直角方向" & dectrgp & "列目"
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                EGD.Get_Highlight_Grid_Error("土質条件", "粘着力", dectrdn, ipd, dectrgp)
                                EGD.Get_Highlight_Grid_Error("土質条件", "粘着勾配", dectrdn, ipd, dectrgp)
                                EGD.Get_Highlight_Grid_Error("土質条件", "N値", dectrdn, ipd, dectrgp)
                                EGD.HighlightGridErrorBackColor("土質条件")
                                Set_Er_fg(4, "土質条件")
                                Return 1
                            Case 4
                                ErrIndex = 0
                                ErNumber = 31 + sBase
                                ErMsgMoji = "Kh値が正しく設定されていない箇所があります"
                                ErMsgMjDt = "　　法線平行方向" & ipd & "列目" & vbCr _
                                 & "　　法線直角方向" & dectrgp & "列目"
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                EGD.Get_Highlight_Grid_Error("土質条件", "Kh", dectrdn, ipd, dectrgp)
                                EGD.HighlightGridErrorBackColor("土質条件")
                                Set_Er_fg(4, "土質条件")
                                Return 1
                            Case 5
                                ErrIndex = 0
                                ErNumber = 32 + sBase
                                ErMsgMoji = "E0値が正しく設定されていない箇所があります"
                                ErMsgMjDt = "　　法線平行方向" & ipd & "列目" & vbCr _
                                 & "　　法線直角方向" & dectrgp & "列目"
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                EGD.Get_Highlight_Grid_Error("土質条件", "E0", dectrdn, ipd, dectrgp)
                                EGD.HighlightGridErrorBackColor("土質条件")
                                Set_Er_fg(4, "土質条件")
                                Return 1
                            Case 6
                                ErrIndex = 0
                                ErNumber = 40 + sBase
                                ErMsgMoji = "支持地盤が設定されていない箇所があります"
                                ErMsgMjDt = "　　法線平行方向" & ipd & "列目" & vbCr _
                                 & "　　法線直角方向" & dectrgp & "列目"
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                EGD.Get_Highlight_Grid_Error("土質条件", "支持地盤", dectrdn, ipd, dectrgp)
                                EGD.HighlightGridErrorBackColor("土質条件")
                                Set_Er_fg(4, "土質条件")
                                Return 1
                            Case 7
                                ErrIndex = 0
                                ErNumber = 55 + sBase
                                ErMsgMoji = "杭の突出長がゼロの箇所があります"
                                ErMsgMjDt = "　　法線平行方向" & ipd & "列目" & vbCr _
                                 & "　　法線直角方向" & dectrgp & "列目"
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                EGD.Get_Highlight_Grid_Error("土質条件", "層上限標高", dectrdn, ipd, dectrgp)
                                EGD.HighlightGridErrorBackColor("土質条件")
                                Set_Er_fg(4, "土質条件")
                                Return 1
                            Case 8
                                ErrIndex = 0
                                ErNumber = 59 + sBase
                                ErMsgMoji = "平均粘着力が適切でない箇所があります"
                                ErMsgMjDt = "　　法線平行方向" & ipd & "列目" & vbCr _
                                 & "　　法線直角方向" & dectrgp & "列目"
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                EGD.Get_Highlight_Grid_Error("土質条件", "粘着力", dectrdn, ipd, dectrgp)
                                EGD.Get_Highlight_Grid_Error("土質条件", "粘着勾配", dectrdn, ipd, dectrgp)
                                EGD.Get_Highlight_Grid_Error("土質条件", "粘着基準高", dectrdn, ipd, dectrgp)
                                EGD.HighlightGridErrorBackColor("土質条件")
                                Set_Er_fg(4, "土質条件")
                                Return 1

                            Case 9
                                ErrIndex = 0
                                ErNumber = 30 + sBase
                                ErMsgMoji = "土層の諸元が正しく設定されていない箇所があります"
                                ErMsgMjDt = "　　法線平行方向" & ipd & "列目" & vbCr _
                                 & "　　法線直角方向" & dectrgp & "列目"
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                EGD.Get_Highlight_Grid_Error("土質条件", "層上限標高", dectrdn, ipd, dectrgp)
                                EGD.HighlightGridErrorBackColor("土質条件")
                                Set_Er_fg(4, "土質条件")
                                Return 1


                        End Select

                    ' Pile dimension statuses map onto the frmKuiSun field codes used in Chk_Data.
                    ' They are: 1 upper pile length (Er_Flg 4), 2 diameter (2), 3 thickness (3, or
                    ' 5 when dectrdn is nonzero), 4 reinforcement thickness (6), 5 fill elevation
                    ' (500 + dectrdn), and 6 and 7 reinforcement elevation (7 and 8).
                    ' Reinforcement statuses pass 2 to Get_Dictionary_Event_Custom_Flg, and pile
                    ' statuses pass 1.
                    Case 0
                        Select Case jc_sw(i)
                            Case 1
                                ErrIndex = 0
                                ErNumber = 21 + sBase
                                ErMsgMoji = "継杭－上杭長さが正しく入力されておりません"
                                ErMsgMjDt = "　　法線平行方向" & ipd & "列目" & vbCr _
                                 & "　　法線直角方向" & dectrgp & "列目"
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                EGD.Get_Highlight_Grid_Error("杭寸法", dectrgp & "列目", -1, ipd, 0)
                                EGD.HighlightGridErrorBackColor("杭寸法")
                                frmKuiSun.Get_Dictionary_Event_Custom_Flg(1) '辞書設定
                                frmKuiSun.Er_Col = ipd
                                frmKuiSun.Er_Row = dectrgp
                                frmKuiSun.Er_Flg = 4
                                Set_Er_fg(1, "杭寸法")
                                Return 1
                            Case 2
                                ErrIndex = 0
                                ErNumber = 19 + sBase
                                ErMsgMoji = "杭径が正しく入力されておりません"
                                ErMsgMjDt = "　　法線平行方向" & ipd & "列目" & vbCr _
                                 & "　　法線直角方向" & dectrgp & "列目"
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                EGD.Get_Highlight_Grid_Error("杭寸法", dectrgp & "列目", -1, ipd, 0)
                                EGD.HighlightGridErrorBackColor("杭寸法")
                                frmKuiSun.Get_Dictionary_Event_Custom_Flg(1) '辞書設定
                                frmKuiSun.Er_Col = ipd
                                frmKuiSun.Er_Row = dectrgp
                                frmKuiSun.Er_Flg = 2
                                Set_Er_fg(1, "杭寸法")
                                Return 1
                            Case 3
                                ErrIndex = 0
                                ErNumber = 20 + sBase
                                ErMsgMoji = "杭厚さが正しく入力されておりません"
                                ErMsgMjDt = "　　法線平行方向" & ipd & "列目" & vbCr _
                                 & "　　法線直角方向" & dectrgp & "列目"
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                EGD.Get_Highlight_Grid_Error("杭寸法", dectrgp & "列目", -1, ipd, 0)
                                EGD.HighlightGridErrorBackColor("杭寸法")
                                frmKuiSun.Get_Dictionary_Event_Custom_Flg(1) '辞書設定
                                frmKuiSun.Er_Col = ipd
                                frmKuiSun.Er_Row = dectrgp
                                If dectrdn = 0 Then
                                    frmKuiSun.Er_Flg = 3
                                Else
                                    frmKuiSun.Er_Flg = 5
                                End If
                                Set_Er_fg(1, "杭寸法")
                                Return 1
                            Case 4
                                '▽エラーフラグ
                                ErrIndex = 0
                                ErNumber = 34 + sBase
                                ErMsgMoji = "補強材の厚さが正しく入力されておりません"
                                ErMsgMjDt = "　　法線平行方向" & ipd & "列目" & vbCr _
                                 & "　　法線直角方向" & dectrgp & "列目"
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                EGD.Get_Highlight_Grid_Error("杭補強", dectrgp & "列目", -1, ipd, 0)
                                EGD.HighlightGridErrorBackColor("杭補強")
                                frmKuiSun.Get_Dictionary_Event_Custom_Flg(2) '辞書設定
                                frmKuiSun.Er_Col = ipd
                                frmKuiSun.Er_Row = dectrgp
                                frmKuiSun.Er_Flg = 6
                                '▽エラーフラグセット
                                Set_Er_fg(1, "補強")
                                Return 1
                            Case 5
                                '▽エラーフラグ
                                ErrIndex = 0
                                ErNumber = 27 + sBase
                                ErMsgMoji = "充填箇所の標高に杭頭部より大きい値が設定されています"
                                ErMsgMjDt = "　　法線平行方向" & ipd & "列目" & vbCr _
                                 & "　　法線直角方向" & dectrgp & "列目"
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                EGD.Get_Highlight_Grid_Error("杭寸法", dectrgp & "列目", -1, ipd, 0)
                                EGD.HighlightGridErrorBackColor("杭寸法")
                                frmKuiSun.Get_Dictionary_Event_CGrid_Flg(1)
                                frmKuiSun.Er_Col = ipd
                                frmKuiSun.Er_Row = dectrgp
                                frmKuiSun.Er_Flg = 500 + dectrdn
                                Set_Er_fg(1, "杭寸法")
                                Return 1
                            Case 6
                                '▽エラーフラグ
                                ErrIndex = 0
                                ErNumber = 26 + sBase
                                ErMsgMoji = "補強箇所の標高に上部工下端高より大きい値が設定されています"
                                ErMsgMjDt = "　　法線平行方向" & ipd & "列目" & vbCr _
                                 & "　　法線直角方向" & dectrgp & "列目"
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                EGD.Get_Highlight_Grid_Error("杭補強", dectrgp & "列目", -1, ipd, 0)
                                EGD.HighlightGridErrorBackColor("杭補強")
                                frmKuiSun.Get_Dictionary_Event_Custom_Flg(2) '辞書設定
                                frmKuiSun.Er_Col = ipd
                                frmKuiSun.Er_Row = dectrgp
                                frmKuiSun.Er_Flg = 7
                                '▽エラーフラグセット
                                Set_Er_fg(1, "補強")
                                Return 1

                            Case 7
                                ErrIndex = 0
                                ErNumber = 25 + sBase
                                ErMsgMoji = "補強箇所の標高の入力が正しくありません"
                                ErMsgMjDt = "　　法線平行方向" & ipd & "列目" & vbCr _
                                 & "　　法線直角方向" & dectrgp & "列目"
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                EGD.Get_Highlight_Grid_Error("杭補強", dectrgp & "列目", -1, ipd, 0)
                                EGD.HighlightGridErrorBackColor("杭補強")
                                frmKuiSun.Get_Dictionary_Event_Custom_Flg(2)
                                frmKuiSun.Er_Col = ipd
                                frmKuiSun.Er_Row = dectrgp
                                frmKuiSun.Er_Flg = 8
                                '▽エラーフラグセット
                                Set_Er_fg(1, "補強")
                                Return 1

                        End Select

                    Case Else
                        ' Group 3 is examined only when d3 is nonzero. Exit For leaves the group
                        ' loop, and since group 3 is the last one, only the reinforcement warning
                        ' below is still checked.
                        If (d3 = 0) Then Exit For
                        '補剛部腐食
                        Select Case jc_sw(i)
                            Case 1
                                ErrIndex = 0
                                ErNumber = 48 + sBase
                                ErMsgMoji = "腐食上限位置が補剛部最上限標高よりも高い位置で入力されている箇所があります"
                                ' dectrdn is 0-based here and shown 1-based; + binds tighter than
                                ' &, so dectrdn 2 prints as member 3.
                                ErMsgMjDt = "　　補剛部材" & dectrdn + 1
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                EGD.Get_Highlight_Grid_Error("ST部腐食", "XXX", dectrdn, 0, 0)
                                EGD.HighlightGridErrorBackColor("ST部腐食")
                                ' The detail grid takes dectrgp as its row and dectrdn in the last
                                ' argument, so both the member and the entry within it are marked.
                                EGD.Get_Highlight_Grid_Error("ST部腐食詳細", "I_POS", dectrgp, 0, dectrdn)
                                EGD.HighlightGridErrorBackColor("ST部腐食詳細")
                                Set_Er_fg(3, "腐食(補剛部)")
                                Return 1
                            Case 2
                                ErrIndex = 0
                                ErNumber = 49 + sBase
                                ErMsgMoji = "補剛部での外径が正しく入力されておりません"
                                ErMsgMjDt = "　　補剛部材" & dectrdn + 1
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                EGD.Get_Highlight_Grid_Error("ST部", "XXX", dectrdn, 0, 0)
                                EGD.HighlightGridErrorBackColor("ST部")
                                frmKuiPST.Get_Dictionary_Event_Custom_Flg(1)
                                frmKuiPST.Er_Col = 1
                                frmKuiPST.Er_Row = dectrdn + 1
                                frmKuiPST.Er_Flg = 5
                                Set_Er_fg(3, "ストラット部")
                                Return 1
                            Case 3
                                ErrIndex = 0
                                ErNumber = 50 + sBase
                                ErMsgMoji = "補剛部での肉厚が正しく入力されておりません"
                                ErMsgMjDt = "　　補剛部材" & dectrdn + 1
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                EGD.Get_Highlight_Grid_Error("ST部", "XXX", dectrdn, 0, 0)
                                EGD.HighlightGridErrorBackColor("ST部")
                                frmKuiPST.Get_Dictionary_Event_Custom_Flg(1)
                                frmKuiPST.Er_Col = 1
                                frmKuiPST.Er_Row = dectrdn + 1
                                frmKuiPST.Er_Flg = 6
                                Set_Er_fg(3, "ストラット部")
                                Return 1

                            Case 4
                                ErrIndex = 0
                                ErNumber = 57 + sBase
                                ErMsgMoji = "補剛部での腐食上限位置が正しく入力されていない箇所があります"
                                ErMsgMjDt = "　　補剛部材" & dectrdn + 1
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                EGD.Get_Highlight_Grid_Error("ST部腐食", "XXX", dectrdn, 0, 0)
                                EGD.HighlightGridErrorBackColor("ST部腐食")
                                EGD.Get_Highlight_Grid_Error("ST部腐食詳細", "I_POS", dectrgp, 0, dectrdn)
                                EGD.HighlightGridErrorBackColor("ST部腐食詳細")
                                Set_Er_fg(3, "腐食(補剛部)")
                                Return 1

                            Case 5
                                ErrIndex = 0
                                ErNumber = 51 + sBase
                                ErMsgMoji = "腐食後の補剛部－肉厚が０以下になる箇所があります"
                                ErMsgMjDt = "　　補剛部材" & dectrdn + 1
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                EGD.Get_Highlight_Grid_Error("ST部腐食", "XXX", dectrdn, 0, 0)
                                EGD.HighlightGridErrorBackColor("ST部腐食")
                                EGD.Get_Highlight_Grid_Error("ST部腐食詳細", "I_FSK", dectrgp, 0, dectrdn)
                                EGD.HighlightGridErrorBackColor("ST部腐食詳細")
                                Set_Er_fg(3, "腐食(補剛部)")
                                EGD.Get_Highlight_Grid_Error("ST部", "XXX", dectrdn, 0, 0)
                                EGD.HighlightGridErrorBackColor("ST部")
                                frmKuiPST.Get_Dictionary_Event_Custom_Flg(1)
                                frmKuiPST.Er_Col = 1
                                frmKuiPST.Er_Row = dectrdn + 1
                                frmKuiPST.Er_Flg = 6
                                Set_Er_fg(3, "ストラット部")
                                Return 1
                            Case 6
                                ErrIndex = 0
                                ErNumber = 52 + sBase
                                ErMsgMoji = "鞘管部が重複して入力されている箇所があります"
                                ErMsgMjDt = "　　補剛部材" & dectrdn + 1 & vbCr _
                                 & "　　補剛部材" & ipd + 1
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                EGD.Get_Highlight_Grid_Error("ST部", "XXX", dectrdn, 0, 0)
                                EGD.Get_Highlight_Grid_Error("ST部", "XXX", ipd, 0, 0)
                                EGD.HighlightGridErrorBackColor("ST部")
                                frmKuiPST.Get_Dictionary_Event_Custom_Flg(1)
                                frmKuiPST.Er_Col = 1
                                ' Both overlapping members are packed into one row value, dectrdn
                                ' + 1 + 100 * (ipd + 1), so dectrdn 1 and ipd 4 give 2 + 500 =
                                ' 502. Er_Flg carries dectrgp as 100 plus its value.
                                frmKuiPST.Er_Row = dectrdn + 1 + 100 * (ipd + 1)
                                frmKuiPST.Er_Flg = 100 + dectrgp
                                Set_Er_fg(3, "ストラット部")
                                FrmMain.MenuItem_Dsp_Moshiki.Checked = True
                                Return 1
                            Case 7
                                ErrIndex = 0
                                ErNumber = 53 + sBase
                                ErMsgMoji = "補強部と鞘管部が重複して入力されている箇所があります"
                                ' In this status, ipd and dectrgp are the 0-based pile column and
                                ' row, hence the + 1 in both the text and the highlights.
                                ErMsgMjDt = "　　補剛部材" & dectrdn + 1 & vbCr _
                                 & "　　法線平行方向" & ipd + 1 & "列目" & vbCr _
                                 & "　　法線直角方向" & dectrgp + 1 & "列目"
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                EGD.Get_Highlight_Grid_Error("ST部", "XXX", dectrdn, 0, 0)
                                EGD.HighlightGridErrorBackColor("ST部")
                                frmKuiPST.Get_Dictionary_Event_Custom_Flg(1)
                                frmKuiPST.Er_Col = 1
                                frmKuiPST.Er_Row = dectrdn + 1
                                frmKuiPST.Er_Flg = 100 + dectrgp
                                Set_Er_fg(3, "ストラット部")
                                '▽エラーハイライト予約
                                If Blgdata.sw_cpy_Kui(1) = 0 Then
                                    EGD.Get_Highlight_Grid_Error("杭補強", dectrgp + 1 & "列目", -1, 1, 0)
                                Else
                                    EGD.Get_Highlight_Grid_Error("杭補強", dectrgp + 1 & "列目", -1, ipd + 1, 0)
                                End If

                                EGD.HighlightGridErrorBackColor("杭補強")

                                frmKuiSun.Get_Dictionary_Event_Custom_Flg(2) '辞書設定
                                If Blgdata.sw_cpy_Kui(1) = 0 Then
                                    frmKuiSun.Er_Col = Blgdata.Nm_cpy_Kui(1) + 1
                                Else
                                    frmKuiSun.Er_Col = ipd + 1
                                End If

                                frmKuiSun.Er_Row = dectrgp + 1
                                frmKuiSun.Er_Flg = 9
                                '▽エラーフラグセット
                                Set_Er_fg(1, "補強")
                                FrmMain.MenuItem_Dsp_Moshiki.Checked = True
                                Return 1
                            Case 8
                                ErrIndex = 0
                                ErNumber = 54 + sBase
                                ErMsgMoji = "以下の鞘管部対象杭は杭部材ではありません"
                                ErMsgMjDt = "　　補剛部材" & dectrdn + 1
                                ErMsgTitl = "入力エラー"
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                EGD.Get_Highlight_Grid_Error("ST部", "XXX", dectrdn, 0, 0)
                                EGD.HighlightGridErrorBackColor("ST部")
                                frmKuiPST.Get_Dictionary_Event_Custom_Flg(1)
                                frmKuiPST.Er_Col = 1
                                frmKuiPST.Er_Row = dectrdn + 1
                                ' Here ipd + 1 identifies the pile that the member refers to and
                                ' is passed as Er_Flg. The pile-model setting and the beam tab are
                                ' flagged as well.
                                frmKuiPST.Er_Flg = ipd + 1
                                Set_Er_fg(3, "ストラット部")
                                '▽エラーハイライト予約
                                ECD.HighlightError("杭の考え方")

                                Set_Er_fg(2, "受梁")
                                FrmMain.MenuItem_Dsp_Moshiki.Checked = True
                                Return 1
                        End Select

                End Select
            End If
        Next i

        For i = 0 To 0
            If (hokyo_sw(i) <> 0) Then
                ' The reinforcement warning is shown only while k_sw is 0. This branch sets k_sw
                ' to 1, shows the message directly with frmError.Show_Dsp(0) and still returns 0,
                ' so the caller carries on as if the check had passed. Later calls skip it while
                ' k_sw stays 1. It uses ErrIndex 1, the second help group.
                If k_sw = 0 Then
                    idn = Val(Mid$(Ch_Dt_Ho2(i), 1, 1))
                    dectrdn = Val(Mid$(Ch_Dt_Ho2(i), 2, 2))
                    ipd = Val(Mid$(Ch_Dt_Ho2(i), 4, 2))
                    dectrgp = Val(Mid$(Ch_Dt_Ho2(i), 6, 2))
                    If (i = 0) Then
                        Select Case hokyo_sw(i)
                            Case 1
                                '▽エラーフラグ
                                ErrIndex = 1
                                ErNumber = 4 + sBase
                                ErMsgMoji = "上杭長さが突出部に設定されている箇所があります"
                                ErMsgMjDt = "　　法線平行方向" & ipd & "列目" & vbCr _
                                 & "　　法線直角方向" & dectrgp & "列目"
                                ErMsgTitl = "入力エラー"
                                k_sw = 1
                                '▽エラーハイライト予約
                                ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
                                frmError.Show_Dsp(0)
                                Return 0
                        End Select
                    End If
                End If
            End If
        Next i

        Return 0

    End Function

    ''' <summary>
    ''' Reads one number from "CHK_JJU" plus Modd; any nonzero value is the self-weight error,
    ''' ErNumber 22, the same message Chk_Data raises for self-weight positions. No highlight or tab
    ''' flag is set. If the file cannot be read, the exception is ignored, js stays 0 and the result
    ''' is 0.
    ''' </summary>
    Function Chk_Data_Jju(Modd As Integer) As Integer
        '上部工

        '【機能】上部工自重データの設定有無チェック
        '【戻値】 0:OK 1:ERROR
        Er_fg_Clear()

        Dim js As Integer
        Dim sBase As Integer = 5
        Dim ct As Integer
        Try
            Using sr As New System.IO.StreamReader("CHK_JJU" & Modd, System.Text.Encoding.GetEncoding("Shift-JIS"))
                js = Val(sr.ReadLine())
            End Using
        Catch ex As Exception
        End Try

        ct = ErPg_St_No

        If (js <> 0) Then
            '▽エラー対象の画面表示
            ErrIndex = 0
            ErNumber = 17 + sBase
            ErMsgMoji = "上部工自重が設定されておりません"
            ErMsgMjDt = ""
            ErMsgTitl = "入力エラー"
            '▽エラーハイライト予約
            ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
            Return 1

        Else
            Return 0
        End If

    End Function


    ''' <summary>
    ''' Unlike the other checks, this one does not stop at the first failure: it asks for a status
    ''' for each of the four sections and lists every failing section in ErMsgMjDt. Each call reads
    ''' PIR_WIN_SI.CAL and the section's PIR_WIN_JSn.CAL under PIR_PATH, where n is the section
    ''' index.
    ''' </summary>
    Function Chk_Data_Snd() As Integer
        '設計震度
        Er_fg_Clear()

        Dim sts As Integer, SD_kj_er As Integer
        Dim sBase As Integer = 5
        Dim ct As Integer

        ct = ErPg_St_No
        SD_kj_er = 0
        ErMsgMoji = "次の検討箇所での設計震度が算出されておりません"
        ErMsgMjDt = ""

        For idan As Integer = 0 To 3

            ' For the perpendicular sections 0 and 2, the strut file status is added to the first
            ' status, and any nonzero sum marks the section.
            sts = OpenFileAs_CHK_JS2007((PIR_PATH & "\PIR_WIN_SI.CAL"), (PIR_PATH & "\PIR_WIN_JS" & idan & ".CAL"), idan)
            If (idan = 0 Or idan = 2) Then
                sts += OpenFileAs_CHK_PST((PIR_PATH & "\PIR_KuiPST.pPST"), (PIR_PATH & "\PIR_KuiPST.sPST"), idan)
            End If

            If sts <> 0 Then
                SD_kj_er = 1
                Select Case idan
                    Case 0
                        ' Each failing section appends its label and a line break, so sections 1
                        ' and 2 failing give the parallel 1 line followed by the perpendicular 2
                        ' line.
                        ErMsgMjDt &= "法線直角方向１" & vbCr
                    Case 1
                        ErMsgMjDt &= "法線平行方向１" & vbCr
                    Case 2
                        ErMsgMjDt &= "法線直角方向２" & vbCr
                    Case 3
                        ErMsgMjDt &= "法線平行方向２" & vbCr
                End Select

            End If
        Next

        ' The message fields, help path and tab flag are set on every call, even when no section
        ' failed, so only the return value, 1 or 0, tells the caller whether there is an error.
        ErrIndex = 0
        ErNumber = 43 + sBase
        ErMsgTitl = "エラー"
        ErMsgPath = HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString
        Set_Er_fg(7, "計算条件")
        Return SD_kj_er

    End Function
End Module
