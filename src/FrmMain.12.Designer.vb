Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Cmb_gm0013 As System.Windows.Forms.ComboBox
    Friend WithEvents Pic_gm0011 As System.Windows.Forms.PictureBox
    Friend WithEvents Tool_Bt03 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox72 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox58 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents MenuItem_RecentFile04 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Chk_gm0083 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0082 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0081 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0080 As System.Windows.Forms.CheckBox
    Friend WithEvents MenuItem_HelpM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_HelpN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem_HelpV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem_RevRec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Update As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_NewVer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Gpb_gm0023 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0009 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0008 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0010 As System.Windows.Forms.RadioButton
    Friend WithEvents Bt_Help0002 As System.Windows.Forms.Button
    Friend WithEvents Bt_Help0004 As System.Windows.Forms.Button
    Friend WithEvents Tab_P004 As System.Windows.Forms.TabPage
    Friend WithEvents Gpb_gm0031 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_gm0036 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0035 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0034 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0033 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0032 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0031 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0030 As System.Windows.Forms.CheckBox
    Friend WithEvents Gpb_gm0033 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_gm0026 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0025 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0024 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0023 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0022 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0021 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0020 As System.Windows.Forms.CheckBox
    Friend WithEvents Gpb_gm0030 As System.Windows.Forms.GroupBox
End Class
