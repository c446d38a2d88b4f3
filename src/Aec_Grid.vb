''' <summary>
''' Extends the WinForms grid with per-cell number formatting, rule-driven cell locking, image cells
''' that act as toggles, help text, clipboard row editing and yellow error highlighting. Several
''' parallel arrays (KetaMoji, KetaEdit, Img_Value, HelpMsg_Txt, Cell_ReadOnly) are indexed (column,
''' row). The ColumnAdded and RowsAdded handlers resize them, so callers must define every column
''' before adding rows and before setting formats, rules, images or help text. Rules registered
''' through Set_CellTVal live in GyoEdit, and Set_CellEditData evaluates them for one row after each
''' edit, paste, insert, delete or image click. It then applies the check-box and image limits and
''' finally the explicit read-only mask. The context menu, and Delete, Ctrl+C and Ctrl+V when the
''' menu flag is on, copy, paste, insert and delete rows inside the first AEC_RowCount filled rows,
''' and Set_LineNo renumbers the row headers.
''' </summary>
Public Class AEC_GRID : Inherits DataGridView

    ''' <summary>
    ''' One rule entry: when a judge column's text in a row equals Moji, every EF(k) that is True
    ''' marks column k of that row to be locked by Set_CellEditData.
    ''' </summary>
    Structure EditFlgData
        Dim EF() As Boolean
        Dim Moji As String
        Dim Edt_Moji As String
    End Structure
    ''' <summary>
    ''' All rules for one judge column. G_Flg is sized to ColumnCount entries and only the first Np
    ''' are in use, so one judge column can hold at most ColumnCount distinct match strings.
    ''' </summary>
    Structure GyoEditFlg
        Dim G_Flg() As EditFlgData
        Dim Np As Integer
    End Structure

    ''' <summary>
    ''' Per-column default format string and format flag. RowsAdded copies them into each new row's
    ''' cells, and every column addition resets them to "##0" and False.
    ''' </summary>
    Dim KetaMoji_Col As String()
    Dim KetaEdit_Col As Boolean()
    ''' <summary>
    ''' Per-cell (column, row) format strings and flags. When a cell's KetaEdit flag is True, edits,
    ''' pastes and Set_Data_KetaMoji store Format(Val(text), KetaMoji) in place of the raw text.
    ''' </summary>
    Dim KetaMoji As String(,)
    Dim KetaEdit As Boolean(,)
    ''' <summary>
    ''' Per-cell read-only mask. Set_CellReadOnly copies it onto the cells only while
    ''' Cell_ReadOnly_Flg is True, and new rows start with every entry False.
    ''' </summary>
    Dim Cell_ReadOnly As Boolean(,)

    Public Err_Flg As Boolean = False
    ''' <summary>
    ''' Number of leading rows that hold input. Set_LineNo recomputes it only when LineFlg is True;
    ''' otherwise only AEC_RowCount changes it. Paste, insert, copy-insert and delete all use it as
    ''' the end of the data block.
    ''' </summary>
    Dim mbInpRowCount As Integer = 0
    Dim GridName As String = ""
    ''' <summary>
    ''' The copy, paste and copy-insert actions run only while this is 0. The constructor sets it to
    ''' 0, and no code in this class changes it.
    ''' </summary>
    Dim CpyMode As Integer

    Dim MenuFlg As Boolean = False
    Dim KeyCmdDelFlg As Boolean = False
    Dim LineFlg As Boolean = False
    Dim NotEdit_BkColor As Color
    Dim NotEdit_FrColor As Color
    Dim ChkBkOn_BkColor As Color
    Dim Selected_BkColor As Color
    Dim Selected_FrColor As Color
    Dim Default_BkColor As Color
    Dim Default_FrColor As Color
    ''' <summary>
    ''' While this is 0, leaving the grid clears its selection. Any other value keeps the selection
    ''' after focus moves away.
    ''' </summary>
    Dim LeaveEv_Flg As Integer
    ''' <summary>
    ''' RowsAdded sets this False so that the next CellEnter skips the combo-box F2 step once.
    ''' CellEnter then sets it True again.
    ''' </summary>
    Dim Cmb_Clk_Flg As Boolean

    Dim EnterFlg As Boolean = False
    Dim HelpFlg As Boolean = False
    Dim HelpMsg_Txt(,) As String
    Dim HelpMsg_RowTxt() As String
    Dim HelpMsg_ColTxt() As String
    ''' <summary>
    ''' Left untyped and used late-bound: the help handlers only assign its Text property, so any
    ''' control with a Text property works. Nothing turns the display off.
    ''' </summary>
    Dim HelpLabel = Nothing

    ''' <summary>
    ''' Gyo_CFlg and a nonzero Gyo_Nmax together cap how many visible check boxes, and separately
    ''' how many image cells, can be on in a single row.
    ''' </summary>
    Dim Gyo_CFlg As Boolean = False
    Dim Gyo_Nmax As Integer = 0
    Dim SelectCellColor_Flg As Boolean = False
    ''' <summary>
    ''' When False, Set_CellEditData returns at once. This also skips the check-box limit, the image
    ''' limit and the read-only mask passes that it ends with.
    ''' </summary>
    Dim Cell_EditFlg As Boolean = True
    Dim Cell_Col_Flg As Boolean = True
    ''' <summary>
    ''' Rule table indexed by judge column. Set_EditFlgData rebuilds it empty on every column
    ''' addition, so rules must be registered after the last column exists.
    ''' </summary>
    Dim GyoEdit() As GyoEditFlg
    Dim CellPst_ReadOnlyFlg As Boolean = False
    ''' <summary>
    ''' Clamp limits for every text-box column, applied in CellValueChanged. A value of 0 turns that
    ''' side off, so a limit of exactly zero cannot be enforced.
    ''' </summary>
    Dim Cell_MAX_Value As Double
    Dim Cell_MIN_Value As Double

    ''' <summary>
    ''' Per-cell (column, row) booleans. They hold the on/off state of image cells and also the
    ''' Enabled state stored by Set_DisableButtonEnabled and Set_DisabledComboBoxEnabled.
    ''' </summary>
    Private Img_Value(,) As Boolean
    ''' <summary>
    ''' Per-column images for the on state, the off state and the locked state. ColumnAdded
    ''' recreates these arrays empty, so the images must be assigned after all columns are added.
    ''' </summary>
    Public Img_Val_False() As Image
    Public Img_Val_True() As Image
    Public Img_Enb_False() As Image
    ''' <summary>
    ''' Both start False, which the "= 0" tests in the rule code treat as 0. At 0, locked image
    ''' cells show Img_Enb_False and locked text cells show "--"; any other value leaves the cell
    ''' content as it is.
    ''' </summary>
    Dim Img_Enb_Change = False
    Dim Txt_Enb_Change = False
    ''' <summary>
    ''' True makes a click on an editable image cell toggle it. False makes a click only switch it
    ''' on.
    ''' </summary>
    Dim Img_Click_Flg As Boolean = True

    ''' <summary>
    ''' Records the last menu action: 0 copy, 1 paste, 2 insert row, 3 delete rows, 4 insert from
    ''' clipboard. It stays at -1 until the first action.
    ''' </summary>
    Public AEC_GRID_CntxtMnuID As Integer = -1
    Dim Cell_ReadOnly_Flg As Boolean = False

    ''' <summary>
    ''' This pair is compared with Error_Cell_Index.Grid_IdxC and Grid_IdxR to choose which error
    ''' entries are highlighted now. Every cell click clears the entries that carry this pair.
    ''' </summary>
    Public Dsp_Grid_IdxC As Integer = 0
    Public Dsp_Grid_IdxR As Integer = 0

    '######## eror cell bgcolor ########
    '日付チェックなどでエラーになった明細行のセル色をアラート(黄色)する
    Public Error_List As New List(Of Error_Cell_Index)

    ''' <summary>
    ''' One cell to highlight. A Col_Index of -1, which Get_ErrorCell_Index stores for an unknown
    ''' property name, or a negative Row_Index widens the recolouring in Set_Cell_BackColor to a
    ''' whole row, column or grid.
    ''' </summary>
    Class Error_Cell_Index
        Public Grid_IdxC As Integer = 0
        Public Grid_IdxR As Integer = 0
        Public Col_Index As Integer = 0
        Public Row_Index As Integer = 0
    End Class

    ''' <summary>
    ''' Takes (row, column) but stores into Img_Value(column, row), the reverse of the array's
    ''' order. Setting it changes only the stored state; the picture changes after AEC_Set_Image or
    ''' the next Set_CellEditData for that row.
    ''' </summary>
    Default Public Property AEC_Img_Value(ByVal nRow As Integer, ByVal nCol As Integer) As Boolean
        Get
            Return Img_Value(nCol, nRow)
        End Get
        Set(ByVal value As Boolean)
            Img_Value(nCol, nRow) = value
        End Set
    End Property

    Public Property Aec_Img_Click_Flg() As Boolean
        Get
            Return Img_Click_Flg
        End Get
        Set(ByVal value As Boolean)
            Img_Click_Flg = value
        End Set
    End Property

    Public Property AEC_HelpMsgFlag() As Boolean
        Get
            Return HelpFlg
        End Get
        Set(ByVal value As Boolean)
            HelpFlg = value
        End Set
    End Property

    ''' <summary>
    ''' With gsw 0, Index is a column: the text becomes that column's tooltip and is copied into
    ''' every row of that column. Any other gsw treats Index as a row and copies the text across all
    ''' its columns. Later calls overwrite earlier ones cell by cell; for example, setting column 2
    ''' to "A" and then row 5 to "B" shows "B" at (2, 5). Row text needs rows to exist, because
    ''' RowsAdded sizes the row arrays.
    ''' </summary>
    Public Property AEC_HelpMsgTxt(ByVal Index As Integer, Optional ByVal gsw As Integer = 0) As String
        Get
            If gsw = 0 Then
                Return HelpMsg_ColTxt(Index)
            Else
                Return HelpMsg_RowTxt(Index)
            End If
        End Get
        Set(ByVal value As String)
            Dim i As Integer
            If gsw = 0 Then
                HelpMsg_ColTxt(Index) = value
                Columns(Index).ToolTipText = HelpMsg_ColTxt(Index)
                For i = 0 To RowCount - 1
                    HelpMsg_Txt(Index, i) = HelpMsg_ColTxt(Index)
                Next
                Exit Property
            End If
            HelpMsg_RowTxt(Index) = value
            For i = 0 To ColumnCount - 1
                HelpMsg_Txt(i, Index) = HelpMsg_RowTxt(Index)
            Next
        End Set
    End Property

    Public Property AEC_HelpMsgCtl() As Object
        Get
            Return HelpLabel
        End Get
        Set(ByVal value As Object)
            HelpLabel = value
        End Set
    End Property

    Public Property AEC_CellColorCheckOn() As Color
        Get
            Return ChkBkOn_BkColor
        End Get
        Set(ByVal value As Color)
            ChkBkOn_BkColor = value
        End Set
    End Property

    Public Property AEC_CellBackColorNotEdit() As Color
        Get
            Return NotEdit_BkColor
        End Get
        Set(ByVal value As Color)
            NotEdit_BkColor = value
        End Set
    End Property

    Public Property AEC_CellForeColorNotEdit() As Color
        Get
            Return NotEdit_FrColor
        End Get
        Set(ByVal value As Color)
            NotEdit_FrColor = value
        End Set
    End Property

    Public Property AEC_RowCount() As Integer
        Get
            Return mbInpRowCount
        End Get
        Set(ByVal value As Integer)
            mbInpRowCount = value
        End Set
    End Property

    Public Property AEC_LineNoFlag() As Boolean
        Get
            Return LineFlg
        End Get
        Set(ByVal value As Boolean)
            LineFlg = value
        End Set
    End Property

    ''' <summary>
    ''' Attaches or detaches the context menu. The same flag also gates the Delete, Ctrl+C and
    ''' Ctrl+V shortcuts in the KeyUp handler.
    ''' </summary>
    Public Property AEC_LineMenuFlag() As Boolean
        Get
            Return MenuFlg
        End Get
        Set(ByVal value As Boolean)
            MenuFlg = value
            If MenuFlg Then
                MyBase.ContextMenuStrip = ContextMenuStrip1
            Else
                MyBase.ContextMenuStrip = Nothing
            End If
        End Set
    End Property

    Public Property AEC_GridName() As String
        Get
            Return GridName
        End Get
        Set(ByVal value As String)
            GridName = value
        End Set
    End Property

    Public Property AEC_KeyCmdDelFlg() As Boolean
        Get
            Return KeyCmdDelFlg
        End Get
        Set(ByVal value As Boolean)
            KeyCmdDelFlg = value
        End Set
    End Property

    Public Property AEC_EnterFlg() As Boolean
        Get
            Return EnterFlg
        End Get
        Set(ByVal value As Boolean)
            EnterFlg = value
        End Set
    End Property

    Public Property AEC_Gyo_CFlg() As Boolean
        Get
            Return Gyo_CFlg
        End Get
        Set(ByVal value As Boolean)
            Gyo_CFlg = value
        End Set
    End Property

    Public Property AEC_Gyo_Nmax() As Integer
        Get
            Return Gyo_Nmax
        End Get
        Set(ByVal value As Integer)
            Gyo_Nmax = value
        End Set
    End Property

    Public Property AEC_SelectCellColor_Flg() As Boolean
        Get
            Return SelectCellColor_Flg
        End Get
        Set(ByVal value As Boolean)
            SelectCellColor_Flg = value
        End Set
    End Property

    Public Property AEC_Cell_EditFlg() As Boolean
        Get
            Return Cell_EditFlg
        End Get
        Set(ByVal value As Boolean)
            Cell_EditFlg = value
        End Set
    End Property

    Public Property AEC_Cell_Col_Flg() As Boolean
        Get
            Return Cell_Col_Flg
        End Get
        Set(ByVal value As Boolean)
            Cell_Col_Flg = value
        End Set
    End Property

    Public Property AEC_CellPst_ReadOnlyFlg() As Boolean
        Get
            Return CellPst_ReadOnlyFlg
        End Get
        Set(ByVal value As Boolean)
            CellPst_ReadOnlyFlg = value
        End Set
    End Property

    Public Property AEC_LeaveEv_Flg() As Integer
        Get
            Return LeaveEv_Flg
        End Get
        Set(ByVal value As Integer)
            LeaveEv_Flg = value
        End Set
    End Property

    ''' <summary>
    ''' The limit is stored as Double but exposed as Integer, so only whole-number limits can be
    ''' set. It applies to every text-box column at once.
    ''' </summary>
    Public Property AEC_Cell_MAX_Value() As Integer
        Get
            Return CInt(Cell_MAX_Value)
        End Get
        Set(ByVal value As Integer)
            Cell_MAX_Value = value
        End Set
    End Property

    Public Property AEC_Cell_MIN_Value() As Integer
        Get
            Return CInt(Cell_MIN_Value)
        End Get
        Set(ByVal value As Integer)
            Cell_MIN_Value = value
        End Set
    End Property

    ''' <summary>
    ''' Reading returns CInt of the stored value, which is 0 for the initial False. Writing any
    ''' nonzero value stops the rule code from swapping locked image cells to Img_Enb_False.
    ''' </summary>
    Public Property AEC_Img_Enb_Change() As Integer
        Get
            Return CInt(Img_Enb_Change)
        End Get
        Set(ByVal value As Integer)
            Img_Enb_Change = value
        End Set
    End Property

    Public Property AEC_Txt_Enb_Change() As Integer
        Get
            Return CInt(Txt_Enb_Change)
        End Get
        Set(ByVal value As Integer)
            Txt_Enb_Change = value
        End Set
    End Property

    Public Property AEC_ReadOnly_Flg() As Boolean
        Get
            Return Cell_ReadOnly_Flg
        End Get
        Set(ByVal value As Boolean)
            Cell_ReadOnly_Flg = value
        End Set
    End Property

    ''' <summary>
    ''' i is the column and j is the row, matching the array's order. A change reaches the cell on
    ''' the next Set_CellReadOnly or Set_CellEditData call for that row, and only while
    ''' AEC_ReadOnly_Flg is True.
    ''' </summary>
    Public Property AEC_Cell_ReadOnly(ByVal i As Integer, ByVal j As Integer) As Boolean
        Get
            Return Cell_ReadOnly(i, j)
        End Get
        Set(ByVal New_Cell_ReadOnly As Boolean)
            Cell_ReadOnly(i, j) = New_Cell_ReadOnly
        End Set
    End Property

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        GridName = ""
        Err_Flg = False
        MenuFlg = False
        LineFlg = False
        HelpFlg = False
        mbInpRowCount = 0
        LeaveEv_Flg = 0
        CpyMode = 0
        ' Copies carry no header text, so Copy_Clip produces only tab-separated cell text, which
        ' is the layout that Paste_Clip and CpyInsert_Clip split on.
        ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        MultiSelect = True
        ' Clicking row headers selects whole rows. Insert and insert-from-clipboard read
        ' SelectedRows(0), and the menu enables them only when exactly one row is selected.
        SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        ' Users cannot add or remove rows, so the caller fixes the row count. The row-shifting
        ' code moves values between existing rows and never creates or deletes rows.
        AllowUserToAddRows = False
        AllowUserToDeleteRows = False
        AllowUserToResizeRows = False
        AllowUserToResizeColumns = False
        AllowUserToOrderColumns = False
        AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing

        RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        '20190611 CustmグリッドのrowtemplateだとCell反転が異常
        RowTemplate.HeaderCell = New DgvRowHeaderCell

        ' These fields mirror the grid's default styles because the rule and limit code assigns
        ' them to individual cells. Set_CellColorSelected and Set_CellColorDefalt keep both in
        ' step.
        Selected_FrColor = Color.White
        Selected_BkColor = Color.Navy
        DefaultCellStyle.SelectionForeColor = Color.White
        DefaultCellStyle.SelectionBackColor = Color.Navy

        Default_FrColor = Color.Black
        Default_BkColor = Color.White
        DefaultCellStyle.ForeColor = Color.Black
        DefaultCellStyle.BackColor = Color.White
        ' The rule code paints locked cells with these colours. CurrentCellChanged also treats a
        ' cell with either colour as locked.
        NotEdit_BkColor = Color.LightGray
        NotEdit_FrColor = Color.Black
        ChkBkOn_BkColor = Color.LightGreen
        HelpLabel = Nothing
        RowTemplate.Height = 18
        ShowCellToolTips = False
        KeyCmdDelFlg = False
        ' Editing starts on a keystroke or F2, not on Enter, so Enter stays free for the move
        ' handled in ProcessDialogKey and ProcessDataGridViewKey.
        EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
        MyBase.DoubleBuffered = True
        Cell_MAX_Value = 0
        Cell_MIN_Value = 0


    End Sub

    ''' <summary>
    ''' Replaces all columns with nCol text columns limited to 32 characters; nCol 0 leaves the grid
    ''' with no columns. Each Add raises ColumnAdded, which resets formats, rules, images and help
    ''' text, so per-column settings must come after this call.
    ''' </summary>
    Public Sub Set_GridofRowCount_TxtAll(ByVal nCol As Integer)
        Me.Columns.Clear()

        'Define gridview columns
        Dim tbx(nCol - 1) As DataGridViewTextBoxColumn
        Dim i As Integer
        For i = 0 To nCol - 1
            tbx(i) = New DataGridViewTextBoxColumn()
            tbx(i).MaxInputLength = 32
            Me.Columns.Add(tbx(i))
        Next i

    End Sub
    ''' <summary>
    ''' Same as the text version but with Popup-style check boxes. Each added column again resets
    ''' the per-column state through ColumnAdded.
    ''' </summary>
    Public Sub Set_GridofRowCount_ChkAll(ByVal nCol As Integer)

        Me.Columns.Clear()

        Dim chk(nCol - 1) As DataGridViewCheckBoxColumn
        Dim i As Integer
        For i = 0 To nCol - 1
            chk(i) = New DataGridViewCheckBoxColumn()
            Me.Columns.Add(chk(i))
            chk(i).FlatStyle = FlatStyle.Popup
        Next i

    End Sub

    ''' <summary>
    ''' Sets the style of an existing check-box column: sw 0 Flat, 1 Popup, 2 Standard, 3 System;
    ''' any other value leaves it unchanged. The column must already be a check-box column, or the
    ''' assignment to chk fails at run time.
    ''' </summary>
    Public Sub Set_GridCol_Chk_FlatStyle(ByVal nCol As Integer, ByVal sw As Integer)

        Dim chk As DataGridViewCheckBoxColumn = Me.Columns(nCol)
        Select Case sw
            Case 0
                chk.FlatStyle = FlatStyle.Flat
            Case 1
                chk.FlatStyle = FlatStyle.Popup
            Case 2
                chk.FlatStyle = FlatStyle.Standard
            Case 3
                chk.FlatStyle = FlatStyle.System
            Case Else
        End Select

    End Sub

    ''' <summary>
    ''' Splits Moji on "|" into the drop-down items, so "A|B|C" gives three items and an empty
    ''' string gives one empty item. SW 0 draws no drop-down, 1 a full combo box, and any other
    ''' value a drop-down button. The new column takes the old one's position but not its name,
    ''' header text or width.
    ''' </summary>
    Public Sub Set_GridofCol_ComboBox(ByVal ColIndex As Integer, ByVal Moji As String, Optional ByVal SW As Integer = 0)

        Dim i As Integer
        Dim DS As New System.Windows.Forms.BindingSource
        Dim cmb As New DataGridViewComboBoxColumn
        Select Case SW
            Case 0
                cmb.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
            Case 1
                cmb.DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox
            Case Else
                cmb.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton
        End Select

        Dim Skadai() As String = Moji.Split("|"c)
        For i = 0 To Skadai.Length - 1
            DS.Add(Skadai(i))
        Next
        cmb.DataSource = DS

        Dim ComboType = Me.Columns(ColIndex)

        ' The insert raises ColumnAdded, which resets formats, rules, images and help text for the
        ' whole grid, so call this before configuring those.
        Me.Columns.RemoveAt(ColIndex)
        Me.Columns.Insert(ColIndex, cmb)
        ComboType.Dispose()

    End Sub
    ''' <summary>
    ''' Same replacement as the string overload, but it binds the caller's BindingSource directly,
    ''' so later changes to that source show up in the column.
    ''' </summary>
    Public Sub Set_GridofCol_ComboBox(ByVal ColIndex As Integer, ByRef DS As System.Windows.Forms.BindingSource, Optional ByVal SW As Integer = 0)

        Dim cmb As New DataGridViewComboBoxColumn
        cmb.DataSource = DS
        Select Case SW
            Case 0
                cmb.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
                Exit Select
            Case 1
                cmb.DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox
                Exit Select
            Case Else
                cmb.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton
                Exit Select
        End Select

        Me.Columns.RemoveAt(ColIndex)
        Me.Columns.Insert(ColIndex, cmb)

        Dim Kosuu As Integer = Me.ColumnCount

    End Sub

    ''' <summary>
    ''' Installs a combo column whose cells can be drawn disabled. Set_DisabledComboBoxEnabled and
    ''' the rule code switch individual cells through their Enabled property.
    ''' </summary>
    Public Sub Set_GridofCol_DisabledComboBox(ByVal ColIndex As Integer, ByRef DS As System.Windows.Forms.BindingSource, Optional ByVal SW As Integer = 0)

        Dim Disa_cmb As New DataGridViewDisavleComboBoxColumn
        Disa_cmb.DataSource = DS
        Dim ComboType = Me.Columns(ColIndex)
        Select Case SW
            Case 0
                Disa_cmb.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
                Exit Select
            Case 1
                Disa_cmb.DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox
                Exit Select
            Case Else
                Disa_cmb.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton
                Exit Select
        End Select

        Me.Columns.RemoveAt(ColIndex)
        Me.Columns.Insert(ColIndex, Disa_cmb)

        ComboType.Dispose()

        Dim Kosuu As Integer = Me.ColumnCount
    End Sub
    ''' <summary>
    ''' Rebinds one existing cell to its own item list. The cell must already be a combo-box cell,
    ''' and DS must hold at least one item, because the cell's value is set to DS(0). The drop-down
    ''' width follows the cell's current width.
    ''' </summary>
    Public Sub Set_GridofCell_ComboBox(ByVal ColIndex As Integer, ByVal RowIndex As Integer, ByRef DS As System.Windows.Forms.BindingSource, Optional ByVal SW As Integer = 0)

        Dim DGV_cmb As DataGridViewComboBoxCell = Me.Rows(RowIndex).Cells(ColIndex)
        DGV_cmb.DropDownWidth = DGV_cmb.Size.Width
        Select Case SW
            Case 0
                DGV_cmb.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
                Exit Select
            Case 1
                DGV_cmb.DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox
                Exit Select
            Case Else
                DGV_cmb.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton
                Exit Select
        End Select

        DGV_cmb.DataSource = DS
        DGV_cmb.Value = DS(0)
    End Sub
    ''' <summary>
    ''' String-list form of the disabled combo column: "|" separates the items exactly as in
    ''' Set_GridofCol_ComboBox.
    ''' </summary>
    Public Sub Set_GridofCol_DisabledComboBox(ByVal ColIndex As Integer, ByVal Moji As String, Optional ByVal SW As Integer = 0)

        Dim i As Integer
        Dim DS As New System.Windows.Forms.BindingSource
        Dim Disa_cmb As New DataGridViewDisavleComboBoxColumn
        Select Case SW
            Case 0
                Disa_cmb.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
                Exit Select
            Case 1
                Disa_cmb.DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox
                Exit Select
            Case Else
                Disa_cmb.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton
                Exit Select
        End Select
        Dim Skadai() As String = Moji.Split("|"c)
        For i = 0 To Skadai.Length - 1
            DS.Add(Skadai(i))
        Next
        Disa_cmb.DataSource = DS

        Dim ComboType = Me.Columns(ColIndex)

        Me.Columns.RemoveAt(ColIndex)
        Me.Columns.Insert(ColIndex, Disa_cmb)

        ComboType.Dispose()

    End Sub
    ''' <summary>
    ''' Cell-level form for disabled combo cells. The cell must already be of that type, and DS
    ''' needs at least one item for the initial value.
    ''' </summary>
    Public Sub Set_GridofCell_DisabledComboBox(ByVal ColIndex As Integer, ByVal RowIndex As Integer, ByRef DS As System.Windows.Forms.BindingSource, Optional ByVal SW As Integer = 0)

        Dim Disa_DGV_cmb As DataGridViewDisableComboBoxCell = Me.Rows(RowIndex).Cells(ColIndex)
        Disa_DGV_cmb.DropDownWidth = Disa_DGV_cmb.Size.Width
        Select Case SW
            Case 0
                Disa_DGV_cmb.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
                Exit Select
            Case 1
                Disa_DGV_cmb.DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox
                Exit Select
            Case Else
                Disa_DGV_cmb.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton
                Exit Select
        End Select

        Disa_DGV_cmb.DataSource = DS
        Disa_DGV_cmb.Value = DS(0)
    End Sub

    ''' <summary>
    ''' Turns one column back into a 32-character text column. The insert raises ColumnAdded, which
    ''' resets the per-column state.
    ''' </summary>
    Public Sub Set_GridofCol_TextBox(ByVal ColIndex As Integer)

        Dim tbx As New DataGridViewTextBoxColumn
        tbx.MaxInputLength = 32
        Me.Columns.RemoveAt(ColIndex)
        Me.Columns.Insert(ColIndex, tbx)

    End Sub
    ''' <summary>
    ''' Turns one column into a Popup-style check-box column. The insert triggers the same
    ''' ColumnAdded reset.
    ''' </summary>
    Public Sub Set_GridofCol_CheckBox(ByVal ColIndex As Integer)

        '20180820(月)
        Dim chk As New DataGridViewCheckBoxColumn
        chk.FlatStyle = FlatStyle.Popup

        Me.Columns.RemoveAt(ColIndex)
        Me.Columns.Insert(ColIndex, chk)

    End Sub

    ''' <summary>
    ''' Image column with no default picture; cells get pictures through AEC_Set_Image, image clicks
    ''' or the rule code.
    ''' </summary>
    Public Sub Set_GridofCol_Image(ByVal ColIndex As Integer)

        Dim Png As New DataGridViewImageColumn

        Me.Columns.RemoveAt(ColIndex)
        Me.Columns.Insert(ColIndex, Png)

    End Sub

    ''' <summary>
    ''' Image column whose default picture for new cells is Bmp. The per-row on and off pictures
    ''' still come from Img_Val_True and Img_Val_False.
    ''' </summary>
    Public Sub Set_GridofCol_Image(ByVal ColIndex As Integer, ByVal Bmp As Bitmap)

        Dim Png As New DataGridViewImageColumn
        Png.Image = Bmp
        Me.Columns.RemoveAt(ColIndex)
        Me.Columns.Insert(ColIndex, Png)

    End Sub

    ''' <summary>
    ''' Plain button column at ColIndex. Set_LineNo and delete skip button cells when they look for
    ''' input or clear rows.
    ''' </summary>
    Public Sub Set_GridofCol_Button(ByVal ColIndex As Integer)
        Dim Btn As New System.Windows.Forms.DataGridViewButtonColumn()

        Me.Columns.RemoveAt(ColIndex)
        Me.Columns.Insert(ColIndex, Btn)

    End Sub

    ''' <summary>
    ''' Replaces all columns with nCol button columns that have empty button text.
    ''' </summary>
    Public Sub Set_GridofRowCount_BtnAll(ByVal nCol As Integer)
        Me.Columns.Clear()

        'Define gridview columns
        Dim Btn(nCol - 1) As DataGridViewButtonColumn
        Dim i As Integer
        For i = 0 To nCol - 1
            Btn(i) = New System.Windows.Forms.DataGridViewButtonColumn()
            Btn(i).Text = ""
            Me.Columns.Add(Btn(i))

        Next i

    End Sub
    '20201106
    Public Sub Set_GridofCol_DisableButton(ByVal ColIndex As Integer)
        ' Button column whose cells draw themselves disabled when their Enabled property is False;
        ' Set_DisableButtonEnabled toggles one cell.
        Dim DisaBleBtn As New DataGridViewDisableButtonColumn

        Me.Columns.RemoveAt(ColIndex)
        Me.Columns.Insert(ColIndex, DisaBleBtn)
    End Sub
    ''' <summary>
    ''' Replaces all columns with nCol disable-capable button columns, each with empty button text.
    ''' </summary>
    Public Sub Set_GridofRowCount_DisableBtnAll(ByVal nCol As Integer)
        Me.Columns.Clear()

        'Define gridview columns
        Dim DugAbleBtn(nCol - 1) As DataGridViewDisableButtonColumn
        Dim i As Integer
        For i = 0 To nCol - 1
            DugAbleBtn(i) = New DataGridViewDisableButtonColumn

            DugAbleBtn(i).Text = ""
            Me.Columns.Add(DugAbleBtn(i))

        Next i
    End Sub

    ''' <summary>
    ''' Replaces all columns with nCol image columns. Each Add recreates the per-column image
    ''' arrays, so assign Img_Val_True and Img_Val_False afterwards.
    ''' </summary>
    Public Sub Set_GridofRowCount_ImgAll(ByVal nCol As Integer)
        Me.Columns.Clear()

        'Define gridview columns
        Dim Png(nCol - 1) As DataGridViewImageColumn
        Dim i As Integer
        For i = 0 To nCol - 1
            Png(i) = New System.Windows.Forms.DataGridViewImageColumn()
            Me.Columns.Add(Png(i))
        Next i

    End Sub

    ''' <summary>
    ''' Same as the previous overload, but every column shows Bmp as its default picture.
    ''' </summary>
    Public Sub Set_GridofRowCount_ImgAll(ByVal nCol As Integer, ByVal Bmp As Bitmap)
        Me.Columns.Clear()

        'Define gridview columns
        Dim Png(nCol - 1) As DataGridViewImageColumn
        Dim i As Integer
        For i = 0 To nCol - 1
            Png(i) = New System.Windows.Forms.DataGridViewImageColumn()
            Png(i).Image = Bmp
            Me.Columns.Add(Png(i))
        Next i

    End Sub
    ''' <summary>
    ''' Shows the picture that matches the stored Img_Value state. It does nothing for columns that
    ''' are not image columns.
    ''' </summary>
    Public Sub AEC_Set_Image(ByVal nRow As Integer, ByVal nCol As Integer)
        If TypeOf Columns(nCol) Is DataGridViewImageColumn Then
            If Img_Value(nCol, nRow) Then
                Rows(nRow).Cells(nCol).Value = Img_Val_True(nCol)
            Else
                Rows(nRow).Cells(nCol).Value = Img_Val_False(nCol)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enterキーで次の表示セルへ移動します
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean

        ' Only the key-code bits are compared, so Shift+Enter or Ctrl+Enter also moves right
        ' instead of taking the default move down.
        If (keyData And Keys.KeyCode) = Keys.Enter Then
            Return ProcessRightKey(keyData)
        End If
        Return MyBase.ProcessDialogKey(keyData)

    End Function

    ''' <summary>
    ''' Handles Enter while the grid itself has focus, not an editing control, so Enter moves the
    ''' same way whether or not a cell is being edited.
    ''' </summary>
    Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean

        If e.KeyCode = Keys.Enter Then
            Return ProcessRightKey(e.KeyData)
        End If
        Return MyBase.ProcessDataGridViewKey(e)

    End Function

    ''' <summary>
    ''' Enterキーで次の表示セルへ移動します
    ''' </summary>
    Public Function ProcessRightKey(ByVal keyData As Keys) As Boolean

        ' Moves to the next visible column to the right, wrapping to column 0 of the next row and
        ' from the last row back to row 0. For example, with three columns and column 2 hidden,
        ' Enter at (row 0, column 1) tries column 2, wraps and lands on (row 1, column 0). If no
        ' column is visible, the counter passes 10000 and False is returned, so the key is not
        ' treated as handled. CurrentCell must not be Nothing.
        If (keyData And Keys.KeyCode) = Keys.Enter Then
            Dim i, j As Integer

            i = Me.CurrentCell.RowIndex
            j = Me.CurrentCell.ColumnIndex

            Dim nCount As Integer = 0
            j = j + 1
            Do
                If j > Me.ColumnCount - 1 Then
                    j = 0
                    i = i + 1
                End If
                If i > Me.RowCount - 1 Then
                    i = 0
                End If
                If Me.Columns(j).Visible = True Then Exit Do
                If nCount > 10000 Then
                    Exit Do
                End If
                j = j + 1
                nCount = nCount + 1
            Loop

            If nCount > 10000 Then
                Return False
            End If

            ' After a visible column is found, this loop steps down, wrapping at the bottom, until
            ' it reaches a row whose cell in that column is visible.
            Do
                If Me.Rows(i).Cells(j).Visible = True Then Exit Do
                i = i + 1
                If i > Me.RowCount - 1 Then
                    i = 0
                End If
            Loop
            Me.CurrentCell = Me.Rows(i).Cells(j)

            Return True

        End If

        Return MyBase.ProcessRightKey(keyData)

    End Function

    ''' <summary>
    ''' For text and combo columns with the cell's format flag on, the entered text is reformatted
    ''' through Val and the cell's format string. For example, format "0.00" turns "7" into "7.00",
    ''' and Val reads only leading digits, so "12abc" becomes 12. The row numbers are then
    ''' refreshed, and the rules are re-evaluated for the row whatever the column type.
    ''' </summary>
    Private Sub AEC_GRID_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles Me.CellEndEdit

        If TypeOf Me.Columns(e.ColumnIndex) Is DataGridViewTextBoxColumn Or TypeOf Me.Columns(e.ColumnIndex) Is DataGridViewComboBoxColumn Then
            '値の入力された桁数により書式を変更する
            If KetaEdit(e.ColumnIndex, e.RowIndex) And Rows(e.RowIndex).Cells(e.ColumnIndex).Value <> "" Then
                Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Format(Val(Rows(e.RowIndex).Cells(e.ColumnIndex).Value), KetaMoji(e.ColumnIndex, e.RowIndex))

            End If
            Call Set_LineNo()

        End If
        Call Set_CellEditData(e.RowIndex)

    End Sub

    ''' <summary>
    ''' Besides showing help text, entering a combo-box column sends F2 so the drop-down is ready to
    ''' edit. This does not happen when the row above has no non-empty non-image cell, or on the
    ''' first entry after rows are added.
    ''' </summary>
    Private Sub AEC_GRID_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles Me.CellEnter
        If Me.CurrentCell.ColumnIndex >= 0 And Me.CurrentCell.RowIndex >= 0 Then
            ' Mono raises CellEnter for the first added row before RowsAdded sizes HelpMsg_Txt.
            If HelpFlg = True And Not IsNothing(HelpMsg_Txt) Then
                If Not IsNothing(HelpLabel) Then
                    HelpLabel.Text = HelpMsg_Txt(Me.CurrentCell.ColumnIndex, Me.CurrentCell.RowIndex)
                End If
            End If
        End If

        '***********************************
        '前の行の入力確認
        '***********************************
        If Cmb_Clk_Flg = True Then
            If TypeOf Me.Columns(e.ColumnIndex) Is DataGridViewComboBoxColumn Then
                If e.RowIndex > 0 Then
                    '入力有判定
                    Dim nCount As Integer = 0
                    For colIndex As Integer = 0 To Me.ColumnCount - 1
                        If TypeOf Me.Columns(colIndex) Is DataGridViewImageColumn Then
                            Continue For
                        End If
                        If Convert.ToString(Me.Rows(e.RowIndex - 1).Cells(colIndex).Value) <> "" Then
                            nCount = nCount + 1
                        End If
                    Next
                    If nCount = 0 Then
                        Exit Sub
                    End If
                End If

                SendKeys.Send("{F2}")
            End If
        End If
        Cmb_Clk_Flg = True
    End Sub
    ''' <summary>
    ''' Clamps numeric input in text-box columns. For example, with a maximum of 100, typing "150"
    ''' stores "100.000". Non-numeric text reads as 0, so with a minimum of 5, "abc" becomes
    ''' "5.000". Writing the clamped value raises this event again, but the new value is already
    ''' inside the limits, so it stops there.
    ''' </summary>
    Private Sub AEC_GRID_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles Me.CellValueChanged
        If e.ColumnIndex >= 0 And e.RowIndex >= 0 Then
            If TypeOf Me.Columns(e.ColumnIndex) Is DataGridViewTextBoxColumn Then
                If Cell_MAX_Value <> 0 Then
                    If Cell_MAX_Value < Val(Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then

                        Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Format(Cell_MAX_Value, "######0.000")
                    End If
                End If
                If Cell_MIN_Value <> 0 Then
                    If Cell_MIN_Value > Val(Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then

                        Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Format(Cell_MIN_Value, "######0.000")
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' When EnterFlg is on, the cell being entered is made read-only while the row above has no
    ''' value outside button and image columns, which forces rows to be filled from the top. Row 0
    ''' is never locked this way, and cells already painted with a locked colour are left as the
    ''' rules set them.
    ''' </summary>
    Private Sub AEC_GRID_CurrentCellChanged(sender As Object, e As EventArgs) Handles Me.CurrentCellChanged


        If Not Me.CurrentCell Is Nothing Then

            If Me.CurrentCell.ColumnIndex >= 0 And Me.CurrentCell.RowIndex >= 0 Then
                If HelpFlg = True And Not IsNothing(HelpMsg_Txt) Then
                    If Not IsNothing(HelpLabel) Then
                        HelpLabel.Text = HelpMsg_Txt(Me.CurrentCell.ColumnIndex, Me.CurrentCell.RowIndex)
                    End If
                End If
            End If

            If EnterFlg Then
                Dim Row0 As Integer = Me.CurrentCell.RowIndex
                Dim Col0 As Integer = Me.CurrentCell.ColumnIndex

                If Row0 = 0 Then Exit Sub

                If Rows(Row0).Cells(Col0).Style.BackColor = NotEdit_BkColor Or Rows(Row0).Cells(Col0).Style.ForeColor = NotEdit_FrColor Then
                    Exit Sub
                End If

                Dim nCount As Integer = 0
                For colIndex As Integer = 0 To Me.ColumnCount - 1
                    If TypeOf Rows(Row0 - 1).Cells(colIndex) Is DataGridViewButtonCell OrElse TypeOf Rows(Row0 - 1).Cells(colIndex) Is DataGridViewImageCell Then
                        Continue For
                    End If
                    If Convert.ToString(Rows(Row0 - 1).Cells(colIndex).Value) <> "" Then
                        nCount = nCount + 1
                    End If
                Next


                If nCount = 0 Then
                    Rows(Row0).Cells(Col0).ReadOnly = True
                Else
                    Rows(Row0).Cells(Col0).ReadOnly = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works only while the context menu is enabled. Delete removes the selected rows, Ctrl+C
    ''' copies and Ctrl+V pastes, using the same routines as the menu items.
    ''' </summary>
    Private Sub AEC_GRID_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If MenuFlg Then
            If e.KeyCode = Keys.Delete Then
                Call Call_Grid_Data_Del()
                Exit Sub
            End If
            If e.KeyCode = Keys.C And e.Control Then
                Call Call_Grid_Data_Cpy()
                Exit Sub
            End If
            If e.KeyCode = Keys.V And e.Control Then
                Call Call_Grid_Data_Pst()
                Exit Sub
            End If
        End If
    End Sub

    Private Sub AEC_GRID_Leave(sender As Object, e As EventArgs) Handles Me.Leave
        If LeaveEv_Flg = 0 Then
            Me.ClearSelection()
        End If
    End Sub

    ''' <summary>
    ''' Every column addition resets KetaMoji and KetaEdit for all rows, rebuilds GyoEdit empty, and
    ''' recreates the image and column help arrays without keeping their contents. Callers must
    ''' therefore finish adding columns before setting formats, rules, images or help text.
    ''' </summary>
    Private Sub AEC_GRID_ColumnAdded(sender As Object, e As DataGridViewColumnEventArgs) Handles Me.ColumnAdded
        Call Redim_Keta_Moji()
        Call Set_EditFlgData()
        Call Set_CellofAlign_Color()
        ReDim Img_Val_True(Me.ColumnCount - 1)
        ReDim Img_Val_False(Me.ColumnCount - 1)
        ReDim Img_Enb_False(Me.ColumnCount - 1)
        ReDim HelpMsg_ColTxt(Me.ColumnCount - 1)
    End Sub
    ''' <summary>
    ''' Grows the (column, row) arrays to fit the new rows, fills the new cells with the column
    ''' defaults, and resets every cell's background in the whole grid to Default_BkColor. That
    ''' reset also removes error highlights and locked-cell colours from existing rows.
    ''' </summary>
    Private Sub AEC_GRID_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles Me.RowsAdded

        '現在の列の型を保持
        Dim columnTypes As New List(Of Type)()
        For Each col As DataGridViewColumn In Me.Columns
            columnTypes.Add(col.GetType())
        Next

        Cmb_Clk_Flg = False

        Dim RowCount As Integer = Me.RowCount
        Dim ColCount As Integer = Me.ColumnCount
        If RowCount > 0 And ColCount > 0 Then
            ' ReDim Preserve can change only the last, row, dimension. These arrays keep their
            ' contents only while the column count stays what it was when rows were first added,
            ' so all columns must be added before the first rows.
            ReDim Preserve KetaMoji(ColCount - 1, RowCount - 1)
            ReDim Preserve KetaEdit(ColCount - 1, RowCount - 1)
            ReDim Preserve Img_Value(ColCount - 1, RowCount - 1)
            ReDim Preserve HelpMsg_RowTxt(RowCount - 1)
            ReDim Preserve HelpMsg_Txt(ColCount - 1, RowCount - 1)
            ReDim Preserve Cell_ReadOnly(ColCount - 1, RowCount - 1)
        End If

        Call Dsp_BackColor_Set()
        For RowIndex As Integer = e.RowIndex To e.RowIndex + e.RowCount - 1
            For colIndex As Integer = 0 To Me.ColumnCount - 1
                If KetaMoji_Col IsNot Nothing Then
                    If colIndex < KetaMoji_Col.Length Then
                        ' 新しく追加された行のデフォルト値を設定
                        KetaMoji(colIndex, RowIndex) = KetaMoji_Col(colIndex)
                    End If
                End If
                If KetaEdit_Col IsNot Nothing Then
                    If colIndex < KetaEdit_Col.Length Then
                        KetaEdit(colIndex, RowIndex) = KetaEdit_Col(colIndex)
                    End If
                End If
                Img_Value(colIndex, RowIndex) = False
                Cell_ReadOnly(colIndex, RowIndex) = False
            Next
        Next

        ' Compares each column's type with the type captured when the handler started. Where they
        ' differ, it replaces the column with a new one of the captured type, carrying over the
        ' name, header text and width.
        For index As Integer = 0 To Columns.Count - 1

            If index < columnTypes.Count AndAlso Columns(index).GetType() IsNot columnTypes(index) Then

                Dim addcol As DataGridViewColumn = DirectCast(Me.Columns(index), DataGridViewColumn)
                Dim newColumn As DataGridViewColumn = CType(Activator.CreateInstance(columnTypes(index)), DataGridViewColumn)
                newColumn.Name = addcol.Name
                newColumn.HeaderText = addcol.HeaderText
                newColumn.Width = addcol.Width

                Me.Columns.RemoveAt(index)
                Me.Columns.Insert(index, newColumn)
                addcol.Dispose()
            End If

        Next
    End Sub
    ''' <summary>
    ''' A right click sets which menu items are enabled for the current selection before the menu
    ''' opens.
    ''' </summary>
    Private Sub AEC_GRID_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        '*選択Row数、列数を取得しセルコピーの判定をします
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call Set_ContextMenuStrip_List()
        End If
    End Sub

    ''' <summary>
    ''' Numbers the rows from the top until it reaches the first row with no input; image and button
    ''' cells never count as input. For example, if rows 0 and 1 are filled, row 2 is empty and row
    ''' 3 is filled, the headers read "1" and "2", every later row gets " ", and mbInpRowCount
    ''' becomes 2. Data in row 3 then lies outside the block that paste, insert and delete work on.
    ''' </summary>
    Private Sub Set_LineNo()

        If LineFlg = False Then Exit Sub

        Dim rr As Integer = 0
        Dim rdx As Integer = 0
        Dim cdx As Integer
        Dim InpCount As Integer = 0
        '入力済の範囲を検査し行番号を表示する
        For rdx = 0 To Me.RowCount - 1
            rr = 0
            For cdx = 0 To Me.ColumnCount - 1
                If TypeOf Me.Columns(cdx) Is DataGridViewCheckBoxColumn Then
                    If Me.Item(cdx, rdx).Value <> Nothing Then rr = rr + 1
                ElseIf TypeOf Me.Columns(cdx) Is DataGridViewImageColumn Then
                    '何もしない
                ElseIf TypeOf Me.Columns(cdx) Is DataGridViewButtonColumn Then

                Else
                    If Me.Item(cdx, rdx).Value <> "" Then rr = rr + 1
                End If
            Next cdx
            If rr = 0 Then Exit For
            InpCount = InpCount + 1
            Me.Rows(rdx).HeaderCell.Value = CStr(InpCount)  ' 行ヘッダーに数値をセット
        Next
        mbInpRowCount = InpCount

        For cdx = mbInpRowCount To Me.RowCount - 1
            Me.Rows(cdx).HeaderCell.Value = " "
        Next

    End Sub

    ''' <summary>
    ''' Creates ColumnCount judge entries, each with ColumnCount rule slots of ColumnCount flags, so
    ''' storage grows with the cube of the column count. Every Np starts at 0.
    ''' </summary>
    Private Sub Set_EditFlgData()

        ReDim GyoEdit(Me.ColumnCount - 1)

        For i As Integer = 0 To Me.ColumnCount - 1
            GyoEdit(i).Np = 0
            ReDim GyoEdit(i).G_Flg(Me.ColumnCount - 1)
            For j As Integer = 0 To Me.ColumnCount - 1
                GyoEdit(i).G_Flg(j).Moji = ""
                ReDim GyoEdit(i).G_Flg(j).EF(Me.ColumnCount - 1)
                For k As Integer = 0 To Me.ColumnCount - 1
                    GyoEdit(i).G_Flg(j).EF(k) = False
                Next
            Next
        Next

    End Sub

    ''' <summary>
    ''' Turns off header-click sorting, so rows stay in the order that the (column, row) arrays are
    ''' indexed by, and right-aligns every column's cells.
    ''' </summary>
    Private Sub Set_CellofAlign_Color()
        For i As Integer = 0 To Me.ColumnCount - 1
            Me.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Me.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next
    End Sub

    ''' <summary>
    ''' Recreates the format arrays at the current grid size and fills every cell with "##0" and
    ''' flag False. Any earlier Set_KetaMoji settings are lost.
    ''' </summary>
    Private Sub Redim_Keta_Moji()
        ReDim KetaMoji_Col(Me.ColumnCount - 1)
        ReDim KetaEdit_Col(Me.ColumnCount - 1)
        ReDim KetaMoji(Me.ColumnCount - 1, Me.RowCount - 1)
        ReDim KetaEdit(Me.ColumnCount - 1, Me.RowCount - 1)
        For i As Integer = 0 To Me.ColumnCount - 1
            KetaMoji_Col(i) = "##0"
            KetaEdit_Col(i) = False
            For j As Integer = 0 To Me.RowCount - 1
                KetaMoji(i, j) = "##0"
                KetaEdit(i, j) = False
            Next
        Next
    End Sub

    ''' <summary>
    ''' Sets a column's format for all existing rows and as the default for rows added later. For
    ''' example, Set_KetaMoji(3, "0.00", True) makes an edit of "7" in column 3 show "7.00".
    ''' </summary>
    Public Sub Set_KetaMoji(ColIndex As Integer, FormatString As String, FormatFlag As Boolean)
        If ColIndex > Me.ColumnCount - 1 Then
            MsgBox("Error", MsgBoxStyle.Critical, Me.Name)
        End If
        KetaMoji_Col(ColIndex) = FormatString
        KetaEdit_Col(ColIndex) = FormatFlag
        For RowIndex As Integer = 0 To Me.RowCount - 1
            KetaMoji(ColIndex, RowIndex) = FormatString
            KetaEdit(ColIndex, RowIndex) = FormatFlag
        Next
    End Sub

    ''' <summary>
    ''' Sets the format for a single cell only. Rows added later still take the column default.
    ''' </summary>
    Public Sub Set_KetaMoji(ColIndex As Integer, RowIndex As Integer, FormatString As String, FormatFlag As Boolean)
        If ColIndex > Me.ColumnCount - 1 Then
            MsgBox("Error", MsgBoxStyle.Critical, Me.Name)
        End If
        KetaMoji(ColIndex, RowIndex) = FormatString
        KetaEdit(ColIndex, RowIndex) = FormatFlag
    End Sub

    ''' <summary>
    ''' Writes a value from code with the same formatting a user edit would get. With flag True and
    ''' format "#,##0", "1234" is stored as "1,234". Columns that are not text-box columns are left
    ''' untouched.
    ''' </summary>
    Public Sub Set_Data_KetaMoji(ByVal Vals As String, ByVal iCol As Integer, ByVal iRow As Integer)
        If TypeOf Me.Columns(iCol) Is DataGridViewTextBoxColumn Then
            If KetaEdit(iCol, iRow) Then
                Me.Rows(iRow).Cells(iCol).Value = Format(Val(Vals), KetaMoji(iCol, iRow))
            Else
                Me.Rows(iRow).Cells(iCol).Value = Vals
            End If
        End If
    End Sub

    ''' <summary>
    ''' Registers a rule: in any row where JudgeCol's text equals EditMoji, TargetCol is locked. An
    ''' existing entry for the same text gets the extra target, so Set_CellTVal(4, 1, "0") followed
    ''' by Set_CellTVal(5, 1, "0") gives one "0" entry that locks columns 4 and 5. Check-box and
    ''' image columns compare as "True" or "False".
    ''' </summary>
    Public Sub Set_CellTVal(TargetCol As Integer, JudgeCol As Integer, EditMoji As String)
        Dim i As Integer
        For i = 0 To GyoEdit(JudgeCol).Np - 1
            If GyoEdit(JudgeCol).G_Flg(i).Moji = EditMoji Then
                Exit For
            End If
        Next
        If i < GyoEdit(JudgeCol).Np Then
            GyoEdit(JudgeCol).G_Flg(i).EF(TargetCol) = True
        Else
            GyoEdit(JudgeCol).Np = GyoEdit(JudgeCol).Np + 1
            i = GyoEdit(JudgeCol).Np - 1
            GyoEdit(JudgeCol).G_Flg(i).Moji = EditMoji
            GyoEdit(JudgeCol).G_Flg(i).EF(TargetCol) = True
        End If

    End Sub
    ''' <summary>
    ''' Integer form that matches the number's ToString text, so 5 matches a cell holding "5" but
    ''' not one formatted as "5.00".
    ''' </summary>
    Public Sub Set_CellTVal(TargetCol As Integer, JudgeCol As Integer, EditMoji As Integer)
        Dim i As Integer
        For i = 0 To GyoEdit(JudgeCol).Np - 1
            If GyoEdit(JudgeCol).G_Flg(i).Moji = EditMoji.ToString Then
                Exit For
            End If
        Next
        If i < GyoEdit(JudgeCol).Np Then
            GyoEdit(JudgeCol).G_Flg(i).EF(TargetCol) = True
        Else
            GyoEdit(JudgeCol).Np = GyoEdit(JudgeCol).Np + 1
            i = GyoEdit(JudgeCol).Np - 1
            GyoEdit(JudgeCol).G_Flg(i).Moji = EditMoji.ToString
            GyoEdit(JudgeCol).G_Flg(i).EF(TargetCol) = True
        End If

    End Sub
    ''' <summary>
    ''' Re-evaluates the rules for every row. Call it after registering rules or loading data so
    ''' that existing rows pick up the locks.
    ''' </summary>
    Public Sub Set_GridofCellEditData()
        For i As Integer = 0 To Me.RowCount - 1
            Call Set_CellEditData(i)
        Next
    End Sub
    ''' <summary>
    ''' Recolours columns p through q inclusive according to each cell's current ReadOnly state.
    ''' </summary>
    Public Sub Set_GridofCellEditColor(ByVal p As Integer, ByVal q As Integer)
        For i As Integer = p To q
            Call Set_CellEditColor(i)
        Next
    End Sub
    ''' <summary>
    ''' Gives read-only cells the locked background and editable cells the default background, for
    ''' every row of the column, but only while Cell_Col_Flg is True.
    ''' </summary>
    Private Sub Set_CellEditColor(ByVal iCol As Integer)
        If Cell_Col_Flg = True Then
            For i As Integer = 0 To Me.RowCount - 1
                If Me.Rows(i).Cells(iCol).ReadOnly Then
                    Me.Rows(i).Cells(iCol).Style.BackColor = NotEdit_BkColor
                    Me.Rows(i).Cells(iCol).Style.SelectionBackColor = Selected_BkColor
                    Me.Rows(i).Cells(iCol).Style.SelectionForeColor = Selected_FrColor
                Else
                    Me.Rows(i).Cells(iCol).Style.SelectionForeColor = Selected_FrColor
                    Me.Rows(i).Cells(iCol).Style.BackColor = Default_BkColor
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Builds bFlg as the union of the target columns of every rule whose match text equals the
    ''' row's current value in its judge column. Targets are then locked and greyed, and the others
    ''' are unlocked and restyled. For example, after Set_CellTVal(2, 0, "X"), a row with "X" in
    ''' column 0 gets column 2 read-only and grey with "--"; changing column 0 to "Y" reopens column
    ''' 2 and turns "--" back into "". The check-box limit, image limit and read-only mask then run
    ''' in that order, so the mask decides ReadOnly last.
    ''' </summary>
    Private Sub Set_CellEditData(ByVal vRow As Integer)

        Dim jj As Integer
        Dim rdx As Integer
        ' Sized one larger than the column count, and the clearing loop below also runs through
        ' index ColumnCount.
        Dim bFlg(Me.ColumnCount) As Boolean
        Dim Moji As String

        If Cell_EditFlg = False Then Exit Sub
        If vRow < 0 Then Exit Sub

        For rdx = 0 To Me.ColumnCount
            bFlg(rdx) = False
        Next

        For cdx = 0 To Me.ColumnCount - 1
            If TypeOf Me.Columns(cdx) Is DataGridViewImageColumn Then
                ' Image columns match on their stored state, which becomes "True" or "False" as
                ' text, not on the picture in the cell.
                Moji = Img_Value(cdx, vRow)
            Else
                If Me.Item(cdx, vRow).Value = Nothing Then
                    Moji = ""
                ElseIf TypeOf Me.Item(cdx, vRow).Value Is Boolean Then
                    Moji = Me.Item(cdx, vRow).Value.ToString
                Else
                    If Me.Item(cdx, vRow).Value <> "" Then
                        Moji = Me.Item(cdx, vRow).Value.ToString
                    Else
                        Moji = ""
                    End If
                End If
            End If
            For jj = 0 To GyoEdit(cdx).Np - 1
                If Moji = GyoEdit(cdx).G_Flg(jj).Moji Then
                    For rdx = 0 To Me.ColumnCount - 1
                        If GyoEdit(cdx).G_Flg(jj).EF(rdx) Then
                            bFlg(rdx) = True
                        End If
                    Next
                End If
            Next
        Next

        For cdx = 0 To Me.ColumnCount - 1
            If bFlg(cdx) Then
                Me.Rows(vRow).Cells(cdx).ReadOnly = True
                Me.Rows(vRow).Cells(cdx).Style.BackColor = NotEdit_BkColor
                Me.Rows(vRow).Cells(cdx).Style.ForeColor = NotEdit_FrColor
                Me.Rows(vRow).Cells(cdx).Style.SelectionBackColor = Selected_BkColor
                Me.Rows(vRow).Cells(cdx).Style.SelectionForeColor = Selected_FrColor
                If TypeOf Me.Columns(cdx) Is DataGridViewTextBoxColumn Then
                    If Txt_Enb_Change = 0 Then
                        Me.Rows(vRow).Cells(cdx).Value = "--"
                    End If
                ElseIf TypeOf Me.Columns(cdx) Is DataGridViewComboBoxColumn Then
                    'combobox EditMode
                    Set_DisabledComboBoxEnabled(vRow, cdx, False)

                ElseIf TypeOf Me.Columns(cdx) Is DataGridViewCheckBoxColumn Then
                    ' A locked check box is also unchecked, so a lock cannot leave a box counted
                    ' as on by the check-box limit.
                    Me.Rows(vRow).Cells(cdx).Value = False
                ElseIf TypeOf Me.Columns(cdx) Is DataGridViewImageColumn Then
                    If Img_Enb_Change = 0 Then
                        Me.Rows(vRow).Cells(cdx).Value = Img_Enb_False(cdx)
                        Img_Value(cdx, vRow) = False
                    End If
                End If
            Else
                Me.Rows(vRow).Cells(cdx).ReadOnly = False
                ' The fore colour is reset only when it equals the locked colour, so a custom fore
                ' colour set elsewhere survives unlocking.
                If Me.Rows(vRow).Cells(cdx).Style.ForeColor = NotEdit_FrColor Then Me.Rows(vRow).Cells(cdx).Style.ForeColor = Color.Empty
                Me.Rows(vRow).Cells(cdx).Style.SelectionForeColor = Selected_FrColor
                If TypeOf Me.Columns(cdx) Is DataGridViewCheckBoxColumn Then
                    If Me.Rows(vRow).Cells(cdx).Value = True Then
                        Me.Rows(vRow).Cells(cdx).Style.BackColor = ChkBkOn_BkColor
                        If SelectCellColor_Flg = False Then
                            Me.Rows(vRow).Cells(cdx).Style.SelectionBackColor = Selected_BkColor
                        Else
                            Me.Rows(vRow).Cells(cdx).Style.SelectionBackColor = ChkBkOn_BkColor
                        End If
                    Else
                        Me.Rows(vRow).Cells(cdx).Style.BackColor = Default_BkColor
                        If SelectCellColor_Flg = False Then
                            Me.Rows(vRow).Cells(cdx).Style.SelectionBackColor = Selected_BkColor
                        Else
                            Me.Rows(vRow).Cells(cdx).Style.SelectionBackColor = Default_BkColor

                        End If
                    End If
                ElseIf TypeOf Me.Columns(cdx) Is DataGridViewImageColumn Then
                    If Img_Value(cdx, vRow) Then
                        Me.Rows(vRow).Cells(cdx).Value = Img_Val_True(cdx)
                        Me.Rows(vRow).Cells(cdx).Style.BackColor = ChkBkOn_BkColor
                        If SelectCellColor_Flg = False Then
                            Me.Rows(vRow).Cells(cdx).Style.SelectionBackColor = Selected_BkColor
                        Else
                            Me.Rows(vRow).Cells(cdx).Style.SelectionBackColor = ChkBkOn_BkColor
                        End If
                    Else
                        Me.Rows(vRow).Cells(cdx).Value = Img_Val_False(cdx)
                        Me.Rows(vRow).Cells(cdx).Style.BackColor = Default_BkColor
                        If SelectCellColor_Flg = False Then
                            Me.Rows(vRow).Cells(cdx).Style.SelectionBackColor = Selected_BkColor
                        Else
                            Me.Rows(vRow).Cells(cdx).Style.SelectionBackColor = Default_BkColor
                        End If
                    End If
                ElseIf TypeOf Me.Columns(cdx) Is DataGridViewComboBoxColumn Then
                    'COMBOBOX
                    Me.Rows(vRow).Cells(cdx).Style.BackColor = Default_BkColor
                    If SelectCellColor_Flg = False Then
                        Me.Rows(vRow).Cells(cdx).Style.SelectionBackColor = Selected_BkColor
                    Else
                        Me.Rows(vRow).Cells(cdx).Style.SelectionBackColor = Default_BkColor
                    End If
                    Set_DisabledComboBoxEnabled(vRow, cdx, True)
                Else
                    Me.Rows(vRow).Cells(cdx).Style.BackColor = Default_BkColor
                    If SelectCellColor_Flg = False Then
                        Me.Rows(vRow).Cells(cdx).Style.SelectionBackColor = Selected_BkColor
                    Else
                        Me.Rows(vRow).Cells(cdx).Style.SelectionBackColor = Selected_BkColor
                    End If
                End If

                If TypeOf Me.Columns(cdx) Is DataGridViewTextBoxColumn Then
                    If Txt_Enb_Change = 0 Then
                        If Me.Rows(vRow).Cells(cdx).Value = "--" Then
                            Me.Rows(vRow).Cells(cdx).Value = ""
                        End If
                    End If
                End If
            End If
        Next
        Call Set_CellEditData_ChkBox(vRow)
        Call Set_CellEditData_Image(vRow)
        Call Set_CellReadOnly(vRow)
    End Sub

    ''' <summary>
    ''' Enforces the per-row cap on ticked check boxes. It lists the check-box columns, rebuilds the
    ''' rule targets so that rule locks are respected, and counts the visible ticked boxes. Below
    ''' the cap, unticked, visible boxes without a rule lock become editable; at the cap they are
    ''' locked and greyed; above the cap nothing changes. For example, with a cap of 2 and four
    ''' boxes, ticking two greys the other two, and unticking one reopens them. Ticked boxes are
    ''' never locked here, so they can always be unticked.
    ''' </summary>
    Private Sub Set_CellEditData_ChkBox(ByVal vRow As Integer)
        Dim nChkCount As Integer
        Dim vCChk() As Integer
        Dim nCellOnCount As Integer
        Dim jj As Integer
        Dim rdx As Integer
        Dim bFlg(Me.ColumnCount) As Boolean
        Dim Moji As String
        '現在の行がグリッドでCheckBox型の列に規制がある場合の処理
        If Gyo_CFlg = False Then Exit Sub
        If Gyo_Nmax = 0 Then Exit Sub

        nChkCount = 0
        ReDim Preserve vCChk(nChkCount)
        For i = 0 To Me.ColumnCount - 1
            If TypeOf Me.Columns(i) Is DataGridViewCheckBoxColumn Then
                ReDim Preserve vCChk(nChkCount)
                vCChk(nChkCount) = i
                nChkCount = nChkCount + 1
            End If
        Next

        If nChkCount = 0 Then Exit Sub

        For rdx = 0 To Me.ColumnCount
            bFlg(rdx) = False
        Next

        For cdx = 0 To Me.ColumnCount - 1
            If TypeOf Me.Columns(cdx) Is DataGridViewImageColumn Then
                Moji = Img_Value(cdx, vRow).ToString
            ElseIf Me.Item(cdx, vRow).Value = Nothing Then
                Moji = ""
            ElseIf TypeOf Me.Item(cdx, vRow).Value Is Boolean Then
                Moji = Me.Item(cdx, vRow).Value.ToString
            Else
                If Me.Item(cdx, vRow).Value <> "" Then
                    Moji = Me.Item(cdx, vRow).Value.ToString
                Else
                    Moji = ""
                End If
            End If
            For jj = 0 To GyoEdit(cdx).Np - 1
                If Moji = GyoEdit(cdx).G_Flg(jj).Moji Then
                    For rdx = 0 To Me.ColumnCount - 1
                        If GyoEdit(cdx).G_Flg(jj).EF(rdx) Then
                            bFlg(rdx) = True
                        End If
                    Next
                End If
            Next
        Next
        nCellOnCount = 0
        For i = 0 To nChkCount - 1
            If Me.Rows(vRow).Cells(vCChk(i)).Visible Then
                If Me.Rows(vRow).Cells(vCChk(i)).Value = True Then
                    nCellOnCount = nCellOnCount + 1
                End If
            End If
        Next

        ' Below the cap, editable boxes get the default background, or the on colour for a ticked
        ' box, and the selection colour depends on SelectCellColor_Flg.
        If nCellOnCount < Gyo_Nmax Then  'チェックできる状態の時
            For i = 0 To Me.ColumnCount - 1
                If TypeOf Me.Columns(i) Is DataGridViewCheckBoxColumn AndAlso (Me.Rows(vRow).Cells(i).Visible And Me.Rows(vRow).Cells(i).Value = False And Not bFlg(i)) Then
                    Me.Rows(vRow).Cells(i).ReadOnly = False
                    Me.Rows(vRow).Cells(i).Style.SelectionForeColor = Selected_FrColor
                    If TypeOf Me.Columns(i) Is DataGridViewCheckBoxColumn Then
                        If Me.Rows(vRow).Cells(i).Value = True Then
                            Me.Rows(vRow).Cells(i).Style.BackColor = ChkBkOn_BkColor
                            If SelectCellColor_Flg = False Then
                                Me.Rows(vRow).Cells(i).Style.SelectionBackColor = Selected_BkColor
                            Else
                                Me.Rows(vRow).Cells(i).Style.SelectionBackColor = ChkBkOn_BkColor
                            End If
                        Else
                            Me.Rows(vRow).Cells(i).Style.BackColor = Default_BkColor
                            If SelectCellColor_Flg = False Then
                                Me.Rows(vRow).Cells(i).Style.SelectionBackColor = Selected_BkColor
                            Else
                                Me.Rows(vRow).Cells(i).Style.SelectionBackColor = Default_BkColor
                            End If
                        End If
                    Else
                        Me.Rows(vRow).Cells(i).Style.BackColor = Default_BkColor
                        If SelectCellColor_Flg = False Then
                            Me.Rows(vRow).Cells(i).Style.SelectionBackColor = Selected_BkColor
                        Else
                            Me.Rows(vRow).Cells(i).Style.SelectionBackColor = Default_BkColor
                        End If
                    End If
                    If TypeOf Me.Columns(i) Is DataGridViewTextBoxColumn Then
                        If Txt_Enb_Change = 0 Then
                            If Me.Rows(vRow).Cells(i).Value = "--" Then
                                Me.Rows(vRow).Cells(i).Value = ""
                            End If
                        End If
                    End If
                End If
            Next
        ElseIf nCellOnCount = Gyo_Nmax Then
            For i = 0 To Me.ColumnCount - 1
                If TypeOf Me.Columns(i) Is DataGridViewCheckBoxColumn Then
                    If Me.Rows(vRow).Cells(i).Visible And Me.Rows(vRow).Cells(i).Value = False And Not bFlg(i) Then
                        Me.Rows(vRow).Cells(i).ReadOnly = True
                        Me.Rows(vRow).Cells(i).Style.BackColor = NotEdit_BkColor
                        Me.Rows(vRow).Cells(i).Style.ForeColor = NotEdit_FrColor
                        Me.Rows(vRow).Cells(i).Style.SelectionBackColor = Selected_BkColor
                        Me.Rows(vRow).Cells(i).Style.SelectionForeColor = Selected_FrColor
                        If TypeOf Me.Columns(i) Is DataGridViewTextBoxColumn Then
                            If Txt_Enb_Change = 0 Then
                                Me.Rows(vRow).Cells(i).Value = "--"
                            End If
                        End If
                    End If
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Applies the same cap to image cells, counting visible cells whose stored state is on. Below
    ''' the cap, off cells without a rule lock become editable and show Img_Val_False. At the cap
    ''' they become read-only, greyed, and show Img_Enb_False unless AEC_Img_Enb_Change is nonzero.
    ''' Rule matching here reads every column's Img_Value state as text.
    ''' </summary>
    Private Sub Set_CellEditData_Image(ByVal vRow As Integer)
        Dim nImgCount As Integer
        Dim vCImg() As Integer
        Dim nCellOnCount As Integer
        Dim jj As Integer
        Dim rdx As Integer
        Dim bFlg(Me.ColumnCount) As Boolean
        Dim Moji As String
        '現在の行がグリッドでImage型の列に規制がある場合の処理
        If Gyo_CFlg = False Then Exit Sub
        If Gyo_Nmax = 0 Then Exit Sub

        nImgCount = 0
        ReDim Preserve vCImg(nImgCount)
        For i = 0 To Me.ColumnCount - 1
            If TypeOf Me.Columns(i) Is DataGridViewImageColumn Then
                ReDim Preserve vCImg(nImgCount)
                vCImg(nImgCount) = i
                nImgCount = nImgCount + 1
            End If
        Next

        If nImgCount = 0 Then Exit Sub

        For rdx = 0 To Me.ColumnCount
            bFlg(rdx) = False
        Next

        For cdx = 0 To Me.ColumnCount - 1
            Moji = Img_Value(cdx, vRow).ToString
            For jj = 0 To GyoEdit(cdx).Np - 1
                If Moji = GyoEdit(cdx).G_Flg(jj).Moji Then
                    For rdx = 0 To Me.ColumnCount - 1
                        If GyoEdit(cdx).G_Flg(jj).EF(rdx) Then
                            bFlg(rdx) = True
                        End If
                    Next
                End If
            Next
        Next
        nCellOnCount = 0
        For i = 0 To nImgCount - 1
            If Me.Rows(vRow).Cells(vCImg(i)).Visible Then
                If Img_Value(vCImg(i), vRow) Then
                    nCellOnCount = nCellOnCount + 1
                End If
            End If
        Next

        If nCellOnCount < Gyo_Nmax Then  'チェックできる状態の時
            For i = 0 To Me.ColumnCount - 1
                If TypeOf Me.Columns(i) Is DataGridViewImageColumn Then
                    If Me.Rows(vRow).Cells(i).Visible And Not Img_Value(i, vRow) And Not bFlg(i) Then
                        Me.Rows(vRow).Cells(i).ReadOnly = False
                        Me.Rows(vRow).Cells(i).Value = Img_Val_False(i)
                        If TypeOf Me.Columns(i) Is DataGridViewCheckBoxColumn Then
                            If Img_Value(i, vRow) Then
                                Me.Rows(vRow).Cells(i).Style.BackColor = ChkBkOn_BkColor
                                If SelectCellColor_Flg = False Then
                                    Me.Rows(vRow).Cells(i).Style.SelectionBackColor = Selected_BkColor
                                Else
                                    Me.Rows(vRow).Cells(i).Style.SelectionBackColor = ChkBkOn_BkColor
                                End If

                            Else
                                Me.Rows(vRow).Cells(i).Style.BackColor = Default_BkColor
                                If SelectCellColor_Flg = False Then
                                    Me.Rows(vRow).Cells(i).Style.SelectionBackColor = Selected_BkColor
                                Else
                                    Me.Rows(vRow).Cells(i).Style.SelectionBackColor = Default_BkColor
                                End If
                            End If
                        Else
                            Me.Rows(vRow).Cells(i).Style.BackColor = Default_BkColor
                            If SelectCellColor_Flg = False Then
                                Me.Rows(vRow).Cells(i).Style.SelectionBackColor = Selected_BkColor
                            Else
                                Me.Rows(vRow).Cells(i).Style.SelectionBackColor = Default_BkColor
                            End If
                        End If
                    End If
                End If
            Next
        ElseIf nCellOnCount = Gyo_Nmax Then

            For i = 0 To Me.ColumnCount - 1
                If TypeOf Me.Columns(i) Is DataGridViewImageColumn Then
                    If Me.Rows(vRow).Cells(i).Visible And Not Img_Value(i, vRow) And Not bFlg(i) Then
                        Me.Rows(vRow).Cells(i).ReadOnly = True
                        If Img_Enb_Change = 0 Then
                            Me.Rows(vRow).Cells(i).Value = Img_Enb_False(i)
                        End If

                        Me.Rows(vRow).Cells(i).Style.BackColor = NotEdit_BkColor
                        Me.Rows(vRow).Cells(i).Style.ForeColor = NotEdit_FrColor
                        Me.Rows(vRow).Cells(i).Style.SelectionBackColor = Selected_BkColor
                        Me.Rows(vRow).Cells(i).Style.SelectionForeColor = Selected_FrColor

                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Copy needs selected rows, or selected cells while data exists. Delete needs selected rows
    ''' and data. Insert needs exactly one selected row and data. Insert-from-clipboard needs
    ''' exactly one selected row and clipboard text. Paste needs only clipboard text.
    ''' </summary>
    Private Sub Set_ContextMenuStrip_List()
        Dim Gyo_SLCT As Integer
        Dim Col_SLCT As Integer

        Gyo_SLCT = Me.Rows.GetRowCount(DataGridViewElementStates.Selected)
        Col_SLCT = Me.GetCellCount(DataGridViewElementStates.Selected)

        If Gyo_SLCT > 0 Or (Col_SLCT > 0 And mbInpRowCount > 0) Then
            Grid_Data_Cpy.Enabled = True
        Else
            Grid_Data_Cpy.Enabled = False
        End If
        If Gyo_SLCT > 0 And mbInpRowCount > 0 Then
            Grid_Data_Del.Enabled = True
        Else
            Grid_Data_Del.Enabled = False
        End If
        If Gyo_SLCT = 1 And mbInpRowCount > 0 Then
            Grid_Data_Ins.Enabled = True
        Else
            Grid_Data_Ins.Enabled = False
        End If
        If Clipboard.ContainsText() And Gyo_SLCT = 1 Then
            Grid_Data_CIs.Enabled = True
        Else
            Grid_Data_CIs.Enabled = False
        End If
        If Clipboard.ContainsText() Then
            Grid_Data_Pst.Enabled = True
        Else
            Grid_Data_Pst.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Within the filled rows, finds the first row with any selected cell and counts how many rows
    ''' directly below it also have a selection, stopping at the first gap. Rows below that block
    ''' lose their row selection. For example, with five filled rows and rows 1, 2 and 4 selected,
    ''' Gyo is 1, GyoCount is 2 and row 4 is deselected. With no selection or no data, GyoCount is
    ''' 0.
    ''' </summary>
    Private Sub Cal_Grid_Select_Gyo_Top(ByRef Gyo As Integer, ByRef GyoCount As Integer)
        Dim rdx As Integer
        Dim cdx As Integer
        Dim Gyo_Cnt As Integer
        Dim Gyo_CntF As Integer
        Dim Gyo_Top As Integer

        If mbInpRowCount <= 0 Then
            Gyo = 0
            GyoCount = 0
            Exit Sub
        End If

        Gyo_CntF = 0
        Gyo_Top = -1
        '選択行を検査し、入力済の範囲を特定する
        For rdx = 0 To mbInpRowCount - 1
            Gyo_Cnt = 0
            For cdx = 0 To Me.ColumnCount - 1
                If Me.Rows(rdx).Cells(cdx).Selected = True Then   '選択時
                    If Gyo_Top < 0 Then Gyo_Top = rdx
                    Gyo_CntF = Gyo_CntF + 1
                    Gyo_Cnt = 1
                    Exit For
                Else
                    Gyo_Cnt = 0
                End If
            Next cdx
            If Gyo_Cnt = 0 And Gyo_CntF > 0 Then
                Exit For
            End If
        Next rdx

        Gyo = Gyo_Top
        GyoCount = Gyo_CntF

        '選択行の下辺の選択を外す
        If Gyo <> -1 Then
            For rdx = (Gyo_Top + Gyo_CntF) To Me.RowCount - 1
                Me.Rows(rdx).Selected = False
            Next
        End If


    End Sub

    Private Sub Grid_Data_Cpy_Click(sender As Object, e As EventArgs) Handles Grid_Data_Cpy.Click
        Call Call_Grid_Data_Cpy()
    End Sub
    ''' <summary>
    ''' Records the copy action, then copies only while CpyMode is 0.
    ''' </summary>
    Private Sub Call_Grid_Data_Cpy()
        AEC_GRID_CntxtMnuID = 0
        '選択範囲をコピーします
        If CpyMode = 0 Then
            Call Copy_Clip()
        End If
    End Sub

    ''' <summary>
    ''' EndEdit first commits any text still in the editor, so the copied content includes it.
    ''' </summary>
    Private Sub Copy_Clip()
        Dim dobj As DataObject
        EndEdit()
        dobj = MyBase.GetClipboardContent()
        Clipboard.SetDataObject(dobj)

    End Sub

    Private Sub Grid_Data_Pst_Click(sender As Object, e As EventArgs) Handles Grid_Data_Pst.Click
        Call Call_Grid_Data_Pst()
    End Sub
    ''' <summary>
    ''' After the paste, Set_LineNo recounts the filled block, so rows pasted just below it join the
    ''' numbering.
    ''' </summary>
    Private Sub Call_Grid_Data_Pst()
        AEC_GRID_CntxtMnuID = 1
        'クリップボードのイメージを貼りつけます
        If CpyMode = 0 Then
            Call Paste_Clip()
        End If
        Call Set_LineNo()
    End Sub

    ''' <summary>
    ''' Pastes tab- and line-separated text starting at the current cell. The start row may be at
    ''' most mbInpRowCount, so with three filled rows the paste can begin in rows 0 to 3. Each line
    ''' fills one row, and the next line goes to the next visible row until the grid ends.
    ''' </summary>
    Private Sub Paste_Clip()
        Dim Nendou As Integer
        Dim Col_SLCT As Integer
        Dim tmpStr As String
        Dim ll As Integer
        Dim idx As Integer
        Dim cdx As Integer
        Dim rdx As Integer
        Dim sx As Integer
        Dim sok As Integer
        Dim zz As Integer

        If CurrentCell Is Nothing Then
            Exit Sub
        End If

        Nendou = CurrentCell.RowIndex
        Col_SLCT = CurrentCell.ColumnIndex

        If Nendou > mbInpRowCount Then
            Exit Sub
        End If
        tmpStr = Clipboard.GetText
        If Not String.IsNullOrEmpty(tmpStr) Then

            '************************************************************
            'Enterのみの行を削除
            '************************************************************
            tmpStr = tmpStr.Replace(vbCrLf, vbLf) : tmpStr = tmpStr.Replace(vbCr, vbLf) : tmpStr = tmpStr.TrimEnd(CChar(vbLf))
            Dim vStr As Char()
            vStr = tmpStr.ToCharArray

            Dim strTitle() As String = tmpStr.Split(CChar(vbLf))
            ll = strTitle.Length
            Dim aa As String()
            Dim zIdx As Integer

            ' Removes lines whose fields are all empty by shifting the later lines up, shrinking
            ' the array and re-checking the same index. For example, "a<TAB>b", "<TAB>" and "c"
            ' become two lines.
            For zz = 0 To strTitle.Length - 1
                If ll = zz Then Exit For
                aa = strTitle(zz).Split(CChar(vbTab))
                sok = 0
                For sx = 0 To aa.Length - 1
                    sok += Len(aa(sx))
                Next
                If sok = 0 Then
                    For cdx = zz To ll - 2
                        strTitle(cdx) = strTitle(cdx + 1)
                    Next
                    ReDim Preserve strTitle(ll - 2)
                    ll = strTitle.Length
                    zz = zz - 1
                Else
                    zIdx = zz
                End If
            Next
            '************************************************************

            Call EndEdit()
            Dim strLines As String() = strTitle
            For Each strLine As String In strLines
                Dim aa1 As String() = strLine.Split(CChar(vbTab)) '列区切り
                If Nendou > Me.RowCount - 1 Then
                    Exit For
                End If
                zIdx = 0
                ' Fields go into columns from the current column rightward, and zIdx counts the
                ' hidden columns skipped so far. For example, starting at column 1 with column 2
                ' hidden, "x<TAB>y<TAB>z" puts x in column 1, y in column 3 and z in column 4.
                ' Image and button columns take up a field but receive nothing.
                For cdx = 0 To aa1.Length - 1 '列数ループ
                    If (Col_SLCT + cdx) < Me.ColumnCount Then
                        rdx = Col_SLCT + cdx + zIdx
                        For sx = (Col_SLCT + cdx + zIdx) To Me.ColumnCount - 1
                            rdx = sx
                            If Me.Columns(rdx).Visible Then
                                Exit For
                            End If
                            zIdx += 1
                        Next
                        If rdx > Me.ColumnCount - 1 OrElse Not Me.Columns(rdx).Visible Then Exit For
                        ' Without CellPst_ReadOnlyFlg the paste writes into cells even when they
                        ' are read-only. With it, read-only cells are skipped. Combo cells take a
                        ' field only if it equals one of the items, and check boxes take it only
                        ' if Boolean.TryParse accepts it, such as "True" or "false".
                        If Not CellPst_ReadOnlyFlg Then
                            If TypeOf Me.Columns(rdx) Is DataGridViewTextBoxColumn Then
                                If KetaEdit(rdx, Nendou) Then
                                    Rows(Nendou).Cells(rdx).Value = Format(Val(aa1(cdx)), KetaMoji(rdx, Nendou))
                                Else
                                    Me.Rows(Nendou).Cells(rdx).Value = aa1(cdx)
                                End If
                            ElseIf TypeOf Me.Columns(rdx) Is DataGridViewComboBoxColumn Then
                                Dim cmb As DataGridViewComboBoxColumn = DirectCast(Me.Columns(rdx), DataGridViewComboBoxColumn)
                                For idx = 0 To cmb.Items.Count - 1
                                    If cmb.Items(idx).ToString = aa1(cdx) Then
                                        Me.Rows(Nendou).Cells(rdx).Value = aa1(cdx)
                                    End If
                                Next
                            ElseIf TypeOf Me.Columns(rdx) Is DataGridViewCheckBoxColumn Then
                                Dim chk As New Boolean
                                If Boolean.TryParse(aa1(cdx), chk) Then
                                    Me.Item(rdx, Nendou).Value = chk
                                End If
                            End If
                        Else
                            If TypeOf Me.Columns(rdx) Is DataGridViewTextBoxColumn Then
                                If Me.Rows(Nendou).Cells(rdx).ReadOnly = False Then
                                    If KetaEdit(rdx, Nendou) Then
                                        Rows(Nendou).Cells(rdx).Value = Format(Val(aa1(cdx)), KetaMoji(rdx, Nendou))
                                    Else
                                        Me.Rows(Nendou).Cells(rdx).Value = aa1(cdx)
                                    End If
                                End If
                            ElseIf TypeOf Me.Columns(rdx) Is DataGridViewComboBoxColumn Then
                                If Me.Rows(Nendou).Cells(rdx).ReadOnly = False Then
                                    Dim cmb As DataGridViewComboBoxColumn = DirectCast(Me.Columns(rdx), DataGridViewComboBoxColumn)
                                    For idx = 0 To cmb.Items.Count - 1
                                        If cmb.Items(idx).ToString = aa1(cdx) Then
                                            Me.Rows(Nendou).Cells(rdx).Value = aa1(cdx)
                                        End If
                                    Next
                                End If
                            ElseIf TypeOf Me.Columns(rdx) Is DataGridViewCheckBoxColumn Then
                                If Me.Rows(Nendou).Cells(rdx).ReadOnly = False Then
                                    Dim chk As New Boolean
                                    If Boolean.TryParse(aa1(cdx), chk) Then
                                        Me.Item(rdx, Nendou).Value = chk
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next

                ' Rules are re-evaluated after each row, so a pasted judge value locks, and for
                ' text cells replaces with "--", target cells in the same row even if they were
                ' just pasted.
                Call Set_CellEditData(Nendou)

                For sx = 0 To Me.RowCount - 1
                    Nendou = Nendou + 1
                    If Nendou > Me.RowCount - 1 Then
                        Exit For
                    End If
                    If Me.Rows(Nendou).Visible Then
                        Exit For
                    End If
                Next


            Next                     ' 行区切り

        End If
    End Sub

    Private Sub Grid_Data_CIs_Click(sender As Object, e As EventArgs) Handles Grid_Data_CIs.Click
        AEC_GRID_CntxtMnuID = 4
        If CpyMode = 0 Then
            Call CpyInsert_Clip()
        End If
        Call Set_LineNo()
    End Sub
    ''' <summary>
    ''' Inserts the clipboard lines above the selected row. The filled rows from that row down are
    ''' first moved down by the number of lines, working from the bottom so nothing is overwritten
    ''' before it is copied; rows pushed past the grid's end are dropped. For example, with five
    ''' filled rows, row 2 selected and two lines, rows 2 to 4 move to 4 to 6. The lines then fill
    ''' rows 2 and 3 starting at column 0. Unlike paste, this does not skip hidden columns or
    ''' read-only cells.
    ''' </summary>
    Private Sub CpyInsert_Clip()
        Dim Nendou As Integer
        Dim tmpStr As String
        Dim ix As Integer
        Dim jx As Integer
        Dim cdx As Integer
        Dim rx As Integer
        Dim ll As Integer
        Dim sok As Integer
        Dim zz As Integer
        Dim zIdx As Integer

        ' A row must be selected; the menu item is enabled only when exactly one is.
        Nendou = Me.SelectedRows(0).Index

        If Nendou > mbInpRowCount Then
            Exit Sub
        End If
        tmpStr = Clipboard.GetText
        If Not String.IsNullOrEmpty(tmpStr) Then

            '************************************************************
            'Enterのみの行を削除
            '************************************************************
            tmpStr = tmpStr.Replace(vbCrLf, vbLf) : tmpStr = tmpStr.Replace(vbCr, vbLf) : tmpStr = tmpStr.TrimEnd(CChar(vbLf))
            Dim vStr As Char()
            vStr = tmpStr.ToCharArray

            Dim strTitle() As String = tmpStr.Split(CChar(vbLf))
            ll = strTitle.Length
            Dim aa As String()

            For zz = 0 To strTitle.Length - 1
                If ll = zz Then Exit For
                aa = strTitle(zz).Split(CChar(vbTab))
                sok = 0
                For sx = 0 To aa.Length - 1
                    sok += Len(aa(sx))
                Next
                If sok = 0 Then
                    For cdx = zz To ll - 2
                        strTitle(cdx) = strTitle(cdx + 1)
                    Next
                    ReDim Preserve strTitle(ll - 2)
                    ll = strTitle.Length
                    zz = zz - 1
                Else
                    zIdx = zz
                End If
            Next
            '************************************************************

            Dim strLines As String() = strTitle

            '先ずはスペースを作る
            ll = strLines.Length
            For index As Integer = mbInpRowCount - 1 To Nendou Step -1
                If index + ll < Me.RowCount Then
                    For rdx As Integer = 0 To Me.ColumnCount - 1
                        Me.Rows(index + ll).Cells(rdx).Value = Me.Rows(index).Cells(rdx).Value
                    Next
                    Call Set_CellEditData(index + ll)
                End If
            Next

            jx = 0
            For Each strLine As String In strLines
                If Nendou > Me.RowCount - 1 Then
                    Exit For
                End If
                ' 行文字列を列区切り文字で配列に分割
                Dim aa1 As String() = strLine.Split(CChar(vbTab))
                For ix = 0 To aa1.Length - 1
                    If jx + ix < Me.ColumnCount Then
                        rx = jx + ix
                        If TypeOf Me.Columns(rx) Is DataGridViewTextBoxColumn Then
                            If KetaEdit(rx, Nendou) Then
                                Me.Rows(Nendou).Cells(rx).Value = Format(Val(aa1(ix)), KetaMoji(rx, Nendou))
                            Else
                                Me.Rows(Nendou).Cells(rx).Value = aa1(ix)
                            End If
                        ElseIf TypeOf Me.Columns(rx) Is DataGridViewComboBoxColumn Then
                            Dim cmb As DataGridViewComboBoxColumn = DirectCast(Me.Columns(rx), DataGridViewComboBoxColumn)
                            For cdx = 0 To cmb.Items.Count - 1
                                If cmb.Items(cdx).ToString = aa1(ix) Then
                                    Me.Rows(Nendou).Cells(rx).Value = aa1(ix)
                                End If
                            Next
                        ElseIf TypeOf Me.Columns(rx) Is DataGridViewCheckBoxColumn Then
                            Dim chk As New Boolean
                            If Boolean.TryParse(aa1(ix), chk) Then
                                Me.Item(rx, Nendou).Value = chk
                            End If
                        End If
                    End If
                Next
                Call Set_CellEditData(Nendou)
                Nendou = Nendou + 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Moves each row from mbInpRowCount back to the selected row down by one, copying values and
    ''' re-evaluating rules for the row that receives them. The selected row keeps its values, so it
    ''' and the row below hold the same data afterwards. For example, with three filled rows and row
    ''' 1 selected, rows 3, 2 and 1 are copied to 4, 3 and 2. When the filled block already uses
    ''' every row, nothing moves.
    ''' </summary>
    Private Sub Grid_Data_Ins_Click(sender As Object, e As EventArgs) Handles Grid_Data_Ins.Click

        If Me.SelectedRows.Count = 0 Then
            Exit Sub
        End If

        AEC_GRID_CntxtMnuID = 2
        '行挿入
        Dim Nendou As Integer
        Dim cdx As Integer
        Dim Rows_Cnt As Integer
        Dim idx As Integer

        Nendou = Me.SelectedRows(0).Index
        Rows_Cnt = mbInpRowCount
        For idx = Rows_Cnt To Nendou Step -1
            If Rows_Cnt = Me.RowCount Then     '行数上限
                Exit For
            End If
            If idx + 1 <= Me.RowCount - 1 Then
                For cdx = 0 To Me.ColumnCount - 1
                    Me.Rows(idx + 1).Cells(cdx).Value = Me.Rows(idx).Cells(cdx).Value
                Next
                Call Set_CellEditData(idx + 1)
            End If
        Next
        Call Set_LineNo()
    End Sub
    Private Sub Grid_Data_Del_Click(sender As Object, e As EventArgs) Handles Grid_Data_Del.Click
        Call Call_Grid_Data_Del()
    End Sub
    ''' <summary>
    ''' Finds the selected block, copies it to the clipboard, then moves the following filled rows
    ''' up over it and clears the rows left at the bottom. For example, with five filled rows,
    ''' deleting rows 1 and 2 moves rows 3 and 4 up to 1 and 2 and clears rows 3 and 4. The rules
    ''' and the row numbers are then refreshed.
    ''' </summary>
    Private Sub Call_Grid_Data_Del()

        Dim rdx As Integer
        Dim cdx As Integer
        Dim Gyo As Integer
        Dim GyoCount As Integer

        AEC_GRID_CntxtMnuID = 3
        Cal_Grid_Select_Gyo_Top(Gyo, GyoCount)

        If GyoCount = 0 Then Exit Sub

        ' クリップボード範囲をコピー
        Clipboard.SetDataObject(MyBase.GetClipboardContent())

        For rdx = Gyo To mbInpRowCount - 1
            For cdx = 0 To Me.ColumnCount - 1
                If (rdx + GyoCount) <= (mbInpRowCount - 1) Then
                    Me.Rows(rdx).Cells(cdx).Value = Me.Rows(rdx + GyoCount).Cells(cdx).Value
                Else
                    ' Cleared checkboxes and image cells get Nothing and button cells keep their
                    ' value. All other cells get "".
                    If TypeOf Me.Columns(cdx) Is DataGridViewCheckBoxColumn OrElse TypeOf Me.Columns(cdx) Is DataGridViewImageColumn Then
                        Me.Rows(rdx).Cells(cdx).Value = Nothing
                    ElseIf TypeOf Me.Columns(cdx) Is DataGridViewButtonColumn Then
                    Else
                        Me.Rows(rdx).Cells(cdx).Value = ""
                    End If
                End If
            Next cdx
            Call Set_CellEditData(rdx)
        Next rdx

        Call Set_LineNo()

    End Sub

    ''' <summary>
    ''' Updates both the grid default and the field the rule code applies to individual cells. Cells
    ''' styled earlier keep the old colours until their row is re-evaluated.
    ''' </summary>
    Public Sub Set_CellColorSelected(ByVal ForeColor As Color, ByVal BackColor As Color)
        Me.DefaultCellStyle.SelectionForeColor = ForeColor
        Me.DefaultCellStyle.SelectionBackColor = BackColor
        Selected_FrColor = ForeColor
        Selected_BkColor = BackColor
    End Sub
    ''' <summary>
    ''' Default_BkColor is also the colour that error highlighting compares against, so only cells
    ''' whose background is exactly this colour can turn yellow.
    ''' </summary>
    Public Sub Set_CellColorDefalt(ByVal ForeColor As Color, ByVal BackColor As Color)
        Me.DefaultCellStyle.ForeColor = ForeColor
        Me.DefaultCellStyle.BackColor = BackColor
        Default_FrColor = ForeColor
        Default_BkColor = BackColor
    End Sub
    ''' <summary>
    ''' Copies the Cell_ReadOnly mask onto the row's cells, overriding what the rules set for
    ''' ReadOnly but not their colours. It does nothing while AEC_ReadOnly_Flg is False.
    ''' </summary>
    Public Sub Set_CellReadOnly(ByVal vRow As Integer)
        If Cell_ReadOnly_Flg = False Then Exit Sub
        For i As Integer = 0 To Me.ColumnCount - 1
            Rows(vRow).Cells(i).ReadOnly = Cell_ReadOnly(i, vRow)
        Next
    End Sub
    ''' <summary>
    ''' For combo columns, writes the typed text to the current cell when it equals one of the
    ''' column's items, using the same empty-previous-row test as CellEnter. Validation is never
    ''' cancelled, so text matching no item is not rejected here.
    ''' </summary>
    Private Sub AEC_GRID_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles Me.CellValidating
        Dim Mojiretsu As String
        Dim Dic_Flg_Kn_OK As Boolean = False
        Dim cmb1 As DataGridViewComboBoxColumn
        If TypeOf Me.Columns(e.ColumnIndex) Is DataGridViewComboBoxColumn Then
            If e.RowIndex > 0 Then
                '入力有判定
                Dim nCount As Integer = 0
                For colIndex As Integer = 0 To Me.ColumnCount - 1
                    If TypeOf Me.Columns(colIndex) Is DataGridViewImageColumn Then
                        Continue For
                    End If
                    If Convert.ToString(Me.Rows(e.RowIndex - 1).Cells(colIndex).Value) <> "" Then
                        nCount = nCount + 1
                    End If
                Next
                If nCount = 0 Then
                    Exit Sub
                End If
            End If

            cmb1 = Me.Columns(e.ColumnIndex)
            Mojiretsu = e.FormattedValue.ToString

            For Each fla In cmb1.Items
                If fla = Mojiretsu Then
                    Dic_Flg_Kn_OK = True
                    Exit For
                End If
            Next
            If Dic_Flg_Kn_OK = True Then
                Me.CurrentCell.Value = Mojiretsu
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows help text, then handles image clicks. An editable image cell is toggled, or only
    ''' switched on when Aec_Img_Click_Flg is False, and the row's rules and limits are re-evaluated
    ''' even when the cell is read-only. Every click then restores the background of, and removes,
    ''' all error entries that carry the current display pair.
    ''' </summary>
    Private Sub AEC_GRID_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Me.CellClick
        Dim vintCol As Integer
        Dim vintRow As Integer
        vintCol = Me.CurrentCell.ColumnIndex
        vintRow = Me.CurrentCell.RowIndex

        If Me.CurrentCell.ColumnIndex >= 0 And Me.CurrentCell.RowIndex >= 0 Then
            If HelpFlg = True Then
                If Not IsNothing(HelpLabel) Then
                    HelpLabel.Text = HelpMsg_Txt(Me.CurrentCell.ColumnIndex, Me.CurrentCell.RowIndex)
                End If
            End If
        End If

        If e.ColumnIndex < 0 Or e.RowIndex < 0 Then
            Exit Sub
        End If

        If vintCol < 0 Or vintRow < 0 Then
            Exit Sub
        End If
        If TypeOf Me.Columns(vintCol) Is DataGridViewImageColumn Then
            If Img_Click_Flg Then
                If Me.Rows(vintRow).Cells(vintCol).ReadOnly = False Then
                    If Img_Value(vintCol, vintRow) Then
                        Img_Value(vintCol, vintRow) = False
                        Me.Rows(vintRow).Cells(vintCol).Value = Img_Val_False(vintCol)
                    Else
                        Img_Value(vintCol, vintRow) = True
                        Me.Rows(vintRow).Cells(vintCol).Value = Img_Val_True(vintCol)
                    End If
                End If
                Call Set_CellEditData(vintRow)
            Else
                If Me.Rows(vintRow).Cells(vintCol).ReadOnly = False Then
                    If Img_Value(vintCol, vintRow) = False Then
                        Img_Value(vintCol, vintRow) = True
                        Me.Rows(vintRow).Cells(vintCol).Value = Img_Val_True(vintCol)
                    End If
                End If
                Call Set_CellEditData(vintRow)
            End If
        End If

        '20210726 グリッド全体ハイライトループ->現在位置のグリッド色変更に修正
        Call Clear_Error_List_BackColor(Dsp_Grid_IdxC, Dsp_Grid_IdxR)
    End Sub
    ''' <summary>
    ''' Shows the help text of the cell under the pointer while help is enabled.
    ''' </summary>
    Private Sub AEC_GRID_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles Me.CellMouseEnter
        If e.ColumnIndex >= 0 And e.RowIndex >= 0 Then
            If HelpFlg = True Then
                If Not IsNothing(HelpLabel) Then
                    HelpLabel.Text = HelpMsg_Txt(e.ColumnIndex, e.RowIndex)
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Stores the enabled state in Img_Value, where AEC_Grid_DisableButton reads it, and sets the
    ''' cell's Enabled property, which its Paint override checks. Cells of other types are ignored.
    ''' </summary>
    Public Sub Set_DisableButtonEnabled(ByVal iRow As Integer, ByVal iCol As Integer, ByVal B As Boolean)
        If TypeOf Me.Rows(iRow).Cells(iCol) Is DataGridViewDisableButtonCell Then
            Img_Value(iCol, iRow) = B
            CType(Me.Rows(iRow).Cells(iCol), DataGridViewDisableButtonCell).Enabled = B
        End If
    End Sub

    ''' <summary>
    ''' Set_DisableButtonEnabled / Set_DisabledComboBoxEnabled で Img_Value に記録した有効状態を返す
    ''' </summary>
    Public ReadOnly Property AEC_Grid_DisableButton(ByVal iRow As Integer, ByVal iCol As Integer) As Boolean
        Get
            ' The property takes (row, column), while the array is indexed (column, row).
            Return Img_Value(iCol, iRow)
        End Get
    End Property


    ''' <summary>
    ''' Set_CellEditData calls this too, so disable-capable combo cells that a rule locks are drawn
    ''' disabled, and they are re-enabled when the rule no longer matches.
    ''' </summary>
    Public Sub Set_DisabledComboBoxEnabled(ByVal iRow As Integer, ByVal iCol As Integer, ByVal B As Boolean)
        If TypeOf Me.Rows(iRow).Cells(iCol) Is DataGridViewDisableComboBoxCell Then
            Img_Value(iCol, iRow) = B
            CType(Me.Rows(iRow).Cells(iCol), DataGridViewDisableComboBoxCell).Enabled = B
        End If
    End Sub


    ''' <summary>
    ''' Returns the index of the first column whose DataPropertyName equals the given name, or -1
    ''' when none does. It is declared without a return type, so it returns Object holding the
    ''' Integer.
    ''' </summary>
    Public Function GetColumnIndexByPropertyName(ColumnPropertyName As String)
        Dim i As Integer
        For i = 0 To (Me.Columns.Count - 1)
            If (Me.Columns(i).DataPropertyName = ColumnPropertyName) Then
                Return i
            End If
        Next

        Return -1
    End Function

    ''' <summary>
    ''' Appends an error entry tagged with a display pair. An unknown property name gives column -1,
    ''' which Set_Cell_BackColor treats as the whole row. Duplicate entries are kept.
    ''' </summary>
    Public Sub Get_ErrorCell_Index(ByVal GridIdxC As Integer, ByVal GridIdxR As Integer, ByVal ColumnPropertyName As String, ByVal RowIndex As Integer)
        Dim i As Integer = GetColumnIndexByPropertyName(ColumnPropertyName)
        Dim C_Index = New Error_Cell_Index

        C_Index.Grid_IdxC = GridIdxC
        C_Index.Grid_IdxR = GridIdxR
        C_Index.Col_Index = i
        C_Index.Row_Index = RowIndex

        Error_List.Add(C_Index)
    End Sub

    '20210621 背景色変更時のリスト判定位置不一致を是正
    Private Sub Set_Cell_BackColor(ByVal ColIndex As Integer, ByVal RowIndex As Integer, ByVal Cmp_BkColor As Color, ByVal Set_BkColor As Color)
        If ColIndex >= 0 And RowIndex >= 0 Then
            If Me.Rows(RowIndex).Cells(ColIndex).Style.BackColor = Cmp_BkColor Then
                Me.Rows(RowIndex).Cells(ColIndex).Style.BackColor = Set_BkColor
            End If
        Else
            If ColIndex < 0 And RowIndex >= 0 Then
                For cl As Integer = 0 To Me.ColumnCount - 1
                    If Me.Rows(RowIndex).Cells(cl).Style.BackColor = Cmp_BkColor Then
                        Me.Rows(RowIndex).Cells(cl).Style.BackColor = Set_BkColor
                    End If
                Next
            ElseIf ColIndex >= 0 And RowIndex < 0 Then
                For rw As Integer = 0 To Me.RowCount - 1
                    If Me.Rows(rw).Cells(ColIndex).Style.BackColor = Cmp_BkColor Then
                        Me.Rows(rw).Cells(ColIndex).Style.BackColor = Set_BkColor
                    End If
                Next
            Else
                For cl As Integer = 0 To Me.ColumnCount - 1
                    For rw As Integer = 0 To Me.RowCount - 1
                        If Me.Rows(rw).Cells(cl).Style.BackColor = Cmp_BkColor Then
                            Me.Rows(rw).Cells(cl).Style.BackColor = Set_BkColor
                        End If
                    Next
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Gridのエラーリストを元に背景色を黄色表示する(Selection毎)
    ''' </summary>
    Public Sub HighlightGridErrorBackColor()

        Dim ck_Col_Index As Integer
        Dim ck_Row_Index As Integer

        'セル背景黄色
        Dim cl_idx As Integer = 0

        ' Only entries whose pair equals Dsp_Grid_IdxC and Dsp_Grid_IdxR are painted. The entries
        ' stay in the list so that Clear_Error_List_BackColor can restore them later.
        For cl_idx = 0 To Error_List.Count - 1
            If Error_List(cl_idx).Grid_IdxC = Dsp_Grid_IdxC And Error_List(cl_idx).Grid_IdxR = Dsp_Grid_IdxR Then
                ck_Col_Index = Error_List(cl_idx).Col_Index
                ck_Row_Index = Error_List(cl_idx).Row_Index
                Set_Cell_BackColor(ck_Col_Index, ck_Row_Index, Default_BkColor, Color.Yellow)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Gridのヒットしたエラーリストを元に背景色を初期色に戻す
    ''' </summary>
    Public Sub Clear_Error_List_BackColor(ByVal GridIdxC As Integer, ByVal GridIdxR As Integer)

        ' Restores the default background of the cells listed under the given pair that are still
        ' yellow, and removes those entries. Entries for other pairs are left alone.
        Dim ck_Col_Index As Integer
        Dim ck_Row_Index As Integer

        'リストから削除するため後ろから走査する
        Dim cl_idx As Integer = 0

        For cl_idx = Error_List.Count - 1 To 0 Step -1
            If Error_List(cl_idx).Grid_IdxC = GridIdxC And Error_List(cl_idx).Grid_IdxR = GridIdxR Then
                ck_Col_Index = Error_List(cl_idx).Col_Index
                ck_Row_Index = Error_List(cl_idx).Row_Index
                Set_Cell_BackColor(ck_Col_Index, ck_Row_Index, Color.Yellow, Default_BkColor)
                Error_List.RemoveAt(cl_idx)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Gridのヒットした全エラーリストを元に背景色を初期色に戻す
    ''' </summary>
    Public Sub AllClear_Error_List()

        ' Restores every listed cell that is still yellow, whatever its pair, then empties the
        ' list.
        Dim ck_Col_Index As Integer
        Dim ck_Row_Index As Integer

        Dim cl_idx As Integer = 0

        For cl_idx = 0 To Error_List.Count - 1
            ck_Col_Index = Error_List(cl_idx).Col_Index
            ck_Row_Index = Error_List(cl_idx).Row_Index
            Set_Cell_BackColor(ck_Col_Index, ck_Row_Index, Color.Yellow, Default_BkColor)
        Next

        Error_List.Clear()
    End Sub

    ''' <summary>
    ''' Sets every cell value to "", every background to the default and every row header to "".
    ''' Img_Value, the rules, the error list and the ReadOnly states are not touched. Each write
    ''' raises CellValueChanged, so with a nonzero minimum set, cleared text cells are filled with
    ''' the minimum value again.
    ''' </summary>
    Public Sub Dsp_Clear()

        For DspRow As Integer = 0 To RowCount - 1
            For DspCol As Integer = 0 To ColumnCount - 1
                Rows(DspRow).Cells(DspCol).Value = ""
                Rows(DspRow).Cells(DspCol).Style.BackColor = Default_BkColor
            Next
            Rows(DspRow).HeaderCell.Value = ""
        Next

    End Sub

    ''' <summary>
    ''' Resets every cell's background to the default colour. RowsAdded calls this, so adding rows
    ''' removes highlights and locked colours from existing rows as well.
    ''' </summary>
    Public Sub Dsp_BackColor_Set()

        For DspRow As Integer = 0 To RowCount - 1
            For DspCol As Integer = 0 To ColumnCount - 1
                Rows(DspRow).Cells(DspCol).Style.BackColor = Default_BkColor
            Next
        Next

    End Sub
    ''' <summary>
    ''' Column whose cell template is the disable-capable button cell, so every row added to it gets
    ''' such a cell.
    ''' </summary>
    Public Class DataGridViewDisableButtonColumn
        Inherits DataGridViewButtonColumn
        Public Sub New()
            MyBase.CellTemplate = New DataGridViewDisableButtonCell
        End Sub
    End Class

    ''' <summary>
    ''' Button cell that can be drawn disabled. Enabled starts True, and Clone copies it so that
    ''' cells made from the template carry its state.
    ''' </summary>
    Public Class DataGridViewDisableButtonCell
        Inherits DataGridViewButtonCell
        Private enabledValue As Boolean
        Public Property Enabled() As Boolean
            Get
                Return enabledValue
            End Get
            Set(ByVal value As Boolean)
                enabledValue = value
            End Set
        End Property

        ''' <summary>
        ''' Without copying Enabled here, the grid's clones of the cell would always return to the
        ''' default True.
        ''' </summary>
        Public Overrides Function Clone() As Object
            Dim dataGridViewCell As DataGridViewDisableButtonCell = DirectCast(MyBase.Clone(), DataGridViewDisableButtonCell)
            dataGridViewCell.Enabled = Me.Enabled
            Return dataGridViewCell
        End Function

        Public Sub New()
            Me.enabledValue = True
        End Sub
        ''' <summary>
        ''' When disabled, paints the background and border when requested, then a disabled push
        ''' button inside the border and any string value in grey text. When enabled, the base class
        ''' paints the cell as usual.
        ''' </summary>
        Protected Overrides Sub Paint(ByVal graphics As System.Drawing.Graphics, ByVal clipBounds As System.Drawing.Rectangle, ByVal cellBounds As System.Drawing.Rectangle, ByVal rowIndex As Integer, ByVal elementState As System.Windows.Forms.DataGridViewElementStates, ByVal value As Object, ByVal formattedValue As Object, ByVal errorText As String, ByVal cellStyle As System.Windows.Forms.DataGridViewCellStyle, ByVal advancedBorderStyle As System.Windows.Forms.DataGridViewAdvancedBorderStyle, ByVal paintParts As System.Windows.Forms.DataGridViewPaintParts)
            If (Not enabledValue) Then

                If ((paintParts And DataGridViewPaintParts.Background) = DataGridViewPaintParts.Background) Then
                    Dim cellBackground As SolidBrush = New SolidBrush(cellStyle.BackColor)
                    graphics.FillRectangle(cellBackground, cellBounds)
                    cellBackground.Dispose()
                End If

                If ((paintParts And DataGridViewPaintParts.Border) = DataGridViewPaintParts.Border) Then
                    Me.PaintBorder(graphics, clipBounds, cellBounds, cellStyle, advancedBorderStyle)
                End If

                Dim buttonArea As Rectangle = cellBounds
                ' BorderWidths gives the border thickness on each side, and the button rectangle
                ' is shrunk by it so the drawn button does not cover the cell border.
                Dim buttonAdjustment As Rectangle = Me.BorderWidths(advancedBorderStyle)
                buttonArea.X += buttonAdjustment.X
                buttonArea.Y += buttonAdjustment.Y
                buttonArea.Height -= buttonAdjustment.Height
                buttonArea.Width -= buttonAdjustment.Width

                ButtonRenderer.DrawButton(graphics, buttonArea, VisualStyles.PushButtonState.Disabled)

                If TypeOf Me.FormattedValue Is [String] Then
                    TextRenderer.DrawText(graphics, CType(Me.FormattedValue, String), Me.DataGridView.Font, buttonArea, System.Drawing.SystemColors.GrayText)
                End If
            Else
                MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, elementState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts)
            End If
        End Sub


    End Class

    ''' <summary>
    ''' Combo column whose cell template is the disable-capable combo cell, so new rows get cells
    ''' that honour Enabled.
    ''' </summary>
    Public Class DataGridViewDisavleComboBoxColumn
        Inherits DataGridViewComboBoxColumn

        Public Sub New()
            MyBase.CellTemplate = New DataGridViewDisableComboBoxCell
        End Sub
    End Class
    ''' <summary>
    ''' Combo cell with an Enabled state, defaulting to True, that Clone carries to copies.
    ''' Set_DisabledComboBoxEnabled and the rule code switch it.
    ''' </summary>
    Public Class DataGridViewDisableComboBoxCell
        Inherits DataGridViewComboBoxCell

        Private enabledValue As Boolean
        Public Property Enabled() As Boolean
            Get
                Return enabledValue
            End Get
            Set(ByVal value As Boolean)
                enabledValue = value
            End Set
        End Property

        Public Overrides Function Clone() As Object
            Dim dataGridViewCell As DataGridViewDisableComboBoxCell = DirectCast(MyBase.Clone(), DataGridViewDisableComboBoxCell)
            dataGridViewCell.Enabled = Me.Enabled
            Return dataGridViewCell
        End Function

        Public Sub New()
            Me.enabledValue = True
        End Sub
        ''' <summary>
        ''' When disabled, paints the background, the border and a disabled drop-down arrow, but no
        ''' text, so a disabled combo cell does not show its value.
        ''' </summary>
        Protected Overrides Sub Paint(ByVal graphics As System.Drawing.Graphics, ByVal clipBounds As System.Drawing.Rectangle, ByVal cellBounds As System.Drawing.Rectangle, ByVal rowIndex As Integer, ByVal elementState As System.Windows.Forms.DataGridViewElementStates, ByVal value As Object, ByVal formattedValue As Object, ByVal errorText As String, ByVal cellStyle As System.Windows.Forms.DataGridViewCellStyle, ByVal advancedBorderStyle As System.Windows.Forms.DataGridViewAdvancedBorderStyle, ByVal paintParts As System.Windows.Forms.DataGridViewPaintParts)
            If (Not enabledValue) Then

                If ((paintParts And DataGridViewPaintParts.Background) = DataGridViewPaintParts.Background) Then
                    Dim cellBackground As SolidBrush = New SolidBrush(cellStyle.BackColor)
                    graphics.FillRectangle(cellBackground, cellBounds)
                    cellBackground.Dispose()
                End If
                If ((paintParts And DataGridViewPaintParts.Border) = DataGridViewPaintParts.Border) Then
                    Me.PaintBorder(graphics, clipBounds, cellBounds, cellStyle, advancedBorderStyle)
                End If
                Dim buttonArea As Rectangle = cellBounds
                Dim buttonAdjustment As Rectangle = Me.BorderWidths(advancedBorderStyle)
                buttonArea.X += buttonAdjustment.X
                buttonArea.Y += buttonAdjustment.Y
                buttonArea.Height -= buttonAdjustment.Height
                buttonArea.Width -= buttonAdjustment.Width
                ' The arrow occupies a 17-pixel-wide strip that starts 18 pixels left of the inner
                ' right edge and sits 1 pixel below the inner top.
                Dim ButtonArea2 As New Rectangle(buttonArea.X + buttonArea.Width - 18, buttonArea.Y + 1, 17, buttonArea.Height - 1)
                ComboBoxRenderer.DrawDropDownButton(graphics, ButtonArea2, VisualStyles.ComboBoxState.Disabled)
            Else
                MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, elementState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts)
            End If
        End Sub

    End Class

    ''' <summary>
    ''' Row header cell that the constructor installs in the row template. It paints every part
    ''' except the content background, because it passes the bitwise complement of ContentBackground
    ''' as the parts to draw.
    ''' </summary>
    Public Class DgvRowHeaderCell
        Inherits DataGridViewRowHeaderCell

        Protected Overrides Sub Paint(ByVal graphics As System.Drawing.Graphics,
        ByVal clipBounds As System.Drawing.Rectangle,
        ByVal cellBounds As System.Drawing.Rectangle,
        ByVal rowIndex As Integer,
        ByVal cellState As System.Windows.Forms.DataGridViewElementStates,
        ByVal value As Object, ByVal formattedValue As Object,
        ByVal errorText As String, ByVal cellStyle As System.Windows.Forms.DataGridViewCellStyle,
        ByVal advancedBorderStyle As System.Windows.Forms.DataGridViewAdvancedBorderStyle,
        ByVal paintParts As System.Windows.Forms.DataGridViewPaintParts)
            MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value,
            formattedValue, errorText, cellStyle, advancedBorderStyle,
            Not DataGridViewPaintParts.ContentBackground)
        End Sub

    End Class

End Class
