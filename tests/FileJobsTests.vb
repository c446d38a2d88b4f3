Imports System.IO
Imports System.Reflection
Imports Wellerex

''' <summary>
''' ファイルの仕事: 新規・開く（.prz / 旧形式 / ドロップ）・最近のファイル・上書き保存・名前を付けて保存・終了。
''' 評価版で閉じている保存と最近のファイルは、ハンドラがチェックの後で呼ぶ手順から試す。
''' </summary>
Public Class FileJobsTests
    Implements IDisposable

    ''' <summary>
    ''' Main form returned by Started(); the tests reach its private menu and Leave handlers through
    ''' Invoke below, and read results from its controls and from Blgdata.
    ''' </summary>
    Private ReadOnly frm As FrmMain
    ''' <summary>
    ''' Scratch folder per test instance, with a GUID in its name so saved .prz/.pr3 files from one
    ''' test never meet another's; Dispose removes it with everything in it.
    ''' </summary>
    Private ReadOnly dir As String
    ''' <summary>
    ''' Snapshot of the registry section FILE_IO.ThisApp/ThisKey as name/value rows (column 0 name,
    ''' column 1 value), or Nothing when the section is empty; Dispose writes it back because saving
    ''' and opening files rewrite the recent-file entries.
    ''' </summary>
    Private ReadOnly recent As String(,)

    Public Sub New()
        frm = Started()
        dir = Path.Combine(Path.GetTempPath(), "filejobs_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        ' Taken before any test saves, since File_SaveData and File_Open push paths into this same
        ' section, as the recent-file assertions show.
        recent = GetAllSettings(FILE_IO.ThisApp, FILE_IO.ThisKey)
    End Sub

    ''' <summary>最近のファイルの一覧（レジストリ）をテスト前に戻す。</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Finished runs first, so the form is shut down before the registry and the recent menu
        ' are put back.
        Finished()
        ' DeleteSetting raises an error for a missing section, so the whole section is wiped only
        ' when the test left at least a RecentFile1 entry; the snapshot is then replayed into an
        ' empty section.
        If GetSetting(FILE_IO.ThisApp, FILE_IO.ThisKey, "RecentFile1", "") <> "" Then DeleteSetting(FILE_IO.ThisApp, FILE_IO.ThisKey)
        ' With no snapshot the upper bound is -1 and the loop runs zero times; with three saved
        ' entries it runs 0 To 2.
        For i As Integer = 0 To If(recent Is Nothing, -1, recent.GetUpperBound(0))
            SaveSetting(FILE_IO.ThisApp, FILE_IO.ThisKey, recent(i, 0), recent(i, 1))
        Next
        ' Reloads the recent-file menu from the restored registry, so the default form does not
        ' keep the test's paths.
        FILE_IO.GetRecentFile()
        Directory.Delete(dir, True)
    End Sub

    ''' <summary>
    ''' Looks the method up by name, including Private handlers; a misspelled name yields Nothing
    ''' and fails with NullReferenceException, and an exception inside the handler arrives wrapped
    ''' in TargetInvocationException.
    ''' </summary>
    Private Sub Invoke(name As String, ParamArray args As Object())
        GetType(FrmMain).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(frm, args)
    End Sub

    ''' <summary>新規から、画面で業務名称・延長・幅と杭本数 3 × 2 の桟橋を入力する（テキストを離れた時の処理も通す）。</summary>
    Private Sub EnterPier(name As String)
        ' Starts from New so every pier is entered into an emptied project.
        Invoke("MenuItem_New_Click", frm, EventArgs.Empty)
        frm.Txt_gm0000.Text = name
        ' Length 30, width 12 and pile counts 3 and 2, each as a (box, text) pair.
        For Each tv In {(frm.Txt_gm0001, "30"), (frm.Txt_gm0002, "12"), (frm.Txt_gm0010, "3"), (frm.Txt_gm0011, "2")}
            tv.Item1.Text = tv.Item2
            ' After each Text the Leave handler runs, as when the user tabs away, so the value is
            ' taken in before the next box is filled.
            Invoke("Txt_gm_Leave", tv.Item1, EventArgs.Empty)
        Next
        ' The name box gets no Leave call, so ChkPirData is what carries the name, together with
        ' the other page values, into Blgdata.
        frm.ChkPirData()
    End Sub

    ''' <summary>
    ''' Width is not checked; name is checked both in the data and in the box, which proves
    ''' Set_FileOpen_Form or the drop pushed the data back to the screen.
    ''' </summary>
    Private Sub AssertPier(name As String)
        Assert.Equal(name, Blgdata.G_Name)
        Assert.Equal(name, frm.Txt_gm0000.Text)
        Assert.Equal(30.0, Blgdata.Kihon.B_Length)
        Assert.Equal({3, 2}, {Blgdata.Kihon.KuiCount(0), Blgdata.Kihon.KuiCount(1)})
    End Sub

    <Fact>
    Public Sub New_ClearsEnteredPierAndTitle()
        EnterPier("桟橋A")
        Assert.Equal(3, Blgdata.Kihon.KuiCount(0))

        Invoke("MenuItem_New_Click", frm, EventArgs.Empty)

        Assert.Equal("", Blgdata.G_Name)
        Assert.Equal(0, Blgdata.Kihon.KuiCount(0))
        Assert.Equal("", frm.Txt_gm0000.Text)
        ' pir_newName is the untitled caption, so New also drops the file name from the title.
        Assert.Equal(pir_newName, frm.Text)
    End Sub

    ''' <summary>名前を付けて保存の手順 (File_SaveData) で作った .prz を、メイン画面へのドロップで開く。</summary>
    <Fact>
    Public Sub Open_DroppedPrzMadeBySave()
        Dim prz As String = Path.Combine(dir, "pierA.prz")
        EnterPier("桟橋A")
        ' The third argument 1 here versus 0 in other tests is passed as is; this save also
        ' registers the path as the first recent entry.
        FILE_IO.File_SaveData(prz, 1, 1)
        ' Clears the data so AssertPier can only pass from what the drop loads.
        Invoke("MenuItem_New_Click", frm, EventArgs.Empty)

        Dim drop As New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {prz}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
        ' OnDragDrop is Protected, so reflection raises the DragDrop event on Txt_gm0000 itself;
        ' the form's drop handling has to accept a drop landing on a child text box.
        GetType(Control).GetMethod("OnDragDrop", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm.Txt_gm0000, {drop})

        AssertPier("桟橋A")
        ' Caption is frmMainName followed by the file name without folder or extension:
        ' "pierA.prz" gives frmMainName & "pierA".
        Assert.Equal(frmMainName & "pierA", frm.Text)
        ' Opening a file puts it at the top of the recent list.
        Assert.Equal(prz, frm.MenuItem_RecentFile01.Text)
    End Sub

    ''' <summary>
    ''' 旧形式を開く (File_Open の SW=1 = ダイアログで選んだ後の手順): .pr3 は同じ本文 (SaveFileAs) と
    ''' 付属の .pny/.pPST、.pir は NewFile.npw と同じ形式、.pr2 は先頭から基礎幅までの行だけの古いファイル。
    ''' </summary>
    <Fact>
    Public Sub Open_OlderFormats()
        EnterPier("桟橋B")
        ' Mode 0 writes the project body that .pr3 files carry; the .pny and .pPST files below
        ' share its base name so File_Open finds them next to it.
        FILE_IO.SaveFileAs(Path.Combine(dir, "pierB.pr3"), 0)
        SaveFileAs_KuiSgn(Path.Combine(dir, "pierB.pny"))
        SaveFileAs_KuiPST(Path.Combine(dir, "pierB.pPST"))
        ' NewFile.npw is the template for the .pir layout; only line index 1 (the name) is
        ' changed, and Shift-JIS keeps the Japanese name readable on both write and read.
        Dim pir As String() = File.ReadAllLines(Path.Combine(Include.PIR_PATH, "NewFile.npw"), Text.Encoding.GetEncoding("Shift-JIS"))
        pir(1) = "桟橋C"
        File.WriteAllLines(Path.Combine(dir, "pierC.pir"), pir, Text.Encoding.GetEncoding("Shift-JIS"))
        ' A 46-line .pr2: index 0 is written as given, index 1 holds the name, and indexes 44 and
        ' 45 hold length and width right-aligned with three decimals.
        Dim pr2 As String() = Enumerable.Repeat("", 46).ToArray()
        pr2(0) = "12400" : pr2(1) = "桟橋D" : pr2(44) = "     30.000" : pr2(45) = "     12.000"
        File.WriteAllLines(Path.Combine(dir, "pierD.pr2"), pr2, Text.Encoding.GetEncoding("Shift-JIS"))

        For Each f In {("pierB.pr3", "桟橋B"), ("pierC.pir", "桟橋C"), ("pierD.pr2", "桟橋D")}
            Invoke("MenuItem_New_Click", frm, EventArgs.Empty)
            ' SW 1 skips the dialog and opens the given path; 0 means it opened.
            Assert.Equal(0, CInt(FILE_IO.File_Open(1, Path.Combine(dir, f.Item1))))
            ' File_Open fills Blgdata only; Set_FileOpen_Form is what shows it on the screen and
            ' sets the caption.
            frm.Set_FileOpen_Form()
            ' Only the .pr3 round trip carries pile counts and length, so the full check is
            ' limited to it; the other formats are checked by name and caption.
            If f.Item1 = "pierB.pr3" Then AssertPier(f.Item2)
            Assert.Equal(f.Item2, frm.Txt_gm0000.Text)
            Assert.Equal(frmMainName & Path.GetFileNameWithoutExtension(f.Item1), frm.Text)
        Next
        ' The loop ends with the .pr2, so this length 30 can only come from its line at index 44.
        Assert.Equal(30.0, Blgdata.Kihon.B_Length)              '.pr2 の 45 行目
    End Sub

    ''' <summary>最近のファイル: 2 つ保存した後、2 番目の項目（先に保存した方）をメニューのハンドラで開く。</summary>
    <Fact>
    Public Sub RecentFile_SecondEntryOpensEarlierSave()
        EnterPier("桟橋A")
        FILE_IO.File_SaveData(Path.Combine(dir, "pierA.prz"), 1, 1)
        EnterPier("桟橋B")
        FILE_IO.File_SaveData(Path.Combine(dir, "pierB.prz"), 1, 1)
        Invoke("MenuItem_New_Click", frm, EventArgs.Empty)
        ' The newest save is RecentFile01, so pierA is now second.
        Assert.Equal(Path.Combine(dir, "pierB.prz"), frm.MenuItem_RecentFile01.Text)

        ' The handler is given the RecentFile02 item as sender and opens the path shown on that
        ' item.
        Invoke("MenuItem_RecentFile_Click", frm.MenuItem_RecentFile02, EventArgs.Empty)

        AssertPier("桟橋A")
        ' Reopening pierA moves it back to the top and pushes pierB down one place.
        Assert.Equal(Path.Combine(dir, "pierA.prz"), frm.MenuItem_RecentFile01.Text)
        Assert.Equal(Path.Combine(dir, "pierB.prz"), frm.MenuItem_RecentFile02.Text)
    End Sub

    ''' <summary>誤り: 消えた最近のファイルを選ぶと、メッセージを出して一覧から外す。</summary>
    <Fact>
    Public Sub RecentFile_MissingFileIsDroppedFromList()
        EnterPier("桟橋A")
        Dim prz As String = Path.Combine(dir, "gone.prz")
        FILE_IO.File_SaveData(prz, 1, 1)
        ' The recent entry made by the save stays while the file itself is gone.
        File.Delete(prz)

        Invoke("MenuItem_RecentFile_Click", frm.MenuItem_RecentFile01, EventArgs.Empty)

        Assert.NotEqual(prz, frm.MenuItem_RecentFile01.Text)
        ' The caption is still the one the save set, and the loaded data is untouched.
        Assert.Equal(frmMainName & "gone", frm.Text)          '開いているデータはそのまま
        Assert.Equal("桟橋A", Blgdata.G_Name)
    End Sub

    ''' <summary>
    ''' 誤り: 途中に読めない値のある .pr3 を最近のファイルから開くと、読み込めないとメッセージを出し、読みかけのデータを消して無題にする。
    ''' 開けなかったので、開くと同じく画面は戻さない（選んでいたページのまま）。
    ''' </summary>
    <Fact>
    Public Sub RecentFile_MalformedFileShowsErrorAndKeepsPage()
        EnterPier("桟橋A")
        Dim pr3 As String = Path.Combine(dir, "bad.pr3"), sjis = Text.Encoding.GetEncoding("Shift-JIS")
        FILE_IO.SaveFileAs(pr3, 0)
        Dim lines As String() = File.ReadAllLines(pr3, sjis)
        ' The line containing the marker is replaced with a number too large for Integer; if no
        ' line contains the marker, FindIndex gives -1 and the assignment throws.
        lines(Array.FindIndex(lines, Function(l) l.Contains("$法線直角方向の杭の列数"))) = "99999999999"   'Integer に入らない
        File.WriteAllLines(pr3, lines, sjis)
        ' Writing RecentFile1 directly and reloading makes the bad file the first menu entry
        ' without opening it first.
        SaveSetting(FILE_IO.ThisApp, FILE_IO.ThisKey, "RecentFile1", pr3)
        FILE_IO.GetRecentFile()
        ' Page 2 is selected so the last assertion can prove a failed open leaves the page as it
        ' was.
        frm.ToolBt(2).Checked = True
        Dim shown As String = ""
        ' A WinForms Timer ticks on the UI thread, which the modal message box's own loop keeps
        ' pumping; each tick gathers the label text of every modal form and closes it, so the call
        ' below can return.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each fm As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                   shown &= String.Join("", fm.Controls.OfType(Of Label)().Select(Function(l) l.Text)) : fm.Close()
                               Next
                           End Sub
        AS_MSGBOX.AS_MsgBox.AutoAnswer = 0
        t.Start()

        Invoke("MenuItem_RecentFile_Click", frm.MenuItem_RecentFile01, EventArgs.Empty)

        ' Stopped right after the handler returns, so the timer cannot close forms in later tests.
        t.Stop()
        Assert.Contains("ファイルを読み込めません", shown)
        Assert.Equal(pir_newName, frm.Text)
        ' Counts 3 × 2 were in the data before the failed read; both are 0 afterwards.
        Assert.Equal({0, 0}, {Blgdata.Kihon.KuiCount(0), Blgdata.Kihon.KuiCount(1)})   '読みかけの列数 3 も消える
        Assert.True(frm.ToolBt(2).Checked)
    End Sub

    ''' <summary>
    ''' 誤り: 新しい版で作られた .prz を開くと、メッセージを出して読まない。データは消えているので題名は無題に戻り、
    ''' 上書き保存が前に開いていたファイルの名前で消えたデータを書かない。
    ''' </summary>
    <Fact>
    Public Sub Open_NewerVersionPrzLeavesUntitled()
        Dim prz As String = Path.Combine(dir, "pierA.prz"), newer As String = Path.Combine(dir, "newer.prz")
        EnterPier("桟橋A")
        FILE_IO.File_SaveData(prz, 1, 0)
        ' SYS_VER_NUM is raised by 1000 for one save only, so newer.prz is marked as written by a
        ' later version; Finally restores it even if the save throws, since later tests depend on
        ' the real value.
        Dim ver As Single = SYS_VER_NUM
        SYS_VER_NUM = ver + 1000
        Try
            FILE_IO.File_SaveData(newer, 1, 0)
        Finally
            SYS_VER_NUM = ver
        End Try
        ' A normal open first, so the title holds a file name that the failed open must clear.
        Assert.Equal(0, CInt(FILE_IO.File_Open(1, prz)))
        frm.Set_FileOpen_Form()
        Assert.Equal(frmMainName & "pierA", frm.Text)

        ' -1 is the failure result for the newer file.
        Assert.Equal(-1, CInt(FILE_IO.File_Open(1, newer)))

        ' Untitled again, so a later overwrite save has no file name to write the emptied data to.
        Assert.Equal(pir_newName, frm.Text)
    End Sub

    ''' <summary>上書き保存 (File_Save): 開いた .prz の業務名称を変えて保存し、開き直す。</summary>
    <Fact>
    Public Sub Save_OverwritesOpenedFile()
        Dim prz As String = Path.Combine(dir, "pierA.prz")
        EnterPier("桟橋A")
        FILE_IO.File_SaveData(prz, 1, 1)
        Assert.Equal(0, CInt(FILE_IO.File_Open(1, prz)))
        frm.Set_FileOpen_Form()
        ' Set without Leave; the ChkPirData call below is what takes the new name into the data
        ' before saving.
        frm.Txt_gm0000.Text = "桟橋A改"

        frm.ChkPirData()
        ' File_Save returns -1 (True) after overwriting the path that was opened.
        Assert.Equal(-1, FILE_IO.File_Save())

        ' New empties the data, so the reopened name must come from the file.
        Invoke("MenuItem_New_Click", frm, EventArgs.Empty)
        Assert.Equal(0, CInt(FILE_IO.File_Open(1, prz)))
        frm.Set_FileOpen_Form()
        AssertPier("桟橋A改")
    End Sub

    ''' <summary>名前を付けて保存 (File_SaveAs): 保存ダイアログに名前を入れて保存し、開き直す。</summary>
    <Fact>
    Public Sub SaveAs_WritesNameChosenInDialog()
        Dim prz As String = Path.Combine(dir, "pierS.prz")
        EnterPier("桟橋S")
        ' The save dialog is modal, so it is filled in from timer ticks; the timer stops on the
        ' first modal form found so later ticks do nothing.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each fm As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                   t.Stop()
                                   ' Finds the file name box by its default text "Untitled.prz"
                                   ' and the button by the caption "Save", so this depends on the
                                   ' dialog's default name and an English caption.
                                   fm.Controls.OfType(Of ComboBox)().First(Function(c) c.Text = "Untitled.prz").Text = prz
                                   fm.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                               Next
                           End Sub
        t.Start()

        ' True once the dialog returned with the typed path and the file was written.
        Assert.True(CBool(FILE_IO.File_SaveAs()))

        Assert.Equal(frmMainName & "pierS", frm.Text)
        Invoke("MenuItem_New_Click", frm, EventArgs.Empty)
        Assert.Equal(0, CInt(FILE_IO.File_Open(1, prz)))
        frm.Set_FileOpen_Form()
        AssertPier("桟橋S")
    End Sub

    ''' <summary>
    ''' 保存確認 (SaveCheck) で「はい」→ 無題なので名前を付けて保存のダイアログ → キャンセル: 取消し (2) を返し、
    ''' 開く・新規・計算実行へ進まない（入力は残る）。
    ''' </summary>
    <Fact>
    Public Sub SaveCheck_YesThenCancelledDialogCancels()
        EnterPier("桟橋Y")
        ' -1 marks unsaved changes, so SaveCheck asks first.
        FILE_IO.FState.Dirty = -1
        AS_MSGBOX.AS_MsgBox.AutoAnswer = MsgBoxResult.Yes            '「保存しますか？」に はい
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each fm As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                   t.Stop()
                                   ' Cancelling the Save As dialog that follows the Yes answer.
                                   fm.Controls.OfType(Of Button)().First(Function(b) b.Text = "Cancel").PerformClick()
                               Next
                           End Sub
        t.Start()

        ' 2 means cancelled: the caller must not go on to open, new or calculation.
        Assert.Equal(2, CInt(FILE_IO.SaveCheck()))

        ' Still untitled and still holding the typed name, so nothing was saved or cleared.
        Assert.Equal(pir_newName, frm.Text)
        Assert.Equal("桟橋Y", Blgdata.G_Name)
        ' Put back to 0 so the change flag does not carry past this test.
        FILE_IO.FState.Dirty = 0
    End Sub

    ''' <summary>終了時の FormClosing: 評価版では変更があっても保存を尋ねず閉じ、エラー表示の設定を書く。</summary>
    <Fact>
    Public Sub Exit_ClosingAsksNoSaveInEvaluationAndSavesErrorDisplayFlag()
        Invoke("MenuItem_New_Click", frm, EventArgs.Empty)
        FILE_IO.FState.Dirty = -1
        Err_Dsp_Flg = 1
        ' Cancel would set e.Cancel if a save prompt appeared, so e.Cancel staying False shows
        ' that no prompt was shown.
        AS_MSGBOX.AS_MsgBox.AutoAnswer = MsgBoxResult.Cancel        '保存確認が出ればキャンセル → 閉じない
        Dim e As New FormClosingEventArgs(CloseReason.UserClosing, False)

        Invoke("frmMain_FormClosing", frm, e)

        Assert.False(e.Cancel)
        ' The first line of SW_ERR_DSP_FLG under PIR_PATH holds the flag; Val reads it as a
        ' number.
        Assert.Equal(1, CInt(Val(File.ReadAllLines(Path.Combine(Include.PIR_PATH, "SW_ERR_DSP_FLG"))(0))))
        Err_Dsp_Flg = 0
        ' Writes 0 back into the file so the setting does not outlive the test.
        frm.Save_Err_Dsp_Flg()
        FILE_IO.FState.Dirty = 0
    End Sub

    ''' <summary>
    ''' プロジェクトの本文 (SaveFileAs(…, 0)) は OpenFileAs で同じデータに戻る: 杭 3 × 2 の桟橋で
    ''' 保存 → 開く（画面へ）→ 保存が同じ文字列。杭本数の設定の行数が杭本数とずれると、以降の行が読み違えられる。
    ''' </summary>
    <Fact>
    Public Sub ProjectText_SaveOpenSave_IsIdentical()
        EnterPier("桟橋R")
        ' Values that EnterPier does not set, so they must also survive the round trip.
        Blgdata.Kihon.Fck = 30
        Blgdata.Kihon.F_Suishin = -7.5
        Blgdata.Cal.jg_Cskd = 6.5
        Blgdata.Cal.KSHH(0, 1) = 2
        ' The page visit is needed before saving; per its own comment, visiting page 2 fixes the
        ' cross-beam count.
        frm.Tool_Bt02.PerformClick()                                  '上部工のページを開いてから保存（ホロー桁の横桁数が決まる）
        frm.Tool_Bt00.PerformClick()
        Dim a As String = Path.Combine(dir, "a.txt"), b As String = Path.Combine(dir, "b.txt")
        FILE_IO.SaveFileAs(a, 0)

        ' Clears the data so the second save can only reflect what OpenFileAs read from a.
        Init_Include_Data()
        Assert.Equal(0, CInt(FILE_IO.OpenFileAs(a)))
        frm.Set_FileOpen_Form()
        frm.ChkPirData()
        FILE_IO.SaveFileAs(b, 0)

        ' One loaded value is checked directly, then the whole text is compared: a line-count
        ' mismatch shows up as a differing b.
        Assert.Equal(2.0, Blgdata.Cal.KSHH(0, 1))
        Assert.Equal(File.ReadAllText(a), File.ReadAllText(b))
    End Sub

End Class
