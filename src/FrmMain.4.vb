' Handles the main window's menu commands: running the pier calculation, showing results, opening
' help PDFs and the revision history, running the updater and toggling a data-check flag. It also
' holds the helpers that fill combo boxes and move data between the tab pages and the shared
' Blgdata model. A calculation run first calls ChkPirData, which pulls the selected tab (SelPtnB)
' into Blgdata and compares it against the Chk_Blg snapshot, marking FILE_IO.FState when they
' differ. The run then validates the data, deletes old outputs and writes the input files. Next it
' runs PirCreateData.exe and then PirMatrix.exe for each enabled direction, then builds the result
' files and opens the results dialog. Every handler that touches files first switches the current
' drive and directory to PIR_PATH, because all file and program names used here are relative.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.FileIO.FileSystem
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form
#Region " 内部変数定義 "
#End Region
#Region " メニューイベント定義 "
    '---------------------------------------------------------------------------------
    '   [ プロジェクト ]-[ 計算実行 ] Project_Command
    '---------------------------------------------------------------------------------
    Private Sub MenuItem_CalRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_CalRun.Click, ToolStripButton4.Click
        Dim ii, CalCnt As Integer
        ' Maps the loop position ii to an index into Kihon.sw_Cal: ii 0→sw_Cal(1), 1→sw_Cal(3),
        ' 2→sw_Cal(0), 3→sw_Cal(2). For example, if only sw_Cal(3) is nonzero, only ii=1 runs,
        ' writing Save_CAL_DATA(1, 0).
        Dim CalOrder(3) As Integer
        ' Closes any error list left open from an earlier run, so a later Show_Dsp reflects only
        ' this run.
        If frmError.Visible Then
            frmError.Close()
        End If
        Dim CalFlg, ErrSw As Integer
        ' With ErrNo fixed at 5, ErNumber below becomes 10, which is the page number appended to
        ' the help path of the calculation error.
        Dim ErrNo As Integer = 5
        CalOrder(0) = 1
        CalOrder(1) = 3
        CalOrder(2) = 0
        CalOrder(3) = 2
        Dim StopSw As Integer = 0
        Dim AbortSw As Boolean = False

        ' Required before anything else: Dir, Kill, SaveFileAs and Process.Start below all use
        ' names relative to PIR_PATH.
        ChDrive(PIR_PATH)                                               'カレントドライブの設定
        ChDir(PIR_PATH)                                                 'カレントディレクトリの設定
        Call basMenuCheck.Chk_Protect_Attest()
        ' A negative SP_MODE after the protection check ends the handler before any data is read
        ' or written.
        If SP_MODE < 0 Then Exit Sub

        Call ChkPirData()                                               '画面データの取得＆一致チェック
        ' A Chk_Data result of 1 shows the errors and stops; a result of 2, tested on a second
        ' call, shows the errors but lets the run continue.
        If FILE_EO_CK.Chk_Data() = 1 Then
            frmError.Show_Dsp(1)
            Exit Sub
        End If
        If FILE_EO_CK.Chk_Data() = 2 Then
            frmError.Show_Dsp(1)
        End If
        ' Any nonzero result from the PST data check shows the errors and stops before files are
        ' touched.
        If FILE_IO_PST.Chk_Data_PST() <> 0 Then
            frmError.Show_Dsp(1)
            Exit Sub
        End If

        '前回の計算結果ファイルの削除
        If Dir("*.csv", FileAttribute.Normal) <> "" Then
            Kill("*.csv")
        End If
        If Dir("kekka*.dat", FileAttribute.Normal) <> "" Then
            Kill("kekka*.dat")
        End If
        If Dir("PIR_KUI.ANY", FileAttribute.Normal) <> "" Then
            Kill("PIR_KUI.ANY")
        End If
        If Dir("PIR_KuiPST.pPST", FileAttribute.Normal) <> "" Then
            Kill("PIR_KuiPST.pPST")
        End If

        ' When SaveCheck returns 2, the whole calculation is skipped and the handler simply ends
        ' with the window still enabled.
        If CInt(FILE_IO.SaveCheck()) <> 2 Then
            ' S_Calcu is reset to 0 before the .CAL files are written, so the saved copies carry
            ' that value.
            Blgdata.Kihon.S_Calcu = 0
            Call FILE_IO.SaveFileAs("PIR_WIN.CAL", 1)
            Call FILE_IO.SaveFileAs("PIR_WIN_SI.CAL", 1)
            ' PIR_KUI.ANY is written only when KuiAny is nonzero; otherwise it stays absent, since
            ' it was deleted above.
            If Blgdata.KuiSun.KuiAny <> 0 Then
                Call FILE_IO.SaveFileAs_KuiSgn("PIR_KUI.ANY")
            End If
            ' VB's And evaluates both sides; the PST file is written only when PST_FLG is nonzero
            ' and KuiHky equals 1.
            If Include_PST.PST_FLG <> 0 And Blgdata.KuiSun.KuiHky = 1 Then
                Call FILE_IO_PST.SaveFileAs_KuiPST("PIR_KuiPST.pPST")
            End If
            Call Gaibu_Input.Save_Horo_Data_PCK(PIR_PATH & "\HoroDataPC.hro")
            Call Save_KJ_Name()
            ' A second-stage check runs on the data just saved; failing it stops the run before
            ' the window is disabled, so no re-enable is needed on this path.
            If FILE_EO_CK.Chk_Data_Snd() <> 0 Then
                frmError.Show_Dsp(1)
                Exit Sub
            End If
            Call FILE_IO.Save_TIME()
            FILE_IO.FState.CAL = 0
            Call FILE_IO.Save_MF_POS(Me)
            ' The form is disabled while the external programs run; both later exit paths (abort
            ' and normal completion) re-enable it and return focus.
            Me.Enabled = False
            FILE_IO.k_sw = 0
            ErrSw = 0
            ' Error flags and k_sw are cleared so that only errors from this run are collected.
            Call Er_fg_Clear()
            CalCnt = 0
            For ii = 0 To 3
                ' Only directions whose sw_Cal entry is nonzero are calculated; CalCnt counts how
                ' many have been processed so far and is passed with ii to Save_CAL_DATA.
                If Blgdata.Kihon.sw_Cal(CalOrder(ii)) <> 0 Then
                    Call FILE_IO.Save_CAL_DATA(ii, CalCnt)
                    CalCnt = CalCnt + 1
                    ' Pauses one second after writing the calculation data, then runs
                    ' PirCreateData.exe and blocks until it exits.
                    System.Threading.Thread.Sleep(1000)
                    Dim pCrt As Process = Process.Start("PirCreateData.exe")
                    pCrt.WaitForExit()                                  'プロセス終了まで待機
                    pCrt.Dispose()
                    ' A nonzero pile-data check for this direction aborts the loop; StopSw stays
                    ' 0, so the error window is shown on the abort path.
                    If FILE_EO_CK.Chk_Data_Kui(ii) <> 0 Then
                        AbortSw = True
                        Exit For
                    End If
                    ' PirMatrix.exe runs only after PirCreateData.exe has finished and its output
                    ' has passed the check above.
                    Dim pMtx As Process = Process.Start("PirMatrix.exe")
                    pMtx.WaitForExit()                                  'プロセス終了まで待機
                    pMtx.Dispose()
                    ' The flag written by the calculation decides what follows: 1 stops all
                    ' remaining directions without showing errors (StopSw=1), and 2 records an
                    ' error message but continues with the next direction. Any other value
                    ' continues normally.
                    CalFlg = FILE_IO.Read_Cal_FLG()
                    If CalFlg = 1 Then
                        StopSw = 1
                        AbortSw = True
                        Exit For
                    End If
                    If CalFlg = 2 Then
                        ErrIndex = 1
                        ErNumber = 5 + ErrNo
                        ErMsgMoji = "計算が正常に行われておりません"
                        ErrSw = 1
                        ' The message suffix follows the loop position ii, not the sw_Cal index
                        ' taken from CalOrder.
                        Select Case ii
                            Case 0
                                ErMsgMjDt = "　　法線平行方向1"
                            Case 1
                                ErMsgMjDt = "　　法線平行方向2"
                            Case 2
                                ErMsgMjDt = "　　法線直角方向1"
                            Case 3
                                ErMsgMjDt = "　　法線直角方向2"
                        End Select
                        ErMsgTitl = "計算エラー"
                        ErMsgPath = Msg_Lst.HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString()
                    End If
                    ' Runs even when CalFlg was 2; a nonzero SWC from the reaction file triggers
                    ' the pile reaction calculation for direction ii and saves its design result.
                    Cal_Hky.HKhn(ii).SWC = CInt(FILE_IO_Hk.OpenFile_Hky_kg(ii))
                    If Cal_Hky.HKhn(ii).SWC <> 0 Then
                        Call Cal_Hky.Cal_KuiHky(ii)
                        Call FILE_IO_Hk.SaveFile_Hky(ii, Cal_Hky.HKhn(ii).Sekkei)
                    End If
                End If
            Next ii

            ' Abort path taken after a failed pile check or a stop flag: the form is re-enabled,
            ' and errors are shown only when the stop did not come from CalFlg = 1.
            If AbortSw Then
                Me.Enabled = True
                Me.Focus()
                If StopSw = 0 Then
                    frmError.Show_Dsp(1)
                End If
                Exit Sub
            End If

            ' Reached only after all enabled directions have finished; builds the result files,
            ' then shows any CalFlg = 2 errors before the modal results dialog.
            Call FILE_IO.Run_PirFileCreate(0, 0)
            Me.Enabled = True
            Me.Focus()
            If ErrSw <> 0 Then
                frmError.Show_Dsp(1)
            End If
            frmRslt_B.ShowDialog()
        End If
    End Sub

    '---------------------------------------------------------------------------------
    '   [ プロジェクト ]-[ 計算結果一覧 ] Project_Command
    '---------------------------------------------------------------------------------
    Private Sub MenuItem_RstDisp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_RstDisp.Click
        ' Opens the results dialog directly, showing whatever result files currently exist without
        ' running a calculation.
        frmRslt_B.ShowDialog()
    End Sub

    '---------------------------------------------------------------------------------
    '   [ ヘルプ ]-[ 目次 ] MenuItem_HelpM_Click
    '---------------------------------------------------------------------------------
    Private Sub MenuItem_HelpM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_HelpM.Click, ToolStripButton6.Click
        ' The PDF is opened by a relative name, so the current directory must be PIR_PATH before
        ' ShellExecute is called.
        ChDrive(PIR_PATH)
        ChDir(PIR_PATH)
        Dim FileName As String = "操作説明.pdf"
        ' ShellExecute returns a value of 32 or less when it fails, so a result of 32 or less is
        ' treated as no program being linked to PDF files. The value 5 is the show-window mode.
        If ShellExecute(GetDesktopWindow(), "open", FileName, vbNullString, vbNullString, 5) <= 32 Then
            AS_MSG_BOX.AS_MSG("pdfファイルに関連づけられたアプリケーションが見つかりません", MsgBoxStyle.Exclamation, "メッセージ", Nothing)
        End If
    End Sub

    '---------------------------------------------------------------------------------
    '   [ ヘルプ ]-[ 桟橋 ] MenuItem_HelpN_Click
    '---------------------------------------------------------------------------------
    Private Sub MenuItem_HelpN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_HelpN.Click
        ' Opens a different PDF in the same way as the contents handler, with the same message
        ' when no application is associated with PDF files.
        ChDrive(PIR_PATH)
        ChDir(PIR_PATH)
        Dim FileName As String = "商品概説.pdf"
        If ShellExecute(GetDesktopWindow(), "open", FileName, vbNullString, vbNullString, 5) <= 32 Then
            AS_MSG_BOX.AS_MSG("pdfファイルに関連づけられたアプリケーションが見つかりません", MsgBoxStyle.Exclamation, "メッセージ", Nothing)
        End If
    End Sub

    '---------------------------------------------------------------------------------
    '   [ ヘルプ ]-[ バージョン ] MenuItem_HelpV_Click
    '---------------------------------------------------------------------------------
    Private Sub MenuItem_HelpV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_HelpV.Click
        frmAbout.ShowDialog()
    End Sub

    '---------------------------------------------------------------------------------
    '   [ ヘルプ ]-[ 改訂履歴 ] MenuItem_RevRec_Click
    '---------------------------------------------------------------------------------
    Private Sub MenuItem_RevRec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_RevRec.Click
        ChDrive(PIR_PATH)                                                                   'カレントドライブの設定
        ChDir(PIR_PATH)                                                                     'カレントディレクトリの設定
        ' Reads AutoVerUp.inf with file number 1. The six LineInput calls only move past the lines
        ' named in their comments, and their values are discarded.
        FileOpen(1, "AutoVerUp.inf", OpenMode.Input)                                        '最低バージョンの読込み
        LineInput(1)                                                                        'データバージョン取込
        LineInput(1)                                                                        '最低アプリバージョン取込
        LineInput(1)                                                                        'アプリケーション名称取込
        LineInput(1)                                                                        'アップデート用インストールファイル名取込
        LineInput(1)                                                                        '最低OSバージョン取込
        LineInput(1)                                                                        '改訂履歴用リンク名ファイル取込
        ' The seventh line is passed unchanged to ShellExecute; its return value is not examined,
        ' so nothing is shown if it cannot be opened.
        Dim Temp_buf As String = LineInput(1)
        FileClose(1)
        ShellExecute(GetDesktopWindow(), "open", Temp_buf, vbNullString, vbNullString, 5)
    End Sub

    '---------------------------------------------------------------------------------
    '   [ ヘルプ ]-[ 更新バージョン ] MenuItem_Update_Click
    '
    ' 引数   　: sender As System.Object
    '           : e As System.EventArgs
    '       
    ' 機能説明　: 「更新バージョン (ダウンロード)」押下時の処理。
    ' 
    ' 備考      : ZG_InfFileのデータに従って、ダウンロードする。
    '
    '---------------------------------------------------------------------------------
    Private Sub MenuItem_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Update.Click

        ChDrive(PIR_PATH)                                               'カレントドライブの設定
        ChDir(PIR_PATH)                                                 'カレントディレクトリの設定
        ' When SP_MODE is -1, the screen data are not collected and SaveCheck is not offered
        ' before the updater starts.
        If SP_MODE <> -1 Then
            Call ChkPirData()                                           '画面データの取得＆一致チェック
            Call FILE_IO.SaveCheck()
        End If
        'ダウンロード処理を行う
        Dim pPrc As Process = Process.Start("AutoVerUp.exe", "/update")   'プロセスにファイルを設定

        ' The UI thread blocks here until AutoVerUp.exe exits; its exit code then picks the branch
        ' below.
        pPrc.WaitForExit()                                              'プロセス終了まで待機
        Dim iExitCode As Integer = pPrc.ExitCode
        ' Exit codes 0 and 259, and any code other than 3, only release the process object; the
        ' application keeps running.
        If iExitCode = 0 Then
            pPrc.Close()                                                'プロセスを閉じる
            pPrc.Dispose()                                              'プロセスの後始末
        ElseIf iExitCode = 259 Then
            '自動ダウンロード処理がタイムアウトした場合は何もしない。
            pPrc.Close()                                                'プロセスを閉じる
            pPrc.Dispose()                                              'プロセスの後始末
        Else
            '更新処理終了
            If iExitCode = 3 Then
                pPrc.Close()                                            'プロセスを閉じる
                pPrc.Dispose()                                          'プロセスの後始末
                ' Exit code 3 means the update will proceed: AUTO_SW is set, Application.Exit
                ' closes the forms, and End then terminates the process at once, so nothing after
                ' this point runs.
                AUTO_SW = True                                          '自動起動スイッチ=ON
                Application.Exit()
                End
            End If
            pPrc.Close()                                                'プロセスを閉じる
            pPrc.Dispose()                                              'プロセスの後始末
        End If
    End Sub

    '---------------------------------------------------------------------------------
    '   [ オプション ]-[ データチェック ] MenuItem_NewVer_Click
    '---------------------------------------------------------------------------------
    Private Sub MenuItem_NewVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_NewVer.Click
        ' Flips g_VerCheckFlag and mirrors the new value in the menu item's check mark, so the
        ' flag and the menu always agree after a click.
        If g_VerCheckFlag = True Then
            g_VerCheckFlag = False
        Else
            g_VerCheckFlag = True
        End If
        MenuItem_NewVer.Checked = g_VerCheckFlag
    End Sub

#End Region

#Region " 汎用メソッド定義 "
    '------------------------------------------------------------------------------------
    '       支持条件 ｺﾝﾎﾞﾎﾞｯｸｽを生成するサブルーチン
    '------------------------------------------------------------------------------------
    Private Sub Set_Cmb_KJoken()
        ' Both Cmb_gm01 combos get the same five support conditions in a fixed order, so
        ' SelectedIndex 0 to 4 maps to 固定, ピン, 水平ローラー, 剛結(自由), 鉛直ローラー. Each combo starts at index
        ' 0.
        Dim i As Integer

        For i = 0 To 1
            Cmb_gm01(i).DropDownStyle = ComboBoxStyle.DropDownList
            Cmb_gm01(i).Items.Clear()
            Cmb_gm01(i).Items.Add("固定")
            Cmb_gm01(i).Items.Add("ピン")
            Cmb_gm01(i).Items.Add("水平ローラー")
            Cmb_gm01(i).Items.Add("剛結(自由)")
            Cmb_gm01(i).Items.Add("鉛直ローラー")
            Cmb_gm01(i).SelectedIndex = 0
        Next i
    End Sub

    Private Sub Set_Cmb_BKS()
        ' Cmb_gm0020 is cleared and refilled with three pier classes, but no SelectedIndex is set
        ' here.
        Cmb_gm0020.DropDownStyle = ComboBoxStyle.DropDownList
        Cmb_gm0020.Items.Clear()
        Cmb_gm0020.Items.Add("耐震強化桟橋（特定）")
        Cmb_gm0020.Items.Add("耐震強化桟橋（標準）")
        Cmb_gm0020.Items.Add("耐震、準耐震以外の桟橋")

        ' Cmb_gm0021 holds three design states and starts at index 0 (ship action and crane work).
        Cmb_gm0021.DropDownStyle = ComboBoxStyle.DropDownList
        Cmb_gm0021.Items.Add("船舶の作用による変動状態及びクレーン作業時")
        Cmb_gm0021.Items.Add("レベル1地震動による変動状態")
        Cmb_gm0021.Items.Add("暴風時の作用による変動状態")
        Cmb_gm0021.SelectedIndex = 0
    End Sub

    '------------------------------------------------------------------------------------
    '       [    ]  タブデーター取得関数
    '  　Parameters  : 無し
    '  　Return Value: 無し
    '------------------------------------------------------------------------------------
    Public Sub ChkPirData()

        '画面データの取得
        Call GetTabData(SelPtnB)

        '画面データの一致
        Call ChkTabData(SelPtnB)

    End Sub

    '------------------------------------------------------------------------------------
    '　[   ]　画面内データ一致確認関数
    '  　Parameters  : Index    I :
    '  　Return Value: 無し
    '------------------------------------------------------------------------------------
    Private Sub ChkTabData(ByVal Index As Integer)

        ' U_Flg collects the result of the page comparison: 0 means unchanged and a negative value
        ' means changed.
        Dim DDFlg As Integer = 0
        Dim U_Flg As Integer = 0                            '計算条件等でデータが不一致

        ' A negative index (no tab selected) exits without comparing or copying.
        If Index < 0 Then Exit Sub

        ' For each page, the comparison against Chk_Blg runs before the Copy_ routines, so it sees
        ' the snapshot as it was before this call. Index 6 and any unlisted value do nothing and
        ' leave U_Flg at 0.
        Select Case Index
            Case 0                                                      '基本条件
                U_Flg = Me.ChkTabData_Khn()                             '基本データエリア
                Call Copy_Kihon(Blgdata.Kihon, Chk_Blg.Kihon, Blgdata, Chk_Blg)                '基本条件データコピー
                Call Copy_BKS_2007(Blgdata, Chk_Blg)                    'BKS 2007仕様 数量データコピー
                Call Copy_BKS_2018(Blgdata, Chk_Blg)                    'BKS 2018仕様 数量データコピー
                Call Copy_KuiData()                                     '杭データコピー
                Call Copy_PSTData()                                     '杭役物データコピー
            Case 1                                                      '杭諸元
                ' The pile page adds two comparison results, so U_Flg can reach -2 here before
                ' being normalised below.
                U_Flg = U_Flg + FrmM_KuiSun.ChkTabData_Kui()            '杭諸元
                U_Flg = U_Flg + FrmM_KuiSun.ChkTabData_Hky()            '杭反応データエリア
                Call Copy_KuiSun(Blgdata, Chk_Blg)                      '杭諸元データコピー
                Call Copy_Kihon(Blgdata.Kihon, Chk_Blg.Kihon, Blgdata, Chk_Blg)                '基本条件データコピー
                Call Copy_KuiData()                                     '杭データコピー
            Case 2                                                      '上部工重量
                U_Flg = FrmM_JbkDat.ChkTabData_Jbk()                    '上部工重量データエリア
                Call Copy_Jobuko(Blgdata.Jobuko, Chk_Blg.Jobuko, Blgdata, Chk_Blg)              '上部工重量データコピー
            Case 3                                                      '杭役物データ
                U_Flg = FrmM_KuiPST.ChkTabData_PST()                    '杭詳細データエリア
                Call Copy_PSTData()                                     '杭役物データコピー
            Case 4                                                      '土圧等の外力
                U_Flg = FrmM_KuiDos.ChkTabData_Dos()                    '土圧等の外力データエリア
                Call Copy_Doso(Blgdata, Chk_Blg)                        '土圧等の外力
                Call Copy_KuiData()                                     '杭データコピー
            Case 5                                                      'その他の作用力データ
                U_Flg = FrmM_OthGyk.ChkTabData_Gyk()                    'その他の作用力データエリア
                Call Copy_GPow(Blgdata.GPw, Chk_Blg.GPw)                'その他の作用力データコピー
                Call Copy_KuiData()                                     '杭データコピー
            Case 7                                                      '計算条件等
                U_Flg = FrmM_CalJkn.ChkTabData_Cal()                    '計算条件等データエリア
                Call Copy_CalJoken(Blgdata, Chk_Blg)                    '計算条件等データコピー
                Call Copy_KuiSun(Blgdata, Chk_Blg)                      '杭諸元データコピー
                Call Copy_KuiData()                                     '杭データコピー
            Case 8                                                      '現場データ入力
                U_Flg = FrmM_GnkJkn.ChkTabData_Gnk()                    '現状データエリア
                Call Copy_Genk(Blgdata, Chk_Blg)                        '現場データコピー
        End Select
        ' DDFlg is always 1 at this point, so the test below depends only on U_Flg: a result of 0
        ' leaves the file state untouched.
        DDFlg = 1
        '少なくとも一頁は一致しなかったとき
        If U_Flg <> 0 Or DDFlg = 0 Then
        Else
            Exit Sub
        End If

        ' Any negative total is normalised to -1. For example, -2 from the pile page becomes -1
        ' and marks the file; a positive total passes the earlier test but is not -1, so the state
        ' stays unchanged.
        If U_Flg < 0 Then
            U_Flg = -1
        End If

        If U_Flg = -1 Then                      '少なくとも一ヶ所は一致しなかった
            FILE_IO.FState.Dirty = U_Flg        '工事の状態は計算途中にセット
            FILE_IO.FState.CAL = U_Flg          '工事の状態は計算実行準備未にセット
        End If

    End Sub


    '------------------------------------------------------------------------------------
    '　[   ]　データ読込処理
    '　Parameters  : Index   I :
    '　Return Value: 無し
    '------------------------------------------------------------------------------------
    Private Sub GetTabData(ByVal Index As Integer)

        ' Reads the controls of the page at Index into Blgdata; index 6 and any unlisted value
        ' read nothing.
        Select Case Index
            Case 0
                Call GetTabData_Khn()               '基本データエリア
            Case 1
                FrmM_KuiSun.GetTabData_Kui()          '杭諸元
            Case 2
                FrmM_JbkDat.GetTabData_Jbk()          '上部工重量
            Case 3
                FrmM_KuiPST.GetTabData_PST()          '杭役物データ設定
            Case 4
                FrmM_KuiDos.GetTabData_Dos()          '土圧等の外力
            Case 5
                FrmM_OthGyk.GetTabData_Gyk()          'その他の作用力データ
            Case 6
            Case 7
                FrmM_CalJkn.GetTabData_Cal()          '計算条件等
            Case 8
                FrmM_GnkJkn.GetTabData_Gnk()          '現場データ入力

        End Select
    End Sub

    '------------------------------------------------------------------------------------
    '　[   ]　データ書込処理
    '　Parameters  : Index   I :
    '　Return Value: 無し
    '------------------------------------------------------------------------------------
    Private Sub SetTabData(ByVal Index As Integer)
        ' The reverse of GetTabData: writes Blgdata into the controls of the page at Index, with
        ' index 6 handled by SetTabData_Msk.
        Select Case Index
            Case 0
                Call SetTabData_Khn()                   '基本データエリア
            Case 1
                FrmM_KuiSun.SetTabData_Kui()            '杭諸元
            Case 2
                FrmM_JbkDat.SetTabData_Jbk()            '上部工重量
            Case 3
                FrmM_KuiPST.SetTabData_PST()            '杭役物データ設定
            Case 4
                FrmM_KuiDos.SetTabData_Dos()            '土圧等の外力
            Case 5
                FrmM_OthGyk.SetTabData_Gyk()            'その他の作用力データ
            Case 6
                Call SetTabData_Msk()
            Case 7
                FrmM_CalJkn.SetTabData_Cal()            '計算条件等
            Case 8
                FrmM_GnkJkn.SetTabData_Gnk()            '現場データ入力
        End Select
        '表示関係データの採取
        If Tab_gm(Index).TabPages.Count > 0 Then
            Call Draw_BK.Get_Tab_Index_Data(Tab_gm(Index).Name, Tab_gm(Index).SelectedTab.Name)
        End If
        '杭位置表示
        If MenuItem_Dsp_KuiPos.Checked = True And Draw_BK.Sel_TabC_Index >= 0 Then
            Call frmDsp_Show(True, True)
            If sw_KntPos <> 0 Then
                frmBKDsp.Get_KuiPos_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index)
            End If
        End If
        ' The model view has no tab-index test; it receives the selected tab and page indexes,
        ' with -1 for the last two arguments.
        If MenuItem_Dsp_Moshiki.Checked = True Then
            Call frmDsp_Show(True, True)
            If sw_KntPos <> 0 Then
                frmMSK.Get_Wellerex_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index, -1, -1)
            End If
        End If
    End Sub


    '+------------------------------+
    '|   標準桟橋タブのデータ変更   |
    '+------------------------------+
    Private Function ChkTabData_Khn() As Integer

        ' Returns -1 if any field of the basic-condition page differs between Blgdata and Chk_Blg,
        ' and 0 otherwise. Err_Flg is never reset, so once a difference is found, later checks
        ' cannot change the result.
        Dim pn, i, j As Integer
        Dim Err_Flg As Integer = 0

        '一般データ
        If Blgdata.G_Name <> Chk_Blg.G_Name Then Err_Flg = -1
        If Blgdata.Kihon.S_Syurui <> Chk_Blg.Kihon.S_Syurui Then Err_Flg = -1
        If Blgdata.Kihon.UkehariPos <> Chk_Blg.Kihon.UkehariPos Then Err_Flg = -1
        If Blgdata.Kihon.S_Sekkei <> Chk_Blg.Kihon.S_Sekkei Then Err_Flg = -1

        ' Real values count as changed only when they differ by 0.001 or more. For example, 12.3
        ' against 12.3004 counts as equal, while 12.3 against 12.31 counts as changed. Integer,
        ' code and string fields are compared exactly.
        If Math.Abs(Blgdata.Kihon.B_Length - Chk_Blg.Kihon.B_Length) >= 0.001 Then Err_Flg = -1
        If Math.Abs(Blgdata.Kihon.B_Width - Chk_Blg.Kihon.B_Width) >= 0.001 Then Err_Flg = -1

        If Math.Abs(Blgdata.Kihon.Jobu_Up - Chk_Blg.Kihon.Jobu_Up) >= 0.001 Then Err_Flg = -1
        If Math.Abs(Blgdata.Kihon.Jobu_Dw - Chk_Blg.Kihon.Jobu_Dw) >= 0.001 Then Err_Flg = -1

        If Math.Abs(Blgdata.Kihon.W_Width - Chk_Blg.Kihon.W_Width) >= 0.001 Then Err_Flg = -1
        If Math.Abs(Blgdata.Kihon.F_Suishin - Chk_Blg.Kihon.F_Suishin) >= 0.001 Then Err_Flg = -1
        If Math.Abs(Blgdata.Kihon.B_Suishin - Chk_Blg.Kihon.B_Suishin) >= 0.001 Then Err_Flg = -1
        If Math.Abs(Blgdata.Kihon.KobaiPos(0) - Chk_Blg.Kihon.KobaiPos(0)) >= 0.001 Then Err_Flg = -1
        If Math.Abs(Blgdata.Kihon.KobaiPos(1) - Chk_Blg.Kihon.KobaiPos(1)) >= 0.001 Then Err_Flg = -1

        If Blgdata.Kihon.Suishin_HK <> Chk_Blg.Kihon.Suishin_HK Then Err_Flg = -1
        If Math.Abs(Blgdata.Kihon.S_Choi - Chk_Blg.Kihon.S_Choi) >= 0.001 Then Err_Flg = -1
        ' Counts are compared first; elements 1 to KuiCount(0) are compared only when the counts
        ' match. Element 0 and entries beyond the count are ignored, and a count of 0 compares no
        ' elements.
        If Blgdata.Kihon.KuiCount(0) <> Chk_Blg.Kihon.KuiCount(0) Then
            Err_Flg = -1
        Else
            For i = 1 To Blgdata.Kihon.KuiCount(0)
                If Math.Abs(Blgdata.Kihon.T_Kui(i) - Chk_Blg.Kihon.T_Kui(i)) >= 0.001 Then
                    Err_Flg = -1
                    Exit For
                End If
            Next i
        End If
        If Blgdata.Kihon.KuiCount(1) <> Chk_Blg.Kihon.KuiCount(1) Then
            Err_Flg = -1
        Else
            For i = 1 To Blgdata.Kihon.KuiCount(1)
                If Math.Abs(Blgdata.Kihon.Y_Kui(i) - Chk_Blg.Kihon.Y_Kui(i)) >= 0.001 Then
                    Err_Flg = -1
                    Exit For
                End If
            Next i
        End If

        For i = 0 To 1
            If Blgdata.Kihon.HoH(i) <> Chk_Blg.Kihon.HoH(i) Then Err_Flg = -1
            If Blgdata.Kihon.HoT(i) <> Chk_Blg.Kihon.HoT(i) Then Err_Flg = -1
        Next i

        For i = 0 To 3
            If Blgdata.Kihon.sw_Cal(i) <> Chk_Blg.Kihon.sw_Cal(i) Then Err_Flg = -1
        Next i

        '波浪データ
        If Blgdata.Kihon.W_Cnd <> Chk_Blg.Kihon.W_Cnd Then Err_Flg = -1
        If Blgdata.Kihon.W_WKj <> Chk_Blg.Kihon.W_WKj Then Err_Flg = -1
        If Blgdata.Kihon.W_Stg <> Chk_Blg.Kihon.W_Stg Then Err_Flg = -1
        If Math.Abs(Blgdata.Kihon.W_Atsu - Chk_Blg.Kihon.W_Atsu) >= 0.001 Then Err_Flg = -1
        If Math.Abs(Blgdata.Kihon.W_Jiju - Chk_Blg.Kihon.W_Jiju) >= 0.001 Then Err_Flg = -1
        If Math.Abs(Blgdata.Kihon.WHAtsu - Chk_Blg.Kihon.WHAtsu) >= 0.001 Then Err_Flg = -1
        If Math.Abs(Blgdata.Kihon.WHJiju - Chk_Blg.Kihon.WHJiju) >= 0.001 Then Err_Flg = -1
        If Math.Abs(Blgdata.Kihon.WEpron - Chk_Blg.Kihon.WEpron) >= 0.001 Then Err_Flg = -1
        For i = 0 To 1
            If Blgdata.Kihon.W_JA(i) <> Chk_Blg.Kihon.W_JA(i) Then Err_Flg = -1
        Next i

        '型式データ
        If Math.Abs(Blgdata.Kihon.Fck - Chk_Blg.Kihon.Fck) >= 0.001 Then Err_Flg = -1
        If Math.Abs(Blgdata.Kihon.Eck - Chk_Blg.Kihon.Eck) >= 0.001 Then Err_Flg = -1
        If Math.Abs(Blgdata.Kihon.Fyk - Chk_Blg.Kihon.Fyk) >= 0.001 Then Err_Flg = -1
        If Math.Abs(Blgdata.Kihon.Fuk - Chk_Blg.Kihon.Fuk) >= 0.001 Then Err_Flg = -1
        If Math.Abs(Blgdata.Kihon.Sgs - Chk_Blg.Kihon.Sgs) >= 0.001 Then Err_Flg = -1

        For i = 0 To 3
            For j = 0 To 6
                If Blgdata.Kihon.Pattern(i, j) <> Chk_Blg.Kihon.Pattern(i, j) Then Err_Flg = -1
            Next j
            If Blgdata.Kihon.sw_gHk(i) <> Chk_Blg.Kihon.sw_gHk(i) Then Err_Flg = -1
            If Blgdata.Kihon.gKt_Hk(i) <> Chk_Blg.Kihon.gKt_Hk(i) Then Err_Flg = -1
        Next i

        If Blgdata.Kihon.S_Keijo <> Chk_Blg.Kihon.S_Keijo Then Err_Flg = -1

        ' Ground data for three patterns, two sides and three layers. The early Exit For
        ' statements stop scanning once Err_Flg is -1, including when it was already set by an
        ' earlier section, because the result is then settled.
        For pn = 0 To 2
            For i = 0 To 1
                For j = 0 To 2
                    If Math.Abs(Blgdata.BK(pn).Gn(i).Gko(j) - Chk_Blg.BK(pn).Gn(i).Gko(j)) >= 0.001 Then Err_Flg = -1
                    If Math.Abs(Blgdata.BK(pn).Gn(i).GKh(j) - Chk_Blg.BK(pn).Gn(i).GKh(j)) >= 0.001 Then Err_Flg = -1
                    If Math.Abs(Blgdata.BK(pn).Gn(i).GPk(j) - Chk_Blg.BK(pn).Gn(i).GPk(j)) >= 0.001 Then Err_Flg = -1
                    If Math.Abs(Blgdata.BK(pn).Gn(i).Gqk(j) - Chk_Blg.BK(pn).Gn(i).Gqk(j)) >= 0.001 Then Err_Flg = -1
                    If Math.Abs(Blgdata.BK(pn).Gn(i).Gak(j) - Chk_Blg.BK(pn).Gn(i).Gak(j)) >= 0.001 Then Err_Flg = -1
                    If Math.Abs(Blgdata.BK(pn).Gn(i).Gc0(j) - Chk_Blg.BK(pn).Gn(i).Gc0(j)) >= 0.001 Then Err_Flg = -1
                    If Math.Abs(Blgdata.BK(pn).Gn(i).Gn0(j) - Chk_Blg.BK(pn).Gn(i).Gn0(j)) >= 0.001 Then Err_Flg = -1
                    If Math.Abs(Blgdata.BK(pn).Gn(i).Gh1(j) - Chk_Blg.BK(pn).Gn(i).Gh1(j)) >= 0.001 Then Err_Flg = -1
                    If Math.Abs(Blgdata.BK(pn).Gn(i).Ga1(j) - Chk_Blg.BK(pn).Gn(i).Ga1(j)) >= 0.001 Then Err_Flg = -1
                    If Math.Abs(Blgdata.BK(pn).Gn(i).Ga3(j) - Chk_Blg.BK(pn).Gn(i).Ga3(j)) >= 0.001 Then Err_Flg = -1
                    If Err_Flg = -1 Then Exit For
                Next j
                If Err_Flg = -1 Then Exit For
            Next i
            If Err_Flg = -1 Then Exit For
        Next pn

        ' The same tolerance and early exit apply to the three sets of 控杭 values and then to the
        ' two sets of MK values.
        For pn = 0 To 2                 '控杭
            For j = 0 To 2
                If Math.Abs(Blgdata.KK(pn).GKh(j) - Chk_Blg.KK(pn).GKh(j)) >= 0.001 Then Err_Flg = -1
                If Math.Abs(Blgdata.KK(pn).GPk(j) - Chk_Blg.KK(pn).GPk(j)) >= 0.001 Then Err_Flg = -1
                If Math.Abs(Blgdata.KK(pn).Gqk(j) - Chk_Blg.KK(pn).Gqk(j)) >= 0.001 Then Err_Flg = -1
                If Err_Flg = -1 Then Exit For
            Next j
            If Err_Flg = -1 Then Exit For
        Next pn

        For pn = 0 To 1
            For j = 0 To 2
                If Math.Abs(Blgdata.MK(pn).Gsc(j) - Chk_Blg.MK(pn).Gsc(j)) >= 0.001 Then Err_Flg = -1
                If Err_Flg = -1 Then Exit For
            Next j
            If Err_Flg = -1 Then Exit For
        Next pn

        'BKS データ入力
        If Blgdata.Kihon.sw_BKS <> Chk_Blg.Kihon.sw_BKS Then Err_Flg = -1
        ' BKS 2018 entries 0 to 14 compare GS, GR and mG exactly, with no tolerance.
        For pn = 0 To 14
            If Blgdata.BK2018(pn).GS <> Chk_Blg.BK2018(pn).GS Then Err_Flg = -1
            If Blgdata.BK2018(pn).GR <> Chk_Blg.BK2018(pn).GR Then Err_Flg = -1
            If Blgdata.BK2018(pn).mG <> Chk_Blg.BK2018(pn).mG Then Err_Flg = -1
        Next pn
        ChkTabData_Khn = Err_Flg

    End Function

#End Region
End Class
