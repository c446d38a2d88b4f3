Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Lbl_gm0032 As Label
    Friend WithEvents Cmb_gm0001 As ComboBox
    Friend WithEvents Cmb_gm0002 As ComboBox
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents Gpb_gm0009 As GroupBox
    Friend WithEvents Opt_gm0007 As RadioButton
    Friend WithEvents Opt_gm0006 As RadioButton
    Friend WithEvents Label27 As Label
    Friend WithEvents Cmb_gm0020 As ComboBox
    Friend WithEvents Gpb_gm0014 As GroupBox
    Friend WithEvents Gpb_gm0016 As GroupBox
    Friend WithEvents Gpb_gm0015 As GroupBox
    Friend WithEvents Btn_gm0023 As Button
    Friend WithEvents Btn_gm0022 As Button
    Friend WithEvents Label28 As Label
    Friend WithEvents Cmb_gm0021 As ComboBox
    Friend WithEvents Btn_gm0021 As Button
    Friend WithEvents Btn_gm0020 As Button
    Friend WithEvents Txt_gm0029 As TextBox
    Friend WithEvents Txt_gm0028 As TextBox
    Friend WithEvents Lbl_gm0008 As Label
    Friend WithEvents Txt_gm0027 As TextBox
    Friend WithEvents Lbl_gm0007 As Label
    Friend WithEvents Txt_gm0026 As TextBox
    Friend WithEvents Lbl_gm0006 As Label
    Friend WithEvents Txt_gm0025 As TextBox
    Friend WithEvents Lbl_gm0005 As Label
    Friend WithEvents Txt_gm0024 As TextBox
    Friend WithEvents Lbl_gm0004 As Label
    Friend WithEvents Txt_gm0023 As TextBox
    Friend WithEvents Lbl_gm0003 As Label
    Friend WithEvents Txt_gm0022 As TextBox
    Friend WithEvents Lbl_gm0002 As Label
    Friend WithEvents Txt_gm0021 As TextBox
    Friend WithEvents Lbl_gm0001 As Label
    Friend WithEvents Txt_gm0020 As TextBox
    Friend WithEvents Lbl_gm0000 As Label
End Class
