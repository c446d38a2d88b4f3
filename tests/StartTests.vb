Imports Wellerex

''' <summary>
''' 起動の道筋: MyApplication_Startup と同じ準備をしてから、メインフォーム（既定インスタンス）の
''' New と Load を通す。データファイル（SYSVER.DAT, NewFile.npw, ...）は Wellerex の Content として
''' テストの bin にコピーされている。xvfb-run などの表示が要る。
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub NewAndLoad_SetBasicPageFromNewFile()
        ' 起動時と同じく、作業フォルダ = カレントディレクトリ
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        PIR_PATH = Directory.GetCurrentDirectory()
        PIR_CPATH = PIR_PATH & "\CAL\"
        Get_SystemVer()
        Get_SysVerNum()

        Dim f As FrmMain = Global.Wellerex.My.MyProject.Forms.FrmMain     ' 既定インスタンス（起動時のメインフォームと同じ）
        Dim shown As Boolean = f.Visible                                  ' 他のテストが先に表示していれば Load は済んでいる
        ' Load 中のモーダルなメッセージ（評価版の通知など）はタイマーで閉じる
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each fm As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If fm IsNot f AndAlso fm.Modal Then fm.Close()
                               Next
                           End Sub
        t.Start()
        f.Show()
        Application.DoEvents()
        t.Stop()
        If shown Then SelPtnB = -1 : f.ToolStripButton1.PerformClick()   ' そのときは新規作成で NewFile.npw を読み直す

        ' NewFile.npw 8 行目: 上部工コンクリートの設計基準強度 24.0 N/mm2 → 基本条件ページの Txt_gm00(18)
        Assert.Equal(24.0, Blgdata.Kihon.Fck)
        Assert.Equal("24.0", f.Txt_gm00(18).Text)
        Assert.Equal("横桟橋設計計算3 Ver1.0.0 - 無題", f.Text)
    End Sub

End Class
