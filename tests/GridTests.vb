Imports System.Drawing

''' <summary>
''' 計算実行前の入力チェック(FILE_EO_CK.Chk_Data)が見つけたエラーの表示(ECD / EGD)と、その解除
''' </summary>
Public Class GridTests

    ''' <summary>
    ''' 上部工寸法・天端高/下端高・杭本数・計算検討箇所と荷重状態を、最初の検査を通る値にする
    ''' </summary>
    Private Sub Set_Kihon(ByVal nKuiT As Integer, ByVal nKuiY As Integer)
        ' A new KihonData and Init give each test the same start, whatever earlier tests left
        ' behind.
        Include.Blgdata.Kihon = New Include.KihonData
        Include.Blgdata.Kihon.Init()
        Include.Blgdata.Kihon.B_Length = 10.0
        Include.Blgdata.Kihon.B_Width = 5.0
        Include.Blgdata.Kihon.Jobu_Up = 3.0
        Include.Blgdata.Kihon.Jobu_Dw = 2.0
        Include.Blgdata.Kihon.KuiCount(0) = nKuiT
        Include.Blgdata.Kihon.KuiCount(1) = nKuiY
        ' One calculation case switched on with one load pattern, so the check gets past those
        ' items to the pile counts.
        Include.Blgdata.Kihon.sw_Cal(0) = 1
        Include.Blgdata.Kihon.Pattern(0, 0) = 1
        ' Given two empty entries before Chk_Data runs.
        Msg_Lst.HlpPathEp = New String() {"", ""}
    End Sub

    <Fact>
    Public Sub Chk_Data_MarksMissingPileCountBox_AndTypingClearsIt()
        Dim txtT As New TextBox
        Dim txtY As New TextBox
        Dim bk As Color = txtT.BackColor
        ' The property name is the key Chk_Data reports an error under; the map ties it to the box
        ' to colour.
        Include.ECD.Set_PropertyControlMap("法線平行方向杭本数", txtT)
        Include.ECD.Set_PropertyControlMap("法線直角方向杭本数", txtY)
        ' Hooks the mapped boxes so that typing clears their highlight, which the last assertion
        ' relies on.
        Include.ECD.RegisterInputHandlers()
        Set_Kihon(0, 3)

        ' 1 means errors were found; only the zero count is marked yellow, and the box for 3 keeps
        ' its colour.
        Assert.Equal(1, FILE_EO_CK.Chk_Data())
        Assert.Equal(Color.Yellow, txtT.BackColor)
        Assert.Equal(bk, txtY.BackColor)

        txtT.Text = "4"
        Assert.Equal(bk, txtT.BackColor)
    End Sub

    <Fact>
    Public Sub Chk_Data_BothCountsMissing_MarksBoth_FileOpenClearsThem()
        Dim txtT As New TextBox
        Dim txtY As New TextBox
        Dim bk As Color = txtT.BackColor
        Include.ECD.Set_PropertyControlMap("法線平行方向杭本数", txtT)
        Include.ECD.Set_PropertyControlMap("法線直角方向杭本数", txtY)
        ' No RegisterInputHandlers here: the highlight is cleared by Register_ClearBackColor, the
        ' same reset used on file open.
        Set_Kihon(0, 0)

        Assert.Equal(1, FILE_EO_CK.Chk_Data())
        Assert.Equal(Color.Yellow, txtT.BackColor)
        Assert.Equal(Color.Yellow, txtY.BackColor)

        Include.ECD.Register_ClearBackColor()
        Assert.Equal(bk, txtT.BackColor)
        Assert.Equal(bk, txtY.BackColor)
    End Sub

    <Fact>
    Public Sub Chk_Data_FirstPileNotAtZero_MarksFirstSpacingCell()
        ' 法線直角方向に杭2本（位置 1.0, 5.0）、幅 5.0：最初の杭が 0 にないので1行目だけがエラー
        Dim grid As New AEC_GRID
        grid.ColumnCount = 1
        ' DataPropertyName must match the name Chk_Data reports for a spacing error, so it can
        ' find the column.
        grid.Columns(0).DataPropertyName = "杭間隔"
        grid.RowCount = 2
        Include.EGD.Set_Property_Grid_Map("法線直角方向杭配置", grid)
        Set_Kihon(2, 2)
        Include.Blgdata.Kihon.S_Syurui = 0
        Include.Blgdata.Kihon.UkehariPos = 1
        ' Index 0 is not a pile; pile 1 is at 1.0 and pile 2 at 5.0, equal to width 5.0, so only
        ' the first spacing row is wrong.
        Include.Y_Pos = New Double() {0.0, 1.0, 5.0}

        Assert.Equal(1, FILE_EO_CK.Chk_Data())
        Assert.Equal(Color.Yellow, grid.Rows(0).Cells(0).Style.BackColor)
        Assert.Equal(Color.White, grid.Rows(1).Cells(0).Style.BackColor)

        ' The grid's own reset returns cells to White, the colour row 1 kept.
        Include.EGD.Register_ClearBackColor()
        Assert.Equal(Color.White, grid.Rows(0).Cells(0).Style.BackColor)
    End Sub

    ''' <summary>
    ''' 列 2 を隠したグリッドの列 1 に 3 項目の行を貼ると、a は列 1、b は列 3 に入り、はみ出た c は捨てられて b を上書きしない。
    ''' </summary>
    <Fact>
    Public Sub Paste_HiddenColumnPushesPastLastColumn_KeepsPastedField()
        Dim grid As New AEC_GRID
        grid.ColumnCount = 4
        grid.RowCount = 2
        ' Hidden column 2 is skipped when pasting, so the three values map to visible columns 1
        ' and 3 and one value is left over.
        grid.Columns(2).Visible = False
        grid.CurrentCell = grid.Item(1, 0)
        ' The Clipboard needs an STA thread.
        Clipboard.SetText("a" & vbTab & "b" & vbTab & "c")
        ' Paste_Clip is Private; it pastes at the current cell.
        GetType(AEC_GRID).GetMethod("Paste_Clip", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, Nothing)

        Assert.Equal("a", grid.Rows(0).Cells(1).Value)
        Assert.Equal("b", grid.Rows(0).Cells(3).Value)
    End Sub

End Class
