' Holds the main form's state as public fields: unbounded arrays of drawing surfaces, picture
' boxes, tabs, toolbar items and input controls, plus mouse coordinates and integer mode flags.
' Each array stays Nothing until it is dimensioned, so indexing it earlier throws.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form
    Public Pic_bm() As Graphics
    Public Pic_gm() As PictureBox
    Public Tab_gm() As TabControl
    Public ToolBt() As ToolStripButton
    Public ToolSt() As ToolStripMenuItem
    Public ToolBL() As Boolean
    Public Dsp_KuiPos_Dt() As ToolStripMenuItem
    Public Dsp_Mosiki_Dt() As ToolStripMenuItem
    Public Cmb_HH() As ComboBox
    Public Cmb_HT() As ComboBox
    Public Txt_gm00() As TextBox
    Public Lbl_gm00() As Label
    Public Txt_Pil() As TextBox
    Public GridofPile() As AEC_GRID
    ''' <summary>
    ''' Chk_gm00 and Opt_gm02 are two-dimensional, so each control is addressed by a pair of
    ''' indexes.
    ''' </summary>
    Public Chk_gm00(,) As CheckBox
    Public Chk_gm01() As CheckBox
    Public Cmb_gm00() As ComboBox
    Public Cmb_gm01() As ComboBox
    Public Opt_gm02(,) As RadioButton
    Public Cmb_gm02() As ComboBox
    Public Gpb_gm00() As GroupBox
    Private HelpMsgLabel As ToolStripStatusLabel

    Public FILE_NEW_FLG As Integer

    '変数
    Public Mouse_sw As Integer
    ''' <summary>
    ''' Two integer points, a and b, kept separately from the Double pair below.
    ''' </summary>
    Public Mouse_xa, Mouse_ya As Integer
    Public Mouse_xb, Mouse_yb As Integer
    Public Mouse_kx, Mouse_ky As Double

    Public Disp_mode As Integer

    Public Jufuku() As Integer
    Public RCPC_Flg As Integer
    Public UKeP_Flg As Integer
    Public Alph() As String

    ''' <summary>
    ''' Designer container that holds the form's components so they can be disposed together.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

End Class
