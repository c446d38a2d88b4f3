' Holds the state of a Windows Forms dialog built on three AEC_GRID grids, with text boxes, radio
' buttons, combo boxes, group boxes and panels declared as designer-style fields. Beside them sit
' Public fields: error position values, control arrays, binding sources, a Graphics reference and
' the grid's current cell position and size. No methods appear here, so every field starts at its
' type's default: Nothing for references and arrays, 0 for numbers.
Imports GARDENIA.Application
Imports GridEventHandler
Imports MainEventHandler


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmKuiSun
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any method with a Handles clause for this field receive the control's
    ''' events, and reassigning the field moves those handlers to the new instance; the same holds
    ''' for each control field down to Opt_gm07.
    ''' </summary>
    Friend WithEvents GridofJuten As AEC_GRID
    Friend WithEvents Label6 As Label
    Friend WithEvents Txt_gm10 As TextBox
    Friend WithEvents Txt_gm11 As TextBox
    Friend WithEvents Gpb_gm01 As GroupBox
    Friend WithEvents Pnl_gm02 As Panel
    Friend WithEvents Txt_gm15 As TextBox
    Friend WithEvents Txt_gm12 As TextBox
    Friend WithEvents Txt_gm14 As TextBox
    Friend WithEvents Txt_gm13 As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Gpb_gm07 As GroupBox
    Friend WithEvents Opt_gm04 As RadioButton
    Friend WithEvents Opt_gm03 As RadioButton
    Friend WithEvents Opt_gm02 As RadioButton
    Friend WithEvents Gpb_gm08 As GroupBox
    Friend WithEvents Txt_gm28 As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Txt_gm27 As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Txt_gm26 As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Txt_gm25 As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Gpb_gm02 As GroupBox
    Friend WithEvents Txt_gm32 As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents Txt_gm31 As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents Txt_gm30 As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents Txt_gm29 As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Gpb_gm09 As GroupBox
    Friend WithEvents Txt_gm35 As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents Txt_gm34 As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents Txt_gm33 As TextBox
    Friend WithEvents Opt_gm06 As RadioButton
    Friend WithEvents Label44 As Label
    Friend WithEvents GridofTgt As AEC_GRID
    Friend WithEvents Gpb_gm10 As GroupBox
    Friend WithEvents Pnl_gm12 As Panel
    Friend WithEvents Chk_gm02 As CheckBox
    Friend WithEvents Gpb_gm11 As GroupBox
    Friend WithEvents GridofKuiSgn As AEC_GRID
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Opt_gm21 As RadioButton
    Friend WithEvents Opt_gm20 As RadioButton
    Friend WithEvents Cmb_gm30 As ComboBox
    Friend WithEvents Label45 As Label
    Friend WithEvents Gpb_gm12 As GroupBox
    Friend WithEvents GridofKuiTgtSgn As AEC_GRID
    Friend WithEvents Cmb_gm20 As AEC_ComboBox
    Friend WithEvents Cmb_gm21 As AEC_ComboBox
    Friend WithEvents Cmb_gm22 As AEC_ComboBox
    Friend WithEvents Opt_gm12 As RadioButton
    Friend WithEvents Opt_gm11 As RadioButton
    Friend WithEvents Opt_gm10 As RadioButton
    Friend WithEvents Pnl_gm20 As Panel
    Friend WithEvents Gpb_gm13 As GroupBox
    Friend WithEvents Opt_gm08 As RadioButton
    Friend WithEvents Opt_gm07 As RadioButton

#Region "定数定義"
    ''' <summary>
    ''' Dim at class level makes KMj Private, and it is a String variable that can be reassigned
    ''' rather than a Const; it is Nothing until set.
    ''' </summary>
    Dim KMj As String

#End Region

#Region "変数定義"

    ''' <summary>
    ''' These Integer fields start at 0 when the form is created, and being Public they can be read
    ''' or written by any code that holds the form.
    ''' </summary>
    Public Er_Col As Integer
    Public Er_Row As Integer
    Public Er_Flg As Integer

    ''' <summary>
    ''' The control arrays have no bounds, so each is Nothing until ReDim or assignment, and
    ''' indexing one before that throws NullReferenceException.
    ''' </summary>
    Public Txt_gm() As TextBox
    Public Txt_Kz() As TextBox
    Public Gpb_gm() As GroupBox
    Public Cmb_gm() As ComboBox
    Public Cmb_Kz() As ComboBox
    Public Pnl_gm() As Panel
    ''' <summary>
    ''' Pic_bm stays Nothing until a Graphics object is assigned to it.
    ''' </summary>
    Public Pic_bm As Graphics

    Public Opt_gm() As RadioButton
    Public Opt_hk() As RadioButton

    ''' <summary>
    ''' Both binding source fields are Nothing until created, and the array also needs sizing before
    ''' its elements can be set.
    ''' </summary>
    Public Cmb_Data_Kei As BindingSource
    Public Cmb_Data_Ats() As BindingSource

    '　グリッドのカレントセル番号
    Public DGyo As Integer     '行
    Public DRet As Integer     '列
    ''' <summary>
    ''' The Single fields DGXs and DGYs start at 0.0, while DGyo and DRet start at 0.
    ''' </summary>
    Public DGXs As Single      '横幅
    Public DGYs As Single      '高さ

#End Region

End Class
