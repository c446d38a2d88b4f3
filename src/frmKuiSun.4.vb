' A form for viewing and editing the parameters of the pile in row Pil_Ret. On load, Pil_Tab (0 to
' 3) picks one of four group boxes, which are pile dimensions, reinforcement, pile head and direct
' input. Each row of the matching Pile entry is copied into PKui, and the controls are filled and
' the drawing is made. Error highlights are then reapplied from Er_Col, Er_Row and Er_Flg when the
' flag set through Get_Dictionary_Event_*_Flg matches. Two grids, for filler (Juten) and joints
' (Tgt), each have a layout routine, a fill routine that reads Pile(KuHNum(0)).KRow(Pil_Ret) and a
' read-back routine that writes to row p. Set_Grid_Tgt_Data with Bsw True uses Cmb_Data_Kei and
' Cmb_Data_Ats, which Set_Grid_Tgt builds, so Set_Grid_Tgt must run first.
Partial Public Class frmKuiSun
    Inherits System.Windows.Forms.Form

    Private AMj(1) As String

    ''' <summary>
    ''' Error-highlight helpers, one for plain controls (cde) and one for grids (cge). Load reads
    ''' their Err_Ocr_Flg to decide whether to reapply a highlight.
    ''' </summary>
    Private cde As New Dictionary_Event_Custom
    Private cge As New Dictionary_Event_CGrid

    Private Sub frmKuiSun_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call Custom_Opt.AddHandlerToRadioButtons(Me)

        cde.Register_ClearBackColor()
        cge.Register_ClearBackColor()

        Dim i As Integer

        ' These are scale factors for the designed size. Width 545 × 16/12 ≈ 726.67 becomes 727
        ' when assigned to the Integer property, and height 576 × 15/12 = 720 exactly.
        Const BAI = 16 / 12
        Const BAI2 = 15 / 12

        Me.Width = 545 * BAI

        Me.Height = 576 * BAI2

        Label12.Visible = False
        Txt_gm24.Enabled = False
        Txt_gm24.Visible = False

        Call Set_Cmb_gm40()

        ' Every box is hidden and disabled first, so only the one chosen by Pil_Tab ends up shown.
        ' The loop covers indices 0 to 3, so Pil_Tab is expected in that range.
        For i = 0 To 3
            Gpb_gm(i).Visible = False
            Gpb_gm(i).Enabled = False
        Next i

        ToolStripStatusLabel1.Text = ""

        Gpb_gm(CInt(Pil_Tab)).Visible = True
        Gpb_gm(CInt(Pil_Tab)).Enabled = True

        Select Case Pil_Tab

            Case 0 '諸元
                Gpb_gm05.Visible = True
                Gpb_gm10.Visible = True
                Gpb_gm12.Visible = False

                Chk_gm02.Visible = True

                Text = "杭寸法諸元 - 法線直角方向" & Pil_Ret & "列目"

                ' Copies every row, using one-based indices up to KuiCount(1), from the dimension
                ' entry Pile(KuHNum(0)) into PKui. The other tabs use KuHNum(1) and KuHNum(5) for
                ' their own entries.
                For i = 1 To Blgdata.Kihon.KuiCount(1)

                    PKui(i).Copy_Pile_KuiData(Pile(KuHNum(0)).KRow(i))

                Next i

                Call Set_KuiSun_Data()
                Call Set_Grid_Juten_Data(GridofJuten)

                Call DrawKuiSun(Pic_bm, Pic_gm)

                Call Set_Grid_Tgt_Data(GridofTgt, Chk_gm00.Checked)

                ' This overrides the visibility set just above, so KUITGTFLG alone decides whether
                ' Chk_gm02 shows on this tab.
                If KUITGTFLG = 0 Then
                    Chk_gm02.Visible = False
                Else
                    Chk_gm02.Visible = True
                End If

                ' Enabling follows an option button on FrmM_KuiSun, not a control of this form.
                Gpb_gm13.Enabled = FrmM_KuiSun.Opt_gm0107.Checked

                ' Flag value 1 marks a dimension error. A highlight is applied only when the
                ' recorded error column and row are the entry and row being shown, and Er_Flg
                ' codes 1 to 5 each pick one named control.
                If cde.Err_Ocr_Flg = 1 Then

                    If KuHNum(0) = Er_Col And Pil_Ret = Er_Row Then

                        Select Case Er_Flg
                            Case 1
                                '杭長
                                cde.HighlightError("杭長")
                            Case 2
                                '杭径
                                cde.HighlightError("杭径")
                            Case 3
                                '肉厚1
                                cde.HighlightError("肉厚1")
                            Case 4
                                '上杭長さ
                                cde.HighlightError("上杭長さ")
                            Case 5
                                '肉厚2
                                cde.HighlightError("肉厚2")
                        End Select

                    End If
                End If

                If cge.Err_Ocr_Flg = 1 Then

                    If KuHNum(0) = Er_Col And Pil_Ret = Er_Row Then
                        ' Grid errors are coded as 500 plus an offset. For example, Er_Flg 502
                        ' gives nj = 2, which is passed with the column key "上限位置" to the filler
                        ' grid's highlight routine.
                        If Er_Flg >= 500 Then
                            Dim nj As Integer = Er_Flg - 500
                            cge.Get_Highlight_Grid_Error("充填材", "上限位置", nj, 0, 0)
                            cge.HighlightGridErrorBackColor("充填材")
                        End If
                    End If
                End If

            Case 1 '補強
                Gpb_gm05.Visible = False
                Gpb_gm10.Visible = False
                Gpb_gm12.Visible = False
                Chk_gm02.Visible = False

                Text = "杭補強諸元 - 法線直角方向" & Pil_Ret & "列目"

                For i = 1 To Blgdata.Kihon.KuiCount(1)

                    PKui(i).Copy_Pile_HkyData(Pile(KuHNum(1)).KRow(i))

                Next i

                Call Set_KuiHky_Data()

                Call DrawKuiHky(Pic_bm, Pic_gm)

                ' Reinforcement errors use flag value 2 and codes 6 to 9, checked against
                ' KuHNum(1) rather than KuHNum(0).
                If cde.Err_Ocr_Flg = 2 Then

                    If KuHNum(1) = Er_Col And Pil_Ret = Er_Row Then

                        Select Case Er_Flg
                            Case 6
                                ' For code 6 the control to mark depends on sw_Hokyo: 1 selects
                                ' "コンクリート厚" and 2 selects "鋼板厚". Any other value marks nothing.
                                If Pile(KuHNum(1)).KRow(Pil_Ret).Hky.sw_Hokyo = 1 Then

                                    cde.HighlightError("コンクリート厚")
                                    Exit Sub

                                ElseIf Pile(KuHNum(1)).KRow(Pil_Ret).Hky.sw_Hokyo = 2 Then

                                    cde.HighlightError("鋼板厚")
                                    Exit Sub

                                End If
                            Case 7
                                '補強位置上限
                                cde.HighlightError("補強位置上限")
                            Case 8
                                '補強位置下限
                                cde.HighlightError("補強位置下限")
                            Case 9
                                '補強位置
                                cde.HighlightError("補強位置")
                        End Select

                    End If
                End If

            Case 2 '杭頭部

                Gpb_gm05.Visible = False
                Gpb_gm10.Visible = False
                Gpb_gm12.Visible = False
                Chk_gm02.Visible = False

                Text = "杭頭部諸元 - 法線直角方向" & Pil_Ret & "列目"

                For i = 1 To Blgdata.Kihon.KuiCount(1)

                    PKui(i).Copy_Pile_TobData(Pile(KuHNum(5)).KRow(i))

                Next i

                Call Set_KuiTob_Data()

                Call DrawKuiTob(Pic_bm, Pic_gm)
                Call Set_KuiTob_Enabled()

                If cde.Err_Ocr_Flg = 2 Then

                End If

            ' The direct-input tab copies no pile rows and draws nothing; it only fills its own
            ' controls.
            Case 3 '寸法直接入力

                Gpb_gm05.Visible = False
                Gpb_gm10.Visible = False
                Gpb_gm12.Visible = True

                Chk_gm02.Visible = False

                Text = "杭寸法諸元(直接入力) - 法線直角方向" & Pil_Ret & "列目"

                Call Set_KuiSgnKKS_Data()


        End Select

    End Sub

    ''' <summary>
    ''' Load reads this flag only once, so it affects highlighting only if it is set before the form
    ''' loads.
    ''' </summary>
    Public Sub Get_Dictionary_Event_Custom_Flg(n As Integer)

        cde.Err_Ocr_Flg = n

    End Sub

    Public Sub Get_Dictionary_Event_CGrid_Flg(n As Integer)

        cge.Err_Ocr_Flg = n

    End Sub

    ''' <summary>
    ''' InitializeComponent must run first because Set_Control works on the controls it creates.
    ''' </summary>
    Public Sub New()

        InitializeComponent()
        Call Set_Control()

    End Sub

    ''' <summary>
    ''' Lists every row except the current one. CpLst maps each combo index back to its row number:
    ''' with KuiCount(1) = 3 and Pil_Ret = 2, the items are rows 1 and 3, so CpLst(0) = 1 and
    ''' CpLst(1) = 3. With a single row the combo stays empty and no index is selected.
    ''' </summary>
    Private Sub Set_Cmb_KuiList()

        Dim i As Integer, ctr As Integer

        Cmb_gm04.Items.Clear()
        ReDim CpLst(Blgdata.Kihon.KuiCount(1))

        ctr = 0

        For i = 1 To Blgdata.Kihon.KuiCount(1)
            If i <> Pil_Ret Then
                Cmb_gm04.Items.Add("法線直角方向　杭  " & i & "列目")
                CpLst(ctr) = i
                ctr += 1
            End If
        Next i

        If Cmb_gm04.Items.Count <> 0 Then Cmb_gm04.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Sets up the two-column filler grid: column 0 holds an elevation as text and column 1 is a
    ''' combo with two choices, so 10 fixed rows is the most entries the grid can hold.
    ''' </summary>
    Private Sub Set_Grid_Juten(Grid As AEC_GRID)

        'グリッドは内部に空きろうを作らないこと
        '最下部行でも下線は引くこと

        Grid.AEC_LineMenuFlag = True

        '行数及び列数設定
        Grid.Set_GridofRowCount_TxtAll(2)
        Grid.Set_GridofCol_ComboBox(1, "充填無|充填有", 0)


        '行及び列の大きさ変更不可
        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing

        'セル内の文字位置設定
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        'タブストップ設定
        Grid.StandardTab = True

        Dim i As Integer

        ' rwh and chh start from the header sizes the grid has before they are changed to 63 and
        ' 24 below.
        Dim rwh As Single = Grid.RowHeadersWidth + 0
        Dim chh As Single = Grid.ColumnHeadersHeight + 0

        Grid.RowHeadersWidth = 63
        Grid.ColumnHeadersHeight = 24

        Grid.RowCount = 10

        ' Each column is 100 wide, so the grid width comes to the starting header width + 200 +
        ' 17.
        For i = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).Width = 100
            rwh += Grid.Columns(i).Width
        Next i

        Grid.Columns(0).DefaultCellStyle.Font = moFnt

        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
        Next i

        ' Only three rows of height 21 fit in the visible height (chh + 63); the remaining rows
        ' scroll.
        chh += Grid.Rows(0).Height * 3

        Grid.BorderStyle = BorderStyle.None

        Grid.Width = rwh + 17

        Grid.Height = chh

        Grid.AEC_HelpMsgTxt(0, 0) = "充填材の上限標高を入力します"
        Grid.AEC_HelpMsgTxt(1, 0) = "充填材の有無を指定します"

        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True

        Grid.Columns(0).HeaderText = "上限位置 (m)"
        Grid.Columns(1).HeaderText = "充填の有無"

        ' These DataPropertyName values match the column keys that the error-highlight helper is
        ' given, such as "上限位置".
        Grid.Columns(0).DataPropertyName = "上限位置"
        Grid.Columns(1).DataPropertyName = "充填の有無"


        Grid.Set_KetaMoji(0, "##0.000", True)

        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True

        ' Any exception raised while moving the current cell is swallowed so that setup continues.
        Try
            Grid.CurrentCell = Grid.Item(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Fills the first Jtn_N rows from the current pile row: the elevation to three decimals, and a
    ''' Jtn_Hnti value of 0 shown as "充填無" with anything else shown as "充填有". Jtn_N is assumed not
    ''' to exceed the 10 grid rows.
    ''' </summary>
    Private Sub Set_Grid_Juten_Data(Grid As AEC_GRID)

        Dim i As Integer

        For i = 0 To Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Jtn_N - 1

            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
            Grid.Rows(i).Cells(0).Value = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.JtnHyoko(i), "##0.000")

            If Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Jtn_Hnti(i) = 0 Then
                Grid.Rows(i).Cells(1).Value = "充填無"
            Else
                Grid.Rows(i).Cells(1).Value = "充填有"
            End If

        Next i

        ' The leftover rows are blanked so stale values from an earlier pile cannot be read back
        ' by Get_Grid_Juten_Data.
        For i = Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Jtn_N To Grid.Rows.Count - 1

            Grid.Rows(i).HeaderCell.Value = ""
            Grid.Rows(i).Cells(0).Value = ""
            Grid.Rows(i).Cells(1).Value = ""

        Next i

        Grid.AEC_RowCount = Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Jtn_N
        Grid.Dsp_Grid_IdxC = 0
        Grid.Dsp_Grid_IdxR = 0

        Grid.HighlightGridErrorBackColor()

    End Sub

    ''' <summary>
    ''' Counts complete rows from the top and stops at the first row missing either value, so
    ''' entries below a gap are dropped. If rows 0 and 1 are filled, row 2 is blank and row 3 is
    ''' filled, Jtn_N becomes 2. The result is stored in row p, not Pil_Ret.
    ''' </summary>
    Private Sub Get_Grid_Juten_Data(Grid As AEC_GRID, p As Integer)

        Dim i As Integer
        Dim ctr As Integer

        ctr = 0

        For i = 0 To Grid.Rows.Count - 1

            If Not (Grid.Rows(i).Cells(0).Value <> "" And Grid.Rows(i).Cells(1).Value <> "") Then Exit For
            ctr += 1

        Next i

        Pile(KuHNum(0)).KRow(p).Kui.Jtn_N = ctr

        For i = 0 To Pile(KuHNum(0)).KRow(p).Kui.Jtn_N - 1

            ' Val reads the leading number of the text, so text that is not numeric is stored as
            ' 0.
            Pile(KuHNum(0)).KRow(p).Kui.JtnHyoko(i) = Val(Grid.Rows(i).Cells(0).Value)

            ' Any text other than "充填無" is stored as 1.
            If Grid.Rows(i).Cells(1).Value = "充填無" Then
                Pile(KuHNum(0)).KRow(p).Kui.Jtn_Hnti(i) = 0
            Else
                Pile(KuHNum(0)).KRow(p).Kui.Jtn_Hnti(i) = 1
            End If

        Next i

    End Sub

    ''' <summary>
    ''' Sets up the seven-column joint grid. Columns 1 and 3 take diameter and thickness as free
    ''' text, while columns 2 and 4 offer the same values as disabled combos. Column 5 lists the
    ''' materials, with two choices when KUI_S_FLG is 0 and four otherwise.
    ''' </summary>
    Private Sub Set_Grid_Tgt(Grid As AEC_GRID)

        'グリッドは内部に空きろうを作らないこと
        '最下部行でも下線は引くこと

        Grid.AEC_LineMenuFlag = True

        '行数及び列数設定
        Grid.Set_GridofRowCount_TxtAll(7)
        If KUI_S_FLG = 0 Then
            Grid.Set_GridofCol_ComboBox(5, "SKK400|SKK490", 0)
        Else
            Grid.Set_GridofCol_ComboBox(5, "SKK400|SKK490|SM490Y相当|SM570相当", 0)
        End If

        Dim i As Integer

        Cmb_Data_Kei = New BindingSource()
        Call Set_Cmb_Kuikei(Cmb_Data_Kei)

        Grid.Set_GridofCol_DisabledComboBox(2, Cmb_Data_Kei, 0)

        ' One thickness list is built per diameter entry, indexed the same as Cmb_Data_Kei and
        ' taken from Blgdata.Kt_Kui(i).Kuikei. Column 4 starts on the first list, and
        ' Set_Grid_Tgt_Data rebinds it row by row.
        ReDim Cmb_Data_Ats(Cmb_Data_Kei.Count - 1)

        For i = 0 To Cmb_Data_Kei.Count - 1

            Cmb_Data_Ats(i) = New BindingSource()
            Call Set_Cmb_Atsusa(Cmb_Data_Ats(i), Blgdata.Kt_Kui(i).Kuikei)

        Next

        Grid.Set_GridofCol_DisabledComboBox(4, Cmb_Data_Ats(0), 0)

        Grid.Font = moFnt

        '行及び列の大きさ変更不可
        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing

        'セル内の文字位置設定
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        'タブストップ設定
        Grid.StandardTab = True

        Dim rwh As Single = Grid.RowHeadersWidth
        Dim chh As Single = Grid.ColumnHeadersHeight

        Grid.RowHeadersWidth = 92
        Grid.ColumnHeadersHeight = 24

        ' The starting values are replaced by the new header sizes, so the width sum starts from
        ' 92.
        rwh = Grid.RowHeadersWidth + 0
        chh = Grid.ColumnHeadersHeight + 0

        Grid.RowCount = 10

        For i = 0 To Grid.ColumnCount - 1

            Grid.Columns(i).DefaultCellStyle.Font = moFnt

            Select Case i
                Case 0
                    Grid.Columns(i).Width = 100
                Case 1 To 4
                    Grid.Columns(i).Width = 100
                Case 5
                    Grid.Columns(i).Width = 100
                Case 6
                    Grid.Columns(i).Width = 120
            End Select

            rwh += Grid.Columns(i).Width
        Next i

        ' The width is 92 + (6 × 100 + 120) = 812, less 200 gives 612, and the grid becomes 629
        ' wide. The height is 24 + 63 = 87.
        rwh -= Grid.Columns(1).Width * 2

        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
        Next i

        chh += Grid.Rows(0).Height * 3

        Grid.BorderStyle = BorderStyle.None

        Grid.Width = rwh + 17

        Grid.Height = chh

        Grid.AEC_HelpMsgTxt(0, 0) = "継手位置の標高を入力します"
        Grid.AEC_HelpMsgTxt(1, 0) = "継手位置以降の杭径を入力します"
        Grid.AEC_HelpMsgTxt(2, 0) = "継手位置以降の杭径を入力します"
        Grid.AEC_HelpMsgTxt(3, 0) = "継手位置以降の杭厚さを入力します"
        Grid.AEC_HelpMsgTxt(4, 0) = "継手位置以降の杭厚さを入力します"
        Grid.AEC_HelpMsgTxt(5, 0) = "継手位置以降の鋼材の材質を指定します"
        Grid.AEC_HelpMsgTxt(6, 0) = "継手位置低減率を入力します"

        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True

        Grid.Columns(0).HeaderText = "継手位置(m)"
        Grid.Columns(1).HeaderText = "杭径(mm)"
        Grid.Columns(2).HeaderText = "杭径(mm)"
        Grid.Columns(3).HeaderText = "杭厚さ(mm)"
        Grid.Columns(4).HeaderText = "杭厚さ(mm)"
        Grid.Columns(5).HeaderText = "杭種"
        Grid.Columns(6).HeaderText = "低減率(%)"

        Grid.Set_KetaMoji(0, "##0.000", True)
        Grid.Set_KetaMoji(1, "##0.0", True)
        Grid.Set_KetaMoji(3, "##0.0", True)
        Grid.Set_KetaMoji(6, "##0.0", True)

        Grid.Set_CellTVal(4, 2, "")

        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True


        Try
            Grid.CurrentCell = Grid.Item(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Fills one row per joint up to Tgt_N, always writing diameter and thickness as text in
    ''' columns 1 and 3. When Bsw is True it also selects matching combo entries in columns 2 and 4.
    ''' Tgt_Kuis(i) is used as an index into the material list, so it must be below that list's
    ''' count (2 or 4).
    ''' </summary>
    Private Sub Set_Grid_Tgt_Data(Grid As AEC_GRID, Bsw As Boolean)

        Dim i As Integer, j As Integer, k As Integer
        Dim BSr As DataGridViewComboBoxColumn
        Dim ks2 As Double
        Dim at2 As Double

        For i = 0 To Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Tgt_N - 1

            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
            Grid.Rows(i).Cells(0).Value = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Tgt_Hyok(i), "##0.000")

            ks2 = Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Tgt_Kuik(i)
            at2 = Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Tgt_Atsu(i)

            Grid.Rows(i).Cells(1).Value = Format(ks2, "###0.0")
            Grid.Rows(i).Cells(3).Value = Format(at2, "###0.0")

            If Bsw = True Then

                For j = 0 To Cmb_Data_Kei.Count - 1

                    ' When no entry matches, the For loop leaves j equal to Count, which the
                    ' following test relies on.
                    If ks2 = Val(Cmb_Data_Kei(j)) Then Exit For

                Next

                If j < Cmb_Data_Kei.Count Then

                    Grid.Rows(i).Cells(2).Value = Cmb_Data_Kei(j)

                Else

                    ' An unknown diameter, such as a value missing from Cmb_Data_Kei, falls back
                    ' to the first diameter and to that diameter's thickness list.
                    j = 0
                    Grid.Rows(i).Cells(2).Value = Cmb_Data_Kei(j)

                End If

                ' Each row gets the thickness list of its own diameter, so the lookup below
                ' searches the list that was just bound.
                Grid.Set_GridofCell_DisabledComboBox(4, i, Cmb_Data_Ats(j), 0)

                For k = 0 To Cmb_Data_Ats(j).Count - 1

                    If at2 = Val(Cmb_Data_Ats(j)(k)) Then Exit For

                Next k

                If k < Cmb_Data_Ats(j).Count Then

                    Grid.Rows(i).Cells(4).Value = Cmb_Data_Ats(j)(k)

                Else

                    ' A thickness not found in the list falls back to the first thickness for that
                    ' diameter.
                    Grid.Rows(i).Cells(4).Value = Cmb_Data_Ats(j)(0)

                End If

            End If

            If TypeOf (Grid.Columns(5)) Is DataGridViewComboBoxColumn Then

                BSr = CType(Grid.Columns(5), DataGridViewComboBoxColumn)
                Dim c As BindingSource = BSr.DataSource
                Grid.Rows(i).Cells(5).Value = c.List(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Tgt_Kuis(i))

            End If

            Grid.Rows(i).Cells(6).Value = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Tgt_Tegn(i), "##0.0")

        Next

        ' Rows after the last joint are cleared in every column so that read-back stops at them.
        For i = Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Tgt_N To Grid.RowCount - 1

            Grid.Rows(i).HeaderCell.Value = " "

            For j = 0 To Grid.ColumnCount - 1
                Grid.Rows(i).Cells(j).Value = ""
            Next

        Next


        Grid.Set_GridofCellEditData()

        Grid.ClearSelection()

        Try
            Grid.CurrentCell = Grid.Item(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try

        Grid.AEC_RowCount = Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Tgt_N


    End Sub

    ''' <summary>
    ''' Reads the joint grid back into row p, counting rows from the top until the first incomplete
    ''' one. A row is complete when elevation, material and reduction are filled, plus the combo
    ''' pair when Bsw is True or the text pair when it is False.
    ''' </summary>
    Private Sub Get_Grid_Tgt_Data(Grid As AEC_GRID, p As Integer, Bsw As Boolean)

        Dim i As Integer
        Dim j As Integer
        Dim ctr As Integer
        Dim BSr As DataGridViewComboBoxColumn
        Dim at2 As BindingSource


        ctr = 0

        ' EndEdit commits a cell still being edited, so its typed value is included in the checks
        ' below.
        Grid.EndEdit()

        For i = 0 To Grid.RowCount - 1

            If Not (Grid.Rows(i).Cells(0).Value <> "" _
                And ((Bsw = True And Grid.Rows(i).Cells(2).Value <> "" And Grid.Rows(i).Cells(4).Value <> "") Or _
                     (Bsw = False And Grid.Rows(i).Cells(1).Value <> "" And Grid.Rows(i).Cells(3).Value <> "")) _
                And Grid.Rows(i).Cells(5).Value <> "" And Grid.Rows(i).Cells(6).Value <> "") Then Exit For
            ctr += 1

        Next i

        If ctr <> Pile(KuHNum(0)).KRow(p).Kui.Tgt_N Then Pile(KuHNum(0)).KRow(p).Kui.Tgt_N = ctr

        For i = 0 To Pile(KuHNum(0)).KRow(p).Kui.Tgt_N - 1

            Pile(KuHNum(0)).KRow(p).Kui.Tgt_Hyok(i) = Val(Grid.Rows(i).Cells(0).Value)
            Pile(KuHNum(0)).KRow(p).Kui.Tgt_Kuik(i) = Val(Grid.Rows(i).Cells(1).Value)
            Pile(KuHNum(0)).KRow(p).Kui.Tgt_Atsu(i) = Val(Grid.Rows(i).Cells(3).Value)

            ' The text columns are always read first; when Bsw is True, the combo values overwrite
            ' them.
            If Bsw = True Then
                Pile(KuHNum(0)).KRow(p).Kui.Tgt_Kuik(i) = Val(Grid.Rows(i).Cells(2).Value)
                Pile(KuHNum(0)).KRow(p).Kui.Tgt_Atsu(i) = Val(Grid.Rows(i).Cells(4).Value)

            End If

            If TypeOf (Grid.Columns(5)) Is DataGridViewComboBoxColumn Then

                BSr = CType(Grid.Columns(5), DataGridViewComboBoxColumn)
                at2 = BSr.DataSource

                ' The stored material is the position of the matching entry in the column's list.
                ' If nothing matches, Tgt_Kuis(i) keeps its earlier value.
                For j = 0 To at2.Count - 1
                    If Grid.Rows(i).Cells(5).Value = at2.List(j) Then
                        Pile(KuHNum(0)).KRow(p).Kui.Tgt_Kuis(i) = j
                        Exit For
                    End If

                Next j

            End If

            ' Val reads the leading number of the reduction text, so text that is not numeric is
            ' stored as 0.
            Pile(KuHNum(0)).KRow(p).Kui.Tgt_Tegn(i) = Val(Grid.Rows(i).Cells(6).Value)

        Next i

    End Sub

End Class
