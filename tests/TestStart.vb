Imports Wellerex

''' <summary>
''' テストはひとつのプロセスで、ランナーの選ぶ順に走り、モジュールの状態（Blgdata, Pile, PIR_PATH,
''' カレントディレクトリ, AutoAnswer）とフォームの既定のインスタンスを共有する。メインフォームを使う
''' テストは前のテストが残したものに頼らず、Started で起動した状態から「新規作成」を押したところに戻り、
''' 終わりに Finished で戻す。
''' </summary>
Friend Module TestStart

    ''' <summary>テストの bin: データファイルと外部プログラムのスタンドインがある、起動時の作業フォルダ。</summary>
    Friend ReadOnly BinDir As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c)

    ''' <summary>
    ''' MyApplication_Startup と同じく作業フォルダ dir（既定は BinDir）をカレントにして PIR_PATH・PIR_CPATH を決め、
    ''' 一時フォルダを空にし、版数を読む（FrmMain の Load がタイトルに使う）。メインフォーム（既定のインスタンス）を
    ''' まだなら表示し、起動時に読む桁の一覧と説明書の場所を作り直して、「新規作成」を押す。
    ''' 評価版の通知などのメッセージ (AS_MSG) は OK で閉じる（AutoAnswer は Finished まで OK）。
    ''' </summary>
    Friend Function Started(Optional dir As String = Nothing) As FrmMain
        AS_MSGBOX.AS_MsgBox.AutoAnswer = MsgBoxResult.Ok
        Directory.SetCurrentDirectory(If(dir, BinDir))
        PIR_PATH = Directory.GetCurrentDirectory()
        PIR_CPATH = PIR_PATH & "\CAL\"
        Zip_Process.Delete_File(PIR_PATH & "\ZIPData.zip")
        FILE_IO_SUB.DeleteFolder(PIR_CPATH)
        Get_SystemVer()
        Get_SysVerNum()
        Dim f As FrmMain = Global.Wellerex.My.MyProject.Forms.FrmMain
        If Not f.Visible Then f.Show()
        Horo_C.Init()
        Read_Horo_Data_PCK(PIR_PATH & "\HoroData.hro3")
        Set_HelpName()
        SelPtnB = -1                                    ' 画面にあるのは前のテストの値: 取り込まずに
        f.ToolStripButton1.PerformClick()               ' 新規作成
        Return f
    End Function

    ''' <summary>テストが変えた AutoAnswer・カレントディレクトリ・PIR_PATH を戻す。</summary>
    Friend Sub Finished()
        AS_MSGBOX.AS_MsgBox.AutoAnswer = 0
        PIR_PATH = BinDir
        PIR_CPATH = PIR_PATH & "\CAL\"
        Directory.SetCurrentDirectory(BinDir)
    End Sub

End Module
