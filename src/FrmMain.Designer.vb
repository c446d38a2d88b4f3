Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.F_ToolStripMenuItem00 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_New = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Open = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Save = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_SaveAs = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItem_Print = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItem_RecentFile00 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_RecentFile01 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_RecentFile02 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_RecentFile03 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_RecentFile04 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItem_Exit = New System.Windows.Forms.ToolStripMenuItem
        Me.F_ToolStripMenuItem01 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Input000 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Input001 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Input003 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Input002 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Input004 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Input005 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Input007 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Input008 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Input006 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Chinka = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Dsp_KuiPos = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Dsp_KuiPos_00 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Dsp_KuiPos_01 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Dsp_KuiPos_02 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Dsp_KuiPos_03 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Dsp_Moshiki = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Dsp_Moshiki_00 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Dsp_Moshiki_01 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Dsp_Moshiki_02 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Dsp_Moshiki_03 = New System.Windows.Forms.ToolStripMenuItem
        Me.F_ToolStripMenuItem02 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_CalRun = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_RstDisp = New System.Windows.Forms.ToolStripMenuItem
        Me.F_ToolStripMenuItem03 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_HelpM = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_HelpN = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_FAQ = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItem_HelpV = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItem_User_Page = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_RevRec = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Update = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_NewVer = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.Tool_Bt00 = New System.Windows.Forms.ToolStripButton
        Me.Tool_Bt01 = New System.Windows.Forms.ToolStripButton
        Me.Tool_Bt03 = New System.Windows.Forms.ToolStripButton
        Me.Tool_Bt02 = New System.Windows.Forms.ToolStripButton
        Me.Tool_Bt04 = New System.Windows.Forms.ToolStripButton
        Me.Tool_Bt05 = New System.Windows.Forms.ToolStripButton
        Me.Tool_Bt07 = New System.Windows.Forms.ToolStripButton
        Me.Tool_Bt08 = New System.Windows.Forms.ToolStripButton
        Me.Tool_Bt06 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.Tool_Ds00 = New System.Windows.Forms.ToolStripButton
        Me.Tool_Ds01 = New System.Windows.Forms.ToolStripButton
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Tab_C006 = New System.Windows.Forms.TabControl
        Me.Tab_P600 = New System.Windows.Forms.TabPage
        Me.Bt_Help0600 = New System.Windows.Forms.Button
        Me.Tab_C000 = New System.Windows.Forms.TabControl
        Me.Tab_P000 = New System.Windows.Forms.TabPage
        Me.Pic_gm0002 = New System.Windows.Forms.PictureBox
        Me.Gpb_gm0002 = New System.Windows.Forms.GroupBox
        Me.Opt_gm0003 = New System.Windows.Forms.RadioButton
        Me.Opt_gm0002 = New System.Windows.Forms.RadioButton
        Me.Pic_gm0000 = New System.Windows.Forms.PictureBox
        Me.Gpb_gm0012 = New System.Windows.Forms.GroupBox
        Me.Txt_gm0017 = New System.Windows.Forms.TextBox
        Me.Label142 = New System.Windows.Forms.Label
        Me.Gpb_gm0023 = New System.Windows.Forms.GroupBox
        Me.Opt_gm0023 = New System.Windows.Forms.RadioButton
        Me.Opt_gm0009 = New System.Windows.Forms.RadioButton
        Me.Opt_gm0008 = New System.Windows.Forms.RadioButton
        Me.Opt_gm0010 = New System.Windows.Forms.RadioButton
        Me.Gpb_gm0005 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Txt_gm0009 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Txt_gm0008 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Txt_gm0007 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Txt_gm0006 = New System.Windows.Forms.TextBox
        Me.Gpb_gm0004 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Txt_gm0005 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Txt_gm0004 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Txt_gm0003 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Txt_gm0002 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Txt_gm0001 = New System.Windows.Forms.TextBox
        Me.GroupBox89 = New System.Windows.Forms.GroupBox
        Me.CheckBox21 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.GroupBox91 = New System.Windows.Forms.GroupBox
        Me.CheckBox19 = New System.Windows.Forms.CheckBox
        Me.CheckBox20 = New System.Windows.Forms.CheckBox
        Me.GroupBox90 = New System.Windows.Forms.GroupBox
        Me.CheckBox18 = New System.Windows.Forms.CheckBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.Gpb_gm0001 = New System.Windows.Forms.GroupBox
        Me.Opt_gm0001 = New System.Windows.Forms.RadioButton
        Me.Opt_gm0000 = New System.Windows.Forms.RadioButton
        Me.Gpb_gm0000 = New System.Windows.Forms.GroupBox
        Me.Txt_gm0000 = New System.Windows.Forms.TextBox
        Me.Bt_Help0000 = New System.Windows.Forms.Button
        Me.Pic_gm0001 = New System.Windows.Forms.PictureBox
        Me.Tab_P001 = New System.Windows.Forms.TabPage
        Me.Bt_Help0001 = New System.Windows.Forms.Button
        Me.Pic_gm0010 = New System.Windows.Forms.PictureBox
        Me.Gpb_gm0006 = New System.Windows.Forms.GroupBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Txt_gm0011 = New System.Windows.Forms.TextBox
        Me.Txt_gm0010 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Gpb_gm0007 = New System.Windows.Forms.GroupBox
        Me.Chk_gm0083 = New System.Windows.Forms.CheckBox
        Me.Chk_gm0082 = New System.Windows.Forms.CheckBox
        Me.Chk_gm0081 = New System.Windows.Forms.CheckBox
        Me.Chk_gm0080 = New System.Windows.Forms.CheckBox
        Me.Cmb_gm0011 = New System.Windows.Forms.ComboBox
        Me.Cmb_gm0013 = New System.Windows.Forms.ComboBox
        Me.Cmb_gm0012 = New System.Windows.Forms.ComboBox
        Me.Cmb_gm0010 = New System.Windows.Forms.ComboBox
        Me.Tab_P002 = New System.Windows.Forms.TabPage
        Me.Bt_Help0002 = New System.Windows.Forms.Button
        Me.Pic_gm0011 = New System.Windows.Forms.PictureBox
        Me.Gpb_gm0010 = New System.Windows.Forms.GroupBox
        Me.Label115 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.Txt_gm0016 = New System.Windows.Forms.TextBox
        Me.Label109 = New System.Windows.Forms.Label
        Me.Txt_gm0015 = New System.Windows.Forms.TextBox
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.Txt_gm0014 = New System.Windows.Forms.TextBox
        Me.Label105 = New System.Windows.Forms.Label
        Me.Txt_gm0013 = New System.Windows.Forms.TextBox
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Txt_gm0012 = New System.Windows.Forms.TextBox
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.Gpb_gm0008 = New System.Windows.Forms.GroupBox
        Me.Gpb_gm0024 = New System.Windows.Forms.GroupBox
        Me.Opt_gm0020 = New System.Windows.Forms.RadioButton
        Me.Opt_gm0019 = New System.Windows.Forms.RadioButton
        Me.Opt_gm0005 = New System.Windows.Forms.RadioButton
        Me.Gpb_gm0009 = New System.Windows.Forms.GroupBox
        Me.Opt_gm0007 = New System.Windows.Forms.RadioButton
        Me.Opt_gm0006 = New System.Windows.Forms.RadioButton
        Me.Opt_gm0004 = New System.Windows.Forms.RadioButton
        Me.Gpb_gm0013 = New System.Windows.Forms.GroupBox
        Me.Label141 = New System.Windows.Forms.Label
        Me.Label139 = New System.Windows.Forms.Label
        Me.Label137 = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.Label124 = New System.Windows.Forms.Label
        Me.Txt_gm0047 = New System.Windows.Forms.TextBox
        Me.Txt_gm0046 = New System.Windows.Forms.TextBox
        Me.Txt_gm0045 = New System.Windows.Forms.TextBox
        Me.Txt_gm0018 = New System.Windows.Forms.TextBox
        Me.Label112 = New System.Windows.Forms.Label
        Me.Txt_gm0019 = New System.Windows.Forms.TextBox
        Me.Label119 = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label120 = New System.Windows.Forms.Label
        Me.Gpb_gm0011 = New System.Windows.Forms.GroupBox
        Me.Lbl_gm0031 = New System.Windows.Forms.Label
        Me.Lbl_gm0032 = New System.Windows.Forms.Label
        Me.Cmb_gm0001 = New System.Windows.Forms.ComboBox
        Me.Cmb_gm0002 = New System.Windows.Forms.ComboBox
        Me.Tab_P004 = New System.Windows.Forms.TabPage
        Me.Bt_Help0003 = New System.Windows.Forms.Button
        Me.Gpb_gm0031 = New System.Windows.Forms.GroupBox
        Me.Gpb_gm0034 = New System.Windows.Forms.GroupBox
        Me.Cmb_gm0015 = New System.Windows.Forms.ComboBox
        Me.Opt_gm0014 = New System.Windows.Forms.RadioButton
        Me.Opt_gm0013 = New System.Windows.Forms.RadioButton
        Me.Chk_gm0036 = New System.Windows.Forms.CheckBox
        Me.Chk_gm0035 = New System.Windows.Forms.CheckBox
        Me.Chk_gm0034 = New System.Windows.Forms.CheckBox
        Me.Chk_gm0033 = New System.Windows.Forms.CheckBox
        Me.Chk_gm0032 = New System.Windows.Forms.CheckBox
        Me.Chk_gm0031 = New System.Windows.Forms.CheckBox
        Me.Chk_gm0030 = New System.Windows.Forms.CheckBox
        Me.Gpb_gm0033 = New System.Windows.Forms.GroupBox
        Me.Gpb_gm0036 = New System.Windows.Forms.GroupBox
        Me.Cmb_gm0017 = New System.Windows.Forms.ComboBox
        Me.Opt_gm0018 = New System.Windows.Forms.RadioButton
        Me.Opt_gm0017 = New System.Windows.Forms.RadioButton
        Me.Chk_gm0026 = New System.Windows.Forms.CheckBox
        Me.Chk_gm0025 = New System.Windows.Forms.CheckBox
        Me.Chk_gm0024 = New System.Windows.Forms.CheckBox
        Me.Chk_gm0023 = New System.Windows.Forms.CheckBox
        Me.Chk_gm0022 = New System.Windows.Forms.CheckBox
        Me.Chk_gm0021 = New System.Windows.Forms.CheckBox
        Me.Chk_gm0020 = New System.Windows.Forms.CheckBox
        Me.Gpb_gm0030 = New System.Windows.Forms.GroupBox
        Me.Gpb_gm0003 = New System.Windows.Forms.GroupBox
        Me.Cmb_gm0014 = New System.Windows.Forms.ComboBox
        Me.Opt_gm0012 = New System.Windows.Forms.RadioButton
        Me.Opt_gm0011 = New System.Windows.Forms.RadioButton
        Me.Chk_gm0016 = New System.Windows.Forms.CheckBox
        Me.Chk_gm0015 = New System.Windows.Forms.CheckBox
        Me.Chk_gm0014 = New System.Windows.Forms.CheckBox
        Me.Chk_gm0013 = New System.Windows.Forms.CheckBox
        Me.Chk_gm0012 = New System.Windows.Forms.CheckBox
        Me.Chk_gm0011 = New System.Windows.Forms.CheckBox
        Me.Chk_gm0010 = New System.Windows.Forms.CheckBox
        Me.Gpb_gm0032 = New System.Windows.Forms.GroupBox
        Me.Gpb_gm0035 = New System.Windows.Forms.GroupBox
        Me.Cmb_gm0016 = New System.Windows.Forms.ComboBox
        Me.Opt_gm0016 = New System.Windows.Forms.RadioButton
        Me.Opt_gm0015 = New System.Windows.Forms.RadioButton
        Me.Chk_gm0006 = New System.Windows.Forms.CheckBox
        Me.Chk_gm0005 = New System.Windows.Forms.CheckBox
        Me.Chk_gm0004 = New System.Windows.Forms.CheckBox
        Me.Chk_gm0003 = New System.Windows.Forms.CheckBox
        Me.Chk_gm0002 = New System.Windows.Forms.CheckBox
        Me.Chk_gm0001 = New System.Windows.Forms.CheckBox
        Me.Chk_gm0000 = New System.Windows.Forms.CheckBox
        Me.Tab_P003 = New System.Windows.Forms.TabPage
        Me.GroupBox26 = New System.Windows.Forms.GroupBox
        Me.Opt_gm0022 = New System.Windows.Forms.RadioButton
        Me.Opt_gm0021 = New System.Windows.Forms.RadioButton
        Me.Bt_Help0004 = New System.Windows.Forms.Button
        Me.Btn_gm0025 = New System.Windows.Forms.Button
        Me.Btn_gm0024 = New System.Windows.Forms.Button
        Me.Gpb_gm0020 = New System.Windows.Forms.GroupBox
        Me.Gpb_gm0022 = New System.Windows.Forms.GroupBox
        Me.Txt_gm0044 = New System.Windows.Forms.TextBox
        Me.Lbl_gm0024 = New System.Windows.Forms.Label
        Me.Txt_gm0043 = New System.Windows.Forms.TextBox
        Me.Lbl_gm0023 = New System.Windows.Forms.Label
        Me.Gpb_gm0021 = New System.Windows.Forms.GroupBox
        Me.Txt_gm0042 = New System.Windows.Forms.TextBox
        Me.Lbl_gm0022 = New System.Windows.Forms.Label
        Me.Txt_gm0041 = New System.Windows.Forms.TextBox
        Me.Lbl_gm0021 = New System.Windows.Forms.Label
        Me.Txt_gm0040 = New System.Windows.Forms.TextBox
        Me.Lbl_gm0020 = New System.Windows.Forms.Label
        Me.Gpb_gm0017 = New System.Windows.Forms.GroupBox
        Me.Gpb_gm0019 = New System.Windows.Forms.GroupBox
        Me.Lbl_gm0019 = New System.Windows.Forms.Label
        Me.Txt_gm0039 = New System.Windows.Forms.TextBox
        Me.Txt_gm0038 = New System.Windows.Forms.TextBox
        Me.Lbl_gm0018 = New System.Windows.Forms.Label
        Me.Txt_gm0037 = New System.Windows.Forms.TextBox
        Me.Lbl_gm0017 = New System.Windows.Forms.Label
        Me.Txt_gm0036 = New System.Windows.Forms.TextBox
        Me.Lbl_gm0016 = New System.Windows.Forms.Label
        Me.Txt_gm0035 = New System.Windows.Forms.TextBox
        Me.Lbl_gm0015 = New System.Windows.Forms.Label
        Me.Gpb_gm0018 = New System.Windows.Forms.GroupBox
        Me.Txt_gm0034 = New System.Windows.Forms.TextBox
        Me.Lbl_gm0014 = New System.Windows.Forms.Label
        Me.Txt_gm0033 = New System.Windows.Forms.TextBox
        Me.Lbl_gm0013 = New System.Windows.Forms.Label
        Me.Txt_gm0032 = New System.Windows.Forms.TextBox
        Me.Lbl_gm0012 = New System.Windows.Forms.Label
        Me.Txt_gm0031 = New System.Windows.Forms.TextBox
        Me.Lbl_gm0011 = New System.Windows.Forms.Label
        Me.Txt_gm0030 = New System.Windows.Forms.TextBox
        Me.Lbl_gm0010 = New System.Windows.Forms.Label
        Me.Gpb_gm0014 = New System.Windows.Forms.GroupBox
        Me.Gpb_gm0016 = New System.Windows.Forms.GroupBox
        Me.Lbl_gm0009 = New System.Windows.Forms.Label
        Me.Txt_gm0029 = New System.Windows.Forms.TextBox
        Me.Txt_gm0028 = New System.Windows.Forms.TextBox
        Me.Lbl_gm0008 = New System.Windows.Forms.Label
        Me.Txt_gm0027 = New System.Windows.Forms.TextBox
        Me.Lbl_gm0007 = New System.Windows.Forms.Label
        Me.Txt_gm0026 = New System.Windows.Forms.TextBox
        Me.Lbl_gm0006 = New System.Windows.Forms.Label
        Me.Txt_gm0025 = New System.Windows.Forms.TextBox
        Me.Lbl_gm0005 = New System.Windows.Forms.Label
        Me.Gpb_gm0015 = New System.Windows.Forms.GroupBox
        Me.Txt_gm0024 = New System.Windows.Forms.TextBox
        Me.Lbl_gm0004 = New System.Windows.Forms.Label
        Me.Txt_gm0023 = New System.Windows.Forms.TextBox
        Me.Lbl_gm0003 = New System.Windows.Forms.Label
        Me.Txt_gm0022 = New System.Windows.Forms.TextBox
        Me.Lbl_gm0002 = New System.Windows.Forms.Label
        Me.Txt_gm0021 = New System.Windows.Forms.TextBox
        Me.Lbl_gm0001 = New System.Windows.Forms.Label
        Me.Txt_gm0020 = New System.Windows.Forms.TextBox
        Me.Lbl_gm0000 = New System.Windows.Forms.Label
        Me.Btn_gm0023 = New System.Windows.Forms.Button
        Me.Btn_gm0022 = New System.Windows.Forms.Button
        Me.Label28 = New System.Windows.Forms.Label
        Me.Cmb_gm0021 = New System.Windows.Forms.ComboBox
        Me.Btn_gm0021 = New System.Windows.Forms.Button
        Me.Btn_gm0020 = New System.Windows.Forms.Button
        Me.Label27 = New System.Windows.Forms.Label
        Me.Cmb_gm0020 = New System.Windows.Forms.ComboBox
        Me.Tab_P005 = New System.Windows.Forms.TabPage
        Me.Bt_Help0005 = New System.Windows.Forms.Button
        Me.Btn_gm0027 = New System.Windows.Forms.Button
        Me.Btn_gm0026 = New System.Windows.Forms.Button
        Me.GroupBox48 = New System.Windows.Forms.GroupBox
        Me.Label281 = New System.Windows.Forms.Label
        Me.Label282 = New System.Windows.Forms.Label
        Me.Panel54 = New System.Windows.Forms.Panel
        Me.Txt_gm0092 = New System.Windows.Forms.TextBox
        Me.Txt_gm0093 = New System.Windows.Forms.TextBox
        Me.Txt_gm0094 = New System.Windows.Forms.TextBox
        Me.Panel55 = New System.Windows.Forms.Panel
        Me.Txt_gm0089 = New System.Windows.Forms.TextBox
        Me.Txt_gm0090 = New System.Windows.Forms.TextBox
        Me.Txt_gm0091 = New System.Windows.Forms.TextBox
        Me.GroupBox35 = New System.Windows.Forms.GroupBox
        Me.Panel40 = New System.Windows.Forms.Panel
        Me.Label269 = New System.Windows.Forms.Label
        Me.Label266 = New System.Windows.Forms.Label
        Me.Label265 = New System.Windows.Forms.Label
        Me.GroupBox41 = New System.Windows.Forms.GroupBox
        Me.Panel42 = New System.Windows.Forms.Panel
        Me.Txt_gm0056 = New System.Windows.Forms.TextBox
        Me.Txt_gm0057 = New System.Windows.Forms.TextBox
        Me.Txt_gm0058 = New System.Windows.Forms.TextBox
        Me.GroupBox38 = New System.Windows.Forms.GroupBox
        Me.Panel43 = New System.Windows.Forms.Panel
        Me.Txt_gm0059 = New System.Windows.Forms.TextBox
        Me.Txt_gm0060 = New System.Windows.Forms.TextBox
        Me.Txt_gm0061 = New System.Windows.Forms.TextBox
        Me.GroupBox39 = New System.Windows.Forms.GroupBox
        Me.GroupBox40 = New System.Windows.Forms.GroupBox
        Me.GroupBox45 = New System.Windows.Forms.GroupBox
        Me.Panel46 = New System.Windows.Forms.Panel
        Me.Txt_gm0068 = New System.Windows.Forms.TextBox
        Me.Txt_gm0069 = New System.Windows.Forms.TextBox
        Me.Txt_gm0070 = New System.Windows.Forms.TextBox
        Me.GroupBox44 = New System.Windows.Forms.GroupBox
        Me.Label262 = New System.Windows.Forms.Label
        Me.Label261 = New System.Windows.Forms.Label
        Me.Panel45 = New System.Windows.Forms.Panel
        Me.Txt_gm0065 = New System.Windows.Forms.TextBox
        Me.Txt_gm0066 = New System.Windows.Forms.TextBox
        Me.Txt_gm0067 = New System.Windows.Forms.TextBox
        Me.Panel44 = New System.Windows.Forms.Panel
        Me.Txt_gm0062 = New System.Windows.Forms.TextBox
        Me.Txt_gm0063 = New System.Windows.Forms.TextBox
        Me.Txt_gm0064 = New System.Windows.Forms.TextBox
        Me.GroupBox42 = New System.Windows.Forms.GroupBox
        Me.Panel47 = New System.Windows.Forms.Panel
        Me.Txt_gm0071 = New System.Windows.Forms.TextBox
        Me.Txt_gm0072 = New System.Windows.Forms.TextBox
        Me.Txt_gm0073 = New System.Windows.Forms.TextBox
        Me.GroupBox37 = New System.Windows.Forms.GroupBox
        Me.Panel41 = New System.Windows.Forms.Panel
        Me.Txt_gm0053 = New System.Windows.Forms.TextBox
        Me.Txt_gm0054 = New System.Windows.Forms.TextBox
        Me.Txt_gm0055 = New System.Windows.Forms.TextBox
        Me.GroupBox36 = New System.Windows.Forms.GroupBox
        Me.Panel39 = New System.Windows.Forms.Panel
        Me.Txt_gm0050 = New System.Windows.Forms.TextBox
        Me.Txt_gm0051 = New System.Windows.Forms.TextBox
        Me.Txt_gm0052 = New System.Windows.Forms.TextBox
        Me.GroupBox43 = New System.Windows.Forms.GroupBox
        Me.GroupBox47 = New System.Windows.Forms.GroupBox
        Me.Label279 = New System.Windows.Forms.Label
        Me.Label280 = New System.Windows.Forms.Label
        Me.Label276 = New System.Windows.Forms.Label
        Me.Label278 = New System.Windows.Forms.Label
        Me.Panel53 = New System.Windows.Forms.Panel
        Me.Txt_gm0086 = New System.Windows.Forms.TextBox
        Me.Txt_gm0087 = New System.Windows.Forms.TextBox
        Me.Txt_gm0088 = New System.Windows.Forms.TextBox
        Me.Panel51 = New System.Windows.Forms.Panel
        Me.Txt_gm0083 = New System.Windows.Forms.TextBox
        Me.Txt_gm0084 = New System.Windows.Forms.TextBox
        Me.Txt_gm0085 = New System.Windows.Forms.TextBox
        Me.Panel52 = New System.Windows.Forms.Panel
        Me.Txt_gm0080 = New System.Windows.Forms.TextBox
        Me.Txt_gm0081 = New System.Windows.Forms.TextBox
        Me.Txt_gm0082 = New System.Windows.Forms.TextBox
        Me.Panel49 = New System.Windows.Forms.Panel
        Me.Label270 = New System.Windows.Forms.Label
        Me.Label271 = New System.Windows.Forms.Label
        Me.Label272 = New System.Windows.Forms.Label
        Me.GroupBox46 = New System.Windows.Forms.GroupBox
        Me.Label274 = New System.Windows.Forms.Label
        Me.Label273 = New System.Windows.Forms.Label
        Me.Panel50 = New System.Windows.Forms.Panel
        Me.Txt_gm0077 = New System.Windows.Forms.TextBox
        Me.Txt_gm0078 = New System.Windows.Forms.TextBox
        Me.Txt_gm0079 = New System.Windows.Forms.TextBox
        Me.Panel48 = New System.Windows.Forms.Panel
        Me.Txt_gm0074 = New System.Windows.Forms.TextBox
        Me.Txt_gm0075 = New System.Windows.Forms.TextBox
        Me.Txt_gm0076 = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Opt_gm0025 = New System.Windows.Forms.RadioButton
        Me.Opt_gm0024 = New System.Windows.Forms.RadioButton
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ComboBox19 = New System.Windows.Forms.ComboBox
        Me.GroupBox87 = New System.Windows.Forms.GroupBox
        Me.Button90 = New System.Windows.Forms.Button
        Me.Button91 = New System.Windows.Forms.Button
        Me.ComboBox20 = New System.Windows.Forms.ComboBox
        Me.Button92 = New System.Windows.Forms.Button
        Me.Button93 = New System.Windows.Forms.Button
        Me.Button94 = New System.Windows.Forms.Button
        Me.Button95 = New System.Windows.Forms.Button
        Me.Button96 = New System.Windows.Forms.Button
        Me.Button97 = New System.Windows.Forms.Button
        Me.Button98 = New System.Windows.Forms.Button
        Me.Button99 = New System.Windows.Forms.Button
        Me.ComboBox21 = New System.Windows.Forms.ComboBox
        Me.GroupBox88 = New System.Windows.Forms.GroupBox
        Me.Button100 = New System.Windows.Forms.Button
        Me.Button101 = New System.Windows.Forms.Button
        Me.ComboBox22 = New System.Windows.Forms.ComboBox
        Me.Button102 = New System.Windows.Forms.Button
        Me.Button103 = New System.Windows.Forms.Button
        Me.Button104 = New System.Windows.Forms.Button
        Me.Button105 = New System.Windows.Forms.Button
        Me.Button106 = New System.Windows.Forms.Button
        Me.Button107 = New System.Windows.Forms.Button
        Me.Button108 = New System.Windows.Forms.Button
        Me.Button109 = New System.Windows.Forms.Button
        Me.ComboBox23 = New System.Windows.Forms.ComboBox
        Me.GroupBox72 = New System.Windows.Forms.GroupBox
        Me.GroupBox58 = New System.Windows.Forms.GroupBox
        Me.ComboBox8 = New System.Windows.Forms.ComboBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Lbl_gm000 = New System.Windows.Forms.Label
        Me.GridofPile1 = New Wellerex.AEC_GRID
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GridofPile0 = New Wellerex.AEC_GRID
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Tab_C006.SuspendLayout()
        Me.Tab_P600.SuspendLayout()
        Me.Tab_C000.SuspendLayout()
        Me.Tab_P000.SuspendLayout()
        CType(Me.Pic_gm0002, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0002.SuspendLayout()
        CType(Me.Pic_gm0000, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0012.SuspendLayout()
        Me.Gpb_gm0023.SuspendLayout()
        Me.Gpb_gm0005.SuspendLayout()
        Me.Gpb_gm0004.SuspendLayout()
        Me.GroupBox89.SuspendLayout()
        Me.GroupBox91.SuspendLayout()
        Me.GroupBox90.SuspendLayout()
        Me.Gpb_gm0001.SuspendLayout()
        Me.Gpb_gm0000.SuspendLayout()
        CType(Me.Pic_gm0001, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_P001.SuspendLayout()
        CType(Me.Pic_gm0010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0006.SuspendLayout()
        Me.Gpb_gm0007.SuspendLayout()
        Me.Tab_P002.SuspendLayout()
        CType(Me.Pic_gm0011, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0010.SuspendLayout()
        Me.Gpb_gm0008.SuspendLayout()
        Me.Gpb_gm0024.SuspendLayout()
        Me.Gpb_gm0009.SuspendLayout()
        Me.Gpb_gm0013.SuspendLayout()
        Me.Gpb_gm0011.SuspendLayout()
        Me.Tab_P004.SuspendLayout()
        Me.Gpb_gm0031.SuspendLayout()
        Me.Gpb_gm0034.SuspendLayout()
        Me.Gpb_gm0033.SuspendLayout()
        Me.Gpb_gm0036.SuspendLayout()
        Me.Gpb_gm0030.SuspendLayout()
        Me.Gpb_gm0003.SuspendLayout()
        Me.Gpb_gm0032.SuspendLayout()
        Me.Gpb_gm0035.SuspendLayout()
        Me.Tab_P003.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.Gpb_gm0020.SuspendLayout()
        Me.Gpb_gm0022.SuspendLayout()
        Me.Gpb_gm0021.SuspendLayout()
        Me.Gpb_gm0017.SuspendLayout()
        Me.Gpb_gm0019.SuspendLayout()
        Me.Gpb_gm0018.SuspendLayout()
        Me.Gpb_gm0014.SuspendLayout()
        Me.Gpb_gm0016.SuspendLayout()
        Me.Gpb_gm0015.SuspendLayout()
        Me.Tab_P005.SuspendLayout()
        Me.GroupBox48.SuspendLayout()
        Me.Panel54.SuspendLayout()
        Me.Panel55.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.GroupBox39.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        Me.Panel46.SuspendLayout()
        Me.GroupBox44.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.GroupBox43.SuspendLayout()
        Me.GroupBox47.SuspendLayout()
        Me.Panel53.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        Me.Panel50.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox87.SuspendLayout()
        Me.GroupBox88.SuspendLayout()
        CType(Me.GridofPile1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofPile0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.F_ToolStripMenuItem00, Me.F_ToolStripMenuItem01, Me.F_ToolStripMenuItem02, Me.F_ToolStripMenuItem03})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(4804, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'F_ToolStripMenuItem00
        '
        Me.F_ToolStripMenuItem00.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_New, Me.MenuItem_Open, Me.MenuItem_Save, Me.MenuItem_SaveAs, Me.ToolStripSeparator1, Me.MenuItem_Print, Me.ToolStripSeparator2, Me.MenuItem_RecentFile00, Me.MenuItem_RecentFile01, Me.MenuItem_RecentFile02, Me.MenuItem_RecentFile03, Me.MenuItem_RecentFile04, Me.ToolStripSeparator3, Me.MenuItem_Exit})
        Me.F_ToolStripMenuItem00.Name = "F_ToolStripMenuItem00"
        Me.F_ToolStripMenuItem00.Size = New System.Drawing.Size(67, 20)
        Me.F_ToolStripMenuItem00.Text = "ファイル(&F)"
        '
        'MenuItem_New
        '
        Me.MenuItem_New.Name = "MenuItem_New"
        Me.MenuItem_New.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_New.Text = "新規(&N)"
        '
        'MenuItem_Open
        '
        Me.MenuItem_Open.Name = "MenuItem_Open"
        Me.MenuItem_Open.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_Open.Text = "開く(&O)"
        '
        'MenuItem_Save
        '
        Me.MenuItem_Save.Name = "MenuItem_Save"
        Me.MenuItem_Save.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_Save.Text = "上書き保存(&S)"
        '
        'MenuItem_SaveAs
        '
        Me.MenuItem_SaveAs.Name = "MenuItem_SaveAs"
        Me.MenuItem_SaveAs.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_SaveAs.Text = "名前を付けて保存(&A)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(174, 6)
        '
        'MenuItem_Print
        '
        Me.MenuItem_Print.Name = "MenuItem_Print"
        Me.MenuItem_Print.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_Print.Text = "帳票印刷(&P)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(174, 6)
        '
        'MenuItem_RecentFile00
        '
        Me.MenuItem_RecentFile00.Name = "MenuItem_RecentFile00"
        Me.MenuItem_RecentFile00.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile00.Text = "RecentFile0"
        '
        'MenuItem_RecentFile01
        '
        Me.MenuItem_RecentFile01.Name = "MenuItem_RecentFile01"
        Me.MenuItem_RecentFile01.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile01.Text = "RecentFile1"
        '
        'MenuItem_RecentFile02
        '
        Me.MenuItem_RecentFile02.Name = "MenuItem_RecentFile02"
        Me.MenuItem_RecentFile02.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile02.Text = "RecentFile2"
        '
        'MenuItem_RecentFile03
        '
        Me.MenuItem_RecentFile03.Name = "MenuItem_RecentFile03"
        Me.MenuItem_RecentFile03.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile03.Text = "RecentFile3"
        '
        'MenuItem_RecentFile04
        '
        Me.MenuItem_RecentFile04.Name = "MenuItem_RecentFile04"
        Me.MenuItem_RecentFile04.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile04.Text = "RecentFile4"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(174, 6)
        '
        'MenuItem_Exit
        '
        Me.MenuItem_Exit.Name = "MenuItem_Exit"
        Me.MenuItem_Exit.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_Exit.Text = "終了(&E)"
        '
        'F_ToolStripMenuItem01
        '
        Me.F_ToolStripMenuItem01.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_Input000, Me.MenuItem_Input001, Me.MenuItem_Input003, Me.MenuItem_Input002, Me.MenuItem_Input004, Me.MenuItem_Input005, Me.MenuItem_Input007, Me.MenuItem_Input008, Me.MenuItem_Input006, Me.MenuItem_Chinka, Me.MenuItem_Dsp_KuiPos, Me.MenuItem_Dsp_Moshiki})
        Me.F_ToolStripMenuItem01.Name = "F_ToolStripMenuItem01"
        Me.F_ToolStripMenuItem01.Size = New System.Drawing.Size(80, 20)
        Me.F_ToolStripMenuItem01.Text = "データ入力(&I)"
        '
        'MenuItem_Input000
        '
        Me.MenuItem_Input000.Name = "MenuItem_Input000"
        Me.MenuItem_Input000.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_Input000.Text = "基本条件(&A)"
        '
        'MenuItem_Input001
        '
        Me.MenuItem_Input001.Name = "MenuItem_Input001"
        Me.MenuItem_Input001.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_Input001.Text = "杭寸法(&B)"
        '
        'MenuItem_Input003
        '
        Me.MenuItem_Input003.Name = "MenuItem_Input003"
        Me.MenuItem_Input003.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_Input003.Text = "格点式ST(&H)"
        '
        'MenuItem_Input002
        '
        Me.MenuItem_Input002.Name = "MenuItem_Input002"
        Me.MenuItem_Input002.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_Input002.Text = "上部工(&C)"
        '
        'MenuItem_Input004
        '
        Me.MenuItem_Input004.Name = "MenuItem_Input004"
        Me.MenuItem_Input004.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_Input004.Text = "土質条件(&D)"
        '
        'MenuItem_Input005
        '
        Me.MenuItem_Input005.Name = "MenuItem_Input005"
        Me.MenuItem_Input005.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_Input005.Text = "他外力(&E)"
        '
        'MenuItem_Input007
        '
        Me.MenuItem_Input007.Name = "MenuItem_Input007"
        Me.MenuItem_Input007.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_Input007.Text = "計算条件(&F)"
        '
        'MenuItem_Input008
        '
        Me.MenuItem_Input008.Name = "MenuItem_Input008"
        Me.MenuItem_Input008.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_Input008.Text = "限界状態(&G)"
        '
        'MenuItem_Input006
        '
        Me.MenuItem_Input006.Name = "MenuItem_Input006"
        Me.MenuItem_Input006.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_Input006.Text = "検討模式図(&I)"
        '
        'MenuItem_Chinka
        '
        Me.MenuItem_Chinka.Name = "MenuItem_Chinka"
        Me.MenuItem_Chinka.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_Chinka.Text = "沈下によるデータ移動(&S)"
        '
        'MenuItem_Dsp_KuiPos
        '
        Me.MenuItem_Dsp_KuiPos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_Dsp_KuiPos_00, Me.MenuItem_Dsp_KuiPos_01, Me.MenuItem_Dsp_KuiPos_02, Me.MenuItem_Dsp_KuiPos_03})
        Me.MenuItem_Dsp_KuiPos.Name = "MenuItem_Dsp_KuiPos"
        Me.MenuItem_Dsp_KuiPos.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_Dsp_KuiPos.Text = "杭配置位置の表示(&T)"
        '
        'MenuItem_Dsp_KuiPos_00
        '
        Me.MenuItem_Dsp_KuiPos_00.Name = "MenuItem_Dsp_KuiPos_00"
        Me.MenuItem_Dsp_KuiPos_00.Size = New System.Drawing.Size(110, 22)
        Me.MenuItem_Dsp_KuiPos_00.Text = "上固定"
        '
        'MenuItem_Dsp_KuiPos_01
        '
        Me.MenuItem_Dsp_KuiPos_01.Name = "MenuItem_Dsp_KuiPos_01"
        Me.MenuItem_Dsp_KuiPos_01.Size = New System.Drawing.Size(110, 22)
        Me.MenuItem_Dsp_KuiPos_01.Text = "下固定"
        '
        'MenuItem_Dsp_KuiPos_02
        '
        Me.MenuItem_Dsp_KuiPos_02.Name = "MenuItem_Dsp_KuiPos_02"
        Me.MenuItem_Dsp_KuiPos_02.Size = New System.Drawing.Size(110, 22)
        Me.MenuItem_Dsp_KuiPos_02.Text = "左固定"
        '
        'MenuItem_Dsp_KuiPos_03
        '
        Me.MenuItem_Dsp_KuiPos_03.Name = "MenuItem_Dsp_KuiPos_03"
        Me.MenuItem_Dsp_KuiPos_03.Size = New System.Drawing.Size(110, 22)
        Me.MenuItem_Dsp_KuiPos_03.Text = "右固定"
        '
        'MenuItem_Dsp_Moshiki
        '
        Me.MenuItem_Dsp_Moshiki.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_Dsp_Moshiki_00, Me.MenuItem_Dsp_Moshiki_01, Me.MenuItem_Dsp_Moshiki_02, Me.MenuItem_Dsp_Moshiki_03})
        Me.MenuItem_Dsp_Moshiki.Name = "MenuItem_Dsp_Moshiki"
        Me.MenuItem_Dsp_Moshiki.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_Dsp_Moshiki.Text = "検討模式図の表示(&U)"
        '
        'MenuItem_Dsp_Moshiki_00
        '
        Me.MenuItem_Dsp_Moshiki_00.Name = "MenuItem_Dsp_Moshiki_00"
        Me.MenuItem_Dsp_Moshiki_00.Size = New System.Drawing.Size(110, 22)
        Me.MenuItem_Dsp_Moshiki_00.Text = "上固定"
        '
        'MenuItem_Dsp_Moshiki_01
        '
        Me.MenuItem_Dsp_Moshiki_01.Name = "MenuItem_Dsp_Moshiki_01"
        Me.MenuItem_Dsp_Moshiki_01.Size = New System.Drawing.Size(110, 22)
        Me.MenuItem_Dsp_Moshiki_01.Text = "下固定"
        '
        'MenuItem_Dsp_Moshiki_02
        '
        Me.MenuItem_Dsp_Moshiki_02.Name = "MenuItem_Dsp_Moshiki_02"
        Me.MenuItem_Dsp_Moshiki_02.Size = New System.Drawing.Size(110, 22)
        Me.MenuItem_Dsp_Moshiki_02.Text = "左固定"
        '
        'MenuItem_Dsp_Moshiki_03
        '
        Me.MenuItem_Dsp_Moshiki_03.Name = "MenuItem_Dsp_Moshiki_03"
        Me.MenuItem_Dsp_Moshiki_03.Size = New System.Drawing.Size(110, 22)
        Me.MenuItem_Dsp_Moshiki_03.Text = "右固定"
        '
        'F_ToolStripMenuItem02
        '
        Me.F_ToolStripMenuItem02.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_CalRun, Me.MenuItem_RstDisp})
        Me.F_ToolStripMenuItem02.Name = "F_ToolStripMenuItem02"
        Me.F_ToolStripMenuItem02.Size = New System.Drawing.Size(58, 20)
        Me.F_ToolStripMenuItem02.Text = "計算(&C)"
        '
        'MenuItem_CalRun
        '
        Me.MenuItem_CalRun.Name = "MenuItem_CalRun"
        Me.MenuItem_CalRun.Size = New System.Drawing.Size(137, 22)
        Me.MenuItem_CalRun.Text = "実行(&D)"
        '
        'MenuItem_RstDisp
        '
        Me.MenuItem_RstDisp.Name = "MenuItem_RstDisp"
        Me.MenuItem_RstDisp.Size = New System.Drawing.Size(137, 22)
        Me.MenuItem_RstDisp.Text = "計算結果(&R)"
        '
        'F_ToolStripMenuItem03
        '
        Me.F_ToolStripMenuItem03.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_HelpM, Me.MenuItem_HelpN, Me.MenuItem_FAQ, Me.ToolStripSeparator6, Me.MenuItem_HelpV, Me.ToolStripSeparator7, Me.MenuItem_User_Page, Me.MenuItem_RevRec, Me.MenuItem_Update, Me.MenuItem_NewVer})
        Me.F_ToolStripMenuItem03.Name = "F_ToolStripMenuItem03"
        Me.F_ToolStripMenuItem03.Size = New System.Drawing.Size(65, 20)
        Me.F_ToolStripMenuItem03.Text = "ヘルプ(&H)"
        '
        'MenuItem_HelpM
        '
        Me.MenuItem_HelpM.Name = "MenuItem_HelpM"
        Me.MenuItem_HelpM.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_HelpM.Text = "操作説明(&M)"
        '
        'MenuItem_HelpN
        '
        Me.MenuItem_HelpN.Name = "MenuItem_HelpN"
        Me.MenuItem_HelpN.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_HelpN.Text = "商品概説(&N)"
        '
        'MenuItem_FAQ
        '
        Me.MenuItem_FAQ.Name = "MenuItem_FAQ"
        Me.MenuItem_FAQ.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_FAQ.Text = "よくあるご質問(&Q)"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(241, 6)
        '
        'MenuItem_HelpV
        '
        Me.MenuItem_HelpV.Name = "MenuItem_HelpV"
        Me.MenuItem_HelpV.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_HelpV.Text = "バージョン情報(&A)"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(241, 6)
        '
        'MenuItem_User_Page
        '
        Me.MenuItem_User_Page.Name = "MenuItem_User_Page"
        Me.MenuItem_User_Page.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_User_Page.Text = "ライセンス認証ユーザーページ(&W)"
        '
        'MenuItem_RevRec
        '
        Me.MenuItem_RevRec.Name = "MenuItem_RevRec"
        Me.MenuItem_RevRec.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_RevRec.Text = "更新履歴の確認(&R)"
        '
        'MenuItem_Update
        '
        Me.MenuItem_Update.Name = "MenuItem_Update"
        Me.MenuItem_Update.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_Update.Text = "最新バージョンの確認(&U)"
        '
        'MenuItem_NewVer
        '
        Me.MenuItem_NewVer.Name = "MenuItem_NewVer"
        Me.MenuItem_NewVer.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_NewVer.Text = "起動時に最新バージョンをチェック(&V)"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripSeparator4, Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripSeparator5, Me.ToolStripButton6})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(4804, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "新規"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "開く"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "名前を付けて保存"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "計算実行"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton5.Text = "帳票印刷"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton6.Text = "ヘルプ"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.ToolStrip2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tool_Bt00, Me.Tool_Bt01, Me.Tool_Bt03, Me.Tool_Bt02, Me.Tool_Bt04, Me.Tool_Bt05, Me.Tool_Bt07, Me.Tool_Bt08, Me.Tool_Bt06, Me.ToolStripSeparator8, Me.Tool_Ds00, Me.Tool_Ds01})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 49)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(4804, 43)
        Me.ToolStrip2.TabIndex = 2
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'Tool_Bt00
        '
        Me.Tool_Bt00.AutoSize = False
        Me.Tool_Bt00.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Tool_Bt00.Image = CType(resources.GetObject("Tool_Bt00.Image"), System.Drawing.Image)
        Me.Tool_Bt00.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt00.Name = "Tool_Bt00"
        Me.Tool_Bt00.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt00.Text = "基本条件"
        Me.Tool_Bt00.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt01
        '
        Me.Tool_Bt01.AutoSize = False
        Me.Tool_Bt01.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Tool_Bt01.Image = CType(resources.GetObject("Tool_Bt01.Image"), System.Drawing.Image)
        Me.Tool_Bt01.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt01.Name = "Tool_Bt01"
        Me.Tool_Bt01.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt01.Text = "杭寸法"
        Me.Tool_Bt01.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt03
        '
        Me.Tool_Bt03.AutoSize = False
        Me.Tool_Bt03.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Tool_Bt03.Image = CType(resources.GetObject("Tool_Bt03.Image"), System.Drawing.Image)
        Me.Tool_Bt03.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt03.Name = "Tool_Bt03"
        Me.Tool_Bt03.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt03.Text = "格点式ST"
        Me.Tool_Bt03.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt02
        '
        Me.Tool_Bt02.AutoSize = False
        Me.Tool_Bt02.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Tool_Bt02.Image = CType(resources.GetObject("Tool_Bt02.Image"), System.Drawing.Image)
        Me.Tool_Bt02.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt02.Name = "Tool_Bt02"
        Me.Tool_Bt02.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt02.Text = "上部工"
        Me.Tool_Bt02.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt04
        '
        Me.Tool_Bt04.AutoSize = False
        Me.Tool_Bt04.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Tool_Bt04.Image = CType(resources.GetObject("Tool_Bt04.Image"), System.Drawing.Image)
        Me.Tool_Bt04.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt04.Name = "Tool_Bt04"
        Me.Tool_Bt04.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt04.Text = "土質条件"
        Me.Tool_Bt04.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt05
        '
        Me.Tool_Bt05.AutoSize = False
        Me.Tool_Bt05.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Tool_Bt05.Image = CType(resources.GetObject("Tool_Bt05.Image"), System.Drawing.Image)
        Me.Tool_Bt05.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt05.Name = "Tool_Bt05"
        Me.Tool_Bt05.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt05.Text = "他外力"
        Me.Tool_Bt05.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt07
        '
        Me.Tool_Bt07.AutoSize = False
        Me.Tool_Bt07.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Tool_Bt07.Image = CType(resources.GetObject("Tool_Bt07.Image"), System.Drawing.Image)
        Me.Tool_Bt07.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt07.Name = "Tool_Bt07"
        Me.Tool_Bt07.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt07.Text = "計算条件"
        Me.Tool_Bt07.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt08
        '
        Me.Tool_Bt08.AutoSize = False
        Me.Tool_Bt08.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Tool_Bt08.Image = CType(resources.GetObject("Tool_Bt08.Image"), System.Drawing.Image)
        Me.Tool_Bt08.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt08.Name = "Tool_Bt08"
        Me.Tool_Bt08.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt08.Text = "限界状態"
        Me.Tool_Bt08.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt06
        '
        Me.Tool_Bt06.AutoSize = False
        Me.Tool_Bt06.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Tool_Bt06.Image = CType(resources.GetObject("Tool_Bt06.Image"), System.Drawing.Image)
        Me.Tool_Bt06.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt06.Name = "Tool_Bt06"
        Me.Tool_Bt06.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt06.Text = "模式図"
        Me.Tool_Bt06.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 43)
        '
        'Tool_Ds00
        '
        Me.Tool_Ds00.AutoSize = False
        Me.Tool_Ds00.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Tool_Ds00.Image = CType(resources.GetObject("Tool_Ds00.Image"), System.Drawing.Image)
        Me.Tool_Ds00.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Ds00.Name = "Tool_Ds00"
        Me.Tool_Ds00.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Ds00.Text = "杭配置図"
        Me.Tool_Ds00.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Ds01
        '
        Me.Tool_Ds01.AutoSize = False
        Me.Tool_Ds01.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Tool_Ds01.Image = CType(resources.GetObject("Tool_Ds01.Image"), System.Drawing.Image)
        Me.Tool_Ds01.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Ds01.Name = "Tool_Ds01"
        Me.Tool_Ds01.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Ds01.Text = "模式図"
        Me.Tool_Ds01.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 2519)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(4804, 22)
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(119, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'Column2
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Cyan
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column1
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Cyan
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Tab_C006
        '
        Me.Tab_C006.Controls.Add(Me.Tab_P600)
        Me.Tab_C006.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C006.Location = New System.Drawing.Point(516, 953)
        Me.Tab_C006.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C006.Name = "Tab_C006"
        Me.Tab_C006.SelectedIndex = 0
        Me.Tab_C006.Size = New System.Drawing.Size(1041, 566)
        Me.Tab_C006.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C006.TabIndex = 8
        '
        'Tab_P600
        '
        Me.Tab_P600.Controls.Add(Me.Bt_Help0600)
        Me.Tab_P600.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P600.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P600.Name = "Tab_P600"
        Me.Tab_P600.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P600.Size = New System.Drawing.Size(1033, 534)
        Me.Tab_P600.TabIndex = 0
        Me.Tab_P600.Text = "検討模式図"
        Me.Tab_P600.UseVisualStyleBackColor = True
        '
        'Bt_Help0600
        '
        Me.Bt_Help0600.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0600.Location = New System.Drawing.Point(969, 1)
        Me.Bt_Help0600.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0600.Name = "Bt_Help0600"
        Me.Bt_Help0600.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0600.TabIndex = 6
        Me.Bt_Help0600.Text = "ヘルプ"
        Me.Bt_Help0600.UseVisualStyleBackColor = True
        '
        'Tab_C000
        '
        Me.Tab_C000.Controls.Add(Me.Tab_P000)
        Me.Tab_C000.Controls.Add(Me.Tab_P001)
        Me.Tab_C000.Controls.Add(Me.Tab_P002)
        Me.Tab_C000.Controls.Add(Me.Tab_P004)
        Me.Tab_C000.Controls.Add(Me.Tab_P003)
        Me.Tab_C000.Controls.Add(Me.Tab_P005)
        Me.Tab_C000.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C000.Location = New System.Drawing.Point(40, 233)
        Me.Tab_C000.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C000.Name = "Tab_C000"
        Me.Tab_C000.SelectedIndex = 0
        Me.Tab_C000.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C000.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C000.TabIndex = 9
        Me.Tab_C000.Visible = False
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
