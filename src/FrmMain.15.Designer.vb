Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label262 As Label
    Friend WithEvents Label261 As Label
    Friend WithEvents Panel45 As Panel
    Friend WithEvents Txt_gm0065 As TextBox
    Friend WithEvents Txt_gm0066 As TextBox
    Friend WithEvents Txt_gm0067 As TextBox
    Friend WithEvents Panel44 As Panel
    Friend WithEvents Txt_gm0062 As TextBox
    Friend WithEvents Txt_gm0063 As TextBox
    Friend WithEvents Txt_gm0064 As TextBox
    Friend WithEvents GroupBox42 As GroupBox
    Friend WithEvents Panel47 As Panel
    Friend WithEvents Txt_gm0071 As TextBox
    Friend WithEvents Txt_gm0072 As TextBox
    Friend WithEvents Txt_gm0073 As TextBox
    Friend WithEvents GroupBox37 As GroupBox
    Friend WithEvents Panel41 As Panel
    Friend WithEvents Txt_gm0053 As TextBox
    Friend WithEvents Txt_gm0054 As TextBox
    Friend WithEvents Txt_gm0055 As TextBox
    Friend WithEvents GroupBox36 As GroupBox
    Friend WithEvents Panel39 As Panel
    Friend WithEvents Txt_gm0050 As TextBox
    Friend WithEvents Txt_gm0051 As TextBox
    Friend WithEvents Txt_gm0052 As TextBox
    Friend WithEvents GroupBox43 As GroupBox
    Friend WithEvents GroupBox47 As GroupBox
    Friend WithEvents Label279 As Label
    Friend WithEvents Label280 As Label
    Friend WithEvents Label276 As Label
    Friend WithEvents Label278 As Label
    Friend WithEvents Panel53 As Panel
    Friend WithEvents Txt_gm0086 As TextBox
    Friend WithEvents Txt_gm0087 As TextBox
    Friend WithEvents Txt_gm0088 As TextBox
    Friend WithEvents Panel51 As Panel
    Friend WithEvents Txt_gm0083 As TextBox
    Friend WithEvents Txt_gm0084 As TextBox
    Friend WithEvents Txt_gm0085 As TextBox
    Friend WithEvents Panel52 As Panel
    Friend WithEvents Txt_gm0080 As TextBox
End Class
