' Shows pile check results on a result form. It reads per-side result records from
' FILE_IO_RT.kek(sw) and HKhn(sw) and writes them into arrays of labels, panels and combo boxes.
' Each checked value turns blue when it meets its limit (≦) and red when it exceeds it (＞). The
' handlers are shared by side indices 0 to 3, and each one recovers the side and a slot number
' from fixed character positions in the sender's control name. Hidden buttons step a selection to
' first, previous, next or last, with wrap-around: list buttons write kNumber and set a combo so
' its change handler redraws, while pattern buttons write pNumber and call Set_Result_Data
' directly. The Set_Result_Data_* routines fill the separate check areas, and Set_Grid_Rslt sizes
' and captions the summary grid with one row per pile whose m_ipJKN is 0.
Option Explicit On

Imports ATENA2D5
Imports AtenaData

Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

#Region "フォーム変数"
#Region "陰的ボタン"                    '2021/08/20%%% 杭データコンボリストを隠されたボタンで対応

#End Region

#End Region

#Region "イベント"

#Region "杭種選択コンボボックス変更イベント"

    ''' <summary>
    ''' Fills the ΣβL block for side sw and pile m as one or two groups of six labels. Group g uses
    ''' Lbl_gmNre indices 6*g to 6*g+5: 0 and 1 hold the first compared pair, 3 and 4 a second pair,
    ''' and 2 and 5 the signs. Both signs in a group come from a single comparison, and the colour
    ''' is put on labels 1 and 4, the right-hand values, not on the left ones.
    ''' </summary>
    Private Sub Set_Result_Data_Nre(ByVal sw As Integer, ByVal m As Integer, ByVal n As Integer, ByVal Index As Integer)
            ' ΣβLｅ ﾗﾍﾞﾙ 設定                ' 2021/08/11 追加 %%%
            Lbl_gmNrL(sw).Text = ""       ' 2021/08/11 追加 %%%

            Lbl_gmNrn(sw, 0).Text = "ΣβL= "   '追加　2021/08/20 %%%
            ' sw_Nr selects the mode of the whole block. With 0, the ΣβL= captions are hidden and
            ' labels 3 and 4 show two-decimal values followed by /β. With any other value, the
            ' captions are shown and labels 3 and 4 show plain three-decimal values.
            If FILE_IO_RT.kek(sw).sw_Nr = 0 Then
                Lbl_gmNrn(sw, 0).Visible = False
            Else
                Lbl_gmNrn(sw, 0).Visible = True
            End If

            Dim Lmx As Integer
            Dim Rmx As Integer
            ' ktgt = 0 means only the first group is used, so the second panel is hidden and the
            ' loop runs once. Any other value shows the second panel and prepares two groups.
            If FILE_IO_RT.kek(sw).Pil(m).ktgt = 0 Then
                Pnl_gmNre(sw, 1).Visible = False
                Rmx = 1
            Else
                Pnl_gmNre(sw, 1).Visible = True
                Rmx = 2
                Lbl_gmNrn(sw, 2).Text = "ΣβL= "   '追加　2021/08/20 %%%
                If FILE_IO_RT.kek(sw).sw_Nr = 0 Then
                    Lbl_gmNrn(sw, 2).Visible = False
                Else
                    Lbl_gmNrn(sw, 2).Visible = True
                End If
            End If
            ' NrL_Vis marks the case where group 1 is filled by the M2ULen check further down
            ' instead of by the loop. Rmx is cut back to 1 so the loop leaves that group alone.
            ' Example: ktgt 1 and Tgt_Nr 4 give Rmx 2, then NrL_Vis 1 and Rmx 1.
            Dim NrL_Vis As Integer = 0               '2022/05/19
            If Rmx = 2 AndAlso FILE_IO_RT.kek(sw).Tgt_Nr <> 0 Then
                NrL_Vis = 1                          '2022/05/19
                Rmx = 1
            End If

            ' Lmx is the group number. Each pass first makes all six labels of its group visible,
            ' so labels hidden in the NrL_Vis case reappear when a later call runs that group
            ' through the loop.
            For Lmx = 0 To Rmx - 1        '2021/08/11   4 to 5 ; 2021/08/20
                For a = 0 To 5            '追加 2021/08/20 %%%
                    Lbl_gmNre(sw, a + 6 * Lmx).Visible = True
                Next
                Lbl_gmNre(sw, 0 + 6 * Lmx).Text = Format(FILE_IO_RT.kek(sw).Pil(m).BLnr(Lmx), "#0.000")
                Lbl_gmNre(sw, 1 + 6 * Lmx).Text = Format(FILE_IO_RT.kek(sw).Pil(m).ULen(Lmx), "#0.000")
                If FILE_IO_RT.kek(sw).sw_Nr = 0 Then
                    Lbl_gmNre(sw, 3 + 6 * Lmx).Text = Format(FILE_IO_RT.kek(sw).Xb_Nr(Lmx), "#0.00") & "/β"     ' 2021/08/11 βL=．．．を分割表記 %%%
                    Lbl_gmNre(sw, 4 + 6 * Lmx).Text = Format(FILE_IO_RT.kek(sw).Pil(m).BetL(Lmx), "#0.00") & "/β"     ' 2021/08/11 βL=．．．を分割表記 %%%
                    ' With sw_Nr = 0 the verdict for both sign labels is BLnr against ULen; labels
                    ' 3 and 4 take the same sign and colour. Equality passes. Example: BLnr 2.500
                    ' and ULen 3.000 give ≦ twice and blue on labels 1 and 4.
                    If FILE_IO_RT.kek(sw).Pil(m).BLnr(Lmx) <= FILE_IO_RT.kek(sw).Pil(m).ULen(Lmx) Then
                        Lbl_gmNre(sw, 2 + 6 * Lmx).Text = "≦"
                        Lbl_gmNre(sw, 1 + 6 * Lmx).ForeColor = Color.Blue
                        Lbl_gmNre(sw, 5 + 6 * Lmx).Text = "≦"
                        Lbl_gmNre(sw, 4 + 6 * Lmx).ForeColor = Color.Blue
                    Else
                        Lbl_gmNre(sw, 2 + 6 * Lmx).Text = "＞"
                        Lbl_gmNre(sw, 1 + 6 * Lmx).ForeColor = Color.Red
                        Lbl_gmNre(sw, 5 + 6 * Lmx).Text = "＞"
                        Lbl_gmNre(sw, 4 + 6 * Lmx).ForeColor = Color.Red
                    End If
                Else
                    Lbl_gmNre(sw, 3 + 6 * Lmx).Text = Format(FILE_IO_RT.kek(sw).Xb_Nr(Lmx), "#0.000")         ' 2021/08/11 βL=．．．を分割表記 %%%
                    Lbl_gmNre(sw, 4 + 6 * Lmx).Text = Format(FILE_IO_RT.kek(sw).Pil(m).BetL(Lmx), "#0.000")         ' 2021/08/11 βL=．．．を分割表記 %%%
                    ' With a nonzero sw_Nr the verdict compares Xb_Nr with BetL instead. It still
                    ' sets both sign labels and colours labels 1 and 4 together.
                    If FILE_IO_RT.kek(sw).Xb_Nr(Lmx) <= FILE_IO_RT.kek(sw).Pil(m).BetL(Lmx) Then
                        Lbl_gmNre(sw, 2 + 6 * Lmx).Text = "≦"
                        Lbl_gmNre(sw, 1 + 6 * Lmx).ForeColor = Color.Blue
                        Lbl_gmNre(sw, 5 + 6 * Lmx).Text = "≦"
                        Lbl_gmNre(sw, 4 + 6 * Lmx).ForeColor = Color.Blue
                    Else
                        Lbl_gmNre(sw, 2 + 6 * Lmx).Text = "＞"
                        Lbl_gmNre(sw, 1 + 6 * Lmx).ForeColor = Color.Red
                        Lbl_gmNre(sw, 5 + 6 * Lmx).Text = "＞"
                        Lbl_gmNre(sw, 4 + 6 * Lmx).ForeColor = Color.Red
                    End If
                End If
            Next

            ' Second group in the NrL_Vis case: only labels 6 to 8 are used, as M2ULen against
            ' ULen(1). Labels 9 to 11 and the second ΣβL= caption are hidden.
            If NrL_Vis <> 0 Then   '2022/05/19
                Lmx = 1
                For a = 3 To 5     ' 2021/08/20 a = 3 to 5 の前に追加 %%%
                    Lbl_gmNre(sw, a + 6 * Lmx).Visible = False    ' 2021/08/20 a = 3 to 5 の前に追加 %%%
                Next
                Lbl_gmNrn(sw, 2).Visible = False                  ' 2021/08/20 a = 3 to 5 後に追加 %%%(左右分割時　常に"ΣβLｎ"をOFFする) 2021/08/20 %%%
                ' An M2ULen of 0 or less leaves nothing to compare, so the whole second panel is
                ' hidden instead. Example: M2ULen 1.2 with ULen(1) 1.5 shows 1.200 ≦ 1.500 in
                ' blue.
                If FILE_IO_RT.kek(sw).Pil(m).M2ULen > 0 Then
                    Lbl_gmNre(sw, 0 + 6 * Lmx).Text = Format(FILE_IO_RT.kek(sw).Pil(m).M2ULen, "#0.000")
                    Lbl_gmNre(sw, 1 + 6 * Lmx).Text = Format(FILE_IO_RT.kek(sw).Pil(m).ULen(Lmx), "#0.000")
                    If FILE_IO_RT.kek(sw).Pil(m).M2ULen <= FILE_IO_RT.kek(sw).Pil(m).ULen(Lmx) Then
                        Lbl_gmNre(sw, 2 + 6 * Lmx).Text = "≦"
                        Lbl_gmNre(sw, 1 + 6 * Lmx).ForeColor = Color.Blue
                    Else
                        Lbl_gmNre(sw, 2 + 6 * Lmx).Text = "＞"
                        Lbl_gmNre(sw, 1 + 6 * Lmx).ForeColor = Color.Red
                    End If

                Else
                    Pnl_gmNre(sw, 1).Visible = False    ' 2021/08/11
                End If
            End If
                              ' 2021/08/11 With FILE_IO_RT To End With の囲いを追加 %%%

    End Sub

#End Region

#Region " 杭データコンボリスト陰的ボタンコード "

    ''' <summary>
    ''' Shared handler for the pile list combos of every side. The name Cmb_gmXYZ is read by
    ''' position: character 7 (X) is the side sw and character 9 (Z) is the slot n, so Cmb_gm203
    ''' gives sw 2 and n 3. The new index must be stored in kNumber(n) before Set_Result_Data is
    ''' called, because the pile is looked up through Cn(sw, n).p(kNumber(n)). The current pattern
    ''' pNumber(n) is passed on unchanged.
    ''' </summary>
    Private Sub Cmb_gmPil_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm000.SelectedIndexChanged, Cmb_gm001.SelectedIndexChanged,
            Cmb_gm002.SelectedIndexChanged, Cmb_gm003.SelectedIndexChanged, Cmb_gm004.SelectedIndexChanged, Cmb_gm100.SelectedIndexChanged, Cmb_gm101.SelectedIndexChanged,
            Cmb_gm102.SelectedIndexChanged, Cmb_gm103.SelectedIndexChanged, Cmb_gm104.SelectedIndexChanged, Cmb_gm200.SelectedIndexChanged, Cmb_gm201.SelectedIndexChanged,
            Cmb_gm202.SelectedIndexChanged, Cmb_gm203.SelectedIndexChanged, Cmb_gm204.SelectedIndexChanged, Cmb_gm300.SelectedIndexChanged, Cmb_gm301.SelectedIndexChanged,
            Cmb_gm302.SelectedIndexChanged, Cmb_gm303.SelectedIndexChanged, Cmb_gm304.SelectedIndexChanged '2021/08/20 テスト

        Dim sw As Integer
        Dim n As Integer
        Dim M As Integer

        Dim w_Cmb As ComboBox
        w_Cmb = DirectCast(sender, ComboBox)
        sw = Val(Mid(w_Cmb.Name, 7, 1)) ' 2021/08/20
        n = Val(Mid(w_Cmb.Name, 9, 1))  ' 2021/08/20
        FILE_IO_RT.kek(sw).kNumber(n) = w_Cmb.SelectedIndex
        M = FILE_IO_RT.kek(sw).pNumber(n)
        Set_Result_Data(sw, Cn(sw, n).p(FILE_IO_RT.kek(sw).kNumber(n)), M, n)

    End Sub

    ''' <summary>
    ''' Hidden navigation buttons for list slots 0 to 4. In Btn_gmXLL, X is the side and characters
    ''' 8 and 9 form LL, from 00 to 19. Int(LL / 4) picks the slot and LL Mod 4 picks the action: 0
    ''' first, 1 previous, 2 next, 3 last. Example: Btn_gm013 gives sw 0, 13 / 4 = 3.25 so Index 3,
    ''' and Mod 1, a step back.
    ''' </summary>
    Private Sub Btn_gmCmb_Click(sender As Object, e As EventArgs) Handles Btn_gm000.Click, Btn_gm001.Click, Btn_gm002.Click, Btn_gm003.Click,
            Btn_gm004.Click, Btn_gm005.Click, Btn_gm006.Click, Btn_gm007.Click, Btn_gm008.Click, Btn_gm009.Click, Btn_gm010.Click, Btn_gm011.Click,
            Btn_gm012.Click, Btn_gm013.Click, Btn_gm014.Click, Btn_gm015.Click, Btn_gm016.Click, Btn_gm017.Click, Btn_gm018.Click, Btn_gm019.Click,
            Btn_gm100.Click, Btn_gm101.Click, Btn_gm102.Click, Btn_gm103.Click, Btn_gm104.Click, Btn_gm105.Click, Btn_gm106.Click, Btn_gm107.Click,
            Btn_gm108.Click, Btn_gm109.Click, Btn_gm110.Click, Btn_gm111.Click, Btn_gm112.Click, Btn_gm113.Click, Btn_gm114.Click, Btn_gm115.Click,
            Btn_gm116.Click, Btn_gm117.Click, Btn_gm118.Click, Btn_gm119.Click, Btn_gm200.Click, Btn_gm201.Click, Btn_gm202.Click, Btn_gm203.Click,
            Btn_gm204.Click, Btn_gm205.Click, Btn_gm206.Click, Btn_gm207.Click, Btn_gm208.Click, Btn_gm209.Click, Btn_gm210.Click, Btn_gm211.Click,
            Btn_gm212.Click, Btn_gm213.Click, Btn_gm214.Click, Btn_gm215.Click, Btn_gm216.Click, Btn_gm217.Click, Btn_gm218.Click, Btn_gm219.Click,
            Btn_gm300.Click, Btn_gm301.Click, Btn_gm302.Click, Btn_gm303.Click, Btn_gm304.Click, Btn_gm305.Click, Btn_gm306.Click, Btn_gm307.Click,
            Btn_gm308.Click, Btn_gm309.Click, Btn_gm310.Click, Btn_gm311.Click, Btn_gm312.Click, Btn_gm313.Click, Btn_gm314.Click, Btn_gm315.Click,
            Btn_gm316.Click, Btn_gm317.Click, Btn_gm318.Click, Btn_gm319.Click   '2021/08/20 テスト
        ' 陰的ボタンよりコンボリスト操作

        Dim sw As Integer
        Dim LL As Integer
        Dim Index As Integer
        Dim j As Integer
        Dim m As Integer
        Dim c As Integer
        Dim w_Btn As Button
        w_Btn = DirectCast(sender, Button)
        sw = Val(Mid(w_Btn.Name, 7, 1)) ' 2021/08/20
        LL = Val(Mid(w_Btn.Name, 8, 2))  ' 2021/08/20
        Index = Int(LL / 4)

        j = FILE_IO_RT.kek(sw).kNumber(Index)
        m = 0
            ' m counts the piles whose m_ipJKN is 0 over K_Jfk + 1 rows of K_Cnt piles, with Pil
            ' indexed as row * K_Cnt + column. This count is the wrap length, and Set_Grid_Rslt
            ' counts its rows by the same rule. Example: K_Jfk 1 and K_Cnt 3 scan Pil(0) to
            ' Pil(5).
            For a = 0 To FILE_IO_RT.kek(sw).K_Jfk
                For b = 0 To FILE_IO_RT.kek(sw).K_Cnt - 1
                    c = a * FILE_IO_RT.kek(sw).K_Cnt + b
                    If FILE_IO_RT.kek(sw).Pil(c).m_ipJKN = 0 Then
                        m += 1
                    End If
                Next
            Next

        ' Previous and next wrap at the ends. With m = 4, previous from 0 gives 3 and next from 3
        ' gives 0.
        If LL Mod 4 = 0 Then
            j = 0
        ElseIf LL Mod 4 = 1 Then
            j -= 1
            If j < 0 Then j = m - 1
        ElseIf LL Mod 4 = 2 Then
            j += 1
            If j > m - 1 Then j = 0
        ElseIf LL Mod 4 = 3 Then
            j = m - 1
        End If

        ' Setting SelectedIndex raises the combo's SelectedIndexChanged handler only when the
        ' index actually changes. That handler stores kNumber again and does the redraw, so
        ' nothing is redrawn here.
        FILE_IO_RT.kek(sw).kNumber(Index) = j
        Cmb_gmLst(sw, Index).SelectedIndex = j

    End Sub

    ''' <summary>
    ''' Hidden buttons that step the pattern number pNumber instead of the list entry. LL 20 to 27
    ''' and 36 to 39 give Index = Int((LL - 20) / 4), that is 0, 1 or 4. LL 28 to 35 go to
    ''' Btn_gmHmb_Click and Btn_gmHPn_Click. Example: Btn_gm125 gives sw 1, LL 25, Index 1 and Mod
    ''' 1, a step back.
    ''' </summary>
    Private Sub Btn_gmPtn_Click(sender As Object, e As EventArgs) Handles Btn_gm020.Click, Btn_gm021.Click, Btn_gm022.Click, Btn_gm023.Click,
            Btn_gm024.Click, Btn_gm025.Click, Btn_gm026.Click, Btn_gm027.Click,
            Btn_gm036.Click, Btn_gm037.Click, Btn_gm038.Click, Btn_gm039.Click, Btn_gm120.Click, Btn_gm121.Click, Btn_gm122.Click, Btn_gm123.Click,
            Btn_gm124.Click, Btn_gm125.Click, Btn_gm126.Click, Btn_gm127.Click,
            Btn_gm136.Click, Btn_gm137.Click, Btn_gm138.Click, Btn_gm139.Click, Btn_gm220.Click, Btn_gm221.Click, Btn_gm222.Click, Btn_gm223.Click,
            Btn_gm224.Click, Btn_gm225.Click, Btn_gm226.Click, Btn_gm227.Click,
            Btn_gm236.Click, Btn_gm237.Click, Btn_gm238.Click, Btn_gm239.Click, Btn_gm320.Click, Btn_gm321.Click, Btn_gm322.Click, Btn_gm323.Click,
            Btn_gm324.Click, Btn_gm325.Click, Btn_gm326.Click, Btn_gm327.Click,
            Btn_gm336.Click, Btn_gm337.Click, Btn_gm338.Click, Btn_gm339.Click   '2021/08/20 テスト2
        ' 陰的ボタンより種類選択
        '2031/06/02 逆勾配排除 間接杭を3とする回避対応

        Dim sw As Integer
        Dim LL As Integer
        Dim Index As Integer
        Dim j As Integer
        Dim k As Integer
        Dim w_Btn As Button

        w_Btn = DirectCast(sender, Button)
        sw = Val(Mid(w_Btn.Name, 7, 1)) ' 2021/08/20
        LL = Val(Mid(w_Btn.Name, 8, 2))  ' 2021/08/20

        Index = Int((LL - 20) / 4)
        j = FILE_IO_RT.kek(sw).pNumber(Index)

        ' The pattern range is k_Num, except for slot 1 when Sekki is nonzero, where k_Ptn bounds
        ' the steps instead.
        k = FILE_IO_RT.kek(sw).k_Num

        If Index = 1 And FILE_IO_RT.kek(sw).Sekki <> 0 Then     ' 2021/08/20 SW=0:長期 Sw=1:短期
            k = FILE_IO_RT.kek(sw).k_Ptn                        '2031/06/02 逆勾配排除 間接杭を3とする回避対応
        End If

        ' These are the same four actions as the list buttons, bounded by k: first is 0, last is k
        ' - 1, and previous or next wrap at the ends.
        If LL Mod 4 = 0 Then
            j = 0
        ElseIf LL Mod 4 = 1 Then
            j -= 1
            If j < 0 Then j = k - 1
        ElseIf LL Mod 4 = 2 Then
            j += 1
            If j > k - 1 Then j = 0
        ElseIf LL Mod 4 = 3 Then
            j = k - 1
        End If

        ' No combo is involved, so the redraw is called directly with the unchanged list entry
        ' kNumber(Index) and the new pattern.
        FILE_IO_RT.kek(sw).pNumber(Index) = j
        Set_Result_Data(sw, Cn(sw, Index).p(FILE_IO_RT.kek(sw).kNumber(Index)), FILE_IO_RT.kek(sw).pNumber(Index), Index)

    End Sub

    ''' <summary>
    ''' Handler for the slot 5 combos (Cmb_gmX05), working like Cmb_gmPil_SelectedIndexChanged.
    ''' Character 9 is 5 for every wired name, so kNumber(5) takes the new index before the redraw.
    ''' </summary>
    Private Sub Cmb_gmHog_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm005.SelectedIndexChanged, Cmb_gm105.SelectedIndexChanged,
                     Cmb_gm205.SelectedIndexChanged, Cmb_gm305.SelectedIndexChanged   '2021/08/20%%%テスト
        ' 陰的ボタンよりコンボリスト操作

        Dim sw As Integer
        Dim n As Integer
        Dim M As Integer
        Dim w_Cmb As ComboBox

        w_Cmb = DirectCast(sender, ComboBox)
        sw = Val(Mid(w_Cmb.Name, 7, 1)) ' 2021/08/20
        n = Val(Mid(w_Cmb.Name, 9, 1))  ' 2021/08/20
        FILE_IO_RT.kek(sw).kNumber(n) = w_Cmb.SelectedIndex
        M = FILE_IO_RT.kek(sw).pNumber(n)
        Set_Result_Data(sw, Cn(sw, n).p(FILE_IO_RT.kek(sw).kNumber(n)), M, n)

    End Sub

    ''' <summary>
    ''' Navigation buttons for list slot 5. LL 28 to 31 give Int(LL / 4) - 2 = 5, and LL Mod 4 picks
    ''' the action. The wrap length is H_Cnt rather than a count of piles.
    ''' </summary>
    Private Sub Btn_gmHmb_Click(sender As Object, e As EventArgs) Handles Btn_gm028.Click, Btn_gm029.Click, Btn_gm030.Click, Btn_gm031.Click,
                                 Btn_gm128.Click, Btn_gm129.Click, Btn_gm130.Click, Btn_gm131.Click,
                                 Btn_gm228.Click, Btn_gm229.Click, Btn_gm230.Click, Btn_gm231.Click,
                                 Btn_gm328.Click, Btn_gm329.Click, Btn_gm330.Click, Btn_gm331.Click
        ' 陰的ボタンよりコンボリスト操作

        Dim sw As Integer
        Dim m As Integer
        Dim w_Btn As Button
        w_Btn = DirectCast(sender, Button)
        sw = Val(Mid(w_Btn.Name, 7, 1))
        m = Val(Mid(w_Btn.Name, 8, 2))
        Dim Index As Integer = Int(m / 4) - 2
        Dim j As Integer = FILE_IO_RT.kek(sw).kNumber(Index)
        Dim k As Integer = FILE_IO_RT.kek(sw).H_Cnt

        ' Example: H_Cnt 3 and kNumber(5) = 0 with button 29 (Mod 1) give -1, which wraps to 2.
        If m Mod 4 = 0 Then
            j = 0
        ElseIf m Mod 4 = 1 Then
            j -= 1
            If j < 0 Then j = k - 1
        ElseIf m Mod 4 = 2 Then
            j += 1
            If j > k - 1 Then j = 0
        ElseIf m Mod 4 = 3 Then
            j = k - 1
        End If

        FILE_IO_RT.kek(sw).kNumber(Index) = j
        ' As in Btn_gmCmb_Click, the redraw comes from the combo's SelectedIndexChanged handler.
        Cmb_gmLst(sw, Index).SelectedIndex = j

    End Sub

    ''' <summary>
    ''' Pattern buttons for slot 5. LL 32 to 35 give Int((LL - 12) / 4) = 5, since 20 / 4 up to 23 /
    ''' 4 all floor to 5. The steps are bounded by k_Num, with no Sekki exception as in
    ''' Btn_gmPtn_Click.
    ''' </summary>
    Private Sub Btn_gmHPn_Click(sender As Object, e As EventArgs) Handles Btn_gm032.Click, Btn_gm033.Click, Btn_gm034.Click, Btn_gm035.Click,
                                    Btn_gm132.Click, Btn_gm133.Click, Btn_gm134.Click, Btn_gm135.Click,
                                    Btn_gm232.Click, Btn_gm233.Click, Btn_gm234.Click, Btn_gm235.Click,
                                    Btn_gm332.Click, Btn_gm333.Click, Btn_gm334.Click, Btn_gm335.Click    '2021/08/20%%%
        ' 陰的ボタンより種類選択
        '2031/06/02 逆勾配排除 間接杭を3とする回避対応

        Dim sw As Integer
        Dim LL As Integer
        Dim Index As Integer
        Dim j As Integer
        Dim k As Integer
        Dim w_Btn As Button
        w_Btn = DirectCast(sender, Button)

        sw = Val(Mid(w_Btn.Name, 7, 1)) ' 2021/08/20 6 to 7
        LL = Val(Mid(w_Btn.Name, 8, 2))  ' 2021/08/20 7 to 8

        Index = Int((LL - 12) / 4)
        j = FILE_IO_RT.kek(sw).pNumber(Index)
        k = FILE_IO_RT.kek(sw).k_Num
        If LL Mod 4 = 0 Then
            j = 0
        ElseIf LL Mod 4 = 1 Then
            j -= 1
            If j < 0 Then j = k - 1
        ElseIf LL Mod 4 = 2 Then
            j += 1
            If j > k - 1 Then j = 0
        ElseIf LL Mod 4 = 3 Then
            j = k - 1
        End If

        FILE_IO_RT.kek(sw).pNumber(Index) = j
        ' The redraw is called directly, as in Btn_gmPtn_Click.
        Set_Result_Data(sw, Cn(sw, Index).p(FILE_IO_RT.kek(sw).kNumber(Index)), FILE_IO_RT.kek(sw).pNumber(Index), Index)

    End Sub

#End Region

#End Region

#Region "ファンクション"

    ''' <summary>
    ''' Fills the Fsm/Fsn check area for pile m of side sw. i_fv = 0 shows the area; any other value
    ''' hides all twelve labels. Sekki = 3 shows the ratios d_R1 and d_R2 against a fixed 1.000 and
    ''' hides the Fsn row. Other Sekki values show d_Nd against d_R1 and d_R2.
    ''' </summary>
    Private Sub Set_Result_Data_Smn(ByVal sw As Integer, ByVal m As Integer, ByVal n As Integer, ByVal Index As Integer)
        ' Fｓm ラベル 設定                ' 2021/08/12 追加

        Lbl_gmFsL(sw).Visible = False        ' 2021/08/12 追加
        Dim a As Integer
            If FILE_IO_RT.kek(sw).Pil(m).i_fv = 0 Then
                For a = 0 To 5
                    Lbl_gmFsm(sw, a).Visible = True
                Next
                For a = 0 To 5
                    Lbl_gmFsn(sw, a).Visible = True
                Next
                Lbl_gmFsL(sw).Text = ""       ' 2021/08/12 追加

                ' In this mode the ratios, labels 0 and 3, carry the colour, and a ratio of
                ' exactly 1 passes. Labels 1 and 4 are reset to black because the other mode
                ' colours them, and the same label objects are reused on every call.
                If FILE_IO_RT.kek(sw).Sekki = 3 Then

                    Lbl_gmFsm(sw, 0).Text = Format(FILE_IO_RT.kek(sw).Pil(m).d_R1, "####0.000")
                    Lbl_gmFsm(sw, 3).Text = Format(FILE_IO_RT.kek(sw).Pil(m).d_R2, "####0.000")
                    Lbl_gmFsm(sw, 1).Text = Format(1, "#0.000")     ' 2021/08/12 n = 1 固定
                    Lbl_gmFsm(sw, 4).Text = Format(1, "#0.000")     ' 2021/08/12 n = 1 固定
                    If FILE_IO_RT.kek(sw).Pil(m).d_R1 <= 1 Then
                        Lbl_gmFsm(sw, 2).Text = "≦"
                        Lbl_gmFsm(sw, 0).ForeColor = Color.Blue
                    Else
                        Lbl_gmFsm(sw, 2).Text = "＞"
                        Lbl_gmFsm(sw, 0).ForeColor = Color.Red
                    End If
                    If FILE_IO_RT.kek(sw).Pil(m).d_R2 <= 1 Then
                        Lbl_gmFsm(sw, 5).Text = "≦"
                        Lbl_gmFsm(sw, 3).ForeColor = Color.Blue
                    Else
                        Lbl_gmFsm(sw, 5).Text = "＞"
                        Lbl_gmFsm(sw, 3).ForeColor = Color.Red
                    End If
                    '文字色をもとに戻す
                    Lbl_gmFsm(sw, 1).ForeColor = Color.Black        ' 2021/08/12 追加
                    Lbl_gmFsm(sw, 4).ForeColor = Color.Black

                    For a = 0 To 5
                        Lbl_gmFsn(sw, a).Visible = False
                    Next

                Else
                    ' The same d_Nd is shown on both sides and compared with d_R1 and with d_R2.
                    ' Here the limits, labels 1 and 4, carry the colour, and labels 0 and 3 are
                    ' reset to black. Example: d_Nd 120, d_R1 150 and d_R2 100 give a blue ≦ on
                    ' the left and a red ＞ on the right.
                    Lbl_gmFsm(sw, 0).Text = "Ru = " & Format(FILE_IO_RT.kek(sw).Pil(m).d_Nd, "####0.000")
                    Lbl_gmFsm(sw, 3).Text = "Ru = " & Format(FILE_IO_RT.kek(sw).Pil(m).d_Nd, "####0.000")
                    Lbl_gmFsm(sw, 1).Text = Format(FILE_IO_RT.kek(sw).Pil(m).d_R1, "####0.000")
                    Lbl_gmFsm(sw, 4).Text = Format(FILE_IO_RT.kek(sw).Pil(m).d_R2, "####0.000")
                    If FILE_IO_RT.kek(sw).Pil(m).d_Nd <= FILE_IO_RT.kek(sw).Pil(m).d_R1 Then
                        Lbl_gmFsm(sw, 2).Text = "≦"
                        Lbl_gmFsm(sw, 1).ForeColor = Color.Blue
                    Else
                        Lbl_gmFsm(sw, 2).Text = "＞"
                        Lbl_gmFsm(sw, 1).ForeColor = Color.Red
                    End If
                    If FILE_IO_RT.kek(sw).Pil(m).d_Nd <= FILE_IO_RT.kek(sw).Pil(m).d_R2 Then
                        Lbl_gmFsm(sw, 5).Text = "≦"
                        Lbl_gmFsm(sw, 4).ForeColor = Color.Blue
                    Else
                        Lbl_gmFsm(sw, 5).Text = "＞"
                        Lbl_gmFsm(sw, 4).ForeColor = Color.Red
                    End If
                    ' 文字色をもとに変える
                    Lbl_gmFsm(sw, 0).ForeColor = Color.Black        ' 2021/08/11 追加
                    Lbl_gmFsm(sw, 3).ForeColor = Color.Black

                    ' Only Sekki 2 gets the γ captions and shows Fsn labels 1 and 4. Every other
                    ' value gets the fixed-factor captions and hides those two labels.
                    If FILE_IO_RT.kek(sw).Sekki = 2 Then
                        Lbl_gmFsn(sw, 0).Text = "γ   ・Rp - Rnf,max      ="
                        Lbl_gmFsn(sw, 1).Visible = True
                        Lbl_gmFsn(sw, 3).Text = "γ   ・σf・Ae - Rnf,max ="
                        Lbl_gmFsn(sw, 4).Visible = True
                    Else
                        Lbl_gmFsn(sw, 0).Text = "1/1.2・Rp - Rnf,max      ="
                        Lbl_gmFsn(sw, 1).Visible = False
                        Lbl_gmFsn(sw, 3).Text = "σf・Ae   - Rnf,max      ="
                        Lbl_gmFsn(sw, 4).Visible = False       '  2021/08/16 鉄板断面検定判定空欄
                    End If
                End If

            Else
                For a = 0 To 5
                    Lbl_gmFsm(sw, a).Visible = False
                Next

                For a = 0 To 5
                    Lbl_gmFsn(sw, a).Visible = False
                Next
            End If
    End Sub

    ''' <summary>
    ''' Fills the pile-body check area from HKhn(sw).Pil(m) for check case n. Each value is tested
    ''' against its limit with &lt;=. The value's own label turns blue or red and a sign label gets
    ''' ≦ or ＞.
    ''' </summary>
    Private Sub Set_Result_Data_HkC(ByVal sw As Integer, ByVal m As Integer, ByVal n As Integer, ByVal Index As Integer)
        Dim a As Integer

            Lbl_gmCHL(sw).Text = FILE_IO_RT.kek(sw).PName(n)        ' 2021/08/11 追加 %%%

            ' 1-based position in the list: n = 2 with k_Num 5 shows 3/5.
            Lbl_gmLst(sw, Index).Text = (n + 1) & "/" & FILE_IO_RT.kek(sw).k_Num       ' 2021/08/20 追加 %%%

                ' Any sw_Hky other than 1 only hides panels 0 to 2 and leaves the label texts as
                ' they were.
                If HKhn(sw).Pil(m).sw_Hky = 1 Then
                    ' Cdy scales every allowable value in the Sekkei = 0 branch: it is 1.0
                    ' normally and 1.5 when jsw is nonzero. Example: Sgcl 10 with jsw 1 shows the
                    ' limit as 15.000.
                    Dim Cdy As Double = 1.0
                    If HKhn(sw).Pil(m).Hky(n).jsw <> 0 Then Cdy = 1.5

                    Cmb_gmTKK(sw).SelectedIndex = HKhn(sw).Pil(m).TKK      ' 2021/08/19 杭強度選択コンボ

                    If HKhn(sw).Sekkei = 0 Then                            '长期设计
                        Pnl_gmCHk(sw, 0).Visible = True
                        Pnl_gmCHk(sw, 1).Visible = False
                        Pnl_gmCHk(sw, 2).Visible = True
                        ' csw = 0 shows compression: Sgc against Sgcl in labels 0 to 2, and Sgs
                        ' against the side-wide Sgsa in labels 3 to 5. Any other csw shows tension
                        ' as the absolute md_eg against Mrr and hides panel 4.
                        If HKhn(sw).Pil(m).Hky(n).Kyy.csw = 0 Then
                            Pnl_gmCHk(sw, 3).Visible = True
                            Pnl_gmCHk(sw, 4).Visible = True
                            Lbl_gmCHk(sw, 18).Text = "圧縮 "
                            Lbl_gmCHk(sw, 0).Text = Format(HKhn(sw).Pil(m).Hky(n).Kyy.Sgc, "##0.000")
                            Lbl_gmCHk(sw, 1).Text = Format(HKhn(sw).Pil(m).Hky(n).Kyy.Sgcl * Cdy, "##0.000")
                            If HKhn(sw).Pil(m).Hky(n).Kyy.Sgc <= HKhn(sw).Pil(m).Hky(n).Kyy.Sgcl * Cdy Then
                                Lbl_gmCHk(sw, 0).ForeColor = Color.Blue
                                Lbl_gmCHk(sw, 2).Text = "≦"
                            Else
                                Lbl_gmCHk(sw, 0).ForeColor = Color.Red
                                Lbl_gmCHk(sw, 2).Text = "＞"
                            End If
                            Lbl_gmCHk(sw, 3).Text = Format(HKhn(sw).Pil(m).Hky(n).Kyy.Sgs, "##0.000")
                            Lbl_gmCHk(sw, 4).Text = Format(HKhn(sw).Sgsa * Cdy, "##0.000")
                            If HKhn(sw).Pil(m).Hky(n).Kyy.Sgs <= HKhn(sw).Sgsa * Cdy Then
                                Lbl_gmCHk(sw, 3).ForeColor = Color.Blue
                                Lbl_gmCHk(sw, 5).Text = "≦"
                            Else
                                Lbl_gmCHk(sw, 3).ForeColor = Color.Red
                                Lbl_gmCHk(sw, 5).Text = "＞"
                            End If
                        Else
                            Pnl_gmCHk(sw, 3).Visible = True
                            Pnl_gmCHk(sw, 4).Visible = False
                            Lbl_gmCHk(sw, 18).Text = "引張 "
                            ' Abs makes the sign of md_eg irrelevant, so -35.2 and 35.2 are
                            ' checked alike.
                            Lbl_gmCHk(sw, 0).Text = Format(System.Math.Abs(HKhn(sw).Pil(m).Hky(n).md_eg), "##0.000")
                            Lbl_gmCHk(sw, 1).Text = Format(HKhn(sw).Pil(m).Mrr * Cdy, "##0.000")
                            If System.Math.Abs(HKhn(sw).Pil(m).Hky(n).md_eg) <= HKhn(sw).Pil(m).Mrr * Cdy Then
                                Lbl_gmCHk(sw, 0).ForeColor = Color.Blue
                                Lbl_gmCHk(sw, 2).Text = "≦"
                            Else
                                Lbl_gmCHk(sw, 0).ForeColor = Color.Red
                                Lbl_gmCHk(sw, 2).Text = "＞"
                            End If
                        End If
                        ' Two count rows, a = 0 and 1, use labels 12 to 14 and 15 to 17 (a * 3 +
                        ' 12, 13 and 14). Both design branches fill them, from Kyy here and from
                        ' Gnk below, and without Cdy.
                        For a = 0 To 1
                            Lbl_gmCHk(sw, a * 3 + 12).Text = Format(HKhn(sw).Pil(m).Hky(n).Kyy.Num_std(a), "##0")
                            Lbl_gmCHk(sw, a * 3 + 13).Text = Format(HKhn(sw).Pil(m).STDNum(a), "##0")
                            If HKhn(sw).Pil(m).Hky(n).Kyy.Num_std(a) <= HKhn(sw).Pil(m).STDNum(a) Then
                                Lbl_gmCHk(sw, a * 3 + 12).ForeColor = Color.Blue
                                Lbl_gmCHk(sw, a * 3 + 14).Text = "≦"
                            Else
                                Lbl_gmCHk(sw, a * 3 + 12).ForeColor = Color.Red
                                Lbl_gmCHk(sw, a * 3 + 14).Text = "＞"
                            End If
                        Next
                    Else                '短期设计
                        ' Every nonzero Sekkei lands here, and only Sekkei 3 changes the two
                        ' captions.
                        If HKhn(sw).Sekkei = 3 Then
                            Lbl_gmCHk(sw, 19).Text = "断面破壊"
                            Lbl_gmCHk(sw, 20).Text = " 使用性 "
                        Else
                            Lbl_gmCHk(sw, 19).Text = "終局限界"
                            Lbl_gmCHk(sw, 20).Text = "使用限界"
                        End If

                        Pnl_gmCHk(sw, 0).Visible = False
                        Pnl_gmCHk(sw, 1).Visible = True
                        Pnl_gmCHk(sw, 2).Visible = True
                        ' The two Gnk values are ratios, so their limit is the fixed text 1.000
                        ' and the test is <= 1.
                        Lbl_gmCHk(sw, 6).Text = Format(HKhn(sw).Pil(m).Hky(n).Gnk.giMdMud, "#0.000")
                        Lbl_gmCHk(sw, 7).Text = "1.000"
                        If HKhn(sw).Pil(m).Hky(n).Gnk.giMdMud <= 1 Then
                            Lbl_gmCHk(sw, 6).ForeColor = Color.Blue
                            Lbl_gmCHk(sw, 8).Text = "≦"
                        Else
                            Lbl_gmCHk(sw, 6).ForeColor = Color.Red
                            Lbl_gmCHk(sw, 8).Text = "＞"
                        End If
                        Lbl_gmCHk(sw, 9).Text = Format(HKhn(sw).Pil(m).Hky(n).Gnk.giWWlim, "#0.000")
                        Lbl_gmCHk(sw, 10).Text = "1.000"
                        If HKhn(sw).Pil(m).Hky(n).Gnk.giWWlim <= 1 Then
                            Lbl_gmCHk(sw, 9).ForeColor = Color.Blue
                            Lbl_gmCHk(sw, 11).Text = "≦"
                        Else
                            Lbl_gmCHk(sw, 9).ForeColor = Color.Red
                            Lbl_gmCHk(sw, 11).Text = "＞"
                        End If
                        For a = 0 To 1
                            Lbl_gmCHk(sw, a * 3 + 12).Text = Format(HKhn(sw).Pil(m).Hky(n).Gnk.Num_std(a), "##0")
                            Lbl_gmCHk(sw, a * 3 + 13).Text = Format(HKhn(sw).Pil(m).STDNum(a), "##0")
                            If HKhn(sw).Pil(m).Hky(n).Gnk.Num_std(a) <= HKhn(sw).Pil(m).STDNum(a) Then
                                Lbl_gmCHk(sw, a * 3 + 12).ForeColor = Color.Blue
                                Lbl_gmCHk(sw, a * 3 + 14).Text = "≦"
                            Else
                                Lbl_gmCHk(sw, a * 3 + 12).ForeColor = Color.Red
                                Lbl_gmCHk(sw, a * 3 + 14).Text = "＞"
                            End If
                        Next
                    End If
                Else
                    For a = 0 To 2
                        Pnl_gmCHk(sw, a).Visible = False
                    Next
                End If
    End Sub

#End Region

#Region " フォーム設定 "
    ''' <summary>
    ''' Prepares the summary grid for side sw. It has one row per pile with m_ipJKN = 0, counted as
    ''' in Btn_gmCmb_Click, and captions columns 0 to 10. Example: K_Jfk 0 and K_Cnt 4 with one pile
    ''' flagged nonzero give 3 rows.
    ''' </summary>
    Private Sub Set_Grid_Rslt(ByVal Grid As AEC_GRID, ByVal sw As Integer)
        Dim LL As Integer
        Dim a As Integer
        Dim b As Integer
        Dim Fnt As New Font("ＭＳ ゴシック", 11)
            Dim c As Integer = 0
            For LL = 0 To FILE_IO_RT.kek(sw).K_Jfk
                For a = 0 To FILE_IO_RT.kek(sw).K_Cnt - 1
                    b = LL * FILE_IO_RT.kek(sw).K_Cnt + a
                    If FILE_IO_RT.kek(sw).Pil(b).m_ipJKN = 0 Then
                        c += 1
                    End If
                Next
            Next
            ' Columns(0) to Columns(10) are indexed below, so the grid needs at least 11 columns
            ' by the time the captions are set.
            Grid.Set_GridofRowCount_TxtAll(11) ' 2021/07/16 10⇒11 0～10の連続した係数 11 ﾗﾍﾞﾙCount数-1
            Grid.RowCount = c

            Grid.RowHeadersWidth = 142
            Grid.ColumnHeadersHeight = 56
            Grid.BorderStyle = BorderStyle.None
            ' Users cannot add, delete or resize rows, or resize columns, so the rows stay exactly
            ' the counted piles.
            Grid.AllowUserToAddRows = False
            Grid.AllowUserToDeleteRows = False
            Grid.AllowUserToResizeRows = False
            Grid.AllowUserToResizeColumns = False
            Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing

            Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Grid.RowHeadersDefaultCellStyle.Font = Fnt

            Grid.Columns(0).HeaderCell.Value = "応力"

            Grid.Columns(1).HeaderCell.Value = "支持力"
            Grid.Columns(2).HeaderCell.Value = "負の  周面  摩擦"
            Grid.Columns(3).HeaderCell.Value = "根入れ長"
            ' Sekki = 0 captions columns 4, 5 and 8 as force checks, and any other value gives
            ' shear-check captions. Columns 6 and 7 read the same in both cases.
            If FILE_IO_RT.kek(sw).Sekki = 0 Then
                Grid.Columns(4).HeaderCell.Value = "押込み力"
                Grid.Columns(5).HeaderCell.Value = "引抜き力"
                Grid.Columns(6).HeaderCell.Value = "軸方向力"
                Grid.Columns(7).HeaderCell.Value = "杭頭ﾓｰﾒﾝﾄ"
                Grid.Columns(8).HeaderCell.Value = "水平力及びﾓｰﾒﾝﾄ"
            Else
                Grid.Columns(4).HeaderCell.Value = "押抜きせん断"
                Grid.Columns(5).HeaderCell.Value = "引抜きせん断"
                Grid.Columns(6).HeaderCell.Value = "軸方向力"
                Grid.Columns(7).HeaderCell.Value = "杭頭ﾓｰﾒﾝﾄ"
                Grid.Columns(8).HeaderCell.Value = "水平  押抜きせん断"
            End If

            Grid.Columns(9).HeaderCell.Value = "ｺﾝｸﾘｰﾄ被覆"
            Grid.Columns(10).HeaderCell.Value = "鉄板  被覆"

    End Sub

#End Region


End Class
