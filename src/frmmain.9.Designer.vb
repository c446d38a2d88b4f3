Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Gpb_gm0017 As GroupBox
    Friend WithEvents Gpb_gm0019 As GroupBox
    Friend WithEvents Lbl_gm0019 As Label
    Friend WithEvents Txt_gm0039 As TextBox
    Friend WithEvents Txt_gm0038 As TextBox
    Friend WithEvents Lbl_gm0018 As Label
    Friend WithEvents Txt_gm0037 As TextBox
    Friend WithEvents Lbl_gm0017 As Label
    Friend WithEvents Txt_gm0036 As TextBox
    Friend WithEvents Lbl_gm0016 As Label
    Friend WithEvents Txt_gm0035 As TextBox
    Friend WithEvents Lbl_gm0015 As Label
    Friend WithEvents Gpb_gm0018 As GroupBox
    Friend WithEvents Txt_gm0034 As TextBox
    Friend WithEvents Lbl_gm0014 As Label
    Friend WithEvents Txt_gm0033 As TextBox
    Friend WithEvents Lbl_gm0013 As Label
    Friend WithEvents Txt_gm0032 As TextBox
    Friend WithEvents Lbl_gm0012 As Label
    Friend WithEvents Txt_gm0031 As TextBox
    Friend WithEvents Lbl_gm0011 As Label
    Friend WithEvents Txt_gm0030 As TextBox
    Friend WithEvents Lbl_gm0010 As Label
    Friend WithEvents Lbl_gm0009 As Label
    Friend WithEvents Btn_gm0025 As Button
    Friend WithEvents Btn_gm0024 As Button
    Friend WithEvents Gpb_gm0020 As GroupBox
    Friend WithEvents Gpb_gm0022 As GroupBox
    Friend WithEvents Txt_gm0044 As TextBox
    Friend WithEvents Lbl_gm0024 As Label
    Friend WithEvents Txt_gm0043 As TextBox
    Friend WithEvents Lbl_gm0023 As Label
    Friend WithEvents Gpb_gm0021 As GroupBox
    Friend WithEvents Txt_gm0042 As TextBox
    Friend WithEvents Lbl_gm0022 As Label
    Friend WithEvents Txt_gm0041 As TextBox
    Friend WithEvents Lbl_gm0021 As Label
    Friend WithEvents Txt_gm0040 As TextBox
    Friend WithEvents Lbl_gm0020 As Label
    Friend WithEvents F_ToolStripMenuItem00 As ToolStripMenuItem
    Friend WithEvents MenuItem_New As ToolStripMenuItem
    Friend WithEvents MenuItem_Open As ToolStripMenuItem

End Class
