''' <summary>
''' 入力チェックのエラー項目名と画面コントロール（TextBox, Panel, GroupBox 等）を紐づけ、
''' エラーのコントロールを背景色(黄色)で表示する。入力されると元の背景色に戻す。
''' </summary>
Public Class Dictionary_Event_Custom

    ''' <summary>
    ''' 1 (または 2) のとき、フォームの Load でエラー表示を行う。チェック側がフォーム表示前に設定する。
    ''' </summary>
    Public Err_Ocr_Flg As Integer = 0

    ''' <summary>
    ''' Maps each check item name to the control that shows it; HighlightError and
    ''' RegisterInputHandlers read it.
    ''' </summary>
    Private PropertyControlMap As New Dictionary(Of String, Control)
    ''' <summary>
    ''' ハイライト中のコントロールと、ハイライト前の背景色
    ''' </summary>
    Private Def_BackColor As New Dictionary(Of Control, Color)

    ''' <summary>
    ''' 項目名とコントロールの紐づけ
    ''' </summary>
    Public Sub Set_PropertyControlMap(ByVal propertyName As String, ByVal ctl As Control)
        ' Indexer assignment replaces an earlier control for the same name instead of throwing as
        ' Add would.
        PropertyControlMap(propertyName) = ctl
    End Sub

    ''' <summary>
    ''' 項目名に紐づくコントロールの背景色を黄色にする（AEC_GRID のエラーセルと同じ色）
    ''' </summary>
    Public Sub HighlightError(ByVal propertyName As String)
        Dim ctl As Control = Nothing
        ' Names with no mapped control are ignored.
        If PropertyControlMap.TryGetValue(propertyName, ctl) Then
            ' Only the first highlight saves the colour, so highlighting twice never stores yellow
            ' as the original.
            If Not Def_BackColor.ContainsKey(ctl) Then
                Def_BackColor(ctl) = ctl.BackColor
            End If
            ctl.BackColor = Color.Yellow
        End If
    End Sub

    ''' <summary>
    ''' 紐づけた各コントロール（パネル等は中の入力コントロール）が入力されたら、そのハイライトを解除する
    ''' </summary>
    Public Sub RegisterInputHandlers()
        ' Only controls mapped before this call get handlers. Each call adds another set, and the
        ' extra handlers just repeat Clear_BackColor, which does nothing once the colour is
        ' restored.
        For Each ctl As Control In PropertyControlMap.Values
            Call Add_InputHandler(ctl, ctl)
        Next
    End Sub

    ''' <summary>
    ''' target stays the mapped control through the recursion, so typing into a TextBox inside a
    ''' mapped Panel restores the Panel's colour.
    ''' </summary>
    Private Sub Add_InputHandler(ByVal ctl As Control, ByVal target As Control)
        ' CheckBox and RadioButton derive from ButtonBase, so they must be tested first to get
        ' CheckedChanged instead of Click.
        If TypeOf ctl Is CheckBox Then
            AddHandler CType(ctl, CheckBox).CheckedChanged, Sub(s, e) Clear_BackColor(target)
        ElseIf TypeOf ctl Is RadioButton Then
            AddHandler CType(ctl, RadioButton).CheckedChanged, Sub(s, e) Clear_BackColor(target)
        ElseIf TypeOf ctl Is ButtonBase Then
            AddHandler ctl.Click, Sub(s, e) Clear_BackColor(target)
        ElseIf TypeOf ctl Is DataGridView Then
            AddHandler CType(ctl, DataGridView).CellValueChanged, Sub(s, e) Clear_BackColor(target)
        ElseIf TypeOf ctl Is TextBoxBase Or TypeOf ctl Is ComboBox Then
            AddHandler ctl.TextChanged, Sub(s, e) Clear_BackColor(target)
        End If
        ' Children are walked for every control, including the ones matched above.
        For Each c As Control In ctl.Controls
            Call Add_InputHandler(c, target)
        Next
    End Sub

    Private Sub Clear_BackColor(ByVal ctl As Control)
        ' Does nothing for a control that is not highlighted, so repeated input events are
        ' harmless.
        If Def_BackColor.ContainsKey(ctl) Then
            ctl.BackColor = Def_BackColor(ctl)
            Def_BackColor.Remove(ctl)
        End If
    End Sub

    ''' <summary>
    ''' ハイライト中の全コントロールを元の背景色に戻す
    ''' </summary>
    Public Sub Register_ClearBackColor()
        ' ToList copies the keys because Clear_BackColor removes entries; removing while
        ' enumerating Keys would throw InvalidOperationException.
        For Each ctl As Control In Def_BackColor.Keys.ToList()
            Call Clear_BackColor(ctl)
        Next
    End Sub

End Class

''' <summary>
''' 入力チェックのエラー項目名と AEC_GRID を紐づけ、エラーのセルを AEC_GRID の Error_List に
''' 登録して背景色(黄色)で表示する。セルをクリックすると AEC_GRID 側で解除される。
''' </summary>
Public Class Dictionary_Event_CGrid

    ''' <summary>
    ''' 1 のとき、フォームの Load でグリッドのエラー表示を行う。チェック側がフォーム表示前に設定する。
    ''' </summary>
    Public Err_Ocr_Flg As Integer = 0

    Private PropertyGridMap As New Dictionary(Of String, AEC_GRID)

    ''' <summary>
    ''' 項目名とグリッドの紐づけ
    ''' </summary>
    Public Sub Set_Property_Grid_Map(ByVal propertyName As String, ByVal grid As AEC_GRID)
        ' A later call for the same name replaces the grid.
        PropertyGridMap(propertyName) = grid
    End Sub

    ''' <summary>
    ''' エラーセルの登録。Col_PropertyName は列の DataPropertyName（該当なしは行全体）、
    ''' RowIndex -1 は列全体。Grid_IdxC, Grid_IdxR はそのグリッドが表示するデータの番号。
    ''' </summary>
    Public Sub Get_Highlight_Grid_Error(ByVal propertyName As String, ByVal Col_PropertyName As String, ByVal RowIndex As Integer, ByVal Grid_IdxC As Integer, ByVal Grid_IdxR As Integer)
        Dim grid As AEC_GRID = Nothing
        ' The indexes and column name are passed on to AEC_GRID, which later compares them with
        ' its Dsp_Grid_IdxC and Dsp_Grid_IdxR.
        If PropertyGridMap.TryGetValue(propertyName, grid) Then
            Call grid.Get_ErrorCell_Index(Grid_IdxC, Grid_IdxR, Col_PropertyName, RowIndex)
        End If
    End Sub

    ''' <summary>
    ''' 登録したエラーセルのうち、表示中のデータのものを黄色にする
    ''' </summary>
    Public Sub HighlightGridErrorBackColor(ByVal propertyName As String)
        Dim grid As AEC_GRID = Nothing
        If PropertyGridMap.TryGetValue(propertyName, grid) Then
            Call grid.HighlightGridErrorBackColor()
        End If
    End Sub

    ''' <summary>
    ''' 紐づけた全グリッドのエラーセルを元の背景色に戻し、エラーリストを空にする
    ''' </summary>
    Public Sub Register_ClearBackColor()
        ' Every grid mapped so far is cleared, whether or not it ever had an error.
        For Each grid As AEC_GRID In PropertyGridMap.Values
            Call grid.AllClear_Error_List()
        Next
    End Sub

End Class
