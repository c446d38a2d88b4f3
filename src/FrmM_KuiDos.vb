' Edits the per-pile layer data (Doso) of the pile chosen by two selector combo boxes, plus the
' tab-wide Bunbo, alf and copy settings. Set_Control_Dos must run first: it builds the control
' arrays, lays out the grid and assigns Cmb_HH and Cmb_HT, which the navigation buttons read.
' Set_Cmb_gm_KuiDos fills the selectors. SetTabData_Dos with Set_Grid_Doso_Data copies
' Pile(KuHNum(3)).KRow(kuiNum(3)).Doso and Blgdata into the controls, GetTabData_Dos with
' Get_Grid_Doso_Data copies them back, and ChkTabData_Dos compares the result with CKui and
' Chk_Blg. Slot 3 of KuHNum, kuiNum, KuH_Mj and Kui_Mj holds this tab's selection, and the combo
' handlers save the grid to the old pile before loading the new one.
Option Explicit On

Imports AS_MSGBOX

Partial Public Class FrmM_KuiDos
    ''' <summary>
    ''' The two pile selectors: index 0 sets KuHNum(3), used as the Pile index, and index 1 sets
    ''' kuiNum(3), used as the KRow index.
    ''' </summary>
    Public Cmb_gm40() As ComboBox
    ''' <summary>
    ''' Copy checkboxes and the panels they enable; the CheckedChanged handler indexes both arrays
    ''' by the last digit of the checkbox name.
    ''' </summary>
    Public Chk_KC40() As CheckBox
    Public Pnl_KC40() As Panel
    ''' <summary>
    ''' Aliases of Cmb_gm0400 and Cmb_gm0401 for the first/previous/next/last buttons; they are
    ''' Nothing until Set_Control_Dos runs.
    ''' </summary>
    Dim Cmb_HH As ComboBox
    Dim Cmb_HT As ComboBox
    ''' <summary>
    ''' Set_Grid_Doso hands the label held here to the grid as its help target, so the grid gets
    ''' whatever this field holds when Set_Control_Dos runs.
    ''' </summary>
    Public ToolStripStatusLabel1 As ToolStripStatusLabel

    Private Sub FrmM_KuiDos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Public Sub Set_Control_Dos()
        ' ReDim (1) gives two slots, 0 and 1, matching the loops over 0 To 1 elsewhere.
        ReDim Cmb_gm40(1)
        Dim i As Integer = 0
        Cmb_gm40(i) = Cmb_gm0400
        i += 1
        Cmb_gm40(i) = Cmb_gm0401

        Set_Grid_Doso(GridofDoso)

        ReDim Chk_KC40(1)
        ReDim Pnl_KC40(1)
        Chk_KC40(0) = Chk_gm0400
        Chk_KC40(1) = Chk_gm0401
        Pnl_KC40(0) = Pnl_gm0400
        Pnl_KC40(1) = Pnl_gm0401

        Txt_gm0400.Font = moFnt
        Txt_gm0401.Font = moFnt
        Txt_gm0402.Font = moFnt

        ' The arrays are filled before this loop because setting Checked raises CheckedChanged
        ' when the state changes, and that handler reads Chk_KC40 and Pnl_KC40 by index and writes
        ' sw_cpy_Dos.
        For i = 0 To Chk_KC40.Length - 1
            Chk_KC40(i).Checked = True
        Next

        Cmb_HH = Cmb_gm0400
        Cmb_HT = Cmb_gm0401
    End Sub

    ''' <summary>
    ''' Lays out the grid with nine columns, 20 fixed rows, help texts and number formats; it loads
    ''' no data, which Set_Grid_Doso_Data supplies.
    ''' </summary>
    Private Sub Set_Grid_Doso(ByVal Grid As AEC_GRID)
        Grid.AEC_LineMenuFlag = True
        Grid.Set_GridofRowCount_TxtAll(9)
        ' Column 4 offers six choices; the stored SijiSW value is not the list position but is
        ' mapped through SijiVW when the grid is filled and read back.
        Grid.Set_GridofCol_ComboBox(4, "支○負○|支○負×|支×負○|支×負×|支持周〇|支持周×", 0)
        ' Column 5 items are the texts "1" to "6", matching khCal formatted with "0" when the grid
        ' is filled.
        Grid.Set_GridofCol_ComboBox(5, "1|2|3|4|5|6", 0)
        ' Name keeps these I_ keys, but each DataPropertyName set here is replaced further down by
        ' the Japanese names.
        Grid.Columns(0).DataPropertyName = "I_HYOKO"
        Grid.Columns(0).Name = "I_HYOKO"
        Grid.Columns(1).DataPropertyName = "I_NENCO"
        Grid.Columns(1).Name = "I_NENCO"
        Grid.Columns(2).DataPropertyName = "I_NENKZ"
        Grid.Columns(2).Name = "I_NENKZ"
        Grid.Columns(3).DataPropertyName = "I_NENKJ"
        Grid.Columns(3).Name = "I_NENKJ"
        Grid.Columns(4).DataPropertyName = "I_SIJKN"
        Grid.Columns(4).Name = "I_SIJKN"
        Grid.Columns(5).DataPropertyName = "I_KHCAL"
        Grid.Columns(5).Name = "I_KHCAL"
        Grid.Columns(6).DataPropertyName = "I_NDCHI"
        Grid.Columns(6).Name = "I_NDCHI"
        Grid.Columns(7).DataPropertyName = "I_KHDAT"
        Grid.Columns(7).Name = "I_KHDAT"
        Grid.Columns(8).DataPropertyName = "I_EODAT"
        Grid.Columns(8).Name = "I_EODAT"

        Grid.Columns(0).HeaderText = "層上限の標高(m)"
        Grid.Columns(1).HeaderText = "粘着力" & Chr(13) & "C₀(kN/m²)"
        Grid.Columns(2).HeaderText = "粘着勾配" & Chr(13) & "k(kN/m³)"
        Grid.Columns(3).HeaderText = "粘着基準" & Chr(13) & "高 (m)"
        Grid.Columns(4).HeaderText = "支持地盤"
        Grid.Columns(5).HeaderText = "Kh値の　計算方法"
        Grid.Columns(6).HeaderText = "N値(回)"
        Grid.Columns(7).HeaderText = "Kh" & Chr(13) & "(kN/m³)"
        Grid.Columns(8).HeaderText = "E0" & Chr(13) & "(kN/m²)"

        Grid.Columns(0).DataPropertyName = "層上限標高"
        Grid.Columns(1).DataPropertyName = "粘着力"
        Grid.Columns(2).DataPropertyName = "粘着勾配"
        Grid.Columns(3).DataPropertyName = "粘着基準高"
        Grid.Columns(4).DataPropertyName = "支持地盤"
        Grid.Columns(5).DataPropertyName = "Kh値の計算方法"
        Grid.Columns(6).DataPropertyName = "N値"
        Grid.Columns(7).DataPropertyName = "Kh"
        Grid.Columns(8).DataPropertyName = "E0"

        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing

        ''行ヘッダー,列ヘッダー中央寄せ
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' The header height is fixed at 40 with resizing disabled; the grid height computed below
        ' relies on it.
        Grid.ColumnHeadersHeight = 40

        Dim i As Integer
        ' Every column gets width 75; the total grid width below uses the same value.
        For i = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).Width = 75
            Grid.Columns(i).DefaultCellStyle.Font = moFnt
        Next i

        '行設定
        Grid.RowCount = 20
        ' RowCount is fixed at 20 with 21-pixel rows, so at most 20 layers are shown or read back.
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
        Next i

        Grid.RowHeadersWidth = 50

        Grid.BorderStyle = BorderStyle.None

        ' The grid is sized to show everything without scrolling: with nine columns, 50 + 9 × 75 =
        ' 725 pixels wide and 40 + 20 × 21 = 460 pixels high.
        Grid.Width = Grid.RowHeadersWidth + Grid.ColumnCount * 75
        Grid.Height = Grid.ColumnHeadersHeight + Grid.RowCount * 21

        ' Help texts are indexed by column, in the same order as the headers above.
        Grid.AEC_HelpMsgTxt(0, 0) = "土層の上限の標高を入力します"
        Grid.AEC_HelpMsgTxt(1, 0) = "粘土層の粘着基準線での粘着力（kN/m²）を入力します"
        Grid.AEC_HelpMsgTxt(2, 0) = "粘土層の粘着勾配(kN/m³)を入力します"
        Grid.AEC_HelpMsgTxt(3, 0) = "粘土層の粘着力基準高（m）を入力します"
        Grid.AEC_HelpMsgTxt(4, 0) = "支持力の検討、負の周面摩擦の検討時の周面摩擦の作用を指定します"
        Grid.AEC_HelpMsgTxt(5, 0) = "地盤反力係数の計算方法を指定します"
        Grid.AEC_HelpMsgTxt(6, 0) = "土層のN値を入力します"
        Grid.AEC_HelpMsgTxt(7, 0) = "横方向地盤反力係数（kN/m³）を入力します（Kh値直接入力を指定した場合に使用）"
        Grid.AEC_HelpMsgTxt(8, 0) = "地盤の変形係数（kN/m²）を入力します（E0→Kh値（道路橋示方書）を指定した場合に使用）"

        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1 'MDIメニューのToolStripStatusLabel
        Grid.AEC_HelpMsgFlag = True 'ヘルプメッセージ有りセット

        ' Columns 0 to 3 use three decimals and 6 to 8 one decimal, the same formats
        ' Set_Grid_Doso_Data writes; the combo columns 4 and 5 get none.
        Grid.Set_KetaMoji(0, "#0.000", True)
        Grid.Set_KetaMoji(1, "#0.000", True)
        Grid.Set_KetaMoji(2, "#0.000", True)
        Grid.Set_KetaMoji(3, "#0.000", True)
        Grid.Set_KetaMoji(6, "#0.0", True)
        Grid.Set_KetaMoji(7, "#0.0", True)
        Grid.Set_KetaMoji(8, "#0.0", True)

        ' Column 7 is paired with the khCal values 2 to 6 of column 5 and column 8 with 1, 2, 3, 4
        ' and 6; per the help texts, Kh is used with direct Kh input and E0 with the E0-to-Kh
        ' method.
        Grid.Set_CellTVal(7, 5, "2")
        Grid.Set_CellTVal(7, 5, "3")
        Grid.Set_CellTVal(7, 5, "4")
        Grid.Set_CellTVal(7, 5, "5")
        Grid.Set_CellTVal(7, 5, "6")
        Grid.Set_CellTVal(8, 5, "1")
        Grid.Set_CellTVal(8, 5, "2")
        Grid.Set_CellTVal(8, 5, "3")
        Grid.Set_CellTVal(8, 5, "4")
        Grid.Set_CellTVal(8, 5, "6")

        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True
    End Sub

    ''' <summary>
    ''' Shows the layers of Pile(KuHNum(3)).KRow(kuiNum(3)): row k holds layer k + 1, headers run
    ''' "1" to Np and later rows are blanked. It also repairs the model, resetting an out-of-range
    ''' SijiSW to 0 and a khCal of 0 to 1, so loading alone can change data that ChkTabData_Dos
    ''' compares later.
    ''' </summary>
    Private Sub Set_Grid_Doso_Data(ByVal Grid As AEC_GRID)
        Dim i, k As Integer
        ' Maps a stored SijiSW value to its position in the column-4 list: stored 0, 1, 2, 3, 4, 5
        ' show items 0, 4, 1, 2, 3, 5, so SijiSW = 1 displays the fifth item and SijiSW = 2 the
        ' second.
        Dim SijiVW(5) As Integer

        SijiVW(0) = 0
        SijiVW(1) = 4
        SijiVW(2) = 1
        SijiVW(3) = 2
        SijiVW(4) = 3
        SijiVW(5) = 5

        Dim bs As BindingSource

        For i = 1 To Include_Pile.Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.Np
            k = i - 1
            Grid.Rows(k).HeaderCell.Value = Format(i, "")
            Grid.Rows(k).Cells(0).Value = Format(Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.Hyoko(i), "#0.000")
            Grid.Rows(k).Cells(1).Value = Format(Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.C0(i), "#0.000")
            Grid.Rows(k).Cells(2).Value = Format(Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.kz(i), "#0.000")
            Grid.Rows(k).Cells(3).Value = Format(Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.CKjun(i), "#0.000")

            If TypeOf Grid.Columns(4) Is DataGridViewComboBoxColumn Then
                bs = CType(CType(Grid.Columns(4), DataGridViewComboBoxColumn).DataSource, BindingSource)
                ' The range check uses the list count, so with six items only 0 to 5 are kept;
                ' e.g. SijiSW = 7 is written back as 0 and shown as the first item.
                If Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.SijiSW(i) < 0 Or Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.SijiSW(i) >= bs.Count Then
                    Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.SijiSW(i) = 0
                End If
                Grid.Rows(k).Cells(4).Value = bs.List.Item(SijiVW(Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.SijiSW(i)))
            End If

            ' A khCal of 0 is stored back as 1, so an unset method shows as "1".
            If Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.khCal(i) = 0 Then
                Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.khCal(i) = 1
            End If
            Grid.Rows(k).Cells(5).Value = Format(Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.khCal(i), "0")
            Grid.Rows(k).Cells(6).Value = Format(Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.N0(i), "#0.0")
            Grid.Rows(k).Cells(7).Value = Format(Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.KH(i), "#0.0")
            Grid.Rows(k).Cells(8).Value = Format(Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.E0(i), "#0.0")
        Next i

        ' Clears the rows after the last layer; with Np = 3, rows 0 to 2 keep data and rows 3 to
        ' 19 get a blank header and empty cells, which Get_Grid_Doso_Data reads as the end of the
        ' list.
        For i = Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.Np To Grid.RowCount - 1
            Grid.Rows(i).HeaderCell.Value = " "
            For k = 0 To Grid.ColumnCount - 1
                Grid.Rows(i).Cells(k).Value = ""
            Next k
        Next i

        Grid.Set_GridofCellEditData()
        Grid.ClearSelection()
        ' Failures while placing the current cell are ignored so the error highlighting below
        ' still runs.
        Try
            Grid.CurrentCell = Grid.Item(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try

        'ハイライトエラーセル色表示
        Grid.AEC_RowCount = Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.Np
        ' The grid receives the layer count and the pile indices before
        ' HighlightGridErrorBackColor is called.
        Grid.Dsp_Grid_IdxC = KuHNum(3)
        Grid.Dsp_Grid_IdxR = kuiNum(3)
        Grid.HighlightGridErrorBackColor()

    End Sub

    ''' <summary>
    ''' Writes the grid back into the selected pile's Doso. Np is recounted from the grid, and array
    ''' entries past the new Np are not cleared, so shrinking the list leaves old values that only
    ''' the Np-bounded loops skip.
    ''' </summary>
    Private Sub Get_Grid_Doso_Data(ByVal Grid As AEC_GRID)
        Dim i, j, k, h As Integer
        Dim SijiVW(5) As Integer

        SijiVW(0) = 0
        SijiVW(1) = 4
        SijiVW(2) = 1
        SijiVW(3) = 2
        SijiVW(4) = 3
        SijiVW(5) = 5

        h = 0

        Dim bs As BindingSource

        ' EndEdit commits a cell still being edited so its value is included in what is read.
        Grid.EndEdit()

        ' Without a valid pile selection nothing is saved.
        If kuiNum(3) < 0 OrElse KuHNum(3) < 0 Then Return

        ' Counts leading rows whose column 0 is filled, and the first empty one ends the list:
        ' with rows 0 and 1 filled, row 2 empty and row 3 filled, Np becomes 2 and row 3 is
        ' dropped.
        For i = 0 To Grid.RowCount - 1
            If Grid.Rows(i).Cells(0).Value <> "" Then
            Else
                Exit For
            End If
            h += 1
        Next
        If h <> Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.Np Then
            Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.Np = h
        End If

        For i = 1 To Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.Np
            k = i - 1
            ' Val reads the leading number of the text and gives 0 for empty or non-numeric cells,
            ' so blank fields inside a counted row are stored as 0.
            Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.Hyoko(i) = Val(Grid.Rows(k).Cells(0).Value)
            Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.C0(i) = Val(Grid.Rows(k).Cells(1).Value)
            Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.kz(i) = Val(Grid.Rows(k).Cells(2).Value)
            Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.CKjun(i) = Val(Grid.Rows(k).Cells(3).Value)

            If TypeOf Grid.Columns(4) Is DataGridViewComboBoxColumn Then
                bs = CType(CType(Grid.Columns(4), DataGridViewComboBoxColumn).DataSource, BindingSource)
                ' Reverses SijiVW: the first j whose mapped item equals the cell text is stored,
                ' e.g. the fifth item gives j = 1. If nothing matches, SijiSW keeps its previous
                ' value.
                For j = 0 To bs.Count - 1
                    If Grid.Rows(k).Cells(4).Value = bs.List.Item(SijiVW(j)) Then
                        Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.SijiSW(i) = j
                        Exit For
                    End If
                Next j
            End If
            ' The combo text of column 5 also goes through Val, so "3" is stored as khCal 3.
            Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.khCal(i) = Val(Grid.Rows(k).Cells(5).Value)
            Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.N0(i) = Val(Grid.Rows(k).Cells(6).Value)
            Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.KH(i) = Val(Grid.Rows(k).Cells(7).Value)
            Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.E0(i) = Val(Grid.Rows(k).Cells(8).Value)
        Next i
    End Sub

    ''' <summary>
    ''' Returns 0 when the tab's data equal the snapshot in CKui and Chk_Blg, and -1 on any
    ''' difference.
    ''' </summary>
    Public Function ChkTabData_Dos() As Integer
        Dim i, j, k As Integer
        Dim chk As Integer
        chk = 0

        ' Layers are compared only when both pile counts match; otherwise only the tab-wide values
        ' below decide. Within a pile a differing Np settles the result without comparing layers,
        ' and entries past Np are never compared.
        If (Blgdata.Kihon.KuiCount(0) = Chk_Blg.Kihon.KuiCount(0) And Blgdata.Kihon.KuiCount(1) = Chk_Blg.Kihon.KuiCount(1)) Then
            For i = 1 To Include.Blgdata.Kihon.KuiCount(0)
                For j = 1 To Include.Blgdata.Kihon.KuiCount(1)
                    If Pile(i).KRow(j).Doso.Np <> CKui(i).KRow(j).Doso.Np Then
                        chk = -1
                    Else
                        For k = 1 To Pile(i).KRow(j).Doso.Np
                            If Pile(i).KRow(j).Doso.Hyoko(k) <> CKui(i).KRow(j).Doso.Hyoko(k) Then
                                chk = -1
                            End If
                            If Pile(i).KRow(j).Doso.C0(k) <> CKui(i).KRow(j).Doso.C0(k) Then
                                chk = -1
                            End If
                            If Pile(i).KRow(j).Doso.kz(k) <> CKui(i).KRow(j).Doso.kz(k) Then
                                chk = -1
                            End If
                            If Pile(i).KRow(j).Doso.CKjun(k) <> CKui(i).KRow(j).Doso.CKjun(k) Then
                                chk = -1
                            End If
                            If Pile(i).KRow(j).Doso.SijiSW(k) <> CKui(i).KRow(j).Doso.SijiSW(k) Then
                                chk = -1
                            End If
                            If Pile(i).KRow(j).Doso.khCal(k) <> CKui(i).KRow(j).Doso.khCal(k) Then
                                chk = -1
                            End If
                            If Pile(i).KRow(j).Doso.N0(k) <> CKui(i).KRow(j).Doso.N0(k) Then
                                chk = -1
                            End If
                            If Pile(i).KRow(j).Doso.KH(k) <> CKui(i).KRow(j).Doso.KH(k) Then
                                chk = -1
                            End If
                            If Pile(i).KRow(j).Doso.E0(k) <> CKui(i).KRow(j).Doso.E0(k) Then
                                chk = -1
                            End If
                        Next
                    End If
                Next
            Next
        End If

        ' Bunbo, both alf values and both copy flags are compared whatever the pile counts are;
        ' Nm_cpy_Dos is not part of the comparison.
        If Blgdata.Kihon.Bunbo <> Chk_Blg.Kihon.Bunbo Then
            chk = -1
        End If
        For i = 0 To 1
            If Blgdata.Kihon.alf(i) <> Chk_Blg.Kihon.alf(i) Then
                chk = -1
            End If

            If Blgdata.sw_cpy_Dos(i) <> Chk_Blg.sw_cpy_Dos(i) Then
                chk = -1
            End If
        Next
        Return (chk)
    End Function

    ''' <summary>
    ''' Text boxes go through Val, so non-numeric text is stored as 0; Nm_cpy_Dos takes the raw
    ''' SelectedIndex, which is -1 when nothing is selected.
    ''' </summary>
    Public Sub GetTabData_Dos()
        Get_Grid_Doso_Data(GridofDoso)
        With Include.Blgdata.Kihon
            .Bunbo = Val(Txt_gm0400.Text)
            .alf(0) = Val(Txt_gm0401.Text)
            .alf(1) = Val(Txt_gm0402.Text)
        End With

        If Chk_KC40(0).Checked = False Then
            Include.Blgdata.sw_cpy_Dos(0) = 0
        Else
            Include.Blgdata.sw_cpy_Dos(0) = 1
        End If
        If Chk_KC40(1).Checked = False Then
            Include.Blgdata.sw_cpy_Dos(1) = 0
        Else
            Include.Blgdata.sw_cpy_Dos(1) = 1
        End If
        Include.Blgdata.Nm_cpy_Dos(0) = Cmb_gm0400.SelectedIndex
        Include.Blgdata.Nm_cpy_Dos(1) = Cmb_gm0401.SelectedIndex

    End Sub


    Public Sub SetTabData_Dos()
        ' With FILE_NEW_FLG = 0, panels Pnl_gm0402 and Pnl_gm0403 are enabled only if some pile
        ' has a layer; otherwise the flag is set to 1. While it is 1 the panels stay disabled
        ' until CalculateKuiPos, run from the Btn_gm0420 handler, enables them and clears the
        ' flag.
        If FrmMain.FILE_NEW_FLG = 0 Then
            Dim i As Integer
            Dim j As Integer
            Dim chk As Integer
            chk = 0
            For i = 1 To Include.Blgdata.Kihon.KuiCount(0)
                For j = 1 To Include.Blgdata.Kihon.KuiCount(1)
                    If Pile(i).KRow(j).Doso.Np > 0 Then
                        chk += 1
                    End If
                Next
            Next
            If chk > 0 Then
                Pnl_gm0402.Enabled = True
                Pnl_gm0403.Enabled = True
            Else
                FrmMain.FILE_NEW_FLG = 1
                Pnl_gm0402.Enabled = False
                Pnl_gm0403.Enabled = False
            End If
        Else
            Pnl_gm0402.Enabled = False
            Pnl_gm0403.Enabled = False

        End If
        ' Set_Grid_Doso_Data indexes Pile and KRow with KuHNum(3) and kuiNum(3), so a valid pile
        ' must already be selected.
        Set_Grid_Doso_Data(GridofDoso)
        With Include.Blgdata.Kihon
            Txt_gm0400.Text = Format(.Bunbo, "#0.0")
            Txt_gm0401.Text = Format(.alf(0), "#0.0")
            Txt_gm0402.Text = Format(.alf(1), "#0.0")
        End With

        If Include.Blgdata.sw_cpy_Dos(0) = 0 Then
            Chk_KC40(0).Checked = False
        Else
            Chk_KC40(0).Checked = True
        End If

        If Include.Blgdata.sw_cpy_Dos(1) = 0 Then
            Chk_KC40(1).Checked = False
        Else
            Chk_KC40(1).Checked = True
        End If

        ' An index at or beyond the item count falls back to 0; -1 passes the check and leaves the
        ' combo without a selection.
        If Cmb_gm0400.Items.Count > Include.Blgdata.Nm_cpy_Dos(0) Then
            Cmb_gm0400.SelectedIndex = Include.Blgdata.Nm_cpy_Dos(0)
        Else
            Cmb_gm0400.SelectedIndex = 0
        End If
        If Cmb_gm0401.Items.Count > Include.Blgdata.Nm_cpy_Dos(1) Then
            Cmb_gm0401.SelectedIndex = Include.Blgdata.Nm_cpy_Dos(1)
        Else
            Cmb_gm0401.SelectedIndex = 0
        End If

    End Sub
    ''' <summary>
    ''' The tenth character of the checkbox name picks the index, so Chk_gm0401 gives k = 1. The
    ''' panel and sw_cpy_Dos follow the box at once, so the flag is current before GetTabData_Dos
    ''' runs.
    ''' </summary>
    Private Sub Chk_gm0100_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_gm0400.CheckedChanged, Chk_gm0401.CheckedChanged
        Dim chk As CheckBox = CType(sender, CheckBox)
        Dim i As Integer = Val(Mid(chk.Name, 8, 1))
        Dim k As Integer = Val(Mid(chk.Name, 10, 1))

        Pnl_KC40(k).Enabled = Chk_KC40(k).Checked

        If Chk_KC40(k).Checked Then
            Include.Blgdata.sw_cpy_Dos(k) = 1
        Else
            Include.Blgdata.sw_cpy_Dos(k) = 0
        End If

        ' Redraws the open display windows; any exception from them is ignored and the check
        ' change is kept.
        Try
            If FrmMain.MenuItem_Dsp_KuiPos.Checked = True And Draw_BK.Sel_TabC_Index >= 0 Then
                Call FrmMain.frmDsp_Show(True, True)
                If Include.sw_KntPos <> 0 Then
                    Call frmBKDsp.Get_KuiPos_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index)
                End If
            End If
            If FrmMain.MenuItem_Dsp_Moshiki.Checked = True Then
                Call FrmMain.frmDsp_Show(True, True)
                If Include.sw_KntPos <> 0 Then
                    Call frmMSK.Get_Wellerex_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index, -1, -1)
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds both selectors from the pile counts and selects the first entry of each. Setting
    ''' SelectedIndex raises SelectedIndexChanged when the index changes, so the selector handlers
    ''' run before KuH_Mj(3) or Kui_Mj(3) is updated here.
    ''' </summary>
    Public Sub Set_Cmb_gm_KuiDos()
        Dim k As Integer
        For i As Integer = 0 To 1
            Cmb_gm40(i).Items.Clear()
            If i = 0 Then
                For k = 1 To Include.Blgdata.Kihon.KuiCount(0)
                    ' The pile number comes after an eight-character prefix and goes through
                    ' StrTool.ValToStr with width 4; the handlers read characters 9 to 12 and Trim
                    ' them, so the number has to stay in that slot.
                    Cmb_gm40(i).Items.Add("法線平行方向 杭" & StrTool.ValToStr(k, "#0", 4) & "列目")
                Next k
            Else
                For k = 1 To Include.Blgdata.Kihon.KuiCount(1)
                    Cmb_gm40(i).Items.Add("法線直角方向 杭" & StrTool.ValToStr(k, "#0", 4) & "列目")
                Next k
            End If

            Cmb_gm40(i).SelectedIndex = 0

            If i = 0 Then
                KuH_Mj(3) = Cmb_gm40(i).Text
            Else
                Kui_Mj(3) = Cmb_gm40(i).Text
            End If
        Next i

        ' A stored copy-source index that no longer fits the new item count is reset to 0, e.g. 5
        ' when only 3 columns remain.
        If Cmb_gm0400.Items.Count <= Include.Blgdata.Nm_cpy_Dos(0) Then
            Include.Blgdata.Nm_cpy_Dos(0) = 0
        End If
        If Cmb_gm0401.Items.Count <= Include.Blgdata.Nm_cpy_Dos(1) Then
            Include.Blgdata.Nm_cpy_Dos(1) = 0
        End If

    End Sub
    ''' <summary>
    ''' Saves the grid to the pile still named by KuHNum(3) before that index changes, then loads
    ''' the newly chosen pile; in the other order the old grid would be written into the new pile.
    ''' No save happens on the first selection, while KuH_Mj(3) is still empty.
    ''' </summary>
    Private Sub Cmb_gmHoH_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm0400.SelectedIndexChanged
        Dim cmb As ComboBox = CType(sender, ComboBox)
        Dim No As Integer = 3

        Moji = cmb.Text
        If Moji <> KuH_Mj(No) And KuH_Mj(No) <> "" And KuHNum(No) >= 1 Then
            If Kui_P(0) >= KuHNum(No) Then
                Get_Grid_Doso_Data(GridofDoso)
            End If
        End If
        ' Characters 9 to 12 of the item text, trimmed, give the number; e.g. if they read "  12",
        ' KuHNum(3) becomes 12.
        If Kui_P(0) >= KuHNum(No) Or KuHNum(No) >= 1 Then
            Moji = Mid(Moji, 9, 4)
            Moji = Trim(Moji)
            KuHNum(No) = Val(Moji)
        Else
            KuHNum(No) = 1
        End If
        ' The grid is reloaded only when the row index is not negative; KuH_Mj(3) is then updated,
        ' which later tells a real change apart from a repeated selection.
        If kuiNum(No) >= 0 Then
            Set_Grid_Doso_Data(GridofDoso)
            KuH_Mj(No) = cmb.Text
            'BKのタブアクティブの時に再描画
            Try
                If FrmMain.MenuItem_Dsp_KuiPos.Checked = True And Draw_BK.Sel_TabC_Index >= 0 Then
                    Call FrmMain.frmDsp_Show(True, True)
                    If Include.sw_KntPos <> 0 Then
                        Call frmBKDsp.Get_KuiPos_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index)
                    End If
                End If
                If FrmMain.MenuItem_Dsp_Moshiki.Checked = True Then
                    Call FrmMain.frmDsp_Show(True, True)
                    If Include.sw_KntPos <> 0 Then
                        Call frmMSK.Get_Wellerex_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index, -1, -1)
                    End If
                End If
            Catch ex As Exception
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Follows the same order as the column selector, using kuiNum(3), Kui_Mj(3) and Kui_P(1) for
    ''' the row.
    ''' </summary>
    Private Sub Cmb_gmHoT_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm0401.SelectedIndexChanged
        Dim cmb As ComboBox = CType(sender, ComboBox)
        Dim No As Integer = 3

        Moji = cmb.Text
        If Moji <> Kui_Mj(No) And Kui_Mj(No) <> "" And kuiNum(No) >= 1 Then
            If Kui_P(1) >= kuiNum(No) Then
                Get_Grid_Doso_Data(GridofDoso)
            End If
        End If
        If Kui_P(1) >= kuiNum(No) Or kuiNum(No) >= 1 Then
            Moji = Mid(Moji, 9, 4)
            Moji = Trim(Moji)
            ' Same parsing as the column combo.
            kuiNum(No) = Val(Moji)
        Else
            kuiNum(No) = 1
        End If

        If KuHNum(No) >= 0 Then
            Set_Grid_Doso_Data(GridofDoso)
            Kui_Mj(No) = cmb.Text
            'BKのタブアクティブの時に再描画
            Try
                If FrmMain.MenuItem_Dsp_KuiPos.Checked = True And Draw_BK.Sel_TabC_Index >= 0 Then
                    Call FrmMain.frmDsp_Show(True, True)
                    If Include.sw_KntPos <> 0 Then
                        Call frmBKDsp.Get_KuiPos_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index)
                    End If
                End If
                If FrmMain.MenuItem_Dsp_Moshiki.Checked = True Then
                    Call FrmMain.frmDsp_Show(True, True)
                    If Include.sw_KntPos <> 0 Then
                        Call frmMSK.Get_Wellerex_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index, -1, -1)
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' The tenth character of the button name selects first (0), previous (1), next (2) or last
    ''' (3). Results are clamped, so with five items next from index 4 stays 4 and previous from 0
    ''' stays 0. Setting SelectedIndex runs the selector handler, which saves and reloads the grid.
    ''' </summary>
    Private Sub Btn_gm0100_Click(sender As Object, e As EventArgs) Handles Btn_gm0400.Click, Btn_gm0401.Click, Btn_gm0402.Click, Btn_gm0403.Click
        Dim btn As Button = CType(sender, Button)
        Dim j As Integer

        Dim i As Integer = Val(Mid(btn.Name, 10, 1))
        j = Cmb_HH.SelectedIndex
        Select Case i
            Case 0
                j = 0
            Case 1
                j -= 1
                If j < 0 Then
                    j = 0
                End If
            Case 2
                j += 1
                If j >= Cmb_HH.Items.Count Then
                    j = Cmb_HH.Items.Count - 1
                End If
            Case 3
                j = Cmb_HH.Items.Count - 1
        End Select
        Cmb_HH.SelectedIndex = j
    End Sub
    ''' <summary>
    ''' Same four-way stepping for Cmb_HT, driven by Btn_gm0410 to Btn_gm0413.
    ''' </summary>
    Private Sub Btn_gm0130_Click(sender As Object, e As EventArgs) Handles Btn_gm0410.Click, Btn_gm0411.Click, Btn_gm0412.Click, Btn_gm0413.Click
        Dim btn As Button = CType(sender, Button)
        Dim j As Integer

        Dim i As Integer = Val(Mid(btn.Name, 10, 1))
        j = Cmb_HT.SelectedIndex
        Select Case i
            Case 0
                j = 0
            Case 1
                j -= 1
                If j < 0 Then
                    j = 0
                End If
            Case 2
                j += 1
                If j >= Cmb_HT.Items.Count Then
                    j = Cmb_HT.Items.Count - 1
                End If
            Case 3
                j = Cmb_HT.Items.Count - 1
        End Select
        Cmb_HT.SelectedIndex = j
    End Sub
    ''' <summary>
    ''' Recomputes each pile's tip point and overwrites the first layer's elevation Hyoko(1) of
    ''' every pile with Fsk(0).Y(8); a pile without layers gets Np = 1.
    ''' </summary>
    Private Sub Btn_gm0520_Click(sender As Object, e As EventArgs) Handles Btn_gm0420.Click
        Dim N1 As Integer
        Dim N2 As Integer
        For N1 = 1 To Include.Blgdata.Kihon.KuiCount(0)
            For N2 = 1 To Include.Blgdata.Kihon.KuiCount(1)
                'セットバック、傾斜等を求める
                CalculateKuiPos(N1, N2)
                Pile(N1).KRow(N2).Doso.Hyoko(1) = Pile(N1).KRow(N2).Fsk(0).Y(8)

                'データなければ１を設定しておく
                If Pile(N1).KRow(N2).Doso.Np = 0 Then
                    Pile(N1).KRow(N2).Doso.Np = 1
                End If
            Next N2
        Next N1
        ' Only cell (0, 0) of the displayed pile is refreshed; the other cells keep their current
        ' contents.
        GridofDoso.Rows(0).Cells(0).Value = Format(Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.Hyoko(1), "##0.000")

        If FrmMain.MenuItem_Dsp_Moshiki.Checked = True Then
            Call FrmMain.frmDsp_Show(True, True)
            If Include.sw_KntPos <> 0 Then
                Call frmMSK.Get_Wellerex_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index, -1, -1)
            End If
        End If

    End Sub

    '***********************************************************************
    '*	処理名	:	杭先端位置の不動点を計算する
    '*
    '*	処理説明	:	杭先端位置の不動点を計算する
    '*
    '*	戻り値	:	引数	m	    ：　列Idx
    '*				    n	    ：　行Idx
    '*
    '*	備考		:		
    '***********************************************************************
    Private Sub CalculateKuiPos(m As Integer, n As Integer)
        Dim i As Integer
        Dim L_Pos As Double
        Dim M_Pos As Double
        Dim Slope As Double
        Dim Y_LPos(1) As Double
        Dim TopPos As Double
        Dim S_Pos As Double
        Dim Keisya As Double
        Dim Ks As Double
        Dim A As Double
        Dim B As Double
        Dim YokoK As Double
        Dim YokoB As Double
        Dim NodeNum As Integer
        Dim PI As Double
        Dim p5 As Integer
        Dim YS_y As Double

        ' The pile's horizontal position comes from Y_Pos by row or from T_Pos by column,
        ' depending on Suishin_HK.
        If Include.Blgdata.Kihon.Suishin_HK = 0 Then
            YS_y = Y_Pos(n)
        Else
            YS_y = T_Pos(m)
        End If

        ' When sw_cpy_Kui(0) is 0 the inclination comes from the copy-source column: Nm_cpy_Kui(0)
        ' is a 0-based combo index, so + 1 gives the Pile index. Otherwise the pile's own column
        ' is used.
        If Include.Blgdata.sw_cpy_Kui(0) = 0 Then
            p5 = Include.Blgdata.Nm_cpy_Kui(0) + 1
        Else
            p5 = m
        End If
        PI = Math.PI
        '先端データを求める
        TopPos = Include.Blgdata.Kihon.Jobu_Up	'上部鋼材天端の標高(m)
        S_Pos = Include.Blgdata.Kihon.Jobu_Dw	'上部鋼材下端の標高(m)
        L_Pos = Include.Blgdata.Kihon.F_Suishin	'前面水深の標高(m)
        M_Pos = Include.Blgdata.Kihon.B_Suishin '後面水深の標高(m)
        Y_LPos(0) = Include.Blgdata.Kihon.KobaiPos(0)
        Y_LPos(1) = Include.Blgdata.Kihon.KobaiPos(1)

        ' Slope ends up as horizontal run per metre of height between the two levels: with L_Pos =
        ' -10, M_Pos = -4 and KobaiPos 5 and 17, 6 / 12 = 0.5 is inverted to 2. Equal KobaiPos
        ' values or equal levels leave Slope at 0, which the branches below treat as no slope.
        If Y_LPos(1) - Y_LPos(0) <> 0 Then
            Slope = System.Math.Abs(M_Pos - L_Pos) / (Y_LPos(1) - Y_LPos(0))
        Else
            Slope = 0
        End If
        If Slope <> 0 Then Slope = 1 / Slope

        Keisya = Pile(p5).KRow(n).Kui.Keisya
        ' Ks is the horizontal offset per unit of elevation along the pile; the inclined branch
        ' below also uses 1 / Ks.
        Ks = Math.Tan(-Keisya * PI / 180)	'杭の傾斜
        Dim Kobai_Sgn As Integer = Math.Sign(Y_LPos(1) - Y_LPos(0))

        For i = 0 To 1
            Pile(m).KRow(n).Fsk(i).X(0) = YS_y
            ' Both Fsk entries start at the pile's position, at mid-height between Jobu_Up and
            ' Jobu_Dw.
            Pile(m).KRow(n).Fsk(i).Y(0) = (TopPos + S_Pos) / 2
            ' For a vertical pile only Y(8) is set, on a line running from L_Pos at KobaiPos(0) to
            ' (L_Pos + M_Pos) / 2 at KobaiPos(1). With the numbers above and YS_y = 11, (11 - 5) /
            ' 2 / 2 - 10 = -8.5; at YS_y = 17 it gives -7, the midpoint.
            If Keisya = 0 Then
                Pile(m).KRow(n).Fsk(i).X(0) = YS_y
                If Kobai_Sgn >= 0 Then
                    If Y_LPos(0) >= YS_y Then
                        Pile(m).KRow(n).Fsk(i).Y(8) = L_Pos
                    ElseIf Y_LPos(1) <= YS_y Then
                        Pile(m).KRow(n).Fsk(i).Y(8) = (L_Pos + M_Pos) / 2
                    ElseIf Slope <> 0 Then
                        Pile(m).KRow(n).Fsk(i).Y(8) = (YS_y - Y_LPos(0)) / Slope / 2 + L_Pos
                    Else
                        Pile(m).KRow(n).Fsk(i).Y(8) = L_Pos
                    End If
                ElseIf Y_LPos(0) <= YS_y Then
                    Pile(m).KRow(n).Fsk(i).Y(8) = L_Pos
                ElseIf Y_LPos(1) >= YS_y Then
                    Pile(m).KRow(n).Fsk(i).Y(8) = (L_Pos + M_Pos) / 2
                ElseIf Slope <> 0 Then
                    Pile(m).KRow(n).Fsk(i).Y(8) = (YS_y - Y_LPos(0)) / Slope / 2 + L_Pos
                Else
                    Pile(m).KRow(n).Fsk(i).Y(8) = L_Pos
                End If
            Else
                '海底線	Y=AX+B
                If Slope <> 0 Then
                    ' The ground line Y = A X + B rises half as fast as the slope and passes
                    ' through (KobaiPos(0), L_Pos): with Slope = 2, A = 0.25 and B = -10 - 5 ×
                    ' 0.25 = -11.25, which reaches -7 at X = 17.
                    A = 1 / (2 * Slope)
                Else
                    A = 0
                End If
                B = L_Pos - Y_LPos(0) * A
                '杭	Y=KsX+Bs
                YokoK = 1 / Ks
                YokoB = Pile(m).KRow(n).Fsk(i).Y(0) - Pile(m).KRow(n).Fsk(i).X(0) * YokoK
                ' 杭先端位置Node検出(NodeX,NodeY)
                If Slope <> 0 Then
                    ' The intersection search is limited to the slope's span, here 5 to 5 + 6 × 2
                    ' = 17, or to -100 to 100 without a slope; CalTool.NodeX and NodeY are read
                    ' only when CalNode returns 1.
                    NodeNum = CalTool.CalNode(A, B, YokoK, YokoB, Y_LPos(0), _
                                                Y_LPos(0) + (M_Pos - L_Pos) * Slope)
                Else
                    NodeNum = CalTool.CalNode(A, B, YokoK, YokoB, -100, 100)
                End If

                If NodeNum = 1 Then
                    Pile(m).KRow(n).Fsk(i).X(8) = CalTool.NodeX
                    Pile(m).KRow(n).Fsk(i).Y(8) = CalTool.NodeY
                ElseIf Kobai_Sgn >= 0 Then
                    If L_Pos * Ks - Pile(m).KRow(n).Fsk(i).Y(0) * Ks + Pile(m).KRow(n).Fsk(i).X(0) <= Y_LPos(0) Then
                        Pile(m).KRow(n).Fsk(i).X(8) = L_Pos * Ks - Pile(m).KRow(n).Fsk(i).Y(0) * Ks + Pile(m).KRow(n).Fsk(i).X(0)
                        Pile(m).KRow(n).Fsk(i).Y(8) = L_Pos
                    ElseIf (M_Pos + (L_Pos - M_Pos) / 2) * Ks - Pile(m).KRow(n).Fsk(i).Y(0) * Ks + Pile(m).KRow(n).Fsk(i).X(0) >= Y_LPos(0) + (M_Pos - L_Pos) * Slope Then
                        Pile(m).KRow(n).Fsk(i).X(8) = (M_Pos + (L_Pos - M_Pos) / 2) * Ks - Pile(m).KRow(n).Fsk(i).Y(0) * Ks + Pile(m).KRow(n).Fsk(i).X(0)
                        Pile(m).KRow(n).Fsk(i).Y(8) = M_Pos + (L_Pos - M_Pos) / 2
                    End If
                ElseIf L_Pos * Ks - Pile(m).KRow(n).Fsk(i).Y(0) * Ks + Pile(m).KRow(n).Fsk(i).X(0) >= Y_LPos(0) Then
                    Pile(m).KRow(n).Fsk(i).X(8) = L_Pos * Ks - Pile(m).KRow(n).Fsk(i).Y(0) * Ks + Pile(m).KRow(n).Fsk(i).X(0)
                    Pile(m).KRow(n).Fsk(i).Y(8) = L_Pos
                ElseIf (M_Pos + (L_Pos - M_Pos) / 2) * Ks - Pile(m).KRow(n).Fsk(i).Y(0) * Ks + Pile(m).KRow(n).Fsk(i).X(0) <= Y_LPos(0) + (M_Pos - L_Pos) * Slope Then
                    Pile(m).KRow(n).Fsk(i).X(8) = (M_Pos + (L_Pos - M_Pos) / 2) * Ks - Pile(m).KRow(n).Fsk(i).Y(0) * Ks + Pile(m).KRow(n).Fsk(i).X(0)
                    Pile(m).KRow(n).Fsk(i).Y(8) = M_Pos + (L_Pos - M_Pos) / 2
                End If
            End If
        Next i
        ' Clears the flag that SetTabData_Dos sets for files without layers and enables the layer
        ' panels.
        If FrmMain.FILE_NEW_FLG = 1 Then
            Pnl_gm0402.Enabled = True
            Pnl_gm0403.Enabled = True
            FrmMain.FILE_NEW_FLG = 0
        End If
    End Sub

    ''' <summary>
    ''' The ninth character of the button name picks the mode: Btn_gm0404 gives 0, copying the
    ''' selected column to every other column, and Btn_gm0414 gives 1, copying the selected row to
    ''' every other row of that column.
    ''' </summary>
    Private Sub Btn_gm0421_Click(sender As Object, e As EventArgs) Handles Btn_gm0404.Click, Btn_gm0414.Click
        Dim btn As Button = CType(sender, Button)
        Dim Hou_Tyoku As Integer = Val(Mid(btn.Name, 9, 1))

        Title = "データのコピー"
        If Hou_Tyoku = 0 Then
            Msg = "選択している杭列での土層データを" & vbCr & _
                  "各法線平行方向杭列の土層データにコピーします" & vbCr & _
                  "よろしいですか？"
        Else
            Msg = "現在表示している土層データを" & vbCr & _
                  "法線直角方向の杭の土層データにコピーします" & vbCr & _
                  "よろしいですか？"
        End If
        If AS_MSG_BOX.AS_MSG(Msg, vbQuestion + vbYesNo, Title, Nothing) = vbYes Then

            ' The selection is re-read from both combo texts and the grid is saved first, so the
            ' source pile holds what is on screen.
            Moji = Cmb_gm0400.Text
            Moji = Mid(Moji, 9, 4)
            Moji = Trim(Moji)
            Include_Pile.KuHNum(3) = Moji

            Moji = Cmb_gm0401.Text
            Moji = Mid(Moji, 9, 4)
            Moji = Trim(Moji)
            Include_Pile.kuiNum(3) = Moji
            Get_Grid_Doso_Data(GridofDoso)

            If Hou_Tyoku = 0 Then
                ' Column copy needs at least two columns and one row; each other column's row j
                ' receives Copy_Pile_DsoData with the source column's row j as argument.
                If Include.Blgdata.Kihon.KuiCount(0) <= 1 Or Include.Blgdata.Kihon.KuiCount(1) < 1 Then
                    Return
                End If

                For i As Integer = 1 To Include.Blgdata.Kihon.KuiCount(0)
                    If i <> Include_Pile.KuHNum(3) Then
                        For j As Integer = 1 To Include.Blgdata.Kihon.KuiCount(1)
                            Pile(i).KRow(j).Copy_Pile_DsoData(Pile(Include_Pile.KuHNum(3)).KRow(j))
                        Next
                    End If
                Next
            Else
                ' Row copy needs at least two rows and a source with at least one layer.
                If Include.Blgdata.Kihon.KuiCount(1) <= 1 OrElse Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.Np <= 0 Then
                    Exit Sub
                End If

                For j As Integer = 1 To Include.Blgdata.Kihon.KuiCount(1)
                    If j <> Include_Pile.kuiNum(3) Then
                        Pile(Include_Pile.KuHNum(3)).KRow(j).Copy_Pile_DsoData(Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)))
                    End If
                Next j
            End If
        End If

    End Sub

    Private Sub Txt_gm_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Txt_gm0400.MouseDown, Txt_gm0401.MouseDown, Txt_gm0402.MouseDown

        Dim txt As TextBox = CType(sender, TextBox)

        ' Each click toggles MD_TXT_SEL_FLG and selects all text only when it becomes True. Enter
        ' and Leave reset it to False, so the first click after entering selects everything and
        ' the next click places the caret normally.
        If Not Include.MD_TXT_SEL_FLG Then
            Include.MD_TXT_SEL_FLG = True
        Else
            Include.MD_TXT_SEL_FLG = False
        End If

        If Include.MD_TXT_SEL_FLG Then
            txt.SelectAll()
        End If

    End Sub

    Private Sub Txt_gm_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm0400.Enter, Txt_gm0401.Enter, Txt_gm0402.Enter

        Dim pl_num(1) As Integer
        Dim No As Integer
        Dim p3_num As Integer

        Dim Txt As TextBox = CType(sender, TextBox)

        ' For Txt_gm0401, characters 9 and 10 give p3_num = 1 and characters 7 and 8 give No = 4;
        ' these names have ten characters, so the A/B suffix branch does not apply to them.
        p3_num = Val(Mid(Txt.Name, 9, 2))
        No = Val(Mid(Txt.Name, 7, 2))
        If Len(Txt.Name) = 11 Then
            If Mid(Txt.Name, 11, 1) = "A" Then
                p3_num += 100
            ElseIf Mid(Txt.Name, 11, 1) = "B" Then
                p3_num += 200
            End If
        End If


        Include.MD_TXT_SEL_FLG = False

        Msg_Lst.Set_Type_Number(sender)
        ' The status label shows the message chosen by No and p3_num.
        ToolStripStatusLabel1.Text = Msg_Lst.Disp_Msg(No, 0, p3_num)

    End Sub

    Private Sub Txt_gm_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm0400.Leave, Txt_gm0401.Leave, Txt_gm0402.Leave

        Dim Txt As TextBox = CType(sender, TextBox)
        Dim Num As Integer
        Dim No As Integer
        Dim p3_num As Integer

        Num = CInt(Mid(Txt.Name, 8, 3))
        No = Int(Num / 100)
        p3_num = Num - No * 100

        Include.MD_TXT_SEL_FLG = False

        Leave_Txt_gm04(Txt)

    End Sub

    Private Sub Leave_Txt_gm04(ByVal Txt As TextBox)
        ' Val followed by Format keeps one decimal: "12.34" becomes "12.3" and non-numeric text
        ' becomes "0.0".
        Txt.Text = Format(Val(Txt.Text), "#0.0")
    End Sub

    ''' <summary>
    ''' Every finished cell edit writes the whole grid back to the model, recounting Np, before the
    ''' display is redrawn.
    ''' </summary>
    Private Sub GridofDoso_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofDoso.CellEndEdit
        Get_Grid_Doso_Data(GridofDoso)
        Try
            If FrmMain.MenuItem_Dsp_Moshiki.Checked = True Then
                Call FrmMain.frmDsp_Show(True, True)
                If Include.sw_KntPos <> 0 Then
                    Call frmMSK.Get_Wellerex_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index, -1, -1)
                End If
            End If
        Catch ex As Exception
        End Try


    End Sub

    Private Sub Bt_Help0000_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Help0400.Click
        Dim btn As Button = CType(sender, Button)
        ' For Bt_Help0400, characters 8 and 9 give Num = 4; the name has only ten characters, so
        ' Mid from position 11 is empty and Idx is 0.
        Dim Num As Integer = Val(Mid(btn.Name, 8, 2))
        Dim Idx As Integer = Val(Mid(btn.Name, 11, 1))

        ' Starts the help program with the HlpNm entry for this topic as its argument.
        System.Diagnostics.Process.Start(Msg_Lst.HlpEXE, Msg_Lst.HlpNm(Num, Idx))
    End Sub
End Class
