<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' コンボボックス用構造体
    ''' </summary>
    Structure Result_Combo_Number
        ''' <summary>
        ''' グリッド０列表示
        ''' </summary>
        Dim G0 As Integer
        ''' <summary>
        ''' グリッド１列表示
        ''' </summary>
        Dim G1 As Integer
        ''' <summary>
        ''' 設定値
        ''' </summary>
        Dim M() As Integer
        ''' <summary>
        ''' 杭番号・荷重状態の番号
        ''' </summary>
        Dim p() As Integer
    End Structure
    ''' <summary>
    ''' Cn holds Nothing until it is dimensioned. In each element, G0 and G1 start at 0 and M holds
    ''' Nothing until it is given its own array. Result_Combo_Number is a Structure, so copying an
    ''' element into a local variable copies G0 and G1 but not M's contents: the copy still refers
    ''' to the same M array. Writes to M through the copy therefore show up in Cn, while writes to
    ''' G0 or G1 do not. Cn is Public, so code outside the form can replace or resize it.
    ''' </summary>
    Public Cn(,) As Result_Combo_Number
    ''' <summary>
    ''' 表示用タブコントロール配列
    ''' </summary>
    Dim Tab_Plst() As TabPage
    ''' <summary>
    ''' * GRID *用配列
    ''' </summary>
    Dim GridofLst() As AEC_GRID
    ''' <summary>
    ''' * GRID *用配列
    ''' </summary>
    Dim GridofPst() As AEC_GRID
    ''' <summary>
    ''' タブコントロール配列
    ''' </summary>
    Dim Tab_Clst() As TabControl
    ''' <summary>
    ''' 選択ダイアログタブ配列
    ''' </summary>
    Dim Tab_PRslt(,) As TabPage
    ''' <summary>Lbl_gm*表示コンボボックス配列</summary>
    Dim Cmb_gmLst(,) As ComboBox
    ''' <summary>ｂｔｎコントロール配列</summary>
    Dim Btn_gmLst(,,) As Button
    ''' <summary>グリッド行番号表示用ラベル配列</summary>
    Dim Lbl_gmLst(,) As Label
    ''' <summary>
    ''' pnlコントロール配列
    ''' </summary>
    Dim Pnl_gmLst(,) As Panel

    ''' <summary>
    ''' In a Visual Basic declaration list, the trailing As Label applies to every name in the list.
    ''' Both Lbl_gmOhd and Lbl_gmOhn are therefore two-dimensional Label arrays.
    ''' </summary>
    Dim Lbl_gmOhd(,), Lbl_gmOhn(,) As Label
    ''' <summary>
    ''' pnlコントロール配列
    ''' </summary>
    Dim Pnl_gmYst() As Panel, Pnl_gmKtb(,) As Panel

    ''' <summary>Lbl_gm*ラベル配列</summary>
    Dim Lbl_gmKtb() As Label

    ''' <summary>
    ''' Each line here declares a pair of two-dimensional Label arrays. Like every array field in
    ''' this class, they hold Nothing until dimensioned, and indexing one before then throws
    ''' NullReferenceException.
    ''' </summary>
    Dim Lbl_gmKyd(,), Lbl_gmKyn(,) As Label
    Dim Lbl_gmGKd(,), Lbl_gmGKn(,) As Label
    Dim Lbl_gmGHd(,), Lbl_gmGHn(,) As Label
    Dim Lbl_gmNre(,), Lbl_gmNrn(,) As Label
    ''' <summary>
    ''' Lbl_gmNrL, Lbl_gmFsL and Lbl_gmCHL are one-dimensional and take a single index, unlike the
    ''' two-dimensional arrays declared beside them.
    ''' </summary>
    Dim Lbl_gmNrL() As Label
    ''' <summary>
    ''' These array fields are plain Dim, so they are Private to the form and not WithEvents.
    ''' Storing a control in one of them does not change which handlers fire for it; the Handles
    ''' clauses stay tied to the control object held by its own field.
    ''' </summary>
    Dim Pnl_gmNre(,) As Panel

    Dim Lbl_gmFsm(,), Lbl_gmFsn(,) As Label
    Dim Lbl_gmFsL() As Label
    Dim Lbl_gmCHk(,) As Label
    Dim Pnl_gmCHk(,) As Panel
    Dim Lbl_gmCHL() As Label
    Dim Cmb_gmTKK() As ComboBox
    Dim Lbl_gmHgd(,), Lbl_gmHgn(,) As Label

End Class
