''' <summary>
''' ホロー桁の断面形状の追加・編集画面。上部工画面 (FrmM_JbkDat_PC) が Horo_C に写した断面を
''' 編集し、OK で Horo_Index が 0 なら一覧の Blgdata.Jobuko.PC.Horo(FHN) へ（FHN が一覧の次の
''' 番号なら追加）、1 なら作業断面 Blgdata.Jobuko.PC.Horo_T へ戻す。キャンセルでは何も戻さない。
''' </summary>
Public Class frmHoroList

    ''' <summary>
    ''' The grid layout is built once here, but the data fill waits for Load, so Horo_C only has to
    ''' be ready before the form is shown.
    ''' </summary>
    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Set_Grid_HoroList()

    End Sub

    Private Sub frmHoroList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Set_Grid_HoroList_Data()
    End Sub

    'グリッド初期設定
    Private Sub Set_Grid_HoroList()
        ' Row labels for the eight section properties, in the same order as rows 0 to 7 in
        ' Set_Grid_HoroList_Data.
        Dim Sgn() As String = {"A (cm2)", "yu (cm)", "yl (cm)", "ep (cm)", "I (cm4)", "wu (cm3)", "wl (cm3)", "wp (cm3)"}
        Dim I As Integer

        ' 断面諸量（0:コンクリート断面 1:PC鋼材を含む換算断面）。寸法から計算されるので表示のみ
        GridofHoroSgn.Set_GridofRowCount_TxtAll(2)
        GridofHoroSgn.RowCount = 8
        GridofHoroSgn.RowHeadersWidth = 90
        GridofHoroSgn.Columns(0).HeaderText = "総断面"
        GridofHoroSgn.Columns(1).HeaderText = "換算断面"
        For I = 0 To 1
            GridofHoroSgn.Columns(I).Width = 110
        Next
        For I = 0 To 7
            GridofHoroSgn.Rows(I).HeaderCell.Value = Sgn(I)
        Next
        GridofHoroSgn.ReadOnly = True

        ' 寸法 PC(0)～PC(31)：HoroData.hro3 と同じく 1 行 8 個
        GridofHoroPC.Set_GridofRowCount_TxtAll(8)
        GridofHoroPC.RowCount = 4
        GridofHoroPC.RowHeadersWidth = 60
        For I = 0 To 7
            GridofHoroPC.Columns(I).HeaderText = "+" & I
            GridofHoroPC.Columns(I).Width = 40
        Next
        For I = 0 To 3
            ' Each row header is the index of the first dimension in that row (0, 8, 16, 24), so
            ' cell (r, c) holds PC(r * 8 + c).
            GridofHoroPC.Rows(I).HeaderCell.Value = CStr(I * 8)
        Next

        ' PC鋼材の位置
        GridofHoroPCK.Set_GridofRowCount_TxtAll(2)
        GridofHoroPCK.RowHeadersWidth = 50
        GridofHoroPCK.Columns(0).HeaderText = "X"
        GridofHoroPCK.Columns(1).HeaderText = "Y"
        For I = 0 To 1
            GridofHoroPCK.Columns(I).Width = 75
        Next

    End Sub

    'Horo_C を画面へ
    Private Sub Set_Grid_HoroList_Data()
        Dim I As Integer

        Txt_gm00.Text = Horo_C.Name
        For I = 0 To 1
            GridofHoroSgn.Rows(0).Cells(I).Value = Format(Horo_C.Aa(I), "#,##0.0")
            GridofHoroSgn.Rows(1).Cells(I).Value = Format(Horo_C.yu(I), "#,##0.00")
            GridofHoroSgn.Rows(2).Cells(I).Value = Format(Horo_C.yl(I), "#,##0.00")
            GridofHoroSgn.Rows(3).Cells(I).Value = Format(Horo_C.ep(I), "#,##0.00")
            GridofHoroSgn.Rows(4).Cells(I).Value = Format(Horo_C.Ii(I), "#,###,##0")
            GridofHoroSgn.Rows(5).Cells(I).Value = Format(Horo_C.wu(I), "#,###,##0")
            GridofHoroSgn.Rows(6).Cells(I).Value = Format(Horo_C.wl(I), "#,###,##0")
            GridofHoroSgn.Rows(7).Cells(I).Value = Format(Horo_C.wp(I), "#,###,##0")
        Next
        For I = 0 To 31
            ' I \ 8 picks the row and I Mod 8 the column; for example PC(19) lands in row 2,
            ' column 3. The format shows at most two decimals and drops trailing zeros.
            GridofHoroPC.Rows(I \ 8).Cells(I Mod 8).Value = Format(Horo_C.PC(I), "###0.##")
        Next

        Txt_gm01.Text = CStr(Horo_C.Np)
        Txt_gm02.Text = CStr(Horo_C.PCKzi)
        Txt_gm03.Text = CStr(Horo_C.PCKei)
        Txt_gm04.Text = Format(Horo_C.PCKed, "##0.0")
        ' The row count follows Np before the rows are filled; with Np 0 the grid is empty and the
        ' loop does not run.
        GridofHoroPCK.RowCount = Horo_C.Np
        For I = 0 To Horo_C.Np - 1
            GridofHoroPCK.Rows(I).HeaderCell.Value = CStr(I + 1)
            GridofHoroPCK.Rows(I).Cells(0).Value = Format(Horo_C.PCK(I).X, "##0.00")
            GridofHoroPCK.Rows(I).Cells(1).Value = Format(Horo_C.PCK(I).Y, "##0.00")
        Next

    End Sub

    Private Sub Txt_gm01_Leave(sender As Object, e As EventArgs) Handles Txt_gm01.Leave
        ' PC鋼材の本数だけ位置の行を用意する
        GridofHoroPCK.RowCount = Val(Txt_gm01.Text)
        For I As Integer = 0 To GridofHoroPCK.RowCount - 1
            GridofHoroPCK.Rows(I).HeaderCell.Value = CStr(I + 1)
        Next
    End Sub

    Private Sub Bt_OK_Click(sender As Object, e As EventArgs) Handles Bt_OK.Click
        Dim I As Integer

        ' EndEdit commits a cell still being edited so its text is read below. The Leave handler
        ' runs again in case OK is pressed while focus is still in Txt_gm01, so the grid row count
        ' matches the typed count.
        GridofHoroPC.EndEdit()
        GridofHoroPCK.EndEdit()
        Call Txt_gm01_Leave(sender, e)

        Horo_C.Name = Txt_gm00.Text
        For I = 0 To 31
            Horo_C.PC(I) = Val(GridofHoroPC.Rows(I \ 8).Cells(I Mod 8).Value)
        Next
        ' Np comes from the grid rows, which the Leave call has just resized to the Txt_gm01
        ' count.
        Horo_C.Np = GridofHoroPCK.RowCount
        Horo_C.PCKzi = Val(Txt_gm02.Text)
        Horo_C.PCKei = Val(Txt_gm03.Text)
        Horo_C.PCKed = Val(Txt_gm04.Text)
        ' PCK is filled only up to Np - 1, after Set_PCK has been given the new count.
        Horo_C.Set_PCK(Horo_C.Np)
        For I = 0 To Horo_C.Np - 1
            ' 読込 (Read_Horo_Data_PCK) と同じく、各鋼材の径は桁の鋼材径
            Horo_C.PCK(I).Kei = Horo_C.PCKed
            ' Aps is derived from Kei, so Kei has to be set first.
            Horo_C.PCK(I).Aps = Gaibu_Input.Set_Horo_PCK_Aps_Data(Horo_C.PCK(I).Kei)
            Horo_C.PCK(I).X = Val(GridofHoroPCK.Rows(I).Cells(0).Value)
            Horo_C.PCK(I).Y = Val(GridofHoroPCK.Rows(I).Cells(1).Value)
        Next

        If Horo_Index = 0 Then
            Blgdata.Jobuko.PC.Horo(FHN).Copy(Horo_C, 0, 0)
            ' 追加（FHN が一覧の次の番号）なら独自断面が一つ増える
            If FHN = HoroNumber + HoroCstmNm Then
                ' With HoroNumber 10 and HoroCstmNm 2, FHN 12 is the next free slot and the count
                ' becomes 3. FHN 11 overwrites an existing custom section and leaves the count at
                ' 2.
                HoroCstmNm = HoroCstmNm + 1
            End If
            Call FrmM_JbkDat_PC.Set_Cmb_Horo(FHN)
        Else
            Blgdata.Jobuko.PC.Horo_T.Copy(Horo_C, 0, 0)
            Call DrawHoro(FrmM_JbkDat_PC.Cmb_gm0200.SelectedIndex, FrmM_JbkDat_PC.Pic_bm(1), FrmM_JbkDat_PC.Pic_gm(1), FrmM_JbkDat_PC.Cmb_gm0200, 0)
        End If
        ' Mono は ShowDialog で止めたフォームを FormClosed でしか戻さないので、Dispose の前に閉じる
        Me.Close()
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Horo_C is written only in OK, so closing here leaves both the list and the working section
    ''' as they were.
    ''' </summary>
    Private Sub Bt_Cancel_Click(sender As Object, e As EventArgs) Handles Bt_Cancel.Click
        Me.Close()
        Me.Dispose()
    End Sub

End Class
