Imports System.Reflection
Imports Wellerex

''' <summary>
''' データ入力とヘルプのメニューの仕事: 沈下によるデータ移動、杭配置図と検討模式図の窓（3D 表示）、
''' エラー一覧、ヘルプ（説明書・履歴・更新・バージョン）、部分係数ファイル。
''' </summary>
Public Class WindowHelpJobsTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Finished()
    End Sub

    ''' <summary>画面の Private な手続き（イベントハンドラーなら sender と e を付けて）を呼ぶ。</summary>
    Private Shared Sub Run(f As Object, name As String, Optional sender As Object = Nothing)
        ' Looks up an instance method, public or not, by name. A method with no parameters is
        ' invoked with no arguments. Any other method is treated as an event handler and gets
        ' sender (the form itself when none is given) and EventArgs.Empty.
        Dim m As MethodInfo = f.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        m.Invoke(f, If(m.GetParameters().Length = 0, Nothing, {If(sender, f), EventArgs.Empty}))
    End Sub

    ''' <summary>モーダルの画面が開いたら act を行う（ShowDialog の中で）。</summary>
    Private Shared Sub WhenShown(dlg As Form, act As Action)
        ' ShowDialog blocks the test, so the Shown event only starts a 100 ms timer, and act runs
        ' later from the dialog's own message loop once the form is up. The Shown handler is
        ' removed first, so a later ShowDialog of the same default form does not repeat act.
        Dim tm As New Timer With {.Interval = 100}
        Dim h As EventHandler = Sub() tm.Start()
        AddHandler tm.Tick, Sub()
                                tm.Stop()
                                RemoveHandler dlg.Shown, h
                                act()
                            End Sub
        AddHandler dlg.Shown, h
    End Sub

    ''' <summary>
    ''' xdg-open（ShellExecute と関連付けのプログラム）の代わりに、渡された引数を 1 行ずつ書き留めるだけの
    ''' スクリプトを PATH の先頭と HlpEXE に置く（ビューアやブラウザーを開かない）。書き留めるファイルを返す。
    ''' </summary>
    Private Shared Function RecordOpens() As String
        ' Each call gets its own GUID-named folder, so logs from different tests never mix.
        Dim dir As String = Path.Combine(Path.GetTempPath(), "jwin_open_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim log As String = Path.Combine(dir, "opened.txt")
        ' The script appends all its arguments as one line to the log, so each open becomes one
        ' line.
        File.WriteAllText(Path.Combine(dir, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$@"" >> '" & log & "'" & vbLf)
        ' The script must be executable before anything launches it, so this waits for chmod to
        ' finish.
        Process.Start("chmod", "+x " & Path.Combine(dir, "xdg-open")).WaitForExit()
        ' PATH is prepended for the whole process, so a lookup of xdg-open finds this script first
        ' for the rest of the run.
        Environment.SetEnvironmentVariable("PATH", dir & ":" & Environment.GetEnvironmentVariable("PATH"))
        Msg_Lst.HlpEXE = Path.Combine(dir, "xdg-open")
        Return log
    End Function

    ''' <summary>書き留めた引数（n 行になるまで待つ）。</summary>
    Private Shared Function Opened(log As String, Optional n As Integer = 1) As String()
        ' The opener runs as a separate process, so this polls up to 50 times at 100 ms (about 5
        ' s) until n lines exist. If the log never appears, an empty array is returned and the
        ' caller's assertions fail.
        For i As Integer = 1 To 50
            If File.Exists(log) AndAlso File.ReadAllLines(log).Length >= n Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return If(File.Exists(log), File.ReadAllLines(log), {})
    End Function

    ''' <summary>
    ''' 新規の上に、利用者が基本条件ページで入れるとおり RC 桟橋・延長 20 m・幅 10 m・天端 3.0 m・下端 2.0 m・
    ''' 前面海底 -5.0 m、杭 3 列 × 2 列（piles が False なら杭本数なし）の桟橋を作る（各欄の Leave を通す）。
    ''' </summary>
    Private Shared Function NewPier(Optional piles As Boolean = True) As FrmMain
        Dim f As FrmMain = Started()
        f.Opt_gm0000.Checked = True                             ' RC桟橋
        ' These literals mix Integer and Double, so every element is Double. That is why CInt is
        ' needed for the box index, and why CStr gives "20" and "-5". With piles False, boxes 10
        ' and 11 (the pile row counts) are skipped.
        For Each kv In {({1, 20.0}), ({2, 10.0}), ({3, 3.0}), ({4, 2.0}), ({6, -5.0}), ({10, 3.0}), ({11, 2.0})}
            If piles Or kv(0) < 10 Then
                f.Txt_gm00(CInt(kv(0))).Text = CStr(kv(1))
                ' The text box is passed as sender, just as when focus leaves that field.
                Run(f, "Txt_gm_Leave", f.Txt_gm00(CInt(kv(0))))
            End If
        Next
        f.ChkPirData()                                          ' ページを替えたときと同じく画面をデータに取り込む
        Return f
    End Function

    ''' <summary>
    ''' 沈下によるデータ移動: 数でない沈下量（Val で 0）は何も動かさず、0.5 m なら天端・下端・海底面が下がって
    ''' 画面にも出る。
    ''' </summary>
    <Fact>
    Public Sub Settlement_LowersStoredLevels()
        Dim f = NewPier()
        ' The My.Forms default instance is the one the menu handler shows, so WhenShown hooks the
        ' same dialog.
        Dim dlg = Global.Wellerex.My.MyProject.Forms.frmChinka
        ' Setting up reinforcement lets the test check that the anchor bolt levels move with the
        ' settlement.
        With Pile(1).KRow(1).Hky                                ' 杭頭補強のある杭: アンカーボルトの上端 2.0・下端 0.0
            .sw_Hokyo = 1 : .Hyoko(0) = 2 : .Hyoko(1) = 0
        End With
        ' "abc" runs first and must change nothing. Then 0.5 lowers 3.0 to 2.5, 2.0 to 1.5, -5.0
        ' to -5.5, and the bolts from 2 and 0 to 1.5 and -0.5.
        For Each amount In {"abc", "0.5"}
            WhenShown(dlg, Sub()
                               dlg.Txt_gm.Text = amount
                               dlg.Bt_OK.PerformClick()
                           End Sub)
            Run(f, "MenuItem_Chinka_Click")
            ' This is checked inside the loop because the 0.5 pass changes the value afterwards.
            If amount = "abc" Then Assert.Equal(3.0, Blgdata.Kihon.Jobu_Up, 6)
        Next
        Assert.Equal(2.5, Blgdata.Kihon.Jobu_Up, 6)
        Assert.Equal(1.5, Blgdata.Kihon.Jobu_Dw, 6)
        Assert.Equal(-5.5, Blgdata.Kihon.F_Suishin, 6)
        Assert.Equal("2.500", f.Txt_gm00(3).Text)
        Assert.Equal(1.5, Pile(1).KRow(1).Hky.Hyoko(0), 6)      ' 補強アンカーボルトも一度だけ下がる
        Assert.Equal(-0.5, Pile(1).KRow(1).Hky.Hyoko(1), 6)
    End Sub

    ''' <summary>杭配置図と検討模式図の窓: ツールボタンで開閉し、メニューで選んだ辺に付く。</summary>
    <Fact>
    Public Sub SideWindows_DockAtChosenSide()
        Dim f = NewPier()
        Dim bk = Global.Wellerex.My.MyProject.Forms.frmBKDsp
        Dim msk = Global.Wellerex.My.MyProject.Forms.frmMSK
        f.Tool_Ds00.PerformClick()
        f.MenuItem_Dsp_KuiPos_00.PerformClick()                 ' 上固定
        ' Top docking puts the window's bottom edge on the main form's top edge, at the same left.
        Assert.Equal(New Drawing.Point(f.Left, f.Top - bk.Height), bk.Location)
        f.Tool_Ds01.PerformClick()
        f.MenuItem_Dsp_Moshiki_03.PerformClick()                ' 右固定
        ' Right docking puts the window's left edge on the main form's right edge, at the same
        ' top.
        Assert.Equal(New Drawing.Point(f.Left + f.Width, f.Top), msk.Location)
        Assert.True(msk.Pnl_gm.Enabled)
        ' A second click of each tool button closes the window, and each open flag returns to 0.
        f.Tool_Ds00.PerformClick()
        f.Tool_Ds01.PerformClick()
        Assert.Equal(0, frmBKDsp_Flg)
        Assert.Equal(0, frmMSK_Flg)
    End Sub

    ''' <summary>
    ''' 新しい PC 桟橋: 基本条件ページで杭の列数 3 × 2 を入れたところ（上部工ページはまだ）で模式図を開くと、
    ''' 受梁・ホロー桁の表が杭の列数に合っていて（桁 2 本）、模式図は落ちずに描かれる。
    ''' </summary>
    <Fact>
    Public Sub Schematic_NewPcPierBeforeSuperstructurePage()
        ' The rows are left out here, so they are entered only after switching to PC. This mirrors
        ' a user who fills the basic page before the superstructure page.
        Dim f = NewPier(piles:=False)
        f.Opt_gm0001.Checked = True                             ' PC桟橋
        f.ChkPirData()
        For Each kv In {({10, 3}), ({11, 2})}
            f.Txt_gm00(kv(0)).Text = CStr(kv(1))
            Run(f, "Txt_gm_Leave", f.Txt_gm00(kv(0)))
        Next
        f.Tool_Ds01.PerformClick()
        Assert.Equal(1, frmMSK_Flg)
        Assert.Equal(2, Blgdata.HNum)
        ' The upper bound of the Dn array (Length - 1) should equal the 3 pile rows.
        Assert.Equal(3, Blgdata.Jobuko.PC.Ukehari.Dn.Length - 1)
        f.Tool_Ds01.PerformClick()
        ' This leaves the shared auto-answer at 0 for later tests.
        AS_MSGBOX.AS_MsgBox.AutoAnswer = 0
    End Sub

    ''' <summary>検討模式図の 3D 表示: 桟橋のデータから pir_si.js を書き、index.html を開かせる。</summary>
    <Fact>
    Public Sub View3D_WritesSceneScriptOfThePier()
        Dim f = NewPier()
        Dim log = RecordOpens()
        ' The old script is deleted from the current directory, so the read below can only see
        ' what this run wrote.
        File.Delete("pir_si.js")
        f.Tool_Ds01.PerformClick()
        Run(Global.Wellerex.My.MyProject.Forms.frmMSK, "Btn_gm000_Click")
        f.Tool_Ds01.PerformClick()
        Assert.Equal({"index.html"}, Opened(log))
        Dim js As String = File.ReadAllText("pir_si.js")
        ' Split pieces minus one gives the number of occurrences: 6 piles for the 3 × 2 layout.
        Assert.Equal(6, js.Split({"set_create_pile("}, StringSplitOptions.None).Length - 1)
        Assert.Contains("  1950.000,    250.000,    950.000);", js)    ' 3 列目の 2 本目（x 19.5 m, y 9.5 m）
        ' A closing brace at the end shows the script was written through to its end.
        Assert.EndsWith("}", js.TrimEnd())
    End Sub

    ''' <summary>
    ''' エラー一覧: 杭本数を入れずにデータチェック（計算実行のライセンス確認の後の手順）→ 一覧が開き、
    ''' 「該当箇所」で条件その２へ、「ヘルプ」で説明書の該当ページを開かせ、OK で閉じる。
    ''' </summary>
    <Fact>
    Public Sub ErrorList_JumpsToPlaceAndOpensHelpPage()
        Dim f = NewPier(piles:=False)
        Dim log = RecordOpens()
        ' Chk_Data is expected to report 1 because no pile counts were entered.
        Assert.Equal(1, CInt(FILE_EO_CK.Chk_Data()))
        Dim er = Global.Wellerex.My.MyProject.Forms.frmError
        er.Show_Dsp(1)
        Assert.Equal("杭の本数が入力されていません", er.Txt_gm.Text)
        ' The "place" button should switch the main form's first tab control to the page holding
        ' the bad field.
        er.CB_HlpT.PerformClick()
        Assert.Equal("条件その２", f.Tab_gm(0).SelectedTab.Text)
        er.CB_Help.PerformClick()
        ' Only the first logged open is checked; the help button's page fragment is part of the
        ' path passed.
        Assert.EndsWith("エラーメッセージ_説明.pdf#page=10", Opened(log)(0))
        er.CB_Exit.PerformClick()
        Assert.Equal(0, frmErr_Flg)
        Assert.False(er.Visible)
    End Sub

    ''' <summary>
    ''' ヘルプ: 操作説明・商品概説・よくある質問・ユーザーページ・更新履歴（AutoVerUp.inf の 7 行目）と
    ''' 画面のヘルプボタン（在る説明書のページのアドレス）が、開くものを関連付けのプログラムに渡す。
    ''' </summary>
    <Fact>
    Public Sub HelpMenu_PassesManualsPagesAndHistoryToOpener()
        Dim f = NewPier()
        Dim log = RecordOpens()
        ' These five menu handlers plus the help button below make six opens, so Opened waits for
        ' six lines. Contains is used because the opener processes may log in any order.
        For Each h In {"MenuItem_HelpM_Click", "MenuItem_HelpN_Click", "MenuItem_FAQ_Click", "MenuItem_User_Page_Click", "MenuItem_RevRec_Click"}
            Run(f, h)
        Next
        Run(f, "Bt_Help0000_Click", f.Bt_Help0003)                ' 検討条件ページの「ヘルプ」
        Dim got = Opened(log, 6)
        Assert.Equal(6, got.Length)
        Assert.Contains("操作説明.pdf", got)
        Assert.Contains("商品概説.pdf", got)
        Assert.Contains("History.txt", got)
        Assert.Contains(got, Function(s) s.EndsWith("/faq.htm"))
        Assert.Contains(got, Function(s) s.EndsWith("/login.jsp"))
        Dim page As String = got.Single(Function(s) s.Contains("操作説明.pdf#page="))
        Assert.True(File.Exists(page.Replace("file://", "").Split("#"c)(0)), page)   ' ヘルプボタンの渡すアドレスは在る説明書を指す
    End Sub

    ''' <summary>
    ''' 最新バージョンの確認（AutoVerUp.exe /update が新版なしで終われば続ける）、起動時チェックの切替え、
    ''' バージョン情報。
    ''' </summary>
    <Fact>
    Public Sub VersionMenu_UpdateToggleAndAbout()
        Dim f = NewPier()
        Run(f, "MenuItem_Update_Click")
        ' The update handler is expected to return with the main form still alive when no new
        ' version is found.
        Assert.False(f.IsDisposed)
        Dim was As Boolean = g_VerCheckFlag
        f.MenuItem_NewVer.PerformClick()
        Assert.Equal(Not was, g_VerCheckFlag)
        Assert.Equal(g_VerCheckFlag, f.MenuItem_NewVer.Checked)
        ' The second click restores the original flag, so the global is left as the test found it.
        f.MenuItem_NewVer.PerformClick()
        Dim ver As String = Nothing
        Dim about = Global.Wellerex.My.MyProject.Forms.frmAbout
        ' ver is captured by the closure while the About dialog is open. Pressing OK lets
        ' ShowDialog return to the test.
        WhenShown(about, Sub()
                             ver = about.Lbl_Ver.Text
                             about.Bt_OK.PerformClick()
                         End Sub)
        Run(f, "MenuItem_HelpV_Click")
        Assert.Equal("Ver" & SYSTEM_VER, ver)
    End Sub

    ''' <summary>
    ''' 部分係数ファイル 2007 (.bks) と 2018 (.bk2018): 画面の係数を保存し、画面を変えてから読むと元に戻る
    ''' （それぞれのボタンのハンドラーでファイルを選んだ後の手順）。
    ''' </summary>
    <Fact>
    Public Sub PartialFactorFiles_SaveThenOpenGiveSameFactors()
        Dim f = NewPier()
        f.Opt_gm0010.Checked = True                             ' 港湾基準（H19）: 2007 の係数ページ
        Dim dir As String = Path.Combine(Path.GetTempPath(), "jwin_bks_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        ' The screen value 1.30 is copied into data and saved. The box is then changed to 9.99 and
        ' copied again, so the data differs from the file. Opening the file and copying the data
        ' back to the screen must restore 1.30.
        Dim roundTrip = Sub(box As Integer, year As String, save As Action(Of String), open As Action(Of String))
                            Dim fn As String = Path.Combine(dir, "mine." & year)
                            f.Txt_gm00(box).Text = "1.30"
                            Run(f, "Get_BKS_Data_" & year)
                            save(fn)
                            f.Txt_gm00(box).Text = "9.99"
                            Run(f, "Get_BKS_Data_" & year)
                            open(fn)
                            Run(f, "Set_BKS_Data_" & year)
                            Assert.Equal("1.30", f.Txt_gm00(box).Text)
                        End Sub
        roundTrip(20, "2007", Sub(fn) Gaibu_Input.Save_B_KS_2007(fn), Sub(fn) Gaibu_Input.Open_B_KS_2007(fn, 0))
        ' Box 52 is the factor box checked for the 2018 file, as box 20 is for 2007.
        roundTrip(52, "2018", Sub(fn) Gaibu_Input.Save_B_KS_2018(fn), Sub(fn) Gaibu_Input.Open_B_KS_2018(fn, 0))
    End Sub

End Class
