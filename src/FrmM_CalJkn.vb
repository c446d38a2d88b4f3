' Holds the designer-maintained half of a Windows Forms dialog, declaring its check boxes, tab
' pages, group boxes, radio buttons, panels, labels, buttons, grids and image list as fields, plus
' public control arrays. The WithEvents fields let handlers in the class bind to these controls
' through Handles clauses. The arrays are declared without bounds, so each stays Nothing until it
' is sized and filled.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmM_CalJkn
    Inherits System.Windows.Forms.Form

    'desinerに必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each control visible to the whole assembly, and WithEvents moves any
    ''' Handles-bound handlers to the new control whenever the field is reassigned.
    ''' </summary>
    Friend WithEvents Chk_gm0701 As System.Windows.Forms.CheckBox
    Friend WithEvents Tab_P703 As System.Windows.Forms.TabPage
    Friend WithEvents Gpb_gm0736 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0773 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0772 As System.Windows.Forms.RadioButton
    Friend WithEvents Bt_Help0703 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0727 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0753 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0752 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox30 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0757 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0756 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0755 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0754 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0719 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The two grid fields use the Wellerex.AEC_GRID type rather than a standard Windows Forms
    ''' grid.
    ''' </summary>
    Friend WithEvents GridofBKS_Name As Wellerex.AEC_GRID
    Friend WithEvents Opt_gm0720 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0719 As System.Windows.Forms.RadioButton
    Friend WithEvents GridofCaseName As Wellerex.AEC_GRID
    Friend WithEvents Gpb_gm0718 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0718 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0717 As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_gm0713 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Tab_P704 As System.Windows.Forms.TabPage
    Friend WithEvents Bt_Help0704 As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList

    ''' <summary>
    ''' The trailing As clause applies to all four names, so each is a RadioButton array, and
    ''' indexing one before it is assigned throws a NullReferenceException.
    ''' </summary>
    Public Opt_gm30(), Opt_gm31(), Opt_gm32(), Opt_gm33() As RadioButton
    Public Txt_gm70() As TextBox
    Public Cmb_gm70() As ComboBox
    Public Chk_gm70() As CheckBox
    Public Chk_gm71() As CheckBox
    Public Chk_KC70() As CheckBox
    Public Pnl_KC70() As Panel
    Public Cmb_HH() As ComboBox
    ''' <summary>
    ''' Unlike the fields above, this label is Public and not WithEvents, so no Handles clause can
    ''' bind to its events.
    ''' </summary>
    Public ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
End Class
