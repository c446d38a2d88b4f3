Partial Class FrmM_OthGykB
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
        Me.Tab_C005 = New System.Windows.Forms.TabControl()
        Me.Tab_P500 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm0500 = New System.Windows.Forms.GroupBox()
        Me.GridofGPow00 = New Wellerex.AEC_GRID()
        Me.Gpb_gm0501 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0502 = New System.Windows.Forms.TextBox()
        Me.Chk_gm0502 = New System.Windows.Forms.CheckBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Gpb_gm0509A = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0509B = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0509A = New System.Windows.Forms.RadioButton()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0500B = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0500A = New System.Windows.Forms.RadioButton()
        Me.Chk_gm0501 = New System.Windows.Forms.CheckBox()
        Me.Cmb_gm0500 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0500 = New System.Windows.Forms.Button()
        Me.Btn_gm0504 = New System.Windows.Forms.Button()
        Me.Btn_gm0501 = New System.Windows.Forms.Button()
        Me.Btn_gm0503 = New System.Windows.Forms.Button()
        Me.Btn_gm0502 = New System.Windows.Forms.Button()
        Me.Gpb_gm0506A = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm0508A = New System.Windows.Forms.Panel()
        Me.Txt_gm0505 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0506 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Pnl_gm0507A = New System.Windows.Forms.Panel()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Txt_gm0504 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0508A = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0506A = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0505A = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0507A = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0508A = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0507A = New System.Windows.Forms.RadioButton()
        Me.Pic_gm0500 = New System.Windows.Forms.PictureBox()
        Me.Gpb_gm0506B = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0508B = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0506B = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0505B = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0507B = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0508B = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0507B = New System.Windows.Forms.RadioButton()
        Me.Pnl_gm0507B = New System.Windows.Forms.Panel()
        Me.Txt_gm0507 = New System.Windows.Forms.TextBox()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Pnl_gm0508B = New System.Windows.Forms.Panel()
        Me.Txt_gm0508 = New System.Windows.Forms.TextBox()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Txt_gm0509 = New System.Windows.Forms.TextBox()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Gpb_gm0503 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0509 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0501 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0506 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0508 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0507 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0504 = New System.Windows.Forms.GroupBox()
        Me.Btn_gm0505 = New System.Windows.Forms.Button()
        Me.Opt_gm0504 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0503 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0502 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0501 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0500 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0502 = New System.Windows.Forms.GroupBox()
        Me.GridofGPow01 = New Wellerex.AEC_GRID()
        Me.Gpb_gm0505 = New System.Windows.Forms.GroupBox()
        Me.Label296 = New System.Windows.Forms.Label()
        Me.Label295 = New System.Windows.Forms.Label()
        Me.Txt_gm0503 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0500 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Chk_gm0500 = New System.Windows.Forms.CheckBox()
        Me.Bt_Help0500 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Txt_gm0511 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Txt_gm0510 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Tab_C005.SuspendLayout()
        Me.Tab_P500.SuspendLayout()
        Me.Gpb_gm0500.SuspendLayout()
        CType(Me.GridofGPow00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0501.SuspendLayout()
        Me.Gpb_gm0509A.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.Gpb_gm0506A.SuspendLayout()
        Me.Pnl_gm0508A.SuspendLayout()
        Me.Pnl_gm0507A.SuspendLayout()
        Me.Gpb_gm0508A.SuspendLayout()
        Me.Gpb_gm0507A.SuspendLayout()
        CType(Me.Pic_gm0500, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0506B.SuspendLayout()
        Me.Gpb_gm0508B.SuspendLayout()
        Me.Gpb_gm0507B.SuspendLayout()
        Me.Pnl_gm0507B.SuspendLayout()
        Me.Pnl_gm0508B.SuspendLayout()
        Me.Gpb_gm0503.SuspendLayout()
        Me.Gpb_gm0509.SuspendLayout()
        Me.Gpb_gm0506.SuspendLayout()
        Me.Gpb_gm0504.SuspendLayout()
        Me.Gpb_gm0502.SuspendLayout()
        CType(Me.GridofGPow01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0505.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C005
        '
        Me.Tab_C005.Controls.Add(Me.Tab_P500)
        Me.Tab_C005.ItemSize = New System.Drawing.Size(156, 24)
        Me.Tab_C005.Location = New System.Drawing.Point(55, 117)
        Me.Tab_C005.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C005.Name = "Tab_C005"
        Me.Tab_C005.SelectedIndex = 0
        Me.Tab_C005.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C005.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C005.TabIndex = 16
        '
        'Tab_P500
        '
        Me.Tab_P500.Controls.Add(Me.Gpb_gm0500)
        Me.Tab_P500.Controls.Add(Me.Gpb_gm0509A)
        Me.Tab_P500.Controls.Add(Me.Panel30)
        Me.Tab_P500.Controls.Add(Me.Gpb_gm0506A)
        Me.Tab_P500.Controls.Add(Me.Pic_gm0500)
        Me.Tab_P500.Controls.Add(Me.Gpb_gm0506B)
        Me.Tab_P500.Controls.Add(Me.Gpb_gm0503)
        Me.Tab_P500.Controls.Add(Me.Gpb_gm0502)
        Me.Tab_P500.Controls.Add(Me.Bt_Help0500)
        Me.Tab_P500.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P500.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P500.Name = "Tab_P500"
        Me.Tab_P500.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P500.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P500.TabIndex = 0
        Me.Tab_P500.Text = "法線直角方向1"
        Me.Tab_P500.UseVisualStyleBackColor = True
        '
        'Gpb_gm0500
        '
        Me.Gpb_gm0500.Controls.Add(Me.GridofGPow00)
        Me.Gpb_gm0500.Controls.Add(Me.Gpb_gm0501)
        Me.Gpb_gm0500.Location = New System.Drawing.Point(7, 74)
        Me.Gpb_gm0500.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0500.Name = "Gpb_gm0500"
        Me.Gpb_gm0500.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0500.Size = New System.Drawing.Size(567, 258)
        Me.Gpb_gm0500.TabIndex = 1
        Me.Gpb_gm0500.TabStop = False
        Me.Gpb_gm0500.Text = "集中荷重"
        '
        'GridofGPow00
        '
        Me.GridofGPow00.AEC_Cell_Col_Flg = True
        Me.GridofGPow00.AEC_Cell_EditFlg = True
        Me.GridofGPow00.AEC_Cell_MAX_Value = 0
        Me.GridofGPow00.AEC_Cell_MIN_Value = 0
        Me.GridofGPow00.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGPow00.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGPow00.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGPow00.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGPow00.AEC_EnterFlg = False
        Me.GridofGPow00.AEC_GridName = ""
        Me.GridofGPow00.AEC_Gyo_CFlg = False
        Me.GridofGPow00.AEC_Gyo_Nmax = 0
        Me.GridofGPow00.AEC_HelpMsgCtl = Nothing
        Me.GridofGPow00.AEC_HelpMsgFlag = False
        Me.GridofGPow00.Aec_Img_Click_Flg = True
        Me.GridofGPow00.AEC_Img_Enb_Change = 0
        Me.GridofGPow00.AEC_KeyCmdDelFlg = False
        Me.GridofGPow00.AEC_LeaveEv_Flg = 0
        Me.GridofGPow00.AEC_LineMenuFlag = False
        Me.GridofGPow00.AEC_LineNoFlag = False
        Me.GridofGPow00.AEC_ReadOnly_Flg = False
        Me.GridofGPow00.AEC_RowCount = 0
        Me.GridofGPow00.AEC_SelectCellColor_Flg = False
        Me.GridofGPow00.AEC_Txt_Enb_Change = 0
        Me.GridofGPow00.AllowUserToAddRows = False
        Me.GridofGPow00.AllowUserToDeleteRows = False
        Me.GridofGPow00.AllowUserToResizeColumns = False
        Me.GridofGPow00.AllowUserToResizeRows = False
        Me.GridofGPow00.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGPow00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofGPow00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGPow00.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofGPow00.Location = New System.Drawing.Point(5, 19)
        Me.GridofGPow00.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGPow00.Name = "GridofGPow00"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGPow00.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofGPow00.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGPow00.RowTemplate.Height = 18
        Me.GridofGPow00.ShowCellToolTips = False
        Me.GridofGPow00.Size = New System.Drawing.Size(558, 166)
        Me.GridofGPow00.StandardTab = True
        Me.GridofGPow00.TabIndex = 0
        '
        'Gpb_gm0501
        '
        Me.Gpb_gm0501.Controls.Add(Me.Txt_gm0502)
        Me.Gpb_gm0501.Controls.Add(Me.Chk_gm0502)
        Me.Gpb_gm0501.Controls.Add(Me.Label93)
        Me.Gpb_gm0501.Location = New System.Drawing.Point(5, 210)
        Me.Gpb_gm0501.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0501.Name = "Gpb_gm0501"
        Me.Gpb_gm0501.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0501.Size = New System.Drawing.Size(555, 42)
        Me.Gpb_gm0501.TabIndex = 8
        Me.Gpb_gm0501.TabStop = False
        '
        'Txt_gm0502
        '
        Me.Txt_gm0502.Location = New System.Drawing.Point(456, 13)
        Me.Txt_gm0502.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0502.Name = "Txt_gm0502"
        Me.Txt_gm0502.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0502.TabIndex = 2
        Me.Txt_gm0502.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Chk_gm0502
        '
        Me.Chk_gm0502.AutoSize = True
        Me.Chk_gm0502.Location = New System.Drawing.Point(13, 16)
        Me.Chk_gm0502.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0502.Name = "Chk_gm0502"
        Me.Chk_gm0502.Size = New System.Drawing.Size(179, 19)
        Me.Chk_gm0502.TabIndex = 0
        Me.Chk_gm0502.Text = "地震時にモーメントを作用"
        Me.Chk_gm0502.UseVisualStyleBackColor = True
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(360, 19)
        Me.Label93.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(83, 15)
        Me.Label93.TabIndex = 1
        Me.Label93.Text = "作用長さ(m)"
        '
        'Gpb_gm0509A
        '
        Me.Gpb_gm0509A.Controls.Add(Me.Opt_gm0509B)
        Me.Gpb_gm0509A.Controls.Add(Me.Opt_gm0509A)
        Me.Gpb_gm0509A.Location = New System.Drawing.Point(673, 11)
        Me.Gpb_gm0509A.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0509A.Name = "Gpb_gm0509A"
        Me.Gpb_gm0509A.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0509A.Size = New System.Drawing.Size(110, 72)
        Me.Gpb_gm0509A.TabIndex = 6
        Me.Gpb_gm0509A.TabStop = False
        Me.Gpb_gm0509A.Text = "重心位置"
        '
        'Opt_gm0509B
        '
        Me.Opt_gm0509B.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0509B.Location = New System.Drawing.Point(17, 42)
        Me.Opt_gm0509B.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0509B.Name = "Opt_gm0509B"
        Me.Opt_gm0509B.Size = New System.Drawing.Size(60, 24)
        Me.Opt_gm0509B.TabIndex = 3
        Me.Opt_gm0509B.TabStop = True
        Me.Opt_gm0509B.Text = "上部工"
        Me.Opt_gm0509B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0509B.UseVisualStyleBackColor = True
        '
        'Opt_gm0509A
        '
        Me.Opt_gm0509A.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0509A.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0509A.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0509A.Name = "Opt_gm0509A"
        Me.Opt_gm0509A.Size = New System.Drawing.Size(60, 24)
        Me.Opt_gm0509A.TabIndex = 2
        Me.Opt_gm0509A.TabStop = True
        Me.Opt_gm0509A.Text = "杭群"
        Me.Opt_gm0509A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0509A.UseVisualStyleBackColor = True
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.GroupBox20)
        Me.Panel30.Controls.Add(Me.Chk_gm0501)
        Me.Panel30.Controls.Add(Me.Cmb_gm0500)
        Me.Panel30.Controls.Add(Me.Btn_gm0500)
        Me.Panel30.Controls.Add(Me.Btn_gm0504)
        Me.Panel30.Controls.Add(Me.Btn_gm0501)
        Me.Panel30.Controls.Add(Me.Btn_gm0503)
        Me.Panel30.Controls.Add(Me.Btn_gm0502)
        Me.Panel30.Location = New System.Drawing.Point(9, 12)
        Me.Panel30.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(567, 55)
        Me.Panel30.TabIndex = 0
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.Opt_gm0500B)
        Me.GroupBox20.Controls.Add(Me.Opt_gm0500A)
        Me.GroupBox20.Location = New System.Drawing.Point(407, 1)
        Me.GroupBox20.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox20.Size = New System.Drawing.Size(157, 51)
        Me.GroupBox20.TabIndex = 7
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "浮力の考慮"
        '
        'Opt_gm0500B
        '
        Me.Opt_gm0500B.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0500B.Location = New System.Drawing.Point(77, 19)
        Me.Opt_gm0500B.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0500B.Name = "Opt_gm0500B"
        Me.Opt_gm0500B.Size = New System.Drawing.Size(60, 24)
        Me.Opt_gm0500B.TabIndex = 2
        Me.Opt_gm0500B.TabStop = True
        Me.Opt_gm0500B.Text = "しない"
        Me.Opt_gm0500B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0500B.UseVisualStyleBackColor = True
        '
        'Opt_gm0500A
        '
        Me.Opt_gm0500A.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0500A.Location = New System.Drawing.Point(16, 19)
        Me.Opt_gm0500A.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0500A.Name = "Opt_gm0500A"
        Me.Opt_gm0500A.Size = New System.Drawing.Size(60, 24)
        Me.Opt_gm0500A.TabIndex = 1
        Me.Opt_gm0500A.TabStop = True
        Me.Opt_gm0500A.Text = "する"
        Me.Opt_gm0500A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0500A.UseVisualStyleBackColor = True
        '
        'Chk_gm0501
        '
        Me.Chk_gm0501.Appearance = System.Windows.Forms.Appearance.Button
        Me.Chk_gm0501.Checked = True
        Me.Chk_gm0501.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_gm0501.Location = New System.Drawing.Point(624, 2)
        Me.Chk_gm0501.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0501.Name = "Chk_gm0501"
        Me.Chk_gm0501.Size = New System.Drawing.Size(133, 50)
        Me.Chk_gm0501.TabIndex = 9
        Me.Chk_gm0501.Text = "浮力を考慮する"
        Me.Chk_gm0501.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0501.UseVisualStyleBackColor = True
        '
        'Cmb_gm0500
        '
        Me.Cmb_gm0500.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0500.FormattingEnabled = True
        Me.Cmb_gm0500.Location = New System.Drawing.Point(4, 4)
        Me.Cmb_gm0500.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0500.Name = "Cmb_gm0500"
        Me.Cmb_gm0500.Size = New System.Drawing.Size(298, 23)
        Me.Cmb_gm0500.TabIndex = 1
        '
        'Btn_gm0500
        '
        Me.Btn_gm0500.Location = New System.Drawing.Point(3, 29)
        Me.Btn_gm0500.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0500.Name = "Btn_gm0500"
        Me.Btn_gm0500.Size = New System.Drawing.Size(75, 24)
        Me.Btn_gm0500.TabIndex = 2
        Me.Btn_gm0500.Text = "<<"
        Me.Btn_gm0500.UseVisualStyleBackColor = True
        '
        'Btn_gm0504
        '
        Me.Btn_gm0504.Location = New System.Drawing.Point(305, 3)
        Me.Btn_gm0504.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0504.Name = "Btn_gm0504"
        Me.Btn_gm0504.Size = New System.Drawing.Size(98, 50)
        Me.Btn_gm0504.TabIndex = 6
        Me.Btn_gm0504.Text = "一括コピー"
        Me.Btn_gm0504.UseVisualStyleBackColor = True
        '
        'Btn_gm0501
        '
        Me.Btn_gm0501.Location = New System.Drawing.Point(78, 29)
        Me.Btn_gm0501.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0501.Name = "Btn_gm0501"
        Me.Btn_gm0501.Size = New System.Drawing.Size(75, 24)
        Me.Btn_gm0501.TabIndex = 3
        Me.Btn_gm0501.Text = "<"
        Me.Btn_gm0501.UseVisualStyleBackColor = True
        '
        'Btn_gm0503
        '
        Me.Btn_gm0503.Location = New System.Drawing.Point(228, 29)
        Me.Btn_gm0503.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0503.Name = "Btn_gm0503"
        Me.Btn_gm0503.Size = New System.Drawing.Size(75, 24)
        Me.Btn_gm0503.TabIndex = 5
        Me.Btn_gm0503.Text = ">>"
        Me.Btn_gm0503.UseVisualStyleBackColor = True
        '
        'Btn_gm0502
        '
        Me.Btn_gm0502.Location = New System.Drawing.Point(153, 29)
        Me.Btn_gm0502.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0502.Name = "Btn_gm0502"
        Me.Btn_gm0502.Size = New System.Drawing.Size(75, 24)
        Me.Btn_gm0502.TabIndex = 4
        Me.Btn_gm0502.Text = ">"
        Me.Btn_gm0502.UseVisualStyleBackColor = True
        '
        'Gpb_gm0506A
        '
        Me.Gpb_gm0506A.Controls.Add(Me.Panel2)
        Me.Gpb_gm0506A.Controls.Add(Me.Pnl_gm0508A)
        Me.Gpb_gm0506A.Controls.Add(Me.Pnl_gm0507A)
        Me.Gpb_gm0506A.Controls.Add(Me.Gpb_gm0508A)
        Me.Gpb_gm0506A.Controls.Add(Me.Gpb_gm0507A)
        Me.Gpb_gm0506A.Location = New System.Drawing.Point(582, 90)
        Me.Gpb_gm0506A.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0506A.Name = "Gpb_gm0506A"
        Me.Gpb_gm0506A.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0506A.Size = New System.Drawing.Size(343, 189)
        Me.Gpb_gm0506A.TabIndex = 4
        Me.Gpb_gm0506A.TabStop = False
        '
        'Pnl_gm0508A
        '
        Me.Pnl_gm0508A.Controls.Add(Me.Txt_gm0505)
        Me.Pnl_gm0508A.Controls.Add(Me.Txt_gm0506)
        Me.Pnl_gm0508A.Controls.Add(Me.Label43)
        Me.Pnl_gm0508A.Controls.Add(Me.Label42)
        Me.Pnl_gm0508A.Location = New System.Drawing.Point(120, 122)
        Me.Pnl_gm0508A.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0508A.Name = "Pnl_gm0508A"
        Me.Pnl_gm0508A.Size = New System.Drawing.Size(219, 56)
        Me.Pnl_gm0508A.TabIndex = 3
        '
        'Txt_gm0505
        '
        Me.Txt_gm0505.Location = New System.Drawing.Point(135, 2)
        Me.Txt_gm0505.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0505.Name = "Txt_gm0505"
        Me.Txt_gm0505.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0505.TabIndex = 3
        Me.Txt_gm0505.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0506
        '
        Me.Txt_gm0506.Location = New System.Drawing.Point(135, 30)
        Me.Txt_gm0506.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0506.Name = "Txt_gm0506"
        Me.Txt_gm0506.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0506.TabIndex = 4
        Me.Txt_gm0506.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(4, 8)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(128, 15)
        Me.Label43.TabIndex = 32
        Me.Label43.Text = "牽引力(kN/ブロック)"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(4, 35)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(73, 15)
        Me.Label42.TabIndex = 33
        Me.Label42.Text = "偏心量(m)"
        '
        'Pnl_gm0507A
        '
        Me.Pnl_gm0507A.Controls.Add(Me.Label44)
        Me.Pnl_gm0507A.Controls.Add(Me.Txt_gm0504)
        Me.Pnl_gm0507A.Location = New System.Drawing.Point(120, 92)
        Me.Pnl_gm0507A.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0507A.Name = "Pnl_gm0507A"
        Me.Pnl_gm0507A.Size = New System.Drawing.Size(219, 30)
        Me.Pnl_gm0507A.TabIndex = 2
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(4, 8)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(79, 15)
        Me.Label44.TabIndex = 31
        Me.Label44.Text = "牽引力(kN)"
        '
        'Txt_gm0504
        '
        Me.Txt_gm0504.Location = New System.Drawing.Point(135, 2)
        Me.Txt_gm0504.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0504.Name = "Txt_gm0504"
        Me.Txt_gm0504.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0504.TabIndex = 2
        Me.Txt_gm0504.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0508A
        '
        Me.Gpb_gm0508A.Controls.Add(Me.Opt_gm0506A)
        Me.Gpb_gm0508A.Controls.Add(Me.Opt_gm0505A)
        Me.Gpb_gm0508A.Location = New System.Drawing.Point(127, 15)
        Me.Gpb_gm0508A.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0508A.Name = "Gpb_gm0508A"
        Me.Gpb_gm0508A.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0508A.Size = New System.Drawing.Size(120, 72)
        Me.Gpb_gm0508A.TabIndex = 1
        Me.Gpb_gm0508A.TabStop = False
        Me.Gpb_gm0508A.Text = "牽引力の考え方"
        '
        'Opt_gm0506A
        '
        Me.Opt_gm0506A.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0506A.Location = New System.Drawing.Point(17, 42)
        Me.Opt_gm0506A.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0506A.Name = "Opt_gm0506A"
        Me.Opt_gm0506A.Size = New System.Drawing.Size(80, 24)
        Me.Opt_gm0506A.TabIndex = 3
        Me.Opt_gm0506A.TabStop = True
        Me.Opt_gm0506A.Text = "異常時"
        Me.Opt_gm0506A.UseVisualStyleBackColor = True
        '
        'Opt_gm0505A
        '
        Me.Opt_gm0505A.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0505A.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0505A.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0505A.Name = "Opt_gm0505A"
        Me.Opt_gm0505A.Size = New System.Drawing.Size(80, 24)
        Me.Opt_gm0505A.TabIndex = 2
        Me.Opt_gm0505A.TabStop = True
        Me.Opt_gm0505A.Text = "常時"
        Me.Opt_gm0505A.UseVisualStyleBackColor = True
        '
        'Gpb_gm0507A
        '
        Me.Gpb_gm0507A.Controls.Add(Me.Opt_gm0508A)
        Me.Gpb_gm0507A.Controls.Add(Me.Opt_gm0507A)
        Me.Gpb_gm0507A.Location = New System.Drawing.Point(5, 15)
        Me.Gpb_gm0507A.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0507A.Name = "Gpb_gm0507A"
        Me.Gpb_gm0507A.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0507A.Size = New System.Drawing.Size(120, 72)
        Me.Gpb_gm0507A.TabIndex = 0
        Me.Gpb_gm0507A.TabStop = False
        Me.Gpb_gm0507A.Text = "牽引力の計算"
        '
        'Opt_gm0508A
        '
        Me.Opt_gm0508A.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0508A.Location = New System.Drawing.Point(17, 42)
        Me.Opt_gm0508A.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0508A.Name = "Opt_gm0508A"
        Me.Opt_gm0508A.Size = New System.Drawing.Size(80, 24)
        Me.Opt_gm0508A.TabIndex = 3
        Me.Opt_gm0508A.TabStop = True
        Me.Opt_gm0508A.Text = "自動計算"
        Me.Opt_gm0508A.UseVisualStyleBackColor = True
        '
        'Opt_gm0507A
        '
        Me.Opt_gm0507A.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0507A.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0507A.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0507A.Name = "Opt_gm0507A"
        Me.Opt_gm0507A.Size = New System.Drawing.Size(80, 24)
        Me.Opt_gm0507A.TabIndex = 2
        Me.Opt_gm0507A.TabStop = True
        Me.Opt_gm0507A.Text = "直接入力"
        Me.Opt_gm0507A.UseVisualStyleBackColor = True
        '
        'Pic_gm0500
        '
        Me.Pic_gm0500.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0500.Location = New System.Drawing.Point(580, 24)
        Me.Pic_gm0500.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0500.Name = "Pic_gm0500"
        Me.Pic_gm0500.Size = New System.Drawing.Size(343, 306)
        Me.Pic_gm0500.TabIndex = 33
        Me.Pic_gm0500.TabStop = False
        '
        'Gpb_gm0506B
        '
        Me.Gpb_gm0506B.Controls.Add(Me.Gpb_gm0508B)
        Me.Gpb_gm0506B.Controls.Add(Me.Panel1)
        Me.Gpb_gm0506B.Controls.Add(Me.Gpb_gm0507B)
        Me.Gpb_gm0506B.Controls.Add(Me.Pnl_gm0507B)
        Me.Gpb_gm0506B.Controls.Add(Me.Pnl_gm0508B)
        Me.Gpb_gm0506B.Location = New System.Drawing.Point(580, 336)
        Me.Gpb_gm0506B.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0506B.Name = "Gpb_gm0506B"
        Me.Gpb_gm0506B.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0506B.Size = New System.Drawing.Size(343, 189)
        Me.Gpb_gm0506B.TabIndex = 5
        Me.Gpb_gm0506B.TabStop = False
        '
        'Gpb_gm0508B
        '
        Me.Gpb_gm0508B.Controls.Add(Me.Opt_gm0506B)
        Me.Gpb_gm0508B.Controls.Add(Me.Opt_gm0505B)
        Me.Gpb_gm0508B.Location = New System.Drawing.Point(127, 15)
        Me.Gpb_gm0508B.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0508B.Name = "Gpb_gm0508B"
        Me.Gpb_gm0508B.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0508B.Size = New System.Drawing.Size(120, 72)
        Me.Gpb_gm0508B.TabIndex = 1
        Me.Gpb_gm0508B.TabStop = False
        Me.Gpb_gm0508B.Text = "接岸力の考え方"
        '
        'Opt_gm0506B
        '
        Me.Opt_gm0506B.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0506B.Location = New System.Drawing.Point(17, 42)
        Me.Opt_gm0506B.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0506B.Name = "Opt_gm0506B"
        Me.Opt_gm0506B.Size = New System.Drawing.Size(80, 24)
        Me.Opt_gm0506B.TabIndex = 3
        Me.Opt_gm0506B.TabStop = True
        Me.Opt_gm0506B.Text = "異常時"
        Me.Opt_gm0506B.UseVisualStyleBackColor = True
        '
        'Opt_gm0505B
        '
        Me.Opt_gm0505B.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0505B.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0505B.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0505B.Name = "Opt_gm0505B"
        Me.Opt_gm0505B.Size = New System.Drawing.Size(80, 24)
        Me.Opt_gm0505B.TabIndex = 2
        Me.Opt_gm0505B.TabStop = True
        Me.Opt_gm0505B.Text = "常時"
        Me.Opt_gm0505B.UseVisualStyleBackColor = True
        '
        'Gpb_gm0507B
        '
        Me.Gpb_gm0507B.Controls.Add(Me.Opt_gm0508B)
        Me.Gpb_gm0507B.Controls.Add(Me.Opt_gm0507B)
        Me.Gpb_gm0507B.Location = New System.Drawing.Point(5, 15)
        Me.Gpb_gm0507B.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0507B.Name = "Gpb_gm0507B"
        Me.Gpb_gm0507B.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0507B.Size = New System.Drawing.Size(120, 72)
        Me.Gpb_gm0507B.TabIndex = 0
        Me.Gpb_gm0507B.TabStop = False
        Me.Gpb_gm0507B.Text = "接岸力の計算"
        '
        'Opt_gm0508B
        '
        Me.Opt_gm0508B.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0508B.Location = New System.Drawing.Point(17, 42)
        Me.Opt_gm0508B.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0508B.Name = "Opt_gm0508B"
        Me.Opt_gm0508B.Size = New System.Drawing.Size(80, 24)
        Me.Opt_gm0508B.TabIndex = 3
        Me.Opt_gm0508B.TabStop = True
        Me.Opt_gm0508B.Text = "自動計算"
        Me.Opt_gm0508B.UseVisualStyleBackColor = True
        '
        'Opt_gm0507B
        '
        Me.Opt_gm0507B.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0507B.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0507B.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0507B.Name = "Opt_gm0507B"
        Me.Opt_gm0507B.Size = New System.Drawing.Size(80, 24)
        Me.Opt_gm0507B.TabIndex = 2
        Me.Opt_gm0507B.TabStop = True
        Me.Opt_gm0507B.Text = "直接入力"
        Me.Opt_gm0507B.UseVisualStyleBackColor = True
        '
        'Pnl_gm0507B
        '
        Me.Pnl_gm0507B.Controls.Add(Me.Txt_gm0507)
        Me.Pnl_gm0507B.Controls.Add(Me.Label147)
        Me.Pnl_gm0507B.Location = New System.Drawing.Point(120, 92)
        Me.Pnl_gm0507B.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0507B.Name = "Pnl_gm0507B"
        Me.Pnl_gm0507B.Size = New System.Drawing.Size(219, 30)
        Me.Pnl_gm0507B.TabIndex = 2
        '
        'Txt_gm0507
        '
        Me.Txt_gm0507.Location = New System.Drawing.Point(135, 2)
        Me.Txt_gm0507.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0507.Name = "Txt_gm0507"
        Me.Txt_gm0507.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0507.TabIndex = 2
        Me.Txt_gm0507.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Location = New System.Drawing.Point(4, 8)
        Me.Label147.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(79, 15)
        Me.Label147.TabIndex = 31
        Me.Label147.Text = "接岸力(kN)"
        '
        'Pnl_gm0508B
        '
        Me.Pnl_gm0508B.Controls.Add(Me.Txt_gm0508)
        Me.Pnl_gm0508B.Controls.Add(Me.Label145)
        Me.Pnl_gm0508B.Controls.Add(Me.Txt_gm0509)
        Me.Pnl_gm0508B.Controls.Add(Me.Label146)
        Me.Pnl_gm0508B.Location = New System.Drawing.Point(120, 122)
        Me.Pnl_gm0508B.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0508B.Name = "Pnl_gm0508B"
        Me.Pnl_gm0508B.Size = New System.Drawing.Size(219, 56)
        Me.Pnl_gm0508B.TabIndex = 3
        '
        'Txt_gm0508
        '
        Me.Txt_gm0508.Location = New System.Drawing.Point(135, 2)
        Me.Txt_gm0508.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0508.Name = "Txt_gm0508"
        Me.Txt_gm0508.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0508.TabIndex = 3
        Me.Txt_gm0508.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(4, 35)
        Me.Label145.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(73, 15)
        Me.Label145.TabIndex = 33
        Me.Label145.Text = "偏心量(m)"
        '
        'Txt_gm0509
        '
        Me.Txt_gm0509.Location = New System.Drawing.Point(135, 30)
        Me.Txt_gm0509.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0509.Name = "Txt_gm0509"
        Me.Txt_gm0509.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0509.TabIndex = 4
        Me.Txt_gm0509.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(4, 8)
        Me.Label146.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(128, 15)
        Me.Label146.TabIndex = 32
        Me.Label146.Text = "接岸力(kN/ブロック)"
        '
        'Gpb_gm0503
        '
        Me.Gpb_gm0503.Controls.Add(Me.Gpb_gm0509)
        Me.Gpb_gm0503.Controls.Add(Me.Gpb_gm0506)
        Me.Gpb_gm0503.Controls.Add(Me.Gpb_gm0504)
        Me.Gpb_gm0503.Controls.Add(Me.Opt_gm0501)
        Me.Gpb_gm0503.Controls.Add(Me.Opt_gm0500)
        Me.Gpb_gm0503.Location = New System.Drawing.Point(301, 336)
        Me.Gpb_gm0503.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0503.Name = "Gpb_gm0503"
        Me.Gpb_gm0503.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0503.Size = New System.Drawing.Size(273, 190)
        Me.Gpb_gm0503.TabIndex = 3
        Me.Gpb_gm0503.TabStop = False
        Me.Gpb_gm0503.Text = "揚圧力の考慮"
        '
        'Gpb_gm0509
        '
        Me.Gpb_gm0509.Controls.Add(Me.Txt_gm0501)
        Me.Gpb_gm0509.Location = New System.Drawing.Point(148, 134)
        Me.Gpb_gm0509.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0509.Name = "Gpb_gm0509"
        Me.Gpb_gm0509.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0509.Size = New System.Drawing.Size(118, 51)
        Me.Gpb_gm0509.TabIndex = 18
        Me.Gpb_gm0509.TabStop = False
        Me.Gpb_gm0509.Text = "入射波高H (m)"
        '
        'Txt_gm0501
        '
        Me.Txt_gm0501.Location = New System.Drawing.Point(8, 21)
        Me.Txt_gm0501.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0501.Name = "Txt_gm0501"
        Me.Txt_gm0501.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0501.TabIndex = 1
        Me.Txt_gm0501.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0506
        '
        Me.Gpb_gm0506.Controls.Add(Me.Opt_gm0508)
        Me.Gpb_gm0506.Controls.Add(Me.Opt_gm0507)
        Me.Gpb_gm0506.Location = New System.Drawing.Point(8, 134)
        Me.Gpb_gm0506.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0506.Name = "Gpb_gm0506"
        Me.Gpb_gm0506.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0506.Size = New System.Drawing.Size(136, 51)
        Me.Gpb_gm0506.TabIndex = 3
        Me.Gpb_gm0506.TabStop = False
        Me.Gpb_gm0506.Text = "揚圧力の考え方"
        '
        'Opt_gm0508
        '
        Me.Opt_gm0508.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0508.Location = New System.Drawing.Point(69, 21)
        Me.Opt_gm0508.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0508.Name = "Opt_gm0508"
        Me.Opt_gm0508.Size = New System.Drawing.Size(60, 24)
        Me.Opt_gm0508.TabIndex = 3
        Me.Opt_gm0508.TabStop = True
        Me.Opt_gm0508.Text = "異常時"
        Me.Opt_gm0508.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0508.UseVisualStyleBackColor = True
        '
        'Opt_gm0507
        '
        Me.Opt_gm0507.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0507.Location = New System.Drawing.Point(8, 21)
        Me.Opt_gm0507.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0507.Name = "Opt_gm0507"
        Me.Opt_gm0507.Size = New System.Drawing.Size(60, 24)
        Me.Opt_gm0507.TabIndex = 2
        Me.Opt_gm0507.TabStop = True
        Me.Opt_gm0507.Text = "常時"
        Me.Opt_gm0507.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0507.UseVisualStyleBackColor = True
        '
        'Gpb_gm0504
        '
        Me.Gpb_gm0504.Controls.Add(Me.Btn_gm0505)
        Me.Gpb_gm0504.Controls.Add(Me.Opt_gm0504)
        Me.Gpb_gm0504.Controls.Add(Me.Opt_gm0503)
        Me.Gpb_gm0504.Controls.Add(Me.Opt_gm0502)
        Me.Gpb_gm0504.Location = New System.Drawing.Point(8, 52)
        Me.Gpb_gm0504.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0504.Name = "Gpb_gm0504"
        Me.Gpb_gm0504.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0504.Size = New System.Drawing.Size(257, 76)
        Me.Gpb_gm0504.TabIndex = 2
        Me.Gpb_gm0504.TabStop = False
        Me.Gpb_gm0504.Text = "揚圧力の計算式"
        '
        'Btn_gm0505
        '
        Me.Btn_gm0505.Location = New System.Drawing.Point(128, 41)
        Me.Btn_gm0505.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0505.Name = "Btn_gm0505"
        Me.Btn_gm0505.Size = New System.Drawing.Size(49, 25)
        Me.Btn_gm0505.TabIndex = 4
        Me.Btn_gm0505.Text = "設定"
        Me.Btn_gm0505.UseVisualStyleBackColor = True
        '
        'Opt_gm0504
        '
        Me.Opt_gm0504.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0504.Location = New System.Drawing.Point(128, 17)
        Me.Opt_gm0504.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0504.Name = "Opt_gm0504"
        Me.Opt_gm0504.Size = New System.Drawing.Size(111, 24)
        Me.Opt_gm0504.TabIndex = 3
        Me.Opt_gm0504.TabStop = True
        Me.Opt_gm0504.Text = "任意指定"
        Me.Opt_gm0504.UseVisualStyleBackColor = True
        '
        'Opt_gm0503
        '
        Me.Opt_gm0503.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0503.Location = New System.Drawing.Point(8, 41)
        Me.Opt_gm0503.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0503.Name = "Opt_gm0503"
        Me.Opt_gm0503.Size = New System.Drawing.Size(111, 24)
        Me.Opt_gm0503.TabIndex = 2
        Me.Opt_gm0503.TabStop = True
        Me.Opt_gm0503.Text = "P = 4・γw・H"
        Me.Opt_gm0503.UseVisualStyleBackColor = True
        '
        'Opt_gm0502
        '
        Me.Opt_gm0502.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0502.Location = New System.Drawing.Point(8, 17)
        Me.Opt_gm0502.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0502.Name = "Opt_gm0502"
        Me.Opt_gm0502.Size = New System.Drawing.Size(111, 24)
        Me.Opt_gm0502.TabIndex = 1
        Me.Opt_gm0502.TabStop = True
        Me.Opt_gm0502.Text = "P = 2・γw・H"
        Me.Opt_gm0502.UseVisualStyleBackColor = True
        '
        'Opt_gm0501
        '
        Me.Opt_gm0501.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0501.Location = New System.Drawing.Point(77, 19)
        Me.Opt_gm0501.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0501.Name = "Opt_gm0501"
        Me.Opt_gm0501.Size = New System.Drawing.Size(60, 24)
        Me.Opt_gm0501.TabIndex = 1
        Me.Opt_gm0501.TabStop = True
        Me.Opt_gm0501.Text = "しない"
        Me.Opt_gm0501.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0501.UseVisualStyleBackColor = True
        '
        'Opt_gm0500
        '
        Me.Opt_gm0500.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0500.Location = New System.Drawing.Point(16, 19)
        Me.Opt_gm0500.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0500.Name = "Opt_gm0500"
        Me.Opt_gm0500.Size = New System.Drawing.Size(60, 24)
        Me.Opt_gm0500.TabIndex = 0
        Me.Opt_gm0500.TabStop = True
        Me.Opt_gm0500.Text = "する"
        Me.Opt_gm0500.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0500.UseVisualStyleBackColor = True
        '
        'Gpb_gm0502
        '
        Me.Gpb_gm0502.Controls.Add(Me.GridofGPow01)
        Me.Gpb_gm0502.Controls.Add(Me.Gpb_gm0505)
        Me.Gpb_gm0502.Location = New System.Drawing.Point(7, 336)
        Me.Gpb_gm0502.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0502.Name = "Gpb_gm0502"
        Me.Gpb_gm0502.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0502.Size = New System.Drawing.Size(288, 190)
        Me.Gpb_gm0502.TabIndex = 2
        Me.Gpb_gm0502.TabStop = False
        Me.Gpb_gm0502.Text = "上載荷重"
        '
        'GridofGPow01
        '
        Me.GridofGPow01.AEC_Cell_Col_Flg = True
        Me.GridofGPow01.AEC_Cell_EditFlg = True
        Me.GridofGPow01.AEC_Cell_MAX_Value = 0
        Me.GridofGPow01.AEC_Cell_MIN_Value = 0
        Me.GridofGPow01.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGPow01.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGPow01.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGPow01.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGPow01.AEC_EnterFlg = False
        Me.GridofGPow01.AEC_GridName = ""
        Me.GridofGPow01.AEC_Gyo_CFlg = False
        Me.GridofGPow01.AEC_Gyo_Nmax = 0
        Me.GridofGPow01.AEC_HelpMsgCtl = Nothing
        Me.GridofGPow01.AEC_HelpMsgFlag = False
        Me.GridofGPow01.Aec_Img_Click_Flg = True
        Me.GridofGPow01.AEC_Img_Enb_Change = 0
        Me.GridofGPow01.AEC_KeyCmdDelFlg = False
        Me.GridofGPow01.AEC_LeaveEv_Flg = 0
        Me.GridofGPow01.AEC_LineMenuFlag = False
        Me.GridofGPow01.AEC_LineNoFlag = False
        Me.GridofGPow01.AEC_ReadOnly_Flg = False
        Me.GridofGPow01.AEC_RowCount = 0
        Me.GridofGPow01.AEC_SelectCellColor_Flg = False
        Me.GridofGPow01.AEC_Txt_Enb_Change = 0
        Me.GridofGPow01.AllowUserToAddRows = False
        Me.GridofGPow01.AllowUserToDeleteRows = False
        Me.GridofGPow01.AllowUserToResizeColumns = False
        Me.GridofGPow01.AllowUserToResizeRows = False
        Me.GridofGPow01.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGPow01.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofGPow01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGPow01.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofGPow01.Location = New System.Drawing.Point(12, 19)
        Me.GridofGPow01.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGPow01.Name = "GridofGPow01"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGPow01.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofGPow01.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGPow01.RowTemplate.Height = 18
        Me.GridofGPow01.ShowCellToolTips = False
        Me.GridofGPow01.Size = New System.Drawing.Size(225, 88)
        Me.GridofGPow01.StandardTab = True
        Me.GridofGPow01.TabIndex = 0
        '
        'Gpb_gm0505
        '
        Me.Gpb_gm0505.Controls.Add(Me.Label296)
        Me.Gpb_gm0505.Controls.Add(Me.Label295)
        Me.Gpb_gm0505.Controls.Add(Me.Txt_gm0503)
        Me.Gpb_gm0505.Controls.Add(Me.Txt_gm0500)
        Me.Gpb_gm0505.Controls.Add(Me.Label39)
        Me.Gpb_gm0505.Controls.Add(Me.Chk_gm0500)
        Me.Gpb_gm0505.Location = New System.Drawing.Point(7, 106)
        Me.Gpb_gm0505.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0505.Name = "Gpb_gm0505"
        Me.Gpb_gm0505.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0505.Size = New System.Drawing.Size(273, 79)
        Me.Gpb_gm0505.TabIndex = 9
        Me.Gpb_gm0505.TabStop = False
        '
        'Label296
        '
        Me.Label296.AutoSize = True
        Me.Label296.Location = New System.Drawing.Point(105, 54)
        Me.Label296.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(37, 15)
        Me.Label296.TabIndex = 5
        Me.Label296.Text = "自重"
        '
        'Label295
        '
        Me.Label295.AutoSize = True
        Me.Label295.Location = New System.Drawing.Point(104, 31)
        Me.Label295.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(67, 15)
        Me.Label295.TabIndex = 4
        Me.Label295.Text = "上載荷重"
        '
        'Txt_gm0503
        '
        Me.Txt_gm0503.Location = New System.Drawing.Point(183, 50)
        Me.Txt_gm0503.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0503.Name = "Txt_gm0503"
        Me.Txt_gm0503.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0503.TabIndex = 3
        Me.Txt_gm0503.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0500
        '
        Me.Txt_gm0500.Location = New System.Drawing.Point(183, 24)
        Me.Txt_gm0500.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0500.Name = "Txt_gm0500"
        Me.Txt_gm0500.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0500.TabIndex = 2
        Me.Txt_gm0500.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(11, 39)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(83, 15)
        Me.Label39.TabIndex = 1
        Me.Label39.Text = "作用長さ(m)"
        '
        'Chk_gm0500
        '
        Me.Chk_gm0500.AutoSize = True
        Me.Chk_gm0500.Location = New System.Drawing.Point(8, 11)
        Me.Chk_gm0500.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0500.Name = "Chk_gm0500"
        Me.Chk_gm0500.Size = New System.Drawing.Size(179, 19)
        Me.Chk_gm0500.TabIndex = 0
        Me.Chk_gm0500.Text = "地震時にモーメントを作用"
        Me.Chk_gm0500.UseVisualStyleBackColor = True
        '
        'Bt_Help0500
        '
        Me.Bt_Help0500.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0500.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help0500.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0500.Name = "Bt_Help0500"
        Me.Bt_Help0500.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0500.TabIndex = 6
        Me.Bt_Help0500.Text = "ヘルプ"
        Me.Bt_Help0500.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Txt_gm0511)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(249, 19)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(90, 68)
        Me.Panel1.TabIndex = 17
        '
        'Txt_gm0511
        '
        Me.Txt_gm0511.Location = New System.Drawing.Point(6, 38)
        Me.Txt_gm0511.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0511.Name = "Txt_gm0511"
        Me.Txt_gm0511.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0511.TabIndex = 2
        Me.Txt_gm0511.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(2, 3)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 15)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "作用高さ(ｍ)"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Txt_gm0510)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(249, 19)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(90, 68)
        Me.Panel2.TabIndex = 18
        '
        'Txt_gm0510
        '
        Me.Txt_gm0510.Location = New System.Drawing.Point(6, 38)
        Me.Txt_gm0510.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0510.Name = "Txt_gm0510"
        Me.Txt_gm0510.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0510.TabIndex = 2
        Me.Txt_gm0510.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(2, 3)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 15)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "作用高さ(ｍ)"
        '
        'FrmM_OthGykB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1423, 1061)
        Me.Controls.Add(Me.Tab_C005)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmM_OthGykB"
        Me.Text = "FrmM_OthGykB"
        Me.Tab_C005.ResumeLayout(False)
        Me.Tab_P500.ResumeLayout(False)
        Me.Gpb_gm0500.ResumeLayout(False)
        CType(Me.GridofGPow00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0501.ResumeLayout(False)
        Me.Gpb_gm0501.PerformLayout()
        Me.Gpb_gm0509A.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.Gpb_gm0506A.ResumeLayout(False)
        Me.Pnl_gm0508A.ResumeLayout(False)
        Me.Pnl_gm0508A.PerformLayout()
        Me.Pnl_gm0507A.ResumeLayout(False)
        Me.Pnl_gm0507A.PerformLayout()
        Me.Gpb_gm0508A.ResumeLayout(False)
        Me.Gpb_gm0507A.ResumeLayout(False)
        CType(Me.Pic_gm0500, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0506B.ResumeLayout(False)
        Me.Gpb_gm0508B.ResumeLayout(False)
        Me.Gpb_gm0507B.ResumeLayout(False)
        Me.Pnl_gm0507B.ResumeLayout(False)
        Me.Pnl_gm0507B.PerformLayout()
        Me.Pnl_gm0508B.ResumeLayout(False)
        Me.Pnl_gm0508B.PerformLayout()
        Me.Gpb_gm0503.ResumeLayout(False)
        Me.Gpb_gm0509.ResumeLayout(False)
        Me.Gpb_gm0509.PerformLayout()
        Me.Gpb_gm0506.ResumeLayout(False)
        Me.Gpb_gm0504.ResumeLayout(False)
        Me.Gpb_gm0502.ResumeLayout(False)
        CType(Me.GridofGPow01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0505.ResumeLayout(False)
        Me.Gpb_gm0505.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
