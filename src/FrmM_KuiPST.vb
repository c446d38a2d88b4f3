' Provides the data-entry page for the strut segments of a pile, kept in KST.PST(PSTNum(0)).Stt,
' where segment n sits at Stt(n) and is shown on grid row n - 1. GridofPSTList lists every segment
' field, GridofPSTList_fv shows only the first four columns and picks a segment, and GridofFsk30
' edits the corrosion rows (Fsk) of the picked segment, whose number is held in the shared STNF.
' Set_Control_PST must lay out the grids before SetTabData_PST fills them; GetTabData_PST writes
' the option buttons and corrosion grid back, and ChkTabData_PST compares KST with CST. Add, edit,
' delete, copy and paste handlers change the segment array, open frmKuiPST or redraw the grids.
Imports System.Math
''' <summary>
''' Pile Design データ入力：調査・設計
''' </summary>
''' <remarks></remarks>
Public Class FrmM_KuiPST
    ''' <summary>
    ''' Set to 1 by the add, edit and double-click handlers and to 0 by delete, copy, paste and the
    ''' right-click handler; the shown code reads it only in the double-click handler.
    ''' </summary>
    Dim CTM_FLG As Integer
    ''' <summary>
    ''' Starts at 0 and becomes 1 after the first copy; nothing shown resets it, so the paste menu
    ''' stays available from then on whenever there is room.
    ''' </summary>
    Private CPSTFLG As Integer
    ''' <summary>
    ''' Receives the corrosion grid's help messages; Set_Grid_Fsk_PST reads it, so it must be
    ''' assigned before Set_Control_PST runs.
    ''' </summary>
    Public ToolStripStatusLabel1 As ToolStripStatusLabel

    Private Sub FrmM_KuiPST_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' 杭変形断面性能入力（杭meuu）処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Set_Control_PST()
        ' The group box is shown only when PST_SKN is nonzero.
        If PST_SKN = 0 Then
            Gpb_gm0300.Visible = False
        Else
            Gpb_gm0300.Visible = True
        End If

        '杭変形断面性能入力データ設定
        Set_Grid_PSTList(GridofPSTList, 0)
        ' sw = 0 builds the full list grid with all eleven columns, and sw = 1 builds the narrow
        ' selector grid that keeps only columns 0–3.
        Set_Grid_PSTList(GridofPSTList_fv, 1)


        ' Index 1 labels the corrosion grid's column 2 as corrosion rate and keeps the
        ' protection-method column visible.
        Set_Grid_Fsk_PST(GridofFsk30, 1)

        Lbl_gm0300.Text = ""
        Lbl_gm0301.Text = ""
    End Sub

    ''' <summary>
    ''' 杭変形間隔計算　トランザクションデータとタブデータのチェック処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ChkTabData_PST() As Integer
        ' Returns 0 when KST and CST match and -1 otherwise. Only a length mismatch returns at
        ' once; otherwise every pile is checked and any difference leaves -1 in place.
        ChkTabData_PST = 0

        '杭変形間隔データ数のチェック
        If KST.PST.Length <> CST.PST.Length Then
            ChkTabData_PST = -1
            Exit Function
        End If
        '杭変形間隔データのチェック
        For ii As Integer = 1 To Blgdata.Kihon.KuiCount(0)
            ' Piles are compared from index 1 to KuiCount(0). When the segment counts differ, the
            ' segment fields of that pile are not compared.
            If KST.PST(ii).Num <> CST.PST(ii).Num Then
                ChkTabData_PST = -1
            Else
                For jj As Integer = 1 To KST.PST(ii).Num
                    If KST.PST(ii).Stt(jj).Kei <> CST.PST(ii).Stt(jj).Kei Then ChkTabData_PST = -1
                    If KST.PST(ii).Stt(jj).Atsu <> CST.PST(ii).Stt(jj).Atsu Then ChkTabData_PST = -1
                    If KST.PST(ii).Stt(jj).Kzi <> CST.PST(ii).Stt(jj).Kzi Then ChkTabData_PST = -1
                    If KST.PST(ii).Stt(jj).ktlog <> CST.PST(ii).Stt(jj).ktlog Then ChkTabData_PST = -1

                    For yy As Integer = 0 To 1
                        If KST.PST(ii).Stt(jj).Kui_Nb(yy) <> CST.PST(ii).Stt(jj).Kui_Nb(yy) Then ChkTabData_PST = -1
                        If KST.PST(ii).Stt(jj).P_Hyko(yy) <> CST.PST(ii).Stt(jj).P_Hyko(yy) Then ChkTabData_PST = -1
                        If KST.PST(ii).Stt(jj).P_KtgJ(yy) <> CST.PST(ii).Stt(jj).P_KtgJ(yy) Then ChkTabData_PST = -1
                    Next
                    For nn As Integer = 0 To 1
                        If KST.PST(ii).Stt(jj).Sykn(nn).FLG <> CST.PST(ii).Stt(jj).Sykn(nn).FLG Then ChkTabData_PST = -1
                        If KST.PST(ii).Stt(jj).Sykn(nn).Kei <> CST.PST(ii).Stt(jj).Sykn(nn).Kei Then ChkTabData_PST = -1
                        If KST.PST(ii).Stt(jj).Sykn(nn).Atsu <> CST.PST(ii).Stt(jj).Sykn(nn).Atsu Then ChkTabData_PST = -1
                        For mm As Integer = 0 To 1
                            If KST.PST(ii).Stt(jj).Sykn(nn).P_Hyko(mm) <> CST.PST(ii).Stt(jj).Sykn(nn).P_Hyko(mm) Then ChkTabData_PST = -1
                        Next
                    Next
                    For kk As Integer = 0 To 2
                        If KST.PST(ii).Stt(jj).E(kk) <> CST.PST(ii).Stt(jj).E(kk) Then ChkTabData_PST = -1
                        If KST.PST(ii).Stt(jj).W(kk) <> CST.PST(ii).Stt(jj).W(kk) Then ChkTabData_PST = -1
                    Next
                    ' Corrosion values are real numbers, so they count as different only when they
                    ' differ by 0.001 or more. For example, 1.0004 against 1.0 counts as equal,
                    ' while 1.002 against 1.0 does not.
                    If KST.PST(ii).Stt(jj).Fsk.Np <> CST.PST(ii).Stt(jj).Fsk.Np Then
                        ChkTabData_PST = -1
                    Else
                        For kk As Integer = 0 To KST.PST(ii).Stt(jj).Fsk.Np - 1
                            If Math.Abs(KST.PST(ii).Stt(jj).Fsk.LvSW(kk) - CST.PST(ii).Stt(jj).Fsk.LvSW(kk)) >= 0.001 Then ChkTabData_PST = -1
                            If Math.Abs(KST.PST(ii).Stt(jj).Fsk.LvHe(kk) - CST.PST(ii).Stt(jj).Fsk.LvHe(kk)) >= 0.001 Then ChkTabData_PST = -1
                            If Math.Abs(KST.PST(ii).Stt(jj).Fsk.DVal(kk) - CST.PST(ii).Stt(jj).Fsk.DVal(kk)) >= 0.001 Then ChkTabData_PST = -1
                            If Math.Abs(KST.PST(ii).Stt(jj).Fsk.Bosk(kk) - CST.PST(ii).Stt(jj).Fsk.Bosk(kk)) >= 0.001 Then ChkTabData_PST = -1
                        Next
                    End If
                Next
            End If
        Next
    End Function

    ''' <summary>
    ''' アクティブシートのデータをトランザクションに保持する
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub GetTabData_PST()
        ' The option buttons are saved first. Then the corrosion grid is stored into the selected
        ' segment, but only if STNF still points inside Stt, which a delete may have shortened.
        Get_PST_SKN()
        If STNF <> 0 AndAlso STNF <= KST.PST(PSTNum(0)).Stt.Length - 1 Then Get_Grid_Fsk_PST_Data(GridofFsk30, KST.PST(PSTNum(0)).Stt(STNF).Fsk)
    End Sub

    ''' <summary>
    ''' SKN時の設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Get_PST_SKN()
        ''SKN時の設定
        If Opt_gm0300.Checked = True Then
            ' Opt_gm0300 maps to 0 and any other choice maps to 1; SetTabData_PST applies the
            ' reverse mapping.
            KST.sw_Ork_SKN = 0
        Else
            KST.sw_Ork_SKN = 1
        End If
    End Sub

    ''' <summary>
    ''' トランザクションデータをデータ入力画面に表示します
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetTabData_PST()
        ' Both indexes reset to 1 on every load, so the page always opens on the first entry.
        PSTNum(0) = 1
        PSTNum(1) = 1

        If KST.sw_Ork_SKN = 0 Then
            Opt_gm0300.Checked = True
        Else
            Opt_gm0301.Checked = True
        End If

        ' The order matters: filling the sw = 1 grid sets STNF to 1 when segments exist, and the
        ' corrosion grid below then loads that segment.
        Set_Grid_PSTList_Data(GridofPSTList, 0)
        Set_Grid_PSTList_Data(GridofPSTList_fv, 1)

        Lbl_gm0300.Text = ""
        Lbl_gm0301.Text = ""
        ' With no segments there is no valid STNF, so PST_dmy_Fsk fills the corrosion grid and the
        ' row focus starts at 0.
        If KST.PST(PSTNum(0)).Num > 0 Then
            Set_Grid_Fsk_PST_Data(GridofFsk30, KST.PST(PSTNum(0)).Stt(STNF).Fsk, STNF)
        Else
            Set_Grid_Fsk_PST_Data(GridofFsk30, PST_dmy_Fsk, 0)
        End If
    End Sub

    ''' <summary>
    ''' 杭変形間隔入力Gridの設定
    ''' </summary>
    ''' <param name="Grid">Grid変数名</param>
    ''' <param name="sw">0:ストラット部 1:腐食(補剛部)</param>
    ''' <remarks></remarks>
    Private Sub Set_Grid_PSTList(ByVal Grid As AEC_GRID, ByVal sw As Integer)
        Dim ii As Integer
        Dim W1 As Single
        Dim W2 As Single
        Dim cFONT10 As Font = New Font("ＭＳ ゴシック", 10)

        '幅の設定
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.RowHeadersVisible = True
        Grid.ColumnHeadersVisible = True
        Grid.StandardTab = True
        Grid.BorderStyle = BorderStyle.None            '境界線をなしにします
        Grid.ColumnHeadersHeight = 50
        Grid.RowHeadersWidth = 60
        W1 = Grid.RowHeadersWidth
        W2 = Grid.ColumnHeadersHeight
        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect
        ' The loop below hides columns 4 and above for the selector grid (sw = 1), leaving only
        ' the four node and elevation columns.
        Grid.Set_GridofRowCount_TxtAll(11)
        For ii = 4 To Grid.Columns.Count - 1
            Grid.Columns(ii).Visible = (sw = 0)
        Next

        ' There are 100 rows, but the height set below shows only 18 of them.
        Grid.RowCount = 100
        Grid.Columns(0).HeaderText = "格点設定1"
        Grid.Columns(1).HeaderText = "格点設定2"
        Grid.Columns(2).HeaderText = "格点設定1" & ControlChars.Cr & "標高(mm)"
        Grid.Columns(3).HeaderText = "格点設定2" & ControlChars.Cr & "標高(mm)"
        If sw = 0 Then
            Grid.Columns(4).HeaderText = "外径" & ControlChars.Cr & "(mm)"
            Grid.Columns(5).HeaderText = "肉厚" & ControlChars.Cr & "(mm)"
            Grid.Columns(6).HeaderText = "鋼種"
            Grid.Columns(7).HeaderText = "結合" & ControlChars.Cr & "条件1"
            Grid.Columns(8).HeaderText = "結合" & ControlChars.Cr & "設定2"
            Grid.Columns(9).HeaderText = "鞘管部1"
            Grid.Columns(10).HeaderText = "鞘管部2"
        End If

        Grid.Columns(0).DataPropertyName = "格点設定1"
        Grid.Columns(1).DataPropertyName = "格点設定2"
        Grid.Columns(2).DataPropertyName = "格点設定1" & ControlChars.Cr & "標高(mm)"
        Grid.Columns(3).DataPropertyName = "格点設定2" & ControlChars.Cr & "標高(mm)"
        If sw = 0 Then
            Grid.Columns(4).DataPropertyName = "外径" & ControlChars.Cr & "(mm)"
            Grid.Columns(5).DataPropertyName = "肉厚" & ControlChars.Cr & "(mm)"
            Grid.Columns(6).DataPropertyName = "鋼種"
            Grid.Columns(7).DataPropertyName = "結合" & ControlChars.Cr & "条件1"
            Grid.Columns(8).DataPropertyName = "結合" & ControlChars.Cr & "設定2"
            Grid.Columns(9).DataPropertyName = "鞘管部1"
            Grid.Columns(10).DataPropertyName = "鞘管部2"
        End If
        For ii = 0 To Grid.RowCount - 1
            Grid.Rows(ii).Height = 21
        Next

        ' ii walks the columns in display order. For sw = 1 it stops after column 3, so the later
        ' widths apply only to the full grid.
        ii = -1

        '格点設定1
        ii = ii + 1
        Grid.Columns(ii).Width = 85

        '格点設定2
        ii = ii + 1
        Grid.Columns(ii).Width = 85
        '格点設定1標高
        ii = ii + 1
        Grid.Columns(ii).Width = 85
        Grid.Columns(ii).DefaultCellStyle.Font = moFnt

        '格点設定2標高
        ii = ii + 1
        Grid.Columns(ii).Width = 85
        Grid.Columns(ii).DefaultCellStyle.Font = moFnt
        If sw = 0 Then
            '外径
            ii = ii + 1
            Grid.Columns(ii).Width = 65
            Grid.Columns(ii).DefaultCellStyle.Font = moFnt
            '肉厚
            ii = ii + 1
            Grid.Columns(ii).Width = 65
            Grid.Columns(ii).DefaultCellStyle.Font = moFnt
            '鋼種
            ii = ii + 1
            Grid.Columns(ii).Width = 85
            Grid.Columns(ii).DefaultCellStyle.Font = cFONT10
            '結合条件1
            ii = ii + 1
            Grid.Columns(ii).Width = 70
            '結合条件2
            ii = ii + 1
            Grid.Columns(ii).Width = 70

            '鞘管部1
            ii = ii + 1
            Grid.Columns(ii).Width = 70
            '鞘管部2
            ii = ii + 1
            Grid.Columns(ii).Width = 70
        End If

        '表示幅の決定
        For ii = 0 To Grid.Columns.Count - 1
            ' The width is the 60-pixel row header plus the visible columns plus 17. For sw = 0
            ' that is 60 + 4×85 + 2×65 + 85 + 4×70 + 17 = 912; for sw = 1 it is 60 + 4×85 + 17 =
            ' 417. The height is 50 + 18×21 = 428.
            If Grid.Columns(ii).Visible = True Then W1 = W1 + Grid.Columns(ii).Width
        Next

        W2 = W2 + Grid.Rows(0).Height * 18

        Grid.Width = CInt(W1 + 17)
        Grid.Height = CInt(W2)

        'セル表示色の設定
        Grid.Set_CellColorSelected(Color.White, Color.Navy)
        ' Full-row selection replaces the cell selection used during setup. The context menu is
        ' attached only to the sw = 0 grid, and GridofPSTList_CellMouseDown depends on that when
        ' it calls ContextMenuStrip.Show.
        Grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        'コンテキストメニュー
        If sw = 0 Then Grid.ContextMenuStrip = ContextMenuStrip1
    End Sub
    ''' <summary>
    ''' 杭変形間隔入力Gridの設定(ｶﾞｲﾄﾞ)
    ''' </summary>
    ''' <param name="Grid">Grid変数名</param>
    ''' <remarks></remarks>
    Public Sub Set_Grid_PSTList_Data(ByVal Grid As AEC_GRID, ByVal sw As Integer)
        Dim ii As Integer
        Dim jj As Integer
        Dim KetasiKj(3) As String
        Dim KetgJMj(1) As String
        Dim Sykn(1) As String

        ' These lookup arrays turn stored codes into display text: Kzi must be 0–3, and P_KtgJ and
        ' Sykn().FLG must be 0 or 1, because any other value fails the array index.
        KetasiKj(0) = "SKK400"
        KetasiKj(1) = "SKK490"
        KetasiKj(2) = "SM490Y相当"
        KetasiKj(3) = "SM570相当"

        KetgJMj(0) = "剛接"
        KetgJMj(1) = "ピン"

        Sykn(0) = "なし"
        Sykn(1) = "あり"
        ' If ST_Nm is larger than the stored count, the count is raised to ST_Nm. A slot appended
        ' by Menu_PST_Add_Click (ST_Nm = Num + 1) is therefore counted once this runs.
        If ST_Nm > KST.PST(PSTNum(0)).Num Then KST.PST(PSTNum(0)).Num = ST_Nm


        For ii = 1 To KST.PST(PSTNum(0)).Num
            jj = -1
            Grid.Rows(ii - 1).HeaderCell.Value = ii.ToString

            '杭前　or　後
            jj = jj + 1
            ' Pile numbers are stored zero-based and shown one-based: Kui_Nb(0) = 0 displays as
            ' "杭1列目".
            Grid.Rows(ii - 1).Cells(jj).Value = "杭" & CStr(KST.PST(PSTNum(0)).Stt(ii).Kui_Nb(0) + 1) & "列目"
            '格点
            jj = jj + 1
            Grid.Rows(ii - 1).Cells(jj).Value = "杭" & CStr(KST.PST(PSTNum(0)).Stt(ii).Kui_Nb(1) + 1) & "列目"
            '格点1
            jj = jj + 1
            Grid.Rows(ii - 1).Cells(jj).Value = Format(KST.PST(PSTNum(0)).Stt(ii).P_Hyko(0), "#0.000")
            '格点2
            jj = jj + 1
            Grid.Rows(ii - 1).Cells(jj).Value = Format(KST.PST(PSTNum(0)).Stt(ii).P_Hyko(1), "#0.000")
            If sw = 0 Then

                '外径
                jj = jj + 1
                Grid.Rows(ii - 1).Cells(jj).Value = Format(KST.PST(PSTNum(0)).Stt(ii).Kei, "#0.0")
                '肉厚
                jj = jj + 1
                Grid.Rows(ii - 1).Cells(jj).Value = Format(KST.PST(PSTNum(0)).Stt(ii).Atsu, "#0.0")

                '材質
                jj = jj + 1
                Grid.Rows(ii - 1).Cells(jj).Value = KetasiKj(KST.PST(PSTNum(0)).Stt(ii).Kzi)
                '支持条件
                jj = jj + 1
                Grid.Rows(ii - 1).Cells(jj).Value = KetgJMj(KST.PST(PSTNum(0)).Stt(ii).P_KtgJ(0))
                jj = jj + 1
                Grid.Rows(ii - 1).Cells(jj).Value = KetgJMj(KST.PST(PSTNum(0)).Stt(ii).P_KtgJ(1))

                '鞘管
                jj = jj + 1
                Grid.Rows(ii - 1).Cells(jj).Value = Sykn(KST.PST(PSTNum(0)).Stt(ii).Sykn(0).FLG)
                jj = jj + 1
                Grid.Rows(ii - 1).Cells(jj).Value = Sykn(KST.PST(PSTNum(0)).Stt(ii).Sykn(1).FLG)

            End If
        Next

        ' Rows from index Num to the end are blanked, because rows 0 to Num - 1 hold segments 1 to
        ' Num. This clears text left over after a delete.
        For ii = KST.PST(PSTNum(0)).Num To Grid.RowCount - 1
            Grid.Rows(ii).HeaderCell.Value = ""
            '格点1～格点2
            For jj = 0 To Grid.ColumnCount - 1
                Grid.Rows(ii).Cells(jj).Value = ""
            Next
        Next

        '########################
        Grid.Set_GridofCellEditData()

        ' Every cell is read-only; segment values change only through the frmKuiPST dialog and the
        ' menu handlers.
        For ii = 0 To Grid.Rows.Count - 1
            For jj = 0 To Grid.ColumnCount - 1
                Grid.Rows(ii).Cells(jj).ReadOnly = True
            Next
        Next

        If sw = 0 Then
            Grid.CurrentCell = Grid.Item(0, 0)
            Grid.CurrentCell.Selected = False   '先頭の選択を解除する
            Grid.CurrentRow.Selected = False
        Else
            '一覧表示データがある場合、先頭行を選択する
            If KST.PST(PSTNum(0)).Num <> 0 Then
                ' The selector grid highlights its first row, and STNF = 1 matches it, so the
                ' corrosion grid and the highlighted row refer to the same segment.
                Grid.CurrentCell = Grid.Item(0, 0)
                Grid.CurrentCell.Selected = False   '先頭の選択を解除する
                Grid.CurrentRow.Selected = True
                STNF = 1
            End If
        End If
        'グリッド表示位置
        Grid.Dsp_Grid_IdxC = 0
        ' Both grids scroll back to the top-left cell after each refill.
        Grid.Dsp_Grid_IdxR = 0
        Grid.HighlightGridErrorBackColor()
    End Sub

    ''' <summary>
    ''' [PST追加]ボタン押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Menu_PST_Add_Click(sender As Object, e As EventArgs) Handles Menu_PST_Add.Click, Btn_gm0300.Click
        CTM_FLG = 1

        ' The new segment number is one past the current count. Stt grows to hold it and the slot
        ' is reset with Init(0), but Num itself is not changed here.
        ST_Nm = KST.PST(PSTNum(0)).Num
        ST_Nm = ST_Nm + 1
        ReDim Preserve KST.PST(PSTNum(0)).Stt(ST_Nm)
        KST.PST(PSTNum(0)).Stt(ST_Nm).Init(0)
        ' The SKN option is written to KST before the modal dialog opens, so the dialog works from
        ' the current button state.
        Get_PST_SKN()
        frmKuiPST.ShowDialog()
    End Sub

    ''' <summary>
    ''' [PST編集]ボタン押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Menu_PST_Edt_Click(sender As Object, e As EventArgs) Handles Menu_PST_Edt.Click
        CTM_FLG = 1
        ' The current row index r maps to segment r + 1.
        ST_Nm = GridofPSTList.CurrentCell.RowIndex + 1

        ' Loads the selected segment into the STD buffer, the same Copy direction as the paste
        ' handler's Stt(KNo).Copy(STC), before the dialog opens.
        STD.Copy(KST.PST(PSTNum(0)).Stt(ST_Nm))
        Get_PST_SKN()
        frmKuiPST.ShowDialog()
    End Sub

    ''' <summary>
    ''' [PST削除]ボタン押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Menu_PST_Del_Click(sender As Object, e As EventArgs) Handles Menu_PST_Del.Click
        Dim ii As Integer
        CTM_FLG = 0

        ' Takes the segment number from the current row before asking for confirmation.
        ST_Nm = GridofPSTList.CurrentCell.RowIndex + 1

        'データ削除確認メッセージ（ストラットデータを削除しますが宜しいですか？）
        Moji = "ストラットデータを削除します" & ControlChars.Cr & "よろしいですか"
        If AS_MSG_BOX.AS_MSG(Moji, vbOKCancel, "データの削除", Nothing) = MsgBoxResult.Ok Then
            ' Later segments move down one place. For example, with Num = 3, deleting segment 1
            ' gives Stt(1) = Stt(2) and Stt(2) = Stt(3); Num then drops to 2 and Stt is cut back
            ' to index 2.
            If ST_Nm < MAXST Then
                For ii = ST_Nm To KST.PST(PSTNum(0)).Num - 1
                    KST.PST(PSTNum(0)).Stt(ii) = KST.PST(PSTNum(0)).Stt(ii + 1)
                Next
            End If

            '####################################
            KST.PST(PSTNum(0)).Num = KST.PST(PSTNum(0)).Num - 1

            ST_Nm = KST.PST(PSTNum(0)).Num
            ' After this ReDim, STNF may point past the end of Stt, which is why the save paths
            ' check STNF against Stt.Length - 1.
            ReDim Preserve KST.PST(PSTNum(0)).Stt(KST.PST(PSTNum(0)).Num)
            '##############################################################

            Set_Grid_PSTList_Data(GridofPSTList, 0)
            ' Redrawing the sw = 1 grid resets STNF to 1 when segments remain, so the next line
            ' loads segment 1's corrosion rows.
            Set_Grid_PSTList_Data(GridofPSTList_fv, 1)
            If KST.PST(PSTNum(0)).Num > 0 Then
                Set_Grid_Fsk_PST_Data(GridofFsk30, KST.PST(PSTNum(0)).Stt(STNF).Fsk, STNF)
            Else
                Set_Grid_Fsk_PST_Data(GridofFsk30, PST_dmy_Fsk, 0)
            End If
            Set_Btn_gm0300_Enabled()
        End If
    End Sub

    ''' <summary>
    ''' [PSTコピー]ボタン押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Menu_PST_Cpy_Click(sender As Object, e As EventArgs) Handles Menu_PST_Cpy.Click
        CTM_FLG = 0
        ' Marks that STC holds a segment, so the right-click handler can enable paste.
        CPSTFLG = 1

        Dim KNo As Integer = GridofPSTList.CurrentCell.RowIndex + 1
        STC.Copy(KST.PST(PSTNum(0)).Stt(KNo))
        Menu_PST_Pst.Enabled = True
    End Sub

    ''' <summary>
    ''' [PST貼付]ボタン押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Menu_PST_Pst_Click(sender As Object, e As EventArgs) Handles Menu_PST_Pst.Click
        CTM_FLG = 0

        ' Num is raised first and undone when it passes MAXST. With Num already at MAXST, it
        ' briefly becomes MAXST + 1, is set back to MAXST, and nothing is appended.
        KST.PST(PSTNum(0)).Num += 1
        If KST.PST(PSTNum(0)).Num >= MAXST + 1 Then
            KST.PST(PSTNum(0)).Num = MAXST
            Set_Btn_gm0300_Enabled()
            Exit Sub
        End If
        Dim KNo As Integer = KST.PST(PSTNum(0)).Num
        ReDim Preserve KST.PST(PSTNum(0)).Stt(KNo)
        KST.PST(PSTNum(0)).Stt(KNo).Init(0)
        ' The slot is cleared with Init(0) and then filled from STC, so it becomes a copy of the
        ' segment that was last copied.
        KST.PST(PSTNum(0)).Stt(KNo).Copy(STC)

        ' Like the delete path, this relies on the sw = 1 redraw setting STNF to 1 before the
        ' corrosion grid reloads.
        Set_Grid_PSTList_Data(GridofPSTList, 0)
        Set_Grid_PSTList_Data(GridofPSTList_fv, 1)
        Set_Grid_Fsk_PST_Data(GridofFsk30, KST.PST(PSTNum(0)).Stt(STNF).Fsk, STNF)
        Set_Btn_gm0300_Enabled()
    End Sub

    ''' <summary>
    ''' [杭変形断面性能入力]Gridダブルクリックイベント処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GridofPSTList_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofPSTList.CellDoubleClick
        ' A negative column index means a click on the row header, which opens nothing.
        If e.ColumnIndex < 0 Then Exit Sub
        Moji = GridofPSTList.CurrentCell.Value
        ' Blank cells mark rows below the last segment, so double-clicking them does nothing.
        If Moji = "" Then
        Else

            CTM_FLG = 1

            ST_Nm = GridofPSTList.CurrentCell.RowIndex + 1
            STD.Copy(KST.PST(PSTNum(0)).Stt(ST_Nm))

            If CTM_FLG = 1 Then
                Get_PST_SKN()
                frmKuiPST.ShowDialog()
            End If
        End If
    End Sub

    ''' <summary>
    ''' [杭変形断面性能入力]MouseDownイベント処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GridofPSTList_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles GridofPSTList.CellMouseDown
        Dim Grid As AEC_GRID = CType(sender, AEC_GRID)

        ' Only a right-click in the first column opens the menu.
        If e.ColumnIndex <> 0 Then Exit Sub                     '一列目以外は処理なし
        If e.Button <> MouseButtons.Right Then Exit Sub
        Moji = Grid.CurrentCell.Value
        ' The menu is enabled from the current cell: edit, delete and copy need a segment on that
        ' row.
        If Moji = "" Then
            Menu_PST_Edt.Enabled = False
            Menu_PST_Del.Enabled = False
            Menu_PST_Cpy.Enabled = False
        Else
            Menu_PST_Edt.Enabled = True
            Menu_PST_Del.Enabled = True
            Menu_PST_Cpy.Enabled = True
        End If

        ' Add and paste are allowed only while the count is below MAXST, and paste also needs an
        ' earlier copy (CPSTFLG = 1).
        If KST.PST(PSTNum(0)).Num < MAXST Then
            Menu_PST_Add.Enabled = True
            Btn_gm0300.Enabled = True
            If CPSTFLG = 0 Then
                Menu_PST_Pst.Enabled = False
            Else
                Menu_PST_Pst.Enabled = True
            End If
        Else
            Menu_PST_Add.Enabled = False
            Menu_PST_Pst.Enabled = False
            Btn_gm0300.Enabled = False
        End If
        CTM_FLG = 0
        ' ContextMenuStrip is set only by Set_Grid_PSTList with sw = 0, so Set_Control_PST must
        ' have run before any right-click.
        Grid.ContextMenuStrip.Show()
    End Sub

    ''' <summary>
    ''' PST追加ボタン状態更新処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Set_Btn_gm0300_Enabled()
        ' Keeps the add button in step with the MAXST limit after the count changes.
        If KST.PST(PSTNum(0)).Num < MAXST Then
            Btn_gm0300.Enabled = True
        Else
            Btn_gm0300.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' [杭変形断面性能入力]補剛部変更処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GridofPSTList_fv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofPSTList_fv.CellClick
        Dim LenM(1) As Double

        If e.ColumnIndex >= 0 And e.RowIndex >= 0 Then
            ' The emptiness test reads the same cell of GridofPSTList; both grids get identical
            ' text in columns 0–3, the only columns the selector grid shows.
            Moji = GridofPSTList.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            If Moji = "" Then
                Lbl_gm0300.Text = ""
                Lbl_gm0301.Text = ""
            Else
                ' When the user moves to a different row, the corrosion grid is first saved into
                ' the previously selected segment, so its edits are kept before another segment's
                ' rows are loaded.
                If e.RowIndex + 1 <> STNF And STNF <> 0 Then
                    If STNF <> 0 AndAlso STNF <= KST.PST(PSTNum(0)).Stt.Length - 1 Then Get_Grid_Fsk_PST_Data(GridofFsk30, KST.PST(PSTNum(0)).Stt(STNF).Fsk)
                End If
                STNF = e.RowIndex + 1
                Set_Grid_Fsk_PST_Data(GridofFsk30, KST.PST(PSTNum(0)).Stt(STNF).Fsk, STNF)




                '範囲の大小より大（新）小（旧）の並び順に変更する De.2015/11/20
                If KST.PST(PSTNum(0)).Stt(STNF).P_Hyko(0) > KST.PST(PSTNum(0)).Stt(STNF).P_Hyko(1) Then
                    ' The larger elevation is shown first. For example, P_Hyko = (-5.0, 2.5) gives
                    ' LenM = (2.5, -5.0), and the label reads "2.500m ～ -5.000m".
                    LenM(0) = KST.PST(PSTNum(0)).Stt(STNF).P_Hyko(0)
                    LenM(1) = KST.PST(PSTNum(0)).Stt(STNF).P_Hyko(1)
                Else
                    LenM(0) = KST.PST(PSTNum(0)).Stt(STNF).P_Hyko(1)
                    LenM(1) = KST.PST(PSTNum(0)).Stt(STNF).P_Hyko(0)
                End If

                Lbl_gm0300.Text = "補剛部" & STNF.ToString
                Lbl_gm0301.Text = Format(LenM(0), "##0.000") & "m ～ " & Format(LenM(1), "##0.000") & "m の範囲で設定して下さい"
            End If
        End If
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            Try
                ' When the schematic view is on, it is refreshed for segment row + 1. Any
                ' exception from the display is caught and ignored, so a display failure does not
                ' stop the click.
                If FrmMain.MenuItem_Dsp_Moshiki.Checked = True Then
                    FrmMain.frmDsp_Show(True, True)
                    If sw_KntPos Then
                        frmMSK.Get_Wellerex_Data(Sel_TabC_Index, Sel_TabP_Index, e.RowIndex + 1, -1)
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' 表示文字テーブル
    ''' 1311：腐食グリッドの列見出し（0～3、20）とヘルプメッセージ（4～7、21）
    ''' （FrmM_KuiSun の腐食グリッドも同じ文字を使う）
    ''' </summary>
    ''' <param name="id">テーブル番号</param>
    ''' <param name="item">項目番号</param>
    Friend Shared Function msgTbl(ByVal id As Integer, ByVal item As Integer) As String
        ' Any id or item not listed returns an empty string.
        msgTbl = ""
        Select Case id
            Case 1311
                Select Case item
                    Case 0 : msgTbl = "範囲上限の" & vbCr & "指定方法"
                    Case 1 : msgTbl = "範囲上限" & vbCr & "(m)"
                    Case 2 : msgTbl = "腐食量" & vbCr & "(mm)"
                    Case 3 : msgTbl = "防食方法"
                    Case 4 : msgTbl = "腐食範囲上限の標高の指定方法を選択します"
                    Case 5 : msgTbl = "腐食範囲上限の標高を入力します"
                    Case 6 : msgTbl = "腐食量を入力します"
                    Case 7 : msgTbl = "防食方法を選択します"
                    Case 20 : msgTbl = "腐食速度" & vbCr & "(mm/年)"
                    Case 21 : msgTbl = "腐食速度を入力します"
                End Select
        End Select
    End Function

    ''' <summary>
    ''' 格点不動沈下量表示入力Gridの設定
    ''' </summary>
    ''' <param name="Grid">Grid変数名</param>
    ''' <remarks></remarks>
    Private Sub Set_Grid_Fsk_PST(ByVal Grid As AEC_GRID, ByVal Index As Integer)
        Dim ii As Integer                                       '行Index
        Dim W1 As Single                                        '幅計算用
        Dim W2 As Single                                        '高さ計算用
        Dim FONT_M11 As Font = New Font("MS UI Gothic", 11.25)
        ' Column 0 gets the three range-limit methods and column 3 gets the two protection methods
        ' as combo choices. The column names I_FPOS, I_POS, I_FSK and I_BSK tie the cells to those
        ' fields.
        Grid.AEC_LineMenuFlag = True

        Grid.Set_GridofRowCount_TxtAll(4)
        Grid.Set_GridofCol_ComboBox(0, "直接入力|仮想地表面|上部工下端", 0)
        Grid.Set_GridofCol_ComboBox(3, "防食なし|電気防食", 0)
        Grid.Columns(0).DataPropertyName = "I_FPOS"
        Grid.Columns(0).Name = "I_FPOS"
        Grid.Columns(1).DataPropertyName = "I_POS"
        Grid.Columns(1).Name = "I_POS"
        Grid.Columns(2).DataPropertyName = "I_FSK"
        Grid.Columns(2).Name = "I_FSK"
        Grid.Columns(3).DataPropertyName = "I_BSK"
        Grid.Columns(3).Name = "I_BSK"

        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        '######################################################
        Grid.AllowUserToResizeColumns = False
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.RowHeadersWidth = 42
        For ii = 0 To Grid.ColumnCount - 1
            Grid.Columns(ii).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            Grid.Columns(ii).SortMode = DataGridViewColumnSortMode.NotSortable
            Grid.Columns(ii).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next
        Grid.StandardTab = True
        Grid.Columns(0).HeaderText = msgTbl(1311, 0)
        ' The range-limit method column is always hidden, so users edit only the elevation, the
        ' corrosion value and the protection method.
        Grid.Columns(0).Visible = False
        Grid.Columns(1).HeaderText = msgTbl(1311, 1)
        '######################################################
        If Index = 0 Then
            Grid.Columns(2).HeaderText = msgTbl(1311, 2)
            ' Index 0 labels column 2 as corrosion amount and also hides the protection column;
            ' Index 1 labels it as corrosion rate.
            Grid.Columns(3).Visible = False
        Else
            Grid.Columns(2).HeaderText = msgTbl(1311, 20)
        End If
        Grid.Columns(3).HeaderText = msgTbl(1311, 3)

        '######################################################
        Grid.DefaultCellStyle.Font = moFnt

        Grid.Columns(0).DefaultCellStyle.Font = FONT_M11
        Grid.Columns(3).DefaultCellStyle.Font = FONT_M11

        Grid.ColumnHeadersHeight = 40

        Grid.Columns(0).Width = 88

        Grid.Columns(1).Width = 75
        Grid.Columns(2).Width = 75
        Grid.Columns(3).Width = 75
        ' There are five fixed rows with 21-pixel height. With Index 1 the size is 42 + 3×75 = 267
        ' wide (column 0 hidden) and 40 + 5×21 = 145 high.
        Grid.RowCount = 5
        For ii = 0 To Grid.RowCount - 1
            Grid.Rows(ii).Height = 21
        Next
        Grid.BorderStyle = BorderStyle.None            '境界線をなしにします

        W1 = Grid.RowHeadersWidth
        W2 = Grid.ColumnHeadersHeight
        For ii = 0 To Grid.ColumnCount - 1
            If Grid.Columns(ii).Visible = True Then W1 = W1 + Grid.Columns(ii).Width
        Next
        For ii = 0 To Grid.RowCount - 1
            W2 = W2 + Grid.Rows(ii).Height
        Next
        Grid.Width = CInt(W1)
        Grid.Height = CInt(W2)
        Grid.AEC_HelpMsgTxt(0, 0) = msgTbl(1311, 4)
        Grid.AEC_HelpMsgTxt(1, 0) = msgTbl(1311, 5)

        If Index = 0 Then
            Grid.AEC_HelpMsgTxt(2, 0) = msgTbl(1311, 6)
        Else
            Grid.AEC_HelpMsgTxt(2, 0) = msgTbl(1311, 21)
        End If
        Grid.AEC_HelpMsgTxt(3, 0) = msgTbl(1311, 7)
        ' Help text for the focused column is sent to the status label held in
        ' ToolStripStatusLabel1 when this runs.
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True

        ' Elevation and corrosion cells use the "#0.000" three-decimal format.
        Grid.Set_KetaMoji(1, "#0.000", True)
        Grid.Set_KetaMoji(2, "#0.000", True)

        Grid.Set_CellTVal(1, 0, "仮想地表面")
        Grid.Set_CellTVal(1, 0, "上部工下端")

        '行番号表示有り
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True

    End Sub

    ''' <summary>
    ''' 格点不動沈下量表示入力Gridの設定
    ''' </summary>
    ''' <param name="Grid">Grid変数名</param>
    ''' <remarks></remarks>
    Private Sub Set_Grid_Fsk_PST_Data(ByVal Grid As AEC_GRID, ByVal Fsk As Fusyoku, ByVal FsNo As Integer)
        Dim ii As Integer
        Dim jj As Integer
        Dim kk As Integer


        ' Rows 0 to Np - 1 are filled. Bosk = 1 shows "電気防食", and any other code shows "防食なし".
        For ii = 0 To Fsk.Np - 1
            Grid.Rows(ii).HeaderCell.Value = CStr(ii + 1)
            '範囲上限（入力方法）
            Grid.Rows(ii).Cells(1).Value = Format(Fsk.LvHe(ii), "#0.000")
            '腐食
            Grid.Rows(ii).Cells(2).Value = Format(Fsk.DVal(ii), "#0.000")

            '防食方法
            If Fsk.Bosk(ii) = 1 Then
                Grid.Rows(ii).Cells(3).Value = "電気防食"
            Else
                Grid.Rows(ii).Cells(3).Value = "防食なし"
            End If
        Next
        ' Rows past Np are blanked so a shorter list does not leave old rows visible.
        For ii = Fsk.Np To Grid.Rows.Count - 1
            Grid.Rows(ii).HeaderCell.Value = ""
            '範囲上限（入力方法）～防食方法
            For jj = 0 To Grid.Columns.Count - 1
                Grid.Rows(ii).Cells(jj).Value = ""
            Next
        Next
        ' AEC_RowCount tells the grid how many rows are in use. FsNo - 1, held at no less than 0,
        ' selects the row to scroll to; a dummy or empty list uses row 0.
        Grid.AEC_RowCount = Fsk.Np
        Grid.Set_GridofCellEditData()
        Grid.ClearSelection()
        kk = FsNo - 1
        If kk < 0 Then kk = 0
        Grid.Dsp_Grid_IdxC = 0
        Grid.Dsp_Grid_IdxR = kk
        Grid.HighlightGridErrorBackColor()
    End Sub
    ''' <summary>
    ''' 格点不動沈下量表示入力Gridのデータ取得
    ''' </summary>
    ''' <param name="Grid">Grid変数名</param>
    ''' <remarks></remarks>
    Private Sub Get_Grid_Fsk_PST_Data(ByVal Grid As AEC_GRID, ByRef Fsk As Fusyoku)
        Dim ii As Integer

        Dim kk As Integer = 0


        ' EndEdit commits a cell still being edited, so the value just typed is included in the
        ' read below.
        Grid.EndEdit()


        ' Counts rows from the top until the first row whose elevation or corrosion cell is blank.
        ' Later rows are dropped even if filled: with rows 1, 2 and 4 filled and row 3 blank, Np
        ' becomes 2.
        For ii = 0 To Grid.Rows.Count - 1
            If Grid.Rows(ii).Cells(1).Value <> "" And Grid.Rows(ii).Cells(2).Value <> "" Then
            Else
                Exit For
            End If
            kk += 1
        Next
        If kk <> Fsk.Np Then
            Fsk.Np = kk
        End If

        For ii = 0 To Fsk.Np - 1
            Fsk.LvMj(ii) = "直接入力"
            Fsk.LvMj(ii) = Grid.Rows(ii).Cells(0).Value
            ' The method switch is always stored as 0. Val reads the leading number of the text,
            ' so text with no number gives 0.
            Fsk.LvSW(ii) = 0
            Fsk.LvHe(ii) = Val(Grid.Rows(ii).Cells(1).Value)
            Fsk.DVal(ii) = Val(Grid.Rows(ii).Cells(2).Value)
            ' Any text other than "電気防食", including a blank cell, is stored as 0 (no
            ' protection).
            If Grid.Rows(ii).Cells(3).Value = "電気防食" Then
                Fsk.Bosk(ii) = 1
            Else
                Fsk.Bosk(ii) = 0
            End If
        Next
    End Sub

    '#################################################################################
    '#################################################################################
    '#################################################################################

    Private Sub GridofFsk30_Leave(sender As Object, e As EventArgs) Handles GridofFsk30.Leave
        ' Saves the corrosion grid when focus leaves it. The bounds check skips the save when no
        ' segment is selected or a delete has cut Stt below STNF.
        If STNF <> 0 AndAlso STNF <= KST.PST(PSTNum(0)).Stt.Length - 1 Then Get_Grid_Fsk_PST_Data(GridofFsk30, KST.PST(PSTNum(0)).Stt(STNF).Fsk)
    End Sub

    ''' <summary>
    ''' [入力テス]タブ変更処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Tab_C_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Tab_C003.SelectedIndexChanged
        Dim xTabC As TabControl = CType(sender, TabControl)
        Try
            If xTabC.TabPages.Count > 0 Then
                ' Updates the selected tab indexes before the displays use them. The position view
                ' refreshes only when Sel_TabC_Index >= 0, and the schematic view refreshes with
                ' -1, -1 for no segment. Exceptions are ignored.
                Get_Tab_Index_Data(xTabC.Name, xTabC.SelectedTab.Name)
                '基本図を表示している場合
                If FrmMain.MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then
                    FrmMain.frmDsp_Show(True, True)
                    If sw_KntPos Then
                        frmBKDsp.Get_KuiPos_Data(Sel_TabC_Index, Sel_TabP_Index)
                    End If
                End If
                If FrmMain.MenuItem_Dsp_Moshiki.Checked = True Then
                    FrmMain.frmDsp_Show(True, True)
                    If sw_KntPos Then
                        frmMSK.Get_Wellerex_Data(Sel_TabC_Index, Sel_TabP_Index, -1, -1)
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' ヘルプボタン押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Bt_Help0000_Click(sender As Object, e As EventArgs) Handles Bt_Help0300.Click, Bt_Help0301.Click
        Dim xBt As Button = CType(sender, Button)

        ' The help key comes from the button name: for "Bt_Help0301", Mid(name, 8, 2) = "03" gives
        ' Li = 3 and Mid(name, 11, 1) = "1" gives Ri = 1.
        Dim Li As Integer = Val(Mid(xBt.Name, 8, 2))                            'Ｌ番号
        Dim Ri As Integer = Val(Mid(xBt.Name, 11, 1))                           '飛番号

        ' HlpEXE is started with the help topic that HlpNm returns for that pair.
        Process.Start(HlpEXE, HlpNm(Li, Ri))                                    'アプリケーション（ヘルプ起動）
    End Sub

    Private Sub GridofPSTList_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofPSTList.CellContentClick

    End Sub

    ''' <summary>
    ''' [杭変形断面性能入力]選択処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GridofPSTList_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofPSTList.CellClick
        ' Clicks on headers have negative indexes and are ignored. Otherwise the schematic view is
        ' refreshed for segment row + 1, with display exceptions ignored.
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            Try
                '２面図を表示している場合
                If FrmMain.MenuItem_Dsp_Moshiki.Checked = True Then
                    FrmMain.frmDsp_Show(True, True)
                    If sw_KntPos Then
                        frmMSK.Get_Wellerex_Data(Sel_TabC_Index, Sel_TabP_Index, e.RowIndex + 1, -1)
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub GridofPSTList_fv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofPSTList_fv.CellContentClick

    End Sub
End Class
