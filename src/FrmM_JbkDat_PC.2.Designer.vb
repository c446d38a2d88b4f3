Imports ClassLibrary1
Partial Class FrmM_JbkDat_PC
    Inherits System.Windows.Forms.Form

    Friend WithEvents Tab_C002 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P204 As System.Windows.Forms.TabPage
    Friend WithEvents Gpb_gm0206 As System.Windows.Forms.GroupBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0212 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0214 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0225 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0212 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0211 As System.Windows.Forms.RadioButton
    Friend WithEvents GridofPil_Mode As AEC_GRID
    Friend WithEvents Gpb_gm0224 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0210 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0209 As System.Windows.Forms.RadioButton
    Friend WithEvents Bt_Help0204 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0205 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0202 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0201 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0200 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0204 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_gm0212 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0211 As System.Windows.Forms.CheckBox
    Friend WithEvents Pnl_gm0207 As System.Windows.Forms.Panel
    Friend WithEvents Label255 As System.Windows.Forms.Label
    Friend WithEvents Label256 As System.Windows.Forms.Label
    Friend WithEvents Label257 As System.Windows.Forms.Label
    Friend WithEvents Label258 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0231 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0233 As System.Windows.Forms.TextBox
    Friend WithEvents Pnl_gm0206 As System.Windows.Forms.Panel
    Friend WithEvents Label260 As System.Windows.Forms.Label
    Friend WithEvents Label399 As System.Windows.Forms.Label
    Friend WithEvents Label277 As System.Windows.Forms.Label
    Friend WithEvents Label275 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0230 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0232 As System.Windows.Forms.TextBox
    Friend WithEvents GridofGLength As AEC_GRID
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0209 As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0208 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0203 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_gm0212 As System.Windows.Forms.Label
    Friend WithEvents Chk_gm0201 As System.Windows.Forms.CheckBox
    Friend WithEvents GridofPCJBK_Uke As AEC_GRID
    Friend WithEvents Lbl_gm0211 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0210 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0211 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0210 As System.Windows.Forms.TextBox
    Friend WithEvents Pnl_gm0200 As System.Windows.Forms.Panel
    Friend WithEvents Label70 As System.Windows.Forms.Label
End Class
