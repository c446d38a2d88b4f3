Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_gm0081 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0082 As System.Windows.Forms.TextBox
    Friend WithEvents Panel49 As System.Windows.Forms.Panel
    Friend WithEvents Label270 As System.Windows.Forms.Label
    Friend WithEvents Label271 As System.Windows.Forms.Label
    Friend WithEvents Label272 As System.Windows.Forms.Label
    Friend WithEvents GroupBox46 As System.Windows.Forms.GroupBox
    Friend WithEvents Label274 As System.Windows.Forms.Label
    Friend WithEvents Label273 As System.Windows.Forms.Label
    Friend WithEvents Panel50 As System.Windows.Forms.Panel
    Friend WithEvents Txt_gm0077 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0078 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0079 As System.Windows.Forms.TextBox
    Friend WithEvents Panel48 As System.Windows.Forms.Panel
    Friend WithEvents Txt_gm0074 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0075 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0076 As System.Windows.Forms.TextBox
    Friend WithEvents Opt_gm0023 As System.Windows.Forms.RadioButton
    Friend WithEvents Bt_Help0005 As System.Windows.Forms.Button
    Friend WithEvents MenuItem_User_Page As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tool_Ds00 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Ds01 As System.Windows.Forms.ToolStripButton
    Friend WithEvents MenuItem_FAQ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Lbl_gm000 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0025 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0024 As System.Windows.Forms.RadioButton
End Class
