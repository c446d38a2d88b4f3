Partial Class frmKuiSun
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle71 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle72 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle73 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle74 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle75 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle78 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle79 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle80 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle81 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle82 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle83 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle84 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle85 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle86 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle87 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle88 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKuiSun))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Pic_gm = New System.Windows.Forms.PictureBox()
        Me.Gpb_gm00 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm13 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm08 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm07 = New System.Windows.Forms.RadioButton()
        Me.Pnl_gm12 = New System.Windows.Forms.Panel()
        Me.Txt_gm08 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Gpb_gm06 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm09 = New System.Windows.Forms.TextBox()
        Me.Opt_gm01 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm00 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm03 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GridofJuten = New AEC_GRID()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txt_gm10 = New System.Windows.Forms.TextBox()
        Me.Txt_gm11 = New System.Windows.Forms.TextBox()
        Me.Txt_gm07 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Chk_gm00 = New System.Windows.Forms.CheckBox()
        Me.Gpb_gm04 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm01 = New System.Windows.Forms.TextBox()
        Me.Txt_gm00 = New System.Windows.Forms.TextBox()
        Me.Cmb_gm00 = New System.Windows.Forms.ComboBox()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.Txt_gm03 = New System.Windows.Forms.TextBox()
        Me.Txt_gm02 = New System.Windows.Forms.TextBox()
        Me.Cmb_gm20 = New AEC_ComboBox()
        Me.Cmb_gm21 = New AEC_ComboBox()
        Me.Gpb_gm05 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_gm06 = New System.Windows.Forms.TextBox()
        Me.Txt_gm05 = New System.Windows.Forms.TextBox()
        Me.Cmb_gm01 = New System.Windows.Forms.ComboBox()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Txt_gm04 = New System.Windows.Forms.TextBox()
        Me.Cmb_gm22 = New AEC_ComboBox()
        Me.Bt_Cancel = New System.Windows.Forms.Button()
        Me.Bt_OK = New System.Windows.Forms.Button()
        Me.Pnl_gm10 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Btn_gm10 = New System.Windows.Forms.Button()
        Me.Btn_gm03 = New System.Windows.Forms.Button()
        Me.Btn_gm02 = New System.Windows.Forms.Button()
        Me.Btn_gm01 = New System.Windows.Forms.Button()
        Me.Cmb_gm04 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm11 = New System.Windows.Forms.Button()
        Me.Btn_gm00 = New System.Windows.Forms.Button()
        Me.Gpb_gm01 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm20 = New System.Windows.Forms.Panel()
        Me.Opt_gm12 = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Txt_gm12 = New System.Windows.Forms.TextBox()
        Me.Opt_gm11 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm10 = New System.Windows.Forms.RadioButton()
        Me.Pnl_gm01 = New System.Windows.Forms.Panel()
        Me.Pnl_gm11 = New System.Windows.Forms.Panel()
        Me.Opt_gm05 = New System.Windows.Forms.RadioButton()
        Me.Txt_gm40 = New System.Windows.Forms.TextBox()
        Me.Opt_gm06 = New System.Windows.Forms.RadioButton()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.GridofHkyo1 = New AEC_GRID()
        Me.Cmb_gm02 = New System.Windows.Forms.ComboBox()
        Me.Txt_gm16 = New System.Windows.Forms.TextBox()
        Me.Txt_gm18 = New System.Windows.Forms.TextBox()
        Me.Txt_gm17 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Pnl_gm00 = New System.Windows.Forms.Panel()
        Me.Chk_gm01 = New System.Windows.Forms.CheckBox()
        Me.Cmb_gm05 = New System.Windows.Forms.ComboBox()
        Me.Txt_gm24 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GridofHkyo0 = New AEC_GRID()
        Me.Cmb_gm03 = New System.Windows.Forms.ComboBox()
        Me.Txt_gm23 = New System.Windows.Forms.TextBox()
        Me.Txt_gm19 = New System.Windows.Forms.TextBox()
        Me.Txt_gm22 = New System.Windows.Forms.TextBox()
        Me.Txt_gm21 = New System.Windows.Forms.TextBox()
        Me.Txt_gm20 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Pnl_gm02 = New System.Windows.Forms.Panel()
        Me.Txt_gm15 = New System.Windows.Forms.TextBox()
        Me.Txt_gm14 = New System.Windows.Forms.TextBox()
        Me.Txt_gm13 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Gpb_gm07 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm04 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm03 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm02 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm08 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm09 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Txt_gm28 = New System.Windows.Forms.TextBox()
        Me.Txt_gm29 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Pnl_gm03 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Txt_gm30 = New System.Windows.Forms.TextBox()
        Me.Txt_gm32 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Txt_gm31 = New System.Windows.Forms.TextBox()
        Me.Pnl_gm07 = New System.Windows.Forms.Panel()
        Me.Txt_gm25 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Pnl_gm08 = New System.Windows.Forms.Panel()
        Me.Txt_gm26 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Txt_gm27 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Pnl_gm04 = New System.Windows.Forms.Panel()
        Me.Pnl_gm06 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Txt_gm38 = New System.Windows.Forms.TextBox()
        Me.Txt_gm39 = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Pnl_gm05 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Txt_gm37 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Txt_gm36 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm02 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm09 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm35 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Txt_gm34 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Txt_gm33 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Gpb_gm10 = New System.Windows.Forms.GroupBox()
        Me.GridofTgt = New AEC_GRID()
        Me.Chk_gm02 = New System.Windows.Forms.CheckBox()
        Me.Gpb_gm11 = New System.Windows.Forms.GroupBox()
        Me.Cmb_gm30 = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm21 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm20 = New System.Windows.Forms.RadioButton()
        Me.GridofKuiSgn = New AEC_GRID()
        Me.Gpb_gm12 = New System.Windows.Forms.GroupBox()
        Me.GridofKuiTgtSgn = New AEC_GRID()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.Pic_gm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm00.SuspendLayout()
        Me.Gpb_gm13.SuspendLayout()
        Me.Pnl_gm12.SuspendLayout()
        Me.Gpb_gm06.SuspendLayout()
        Me.Gpb_gm03.SuspendLayout()
        CType(Me.GridofJuten, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm04.SuspendLayout()
        Me.Gpb_gm05.SuspendLayout()
        Me.Pnl_gm10.SuspendLayout()
        Me.Gpb_gm01.SuspendLayout()
        Me.Pnl_gm20.SuspendLayout()
        Me.Pnl_gm01.SuspendLayout()
        Me.Pnl_gm11.SuspendLayout()
        CType(Me.GridofHkyo1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_gm00.SuspendLayout()
        CType(Me.GridofHkyo0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_gm02.SuspendLayout()
        Me.Gpb_gm07.SuspendLayout()
        Me.Gpb_gm08.SuspendLayout()
        Me.Pnl_gm09.SuspendLayout()
        Me.Pnl_gm03.SuspendLayout()
        Me.Pnl_gm07.SuspendLayout()
        Me.Pnl_gm08.SuspendLayout()
        Me.Pnl_gm04.SuspendLayout()
        Me.Pnl_gm06.SuspendLayout()
        Me.Pnl_gm05.SuspendLayout()
        Me.Gpb_gm02.SuspendLayout()
        Me.Gpb_gm09.SuspendLayout()
        Me.Gpb_gm10.SuspendLayout()
        CType(Me.GridofTgt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm11.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GridofKuiSgn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm12.SuspendLayout()
        CType(Me.GridofKuiTgtSgn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 1434)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1900, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(119, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'Pic_gm
        '
        Me.Pic_gm.BackColor = System.Drawing.Color.Black
        Me.Pic_gm.Location = New System.Drawing.Point(16, 9)
        Me.Pic_gm.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm.Name = "Pic_gm"
        Me.Pic_gm.Size = New System.Drawing.Size(337, 471)
        Me.Pic_gm.TabIndex = 1
        Me.Pic_gm.TabStop = False
        '
        'Gpb_gm00
        '
        Me.Gpb_gm00.Controls.Add(Me.Gpb_gm13)
        Me.Gpb_gm00.Controls.Add(Me.Pnl_gm12)
        Me.Gpb_gm00.Controls.Add(Me.Chk_gm00)
        Me.Gpb_gm00.Controls.Add(Me.Gpb_gm04)
        Me.Gpb_gm00.Location = New System.Drawing.Point(361, 2)
        Me.Gpb_gm00.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm00.Name = "Gpb_gm00"
        Me.Gpb_gm00.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm00.Size = New System.Drawing.Size(324, 480)
        Me.Gpb_gm00.TabIndex = 0
        Me.Gpb_gm00.TabStop = False
        Me.Gpb_gm00.Text = "形状寸法"
        '
        'Gpb_gm13
        '
        Me.Gpb_gm13.Controls.Add(Me.Opt_gm08)
        Me.Gpb_gm13.Controls.Add(Me.Opt_gm07)
        Me.Gpb_gm13.Location = New System.Drawing.Point(10, 430)
        Me.Gpb_gm13.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm13.Name = "Gpb_gm13"
        Me.Gpb_gm13.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm13.Size = New System.Drawing.Size(305, 46)
        Me.Gpb_gm13.TabIndex = 18
        Me.Gpb_gm13.TabStop = False
        Me.Gpb_gm13.Text = "杭頭部結合条件"
        '
        'Opt_gm08
        '
        Me.Opt_gm08.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm08.Location = New System.Drawing.Point(190, 17)
        Me.Opt_gm08.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm08.Name = "Opt_gm08"
        Me.Opt_gm08.Size = New System.Drawing.Size(101, 24)
        Me.Opt_gm08.TabIndex = 1
        Me.Opt_gm08.TabStop = True
        Me.Opt_gm08.Text = "ピン"
        Me.Opt_gm08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm08.UseVisualStyleBackColor = True
        '
        'Opt_gm07
        '
        Me.Opt_gm07.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm07.Location = New System.Drawing.Point(12, 17)
        Me.Opt_gm07.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm07.Name = "Opt_gm07"
        Me.Opt_gm07.Size = New System.Drawing.Size(101, 24)
        Me.Opt_gm07.TabIndex = 0
        Me.Opt_gm07.TabStop = True
        Me.Opt_gm07.Text = "剛結"
        Me.Opt_gm07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm07.UseVisualStyleBackColor = True
        '
        'Pnl_gm12
        '
        Me.Pnl_gm12.Controls.Add(Me.Txt_gm08)
        Me.Pnl_gm12.Controls.Add(Me.Label2)
        Me.Pnl_gm12.Controls.Add(Me.Gpb_gm06)
        Me.Pnl_gm12.Controls.Add(Me.Gpb_gm03)
        Me.Pnl_gm12.Controls.Add(Me.Txt_gm07)
        Me.Pnl_gm12.Controls.Add(Me.Label3)
        Me.Pnl_gm12.Location = New System.Drawing.Point(4, 159)
        Me.Pnl_gm12.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm12.Name = "Pnl_gm12"
        Me.Pnl_gm12.Size = New System.Drawing.Size(315, 271)
        Me.Pnl_gm12.TabIndex = 15
        '
        'Txt_gm08
        '
        Me.Txt_gm08.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm08.Location = New System.Drawing.Point(198, 26)
        Me.Txt_gm08.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm08.Name = "Txt_gm08"
        Me.Txt_gm08.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm08.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 7)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(138, 15)
        Me.Label2.TabIndex = 52
        Me.Label2.Text = "突出長(座屈長)　(m)"
        '
        'Gpb_gm06
        '
        Me.Gpb_gm06.Controls.Add(Me.Txt_gm09)
        Me.Gpb_gm06.Controls.Add(Me.Opt_gm01)
        Me.Gpb_gm06.Controls.Add(Me.Opt_gm00)
        Me.Gpb_gm06.Location = New System.Drawing.Point(6, 49)
        Me.Gpb_gm06.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm06.Name = "Gpb_gm06"
        Me.Gpb_gm06.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm06.Size = New System.Drawing.Size(305, 67)
        Me.Gpb_gm06.TabIndex = 5
        Me.Gpb_gm06.TabStop = False
        Me.Gpb_gm06.Text = "杭自重の計算方法"
        '
        'Txt_gm09
        '
        Me.Txt_gm09.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm09.Location = New System.Drawing.Point(191, 38)
        Me.Txt_gm09.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm09.Name = "Txt_gm09"
        Me.Txt_gm09.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm09.TabIndex = 2
        '
        'Opt_gm01
        '
        Me.Opt_gm01.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm01.Location = New System.Drawing.Point(12, 39)
        Me.Opt_gm01.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm01.Name = "Opt_gm01"
        Me.Opt_gm01.Size = New System.Drawing.Size(122, 24)
        Me.Opt_gm01.TabIndex = 1
        Me.Opt_gm01.TabStop = True
        Me.Opt_gm01.Text = "直接入力(kN/m)"
        Me.Opt_gm01.UseVisualStyleBackColor = True
        '
        'Opt_gm00
        '
        Me.Opt_gm00.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm00.Location = New System.Drawing.Point(11, 16)
        Me.Opt_gm00.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm00.Name = "Opt_gm00"
        Me.Opt_gm00.Size = New System.Drawing.Size(122, 24)
        Me.Opt_gm00.TabIndex = 0
        Me.Opt_gm00.TabStop = True
        Me.Opt_gm00.Text = "自動計算"
        Me.Opt_gm00.UseVisualStyleBackColor = True
        '
        'Gpb_gm03
        '
        Me.Gpb_gm03.Controls.Add(Me.Label13)
        Me.Gpb_gm03.Controls.Add(Me.GridofJuten)
        Me.Gpb_gm03.Controls.Add(Me.Label6)
        Me.Gpb_gm03.Controls.Add(Me.Txt_gm10)
        Me.Gpb_gm03.Controls.Add(Me.Txt_gm11)
        Me.Gpb_gm03.Location = New System.Drawing.Point(6, 116)
        Me.Gpb_gm03.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm03.Name = "Gpb_gm03"
        Me.Gpb_gm03.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm03.Size = New System.Drawing.Size(305, 154)
        Me.Gpb_gm03.TabIndex = 6
        Me.Gpb_gm03.TabStop = False
        Me.Gpb_gm03.Text = "充填材"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 41)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(147, 15)
        Me.Label13.TabIndex = 65
        Me.Label13.Text = "単位体積重量(kN/m³)"
        '
        'GridofJuten
        '
        Me.GridofJuten.AEC_Cell_Col_Flg = True
        Me.GridofJuten.AEC_Cell_EditFlg = True
        Me.GridofJuten.AEC_Cell_MAX_Value = 0
        Me.GridofJuten.AEC_Cell_MIN_Value = 0
        Me.GridofJuten.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofJuten.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofJuten.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofJuten.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofJuten.AEC_EnterFlg = False
        Me.GridofJuten.AEC_GridName = ""
        Me.GridofJuten.AEC_Gyo_CFlg = False
        Me.GridofJuten.AEC_Gyo_Nmax = 0
        Me.GridofJuten.AEC_HelpMsgCtl = Nothing
        Me.GridofJuten.AEC_HelpMsgFlag = False
        Me.GridofJuten.Aec_Img_Click_Flg = True
        Me.GridofJuten.AEC_Img_Enb_Change = 0
        Me.GridofJuten.AEC_KeyCmdDelFlg = False
        Me.GridofJuten.AEC_LeaveEv_Flg = 0
        Me.GridofJuten.AEC_LineMenuFlag = False
        Me.GridofJuten.AEC_LineNoFlag = False
        Me.GridofJuten.AEC_ReadOnly_Flg = False
        Me.GridofJuten.AEC_RowCount = 0
        Me.GridofJuten.AEC_SelectCellColor_Flg = False
        Me.GridofJuten.AEC_Txt_Enb_Change = 0
        Me.GridofJuten.AllowUserToAddRows = False
        Me.GridofJuten.AllowUserToDeleteRows = False
        Me.GridofJuten.AllowUserToResizeColumns = False
        Me.GridofJuten.AllowUserToResizeRows = False
        Me.GridofJuten.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle71.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle71.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle71.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle71.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle71.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle71.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle71.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofJuten.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle71
        Me.GridofJuten.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle72.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle72.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle72.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle72.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle72.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle72.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle72.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofJuten.DefaultCellStyle = DataGridViewCellStyle72
        Me.GridofJuten.Location = New System.Drawing.Point(12, 61)
        Me.GridofJuten.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofJuten.Name = "GridofJuten"
        DataGridViewCellStyle73.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle73.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle73.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle73.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle73.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle73.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle73.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofJuten.RowHeadersDefaultCellStyle = DataGridViewCellStyle73
        Me.GridofJuten.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofJuten.RowTemplate.Height = 18
        Me.GridofJuten.ShowCellToolTips = False
        Me.GridofJuten.Size = New System.Drawing.Size(280, 87)
        Me.GridofJuten.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 18)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(133, 15)
        Me.Label6.TabIndex = 59
        Me.Label6.Text = "ヤング係数(kN/mm²)"
        '
        'Txt_gm10
        '
        Me.Txt_gm10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm10.Location = New System.Drawing.Point(191, 12)
        Me.Txt_gm10.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm10.Name = "Txt_gm10"
        Me.Txt_gm10.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm10.TabIndex = 0
        '
        'Txt_gm11
        '
        Me.Txt_gm11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm11.Location = New System.Drawing.Point(191, 36)
        Me.Txt_gm11.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm11.Name = "Txt_gm11"
        Me.Txt_gm11.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm11.TabIndex = 1
        '
        'Txt_gm07
        '
        Me.Txt_gm07.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm07.Location = New System.Drawing.Point(198, 2)
        Me.Txt_gm07.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm07.Name = "Txt_gm07"
        Me.Txt_gm07.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm07.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 29)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 15)
        Me.Label3.TabIndex = 54
        Me.Label3.Text = "杭のヤング係数(kN/mm²)"
        '
        'Chk_gm00
        '
        Me.Chk_gm00.AutoSize = True
        Me.Chk_gm00.Location = New System.Drawing.Point(170, 11)
        Me.Chk_gm00.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm00.Name = "Chk_gm00"
        Me.Chk_gm00.Size = New System.Drawing.Size(134, 19)
        Me.Chk_gm00.TabIndex = 0
        Me.Chk_gm00.Text = "カタログ値を用いる"
        Me.Chk_gm00.UseVisualStyleBackColor = True
        '
        'Gpb_gm04
        '
        Me.Gpb_gm04.Controls.Add(Me.Txt_gm01)
        Me.Gpb_gm04.Controls.Add(Me.Txt_gm00)
        Me.Gpb_gm04.Controls.Add(Me.Cmb_gm00)
        Me.Gpb_gm04.Controls.Add(Me.Label183)
        Me.Gpb_gm04.Controls.Add(Me.Label182)
        Me.Gpb_gm04.Controls.Add(Me.Label181)
        Me.Gpb_gm04.Controls.Add(Me.Label180)
        Me.Gpb_gm04.Controls.Add(Me.Label179)
        Me.Gpb_gm04.Controls.Add(Me.Txt_gm03)
        Me.Gpb_gm04.Controls.Add(Me.Txt_gm02)
        Me.Gpb_gm04.Controls.Add(Me.Cmb_gm20)
        Me.Gpb_gm04.Controls.Add(Me.Cmb_gm21)
        Me.Gpb_gm04.Location = New System.Drawing.Point(10, 24)
        Me.Gpb_gm04.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm04.Name = "Gpb_gm04"
        Me.Gpb_gm04.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm04.Size = New System.Drawing.Size(305, 136)
        Me.Gpb_gm04.TabIndex = 1
        Me.Gpb_gm04.TabStop = False
        '
        'Txt_gm01
        '
        Me.Txt_gm01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm01.Location = New System.Drawing.Point(192, 61)
        Me.Txt_gm01.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm01.Name = "Txt_gm01"
        Me.Txt_gm01.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm01.TabIndex = 2
        '
        'Txt_gm00
        '
        Me.Txt_gm00.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm00.Location = New System.Drawing.Point(192, 37)
        Me.Txt_gm00.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm00.Name = "Txt_gm00"
        Me.Txt_gm00.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm00.TabIndex = 1
        '
        'Cmb_gm00
        '
        Me.Cmb_gm00.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm00.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_gm00.FormattingEnabled = True
        Me.Cmb_gm00.ItemHeight = 15
        Me.Cmb_gm00.Location = New System.Drawing.Point(192, 12)
        Me.Cmb_gm00.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm00.Name = "Cmb_gm00"
        Me.Cmb_gm00.Size = New System.Drawing.Size(101, 23)
        Me.Cmb_gm00.TabIndex = 0
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(25, 113)
        Me.Label183.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(124, 15)
        Me.Label183.TabIndex = 51
        Me.Label183.Text = "杭厚さ１       (mm)"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(25, 89)
        Me.Label182.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(124, 15)
        Me.Label182.TabIndex = 50
        Me.Label182.Text = "杭径           (mm)"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(25, 65)
        Me.Label181.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(122, 15)
        Me.Label181.TabIndex = 49
        Me.Label181.Text = "傾斜角         (度)"
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Location = New System.Drawing.Point(25, 41)
        Me.Label180.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(123, 15)
        Me.Label180.TabIndex = 48
        Me.Label180.Text = "杭長             (m)"
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Location = New System.Drawing.Point(25, 16)
        Me.Label179.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(37, 15)
        Me.Label179.TabIndex = 47
        Me.Label179.Text = "杭種"
        '
        'Txt_gm03
        '
        Me.Txt_gm03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm03.Location = New System.Drawing.Point(192, 109)
        Me.Txt_gm03.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm03.Name = "Txt_gm03"
        Me.Txt_gm03.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm03.TabIndex = 5
        '
        'Txt_gm02
        '
        Me.Txt_gm02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm02.Location = New System.Drawing.Point(192, 85)
        Me.Txt_gm02.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm02.Name = "Txt_gm02"
        Me.Txt_gm02.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm02.TabIndex = 3
        '
        'Cmb_gm20
        '
        Me.Cmb_gm20.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_gm20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm20.FormattingEnabled = True
        Me.Cmb_gm20.ItemHeight = 16
        Me.Cmb_gm20.Location = New System.Drawing.Point(192, 85)
        Me.Cmb_gm20.Name = "Cmb_gm20"
        Me.Cmb_gm20.Size = New System.Drawing.Size(101, 22)
        Me.Cmb_gm20.TabIndex = 18
        '
        'Cmb_gm21
        '
        Me.Cmb_gm21.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_gm21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm21.FormattingEnabled = True
        Me.Cmb_gm21.ItemHeight = 16
        Me.Cmb_gm21.Location = New System.Drawing.Point(192, 109)
        Me.Cmb_gm21.Name = "Cmb_gm21"
        Me.Cmb_gm21.Size = New System.Drawing.Size(101, 22)
        Me.Cmb_gm21.TabIndex = 52
        '
        'Gpb_gm05
        '
        Me.Gpb_gm05.Controls.Add(Me.Label4)
        Me.Gpb_gm05.Controls.Add(Me.Txt_gm06)
        Me.Gpb_gm05.Controls.Add(Me.Txt_gm05)
        Me.Gpb_gm05.Controls.Add(Me.Cmb_gm01)
        Me.Gpb_gm05.Controls.Add(Me.Label186)
        Me.Gpb_gm05.Controls.Add(Me.Label185)
        Me.Gpb_gm05.Controls.Add(Me.Label184)
        Me.Gpb_gm05.Controls.Add(Me.Txt_gm04)
        Me.Gpb_gm05.Controls.Add(Me.Cmb_gm22)
        Me.Gpb_gm05.Location = New System.Drawing.Point(361, 486)
        Me.Gpb_gm05.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm05.Name = "Gpb_gm05"
        Me.Gpb_gm05.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm05.Size = New System.Drawing.Size(324, 112)
        Me.Gpb_gm05.TabIndex = 2
        Me.Gpb_gm05.TabStop = False
        Me.Gpb_gm05.Text = "継手の設定"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(30, 88)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(138, 15)
        Me.Label4.TabIndex = 54
        Me.Label4.Text = "継手位置低減率 (%）"
        '
        'Txt_gm06
        '
        Me.Txt_gm06.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm06.Location = New System.Drawing.Point(200, 85)
        Me.Txt_gm06.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm06.Name = "Txt_gm06"
        Me.Txt_gm06.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm06.TabIndex = 4
        '
        'Txt_gm05
        '
        Me.Txt_gm05.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm05.Location = New System.Drawing.Point(200, 36)
        Me.Txt_gm05.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm05.Name = "Txt_gm05"
        Me.Txt_gm05.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm05.TabIndex = 2
        '
        'Cmb_gm01
        '
        Me.Cmb_gm01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_gm01.FormattingEnabled = True
        Me.Cmb_gm01.Location = New System.Drawing.Point(200, 60)
        Me.Cmb_gm01.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm01.Name = "Cmb_gm01"
        Me.Cmb_gm01.Size = New System.Drawing.Size(101, 23)
        Me.Cmb_gm01.TabIndex = 3
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(30, 65)
        Me.Label186.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(47, 15)
        Me.Label186.TabIndex = 52
        Me.Label186.Text = "杭種２"
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(30, 41)
        Me.Label185.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(138, 15)
        Me.Label185.TabIndex = 51
        Me.Label185.Text = "継杭－上杭長さ  (m)"
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(30, 17)
        Me.Label184.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(124, 15)
        Me.Label184.TabIndex = 50
        Me.Label184.Text = "杭厚さ２       (mm)"
        '
        'Txt_gm04
        '
        Me.Txt_gm04.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm04.Location = New System.Drawing.Point(200, 12)
        Me.Txt_gm04.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm04.Name = "Txt_gm04"
        Me.Txt_gm04.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm04.TabIndex = 0
        '
        'Cmb_gm22
        '
        Me.Cmb_gm22.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_gm22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm22.FormattingEnabled = True
        Me.Cmb_gm22.ItemHeight = 16
        Me.Cmb_gm22.Location = New System.Drawing.Point(200, 12)
        Me.Cmb_gm22.Name = "Cmb_gm22"
        Me.Cmb_gm22.Size = New System.Drawing.Size(101, 22)
        Me.Cmb_gm22.TabIndex = 55
        '
        'Bt_Cancel
        '
        Me.Bt_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Bt_Cancel.Location = New System.Drawing.Point(568, 1398)
        Me.Bt_Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Cancel.Name = "Bt_Cancel"
        Me.Bt_Cancel.Size = New System.Drawing.Size(108, 30)
        Me.Bt_Cancel.TabIndex = 12
        Me.Bt_Cancel.Text = "キャンセル"
        Me.Bt_Cancel.UseVisualStyleBackColor = True
        '
        'Bt_OK
        '
        Me.Bt_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Bt_OK.Location = New System.Drawing.Point(458, 1398)
        Me.Bt_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_OK.Name = "Bt_OK"
        Me.Bt_OK.Size = New System.Drawing.Size(108, 30)
        Me.Bt_OK.TabIndex = 11
        Me.Bt_OK.Text = "OK"
        Me.Bt_OK.UseVisualStyleBackColor = True
        '
        'Pnl_gm10
        '
        Me.Pnl_gm10.Controls.Add(Me.Label1)
        Me.Pnl_gm10.Controls.Add(Me.Btn_gm10)
        Me.Pnl_gm10.Controls.Add(Me.Btn_gm03)
        Me.Pnl_gm10.Controls.Add(Me.Btn_gm02)
        Me.Pnl_gm10.Controls.Add(Me.Btn_gm01)
        Me.Pnl_gm10.Controls.Add(Me.Cmb_gm04)
        Me.Pnl_gm10.Controls.Add(Me.Btn_gm11)
        Me.Pnl_gm10.Controls.Add(Me.Btn_gm00)
        Me.Pnl_gm10.Location = New System.Drawing.Point(16, 601)
        Me.Pnl_gm10.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm10.Name = "Pnl_gm10"
        Me.Pnl_gm10.Size = New System.Drawing.Size(429, 54)
        Me.Pnl_gm10.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(2, 5)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 15)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "コピー先"
        '
        'Btn_gm10
        '
        Me.Btn_gm10.Location = New System.Drawing.Point(285, 26)
        Me.Btn_gm10.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm10.Name = "Btn_gm10"
        Me.Btn_gm10.Size = New System.Drawing.Size(141, 25)
        Me.Btn_gm10.TabIndex = 6
        Me.Btn_gm10.Text = "コピー"
        Me.Btn_gm10.UseVisualStyleBackColor = True
        '
        'Btn_gm03
        '
        Me.Btn_gm03.Location = New System.Drawing.Point(390, 0)
        Me.Btn_gm03.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm03.Name = "Btn_gm03"
        Me.Btn_gm03.Size = New System.Drawing.Size(36, 25)
        Me.Btn_gm03.TabIndex = 4
        Me.Btn_gm03.Text = ">>"
        Me.Btn_gm03.UseVisualStyleBackColor = True
        '
        'Btn_gm02
        '
        Me.Btn_gm02.Location = New System.Drawing.Point(355, 0)
        Me.Btn_gm02.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm02.Name = "Btn_gm02"
        Me.Btn_gm02.Size = New System.Drawing.Size(36, 25)
        Me.Btn_gm02.TabIndex = 3
        Me.Btn_gm02.Text = ">"
        Me.Btn_gm02.UseVisualStyleBackColor = True
        '
        'Btn_gm01
        '
        Me.Btn_gm01.Location = New System.Drawing.Point(320, 0)
        Me.Btn_gm01.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm01.Name = "Btn_gm01"
        Me.Btn_gm01.Size = New System.Drawing.Size(36, 25)
        Me.Btn_gm01.TabIndex = 2
        Me.Btn_gm01.Text = "<"
        Me.Btn_gm01.UseVisualStyleBackColor = True
        '
        'Cmb_gm04
        '
        Me.Cmb_gm04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm04.FormattingEnabled = True
        Me.Cmb_gm04.Location = New System.Drawing.Point(59, 1)
        Me.Cmb_gm04.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm04.Name = "Cmb_gm04"
        Me.Cmb_gm04.Size = New System.Drawing.Size(225, 23)
        Me.Cmb_gm04.TabIndex = 0
        '
        'Btn_gm11
        '
        Me.Btn_gm11.Location = New System.Drawing.Point(3, 26)
        Me.Btn_gm11.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm11.Name = "Btn_gm11"
        Me.Btn_gm11.Size = New System.Drawing.Size(282, 25)
        Me.Btn_gm11.TabIndex = 5
        Me.Btn_gm11.Text = "一括コピー"
        Me.Btn_gm11.UseVisualStyleBackColor = True
        '
        'Btn_gm00
        '
        Me.Btn_gm00.Location = New System.Drawing.Point(285, 0)
        Me.Btn_gm00.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm00.Name = "Btn_gm00"
        Me.Btn_gm00.Size = New System.Drawing.Size(36, 25)
        Me.Btn_gm00.TabIndex = 1
        Me.Btn_gm00.Text = "<<"
        Me.Btn_gm00.UseVisualStyleBackColor = True
        '
        'Gpb_gm01
        '
        Me.Gpb_gm01.Controls.Add(Me.Pnl_gm20)
        Me.Gpb_gm01.Controls.Add(Me.Pnl_gm01)
        Me.Gpb_gm01.Controls.Add(Me.Pnl_gm00)
        Me.Gpb_gm01.Controls.Add(Me.Pnl_gm02)
        Me.Gpb_gm01.Controls.Add(Me.Gpb_gm07)
        Me.Gpb_gm01.Location = New System.Drawing.Point(708, 6)
        Me.Gpb_gm01.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm01.Name = "Gpb_gm01"
        Me.Gpb_gm01.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm01.Size = New System.Drawing.Size(324, 540)
        Me.Gpb_gm01.TabIndex = 0
        Me.Gpb_gm01.TabStop = False
        Me.Gpb_gm01.Text = "杭補強"
        '
        'Pnl_gm20
        '
        Me.Pnl_gm20.Controls.Add(Me.Opt_gm12)
        Me.Pnl_gm20.Controls.Add(Me.Label8)
        Me.Pnl_gm20.Controls.Add(Me.Txt_gm13)
        Me.Pnl_gm20.Controls.Add(Me.Txt_gm12)
        Me.Pnl_gm20.Controls.Add(Me.Opt_gm11)
        Me.Pnl_gm20.Controls.Add(Me.Opt_gm10)
        Me.Pnl_gm20.Controls.Add(Me.Label9)
        Me.Pnl_gm20.Location = New System.Drawing.Point(4, 122)
        Me.Pnl_gm20.Name = "Pnl_gm20"
        Me.Pnl_gm20.Size = New System.Drawing.Size(317, 101)
        Me.Pnl_gm20.TabIndex = 19
        '
        'Opt_gm12
        '
        Me.Opt_gm12.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm12.Location = New System.Drawing.Point(185, 50)
        Me.Opt_gm12.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm12.Name = "Opt_gm12"
        Me.Opt_gm12.Size = New System.Drawing.Size(118, 24)
        Me.Opt_gm12.TabIndex = 5
        Me.Opt_gm12.TabStop = True
        Me.Opt_gm12.Text = "杭頭部位置"
        Me.Opt_gm12.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(1, 7)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 15)
        Me.Label8.TabIndex = 50
        Me.Label8.Text = "補強・補修位置　上限 "
        '
        'Txt_gm12
        '
        Me.Txt_gm12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm12.Location = New System.Drawing.Point(212, 27)
        Me.Txt_gm12.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm12.Name = "Txt_gm12"
        Me.Txt_gm12.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm12.TabIndex = 0
        Me.Txt_gm12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Opt_gm11
        '
        Me.Opt_gm11.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm11.Location = New System.Drawing.Point(35, 50)
        Me.Opt_gm11.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm11.Name = "Opt_gm11"
        Me.Opt_gm11.Size = New System.Drawing.Size(118, 24)
        Me.Opt_gm11.TabIndex = 4
        Me.Opt_gm11.TabStop = True
        Me.Opt_gm11.Text = "上部工下端"
        Me.Opt_gm11.UseVisualStyleBackColor = True
        '
        'Opt_gm10
        '
        Me.Opt_gm10.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm10.Location = New System.Drawing.Point(34, 26)
        Me.Opt_gm10.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm10.Name = "Opt_gm10"
        Me.Opt_gm10.Size = New System.Drawing.Size(118, 24)
        Me.Opt_gm10.TabIndex = 3
        Me.Opt_gm10.TabStop = True
        Me.Opt_gm10.Text = "直接入力 (m)"
        Me.Opt_gm10.UseVisualStyleBackColor = True
        '
        'Pnl_gm01
        '
        Me.Pnl_gm01.Controls.Add(Me.Pnl_gm11)
        Me.Pnl_gm01.Controls.Add(Me.Label44)
        Me.Pnl_gm01.Controls.Add(Me.GridofHkyo1)
        Me.Pnl_gm01.Controls.Add(Me.Cmb_gm02)
        Me.Pnl_gm01.Controls.Add(Me.Txt_gm16)
        Me.Pnl_gm01.Controls.Add(Me.Txt_gm18)
        Me.Pnl_gm01.Controls.Add(Me.Txt_gm17)
        Me.Pnl_gm01.Controls.Add(Me.Label36)
        Me.Pnl_gm01.Controls.Add(Me.Label39)
        Me.Pnl_gm01.Controls.Add(Me.Label40)
        Me.Pnl_gm01.Controls.Add(Me.Label41)
        Me.Pnl_gm01.Location = New System.Drawing.Point(38, 363)
        Me.Pnl_gm01.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm01.Name = "Pnl_gm01"
        Me.Pnl_gm01.Size = New System.Drawing.Size(317, 248)
        Me.Pnl_gm01.TabIndex = 3
        '
        'Pnl_gm11
        '
        Me.Pnl_gm11.Controls.Add(Me.Opt_gm05)
        Me.Pnl_gm11.Controls.Add(Me.Txt_gm40)
        Me.Pnl_gm11.Controls.Add(Me.Opt_gm06)
        Me.Pnl_gm11.Location = New System.Drawing.Point(81, 5)
        Me.Pnl_gm11.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm11.Name = "Pnl_gm11"
        Me.Pnl_gm11.Size = New System.Drawing.Size(237, 50)
        Me.Pnl_gm11.TabIndex = 0
        '
        'Opt_gm05
        '
        Me.Opt_gm05.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm05.Location = New System.Drawing.Point(4, 1)
        Me.Opt_gm05.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm05.Name = "Opt_gm05"
        Me.Opt_gm05.Size = New System.Drawing.Size(117, 24)
        Me.Opt_gm05.TabIndex = 0
        Me.Opt_gm05.TabStop = True
        Me.Opt_gm05.Text = "自動計算"
        Me.Opt_gm05.UseVisualStyleBackColor = True
        '
        'Txt_gm40
        '
        Me.Txt_gm40.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm40.Location = New System.Drawing.Point(131, 25)
        Me.Txt_gm40.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm40.Name = "Txt_gm40"
        Me.Txt_gm40.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm40.TabIndex = 2
        Me.Txt_gm40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Opt_gm06
        '
        Me.Opt_gm06.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm06.Location = New System.Drawing.Point(4, 25)
        Me.Opt_gm06.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm06.Name = "Opt_gm06"
        Me.Opt_gm06.Size = New System.Drawing.Size(117, 24)
        Me.Opt_gm06.TabIndex = 1
        Me.Opt_gm06.TabStop = True
        Me.Opt_gm06.Text = "直接入力(mm)"
        Me.Opt_gm06.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(5, 4)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(52, 15)
        Me.Label44.TabIndex = 57
        Me.Label44.Text = "鋼板径"
        '
        'GridofHkyo1
        '
        Me.GridofHkyo1.AEC_Cell_Col_Flg = True
        Me.GridofHkyo1.AEC_Cell_EditFlg = True
        Me.GridofHkyo1.AEC_Cell_MAX_Value = 0
        Me.GridofHkyo1.AEC_Cell_MIN_Value = 0
        Me.GridofHkyo1.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofHkyo1.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofHkyo1.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofHkyo1.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofHkyo1.AEC_EnterFlg = False
        Me.GridofHkyo1.AEC_GridName = ""
        Me.GridofHkyo1.AEC_Gyo_CFlg = False
        Me.GridofHkyo1.AEC_Gyo_Nmax = 0
        Me.GridofHkyo1.AEC_HelpMsgCtl = Nothing
        Me.GridofHkyo1.AEC_HelpMsgFlag = False
        Me.GridofHkyo1.Aec_Img_Click_Flg = True
        Me.GridofHkyo1.AEC_Img_Enb_Change = 0
        Me.GridofHkyo1.AEC_KeyCmdDelFlg = False
        Me.GridofHkyo1.AEC_LeaveEv_Flg = 0
        Me.GridofHkyo1.AEC_LineMenuFlag = False
        Me.GridofHkyo1.AEC_LineNoFlag = False
        Me.GridofHkyo1.AEC_ReadOnly_Flg = False
        Me.GridofHkyo1.AEC_RowCount = 0
        Me.GridofHkyo1.AEC_SelectCellColor_Flg = False
        Me.GridofHkyo1.AEC_Txt_Enb_Change = 0
        Me.GridofHkyo1.AllowUserToAddRows = False
        Me.GridofHkyo1.AllowUserToDeleteRows = False
        Me.GridofHkyo1.AllowUserToResizeColumns = False
        Me.GridofHkyo1.AllowUserToResizeRows = False
        Me.GridofHkyo1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle74.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle74.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle74.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle74.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle74.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle74.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle74.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofHkyo1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle74
        Me.GridofHkyo1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle75.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle75.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle75.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle75.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle75.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle75.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle75.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofHkyo1.DefaultCellStyle = DataGridViewCellStyle75
        Me.GridofHkyo1.Location = New System.Drawing.Point(3, 156)
        Me.GridofHkyo1.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofHkyo1.Name = "GridofHkyo1"
        DataGridViewCellStyle76.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle76.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle76.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle76.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle76.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle76.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle76.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofHkyo1.RowHeadersDefaultCellStyle = DataGridViewCellStyle76
        Me.GridofHkyo1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofHkyo1.RowTemplate.Height = 18
        Me.GridofHkyo1.ShowCellToolTips = False
        Me.GridofHkyo1.Size = New System.Drawing.Size(300, 85)
        Me.GridofHkyo1.TabIndex = 5
        '
        'Cmb_gm02
        '
        Me.Cmb_gm02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm02.FormattingEnabled = True
        Me.Cmb_gm02.Location = New System.Drawing.Point(212, 80)
        Me.Cmb_gm02.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm02.Name = "Cmb_gm02"
        Me.Cmb_gm02.Size = New System.Drawing.Size(91, 23)
        Me.Cmb_gm02.TabIndex = 2
        '
        'Txt_gm16
        '
        Me.Txt_gm16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm16.Location = New System.Drawing.Point(212, 55)
        Me.Txt_gm16.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm16.Name = "Txt_gm16"
        Me.Txt_gm16.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm16.TabIndex = 1
        Me.Txt_gm16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm18
        '
        Me.Txt_gm18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm18.Location = New System.Drawing.Point(212, 131)
        Me.Txt_gm18.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm18.Name = "Txt_gm18"
        Me.Txt_gm18.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm18.TabIndex = 4
        Me.Txt_gm18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm17
        '
        Me.Txt_gm17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm17.Location = New System.Drawing.Point(212, 106)
        Me.Txt_gm17.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm17.Name = "Txt_gm17"
        Me.Txt_gm17.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm17.TabIndex = 3
        Me.Txt_gm17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(4, 62)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(204, 15)
        Me.Label36.TabIndex = 50
        Me.Label36.Text = "鋼板厚                        (mm)"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(4, 88)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(67, 15)
        Me.Label39.TabIndex = 52
        Me.Label39.Text = "鋼材種類"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(4, 113)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(202, 15)
        Me.Label40.TabIndex = 54
        Me.Label40.Text = "溶接のど厚                   (mm)"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(5, 137)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(200, 15)
        Me.Label41.TabIndex = 56
        Me.Label41.Text = "溶接低減率                    (%)"
        '
        'Pnl_gm00
        '
        Me.Pnl_gm00.Controls.Add(Me.Chk_gm01)
        Me.Pnl_gm00.Controls.Add(Me.Cmb_gm05)
        Me.Pnl_gm00.Controls.Add(Me.Txt_gm24)
        Me.Pnl_gm00.Controls.Add(Me.Label12)
        Me.Pnl_gm00.Controls.Add(Me.GridofHkyo0)
        Me.Pnl_gm00.Controls.Add(Me.Cmb_gm03)
        Me.Pnl_gm00.Controls.Add(Me.Txt_gm23)
        Me.Pnl_gm00.Controls.Add(Me.Txt_gm19)
        Me.Pnl_gm00.Controls.Add(Me.Txt_gm22)
        Me.Pnl_gm00.Controls.Add(Me.Txt_gm21)
        Me.Pnl_gm00.Controls.Add(Me.Txt_gm20)
        Me.Pnl_gm00.Controls.Add(Me.Label29)
        Me.Pnl_gm00.Controls.Add(Me.Label30)
        Me.Pnl_gm00.Controls.Add(Me.Label32)
        Me.Pnl_gm00.Controls.Add(Me.Label33)
        Me.Pnl_gm00.Controls.Add(Me.Label34)
        Me.Pnl_gm00.Controls.Add(Me.Label35)
        Me.Pnl_gm00.Location = New System.Drawing.Point(75, 318)
        Me.Pnl_gm00.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm00.Name = "Pnl_gm00"
        Me.Pnl_gm00.Size = New System.Drawing.Size(317, 228)
        Me.Pnl_gm00.TabIndex = 2
        '
        'Chk_gm01
        '
        Me.Chk_gm01.AutoSize = True
        Me.Chk_gm01.Location = New System.Drawing.Point(4, 129)
        Me.Chk_gm01.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm01.Name = "Chk_gm01"
        Me.Chk_gm01.Size = New System.Drawing.Size(71, 19)
        Me.Chk_gm01.TabIndex = 5
        Me.Chk_gm01.Text = "鉄筋径"
        Me.Chk_gm01.UseVisualStyleBackColor = True
        '
        'Cmb_gm05
        '
        Me.Cmb_gm05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm05.FormattingEnabled = True
        Me.Cmb_gm05.Location = New System.Drawing.Point(212, 127)
        Me.Cmb_gm05.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm05.Name = "Cmb_gm05"
        Me.Cmb_gm05.Size = New System.Drawing.Size(91, 23)
        Me.Cmb_gm05.TabIndex = 6
        '
        'Txt_gm24
        '
        Me.Txt_gm24.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm24.Location = New System.Drawing.Point(221, 162)
        Me.Txt_gm24.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm24.Name = "Txt_gm24"
        Me.Txt_gm24.Size = New System.Drawing.Size(91, 20)
        Me.Txt_gm24.TabIndex = 5
        Me.Txt_gm24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(0, 170)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(204, 15)
        Me.Label12.TabIndex = 69
        Me.Label12.Text = "水セメント比                     (%)"
        '
        'GridofHkyo0
        '
        Me.GridofHkyo0.AEC_Cell_Col_Flg = True
        Me.GridofHkyo0.AEC_Cell_EditFlg = True
        Me.GridofHkyo0.AEC_Cell_MAX_Value = 0
        Me.GridofHkyo0.AEC_Cell_MIN_Value = 0
        Me.GridofHkyo0.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofHkyo0.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofHkyo0.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofHkyo0.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofHkyo0.AEC_EnterFlg = False
        Me.GridofHkyo0.AEC_GridName = ""
        Me.GridofHkyo0.AEC_Gyo_CFlg = False
        Me.GridofHkyo0.AEC_Gyo_Nmax = 0
        Me.GridofHkyo0.AEC_HelpMsgCtl = Nothing
        Me.GridofHkyo0.AEC_HelpMsgFlag = False
        Me.GridofHkyo0.Aec_Img_Click_Flg = True
        Me.GridofHkyo0.AEC_Img_Enb_Change = 0
        Me.GridofHkyo0.AEC_KeyCmdDelFlg = False
        Me.GridofHkyo0.AEC_LeaveEv_Flg = 0
        Me.GridofHkyo0.AEC_LineMenuFlag = False
        Me.GridofHkyo0.AEC_LineNoFlag = False
        Me.GridofHkyo0.AEC_ReadOnly_Flg = False
        Me.GridofHkyo0.AEC_RowCount = 0
        Me.GridofHkyo0.AEC_SelectCellColor_Flg = False
        Me.GridofHkyo0.AEC_Txt_Enb_Change = 0
        Me.GridofHkyo0.AllowUserToAddRows = False
        Me.GridofHkyo0.AllowUserToDeleteRows = False
        Me.GridofHkyo0.AllowUserToResizeColumns = False
        Me.GridofHkyo0.AllowUserToResizeRows = False
        Me.GridofHkyo0.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle77.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle77.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle77.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle77.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle77.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle77.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle77.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofHkyo0.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle77
        Me.GridofHkyo0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle78.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle78.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle78.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle78.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle78.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle78.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle78.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofHkyo0.DefaultCellStyle = DataGridViewCellStyle78
        Me.GridofHkyo0.Location = New System.Drawing.Point(3, 153)
        Me.GridofHkyo0.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofHkyo0.Name = "GridofHkyo0"
        DataGridViewCellStyle79.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle79.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle79.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle79.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle79.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle79.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle79.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofHkyo0.RowHeadersDefaultCellStyle = DataGridViewCellStyle79
        Me.GridofHkyo0.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofHkyo0.RowTemplate.Height = 18
        Me.GridofHkyo0.ShowCellToolTips = False
        Me.GridofHkyo0.Size = New System.Drawing.Size(300, 65)
        Me.GridofHkyo0.TabIndex = 7
        '
        'Cmb_gm03
        '
        Me.Cmb_gm03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm03.FormattingEnabled = True
        Me.Cmb_gm03.Location = New System.Drawing.Point(221, 341)
        Me.Cmb_gm03.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm03.Name = "Cmb_gm03"
        Me.Cmb_gm03.Size = New System.Drawing.Size(91, 23)
        Me.Cmb_gm03.TabIndex = 67
        '
        'Txt_gm23
        '
        Me.Txt_gm23.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm23.Location = New System.Drawing.Point(212, 102)
        Me.Txt_gm23.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm23.Name = "Txt_gm23"
        Me.Txt_gm23.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm23.TabIndex = 4
        Me.Txt_gm23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm19
        '
        Me.Txt_gm19.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm19.Location = New System.Drawing.Point(212, 2)
        Me.Txt_gm19.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm19.Name = "Txt_gm19"
        Me.Txt_gm19.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm19.TabIndex = 0
        Me.Txt_gm19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm22
        '
        Me.Txt_gm22.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm22.Location = New System.Drawing.Point(212, 77)
        Me.Txt_gm22.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm22.Name = "Txt_gm22"
        Me.Txt_gm22.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm22.TabIndex = 3
        Me.Txt_gm22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm21
        '
        Me.Txt_gm21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm21.Location = New System.Drawing.Point(212, 52)
        Me.Txt_gm21.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm21.Name = "Txt_gm21"
        Me.Txt_gm21.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm21.TabIndex = 2
        Me.Txt_gm21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm20
        '
        Me.Txt_gm20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm20.Location = New System.Drawing.Point(212, 27)
        Me.Txt_gm20.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm20.Name = "Txt_gm20"
        Me.Txt_gm20.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm20.TabIndex = 1
        Me.Txt_gm20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(1, 107)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(205, 15)
        Me.Label29.TabIndex = 65
        Me.Label29.Text = "スタッド　高さ                  (mm)"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(4, 10)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(202, 15)
        Me.Label30.TabIndex = 50
        Me.Label30.Text = "コンクリート厚                 (mm)"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(1, 82)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(205, 15)
        Me.Label32.TabIndex = 62
        Me.Label32.Text = "スタッド　軸径                 (mm)"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(3, 349)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(52, 15)
        Me.Label33.TabIndex = 52
        Me.Label33.Text = "鉄筋径"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(4, 33)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(202, 15)
        Me.Label34.TabIndex = 54
        Me.Label34.Text = "鉄筋本数                      (本)"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(1, 58)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(202, 15)
        Me.Label35.TabIndex = 56
        Me.Label35.Text = "有効かぶり                    (mm)"
        '
        'Pnl_gm02
        '
        Me.Pnl_gm02.Controls.Add(Me.Txt_gm15)
        Me.Pnl_gm02.Controls.Add(Me.Txt_gm14)
        Me.Pnl_gm02.Controls.Add(Me.Label15)
        Me.Pnl_gm02.Controls.Add(Me.Label11)
        Me.Pnl_gm02.Location = New System.Drawing.Point(4, 221)
        Me.Pnl_gm02.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm02.Name = "Pnl_gm02"
        Me.Pnl_gm02.Size = New System.Drawing.Size(317, 50)
        Me.Pnl_gm02.TabIndex = 1
        '
        'Txt_gm15
        '
        Me.Txt_gm15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm15.Location = New System.Drawing.Point(212, 27)
        Me.Txt_gm15.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm15.Name = "Txt_gm15"
        Me.Txt_gm15.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm15.TabIndex = 3
        Me.Txt_gm15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm14
        '
        Me.Txt_gm14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm14.Location = New System.Drawing.Point(212, 2)
        Me.Txt_gm14.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm14.Name = "Txt_gm14"
        Me.Txt_gm14.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm14.TabIndex = 2
        Me.Txt_gm14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm13
        '
        Me.Txt_gm13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm13.Location = New System.Drawing.Point(212, 76)
        Me.Txt_gm13.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm13.Name = "Txt_gm13"
        Me.Txt_gm13.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm13.TabIndex = 1
        Me.Txt_gm13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(1, 31)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(207, 15)
        Me.Label15.TabIndex = 65
        Me.Label15.Text = "単位体積重量　　　　　　(kN/m³)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(1, 6)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(208, 15)
        Me.Label11.TabIndex = 62
        Me.Label11.Text = "ヤング係数　　　　　　　 (kN/mm²)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(1, 81)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(201, 15)
        Me.Label9.TabIndex = 52
        Me.Label9.Text = "補強・補修位置　下限       (m)"
        '
        'Gpb_gm07
        '
        Me.Gpb_gm07.Controls.Add(Me.Opt_gm04)
        Me.Gpb_gm07.Controls.Add(Me.Opt_gm03)
        Me.Gpb_gm07.Controls.Add(Me.Opt_gm02)
        Me.Gpb_gm07.Location = New System.Drawing.Point(10, 20)
        Me.Gpb_gm07.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm07.Name = "Gpb_gm07"
        Me.Gpb_gm07.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm07.Size = New System.Drawing.Size(305, 101)
        Me.Gpb_gm07.TabIndex = 0
        Me.Gpb_gm07.TabStop = False
        Me.Gpb_gm07.Text = "補強・補修方法"
        '
        'Opt_gm04
        '
        Me.Opt_gm04.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm04.Location = New System.Drawing.Point(28, 70)
        Me.Opt_gm04.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm04.Name = "Opt_gm04"
        Me.Opt_gm04.Size = New System.Drawing.Size(118, 24)
        Me.Opt_gm04.TabIndex = 2
        Me.Opt_gm04.TabStop = True
        Me.Opt_gm04.Text = "鉄板被覆"
        Me.Opt_gm04.UseVisualStyleBackColor = True
        '
        'Opt_gm03
        '
        Me.Opt_gm03.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm03.Location = New System.Drawing.Point(28, 46)
        Me.Opt_gm03.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm03.Name = "Opt_gm03"
        Me.Opt_gm03.Size = New System.Drawing.Size(118, 24)
        Me.Opt_gm03.TabIndex = 1
        Me.Opt_gm03.TabStop = True
        Me.Opt_gm03.Text = "コンクリート被覆"
        Me.Opt_gm03.UseVisualStyleBackColor = True
        '
        'Opt_gm02
        '
        Me.Opt_gm02.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm02.Location = New System.Drawing.Point(28, 22)
        Me.Opt_gm02.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm02.Name = "Opt_gm02"
        Me.Opt_gm02.Size = New System.Drawing.Size(118, 24)
        Me.Opt_gm02.TabIndex = 0
        Me.Opt_gm02.TabStop = True
        Me.Opt_gm02.Text = "補強なし"
        Me.Opt_gm02.UseVisualStyleBackColor = True
        '
        'Gpb_gm08
        '
        Me.Gpb_gm08.Controls.Add(Me.Pnl_gm09)
        Me.Gpb_gm08.Controls.Add(Me.Pnl_gm03)
        Me.Gpb_gm08.Controls.Add(Me.Pnl_gm07)
        Me.Gpb_gm08.Controls.Add(Me.Pnl_gm08)
        Me.Gpb_gm08.Controls.Add(Me.Pnl_gm04)
        Me.Gpb_gm08.Location = New System.Drawing.Point(10, 20)
        Me.Gpb_gm08.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm08.Name = "Gpb_gm08"
        Me.Gpb_gm08.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm08.Size = New System.Drawing.Size(305, 301)
        Me.Gpb_gm08.TabIndex = 0
        Me.Gpb_gm08.TabStop = False
        Me.Gpb_gm08.Text = "杭頭部"
        '
        'Pnl_gm09
        '
        Me.Pnl_gm09.Controls.Add(Me.Label18)
        Me.Pnl_gm09.Controls.Add(Me.Txt_gm28)
        Me.Pnl_gm09.Controls.Add(Me.Txt_gm29)
        Me.Pnl_gm09.Controls.Add(Me.Label21)
        Me.Pnl_gm09.Location = New System.Drawing.Point(10, 87)
        Me.Pnl_gm09.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm09.Name = "Pnl_gm09"
        Me.Pnl_gm09.Size = New System.Drawing.Size(293, 51)
        Me.Pnl_gm09.TabIndex = 2
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(5, 6)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(106, 15)
        Me.Label18.TabIndex = 56
        Me.Label18.Text = "押し込み鉄筋比"
        '
        'Txt_gm28
        '
        Me.Txt_gm28.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm28.Location = New System.Drawing.Point(192, 1)
        Me.Txt_gm28.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm28.Name = "Txt_gm28"
        Me.Txt_gm28.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm28.TabIndex = 3
        Me.Txt_gm28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm29
        '
        Me.Txt_gm29.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm29.Location = New System.Drawing.Point(192, 26)
        Me.Txt_gm29.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm29.Name = "Txt_gm29"
        Me.Txt_gm29.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm29.TabIndex = 4
        Me.Txt_gm29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(5, 30)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(104, 15)
        Me.Label21.TabIndex = 58
        Me.Label21.Text = "引き抜き鉄筋比"
        '
        'Pnl_gm03
        '
        Me.Pnl_gm03.Controls.Add(Me.Label27)
        Me.Pnl_gm03.Controls.Add(Me.Txt_gm30)
        Me.Pnl_gm03.Controls.Add(Me.Txt_gm32)
        Me.Pnl_gm03.Controls.Add(Me.Label20)
        Me.Pnl_gm03.Controls.Add(Me.Label22)
        Me.Pnl_gm03.Controls.Add(Me.Label23)
        Me.Pnl_gm03.Controls.Add(Me.Txt_gm31)
        Me.Pnl_gm03.Location = New System.Drawing.Point(80, 290)
        Me.Pnl_gm03.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm03.Name = "Pnl_gm03"
        Me.Pnl_gm03.Size = New System.Drawing.Size(293, 75)
        Me.Pnl_gm03.TabIndex = 5
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(135, 52)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(8, 10)
        Me.Label27.TabIndex = 65
        Me.Label27.Text = "2"
        '
        'Txt_gm30
        '
        Me.Txt_gm30.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm30.Location = New System.Drawing.Point(192, 1)
        Me.Txt_gm30.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm30.Name = "Txt_gm30"
        Me.Txt_gm30.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm30.TabIndex = 0
        Me.Txt_gm30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm32
        '
        Me.Txt_gm32.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm32.Location = New System.Drawing.Point(192, 51)
        Me.Txt_gm32.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm32.Name = "Txt_gm32"
        Me.Txt_gm32.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm32.TabIndex = 2
        Me.Txt_gm32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(5, 6)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(52, 15)
        Me.Label20.TabIndex = 60
        Me.Label20.Text = "鉄筋比"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(3, 56)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(148, 15)
        Me.Label22.TabIndex = 64
        Me.Label22.Text = "せん断抵抗面積   (m )"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 30)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(148, 15)
        Me.Label23.TabIndex = 62
        Me.Label23.Text = "有効高さ             (m)"
        '
        'Txt_gm31
        '
        Me.Txt_gm31.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm31.Location = New System.Drawing.Point(192, 26)
        Me.Txt_gm31.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm31.Name = "Txt_gm31"
        Me.Txt_gm31.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm31.TabIndex = 1
        Me.Txt_gm31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Pnl_gm07
        '
        Me.Pnl_gm07.Controls.Add(Me.Txt_gm25)
        Me.Pnl_gm07.Controls.Add(Me.Label16)
        Me.Pnl_gm07.Location = New System.Drawing.Point(10, 14)
        Me.Pnl_gm07.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm07.Name = "Pnl_gm07"
        Me.Pnl_gm07.Size = New System.Drawing.Size(293, 24)
        Me.Pnl_gm07.TabIndex = 0
        '
        'Txt_gm25
        '
        Me.Txt_gm25.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm25.Location = New System.Drawing.Point(192, 0)
        Me.Txt_gm25.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm25.Name = "Txt_gm25"
        Me.Txt_gm25.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm25.TabIndex = 0
        Me.Txt_gm25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(5, 5)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(148, 15)
        Me.Label16.TabIndex = 50
        Me.Label16.Text = "埋込長               (m)"
        '
        'Pnl_gm08
        '
        Me.Pnl_gm08.Controls.Add(Me.Txt_gm26)
        Me.Pnl_gm08.Controls.Add(Me.Label17)
        Me.Pnl_gm08.Controls.Add(Me.Txt_gm27)
        Me.Pnl_gm08.Controls.Add(Me.Label19)
        Me.Pnl_gm08.Location = New System.Drawing.Point(10, 38)
        Me.Pnl_gm08.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm08.Name = "Pnl_gm08"
        Me.Pnl_gm08.Size = New System.Drawing.Size(293, 49)
        Me.Pnl_gm08.TabIndex = 1
        '
        'Txt_gm26
        '
        Me.Txt_gm26.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm26.Location = New System.Drawing.Point(192, 0)
        Me.Txt_gm26.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm26.Name = "Txt_gm26"
        Me.Txt_gm26.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm26.TabIndex = 1
        Me.Txt_gm26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(5, 5)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(147, 15)
        Me.Label17.TabIndex = 52
        Me.Label17.Text = "押し込み有効厚    (m)"
        '
        'Txt_gm27
        '
        Me.Txt_gm27.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm27.Location = New System.Drawing.Point(192, 25)
        Me.Txt_gm27.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm27.Name = "Txt_gm27"
        Me.Txt_gm27.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm27.TabIndex = 2
        Me.Txt_gm27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(8, 30)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(145, 15)
        Me.Label19.TabIndex = 54
        Me.Label19.Text = "引き抜き有効厚    (m)"
        '
        'Pnl_gm04
        '
        Me.Pnl_gm04.Controls.Add(Me.Pnl_gm06)
        Me.Pnl_gm04.Controls.Add(Me.Pnl_gm05)
        Me.Pnl_gm04.Location = New System.Drawing.Point(10, 144)
        Me.Pnl_gm04.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm04.Name = "Pnl_gm04"
        Me.Pnl_gm04.Size = New System.Drawing.Size(293, 144)
        Me.Pnl_gm04.TabIndex = 5
        '
        'Pnl_gm06
        '
        Me.Pnl_gm06.Controls.Add(Me.Label31)
        Me.Pnl_gm06.Controls.Add(Me.Txt_gm38)
        Me.Pnl_gm06.Controls.Add(Me.Txt_gm39)
        Me.Pnl_gm06.Controls.Add(Me.Label42)
        Me.Pnl_gm06.Controls.Add(Me.Label43)
        Me.Pnl_gm06.Location = New System.Drawing.Point(1, 71)
        Me.Pnl_gm06.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm06.Name = "Pnl_gm06"
        Me.Pnl_gm06.Size = New System.Drawing.Size(287, 69)
        Me.Pnl_gm06.TabIndex = 4
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(3, 4)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(223, 15)
        Me.Label31.TabIndex = 64
        Me.Label31.Text = "法線平行方向有効縁端距離   (m)"
        '
        'Txt_gm38
        '
        Me.Txt_gm38.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm38.Location = New System.Drawing.Point(191, 20)
        Me.Txt_gm38.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm38.Name = "Txt_gm38"
        Me.Txt_gm38.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm38.TabIndex = 0
        Me.Txt_gm38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm39
        '
        Me.Txt_gm39.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm39.Location = New System.Drawing.Point(191, 45)
        Me.Txt_gm39.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm39.Name = "Txt_gm39"
        Me.Txt_gm39.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm39.TabIndex = 1
        Me.Txt_gm39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(5, 25)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(65, 15)
        Me.Label42.TabIndex = 70
        Me.Label42.Text = "水平力 +"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(5, 50)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(65, 15)
        Me.Label43.TabIndex = 72
        Me.Label43.Text = "水平力 -"
        '
        'Pnl_gm05
        '
        Me.Pnl_gm05.Controls.Add(Me.Label28)
        Me.Pnl_gm05.Controls.Add(Me.Txt_gm37)
        Me.Pnl_gm05.Controls.Add(Me.Label38)
        Me.Pnl_gm05.Controls.Add(Me.Label37)
        Me.Pnl_gm05.Controls.Add(Me.Txt_gm36)
        Me.Pnl_gm05.Location = New System.Drawing.Point(1, 1)
        Me.Pnl_gm05.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm05.Name = "Pnl_gm05"
        Me.Pnl_gm05.Size = New System.Drawing.Size(287, 70)
        Me.Pnl_gm05.TabIndex = 3
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(3, 4)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(223, 15)
        Me.Label28.TabIndex = 63
        Me.Label28.Text = "法線直角方向有効縁端距離   (m)"
        '
        'Txt_gm37
        '
        Me.Txt_gm37.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm37.Location = New System.Drawing.Point(191, 46)
        Me.Txt_gm37.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm37.Name = "Txt_gm37"
        Me.Txt_gm37.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm37.TabIndex = 1
        Me.Txt_gm37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(5, 50)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(65, 15)
        Me.Label38.TabIndex = 68
        Me.Label38.Text = "水平力 -"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(5, 26)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(65, 15)
        Me.Label37.TabIndex = 66
        Me.Label37.Text = "水平力 +"
        '
        'Txt_gm36
        '
        Me.Txt_gm36.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm36.Location = New System.Drawing.Point(191, 21)
        Me.Txt_gm36.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm36.Name = "Txt_gm36"
        Me.Txt_gm36.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm36.TabIndex = 0
        Me.Txt_gm36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm02
        '
        Me.Gpb_gm02.Controls.Add(Me.Gpb_gm09)
        Me.Gpb_gm02.Controls.Add(Me.Gpb_gm08)
        Me.Gpb_gm02.Location = New System.Drawing.Point(1056, 8)
        Me.Gpb_gm02.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm02.Name = "Gpb_gm02"
        Me.Gpb_gm02.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm02.Size = New System.Drawing.Size(324, 480)
        Me.Gpb_gm02.TabIndex = 0
        Me.Gpb_gm02.TabStop = False
        Me.Gpb_gm02.Text = "形状寸法"
        '
        'Gpb_gm09
        '
        Me.Gpb_gm09.Controls.Add(Me.Txt_gm35)
        Me.Gpb_gm09.Controls.Add(Me.Label24)
        Me.Gpb_gm09.Controls.Add(Me.Txt_gm34)
        Me.Gpb_gm09.Controls.Add(Me.Label25)
        Me.Gpb_gm09.Controls.Add(Me.Txt_gm33)
        Me.Gpb_gm09.Controls.Add(Me.Label26)
        Me.Gpb_gm09.Location = New System.Drawing.Point(10, 329)
        Me.Gpb_gm09.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm09.Name = "Gpb_gm09"
        Me.Gpb_gm09.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm09.Size = New System.Drawing.Size(305, 100)
        Me.Gpb_gm09.TabIndex = 1
        Me.Gpb_gm09.TabStop = False
        Me.Gpb_gm09.Text = "縦リブ"
        '
        'Txt_gm35
        '
        Me.Txt_gm35.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm35.Location = New System.Drawing.Point(202, 64)
        Me.Txt_gm35.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm35.Name = "Txt_gm35"
        Me.Txt_gm35.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm35.TabIndex = 2
        Me.Txt_gm35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(25, 69)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(144, 15)
        Me.Label24.TabIndex = 70
        Me.Label24.Text = "プレート幅         (mm)"
        '
        'Txt_gm34
        '
        Me.Txt_gm34.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm34.Location = New System.Drawing.Point(202, 39)
        Me.Txt_gm34.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm34.Name = "Txt_gm34"
        Me.Txt_gm34.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm34.TabIndex = 1
        Me.Txt_gm34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(25, 44)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(144, 15)
        Me.Label25.TabIndex = 68
        Me.Label25.Text = "プレート長         (mm)"
        '
        'Txt_gm33
        '
        Me.Txt_gm33.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm33.Location = New System.Drawing.Point(202, 14)
        Me.Txt_gm33.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm33.Name = "Txt_gm33"
        Me.Txt_gm33.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm33.TabIndex = 0
        Me.Txt_gm33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(28, 19)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(142, 15)
        Me.Label26.TabIndex = 66
        Me.Label26.Text = "枚数                (個)"
        '
        'Gpb_gm10
        '
        Me.Gpb_gm10.Controls.Add(Me.GridofTgt)
        Me.Gpb_gm10.Location = New System.Drawing.Point(21, 687)
        Me.Gpb_gm10.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm10.Name = "Gpb_gm10"
        Me.Gpb_gm10.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm10.Size = New System.Drawing.Size(669, 111)
        Me.Gpb_gm10.TabIndex = 14
        Me.Gpb_gm10.TabStop = False
        Me.Gpb_gm10.Text = "継手の設定"
        '
        'GridofTgt
        '
        Me.GridofTgt.AEC_Cell_Col_Flg = True
        Me.GridofTgt.AEC_Cell_EditFlg = True
        Me.GridofTgt.AEC_Cell_MAX_Value = 0
        Me.GridofTgt.AEC_Cell_MIN_Value = 0
        Me.GridofTgt.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTgt.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTgt.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTgt.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofTgt.AEC_EnterFlg = False
        Me.GridofTgt.AEC_GridName = ""
        Me.GridofTgt.AEC_Gyo_CFlg = False
        Me.GridofTgt.AEC_Gyo_Nmax = 0
        Me.GridofTgt.AEC_HelpMsgCtl = Nothing
        Me.GridofTgt.AEC_HelpMsgFlag = False
        Me.GridofTgt.Aec_Img_Click_Flg = True
        Me.GridofTgt.AEC_Img_Enb_Change = 0
        Me.GridofTgt.AEC_KeyCmdDelFlg = False
        Me.GridofTgt.AEC_LeaveEv_Flg = 0
        Me.GridofTgt.AEC_LineMenuFlag = False
        Me.GridofTgt.AEC_LineNoFlag = False
        Me.GridofTgt.AEC_ReadOnly_Flg = False
        Me.GridofTgt.AEC_RowCount = 0
        Me.GridofTgt.AEC_SelectCellColor_Flg = False
        Me.GridofTgt.AEC_Txt_Enb_Change = 0
        Me.GridofTgt.AllowUserToAddRows = False
        Me.GridofTgt.AllowUserToDeleteRows = False
        Me.GridofTgt.AllowUserToResizeColumns = False
        Me.GridofTgt.AllowUserToResizeRows = False
        Me.GridofTgt.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle80.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle80.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle80.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle80.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle80.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle80.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle80.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTgt.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle80
        Me.GridofTgt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle81.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle81.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle81.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle81.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle81.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle81.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle81.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTgt.DefaultCellStyle = DataGridViewCellStyle81
        Me.GridofTgt.Location = New System.Drawing.Point(17, 18)
        Me.GridofTgt.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofTgt.Name = "GridofTgt"
        DataGridViewCellStyle82.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle82.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle82.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle82.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle82.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle82.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle82.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTgt.RowHeadersDefaultCellStyle = DataGridViewCellStyle82
        Me.GridofTgt.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTgt.RowTemplate.Height = 18
        Me.GridofTgt.ShowCellToolTips = False
        Me.GridofTgt.Size = New System.Drawing.Size(629, 84)
        Me.GridofTgt.TabIndex = 13
        '
        'Chk_gm02
        '
        Me.Chk_gm02.AutoSize = True
        Me.Chk_gm02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_gm02.Location = New System.Drawing.Point(526, 599)
        Me.Chk_gm02.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm02.Name = "Chk_gm02"
        Me.Chk_gm02.Size = New System.Drawing.Size(154, 19)
        Me.Chk_gm02.TabIndex = 15
        Me.Chk_gm02.Text = "継手位置詳細設定"
        Me.Chk_gm02.UseVisualStyleBackColor = True
        '
        'Gpb_gm11
        '
        Me.Gpb_gm11.Controls.Add(Me.Cmb_gm30)
        Me.Gpb_gm11.Controls.Add(Me.Label45)
        Me.Gpb_gm11.Controls.Add(Me.GroupBox1)
        Me.Gpb_gm11.Controls.Add(Me.GridofKuiSgn)
        Me.Gpb_gm11.Location = New System.Drawing.Point(844, 749)
        Me.Gpb_gm11.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm11.Name = "Gpb_gm11"
        Me.Gpb_gm11.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm11.Size = New System.Drawing.Size(339, 329)
        Me.Gpb_gm11.TabIndex = 16
        Me.Gpb_gm11.TabStop = False
        '
        'Cmb_gm30
        '
        Me.Cmb_gm30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm30.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_gm30.FormattingEnabled = True
        Me.Cmb_gm30.Location = New System.Drawing.Point(235, 79)
        Me.Cmb_gm30.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm30.Name = "Cmb_gm30"
        Me.Cmb_gm30.Size = New System.Drawing.Size(91, 23)
        Me.Cmb_gm30.TabIndex = 48
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(232, 60)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(37, 15)
        Me.Label45.TabIndex = 49
        Me.Label45.Text = "杭種"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Opt_gm21)
        Me.GroupBox1.Controls.Add(Me.Opt_gm20)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 22)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(205, 81)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "杭の種類"
        '
        'Opt_gm21
        '
        Me.Opt_gm21.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm21.Location = New System.Drawing.Point(24, 46)
        Me.Opt_gm21.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm21.Name = "Opt_gm21"
        Me.Opt_gm21.Size = New System.Drawing.Size(128, 23)
        Me.Opt_gm21.TabIndex = 2
        Me.Opt_gm21.TabStop = True
        Me.Opt_gm21.Text = "Ｈ形杭（四角型）"
        Me.Opt_gm21.UseVisualStyleBackColor = True
        '
        'Opt_gm20
        '
        Me.Opt_gm20.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm20.Location = New System.Drawing.Point(24, 22)
        Me.Opt_gm20.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm20.Name = "Opt_gm20"
        Me.Opt_gm20.Size = New System.Drawing.Size(128, 23)
        Me.Opt_gm20.TabIndex = 1
        Me.Opt_gm20.TabStop = True
        Me.Opt_gm20.Text = "鋼管杭（丸型）"
        Me.Opt_gm20.UseVisualStyleBackColor = True
        '
        'GridofKuiSgn
        '
        Me.GridofKuiSgn.AEC_Cell_Col_Flg = True
        Me.GridofKuiSgn.AEC_Cell_EditFlg = True
        Me.GridofKuiSgn.AEC_Cell_MAX_Value = 0
        Me.GridofKuiSgn.AEC_Cell_MIN_Value = 0
        Me.GridofKuiSgn.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKuiSgn.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKuiSgn.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKuiSgn.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKuiSgn.AEC_EnterFlg = False
        Me.GridofKuiSgn.AEC_GridName = ""
        Me.GridofKuiSgn.AEC_Gyo_CFlg = False
        Me.GridofKuiSgn.AEC_Gyo_Nmax = 0
        Me.GridofKuiSgn.AEC_HelpMsgCtl = Nothing
        Me.GridofKuiSgn.AEC_HelpMsgFlag = False
        Me.GridofKuiSgn.Aec_Img_Click_Flg = True
        Me.GridofKuiSgn.AEC_Img_Enb_Change = 0
        Me.GridofKuiSgn.AEC_KeyCmdDelFlg = False
        Me.GridofKuiSgn.AEC_LeaveEv_Flg = 0
        Me.GridofKuiSgn.AEC_LineMenuFlag = False
        Me.GridofKuiSgn.AEC_LineNoFlag = False
        Me.GridofKuiSgn.AEC_ReadOnly_Flg = False
        Me.GridofKuiSgn.AEC_RowCount = 0
        Me.GridofKuiSgn.AEC_SelectCellColor_Flg = False
        Me.GridofKuiSgn.AEC_Txt_Enb_Change = 0
        Me.GridofKuiSgn.AllowUserToAddRows = False
        Me.GridofKuiSgn.AllowUserToDeleteRows = False
        Me.GridofKuiSgn.AllowUserToResizeColumns = False
        Me.GridofKuiSgn.AllowUserToResizeRows = False
        Me.GridofKuiSgn.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle83.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle83.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle83.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle83.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle83.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle83.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle83.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiSgn.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle83
        Me.GridofKuiSgn.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle84.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle84.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle84.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle84.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle84.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle84.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle84.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKuiSgn.DefaultCellStyle = DataGridViewCellStyle84
        Me.GridofKuiSgn.Location = New System.Drawing.Point(8, 111)
        Me.GridofKuiSgn.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKuiSgn.Name = "GridofKuiSgn"
        DataGridViewCellStyle85.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle85.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle85.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle85.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle85.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle85.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle85.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiSgn.RowHeadersDefaultCellStyle = DataGridViewCellStyle85
        Me.GridofKuiSgn.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKuiSgn.RowTemplate.Height = 18
        Me.GridofKuiSgn.ShowCellToolTips = False
        Me.GridofKuiSgn.Size = New System.Drawing.Size(323, 205)
        Me.GridofKuiSgn.TabIndex = 3
        '
        'Gpb_gm12
        '
        Me.Gpb_gm12.Controls.Add(Me.GridofKuiTgtSgn)
        Me.Gpb_gm12.Location = New System.Drawing.Point(20, 839)
        Me.Gpb_gm12.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm12.Name = "Gpb_gm12"
        Me.Gpb_gm12.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm12.Size = New System.Drawing.Size(669, 111)
        Me.Gpb_gm12.TabIndex = 17
        Me.Gpb_gm12.TabStop = False
        Me.Gpb_gm12.Text = "継手の設定"
        '
        'GridofKuiTgtSgn
        '
        Me.GridofKuiTgtSgn.AEC_Cell_Col_Flg = True
        Me.GridofKuiTgtSgn.AEC_Cell_EditFlg = True
        Me.GridofKuiTgtSgn.AEC_Cell_MAX_Value = 0
        Me.GridofKuiTgtSgn.AEC_Cell_MIN_Value = 0
        Me.GridofKuiTgtSgn.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKuiTgtSgn.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKuiTgtSgn.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKuiTgtSgn.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKuiTgtSgn.AEC_EnterFlg = False
        Me.GridofKuiTgtSgn.AEC_GridName = ""
        Me.GridofKuiTgtSgn.AEC_Gyo_CFlg = False
        Me.GridofKuiTgtSgn.AEC_Gyo_Nmax = 0
        Me.GridofKuiTgtSgn.AEC_HelpMsgCtl = Nothing
        Me.GridofKuiTgtSgn.AEC_HelpMsgFlag = False
        Me.GridofKuiTgtSgn.Aec_Img_Click_Flg = True
        Me.GridofKuiTgtSgn.AEC_Img_Enb_Change = 0
        Me.GridofKuiTgtSgn.AEC_KeyCmdDelFlg = False
        Me.GridofKuiTgtSgn.AEC_LeaveEv_Flg = 0
        Me.GridofKuiTgtSgn.AEC_LineMenuFlag = False
        Me.GridofKuiTgtSgn.AEC_LineNoFlag = False
        Me.GridofKuiTgtSgn.AEC_ReadOnly_Flg = False
        Me.GridofKuiTgtSgn.AEC_RowCount = 0
        Me.GridofKuiTgtSgn.AEC_SelectCellColor_Flg = False
        Me.GridofKuiTgtSgn.AEC_Txt_Enb_Change = 0
        Me.GridofKuiTgtSgn.AllowUserToAddRows = False
        Me.GridofKuiTgtSgn.AllowUserToDeleteRows = False
        Me.GridofKuiTgtSgn.AllowUserToResizeColumns = False
        Me.GridofKuiTgtSgn.AllowUserToResizeRows = False
        Me.GridofKuiTgtSgn.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle86.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle86.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle86.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle86.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle86.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle86.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle86.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiTgtSgn.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle86
        Me.GridofKuiTgtSgn.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle87.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle87.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle87.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle87.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle87.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle87.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle87.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKuiTgtSgn.DefaultCellStyle = DataGridViewCellStyle87
        Me.GridofKuiTgtSgn.Location = New System.Drawing.Point(17, 18)
        Me.GridofKuiTgtSgn.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKuiTgtSgn.Name = "GridofKuiTgtSgn"
        DataGridViewCellStyle88.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle88.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle88.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle88.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle88.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle88.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle88.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiTgtSgn.RowHeadersDefaultCellStyle = DataGridViewCellStyle88
        Me.GridofKuiTgtSgn.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKuiTgtSgn.RowTemplate.Height = 18
        Me.GridofKuiTgtSgn.ShowCellToolTips = False
        Me.GridofKuiTgtSgn.Size = New System.Drawing.Size(629, 84)
        Me.GridofKuiTgtSgn.TabIndex = 13
        '
        'frmKuiSun
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1900, 1456)
        Me.ControlBox = False
        Me.Controls.Add(Me.Gpb_gm12)
        Me.Controls.Add(Me.Gpb_gm11)
        Me.Controls.Add(Me.Chk_gm02)
        Me.Controls.Add(Me.Gpb_gm10)
        Me.Controls.Add(Me.Gpb_gm02)
        Me.Controls.Add(Me.Gpb_gm05)
        Me.Controls.Add(Me.Gpb_gm01)
        Me.Controls.Add(Me.Bt_Cancel)
        Me.Controls.Add(Me.Bt_OK)
        Me.Controls.Add(Me.Pnl_gm10)
        Me.Controls.Add(Me.Gpb_gm00)
        Me.Controls.Add(Me.Pic_gm)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKuiSun"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmKuiSun"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.Pic_gm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm00.ResumeLayout(False)
        Me.Gpb_gm00.PerformLayout()
        Me.Gpb_gm13.ResumeLayout(False)
        Me.Pnl_gm12.ResumeLayout(False)
        Me.Pnl_gm12.PerformLayout()
        Me.Gpb_gm06.ResumeLayout(False)
        Me.Gpb_gm06.PerformLayout()
        Me.Gpb_gm03.ResumeLayout(False)
        Me.Gpb_gm03.PerformLayout()
        CType(Me.GridofJuten, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm04.ResumeLayout(False)
        Me.Gpb_gm04.PerformLayout()
        Me.Gpb_gm05.ResumeLayout(False)
        Me.Gpb_gm05.PerformLayout()
        Me.Pnl_gm10.ResumeLayout(False)
        Me.Pnl_gm10.PerformLayout()
        Me.Gpb_gm01.ResumeLayout(False)
        Me.Pnl_gm20.ResumeLayout(False)
        Me.Pnl_gm20.PerformLayout()
        Me.Pnl_gm01.ResumeLayout(False)
        Me.Pnl_gm01.PerformLayout()
        Me.Pnl_gm11.ResumeLayout(False)
        Me.Pnl_gm11.PerformLayout()
        CType(Me.GridofHkyo1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_gm00.ResumeLayout(False)
        Me.Pnl_gm00.PerformLayout()
        CType(Me.GridofHkyo0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_gm02.ResumeLayout(False)
        Me.Pnl_gm02.PerformLayout()
        Me.Gpb_gm07.ResumeLayout(False)
        Me.Gpb_gm08.ResumeLayout(False)
        Me.Pnl_gm09.ResumeLayout(False)
        Me.Pnl_gm09.PerformLayout()
        Me.Pnl_gm03.ResumeLayout(False)
        Me.Pnl_gm03.PerformLayout()
        Me.Pnl_gm07.ResumeLayout(False)
        Me.Pnl_gm07.PerformLayout()
        Me.Pnl_gm08.ResumeLayout(False)
        Me.Pnl_gm08.PerformLayout()
        Me.Pnl_gm04.ResumeLayout(False)
        Me.Pnl_gm06.ResumeLayout(False)
        Me.Pnl_gm06.PerformLayout()
        Me.Pnl_gm05.ResumeLayout(False)
        Me.Pnl_gm05.PerformLayout()
        Me.Gpb_gm02.ResumeLayout(False)
        Me.Gpb_gm09.ResumeLayout(False)
        Me.Gpb_gm09.PerformLayout()
        Me.Gpb_gm10.ResumeLayout(False)
        CType(Me.GridofTgt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm11.ResumeLayout(False)
        Me.Gpb_gm11.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.GridofKuiSgn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm12.ResumeLayout(False)
        CType(Me.GridofKuiTgtSgn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
