' A dialog for editing the load list of one entry, Blgdata.GPw.Sh_Kju(TK_nsw,
' TK_Joken).TK(TK_Index); each load has a position, a vertical force and a horizontal force. On
' load it copies that entry into the shared TK object, shows it in text boxes, combo boxes and a
' grid, and tries to read result files left by an earlier calculation. The calculate command
' writes input files to PIR_PATH and runs three external programs inside a progress dialog. It
' then rereads the results, and SW_ETK decides whether the second tab, its grids and its picture
' show them. The VH and SF radio buttons and the TGyo row choose which part of the eTK results the
' grids show. OK copies TK back into the entry and writes two result values into another form's
' grid; Cancel deletes this entry's cs_ek result file.
Imports System.ComponentModel
Imports System.Text
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Rebar
Imports AS_MSGBOX.MessageBox
Public Class frmTKList
    ''' <summary>
    ''' Index 0 holds the load and pattern preview and index 1 the result picture; each PictureBox
    ''' has its own Bitmap.
    ''' </summary>
    Private Pic_gm() As PictureBox
    ''' <summary>
    ''' Graphics objects that draw onto the matching Pic_gm bitmaps, so drawings persist until the
    ''' next Clear or redraw.
    ''' </summary>
    Private Pic_bm() As Graphics
    ''' <summary>
    ''' Txt_gm holds the four result boxes (Txt_gm003 to Txt_gm006), which are disabled and only
    ''' display eTK values; Txt_gf holds all seven text boxes so they can share one font.
    ''' </summary>
    Private Txt_gm() As TextBox
    Private Txt_gf() As TextBox


    ''' <summary>
    ''' Row selected in the position grid GridofTKPos00; it picks which eTK entry Set_Grid_ETK_Data
    ''' lists.
    ''' </summary>
    Public TGyo As Integer
    ''' <summary>
    ''' Row selected in the result grid GridofTKData00, or -1 when none is selected.
    ''' </summary>
    Public PGyo As Integer
    ''' <summary>
    ''' Builds the control arrays and configures the grids before any data is loaded; filling the
    ''' grids is left to the Load handler.
    ''' </summary>
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        TGyo = 0
        SW_ETK_Sel = 0
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Include.TK.Init(100)

        ReDim Pic_bm(1)
        ReDim Pic_gm(1)

        Pic_gm(0) = Pic_gm00
        Pic_gm(1) = Pic_gm01

        ' Each bitmap matches the box's client area at construction time, so resizing the box
        ' later does not resize the drawing surface.
        For i As Integer = 0 To Pic_gm.Length - 1
            Pic_gm(i).Image = New Bitmap(Pic_gm(i).ClientRectangle.Width,
                                         Pic_gm(i).ClientRectangle.Height)
            Pic_bm(i) = Graphics.FromImage(Pic_gm(i).Image)
        Next

        ' Both grids must exist before the radio buttons are checked below, because a change in
        ' Checked state runs the CheckedChanged handlers, which fill these grids.
        Set_Grid_TKPs(GridofTKPos00)
        Set_Grid_ETK(GridofTKData00)

        Panel4.Visible = False
        Set_Cmb()
        Set_Grid_TKLst_Hr(GridofTKLst)
        ' These default selections also set VH and SF to 0 through their handlers whenever the
        ' Checked state actually changes.
        Opt_gm000.Checked = True
        Opt_gm002.Checked = True

        ReDim Txt_gf(6)
        Dim yNo As Integer
        yNo = 0
        Txt_gf(yNo) = Txt_gm000
        yNo += 1
        Txt_gf(yNo) = Txt_gm001
        yNo += 1
        Txt_gf(yNo) = Txt_gm002
        yNo += 1
        Txt_gf(yNo) = Txt_gm003
        yNo += 1
        Txt_gf(yNo) = Txt_gm004
        yNo += 1
        Txt_gf(yNo) = Txt_gm005
        yNo += 1
        Txt_gf(yNo) = Txt_gm006
        ' ReDim Txt_gf(6) gives seven slots, so every one of Txt_gm000 to Txt_gm006 gets moFnt.
        For i As Integer = 0 To Txt_gf.Length - 1
            Txt_gf(i).Font = moFnt
        Next

        ReDim Txt_gm(3)
        yNo = 0
        Txt_gm(yNo) = Txt_gm003
        yNo += 1
        Txt_gm(yNo) = Txt_gm004
        yNo += 1
        Txt_gm(yNo) = Txt_gm005
        yNo += 1
        Txt_gm(yNo) = Txt_gm006
        yNo += 1
        ' The result boxes are display-only; their text comes from eTK(0) and eTK(1) after a
        ' successful read.
        For i As Integer = 0 To Txt_gm.Length - 1
            Txt_gm(i).Enabled = False
        Next


    End Sub
    ''' <summary>
    ''' Order matters here: TK must be copied from the entry before Set_TK_Data shows it, and the
    ''' result files must be read before the second tab and grids are filled with SW_ETK.
    ''' </summary>
    Private Sub frmTKList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Custom_Opt.AddHandlerToRadioButtons(Me)
        TGyo = 0
        PGyo = -1
        ' The upper bound is evaluated once, so RemoveAt(0) runs once per original page and
        ' empties the tab control; only Tab_gm00 is added back, and Tab_gm01 only when results
        ' exist.
        For zz As Integer = 0 To Tab_C000.TabPages.Count - 1
            Tab_C000.TabPages.RemoveAt(0)
        Next
        Tab_C000.TabPages.Add(Tab_gm00)
        TK.Copy(Blgdata.GPw.Sh_Kju(TK_nsw, TK_Joken).TK(TK_Index))
        Run_PirFileCreate(1, 1)
        Set_TK_Data()
        Draw_TK_H(1, Pic_bm(0), Pic_gm(0), GridofTKLst, Txt_gm000)

        Pic_bm(1).Clear(Color.Black)
        ' VB evaluates both operands left to right, so Read_ELF_S_Data always runs after
        ' Read_File_Cs_Ek and uses the eTK.tkpEKN that read set; each returns 0 on success, so the
        ' sum is 0 only when both files were read.
        If Read_File_Cs_Ek() + Read_ELF_S_Data() = 0 Then
            Tab_C000.TabPages.Add(Tab_gm01)
            Draw_ETK(Pic_gm(1))
            SW_ETK = 1
            ' i = 0 fills Txt_gm(0) and (1), that is Txt_gm003 and 004; i = 1 fills Txt_gm005 and
            ' 006. Both pairs get eTK(0) and eTK(1).
            For i As Integer = 0 To 1
                Txt_gm(i * 2 + 0).Text = Format(eTK(0), "###0.000")
                Txt_gm(i * 2 + 1).Text = Format(eTK(1), "###0.000")
            Next
        Else
            SW_ETK = 0
            For i As Integer = 0 To Txt_gm.Length - 1
                Txt_gm(i).Text = ""
            Next

        End If
        ' The group box is hidden when the module flag EKNCALFLG is 0.
        If EKNCALFLG = 0 Then Gpb_gm010.Visible = False

        Tab_C000.SelectedIndex = 0
        ' With SW_ETK = 0 both grids are only cleared, because Np is forced to 0.
        Set_Grid_TKPs_Data(GridofTKPos00, SW_ETK)
        Set_Grid_ETK_Data(GridofTKData00, SW_ETK)
        Pic_gm(1).Refresh()
        Pic_gm(1).Invalidate()

    End Sub
    ''' <summary>
    ''' Lays out the load list grid with fixed cell sizes, then sizes the control so that exactly
    ''' nine rows show.
    ''' </summary>
    Private Sub Set_Grid_TKLst_Hr(ByVal Grid As AEC_GRID)
        Dim yNo As Integer
        Dim Gw As Integer
        Dim Gh As Integer

        Grid.Set_GridofRowCount_TxtAll(3)
        Grid.RowCount = 50

        For yNo = 0 To Grid.ColumnCount - 1
            Grid.Columns(yNo).Width = 75
        Next
        For yNo = 0 To Grid.RowCount - 1
            Grid.Rows(yNo).Height = 21
        Next

        Grid.BorderStyle = BorderStyle.None
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.StandardTab = True


        Grid.ColumnHeadersHeight = 40

        Grid.TopLeftHeaderCell.Value = "No"
        Grid.Columns(0).HeaderText = "作用位置(m)"
        Call Grid.Set_KetaMoji(0, "#0.000", True)
        Grid.Columns(1).HeaderText = "鉛直力(kN)"
        Call Grid.Set_KetaMoji(1, "#0.000", True)
        Grid.Columns(2).HeaderText = "水平力(kN)"
        Call Grid.Set_KetaMoji(2, "#0.000", True)
        Grid.RowHeadersWidth = 40
        ' Width is the row header plus each visible column plus 17 pixels of margin; with three
        ' visible 75-pixel columns that is 40 + 225 + 17 = 282.
        Gw = Grid.RowHeadersWidth
        For yNo = 0 To Grid.ColumnCount - 1
            Grid.Columns(yNo).DefaultCellStyle.Font = moFnt
            If Grid.Columns(yNo).Visible Then
                Gw = Gw + Grid.Columns(yNo).Width
            End If
        Next
        Gh = Grid.ColumnHeadersHeight
        ' Height is the header plus nine 21-pixel rows: 40 + 189 = 229.
        For yNo = 0 To 9 - 1
            Gh = Gh + Grid.Rows(yNo).Height
        Next
        Gw = Gw + 17

        Grid.AEC_LineMenuFlag = True
        Grid.Width = Gw + 0
        Grid.Height = Gh + 0

        ' The first cell becomes current so CurrentRow is not Nothing on the next line, and then
        ' both are unselected so no row starts highlighted.
        Grid.CurrentCell = Grid.Item(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True


    End Sub
    ''' <summary>
    ''' Fills the first Include.TK.Ns rows from the DDx, Dpv and Dph arrays and blanks every row
    ''' after them, so a shorter list leaves no stale rows behind.
    ''' </summary>
    Private Sub Set_Grid_TKLst_Hr_Data(ByVal Grid As AEC_GRID)
        Dim yNo As Integer
        For yNo = 0 To Include.TK.Ns - 1
            Grid.Rows(yNo).HeaderCell.Value = CStr(yNo + 1)
            Grid.Rows(yNo).Cells(0).Value = Format(Include.TK.DDx(yNo), "##0.000")
            Grid.Rows(yNo).Cells(1).Value = Format(Include.TK.Dpv(yNo), "##0.000")
            Grid.Rows(yNo).Cells(2).Value = Format(Include.TK.Dph(yNo), "##0.000")
        Next
        For yNo = Include.TK.Ns To Grid.Rows.Count - 1
            Grid.Rows(yNo).HeaderCell.Value = ""
            Grid.Rows(yNo).Cells(0).Value = ""
            Grid.Rows(yNo).Cells(1).Value = ""
            Grid.Rows(yNo).Cells(2).Value = ""
        Next
        ' Keeps the grid's own row count in step with the number of loads shown.
        Grid.AEC_RowCount = Include.TK.Ns
    End Sub
    ''' <summary>
    ''' Reads rows from the top until the first row whose position cell is empty, so a blank row
    ''' ends the list and any rows after it are ignored.
    ''' </summary>
    Private Sub Get_Grid_TKLst_Hr_Data(ByVal Grid As AEC_GRID)
        Dim yNo As Integer
        For yNo = 0 To Grid.Rows.Count - 1
            If Grid.Rows(yNo).Cells(0).Value = "" Then Exit For
            Include.TK.DDx(yNo) = Val(Grid.Rows(yNo).Cells(0).Value)
            Include.TK.Dpv(yNo) = Val(Grid.Rows(yNo).Cells(1).Value)
            Include.TK.Dph(yNo) = Val(Grid.Rows(yNo).Cells(2).Value)
        Next
        ' After Exit For, yNo is the index of the empty row, which is the count of rows read; for
        ' example rows 0 to 2 filled and row 3 blank gives Ns = 3. With no blank row, yNo ends at
        ' Rows.Count (50).
        Include.TK.Ns = yNo

    End Sub
    ''' <summary>
    ''' Configures the position grid like the load grid, but with a wider header and first column,
    ''' and sized to show eight rows.
    ''' </summary>
    Private Sub Set_Grid_TKPs(ByVal Grid As AEC_GRID)
        Dim yNo As Integer
        Dim Gw As Integer
        Dim Gh As Integer
        Grid.Set_GridofRowCount_TxtAll(1)
        Grid.RowCount = 50

        For yNo = 0 To Grid.ColumnCount - 1
            Grid.Columns(yNo).Width = 75
        Next
        For yNo = 0 To Grid.RowCount - 1
            Grid.Rows(yNo).Height = 21
        Next
        Grid.BorderStyle = BorderStyle.None
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.StandardTab = True

        Grid.TopLeftHeaderCell.Value = "作用数"

        Grid.Columns(0).HeaderText = "作用位置(m)"
        Grid.RowHeadersWidth = 75
        Grid.Columns(0).Width = 100
        Gw = Grid.RowHeadersWidth
        For yNo = 0 To Grid.ColumnCount - 1
            Grid.Columns(yNo).DefaultCellStyle.Font = moFnt
            If Grid.Columns(yNo).Visible Then
                Gw = Gw + Grid.Columns(yNo).Width
            End If
        Next
        Gh = Grid.ColumnHeadersHeight
        For yNo = 0 To 8 - 1
            Gh = Gh + Grid.Rows(yNo).Height
        Next
        Gw = Gw + 17

        Grid.AEC_LineMenuFlag = True
        Grid.Width = Gw + 0
        Grid.Height = Gh + 0

        Grid.CurrentCell = Grid.Item(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True


    End Sub
    ''' <summary>
    ''' Lists the positions from eTK for the current VH and SF; when sw is 0 it lists none and
    ''' blanks all rows.
    ''' </summary>
    Private Sub Set_Grid_TKPs_Data(ByVal Grid As AEC_GRID, ByVal sw As Integer)
        Dim yNo As Integer
        Dim Np As Integer
        If (sw = 0) Then
            Np = 0
        Else
            ' The last two arguments stay fixed at 0 and 1 in every eTK lookup in this form; only
            ' VH and SF vary with the radio buttons.
            Np = eTK.tkpNp(VH, SF, 0, 1)
        End If
        Dim TkQjz As Double
        For yNo = 0 To Np - 1
            TkQjz = eTK.TkpQp(VH, SF, 0, yNo, 1)
            Grid.Rows(yNo).HeaderCell.Value = Format(yNo + 1, "#0")
            Grid.Rows(yNo).Cells(0).Value = Format(TkQjz, "##0.000")
        Next
        ' Rows past Np are blanked so a shorter result does not leave values from an earlier VH or
        ' SF choice.
        For yNo = Np To Grid.RowCount - 1
            Grid.Rows(yNo).HeaderCell.Value = ""
            Grid.Rows(yNo).Cells(0).Value = ""
        Next
        ' Every row is read-only whether or not it is filled; the positions only display results.
        For yNo = 0 To Grid.RowCount - 1
            Grid.Rows(yNo).Cells(0).ReadOnly = True
        Next


    End Sub
    ''' <summary>
    ''' Configures the four-column result grid (position, influence line, P, E×P), sized to show
    ''' eight rows.
    ''' </summary>
    Private Sub Set_Grid_ETK(ByVal Grid As AEC_GRID)
        Dim yNo As Integer
        Dim Gw As Integer
        Dim Gh As Integer
        Grid.Set_GridofRowCount_TxtAll(4)
        Grid.RowCount = 50

        For yNo = 0 To Grid.ColumnCount - 1
            Grid.Columns(yNo).Width = 75
        Next
        For yNo = 0 To Grid.RowCount - 1
            Grid.Rows(yNo).Height = 21
        Next
        Grid.BorderStyle = BorderStyle.None
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.StandardTab = True

        Grid.TopLeftHeaderCell.Value = "作用数"

        Grid.Columns(0).HeaderText = "作用位置"
        Grid.Columns(1).HeaderText = "影響線"
        Grid.Columns(2).HeaderText = "P (kN)"
        Grid.Columns(3).HeaderText = "E×P(kN)"
        Grid.RowHeadersWidth = 60
        Grid.Columns(0).Width = 100
        Grid.Columns(1).Width = 100
        Grid.Columns(3).Width = 90
        Gw = Grid.RowHeadersWidth
        For yNo = 0 To Grid.ColumnCount - 1
            Grid.Columns(yNo).DefaultCellStyle.Font = moFnt
            If Grid.Columns(yNo).Visible Then
                Gw = Gw + Grid.Columns(yNo).Width
            End If
        Next
        Gh = Grid.ColumnHeadersHeight
        For yNo = 0 To 8 - 1
            Gh = Gh + Grid.Rows(yNo).Height
        Next
        Gw = Gw + 17

        Grid.AEC_LineMenuFlag = True
        Grid.Width = Gw + 0
        Grid.Height = Gh + 0

        Grid.CurrentCell = Grid.Item(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True


    End Sub
    ''' <summary>
    ''' Shows the entries for the position in row TGyo, or blank rows when there are no results or
    ''' TGyo is beyond the position count.
    ''' </summary>
    Private Sub Set_Grid_ETK_Data(ByVal Grid As AEC_GRID, ByVal sw As Integer)
        Dim xNo, yNo As Integer
        Dim Np As Integer
        If (sw = 0) Then
            Np = 0
        Else
            Np = eTK.tkpNp(VH, SF, 0, 1)
        End If
        Dim tkNt, tkRp As Integer
        Dim tkDxx, tkDdx, tkQp2, tkDpp As Double
        ' TGyo is kept at 0 or more by the position grid's CellEnter handler, and Np is 0 when sw
        ' is 0, so this branch also covers the no-results case.
        If TGyo < Np Then
            tkNt = eTK.TkpNt(VH, SF, 0, TGyo, 1)
            tkRp = eTK.TkpRp(VH, SF, 0, TGyo, 1)
            For xNo = 0 To tkNt - 1
                tkDxx = eTK.TkpDxx(VH, SF, 0, TGyo, xNo, 1)
                tkDdx = eTK.TkpDdx(VH, SF, 0, TGyo, xNo, 1)
                ' The first index of thDpp combines VH with tkRp and picks one of the four blocks
                ' read in Read_File_Cs_Ek; for example VH = 1 and tkRp = 1 select block 3.
                tkQp2 = eTK.thDpp(VH + 2 * tkRp, xNo)
                tkDpp = eTK.TkpDpp(VH, SF, 0, TGyo, xNo, 1)
                Grid.Rows(xNo).HeaderCell.Value = Format(xNo + 1, "#0")
                Grid.Rows(xNo).Cells(0).Value = Format(tkDxx, "##0.000")
                Grid.Rows(xNo).Cells(1).Value = Format(tkDdx, "##0.000000")
                Grid.Rows(xNo).Cells(2).Value = Format(tkQp2, "##0.000")
                Grid.Rows(xNo).Cells(3).Value = Format(tkDpp, "##0.000")
            Next
            ' Clears leftover rows from a previous position that had more entries.
            For xNo = tkNt To Grid.RowCount - 1
                Grid.Rows(xNo).HeaderCell.Value = ""
                Grid.Rows(xNo).Cells(0).Value = ""
                Grid.Rows(xNo).Cells(1).Value = ""
                Grid.Rows(xNo).Cells(2).Value = ""
                Grid.Rows(xNo).Cells(3).Value = ""
            Next
        Else
            For xNo = 0 To Grid.RowCount - 1
                Grid.Rows(xNo).HeaderCell.Value = ""
                Grid.Rows(xNo).Cells(0).Value = ""
                Grid.Rows(xNo).Cells(1).Value = ""
                Grid.Rows(xNo).Cells(2).Value = ""
                Grid.Rows(xNo).Cells(3).Value = ""
            Next
        End If

        ' Every cell is read-only, so this grid only displays results.
        For xNo = 0 To Grid.Rows.Count - 1
            For yNo = 0 To Grid.ColumnCount - 1
                Grid.Rows(xNo).Cells(yNo).ReadOnly = True
            Next
        Next


    End Sub
    Private Sub Set_Cmb()

        Cmb_gm000.Items.Clear()
        Cmb_gm000.Items.Add("パターン１")
        Cmb_gm000.Items.Add("パターン２")
        Cmb_gm001.Items.Clear()
        Cmb_gm001.Items.Add("パターン１")
        Cmb_gm001.Items.Add("パターン２")
        Cmb_gm001.Items.Add("パターン３")
        Cmb_gm001.Items.Add("パターン４")
    End Sub

    ''' <summary>
    ''' Discards this entry's result file, so the next time the form opens Read_File_Cs_Ek fails and
    ''' the result tab stays hidden.
    ''' </summary>
    Private Sub Bt_Cancel_Click(sender As Object, e As EventArgs) Handles Bt_Cancel.Click
        ' Maps TK_nsw to the digit used in the file name. For example TK_nsw = 1, TK_Index = 3 and
        ' TK_Joken = 12 give csw(1) = 0, so the name is "cs_ek00312.csw".
        Dim csw() As Integer = {2, 0, 3, 1}
        Dim wFname As String

        wFname = "cs_ek"
        wFname = wFname + CStr(csw(TK_nsw))
        If TK_Index < 10 Then
            wFname = wFname + "0" + CStr(TK_Index)
        Else
            wFname = wFname + CStr(TK_Index)
        End If
        If TK_Joken < 10 Then
            wFname = wFname + "0" + CStr(TK_Joken)
        Else
            wFname = wFname + CStr(TK_Joken)
        End If
        wFname = wFname + ".csw"
        ' The name has no directory, so it refers to the current directory, which Btn_Cal_Click
        ' sets to PIR_PATH.
        If Dir(wFname) <> "" Then
            Kill(wFname)
        End If

        Me.Close()

    End Sub


    ''' <summary>
    ''' Copies TK into the controls. Combo indices and the calculation option come straight from TK
    ''' fields, and the load list comes from Include.TK through the grid filler.
    ''' </summary>
    Private Sub Set_TK_Data()
        Txt_gm000.Text = Format(TK.TK_leng, "##0.000")
        Txt_gm001.Text = Format(TK.Sk_Ds, "#0")
        Txt_gm002.Text = Format(TK.R_Wrms, "#0")
        Cmb_gm000.SelectedIndex = TK.sw_TK_Ptn
        Cmb_gm001.SelectedIndex = TK.sw_EK_Ptn
        ' sw_EK_Cal 0 selects Opt_gm100; any other value selects Opt_gm101.
        If TK.sw_EK_Cal = 0 Then
            Opt_gm100.Checked = True
        Else
            Opt_gm101.Checked = True
        End If
        Set_Grid_TKLst_Hr_Data(GridofTKLst)
    End Sub
    ''' <summary>
    ''' Reverse of Set_TK_Data. Text is parsed with Val, so non-numeric text becomes 0, and the grid
    ''' is read until its first blank row.
    ''' </summary>
    Private Sub Get_TK_Data()
        TK.TK_leng = Val(Txt_gm000.Text)
        ' Val returns a Double, so CInt rounds the count to the nearest integer.
        TK.Sk_Ds = CInt(Val(Txt_gm001.Text))
        TK.R_Wrms = Val(Txt_gm002.Text)
        TK.sw_TK_Ptn = Cmb_gm000.SelectedIndex
        TK.sw_EK_Ptn = Cmb_gm001.SelectedIndex
        If Opt_gm100.Checked = True Then
            TK.sw_EK_Cal = 0
        Else
            TK.sw_EK_Cal = 1
        End If
        Get_Grid_TKLst_Hr_Data(GridofTKLst)
    End Sub


    ''' <summary>
    ''' Handles Enter for both length and count boxes and redraws the load preview in Pic_gm(0) with
    ''' mode 0.
    ''' </summary>
    Private Sub Txt_gm000_Enter(sender As Object, e As EventArgs) Handles Txt_gm000.Enter, Txt_gm001.Enter
        Dim INP As TextBox = CType(sender, TextBox)

        Draw_TK_H(0, Pic_bm(0), Pic_gm(0), GridofTKLst, Txt_gm000)

    End Sub

    ''' <summary>
    ''' Normalises the text on leaving: Txt_gm000 to three decimals (for example "12.5" becomes
    ''' "12.500") and Txt_gm001 to a whole number.
    ''' </summary>
    Private Sub Txt_gm000_Leave(sender As Object, e As EventArgs) Handles Txt_gm000.Leave, Txt_gm001.Leave
        Dim INP As TextBox = CType(sender, TextBox)

        If INP.Name() = "Txt_gm000" Then
            INP.Text = Format(Val(INP.Text), "#0.000")
        ElseIf INP.Name() = "Txt_gm001" Then
            INP.Text = Format(Val(INP.Text), "#0")
        Else
            INP.Text = Format(Val(INP.Text), "#0.0")
        End If

    End Sub

    ''' <summary>
    ''' Selects all text on click so a new value replaces the old one.
    ''' </summary>
    Private Sub Txt_gm000_MouseDown(sender As Object, e As MouseEventArgs) Handles Txt_gm000.MouseDown, Txt_gm001.MouseDown
        Dim INP As TextBox = CType(sender, TextBox)
        Call INP.SelectAll()
    End Sub

    ''' <summary>
    ''' Runs the full calculation: it saves the input files, runs the external programs, then shows
    ''' or hides the results depending on SW_ETK.
    ''' </summary>
    Private Sub Btn_Cal_Click(sender As Object, e As EventArgs) Handles Btn_Cal.Click, ToolStripButton3.Click, MenuItem_Cal.Click

        Dim sw, i As Integer
        sw = 0
        ' Records whether the result tab is present now, so later it is added only if missing and
        ' removed only if present.
        For i = 0 To Tab_C000.TabPages.Count - 1
            If Tab_C000.TabPages(i).Name = "Tab_gm01" Then
                sw = 1
            End If
        Next
        Get_TK_Data()
        ' S_Calcu becomes 2 or 3 depending on the calculation option.
        Blgdata.Kihon.S_Calcu = 2 + TK.sw_EK_Cal

        ' The files written here, the result files read later and the external programs are all
        ' named without a directory, so they all depend on this current directory.
        ChDrive(PIR_PATH)
        ChDir(PIR_PATH)

        SaveFileAs("PIR_WIN.CAL", 1)
        SaveFileAs("PIR_WIN_JS.CAL", 1)
        ' A failure writing TK_Data.csv stops the calculation before any external program runs.
        Try
            Save_File_TK("TK_Data.csv", 1)
        Catch ex As Exception
            AS_MSG_BOX.AS_MSG(ex.Message, vbOKOnly, "エラー", Nothing)
            Exit Sub
        End Try

        ' The progress dialog runs ProgressDialog_DoWork on a BackgroundWorker, and ShowDialog
        ' returns only after that work ends, so SW_ETK is final when the code below reads it.
        Dim Pdlg As New ProgressDialog(
        "横桟橋設計計算3",
        New DoWorkEventHandler(AddressOf ProgressDialog_DoWork),
        100)
        Pdlg.ShowDialog(Me)
        Pdlg.Dispose()
        ' The grids are refilled in either case so that a failed run clears results from an
        ' earlier run.
        Call Set_Grid_TKPs_Data(GridofTKPos00, SW_ETK)
        Call Set_Grid_ETK_Data(GridofTKData00, SW_ETK)
        ' SW_ETK is nonzero only when the background work read both result files.
        If SW_ETK <> 0 Then
            Draw_ETK(Pic_gm(1))
            Pic_gm(1).Refresh()
            Pic_gm(1).Invalidate()

            Txt_gm003.Text = Format(eTK(0), "###0.000")
            Txt_gm004.Text = Format(eTK(1), "###0.000")

            Txt_gm005.Text = Format(eTK(0), "###0.000")
            Txt_gm006.Text = Format(eTK(1), "###0.000")


            ' sw comes from the tab check above, which prevents adding Tab_gm01 a second time.
            If sw = 0 Then
                Tab_C000.TabPages.Add(Tab_gm01)
            End If
            Tab_C000.SelectedIndex = 1
        Else
            ' Empty result boxes give 0 when OK later parses them with Val.
            For i = 0 To Txt_gm.Length - 1
                Txt_gm(i).Text = ""
            Next
            If sw = 1 Then
                Tab_C000.TabPages.Remove(Tab_gm01)
            End If
        End If

    End Sub

    Private Sub GridofTKLst_Leave(sender As Object, e As EventArgs) Handles GridofTKLst.Leave
        Draw_TK_H(0, Pic_bm(0), Pic_gm(0), GridofTKLst, Txt_gm000)
    End Sub

    ''' <summary>
    ''' Handles both CellEnter and CellLeave: it stores the current row and column in qGyo and qRet,
    ''' then redraws the load preview with mode 1.
    ''' </summary>
    Private Sub GridofTKLst_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles GridofTKLst.CellEnter, GridofTKLst.CellLeave
        Dim Grid As AEC_GRID = CType(sender, AEC_GRID)
        qGyo = Grid.CurrentCell.RowIndex
        qRet = Grid.CurrentCell.ColumnIndex

        Draw_TK_H(1, Pic_bm(0), Pic_gm(0), Grid, Txt_gm000)

    End Sub

    ''' <summary>
    ''' Saves edits back to the entry. TK is read from the controls first, so the Copy carries the
    ''' edited values.
    ''' </summary>
    Private Sub Bt_OK_Click(sender As Object, e As EventArgs) Handles Bt_OK.Click
        Call Get_TK_Data()
        Call Run_PirFileCreate(0, 1)
        Blgdata.GPw.Sh_Kju(TK_nsw, TK_Joken).TK(TK_Index).Copy(TK)
        ' Writes the two result values into columns 1 and 4 of row TK_Index of the matching grid
        ' on FrmM_OthGyk; an empty box is written as "0.000".
        FrmM_OthGyk.frmGB(TK_nsw).GridofGPow.Rows(TK_Index).Cells(1).Value = Format(Val(Txt_gm003.Text), "###0.000")
        FrmM_OthGyk.frmGB(TK_nsw).GridofGPow.Rows(TK_Index).Cells(4).Value = Format(Val(Txt_gm004.Text), "###0.000")
        Me.Close()

    End Sub

    Private Sub Set_Cmb_Pos(ByVal Cmb As ComboBox)
        Cmb.Items.Clear()
        Cmb.Items.Add("左側")
        Cmb.Items.Add("右側")
        Cmb.SelectedIndex = 0
    End Sub
    Private Sub Set_Cmb_Kju(ByVal Cmb As ComboBox)
        Cmb.Items.Clear()
        Cmb.Items.Add("鉛直力")
        Cmb.Items.Add("水平力")
        Cmb.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Returns 0 after a successful read and 1 when the dialog is cancelled or the read throws; the
    ''' error text is shown in a message box.
    ''' </summary>
    Function File_Opne_TK()
        Const wFlt As String = "荷重データ(*.TKP)|*.TKP"
        Dim wInit As String = PIR_TKDT


        With OpenFileDialog1
            .FileName = ""
            .Filter = wFlt
            .InitialDirectory = wInit

            If .ShowDialog = DialogResult.OK Then
                Dim FileName = Me.OpenFileDialog1.FileName
                Try
                    Read_File_TK(FileName)
                    File_Opne_TK = 0
                Catch ex As Exception
                    AS_MSG_BOX.AS_MSG(ex.Message, vbOKOnly, "エラー", Nothing)
                    File_Opne_TK = 1
                End Try
            Else
                File_Opne_TK = 1
            End If
        End With

    End Function


    ''' <summary>
    ''' Returns 0 when the file is written, and 1 on cancel, an empty file name or a write error. It
    ''' calls Save_File_TK with sw = 0, so the file gets no trailing entry line.
    ''' </summary>
    Function File_Save_TK()
        Dim SelFile As String
        Dim GP_All As Integer
        Const wFlt As String = "荷重データ(*.TKP)|*.TKP"
        Dim wInit As String = PIR_TKDT


        With SaveFileDialog1
            .FileName = ""      ' デフォルトのファイル名
            .Filter = wFlt
            .InitialDirectory = wInit

            If .ShowDialog = DialogResult.OK Then
                SelFile = .FileName
                Do While GP_All = 0
                    GP_All = 1
                Loop
                File_Save_TK = 0
            Else
                File_Save_TK = 1
                Exit Function
            End If
        End With

        If SelFile <> "" Then
            Try
                Save_File_TK(SelFile, 0)
            Catch ex As Exception
                AS_MSG_BOX.AS_MSG(ex.Message, vbOKOnly, "エラー", Nothing)
                File_Save_TK = 1
            End Try
        Else
            File_Save_TK = 1
        End If

    End Function

    Sub Save_File_TK(FileName As String, sw As Integer)
        Dim buf As String
        Dim i As Integer

        ' Write errors are passed on to the caller.
        Try
            Using wrt As New System.IO.StreamWriter(FileName, False, Encoding.GetEncoding("Shift-JIS"))

                ' Read_File_TK cuts lines into 11-character fields starting at columns 1, 12, 23
                ' and 34, so the width 11 used here must match it.
                buf = ValToStr(TK.sw_TK_Ptn, "0", 11) & ValToStr(TK.sw_EK_Ptn, "0", 11) & ValToStr(TK.R_Wrms, "0", 11) & ValToStr(TK.sw_EK_Cal, "0", 11)
                wrt.WriteLine(buf)

                buf = ValToStr(TK.TK_leng, "##0.000", 11) & ValToStr(TK.Sk_Ds, "#0", 11) & ValToStr(TK.Ns, "#0", 11)
                wrt.WriteLine(buf)
                For i = 0 To TK.Ns - 1
                    buf = ValToStr(TK.DDx(i), "##0.000", 11) & ValToStr(TK.Dpv(i), "##0.000", 11) & ValToStr(TK.Dph(i), "##0.000", 11)
                    wrt.WriteLine(buf)
                Next
                ' Only the calculation path (sw = 1) adds a last line: the HoT or HoH value chosen
                ' by TK_nsw, followed by TK_Index and TK_Joken.
                If sw <> 0 Then
                    Select Case TK_nsw
                        Case 0
                            buf = ValToStr(Blgdata.Kihon.HoT(0), "0", 11)
                        Case 1
                            buf = ValToStr(Blgdata.Kihon.HoH(0), "0", 11)
                        Case 2
                            buf = ValToStr(Blgdata.Kihon.HoT(1), "0", 11)
                        Case 3
                            buf = ValToStr(Blgdata.Kihon.HoH(1), "0", 11)
                    End Select
                    buf &= ValToStr(TK_Index, "0", 11) & ValToStr(TK_Joken, "0", 11)
                    wrt.WriteLine(buf)
                End If

            End Using

        Catch ex As Exception
            Throw
        End Try


    End Sub

    ''' <summary>
    ''' Reads the layout written by Save_File_TK: the first two lines, then Ns load lines. Any
    ''' trailing entry line is not read.
    ''' </summary>
    Sub Read_File_TK(FileName As String)
        Dim buf As String

        Dim i As Integer
        ' TK is reset before reading, so if the read throws partway, TK holds only what was parsed
        ' before the error.
        TK.Init(100)

        Try
            Using sr As New System.IO.StreamReader(FileName, Encoding.GetEncoding("Shift-JIS"))
                ' Mid and Val give 0 for a missing or non-numeric field, so a short line leaves
                ' the later fields at 0 without raising an error.
                buf = sr.ReadLine()
                TK.sw_TK_Ptn = Val(Mid(buf, 1, 11))
                TK.sw_EK_Ptn = Val(Mid(buf, 12, 11))
                TK.R_Wrms = Val(Mid(buf, 23, 11))
                TK.sw_EK_Cal = Val(Mid(buf, 34, 11))

                buf = sr.ReadLine()
                TK.TK_leng = Val(Mid(buf, 1, 11))
                TK.Sk_Ds = Val(Mid(buf, 12, 11))
                TK.Ns = Val(Mid(buf, 23, 11))

                For i = 0 To TK.Ns - 1
                    buf = sr.ReadLine()
                    TK.DDx(i) = Val(Mid(buf, 1, 11))
                    TK.Dpv(i) = Val(Mid(buf, 12, 11))
                    TK.Dph(i) = Val(Mid(buf, 23, 11))
                Next

            End Using

        Catch ex As Exception
            Throw
        End Try


    End Sub
    ''' <summary>
    ''' Reads two result files of polylines into Fzh(i) and Fln(i) and joins consecutive points into
    ''' line segments. It returns 1 as soon as either file fails, and Fzh(0) may already be replaced
    ''' by then.
    ''' </summary>
    Private Function Read_ELF_S_Data() As Integer
        Dim Fname() As String
        Dim wpt(3) As Integer
        Dim i As Integer
        Dim j, k As Integer
        Dim buf As String

        ' Same mapping as csw elsewhere; for example TK_nsw = 2 and i = 0 give "fb_sss03.csw" when
        ' tkpEKN is 0.
        wpt(0) = 2
        wpt(1) = 0
        wpt(2) = 3
        wpt(3) = 1

        For i = 0 To 1

            If eTK.tkpEKN = 0 Then
                buf = "fb_sss" + CStr(i) + CStr(wpt(TK_nsw)) + ".csw"
            Else
                buf = "cj_sss" + CStr(i) + CStr(wpt(TK_nsw)) + ".csw"
            End If
            Try
                Using sr As New System.IO.StreamReader(buf, Encoding.GetEncoding("Shift-JIS"))

                    ' Each line is comma-separated; the first line holds the polyline count Nzp,
                    ' which also sets Nlp.
                    Fname = sr.ReadLine().Split(",")
                    Fzh(i).Nzp = Val(Fname(0))
                    Fln(i).Nlp = Fzh(i).Nzp
                    ' ReDim takes an upper bound, so these arrays get Nzp + 1 elements.
                    ReDim Fzh(i).zp(Fzh(i).Nzp)
                    ReDim Fln(i).lp(Fln(i).Nlp)
                    ReDim Fzh(i).Pzp(Fzh(i).Nzp)

                    For j = 0 To Fzh(i).Nzp - 1
                        Fzh(i).zp(j).Initialize(1024)
                        Fln(i).lp(j).Initialize(1024)

                        Fname = sr.ReadLine().Split(",")
                        Fzh(i).Pzp(j) = Val(Fname(0))
                        Fzh(i).zp(j).np = Val(Fname(1))

                        For k = 0 To Fzh(i).zp(j).np - 1
                            Fname = sr.ReadLine().Split(",")
                            Fzh(i).zp(j).X(k) = Val(Fname(0))
                            Fzh(i).zp(j).Y(k) = Val(Fname(1))
                        Next
                    Next

                End Using

            Catch ex As Exception
                ' A missing file, a short line (index out of range) or an end of file (ReadLine
                ' returns Nothing) all end up here.
                Return 1
            End Try

            ' Each polyline of np points becomes np - 1 segments from point k to k + 1; for
            ' example np = 4 gives (0,1), (1,2), (2,3) and nl = 3.
            For j = 0 To Fzh(i).Nzp - 1
                For k = 0 To Fzh(i).zp(j).np - 2
                    Fln(i).lp(j).ps(k) = k
                    Fln(i).lp(j).pe(k) = k + 1
                Next
                Fln(i).lp(j).nl = Fzh(i).zp(j).np - 1
            Next
        Next
        Return 0

    End Function

    ''' <summary>
    ''' Reads this entry's cs_ek result file into eTK and sets dp. It returns 0 on success and 1 on
    ''' any exception, including a missing file or truncated data.
    ''' </summary>
    Private Function Read_File_Cs_Ek() As Integer
        Dim i, j, k As Integer
        Dim l, m As Integer
        Dim tkpN As Integer
        Dim tkpNs As Integer
        Dim csw() As Integer = {2, 0, 3, 1}
        Dim Fname() As String
        Dim buf As String
        Dim x0 As Integer


        ' x0 is the last index of every eTK accessor while reading, and it is reused below as a
        ' temporary for dp.
        x0 = 1
        buf = "cs_ek"
        buf = buf + CStr(csw(TK_nsw))
        If TK_Index < 10 Then
            buf = buf + "0" + CStr(TK_Index)
        Else
            buf = buf + CStr(TK_Index)
        End If
        If TK_Joken < 10 Then
            buf = buf + "0" + CStr(TK_Joken)
        Else
            buf = buf + CStr(TK_Joken)
        End If
        buf = buf + ".csw"
        ' The file name is built exactly as in Bt_Cancel_Click, so the two must change together.
        Try
            Using sr As New System.IO.StreamReader(buf, Encoding.GetEncoding("Shift-JIS"))

                Fname = sr.ReadLine().Split(",")
                eTK.tkpLng = Val(Fname(0))
                eTK.tkpEKN = Val(Fname(1))

                ' Init runs after tkpLng and tkpEKN are read, so it can use them; the nested
                ' arrays are sized later by RedimAg2 and RedimTkp from counts found in the file.
                eTK.Init()

                ' Four blocks follow, each a count line and then that many (Ddx, Dpp) lines;
                ' Set_Grid_ETK_Data uses these through thDpp.
                For i = 0 To 3
                    Fname = sr.ReadLine().Split(",")
                    tkpN = Val(Fname(0))
                    eTK.thNs(i) = tkpN
                    For j = 0 To tkpN - 1
                        Fname = sr.ReadLine().Split(",")
                        eTK.thDdx(i, j) = Val(Fname(0))
                        eTK.thDpp(i, j) = Val(Fname(1))

                    Next
                Next

                ' For each i (0 to 1) the file has a line with eTK(i), then for each j (0 to 1) a
                ' count of k entries. Each k line gives tkpN and Sp and is followed by tkpN lines
                ' (Nt, Qp, Rp), each of which is followed by Nt lines (Dxx, Ddx, Dpp).
                For i = 0 To 1
                    Fname = sr.ReadLine().Split(",")
                    eTK(i) = Val(Fname(0))
                    For j = 0 To 1
                        Fname = sr.ReadLine().Split(",")
                        tkpNs = Val(Fname(0))
                        ' Each level is sized from the count just read before it is filled, so
                        ' counts in the file must match the lines that follow them.
                        eTK.RedimAg2(i, j, tkpNs, x0)
                        For k = 0 To tkpNs - 1
                            Fname = sr.ReadLine().Split(",")
                            tkpN = Val(Fname(0))
                            eTK.tkpSp(i, j, k, x0) = Val(Fname(1))
                            eTK.RedimTkp(i, j, k, tkpN, x0)
                            For l = 0 To tkpN - 1
                                Fname = sr.ReadLine().Split(",")
                                eTK.TkpNt(i, j, k, l, x0) = Val(Fname(0))
                                eTK.TkpQp(i, j, k, l, x0) = Val(Fname(1))
                                eTK.TkpRp(i, j, k, l, x0) = Val(Fname(2))
                                For m = 0 To Val(Fname(0)) - 1
                                    Fname = sr.ReadLine().Split(",")
                                    eTK.TkpDxx(i, j, k, l, m, x0) = Val(Fname(0))
                                    eTK.TkpDdx(i, j, k, l, m, x0) = Val(Fname(1))
                                    eTK.TkpDpp(i, j, k, l, m, x0) = Val(Fname(2))
                                Next
                            Next
                        Next
                    Next
                Next
                ' x0 is replaced only after all eTK data is read. The HoT or HoH value chosen by
                ' TK_nsw gives dp(i) = 2 * x0 + i; for example x0 = 3 gives dp(0) = 6 and dp(1) =
                ' 7.
                For i = 0 To 1
                    Select Case TK_nsw
                        Case 0
                            x0 = Blgdata.Kihon.HoT(0)
                        Case 1
                            x0 = Blgdata.Kihon.HoH(0)
                        Case 2
                            x0 = Blgdata.Kihon.HoT(1)
                        Case 3
                            x0 = Blgdata.Kihon.HoH(1)
                    End Select
                    dp(i) = 2 * x0 + i
                Next

            End Using
        Catch ex As Exception
            Return 1
        End Try
        Return 0


    End Function

    ''' <summary>
    ''' Only Pic_gm01 is handled. It redraws the results through ETK_Disp when they exist; otherwise
    ''' the bitmap keeps its last contents, black from Load.
    ''' </summary>
    Private Sub Pic_gm_Paint(sender As Object, e As PaintEventArgs) Handles Pic_gm01.Paint

        Dim wpN As Integer
        Dim Pic As PictureBox = CType(sender, PictureBox)
        wpN = Val(Mid(Pic.Name(), 7, 2))

        If SW_ETK <> 0 Then

            Call ETK_Disp(Pic_bm(1), Pic_gm(1))

        End If
    End Sub


    Private Sub Cmb_gmKju_SelectedIndexChanged(sender As Object, e As EventArgs)
        Dim Cmb As ComboBox = CType(sender, ComboBox)
        VH = Cmb.SelectedIndex
    End Sub


    ''' <summary>
    ''' Sets VH from the radio pair and refills both result grids and the picture for the new
    ''' choice; TGyo is kept as it is.
    ''' </summary>
    Private Sub Opt_gm000_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm000.CheckedChanged, Opt_gm001.CheckedChanged
        If Opt_gm000.Checked = True Then
            VH = 0
        Else
            VH = 1

        End If

        Call Set_Grid_TKPs_Data(GridofTKPos00, SW_ETK)
        Call Set_Grid_ETK_Data(GridofTKData00, SW_ETK)

        Pic_gm(1).Refresh()
        Pic_gm(1).Invalidate()

    End Sub

    ''' <summary>
    ''' Same as the VH pair, but sets SF.
    ''' </summary>
    Private Sub Opt_gm002_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm002.CheckedChanged, Opt_gm003.CheckedChanged
        If Opt_gm002.Checked = True Then
            SF = 0
        Else
            SF = 1
        End If
        Call Set_Grid_TKPs_Data(GridofTKPos00, SW_ETK)
        Call Set_Grid_ETK_Data(GridofTKData00, SW_ETK)

        Pic_gm(1).Refresh()
        Pic_gm(1).Invalidate()

    End Sub


    ''' <summary>
    ''' A negative RowIndex (header) is treated as row 0. The result grid is refilled for the chosen
    ''' position, and SW_ETK_Sel is set only when results exist.
    ''' </summary>
    Private Sub GridofTKPos00_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles GridofTKPos00.CellEnter
        TGyo = e.RowIndex
        If TGyo < 0 Then TGyo = 0
        Call Set_Grid_TKPs_Data(GridofTKPos00, SW_ETK)
        Call Set_Grid_ETK_Data(GridofTKData00, SW_ETK)
        If SW_ETK <> 0 Then
            SW_ETK_Sel = 1
        End If

        Pic_gm(1).Refresh()
        Pic_gm(1).Invalidate()

    End Sub

    ''' <summary>
    ''' Clears the selection flag so the picture is redrawn without the highlight.
    ''' </summary>
    Private Sub GridofTKPos00_Leave(sender As Object, e As EventArgs) Handles GridofTKPos00.Leave
        SW_ETK_Sel = 0
        Pic_gm(1).Refresh()
        Pic_gm(1).Invalidate()
    End Sub

    ''' <summary>
    ''' The button number is taken from the name: "Btn_gm000" gives Mid(..., 7, 3) = "000", which is
    ''' 0. Button 0 steps Cmb_gm000 back and button 1 steps it forward, wrapping at both ends.
    ''' </summary>
    Private Sub Btn_gm000_Click(sender As Object, e As EventArgs) Handles Btn_gm000.Click, Btn_gm001.Click
        Dim Btn As Button = CType(sender, Button)

        Dim wNo As Integer = Val(Mid(Btn.Name(), 7, 3))

        Dim wCmb As ComboBox = CType(Cmb_gm000, ComboBox)

        Dim wIdx As Integer = wCmb.SelectedIndex


        Select Case wNo
            Case 0
                wIdx -= 1
                ' For example, index 0 with two items wraps to 1.
                If wIdx < 0 Then wIdx = wCmb.Items.Count - 1
            Case 1
                wIdx += 1
                If wIdx > wCmb.Items.Count - 1 Then wIdx = 0
            Case Else

        End Select

        wCmb.SelectedIndex = wIdx

    End Sub

    ''' <summary>
    ''' Same stepping for Cmb_gm001 using buttons 2 and 3; with four items, index 3 plus one wraps
    ''' to 0. Setting SelectedIndex fires the combo's change handler, which redraws the preview.
    ''' </summary>
    Private Sub Btn_gm002_Click(sender As Object, e As EventArgs) Handles Btn_gm002.Click, Btn_gm003.Click
        Dim Btn As Button = CType(sender, Button)

        Dim wNo As Integer = Val(Mid(Btn.Name(), 7, 3))

        Dim wCmb As ComboBox = CType(Cmb_gm001, ComboBox)

        Dim wIdx As Integer = wCmb.SelectedIndex


        Select Case wNo
            Case 2
                wIdx -= 1
                If wIdx < 0 Then wIdx = wCmb.Items.Count - 1
            Case 3
                wIdx += 1
                If wIdx > wCmb.Items.Count - 1 Then wIdx = 0
            Case Else

        End Select

        wCmb.SelectedIndex = wIdx
    End Sub

    ''' <summary>
    ''' Also handles MouseEnter on the group box and panel, so hovering over them redraws this
    ''' pattern in Pic_gm(0) and replaces the load drawing.
    ''' </summary>
    Private Sub Cmb_gm000_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Gpb_gm003.MouseEnter, Cmb_gm000.SelectedIndexChanged, Pnl_gm000.MouseEnter
        Draw_ETK_Ptn(Pic_bm(0), Pic_gm(0), Cmb_gm000.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Same as above for the second pattern combo and its group box and panel.
    ''' </summary>
    Private Sub Cmb_gm001_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm001.SelectedIndexChanged, Gpb_gm004.MouseEnter, Pnl_gm001.MouseEnter
        Draw_EKS_Ptn(Pic_bm(0), Pic_gm(0), Cmb_gm001.SelectedIndex)
    End Sub

    ''' <summary>
    ''' PGyo tracks the selected result row, with -1 for a header click. The picture is redrawn only
    ''' when results exist.
    ''' </summary>
    Private Sub GridofTKData00_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles GridofTKData00.CellEnter
        If e.RowIndex >= 0 Then
            PGyo = e.RowIndex
        Else
            PGyo = -1
        End If
        If SW_ETK <> 0 Then
            SW_ETK_Sel = 1
            Pic_gm(1).Refresh()
            Pic_gm(1).Invalidate()
        End If

    End Sub

    ''' <summary>
    ''' Clears both the row and the flag so the highlight disappears.
    ''' </summary>
    Private Sub GridofTKData00_Leave(sender As Object, e As EventArgs) Handles GridofTKData00.Leave
        PGyo = -1
        SW_ETK_Sel = 0
        Pic_gm(1).Refresh()
        Pic_gm(1).Invalidate()
    End Sub

    ''' <summary>
    ''' File_Opne_TK's result is not checked, so the controls are refreshed from TK even after a
    ''' cancel (TK unchanged) or a failed read (TK reset and partly filled).
    ''' </summary>
    Private Sub Bt_Read_Click(sender As Object, e As EventArgs) Handles Bt_Read.Click, MenuItem_Read.Click, ToolStripButton1.Click

        Call File_Opne_TK()
        Call Set_TK_Data()
        Call Draw_TK_H(1, Pic_bm(0), Pic_gm(0), GridofTKLst, Txt_gm000)
        Tab_C000.TabPages(0).Select()
    End Sub

    ''' <summary>
    ''' Get_TK_Data runs before saving so the file reflects the values on screen.
    ''' </summary>
    Private Sub Bt_Save_Click(sender As Object, e As EventArgs) Handles Bt_Save.Click, MenuItem_Save.Click, ToolStripButton2.Click
        Tab_C000.TabPages(0).Select()
        Call Get_TK_Data()
        Call File_Save_TK()

    End Sub
    ''' <summary>
    ''' Runs on the BackgroundWorker thread. It writes the data files, then runs three programs one
    ''' after another, each started only after the previous one exits, and finally reads their
    ''' results into eTK and sets SW_ETK.
    ''' </summary>
    Private Sub ProgressDialog_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Dim bw As BackgroundWorker = CType(sender, BackgroundWorker)
        Dim csw() As Integer = {2, 0, 3, 1}
        ' ここに時間のかかる処理を記述する
        Call Save_MF_POS(Me)
        bw.ReportProgress(0, "影響線計算中")
        ' Any exception, including a program that cannot be started, is dropped here and clears
        ' SW_ETK.
        Try
            ' These write inputs for the external programs, which are started by relative name
            ' from the current directory PIR_PATH.
            Call Save_CAL_DATA(csw(TK_nsw), TK_nsw)
            Call Save_EKN_DATA(TK_Index, TK_Joken)
            Dim p As Process
            p = System.Diagnostics.Process.Start("PirCreateData.exe")
            p.WaitForExit()
            p.Dispose()
            p = System.Diagnostics.Process.Start("PirMatrix.exe")
            p.WaitForExit()
            p.Dispose()
            bw.ReportProgress(3, "影響線計算中")
            p = System.Diagnostics.Process.Start("PirEffect.exe")
            p.WaitForExit()
            p.Dispose()
            bw.ReportProgress(6, "影響線計算中")

            ' Same combined check as in Load; on success TGyo goes back to the first position,
            ' because the number of positions may have changed.
            If Read_File_Cs_Ek() + Read_ELF_S_Data() = 0 Then
                SW_ETK = 1
                TGyo = 0
            Else
                SW_ETK = 0

            End If


        Catch ex As Exception
            SW_ETK = 0

        End Try

    End Sub

    ''' <summary>
    ''' Redraws the result picture whenever its tab becomes selected, so it shows the current VH, SF
    ''' and row.
    ''' </summary>
    Private Sub Tab_C000_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Tab_C000.SelectedIndexChanged
        If Tab_C000.TabPages.Count > 0 Then
            If Tab_C000.SelectedTab.Name = "Tab_gm01" Then
                Pic_gm(1).Refresh()
                Pic_gm(1).Invalidate()
            End If
        End If

    End Sub
End Class
