Imports System.Reflection
Imports Wellerex

''' <summary>
''' 入力画面から開く二つの画面：設計震度の算定 (frmShindo) とホロー桁の断面形状 (frmHoroList)。
''' 画面は既定のインスタンス（呼び出し側と同じ）を使う。
''' </summary>
Public Class DialogTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Finished()
    End Sub

    ''' <summary>
    ''' 波形ファイル → wave.dat (FILE_IO_WV) → PirERES.exe の応答スペクトル → グラフ (Draw_SGraph)
    ''' 上で点を選ぶ → OK で設計震度と、計算実行前のチェックが比べる写し PIR_WIN_JS1.CAL。
    ''' </summary>
    <Fact>
    Public Sub Shindo_PickedPointGivesSeismicCoefficientAndSnapshot()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "shindo_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PirERES.exe"), Path.Combine(dir, "PirERES.exe"))
        ' 計算条件画面 (GridofCalJoken) は FrmMain の New が組み立てる。新規作成のデータから
        Started()
        PIR_PATH = dir
        PIR_FPath = dir
        Blgdata.Kihon.S_Sekkei = 2
        Blgdata.Kihon.sw_Cal(1) = 1
        Blgdata.Cal.sw_Jsn(1) = 1
        S_R_Index = 1                                   ' 法線平行方向1
        Blgdata.Spc(1).Gensui = 0.05
        Blgdata.Spc(1).Time_I = 0.01
        ' 照査用震度算出_出力波形：1 行目は表題、以降 1 行 1 データ。周期 0.5 秒・振幅 50 gal の正弦波
        Dim wave As String = Path.Combine(dir, "test.wav")
        File.WriteAllLines(wave, {"TEST"}.Concat(Enumerable.Range(0, 3001).Select(Function(i) Format(50 * Math.Sin(2 * Math.PI * i * 0.01 / 0.5), "0.0000"))))

        Dim f = Global.Wellerex.My.MyProject.Forms.frmShindo
        f.Show()
        Assert.Equal(0, CInt(FILE_IO_WV.FileOpen_spc_2(1, 0, wave)))
        f.Cal_Spc()
        Assert.True(gln.nl > 0)

        ' 共振する周期 0.5 秒の位置をクリックする
        Dim gx, gy As Integer
        Graph_KzToGz(Math.Log10(0.5), 2, gx, gy)
        For Each ev As String In {"OnMouseDown", "OnMouseUp"}
            GetType(Control).GetMethod(ev, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.Pic_gm00, {New MouseEventArgs(MouseButtons.Left, 1, gx, gy, 0)})
        Next
        Assert.Equal(1, f.Cmb_gm00.Items.Count)
        f.Bt_OK.PerformClick()

        Assert.True(Blgdata.Spc(1).GalData > 300)       ' 50 gal が共振で増幅される
        Assert.Equal(Math.Round(Blgdata.Spc(1).GalData / 980, 3), Blgdata.Spc(1).SndData, 3)
        Assert.Equal(Blgdata.Spc(1).SndData, Blgdata.Cal.Jsn2007(1), 3)
        ' 計算実行時に書かれる PIR_WIN_SI.CAL と写しが一致する（Chk_Data_Snd が通る）
        ChDir(dir)
        FILE_IO.SaveFileAs("PIR_WIN_SI.CAL", 1)
        Assert.Equal(0, CInt(FILE_IO_CK.OpenFileAs_CHK_JS2007(Path.Combine(dir, "PIR_WIN_SI.CAL"), Path.Combine(dir, "PIR_WIN_JS1.CAL"), 1)))
    End Sub

    ''' <summary>
    ''' 上部工画面の「追加」→ frmHoroList で名称と寸法を入力して OK → 一覧に入る。
    ''' </summary>
    <Fact>
    Public Sub HoroList_AddedGirderAppearsInPage2List()
        ' 上部工画面は FrmMain の New が組み立てる (FrmM_JbkDat.Set_Control_Jbk)
        Started()
        Blgdata.Init()
        Horo_C.Init()
        HoroNumber = 1
        HoroCstmNm = 0
        Blgdata.Jobuko.PC.Horo = Nothing                ' Blgdata.Init は桁の一覧を残すので、前に読んだ桁 (Np) を持ち込まない
        Blgdata.Set_Horo_Array(1)
        Blgdata.Jobuko.PC.Horo(0).Name = "標準桁"
        Blgdata.Jobuko.PC.Horo(0).Set_PCK(0)
        Dim pg = Global.Wellerex.My.MyProject.Forms.FrmM_JbkDat_PC
        pg.Set_Cmb_Horo(0)

        ' 画面が開いてから入力して OK を押す（ShowDialog の中で）
        Dim dlg = Global.Wellerex.My.MyProject.Forms.frmHoroList
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                tm.Stop()
                                dlg.Txt_gm00.Text = "追加桁"
                                dlg.GridofHoroPC.Rows(0).Cells(0).Value = "1500"
                                dlg.Bt_OK.PerformClick()
                            End Sub
        AddHandler dlg.Shown, Sub() tm.Start()
        GetType(FrmM_JbkDat_PC).GetMethod("Btn_gm0220_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(pg, {pg.Btn_gm0220, EventArgs.Empty})

        Assert.Equal(1, HoroCstmNm)
        Assert.Equal(2, pg.Cmb_gm0200.Items.Count)
        Assert.Equal("追加桁", pg.Cmb_gm0200.Text)
        Assert.Equal(1500.0, Blgdata.Jobuko.PC.Horo(1).PC(0))
    End Sub

    ''' <summary>
    ''' ホロー桁の PC 鋼材配置から出す寸法：最上段の幅 PC(1) は、その段で後に来る外側の鋼材も含めて 2×最大 X。
    ''' </summary>
    <Fact>
    Public Sub HoroPCK_TopRowWidthTakesTheWidestTendon()
        Dim hr As New HoroData
        hr.Init()
        hr.PC(0) = 1000
        hr.Np = 3
        hr.Set_PCK(2)
        hr.PCK(0).X = 100 : hr.PCK(0).Y = 500
        hr.PCK(1).X = 300 : hr.PCK(1).Y = 500
        hr.PCK(2).X = 200 : hr.PCK(2).Y = 100
        hr.Set_Horo_PCK_Sunpo_Data()
        Assert.Equal(600.0, hr.PC(1))
        Assert.Equal(200.0, hr.PC(2))
    End Sub

    ''' <summary>
    ''' PC 鋼材のカタログ (Read_PCKozai_Data) が 12 種類の鋼材を持つとき: 12 種類目まで読まれ、その径の断面積がホロー桁の PC 鋼材に付く。
    ''' </summary>
    <Fact>
    Public Sub PcCatalog_TwelfthMaterialGivesItsArea()
        Dim pcz As String = Path.Combine(Path.GetTempPath(), "pck_" & Guid.NewGuid().ToString("N") & ".pcz")
        Dim lines As New List(Of String) From {"12"}
        For m As Integer = 1 To 12
            lines.Add(("SWPR" & m).PadRight(11) & "1".PadLeft(11))
            lines.Add(Format(m + 0.5, "0.0").PadLeft(11) & Format(m * 10, "0.00").PadLeft(11))
        Next
        File.WriteAllLines(pcz, lines, Text.Encoding.GetEncoding("Shift-JIS"))
        Try
            Assert.Equal(0, CInt(Read_PCKozai_Data(pcz)))
            Assert.Equal(12, Blgdata.PC_Num)
            Assert.Equal(120.0, Set_Horo_PCK_Aps_Data(12.5))
        Finally
            Read_PCKozai_Data(Path.Combine(BinDir, "PCK_z_jpn.pcz"))
            File.Delete(pcz)
        End Try
    End Sub

End Class
