' Sets up and moves data between the form's input grids and the shared Blgdata model, for the
' support beam positions, pile conditions, hollow girder section properties and hollow girder span
' data. Each grid has a Set_Grid_* method that fixes its columns, styling and help texts, a
' Set_Grid_*_Data method that sizes the grid and loads it from Blgdata, and, for editable grids, a
' Get_Grid_*_Data method that writes the cells back. The setup method must run before its data
' method, because the data methods index columns and rows that setup creates. Row r of a grid
' always maps to the 1-based entry r+1 of the Blgdata array it shows. Set_Grid_GLength_Data stores
' the row count in Ukehari.Np, and Get_Grid_GLength_Data loops by that count.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Math

Partial Public Class FrmM_JbkDat_PC
    Inherits System.Windows.Forms.Form

    '   initial setting of Ukehari
    Private Sub Set_Grid_GLength(ByVal Grid As AEC_GRID)
        Dim cnt As Integer
        Dim w As Integer, H As Integer

        ' Creates the three text columns (h, i, j) that later code reaches by index 0 to 2.
        Grid.Set_GridofRowCount_TxtAll(3)
        'Fonts
        Grid.Font = moFnt

        For cnt = 0 To Grid.ColumnCount - 1
            Grid.Columns(cnt).Width = 56
            Grid.Columns(cnt).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            Grid.Columns(cnt).SortMode = DataGridViewColumnSortMode.NotSortable
            Grid.Columns(cnt).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next

        Grid.BorderStyle = BorderStyle.None

        Grid.RowHeadersWidth = 80

        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns(0).HeaderText = "h(m)"
        Grid.Columns(1).HeaderText = "i(m)"
        Grid.Columns(2).HeaderText = "j(m)"

        Grid.AEC_HelpMsgTxt(0, 0) = "受梁の断面諸元を入力します"
        Grid.AEC_HelpMsgTxt(1, 0) = "受梁の断面諸元を入力します"
        Grid.AEC_HelpMsgTxt(2, 0) = "受梁－ホロー桁の設置位置を入力します"
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True

        ' Width and height here are provisional, because Set_Grid_GLength_Data resets the width
        ' from the real column widths. 105 pixels is five rows of the 21-pixel height the data
        ' method gives each row.
        w = Grid.RowHeadersWidth + 60
        H = Grid.ColumnHeadersHeight + 105

        Grid.Height = H
        Grid.Width = w

        Grid.Set_KetaMoji(0, "#0.000", True)
        Grid.Set_KetaMoji(1, "#0.000", True)
        Grid.Set_KetaMoji(2, "#0.000", True)

    End Sub
    Private Sub Set_Grid_GLength_Data(ByVal Grid As AEC_GRID)

        Dim cnt As Integer, rCnt As Integer
        Dim W As Integer
        Dim h As Integer

        Dim nn As Integer
        W = 240

        ' The first assignment of W is replaced here. The width is the row header plus every
        ' column at its width, for example 80 + 56 * 3 = 248.
        W = Grid.RowHeadersWidth + Grid.Columns(0).Width * Grid.ColumnCount
        ' Get_GLength_Dn_AB runs before any Dn value is copied into the cells below.
        Get_GLength_Dn_AB()

        nn = Blgdata.Num(Blgdata.Kihon.UkehariPos)

        ' The height stays at five 21-pixel rows, so six or more rows scroll. The extra 17 pixels
        ' leave room for the vertical scroll bar so the last column is not covered.
        If nn >= 6 Then
            Grid.Width = W + 17
        Else
            Grid.Width = W
        End If

        ' Np is recorded so that Get_Grid_GLength_Data reads back exactly the number of rows shown
        ' here.
        Blgdata.Jobuko.PC.Ukehari.Np = nn
        Grid.RowCount = nn

        For rCnt = 0 To Grid.RowCount - 1
            cnt = rCnt + 1
            Grid.Rows(rCnt).HeaderCell.Value = CStr(cnt) + "列目"
            ' Dn is 1-based: grid row 0 shows Dn(1), row 1 shows Dn(2), and so on.
            Grid.Rows(rCnt).Cells(0).Value = Format(Blgdata.Jobuko.PC.Ukehari.Dn(cnt).A, "0.000")
            Grid.Rows(rCnt).Cells(1).Value = Format(Blgdata.Jobuko.PC.Ukehari.Dn(cnt).B, "0.000")
            Grid.Rows(rCnt).Cells(2).Value = Format(Blgdata.Jobuko.PC.Ukehari.Dn(cnt).C, "0.000")
            Grid.Rows(rCnt).Height = 21
        Next

        h = Grid.ColumnHeadersHeight + 105
        Grid.Height = h
        ' Setting CurrentCell also selects that cell, so the selection is cleared right away. The
        ' caret sits at the top-left with no highlight. This needs at least one row, because
        ' Item(0, 0) fails on an empty grid.
        Grid.CurrentCell = Grid.Item(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub

    Private Sub Get_Grid_GLength_Data(ByVal Grid As AEC_GRID)
        Dim rCnt As Integer, cnt As Integer
        ' EndEdit commits a cell that is still being edited, so its typed text is the value read
        ' below.
        Grid.EndEdit()

        ' The loop is bounded by Np as set at load time, not by the grid's own row count. Val
        ' turns blank or non-numeric cells into 0.
        For cnt = 1 To Blgdata.Jobuko.PC.Ukehari.Np
            rCnt = cnt - 1
            Blgdata.Jobuko.PC.Ukehari.Dn(cnt).A = Val(Grid.Rows(rCnt).Cells(0).Value)
            Blgdata.Jobuko.PC.Ukehari.Dn(cnt).B = Val(Grid.Rows(rCnt).Cells(1).Value)
            Blgdata.Jobuko.PC.Ukehari.Dn(cnt).C = Val(Grid.Rows(rCnt).Cells(2).Value)

        Next
    End Sub
    ''' <summary>
    ''' Builds a one-column, read-only, eight-row grid. sw picks the row labels: 0 gives the "c" set
    ''' (Ac, yuc, ...), any other value gives the "e" set (Ae, yue, ...). Set_Grid_Horo_Data fills
    ''' the rows in the same order.
    ''' </summary>
    Private Sub Set_Grid_Horo(ByVal Grid As AEC_GRID, ByVal sw As Integer)
        Dim cnt As Integer
        Dim w As Integer, H As Integer
        Dim font As New Font("ＭＳ ゴシック", 10)

        Dim col As New DataGridViewTextBoxColumn()
        col.ReadOnly = True
        Grid.Columns.Add(col)
        Grid.Columns(0).DataPropertyName = "I_HORO"
        Grid.Columns(0).Name = "I_HORO"


        Grid.BorderStyle = BorderStyle.None
        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersVisible = False

        Grid.RowCount = 8
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.RowHeadersDefaultCellStyle.Font = font
        Grid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns(0).DefaultCellStyle.Font = moFnt

        Grid.Columns(0).ReadOnly = True
        Grid.Columns(0).DefaultCellStyle.BackColor = Color.White
        Grid.Columns(0).DefaultCellStyle.ForeColor = Color.Black
        ' The selection colours match the normal colours, so selecting a cell makes no visible
        ' change.
        Grid.Columns(0).DefaultCellStyle.SelectionBackColor = Color.White
        Grid.Columns(0).DefaultCellStyle.SelectionForeColor = Color.Black

        If sw = 0 Then
            Grid.Rows(0).HeaderCell.Value = "Ac (cm2)"
            Grid.Rows(1).HeaderCell.Value = "yuc(cm )"
            Grid.Rows(2).HeaderCell.Value = "ylc(cm )"
            Grid.Rows(3).HeaderCell.Value = "epc(cm )"
            Grid.Rows(4).HeaderCell.Value = "Ic (cm4)"
            Grid.Rows(5).HeaderCell.Value = "wuc(cm3)"
            Grid.Rows(6).HeaderCell.Value = "wlc(cm3)"
            Grid.Rows(7).HeaderCell.Value = "wpc(cm3)"
        Else
            Grid.Rows(0).HeaderCell.Value = "Ae (cm2)"
            Grid.Rows(1).HeaderCell.Value = "yue(cm )"
            Grid.Rows(2).HeaderCell.Value = "yle(cm )"
            Grid.Rows(3).HeaderCell.Value = "epe(cm )"
            Grid.Rows(4).HeaderCell.Value = "Ie (cm4)"
            Grid.Rows(5).HeaderCell.Value = "wue(cm3)"
            Grid.Rows(6).HeaderCell.Value = "wle(cm3)"
            Grid.Rows(7).HeaderCell.Value = "wpe(cm3)"
        End If

        Grid.RowHeadersWidth = 100
        Grid.Columns(0).Width = 83

        w = Grid.RowHeadersWidth + Grid.Columns(0).Width

        ' The height is 1 plus eight rows of 20, which is 161 pixels. This fits all rows with no
        ' scroll bar. The width is 100 + 83 = 183.
        H = 1
        For cnt = 0 To 7

            Grid.Rows(cnt).Height = 20
            H = H + Grid.Rows(cnt).Height
        Next

        Grid.Width = w
        Grid.Height = H

    End Sub

    Private Sub Set_Grid_PileMode(ByVal Grid As AEC_GRID)

        ' Two rows, each with a combo box column 0 and a button column 1. The combo box items are
        ' listed in the same order as the codes 1 to 4 that sw_PC_hnj stores.
        Grid.Set_GridofRowCount_TxtAll(2)

        Grid.Set_GridofCol_ComboBox(0, "杭部材|バネ(水平ローラー)|水平ローラー|ピン", 0)
        Grid.Set_GridofCol_Button(1)

        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.AEC_HelpMsgTxt(0, 0) = "杭の条件を指定します(主桁方向のみ)"
        Grid.AEC_HelpMsgTxt(1, 0) = "杭の条件を指定します(主桁方向のみ)"

        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True

        Grid.BorderStyle = BorderStyle.None
        Grid.ColumnHeadersVisible = False
    End Sub
    Private Sub Set_Grid_PileMode_Data(ByVal Grid As AEC_GRID)
        Dim rCnt As Integer
        Dim w As Integer, H As Integer

        Grid.RowCount = 2 '・・・VB2005
        Grid.RowHeadersWidth = 106
        Grid.Columns(0).Width = 125

        Grid.Columns(1).Width = 30

        Grid.AEC_HelpMsgTxt(0, 0) = "杭の条件を指定します(主桁方向のみ)"
        Grid.AEC_HelpMsgTxt(1, 0) = "杭の条件を指定します(主桁方向のみ)"

        For rCnt = 0 To Grid.RowCount - 1
            Grid.Rows(rCnt).Height = 21 '・・・VB2005

            ' A code of 0 counts as unset and is written back into Blgdata as 1, so the first
            ' combo box item shows by default.
            If Blgdata.Jobuko.PC.sw_PC_hnj(rCnt) = 0 Then
                Blgdata.Jobuko.PC.sw_PC_hnj(rCnt) = 1
            End If

            Select Case Blgdata.Jobuko.PC.sw_PC_hnj(rCnt)
                Case 1
                    Grid.Rows(rCnt).Cells(0).Value = "杭部材"
                Case 2
                    Grid.Rows(rCnt).Cells(0).Value = "バネ(水平ローラー)"
                Case 3
                    Grid.Rows(rCnt).Cells(0).Value = "水平ローラー"
                Case 4
                    Grid.Rows(rCnt).Cells(0).Value = "ピン"
            End Select
        Next

        ' The height is 1 plus two rows of 21. The width is 1 plus the row header and both column
        ' widths: 1 + 106 + 125 + 30 = 262.
        H = 1
        H = H + 42
        w = 1
        w = w + Grid.RowHeadersWidth + Grid.Columns(0).Width + Grid.Columns(1).Width

        Grid.Width = w
        Grid.Height = H

    End Sub

    Private Sub Get_Grid_PileMode_Data(ByVal Grid As AEC_GRID)
        Dim rCnt As Integer
        Dim txt As Object

        Grid.EndEdit()

        ' Combo box text is mapped back to codes 1 to 3. Any other text, including an empty cell,
        ' is stored as 4.
        For rCnt = 0 To Grid.Rows.Count - 1
            txt = Grid.Rows(rCnt).Cells(0).Value
            If (txt = "杭部材") Then
                Blgdata.Jobuko.PC.sw_PC_hnj(rCnt) = 1
            ElseIf (txt = "バネ(水平ローラー)") Then
                Blgdata.Jobuko.PC.sw_PC_hnj(rCnt) = 2
            ElseIf (txt = "水平ローラー") Then
                Blgdata.Jobuko.PC.sw_PC_hnj(rCnt) = 3
            Else
                Blgdata.Jobuko.PC.sw_PC_hnj(rCnt) = 4
            End If
        Next
    End Sub
    ''' <summary>
    ''' Shows one set of section values. With sw = 0 the source is Horo(n); otherwise it is Horo_T,
    ''' and n is ignored. The source goes through Horo_C.Copy, and Horo_C's arrays are then read at
    ''' Index. Row order and labels must match the grid built by Set_Grid_Horo with the same sw.
    ''' </summary>
    Public Sub Set_Grid_Horo_Data(ByVal Grid As AEC_GRID, ByVal n As Integer, ByVal Index As Integer, ByVal sw As Integer)

        Dim rCnt As Integer, cCnt As Integer
        If sw = 0 Then
            Horo_C.Copy(Blgdata.Jobuko.PC.Horo(n), 0, 0)
        Else
            Horo_C.Copy(Blgdata.Jobuko.PC.Horo_T, 0, 0)
        End If

        Grid.Rows(0).Cells(0).Value = Format(Horo_C.Aa(Index), "#,##0.0")
        Grid.Rows(1).Cells(0).Value = Format(Horo_C.yu(Index), "#,##0.00")
        Grid.Rows(2).Cells(0).Value = Format(Horo_C.yl(Index), "#,##0.00")
        Grid.Rows(3).Cells(0).Value = Format(Horo_C.ep(Index), "#,##0.00")
        Grid.Rows(4).Cells(0).Value = Format(Horo_C.Ii(Index), "#,###,##0")
        Grid.Rows(5).Cells(0).Value = Format(Horo_C.wu(Index), "#,###,##0")
        Grid.Rows(6).Cells(0).Value = Format(Horo_C.wl(Index), "#,###,##0")
        Grid.Rows(7).Cells(0).Value = Format(Horo_C.wp(Index), "#,###,##0")

        ' Every cell is marked read-only one by one, in addition to the column-level ReadOnly set
        ' during setup.
        For rCnt = 0 To Grid.Rows.Count - 1
            For cCnt = 0 To Grid.Columns.Count - 1
                Grid.Rows(rCnt).Cells(cCnt).ReadOnly = True
            Next
        Next
        Grid.CurrentCell = Grid.Item(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub
    Private Sub Set_Grid_HoroLen(ByVal Grid As AEC_GRID)
        Dim cnt As Integer
        Dim Font As Font

        ' Fourteen columns are created. Columns 0 to 2 (SL, GL, KS) are computed and read-only.
        ' Columns 3 to 5 are combo boxes. Columns 6 to 11 are L, P and Q inputs. Columns 12 and 13
        ' are hidden.
        Grid.Set_GridofRowCount_TxtAll(14)

        Grid.Set_GridofCol_ComboBox(3, "剛結|ピン", 0)
        Grid.Set_GridofCol_ComboBox(4, "剛結|ピン", 0)
        Grid.Set_GridofCol_ComboBox(5, "1|2|3|4|5|6|7|8|9|10", 0)

        For cnt = 0 To Grid.ColumnCount - 1
            Grid.Columns(cnt).DataPropertyName = "I_FPOS" & CStr(cnt)
            Grid.Columns(cnt).Name = "I_FPOS" & CStr(cnt)
            Grid.Columns(cnt).Width = 56
            Grid.Columns(cnt).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            Grid.Columns(cnt).SortMode = DataGridViewColumnSortMode.NotSortable
            Grid.Columns(cnt).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next

        Grid.BorderStyle = BorderStyle.None

        ' The grid's default font is saved before it is switched to moFnt, and is then used only
        ' for the hidden column 13.
        Font = Grid.Font

        Grid.Font = moFnt
        Grid.RowHeadersWidth = 94
        Grid.ColumnHeadersHeight = 63

        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.Columns(0).HeaderCell.Value = "SL"
        Grid.Columns(1).HeaderCell.Value = "GL"
        Grid.Columns(2).HeaderCell.Value = "KS"
        Grid.Columns(3).HeaderCell.Value = "結合条件1"
        Grid.Columns(4).HeaderCell.Value = "結合条件2"
        Grid.Columns(5).HeaderCell.Value = "横桁数"
        Grid.Columns(6).HeaderCell.Value = "L1"
        Grid.Columns(7).HeaderCell.Value = "L2"
        Grid.Columns(8).HeaderCell.Value = "P1"
        Grid.Columns(9).HeaderCell.Value = "P2"
        Grid.Columns(10).HeaderCell.Value = "Q1"
        Grid.Columns(11).HeaderCell.Value = "Q2"
        Grid.Columns(12).HeaderCell.Value = "GL計算"
        Grid.Columns(13).HeaderCell.Value = "判定"


        Grid.Columns(0).DataPropertyName = "SL"
        Grid.Columns(1).DataPropertyName = "GL"
        Grid.Columns(2).DataPropertyName = "KS"
        Grid.Columns(3).DataPropertyName = "結合条件1"
        Grid.Columns(4).DataPropertyName = "結合条件2"
        Grid.Columns(5).DataPropertyName = "横桁数"
        Grid.Columns(6).DataPropertyName = "L1"
        Grid.Columns(7).DataPropertyName = "L2"
        Grid.Columns(8).DataPropertyName = "P1"
        Grid.Columns(9).DataPropertyName = "P2"
        Grid.Columns(10).DataPropertyName = "Q1"
        Grid.Columns(11).DataPropertyName = "Q2"

        Grid.Columns(13).DefaultCellStyle.Font = Font
        '---- Setting the Grid ----

        Grid.Set_KetaMoji(0, "#0.000", True)
        Grid.Set_KetaMoji(1, "#0.000", True)
        Grid.Set_KetaMoji(2, "#0.000", True)
        Grid.Set_KetaMoji(6, "#0.000", True)
        Grid.Set_KetaMoji(7, "#0.000", True)
        Grid.Set_KetaMoji(8, "#0.000", True)
        Grid.Set_KetaMoji(9, "#0.000", True)
        Grid.Set_KetaMoji(10, "#0.000", True)
        Grid.Set_KetaMoji(11, "#0.000", True)
        Grid.Set_KetaMoji(12, "#0.000", True)

        Grid.Columns(12).Visible = False
        Grid.Columns(13).Visible = False
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True
        Grid.AEC_Cell_EditFlg = False

        Grid.Columns(0).Selected = False
        Grid.Columns(1).Selected = False
        Grid.Columns(2).Selected = False

        Grid.Columns(0).ReadOnly = True
        Grid.Columns(1).ReadOnly = True
        Grid.Columns(2).ReadOnly = True
        Grid.Columns(0).DefaultCellStyle.BackColor = Color.LightGray
        Grid.Columns(1).DefaultCellStyle.BackColor = Color.LightGray
        Grid.Columns(2).DefaultCellStyle.BackColor = Color.LightGray
        Grid.Columns(12).DefaultCellStyle.BackColor = Color.LightGray
        Grid.Columns(13).DefaultCellStyle.BackColor = Color.LightGray
        Grid.Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.Columns(12).Selected = False
        Grid.Columns(13).Selected = False

        ' Only 12 columns are counted because 12 and 13 are hidden: 94 + 56 * 12 = 766. The height
        ' of 63 + 90 is provisional, because Set_Grid_HoroLen_Data resets it.
        Grid.Width = Grid.RowHeadersWidth + Grid.Columns(0).Width * 12
        Grid.Height = Grid.ColumnHeadersHeight + 90

    End Sub
    Private Sub Set_Grid_HoroLen_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer)
        Dim rCnt As Integer, cCnt As Integer
        Dim H As Integer
        Dim nn As Integer
        ' Index 0 takes the count from Num(0); any other Index takes it from Num(1). nn supports
        ' bound nn - 1 spans, so there is one row per span.
        If Index = 0 Then
            nn = Blgdata.Num(0)
        Else
            nn = Blgdata.Num(1)
        End If

        Grid.RowCount = nn - 1
        ' Height is fixed at five 21-pixel rows (see below), so more than five spans (nn > 6)
        ' scroll. The 17 extra pixels make room for the scroll bar.
        If nn > 6 Then
            Grid.Width = Grid.RowHeadersWidth + Grid.Columns(0).Width * 12 + 17
        Else
            Grid.Width = Grid.RowHeadersWidth + Grid.Columns(0).Width * 12
        End If
        For cCnt = 1 To nn - 1
            ' GL is SL minus the average i of the two supports at the span's ends. KS then
            ' subtracts the full sum of their j values. For example, SL = 20, B = 0.5 and 0.7, and
            ' C = 0.1 and 0.2 give GL = 20 - 0.6 = 19.4 and KS = 19.4 - 0.3 = 19.1. Both results
            ' are stored in Blgdata.Horo, not only shown. Dn(cCnt + 1) requires Dn to hold nn
            ' entries.
            Blgdata.Horo(cCnt).GL = Blgdata.Horo(cCnt).SL - (Blgdata.Jobuko.PC.Ukehari.Dn(cCnt).B + Blgdata.Jobuko.PC.Ukehari.Dn(cCnt + 1).B) / 2#
            Blgdata.Horo(cCnt).KS = Blgdata.Horo(cCnt).GL - _
            (Blgdata.Jobuko.PC.Ukehari.Dn(cCnt).C + Blgdata.Jobuko.PC.Ukehari.Dn(cCnt + 1).C)

            rCnt = cCnt - 1
            Grid.Rows(rCnt).HeaderCell.Value = "区間" & CStr(cCnt)
            Grid.Rows(rCnt).Cells(0).Value = Format(Blgdata.Horo(cCnt).SL, "##0.000")
            Grid.Rows(rCnt).Cells(1).Value = Format(Blgdata.Horo(cCnt).GL, "##0.000")
            Grid.Rows(rCnt).Cells(2).Value = Format(Blgdata.Horo(cCnt).KS, "##0.000")
            ' p1 and p2 are 0 for the first combo box item and nonzero for the second.
            ' Get_Grid_HoroLen_Data writes 1 for the second.
            If Blgdata.Horo(cCnt).p1 = 0 Then
                Grid.Rows(rCnt).Cells(3).Value = "剛結"
            Else
                Grid.Rows(rCnt).Cells(3).Value = "ピン"
            End If
            If Blgdata.Horo(cCnt).p2 = 0 Then
                Grid.Rows(rCnt).Cells(4).Value = "剛結"
            Else
                Grid.Rows(rCnt).Cells(4).Value = "ピン"
            End If

            ' A zero Ny is replaced by a default and stored: 3 when SL is 10 or more, otherwise 2.
            ' For example, SL = 12 gives 3 and SL = 8 gives 2. The default must be one of the 1 to
            ' 10 combo box items.
            If Blgdata.Horo(cCnt).Ny = 0 Then
                If Blgdata.Horo(cCnt).SL >= 10 Then
                    Blgdata.Horo(cCnt).Ny = 3
                Else
                    Blgdata.Horo(cCnt).Ny = 2
                End If
            End If
            Grid.Rows(rCnt).Cells(5).Value = CStr(Blgdata.Horo(cCnt).Ny)

            Grid.Rows(rCnt).Cells(6).Value = Format(Blgdata.Horo(cCnt).L(0), "##0.000")
            Grid.Rows(rCnt).Cells(7).Value = Format(Blgdata.Horo(cCnt).L(1), "##0.000")
            Grid.Rows(rCnt).Cells(8).Value = Format(Blgdata.Horo(cCnt).P(0), "##0.000")
            Grid.Rows(rCnt).Cells(9).Value = Format(Blgdata.Horo(cCnt).P(1), "##0.000")
            Grid.Rows(rCnt).Cells(10).Value = Format(Blgdata.Horo(cCnt).Q(0), "##0.000")
            Grid.Rows(rCnt).Cells(11).Value = Format(Blgdata.Horo(cCnt).Q(1), "##0.000")
            Grid.Rows(rCnt).Height = 21
        Next

        H = Grid.ColumnHeadersHeight + 21 * 5
        Grid.AEC_HelpMsgTxt(3, 0) = "ホロー桁の左端部と連結部の結合条件を設定します"
        Grid.AEC_HelpMsgTxt(4, 0) = "ホロー桁の右端部と連結部の結合条件を設定します"
        Grid.AEC_HelpMsgTxt(5, 0) = "横桁数を入力します"
        Grid.AEC_HelpMsgTxt(6, 0) = "L1（m）を入力します"
        Grid.AEC_HelpMsgTxt(7, 0) = "L2（m）を入力します"
        Grid.AEC_HelpMsgTxt(8, 0) = "P1（m）を入力します"
        Grid.AEC_HelpMsgTxt(9, 0) = "P2（m）を入力します"
        Grid.AEC_HelpMsgTxt(10, 0) = "Q1（m）を入力します"
        Grid.AEC_HelpMsgTxt(11, 0) = "Q2（m）を入力します"

        ' AEC_RowCount is synced to the row count just set, and the display index is reset to the
        ' top-left before error highlighting is redrawn.
        Grid.AEC_RowCount = Grid.RowCount
        Grid.Height = H
        Grid.Dsp_Grid_IdxC = 0
        Grid.Dsp_Grid_IdxR = 0
        Grid.HighlightGridErrorBackColor()

        ' The guard skips positioning the caret when nn is 1 or less and the grid has no rows.
        If Grid.Rows.Count > 0 And Grid.Columns.Count > 0 Then
            Grid.CurrentCell = Grid.Item(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        End If

    End Sub

    Private Sub Get_Grid_HoroLen_Data(ByVal Grid As AEC_GRID)
        Dim rCnt As Integer
        Dim cCnt As Integer

        Grid.EndEdit()

        ' The loop runs to Blgdata.HNum, so the grid must have at least HNum rows. Any join text
        ' other than the first combo box item is stored as 1. Val makes blank or non-numeric
        ' inputs 0, and a blank span count therefore becomes Ny = 0.
        For cCnt = 1 To Blgdata.HNum
            rCnt = cCnt - 1
            If Grid.Rows(rCnt).Cells(3).Value = "剛結" Then Blgdata.Horo(cCnt).p1 = 0 Else Blgdata.Horo(cCnt).p1 = 1
            If Grid.Rows(rCnt).Cells(4).Value = "剛結" Then Blgdata.Horo(cCnt).p2 = 0 Else Blgdata.Horo(cCnt).p2 = 1

            Blgdata.Horo(cCnt).Ny = CInt(Val(Grid.Rows(rCnt).Cells(5).Value))
            Blgdata.Horo(cCnt).L(0) = Val(Grid.Rows(rCnt).Cells(6).Value)
            Blgdata.Horo(cCnt).L(1) = Val(Grid.Rows(rCnt).Cells(7).Value)
            Blgdata.Horo(cCnt).P(0) = Val(Grid.Rows(rCnt).Cells(8).Value)
            Blgdata.Horo(cCnt).P(1) = Val(Grid.Rows(rCnt).Cells(9).Value)
            Blgdata.Horo(cCnt).Q(0) = Val(Grid.Rows(rCnt).Cells(10).Value)
            Blgdata.Horo(cCnt).Q(1) = Val(Grid.Rows(rCnt).Cells(11).Value)
        Next

    End Sub

End Class
