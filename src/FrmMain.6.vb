' Runs the main form's lifecycle and the toolbar that switches between input tab groups. The
' constructor resets shared structures, reads data files and settings, and creates the license
' objects. The Load handler then wires handlers, reads registry values and disables every toolbar
' button except the first. On closing, FILE_IO.SaveCheck can cancel the close unless AUTO_SW is
' set; after the close, settings are saved, the license mode chosen by NetMode is logged out, and
' NetKey.DAT is written or deleted. Checking a toolbar button runs Chk_Wellerex_Tab_Data, which
' enables or disables the other buttons from four inputs, and then Set_Tool_Bt_Click, which shows
' only that button's tab group.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Public Raver_DispSW As Boolean = False
    ''' <summary>
    ''' When True, FormClosing skips the unsaved-data check and does not cancel the close.
    ''' </summary>
    Private AUTO_SW As Boolean = False

    Private Sub frmMain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        '----------VerCheck----------
        SaveSetting("PIR_SI3X", "Settings", "VerCheckFlag", g_VerCheckFlag)
        GetRecentFile()

        'カレントディレクトリをUpdate
        ChDrive(PIR_PATH)
        ' Dir and Kill below use the relative name NetKey.DAT, so the current folder must be
        ' PIR_PATH for them to reach that file.
        ChDir(PIR_PATH)

        'メイン終了
        Dim ncd As Boolean
        Dim SS1 As Long
        Dim SS2 As String = ""

        ' Mode 1 logs out through funLogout. Modes 2 and 99 act only while SP_MODE is positive;
        ' mode 2 uses the web license object and mode 99 only writes the key file.
        If NetMode = 1 Then
            SP_MODE = funLogout()
        ElseIf (NetMode = 2) Or (NetMode = 99) Then
            If SP_MODE > 0 Then
                If NetMode = 2 Then
                    ' The logout result replaces SP_MODE and is used below to decide whether the
                    ' key file is deleted.
                    SP_MODE = g_WebLicense.logout(210, "WPRX3", Srial_No, g_UserID, g_UserPass, g_UserName)

                    If g_WebLicense.lock(210, "WPRX3", Srial_No, g_UserID, g_UserPass, g_UserName) = True Then
                        ' SS1 and SS2 are passed to hms together with the license values.
                        ncd = g_WebLicense.hms(210, "WPRX3", Srial_No, g_UserID, g_UserPass, g_UserName, SS1, SS2, g_ModeFlag)

                        ' A key file with argument 0 is written only when hms returned True and
                        ' SS1 is below 600; for example, SS1 = 599 writes it and SS1 = 600 does
                        ' not.
                        If (ncd = True) And (SS1 < 600) Then NetKey_Create(0)

                    Else
                        '１時間後のチェック用ファイルを削除
                        If SP_MODE = 1 And Dir("NetKey.DAT", FileAttribute.Normal) <> "" Then
                            Kill("NetKey.DAT")
                        End If
                    End If
                Else
                    ' ncd was never assigned on this path, so NetKey_Limit receives False.
                    NetKey_Create(NetKey_Limit(ncd))
                End If
            End If
        End If

        ' Modes 0 and 1 always remove any leftover key file.
        If NetMode = 0 And Dir("NetKey.DAT", FileAttribute.Normal) <> "" Then Kill("NetKey.DAT")
        If NetMode = 1 And Dir("NetKey.DAT", FileAttribute.Normal) <> "" Then Kill("NetKey.DAT")

        Me.Dispose()

    End Sub

    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        frmKuiSun.Dispose()

        ' Helper forms that are flagged as shown lose TopMost before the save prompt that may
        ' follow.
        If frmBKDsp_Flg <> 0 Then frmBKDsp.TopMost = False
        If frmMSK_Flg <> 0 Then frmMSK.TopMost = False

        ' An empty horizontal-length grid gets one row, and FLG_DrawHoroLngth is set to 1.
        If FrmM_JbkDat_PC.GridofHoroLen.RowCount = 0 Then
            FLG_DrawHoroLngth = 1
            FrmM_JbkDat_PC.GridofHoroLen.RowCount = 1
        End If

        Save_Err_Dsp_Flg()

        If AUTO_SW = False Then
            ' With SP_MODE at -1, the save check is skipped and e.Cancel keeps its default, so the
            ' form closes.
            If SP_MODE = -1 Then
                Exit Sub
            End If

            ChkPirData()

            ' A SaveCheck result of 2 keeps the form open; any other value lets it close.
            Select Case CInt(FILE_IO.SaveCheck())
                Case 2
                    e.Cancel = True
                Case Else
                    e.Cancel = False
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Helper forms flagged as shown stop staying on top when focus leaves the main form.
    ''' </summary>
    Private Sub frmMain_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        If frmBKDsp_Flg <> 0 Then frmBKDsp.TopMost = False
        If frmMSK_Flg <> 0 Then frmMSK.TopMost = False
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim i As Integer
        Dim Pfnm As String = ""

        Call Custom_Opt.AddHandlerToRadioButtons(Me)
        Call Custom_DragEvent.AddHandlerToDragEvent(Me)

        Call ASSoilData_DragEvent.ASPortHandlerToDragEvent(FrmM_KuiDos.GridofDoso)

        ' The calculation and dirty flags start cleared, so a new session counts as unchanged.
        SAVEDATA = False

        FState.CAL = 0
        FState.Dirty = 0
        FILE_IO.Dirty_state = 0

        'カレントディレクトリをUpdate
        ChDrive(PIR_PATH)
        ChDir(PIR_PATH)

        File_Exist_Chk()

        ' User name, ID, PDC, key and PC number are read from the registry for Chk_Protect_Attest
        ' and for the license calls made on close.
        g_UserName = GetRegValue("Software\GARDENIA Applications\GARDENIALicense2", "NAME")
        g_UserID = GetRegValue("Software\GARDENIA Applications\GARDENIALicense2\PIR_SI", "UID")
        g_PDC = GetRegWORD("Software\GARDENIA Applications\GARDENIALicense2\PIR_SI", "PDC")
        g_UserPass = GetRegValue("Software\GARDENIA Applications\GARDENIALicense2\PIR_SI", "PKEY")
        g_UserPcno = GetRegValue("Software\GARDENIA Applications\GARDENIALicense2", "PCNO")

        Chk_Protect_Attest(Me)

        ' The title prefix holds the version, and an untitled document appends a fixed name to it.
        frmMainName = "横桟橋設計計算3 Ver" & SYSTEM_VER & " - "
        pir_newName = frmMainName & "無題"

        MenuItem_NewVer.Checked = g_VerCheckFlag

        Call FrmM_KuiSun.Set_Control_Init()

        Call GetRecentFile()

        ' All four SAVE_DTG flags and both SAVE_DTG_Pil flags are cleared.
        For i = 0 To 3
            SAVE_DTG(i) = False
        Next

        For i = 0 To 1
            SAVE_DTG_Pil(i) = False
        Next

        Call File_Open_New()

        Call Open_B_KS_COF_2007()
        Call Open_B_KS_COF_2018()

        FILE_NEW_FLG = 1

        ' Only the folder of the most recent file is kept in PIR_FPath; the file name returned in
        ' Pfnm is not used.
        If RecentFile(1).Text <> "" Then
            FILE_IO.GetFilePath(RecentFile(1).Text, PIR_FPath, Pfnm)
        End If

        Tool_Bt06.Visible = False        '<= 対応バージョンにより Visibleは消しておく
        MenuItem_Input006.Visible = False

        MenuItem_Dsp_KuiPos_02.Checked = True
        MenuItem_Dsp_Moshiki_01.Checked = True

        ' Buttons 1 and later start disabled until Chk_Wellerex_Tab_Data finds all four inputs
        ' positive.
        For i = 1 To ToolBt.Length - 1
            ToolBt(i).Enabled = False
            ToolSt(i).Enabled = False
        Next

        ' Checking button 0 raises Tool_Bt_CheckedChanged, which shows the first tab group.
        ToolBt(0).Checked = True

    End Sub

    '法線方向フォーマット
    Public Sub New()

        ' Jufuku gets indexes 0 to 1 and Alph gets 0 to 26; AlphFormat at the end fills Alph.
        ReDim Jufuku(1), Alph(26)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        Blgdata.Init()
        Chk_Blg.Init()
        Horo_C.Init()

        Include_PST.KST.Init()
        Include_PST.CST.Init()

        ' These data files are read from PIR_PATH with absolute paths, so they load before Load
        ' changes the current folder.
        Read_KokanKui_Data(PIR_PATH + "\Kt_s_jpn.kui")  '交換杭データファイルを読込む
        Read_PCKozai_Data(PIR_PATH + "\PCK_z_jpn.pcz")   'PCKozai_Dataファイルを読込む

        Read_Horo_Data_PCK(PIR_PATH + "\HoroData.hro3")

        Read_PIR_SI()

        Read_Err_Dsp_Flg()  '表示系Flag の読み込み

        FILE_IO_PST.Read_PST_FLG()

        Set_Control()

        ' -1 marks that no tab group is selected yet and no mouse mode is active.
        SelPtnB = -1
        Mouse_sw = -1

        '----(Start)------WebLicense対応------
        g_WebLicense = New GARDENIALicense2.Class1

        '---------(StartSuperPro用)---------------  
        oSuperPro = New Superpro
        '---------(End)-------------------

        Call Set_Kei()

        AlphFormat()

    End Sub

    Private Sub Set_Grid_Pile(ByVal Grid As AEC_GRID, ByVal Index As Integer)

        'default
        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False

        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False

        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing

        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.BorderStyle = BorderStyle.None

        '#########################
        'Column(0) 杭中心間隔
        '#########################
        Grid.Columns(0).HeaderText = "杭間隔"
        Grid.Columns(0).DataPropertyName = "杭間隔"

        Grid.Columns(0).DefaultCellStyle.Font = moFnt

        Grid.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet

        Grid.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable

        Grid.RowHeadersWidth = 86
        Grid.Columns(0).Width = 86

        Grid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grid.AEC_HelpMsgTxt(0, 0) = "杭の設置位置を入力します"
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True

        Dim Hgt As Integer
        Hgt = Grid.ColumnHeadersHeight

        Dim Wd As Integer
        Wd = Grid.RowHeadersWidth

        ' The height is the header height plus 126 pixels, and the width is the row header plus
        ' the column, 86 + 86 = 172.
        Hgt = Hgt + 126
        Wd = Wd + Grid.Columns(0).Width  '86

        Grid.Width = Wd
        Grid.Height = Hgt

        ' The column displays values with three decimals, so 2.5 shows as 2.500.
        Grid.Set_KetaMoji(0, "#0.000", True)


    End Sub

    ' ToolBarClick
    Public Sub Set_Tool_Bt_Click(ByVal Index As Integer)

        File_Moshiki_Flg = False

        ' The condition holds only when the button is checked and ToolBL still marks it
        ' unselected, meaning a newly chosen button.
        If ToolBt(Index).Checked = True And ToolBt(Index).Checked = Not ToolBL(Index) Then

            ToolBL(Index) = True '操作用ユーザーパラメータ保持

            Dim i As Integer

            ' Every tab group is hidden and disabled, and every other button is unchecked, so
            ' exactly one group stays visible.
            For i = 0 To Tab_gm.Length - 1
                Tab_gm(i).Enabled = False    '入力使用不能
                Tab_gm(i).Visible = False    '透明化
                If Index <> i Then
                    ToolBL(i) = False
                    ToolBt(i).Checked = False
                End If
            Next

            Tab_gm(Index).Enabled = True
            Tab_gm(Index).Visible = True
            Tab_gm(Index).Focus()
            '2008-1-24
            SetTabData(Index)
            Tab_gm(Index).Enabled = True
            Tab_gm(Index).Visible = True
            SelPtnB = Index

        ElseIf ToolBt(Index).Checked = False And ToolBL(Index) = True Then
            ToolBt(Index).Checked = True
        End If

    End Sub

    Private Sub Tool_Bt_CheckedChanged(sender As Object, e As EventArgs) Handles _
    Tool_Bt00.CheckedChanged, Tool_Bt01.CheckedChanged, Tool_Bt02.CheckedChanged, _
    Tool_Bt03.CheckedChanged, Tool_Bt04.CheckedChanged, Tool_Bt05.CheckedChanged, Tool_Bt06.CheckedChanged, Tool_Bt07.CheckedChanged, Tool_Bt08.CheckedChanged

        Dim i As Integer

        Dim RdioBt As System.Windows.Forms.ToolStripButton
        RdioBt = CType(sender, System.Windows.Forms.ToolStripButton)
        ' The index comes from the control name after its first seven characters; for example,
        ' Tool_Bt03 gives "03", which is 3.
        i = Val(Mid(sender.name, 8))

        ToolStripStatusLabel1.Text = ""

        If RdioBt.Checked = True Then

            Disp_mode = -1
            Mouse_sw = -1

            '処理形態を設定する
            If Chk_Wellerex_Tab_Data() <> 0 And i <> 0 And i <> 8 Then

                ToolBt(i).Enabled = False
                ToolSt(i).Enabled = False
                ToolBt(i).Checked = False

                ToolBt(0).Enabled = True
                ToolSt(0).Enabled = True
                ToolBt(0).Checked = True

                Exit Sub

            End If

            ChkPirData()

            If ToolBt(i).Checked = True OrElse ToolBL(i) = True Then
                Set_Tool_Bt_Click(i)
                If ToolBt(i).Checked = True Then
                    Draw_BK.Sel_TabC_Index = i                              ' 11.02.09
                    ' The active page of the selected group is stored so it can be restored later.
                    Tab_Sel_Index(i) = Tab_gm(i).SelectedIndex
                End If
            End If

        End If

    End Sub

    '入力(PST以外)の禁止 2008-1-9
    Private Sub Write_PST_OK(ByVal _flg As Integer)
        Dim i As Integer

        ' Group 0 is never changed. The Integer flag converts to Boolean, so any nonzero value
        ' enables the groups.
        For i = 1 To Tab_gm.Length - 1
            Tab_gm(i).Enabled = _flg
        Next

    End Sub

    Private Function Chk_Wellerex_Tab_Data() As Integer
        'パラメータの有/無をチェック

        Dim i As Integer

        ' A negative entry is reset to "0" with a warning, so it then counts as missing below; for
        ' example, "-2" becomes "0" and the function returns 1.
        If Val(Txt_gm00(1).Text) < 0 Then
            Txt_gm00(1).Text = "0"
            AS_MSG_BOX.AS_MSG("適切な値を入力して下さい", MsgBoxStyle.Exclamation, "注意", Nothing)
        End If

        If Val(Txt_gm00(2).Text) < 0 Then
            Txt_gm00(2).Text = "0"
            AS_MSG_BOX.AS_MSG("適切な値を入力して下さい", MsgBoxStyle.Exclamation, "注意", Nothing)
        End If

        If Val(Txt_Pil(0).Text) < 0 Then
            Txt_Pil(0).Text = "0"
            AS_MSG_BOX.AS_MSG("適切な値を入力して下さい", MsgBoxStyle.Exclamation, "注意", Nothing)
        End If

        If Val(Txt_Pil(1).Text) < 0 Then
            Txt_Pil(1).Text = "0"
            AS_MSG_BOX.AS_MSG("適切な値を入力して下さい", MsgBoxStyle.Exclamation, "注意", Nothing)
        End If

        If Val(Txt_gm00(1).Text) = 0 Or Val(Txt_gm00(2).Text) = 0 Or _
        Val(Txt_Pil(0).Text) = 0 Or Val(Txt_Pil(1).Text) = 0 Then


            ' The loop stops at Length - 2, so button 0 and the last button keep their state.
            For i = 1 To ToolBt.Length - 2
                ToolBt(i).Enabled = False
                ToolSt(i).Enabled = False
            Next

            Gpb_gm0007.Enabled = False       '杭打設計算 2008-2-8

            Chk_Wellerex_Tab_Data = 1

        Else


            If Val(Txt_gm00(1).Text) > 0 And Val(Txt_gm00(2).Text) > 0 And _
               Val(Txt_Pil(0).Text) > 0 And Val(Txt_Pil(1).Text) > 0 Then

                For i = 1 To ToolBt.Length - 2
                    If i <> 3 Then
                        ToolBt(i).Enabled = True
                        ToolSt(i).Enabled = True
                    Else
                        ' Button 3 is enabled only when KuiHky is 1.
                        ToolBt(3).Enabled = IIf(Blgdata.KuiSun.KuiHky = 1, True, False)
                        ToolSt(3).Enabled = IIf(Blgdata.KuiSun.KuiHky = 1, True, False)
                    End If
                Next

                Gpb_gm0007.Enabled = True
                Chk_Knt_Joken_ToolBt_Gyk_Enabled()

            End If

            ' 0 means all four inputs are positive, and 1 means at least one is zero.
            Chk_Wellerex_Tab_Data = 0
        End If


    End Function

End Class
