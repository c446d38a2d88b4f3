Imports System.Reflection
Imports Wellerex

''' <summary>
''' 入力画面 0（基本条件）・2（上部工）・4（土質条件）・8（限界状態）：画面で入れた値が、画面を
''' 替えるとき（ChkPirData → GetTabData）に Blgdata へ入り、戻ったとき（SetTabData）に画面へ出る。
''' ツールバー／メニューでの画面の切替え、限界状態の有効・無効、土質データ（XML）のドロップ。
''' メインフォームは既定のインスタンス（起動時と同じ）を使い、各テストは「新規作成」から始める。
''' </summary>
<Collection("Blgdata")>
Public Class PageJobsTests
    Implements IDisposable

    ''' <summary>
    ''' Each test calls Started(); Finished here closes it down again.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Finished()
    End Sub

    ''' <summary>入力してからフォーカスを外したのと同じ（Leave の処理が走る）。</summary>
    Private Shared Sub Typed(box As TextBox, text As String)
        box.Text = text
        ' OnLeave is Protected; invoking it raises Leave just as moving focus away would.
        GetType(Control).GetMethod("OnLeave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
    End Sub

    ''' <summary>基本条件：延長 30 m・幅 20 m、杭は法線平行方向 3 列・法線直角方向 2 列。</summary>
    Private Shared Sub Dims(f As FrmMain)
        Typed(f.Txt_gm00(1), "30")
        Typed(f.Txt_gm00(2), "20")
        Typed(f.Txt_Pil(0), "3")
        Typed(f.Txt_Pil(1), "2")
    End Sub

    <Fact>
    Public Sub Page0_BasicConditions_RoundTrip()
        Dim f = Started()
        Dims(f)
        Typed(f.Txt_gm00(0), "TEST-PIER")
        Typed(f.Txt_gm00(3), "5")                       ' 上部工天端高

        ' Leaving page 0 runs ChkPirData and GetTabData, so the typed values reach Blgdata only at
        ' this switch.
        f.Tool_Bt04.PerformClick()
        Assert.Equal("TEST-PIER", Blgdata.G_Name)
        Assert.Equal(5.0, Blgdata.Kihon.Jobu_Up)
        Assert.Equal(3, Blgdata.Kihon.KuiCount(0))

        ' Emptying the box before returning proves SetTabData refilled it, with three decimals.
        f.Txt_gm00(3).Text = ""
        f.Tool_Bt00.PerformClick()
        Assert.Equal("5.000", f.Txt_gm00(3).Text)
    End Sub

    ''' <summary>
    ''' 法線直角方向の杭配置（2 つ目の杭グリッド）：次の杭と同じ位置になる間隔は断られて位置は動かず、
    ''' 1 列目の 0 と最後の列を幅ちょうどに置く間隔は 1 つ目のグリッドと同じく受け付けられる。
    ''' </summary>
    <Fact>
    Public Sub Page0_SecondPileGrid_RejectsSpacingOntoNextPile()
        Dim f = Started()
        Typed(f.Txt_gm00(1), "30")
        Typed(f.Txt_gm00(2), "20")
        Typed(f.Txt_Pil(0), "3")
        Typed(f.Txt_Pil(1), "3")
        Dim g = f.GridofPile(1)
        Dim leave = Sub(row As Integer, spacing As Double)
                        ' Y_RealP tells the handler which pile row is being edited; rows are
                        ' 1-based here, grid rows 0-based.
                        Y_RealP = row
                        g.Rows(row - 1).Cells(0).Value = Format(spacing, "#0.000")
                        ' The second grid is handed to the handler named for grid 0 as its sender,
                        ' so the same handler serves both grids.
                        GetType(FrmMain).GetMethod("GridofPile0_CellLeave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {g, New DataGridViewCellEventArgs(0, row - 1)})
                    End Sub
        Dim p2 As Double = Y_Pos(2), p3 As Double = Y_Pos(3)
        g.Err_Flg = False
        ' The spacing from pile 1 to pile 3 would put pile 2 on pile 3's position: rejected,
        ' Err_Flg set, position unchanged.
        leave(2, p3 - Y_Pos(1))                         ' 2 列目を 3 列目の位置へ
        Assert.True(g.Err_Flg)
        Assert.Equal(p2, Y_Pos(2), 6)
        g.Err_Flg = False
        leave(1, 0)
        Assert.False(g.Err_Flg)
        Assert.Equal(0.0, Y_Pos(1), 6)
        ' 20 minus pile 2's position puts the last pile exactly at width 20, which is accepted.
        leave(3, 20 - Y_Pos(2))
        Assert.False(g.Err_Flg)
        Assert.Equal(20.0, Y_Pos(3), 6)
    End Sub

    ''' <summary>
    ''' PC 桟橋：受梁は杭の列ごと（3 本）、ホロー桁は列の間（2 径間、桁長 = 列の間隔）。
    ''' RC 桟橋：検討する方向の形状ページ。
    ''' </summary>
    <Fact>
    Public Sub Page2_Superstructure_PC_And_RC_RoundTrip()
        Dim f = Started()
        Dims(f)
        Dim pc = Global.Wellerex.My.MyProject.Forms.FrmM_JbkDat_PC
        f.Tool_Bt02.PerformClick()
        Assert.Equal(3, pc.GridofGLength.RowCount)
        Assert.Equal(2, pc.GridofHoroLen.RowCount)
        ' Span length is the distance between piles 2 and 3, formatted as the grid shows it.
        Assert.Equal(Format(Blgdata.Kihon.T_Kui(3) - Blgdata.Kihon.T_Kui(2), "##0.000"), pc.GridofHoroLen.Rows(1).Cells(0).Value)

        Typed(pc.Txt_gm20(3), "1.5")                    ' 受梁 a
        f.Tool_Bt04.PerformClick()
        Assert.Equal(1.5, Blgdata.Jobuko.PC.Ukehari.a(0))
        pc.Txt_gm20(3).Text = ""
        f.Tool_Bt02.PerformClick()
        Assert.Equal("1.500", pc.Txt_gm20(3).Text)

        Dim rc = Global.Wellerex.My.MyProject.Forms.FrmM_JbkDat_RC
        f.Tool_Bt00.PerformClick()
        ' The page 2 switch then shows the RC form instead of the PC one.
        f.Opt_gm0000.Checked = True                     ' RC 桟橋
        f.Tool_Bt02.PerformClick()
        Typed(rc.Txt_gmRC(0, 0), "0.08")                ' 舗装厚
        f.Tool_Bt04.PerformClick()
        Assert.Equal(0.08, Blgdata.Jobuko.RC.Hr(0).HosoAtsu)
        rc.Txt_gmRC(0, 0).Text = ""
        f.Tool_Bt02.PerformClick()
        Assert.Equal("0.080", rc.Txt_gmRC(0, 0).Text)
    End Sub

    <Fact>
    Public Sub Page4_SoilLayers_RoundTrip()
        Dim f = Started()
        Dims(f)
        f.Tool_Bt04.PerformClick()
        Dim d = Global.Wellerex.My.MyProject.Forms.FrmM_KuiDos
        ' The grid takes layers only after this button is pressed, as the drop tests' comment also
        ' notes.
        d.Btn_gm0420.PerformClick()                     ' 地表面計算：1 層目の上限 = 地表面
        Dim g = d.GridofDoso
        g.Rows(0).Cells(6).Value = "10.0"
        g.Rows(1).Cells(0).Value = "-8.000"
        g.Rows(1).Cells(6).Value = "25.0"

        f.Tool_Bt02.PerformClick()
        ' The selectors at index 3 pick the pile the soil page is showing.
        With Pile(KuHNum(3)).KRow(kuiNum(3)).Doso
            Assert.Equal(2, .Np)
            Assert.Equal(-8.0, .Hyoko(2))
            Assert.Equal(25.0, .N0(2))
        End With

        g.Rows(1).Cells(0).Value = ""
        f.Tool_Bt04.PerformClick()
        Assert.Equal("-8.000", g.Rows(1).Cells(0).Value)
    End Sub

    <Fact>
    Public Sub Page8_LimitStates_RoundTrip()
        Dim f = Started()
        Dim gk = Global.Wellerex.My.MyProject.Forms.FrmM_GnkJkn
        ' Page 8 can be opened before any dimensions are entered.
        f.Tool_Bt08.PerformClick()
        Typed(gk.Txt_gm8F(0, 0), "1.15")                ' 荷重係数 自重（断面破壊）

        f.Tool_Bt00.PerformClick()
        Assert.Equal(1.15, Blgdata.Gnk.GanmaF(0, 0))
        gk.Txt_gm8F(0, 0).Text = ""
        f.Tool_Bt08.PerformClick()
        ' Page 8 shows two decimals, unlike the three on the other pages.
        Assert.Equal("1.15", gk.Txt_gm8F(0, 0).Text)
    End Sub

    ''' <summary>
    ''' 保存（評価版の確認の後の手順 File_SaveData）したファイルを開く（File_Open → Set_FileOpen_Form）と、
    ''' 各画面にそのデータが出る。画面で杭の列数を入れたときも、保存と読込みの行数が合う。
    ''' </summary>
    <Fact>
    Public Sub OpenedFile_ShowsOnPages()
        Dim f = Started()
        Dims(f)
        Typed(f.Txt_gm00(0), "OPEN-TEST")
        f.Tool_Bt04.PerformClick()
        Dim d = Global.Wellerex.My.MyProject.Forms.FrmM_KuiDos
        d.Btn_gm0420.PerformClick()
        d.GridofDoso.Rows(1).Cells(0).Value = "-8.000"
        f.Tool_Bt08.PerformClick()
        Dim gk = Global.Wellerex.My.MyProject.Forms.FrmM_GnkJkn
        Typed(gk.Txt_gm8F(0, 0), "1.15")
        f.Tool_Bt00.PerformClick()
        ' Unique temp name, deleted right after opening below.
        Dim prz As String = Path.Combine(Path.GetTempPath(), "pier_" & Guid.NewGuid().ToString("N") & ".prz")
        FILE_IO.File_SaveData(prz, 1, 0)

        ' New clears every page, so what the pages show afterwards can only come from the file.
        f.ToolStripButton1.PerformClick()               ' 新規作成で画面を空にしてから開く
        Assert.Equal(0, CInt(FILE_IO.File_Open(1, prz)))
        f.Set_FileOpen_Form()
        File.Delete(prz)

        Assert.Equal("OPEN-TEST", f.Txt_gm00(0).Text)
        f.Tool_Bt04.PerformClick()
        ' The checkbox state is also read back from the file.
        Assert.False(d.Chk_KC40(0).Checked)
        Assert.Equal("-8.000", d.GridofDoso.Rows(1).Cells(0).Value)
        f.Tool_Bt08.PerformClick()
        Assert.Equal("1.15", gk.Txt_gm8F(0, 0).Text)
    End Sub

    ''' <summary>
    ''' 寸法が 0 の間は画面 1～7 は使えず、限界状態は使える。寸法が入るとメニューでも開く。
    ''' 限界状態は設計法が港湾基準（H11 / H30）のときだけ使える。
    ''' </summary>
    <Fact>
    Public Sub PageSwitching_ToolbarAndMenu_Page8FollowsDesignMethod()
        Dim f = Started()
        ' Without dimensions, page 4 is disabled on both the toolbar and the menu.
        Assert.False(f.Tool_Bt04.Enabled)
        Assert.False(f.MenuItem_Input004.Enabled)
        f.MenuItem_Input008.PerformClick()
        Assert.True(f.Tool_Bt08.Checked)
        Assert.True(f.Tab_gm(8).Visible)

        Dims(f)
        f.MenuItem_Input004.PerformClick()
        Assert.True(f.Tool_Bt04.Checked)
        Assert.False(f.Tool_Bt08.Checked)
        Assert.True(f.Tab_gm(4).Visible)
        Assert.False(f.Tab_gm(8).Visible)

        ' Switching the design method switches page 8 on and off immediately through the option
        ' buttons.
        f.Opt_gm0008.Checked = True                     ' 許容応力度法
        Assert.False(f.Tool_Bt08.Enabled)
        Assert.False(f.MenuItem_Input008.Enabled)
        f.Opt_gm0009.Checked = True                     ' 港湾基準（H11）
        Assert.True(f.Tool_Bt08.Enabled)
        Assert.True(f.MenuItem_Input008.Enabled)
    End Sub

    ''' <summary>
    ''' 土質条件のグリッドに ASSoilData の XML ファイルをドロップすると読み込まれ（内容を一覧に
    ''' 書き出す）、受け取りのメッセージが出て、層がグリッドの行と選んでいる杭の土層データに入る。
    ''' </summary>
    <Fact>
    Public Sub Page4_SoilXmlFileDrop_FillsSoilLayers()
        Dim f = Started()
        Dims(f)
        f.Tool_Bt04.PerformClick()
        Dim d = Global.Wellerex.My.MyProject.Forms.FrmM_KuiDos
        d.Btn_gm0420.PerformClick()                     ' 地表面計算：グリッドが使えるようになる
        Dim xml As String = Path.Combine(Path.GetTempPath(), "soil_" & Guid.NewGuid().ToString("N") & ".xml")
        ' UTF-8 without a BOM; the declaration alone names the encoding.
        File.WriteAllText(xml,
            "<?xml version=""1.0"" encoding=""utf-8""?>" & vbLf &
            "<ASSoilData schemaVersion=""1.0"" xmlns=""http://example.com/ASSoilData"">" & vbLf &
            "  <Project><ProjectName>試験桟橋</ProjectName><ProjectId>P-01</ProjectId><Author>test</Author></Project>" & vbLf &
            "  <Datasets><Dataset><Name>BOR-1</Name><Samples>" & vbLf &
            "    <Sample><SampleID>S1</SampleID><ElevationTop>-2.5</ElevationTop><SoilType>粘性土</SoilType>" &
            "<Cohesion_Co>30</Cohesion_Co><Kh_CalcMethod>1</Kh_CalcMethod><Nvalue>4</Nvalue><Kh>5000</Kh></Sample>" & vbLf &
            "    <Sample><SampleID>S2</SampleID><ElevationTop>-8</ElevationTop><SoilType>砂質土</SoilType>" &
            "<Kh_CalcMethod>5</Kh_CalcMethod><Nvalue>25</Nvalue><E0>14000</E0></Sample>" & vbLf &
            "  </Samples></Dataset></Datasets>" & vbLf &
            "</ASSoilData>", New System.Text.UTF8Encoding(False))

        Dim out As String = ""
        Dim shown As String
        Try
            shown = Dropped(f, d.GridofDoso, New DataObject(DataFormats.FileDrop, New String() {xml}), out)
        Finally
            File.Delete(xml)
        End Try

        Assert.Contains("成功", shown)
        Assert.Contains("プロジェクト名: 試験桟橋", out)
        Assert.Contains("サンプルID: S2, 層上限: -8m, 土質: 砂質土", out)
        Assert.Equal("-8.000", d.GridofDoso.Rows(1).Cells(0).Value)
        Assert.Equal("25.0", d.GridofDoso.Rows(1).Cells(6).Value)
        ' Two samples fill two rows; the third row stays empty.
        Assert.Equal("", d.GridofDoso.Rows(2).Cells(0).Value)
        With Pile(KuHNum(3)).KRow(kuiNum(3)).Doso
            Assert.Equal(2, .Np)
            ' Layer 1 values from S1 in order: ElevationTop, Cohesion_Co, Kh_CalcMethod, Nvalue,
            ' Kh.
            Assert.Equal({-2.5, 30.0, 1.0, 4.0, 5000.0}, {.Hyoko(1), .C0(1), .khCal(1), .N0(1), .KH(1)})
            Assert.Equal({-8.0, 5.0, 25.0, 14000.0}, {.Hyoko(2), .khCal(2), .N0(2), .E0(2)})
        End With
    End Sub

    ''' <summary>ドロップして、出たメッセージの題名とコンソールへの書き出しを返す。</summary>
    Private Shared Function Dropped(f As FrmMain, target As Control, data As DataObject, ByRef out As String) As String
        Dim shown As String = ""
        ' Every 100 ms each modal form other than the main form is closed and its title collected,
        ' so the drop handler's message box cannot block the test.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each fm As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If fm IsNot f AndAlso fm.Modal Then shown &= fm.Text : fm.Close()
                               Next
                           End Sub
        ' Console output is redirected into w so the caller can check what the drop wrote out.
        Dim console0 = Console.Out
        Dim w As New StringWriter()
        Console.SetOut(w)
        t.Start()
        Try
            GetType(Control).GetMethod("OnDragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(
                target, {New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)})
        Finally
            t.Stop()
            Console.SetOut(console0)
        End Try
        out = w.ToString()
        Return shown
    End Function

    ''' <summary>
    ''' BOM のない Shift_JIS の XML ファイル（宣言に encoding="Shift_JIS"）も宣言どおりに読まれ、日本語が化けない。
    ''' </summary>
    <Fact>
    Public Sub Page4_SoilXmlShiftJisFileDrop_ReadsDeclaredEncoding()
        Dim f = Started()
        Dims(f)
        f.Tool_Bt04.PerformClick()
        Dim d = Global.Wellerex.My.MyProject.Forms.FrmM_KuiDos
        d.Btn_gm0420.PerformClick()
        Dim xml As String = Path.Combine(Path.GetTempPath(), "soil_" & Guid.NewGuid().ToString("N") & ".xml")
        ' Shift-JIS bytes with no BOM, so the Japanese text reads correctly only if the declared
        ' encoding is honoured.
        File.WriteAllText(xml,
            "<?xml version=""1.0"" encoding=""Shift_JIS""?>" & vbLf &
            "<ASSoilData xmlns=""http://example.com/ASSoilData"">" & vbLf &
            "  <Project><ProjectName>試験桟橋</ProjectName></Project>" & vbLf &
            "  <Datasets><Dataset><Samples>" & vbLf &
            "    <Sample><SampleID>S1</SampleID><ElevationTop>-3</ElevationTop><SoilType>粘性土</SoilType><Nvalue>4</Nvalue></Sample>" & vbLf &
            "  </Samples></Dataset></Datasets>" & vbLf &
            "</ASSoilData>", System.Text.Encoding.GetEncoding("shift_jis"))
        Dim out As String = ""
        Dim shown As String
        Try
            shown = Dropped(f, d.GridofDoso, New DataObject(DataFormats.FileDrop, New String() {xml}), out)
        Finally
            File.Delete(xml)
        End Try

        Assert.Contains("成功", shown)
        Assert.Contains("プロジェクト名: 試験桟橋", out)
        Assert.Contains("土質: 粘性土", out)
        Assert.Equal("-3.000", d.GridofDoso.Rows(0).Cells(0).Value)
    End Sub

    ''' <summary>
    ''' 土質データでないテキストをドロップしても「成功」は出ず、エラーのメッセージが出る。
    ''' </summary>
    <Fact>
    Public Sub Page4_DropNonSoilText_ShowsErrorNotSuccess()
        Dim f = Started()
        Dims(f)
        f.Tool_Bt04.PerformClick()
        Dim d = Global.Wellerex.My.MyProject.Forms.FrmM_KuiDos
        Dim out As String = ""
        ' Plain Unicode text rather than a file list, which the drop must reject with an error
        ' message.
        Dim shown As String = Dropped(f, d.GridofDoso, New DataObject(DataFormats.UnicodeText, "土質データではない文字列"), out)

        Assert.DoesNotContain("成功", shown)
        Assert.Contains("エラー", shown)
    End Sub

End Class
