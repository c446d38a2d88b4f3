Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Chk_gm0016 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0015 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0014 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0013 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0012 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0011 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0010 As System.Windows.Forms.CheckBox
    Friend WithEvents Gpb_gm0035 As System.Windows.Forms.GroupBox
    Friend WithEvents Cmb_gm0016 As System.Windows.Forms.ComboBox
    Friend WithEvents Opt_gm0016 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0015 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0036 As System.Windows.Forms.GroupBox
    Friend WithEvents Cmb_gm0017 As System.Windows.Forms.ComboBox
    Friend WithEvents Opt_gm0018 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0017 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0003 As System.Windows.Forms.GroupBox
    Friend WithEvents Cmb_gm0014 As System.Windows.Forms.ComboBox
    Friend WithEvents Opt_gm0012 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0011 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0034 As System.Windows.Forms.GroupBox
    Friend WithEvents Cmb_gm0015 As System.Windows.Forms.ComboBox
    Friend WithEvents Opt_gm0014 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0013 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0024 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0020 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0019 As System.Windows.Forms.RadioButton
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0047 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0046 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0045 As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem_Chinka As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Dsp_KuiPos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Dsp_KuiPos_00 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Dsp_KuiPos_01 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Dsp_KuiPos_02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Dsp_KuiPos_03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Bt_Help0003 As System.Windows.Forms.Button
End Class
