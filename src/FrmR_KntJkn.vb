' Declares the form's component container, public index and state fields, and arrays of tab pages,
' combo boxes, buttons, labels and panels for its controls; nothing in this declaration creates or
' fills them.
Imports AS_MSGBOX.FrmMSGBOX

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmR_KntJkn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Has no initializer, so it stays Nothing until assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Public m_Index As Integer
    Public Cn() As frmRslt.Result_Combo_Number

    ''' <summary>
    ''' These arrays are declared without bounds, so each is Nothing until assigned or ReDim'd.
    ''' </summary>
    Private Tab_PRslt() As TabPage
    Private Cmb_gmLst() As ComboBox
    ''' <summary>
    ''' Two-dimensional, so each button is indexed by a pair of positions.
    ''' </summary>
    Private Btn_gmLst(,) As Button
    Private Lbl_gmLst() As Label
    Private Pnl_gmLst() As Panel
    Private Lbl_gmOhd() As Label
    Private Lbl_gmOhn() As Label

    Private Pnl_gmKtb() As Panel
    Private Lbl_gmKtb As Label
    Private Lbl_gmKyd() As Label
    Private Lbl_gmKyn() As Label
    Private Lbl_gmGKd() As Label
    Private Lbl_gmGKn() As Label
    Private Lbl_gmGHd() As Label
    Private Lbl_gmGHn() As Label
    Private Lbl_gmNre() As Label
    Private Lbl_gmNrn() As Label
    Private Lbl_gmNrL As Label
    Private Pnl_gmNre() As Panel
    Private Lbl_gmFsm() As Label
    Private Lbl_gmFsn() As Label
    Private Lbl_gmFsL As Label

    Private Lbl_gmCHk() As Label
    Private Pnl_gmCHk() As Panel
    Private Lbl_gmCHL As Label
    Private Cmb_gmTKK As System.Windows.Forms.ComboBox
    Private Lbl_gmHgd() As System.Windows.Forms.Label
    Private Lbl_gmHgn() As System.Windows.Forms.Label

    Public P_sw As Integer

End Class
