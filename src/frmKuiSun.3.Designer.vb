Partial Class frmKuiSun
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm00 As System.Windows.Forms.Panel
    Friend WithEvents Txt_gm23 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm19 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm22 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm21 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm20 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm03 As System.Windows.Forms.ComboBox
    Friend WithEvents Pnl_gm01 As System.Windows.Forms.Panel
    Friend WithEvents Txt_gm18 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm17 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents GridofHkyo0 As Wellerex.AEC_GRID
    Friend WithEvents GridofHkyo1 As Wellerex.AEC_GRID
    Friend WithEvents Cmb_gm02 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_gm16 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm24 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm03 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_gm04 As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm36 As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm37 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm06 As System.Windows.Forms.Panel
    Friend WithEvents Txt_gm38 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm39 As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm05 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_gm08 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_gm07 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_gm09 As System.Windows.Forms.Panel
    Friend WithEvents Chk_gm01 As System.Windows.Forms.CheckBox
    Friend WithEvents Cmb_gm05 As System.Windows.Forms.ComboBox
    Friend WithEvents Pnl_gm11 As System.Windows.Forms.Panel
    Friend WithEvents Opt_gm05 As System.Windows.Forms.RadioButton
    Friend WithEvents Txt_gm40 As System.Windows.Forms.TextBox

End Class
