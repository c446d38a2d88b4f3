Imports System.Drawing
Imports System.Reflection
Imports Wellerex

''' <summary>
''' 入力画面から開く入力画面：杭寸法諸元 (frmKuiSun)、格点式ストラット (frmKuiPST)、杭本数の設定 (frmKuiNum)、
''' 揚圧力係数 k (frmPYat)。どれも画面側のハンドラーから既定のインスタンスを ShowDialog で開き、
''' 開いている間にタイマーで入力して OK を押す。
''' </summary>
Public Class DialogJobsTests
    Implements IDisposable

    ''' <summary>
    ''' 起動してメイン画面で「新規作成」を押し (TestStart.Started)、
    ''' 基本条件ページで延長・幅と杭の列数 3 × 3 を入力した状態にする（テキストボックスの Leave と同じ処理）。
    ''' FrmMain の New が各入力画面を組み立てる。
    ''' </summary>
    Private Shared Function NewWith3x3Piles() As FrmMain
        Dim m As FrmMain = Started()
        Dim leave As MethodInfo = GetType(FrmMain).GetMethod("Txt_gm_Leave", BindingFlags.Instance Or BindingFlags.NonPublic)
        For Each t In {(m.Txt_gm0001, "20"), (m.Txt_gm0002, "10"), (m.Txt_gm0010, "3"), (m.Txt_gm0011, "3")}
            t.Item1.Text = t.Item2
            leave.Invoke(m, {t.Item1, EventArgs.Empty})
        Next
        Return m
    End Function

    ''' <summary>画面のハンドラー (open) が開いた T に、表示中に act を行う</summary>
    Private Shared Sub OnDialog(Of T As Form)(open As Action, act As Action(Of T))
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                Dim f As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                If f Is Nothing Then Exit Sub
                                tm.Stop()
                                act(f)
                            End Sub
        tm.Start()
        open()
        tm.Dispose()
    End Sub

    Private Shared Sub Invoke(target As Object, name As String, ParamArray args As Object())
        target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, args)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Finished()
    End Sub

    ''' <summary>杭寸法ページの一覧をダブルクリック → 2 列目の杭の寸法を入力して OK → 杭データと一覧に入る</summary>
    <Fact>
    Public Sub KuiSun_FromPage1Grid_OkStoresPileAndRefreshesList()
        NewWith3x3Piles()
        Dim pg As FrmM_KuiSun = Global.Wellerex.My.MyProject.Forms.FrmM_KuiSun

        OnDialog(Of frmKuiSun)(Sub() Invoke(pg, "GridofKuiSun_CellDoubleClick", pg.GridofKuiSun, New DataGridViewCellEventArgs(1, 1)),
                               Sub(f)
                                   f.Txt_gm00.Text = "25.5"
                                   f.Txt_gm02.Text = "800"
                                   f.Txt_gm03.Text = "12"
                                   f.Bt_OK.PerformClick()
                               End Sub)

        With Pile(KuHNum(0)).KRow(2).Kui
            Assert.Equal(25.5, .length)
            Assert.Equal(800.0, .Kuikei)
            Assert.Equal(12.0, .Atsusa(0))
        End With
        Assert.Equal("25.500", CStr(pg.GridofKuiSun.Rows(1).Cells(1).Value))
    End Sub

    ''' <summary>
    ''' 入力チェックが杭長の誤りを見つけた（FILE_EO_CK が frmKuiSun に知らせるのと同じ設定）→ その杭の画面を開くと
    ''' 杭長の欄が黄色になり、入力すると元の色に戻る。
    ''' </summary>
    <Fact>
    Public Sub KuiSun_CheckedErrorMarksLengthBox_TypingClearsIt()
        NewWith3x3Piles()
        Dim pg As FrmM_KuiSun = Global.Wellerex.My.MyProject.Forms.FrmM_KuiSun
        Dim dlg As frmKuiSun = Global.Wellerex.My.MyProject.Forms.frmKuiSun
        dlg.Get_Dictionary_Event_Custom_Flg(1)
        dlg.Er_Col = KuHNum(0)
        dlg.Er_Row = 3
        dlg.Er_Flg = 1
        Dim marked, other, cleared As Color

        OnDialog(Of frmKuiSun)(Sub() Invoke(pg, "GridofKuiSun_CellDoubleClick", pg.GridofKuiSun, New DataGridViewCellEventArgs(2, 1)),
                               Sub(f)
                                   marked = f.Txt_gm00.BackColor
                                   other = f.Txt_gm02.BackColor
                                   f.Txt_gm00.Text = "18"
                                   cleared = f.Txt_gm00.BackColor
                                   f.Bt_Cancel.PerformClick()
                               End Sub)
        dlg.Get_Dictionary_Event_Custom_Flg(0)

        Assert.Equal(Color.Yellow, marked)
        Assert.NotEqual(Color.Yellow, other)
        Assert.Equal(other, cleared)
    End Sub

    ''' <summary>格点式ST ページの「ストラット部材追加登録」→ 格点・標高・外径・肉厚を入力して OK → 一覧と KST に入る</summary>
    <Fact>
    Public Sub KuiPST_AddFromPage3_OkAddsStrutToList()
        NewWith3x3Piles()
        Dim pg As FrmM_KuiPST = Global.Wellerex.My.MyProject.Forms.FrmM_KuiPST
        Dim n As Integer = KST.PST(PSTNum(0)).Num

        OnDialog(Of frmKuiPST)(Sub() Invoke(pg, "Menu_PST_Add_Click", pg.Btn_gm0300, EventArgs.Empty),
                               Sub(f)
                                   f.Cmb_gm01.SelectedIndex = 2
                                   f.Txt_gm00.Text = "1.5"
                                   f.Txt_gm01.Text = "-2.0"
                                   f.Txt_gm02.Text = "500"
                                   f.Txt_gm03.Text = "9"
                                   f.Bt_OK.PerformClick()
                               End Sub)

        Assert.Equal(n + 1, KST.PST(PSTNum(0)).Num)
        With KST.PST(PSTNum(0)).Stt(n + 1)
            Assert.Equal(2, .Kui_Nb(1))
            Assert.Equal(-2.0, .P_Hyko(1))
            Assert.Equal(500.0, .Kei)
        End With
        Assert.Equal("杭3列目", CStr(pg.GridofPSTList.Rows(n).Cells(1).Value))
        Assert.Equal("9.0", CStr(pg.GridofPSTList.Rows(n).Cells(5).Value))
    End Sub

    ''' <summary>
    ''' 基本条件で法線平行方向1だけを検討 → 計算条件の一覧にはその行だけが出る。その行の「本数設定」で
    ''' 杭列ごとの杭本数を入力して OK → Blgdata.Cal.KSHH に入る（行数は基本条件の杭の列数）。
    ''' </summary>
    <Fact>
    Public Sub KuiNum_FromPage7_OkStoresPileCountsPerRow()
        NewWith3x3Piles()
        Blgdata.Kihon.sw_Cal(0) = 0
        Blgdata.Kihon.sw_Cal(1) = 1                     '法線平行方向1
        Blgdata.Cal.sw_KuiNum(1) = 1                    '杭本数の変更
        Dim pg As FrmM_CalJkn = Global.Wellerex.My.MyProject.Forms.FrmM_CalJkn
        pg.SetTabData_Cal()
        Assert.True(pg.GridofCalJoken.Rows(0).Visible)  '法線平行方向１
        Assert.False(pg.GridofCalJoken.Rows(2).Visible) '法線直角方向１

        Dim title As String = "", rows As Integer
        OnDialog(Of frmKuiNum)(Sub() Invoke(pg, "GridofCalJoken_CellContentClick", pg.GridofCalJoken, New DataGridViewCellEventArgs(2, 0)),
                               Sub(f)
                                   title = f.Lbl_gm.Text
                                   rows = f.GridofKuiNum.Rows.GetRowCount(DataGridViewElementStates.Visible)
                                   f.GridofKuiNum.Rows(0).Cells(0).Value = "2"
                                   f.GridofKuiNum.Rows(1).Cells(0).Value = "3"
                                   f.Bt_OK.PerformClick()
                               End Sub)

        Assert.Equal("法線平行方向1", title)
        Assert.Equal(3, rows)
        Assert.Equal(2.0, Blgdata.Cal.KSHH(0, 0))
        Assert.Equal(3.0, Blgdata.Cal.KSHH(0, 1))
    End Sub

    ''' <summary>
    ''' 他外力（法線平行方向1）の揚圧力「設定」→ スパンごとの係数 k を入力して OK → Blgdata.GPw.PYhh に入る。
    ''' スパン数は基本条件ページの杭の列数から決まる：法線平行方向 3 列・法線直角方向 2 列なら法線平行方向は 2 スパン。
    ''' </summary>
    <Fact>
    Public Sub PYat_FromPage5_OkStoresUpliftCoefficients()
        Dim m As FrmMain = NewWith3x3Piles()
        m.Txt_gm0011.Text = "2"
        Invoke(m, "Txt_gm_Leave", m.Txt_gm0011, EventArgs.Empty)
        Dim pg As FrmM_OthGykB = Global.Wellerex.My.MyProject.Forms.FrmM_OthGyk.frmGB(1)

        Dim title As String = "", rows As Integer
        OnDialog(Of frmPYat)(Sub() Invoke(pg, "Btn_gm0505_Click", pg.Btn_gm0505, EventArgs.Empty),
                             Sub(f)
                                 title = f.Lbl_gm.Text
                                 rows = f.GridofPYat.Rows.GetRowCount(DataGridViewElementStates.Visible)
                                 f.GridofPYat.Rows(0).Cells(0).Value = "1.2"
                                 f.GridofPYat.Rows(1).Cells(0).Value = "0.8"
                                 f.Bt_OK.PerformClick()
                             End Sub)

        Assert.Equal("法線平行方向１", title)
        Assert.Equal(2, rows)
        Assert.Equal(1.2, Blgdata.GPw.PYhh(0, 0))
        Assert.Equal(0.8, Blgdata.GPw.PYhh(0, 1))
        Assert.True(Global.Wellerex.My.MyProject.Forms.FrmMain.Enabled)   '閉じた後、ShowDialog が止めた画面は戻る
    End Sub

End Class
