Partial Class FrmM_KuiSun
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tab_C001 = New System.Windows.Forms.TabControl()
        Me.Tab_P100 = New System.Windows.Forms.TabPage()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Gpb_gm0102 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0104 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0105 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0106 = New System.Windows.Forms.GroupBox()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Opt_gm0111 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0110 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0106 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0107 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0100 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0100 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0101 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0101 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0103 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0102 = New System.Windows.Forms.RadioButton()
        Me.Chk_gm0110 = New System.Windows.Forms.CheckBox()
        Me.Pnl_gm0102 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0100 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0100 = New System.Windows.Forms.Button()
        Me.Btn_gm0101 = New System.Windows.Forms.Button()
        Me.Btn_gm0102 = New System.Windows.Forms.Button()
        Me.Btn_gm0103 = New System.Windows.Forms.Button()
        Me.Btn_gm0104 = New System.Windows.Forms.Button()
        Me.Chk_gm0100 = New System.Windows.Forms.CheckBox()
        Me.Panel392 = New System.Windows.Forms.Panel()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Panel382 = New System.Windows.Forms.Panel()
        Me.Label629 = New System.Windows.Forms.Label()
        Me.Label628 = New System.Windows.Forms.Label()
        Me.Panel389 = New System.Windows.Forms.Panel()
        Me.Label631 = New System.Windows.Forms.Label()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Panel390 = New System.Windows.Forms.Panel()
        Me.Label633 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Panel290 = New System.Windows.Forms.Panel()
        Me.Label613 = New System.Windows.Forms.Label()
        Me.Panel292 = New System.Windows.Forms.Panel()
        Me.Label614 = New System.Windows.Forms.Label()
        Me.Panel311 = New System.Windows.Forms.Panel()
        Me.Label616 = New System.Windows.Forms.Label()
        Me.Label617 = New System.Windows.Forms.Label()
        Me.Panel312 = New System.Windows.Forms.Panel()
        Me.Label618 = New System.Windows.Forms.Label()
        Me.Label619 = New System.Windows.Forms.Label()
        Me.Panel391 = New System.Windows.Forms.Panel()
        Me.Label634 = New System.Windows.Forms.Label()
        Me.Label635 = New System.Windows.Forms.Label()
        Me.Panel338 = New System.Windows.Forms.Panel()
        Me.Label620 = New System.Windows.Forms.Label()
        Me.Label621 = New System.Windows.Forms.Label()
        Me.Panel340 = New System.Windows.Forms.Panel()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Label622 = New System.Windows.Forms.Label()
        Me.Label623 = New System.Windows.Forms.Label()
        Me.Panel359 = New System.Windows.Forms.Panel()
        Me.Label625 = New System.Windows.Forms.Label()
        Me.Panel360 = New System.Windows.Forms.Panel()
        Me.Label626 = New System.Windows.Forms.Label()
        Me.Label627 = New System.Windows.Forms.Label()
        Me.GridofKuiSun = New AEC_GRID()
        Me.Bt_Help0100 = New System.Windows.Forms.Button()
        Me.Tab_P101 = New System.Windows.Forms.TabPage()
        Me.Panel409 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.Label245 = New System.Windows.Forms.Label()
        Me.Label246 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Panel410 = New System.Windows.Forms.Panel()
        Me.Label666 = New System.Windows.Forms.Label()
        Me.Panel411 = New System.Windows.Forms.Panel()
        Me.Label667 = New System.Windows.Forms.Label()
        Me.Label668 = New System.Windows.Forms.Label()
        Me.Panel413 = New System.Windows.Forms.Panel()
        Me.Label672 = New System.Windows.Forms.Label()
        Me.Panel414 = New System.Windows.Forms.Panel()
        Me.Label673 = New System.Windows.Forms.Label()
        Me.Label674 = New System.Windows.Forms.Label()
        Me.Panel415 = New System.Windows.Forms.Panel()
        Me.Label675 = New System.Windows.Forms.Label()
        Me.Label676 = New System.Windows.Forms.Label()
        Me.Panel416 = New System.Windows.Forms.Panel()
        Me.Label677 = New System.Windows.Forms.Label()
        Me.Panel420 = New System.Windows.Forms.Panel()
        Me.Label682 = New System.Windows.Forms.Label()
        Me.Label684 = New System.Windows.Forms.Label()
        Me.Panel421 = New System.Windows.Forms.Panel()
        Me.Label686 = New System.Windows.Forms.Label()
        Me.Label687 = New System.Windows.Forms.Label()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Txt_gm0107 = New System.Windows.Forms.TextBox()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.Label238 = New System.Windows.Forms.Label()
        Me.Label239 = New System.Windows.Forms.Label()
        Me.Label240 = New System.Windows.Forms.Label()
        Me.Txt_gm0106 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label213 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.GridofKuiHky1 = New AEC_GRID()
        Me.Chk_gm0103 = New System.Windows.Forms.CheckBox()
        Me.Pnl_gm0110 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0101 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0112 = New System.Windows.Forms.Button()
        Me.Btn_gm0113 = New System.Windows.Forms.Button()
        Me.Btn_gm0111 = New System.Windows.Forms.Button()
        Me.Btn_gm0114 = New System.Windows.Forms.Button()
        Me.Btn_gm0110 = New System.Windows.Forms.Button()
        Me.GroupBox57 = New System.Windows.Forms.GroupBox()
        Me.GroupBox50 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0109 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0108 = New System.Windows.Forms.RadioButton()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label214 = New System.Windows.Forms.Label()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Label226 = New System.Windows.Forms.Label()
        Me.Label227 = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label228 = New System.Windows.Forms.Label()
        Me.Label229 = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label230 = New System.Windows.Forms.Label()
        Me.Label231 = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Label232 = New System.Windows.Forms.Label()
        Me.GridofKuiHky2 = New AEC_GRID()
        Me.Bt_Help0101 = New System.Windows.Forms.Button()
        Me.GridofKuiHky0 = New AEC_GRID()
        Me.Tab_P102 = New System.Windows.Forms.TabPage()
        Me.Bt_Help0102 = New System.Windows.Forms.Button()
        Me.Gpb_gm0103 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0104 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm0100 = New System.Windows.Forms.Panel()
        Me.Label606 = New System.Windows.Forms.Label()
        Me.Txt_gm0100 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0102 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label605 = New System.Windows.Forms.Label()
        Me.Txt_gm0101 = New System.Windows.Forms.TextBox()
        Me.GridofKuiFsk0 = New AEC_GRID()
        Me.Chk_gm0102 = New System.Windows.Forms.CheckBox()
        Me.Pnl_gm0104 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0103 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0130 = New System.Windows.Forms.Button()
        Me.Btn_gm0134 = New System.Windows.Forms.Button()
        Me.Btn_gm0131 = New System.Windows.Forms.Button()
        Me.Btn_gm0132 = New System.Windows.Forms.Button()
        Me.Btn_gm0135 = New System.Windows.Forms.Button()
        Me.Btn_gm0133 = New System.Windows.Forms.Button()
        Me.Gpb_gm0105 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm0101 = New System.Windows.Forms.Panel()
        Me.Label607 = New System.Windows.Forms.Label()
        Me.Txt_gm0103 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0105 = New System.Windows.Forms.TextBox()
        Me.Label609 = New System.Windows.Forms.Label()
        Me.Label608 = New System.Windows.Forms.Label()
        Me.Txt_gm0104 = New System.Windows.Forms.TextBox()
        Me.GridofKuiFsk1 = New AEC_GRID()
        Me.Chk_gm0101 = New System.Windows.Forms.CheckBox()
        Me.Pnl_gm0103 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0102 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0123 = New System.Windows.Forms.Button()
        Me.Btn_gm0124 = New System.Windows.Forms.Button()
        Me.Btn_gm0122 = New System.Windows.Forms.Button()
        Me.Btn_gm0125 = New System.Windows.Forms.Button()
        Me.Btn_gm0121 = New System.Windows.Forms.Button()
        Me.Btn_gm0120 = New System.Windows.Forms.Button()
        Me.Tab_C001.SuspendLayout()
        Me.Tab_P100.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Gpb_gm0102.SuspendLayout()
        Me.Gpb_gm0106.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Gpb_gm0100.SuspendLayout()
        Me.Gpb_gm0101.SuspendLayout()
        Me.Pnl_gm0102.SuspendLayout()
        Me.Panel392.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel382.SuspendLayout()
        Me.Panel389.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel390.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel290.SuspendLayout()
        Me.Panel292.SuspendLayout()
        Me.Panel311.SuspendLayout()
        Me.Panel312.SuspendLayout()
        Me.Panel391.SuspendLayout()
        Me.Panel338.SuspendLayout()
        Me.Panel340.SuspendLayout()
        Me.Panel359.SuspendLayout()
        Me.Panel360.SuspendLayout()
        CType(Me.GridofKuiSun, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_P101.SuspendLayout()
        Me.Panel409.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel410.SuspendLayout()
        Me.Panel411.SuspendLayout()
        Me.Panel413.SuspendLayout()
        Me.Panel414.SuspendLayout()
        Me.Panel415.SuspendLayout()
        Me.Panel416.SuspendLayout()
        Me.Panel420.SuspendLayout()
        Me.Panel421.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel16.SuspendLayout()
        CType(Me.GridofKuiHky1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_gm0110.SuspendLayout()
        Me.GroupBox57.SuspendLayout()
        Me.GroupBox50.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel27.SuspendLayout()
        CType(Me.GridofKuiHky2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofKuiHky0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_P102.SuspendLayout()
        Me.Gpb_gm0103.SuspendLayout()
        Me.Gpb_gm0104.SuspendLayout()
        Me.Pnl_gm0100.SuspendLayout()
        CType(Me.GridofKuiFsk0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_gm0104.SuspendLayout()
        Me.Gpb_gm0105.SuspendLayout()
        Me.Pnl_gm0101.SuspendLayout()
        CType(Me.GridofKuiFsk1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_gm0103.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C001
        '
        Me.Tab_C001.Controls.Add(Me.Tab_P100)
        Me.Tab_C001.Controls.Add(Me.Tab_P101)
        Me.Tab_C001.Controls.Add(Me.Tab_P102)
        Me.Tab_C001.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C001.Location = New System.Drawing.Point(13, 13)
        Me.Tab_C001.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C001.Multiline = True
        Me.Tab_C001.Name = "Tab_C001"
        Me.Tab_C001.SelectedIndex = 0
        Me.Tab_C001.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C001.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C001.TabIndex = 11
        '
        'Tab_P100
        '
        Me.Tab_P100.Controls.Add(Me.Panel22)
        Me.Tab_P100.Controls.Add(Me.Chk_gm0110)
        Me.Tab_P100.Controls.Add(Me.Pnl_gm0102)
        Me.Tab_P100.Controls.Add(Me.Chk_gm0100)
        Me.Tab_P100.Controls.Add(Me.Panel392)
        Me.Tab_P100.Controls.Add(Me.GridofKuiSun)
        Me.Tab_P100.Controls.Add(Me.Bt_Help0100)
        Me.Tab_P100.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P100.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P100.Name = "Tab_P100"
        Me.Tab_P100.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P100.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P100.TabIndex = 0
        Me.Tab_P100.Text = "杭寸法"
        Me.Tab_P100.UseVisualStyleBackColor = True
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.Gpb_gm0102)
        Me.Panel22.Controls.Add(Me.Gpb_gm0106)
        Me.Panel22.Controls.Add(Me.Gpb_gm0100)
        Me.Panel22.Controls.Add(Me.Gpb_gm0101)
        Me.Panel22.Location = New System.Drawing.Point(15, 421)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(911, 86)
        Me.Panel22.TabIndex = 12
        '
        'Gpb_gm0102
        '
        Me.Gpb_gm0102.Controls.Add(Me.Opt_gm0104)
        Me.Gpb_gm0102.Controls.Add(Me.Opt_gm0105)
        Me.Gpb_gm0102.Location = New System.Drawing.Point(524, 5)
        Me.Gpb_gm0102.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0102.Name = "Gpb_gm0102"
        Me.Gpb_gm0102.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0102.Size = New System.Drawing.Size(98, 75)
        Me.Gpb_gm0102.TabIndex = 2
        Me.Gpb_gm0102.TabStop = False
        Me.Gpb_gm0102.Text = "杭の補強"
        '
        'Opt_gm0104
        '
        Me.Opt_gm0104.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0104.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0104.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0104.Name = "Opt_gm0104"
        Me.Opt_gm0104.Size = New System.Drawing.Size(61, 24)
        Me.Opt_gm0104.TabIndex = 0
        Me.Opt_gm0104.TabStop = True
        Me.Opt_gm0104.Text = "しない"
        Me.Opt_gm0104.UseVisualStyleBackColor = True
        '
        'Opt_gm0105
        '
        Me.Opt_gm0105.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0105.Location = New System.Drawing.Point(17, 44)
        Me.Opt_gm0105.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0105.Name = "Opt_gm0105"
        Me.Opt_gm0105.Size = New System.Drawing.Size(61, 24)
        Me.Opt_gm0105.TabIndex = 1
        Me.Opt_gm0105.TabStop = True
        Me.Opt_gm0105.Text = "する"
        Me.Opt_gm0105.UseVisualStyleBackColor = True
        '
        'Gpb_gm0106
        '
        Me.Gpb_gm0106.Controls.Add(Me.Panel28)
        Me.Gpb_gm0106.Controls.Add(Me.Opt_gm0106)
        Me.Gpb_gm0106.Controls.Add(Me.Opt_gm0107)
        Me.Gpb_gm0106.Location = New System.Drawing.Point(630, 5)
        Me.Gpb_gm0106.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0106.Name = "Gpb_gm0106"
        Me.Gpb_gm0106.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0106.Size = New System.Drawing.Size(243, 75)
        Me.Gpb_gm0106.TabIndex = 146
        Me.Gpb_gm0106.TabStop = False
        Me.Gpb_gm0106.Text = "杭頭部結合条件"
        '
        'Panel28
        '
        Me.Panel28.Controls.Add(Me.Opt_gm0111)
        Me.Panel28.Controls.Add(Me.Opt_gm0110)
        Me.Panel28.Location = New System.Drawing.Point(69, 15)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(156, 54)
        Me.Panel28.TabIndex = 147
        '
        'Opt_gm0111
        '
        Me.Opt_gm0111.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0111.Location = New System.Drawing.Point(74, 4)
        Me.Opt_gm0111.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0111.Name = "Opt_gm0111"
        Me.Opt_gm0111.Size = New System.Drawing.Size(70, 46)
        Me.Opt_gm0111.TabIndex = 148
        Me.Opt_gm0111.TabStop = True
        Me.Opt_gm0111.Text = "ピン"
        Me.Opt_gm0111.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0111.UseVisualStyleBackColor = True
        '
        'Opt_gm0110
        '
        Me.Opt_gm0110.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0110.Location = New System.Drawing.Point(4, 4)
        Me.Opt_gm0110.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0110.Name = "Opt_gm0110"
        Me.Opt_gm0110.Size = New System.Drawing.Size(70, 46)
        Me.Opt_gm0110.TabIndex = 147
        Me.Opt_gm0110.TabStop = True
        Me.Opt_gm0110.Text = "剛結"
        Me.Opt_gm0110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0110.UseVisualStyleBackColor = True
        '
        'Opt_gm0106
        '
        Me.Opt_gm0106.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0106.AutoSize = True
        Me.Opt_gm0106.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0106.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0106.Name = "Opt_gm0106"
        Me.Opt_gm0106.Size = New System.Drawing.Size(47, 25)
        Me.Opt_gm0106.TabIndex = 0
        Me.Opt_gm0106.TabStop = True
        Me.Opt_gm0106.Text = "一括"
        Me.Opt_gm0106.UseVisualStyleBackColor = True
        '
        'Opt_gm0107
        '
        Me.Opt_gm0107.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0107.AutoSize = True
        Me.Opt_gm0107.Location = New System.Drawing.Point(17, 44)
        Me.Opt_gm0107.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0107.Name = "Opt_gm0107"
        Me.Opt_gm0107.Size = New System.Drawing.Size(47, 25)
        Me.Opt_gm0107.TabIndex = 1
        Me.Opt_gm0107.TabStop = True
        Me.Opt_gm0107.Text = "個別"
        Me.Opt_gm0107.UseVisualStyleBackColor = True
        '
        'Gpb_gm0100
        '
        Me.Gpb_gm0100.Controls.Add(Me.Opt_gm0100)
        Me.Gpb_gm0100.Controls.Add(Me.Opt_gm0101)
        Me.Gpb_gm0100.Location = New System.Drawing.Point(4, 5)
        Me.Gpb_gm0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0100.Name = "Gpb_gm0100"
        Me.Gpb_gm0100.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0100.Size = New System.Drawing.Size(192, 75)
        Me.Gpb_gm0100.TabIndex = 0
        Me.Gpb_gm0100.TabStop = False
        Me.Gpb_gm0100.Text = "杭頭位置の設定"
        '
        'Opt_gm0100
        '
        Me.Opt_gm0100.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0100.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0100.Name = "Opt_gm0100"
        Me.Opt_gm0100.Size = New System.Drawing.Size(158, 24)
        Me.Opt_gm0100.TabIndex = 0
        Me.Opt_gm0100.TabStop = True
        Me.Opt_gm0100.Text = "上部工厚の1/2の高さ"
        Me.Opt_gm0100.UseVisualStyleBackColor = True
        '
        'Opt_gm0101
        '
        Me.Opt_gm0101.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0101.Location = New System.Drawing.Point(17, 44)
        Me.Opt_gm0101.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0101.Name = "Opt_gm0101"
        Me.Opt_gm0101.Size = New System.Drawing.Size(158, 24)
        Me.Opt_gm0101.TabIndex = 1
        Me.Opt_gm0101.TabStop = True
        Me.Opt_gm0101.Text = "上部工下端"
        Me.Opt_gm0101.UseVisualStyleBackColor = True
        '
        'Gpb_gm0101
        '
        Me.Gpb_gm0101.Controls.Add(Me.Opt_gm0103)
        Me.Gpb_gm0101.Controls.Add(Me.Opt_gm0102)
        Me.Gpb_gm0101.Location = New System.Drawing.Point(204, 5)
        Me.Gpb_gm0101.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0101.Name = "Gpb_gm0101"
        Me.Gpb_gm0101.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0101.Size = New System.Drawing.Size(312, 75)
        Me.Gpb_gm0101.TabIndex = 1
        Me.Gpb_gm0101.TabStop = False
        Me.Gpb_gm0101.Text = "杭長の設定方法"
        '
        'Opt_gm0103
        '
        Me.Opt_gm0103.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0103.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0103.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0103.Name = "Opt_gm0103"
        Me.Opt_gm0103.Size = New System.Drawing.Size(278, 24)
        Me.Opt_gm0103.TabIndex = 0
        Me.Opt_gm0103.TabStop = True
        Me.Opt_gm0103.Text = "上部工下端～杭先端までの長さ"
        Me.Opt_gm0103.UseVisualStyleBackColor = True
        '
        'Opt_gm0102
        '
        Me.Opt_gm0102.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0102.Location = New System.Drawing.Point(17, 44)
        Me.Opt_gm0102.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0102.Name = "Opt_gm0102"
        Me.Opt_gm0102.Size = New System.Drawing.Size(278, 24)
        Me.Opt_gm0102.TabIndex = 1
        Me.Opt_gm0102.TabStop = True
        Me.Opt_gm0102.Text = "上部工厚の1/2の高さ～杭先端までの長さ"
        Me.Opt_gm0102.UseVisualStyleBackColor = True
        '
        'Chk_gm0110
        '
        Me.Chk_gm0110.Location = New System.Drawing.Point(29, 508)
        Me.Chk_gm0110.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0110.Name = "Chk_gm0110"
        Me.Chk_gm0110.Size = New System.Drawing.Size(211, 20)
        Me.Chk_gm0110.TabIndex = 145
        Me.Chk_gm0110.Text = "杭断面諸元の任意入力"
        Me.Chk_gm0110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0110.UseVisualStyleBackColor = True
        '
        'Pnl_gm0102
        '
        Me.Pnl_gm0102.Controls.Add(Me.Cmb_gm0100)
        Me.Pnl_gm0102.Controls.Add(Me.Btn_gm0100)
        Me.Pnl_gm0102.Controls.Add(Me.Btn_gm0101)
        Me.Pnl_gm0102.Controls.Add(Me.Btn_gm0102)
        Me.Pnl_gm0102.Controls.Add(Me.Btn_gm0103)
        Me.Pnl_gm0102.Controls.Add(Me.Btn_gm0104)
        Me.Pnl_gm0102.Location = New System.Drawing.Point(224, 11)
        Me.Pnl_gm0102.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0102.Name = "Pnl_gm0102"
        Me.Pnl_gm0102.Size = New System.Drawing.Size(626, 28)
        Me.Pnl_gm0102.TabIndex = 4
        '
        'Cmb_gm0100
        '
        Me.Cmb_gm0100.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0100.FormattingEnabled = True
        Me.Cmb_gm0100.Location = New System.Drawing.Point(1, 3)
        Me.Cmb_gm0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0100.Name = "Cmb_gm0100"
        Me.Cmb_gm0100.Size = New System.Drawing.Size(256, 23)
        Me.Cmb_gm0100.TabIndex = 3
        '
        'Btn_gm0100
        '
        Me.Btn_gm0100.Location = New System.Drawing.Point(263, 2)
        Me.Btn_gm0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0100.Name = "Btn_gm0100"
        Me.Btn_gm0100.Size = New System.Drawing.Size(40, 25)
        Me.Btn_gm0100.TabIndex = 4
        Me.Btn_gm0100.Text = "<<"
        Me.Btn_gm0100.UseVisualStyleBackColor = True
        '
        'Btn_gm0101
        '
        Me.Btn_gm0101.Location = New System.Drawing.Point(302, 2)
        Me.Btn_gm0101.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0101.Name = "Btn_gm0101"
        Me.Btn_gm0101.Size = New System.Drawing.Size(40, 25)
        Me.Btn_gm0101.TabIndex = 5
        Me.Btn_gm0101.Text = "<"
        Me.Btn_gm0101.UseVisualStyleBackColor = True
        '
        'Btn_gm0102
        '
        Me.Btn_gm0102.Location = New System.Drawing.Point(341, 2)
        Me.Btn_gm0102.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0102.Name = "Btn_gm0102"
        Me.Btn_gm0102.Size = New System.Drawing.Size(40, 25)
        Me.Btn_gm0102.TabIndex = 6
        Me.Btn_gm0102.Text = ">"
        Me.Btn_gm0102.UseVisualStyleBackColor = True
        '
        'Btn_gm0103
        '
        Me.Btn_gm0103.Location = New System.Drawing.Point(380, 2)
        Me.Btn_gm0103.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0103.Name = "Btn_gm0103"
        Me.Btn_gm0103.Size = New System.Drawing.Size(40, 25)
        Me.Btn_gm0103.TabIndex = 7
        Me.Btn_gm0103.Text = ">>"
        Me.Btn_gm0103.UseVisualStyleBackColor = True
        '
        'Btn_gm0104
        '
        Me.Btn_gm0104.Location = New System.Drawing.Point(420, 2)
        Me.Btn_gm0104.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0104.Name = "Btn_gm0104"
        Me.Btn_gm0104.Size = New System.Drawing.Size(199, 25)
        Me.Btn_gm0104.TabIndex = 8
        Me.Btn_gm0104.Text = "法線平行方向一括コピー"
        Me.Btn_gm0104.UseVisualStyleBackColor = True
        '
        'Chk_gm0100
        '
        Me.Chk_gm0100.Location = New System.Drawing.Point(17, 15)
        Me.Chk_gm0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0100.Name = "Chk_gm0100"
        Me.Chk_gm0100.Size = New System.Drawing.Size(188, 20)
        Me.Chk_gm0100.TabIndex = 3
        Me.Chk_gm0100.Text = "法線平行方向毎に設定"
        Me.Chk_gm0100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0100.UseVisualStyleBackColor = True
        '
        'Panel392
        '
        Me.Panel392.Controls.Add(Me.Panel30)
        Me.Panel392.Controls.Add(Me.Panel5)
        Me.Panel392.Controls.Add(Me.Panel3)
        Me.Panel392.Controls.Add(Me.Panel382)
        Me.Panel392.Controls.Add(Me.Panel389)
        Me.Panel392.Controls.Add(Me.Label178)
        Me.Panel392.Controls.Add(Me.Panel2)
        Me.Panel392.Controls.Add(Me.Panel390)
        Me.Panel392.Controls.Add(Me.Panel1)
        Me.Panel392.Controls.Add(Me.Panel290)
        Me.Panel392.Controls.Add(Me.Panel292)
        Me.Panel392.Controls.Add(Me.Panel311)
        Me.Panel392.Controls.Add(Me.Panel312)
        Me.Panel392.Controls.Add(Me.Panel391)
        Me.Panel392.Controls.Add(Me.Panel338)
        Me.Panel392.Controls.Add(Me.Panel340)
        Me.Panel392.Controls.Add(Me.Panel359)
        Me.Panel392.Controls.Add(Me.Panel360)
        Me.Panel392.Location = New System.Drawing.Point(2, 38)
        Me.Panel392.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel392.Name = "Panel392"
        Me.Panel392.Size = New System.Drawing.Size(223, 383)
        Me.Panel392.TabIndex = 143
        '
        'Panel30
        '
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel30.Controls.Add(Me.Label1)
        Me.Panel30.Location = New System.Drawing.Point(4, 327)
        Me.Panel30.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(219, 21)
        Me.Panel30.TabIndex = 146
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 1)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 15)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "杭頭部結合条件"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label163)
        Me.Panel5.Controls.Add(Me.Label165)
        Me.Panel5.Location = New System.Drawing.Point(4, 247)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(219, 21)
        Me.Panel5.TabIndex = 147
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(176, 3)
        Me.Label163.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(28, 15)
        Me.Label163.TabIndex = 4
        Me.Label163.Text = "(m)"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(19, 1)
        Me.Label165.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(52, 15)
        Me.Label165.TabIndex = 3
        Me.Label165.Text = "突出長"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label48)
        Me.Panel3.Controls.Add(Me.Label162)
        Me.Panel3.Location = New System.Drawing.Point(4, 187)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(219, 21)
        Me.Panel3.TabIndex = 146
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(180, 2)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(25, 15)
        Me.Label48.TabIndex = 6
        Me.Label48.Text = "(%)"
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(19, 1)
        Me.Label162.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(112, 15)
        Me.Label162.TabIndex = 3
        Me.Label162.Text = "継手位置低減率"
        '
        'Panel382
        '
        Me.Panel382.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel382.Controls.Add(Me.Label629)
        Me.Panel382.Controls.Add(Me.Label628)
        Me.Panel382.Location = New System.Drawing.Point(4, 267)
        Me.Panel382.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel382.Name = "Panel382"
        Me.Panel382.Size = New System.Drawing.Size(219, 21)
        Me.Panel382.TabIndex = 135
        '
        'Label629
        '
        Me.Label629.AutoSize = True
        Me.Label629.Location = New System.Drawing.Point(19, 1)
        Me.Label629.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label629.Name = "Label629"
        Me.Label629.Size = New System.Drawing.Size(72, 15)
        Me.Label629.TabIndex = 3
        Me.Label629.Text = "ヤング係数"
        '
        'Label628
        '
        Me.Label628.AutoSize = True
        Me.Label628.Location = New System.Drawing.Point(136, 3)
        Me.Label628.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label628.Name = "Label628"
        Me.Label628.Size = New System.Drawing.Size(68, 15)
        Me.Label628.TabIndex = 4
        Me.Label628.Text = "(kN/mm²)"
        '
        'Panel389
        '
        Me.Panel389.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel389.Controls.Add(Me.Label631)
        Me.Panel389.Location = New System.Drawing.Point(4, 287)
        Me.Panel389.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel389.Name = "Panel389"
        Me.Panel389.Size = New System.Drawing.Size(219, 21)
        Me.Panel389.TabIndex = 136
        '
        'Label631
        '
        Me.Label631.AutoSize = True
        Me.Label631.Location = New System.Drawing.Point(19, 1)
        Me.Label631.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label631.Name = "Label631"
        Me.Label631.Size = New System.Drawing.Size(150, 15)
        Me.Label631.TabIndex = 3
        Me.Label631.Text = "中空部に充填材を注入"
        '
        'Label178
        '
        Me.Label178.ForeColor = System.Drawing.Color.Blue
        Me.Label178.Location = New System.Drawing.Point(7, 350)
        Me.Label178.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(204, 33)
        Me.Label178.TabIndex = 144
        Me.Label178.Text = "※杭諸元をダブルクリックする事で" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   編集が可能です"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label155)
        Me.Panel2.Controls.Add(Me.Label156)
        Me.Panel2.Location = New System.Drawing.Point(4, 167)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(219, 21)
        Me.Panel2.TabIndex = 145
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Location = New System.Drawing.Point(363, 92)
        Me.Label155.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(39, 15)
        Me.Label155.TabIndex = 4
        Me.Label155.Text = "(mm)"
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Location = New System.Drawing.Point(19, 1)
        Me.Label156.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(47, 15)
        Me.Label156.TabIndex = 3
        Me.Label156.Text = "杭種２"
        '
        'Panel390
        '
        Me.Panel390.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel390.Controls.Add(Me.Label633)
        Me.Panel390.Location = New System.Drawing.Point(4, 307)
        Me.Panel390.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel390.Name = "Panel390"
        Me.Panel390.Size = New System.Drawing.Size(219, 21)
        Me.Panel390.TabIndex = 137
        '
        'Label633
        '
        Me.Label633.AutoSize = True
        Me.Label633.Location = New System.Drawing.Point(19, 1)
        Me.Label633.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label633.Name = "Label633"
        Me.Label633.Size = New System.Drawing.Size(66, 15)
        Me.Label633.TabIndex = 3
        Me.Label633.Text = "カタログ値"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label153)
        Me.Panel1.Controls.Add(Me.Label154)
        Me.Panel1.Location = New System.Drawing.Point(4, 47)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(219, 21)
        Me.Panel1.TabIndex = 144
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(177, 4)
        Me.Label153.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(28, 15)
        Me.Label153.TabIndex = 4
        Me.Label153.Text = "(m)"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(19, 1)
        Me.Label154.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(37, 15)
        Me.Label154.TabIndex = 3
        Me.Label154.Text = "杭長"
        '
        'Panel290
        '
        Me.Panel290.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel290.Controls.Add(Me.Label613)
        Me.Panel290.Location = New System.Drawing.Point(4, 4)
        Me.Panel290.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel290.Name = "Panel290"
        Me.Panel290.Size = New System.Drawing.Size(219, 24)
        Me.Panel290.TabIndex = 127
        '
        'Label613
        '
        Me.Label613.AutoSize = True
        Me.Label613.Location = New System.Drawing.Point(19, 3)
        Me.Label613.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label613.Name = "Label613"
        Me.Label613.Size = New System.Drawing.Size(97, 15)
        Me.Label613.TabIndex = 3
        Me.Label613.Text = "法線直角方向"
        '
        'Panel292
        '
        Me.Panel292.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel292.Controls.Add(Me.Label614)
        Me.Panel292.Location = New System.Drawing.Point(4, 27)
        Me.Panel292.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel292.Name = "Panel292"
        Me.Panel292.Size = New System.Drawing.Size(219, 21)
        Me.Panel292.TabIndex = 128
        '
        'Label614
        '
        Me.Label614.AutoSize = True
        Me.Label614.Location = New System.Drawing.Point(19, 1)
        Me.Label614.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label614.Name = "Label614"
        Me.Label614.Size = New System.Drawing.Size(37, 15)
        Me.Label614.TabIndex = 3
        Me.Label614.Text = "杭種"
        '
        'Panel311
        '
        Me.Panel311.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel311.Controls.Add(Me.Label616)
        Me.Panel311.Controls.Add(Me.Label617)
        Me.Panel311.Location = New System.Drawing.Point(4, 67)
        Me.Panel311.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel311.Name = "Panel311"
        Me.Panel311.Size = New System.Drawing.Size(219, 21)
        Me.Panel311.TabIndex = 129
        '
        'Label616
        '
        Me.Label616.AutoSize = True
        Me.Label616.Location = New System.Drawing.Point(173, 2)
        Me.Label616.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label616.Name = "Label616"
        Me.Label616.Size = New System.Drawing.Size(32, 15)
        Me.Label616.TabIndex = 4
        Me.Label616.Text = "(度)"
        '
        'Label617
        '
        Me.Label617.AutoSize = True
        Me.Label617.Location = New System.Drawing.Point(19, 1)
        Me.Label617.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label617.Name = "Label617"
        Me.Label617.Size = New System.Drawing.Size(52, 15)
        Me.Label617.TabIndex = 3
        Me.Label617.Text = "傾斜角"
        '
        'Panel312
        '
        Me.Panel312.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel312.Controls.Add(Me.Label618)
        Me.Panel312.Controls.Add(Me.Label619)
        Me.Panel312.Location = New System.Drawing.Point(4, 107)
        Me.Panel312.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel312.Name = "Panel312"
        Me.Panel312.Size = New System.Drawing.Size(219, 21)
        Me.Panel312.TabIndex = 130
        '
        'Label618
        '
        Me.Label618.AutoSize = True
        Me.Label618.Location = New System.Drawing.Point(165, 2)
        Me.Label618.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label618.Name = "Label618"
        Me.Label618.Size = New System.Drawing.Size(39, 15)
        Me.Label618.TabIndex = 4
        Me.Label618.Text = "(mm)"
        '
        'Label619
        '
        Me.Label619.AutoSize = True
        Me.Label619.Location = New System.Drawing.Point(19, 1)
        Me.Label619.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label619.Name = "Label619"
        Me.Label619.Size = New System.Drawing.Size(57, 15)
        Me.Label619.TabIndex = 3
        Me.Label619.Text = "杭厚さ１"
        '
        'Panel391
        '
        Me.Panel391.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel391.Controls.Add(Me.Label634)
        Me.Panel391.Controls.Add(Me.Label635)
        Me.Panel391.Location = New System.Drawing.Point(4, 87)
        Me.Panel391.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel391.Name = "Panel391"
        Me.Panel391.Size = New System.Drawing.Size(219, 21)
        Me.Panel391.TabIndex = 138
        '
        'Label634
        '
        Me.Label634.AutoSize = True
        Me.Label634.Location = New System.Drawing.Point(165, 4)
        Me.Label634.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label634.Name = "Label634"
        Me.Label634.Size = New System.Drawing.Size(39, 15)
        Me.Label634.TabIndex = 4
        Me.Label634.Text = "(mm)"
        '
        'Label635
        '
        Me.Label635.AutoSize = True
        Me.Label635.Location = New System.Drawing.Point(19, 1)
        Me.Label635.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label635.Name = "Label635"
        Me.Label635.Size = New System.Drawing.Size(37, 15)
        Me.Label635.TabIndex = 3
        Me.Label635.Text = "杭径"
        '
        'Panel338
        '
        Me.Panel338.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel338.Controls.Add(Me.Label620)
        Me.Panel338.Controls.Add(Me.Label621)
        Me.Panel338.Location = New System.Drawing.Point(4, 127)
        Me.Panel338.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel338.Name = "Panel338"
        Me.Panel338.Size = New System.Drawing.Size(219, 21)
        Me.Panel338.TabIndex = 131
        '
        'Label620
        '
        Me.Label620.AutoSize = True
        Me.Label620.Location = New System.Drawing.Point(176, 2)
        Me.Label620.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label620.Name = "Label620"
        Me.Label620.Size = New System.Drawing.Size(28, 15)
        Me.Label620.TabIndex = 4
        Me.Label620.Text = "(m)"
        '
        'Label621
        '
        Me.Label621.AutoSize = True
        Me.Label621.Location = New System.Drawing.Point(19, 1)
        Me.Label621.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label621.Name = "Label621"
        Me.Label621.Size = New System.Drawing.Size(107, 15)
        Me.Label621.TabIndex = 3
        Me.Label621.Text = "継杭－上杭長さ"
        '
        'Panel340
        '
        Me.Panel340.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel340.Controls.Add(Me.Label157)
        Me.Panel340.Controls.Add(Me.Label622)
        Me.Panel340.Controls.Add(Me.Label623)
        Me.Panel340.Location = New System.Drawing.Point(4, 147)
        Me.Panel340.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel340.Name = "Panel340"
        Me.Panel340.Size = New System.Drawing.Size(219, 21)
        Me.Panel340.TabIndex = 132
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Location = New System.Drawing.Point(165, 2)
        Me.Label157.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(39, 15)
        Me.Label157.TabIndex = 5
        Me.Label157.Text = "(mm)"
        '
        'Label622
        '
        Me.Label622.AutoSize = True
        Me.Label622.Location = New System.Drawing.Point(363, 92)
        Me.Label622.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label622.Name = "Label622"
        Me.Label622.Size = New System.Drawing.Size(39, 15)
        Me.Label622.TabIndex = 4
        Me.Label622.Text = "(mm)"
        '
        'Label623
        '
        Me.Label623.AutoSize = True
        Me.Label623.Location = New System.Drawing.Point(19, 1)
        Me.Label623.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label623.Name = "Label623"
        Me.Label623.Size = New System.Drawing.Size(57, 15)
        Me.Label623.TabIndex = 3
        Me.Label623.Text = "杭厚さ２"
        '
        'Panel359
        '
        Me.Panel359.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel359.Controls.Add(Me.Label625)
        Me.Panel359.Location = New System.Drawing.Point(4, 207)
        Me.Panel359.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel359.Name = "Panel359"
        Me.Panel359.Size = New System.Drawing.Size(219, 21)
        Me.Panel359.TabIndex = 133
        '
        'Label625
        '
        Me.Label625.AutoSize = True
        Me.Label625.Location = New System.Drawing.Point(19, 1)
        Me.Label625.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label625.Name = "Label625"
        Me.Label625.Size = New System.Drawing.Size(124, 15)
        Me.Label625.TabIndex = 3
        Me.Label625.Text = "杭自重の計算方法"
        '
        'Panel360
        '
        Me.Panel360.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel360.Controls.Add(Me.Label626)
        Me.Panel360.Controls.Add(Me.Label627)
        Me.Panel360.Location = New System.Drawing.Point(4, 227)
        Me.Panel360.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel360.Name = "Panel360"
        Me.Panel360.Size = New System.Drawing.Size(219, 21)
        Me.Panel360.TabIndex = 134
        '
        'Label626
        '
        Me.Label626.AutoSize = True
        Me.Label626.Location = New System.Drawing.Point(149, 3)
        Me.Label626.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label626.Name = "Label626"
        Me.Label626.Size = New System.Drawing.Size(53, 15)
        Me.Label626.TabIndex = 4
        Me.Label626.Text = "(kN/m)"
        '
        'Label627
        '
        Me.Label627.AutoSize = True
        Me.Label627.Location = New System.Drawing.Point(19, 1)
        Me.Label627.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label627.Name = "Label627"
        Me.Label627.Size = New System.Drawing.Size(64, 15)
        Me.Label627.TabIndex = 3
        Me.Label627.Text = "杭の自重"
        '
        'GridofKuiSun
        '
        Me.GridofKuiSun.AEC_Cell_Col_Flg = True
        Me.GridofKuiSun.AEC_Cell_EditFlg = True
        Me.GridofKuiSun.AEC_Cell_MAX_Value = 0.0R
        Me.GridofKuiSun.AEC_Cell_MIN_Value = 0.0R
        Me.GridofKuiSun.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKuiSun.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKuiSun.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKuiSun.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKuiSun.AEC_EnterFlg = False
        Me.GridofKuiSun.AEC_GridName = ""
        Me.GridofKuiSun.AEC_Gyo_CFlg = False
        Me.GridofKuiSun.AEC_Gyo_Nmax = 0
        Me.GridofKuiSun.AEC_HelpMsgCtl = Nothing
        Me.GridofKuiSun.AEC_HelpMsgFlag = False
        Me.GridofKuiSun.Aec_Img_Click_Flg = True
        Me.GridofKuiSun.AEC_Img_Enb_Change = 0
        Me.GridofKuiSun.AEC_KeyCmdDelFlg = False
        Me.GridofKuiSun.AEC_LeaveEv_Flg = 0
        Me.GridofKuiSun.AEC_LineMenuFlag = False
        Me.GridofKuiSun.AEC_LineNoFlag = False
        Me.GridofKuiSun.AEC_ReadOnly_Flg = False
        Me.GridofKuiSun.AEC_RowCount = 0
        Me.GridofKuiSun.AEC_SelectCellColor_Flg = False
        Me.GridofKuiSun.AEC_Txt_Enb_Change = 0
        Me.GridofKuiSun.AllowUserToAddRows = False
        Me.GridofKuiSun.AllowUserToDeleteRows = False
        Me.GridofKuiSun.AllowUserToResizeColumns = False
        Me.GridofKuiSun.AllowUserToResizeRows = False
        Me.GridofKuiSun.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiSun.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofKuiSun.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKuiSun.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofKuiSun.Location = New System.Drawing.Point(224, 42)
        Me.GridofKuiSun.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKuiSun.Name = "GridofKuiSun"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiSun.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofKuiSun.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKuiSun.RowTemplate.Height = 18
        Me.GridofKuiSun.ShowCellToolTips = False
        Me.GridofKuiSun.Size = New System.Drawing.Size(705, 338)
        Me.GridofKuiSun.StandardTab = True
        Me.GridofKuiSun.TabIndex = 9
        '
        'Bt_Help0100
        '
        Me.Bt_Help0100.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help0100.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0100.Name = "Bt_Help0100"
        Me.Bt_Help0100.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0100.TabIndex = 10
        Me.Bt_Help0100.Text = "ヘルプ"
        Me.Bt_Help0100.UseVisualStyleBackColor = True
        '
        'Tab_P101
        '
        Me.Tab_P101.Controls.Add(Me.Panel409)
        Me.Tab_P101.Controls.Add(Me.GroupBox25)
        Me.Tab_P101.Controls.Add(Me.Chk_gm0103)
        Me.Tab_P101.Controls.Add(Me.Pnl_gm0110)
        Me.Tab_P101.Controls.Add(Me.GroupBox57)
        Me.Tab_P101.Controls.Add(Me.Bt_Help0101)
        Me.Tab_P101.Controls.Add(Me.GridofKuiHky0)
        Me.Tab_P101.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P101.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P101.Name = "Tab_P101"
        Me.Tab_P101.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P101.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P101.TabIndex = 0
        Me.Tab_P101.Text = "補強"
        Me.Tab_P101.UseVisualStyleBackColor = True
        '
        'Panel409
        '
        Me.Panel409.Controls.Add(Me.Panel8)
        Me.Panel409.Controls.Add(Me.Panel14)
        Me.Panel409.Controls.Add(Me.Panel13)
        Me.Panel409.Controls.Add(Me.Panel38)
        Me.Panel409.Controls.Add(Me.Panel12)
        Me.Panel409.Controls.Add(Me.Label180)
        Me.Panel409.Controls.Add(Me.Panel10)
        Me.Panel409.Controls.Add(Me.Panel9)
        Me.Panel409.Controls.Add(Me.Panel11)
        Me.Panel409.Controls.Add(Me.Panel7)
        Me.Panel409.Controls.Add(Me.Panel6)
        Me.Panel409.Controls.Add(Me.Panel410)
        Me.Panel409.Controls.Add(Me.Panel411)
        Me.Panel409.Controls.Add(Me.Panel413)
        Me.Panel409.Controls.Add(Me.Panel414)
        Me.Panel409.Controls.Add(Me.Panel415)
        Me.Panel409.Controls.Add(Me.Panel416)
        Me.Panel409.Controls.Add(Me.Panel420)
        Me.Panel409.Controls.Add(Me.Panel421)
        Me.Panel409.Location = New System.Drawing.Point(2, 38)
        Me.Panel409.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel409.Name = "Panel409"
        Me.Panel409.Size = New System.Drawing.Size(223, 381)
        Me.Panel409.TabIndex = 144
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label169)
        Me.Panel8.Controls.Add(Me.Label170)
        Me.Panel8.Location = New System.Drawing.Point(4, 167)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(219, 21)
        Me.Panel8.TabIndex = 141
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Location = New System.Drawing.Point(165, 2)
        Me.Label169.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(39, 15)
        Me.Label169.TabIndex = 4
        Me.Label169.Text = "(mm)"
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Location = New System.Drawing.Point(19, 1)
        Me.Label170.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(70, 15)
        Me.Label170.TabIndex = 3
        Me.Label170.Text = "有効かぶり"
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.Label9)
        Me.Panel14.Controls.Add(Me.Label12)
        Me.Panel14.Location = New System.Drawing.Point(4, 267)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(219, 21)
        Me.Panel14.TabIndex = 147
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(165, 2)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(39, 15)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "(mm)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(19, 1)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(52, 15)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "鋼板厚"
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Label190)
        Me.Panel13.Controls.Add(Me.Label175)
        Me.Panel13.Location = New System.Drawing.Point(4, 327)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(219, 21)
        Me.Panel13.TabIndex = 146
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Location = New System.Drawing.Point(180, 2)
        Me.Label190.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(25, 15)
        Me.Label190.TabIndex = 6
        Me.Label190.Text = "(%)"
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(19, 1)
        Me.Label175.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(82, 15)
        Me.Label175.TabIndex = 3
        Me.Label175.Text = "溶接低減率"
        '
        'Panel38
        '
        Me.Panel38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel38.Controls.Add(Me.Label245)
        Me.Panel38.Controls.Add(Me.Label246)
        Me.Panel38.Location = New System.Drawing.Point(4, 247)
        Me.Panel38.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(219, 21)
        Me.Panel38.TabIndex = 148
        '
        'Label245
        '
        Me.Label245.AutoSize = True
        Me.Label245.Location = New System.Drawing.Point(165, 2)
        Me.Label245.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(39, 15)
        Me.Label245.TabIndex = 4
        Me.Label245.Text = "(mm)"
        '
        'Label246
        '
        Me.Label246.AutoSize = True
        Me.Label246.Location = New System.Drawing.Point(19, 1)
        Me.Label246.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(52, 15)
        Me.Label246.TabIndex = 3
        Me.Label246.Text = "鋼板径"
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Label189)
        Me.Panel12.Controls.Add(Me.Label177)
        Me.Panel12.Location = New System.Drawing.Point(4, 307)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(219, 21)
        Me.Panel12.TabIndex = 145
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Location = New System.Drawing.Point(165, 2)
        Me.Label189.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(39, 15)
        Me.Label189.TabIndex = 5
        Me.Label189.Text = "(mm)"
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Location = New System.Drawing.Point(19, 1)
        Me.Label177.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(75, 15)
        Me.Label177.TabIndex = 3
        Me.Label177.Text = "溶接のど厚"
        '
        'Label180
        '
        Me.Label180.ForeColor = System.Drawing.Color.Blue
        Me.Label180.Location = New System.Drawing.Point(7, 349)
        Me.Label180.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(204, 30)
        Me.Label180.TabIndex = 150
        Me.Label180.Text = "※杭諸元をダブルクリックする事で" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   編集が可能です "
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label173)
        Me.Panel10.Controls.Add(Me.Label174)
        Me.Panel10.Location = New System.Drawing.Point(4, 207)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(219, 21)
        Me.Panel10.TabIndex = 143
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(165, 2)
        Me.Label173.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(39, 15)
        Me.Label173.TabIndex = 4
        Me.Label173.Text = "(mm)"
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(19, 1)
        Me.Label174.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(83, 15)
        Me.Label174.TabIndex = 3
        Me.Label174.Text = "スタッド　高さ"
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label171)
        Me.Panel9.Controls.Add(Me.Label172)
        Me.Panel9.Location = New System.Drawing.Point(4, 187)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(219, 21)
        Me.Panel9.TabIndex = 142
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Location = New System.Drawing.Point(165, 2)
        Me.Label171.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(39, 15)
        Me.Label171.TabIndex = 4
        Me.Label171.Text = "(mm)"
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(19, 1)
        Me.Label172.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(88, 15)
        Me.Label172.TabIndex = 3
        Me.Label172.Text = "スタッド　軸径"
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label176)
        Me.Panel11.Location = New System.Drawing.Point(4, 287)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(219, 21)
        Me.Panel11.TabIndex = 144
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(19, 1)
        Me.Label176.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(67, 15)
        Me.Label176.TabIndex = 3
        Me.Label176.Text = "鋼材種類"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label166)
        Me.Panel7.Controls.Add(Me.Label168)
        Me.Panel7.Location = New System.Drawing.Point(4, 147)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(219, 21)
        Me.Panel7.TabIndex = 140
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(165, 4)
        Me.Label166.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(32, 15)
        Me.Label166.TabIndex = 4
        Me.Label166.Text = "(本)"
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Location = New System.Drawing.Point(19, 1)
        Me.Label168.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(67, 15)
        Me.Label168.TabIndex = 3
        Me.Label168.Text = "鉄筋本数"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label167)
        Me.Panel6.Location = New System.Drawing.Point(112, 423)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(219, 20)
        Me.Panel6.TabIndex = 139
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Location = New System.Drawing.Point(19, 1)
        Me.Label167.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(52, 15)
        Me.Label167.TabIndex = 3
        Me.Label167.Text = "鉄筋径"
        '
        'Panel410
        '
        Me.Panel410.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel410.Controls.Add(Me.Label666)
        Me.Panel410.Location = New System.Drawing.Point(4, 4)
        Me.Panel410.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel410.Name = "Panel410"
        Me.Panel410.Size = New System.Drawing.Size(219, 24)
        Me.Panel410.TabIndex = 127
        '
        'Label666
        '
        Me.Label666.AutoSize = True
        Me.Label666.Location = New System.Drawing.Point(19, 4)
        Me.Label666.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label666.Name = "Label666"
        Me.Label666.Size = New System.Drawing.Size(97, 15)
        Me.Label666.TabIndex = 3
        Me.Label666.Text = "法線直角方向"
        '
        'Panel411
        '
        Me.Panel411.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel411.Controls.Add(Me.Label667)
        Me.Panel411.Controls.Add(Me.Label668)
        Me.Panel411.Location = New System.Drawing.Point(4, 47)
        Me.Panel411.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel411.Name = "Panel411"
        Me.Panel411.Size = New System.Drawing.Size(219, 21)
        Me.Panel411.TabIndex = 128
        '
        'Label667
        '
        Me.Label667.AutoSize = True
        Me.Label667.Location = New System.Drawing.Point(176, 2)
        Me.Label667.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label667.Name = "Label667"
        Me.Label667.Size = New System.Drawing.Size(28, 15)
        Me.Label667.TabIndex = 4
        Me.Label667.Text = "(m)"
        '
        'Label668
        '
        Me.Label668.AutoSize = True
        Me.Label668.Location = New System.Drawing.Point(19, 1)
        Me.Label668.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label668.Name = "Label668"
        Me.Label668.Size = New System.Drawing.Size(145, 15)
        Me.Label668.TabIndex = 3
        Me.Label668.Text = "補強・補修位置　上限"
        '
        'Panel413
        '
        Me.Panel413.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel413.Controls.Add(Me.Label672)
        Me.Panel413.Location = New System.Drawing.Point(4, 227)
        Me.Panel413.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel413.Name = "Panel413"
        Me.Panel413.Size = New System.Drawing.Size(219, 21)
        Me.Panel413.TabIndex = 130
        '
        'Label672
        '
        Me.Label672.AutoSize = True
        Me.Label672.Location = New System.Drawing.Point(19, 1)
        Me.Label672.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label672.Name = "Label672"
        Me.Label672.Size = New System.Drawing.Size(52, 15)
        Me.Label672.TabIndex = 3
        Me.Label672.Text = "鉄筋径"
        '
        'Panel414
        '
        Me.Panel414.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel414.Controls.Add(Me.Label673)
        Me.Panel414.Controls.Add(Me.Label674)
        Me.Panel414.Location = New System.Drawing.Point(4, 127)
        Me.Panel414.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel414.Name = "Panel414"
        Me.Panel414.Size = New System.Drawing.Size(219, 21)
        Me.Panel414.TabIndex = 138
        '
        'Label673
        '
        Me.Label673.AutoSize = True
        Me.Label673.Location = New System.Drawing.Point(165, 2)
        Me.Label673.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label673.Name = "Label673"
        Me.Label673.Size = New System.Drawing.Size(39, 15)
        Me.Label673.TabIndex = 4
        Me.Label673.Text = "(mm)"
        '
        'Label674
        '
        Me.Label674.AutoSize = True
        Me.Label674.Location = New System.Drawing.Point(19, 1)
        Me.Label674.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label674.Name = "Label674"
        Me.Label674.Size = New System.Drawing.Size(85, 15)
        Me.Label674.TabIndex = 3
        Me.Label674.Text = "コンクリート厚"
        '
        'Panel415
        '
        Me.Panel415.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel415.Controls.Add(Me.Label675)
        Me.Panel415.Controls.Add(Me.Label676)
        Me.Panel415.Location = New System.Drawing.Point(4, 67)
        Me.Panel415.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel415.Name = "Panel415"
        Me.Panel415.Size = New System.Drawing.Size(219, 21)
        Me.Panel415.TabIndex = 131
        '
        'Label675
        '
        Me.Label675.AutoSize = True
        Me.Label675.Location = New System.Drawing.Point(176, 2)
        Me.Label675.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label675.Name = "Label675"
        Me.Label675.Size = New System.Drawing.Size(28, 15)
        Me.Label675.TabIndex = 4
        Me.Label675.Text = "(m)"
        '
        'Label676
        '
        Me.Label676.AutoSize = True
        Me.Label676.Location = New System.Drawing.Point(19, 1)
        Me.Label676.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label676.Name = "Label676"
        Me.Label676.Size = New System.Drawing.Size(145, 15)
        Me.Label676.TabIndex = 3
        Me.Label676.Text = "補強・補修位置　下限"
        '
        'Panel416
        '
        Me.Panel416.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel416.Controls.Add(Me.Label677)
        Me.Panel416.Location = New System.Drawing.Point(4, 27)
        Me.Panel416.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel416.Name = "Panel416"
        Me.Panel416.Size = New System.Drawing.Size(219, 21)
        Me.Panel416.TabIndex = 137
        '
        'Label677
        '
        Me.Label677.AutoSize = True
        Me.Label677.Location = New System.Drawing.Point(19, 1)
        Me.Label677.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label677.Name = "Label677"
        Me.Label677.Size = New System.Drawing.Size(105, 15)
        Me.Label677.TabIndex = 3
        Me.Label677.Text = "補強・補修方法"
        '
        'Panel420
        '
        Me.Panel420.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel420.Controls.Add(Me.Label682)
        Me.Panel420.Controls.Add(Me.Label684)
        Me.Panel420.Location = New System.Drawing.Point(4, 107)
        Me.Panel420.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel420.Name = "Panel420"
        Me.Panel420.Size = New System.Drawing.Size(219, 21)
        Me.Panel420.TabIndex = 135
        '
        'Label682
        '
        Me.Label682.AutoSize = True
        Me.Label682.Location = New System.Drawing.Point(19, 1)
        Me.Label682.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label682.Name = "Label682"
        Me.Label682.Size = New System.Drawing.Size(72, 15)
        Me.Label682.TabIndex = 3
        Me.Label682.Text = "ヤング係数"
        '
        'Label684
        '
        Me.Label684.AutoSize = True
        Me.Label684.Location = New System.Drawing.Point(135, 3)
        Me.Label684.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label684.Name = "Label684"
        Me.Label684.Size = New System.Drawing.Size(68, 15)
        Me.Label684.TabIndex = 4
        Me.Label684.Text = "(kN/mm²)"
        '
        'Panel421
        '
        Me.Panel421.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel421.Controls.Add(Me.Label686)
        Me.Panel421.Controls.Add(Me.Label687)
        Me.Panel421.Location = New System.Drawing.Point(4, 87)
        Me.Panel421.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel421.Name = "Panel421"
        Me.Panel421.Size = New System.Drawing.Size(219, 21)
        Me.Panel421.TabIndex = 134
        '
        'Label686
        '
        Me.Label686.AutoSize = True
        Me.Label686.Location = New System.Drawing.Point(145, 3)
        Me.Label686.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label686.Name = "Label686"
        Me.Label686.Size = New System.Drawing.Size(57, 15)
        Me.Label686.TabIndex = 4
        Me.Label686.Text = "(kN/m³)"
        '
        'Label687
        '
        Me.Label687.AutoSize = True
        Me.Label687.Location = New System.Drawing.Point(19, 1)
        Me.Label687.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label687.Name = "Label687"
        Me.Label687.Size = New System.Drawing.Size(97, 15)
        Me.Label687.TabIndex = 3
        Me.Label687.Text = "単位体積重量"
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.Panel29)
        Me.GroupBox25.Controls.Add(Me.Panel36)
        Me.GroupBox25.Controls.Add(Me.GroupBox4)
        Me.GroupBox25.Location = New System.Drawing.Point(5, 422)
        Me.GroupBox25.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox25.Size = New System.Drawing.Size(460, 104)
        Me.GroupBox25.TabIndex = 7
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "コンクリート被覆部"
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.Label143)
        Me.Panel29.Controls.Add(Me.Label144)
        Me.Panel29.Controls.Add(Me.Label150)
        Me.Panel29.Controls.Add(Me.Txt_gm0107)
        Me.Panel29.Location = New System.Drawing.Point(4, 58)
        Me.Panel29.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(218, 37)
        Me.Panel29.TabIndex = 1
        '
        'Label143
        '
        Me.Label143.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label143.Location = New System.Drawing.Point(199, 9)
        Me.Label143.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(8, 10)
        Me.Label143.TabIndex = 38
        Me.Label143.Text = "2"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(153, 14)
        Me.Label144.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(62, 15)
        Me.Label144.TabIndex = 37
        Me.Label144.Text = "(N/mm )"
        '
        'Label150
        '
        Me.Label150.Location = New System.Drawing.Point(3, 2)
        Me.Label150.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(68, 34)
        Me.Label150.TabIndex = 36
        Me.Label150.Text = "スタッド" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "引張強度"
        '
        'Txt_gm0107
        '
        Me.Txt_gm0107.Location = New System.Drawing.Point(72, 11)
        Me.Txt_gm0107.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0107.Name = "Txt_gm0107"
        Me.Txt_gm0107.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0107.TabIndex = 35
        Me.Txt_gm0107.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel36
        '
        Me.Panel36.Controls.Add(Me.Label238)
        Me.Panel36.Controls.Add(Me.Label239)
        Me.Panel36.Controls.Add(Me.Label240)
        Me.Panel36.Controls.Add(Me.Txt_gm0106)
        Me.Panel36.Location = New System.Drawing.Point(4, 18)
        Me.Panel36.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(218, 37)
        Me.Panel36.TabIndex = 0
        '
        'Label238
        '
        Me.Label238.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label238.Location = New System.Drawing.Point(199, 9)
        Me.Label238.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(8, 10)
        Me.Label238.TabIndex = 38
        Me.Label238.Text = "2"
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.Location = New System.Drawing.Point(153, 14)
        Me.Label239.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(62, 15)
        Me.Label239.TabIndex = 37
        Me.Label239.Text = "(N/mm )"
        '
        'Label240
        '
        Me.Label240.Location = New System.Drawing.Point(3, 2)
        Me.Label240.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(68, 34)
        Me.Label240.TabIndex = 36
        Me.Label240.Text = "設計" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "基準強度"
        '
        'Txt_gm0106
        '
        Me.Txt_gm0106.Location = New System.Drawing.Point(72, 11)
        Me.Txt_gm0106.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0106.Name = "Txt_gm0106"
        Me.Txt_gm0106.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0106.TabIndex = 0
        Me.Txt_gm0106.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel20)
        Me.GroupBox4.Controls.Add(Me.Panel19)
        Me.GroupBox4.Controls.Add(Me.Panel18)
        Me.GroupBox4.Controls.Add(Me.Panel4)
        Me.GroupBox4.Controls.Add(Me.Panel15)
        Me.GroupBox4.Controls.Add(Me.Panel17)
        Me.GroupBox4.Controls.Add(Me.Panel16)
        Me.GroupBox4.Controls.Add(Me.GridofKuiHky1)
        Me.GroupBox4.Location = New System.Drawing.Point(224, 11)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(231, 85)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "スタッド"
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label213)
        Me.Panel20.Location = New System.Drawing.Point(166, 17)
        Me.Panel20.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(61, 22)
        Me.Panel20.TabIndex = 158
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.Location = New System.Drawing.Point(11, 2)
        Me.Label213.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(37, 15)
        Me.Label213.TabIndex = 3
        Me.Label213.Text = "下部"
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Label211)
        Me.Panel19.Controls.Add(Me.Label212)
        Me.Panel19.Location = New System.Drawing.Point(7, 98)
        Me.Panel19.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(139, 21)
        Me.Panel19.TabIndex = 157
        Me.Panel19.Visible = False
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.Location = New System.Drawing.Point(87, 2)
        Me.Label211.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(39, 15)
        Me.Label211.TabIndex = 4
        Me.Label211.Text = "(mm)"
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.Location = New System.Drawing.Point(19, 2)
        Me.Label212.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(37, 15)
        Me.Label212.TabIndex = 3
        Me.Label212.Text = "下端"
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Label209)
        Me.Panel18.Controls.Add(Me.Label210)
        Me.Panel18.Location = New System.Drawing.Point(7, 78)
        Me.Panel18.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(139, 21)
        Me.Panel18.TabIndex = 156
        Me.Panel18.Visible = False
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.Location = New System.Drawing.Point(87, 2)
        Me.Label209.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(39, 15)
        Me.Label209.TabIndex = 4
        Me.Label209.Text = "(mm)"
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.Location = New System.Drawing.Point(19, 2)
        Me.Label210.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(37, 15)
        Me.Label210.TabIndex = 3
        Me.Label210.Text = "上端"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label207)
        Me.Panel4.Controls.Add(Me.Label208)
        Me.Panel4.Location = New System.Drawing.Point(4, 58)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(103, 21)
        Me.Panel4.TabIndex = 155
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Location = New System.Drawing.Point(42, 2)
        Me.Label207.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(55, 15)
        Me.Label207.TabIndex = 4
        Me.Label207.Text = "(本/段)"
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.Location = New System.Drawing.Point(5, 2)
        Me.Label208.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(37, 15)
        Me.Label208.TabIndex = 3
        Me.Label208.Text = "本数"
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Location = New System.Drawing.Point(4, 17)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(103, 22)
        Me.Panel15.TabIndex = 154
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Label185)
        Me.Panel17.Controls.Add(Me.Label186)
        Me.Panel17.Location = New System.Drawing.Point(4, 38)
        Me.Panel17.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(103, 21)
        Me.Panel17.TabIndex = 153
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(65, 2)
        Me.Label185.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(32, 15)
        Me.Label185.TabIndex = 4
        Me.Label185.Text = "(段)"
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(5, 2)
        Me.Label186.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(37, 15)
        Me.Label186.TabIndex = 3
        Me.Label186.Text = "段数"
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Label184)
        Me.Panel16.Location = New System.Drawing.Point(106, 17)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(61, 22)
        Me.Panel16.TabIndex = 152
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(11, 2)
        Me.Label184.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(37, 15)
        Me.Label184.TabIndex = 3
        Me.Label184.Text = "上部"
        '
        'GridofKuiHky1
        '
        Me.GridofKuiHky1.AEC_Cell_Col_Flg = True
        Me.GridofKuiHky1.AEC_Cell_EditFlg = True
        Me.GridofKuiHky1.AEC_Cell_MAX_Value = 0.0R
        Me.GridofKuiHky1.AEC_Cell_MIN_Value = 0.0R
        Me.GridofKuiHky1.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKuiHky1.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKuiHky1.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKuiHky1.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKuiHky1.AEC_EnterFlg = False
        Me.GridofKuiHky1.AEC_GridName = ""
        Me.GridofKuiHky1.AEC_Gyo_CFlg = False
        Me.GridofKuiHky1.AEC_Gyo_Nmax = 0
        Me.GridofKuiHky1.AEC_HelpMsgCtl = Nothing
        Me.GridofKuiHky1.AEC_HelpMsgFlag = False
        Me.GridofKuiHky1.Aec_Img_Click_Flg = True
        Me.GridofKuiHky1.AEC_Img_Enb_Change = 0
        Me.GridofKuiHky1.AEC_KeyCmdDelFlg = False
        Me.GridofKuiHky1.AEC_LeaveEv_Flg = 0
        Me.GridofKuiHky1.AEC_LineMenuFlag = False
        Me.GridofKuiHky1.AEC_LineNoFlag = False
        Me.GridofKuiHky1.AEC_ReadOnly_Flg = False
        Me.GridofKuiHky1.AEC_RowCount = 0
        Me.GridofKuiHky1.AEC_SelectCellColor_Flg = False
        Me.GridofKuiHky1.AEC_Txt_Enb_Change = 0
        Me.GridofKuiHky1.AllowUserToAddRows = False
        Me.GridofKuiHky1.AllowUserToDeleteRows = False
        Me.GridofKuiHky1.AllowUserToResizeColumns = False
        Me.GridofKuiHky1.AllowUserToResizeRows = False
        Me.GridofKuiHky1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiHky1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofKuiHky1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKuiHky1.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofKuiHky1.Location = New System.Drawing.Point(106, 38)
        Me.GridofKuiHky1.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKuiHky1.Name = "GridofKuiHky1"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiHky1.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofKuiHky1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKuiHky1.RowTemplate.Height = 18
        Me.GridofKuiHky1.ShowCellToolTips = False
        Me.GridofKuiHky1.Size = New System.Drawing.Size(121, 41)
        Me.GridofKuiHky1.StandardTab = True
        Me.GridofKuiHky1.TabIndex = 2
        '
        'Chk_gm0103
        '
        Me.Chk_gm0103.Location = New System.Drawing.Point(17, 15)
        Me.Chk_gm0103.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0103.Name = "Chk_gm0103"
        Me.Chk_gm0103.Size = New System.Drawing.Size(188, 20)
        Me.Chk_gm0103.TabIndex = 0
        Me.Chk_gm0103.Text = "法線平行方向毎に設定"
        Me.Chk_gm0103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0103.UseVisualStyleBackColor = True
        '
        'Pnl_gm0110
        '
        Me.Pnl_gm0110.Controls.Add(Me.Cmb_gm0101)
        Me.Pnl_gm0110.Controls.Add(Me.Btn_gm0112)
        Me.Pnl_gm0110.Controls.Add(Me.Btn_gm0113)
        Me.Pnl_gm0110.Controls.Add(Me.Btn_gm0111)
        Me.Pnl_gm0110.Controls.Add(Me.Btn_gm0114)
        Me.Pnl_gm0110.Controls.Add(Me.Btn_gm0110)
        Me.Pnl_gm0110.Location = New System.Drawing.Point(224, 11)
        Me.Pnl_gm0110.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0110.Name = "Pnl_gm0110"
        Me.Pnl_gm0110.Size = New System.Drawing.Size(626, 28)
        Me.Pnl_gm0110.TabIndex = 1
        '
        'Cmb_gm0101
        '
        Me.Cmb_gm0101.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0101.FormattingEnabled = True
        Me.Cmb_gm0101.Location = New System.Drawing.Point(1, 3)
        Me.Cmb_gm0101.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0101.Name = "Cmb_gm0101"
        Me.Cmb_gm0101.Size = New System.Drawing.Size(256, 23)
        Me.Cmb_gm0101.TabIndex = 0
        '
        'Btn_gm0112
        '
        Me.Btn_gm0112.Location = New System.Drawing.Point(341, 2)
        Me.Btn_gm0112.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0112.Name = "Btn_gm0112"
        Me.Btn_gm0112.Size = New System.Drawing.Size(40, 25)
        Me.Btn_gm0112.TabIndex = 3
        Me.Btn_gm0112.Text = ">"
        Me.Btn_gm0112.UseVisualStyleBackColor = True
        '
        'Btn_gm0113
        '
        Me.Btn_gm0113.Location = New System.Drawing.Point(380, 2)
        Me.Btn_gm0113.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0113.Name = "Btn_gm0113"
        Me.Btn_gm0113.Size = New System.Drawing.Size(40, 25)
        Me.Btn_gm0113.TabIndex = 4
        Me.Btn_gm0113.Text = ">>"
        Me.Btn_gm0113.UseVisualStyleBackColor = True
        '
        'Btn_gm0111
        '
        Me.Btn_gm0111.Location = New System.Drawing.Point(302, 2)
        Me.Btn_gm0111.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0111.Name = "Btn_gm0111"
        Me.Btn_gm0111.Size = New System.Drawing.Size(40, 25)
        Me.Btn_gm0111.TabIndex = 2
        Me.Btn_gm0111.Text = "<"
        Me.Btn_gm0111.UseVisualStyleBackColor = True
        '
        'Btn_gm0114
        '
        Me.Btn_gm0114.Location = New System.Drawing.Point(420, 2)
        Me.Btn_gm0114.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0114.Name = "Btn_gm0114"
        Me.Btn_gm0114.Size = New System.Drawing.Size(199, 25)
        Me.Btn_gm0114.TabIndex = 5
        Me.Btn_gm0114.Text = "法線平行方向一括コピー"
        Me.Btn_gm0114.UseVisualStyleBackColor = True
        '
        'Btn_gm0110
        '
        Me.Btn_gm0110.Location = New System.Drawing.Point(263, 2)
        Me.Btn_gm0110.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0110.Name = "Btn_gm0110"
        Me.Btn_gm0110.Size = New System.Drawing.Size(40, 25)
        Me.Btn_gm0110.TabIndex = 1
        Me.Btn_gm0110.Text = "<<"
        Me.Btn_gm0110.UseVisualStyleBackColor = True
        '
        'GroupBox57
        '
        Me.GroupBox57.Controls.Add(Me.GroupBox50)
        Me.GroupBox57.Controls.Add(Me.Panel21)
        Me.GroupBox57.Controls.Add(Me.Panel23)
        Me.GroupBox57.Controls.Add(Me.Panel24)
        Me.GroupBox57.Controls.Add(Me.Panel25)
        Me.GroupBox57.Controls.Add(Me.Panel26)
        Me.GroupBox57.Controls.Add(Me.Panel27)
        Me.GroupBox57.Controls.Add(Me.GridofKuiHky2)
        Me.GroupBox57.Location = New System.Drawing.Point(468, 422)
        Me.GroupBox57.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox57.Name = "GroupBox57"
        Me.GroupBox57.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox57.Size = New System.Drawing.Size(453, 104)
        Me.GroupBox57.TabIndex = 8
        Me.GroupBox57.TabStop = False
        Me.GroupBox57.Text = "溶接スリット"
        '
        'GroupBox50
        '
        Me.GroupBox50.Controls.Add(Me.Opt_gm0109)
        Me.GroupBox50.Controls.Add(Me.Opt_gm0108)
        Me.GroupBox50.Location = New System.Drawing.Point(245, 20)
        Me.GroupBox50.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox50.Name = "GroupBox50"
        Me.GroupBox50.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox50.Size = New System.Drawing.Size(202, 75)
        Me.GroupBox50.TabIndex = 1
        Me.GroupBox50.TabStop = False
        Me.GroupBox50.Text = "必要溶接長"
        '
        'Opt_gm0109
        '
        Me.Opt_gm0109.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0109.Location = New System.Drawing.Point(12, 42)
        Me.Opt_gm0109.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0109.Name = "Opt_gm0109"
        Me.Opt_gm0109.Size = New System.Drawing.Size(175, 24)
        Me.Opt_gm0109.TabIndex = 1
        Me.Opt_gm0109.TabStop = True
        Me.Opt_gm0109.Text = "２×スリット長＋スリット幅"
        Me.Opt_gm0109.UseVisualStyleBackColor = True
        '
        'Opt_gm0108
        '
        Me.Opt_gm0108.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0108.Location = New System.Drawing.Point(12, 19)
        Me.Opt_gm0108.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0108.Name = "Opt_gm0108"
        Me.Opt_gm0108.Size = New System.Drawing.Size(175, 24)
        Me.Opt_gm0108.TabIndex = 0
        Me.Opt_gm0108.TabStop = True
        Me.Opt_gm0108.Text = "２×スリット長"
        Me.Opt_gm0108.UseVisualStyleBackColor = True
        '
        'Panel21
        '
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.Label214)
        Me.Panel21.Location = New System.Drawing.Point(178, 17)
        Me.Panel21.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(61, 22)
        Me.Panel21.TabIndex = 158
        '
        'Label214
        '
        Me.Label214.AutoSize = True
        Me.Label214.Location = New System.Drawing.Point(11, 2)
        Me.Label214.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(37, 15)
        Me.Label214.TabIndex = 3
        Me.Label214.Text = "下部"
        '
        'Panel23
        '
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.Label226)
        Me.Panel23.Controls.Add(Me.Label227)
        Me.Panel23.Location = New System.Drawing.Point(4, 78)
        Me.Panel23.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(115, 21)
        Me.Panel23.TabIndex = 156
        '
        'Label226
        '
        Me.Label226.AutoSize = True
        Me.Label226.Location = New System.Drawing.Point(70, 2)
        Me.Label226.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(39, 15)
        Me.Label226.TabIndex = 4
        Me.Label226.Text = "(mm)"
        '
        'Label227
        '
        Me.Label227.AutoSize = True
        Me.Label227.Location = New System.Drawing.Point(5, 2)
        Me.Label227.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(62, 15)
        Me.Label227.TabIndex = 3
        Me.Label227.Text = "スリット幅"
        '
        'Panel24
        '
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.Label228)
        Me.Panel24.Controls.Add(Me.Label229)
        Me.Panel24.Location = New System.Drawing.Point(4, 58)
        Me.Panel24.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(115, 21)
        Me.Panel24.TabIndex = 155
        '
        'Label228
        '
        Me.Label228.AutoSize = True
        Me.Label228.Location = New System.Drawing.Point(70, 2)
        Me.Label228.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(39, 15)
        Me.Label228.TabIndex = 4
        Me.Label228.Text = "(mm)"
        '
        'Label229
        '
        Me.Label229.AutoSize = True
        Me.Label229.Location = New System.Drawing.Point(5, 2)
        Me.Label229.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(62, 15)
        Me.Label229.TabIndex = 3
        Me.Label229.Text = "スリット長"
        '
        'Panel25
        '
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Location = New System.Drawing.Point(4, 17)
        Me.Panel25.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(115, 22)
        Me.Panel25.TabIndex = 154
        '
        'Panel26
        '
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.Label230)
        Me.Panel26.Controls.Add(Me.Label231)
        Me.Panel26.Location = New System.Drawing.Point(4, 38)
        Me.Panel26.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(115, 21)
        Me.Panel26.TabIndex = 153
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.Location = New System.Drawing.Point(77, 2)
        Me.Label230.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(32, 15)
        Me.Label230.TabIndex = 4
        Me.Label230.Text = "(個)"
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.Location = New System.Drawing.Point(5, 2)
        Me.Label231.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(62, 15)
        Me.Label231.TabIndex = 3
        Me.Label231.Text = "スリット数"
        '
        'Panel27
        '
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.Label232)
        Me.Panel27.Location = New System.Drawing.Point(118, 17)
        Me.Panel27.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(61, 22)
        Me.Panel27.TabIndex = 152
        '
        'Label232
        '
        Me.Label232.AutoSize = True
        Me.Label232.Location = New System.Drawing.Point(11, 2)
        Me.Label232.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(37, 15)
        Me.Label232.TabIndex = 3
        Me.Label232.Text = "上部"
        '
        'GridofKuiHky2
        '
        Me.GridofKuiHky2.AEC_Cell_Col_Flg = True
        Me.GridofKuiHky2.AEC_Cell_EditFlg = True
        Me.GridofKuiHky2.AEC_Cell_MAX_Value = 0.0R
        Me.GridofKuiHky2.AEC_Cell_MIN_Value = 0.0R
        Me.GridofKuiHky2.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKuiHky2.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKuiHky2.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKuiHky2.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKuiHky2.AEC_EnterFlg = False
        Me.GridofKuiHky2.AEC_GridName = ""
        Me.GridofKuiHky2.AEC_Gyo_CFlg = False
        Me.GridofKuiHky2.AEC_Gyo_Nmax = 0
        Me.GridofKuiHky2.AEC_HelpMsgCtl = Nothing
        Me.GridofKuiHky2.AEC_HelpMsgFlag = False
        Me.GridofKuiHky2.Aec_Img_Click_Flg = True
        Me.GridofKuiHky2.AEC_Img_Enb_Change = 0
        Me.GridofKuiHky2.AEC_KeyCmdDelFlg = False
        Me.GridofKuiHky2.AEC_LeaveEv_Flg = 0
        Me.GridofKuiHky2.AEC_LineMenuFlag = False
        Me.GridofKuiHky2.AEC_LineNoFlag = False
        Me.GridofKuiHky2.AEC_ReadOnly_Flg = False
        Me.GridofKuiHky2.AEC_RowCount = 0
        Me.GridofKuiHky2.AEC_SelectCellColor_Flg = False
        Me.GridofKuiHky2.AEC_Txt_Enb_Change = 0
        Me.GridofKuiHky2.AllowUserToAddRows = False
        Me.GridofKuiHky2.AllowUserToDeleteRows = False
        Me.GridofKuiHky2.AllowUserToResizeColumns = False
        Me.GridofKuiHky2.AllowUserToResizeRows = False
        Me.GridofKuiHky2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiHky2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofKuiHky2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKuiHky2.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridofKuiHky2.Location = New System.Drawing.Point(118, 38)
        Me.GridofKuiHky2.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKuiHky2.Name = "GridofKuiHky2"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiHky2.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofKuiHky2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKuiHky2.RowTemplate.Height = 18
        Me.GridofKuiHky2.ShowCellToolTips = False
        Me.GridofKuiHky2.Size = New System.Drawing.Size(121, 61)
        Me.GridofKuiHky2.StandardTab = True
        Me.GridofKuiHky2.TabIndex = 0
        '
        'Bt_Help0101
        '
        Me.Bt_Help0101.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help0101.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help0101.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0101.Name = "Bt_Help0101"
        Me.Bt_Help0101.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0101.TabIndex = 20
        Me.Bt_Help0101.Text = "ヘルプ"
        Me.Bt_Help0101.UseVisualStyleBackColor = True
        '
        'GridofKuiHky0
        '
        Me.GridofKuiHky0.AEC_Cell_Col_Flg = True
        Me.GridofKuiHky0.AEC_Cell_EditFlg = True
        Me.GridofKuiHky0.AEC_Cell_MAX_Value = 0.0R
        Me.GridofKuiHky0.AEC_Cell_MIN_Value = 0.0R
        Me.GridofKuiHky0.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKuiHky0.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKuiHky0.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKuiHky0.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKuiHky0.AEC_EnterFlg = False
        Me.GridofKuiHky0.AEC_GridName = ""
        Me.GridofKuiHky0.AEC_Gyo_CFlg = False
        Me.GridofKuiHky0.AEC_Gyo_Nmax = 0
        Me.GridofKuiHky0.AEC_HelpMsgCtl = Nothing
        Me.GridofKuiHky0.AEC_HelpMsgFlag = False
        Me.GridofKuiHky0.Aec_Img_Click_Flg = True
        Me.GridofKuiHky0.AEC_Img_Enb_Change = 0
        Me.GridofKuiHky0.AEC_KeyCmdDelFlg = False
        Me.GridofKuiHky0.AEC_LeaveEv_Flg = 0
        Me.GridofKuiHky0.AEC_LineMenuFlag = False
        Me.GridofKuiHky0.AEC_LineNoFlag = False
        Me.GridofKuiHky0.AEC_ReadOnly_Flg = False
        Me.GridofKuiHky0.AEC_RowCount = 0
        Me.GridofKuiHky0.AEC_SelectCellColor_Flg = False
        Me.GridofKuiHky0.AEC_Txt_Enb_Change = 0
        Me.GridofKuiHky0.AllowUserToAddRows = False
        Me.GridofKuiHky0.AllowUserToDeleteRows = False
        Me.GridofKuiHky0.AllowUserToResizeColumns = False
        Me.GridofKuiHky0.AllowUserToResizeRows = False
        Me.GridofKuiHky0.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiHky0.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GridofKuiHky0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKuiHky0.DefaultCellStyle = DataGridViewCellStyle11
        Me.GridofKuiHky0.Location = New System.Drawing.Point(224, 42)
        Me.GridofKuiHky0.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKuiHky0.Name = "GridofKuiHky0"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiHky0.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GridofKuiHky0.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKuiHky0.RowTemplate.Height = 18
        Me.GridofKuiHky0.ShowCellToolTips = False
        Me.GridofKuiHky0.Size = New System.Drawing.Size(705, 368)
        Me.GridofKuiHky0.StandardTab = True
        Me.GridofKuiHky0.TabIndex = 6
        '
        'Tab_P102
        '
        Me.Tab_P102.Controls.Add(Me.Bt_Help0102)
        Me.Tab_P102.Controls.Add(Me.Gpb_gm0103)
        Me.Tab_P102.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P102.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P102.Name = "Tab_P102"
        Me.Tab_P102.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P102.TabIndex = 2
        Me.Tab_P102.Text = "腐食"
        Me.Tab_P102.UseVisualStyleBackColor = True
        '
        'Bt_Help0102
        '
        Me.Bt_Help0102.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help0102.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help0102.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0102.Name = "Bt_Help0102"
        Me.Bt_Help0102.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0102.TabIndex = 1
        Me.Bt_Help0102.Text = "ヘルプ"
        Me.Bt_Help0102.UseVisualStyleBackColor = True
        '
        'Gpb_gm0103
        '
        Me.Gpb_gm0103.Controls.Add(Me.Gpb_gm0104)
        Me.Gpb_gm0103.Controls.Add(Me.Chk_gm0102)
        Me.Gpb_gm0103.Controls.Add(Me.Pnl_gm0104)
        Me.Gpb_gm0103.Controls.Add(Me.Gpb_gm0105)
        Me.Gpb_gm0103.Controls.Add(Me.Chk_gm0101)
        Me.Gpb_gm0103.Controls.Add(Me.Pnl_gm0103)
        Me.Gpb_gm0103.Location = New System.Drawing.Point(33, 34)
        Me.Gpb_gm0103.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0103.Name = "Gpb_gm0103"
        Me.Gpb_gm0103.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0103.Size = New System.Drawing.Size(826, 425)
        Me.Gpb_gm0103.TabIndex = 0
        Me.Gpb_gm0103.TabStop = False
        Me.Gpb_gm0103.Text = "腐食の設定"
        '
        'Gpb_gm0104
        '
        Me.Gpb_gm0104.Controls.Add(Me.Pnl_gm0100)
        Me.Gpb_gm0104.Controls.Add(Me.GridofKuiFsk0)
        Me.Gpb_gm0104.Location = New System.Drawing.Point(435, 150)
        Me.Gpb_gm0104.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0104.Name = "Gpb_gm0104"
        Me.Gpb_gm0104.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0104.Size = New System.Drawing.Size(376, 263)
        Me.Gpb_gm0104.TabIndex = 0
        Me.Gpb_gm0104.TabStop = False
        Me.Gpb_gm0104.Text = "現状"
        '
        'Pnl_gm0100
        '
        Me.Pnl_gm0100.Controls.Add(Me.Label606)
        Me.Pnl_gm0100.Controls.Add(Me.Txt_gm0100)
        Me.Pnl_gm0100.Controls.Add(Me.Txt_gm0102)
        Me.Pnl_gm0100.Controls.Add(Me.Label25)
        Me.Pnl_gm0100.Controls.Add(Me.Label605)
        Me.Pnl_gm0100.Controls.Add(Me.Txt_gm0101)
        Me.Pnl_gm0100.Location = New System.Drawing.Point(12, 171)
        Me.Pnl_gm0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0100.Name = "Pnl_gm0100"
        Me.Pnl_gm0100.Size = New System.Drawing.Size(327, 85)
        Me.Pnl_gm0100.TabIndex = 1
        '
        'Label606
        '
        Me.Label606.AutoSize = True
        Me.Label606.Location = New System.Drawing.Point(12, 60)
        Me.Label606.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label606.Name = "Label606"
        Me.Label606.Size = New System.Drawing.Size(128, 15)
        Me.Label606.TabIndex = 60
        Me.Label606.Text = "施工経過年数（年）"
        '
        'Txt_gm0100
        '
        Me.Txt_gm0100.Location = New System.Drawing.Point(228, 4)
        Me.Txt_gm0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0100.Name = "Txt_gm0100"
        Me.Txt_gm0100.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0100.TabIndex = 0
        Me.Txt_gm0100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0102
        '
        Me.Txt_gm0102.Location = New System.Drawing.Point(228, 56)
        Me.Txt_gm0102.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0102.Name = "Txt_gm0102"
        Me.Txt_gm0102.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0102.TabIndex = 2
        Me.Txt_gm0102.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(12, 8)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(82, 15)
        Me.Label25.TabIndex = 56
        Me.Label25.Text = "電気防食率"
        '
        'Label605
        '
        Me.Label605.AutoSize = True
        Me.Label605.Location = New System.Drawing.Point(12, 34)
        Me.Label605.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label605.Name = "Label605"
        Me.Label605.Size = New System.Drawing.Size(158, 15)
        Me.Label605.TabIndex = 58
        Me.Label605.Text = "電気防食有効年数（年）"
        '
        'Txt_gm0101
        '
        Me.Txt_gm0101.Location = New System.Drawing.Point(228, 30)
        Me.Txt_gm0101.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0101.Name = "Txt_gm0101"
        Me.Txt_gm0101.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0101.TabIndex = 1
        Me.Txt_gm0101.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GridofKuiFsk0
        '
        Me.GridofKuiFsk0.AEC_Cell_Col_Flg = True
        Me.GridofKuiFsk0.AEC_Cell_EditFlg = True
        Me.GridofKuiFsk0.AEC_Cell_MAX_Value = 0.0R
        Me.GridofKuiFsk0.AEC_Cell_MIN_Value = 0.0R
        Me.GridofKuiFsk0.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKuiFsk0.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKuiFsk0.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKuiFsk0.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKuiFsk0.AEC_EnterFlg = False
        Me.GridofKuiFsk0.AEC_GridName = ""
        Me.GridofKuiFsk0.AEC_Gyo_CFlg = False
        Me.GridofKuiFsk0.AEC_Gyo_Nmax = 0
        Me.GridofKuiFsk0.AEC_HelpMsgCtl = Nothing
        Me.GridofKuiFsk0.AEC_HelpMsgFlag = False
        Me.GridofKuiFsk0.Aec_Img_Click_Flg = True
        Me.GridofKuiFsk0.AEC_Img_Enb_Change = 0
        Me.GridofKuiFsk0.AEC_KeyCmdDelFlg = False
        Me.GridofKuiFsk0.AEC_LeaveEv_Flg = 0
        Me.GridofKuiFsk0.AEC_LineMenuFlag = False
        Me.GridofKuiFsk0.AEC_LineNoFlag = False
        Me.GridofKuiFsk0.AEC_ReadOnly_Flg = False
        Me.GridofKuiFsk0.AEC_RowCount = 0
        Me.GridofKuiFsk0.AEC_SelectCellColor_Flg = False
        Me.GridofKuiFsk0.AEC_Txt_Enb_Change = 0
        Me.GridofKuiFsk0.AllowUserToAddRows = False
        Me.GridofKuiFsk0.AllowUserToDeleteRows = False
        Me.GridofKuiFsk0.AllowUserToResizeColumns = False
        Me.GridofKuiFsk0.AllowUserToResizeRows = False
        Me.GridofKuiFsk0.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiFsk0.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GridofKuiFsk0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKuiFsk0.DefaultCellStyle = DataGridViewCellStyle14
        Me.GridofKuiFsk0.Location = New System.Drawing.Point(11, 21)
        Me.GridofKuiFsk0.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKuiFsk0.Name = "GridofKuiFsk0"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiFsk0.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.GridofKuiFsk0.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKuiFsk0.RowTemplate.Height = 18
        Me.GridofKuiFsk0.ShowCellToolTips = False
        Me.GridofKuiFsk0.Size = New System.Drawing.Size(278, 145)
        Me.GridofKuiFsk0.StandardTab = True
        Me.GridofKuiFsk0.TabIndex = 4
        '
        'Chk_gm0102
        '
        Me.Chk_gm0102.Location = New System.Drawing.Point(13, 108)
        Me.Chk_gm0102.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0102.Name = "Chk_gm0102"
        Me.Chk_gm0102.Size = New System.Drawing.Size(189, 20)
        Me.Chk_gm0102.TabIndex = 2
        Me.Chk_gm0102.Text = "法線直角方向毎に設定"
        Me.Chk_gm0102.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0102.UseVisualStyleBackColor = True
        '
        'Pnl_gm0104
        '
        Me.Pnl_gm0104.Controls.Add(Me.Cmb_gm0103)
        Me.Pnl_gm0104.Controls.Add(Me.Btn_gm0130)
        Me.Pnl_gm0104.Controls.Add(Me.Btn_gm0134)
        Me.Pnl_gm0104.Controls.Add(Me.Btn_gm0131)
        Me.Pnl_gm0104.Controls.Add(Me.Btn_gm0132)
        Me.Pnl_gm0104.Controls.Add(Me.Btn_gm0135)
        Me.Pnl_gm0104.Controls.Add(Me.Btn_gm0133)
        Me.Pnl_gm0104.Location = New System.Drawing.Point(203, 82)
        Me.Pnl_gm0104.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0104.Name = "Pnl_gm0104"
        Me.Pnl_gm0104.Size = New System.Drawing.Size(588, 55)
        Me.Pnl_gm0104.TabIndex = 3
        '
        'Cmb_gm0103
        '
        Me.Cmb_gm0103.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0103.FormattingEnabled = True
        Me.Cmb_gm0103.Location = New System.Drawing.Point(3, 2)
        Me.Cmb_gm0103.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0103.Name = "Cmb_gm0103"
        Me.Cmb_gm0103.Size = New System.Drawing.Size(221, 23)
        Me.Cmb_gm0103.TabIndex = 7
        '
        'Btn_gm0130
        '
        Me.Btn_gm0130.Location = New System.Drawing.Point(1, 29)
        Me.Btn_gm0130.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0130.Name = "Btn_gm0130"
        Me.Btn_gm0130.Size = New System.Drawing.Size(57, 25)
        Me.Btn_gm0130.TabIndex = 8
        Me.Btn_gm0130.Text = "<<"
        Me.Btn_gm0130.UseVisualStyleBackColor = True
        '
        'Btn_gm0134
        '
        Me.Btn_gm0134.Location = New System.Drawing.Point(227, 29)
        Me.Btn_gm0134.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0134.Name = "Btn_gm0134"
        Me.Btn_gm0134.Size = New System.Drawing.Size(255, 25)
        Me.Btn_gm0134.TabIndex = 12
        Me.Btn_gm0134.Text = "現状 法線直角方向一括コピー"
        Me.Btn_gm0134.UseVisualStyleBackColor = True
        '
        'Btn_gm0131
        '
        Me.Btn_gm0131.Location = New System.Drawing.Point(57, 29)
        Me.Btn_gm0131.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0131.Name = "Btn_gm0131"
        Me.Btn_gm0131.Size = New System.Drawing.Size(57, 25)
        Me.Btn_gm0131.TabIndex = 9
        Me.Btn_gm0131.Text = "<"
        Me.Btn_gm0131.UseVisualStyleBackColor = True
        '
        'Btn_gm0132
        '
        Me.Btn_gm0132.Location = New System.Drawing.Point(113, 29)
        Me.Btn_gm0132.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0132.Name = "Btn_gm0132"
        Me.Btn_gm0132.Size = New System.Drawing.Size(57, 25)
        Me.Btn_gm0132.TabIndex = 10
        Me.Btn_gm0132.Text = ">"
        Me.Btn_gm0132.UseVisualStyleBackColor = True
        '
        'Btn_gm0135
        '
        Me.Btn_gm0135.Location = New System.Drawing.Point(227, 2)
        Me.Btn_gm0135.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0135.Name = "Btn_gm0135"
        Me.Btn_gm0135.Size = New System.Drawing.Size(255, 25)
        Me.Btn_gm0135.TabIndex = 12
        Me.Btn_gm0135.Text = "耐用期間 法線直角方向一括コピー"
        Me.Btn_gm0135.UseVisualStyleBackColor = True
        '
        'Btn_gm0133
        '
        Me.Btn_gm0133.Location = New System.Drawing.Point(169, 29)
        Me.Btn_gm0133.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0133.Name = "Btn_gm0133"
        Me.Btn_gm0133.Size = New System.Drawing.Size(57, 25)
        Me.Btn_gm0133.TabIndex = 11
        Me.Btn_gm0133.Text = ">>"
        Me.Btn_gm0133.UseVisualStyleBackColor = True
        '
        'Gpb_gm0105
        '
        Me.Gpb_gm0105.Controls.Add(Me.Pnl_gm0101)
        Me.Gpb_gm0105.Controls.Add(Me.GridofKuiFsk1)
        Me.Gpb_gm0105.Location = New System.Drawing.Point(8, 150)
        Me.Gpb_gm0105.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0105.Name = "Gpb_gm0105"
        Me.Gpb_gm0105.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0105.Size = New System.Drawing.Size(376, 263)
        Me.Gpb_gm0105.TabIndex = 0
        Me.Gpb_gm0105.TabStop = False
        Me.Gpb_gm0105.Text = "耐用期間"
        '
        'Pnl_gm0101
        '
        Me.Pnl_gm0101.Controls.Add(Me.Label607)
        Me.Pnl_gm0101.Controls.Add(Me.Txt_gm0103)
        Me.Pnl_gm0101.Controls.Add(Me.Txt_gm0105)
        Me.Pnl_gm0101.Controls.Add(Me.Label609)
        Me.Pnl_gm0101.Controls.Add(Me.Label608)
        Me.Pnl_gm0101.Controls.Add(Me.Txt_gm0104)
        Me.Pnl_gm0101.Location = New System.Drawing.Point(12, 171)
        Me.Pnl_gm0101.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0101.Name = "Pnl_gm0101"
        Me.Pnl_gm0101.Size = New System.Drawing.Size(327, 85)
        Me.Pnl_gm0101.TabIndex = 1
        '
        'Label607
        '
        Me.Label607.AutoSize = True
        Me.Label607.Location = New System.Drawing.Point(12, 60)
        Me.Label607.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label607.Name = "Label607"
        Me.Label607.Size = New System.Drawing.Size(98, 15)
        Me.Label607.TabIndex = 66
        Me.Label607.Text = "耐用年数（年）"
        '
        'Txt_gm0103
        '
        Me.Txt_gm0103.Location = New System.Drawing.Point(228, 4)
        Me.Txt_gm0103.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0103.Name = "Txt_gm0103"
        Me.Txt_gm0103.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0103.TabIndex = 0
        Me.Txt_gm0103.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0105
        '
        Me.Txt_gm0105.Location = New System.Drawing.Point(228, 56)
        Me.Txt_gm0105.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0105.Name = "Txt_gm0105"
        Me.Txt_gm0105.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0105.TabIndex = 2
        Me.Txt_gm0105.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label609
        '
        Me.Label609.AutoSize = True
        Me.Label609.Location = New System.Drawing.Point(12, 8)
        Me.Label609.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label609.Name = "Label609"
        Me.Label609.Size = New System.Drawing.Size(82, 15)
        Me.Label609.TabIndex = 62
        Me.Label609.Text = "電気防食率"
        '
        'Label608
        '
        Me.Label608.AutoSize = True
        Me.Label608.Location = New System.Drawing.Point(12, 34)
        Me.Label608.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label608.Name = "Label608"
        Me.Label608.Size = New System.Drawing.Size(158, 15)
        Me.Label608.TabIndex = 64
        Me.Label608.Text = "電気防食有効年数（年）"
        '
        'Txt_gm0104
        '
        Me.Txt_gm0104.Location = New System.Drawing.Point(228, 30)
        Me.Txt_gm0104.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0104.Name = "Txt_gm0104"
        Me.Txt_gm0104.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0104.TabIndex = 1
        Me.Txt_gm0104.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GridofKuiFsk1
        '
        Me.GridofKuiFsk1.AEC_Cell_Col_Flg = True
        Me.GridofKuiFsk1.AEC_Cell_EditFlg = True
        Me.GridofKuiFsk1.AEC_Cell_MAX_Value = 0.0R
        Me.GridofKuiFsk1.AEC_Cell_MIN_Value = 0.0R
        Me.GridofKuiFsk1.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKuiFsk1.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKuiFsk1.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKuiFsk1.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKuiFsk1.AEC_EnterFlg = False
        Me.GridofKuiFsk1.AEC_GridName = ""
        Me.GridofKuiFsk1.AEC_Gyo_CFlg = False
        Me.GridofKuiFsk1.AEC_Gyo_Nmax = 0
        Me.GridofKuiFsk1.AEC_HelpMsgCtl = Nothing
        Me.GridofKuiFsk1.AEC_HelpMsgFlag = False
        Me.GridofKuiFsk1.Aec_Img_Click_Flg = True
        Me.GridofKuiFsk1.AEC_Img_Enb_Change = 0
        Me.GridofKuiFsk1.AEC_KeyCmdDelFlg = False
        Me.GridofKuiFsk1.AEC_LeaveEv_Flg = 0
        Me.GridofKuiFsk1.AEC_LineMenuFlag = False
        Me.GridofKuiFsk1.AEC_LineNoFlag = False
        Me.GridofKuiFsk1.AEC_ReadOnly_Flg = False
        Me.GridofKuiFsk1.AEC_RowCount = 0
        Me.GridofKuiFsk1.AEC_SelectCellColor_Flg = False
        Me.GridofKuiFsk1.AEC_Txt_Enb_Change = 0
        Me.GridofKuiFsk1.AllowUserToAddRows = False
        Me.GridofKuiFsk1.AllowUserToDeleteRows = False
        Me.GridofKuiFsk1.AllowUserToResizeColumns = False
        Me.GridofKuiFsk1.AllowUserToResizeRows = False
        Me.GridofKuiFsk1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiFsk1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.GridofKuiFsk1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKuiFsk1.DefaultCellStyle = DataGridViewCellStyle17
        Me.GridofKuiFsk1.Location = New System.Drawing.Point(11, 21)
        Me.GridofKuiFsk1.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKuiFsk1.Name = "GridofKuiFsk1"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiFsk1.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.GridofKuiFsk1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKuiFsk1.RowTemplate.Height = 18
        Me.GridofKuiFsk1.ShowCellToolTips = False
        Me.GridofKuiFsk1.Size = New System.Drawing.Size(353, 145)
        Me.GridofKuiFsk1.StandardTab = True
        Me.GridofKuiFsk1.TabIndex = 4
        '
        'Chk_gm0101
        '
        Me.Chk_gm0101.Location = New System.Drawing.Point(13, 42)
        Me.Chk_gm0101.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0101.Name = "Chk_gm0101"
        Me.Chk_gm0101.Size = New System.Drawing.Size(189, 20)
        Me.Chk_gm0101.TabIndex = 0
        Me.Chk_gm0101.Text = "法線平行方向毎に設定"
        Me.Chk_gm0101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0101.UseVisualStyleBackColor = True
        '
        'Pnl_gm0103
        '
        Me.Pnl_gm0103.Controls.Add(Me.Cmb_gm0102)
        Me.Pnl_gm0103.Controls.Add(Me.Btn_gm0123)
        Me.Pnl_gm0103.Controls.Add(Me.Btn_gm0124)
        Me.Pnl_gm0103.Controls.Add(Me.Btn_gm0122)
        Me.Pnl_gm0103.Controls.Add(Me.Btn_gm0125)
        Me.Pnl_gm0103.Controls.Add(Me.Btn_gm0121)
        Me.Pnl_gm0103.Controls.Add(Me.Btn_gm0120)
        Me.Pnl_gm0103.Location = New System.Drawing.Point(203, 18)
        Me.Pnl_gm0103.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0103.Name = "Pnl_gm0103"
        Me.Pnl_gm0103.Size = New System.Drawing.Size(588, 55)
        Me.Pnl_gm0103.TabIndex = 1
        '
        'Cmb_gm0102
        '
        Me.Cmb_gm0102.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0102.FormattingEnabled = True
        Me.Cmb_gm0102.Location = New System.Drawing.Point(3, 2)
        Me.Cmb_gm0102.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0102.Name = "Cmb_gm0102"
        Me.Cmb_gm0102.Size = New System.Drawing.Size(221, 23)
        Me.Cmb_gm0102.TabIndex = 0
        '
        'Btn_gm0123
        '
        Me.Btn_gm0123.Location = New System.Drawing.Point(169, 29)
        Me.Btn_gm0123.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0123.Name = "Btn_gm0123"
        Me.Btn_gm0123.Size = New System.Drawing.Size(57, 25)
        Me.Btn_gm0123.TabIndex = 4
        Me.Btn_gm0123.Text = ">>"
        Me.Btn_gm0123.UseVisualStyleBackColor = True
        '
        'Btn_gm0124
        '
        Me.Btn_gm0124.Location = New System.Drawing.Point(227, 29)
        Me.Btn_gm0124.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0124.Name = "Btn_gm0124"
        Me.Btn_gm0124.Size = New System.Drawing.Size(255, 25)
        Me.Btn_gm0124.TabIndex = 5
        Me.Btn_gm0124.Text = "現状 法線平行方向一括コピー"
        Me.Btn_gm0124.UseVisualStyleBackColor = True
        '
        'Btn_gm0122
        '
        Me.Btn_gm0122.Location = New System.Drawing.Point(113, 29)
        Me.Btn_gm0122.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0122.Name = "Btn_gm0122"
        Me.Btn_gm0122.Size = New System.Drawing.Size(57, 25)
        Me.Btn_gm0122.TabIndex = 3
        Me.Btn_gm0122.Text = ">"
        Me.Btn_gm0122.UseVisualStyleBackColor = True
        '
        'Btn_gm0125
        '
        Me.Btn_gm0125.Location = New System.Drawing.Point(227, 2)
        Me.Btn_gm0125.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0125.Name = "Btn_gm0125"
        Me.Btn_gm0125.Size = New System.Drawing.Size(255, 25)
        Me.Btn_gm0125.TabIndex = 5
        Me.Btn_gm0125.Text = "耐用期間 法線平行方向一括コピー"
        Me.Btn_gm0125.UseVisualStyleBackColor = True
        '
        'Btn_gm0121
        '
        Me.Btn_gm0121.Location = New System.Drawing.Point(57, 29)
        Me.Btn_gm0121.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0121.Name = "Btn_gm0121"
        Me.Btn_gm0121.Size = New System.Drawing.Size(57, 25)
        Me.Btn_gm0121.TabIndex = 2
        Me.Btn_gm0121.Text = "<"
        Me.Btn_gm0121.UseVisualStyleBackColor = True
        '
        'Btn_gm0120
        '
        Me.Btn_gm0120.Location = New System.Drawing.Point(1, 29)
        Me.Btn_gm0120.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0120.Name = "Btn_gm0120"
        Me.Btn_gm0120.Size = New System.Drawing.Size(57, 25)
        Me.Btn_gm0120.TabIndex = 1
        Me.Btn_gm0120.Text = "<<"
        Me.Btn_gm0120.UseVisualStyleBackColor = True
        '
        'FrmM_KuiSun
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1067, 862)
        Me.Controls.Add(Me.Tab_C001)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmM_KuiSun"
        Me.Text = "FrmM_KuiSun"
        Me.Tab_C001.ResumeLayout(False)
        Me.Tab_P100.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Gpb_gm0102.ResumeLayout(False)
        Me.Gpb_gm0106.ResumeLayout(False)
        Me.Gpb_gm0106.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Gpb_gm0100.ResumeLayout(False)
        Me.Gpb_gm0101.ResumeLayout(False)
        Me.Pnl_gm0102.ResumeLayout(False)
        Me.Panel392.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel382.ResumeLayout(False)
        Me.Panel382.PerformLayout()
        Me.Panel389.ResumeLayout(False)
        Me.Panel389.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel390.ResumeLayout(False)
        Me.Panel390.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel290.ResumeLayout(False)
        Me.Panel290.PerformLayout()
        Me.Panel292.ResumeLayout(False)
        Me.Panel292.PerformLayout()
        Me.Panel311.ResumeLayout(False)
        Me.Panel311.PerformLayout()
        Me.Panel312.ResumeLayout(False)
        Me.Panel312.PerformLayout()
        Me.Panel391.ResumeLayout(False)
        Me.Panel391.PerformLayout()
        Me.Panel338.ResumeLayout(False)
        Me.Panel338.PerformLayout()
        Me.Panel340.ResumeLayout(False)
        Me.Panel340.PerformLayout()
        Me.Panel359.ResumeLayout(False)
        Me.Panel359.PerformLayout()
        Me.Panel360.ResumeLayout(False)
        Me.Panel360.PerformLayout()
        CType(Me.GridofKuiSun, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_P101.ResumeLayout(False)
        Me.Panel409.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel38.ResumeLayout(False)
        Me.Panel38.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel410.ResumeLayout(False)
        Me.Panel410.PerformLayout()
        Me.Panel411.ResumeLayout(False)
        Me.Panel411.PerformLayout()
        Me.Panel413.ResumeLayout(False)
        Me.Panel413.PerformLayout()
        Me.Panel414.ResumeLayout(False)
        Me.Panel414.PerformLayout()
        Me.Panel415.ResumeLayout(False)
        Me.Panel415.PerformLayout()
        Me.Panel416.ResumeLayout(False)
        Me.Panel416.PerformLayout()
        Me.Panel420.ResumeLayout(False)
        Me.Panel420.PerformLayout()
        Me.Panel421.ResumeLayout(False)
        Me.Panel421.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        CType(Me.GridofKuiHky1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_gm0110.ResumeLayout(False)
        Me.GroupBox57.ResumeLayout(False)
        Me.GroupBox50.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        CType(Me.GridofKuiHky2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofKuiHky0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_P102.ResumeLayout(False)
        Me.Gpb_gm0103.ResumeLayout(False)
        Me.Gpb_gm0104.ResumeLayout(False)
        Me.Pnl_gm0100.ResumeLayout(False)
        Me.Pnl_gm0100.PerformLayout()
        CType(Me.GridofKuiFsk0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_gm0104.ResumeLayout(False)
        Me.Gpb_gm0105.ResumeLayout(False)
        Me.Pnl_gm0101.ResumeLayout(False)
        Me.Pnl_gm0101.PerformLayout()
        CType(Me.GridofKuiFsk1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_gm0103.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
