' Keeps the main form's companion windows and stored data in step with the user's menu choices. A
' height offset is subtracted from every stored elevation in the pile grid and the KST table, and
' the tab view is then refreshed. frmDsp_Show and frmErr_Show dock the pile-position, Moshiki and
' error windows on the sides of the main form, chosen by the Dsp_KuiPos_Dt and Dsp_Mosiki_Dt menu
' arrays. Many handlers call frmDsp_Show, and it always ends by placing the error window, so that
' window goes to a side the other two leave free. Small switch files are read and written relative
' to the current directory, and partial-coefficient files are opened and saved through file
' dialogs.
Option Strict Off
Option Explicit On
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。

    Private Sub Cmb_gm0010_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm0010.SelectedIndexChanged, Cmb_gm0011.SelectedIndexChanged, Cmb_gm0012.SelectedIndexChanged, Cmb_gm0013.SelectedIndexChanged
        ' Any of the four combos redraws the block with the same fixed arguments. The side windows
        ' are repositioned only when the pile-position display is on and a tab is selected (index
        ' zero or above).
        Draw_BK.DrawBlock_Knt_Pos(Pic_bm(0), Pic_gm(0), Cmb_gm00, Chk_gm01, Opt_gm0001.Checked, Opt_gm0002.Checked, 1, 1, 33, 7)
        If MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then
            frmDsp_Show()
        End If
    End Sub

    Private Sub MenuItem_Chinka_Click(sender As Object, e As EventArgs) Handles MenuItem_Chinka.Click
        frmChinka.ShowDialog()
    End Sub


    ''' <summary>
    ''' Subtracts ckr from every stored elevation. For example, with ckr = 0.5 a Jobu_Up of 10.0
    ''' becomes 9.5. Each call applies the shift again, so repeated calls add up. The grid walk runs
    ''' only when both Kui_P dimensions are positive; the Kihon values and the final refresh run
    ''' either way.
    ''' </summary>
    Sub Set_Cal_Chinka(ckr As Double)
        Dim nR, nC, i, j, n, nMx, ii As Integer
        '計算用地盤面からの杭頭ﾃﾞｰﾀを現地盤面からの杭頭に変換
        Call ChkPirData()
        '上端
        Blgdata.Kihon.Jobu_Up = Blgdata.Kihon.Jobu_Up - ckr
        '下端
        Blgdata.Kihon.Jobu_Dw = Blgdata.Kihon.Jobu_Dw - ckr
        '杭先
        Blgdata.Kihon.F_Suishin = Blgdata.Kihon.F_Suishin - ckr
        Blgdata.Kihon.B_Suishin = Blgdata.Kihon.B_Suishin - ckr

        '杭頭杭先
        If Kui_P(0) > 0 And Kui_P(1) > 0 Then
            ' Rows and columns of the pile grid are 1-based, running 1..Kui_P(0) and 1..Kui_P(1).
            For nR = 1 To Kui_P(0)
                For nC = 1 To Kui_P(1)
                    '杭芯
                    For i = 0 To Pile(nR).KRow(nC).Kui.Jtn_N - 1
                        ' The pile-centre elevations are 0-based up to Jtn_N - 1, so a count of
                        ' zero skips the loop.
                        Pile(nR).KRow(nC).Kui.JtnHyoko(i) = Pile(nR).KRow(nC).Kui.JtnHyoko(i) - ckr
                    Next
                    '杭芯(目標)
                    If Pile(nR).KRow(nC).Kui.Tgtsw Then
                        ' Target elevations are shifted only when Tgtsw is set. Otherwise they are
                        ' left as they are, even if values are stored.
                        For i = 0 To Pile(nR).KRow(nC).Kui.Tgt_N - 1
                            Pile(nR).KRow(nC).Kui.Tgt_Hyok(i) = Pile(nR).KRow(nC).Kui.Tgt_Hyok(i) - ckr
                        Next
                    End If
                    '捕鉛ボルト
                    If Pile(nR).KRow(nC).Hky.sw_Hokyo Then
                        ' The reinforcement-bolt entry always holds exactly two elevations,
                        ' indexes 0 and 1, and they are shifted only when sw_Hokyo is on.
                        For i = 0 To 1
                            Pile(nR).KRow(nC).Hky.Hyoko(i) = Pile(nR).KRow(nC).Hky.Hyoko(i) - ckr
                        Next
                    End If
                    'ﾌｰﾁﾝｸﾞ
                    For i = 0 To 1
                        For j = 0 To Pile(nR).KRow(nC).Fsk(i).Np - 1
                            ' Each of the two footing sides shifts only the levels whose LvSW is
                            ' 0. Levels with any other switch value keep their stored height.
                            If Pile(nR).KRow(nC).Fsk(i).LvSW(j) = 0 Then
                                Pile(nR).KRow(nC).Fsk(i).LvHe(j) = Pile(nR).KRow(nC).Fsk(i).LvHe(j) - ckr
                            End If
                        Next j
                    Next i
                    '杭先端
                    n = Pile(nR).KRow(nC).Doso.Np
                    ' Doso.Hyoko is 1-based (1..Np), unlike the 0-based arrays around it. An Np of
                    ' 0 skips the loop.
                    For i = 1 To n
                        Pile(nR).KRow(nC).Doso.Hyoko(i) = Pile(nR).KRow(nC).Doso.Hyoko(i) - ckr
                    Next

                    '鉄筋位置チェック
                    For j = 0 To 9
                        For i = 0 To Pile(nR).KRow(nC).GHT.GK(j).np - 1
                            ' The start point xi and the end point xj are tested separately. Only
                            ' the end whose switch (si or sj) is 0 is shifted, so a segment can
                            ' have one end moved and the other kept.
                            If Pile(nR).KRow(nC).GHT.GK(j).si(i) = 0 Then
                                Pile(nR).KRow(nC).GHT.GK(j).xi(i) = Pile(nR).KRow(nC).GHT.GK(j).xi(i) - ckr
                            End If
                            If Pile(nR).KRow(nC).GHT.GK(j).sj(i) = 0 Then
                                Pile(nR).KRow(nC).GHT.GK(j).xj(i) = Pile(nR).KRow(nC).GHT.GK(j).xj(i) - ckr
                            End If
                        Next

                        For i = 0 To Pile(nR).KRow(nC).GHH.GK(j).np - 1
                            If Pile(nR).KRow(nC).GHH.GK(j).si(i) = 0 Then
                                Pile(nR).KRow(nC).GHH.GK(j).xi(i) = Pile(nR).KRow(nC).GHH.GK(j).xi(i) - ckr
                            End If
                            If Pile(nR).KRow(nC).GHH.GK(j).sj(i) = 0 Then
                                Pile(nR).KRow(nC).GHH.GK(j).xj(i) = Pile(nR).KRow(nC).GHH.GK(j).xj(i) - ckr
                            End If
                        Next
                    Next

                Next

                '杭頭杭先
                nMx = KST.PST(nR).Num

                ' The KST columns per row come from KST.PST(nR).Num, not from Kui_P(1). This loop
                ' still sits inside the row loop, so only rows 1..Kui_P(0) are touched.
                For nC = 1 To nMx

                    '杭芯
                    For i = 0 To 1
                        KST.PST(nR).Stt(nC).P_Hyko(i) = KST.PST(nR).Stt(nC).P_Hyko(i) - ckr
                    Next i

                    '継手位置
                    For j = 0 To 1
                        For i = 0 To 1
                            ' Each KST entry has two joint records, and each holds two elevations,
                            ' so four values are shifted here.
                            KST.PST(nR).Stt(nC).Sykn(j).P_Hyko(i) = KST.PST(nR).Stt(nC).Sykn(j).P_Hyko(i) - ckr
                        Next i
                    Next j

                    'ﾌｰﾁﾝｸﾞ
                    For ii = 0 To KST.PST(nR).Stt(nC).Fsk.Np - 1
                        ' Unlike the Pile footing loop above, every KST footing level is shifted,
                        ' with no switch test.
                        KST.PST(nR).Stt(nC).Fsk.LvHe(ii) = KST.PST(nR).Stt(nC).Fsk.LvHe(ii) - ckr
                    Next ii

                Next nC

            Next nR
        End If

        ' Reloads the displayed tab from the data just changed.
        Call SetTabData(SelPtnB)
        ' The file is marked modified and in need of recalculation only for a nonzero shift. A
        ' zero shift still runs all the loops and the refresh.
        If ckr <> 0 Then
            FState.Dirty = True
            FState.CAL = True
        End If

    End Sub


    Private Sub MenuItem_Dsp_KuiPos_Click(sender As Object, e As EventArgs) Handles MenuItem_Dsp_KuiPos.Click
        ' Toggling Checked raises CheckedChanged, and that handler opens or closes the window.
        MenuItem_Dsp_KuiPos.Checked = Not MenuItem_Dsp_KuiPos.Checked
    End Sub

    Private Sub MenuItem_Dsp_KuiPos_CheckedChanged(sender As Object, e As EventArgs) Handles MenuItem_Dsp_KuiPos.CheckedChanged
        If MenuItem_Dsp_KuiPos.Checked = False Then
            ' frmBKDsp_Flg of 0 is treated as "window not open", so Close is skipped.
            If frmBKDsp_Flg = 0 Then Exit Sub
            frmBKDsp.Close()
        Else
            frmDsp_Show()
            If Sel_TabC_Index >= 0 Then
                ' Data is loaded into the window only after frmDsp_Show has shown and placed it,
                ' and only when a tab is selected.
                frmBKDsp.Get_KuiPos_Data(Sel_TabC_Index, Sel_TabP_Index)
            End If
        End If
    End Sub

    Private Sub frmMain_MouseEnter(sender As Object, e As EventArgs) Handles MyBase.MouseEnter
        ' Mouse enter and mouse leave both pass True, so the toolbar ends in the same state either
        ' way.
        Call Set_ToolStrip(True)
    End Sub

    Private Sub frmMain_MouseLeave(sender As Object, e As EventArgs) Handles MyBase.MouseLeave
        Call Set_ToolStrip(True)
    End Sub

    ''' <summary>
    ''' Keeps the docked windows attached when the main form moves. If both displays are on,
    ''' frmDsp_Show runs twice, and each run places both windows and then the error window.
    ''' </summary>
    Private Sub frmMain_Move(sender As Object, e As EventArgs) Handles MyBase.Move
        If MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then
            frmDsp_Show()
        End If
        If MenuItem_Dsp_Moshiki.Checked = True Then
            frmDsp_Show()
        End If
        If frmErr_Flg <> 0 Then
            frmErr_Show()
        End If
    End Sub


    Private Sub MenuItem_Dsp_KuiPos_Dt_Click(sender As Object, e As EventArgs) Handles MenuItem_Dsp_KuiPos_00.Click, MenuItem_Dsp_KuiPos_01.Click, MenuItem_Dsp_KuiPos_02.Click, MenuItem_Dsp_KuiPos_03.Click
        Dim n As Integer
        ' The side index comes from characters 21-22 of the item name. For example,
        ' MenuItem_Dsp_KuiPos_02 gives 2.
        Dim s_num As Integer = Val(Mid(CType(sender, ToolStripMenuItem).Name, 21, 2))
        '自分自身以外をOFF
        For n = 0 To 3
            ' Works like a radio group that can also be empty. The other three items are unchecked
            ' and the clicked one toggles, so clicking the checked item leaves no side chosen and
            ' the window is shown without being moved.
            If n <> s_num Then
                Dsp_KuiPos_Dt(n).Checked = False
            Else
                Dsp_KuiPos_Dt(n).Checked = Not Dsp_KuiPos_Dt(n).Checked
            End If
        Next
        If MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then
            frmDsp_Show()
        End If
    End Sub

    Private Sub frmMain_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The splash form is released once the main form is first displayed.
        frmSplash.Dispose()
    End Sub

    Private Sub Bt_Help0000_Click(sender As Object, e As EventArgs) Handles Bt_Help0000.Click, Bt_Help0001.Click, Bt_Help0002.Click, Bt_Help0003.Click, Bt_Help0004.Click, Bt_Help0005.Click, Bt_Help0600.Click
        Dim bt As Button = CType(sender, Button)
        ' The help key comes from the button name: characters 8-9 give the first index and
        ' character 11 gives the second, while character 10 is not read. Bt_Help0600 gives (6, 0)
        ' and Bt_Help0005 gives (0, 5).
        Dim aaa As Integer = Val(Mid(bt.Name, 8, 2))
        Dim bbb As Integer = Val(Mid(bt.Name, 11, 1))
        Process.Start(HlpEXE, HlpNm(aaa, bbb))
    End Sub

    ''' <summary>
    ''' Index 0 is an empty string and 1..26 map to A..Z, so Alph can be indexed directly with the
    ''' result of ANum.
    ''' </summary>
    Sub AlphFormat()
        Alph(0) = ""
        Alph(1) = "A"
        Alph(2) = "B"
        Alph(3) = "C"
        Alph(4) = "D"
        Alph(5) = "E"
        Alph(6) = "F"
        Alph(7) = "G"
        Alph(8) = "H"
        Alph(9) = "I"
        Alph(10) = "J"
        Alph(11) = "K"
        Alph(12) = "L"
        Alph(13) = "M"
        Alph(14) = "N"
        Alph(15) = "O"
        Alph(16) = "P"
        Alph(17) = "Q"
        Alph(18) = "R"
        Alph(19) = "S"
        Alph(20) = "T"
        Alph(21) = "U"
        Alph(22) = "V"
        Alph(23) = "W"
        Alph(24) = "X"
        Alph(25) = "Y"
        Alph(26) = "Z"
    End Sub
    ''' <summary>
    ''' Wraps a positive number into 1..26: 27 gives 1, and both 26 and 52 give 26. Zero also gives
    ''' 26. A negative input keeps the sign of VB Mod, so -1 returns -1.
    ''' </summary>
    Function ANum(ByVal i As Integer) As Integer
        Dim j As Integer
        If i Mod 26 = 0 Then
            j = 26
        Else
            j = i Mod 26
        End If
        ANum = j
    End Function

    Private Sub MenuItem_Dsp_Moshiki_Click(sender As Object, e As EventArgs) Handles MenuItem_Dsp_Moshiki.Click
        ' As with the pile-position item, the real work happens in the CheckedChanged handler.
        MenuItem_Dsp_Moshiki.Checked = Not MenuItem_Dsp_Moshiki.Checked
    End Sub

    Private Sub MenuItem_Dsp_Moshiki_CheckedChanged(sender As Object, e As EventArgs) Handles MenuItem_Dsp_Moshiki.CheckedChanged
        If MenuItem_Dsp_Moshiki.Checked = False Then
            If frmMSK_Flg = 0 Then Exit Sub
            frmMSK.Close()
        Else
            frmDsp_Show()
            ' Data is loaded only when sw_KntPos is set; the last two arguments are passed as -1.
            If sw_KntPos Then
                frmMSK.Get_Wellerex_Data(Sel_TabC_Index, Sel_TabP_Index, -1, -1)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Side codes are 0 above, 1 below, 2 left and 3 right, each aligned to the main form's
    ''' top-left corner. flx records how far the pile-position window extends along its side, so
    ''' that a Moshiki window on the same side is pushed past it. For example, if both are "above"
    ''' and frmBKDsp is 300 wide, frmMSK is placed at X + 300. The optional flags let callers skip
    ''' either window.
    ''' </summary>
    Sub frmDsp_Show(Optional showBKDsp As Boolean = True, Optional showMSK As Boolean = True)
        Dim flx(3), fly(3) As Integer

        If showBKDsp = True Then
            If MenuItem_Dsp_KuiPos.Checked = True Then
                frmBKDsp.Show()
                If Dsp_KuiPos_Dt(0).Checked = True Then
                    frmBKDsp.SetDesktopLocation(Me.Location.X, Me.Location.Y - frmBKDsp.Height)
                    flx(0) = frmBKDsp.Width
                ElseIf Dsp_KuiPos_Dt(1).Checked = True Then
                    frmBKDsp.SetDesktopLocation(Me.Location.X, Me.Location.Y + Me.Height)
                    flx(1) = frmBKDsp.Width
                ElseIf Dsp_KuiPos_Dt(2).Checked = True Then
                    frmBKDsp.SetDesktopLocation(Me.Location.X - frmBKDsp.Width, Me.Location.Y)
                    flx(2) = frmBKDsp.Height
                ElseIf Dsp_KuiPos_Dt(3).Checked = True Then
                    frmBKDsp.SetDesktopLocation(Me.Location.X + Me.Width, Me.Location.Y)
                    flx(3) = frmBKDsp.Height
                End If
            End If
        End If

        If showMSK = True Then
            If MenuItem_Dsp_Moshiki.Checked = True Then
                frmMSK.Show()

                ' With an empty pile grid, the Moshiki picture is cleared to black and its panel
                ' is disabled instead of being filled from data.
                If Kui_P(0) > 0 And Kui_P(1) > 0 Then
                    File_Moshiki_Flg = True
                    frmMSK.Set_Cmb_Msk_Data()

                    frmMSK.Pnl_gm.Enabled = True
                Else
                    frmMSK.Pic_bm.Clear(System.Drawing.Color.Black)
                    frmMSK.Pnl_gm.Enabled = False
                End If

                If Dsp_Mosiki_Dt(0).Checked = True Then
                    frmMSK.SetDesktopLocation(Me.Location.X + flx(0), Me.Location.Y - frmMSK.Height)
                    fly(0) = frmMSK.Width
                ElseIf Dsp_Mosiki_Dt(1).Checked = True Then
                    frmMSK.SetDesktopLocation(Me.Location.X + flx(1), Me.Location.Y + Me.Height)
                    fly(1) = frmMSK.Width
                ElseIf Dsp_Mosiki_Dt(2).Checked = True Then
                    frmMSK.SetDesktopLocation(Me.Location.X - frmMSK.Width, Me.Location.Y + flx(2))
                    fly(2) = frmMSK.Height
                ElseIf Dsp_Mosiki_Dt(3).Checked = True Then
                    frmMSK.SetDesktopLocation(Me.Location.X + Me.Width, Me.Location.Y + flx(3))
                    fly(3) = frmMSK.Height
                End If
            End If
        End If

        ' The error window is placed last, so it can avoid the sides just taken. Focus then
        ' returns to the main form.
        Call frmErr_Show()
        Me.Focus()
    End Sub
    ''' <summary>
    ''' Marks the sides used by either companion window and puts the error window on the first free
    ''' side, in the order above, below, left, right. For example, pile position above and Moshiki
    ''' below puts the error window on the left. At most two sides are marked, so a free side always
    ''' exists.
    ''' </summary>
    Sub frmErr_Show()
        Dim oWidth(3) As Integer
        Dim i As Integer

        For i = 0 To 3
            oWidth(i) = 0
        Next i
        If Dsp_KuiPos_Dt(0).Checked = True Then
            oWidth(0) = 1
        ElseIf Dsp_KuiPos_Dt(1).Checked = True Then
            oWidth(1) = 1
        ElseIf Dsp_KuiPos_Dt(2).Checked = True Then
            oWidth(2) = 1
        ElseIf Dsp_KuiPos_Dt(3).Checked = True Then
            oWidth(3) = 1
        End If
        If Dsp_Mosiki_Dt(0).Checked = True Then
            oWidth(0) = 1
        ElseIf Dsp_Mosiki_Dt(1).Checked = True Then
            oWidth(1) = 1
        ElseIf Dsp_Mosiki_Dt(2).Checked = True Then
            oWidth(2) = 1
        ElseIf Dsp_Mosiki_Dt(3).Checked = True Then
            oWidth(3) = 1
        End If
        Dim ck0 As Integer
        For i = 0 To 3
            If oWidth(i) = 0 Then
                ck0 = i
                Exit For
            End If
        Next i

        ' The error window is moved only when frmErr_Flg is nonzero.
        If frmErr_Flg <> 0 Then
            Select Case ck0
                Case 0 : frmError.SetDesktopLocation(Me.Location.X, Me.Location.Y - frmError.Height)
                Case 1 : frmError.SetDesktopLocation(Me.Location.X, Me.Location.Y + Me.Height)
                Case 2 : frmError.SetDesktopLocation(Me.Location.X - frmError.Width, Me.Location.Y)
                Case 3 : frmError.SetDesktopLocation(Me.Location.X + Me.Width, Me.Location.Y)
            End Select
        End If

    End Sub

    Private Sub MenuItem_Dsp_Moshiki_00_Click(sender As Object, e As EventArgs) Handles MenuItem_Dsp_Moshiki_00.Click, MenuItem_Dsp_Moshiki_01.Click, MenuItem_Dsp_Moshiki_02.Click, MenuItem_Dsp_Moshiki_03.Click
        Dim n As Integer
        ' Characters 22-23 of the item name give the side. For example, MenuItem_Dsp_Moshiki_03
        ' gives 3.
        Dim s_num As Integer = Val(Mid(CType(sender, ToolStripMenuItem).Name, 22, 2))
        '自分自身以外をOFF
        For n = 0 To 3
            If n <> s_num Then
                Dsp_Mosiki_Dt(n).Checked = False
            Else
                Dsp_Mosiki_Dt(n).Checked = Not Dsp_Mosiki_Dt(n).Checked
            End If
        Next
        If MenuItem_Dsp_Moshiki.Checked = True And Sel_TabC_Index >= 0 Then
            frmDsp_Show()
        End If
    End Sub

    Private Sub Tool_Bt00_MouseEnter(sender As Object, e As EventArgs) Handles Tool_Bt00.MouseEnter, Tool_Bt01.MouseEnter, Tool_Bt02.MouseEnter, Tool_Bt03.MouseEnter, Tool_Bt04.MouseEnter, Tool_Bt05.MouseEnter, Tool_Bt06.MouseEnter, Tool_Bt07.MouseEnter, Tool_Bt08.MouseEnter, ToolStripButton1.MouseEnter, ToolStripButton2.MouseEnter, ToolStripButton3.MouseEnter, ToolStripButton4.MouseEnter, ToolStripButton5.MouseEnter, ToolStripButton6.MouseEnter, F_ToolStripMenuItem00.MouseEnter, F_ToolStripMenuItem01.MouseEnter, F_ToolStripMenuItem02.MouseEnter, F_ToolStripMenuItem03.MouseEnter
        ' Hovering over any of these toolbar or menu items gives focus back to the main form.
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Reads four switch lines from SW_PIR_SI in the current directory. Val parses the first 11
    ''' characters of each line, so any trailing text on a line is ignored.
    ''' </summary>
    Sub Read_PIR_SI()
        Dim str As String = "SW_PIR_SI"
        Try
            Using cReader As New System.IO.StreamReader(str, System.Text.Encoding.GetEncoding("Shift-JIS"))
                KUITGTFLG = Val(Mid(cReader.ReadLine, 1, 11))      '0：出力しない　1：地中梁条件と杭芯と全ての杭目標がうまっている
                KUI_S_FLG = Val(Mid(cReader.ReadLine, 1, 11))      '0：出力しない　1：地中梁条件と杭先端がうまっている　 免震の時は位置がRが浮き上がるため出力せず
                KUIANYFLG = Val(Mid(cReader.ReadLine, 1, 11))      '0：出力しない　1：地中梁条件と杭先端と杭芯の少なくともどちらかがうまっている
                EKNCALFLG = Val(Mid(cReader.ReadLine, 1, 11))      '0:出力しない  1:杭芯を計算Hで行う
            End Using

        Catch ex As Exception
            ' If the file can't be opened or read, all four flags fall back to 0, including any
            ' that were already read before the failure.
            KUITGTFLG = 0
            KUI_S_FLG = 0
            KUIANYFLG = 0
            EKNCALFLG = 0
        End Try
    End Sub
    Sub Read_Err_Dsp_Flg()
        Dim str As String = "SW_ERR_DSP_FLG"
        Try
            Using cReader As New System.IO.StreamReader(str, System.Text.Encoding.GetEncoding("Shift-JIS"))

                ' Val reads only the leading number. The text that Save_Err_Dsp_Flg writes after
                ' the padding starts with "$" and stops the parse.
                Err_Dsp_Flg = Val(Mid(cReader.ReadLine, 1, 11))     '0:簡易表示 １：詳細表示
            End Using

        Catch ex As Exception
            ' A missing or unreadable file falls back to the simple display, 0.
            Err_Dsp_Flg = 0

        End Try

    End Sub
    Sub Save_Err_Dsp_Flg()
        Dim str As String = "SW_ERR_DSP_FLG"

        Try
            Using cWriter As New System.IO.StreamWriter(str, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                Dim fName As String
                ' One digit plus nine spaces fills the first 10 characters, so the 11-character
                ' field read back by Read_Err_Dsp_Flg holds only the number, the spaces and the
                ' "$".
                fName = CStr(Err_Dsp_Flg) + "         " + "$エラー表記　0：簡易　1：詳細"

                cWriter.WriteLine(fName)
            End Using
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Cancel leaves the current coefficients untouched. On OK, GetFilePath stores the folder in
    ''' PIR_BPATH for the next dialog, the file is loaded, and Set_BKS_Data_2018 pushes the data
    ''' into the controls.
    ''' </summary>
    Private Sub Btn_gm0026_Click(sender As Object, e As EventArgs) Handles Btn_gm0026.Click
        Dim fPath As String = ""

        With OpenFileDialog1

            .AddExtension = True
            .FileName = ""

            .Filter = ("部分係数(*.bk2018)|*.bk2018")
            .InitialDirectory = PIR_BPATH
            .DefaultExt = ".bk2018"
        End With
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            fPath = OpenFileDialog1.FileName
        Else
            fPath = ""
            Exit Sub
        End If

        GetFilePath(fPath, PIR_BPATH, PIR_BTitle)

        Call Open_B_KS_2018(fPath, 0)
        Call Set_BKS_Data_2018()
    End Sub

    Private Sub Btn_gm0027_Click(sender As Object, e As EventArgs) Handles Btn_gm0027.Click
        Dim i As Integer
        Dim fPath As String = ""

        ' Current control values are gathered before the dialog opens, so a cancelled save still
        ' leaves them collected.
        Call Get_BKS_Data_2018()

        ' The loop repeats until i becomes 1, meaning the path is new or the user agreed to
        ' overwrite. OverwritePrompt is off because the existence check is done here instead.
        Do While i = 0
            With SaveFileDialog1
                .AddExtension = True
                .FileName = fPath
                .Filter = ("部分係数(*.bk2018)|*.bk2018")
                .InitialDirectory = PIR_BPATH
                .DefaultExt = ".bk2018"
                .OverwritePrompt = False
            End With

            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                fPath = SaveFileDialog1.FileName
            Else
                fPath = ""
                Exit Sub
            End If

            If Dir(fPath) <> "" And fPath <> "" Then
                ' OkCancel Or AbortRetryIgnore gives the Yes/No/Cancel button set, since the style
                ' values combine bitwise.
                i = MsgBox("既存の［" & Microsoft.VisualBasic.Left(fPath, Len(fPath) - 4) & _
                           "］に上書きしますか？", _
                           MsgBoxStyle.OkCancel Or _
                           MsgBoxStyle.AbortRetryIgnore Or _
                           MsgBoxStyle.Critical Or _
                           MsgBoxStyle.Question, _
                            "CHECK")

                ' Yes accepts the path. No removes the last four characters and reopens the dialog
                ' with that name. Anything else ends the save.
                If i = MsgBoxResult.Yes Then
                    i = 1
                ElseIf i <> MsgBoxResult.No Then
                    Exit Sub
                Else
                    fPath = Microsoft.VisualBasic.Left(fPath, Len(fPath) - 4)
                    i = 0
                End If
            Else
                i = 1
            End If
        Loop

        GetFilePath(fPath, PIR_BPATH, PIR_BTitle)

        Call Save_B_KS_2018(fPath)
    End Sub


    Private Sub MenuItem_User_Page_Click(sender As Object, e As EventArgs) Handles MenuItem_User_Page.Click

        Dim strID As String
        Dim strPass As String
        Dim PageID As String

        ' The current drive and directory are set to PIR_PATH, which also affects later relative
        ' file opens such as the switch files.
        ChDrive(PIR_PATH)
        ChDir(PIR_PATH)

        strID = g_UserID
        strPass = g_UserPass

        PageID = "?imp_Login_ID=" & strID & "&" & "imp_PassWord=" & strPass & "&auto"

        ' If either the stored ID or the stored password is empty, the login query string is
        ' dropped and the plain page opens.
        If strID = "" Or strPass = "" Then
            PageID = ""
        End If

        Dim url As String = "https://license.vendor.example/user/login.jsp" & PageID
        ' ShellExecute with show command 5 opens the address with the system's default handler.
        Call ShellExecute(GetDesktopWindow, "open", url, Nothing, Nothing, 5)

    End Sub

    Private Sub Tool_Ds00_Click(sender As Object, e As EventArgs) Handles Tool_Ds00.Click
        ' Same as clicking the menu item: toggling Checked fires the CheckedChanged handler.
        MenuItem_Dsp_KuiPos.Checked = Not MenuItem_Dsp_KuiPos.Checked
    End Sub

    Private Sub Tool_Ds01_Click(sender As Object, e As EventArgs) Handles Tool_Ds01.Click
        ' Toolbar counterpart of the Moshiki menu item, using the same CheckedChanged path.
        MenuItem_Dsp_Moshiki.Checked = Not MenuItem_Dsp_Moshiki.Checked
    End Sub

    Private Sub Txt_gm0010_TextChanged(sender As Object, e As EventArgs) Handles Txt_gm0010.TextChanged

    End Sub

    Private Sub Tool_Bt01_Click(sender As Object, e As EventArgs) Handles Tool_Bt01.Click

    End Sub

    Private Sub Tool_Bt00_Click(sender As Object, e As EventArgs) Handles Tool_Bt00.Click

    End Sub

    Private Sub MenuItem_FAQ_Click(sender As Object, e As EventArgs) Handles MenuItem_FAQ.Click
        Dim FaqPage As String

        FaqPage = "https://www.vendor.example/products/k10/faq.htm"
        Dim url As String = FaqPage
        ' Opens the FAQ page through the default handler, the same way as the user page.
        Call ShellExecute(GetDesktopWindow, "open", url, Nothing, Nothing, 5)

    End Sub

    Private Sub Txt_gm0000_Leave(sender As Object, e As EventArgs) Handles Txt_gm0000.Leave
        Dim st1 As String = Txt_gm0000.Text

        If st1 <> "" Then
            ' When LenB reports more than 60, the text is cut to 60 Shift_JIS bytes with LeftB and
            ' written back to the box.
            If LenB(st1) > 60 Then
                st1 = LeftB(st1, 60)
                Txt_gm0000.Text = st1
                Exit Sub
            End If
        End If


    End Sub
    ''' <summary>
    ''' Pads the string with spaces to length characters before encoding. Every character encodes to
    ''' at least one byte, so the array always holds length bytes and GetString never reads past its
    ''' end. The result is space-padded when it is shorter: "ABC" with length 5 returns "ABC  ".
    ''' </summary>
    Function LeftB(ByVal value As String, ByVal length As Integer) As String
        ' Shift_JISで取得するエンコーディングオブジェクト
        Dim encoding As System.Text.Encoding =
            System.Text.Encoding.GetEncoding("Shift_JIS")
        ' 文字数分の領域を持ったバイト配列を取得(Shift_JISで１文字を２バイトと仮定)
        Dim bytes() As Byte = encoding.GetBytes(value.PadRight(length))

        ' バイト配列を文字列に変換して取得
        Return encoding.GetString(bytes, 0, length)
    End Function

    Private Sub FrmMain_CausesValidationChanged(sender As Object, e As EventArgs) Handles MyBase.CausesValidationChanged

    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block runs the base Dispose even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
