''' <summary>
''' Edits one column of per-span coefficient k values held in Blgdata.GPw, for one of four
''' directions chosen by the shared S_K_Index. The constructor builds a fixed 22-row grid and sizes
''' the control to fit it. Load then sets the direction label and copies the stored values in. OK
''' writes the grid back to the same array before closing, while Cancel closes without writing, so
''' any edits are dropped.
''' </summary>
Public Class frmPYat
    Private Sub frmPYat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Values 0 to 3 each get their own label; any other value falls through to the last text.
        If S_K_Index = 0 Then
            Lbl_gm.Text = "法線直角方向１"
        ElseIf S_K_Index = 1 Then
            Lbl_gm.Text = "法線平行方向１"
        ElseIf S_K_Index = 2 Then
            Lbl_gm.Text = "法線直角方向２"
        Else
            Lbl_gm.Text = "法線平行方向２"
        End If
        '
        Call Set_Grid_PYat_Data(GridofPYat)
    End Sub
    Public Sub New()
        'デザイナー
        InitializeComponent()

        'グリッド
        Call Set_Grid_PYat(GridofPYat)
    End Sub
    Private Sub Set_Grid_PYat(ByVal Grid As AEC_Grid)

        Dim i, wT, wY As Integer

        Grid.Set_GridofRowCount_TxtAll(1)
        ' Set_Grid_PYat_Data addresses rows 0 to yHT-1 or yHH-1, so those counts must not exceed
        ' these 22 rows.
        Grid.RowCount = 22

        ' フォント ****************************************
        Grid.Font = Include.moFnt
        Grid.StandardTab = True
        Grid.BorderStyle = BorderStyle.None

        ' 表示形式 ****************************************
        Grid.Set_KetaMoji(0, "#0.000", True)

        ' 行高さ ******************************************
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).HeaderCell.Value = "スパン" & StrTool.ValToStr(i + 1, "#0", 2)
            Grid.Rows(i).Height = 21
        Next i

        ' 列幅 ********************************************
        Grid.RowHeadersWidth = 88
        Grid.Columns(0).Width = 88

        Grid.StandardTab = True

        ' キャプション ************************************
        Grid.Columns(0).HeaderCell.Value = "係数 k"

        Grid.ColumnHeadersHeight = 25

        ' 高さおよび幅の合計
        wT = Grid.RowHeadersWidth       'マージン
        wY = Grid.ColumnHeadersHeight
        '
        wT = wT + Grid.Columns(0).Width
        '
        For i = 0 To Grid.RowCount - 1
            wY = wY + Grid.Rows(i).Height
        Next

        ' グリッド設定  ***********************************
        Grid.Width = wT
        Grid.Height = wY

        ' A cell is made current and then deselected, so the form opens with nothing highlighted.
        Grid.CurrentCell = Grid.Item(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False

    End Sub
    Private Sub Set_Grid_PYat_Data(ByVal Grid As AEC_Grid)

        Dim i As Integer
        Dim xK, xmx As Integer

        ' If S_K_Index is outside 0 to 3, no case matches, xmx stays 0 and every row is hidden.
        Select Case S_K_Index
            Case 0, 2
                xK = S_K_Index - 1
                If xK < 0 Then
                    xK = 0
                End If
                xmx = Blgdata.GPw.yHT
            Case 1, 3
                xK = S_K_Index - 2
                If xK < 0 Then
                    xK = 0
                End If
                xmx = Blgdata.GPw.yHH
        End Select

        For i = 0 To xmx - 1
            Select Case S_K_Index
                Case 0, 2
                    Grid.Rows(i).Visible = True
                    Grid.Rows(i).Cells(0).Value = Format(Blgdata.GPw.PYht(xK, i), "#0.000")
                Case 1, 3
                    Grid.Rows(i).Visible = True
                    Grid.Rows(i).Cells(0).Value = Format(Blgdata.GPw.PYhh(xK, i), "#0.000")
            End Select
        Next i

        ' With a span count of 5, for example, spans 1 to 5 stay visible and rows 6 to 22 are
        ' hidden.
        For i = xmx To Grid.Rows.Count - 1
            Grid.Rows(i).Visible = False
        Next i

    End Sub
    ''' <summary>
    ''' Repeats the index mapping from Set_Grid_PYat_Data, so each value returns to the slot it was
    ''' read from.
    ''' </summary>
    Private Sub Get_Grid_PYat_Data(ByVal Grid As AEC_Grid)

        Dim i As Integer
        Dim xK, xmx As Integer

        Select Case S_K_Index
            Case 0, 2
                xK = S_K_Index - 1
                If xK < 0 Then
                    xK = 0
                End If
                xmx = Blgdata.GPw.yHT
            Case 1, 3
                xK = S_K_Index - 2
                If xK < 0 Then
                    xK = 0
                End If
                xmx = Blgdata.GPw.yHH
        End Select

        For i = 0 To xmx - 1
            Select Case S_K_Index
                Case 0, 2
                    ' Val reads only leading numeric text, so a blank or non-numeric cell is
                    ' stored as 0.
                    Blgdata.GPw.PYht(xK, i) = Val(Grid.Rows(i).Cells(0).Value)
                Case 1, 3
                    Blgdata.GPw.PYhh(xK, i) = Val(Grid.Rows(i).Cells(0).Value)
            End Select
        Next i

    End Sub
    Private Sub Bt_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_OK.Click

        'OKボタン

        '入力値を変数にセット
        Call Get_Grid_PYat_Data(GridofPYat)

        ' 終了処理*************
        ' Mono は ShowDialog で止めたフォームを FormClosed でしか戻さないので、Dispose の前に閉じる
        Me.Close()
        Me.Dispose()

    End Sub
    Private Sub Bt_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Cancel.Click

        'キャンセルボタン
        Me.Close()
        ' Get_Grid_PYat_Data is not called here, so the arrays keep the values they had before the
        ' form opened.
        Me.Dispose()

    End Sub
End Class
