Partial Class FrmM_GnkJkn
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Tab_C008 = New System.Windows.Forms.TabControl()
        Me.Tab_P800 = New System.Windows.Forms.TabPage()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Txt_gm0847 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0836 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0837 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0801 = New System.Windows.Forms.GroupBox()
        Me.Lbl_gm0821 = New System.Windows.Forms.Label()
        Me.Txt_gm0835 = New System.Windows.Forms.TextBox()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.Txt_gm0834 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0833 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0832 = New System.Windows.Forms.TextBox()
        Me.Label194 = New System.Windows.Forms.Label()
        Me.Lbl_gm0822 = New System.Windows.Forms.Label()
        Me.Txt_gm0831 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0820 = New System.Windows.Forms.Label()
        Me.Txt_gm0830 = New System.Windows.Forms.TextBox()
        Me.Bt_Help0800 = New System.Windows.Forms.Button()
        Me.Gpb_gm0803 = New System.Windows.Forms.GroupBox()
        Me.Lbl_gm0806 = New System.Windows.Forms.Label()
        Me.Txt_gm0841 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0840 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0805 = New System.Windows.Forms.Label()
        Me.Lbl_gm0804 = New System.Windows.Forms.Label()
        Me.Txt_gm0839 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0803 = New System.Windows.Forms.Label()
        Me.Txt_gm0838 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0800 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm0801 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0801 = New System.Windows.Forms.Label()
        Me.Txt_gm0802 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0805 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0808 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0811 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0826 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0814 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0823 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0817 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0820 = New System.Windows.Forms.TextBox()
        Me.Pnl_gm0800 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0800 = New System.Windows.Forms.Label()
        Me.Txt_gm0800 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0801 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0803 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0804 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0825 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0806 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0824 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0807 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0809 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0822 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0810 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0821 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0812 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0813 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0819 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0815 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0818 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0816 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0818 = New System.Windows.Forms.Label()
        Me.Lbl_gm0817 = New System.Windows.Forms.Label()
        Me.Lbl_gm0816 = New System.Windows.Forms.Label()
        Me.Lbl_gm0815 = New System.Windows.Forms.Label()
        Me.Lbl_gm0814 = New System.Windows.Forms.Label()
        Me.Lbl_gm0813 = New System.Windows.Forms.Label()
        Me.Lbl_gm0812 = New System.Windows.Forms.Label()
        Me.Lbl_gm0811 = New System.Windows.Forms.Label()
        Me.Lbl_gm0810 = New System.Windows.Forms.Label()
        Me.Gpb_gm0802 = New System.Windows.Forms.GroupBox()
        Me.Lbl_gm0826 = New System.Windows.Forms.Label()
        Me.Txt_gm0846 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0825 = New System.Windows.Forms.Label()
        Me.Txt_gm0845 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0802 = New System.Windows.Forms.Label()
        Me.Txt_gm0844 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0824 = New System.Windows.Forms.Label()
        Me.Txt_gm0843 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0823 = New System.Windows.Forms.Label()
        Me.Txt_gm0842 = New System.Windows.Forms.TextBox()
        Me.Tab_P801 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm0810 = New System.Windows.Forms.GroupBox()
        Me.Label582 = New System.Windows.Forms.Label()
        Me.Gpb_gm0811 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0801 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0800 = New System.Windows.Forms.RadioButton()
        Me.Label581 = New System.Windows.Forms.Label()
        Me.Txt_gm0853 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0851 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0852 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0850 = New System.Windows.Forms.TextBox()
        Me.Label579 = New System.Windows.Forms.Label()
        Me.Label577 = New System.Windows.Forms.Label()
        Me.Label578 = New System.Windows.Forms.Label()
        Me.Label580 = New System.Windows.Forms.Label()
        Me.Bt_Help0801 = New System.Windows.Forms.Button()
        Me.Gpb_gm0820 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0854 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0823 = New System.Windows.Forms.GroupBox()
        Me.Label590 = New System.Windows.Forms.Label()
        Me.Label557 = New System.Windows.Forms.Label()
        Me.Label558 = New System.Windows.Forms.Label()
        Me.Txt_gm0866 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0826 = New System.Windows.Forms.GroupBox()
        Me.Label589 = New System.Windows.Forms.Label()
        Me.Label559 = New System.Windows.Forms.Label()
        Me.Label560 = New System.Windows.Forms.Label()
        Me.Label561 = New System.Windows.Forms.Label()
        Me.Txt_gm0865 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0864 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0863 = New System.Windows.Forms.TextBox()
        Me.Opt_gm0809 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0808 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0825 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0807 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0806 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0824 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0805 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0804 = New System.Windows.Forms.RadioButton()
        Me.Label562 = New System.Windows.Forms.Label()
        Me.Txt_gm0862 = New System.Windows.Forms.TextBox()
        Me.Label563 = New System.Windows.Forms.Label()
        Me.Txt_gm0861 = New System.Windows.Forms.TextBox()
        Me.Label564 = New System.Windows.Forms.Label()
        Me.Txt_gm0860 = New System.Windows.Forms.TextBox()
        Me.Label565 = New System.Windows.Forms.Label()
        Me.Label576 = New System.Windows.Forms.Label()
        Me.Gpb_gm0822 = New System.Windows.Forms.GroupBox()
        Me.Label588 = New System.Windows.Forms.Label()
        Me.Label587 = New System.Windows.Forms.Label()
        Me.Label586 = New System.Windows.Forms.Label()
        Me.Label585 = New System.Windows.Forms.Label()
        Me.Label584 = New System.Windows.Forms.Label()
        Me.Label583 = New System.Windows.Forms.Label()
        Me.Label566 = New System.Windows.Forms.Label()
        Me.Label567 = New System.Windows.Forms.Label()
        Me.Label568 = New System.Windows.Forms.Label()
        Me.Label569 = New System.Windows.Forms.Label()
        Me.Txt_gm0855 = New System.Windows.Forms.TextBox()
        Me.Label570 = New System.Windows.Forms.Label()
        Me.Label571 = New System.Windows.Forms.Label()
        Me.Txt_gm0859 = New System.Windows.Forms.TextBox()
        Me.Label572 = New System.Windows.Forms.Label()
        Me.Label573 = New System.Windows.Forms.Label()
        Me.Label574 = New System.Windows.Forms.Label()
        Me.Label575 = New System.Windows.Forms.Label()
        Me.Txt_gm0856 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0857 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0858 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0821 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0803 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0802 = New System.Windows.Forms.RadioButton()
        Me.Tab_C008.SuspendLayout()
        Me.Tab_P800.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.Gpb_gm0801.SuspendLayout()
        Me.Gpb_gm0803.SuspendLayout()
        Me.Gpb_gm0800.SuspendLayout()
        Me.Pnl_gm0801.SuspendLayout()
        Me.Pnl_gm0800.SuspendLayout()
        Me.Gpb_gm0802.SuspendLayout()
        Me.Tab_P801.SuspendLayout()
        Me.Gpb_gm0810.SuspendLayout()
        Me.Gpb_gm0811.SuspendLayout()
        Me.Gpb_gm0820.SuspendLayout()
        Me.Gpb_gm0823.SuspendLayout()
        Me.Gpb_gm0826.SuspendLayout()
        Me.Gpb_gm0825.SuspendLayout()
        Me.Gpb_gm0824.SuspendLayout()
        Me.Gpb_gm0822.SuspendLayout()
        Me.Gpb_gm0821.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C008
        '
        Me.Tab_C008.Controls.Add(Me.Tab_P800)
        Me.Tab_C008.Controls.Add(Me.Tab_P801)
        Me.Tab_C008.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C008.Location = New System.Drawing.Point(23, 29)
        Me.Tab_C008.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C008.Name = "Tab_C008"
        Me.Tab_C008.SelectedIndex = 0
        Me.Tab_C008.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C008.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C008.TabIndex = 17
        '
        'Tab_P800
        '
        Me.Tab_P800.Controls.Add(Me.GroupBox19)
        Me.Tab_P800.Controls.Add(Me.Gpb_gm0801)
        Me.Tab_P800.Controls.Add(Me.Bt_Help0800)
        Me.Tab_P800.Controls.Add(Me.Gpb_gm0803)
        Me.Tab_P800.Controls.Add(Me.Gpb_gm0800)
        Me.Tab_P800.Controls.Add(Me.Gpb_gm0802)
        Me.Tab_P800.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P800.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P800.Name = "Tab_P800"
        Me.Tab_P800.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P800.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P800.TabIndex = 0
        Me.Tab_P800.Text = "部分係数"
        Me.Tab_P800.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Label187)
        Me.GroupBox19.Controls.Add(Me.Label182)
        Me.GroupBox19.Controls.Add(Me.Label181)
        Me.GroupBox19.Controls.Add(Me.Label152)
        Me.GroupBox19.Controls.Add(Me.Label151)
        Me.GroupBox19.Controls.Add(Me.Label183)
        Me.GroupBox19.Controls.Add(Me.Txt_gm0847)
        Me.GroupBox19.Controls.Add(Me.Txt_gm0836)
        Me.GroupBox19.Controls.Add(Me.Txt_gm0837)
        Me.GroupBox19.Location = New System.Drawing.Point(505, 354)
        Me.GroupBox19.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox19.Size = New System.Drawing.Size(316, 98)
        Me.GroupBox19.TabIndex = 4
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "スタッド"
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Location = New System.Drawing.Point(172, 71)
        Me.Label187.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(33, 15)
        Me.Label187.TabIndex = 38
        Me.Label187.Text = "γm"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(172, 46)
        Me.Label182.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(29, 15)
        Me.Label182.TabIndex = 37
        Me.Label182.Text = "γb"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(172, 21)
        Me.Label181.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(29, 15)
        Me.Label181.TabIndex = 36
        Me.Label181.Text = "γa"
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(16, 69)
        Me.Label152.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(67, 15)
        Me.Label152.TabIndex = 35
        Me.Label152.Text = "材料係数"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(16, 21)
        Me.Label151.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(97, 15)
        Me.Label151.TabIndex = 34
        Me.Label151.Text = "構造解析係数"
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(16, 45)
        Me.Label183.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(67, 15)
        Me.Label183.TabIndex = 31
        Me.Label183.Text = "部材係数"
        '
        'Txt_gm0847
        '
        Me.Txt_gm0847.Location = New System.Drawing.Point(212, 16)
        Me.Txt_gm0847.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0847.Name = "Txt_gm0847"
        Me.Txt_gm0847.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0847.TabIndex = 0
        Me.Txt_gm0847.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0836
        '
        Me.Txt_gm0836.Location = New System.Drawing.Point(212, 41)
        Me.Txt_gm0836.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0836.Name = "Txt_gm0836"
        Me.Txt_gm0836.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0836.TabIndex = 1
        Me.Txt_gm0836.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0837
        '
        Me.Txt_gm0837.Location = New System.Drawing.Point(212, 66)
        Me.Txt_gm0837.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0837.Name = "Txt_gm0837"
        Me.Txt_gm0837.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0837.TabIndex = 2
        Me.Txt_gm0837.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0801
        '
        Me.Gpb_gm0801.Controls.Add(Me.Lbl_gm0821)
        Me.Gpb_gm0801.Controls.Add(Me.Txt_gm0835)
        Me.Gpb_gm0801.Controls.Add(Me.Label197)
        Me.Gpb_gm0801.Controls.Add(Me.Txt_gm0834)
        Me.Gpb_gm0801.Controls.Add(Me.Txt_gm0833)
        Me.Gpb_gm0801.Controls.Add(Me.Txt_gm0832)
        Me.Gpb_gm0801.Controls.Add(Me.Label194)
        Me.Gpb_gm0801.Controls.Add(Me.Lbl_gm0822)
        Me.Gpb_gm0801.Controls.Add(Me.Txt_gm0831)
        Me.Gpb_gm0801.Controls.Add(Me.Lbl_gm0820)
        Me.Gpb_gm0801.Controls.Add(Me.Txt_gm0830)
        Me.Gpb_gm0801.Location = New System.Drawing.Point(505, 42)
        Me.Gpb_gm0801.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0801.Name = "Gpb_gm0801"
        Me.Gpb_gm0801.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0801.Size = New System.Drawing.Size(409, 89)
        Me.Gpb_gm0801.TabIndex = 1
        Me.Gpb_gm0801.TabStop = False
        Me.Gpb_gm0801.Text = "部材係数 γb"
        '
        'Lbl_gm0821
        '
        Me.Lbl_gm0821.AutoSize = True
        Me.Lbl_gm0821.Location = New System.Drawing.Point(219, 13)
        Me.Lbl_gm0821.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0821.Name = "Lbl_gm0821"
        Me.Lbl_gm0821.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_gm0821.TabIndex = 32
        Me.Lbl_gm0821.Text = "変動状態"
        '
        'Txt_gm0835
        '
        Me.Txt_gm0835.Location = New System.Drawing.Point(296, 56)
        Me.Txt_gm0835.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0835.Name = "Txt_gm0835"
        Me.Txt_gm0835.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0835.TabIndex = 5
        Me.Txt_gm0835.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Location = New System.Drawing.Point(16, 59)
        Me.Label197.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(77, 15)
        Me.Label197.TabIndex = 27
        Me.Label197.Text = "せん断耐力"
        '
        'Txt_gm0834
        '
        Me.Txt_gm0834.Location = New System.Drawing.Point(212, 56)
        Me.Txt_gm0834.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0834.Name = "Txt_gm0834"
        Me.Txt_gm0834.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0834.TabIndex = 4
        Me.Txt_gm0834.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0833
        '
        Me.Txt_gm0833.Location = New System.Drawing.Point(128, 56)
        Me.Txt_gm0833.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0833.Name = "Txt_gm0833"
        Me.Txt_gm0833.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0833.TabIndex = 3
        Me.Txt_gm0833.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0832
        '
        Me.Txt_gm0832.Location = New System.Drawing.Point(296, 31)
        Me.Txt_gm0832.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0832.Name = "Txt_gm0832"
        Me.Txt_gm0832.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0832.TabIndex = 2
        Me.Txt_gm0832.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Location = New System.Drawing.Point(16, 35)
        Me.Label194.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(64, 15)
        Me.Label194.TabIndex = 23
        Me.Label194.Text = "曲げ耐力"
        '
        'Lbl_gm0822
        '
        Me.Lbl_gm0822.Location = New System.Drawing.Point(304, 14)
        Me.Lbl_gm0822.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0822.Name = "Lbl_gm0822"
        Me.Lbl_gm0822.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_gm0822.TabIndex = 22
        Me.Lbl_gm0822.Text = "使用限界"
        Me.Lbl_gm0822.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt_gm0831
        '
        Me.Txt_gm0831.Location = New System.Drawing.Point(212, 31)
        Me.Txt_gm0831.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0831.Name = "Txt_gm0831"
        Me.Txt_gm0831.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0831.TabIndex = 1
        Me.Txt_gm0831.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0820
        '
        Me.Lbl_gm0820.AutoSize = True
        Me.Lbl_gm0820.Location = New System.Drawing.Point(137, 13)
        Me.Lbl_gm0820.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0820.Name = "Lbl_gm0820"
        Me.Lbl_gm0820.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_gm0820.TabIndex = 20
        Me.Lbl_gm0820.Text = "永続状態"
        '
        'Txt_gm0830
        '
        Me.Txt_gm0830.Location = New System.Drawing.Point(128, 31)
        Me.Txt_gm0830.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0830.Name = "Txt_gm0830"
        Me.Txt_gm0830.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0830.TabIndex = 0
        Me.Txt_gm0830.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Bt_Help0800
        '
        Me.Bt_Help0800.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0800.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help0800.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0800.Name = "Bt_Help0800"
        Me.Bt_Help0800.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0800.TabIndex = 20
        Me.Bt_Help0800.Text = "ヘルプ"
        Me.Bt_Help0800.UseVisualStyleBackColor = True
        Me.Bt_Help0800.Visible = True
        '
        'Gpb_gm0803
        '
        Me.Gpb_gm0803.Controls.Add(Me.Lbl_gm0806)
        Me.Gpb_gm0803.Controls.Add(Me.Txt_gm0841)
        Me.Gpb_gm0803.Controls.Add(Me.Txt_gm0840)
        Me.Gpb_gm0803.Controls.Add(Me.Lbl_gm0805)
        Me.Gpb_gm0803.Controls.Add(Me.Lbl_gm0804)
        Me.Gpb_gm0803.Controls.Add(Me.Txt_gm0839)
        Me.Gpb_gm0803.Controls.Add(Me.Lbl_gm0803)
        Me.Gpb_gm0803.Controls.Add(Me.Txt_gm0838)
        Me.Gpb_gm0803.Location = New System.Drawing.Point(505, 251)
        Me.Gpb_gm0803.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0803.Name = "Gpb_gm0803"
        Me.Gpb_gm0803.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0803.Size = New System.Drawing.Size(409, 87)
        Me.Gpb_gm0803.TabIndex = 3
        Me.Gpb_gm0803.TabStop = False
        Me.Gpb_gm0803.Text = "材料係数 γm"
        '
        'Lbl_gm0806
        '
        Me.Lbl_gm0806.AutoSize = True
        Me.Lbl_gm0806.Location = New System.Drawing.Point(16, 59)
        Me.Lbl_gm0806.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0806.Name = "Lbl_gm0806"
        Me.Lbl_gm0806.Size = New System.Drawing.Size(37, 15)
        Me.Lbl_gm0806.TabIndex = 32
        Me.Lbl_gm0806.Text = "鉄筋"
        '
        'Txt_gm0841
        '
        Me.Txt_gm0841.Location = New System.Drawing.Point(212, 56)
        Me.Txt_gm0841.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0841.Name = "Txt_gm0841"
        Me.Txt_gm0841.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0841.TabIndex = 3
        Me.Txt_gm0841.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0840
        '
        Me.Txt_gm0840.Location = New System.Drawing.Point(128, 56)
        Me.Txt_gm0840.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0840.Name = "Txt_gm0840"
        Me.Txt_gm0840.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0840.TabIndex = 2
        Me.Txt_gm0840.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0805
        '
        Me.Lbl_gm0805.AutoSize = True
        Me.Lbl_gm0805.Location = New System.Drawing.Point(16, 35)
        Me.Lbl_gm0805.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0805.Name = "Lbl_gm0805"
        Me.Lbl_gm0805.Size = New System.Drawing.Size(70, 15)
        Me.Lbl_gm0805.TabIndex = 29
        Me.Lbl_gm0805.Text = "コンクリート"
        '
        'Lbl_gm0804
        '
        Me.Lbl_gm0804.Location = New System.Drawing.Point(218, 14)
        Me.Lbl_gm0804.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0804.Name = "Lbl_gm0804"
        Me.Lbl_gm0804.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_gm0804.TabIndex = 28
        Me.Lbl_gm0804.Text = "使用限界"
        Me.Lbl_gm0804.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt_gm0839
        '
        Me.Txt_gm0839.Location = New System.Drawing.Point(212, 31)
        Me.Txt_gm0839.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0839.Name = "Txt_gm0839"
        Me.Txt_gm0839.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0839.TabIndex = 1
        Me.Txt_gm0839.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0803
        '
        Me.Lbl_gm0803.Location = New System.Drawing.Point(134, 14)
        Me.Lbl_gm0803.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0803.Name = "Lbl_gm0803"
        Me.Lbl_gm0803.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_gm0803.TabIndex = 26
        Me.Lbl_gm0803.Text = "終局限界"
        Me.Lbl_gm0803.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt_gm0838
        '
        Me.Txt_gm0838.Location = New System.Drawing.Point(128, 31)
        Me.Txt_gm0838.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0838.Name = "Txt_gm0838"
        Me.Txt_gm0838.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0838.TabIndex = 0
        Me.Txt_gm0838.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0800
        '
        Me.Gpb_gm0800.Controls.Add(Me.Pnl_gm0801)
        Me.Gpb_gm0800.Controls.Add(Me.Pnl_gm0800)
        Me.Gpb_gm0800.Controls.Add(Me.Lbl_gm0818)
        Me.Gpb_gm0800.Controls.Add(Me.Lbl_gm0817)
        Me.Gpb_gm0800.Controls.Add(Me.Lbl_gm0816)
        Me.Gpb_gm0800.Controls.Add(Me.Lbl_gm0815)
        Me.Gpb_gm0800.Controls.Add(Me.Lbl_gm0814)
        Me.Gpb_gm0800.Controls.Add(Me.Lbl_gm0813)
        Me.Gpb_gm0800.Controls.Add(Me.Lbl_gm0812)
        Me.Gpb_gm0800.Controls.Add(Me.Lbl_gm0811)
        Me.Gpb_gm0800.Controls.Add(Me.Lbl_gm0810)
        Me.Gpb_gm0800.Location = New System.Drawing.Point(52, 44)
        Me.Gpb_gm0800.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0800.Name = "Gpb_gm0800"
        Me.Gpb_gm0800.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0800.Size = New System.Drawing.Size(390, 280)
        Me.Gpb_gm0800.TabIndex = 0
        Me.Gpb_gm0800.TabStop = False
        Me.Gpb_gm0800.Text = "荷重係数 γf"
        '
        'Pnl_gm0801
        '
        Me.Pnl_gm0801.Controls.Add(Me.Lbl_gm0801)
        Me.Pnl_gm0801.Controls.Add(Me.Txt_gm0802)
        Me.Pnl_gm0801.Controls.Add(Me.Txt_gm0805)
        Me.Pnl_gm0801.Controls.Add(Me.Txt_gm0808)
        Me.Pnl_gm0801.Controls.Add(Me.Txt_gm0811)
        Me.Pnl_gm0801.Controls.Add(Me.Txt_gm0826)
        Me.Pnl_gm0801.Controls.Add(Me.Txt_gm0814)
        Me.Pnl_gm0801.Controls.Add(Me.Txt_gm0823)
        Me.Pnl_gm0801.Controls.Add(Me.Txt_gm0817)
        Me.Pnl_gm0801.Controls.Add(Me.Txt_gm0820)
        Me.Pnl_gm0801.Location = New System.Drawing.Point(295, 14)
        Me.Pnl_gm0801.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0801.Name = "Pnl_gm0801"
        Me.Pnl_gm0801.Size = New System.Drawing.Size(86, 256)
        Me.Pnl_gm0801.TabIndex = 1
        '
        'Lbl_gm0801
        '
        Me.Lbl_gm0801.Location = New System.Drawing.Point(8, 2)
        Me.Lbl_gm0801.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0801.Name = "Lbl_gm0801"
        Me.Lbl_gm0801.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_gm0801.TabIndex = 16
        Me.Lbl_gm0801.Text = "使用限界"
        Me.Lbl_gm0801.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt_gm0802
        '
        Me.Txt_gm0802.Location = New System.Drawing.Point(2, 21)
        Me.Txt_gm0802.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0802.Name = "Txt_gm0802"
        Me.Txt_gm0802.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0802.TabIndex = 2
        Me.Txt_gm0802.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0805
        '
        Me.Txt_gm0805.Location = New System.Drawing.Point(2, 48)
        Me.Txt_gm0805.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0805.Name = "Txt_gm0805"
        Me.Txt_gm0805.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0805.TabIndex = 5
        Me.Txt_gm0805.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0808
        '
        Me.Txt_gm0808.Location = New System.Drawing.Point(2, 74)
        Me.Txt_gm0808.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0808.Name = "Txt_gm0808"
        Me.Txt_gm0808.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0808.TabIndex = 8
        Me.Txt_gm0808.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0811
        '
        Me.Txt_gm0811.Location = New System.Drawing.Point(2, 100)
        Me.Txt_gm0811.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0811.Name = "Txt_gm0811"
        Me.Txt_gm0811.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0811.TabIndex = 11
        Me.Txt_gm0811.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0826
        '
        Me.Txt_gm0826.Location = New System.Drawing.Point(2, 231)
        Me.Txt_gm0826.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0826.Name = "Txt_gm0826"
        Me.Txt_gm0826.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0826.TabIndex = 26
        Me.Txt_gm0826.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0814
        '
        Me.Txt_gm0814.Location = New System.Drawing.Point(2, 126)
        Me.Txt_gm0814.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0814.Name = "Txt_gm0814"
        Me.Txt_gm0814.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0814.TabIndex = 14
        Me.Txt_gm0814.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0823
        '
        Me.Txt_gm0823.Location = New System.Drawing.Point(2, 205)
        Me.Txt_gm0823.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0823.Name = "Txt_gm0823"
        Me.Txt_gm0823.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0823.TabIndex = 23
        Me.Txt_gm0823.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0817
        '
        Me.Txt_gm0817.Location = New System.Drawing.Point(2, 152)
        Me.Txt_gm0817.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0817.Name = "Txt_gm0817"
        Me.Txt_gm0817.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0817.TabIndex = 17
        Me.Txt_gm0817.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0820
        '
        Me.Txt_gm0820.Location = New System.Drawing.Point(2, 179)
        Me.Txt_gm0820.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0820.Name = "Txt_gm0820"
        Me.Txt_gm0820.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0820.TabIndex = 20
        Me.Txt_gm0820.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Pnl_gm0800
        '
        Me.Pnl_gm0800.Controls.Add(Me.Lbl_gm0800)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0800)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0801)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0803)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0804)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0825)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0806)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0824)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0807)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0809)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0822)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0810)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0821)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0812)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0813)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0819)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0815)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0818)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0816)
        Me.Pnl_gm0800.Location = New System.Drawing.Point(124, 14)
        Me.Pnl_gm0800.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0800.Name = "Pnl_gm0800"
        Me.Pnl_gm0800.Size = New System.Drawing.Size(171, 256)
        Me.Pnl_gm0800.TabIndex = 0
        '
        'Lbl_gm0800
        '
        Me.Lbl_gm0800.Location = New System.Drawing.Point(25, 2)
        Me.Lbl_gm0800.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0800.Name = "Lbl_gm0800"
        Me.Lbl_gm0800.Size = New System.Drawing.Size(132, 15)
        Me.Lbl_gm0800.TabIndex = 14
        Me.Lbl_gm0800.Text = "安全性(断面破壊)"
        Me.Lbl_gm0800.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt_gm0800
        '
        Me.Txt_gm0800.Location = New System.Drawing.Point(3, 21)
        Me.Txt_gm0800.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0800.Name = "Txt_gm0800"
        Me.Txt_gm0800.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0800.TabIndex = 0
        Me.Txt_gm0800.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0801
        '
        Me.Txt_gm0801.Location = New System.Drawing.Point(87, 21)
        Me.Txt_gm0801.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0801.Name = "Txt_gm0801"
        Me.Txt_gm0801.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0801.TabIndex = 1
        Me.Txt_gm0801.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0803
        '
        Me.Txt_gm0803.Location = New System.Drawing.Point(3, 48)
        Me.Txt_gm0803.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0803.Name = "Txt_gm0803"
        Me.Txt_gm0803.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0803.TabIndex = 3
        Me.Txt_gm0803.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0804
        '
        Me.Txt_gm0804.Location = New System.Drawing.Point(87, 48)
        Me.Txt_gm0804.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0804.Name = "Txt_gm0804"
        Me.Txt_gm0804.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0804.TabIndex = 4
        Me.Txt_gm0804.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0825
        '
        Me.Txt_gm0825.Location = New System.Drawing.Point(87, 231)
        Me.Txt_gm0825.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0825.Name = "Txt_gm0825"
        Me.Txt_gm0825.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0825.TabIndex = 25
        Me.Txt_gm0825.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0806
        '
        Me.Txt_gm0806.Location = New System.Drawing.Point(3, 74)
        Me.Txt_gm0806.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0806.Name = "Txt_gm0806"
        Me.Txt_gm0806.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0806.TabIndex = 6
        Me.Txt_gm0806.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0824
        '
        Me.Txt_gm0824.Location = New System.Drawing.Point(3, 231)
        Me.Txt_gm0824.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0824.Name = "Txt_gm0824"
        Me.Txt_gm0824.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0824.TabIndex = 24
        Me.Txt_gm0824.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0807
        '
        Me.Txt_gm0807.Location = New System.Drawing.Point(87, 74)
        Me.Txt_gm0807.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0807.Name = "Txt_gm0807"
        Me.Txt_gm0807.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0807.TabIndex = 7
        Me.Txt_gm0807.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0809
        '
        Me.Txt_gm0809.Location = New System.Drawing.Point(3, 100)
        Me.Txt_gm0809.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0809.Name = "Txt_gm0809"
        Me.Txt_gm0809.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0809.TabIndex = 9
        Me.Txt_gm0809.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0822
        '
        Me.Txt_gm0822.Location = New System.Drawing.Point(87, 205)
        Me.Txt_gm0822.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0822.Name = "Txt_gm0822"
        Me.Txt_gm0822.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0822.TabIndex = 22
        Me.Txt_gm0822.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0810
        '
        Me.Txt_gm0810.Location = New System.Drawing.Point(87, 100)
        Me.Txt_gm0810.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0810.Name = "Txt_gm0810"
        Me.Txt_gm0810.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0810.TabIndex = 10
        Me.Txt_gm0810.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0821
        '
        Me.Txt_gm0821.Location = New System.Drawing.Point(3, 205)
        Me.Txt_gm0821.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0821.Name = "Txt_gm0821"
        Me.Txt_gm0821.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0821.TabIndex = 21
        Me.Txt_gm0821.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0812
        '
        Me.Txt_gm0812.Location = New System.Drawing.Point(3, 126)
        Me.Txt_gm0812.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0812.Name = "Txt_gm0812"
        Me.Txt_gm0812.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0812.TabIndex = 12
        Me.Txt_gm0812.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0813
        '
        Me.Txt_gm0813.Location = New System.Drawing.Point(87, 126)
        Me.Txt_gm0813.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0813.Name = "Txt_gm0813"
        Me.Txt_gm0813.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0813.TabIndex = 13
        Me.Txt_gm0813.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0819
        '
        Me.Txt_gm0819.Location = New System.Drawing.Point(87, 179)
        Me.Txt_gm0819.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0819.Name = "Txt_gm0819"
        Me.Txt_gm0819.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0819.TabIndex = 19
        Me.Txt_gm0819.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0815
        '
        Me.Txt_gm0815.Location = New System.Drawing.Point(3, 152)
        Me.Txt_gm0815.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0815.Name = "Txt_gm0815"
        Me.Txt_gm0815.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0815.TabIndex = 15
        Me.Txt_gm0815.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0818
        '
        Me.Txt_gm0818.Location = New System.Drawing.Point(3, 179)
        Me.Txt_gm0818.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0818.Name = "Txt_gm0818"
        Me.Txt_gm0818.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0818.TabIndex = 18
        Me.Txt_gm0818.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0816
        '
        Me.Txt_gm0816.Location = New System.Drawing.Point(87, 152)
        Me.Txt_gm0816.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0816.Name = "Txt_gm0816"
        Me.Txt_gm0816.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0816.TabIndex = 16
        Me.Txt_gm0816.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0818
        '
        Me.Lbl_gm0818.AutoSize = True
        Me.Lbl_gm0818.Location = New System.Drawing.Point(16, 249)
        Me.Lbl_gm0818.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0818.Name = "Lbl_gm0818"
        Me.Lbl_gm0818.Size = New System.Drawing.Size(97, 15)
        Me.Lbl_gm0818.TabIndex = 52
        Me.Lbl_gm0818.Text = "暴風時作用力"
        '
        'Lbl_gm0817
        '
        Me.Lbl_gm0817.AutoSize = True
        Me.Lbl_gm0817.Location = New System.Drawing.Point(16, 222)
        Me.Lbl_gm0817.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0817.Name = "Lbl_gm0817"
        Me.Lbl_gm0817.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_gm0817.TabIndex = 51
        Me.Lbl_gm0817.Text = "揚圧力"
        '
        'Lbl_gm0816
        '
        Me.Lbl_gm0816.AutoSize = True
        Me.Lbl_gm0816.Location = New System.Drawing.Point(16, 196)
        Me.Lbl_gm0816.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0816.Name = "Lbl_gm0816"
        Me.Lbl_gm0816.Size = New System.Drawing.Size(105, 15)
        Me.Lbl_gm0816.TabIndex = 50
        Me.Lbl_gm0816.Text = "接岸力・牽引力"
        '
        'Lbl_gm0815
        '
        Me.Lbl_gm0815.AutoSize = True
        Me.Lbl_gm0815.Location = New System.Drawing.Point(16, 171)
        Me.Lbl_gm0815.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0815.Name = "Lbl_gm0815"
        Me.Lbl_gm0815.Size = New System.Drawing.Size(91, 15)
        Me.Lbl_gm0815.TabIndex = 49
        Me.Lbl_gm0815.Text = "地震　クレーン"
        '
        'Lbl_gm0814
        '
        Me.Lbl_gm0814.AutoSize = True
        Me.Lbl_gm0814.Location = New System.Drawing.Point(16, 144)
        Me.Lbl_gm0814.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0814.Name = "Lbl_gm0814"
        Me.Lbl_gm0814.Size = New System.Drawing.Size(91, 15)
        Me.Lbl_gm0814.TabIndex = 33
        Me.Lbl_gm0814.Text = "永続　クレーン"
        '
        'Lbl_gm0813
        '
        Me.Lbl_gm0813.AutoSize = True
        Me.Lbl_gm0813.Location = New System.Drawing.Point(16, 118)
        Me.Lbl_gm0813.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0813.Name = "Lbl_gm0813"
        Me.Lbl_gm0813.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_gm0813.TabIndex = 29
        Me.Lbl_gm0813.Text = "地震力"
        '
        'Lbl_gm0812
        '
        Me.Lbl_gm0812.AutoSize = True
        Me.Lbl_gm0812.Location = New System.Drawing.Point(16, 91)
        Me.Lbl_gm0812.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0812.Name = "Lbl_gm0812"
        Me.Lbl_gm0812.Size = New System.Drawing.Size(77, 15)
        Me.Lbl_gm0812.TabIndex = 25
        Me.Lbl_gm0812.Text = "地震　積載"
        '
        'Lbl_gm0811
        '
        Me.Lbl_gm0811.AutoSize = True
        Me.Lbl_gm0811.Location = New System.Drawing.Point(16, 65)
        Me.Lbl_gm0811.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0811.Name = "Lbl_gm0811"
        Me.Lbl_gm0811.Size = New System.Drawing.Size(77, 15)
        Me.Lbl_gm0811.TabIndex = 21
        Me.Lbl_gm0811.Text = "永続　積載"
        '
        'Lbl_gm0810
        '
        Me.Lbl_gm0810.AutoSize = True
        Me.Lbl_gm0810.Location = New System.Drawing.Point(16, 39)
        Me.Lbl_gm0810.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0810.Name = "Lbl_gm0810"
        Me.Lbl_gm0810.Size = New System.Drawing.Size(37, 15)
        Me.Lbl_gm0810.TabIndex = 17
        Me.Lbl_gm0810.Text = "自重"
        '
        'Gpb_gm0802
        '
        Me.Gpb_gm0802.Controls.Add(Me.Lbl_gm0826)
        Me.Gpb_gm0802.Controls.Add(Me.Txt_gm0846)
        Me.Gpb_gm0802.Controls.Add(Me.Lbl_gm0825)
        Me.Gpb_gm0802.Controls.Add(Me.Txt_gm0845)
        Me.Gpb_gm0802.Controls.Add(Me.Lbl_gm0802)
        Me.Gpb_gm0802.Controls.Add(Me.Txt_gm0844)
        Me.Gpb_gm0802.Controls.Add(Me.Lbl_gm0824)
        Me.Gpb_gm0802.Controls.Add(Me.Txt_gm0843)
        Me.Gpb_gm0802.Controls.Add(Me.Lbl_gm0823)
        Me.Gpb_gm0802.Controls.Add(Me.Txt_gm0842)
        Me.Gpb_gm0802.Location = New System.Drawing.Point(505, 141)
        Me.Gpb_gm0802.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0802.Name = "Gpb_gm0802"
        Me.Gpb_gm0802.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0802.Size = New System.Drawing.Size(409, 98)
        Me.Gpb_gm0802.TabIndex = 2
        Me.Gpb_gm0802.TabStop = False
        Me.Gpb_gm0802.Text = "構造物係数 γi"
        '
        'Lbl_gm0826
        '
        Me.Lbl_gm0826.AutoSize = True
        Me.Lbl_gm0826.Location = New System.Drawing.Point(217, 45)
        Me.Lbl_gm0826.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0826.Name = "Lbl_gm0826"
        Me.Lbl_gm0826.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_gm0826.TabIndex = 39
        Me.Lbl_gm0826.Text = "接岸時"
        '
        'Txt_gm0846
        '
        Me.Txt_gm0846.Location = New System.Drawing.Point(296, 66)
        Me.Txt_gm0846.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0846.Name = "Txt_gm0846"
        Me.Txt_gm0846.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0846.TabIndex = 4
        Me.Txt_gm0846.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0825
        '
        Me.Lbl_gm0825.AutoSize = True
        Me.Lbl_gm0825.Location = New System.Drawing.Point(217, 21)
        Me.Lbl_gm0825.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0825.Name = "Lbl_gm0825"
        Me.Lbl_gm0825.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_gm0825.TabIndex = 37
        Me.Lbl_gm0825.Text = "牽引時"
        '
        'Txt_gm0845
        '
        Me.Txt_gm0845.Location = New System.Drawing.Point(296, 41)
        Me.Txt_gm0845.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0845.Name = "Txt_gm0845"
        Me.Txt_gm0845.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0845.TabIndex = 3
        Me.Txt_gm0845.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0802
        '
        Me.Lbl_gm0802.AutoSize = True
        Me.Lbl_gm0802.Location = New System.Drawing.Point(214, 69)
        Me.Lbl_gm0802.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0802.Name = "Lbl_gm0802"
        Me.Lbl_gm0802.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_gm0802.TabIndex = 35
        Me.Lbl_gm0802.Text = "使用限界"
        Me.Lbl_gm0802.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt_gm0844
        '
        Me.Txt_gm0844.Location = New System.Drawing.Point(296, 16)
        Me.Txt_gm0844.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0844.Name = "Txt_gm0844"
        Me.Txt_gm0844.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0844.TabIndex = 2
        Me.Txt_gm0844.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0824
        '
        Me.Lbl_gm0824.AutoSize = True
        Me.Lbl_gm0824.Location = New System.Drawing.Point(16, 45)
        Me.Lbl_gm0824.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0824.Name = "Lbl_gm0824"
        Me.Lbl_gm0824.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_gm0824.TabIndex = 33
        Me.Lbl_gm0824.Text = "変動状態"
        '
        'Txt_gm0843
        '
        Me.Txt_gm0843.Location = New System.Drawing.Point(128, 41)
        Me.Txt_gm0843.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0843.Name = "Txt_gm0843"
        Me.Txt_gm0843.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0843.TabIndex = 1
        Me.Txt_gm0843.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0823
        '
        Me.Lbl_gm0823.AutoSize = True
        Me.Lbl_gm0823.Location = New System.Drawing.Point(16, 21)
        Me.Lbl_gm0823.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0823.Name = "Lbl_gm0823"
        Me.Lbl_gm0823.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_gm0823.TabIndex = 31
        Me.Lbl_gm0823.Text = "永続状態"
        '
        'Txt_gm0842
        '
        Me.Txt_gm0842.Location = New System.Drawing.Point(128, 16)
        Me.Txt_gm0842.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0842.Name = "Txt_gm0842"
        Me.Txt_gm0842.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0842.TabIndex = 0
        Me.Txt_gm0842.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Tab_P801
        '
        Me.Tab_P801.Controls.Add(Me.Gpb_gm0810)
        Me.Tab_P801.Controls.Add(Me.Bt_Help0801)
        Me.Tab_P801.Controls.Add(Me.Gpb_gm0820)
        Me.Tab_P801.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P801.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P801.Name = "Tab_P801"
        Me.Tab_P801.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P801.TabIndex = 1
        Me.Tab_P801.Text = "使用限界"
        Me.Tab_P801.UseVisualStyleBackColor = True
        '
        'Gpb_gm0810
        '
        Me.Gpb_gm0810.Controls.Add(Me.Label582)
        Me.Gpb_gm0810.Controls.Add(Me.Gpb_gm0811)
        Me.Gpb_gm0810.Controls.Add(Me.Label581)
        Me.Gpb_gm0810.Controls.Add(Me.Txt_gm0853)
        Me.Gpb_gm0810.Controls.Add(Me.Txt_gm0851)
        Me.Gpb_gm0810.Controls.Add(Me.Txt_gm0852)
        Me.Gpb_gm0810.Controls.Add(Me.Txt_gm0850)
        Me.Gpb_gm0810.Controls.Add(Me.Label579)
        Me.Gpb_gm0810.Controls.Add(Me.Label577)
        Me.Gpb_gm0810.Controls.Add(Me.Label578)
        Me.Gpb_gm0810.Controls.Add(Me.Label580)
        Me.Gpb_gm0810.Location = New System.Drawing.Point(36, 14)
        Me.Gpb_gm0810.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0810.Name = "Gpb_gm0810"
        Me.Gpb_gm0810.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0810.Size = New System.Drawing.Size(387, 85)
        Me.Gpb_gm0810.TabIndex = 0
        Me.Gpb_gm0810.TabStop = False
        Me.Gpb_gm0810.Text = "使用限界の検討"
        '
        'Label582
        '
        Me.Label582.Location = New System.Drawing.Point(20, 59)
        Me.Label582.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label582.Name = "Label582"
        Me.Label582.Size = New System.Drawing.Size(160, 15)
        Me.Label582.TabIndex = 37
        Me.Label582.Text = "許容ひび割れ幅の係数"
        '
        'Gpb_gm0811
        '
        Me.Gpb_gm0811.Controls.Add(Me.Opt_gm0801)
        Me.Gpb_gm0811.Controls.Add(Me.Opt_gm0800)
        Me.Gpb_gm0811.Location = New System.Drawing.Point(15, 154)
        Me.Gpb_gm0811.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0811.Name = "Gpb_gm0811"
        Me.Gpb_gm0811.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0811.Size = New System.Drawing.Size(180, 71)
        Me.Gpb_gm0811.TabIndex = 0
        Me.Gpb_gm0811.TabStop = False
        Me.Gpb_gm0811.Text = "かぶり"
        '
        'Opt_gm0801
        '
        Me.Opt_gm0801.AutoSize = True
        Me.Opt_gm0801.Location = New System.Drawing.Point(20, 41)
        Me.Opt_gm0801.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0801.Name = "Opt_gm0801"
        Me.Opt_gm0801.Size = New System.Drawing.Size(111, 19)
        Me.Opt_gm0801.TabIndex = 1
        Me.Opt_gm0801.TabStop = True
        Me.Opt_gm0801.Text = "入力値を使用"
        Me.Opt_gm0801.UseVisualStyleBackColor = True
        '
        'Opt_gm0800
        '
        Me.Opt_gm0800.AutoSize = True
        Me.Opt_gm0800.Location = New System.Drawing.Point(20, 18)
        Me.Opt_gm0800.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0800.Name = "Opt_gm0800"
        Me.Opt_gm0800.Size = New System.Drawing.Size(129, 19)
        Me.Opt_gm0800.TabIndex = 0
        Me.Opt_gm0800.TabStop = True
        Me.Opt_gm0800.Text = "最小かぶりを使用"
        Me.Opt_gm0800.UseVisualStyleBackColor = True
        '
        'Label581
        '
        Me.Label581.Location = New System.Drawing.Point(17, 20)
        Me.Label581.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label581.Name = "Label581"
        Me.Label581.Size = New System.Drawing.Size(267, 31)
        Me.Label581.TabIndex = 36
        Me.Label581.Text = "コンクリートの乾燥収縮及びクリープによるひび割れを考慮するための係数"
        '
        'Txt_gm0853
        '
        Me.Txt_gm0853.Location = New System.Drawing.Point(292, 102)
        Me.Txt_gm0853.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0853.Name = "Txt_gm0853"
        Me.Txt_gm0853.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0853.TabIndex = 4
        '
        'Txt_gm0851
        '
        Me.Txt_gm0851.Location = New System.Drawing.Point(292, 50)
        Me.Txt_gm0851.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0851.Name = "Txt_gm0851"
        Me.Txt_gm0851.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0851.TabIndex = 2
        Me.Txt_gm0851.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0852
        '
        Me.Txt_gm0852.Location = New System.Drawing.Point(292, 76)
        Me.Txt_gm0852.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0852.Name = "Txt_gm0852"
        Me.Txt_gm0852.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0852.TabIndex = 3
        Me.Txt_gm0852.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0850
        '
        Me.Txt_gm0850.Location = New System.Drawing.Point(292, 24)
        Me.Txt_gm0850.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0850.Name = "Txt_gm0850"
        Me.Txt_gm0850.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0850.TabIndex = 1
        Me.Txt_gm0850.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label579
        '
        Me.Label579.Location = New System.Drawing.Point(20, 85)
        Me.Label579.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label579.Name = "Label579"
        Me.Label579.Size = New System.Drawing.Size(197, 14)
        Me.Label579.TabIndex = 27
        Me.Label579.Text = "鉄筋応力度増加量の制限値"
        '
        'Label577
        '
        Me.Label577.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label577.Location = New System.Drawing.Point(267, 79)
        Me.Label577.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label577.Name = "Label577"
        Me.Label577.Size = New System.Drawing.Size(8, 10)
        Me.Label577.TabIndex = 28
        Me.Label577.Text = "2"
        '
        'Label578
        '
        Me.Label578.Location = New System.Drawing.Point(20, 111)
        Me.Label578.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label578.Name = "Label578"
        Me.Label578.Size = New System.Drawing.Size(268, 15)
        Me.Label578.TabIndex = 29
        Me.Label578.Text = "変動荷重の頻度の影響を考慮する係数"
        '
        'Label580
        '
        Me.Label580.Location = New System.Drawing.Point(216, 84)
        Me.Label580.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label580.Name = "Label580"
        Me.Label580.Size = New System.Drawing.Size(72, 15)
        Me.Label580.TabIndex = 35
        Me.Label580.Text = "(N/mm  )"
        '
        'Bt_Help0801
        '
        Me.Bt_Help0801.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0801.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help0801.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0801.Name = "Bt_Help0801"
        Me.Bt_Help0801.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0801.TabIndex = 20
        Me.Bt_Help0801.Text = "ヘルプ"
        Me.Bt_Help0801.UseVisualStyleBackColor = True
        Me.Bt_Help0801.Visible = True
        '
        'Gpb_gm0820
        '
        Me.Gpb_gm0820.Controls.Add(Me.Txt_gm0854)
        Me.Gpb_gm0820.Controls.Add(Me.Gpb_gm0823)
        Me.Gpb_gm0820.Controls.Add(Me.Label576)
        Me.Gpb_gm0820.Controls.Add(Me.Gpb_gm0822)
        Me.Gpb_gm0820.Controls.Add(Me.Gpb_gm0821)
        Me.Gpb_gm0820.Location = New System.Drawing.Point(36, 180)
        Me.Gpb_gm0820.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0820.Name = "Gpb_gm0820"
        Me.Gpb_gm0820.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0820.Size = New System.Drawing.Size(917, 338)
        Me.Gpb_gm0820.TabIndex = 1
        Me.Gpb_gm0820.TabStop = False
        Me.Gpb_gm0820.Text = "性能の経時変化に対する検討"
        '
        'Txt_gm0854
        '
        Me.Txt_gm0854.Location = New System.Drawing.Point(307, 60)
        Me.Txt_gm0854.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0854.Name = "Txt_gm0854"
        Me.Txt_gm0854.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0854.TabIndex = 2
        Me.Txt_gm0854.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0823
        '
        Me.Gpb_gm0823.Controls.Add(Me.Label590)
        Me.Gpb_gm0823.Controls.Add(Me.Label557)
        Me.Gpb_gm0823.Controls.Add(Me.Label558)
        Me.Gpb_gm0823.Controls.Add(Me.Txt_gm0866)
        Me.Gpb_gm0823.Controls.Add(Me.Gpb_gm0826)
        Me.Gpb_gm0823.Controls.Add(Me.Gpb_gm0825)
        Me.Gpb_gm0823.Controls.Add(Me.Gpb_gm0824)
        Me.Gpb_gm0823.Controls.Add(Me.Label562)
        Me.Gpb_gm0823.Controls.Add(Me.Txt_gm0862)
        Me.Gpb_gm0823.Controls.Add(Me.Label563)
        Me.Gpb_gm0823.Controls.Add(Me.Txt_gm0861)
        Me.Gpb_gm0823.Controls.Add(Me.Label564)
        Me.Gpb_gm0823.Controls.Add(Me.Txt_gm0860)
        Me.Gpb_gm0823.Controls.Add(Me.Label565)
        Me.Gpb_gm0823.Location = New System.Drawing.Point(419, 16)
        Me.Gpb_gm0823.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0823.Name = "Gpb_gm0823"
        Me.Gpb_gm0823.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0823.Size = New System.Drawing.Size(485, 315)
        Me.Gpb_gm0823.TabIndex = 4
        Me.Gpb_gm0823.TabStop = False
        Me.Gpb_gm0823.Text = "塩化物イオン濃度の侵入による鉄筋腐食"
        '
        'Label590
        '
        Me.Label590.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label590.Location = New System.Drawing.Point(101, 289)
        Me.Label590.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label590.Name = "Label590"
        Me.Label590.Size = New System.Drawing.Size(16, 10)
        Me.Label590.TabIndex = 47
        Me.Label590.Text = "cl"
        '
        'Label557
        '
        Me.Label557.Location = New System.Drawing.Point(128, 279)
        Me.Label557.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label557.Name = "Label557"
        Me.Label557.Size = New System.Drawing.Size(244, 34)
        Me.Label557.TabIndex = 46
        Me.Label557.Text = "鋼材一における塩化物イオン濃度の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "設計用値のばらつきを考慮した安全係数"
        '
        'Label558
        '
        Me.Label558.Location = New System.Drawing.Point(91, 282)
        Me.Label558.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label558.Name = "Label558"
        Me.Label558.Size = New System.Drawing.Size(45, 20)
        Me.Label558.TabIndex = 45
        Me.Label558.Text = "γ  ："
        '
        'Txt_gm0866
        '
        Me.Txt_gm0866.Location = New System.Drawing.Point(375, 284)
        Me.Txt_gm0866.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0866.Name = "Txt_gm0866"
        Me.Txt_gm0866.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0866.TabIndex = 6
        Me.Txt_gm0866.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0826
        '
        Me.Gpb_gm0826.Controls.Add(Me.Label589)
        Me.Gpb_gm0826.Controls.Add(Me.Label559)
        Me.Gpb_gm0826.Controls.Add(Me.Label560)
        Me.Gpb_gm0826.Controls.Add(Me.Label561)
        Me.Gpb_gm0826.Controls.Add(Me.Txt_gm0865)
        Me.Gpb_gm0826.Controls.Add(Me.Txt_gm0864)
        Me.Gpb_gm0826.Controls.Add(Me.Txt_gm0863)
        Me.Gpb_gm0826.Controls.Add(Me.Opt_gm0809)
        Me.Gpb_gm0826.Controls.Add(Me.Opt_gm0808)
        Me.Gpb_gm0826.Location = New System.Drawing.Point(8, 174)
        Me.Gpb_gm0826.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0826.Name = "Gpb_gm0826"
        Me.Gpb_gm0826.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0826.Size = New System.Drawing.Size(469, 101)
        Me.Gpb_gm0826.TabIndex = 5
        Me.Gpb_gm0826.TabStop = False
        Me.Gpb_gm0826.Text = "コンクリートの塩化物イオンに対する拡散係数の特性値"
        '
        'Label589
        '
        Me.Label589.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label589.Location = New System.Drawing.Point(96, 78)
        Me.Label589.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label589.Name = "Label589"
        Me.Label589.Size = New System.Drawing.Size(8, 15)
        Me.Label589.TabIndex = 43
        Me.Label589.Text = "p"
        '
        'Label559
        '
        Me.Label559.Location = New System.Drawing.Point(115, 64)
        Me.Label559.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label559.Name = "Label559"
        Me.Label559.Size = New System.Drawing.Size(244, 34)
        Me.Label559.TabIndex = 42
        Me.Label559.Text = "コンクリートの拡散係数の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "予測値の精度に関する安全係数"
        '
        'Label560
        '
        Me.Label560.Location = New System.Drawing.Point(84, 71)
        Me.Label560.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label560.Name = "Label560"
        Me.Label560.Size = New System.Drawing.Size(45, 20)
        Me.Label560.TabIndex = 41
        Me.Label560.Text = "γ ："
        '
        'Label561
        '
        Me.Label561.Location = New System.Drawing.Point(269, 45)
        Me.Label561.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label561.Name = "Label561"
        Me.Label561.Size = New System.Drawing.Size(95, 20)
        Me.Label561.TabIndex = 39
        Me.Label561.Text = "a：換算係数"
        '
        'Txt_gm0865
        '
        Me.Txt_gm0865.Location = New System.Drawing.Point(367, 69)
        Me.Txt_gm0865.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0865.Name = "Txt_gm0865"
        Me.Txt_gm0865.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0865.TabIndex = 4
        Me.Txt_gm0865.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0864
        '
        Me.Txt_gm0864.Location = New System.Drawing.Point(367, 42)
        Me.Txt_gm0864.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0864.Name = "Txt_gm0864"
        Me.Txt_gm0864.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0864.TabIndex = 3
        Me.Txt_gm0864.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0863
        '
        Me.Txt_gm0863.Location = New System.Drawing.Point(367, 16)
        Me.Txt_gm0863.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0863.Name = "Txt_gm0863"
        Me.Txt_gm0863.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0863.TabIndex = 2
        Me.Txt_gm0863.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Opt_gm0809
        '
        Me.Opt_gm0809.AutoSize = True
        Me.Opt_gm0809.Location = New System.Drawing.Point(20, 42)
        Me.Opt_gm0809.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0809.Name = "Opt_gm0809"
        Me.Opt_gm0809.Size = New System.Drawing.Size(117, 19)
        Me.Opt_gm0809.TabIndex = 1
        Me.Opt_gm0809.TabStop = True
        Me.Opt_gm0809.Text = "係数により計算"
        Me.Opt_gm0809.UseVisualStyleBackColor = True
        '
        'Opt_gm0808
        '
        Me.Opt_gm0808.AutoSize = True
        Me.Opt_gm0808.Location = New System.Drawing.Point(20, 19)
        Me.Opt_gm0808.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0808.Name = "Opt_gm0808"
        Me.Opt_gm0808.Size = New System.Drawing.Size(85, 19)
        Me.Opt_gm0808.TabIndex = 0
        Me.Opt_gm0808.TabStop = True
        Me.Opt_gm0808.Text = "直接入力"
        Me.Opt_gm0808.UseVisualStyleBackColor = True
        '
        'Gpb_gm0825
        '
        Me.Gpb_gm0825.Controls.Add(Me.Opt_gm0807)
        Me.Gpb_gm0825.Controls.Add(Me.Opt_gm0806)
        Me.Gpb_gm0825.Location = New System.Drawing.Point(245, 99)
        Me.Gpb_gm0825.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0825.Name = "Gpb_gm0825"
        Me.Gpb_gm0825.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0825.Size = New System.Drawing.Size(232, 71)
        Me.Gpb_gm0825.TabIndex = 4
        Me.Gpb_gm0825.TabStop = False
        Me.Gpb_gm0825.Text = "使用するコンクリート"
        '
        'Opt_gm0807
        '
        Me.Opt_gm0807.AutoSize = True
        Me.Opt_gm0807.Location = New System.Drawing.Point(19, 42)
        Me.Opt_gm0807.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0807.Name = "Opt_gm0807"
        Me.Opt_gm0807.Size = New System.Drawing.Size(183, 19)
        Me.Opt_gm0807.TabIndex = 1
        Me.Opt_gm0807.TabStop = True
        Me.Opt_gm0807.Text = "高炉セメント・シリカフューム"
        Me.Opt_gm0807.UseVisualStyleBackColor = True
        '
        'Opt_gm0806
        '
        Me.Opt_gm0806.AutoSize = True
        Me.Opt_gm0806.Location = New System.Drawing.Point(20, 19)
        Me.Opt_gm0806.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0806.Name = "Opt_gm0806"
        Me.Opt_gm0806.Size = New System.Drawing.Size(166, 19)
        Me.Opt_gm0806.TabIndex = 0
        Me.Opt_gm0806.TabStop = True
        Me.Opt_gm0806.Text = "普通ポルトランドセメント"
        Me.Opt_gm0806.UseVisualStyleBackColor = True
        '
        'Gpb_gm0824
        '
        Me.Gpb_gm0824.Controls.Add(Me.Opt_gm0805)
        Me.Gpb_gm0824.Controls.Add(Me.Opt_gm0804)
        Me.Gpb_gm0824.Location = New System.Drawing.Point(8, 99)
        Me.Gpb_gm0824.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0824.Name = "Gpb_gm0824"
        Me.Gpb_gm0824.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0824.Size = New System.Drawing.Size(232, 71)
        Me.Gpb_gm0824.TabIndex = 3
        Me.Gpb_gm0824.TabStop = False
        Me.Gpb_gm0824.Text = "塩化物イオンの設計拡散係数"
        '
        'Opt_gm0805
        '
        Me.Opt_gm0805.AutoSize = True
        Me.Opt_gm0805.Location = New System.Drawing.Point(20, 42)
        Me.Opt_gm0805.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0805.Name = "Opt_gm0805"
        Me.Opt_gm0805.Size = New System.Drawing.Size(166, 19)
        Me.Opt_gm0805.TabIndex = 1
        Me.Opt_gm0805.TabStop = True
        Me.Opt_gm0805.Text = "水セメント比のみで算定"
        Me.Opt_gm0805.UseVisualStyleBackColor = True
        '
        'Opt_gm0804
        '
        Me.Opt_gm0804.AutoSize = True
        Me.Opt_gm0804.Location = New System.Drawing.Point(20, 19)
        Me.Opt_gm0804.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0804.Name = "Opt_gm0804"
        Me.Opt_gm0804.Size = New System.Drawing.Size(172, 19)
        Me.Opt_gm0804.TabIndex = 0
        Me.Opt_gm0804.TabStop = True
        Me.Opt_gm0804.Text = "ひび割れ幅を用いて算定"
        Me.Opt_gm0804.UseVisualStyleBackColor = True
        '
        'Label562
        '
        Me.Label562.Location = New System.Drawing.Point(49, 64)
        Me.Label562.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label562.Name = "Label562"
        Me.Label562.Size = New System.Drawing.Size(244, 34)
        Me.Label562.TabIndex = 40
        Me.Label562.Text = "コンクリート中の塩化物イオンの移動に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "及ぼすひび割れの影響を表す定数"
        '
        'Txt_gm0862
        '
        Me.Txt_gm0862.Location = New System.Drawing.Point(375, 68)
        Me.Txt_gm0862.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0862.Name = "Txt_gm0862"
        Me.Txt_gm0862.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0862.TabIndex = 2
        Me.Txt_gm0862.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label563
        '
        Me.Label563.Location = New System.Drawing.Point(19, 69)
        Me.Label563.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label563.Name = "Label563"
        Me.Label563.Size = New System.Drawing.Size(45, 20)
        Me.Label563.TabIndex = 38
        Me.Label563.Text = "Do："
        '
        'Txt_gm0861
        '
        Me.Txt_gm0861.Location = New System.Drawing.Point(375, 41)
        Me.Txt_gm0861.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0861.Name = "Txt_gm0861"
        Me.Txt_gm0861.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0861.TabIndex = 1
        Me.Txt_gm0861.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label564
        '
        Me.Label564.Location = New System.Drawing.Point(19, 45)
        Me.Label564.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label564.Name = "Label564"
        Me.Label564.Size = New System.Drawing.Size(276, 18)
        Me.Label564.TabIndex = 36
        Me.Label564.Text = "Co：鉄筋腐食発生限界濃度"
        '
        'Txt_gm0860
        '
        Me.Txt_gm0860.Location = New System.Drawing.Point(375, 15)
        Me.Txt_gm0860.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0860.Name = "Txt_gm0860"
        Me.Txt_gm0860.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0860.TabIndex = 0
        Me.Txt_gm0860.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label565
        '
        Me.Label565.Location = New System.Drawing.Point(19, 20)
        Me.Label565.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label565.Name = "Label565"
        Me.Label565.Size = New System.Drawing.Size(276, 18)
        Me.Label565.TabIndex = 34
        Me.Label565.Text = "Clim：鉄筋腐食発生限界濃度"
        '
        'Label576
        '
        Me.Label576.AutoSize = True
        Me.Label576.Location = New System.Drawing.Point(269, 41)
        Me.Label576.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label576.Name = "Label576"
        Me.Label576.Size = New System.Drawing.Size(109, 15)
        Me.Label576.TabIndex = 25
        Me.Label576.Text = "水セメント比　(%)"
        '
        'Gpb_gm0822
        '
        Me.Gpb_gm0822.Controls.Add(Me.Label588)
        Me.Gpb_gm0822.Controls.Add(Me.Label587)
        Me.Gpb_gm0822.Controls.Add(Me.Label586)
        Me.Gpb_gm0822.Controls.Add(Me.Label585)
        Me.Gpb_gm0822.Controls.Add(Me.Label584)
        Me.Gpb_gm0822.Controls.Add(Me.Label583)
        Me.Gpb_gm0822.Controls.Add(Me.Label566)
        Me.Gpb_gm0822.Controls.Add(Me.Label567)
        Me.Gpb_gm0822.Controls.Add(Me.Label568)
        Me.Gpb_gm0822.Controls.Add(Me.Label569)
        Me.Gpb_gm0822.Controls.Add(Me.Txt_gm0855)
        Me.Gpb_gm0822.Controls.Add(Me.Label570)
        Me.Gpb_gm0822.Controls.Add(Me.Label571)
        Me.Gpb_gm0822.Controls.Add(Me.Txt_gm0859)
        Me.Gpb_gm0822.Controls.Add(Me.Label572)
        Me.Gpb_gm0822.Controls.Add(Me.Label573)
        Me.Gpb_gm0822.Controls.Add(Me.Label574)
        Me.Gpb_gm0822.Controls.Add(Me.Label575)
        Me.Gpb_gm0822.Controls.Add(Me.Txt_gm0856)
        Me.Gpb_gm0822.Controls.Add(Me.Txt_gm0857)
        Me.Gpb_gm0822.Controls.Add(Me.Txt_gm0858)
        Me.Gpb_gm0822.Location = New System.Drawing.Point(16, 108)
        Me.Gpb_gm0822.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0822.Name = "Gpb_gm0822"
        Me.Gpb_gm0822.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0822.Size = New System.Drawing.Size(384, 161)
        Me.Gpb_gm0822.TabIndex = 3
        Me.Gpb_gm0822.TabStop = False
        Me.Gpb_gm0822.Text = "中性化による鉄筋腐食"
        '
        'Label588
        '
        Me.Label588.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label588.Location = New System.Drawing.Point(31, 86)
        Me.Label588.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label588.Name = "Label588"
        Me.Label588.Size = New System.Drawing.Size(8, 10)
        Me.Label588.TabIndex = 42
        Me.Label588.Text = "e"
        '
        'Label587
        '
        Me.Label587.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label587.Location = New System.Drawing.Point(32, 58)
        Me.Label587.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label587.Name = "Label587"
        Me.Label587.Size = New System.Drawing.Size(8, 14)
        Me.Label587.TabIndex = 41
        Me.Label587.Text = "p"
        '
        'Label586
        '
        Me.Label586.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label586.Location = New System.Drawing.Point(31, 34)
        Me.Label586.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label586.Name = "Label586"
        Me.Label586.Size = New System.Drawing.Size(19, 11)
        Me.Label586.TabIndex = 40
        Me.Label586.Text = "cb"
        '
        'Label585
        '
        Me.Label585.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label585.Location = New System.Drawing.Point(35, 139)
        Me.Label585.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label585.Name = "Label585"
        Me.Label585.Size = New System.Drawing.Size(8, 10)
        Me.Label585.TabIndex = 39
        Me.Label585.Text = "k"
        '
        'Label584
        '
        Me.Label584.Location = New System.Drawing.Point(245, 138)
        Me.Label584.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label584.Name = "Label584"
        Me.Label584.Size = New System.Drawing.Size(44, 15)
        Me.Label584.TabIndex = 38
        Me.Label584.Text = "(mm)"
        '
        'Label583
        '
        Me.Label583.Location = New System.Drawing.Point(245, 109)
        Me.Label583.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label583.Name = "Label583"
        Me.Label583.Size = New System.Drawing.Size(44, 15)
        Me.Label583.TabIndex = 37
        Me.Label583.Text = "(mm)"
        '
        'Label566
        '
        Me.Label566.Location = New System.Drawing.Point(60, 134)
        Me.Label566.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label566.Name = "Label566"
        Me.Label566.Size = New System.Drawing.Size(99, 16)
        Me.Label566.TabIndex = 36
        Me.Label566.Text = "中性化残り"
        '
        'Label567
        '
        Me.Label567.Location = New System.Drawing.Point(57, 110)
        Me.Label567.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label567.Name = "Label567"
        Me.Label567.Size = New System.Drawing.Size(112, 15)
        Me.Label567.TabIndex = 35
        Me.Label567.Text = "かぶりの設計値"
        '
        'Label568
        '
        Me.Label568.Location = New System.Drawing.Point(56, 75)
        Me.Label568.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label568.Name = "Label568"
        Me.Label568.Size = New System.Drawing.Size(223, 31)
        Me.Label568.TabIndex = 34
        Me.Label568.Text = "コンクリートの中性化速度係数の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "予測値の精度に関する安全係数"
        '
        'Label569
        '
        Me.Label569.Location = New System.Drawing.Point(57, 55)
        Me.Label569.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label569.Name = "Label569"
        Me.Label569.Size = New System.Drawing.Size(191, 19)
        Me.Label569.TabIndex = 33
        Me.Label569.Text = "環境作用の程度を表す係数"
        '
        'Txt_gm0855
        '
        Me.Txt_gm0855.Location = New System.Drawing.Point(291, 24)
        Me.Txt_gm0855.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0855.Name = "Txt_gm0855"
        Me.Txt_gm0855.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0855.TabIndex = 1
        Me.Txt_gm0855.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label570
        '
        Me.Label570.Location = New System.Drawing.Point(55, 19)
        Me.Label570.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label570.Name = "Label570"
        Me.Label570.Size = New System.Drawing.Size(191, 31)
        Me.Label570.TabIndex = 32
        Me.Label570.Text = "中性化深さの設計用値の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ばらつきを考慮した部分係数"
        '
        'Label571
        '
        Me.Label571.AutoSize = True
        Me.Label571.Location = New System.Drawing.Point(24, 132)
        Me.Label571.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label571.Name = "Label571"
        Me.Label571.Size = New System.Drawing.Size(15, 15)
        Me.Label571.TabIndex = 27
        Me.Label571.Text = "c"
        '
        'Txt_gm0859
        '
        Me.Txt_gm0859.Location = New System.Drawing.Point(291, 129)
        Me.Txt_gm0859.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0859.Name = "Txt_gm0859"
        Me.Txt_gm0859.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0859.TabIndex = 6
        Me.Txt_gm0859.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label572
        '
        Me.Label572.AutoSize = True
        Me.Label572.Location = New System.Drawing.Point(24, 108)
        Me.Label572.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label572.Name = "Label572"
        Me.Label572.Size = New System.Drawing.Size(15, 15)
        Me.Label572.TabIndex = 26
        Me.Label572.Text = "c"
        '
        'Label573
        '
        Me.Label573.AutoSize = True
        Me.Label573.Location = New System.Drawing.Point(19, 26)
        Me.Label573.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label573.Name = "Label573"
        Me.Label573.Size = New System.Drawing.Size(22, 15)
        Me.Label573.TabIndex = 24
        Me.Label573.Text = "γ"
        '
        'Label574
        '
        Me.Label574.AutoSize = True
        Me.Label574.Location = New System.Drawing.Point(19, 54)
        Me.Label574.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label574.Name = "Label574"
        Me.Label574.Size = New System.Drawing.Size(22, 15)
        Me.Label574.TabIndex = 25
        Me.Label574.Text = "β"
        '
        'Label575
        '
        Me.Label575.AutoSize = True
        Me.Label575.Location = New System.Drawing.Point(19, 80)
        Me.Label575.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label575.Name = "Label575"
        Me.Label575.Size = New System.Drawing.Size(22, 15)
        Me.Label575.TabIndex = 26
        Me.Label575.Text = "γ"
        '
        'Txt_gm0856
        '
        Me.Txt_gm0856.Location = New System.Drawing.Point(291, 50)
        Me.Txt_gm0856.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0856.Name = "Txt_gm0856"
        Me.Txt_gm0856.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0856.TabIndex = 3
        Me.Txt_gm0856.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0857
        '
        Me.Txt_gm0857.Location = New System.Drawing.Point(291, 76)
        Me.Txt_gm0857.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0857.Name = "Txt_gm0857"
        Me.Txt_gm0857.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0857.TabIndex = 4
        Me.Txt_gm0857.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0858
        '
        Me.Txt_gm0858.Location = New System.Drawing.Point(291, 102)
        Me.Txt_gm0858.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0858.Name = "Txt_gm0858"
        Me.Txt_gm0858.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0858.TabIndex = 5
        Me.Txt_gm0858.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0821
        '
        Me.Gpb_gm0821.Controls.Add(Me.Opt_gm0803)
        Me.Gpb_gm0821.Controls.Add(Me.Opt_gm0802)
        Me.Gpb_gm0821.Location = New System.Drawing.Point(17, 24)
        Me.Gpb_gm0821.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0821.Name = "Gpb_gm0821"
        Me.Gpb_gm0821.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0821.Size = New System.Drawing.Size(232, 71)
        Me.Gpb_gm0821.TabIndex = 1
        Me.Gpb_gm0821.TabStop = False
        Me.Gpb_gm0821.Text = "塩化物イオン濃度の照査方法"
        '
        'Opt_gm0803
        '
        Me.Opt_gm0803.AutoSize = True
        Me.Opt_gm0803.Location = New System.Drawing.Point(20, 42)
        Me.Opt_gm0803.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0803.Name = "Opt_gm0803"
        Me.Opt_gm0803.Size = New System.Drawing.Size(168, 19)
        Me.Opt_gm0803.TabIndex = 1
        Me.Opt_gm0803.TabStop = True
        Me.Opt_gm0803.Text = "経過年数の関係を計算"
        Me.Opt_gm0803.UseVisualStyleBackColor = True
        '
        'Opt_gm0802
        '
        Me.Opt_gm0802.AutoSize = True
        Me.Opt_gm0802.Location = New System.Drawing.Point(20, 19)
        Me.Opt_gm0802.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0802.Name = "Opt_gm0802"
        Me.Opt_gm0802.Size = New System.Drawing.Size(162, 19)
        Me.Opt_gm0802.TabIndex = 0
        Me.Opt_gm0802.TabStop = True
        Me.Opt_gm0802.Text = "経時変化の検討を行う"
        Me.Opt_gm0802.UseVisualStyleBackColor = True
        '
        'FrmM_GnkJkn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1416, 1089)
        Me.Controls.Add(Me.Tab_C008)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "FrmM_GnkJkn"
        Me.Text = "FrmM_GnkJkn"
        Me.Tab_C008.ResumeLayout(False)
        Me.Tab_P800.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.Gpb_gm0801.ResumeLayout(False)
        Me.Gpb_gm0801.PerformLayout()
        Me.Gpb_gm0803.ResumeLayout(False)
        Me.Gpb_gm0803.PerformLayout()
        Me.Gpb_gm0800.ResumeLayout(False)
        Me.Gpb_gm0800.PerformLayout()
        Me.Pnl_gm0801.ResumeLayout(False)
        Me.Pnl_gm0801.PerformLayout()
        Me.Pnl_gm0800.ResumeLayout(False)
        Me.Pnl_gm0800.PerformLayout()
        Me.Gpb_gm0802.ResumeLayout(False)
        Me.Gpb_gm0802.PerformLayout()
        Me.Tab_P801.ResumeLayout(False)
        Me.Gpb_gm0810.ResumeLayout(False)
        Me.Gpb_gm0810.PerformLayout()
        Me.Gpb_gm0811.ResumeLayout(False)
        Me.Gpb_gm0811.PerformLayout()
        Me.Gpb_gm0820.ResumeLayout(False)
        Me.Gpb_gm0820.PerformLayout()
        Me.Gpb_gm0823.ResumeLayout(False)
        Me.Gpb_gm0823.PerformLayout()
        Me.Gpb_gm0826.ResumeLayout(False)
        Me.Gpb_gm0826.PerformLayout()
        Me.Gpb_gm0825.ResumeLayout(False)
        Me.Gpb_gm0825.PerformLayout()
        Me.Gpb_gm0824.ResumeLayout(False)
        Me.Gpb_gm0824.PerformLayout()
        Me.Gpb_gm0822.ResumeLayout(False)
        Me.Gpb_gm0822.PerformLayout()
        Me.Gpb_gm0821.ResumeLayout(False)
        Me.Gpb_gm0821.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
