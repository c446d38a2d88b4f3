' Holds the field declarations of a Windows Forms form. The designer controls are declared
' WithEvents, so methods with Handles clauses bind to their events. Public arrays let code reach
' groups of picture boxes, drawing surfaces, text boxes, grids, option buttons, check boxes and
' labels by index.
Imports CO4_COMMON

'○　変数定義
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmM_JbkDat_PC
    Inherits System.Windows.Forms.Form

    'Component は コンポーネント一覧を保持します。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because each control is WithEvents, assigning a new instance to the field moves any
    ''' Handles-clause handlers to that instance.
    ''' </summary>
    Friend WithEvents Opt_gm0208 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0207 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0206 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0220 As System.Windows.Forms.GroupBox
    Friend WithEvents Pnl_gm0202 As System.Windows.Forms.Panel
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label249 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0221 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0222 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0205 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0204 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0203 As System.Windows.Forms.RadioButton
    Friend WithEvents Pnl_gm0203 As System.Windows.Forms.Panel
    Friend WithEvents Label267 As System.Windows.Forms.Label
    Friend WithEvents Label215 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0219 As System.Windows.Forms.TextBox
    Friend WithEvents Pic_gm0205 As System.Windows.Forms.PictureBox
    Friend WithEvents Gpb_gm0213 As System.Windows.Forms.GroupBox
    Friend WithEvents Label253 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0229 As System.Windows.Forms.TextBox
    Friend WithEvents Label254 As System.Windows.Forms.Label
    Friend WithEvents Label222 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0202 As System.Windows.Forms.TextBox
    Friend WithEvents Label223 As System.Windows.Forms.Label
    Friend WithEvents Label219 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0201 As System.Windows.Forms.TextBox
    Friend WithEvents Label218 As System.Windows.Forms.Label
    ''' <summary>
    ''' The file dialog is a component, not a control, so it shows nothing on the form until its
    ''' ShowDialog is called.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog

    '------------------------------------
    ' フォームレベル変数定義
    '------------------------------------

    Public Pic_bm() As Graphics
    ''' <summary>
    ''' These arrays are declared without bounds, so each is Nothing until an array is assigned, and
    ''' indexing one before that throws a NullReferenceException.
    ''' </summary>
    Public Pic_gm() As PictureBox
    Public Txt_gm20() As TextBox
    Public GridofHoro() As AEC_GRID
    Public Opt_gm20() As RadioButton
    Public Chk_gm20() As CheckBox
    Public Lbl_gm20() As Label             'M20_URIKOMI 
    ''' <summary>
    ''' Unlike the controls above, this status label is not WithEvents, so no Handles clause can
    ''' bind to its events.
    ''' </summary>
    Public ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel

End Class
