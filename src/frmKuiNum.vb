''' <summary>
''' Edits one column of pile values chosen by the shared S_R_Index, taking counts and values from
''' Blgdata.Cal. The constructor builds a fixed 20-row grid. Load then fills the first Kui_Num rows
''' from KSHT or KSHH and hides the rest. OK writes those rows back to the same array slots and
''' closes, while Cancel closes without writing.
''' </summary>
Public Class frmKuiNum
    Private Sub frmKuiNum_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' S_R_Index values 0 through 3 pick the caption; any other value leaves the label
        ' unchanged, leaves Kui_Num at zero and so hides every row.
        Select Case S_R_Index
            Case 0
                Lbl_gm.Text = "法線直角方向1"
            Case 1
                Lbl_gm.Text = "法線平行方向1"
            Case 2
                Lbl_gm.Text = "法線直角方向2"
            Case 3
                Lbl_gm.Text = "法線平行方向2"
        End Select

        Set_Grid_KuiNum_Data(GridofKuiNum)

    End Sub
    '杭本数単位ブロックグリッド初期設定
    Private Sub Set_Grid_KuiNum(Grid As AEC_GRID)

        Dim I As Integer
        Grid.Set_GridofRowCount_TxtAll(1)

        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.ColumnHeadersHeight = 25
        Grid.RowHeadersWidth = 88
        Grid.StandardTab = True
        Grid.BorderStyle = BorderStyle.None

        Dim InitWidth As Single
        Dim InitHeight As Single
        InitWidth = Grid.RowHeadersWidth
        InitHeight = Grid.ColumnHeadersHeight + 0
        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect

        ' The row count is fixed at 20, so the pile count must not exceed 20 for the fill and
        ' read-back loops to find their rows.
        Grid.RowCount = 20

        Grid.Columns(0).HeaderCell.Value = "杭本数"
        Grid.Columns(0).Width = 88
        Grid.Columns(0).DefaultCellStyle.Font = moFnt
        '漢字一文字の幅を２としたときの桁数と小数以下の桁数を指定
        Grid.Set_KetaMoji(0, "##0.000", True)

        For I = 0 To Grid.RowCount - 1
            Grid.Rows(I).Height = 21
            Grid.Rows(I).HeaderCell.Value = CStr(I + 1)
            InitHeight += Grid.Rows(I).Height
        Next


        InitWidth += Grid.Columns(0).Width
        InitHeight = InitHeight

        ' Sizes the grid to show all rows without scrolling: 25 + 20 × 21 = 445 high and 88 + 88 =
        ' 176 wide.
        Grid.Width = CInt(InitWidth)
        Grid.Height = CInt(InitHeight)


        'セルスタイルの設定
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        '選択時のセルカラー
        Grid.Set_CellColorSelected(Color.White, Color.Navy)
        ' Any exception from moving or deselecting the current cell is swallowed, so construction
        ' continues with no cell selected.
        Try
            Grid.CurrentCell = Grid.Item(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try

    End Sub
    '杭本数単位ブロックData Set
    Private Sub Set_Grid_KuiNum_Data(Grid As AEC_GRID)
        'データをセットする
        Dim I As Integer
        Dim Kui_Num As Integer
        Dim Ary_Index As Integer
        ' Even indices use the KNHT count and the KSHT array, odd ones KNHH and KSHH. The first
        ' array index is clamped at zero, so 0 and 1 map to 0, and 2 and 3 map to 1.
        Select Case S_R_Index
            Case 0, 2
                Ary_Index = S_R_Index - 1
                If Ary_Index < 0 Then Ary_Index = 0
                Kui_Num = Blgdata.Cal.KNHT
            Case 1, 3
                Ary_Index = S_R_Index - 2
                If Ary_Index < 0 Then Ary_Index = 0
                Kui_Num = Blgdata.Cal.KNHH
        End Select

        For I = 0 To Kui_Num - 1
            Select Case S_R_Index
                Case 1, 3
                    Grid.Rows(I).Cells(0).Value = Format(Blgdata.Cal.KSHH(Ary_Index, I), "##0.000")
                Case 0, 2
                    Grid.Rows(I).Cells(0).Value = Format(Blgdata.Cal.KSHT(Ary_Index, I), "##0.000")
            End Select

            Grid.Rows(I).Visible = True
        Next
        ' Rows past the pile count are hidden rather than removed, so the grid keeps its 20 rows
        ' and fixed size.
        For I = Kui_Num To Grid.Rows.Count - 1
            Grid.Rows(I).Visible = False
        Next

    End Sub

    '杭本数単位ブロックData Set
    Private Sub Get_Grid_KuiNum_Data(Grid As AEC_GRID)
        'データをセットする
        Dim I As Integer
        Dim Kui_Num As Integer
        Dim Ary_Index As Integer
        ' Uses the same index mapping as Set_Grid_KuiNum_Data, so each value goes back to the slot
        ' it was loaded from.
        Select Case S_R_Index
            Case 0, 2
                Ary_Index = S_R_Index - 1
                If Ary_Index < 0 Then Ary_Index = 0
                Kui_Num = Blgdata.Cal.KNHT
            Case 1, 3
                Ary_Index = S_R_Index - 2
                If Ary_Index < 0 Then Ary_Index = 0
                Kui_Num = Blgdata.Cal.KNHH
        End Select

        For I = 0 To Kui_Num - 1
            Select Case S_R_Index
                Case 1, 3
                    ' Val turns blank text, or text not starting with a number, into 0, so such a
                    ' cell stores zero.
                    Blgdata.Cal.KSHH(Ary_Index, I) = Val(Grid.Rows(I).Cells(0).Value)
                Case 0, 2
                    Blgdata.Cal.KSHT(Ary_Index, I) = Val(Grid.Rows(I).Cells(0).Value)
            End Select

        Next

    End Sub

    Private Sub Bt_OK_Click(sender As Object, e As EventArgs) Handles Bt_OK.Click
        Get_Grid_KuiNum_Data(GridofKuiNum)
        ' Edits are stored before the form is disposed; Cancel discards them.
        ' Mono は ShowDialog で止めたフォームを FormClosed でしか戻さないので、Dispose の前に閉じる
        Me.Close()
        Me.Dispose()

    End Sub


    Private Sub Bt_Cancel_Click(sender As Object, e As EventArgs) Handles Bt_Cancel.Click
        Me.Close()
        Me.Dispose()
    End Sub


    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        ' Creates the rows here, before Load runs Set_Grid_KuiNum_Data, which addresses them by
        ' index.
        Set_Grid_KuiNum(GridofKuiNum)
        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

End Class
