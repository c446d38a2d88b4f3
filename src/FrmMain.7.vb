' Validates the pile counts typed for the two directions, builds pile positions into T_Pos and
' Y_Pos, and shows them as intervals in GridofPile. It then resizes the per-pile data arrays and
' refreshes the dependent combo boxes and drawings. Set_KuiCount_Data is the hub: Txt_gm_Leave
' calls it for the two count boxes, and Chk_PC_RC_Data calls it after setting UKEPOS so that
' positions are rebuilt. Set_Knt_Pos then merges equal positions into check-position tables
' through Set_Knt_Pos_List. Shared state decides which branch runs: SAVEDATA while loading,
' cLength/cWidth holding edited dimensions, and Kui_P holding current counts.
Imports Microsoft.VisualBasic.Strings
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.FileIO.FileSystem

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index 0 works on the pile rows along the length (T_Pos, GridofPile(0)), and Index 1 works on
    ''' the rows along the width (Y_Pos, GridofPile(1)). It ends by calling Chk_Wellerex_Tab_Data on
    ''' every path except the zero-pitch rejection.
    ''' </summary>
    Public Sub Set_KuiCount_Data(ByVal Index As Integer)
        Dim I, M, S, Csa, Knum As Integer
        Dim L, Pitch, Lmax As Double

        '
        If Val(Txt_Pil(Index).Text) > 20 Then
            Txt_Pil(Index).Text = "20"
            AS_MSG_BOX.AS_MSG("杭の最大本数は２０本までです", MsgBoxStyle.Exclamation, "注意", Nothing)
        End If

        If Not IsNumeric(Txt_Pil(Index).Text) Or Val(Txt_Pil(Index).Text) < 0 Then
            Txt_Pil(Index).Text = "0"
            AS_MSG_BOX.AS_MSG("適切な値を入力して下さい", MsgBoxStyle.Exclamation, "注意", Nothing)
        End If

        ' A count of zero empties the grid and both count stores, clears the drawing and returns
        ' early. The array rebuild below never runs for a direction with no piles.
        If Val(Txt_Pil(Index).Text) = 0 Then
            GridofPile(Index).RowCount = 0
            Kui_P(Index) = 0
            Blgdata.Kihon.KuiCount(Index) = 0
            Pic_bm(0).Clear(Color.Black)
            Pic_gm(0).Refresh()
            Chk_Wellerex_Tab_Data()
            Exit Sub

        End If
        '杭間隔がゼロにならないかチェック
        If Val(Txt_Pil(Index).Text) > 1 Then
            ' The span used for the pitch check starts from the current dimension. While loading,
            ' the saved dimension replaces it, and an edited dimension (cLength/cWidth differing
            ' from length/BWidth) overrides both.
            If Index = 0 Then
                Lmax = length
                If SAVEDATA = True Then
                    Lmax = Blgdata.Kihon.B_Length
                End If
                If cLength <> length Then
                    Lmax = cLength
                End If
            Else
                Lmax = BWidth
                If SAVEDATA = True Then
                    Lmax = Blgdata.Kihon.B_Width
                End If
                If cWidth <> BWidth Then
                    Lmax = cWidth
                End If
            End If
            ' Worked example: Lmax = 10 and 4 piles give round(9/3, 3) = 3.0. Lmax = 1 gives 0,
            ' which is rejected, and the text is restored to the previous count in Kui_P.
            Pitch = System.Math.Round((Lmax - 1) / (Val(Txt_Pil(Index).Text) - 1), 3)
            If Pitch = 0 Then
                AS_MSG_BOX.AS_MSG("杭間隔がゼロになります　適切な杭本数を設定して下さい", MsgBoxStyle.Exclamation, "注意", Nothing)
                Txt_Pil(Index).Text = Format(Kui_P(Index), "0")
                Exit Sub
            End If
        End If

        ' Normalises the text to a whole number, so "5.0" becomes "5".
        Txt_Pil(Index).Text = Format(Val(Txt_Pil(Index).Text), "#0")
        ' S > 0 keeps the existing positions, and S < 0 rebuilds them at even spacing. Positions
        ' are kept only when the count is unchanged, UKEPOS is off and neither dimension was
        ' edited.
        If Kui_P(Index) = Val(Txt_Pil(Index).Text) And (Not UKEPOS) Then
            S = 10
        Else
            S = -10
        End If
        If cLength <> length Then
            S = -10
        End If
        If cWidth <> BWidth Then
            S = -10
        End If

        ' While loading, the saved count wins over the text box, so the grids mirror the file.
        If SAVEDATA = True Then
            Kui_P(Index) = Blgdata.Kihon.KuiCount(Index)
        Else
            Kui_P(Index) = Val(Txt_Pil(Index).Text)
        End If
        ' Zeroing the stored count makes it differ from Kui_P, which forces the Select Case block
        ' below to rebuild. UKEPOS is then cleared, so callers must set it again before each call.
        If UKEPOS Then
            Blgdata.Kihon.KuiCount(Index) = 0
        End If
        UKEPOS = False




        If Not Txt_Pil(0).Text = "" And Not Txt_Pil(1).Text = "" Then
            GridofPile(0).Enabled = True
            GridofPile(1).Enabled = True
        End If

        Select Case Index
            Case 0
                ' The rebuild runs when the count changed, when data is being loaded, or when the
                ' length was edited. Otherwise the grid is left as it is.
                If Blgdata.Kihon.KuiCount(Index) <> Kui_P(Index) Or SAVEDATA = True Or cLength <> length Then
                    If SAVEDATA = False Then
                        Blgdata.Kihon.KuiCount(Index) = Kui_P(Index)
                    End If
                    If SAVEDATA = True Then
                        ' The saved length is applied first and the edited length second, so an
                        ' edit overrides the file value.
                        length = Blgdata.Kihon.B_Length
                    End If
                    If cLength <> length Then
                        length = cLength
                    End If
                    ' T_Pos is 1-based, and the extra slot Kui_P+1 receives the end position
                    ' (length) at the end of this block. Preserve keeps the earlier positions so
                    ' the S > 0 path can reuse them.
                    ReDim Preserve T_Pos(Kui_P(Index) + 1)
                    If Kui_P(Index) > 1 Then
                        ' First pile offset: with Syurui = 0 and Uk_Pos = 0 it is 0. Otherwise it
                        ' is 0.5, but only when rebuilding; with S > 0 the old T_Pos(1) stays.
                        If Syurui = 0 Then
                            If Uk_Pos = 0 Then
                                T_Pos(1) = 0.0#
                            Else
                                If S < 0 Then
                                    T_Pos(1) = 0.5
                                End If
                            End If
                        Else
                            If S < 0 Then
                                T_Pos(1) = 0.5
                            End If
                        End If
                        If SAVEDATA = True Then
                            T_Pos(1) = Blgdata.Kihon.T_Kui(1)
                        End If
                        ' With 7 or more rows the grid is widened by 17 pixels beyond header plus
                        ' column width.
                        If Kui_P(Index) >= 7 Then
                            GridofPile(Index).Width = GridofPile(Index).RowHeadersWidth + GridofPile(Index).Columns(0).Width + 17
                        Else
                            GridofPile(Index).Width = GridofPile(Index).RowHeadersWidth + GridofPile(Index).Columns(0).Width + 0
                        End If

                        GridofPile(Index).RowCount = Kui_P(Index)
                        For M = 0 To GridofPile(Index).Rows.Count - 1
                            GridofPile(Index).Rows(M).Height = 21
                        Next

                        If GridofPile(Index).RowCount = 0 Then Exit Sub

                        ' Row 1 shows the absolute position of the first pile. Later rows show the
                        ' gap from the previous pile, not absolute positions.
                        GridofPile(Index).Rows(0).HeaderCell.Value = "1列目"
                        GridofPile(Index).Rows(0).Cells(0).Value = Format(T_Pos(1), "#0.000")
                        ' The remaining length is shared equally between the gaps. Example: length
                        ' 20, T_Pos(1) 0.5 and 4 piles give L = round(19/3, 3) = 6.333, so the
                        ' piles sit at 0.5, 6.833, 13.166 and 19.499.
                        L = System.Math.Round((length - 2.0# * T_Pos(1)) / (Kui_P(Index) - 1), 3)
                        For M = 2 To Kui_P(Index)
                            If S < 0 Then
                                T_Pos(M) = T_Pos(M - 1) + L
                            End If
                            ' Clamps a position that would pass the end. A clamped pile can then
                            ' equal its neighbour, which the duplicate check further down detects.
                            If T_Pos(M) > length Then T_Pos(M) = length
                            If SAVEDATA = True Then
                                T_Pos(M) = Blgdata.Kihon.T_Kui(M)
                            End If
                            GridofPile(Index).Rows(M - 1).HeaderCell.Value = CStr(M) & "列目"
                            GridofPile(Index).Rows(M - 1).Cells(0).Value = Format(T_Pos(M) - T_Pos(M - 1), "#0.000")
                        Next
                    Else
                        ' A single pile is placed at mid-length (length 12 gives 6) unless a saved
                        ' position is being loaded.
                        If SAVEDATA = True Then
                            T_Pos(1) = Blgdata.Kihon.T_Kui(1)
                        Else
                            T_Pos(Kui_P(Index)) = length / 2.0#
                        End If
                        GridofPile(Index).RowCount = Kui_P(Index)
                        For M = 0 To GridofPile(Index).Rows.Count - 1
                            GridofPile(Index).Rows(M).Height = 21
                        Next

                        If GridofPile(Index).RowCount = 0 Then Exit Sub

                        GridofPile(Index).Rows(0).HeaderCell.Value = "1列目"
                        GridofPile(Index).Rows(0).Cells(0).Value = Format(T_Pos(1), "#0.000")
                    End If
                    T_Pos(Kui_P(Index) + 1) = length
                End If

            Case 1
                ' Mirrors Case 0 for the width direction, using BWidth, cWidth and Y_Pos. Loading
                ' also records the count in PreKuiNum.
                If Blgdata.Kihon.KuiCount(Index) <> Kui_P(Index) Or SAVEDATA = True Or cWidth <> BWidth Then
                    If SAVEDATA = False Then
                        Blgdata.Kihon.KuiCount(Index) = Kui_P(Index)
                    End If
                    If SAVEDATA = True Then
                        PreKuiNum = Kui_P(Index)
                        BWidth = Blgdata.Kihon.B_Width
                    End If
                    If cWidth <> BWidth Then
                        BWidth = cWidth
                    End If
                    ReDim Preserve Y_Pos(Kui_P(Index) + 1)
                    If Kui_P(Index) > 1 Then
                        ' The first-offset rule is reversed from Case 0 here: Uk_Pos = 0 gives 0.5
                        ' when rebuilding, and Uk_Pos = 1 gives 0.
                        If Syurui = 0 Then
                            If Uk_Pos = 0 Then
                                If S < 0 Then
                                    Y_Pos(1) = 0.5
                                End If
                            Else
                                Y_Pos(1) = 0.0#
                            End If
                        Else
                            If S < 0 Then
                                Y_Pos(1) = 0.5
                            End If
                        End If
                        If SAVEDATA = True Then
                            Y_Pos(1) = Blgdata.Kihon.Y_Kui(1)
                        End If
                        If Kui_P(Index) >= 7 Then
                            GridofPile(Index).Width = GridofPile(Index).RowHeadersWidth + GridofPile(Index).Columns(0).Width + 17
                        Else
                            GridofPile(Index).Width = GridofPile(Index).RowHeadersWidth + GridofPile(Index).Columns(0).Width + 0
                        End If

                        GridofPile(Index).RowCount = Kui_P(Index)
                        For M = 0 To GridofPile(Index).Rows.Count - 1
                            GridofPile(Index).Rows(M).Height = 21
                        Next

                        If GridofPile(Index).RowCount = 0 Then Exit Sub

                        GridofPile(Index).Rows(0).HeaderCell.Value = "1列目"
                        GridofPile(Index).Rows(0).Cells(0).Value = Format(Y_Pos(1), "#0.000")
                        ' Same equal-gap spacing as the length direction, but across BWidth.
                        ' Example: BWidth 8, Y_Pos(1) 0.5 and 3 piles give L = 3.5, so the piles
                        ' sit at 0.5, 4.0 and 7.5.
                        L = System.Math.Round((BWidth - 2.0# * Y_Pos(1)) / (Kui_P(Index) - 1), 3)
                        For M = 2 To Kui_P(Index)
                            If S < 0 Then
                                Y_Pos(M) = Y_Pos(M - 1) + L
                            End If
                            If Y_Pos(M) > BWidth Then Y_Pos(M) = BWidth
                            If SAVEDATA = True Then
                                Y_Pos(M) = Blgdata.Kihon.Y_Kui(M)
                            End If
                            GridofPile(Index).Rows(M - 1).HeaderCell.Value = CStr(M) & "列目"
                            GridofPile(Index).Rows(M - 1).Cells(0).Value = Format(Y_Pos(M) - Y_Pos(M - 1), "#0.000")
                        Next
                    Else
                        If SAVEDATA = True Then
                            Y_Pos(1) = Blgdata.Kihon.Y_Kui(1)
                        Else
                            Y_Pos(Kui_P(Index)) = BWidth / 2.0#
                        End If
                        GridofPile(Index).RowCount = Kui_P(1)
                        If GridofPile(Index).RowCount = 0 Then Exit Sub

                        GridofPile(Index).Rows(0).HeaderCell.Value = "1列目"
                        GridofPile(Index).Rows(0).Cells(0).Value = Format(Y_Pos(1), "#0.000")
                    End If
                    Y_Pos(Kui_P(Index) + 1) = BWidth
                End If
        End Select

        ' The array resizing, duplicate flags and redraw need counts in both directions, so they
        ' wait until both are positive.
        If Blgdata.Kihon.KuiCount(0) > 0 And Blgdata.Kihon.KuiCount(1) > 0 Then
            Try
                ' Any exception from moving or deselecting the current cell is swallowed, so the
                ' rebuild still continues.
                GridofPile(Index).CurrentCell = GridofPile(Index).Item(0, 0)
                GridofPile(Index).CurrentCell.Selected = False
                GridofPile(Index).CurrentRow.Selected = False
            Catch f As Exception
            End Try

            If SAVEDATA = False Then
                ' Pile gets KuiCount(0)+1 entries (indices 0..n), and each KRow gets KuiCount(1)+1
                ' entries. Each entry is then initialised through Set_Pile_Array(1).
                ReDim Preserve Pile(Blgdata.Kihon.KuiCount(0))

                For Knum = 0 To Kui_P(0)
                    ReDim Preserve Pile(Knum).KRow(Blgdata.Kihon.KuiCount(1))
                    For I = 0 To Blgdata.Kihon.KuiCount(1)
                        Pile(Knum).KRow(I).Set_Pile_Array(1)
                    Next
                Next

                ReDim Preserve PKui(Blgdata.Kihon.KuiCount(1))
                For M = 0 To Blgdata.Kihon.KuiCount(1)
                    PKui(M).Set_Pile_Array(1)
                Next
                '杭本数の係数（計算条件）も杭の列数に合わせる（読込み時の OpenFileAs_KuiPos と同じ）
                Blgdata.Cal.KNHH = Blgdata.Kihon.KuiCount(0)
                Blgdata.Cal.KNHT = Blgdata.Kihon.KuiCount(1)
                ' The coefficient tables are resized with Preserve, so values for surviving rows
                ' stay after a count change.
                ReDim Preserve Blgdata.Cal.KSHH(1, Blgdata.Cal.KNHH)
                ReDim Preserve Blgdata.Cal.KSHT(1, Blgdata.Cal.KNHT)
                '揚圧力の係数のスパン数（杭列の間の数、杭は最大２０本なので PYhh / PYht の２２スパンに収まる）
                Blgdata.GPw.yHH = Blgdata.Kihon.KuiCount(0) - 1
                Blgdata.GPw.yHT = Blgdata.Kihon.KuiCount(1) - 1

                sw_Pile_KRow = 1

                If PST_FLG Then
                    '-------- 単独杭の移動（杭間隔数が少なくなった時用 ) ----------
                    ReDim Preserve KST.PST(Blgdata.Kihon.KuiCount(0))
                    For Knum = 0 To Blgdata.Kihon.KuiCount(0)
                        Csa = KST.PST(Knum).Num
                        For M = 1 To Csa
                            For I = 0 To 1
                                ' Pile numbers stored in Kui_Nb are treated as 0-based. A number
                                ' that no longer fits the new width count is reset to 0. Example:
                                ' with 3 rows, a stored 3 gives 3+1 > 3, so it is reset.
                                If KST.PST(Knum).Stt(M).Kui_Nb(I) + 1 > Blgdata.Kihon.KuiCount(1) Then
                                    KST.PST(Knum).Stt(M).Kui_Nb(I) = 0
                                End If
                            Next
                        Next
                    Next
                    '--------------------------------------------------------------
                End If
            End If
            Dim Kui_jufuku As Integer = 0
            Dim Kui_jufuku1 As Integer = 0

            ' Jufuku(0)/(1) become 1 when any two adjacent piles share a position. Only neighbours
            ' are compared.
            Jufuku(0) = 0 : Jufuku(1) = 0

            For I = 1 To Kui_P(0) - 1
                If T_Pos(I) = T_Pos(I + 1) Then
                    Jufuku(0) = 1
                    Kui_jufuku += 1
                End If
            Next

            For I = 1 To Kui_P(1) - 1
                If Y_Pos(I) = Y_Pos(I + 1) Then
                    Jufuku(1) = 1
                    Kui_jufuku1 += 1
                End If
            Next

            ' Selections in KuHNum(0..8) and kuiNum(2..8) that refer to rows beyond the new counts
            ' are marked -1.
            For I = 0 To 8
                If Kui_P(0) < KuHNum(I) Then KuHNum(I) = -1
            Next

            For I = 2 To 8
                If Kui_P(1) < kuiNum(I) Then kuiNum(I) = -1
            Next

            ' Tab_C001 is enabled only for the duration of the combo refresh calls and disabled
            ' again afterwards.
            FrmM_KuiSun.Tab_C001.Enabled = True
            FrmM_KuiSun.Set_Cmb_gm_KuiSun()
            FrmM_KuiDos.Set_Cmb_gm_KuiDos()
            FrmM_OthGyk.Set_Cmb_gm_KuiGyk()
            FrmM_CalJkn.Set_Cmb_gm_KuiCal()
            FrmM_KuiSun.Tab_C001.Enabled = False

            ' Runs after T_Pos and Y_Pos are final, because Set_Knt_Pos groups them into check
            ' positions. Passing 1 keeps the user's current combo selections.
            Set_Knt_Pos(1)
            Call DrawBlock_Knt_Pos(Pic_bm(0), Pic_gm(0), Cmb_gm00, Chk_gm01, Opt_gm0001.Checked, Opt_gm0002.Checked, 1, 1, 33.0F, 7.0F)

            If MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then
                frmDsp_Show(True, True)
            End If
            If MenuItem_Dsp_Moshiki.Checked Then
                frmDsp_Show(True, True)
            End If

        End If
        ' Resets the grid's display indices and re-highlights error cells for the direction just
        ' edited. This runs even when only one direction has a count.
        GridofPile(Index).Dsp_Grid_IdxC = 0
        GridofPile(Index).Dsp_Grid_IdxR = 0
        GridofPile(Index).HighlightGridErrorBackColor()

        Chk_Wellerex_Tab_Data()

    End Sub

    ''' <summary>
    ''' 計算検討箇所（検討位置）の設定
    ''' 杭位置 T_Pos / Y_Pos から同じ位置の杭（重複杭）をまとめた検討位置表 HoHP / HoTP を作り、
    ''' 検討位置コンボボックス Cmb_gm00(0～3) に項目を加える。
    ''' n = 0：データ読込み時（選択は呼び出し側で Blgdata.Kihon.HoH / HoT から行う）
    ''' n = 1：杭本数・杭間隔の変更後（変更前の選択を残す）
    ''' </summary>
    Public Sub Set_Knt_Pos(ByVal n As Integer)
        ' Sel carries each combo's previous selection across the Items.Clear and refill below.
        Dim J, K, Sel As Integer

        '法線平行方向の検討位置 ← 法線直角方向の杭列（Y_Pos）
        Call Set_Knt_Pos_List(HoTP, Y_Pos, Kui_P(1))
        '法線直角方向の検討位置 ← 法線平行方向の杭列（T_Pos）
        Call Set_Knt_Pos_List(HoHP, T_Pos, Kui_P(0))
        '模式図（杭１本ずつ）の検討位置 ← 杭番号
        ReDim zkHoHP(Kui_P(0)), zkHoTP(Kui_P(1))
        For K = 1 To Kui_P(0) : zkHoHP(K).Num = K : Next
        For K = 1 To Kui_P(1) : zkHoTP(K).Num = K : Next
        '杭の列数（重複杭は１列）：上部工（PC）の受梁の数、断面図の列数
        Blgdata.Num(0) = HoHP.Length - 1
        Blgdata.Num(1) = HoTP.Length - 1
        '上部工（PC）の受梁・ホロー桁の表も列数に合わせる（模式図が読む）
        Call My.Forms.FrmM_JbkDat_PC.Get_GLength_Dn_AB()

        For J = 0 To 3
            Sel = Cmb_gm00(J).SelectedIndex
            Cmb_gm00(J).Items.Clear()
            ' Combos 0 and 1 list the width-direction rows from HoTP, and combos 2 and 3 list the
            ' length-direction rows from HoHP. Each label uses the first pile number of its group.
            If J < 2 Then
                For K = 1 To HoTP.Length - 1
                    Cmb_gm00(J).Items.Add("法線直角方向 杭" & StrTool.ValToStr(HoTP(K).Num, "#0", 4) & "列目")
                Next
            Else
                For K = 1 To HoHP.Length - 1
                    Cmb_gm00(J).Items.Add("法線平行方向 杭" & StrTool.ValToStr(HoHP(K).Num, "#0", 4) & "列目")
                Next
            End If
            ' With n = 0 the selection is left to the caller. Otherwise the old index is kept,
            ' falling back to 0 when it is missing or out of range after the list shrank.
            If n <> 0 And Cmb_gm00(J).Items.Count > 0 Then
                If Sel < 0 Or Sel >= Cmb_gm00(J).Items.Count Then Sel = 0
                Cmb_gm00(J).SelectedIndex = Sel
            End If
        Next

    End Sub

    ''' <summary>
    ''' 検討位置表の作成（1 起点）。前の杭と同じ位置の杭は前の検討位置の重複数（Jufuku）に数える。
    ''' Num は検討位置の先頭の杭番号。
    ''' </summary>
    Private Sub Set_Knt_Pos_List(ByRef KP() As KentoPos, ByVal Pos() As Double, ByVal KNum As Integer)
        Dim I, M As Integer

        ' ReDim without Preserve discards the previous table, so every Jufuku starts from zero.
        ReDim KP(KNum)
        M = 0
        For I = 1 To KNum
            ' Example: Pos(1..4) = 0, 3, 3, 6 gives KP(1) = {Num 1, Jufuku 0}, KP(2) = {Num 2,
            ' Jufuku 1} and KP(3) = {Num 4, Jufuku 0}. Only adjacent equal values merge.
            If I > 1 AndAlso Pos(I) = Pos(I - 1) Then
                KP(M).Jufuku += 1
            Else
                M += 1
                KP(M).Num = I
                KP(M).Jufuku = 0
            End If
        Next
        ' KP is trimmed to M+1 elements. With KNum = 0 only slot 0 remains, so the caller sees
        ' zero positions.
        ReDim Preserve KP(M)

    End Sub

    ''' <summary>
    ''' Compares the two option pairs with RCPC_Flg and UKeP_Flg, which hold the last option acted
    ''' on. When the current choice differs, it redraws and regenerates the pile positions for both
    ''' directions.
    ''' </summary>
    Private Sub Chk_PC_RC_Data()
        ' RCPC_Flg is set to 0 after Opt_gm0001 and to 1 otherwise, so this test is true only when
        ' the checked option no longer matches the stored flag.
        If (Opt_gm0001.Checked And RCPC_Flg) Or (Opt_gm0000.Checked And RCPC_Flg <> 1) Then
            If Not Txt_Pil(0).Text = "" And Not Txt_Pil(1).Text = "" Then
                Call DrawBlock_Knt_Pos(Pic_bm(0), Pic_gm(0), Cmb_gm00, Chk_gm01, Opt_gm0001.Checked, Opt_gm0002.Checked, 1, 1, 33.0F, 7.0F)
                If MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then
                    frmDsp_Show(True, True)
                End If
                If MenuItem_Dsp_Moshiki.Checked Then
                    frmDsp_Show(True, True)
                End If

                ' Outside loading, UKEPOS forces Set_KuiCount_Data to discard kept positions and
                ' rebuild them with the offset of the new option. UKEPOS is set again before the
                ' second call because each call clears it.
                If SAVEDATA Then
                    UKEPOS = False
                Else
                    UKEPOS = True
                End If
                Set_KuiCount_Data(0)
                If SAVEDATA Then
                    UKEPOS = False
                Else
                    UKEPOS = True
                End If
                Set_KuiCount_Data(1)

                If Opt_gm0001.Checked Then
                    RCPC_Flg = 0
                Else
                    RCPC_Flg = 1
                End If
            End If
        End If

        If (Opt_gm0002.Checked And UKeP_Flg) Or (Opt_gm0003.Checked And UKeP_Flg <> 1) Then
            If Not Txt_Pil(0).Text = "" And Not Txt_Pil(1).Text = "" Then
                ' The Opt_gm0002/0003 choice only changes first offsets when Syurui is 0
                ' (Opt_gm0001), so positions are rebuilt only in that case. UKeP_Flg is updated
                ' either way.
                If Opt_gm0001.Checked Then
                    If SAVEDATA Then
                        UKEPOS = False
                    Else
                        UKEPOS = True
                    End If
                    Set_KuiCount_Data(0)
                    If SAVEDATA Then
                        UKEPOS = False
                    Else
                        UKEPOS = True
                    End If
                    Set_KuiCount_Data(1)
                End If
                If Opt_gm0002.Checked Then
                    UKeP_Flg = 0
                Else
                    UKeP_Flg = 1
                End If
            End If

        End If

    End Sub

    Private Sub Opt_gm0000_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm0001.CheckedChanged, Opt_gm0000.CheckedChanged
        ' Both radio buttons of the pair share this handler, so it derives Syurui from the current
        ' checked state rather than from sender. That makes the two events of one switch give the
        ' same result.
        If Opt_gm0001.Checked Then
            Syurui = 0
        Else
            Syurui = 1
        End If

        Pic_gm0000.Visible = Opt_gm0000.Checked
        ' Exactly one of the three pictures is visible for any combination of the two option
        ' pairs. The Uk_Pos group is enabled only under Opt_gm0001.
        Pic_gm0001.Visible = Opt_gm0001.Checked And Opt_gm0002.Checked
        Pic_gm0002.Visible = Opt_gm0001.Checked And Opt_gm0003.Checked
        Gpb_gm0002.Enabled = Opt_gm0001.Checked

    End Sub
    Private Sub Opt_gm0002_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm0003.CheckedChanged, Opt_gm0002.CheckedChanged
        If Opt_gm0002.Checked Then
            Uk_Pos = 0
        Else
            Uk_Pos = 1
        End If
        Pic_gm0001.Visible = Opt_gm0001.Checked And Opt_gm0002.Checked
        Pic_gm0002.Visible = Opt_gm0001.Checked And Opt_gm0003.Checked

    End Sub

    Private Sub Txt_gm0001_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm0005.TextChanged, Txt_gm0002.TextChanged, Txt_gm0001.TextChanged
        ' The second tab page is enabled only when both the length and the width are positive.
        If Val(Txt_gm0001.Text) > 0 And Val(Txt_gm0002.Text) > 0 Then
            Tab_gm(0).TabPages(1).Enabled = True
        Else
            Tab_gm(0).TabPages(1).Enabled = False
        End If

        ' The edited dimensions are stored apart from length/BWidth. Set_KuiCount_Data treats any
        ' difference between them as a reason to rebuild the positions.
        cLength = Val(Txt_gm0001.Text)
        cWidth = Val(Txt_gm0002.Text)
        W_Wide = Val(Txt_gm0005.Text)
        ' A zero W_Wide disables both related groups.
        Gpb_gm0008.Enabled = W_Wide <> 0
        Gpb_gm0010.Enabled = W_Wide <> 0
        Set_WBan_Enabled()

    End Sub

    Private Sub Txt_gm_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_gm0005.Enter, Txt_gm0004.Enter, Txt_gm0003.Enter, Txt_gm0002.Enter, Txt_gm0001.Enter, Txt_gm0009.Enter, Txt_gm0008.Enter, Txt_gm0007.Enter, Txt_gm0006.Enter, Txt_gm0000.Enter, Txt_gm0011.Enter, Txt_gm0010.Enter, Txt_gm0018.Enter, Txt_gm0019.Enter, Txt_gm0029.Enter, Txt_gm0028.Enter, Txt_gm0027.Enter, Txt_gm0026.Enter, Txt_gm0025.Enter, Txt_gm0024.Enter, Txt_gm0023.Enter, Txt_gm0022.Enter, Txt_gm0021.Enter, Txt_gm0020.Enter, Txt_gm0039.Enter, Txt_gm0038.Enter, Txt_gm0037.Enter, Txt_gm0036.Enter, Txt_gm0035.Enter, Txt_gm0034.Enter, Txt_gm0033.Enter, Txt_gm0032.Enter, Txt_gm0031.Enter, Txt_gm0030.Enter, Txt_gm0044.Enter, Txt_gm0043.Enter, Txt_gm0042.Enter, Txt_gm0041.Enter, Txt_gm0040.Enter, Txt_gm0016.Enter, Txt_gm0015.Enter, Txt_gm0014.Enter, Txt_gm0013.Enter, Txt_gm0012.Enter, Txt_gm0017.Enter, Txt_gm0047.Enter, Txt_gm0046.Enter, Txt_gm0045.Enter,
                                                                                                            Txt_gm0092.Enter, Txt_gm0093.Enter, Txt_gm0094.Enter, Txt_gm0089.Enter, Txt_gm0090.Enter, Txt_gm0091.Enter, Txt_gm0056.Enter, Txt_gm0057.Enter, Txt_gm0058.Enter, Txt_gm0059.Enter, Txt_gm0060.Enter, Txt_gm0061.Enter, Txt_gm0068.Enter, Txt_gm0069.Enter, Txt_gm0070.Enter, Txt_gm0065.Enter, Txt_gm0066.Enter, Txt_gm0067.Enter, Txt_gm0062.Enter, Txt_gm0063.Enter, Txt_gm0064.Enter, Txt_gm0071.Enter, Txt_gm0072.Enter, Txt_gm0073.Enter, Txt_gm0053.Enter, Txt_gm0054.Enter, Txt_gm0055.Enter, Txt_gm0050.Enter, Txt_gm0051.Enter, Txt_gm0052.Enter,
                                                                                                            Txt_gm0086.Enter, Txt_gm0087.Enter, Txt_gm0088.Enter, Txt_gm0083.Enter, Txt_gm0084.Enter, Txt_gm0085.Enter, Txt_gm0080.Enter, Txt_gm0081.Enter, Txt_gm0082.Enter, Txt_gm0077.Enter, Txt_gm0078.Enter, Txt_gm0079.Enter, Txt_gm0074.Enter, Txt_gm0075.Enter, Txt_gm0076.Enter
        Dim TxtName As TextBox
        Dim I, J As Integer
        Dim pKname(1) As Integer

        TxtName = CType(sender, TextBox)

        ' Status help is looked up from the control name: characters 7–8 are the first key and
        ' 9–10 the last. Example: "Txt_gm0045" gives I = 0 and J = 45. An 11-character name ending
        ' in A or B adds 100 or 200 to J.
        J = Val(Mid(TxtName.Name, 9, 2))
        I = Val(Mid(TxtName.Name, 7, 2))
        If Len(TxtName.Name) = 11 Then
            If Mid(TxtName.Name, 11, 1) = "A" Then
                J = J + 100
            ElseIf Mid(TxtName.Name, 11, 1) = "B" Then
                J = J + 200
            End If

        End If

        ' Clearing the flag here makes the first mouse-down after entering the box select all of
        ' its text.
        MD_TXT_SEL_FLG = False
        Msg_Lst.Set_Type_Number(sender)
        ToolStripStatusLabel1.Text = Msg_Lst.Disp_Msg(I, 0, J)

    End Sub

    Private Sub Opt_gm_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm0003.Enter, Opt_gm0002.Enter, Opt_gm0001.Enter, Opt_gm0000.Enter, Opt_gm0005.Enter, Opt_gm0004.Enter, Opt_gm0007.Enter, Opt_gm0006.Enter, Opt_gm0009.Enter, Opt_gm0008.Enter, Opt_gm0010.Enter, Opt_gm0016.Enter, Opt_gm0015.Enter, Opt_gm0018.Enter, Opt_gm0017.Enter, Opt_gm0012.Enter, Opt_gm0011.Enter, Opt_gm0014.Enter, Opt_gm0013.Enter
        Dim RadioName As RadioButton
        Dim I, J As Integer
        Dim pKname(1) As Integer

        RadioName = CType(sender, RadioButton)

        ' The digit roles are swapped relative to the text-box handler, but the call order is the
        ' same: characters 7–8 first, 9–10 last. The middle argument 1 marks a radio button.
        J = Val(Mid(RadioName.Name, 7, 2))
        I = Val(Mid(RadioName.Name, 9, 2))
        If Len(RadioName.Name) = 11 Then
            If Mid(RadioName.Name, 11, 1) = "A" Then
                I = I + 100
            ElseIf Mid(RadioName.Name, 11, 1) = "B" Then
                I = I + 200
            End If

        End If

        Msg_Lst.Set_Type_Number(sender)
        ToolStripStatusLabel1.Text = Msg_Lst.Disp_Msg(J, 1, I)

    End Sub

    Private Sub Cmb_gm_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_gm0012.Enter, Cmb_gm0010.Enter,
                                                                                              Cmb_gm0001.Enter, Cmb_gm0002.Enter, Cmb_gm0020.Enter,
                                                                                              Cmb_gm0021.Enter, Cmb_gm0011.Enter, Cmb_gm0013.Enter,
                                                                                              Cmb_gm0016.Enter, Cmb_gm0017.Enter, Cmb_gm0014.Enter,
                                                                                              Cmb_gm0015.Enter

        Dim ComBoName As ComboBox
        Dim I, J As Integer

        ComBoName = CType(sender, ComboBox)

        J = Val(Mid(ComBoName.Name, 7, 2))
        I = Val(Mid(ComBoName.Name, 9, 2))
        ' Type code 2 marks combo boxes. The text boxes through buttons use 0 to 5 in order.
        ToolStripStatusLabel1.Text = Msg_Lst.Disp_Msg(J, 2, I)
    End Sub

    Private Sub Chk_gm_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_gm0000.Enter, Chk_gm0005.Enter, Chk_gm0004.Enter, Chk_gm0003.Enter, Chk_gm0002.Enter, Chk_gm0001.Enter, Chk_gm0006.Enter, Chk_gm0083.Enter, Chk_gm0082.Enter, Chk_gm0081.Enter, Chk_gm0080.Enter, Chk_gm0036.Enter, Chk_gm0035.Enter, Chk_gm0034.Enter, Chk_gm0033.Enter, Chk_gm0032.Enter, Chk_gm0031.Enter, Chk_gm0030.Enter, Chk_gm0026.Enter, Chk_gm0025.Enter, Chk_gm0024.Enter, Chk_gm0023.Enter, Chk_gm0022.Enter, Chk_gm0021.Enter, Chk_gm0020.Enter, Chk_gm0016.Enter, Chk_gm0015.Enter, Chk_gm0014.Enter, Chk_gm0013.Enter, Chk_gm0012.Enter, Chk_gm0011.Enter, Chk_gm0010.Enter
        Dim CheckName As CheckBox
        Dim I, J As Integer

        CheckName = CType(sender, CheckBox)

        J = Val(Mid(CheckName.Name, 7, 2))
        I = Val(Mid(CheckName.Name, 9, 2))
        ToolStripStatusLabel1.Text = Msg_Lst.Disp_Msg(J, 3, I)

    End Sub

    Private Sub Gpb_gm_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gpb_gm0004.MouseEnter, Gpb_gm0002.MouseEnter, Gpb_gm0005.MouseEnter, Gpb_gm0000.MouseEnter, Gpb_gm0001.MouseEnter, Gpb_gm0032.MouseEnter, Gpb_gm0006.MouseEnter, Gpb_gm0007.MouseEnter, Gpb_gm0008.MouseEnter, Gpb_gm0013.MouseEnter, Gpb_gm0011.MouseEnter, Gpb_gm0009.MouseEnter, Gpb_gm0014.MouseEnter, Gpb_gm0016.MouseEnter, Gpb_gm0015.MouseEnter, Gpb_gm0017.MouseEnter, Gpb_gm0019.MouseEnter, Gpb_gm0018.MouseEnter, Gpb_gm0020.MouseEnter, Gpb_gm0022.MouseEnter, Gpb_gm0021.MouseEnter, Gpb_gm0010.MouseEnter, Gpb_gm0012.MouseEnter, Gpb_gm0023.MouseEnter, Gpb_gm0031.MouseEnter, Gpb_gm0033.MouseEnter, Gpb_gm0030.MouseEnter, Gpb_gm0035.MouseEnter, Gpb_gm0036.MouseEnter, Gpb_gm0003.MouseEnter, Gpb_gm0034.MouseEnter

        Dim Grup As GroupBox
        Dim I, J As Integer
        Grup = CType(sender, GroupBox)
        J = Val(Mid(Grup.Name, 7, 2))
        I = Val(Mid(Grup.Name, 9, 2))
        Msg_Lst.Set_Type_Number(sender)
        ToolStripStatusLabel1.Text = Msg_Lst.Disp_Msg(J, 4, I)
    End Sub

    Private Sub Bt_gm_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0025.Enter, Btn_gm0025.MouseEnter, Btn_gm0024.Enter, Btn_gm0024.MouseEnter
        Dim Bt As Button
        Dim I, J As Integer
        Bt = CType(sender, Button)
        J = Val(Mid(Bt.Name, 7, 2))
        I = Val(Mid(Bt.Name, 9, 2))
        Msg_Lst.Set_Type_Number(sender)
        ToolStripStatusLabel1.Text = Msg_Lst.Disp_Msg(J, 5, I)

    End Sub

    Private Sub Tab_P_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab_P600.MouseEnter, Tab_P000.MouseEnter, Tab_P001.MouseEnter, Tab_P002.MouseEnter
        ToolStripStatusLabel1.Text = ""
    End Sub

    Private Sub Txt_gm_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Txt_gm0005.MouseDown, Txt_gm0004.MouseDown, Txt_gm0003.MouseDown, Txt_gm0002.MouseDown, Txt_gm0001.MouseDown, Txt_gm0009.MouseDown, Txt_gm0008.MouseDown, Txt_gm0007.MouseDown, Txt_gm0006.MouseDown, Txt_gm0000.MouseDown, Txt_gm0011.MouseDown, Txt_gm0010.MouseDown, Txt_gm0018.MouseDown, Txt_gm0019.MouseDown, Txt_gm0029.MouseDown, Txt_gm0028.MouseDown, Txt_gm0027.MouseDown, Txt_gm0026.MouseDown, Txt_gm0025.MouseDown, Txt_gm0024.MouseDown, Txt_gm0023.MouseDown, Txt_gm0022.MouseDown, Txt_gm0021.MouseDown, Txt_gm0020.MouseDown, Txt_gm0039.MouseDown, Txt_gm0038.MouseDown, Txt_gm0037.MouseDown, Txt_gm0036.MouseDown, Txt_gm0035.MouseDown, Txt_gm0034.MouseDown, Txt_gm0033.MouseDown, Txt_gm0032.MouseDown, Txt_gm0031.MouseDown, Txt_gm0030.MouseDown, Txt_gm0044.MouseDown, Txt_gm0043.MouseDown, Txt_gm0042.MouseDown, Txt_gm0041.MouseDown, Txt_gm0040.MouseDown, Txt_gm0016.MouseDown, Txt_gm0015.MouseDown, Txt_gm0014.MouseDown, Txt_gm0013.MouseDown, Txt_gm0012.MouseDown, Txt_gm0017.MouseDown, Txt_gm0047.MouseDown, Txt_gm0046.MouseDown, Txt_gm0045.MouseDown,
                                                                                                Txt_gm0092.MouseDown, Txt_gm0093.MouseDown, Txt_gm0094.MouseDown, Txt_gm0089.MouseDown, Txt_gm0090.MouseDown, Txt_gm0091.MouseDown, Txt_gm0056.MouseDown, Txt_gm0057.MouseDown, Txt_gm0058.MouseDown, Txt_gm0059.MouseDown, Txt_gm0060.MouseDown, Txt_gm0061.MouseDown, Txt_gm0068.MouseDown, Txt_gm0069.MouseDown, Txt_gm0070.MouseDown, Txt_gm0065.MouseDown, Txt_gm0066.MouseDown, Txt_gm0067.MouseDown, Txt_gm0062.MouseDown, Txt_gm0063.MouseDown, Txt_gm0064.MouseDown, Txt_gm0071.MouseDown, Txt_gm0072.MouseDown, Txt_gm0073.MouseDown, Txt_gm0053.MouseDown, Txt_gm0054.MouseDown, Txt_gm0055.MouseDown, Txt_gm0050.MouseDown, Txt_gm0051.MouseDown, Txt_gm0052.MouseDown,
                                                                                                Txt_gm0086.MouseDown, Txt_gm0087.MouseDown, Txt_gm0088.MouseDown, Txt_gm0083.MouseDown, Txt_gm0084.MouseDown, Txt_gm0085.MouseDown, Txt_gm0080.MouseDown, Txt_gm0081.MouseDown, Txt_gm0082.MouseDown, Txt_gm0077.MouseDown, Txt_gm0078.MouseDown, Txt_gm0079.MouseDown, Txt_gm0074.MouseDown, Txt_gm0075.MouseDown, Txt_gm0076.MouseDown
        Dim TxtName As TextBox
        TxtName = CType(sender, TextBox)
        ' Toggles on each click: the first click after entering selects all, and the next click
        ' leaves the caret where it was placed.
        If MD_TXT_SEL_FLG = False Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If
        If MD_TXT_SEL_FLG Then TxtName.SelectAll()

    End Sub

    Private Sub Txt_gm_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_gm0005.Leave, Txt_gm0004.Leave, Txt_gm0003.Leave, Txt_gm0002.Leave, Txt_gm0001.Leave, Txt_gm0009.Leave, Txt_gm0008.Leave, Txt_gm0007.Leave, Txt_gm0006.Leave, Txt_gm0011.Leave, Txt_gm0010.Leave, Txt_gm0018.Leave, Txt_gm0019.Leave, Txt_gm0029.Leave, Txt_gm0028.Leave, Txt_gm0027.Leave, Txt_gm0026.Leave, Txt_gm0025.Leave, Txt_gm0024.Leave, Txt_gm0023.Leave, Txt_gm0022.Leave, Txt_gm0021.Leave, Txt_gm0020.Leave, Txt_gm0039.Leave, Txt_gm0038.Leave, Txt_gm0037.Leave, Txt_gm0036.Leave, Txt_gm0035.Leave, Txt_gm0034.Leave, Txt_gm0033.Leave, Txt_gm0032.Leave, Txt_gm0031.Leave, Txt_gm0030.Leave, Txt_gm0044.Leave, Txt_gm0043.Leave, Txt_gm0042.Leave, Txt_gm0041.Leave, Txt_gm0040.Leave, Txt_gm0016.Leave, Txt_gm0015.Leave, Txt_gm0014.Leave, Txt_gm0013.Leave, Txt_gm0012.Leave, Txt_gm0017.Leave, Txt_gm0047.Leave, Txt_gm0046.Leave, Txt_gm0045.Leave,
                                                                                            Txt_gm0092.Leave, Txt_gm0093.Leave, Txt_gm0094.Leave, Txt_gm0089.Leave, Txt_gm0090.Leave, Txt_gm0091.Leave, Txt_gm0056.Leave, Txt_gm0057.Leave, Txt_gm0058.Leave, Txt_gm0059.Leave, Txt_gm0060.Leave, Txt_gm0061.Leave, Txt_gm0068.Leave, Txt_gm0069.Leave, Txt_gm0070.Leave, Txt_gm0065.Leave, Txt_gm0066.Leave, Txt_gm0067.Leave, Txt_gm0062.Leave, Txt_gm0063.Leave, Txt_gm0064.Leave, Txt_gm0071.Leave, Txt_gm0072.Leave, Txt_gm0073.Leave, Txt_gm0053.Leave, Txt_gm0054.Leave, Txt_gm0055.Leave, Txt_gm0050.Leave, Txt_gm0051.Leave, Txt_gm0052.Leave,
                                                                                            Txt_gm0086.Leave, Txt_gm0087.Leave, Txt_gm0088.Leave, Txt_gm0083.Leave, Txt_gm0084.Leave, Txt_gm0085.Leave, Txt_gm0080.Leave, Txt_gm0081.Leave, Txt_gm0082.Leave, Txt_gm0077.Leave, Txt_gm0078.Leave, Txt_gm0079.Leave, Txt_gm0074.Leave, Txt_gm0075.Leave, Txt_gm0076.Leave
        Dim TxtName As TextBox
        Dim I, J As Integer

        TxtName = CType(sender, TextBox)
        ' Characters 8–10 form a 3-digit number whose hundreds digit is split off. Example:
        ' "Txt_gm0011" gives "011", so J = 11 and Set_KuiCount_Data(1) runs.
        J = CInt(Mid(TxtName.Name, 8, 3))
        I = CInt(Int(J / 100))
        J = J - I * 100
        MD_TXT_SEL_FLG = False
        Select Case J
            ' Numbers 48 and 49 match no case, so leaving those boxes does nothing here.
            Case 0 To 9, 12 To 47, 50 To 94
                Leave_Txt_gm00(J, TxtName)
            Case 10, 11 '杭数変更時の処理
                Set_KuiCount_Data(J - 10)
        End Select
    End Sub

End Class
