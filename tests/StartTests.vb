Imports Wellerex

''' <summary>
''' 起動の道筋: MyApplication_Startup と同じ準備をしてから、メインフォーム（既定インスタンス）の
''' New と Load を通す。データファイル（SYSVER.DAT, NewFile.npw, ...）は Wellerex の Content として
''' テストの bin にコピーされている。xvfb-run などの表示が要る。
''' </summary>
Public Class StartTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Finished()
    End Sub

    <Fact>
    Public Sub NewAndLoad_SetBasicPageFromNewFile()
        Dim f As FrmMain = Started()        ' 既定インスタンス（起動時のメインフォームと同じ）の New と Load、新規作成

        ' NewFile.npw 8 行目: 上部工コンクリートの設計基準強度 24.0 N/mm2 → 基本条件ページの Txt_gm00(18)
        Assert.Equal(24.0, Blgdata.Kihon.Fck)
        Assert.Equal("24.0", f.Txt_gm00(18).Text)
        Assert.Equal("横桟橋設計計算3 Ver1.0.0 - 無題", f.Text)
    End Sub

End Class
