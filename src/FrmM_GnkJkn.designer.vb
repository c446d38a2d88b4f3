<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmM_GnkJkn
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナー"

    Private components As System.ComponentModel.IContainer
    Friend WithEvents Tab_C008 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P800 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents Label181 As System.Windows.Forms.Label
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents Label183 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0847 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0836 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0837 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0801 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_gm0821 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0835 As System.Windows.Forms.TextBox
    Friend WithEvents Label197 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0834 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0833 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0832 As System.Windows.Forms.TextBox
    Friend WithEvents Label194 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0822 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0831 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0820 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0830 As System.Windows.Forms.TextBox
    Friend WithEvents Bt_Help0800 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0803 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_gm0806 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0841 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0840 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0805 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0804 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0839 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0803 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0838 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0800 As System.Windows.Forms.GroupBox
    Friend WithEvents Pnl_gm0801 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm0801 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0802 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0805 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0808 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0811 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0826 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0814 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0823 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0817 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0820 As System.Windows.Forms.TextBox
    Friend WithEvents Pnl_gm0800 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm0800 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0800 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0801 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0803 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0804 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0825 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0806 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0824 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0807 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0809 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0822 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0810 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0821 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0812 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0813 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0819 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0815 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0818 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0816 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0818 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0817 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0816 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0815 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0814 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0813 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0812 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0811 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0810 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0802 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_gm0826 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0846 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0825 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0845 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0802 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0844 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0824 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0843 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0823 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0842 As System.Windows.Forms.TextBox
    Friend WithEvents Tab_P801 As System.Windows.Forms.TabPage
    Friend WithEvents Gpb_gm0810 As System.Windows.Forms.GroupBox
    Friend WithEvents Label582 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0811 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0801 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0800 As System.Windows.Forms.RadioButton
    Friend WithEvents Label581 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0853 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0851 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0852 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0850 As System.Windows.Forms.TextBox
    Friend WithEvents Label579 As System.Windows.Forms.Label
    Friend WithEvents Label577 As System.Windows.Forms.Label
    Friend WithEvents Label578 As System.Windows.Forms.Label
    Friend WithEvents Label580 As System.Windows.Forms.Label
    Friend WithEvents Bt_Help0801 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0820 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0854 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0823 As System.Windows.Forms.GroupBox
    Friend WithEvents Label590 As System.Windows.Forms.Label
    Friend WithEvents Label557 As System.Windows.Forms.Label
    Friend WithEvents Label558 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0866 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0826 As System.Windows.Forms.GroupBox
    Friend WithEvents Label589 As System.Windows.Forms.Label
    Friend WithEvents Label559 As System.Windows.Forms.Label
    Friend WithEvents Label560 As System.Windows.Forms.Label
    Friend WithEvents Label561 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0865 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0864 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0863 As System.Windows.Forms.TextBox
    Friend WithEvents Opt_gm0809 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0808 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0825 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0807 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0806 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0824 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0805 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0804 As System.Windows.Forms.RadioButton
    Friend WithEvents Label562 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0862 As System.Windows.Forms.TextBox
    Friend WithEvents Label563 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0861 As System.Windows.Forms.TextBox
    Friend WithEvents Label564 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0860 As System.Windows.Forms.TextBox
    Friend WithEvents Label565 As System.Windows.Forms.Label
    Friend WithEvents Label576 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0822 As System.Windows.Forms.GroupBox
    Friend WithEvents Label588 As System.Windows.Forms.Label
    Friend WithEvents Label587 As System.Windows.Forms.Label
    Friend WithEvents Label586 As System.Windows.Forms.Label
    Friend WithEvents Label585 As System.Windows.Forms.Label
    Friend WithEvents Label584 As System.Windows.Forms.Label
    Friend WithEvents Label583 As System.Windows.Forms.Label
    Friend WithEvents Label566 As System.Windows.Forms.Label
    Friend WithEvents Label567 As System.Windows.Forms.Label
    Friend WithEvents Label568 As System.Windows.Forms.Label
    Friend WithEvents Label569 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0855 As System.Windows.Forms.TextBox
    Friend WithEvents Label570 As System.Windows.Forms.Label
    Friend WithEvents Label571 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0859 As System.Windows.Forms.TextBox
    Friend WithEvents Label572 As System.Windows.Forms.Label
    Friend WithEvents Label573 As System.Windows.Forms.Label
    Friend WithEvents Label574 As System.Windows.Forms.Label
    Friend WithEvents Label575 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0856 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0857 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0858 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0821 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0803 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0802 As System.Windows.Forms.RadioButton

#End Region

    Public Txt_gm8F(,) As System.Windows.Forms.TextBox
    Public Txt_gm8M(,) As System.Windows.Forms.TextBox
    Public Txt_gm8I() As System.Windows.Forms.TextBox
    Public Txt_gm8B(,) As System.Windows.Forms.TextBox
    Public Txt_gm8S() As System.Windows.Forms.TextBox
    Public Txt_gm80() As System.Windows.Forms.TextBox
    Public ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
End Class
