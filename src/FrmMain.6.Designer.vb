Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip

    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tab_C006 As TabControl
    Friend WithEvents Tab_P600 As TabPage
    Friend WithEvents Bt_Help0600 As Button
    Friend WithEvents Tab_C000 As TabControl
    Friend WithEvents Tab_P000 As TabPage
    Friend WithEvents Bt_Help0000 As Button
    Friend WithEvents Tab_P001 As TabPage
    Friend WithEvents Tab_P002 As TabPage
    Friend WithEvents Tab_P003 As TabPage
    Friend WithEvents Gpb_gm0004 As GroupBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Txt_gm0005 As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Txt_gm0004 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Txt_gm0003 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Txt_gm0002 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Txt_gm0001 As TextBox
    Friend WithEvents Gpb_gm0002 As GroupBox
    Friend WithEvents Opt_gm0003 As RadioButton
    Friend WithEvents Opt_gm0002 As RadioButton
    Friend WithEvents Gpb_gm0005 As GroupBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Txt_gm0009 As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Txt_gm0008 As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Txt_gm0007 As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Txt_gm0006 As TextBox
    Friend WithEvents Gpb_gm0000 As GroupBox
End Class
