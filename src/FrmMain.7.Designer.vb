Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_gm0000 As TextBox
    Friend WithEvents Pic_gm0000 As PictureBox
    Friend WithEvents Pic_gm0002 As PictureBox
    Friend WithEvents Pic_gm0001 As PictureBox
    Friend WithEvents Gpb_gm0001 As GroupBox
    Friend WithEvents Opt_gm0001 As RadioButton
    Friend WithEvents Opt_gm0000 As RadioButton
    Friend WithEvents Gpb_gm0032 As GroupBox
    Friend WithEvents Chk_gm0000 As CheckBox
    Friend WithEvents Chk_gm0005 As CheckBox
    Friend WithEvents Chk_gm0004 As CheckBox
    Friend WithEvents Chk_gm0003 As CheckBox
    Friend WithEvents Chk_gm0002 As CheckBox
    Friend WithEvents Chk_gm0001 As CheckBox
    Friend WithEvents Chk_gm0006 As CheckBox
    Friend WithEvents Bt_Help0001 As Button
    Friend WithEvents Pic_gm0010 As PictureBox
    Friend WithEvents Gpb_gm0006 As GroupBox
    Friend WithEvents GridofPile1 As AEC_GRID
    Friend WithEvents GridofPile0 As AEC_GRID
    Friend WithEvents Label22 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Txt_gm0011 As TextBox
    Friend WithEvents Txt_gm0010 As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Gpb_gm0007 As GroupBox
    Friend WithEvents Cmb_gm0012 As ComboBox
    Friend WithEvents Cmb_gm0010 As ComboBox
    Friend WithEvents Gpb_gm0008 As GroupBox
    Friend WithEvents Opt_gm0005 As RadioButton
    Friend WithEvents Opt_gm0004 As RadioButton
    Friend WithEvents Gpb_gm0013 As GroupBox
    Friend WithEvents Txt_gm0018 As TextBox
    Friend WithEvents Label112 As Label
    Friend WithEvents Txt_gm0019 As TextBox
    Friend WithEvents Label119 As Label
    Friend WithEvents Label113 As Label
    Friend WithEvents Label120 As Label
    Friend WithEvents Gpb_gm0011 As GroupBox
    Friend WithEvents Lbl_gm0031 As Label
End Class
