' Declares the controls of a Windows Forms dialog and the public fields through which other code
' reaches individual controls, control arrays, two AEC_GRID grids, grid menu items and a status
' label. The constructor runs InitializeComponent, and Dispose releases the components container
' before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmM_OthGykB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The control fields below stay Nothing until something assigns them, so nothing should touch
    ''' them before InitializeComponent has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is only released on an explicit Dispose call (disposing True), and it
            ' is skipped when it was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Being in Finally, the base form is disposed even if releasing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Gpb_gm0503 As GroupBox
    Friend WithEvents Gpb_gm0509 As GroupBox
    Friend WithEvents Txt_gm0501 As TextBox
    Friend WithEvents Gpb_gm0506 As GroupBox
    Friend WithEvents Opt_gm0508 As RadioButton
    Friend WithEvents Opt_gm0507 As RadioButton
    Friend WithEvents Gpb_gm0504 As GroupBox
    Friend WithEvents Btn_gm0505 As Button
    Friend WithEvents Opt_gm0504 As RadioButton
    Friend WithEvents Opt_gm0503 As RadioButton
    Friend WithEvents Opt_gm0502 As RadioButton
    Friend WithEvents Opt_gm0501 As RadioButton
    Friend WithEvents Opt_gm0500 As RadioButton
    Friend WithEvents Gpb_gm0502 As GroupBox
    Friend WithEvents GridofGPow01 As AEC_GRID
    Friend WithEvents Gpb_gm0505 As GroupBox
    Friend WithEvents Label296 As Label
    Friend WithEvents Label295 As Label
    Friend WithEvents Txt_gm0503 As TextBox
    Friend WithEvents Txt_gm0500 As TextBox
    Friend WithEvents Label39 As Label
    Friend WithEvents Chk_gm0500 As CheckBox
    Friend WithEvents Bt_Help0500 As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Txt_gm0510 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Txt_gm0511 As TextBox
    Friend WithEvents Label1 As Label

    ''' <summary>
    ''' These public fields lack WithEvents, so Handles clauses cannot bind to their events; any
    ''' handler must be attached with AddHandler.
    ''' </summary>
    Public Pic_bm As Graphics
    Public Pic_gm As PictureBox
    ''' <summary>
    ''' The arrays are declared without bounds and stay Nothing until assigned, so indexing them
    ''' earlier throws NullReferenceException.
    ''' </summary>
    Public Txt_gm50() As TextBox
    ''' <summary>
    ''' A two-dimensional array, indexed as Txt_gmHT(i, j).
    ''' </summary>
    Public Txt_gmHT(,) As TextBox
    Public Gpb_gm50() As GroupBox
    Public Gpb_gmHT1() As GroupBox
    Public Gpb_gmHT2() As GroupBox
    Public Gpb_gmHT3 As GroupBox
    Public Pnl_gmHT1() As Panel
    Public Gpb_gmYat As GroupBox
    Public GridofGPow As AEC_GRID
    Public GridofGJKj As AEC_GRID
    Public Cmb_gm50 As ComboBox
    Public Opt_gmHT1() As RadioButton
    Public Opt_gmHT2() As RadioButton
    Public Opt_gmHT3() As RadioButton
    Public Opt_gm5f() As RadioButton
    Public Opt_gm5y0() As RadioButton
    Public Opt_gm5y1() As RadioButton
    Public Opt_gm5y2() As RadioButton
    Public Opt_gmFrk() As RadioButton
    Public Chk_gm50() As CheckBox
    Public Btn_gm50 As Button

    ''' <summary>
    ''' These menu items are WithEvents, so their Click handlers can use Handles clauses.
    ''' </summary>
    Friend WithEvents Grid_Data_Pst00 As ToolStripMenuItem
    Friend WithEvents Grid_Data_Ins00 As ToolStripMenuItem
    Friend WithEvents Grid_Data_Del00 As ToolStripMenuItem
    Friend WithEvents Grid_Data_CIs00 As ToolStripMenuItem

    Friend WithEvents Grid_Data_Pst01 As ToolStripMenuItem
    Friend WithEvents Grid_Data_Ins01 As ToolStripMenuItem
    Friend WithEvents Grid_Data_Del01 As ToolStripMenuItem
    Friend WithEvents Grid_Data_CIs01 As ToolStripMenuItem

    ''' <summary>
    ''' An Integer field starts at 0 until code assigns it.
    ''' </summary>
    Public B_Index As Integer

    Public ToolStripStatusLabel1 As ToolStripStatusLabel

End Class
