Partial Class FrmM_JbkDat_PC
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tab_C002 = New System.Windows.Forms.TabControl()
        Me.Tab_P204 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm0206 = New System.Windows.Forms.GroupBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Txt_gm0212 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0214 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0225 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0212 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0211 = New System.Windows.Forms.RadioButton()
        Me.GridofPil_Mode = New AEC_GRID()
        Me.Gpb_gm0224 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0210 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0209 = New System.Windows.Forms.RadioButton()
        Me.Bt_Help0204 = New System.Windows.Forms.Button()
        Me.Gpb_gm0205 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0202 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0201 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0200 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0204 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0212 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0211 = New System.Windows.Forms.CheckBox()
        Me.Pnl_gm0207 = New System.Windows.Forms.Panel()
        Me.Label255 = New System.Windows.Forms.Label()
        Me.Label256 = New System.Windows.Forms.Label()
        Me.Label257 = New System.Windows.Forms.Label()
        Me.Label258 = New System.Windows.Forms.Label()
        Me.Txt_gm0231 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0233 = New System.Windows.Forms.TextBox()
        Me.Pnl_gm0206 = New System.Windows.Forms.Panel()
        Me.Label260 = New System.Windows.Forms.Label()
        Me.Label399 = New System.Windows.Forms.Label()
        Me.Label277 = New System.Windows.Forms.Label()
        Me.Label275 = New System.Windows.Forms.Label()
        Me.Txt_gm0230 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0232 = New System.Windows.Forms.TextBox()
        Me.GridofGLength = New AEC_GRID()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Txt_gm0209 = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Txt_gm0208 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0203 = New System.Windows.Forms.GroupBox()
        Me.Lbl_gm0212 = New System.Windows.Forms.Label()
        Me.Chk_gm0201 = New System.Windows.Forms.CheckBox()
        Me.GridofPCJBK_Uke = New AEC_GRID()
        Me.Lbl_gm0211 = New System.Windows.Forms.Label()
        Me.Lbl_gm0210 = New System.Windows.Forms.Label()
        Me.Txt_gm0211 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0210 = New System.Windows.Forms.TextBox()
        Me.Pnl_gm0200 = New System.Windows.Forms.Panel()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Txt_gm0203 = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Txt_gm0204 = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Txt_gm0205 = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Txt_gm0207 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0206 = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Pic_gm0201 = New System.Windows.Forms.PictureBox()
        Me.Tab_P205 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm0207 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0202 = New System.Windows.Forms.CheckBox()
        Me.GridofHoro1 = New AEC_GRID()
        Me.GridofHoro0 = New AEC_GRID()
        Me.Btn_gm0224 = New System.Windows.Forms.Button()
        Me.Btn_gm0223 = New System.Windows.Forms.Button()
        Me.Btn_gm0222 = New System.Windows.Forms.Button()
        Me.Btn_gm0221 = New System.Windows.Forms.Button()
        Me.Btn_gm0220 = New System.Windows.Forms.Button()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Txt_gm0214 = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Txt_gm0213 = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Btn_gm0203 = New System.Windows.Forms.Button()
        Me.Btn_gm0202 = New System.Windows.Forms.Button()
        Me.Btn_gm0201 = New System.Windows.Forms.Button()
        Me.Btn_gm0200 = New System.Windows.Forms.Button()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Cmb_gm0200 = New System.Windows.Forms.ComboBox()
        Me.Pic_gm0202 = New System.Windows.Forms.PictureBox()
        Me.Gpb_gm0208 = New System.Windows.Forms.GroupBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Txt_gm0218 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0217 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0216 = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Txt_gm0215 = New System.Windows.Forms.TextBox()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Bt_Help0205 = New System.Windows.Forms.Button()
        Me.Tab_P206 = New System.Windows.Forms.TabPage()
        Me.Bt_Help0207 = New System.Windows.Forms.Button()
        Me.Gpb_gm0211 = New System.Windows.Forms.GroupBox()
        Me.GridofHoroLen = New AEC_GRID()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0214 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0213 = New System.Windows.Forms.RadioButton()
        Me.Chk_gm0200 = New System.Windows.Forms.CheckBox()
        Me.Pic_gm0204 = New System.Windows.Forms.PictureBox()
        Me.Tab_P207 = New System.Windows.Forms.TabPage()
        Me.GroupBox34 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0214 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0213 = New System.Windows.Forms.CheckBox()
        Me.GroupBox31 = New System.Windows.Forms.GroupBox()
        Me.Label549 = New System.Windows.Forms.Label()
        Me.Label548 = New System.Windows.Forms.Label()
        Me.Label546 = New System.Windows.Forms.Label()
        Me.Label547 = New System.Windows.Forms.Label()
        Me.Txt_gm0228 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0227 = New System.Windows.Forms.TextBox()
        Me.GroupBox32 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0210 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0209 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0208 = New System.Windows.Forms.CheckBox()
        Me.Lbl_gm0204 = New System.Windows.Forms.Label()
        Me.Lbl_gm0203 = New System.Windows.Forms.Label()
        Me.Lbl_gm0202 = New System.Windows.Forms.Label()
        Me.Lbl_gm0201 = New System.Windows.Forms.Label()
        Me.Txt_gm0226 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0225 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0224 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0223 = New System.Windows.Forms.TextBox()
        Me.Chk_gm0207 = New System.Windows.Forms.CheckBox()
        Me.Bt_Help0208 = New System.Windows.Forms.Button()
        Me.Gpb_gm0212 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0200 = New System.Windows.Forms.TextBox()
        Me.Label217 = New System.Windows.Forms.Label()
        Me.Gpb_gm0221 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm0204 = New System.Windows.Forms.Panel()
        Me.Label250 = New System.Windows.Forms.Label()
        Me.Label251 = New System.Windows.Forms.Label()
        Me.Txt_gm0222 = New System.Windows.Forms.TextBox()
        Me.Pnl_gm0205 = New System.Windows.Forms.Panel()
        Me.Label268 = New System.Windows.Forms.Label()
        Me.Label216 = New System.Windows.Forms.Label()
        Me.Txt_gm0220 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0223 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0208 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0207 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0206 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0220 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm0202 = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label249 = New System.Windows.Forms.Label()
        Me.Txt_gm0221 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0222 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0205 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0204 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0203 = New System.Windows.Forms.RadioButton()
        Me.Pnl_gm0203 = New System.Windows.Forms.Panel()
        Me.Label267 = New System.Windows.Forms.Label()
        Me.Label215 = New System.Windows.Forms.Label()
        Me.Txt_gm0219 = New System.Windows.Forms.TextBox()
        Me.Pic_gm0205 = New System.Windows.Forms.PictureBox()
        Me.Gpb_gm0213 = New System.Windows.Forms.GroupBox()
        Me.Label253 = New System.Windows.Forms.Label()
        Me.Txt_gm0229 = New System.Windows.Forms.TextBox()
        Me.Label254 = New System.Windows.Forms.Label()
        Me.Label222 = New System.Windows.Forms.Label()
        Me.Txt_gm0202 = New System.Windows.Forms.TextBox()
        Me.Label223 = New System.Windows.Forms.Label()
        Me.Label219 = New System.Windows.Forms.Label()
        Me.Txt_gm0201 = New System.Windows.Forms.TextBox()
        Me.Label218 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Tab_C002.SuspendLayout()
        Me.Tab_P204.SuspendLayout()
        Me.Gpb_gm0206.SuspendLayout()
        Me.Gpb_gm0214.SuspendLayout()
        Me.Gpb_gm0225.SuspendLayout()
        CType(Me.GridofPil_Mode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0224.SuspendLayout()
        Me.Gpb_gm0205.SuspendLayout()
        Me.Gpb_gm0204.SuspendLayout()
        Me.Pnl_gm0207.SuspendLayout()
        Me.Pnl_gm0206.SuspendLayout()
        CType(Me.GridofGLength, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0203.SuspendLayout()
        CType(Me.GridofPCJBK_Uke, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_gm0200.SuspendLayout()
        CType(Me.Pic_gm0201, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_P205.SuspendLayout()
        Me.Gpb_gm0207.SuspendLayout()
        CType(Me.GridofHoro1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofHoro0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_gm0202, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0208.SuspendLayout()
        Me.Tab_P206.SuspendLayout()
        Me.Gpb_gm0211.SuspendLayout()
        CType(Me.GridofHoroLen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.Pic_gm0204, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_P207.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.Gpb_gm0212.SuspendLayout()
        Me.Gpb_gm0221.SuspendLayout()
        Me.Pnl_gm0204.SuspendLayout()
        Me.Pnl_gm0205.SuspendLayout()
        Me.Gpb_gm0223.SuspendLayout()
        Me.Gpb_gm0220.SuspendLayout()
        Me.Pnl_gm0202.SuspendLayout()
        Me.Gpb_gm0222.SuspendLayout()
        Me.Pnl_gm0203.SuspendLayout()
        CType(Me.Pic_gm0205, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0213.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C002
        '
        Me.Tab_C002.Controls.Add(Me.Tab_P204)
        Me.Tab_C002.Controls.Add(Me.Tab_P205)
        Me.Tab_C002.Controls.Add(Me.Tab_P206)
        Me.Tab_C002.Controls.Add(Me.Tab_P207)
        Me.Tab_C002.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Tab_C002.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C002.Location = New System.Drawing.Point(61, 187)
        Me.Tab_C002.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C002.Name = "Tab_C002"
        Me.Tab_C002.SelectedIndex = 0
        Me.Tab_C002.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C002.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C002.TabIndex = 12
        '
        'Tab_P204
        '
        Me.Tab_P204.Controls.Add(Me.Gpb_gm0206)
        Me.Tab_P204.Controls.Add(Me.Gpb_gm0214)
        Me.Tab_P204.Controls.Add(Me.Bt_Help0204)
        Me.Tab_P204.Controls.Add(Me.Gpb_gm0205)
        Me.Tab_P204.Controls.Add(Me.Gpb_gm0204)
        Me.Tab_P204.Controls.Add(Me.Gpb_gm0203)
        Me.Tab_P204.Controls.Add(Me.Pic_gm0201)
        Me.Tab_P204.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P204.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P204.Name = "Tab_P204"
        Me.Tab_P204.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P204.TabIndex = 1
        Me.Tab_P204.Text = "受梁"
        Me.Tab_P204.UseVisualStyleBackColor = True
        '
        'Gpb_gm0206
        '
        Me.Gpb_gm0206.Controls.Add(Me.Label55)
        Me.Gpb_gm0206.Controls.Add(Me.Txt_gm0212)
        Me.Gpb_gm0206.Location = New System.Drawing.Point(300, 418)
        Me.Gpb_gm0206.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0206.Name = "Gpb_gm0206"
        Me.Gpb_gm0206.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0206.Size = New System.Drawing.Size(176, 100)
        Me.Gpb_gm0206.TabIndex = 3
        Me.Gpb_gm0206.TabStop = False
        Me.Gpb_gm0206.Text = "単位体積重量"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(107, 46)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(57, 15)
        Me.Label55.TabIndex = 10
        Me.Label55.Text = "(kN/m³)"
        '
        'Txt_gm0212
        '
        Me.Txt_gm0212.Location = New System.Drawing.Point(11, 40)
        Me.Txt_gm0212.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0212.Name = "Txt_gm0212"
        Me.Txt_gm0212.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0212.TabIndex = 0
        Me.Txt_gm0212.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0214
        '
        Me.Gpb_gm0214.Controls.Add(Me.Gpb_gm0225)
        Me.Gpb_gm0214.Controls.Add(Me.GridofPil_Mode)
        Me.Gpb_gm0214.Controls.Add(Me.Gpb_gm0224)
        Me.Gpb_gm0214.Location = New System.Drawing.Point(492, 365)
        Me.Gpb_gm0214.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0214.Name = "Gpb_gm0214"
        Me.Gpb_gm0214.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0214.Size = New System.Drawing.Size(408, 153)
        Me.Gpb_gm0214.TabIndex = 4
        Me.Gpb_gm0214.TabStop = False
        Me.Gpb_gm0214.Text = "杭の考え方"
        '
        'Gpb_gm0225
        '
        Me.Gpb_gm0225.Controls.Add(Me.Opt_gm0212)
        Me.Gpb_gm0225.Controls.Add(Me.Opt_gm0211)
        Me.Gpb_gm0225.Location = New System.Drawing.Point(207, 75)
        Me.Gpb_gm0225.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0225.Name = "Gpb_gm0225"
        Me.Gpb_gm0225.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0225.Size = New System.Drawing.Size(192, 49)
        Me.Gpb_gm0225.TabIndex = 2
        Me.Gpb_gm0225.TabStop = False
        Me.Gpb_gm0225.Text = "支点部１－受梁の考慮"
        '
        'Opt_gm0212
        '
        Me.Opt_gm0212.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0212.Location = New System.Drawing.Point(73, 19)
        Me.Opt_gm0212.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0212.Name = "Opt_gm0212"
        Me.Opt_gm0212.Size = New System.Drawing.Size(55, 24)
        Me.Opt_gm0212.TabIndex = 1
        Me.Opt_gm0212.TabStop = True
        Me.Opt_gm0212.Text = "しない"
        Me.Opt_gm0212.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0212.UseVisualStyleBackColor = True
        '
        'Opt_gm0211
        '
        Me.Opt_gm0211.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0211.Location = New System.Drawing.Point(16, 19)
        Me.Opt_gm0211.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0211.Name = "Opt_gm0211"
        Me.Opt_gm0211.Size = New System.Drawing.Size(55, 24)
        Me.Opt_gm0211.TabIndex = 0
        Me.Opt_gm0211.TabStop = True
        Me.Opt_gm0211.Text = "する"
        Me.Opt_gm0211.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0211.UseVisualStyleBackColor = True
        '
        'GridofPil_Mode
        '
        Me.GridofPil_Mode.AEC_Cell_Col_Flg = True
        Me.GridofPil_Mode.AEC_Cell_EditFlg = True
        Me.GridofPil_Mode.AEC_Cell_MAX_Value = 0R
        Me.GridofPil_Mode.AEC_Cell_MIN_Value = 0R
        Me.GridofPil_Mode.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofPil_Mode.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofPil_Mode.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofPil_Mode.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofPil_Mode.AEC_EnterFlg = False
        Me.GridofPil_Mode.AEC_GridName = ""
        Me.GridofPil_Mode.AEC_Gyo_CFlg = False
        Me.GridofPil_Mode.AEC_Gyo_Nmax = 0
        Me.GridofPil_Mode.AEC_HelpMsgCtl = Nothing
        Me.GridofPil_Mode.AEC_HelpMsgFlag = False
        Me.GridofPil_Mode.Aec_Img_Click_Flg = True
        Me.GridofPil_Mode.AEC_Img_Enb_Change = 0
        Me.GridofPil_Mode.AEC_KeyCmdDelFlg = False
        Me.GridofPil_Mode.AEC_LeaveEv_Flg = 0
        Me.GridofPil_Mode.AEC_LineMenuFlag = False
        Me.GridofPil_Mode.AEC_LineNoFlag = False
        Me.GridofPil_Mode.AEC_ReadOnly_Flg = False
        Me.GridofPil_Mode.AEC_RowCount = 0
        Me.GridofPil_Mode.AEC_SelectCellColor_Flg = False
        Me.GridofPil_Mode.AEC_Txt_Enb_Change = 0
        Me.GridofPil_Mode.AllowUserToAddRows = False
        Me.GridofPil_Mode.AllowUserToDeleteRows = False
        Me.GridofPil_Mode.AllowUserToResizeColumns = False
        Me.GridofPil_Mode.AllowUserToResizeRows = False
        Me.GridofPil_Mode.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPil_Mode.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.GridofPil_Mode.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofPil_Mode.DefaultCellStyle = DataGridViewCellStyle21
        Me.GridofPil_Mode.Location = New System.Drawing.Point(73, 20)
        Me.GridofPil_Mode.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofPil_Mode.Name = "GridofPil_Mode"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPil_Mode.RowHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.GridofPil_Mode.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofPil_Mode.RowTemplate.Height = 18
        Me.GridofPil_Mode.ShowCellToolTips = False
        Me.GridofPil_Mode.Size = New System.Drawing.Size(262, 43)
        Me.GridofPil_Mode.StandardTab = True
        Me.GridofPil_Mode.TabIndex = 0
        '
        'Gpb_gm0224
        '
        Me.Gpb_gm0224.Controls.Add(Me.Opt_gm0210)
        Me.Gpb_gm0224.Controls.Add(Me.Opt_gm0209)
        Me.Gpb_gm0224.Location = New System.Drawing.Point(9, 75)
        Me.Gpb_gm0224.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0224.Name = "Gpb_gm0224"
        Me.Gpb_gm0224.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0224.Size = New System.Drawing.Size(192, 49)
        Me.Gpb_gm0224.TabIndex = 1
        Me.Gpb_gm0224.TabStop = False
        Me.Gpb_gm0224.Text = "支点部１－受梁の考慮"
        '
        'Opt_gm0210
        '
        Me.Opt_gm0210.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0210.Location = New System.Drawing.Point(73, 19)
        Me.Opt_gm0210.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0210.Name = "Opt_gm0210"
        Me.Opt_gm0210.Size = New System.Drawing.Size(55, 24)
        Me.Opt_gm0210.TabIndex = 1
        Me.Opt_gm0210.TabStop = True
        Me.Opt_gm0210.Text = "しない"
        Me.Opt_gm0210.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0210.UseVisualStyleBackColor = True
        '
        'Opt_gm0209
        '
        Me.Opt_gm0209.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0209.Location = New System.Drawing.Point(16, 19)
        Me.Opt_gm0209.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0209.Name = "Opt_gm0209"
        Me.Opt_gm0209.Size = New System.Drawing.Size(55, 24)
        Me.Opt_gm0209.TabIndex = 0
        Me.Opt_gm0209.TabStop = True
        Me.Opt_gm0209.Text = "する"
        Me.Opt_gm0209.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0209.UseVisualStyleBackColor = True
        '
        'Bt_Help0204
        '
        Me.Bt_Help0204.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help0204.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help0204.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0204.Name = "Bt_Help0204"
        Me.Bt_Help0204.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0204.TabIndex = 20
        Me.Bt_Help0204.Text = "ヘルプ"
        Me.Bt_Help0204.UseVisualStyleBackColor = True
        '
        'Gpb_gm0205
        '
        Me.Gpb_gm0205.Controls.Add(Me.Opt_gm0202)
        Me.Gpb_gm0205.Controls.Add(Me.Opt_gm0201)
        Me.Gpb_gm0205.Controls.Add(Me.Opt_gm0200)
        Me.Gpb_gm0205.Location = New System.Drawing.Point(36, 418)
        Me.Gpb_gm0205.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0205.Name = "Gpb_gm0205"
        Me.Gpb_gm0205.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0205.Size = New System.Drawing.Size(241, 100)
        Me.Gpb_gm0205.TabIndex = 2
        Me.Gpb_gm0205.TabStop = False
        Me.Gpb_gm0205.Text = "受梁（水平部）の断面のとり方"
        '
        'Opt_gm0202
        '
        Me.Opt_gm0202.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0202.Location = New System.Drawing.Point(13, 70)
        Me.Opt_gm0202.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0202.Name = "Opt_gm0202"
        Me.Opt_gm0202.Size = New System.Drawing.Size(168, 24)
        Me.Opt_gm0202.TabIndex = 2
        Me.Opt_gm0202.TabStop = True
        Me.Opt_gm0202.Text = "連接部の長さ"
        Me.Opt_gm0202.UseVisualStyleBackColor = True
        '
        'Opt_gm0201
        '
        Me.Opt_gm0201.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0201.Location = New System.Drawing.Point(13, 45)
        Me.Opt_gm0201.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0201.Name = "Opt_gm0201"
        Me.Opt_gm0201.Size = New System.Drawing.Size(168, 24)
        Me.Opt_gm0201.TabIndex = 1
        Me.Opt_gm0201.TabStop = True
        Me.Opt_gm0201.Text = "連接部 + 一般部の長さ"
        Me.Opt_gm0201.UseVisualStyleBackColor = True
        '
        'Opt_gm0200
        '
        Me.Opt_gm0200.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0200.Location = New System.Drawing.Point(13, 20)
        Me.Opt_gm0200.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0200.Name = "Opt_gm0200"
        Me.Opt_gm0200.Size = New System.Drawing.Size(168, 24)
        Me.Opt_gm0200.TabIndex = 0
        Me.Opt_gm0200.TabStop = True
        Me.Opt_gm0200.Text = "連接部 + 杭頭部の長さ"
        Me.Opt_gm0200.UseVisualStyleBackColor = True
        '
        'Gpb_gm0204
        '
        Me.Gpb_gm0204.Controls.Add(Me.Chk_gm0212)
        Me.Gpb_gm0204.Controls.Add(Me.Chk_gm0211)
        Me.Gpb_gm0204.Controls.Add(Me.Pnl_gm0207)
        Me.Gpb_gm0204.Controls.Add(Me.Pnl_gm0206)
        Me.Gpb_gm0204.Controls.Add(Me.GridofGLength)
        Me.Gpb_gm0204.Controls.Add(Me.Label57)
        Me.Gpb_gm0204.Controls.Add(Me.Label58)
        Me.Gpb_gm0204.Controls.Add(Me.Txt_gm0209)
        Me.Gpb_gm0204.Controls.Add(Me.Label59)
        Me.Gpb_gm0204.Controls.Add(Me.Label60)
        Me.Gpb_gm0204.Controls.Add(Me.Txt_gm0208)
        Me.Gpb_gm0204.Location = New System.Drawing.Point(36, 200)
        Me.Gpb_gm0204.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0204.Name = "Gpb_gm0204"
        Me.Gpb_gm0204.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0204.Size = New System.Drawing.Size(440, 209)
        Me.Gpb_gm0204.TabIndex = 1
        Me.Gpb_gm0204.TabStop = False
        Me.Gpb_gm0204.Text = "受梁－断面諸元"
        '
        'Chk_gm0212
        '
        Me.Chk_gm0212.AutoSize = True
        Me.Chk_gm0212.Location = New System.Drawing.Point(265, 50)
        Me.Chk_gm0212.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0212.Name = "Chk_gm0212"
        Me.Chk_gm0212.Size = New System.Drawing.Size(146, 19)
        Me.Chk_gm0212.TabIndex = 4
        Me.Chk_gm0212.Text = "XX列目の形状変更"
        Me.Chk_gm0212.UseVisualStyleBackColor = True
        '
        'Chk_gm0211
        '
        Me.Chk_gm0211.AutoSize = True
        Me.Chk_gm0211.Location = New System.Drawing.Point(265, 24)
        Me.Chk_gm0211.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0211.Name = "Chk_gm0211"
        Me.Chk_gm0211.Size = New System.Drawing.Size(146, 19)
        Me.Chk_gm0211.TabIndex = 3
        Me.Chk_gm0211.Text = "XX列目の形状変更"
        Me.Chk_gm0211.UseVisualStyleBackColor = True
        '
        'Pnl_gm0207
        '
        Me.Pnl_gm0207.Controls.Add(Me.Label255)
        Me.Pnl_gm0207.Controls.Add(Me.Label256)
        Me.Pnl_gm0207.Controls.Add(Me.Label257)
        Me.Pnl_gm0207.Controls.Add(Me.Label258)
        Me.Pnl_gm0207.Controls.Add(Me.Txt_gm0231)
        Me.Pnl_gm0207.Controls.Add(Me.Txt_gm0233)
        Me.Pnl_gm0207.Location = New System.Drawing.Point(279, 135)
        Me.Pnl_gm0207.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0207.Name = "Pnl_gm0207"
        Me.Pnl_gm0207.Size = New System.Drawing.Size(154, 56)
        Me.Pnl_gm0207.TabIndex = 6
        '
        'Label255
        '
        Me.Label255.AutoSize = True
        Me.Label255.Location = New System.Drawing.Point(5, 34)
        Me.Label255.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(26, 15)
        Me.Label255.TabIndex = 12
        Me.Label255.Text = "l' ："
        '
        'Label256
        '
        Me.Label256.AutoSize = True
        Me.Label256.Location = New System.Drawing.Point(1, 8)
        Me.Label256.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(30, 15)
        Me.Label256.TabIndex = 11
        Me.Label256.Text = "k' ："
        '
        'Label257
        '
        Me.Label257.AutoSize = True
        Me.Label257.Location = New System.Drawing.Point(121, 36)
        Me.Label257.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(28, 15)
        Me.Label257.TabIndex = 10
        Me.Label257.Text = "(m)"
        '
        'Label258
        '
        Me.Label258.AutoSize = True
        Me.Label258.Location = New System.Drawing.Point(121, 10)
        Me.Label258.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(28, 15)
        Me.Label258.TabIndex = 9
        Me.Label258.Text = "(m)"
        '
        'Txt_gm0231
        '
        Me.Txt_gm0231.Location = New System.Drawing.Point(36, 2)
        Me.Txt_gm0231.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0231.Name = "Txt_gm0231"
        Me.Txt_gm0231.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0231.TabIndex = 3
        Me.Txt_gm0231.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0233
        '
        Me.Txt_gm0233.Location = New System.Drawing.Point(36, 29)
        Me.Txt_gm0233.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0233.Name = "Txt_gm0233"
        Me.Txt_gm0233.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0233.TabIndex = 3
        Me.Txt_gm0233.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Pnl_gm0206
        '
        Me.Pnl_gm0206.Controls.Add(Me.Label260)
        Me.Pnl_gm0206.Controls.Add(Me.Label399)
        Me.Pnl_gm0206.Controls.Add(Me.Label277)
        Me.Pnl_gm0206.Controls.Add(Me.Label275)
        Me.Pnl_gm0206.Controls.Add(Me.Txt_gm0230)
        Me.Pnl_gm0206.Controls.Add(Me.Txt_gm0232)
        Me.Pnl_gm0206.Location = New System.Drawing.Point(279, 75)
        Me.Pnl_gm0206.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0206.Name = "Pnl_gm0206"
        Me.Pnl_gm0206.Size = New System.Drawing.Size(154, 56)
        Me.Pnl_gm0206.TabIndex = 5
        '
        'Label260
        '
        Me.Label260.AutoSize = True
        Me.Label260.Location = New System.Drawing.Point(8, 34)
        Me.Label260.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(23, 15)
        Me.Label260.TabIndex = 12
        Me.Label260.Text = "l ："
        '
        'Label399
        '
        Me.Label399.AutoSize = True
        Me.Label399.Location = New System.Drawing.Point(4, 8)
        Me.Label399.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label399.Name = "Label399"
        Me.Label399.Size = New System.Drawing.Size(27, 15)
        Me.Label399.TabIndex = 11
        Me.Label399.Text = "k ："
        '
        'Label277
        '
        Me.Label277.AutoSize = True
        Me.Label277.Location = New System.Drawing.Point(121, 36)
        Me.Label277.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(28, 15)
        Me.Label277.TabIndex = 10
        Me.Label277.Text = "(m)"
        '
        'Label275
        '
        Me.Label275.AutoSize = True
        Me.Label275.Location = New System.Drawing.Point(121, 10)
        Me.Label275.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(28, 15)
        Me.Label275.TabIndex = 9
        Me.Label275.Text = "(m)"
        '
        'Txt_gm0230
        '
        Me.Txt_gm0230.Location = New System.Drawing.Point(36, 2)
        Me.Txt_gm0230.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0230.Name = "Txt_gm0230"
        Me.Txt_gm0230.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0230.TabIndex = 2
        Me.Txt_gm0230.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0232
        '
        Me.Txt_gm0232.Location = New System.Drawing.Point(36, 29)
        Me.Txt_gm0232.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0232.Name = "Txt_gm0232"
        Me.Txt_gm0232.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0232.TabIndex = 2
        Me.Txt_gm0232.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GridofGLength
        '
        Me.GridofGLength.AEC_Cell_Col_Flg = True
        Me.GridofGLength.AEC_Cell_EditFlg = True
        Me.GridofGLength.AEC_Cell_MAX_Value = 0R
        Me.GridofGLength.AEC_Cell_MIN_Value = 0R
        Me.GridofGLength.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGLength.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGLength.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGLength.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGLength.AEC_EnterFlg = False
        Me.GridofGLength.AEC_GridName = ""
        Me.GridofGLength.AEC_Gyo_CFlg = False
        Me.GridofGLength.AEC_Gyo_Nmax = 0
        Me.GridofGLength.AEC_HelpMsgCtl = Nothing
        Me.GridofGLength.AEC_HelpMsgFlag = False
        Me.GridofGLength.Aec_Img_Click_Flg = True
        Me.GridofGLength.AEC_Img_Enb_Change = 0
        Me.GridofGLength.AEC_KeyCmdDelFlg = False
        Me.GridofGLength.AEC_LeaveEv_Flg = 0
        Me.GridofGLength.AEC_LineMenuFlag = False
        Me.GridofGLength.AEC_LineNoFlag = False
        Me.GridofGLength.AEC_ReadOnly_Flg = False
        Me.GridofGLength.AEC_RowCount = 0
        Me.GridofGLength.AEC_SelectCellColor_Flg = False
        Me.GridofGLength.AEC_Txt_Enb_Change = 0
        Me.GridofGLength.AllowUserToAddRows = False
        Me.GridofGLength.AllowUserToDeleteRows = False
        Me.GridofGLength.AllowUserToResizeColumns = False
        Me.GridofGLength.AllowUserToResizeRows = False
        Me.GridofGLength.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGLength.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.GridofGLength.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGLength.DefaultCellStyle = DataGridViewCellStyle24
        Me.GridofGLength.Location = New System.Drawing.Point(7, 75)
        Me.GridofGLength.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGLength.Name = "GridofGLength"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle29.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGLength.RowHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.GridofGLength.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGLength.RowTemplate.Height = 18
        Me.GridofGLength.ShowCellToolTips = False
        Me.GridofGLength.Size = New System.Drawing.Size(265, 128)
        Me.GridofGLength.StandardTab = True
        Me.GridofGLength.TabIndex = 2
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(199, 55)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(28, 15)
        Me.Label57.TabIndex = 8
        Me.Label57.Text = "(m)"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(25, 51)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(62, 15)
        Me.Label58.TabIndex = 7
        Me.Label58.Text = "g        ："
        '
        'Txt_gm0209
        '
        Me.Txt_gm0209.Location = New System.Drawing.Point(92, 46)
        Me.Txt_gm0209.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0209.Name = "Txt_gm0209"
        Me.Txt_gm0209.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0209.TabIndex = 1
        Me.Txt_gm0209.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(199, 30)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(28, 15)
        Me.Label59.TabIndex = 5
        Me.Label59.Text = "(m)"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(28, 26)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(60, 15)
        Me.Label60.TabIndex = 4
        Me.Label60.Text = "f        ："
        '
        'Txt_gm0208
        '
        Me.Txt_gm0208.Location = New System.Drawing.Point(92, 21)
        Me.Txt_gm0208.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0208.Name = "Txt_gm0208"
        Me.Txt_gm0208.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0208.TabIndex = 0
        Me.Txt_gm0208.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0203
        '
        Me.Gpb_gm0203.Controls.Add(Me.Lbl_gm0212)
        Me.Gpb_gm0203.Controls.Add(Me.Chk_gm0201)
        Me.Gpb_gm0203.Controls.Add(Me.GridofPCJBK_Uke)
        Me.Gpb_gm0203.Controls.Add(Me.Lbl_gm0211)
        Me.Gpb_gm0203.Controls.Add(Me.Lbl_gm0210)
        Me.Gpb_gm0203.Controls.Add(Me.Txt_gm0211)
        Me.Gpb_gm0203.Controls.Add(Me.Txt_gm0210)
        Me.Gpb_gm0203.Controls.Add(Me.Pnl_gm0200)
        Me.Gpb_gm0203.Location = New System.Drawing.Point(36, 24)
        Me.Gpb_gm0203.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0203.Name = "Gpb_gm0203"
        Me.Gpb_gm0203.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0203.Size = New System.Drawing.Size(440, 170)
        Me.Gpb_gm0203.TabIndex = 0
        Me.Gpb_gm0203.TabStop = False
        Me.Gpb_gm0203.Text = "受梁－桁長諸元"
        '
        'Lbl_gm0212
        '
        Me.Lbl_gm0212.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_gm0212.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0212.Location = New System.Drawing.Point(315, 137)
        Me.Lbl_gm0212.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0212.Name = "Lbl_gm0212"
        Me.Lbl_gm0212.Size = New System.Drawing.Size(82, 24)
        Me.Lbl_gm0212.TabIndex = 10
        Me.Lbl_gm0212.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Chk_gm0201
        '
        Me.Chk_gm0201.Appearance = System.Windows.Forms.Appearance.Button
        Me.Chk_gm0201.Location = New System.Drawing.Point(289, 18)
        Me.Chk_gm0201.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0201.Name = "Chk_gm0201"
        Me.Chk_gm0201.Size = New System.Drawing.Size(100, 30)
        Me.Chk_gm0201.TabIndex = 2
        Me.Chk_gm0201.Text = "入力切替"
        Me.Chk_gm0201.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0201.UseVisualStyleBackColor = True
        '
        'GridofPCJBK_Uke
        '
        Me.GridofPCJBK_Uke.AEC_Cell_Col_Flg = True
        Me.GridofPCJBK_Uke.AEC_Cell_EditFlg = True
        Me.GridofPCJBK_Uke.AEC_Cell_MAX_Value = 0R
        Me.GridofPCJBK_Uke.AEC_Cell_MIN_Value = 0R
        Me.GridofPCJBK_Uke.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofPCJBK_Uke.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofPCJBK_Uke.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofPCJBK_Uke.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofPCJBK_Uke.AEC_EnterFlg = False
        Me.GridofPCJBK_Uke.AEC_GridName = ""
        Me.GridofPCJBK_Uke.AEC_Gyo_CFlg = False
        Me.GridofPCJBK_Uke.AEC_Gyo_Nmax = 0
        Me.GridofPCJBK_Uke.AEC_HelpMsgCtl = Nothing
        Me.GridofPCJBK_Uke.AEC_HelpMsgFlag = False
        Me.GridofPCJBK_Uke.Aec_Img_Click_Flg = True
        Me.GridofPCJBK_Uke.AEC_Img_Enb_Change = 0
        Me.GridofPCJBK_Uke.AEC_KeyCmdDelFlg = False
        Me.GridofPCJBK_Uke.AEC_LeaveEv_Flg = 0
        Me.GridofPCJBK_Uke.AEC_LineMenuFlag = False
        Me.GridofPCJBK_Uke.AEC_LineNoFlag = False
        Me.GridofPCJBK_Uke.AEC_ReadOnly_Flg = False
        Me.GridofPCJBK_Uke.AEC_RowCount = 0
        Me.GridofPCJBK_Uke.AEC_SelectCellColor_Flg = False
        Me.GridofPCJBK_Uke.AEC_Txt_Enb_Change = 0
        Me.GridofPCJBK_Uke.AllowUserToAddRows = False
        Me.GridofPCJBK_Uke.AllowUserToDeleteRows = False
        Me.GridofPCJBK_Uke.AllowUserToResizeColumns = False
        Me.GridofPCJBK_Uke.AllowUserToResizeRows = False
        Me.GridofPCJBK_Uke.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPCJBK_Uke.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.GridofPCJBK_Uke.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle28.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle28.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofPCJBK_Uke.DefaultCellStyle = DataGridViewCellStyle28
        Me.GridofPCJBK_Uke.Location = New System.Drawing.Point(427, 29)
        Me.GridofPCJBK_Uke.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofPCJBK_Uke.Name = "GridofPCJBK_Uke"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPCJBK_Uke.RowHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.GridofPCJBK_Uke.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofPCJBK_Uke.RowTemplate.Height = 18
        Me.GridofPCJBK_Uke.ShowCellToolTips = False
        Me.GridofPCJBK_Uke.Size = New System.Drawing.Size(265, 135)
        Me.GridofPCJBK_Uke.StandardTab = True
        Me.GridofPCJBK_Uke.TabIndex = 1
        '
        'Lbl_gm0211
        '
        Me.Lbl_gm0211.Location = New System.Drawing.Point(273, 104)
        Me.Lbl_gm0211.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0211.Name = "Lbl_gm0211"
        Me.Lbl_gm0211.Size = New System.Drawing.Size(133, 30)
        Me.Lbl_gm0211.TabIndex = 24
        Me.Lbl_gm0211.Text = "桁長諸元により　　算定した受梁長(m)"
        '
        'Lbl_gm0210
        '
        Me.Lbl_gm0210.AutoSize = True
        Me.Lbl_gm0210.Location = New System.Drawing.Point(276, 56)
        Me.Lbl_gm0210.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0210.Name = "Lbl_gm0210"
        Me.Lbl_gm0210.Size = New System.Drawing.Size(123, 15)
        Me.Lbl_gm0210.TabIndex = 23
        Me.Lbl_gm0210.Text = "受梁長　　　　  (m)"
        '
        'Txt_gm0211
        '
        Me.Txt_gm0211.Location = New System.Drawing.Point(700, 108)
        Me.Txt_gm0211.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0211.Name = "Txt_gm0211"
        Me.Txt_gm0211.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0211.TabIndex = 4
        Me.Txt_gm0211.TabStop = False
        Me.Txt_gm0211.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0210
        '
        Me.Txt_gm0210.Location = New System.Drawing.Point(315, 75)
        Me.Txt_gm0210.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0210.Name = "Txt_gm0210"
        Me.Txt_gm0210.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0210.TabIndex = 3
        Me.Txt_gm0210.TabStop = False
        Me.Txt_gm0210.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Pnl_gm0200
        '
        Me.Pnl_gm0200.Controls.Add(Me.Label70)
        Me.Pnl_gm0200.Controls.Add(Me.Txt_gm0203)
        Me.Pnl_gm0200.Controls.Add(Me.Label69)
        Me.Pnl_gm0200.Controls.Add(Me.Txt_gm0204)
        Me.Pnl_gm0200.Controls.Add(Me.Label68)
        Me.Pnl_gm0200.Controls.Add(Me.Label67)
        Me.Pnl_gm0200.Controls.Add(Me.Label61)
        Me.Pnl_gm0200.Controls.Add(Me.Txt_gm0205)
        Me.Pnl_gm0200.Controls.Add(Me.Label66)
        Me.Pnl_gm0200.Controls.Add(Me.Label62)
        Me.Pnl_gm0200.Controls.Add(Me.Label65)
        Me.Pnl_gm0200.Controls.Add(Me.Txt_gm0207)
        Me.Pnl_gm0200.Controls.Add(Me.Txt_gm0206)
        Me.Pnl_gm0200.Controls.Add(Me.Label63)
        Me.Pnl_gm0200.Controls.Add(Me.Label64)
        Me.Pnl_gm0200.Location = New System.Drawing.Point(20, 21)
        Me.Pnl_gm0200.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0200.Name = "Pnl_gm0200"
        Me.Pnl_gm0200.Size = New System.Drawing.Size(235, 138)
        Me.Pnl_gm0200.TabIndex = 0
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(5, 8)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(62, 15)
        Me.Label70.TabIndex = 1
        Me.Label70.Text = "a        ："
        '
        'Txt_gm0203
        '
        Me.Txt_gm0203.Location = New System.Drawing.Point(72, 2)
        Me.Txt_gm0203.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0203.Name = "Txt_gm0203"
        Me.Txt_gm0203.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0203.TabIndex = 0
        Me.Txt_gm0203.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(179, 11)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(28, 15)
        Me.Label69.TabIndex = 2
        Me.Label69.Text = "(m)"
        '
        'Txt_gm0204
        '
        Me.Txt_gm0204.Location = New System.Drawing.Point(72, 29)
        Me.Txt_gm0204.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0204.Name = "Txt_gm0204"
        Me.Txt_gm0204.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0204.TabIndex = 1
        Me.Txt_gm0204.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(5, 34)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(62, 15)
        Me.Label68.TabIndex = 4
        Me.Label68.Text = "b        ："
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(179, 38)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(28, 15)
        Me.Label67.TabIndex = 5
        Me.Label67.Text = "(m)"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(179, 116)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(28, 15)
        Me.Label61.TabIndex = 14
        Me.Label61.Text = "(m)"
        '
        'Txt_gm0205
        '
        Me.Txt_gm0205.Location = New System.Drawing.Point(72, 55)
        Me.Txt_gm0205.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0205.Name = "Txt_gm0205"
        Me.Txt_gm0205.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0205.TabIndex = 2
        Me.Txt_gm0205.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(5, 60)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(63, 15)
        Me.Label66.TabIndex = 7
        Me.Label66.Text = "c        ："
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(5, 112)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(63, 15)
        Me.Label62.TabIndex = 13
        Me.Label62.Text = "e        ："
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(179, 64)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(28, 15)
        Me.Label65.TabIndex = 8
        Me.Label65.Text = "(m)"
        '
        'Txt_gm0207
        '
        Me.Txt_gm0207.Location = New System.Drawing.Point(72, 108)
        Me.Txt_gm0207.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0207.Name = "Txt_gm0207"
        Me.Txt_gm0207.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0207.TabIndex = 4
        Me.Txt_gm0207.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0206
        '
        Me.Txt_gm0206.Location = New System.Drawing.Point(72, 81)
        Me.Txt_gm0206.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0206.Name = "Txt_gm0206"
        Me.Txt_gm0206.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0206.TabIndex = 3
        Me.Txt_gm0206.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(179, 90)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(28, 15)
        Me.Label63.TabIndex = 11
        Me.Label63.Text = "(m)"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(5, 86)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(62, 15)
        Me.Label64.TabIndex = 10
        Me.Label64.Text = "d        ："
        '
        'Pic_gm0201
        '
        Me.Pic_gm0201.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0201.Location = New System.Drawing.Point(492, 30)
        Me.Pic_gm0201.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0201.Name = "Pic_gm0201"
        Me.Pic_gm0201.Size = New System.Drawing.Size(408, 332)
        Me.Pic_gm0201.TabIndex = 25
        Me.Pic_gm0201.TabStop = False
        '
        'Tab_P205
        '
        Me.Tab_P205.Controls.Add(Me.Gpb_gm0207)
        Me.Tab_P205.Controls.Add(Me.Pic_gm0202)
        Me.Tab_P205.Controls.Add(Me.Gpb_gm0208)
        Me.Tab_P205.Controls.Add(Me.Bt_Help0205)
        Me.Tab_P205.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P205.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P205.Name = "Tab_P205"
        Me.Tab_P205.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P205.TabIndex = 2
        Me.Tab_P205.Text = "ホロー桁（断面）"
        Me.Tab_P205.UseVisualStyleBackColor = True
        '
        'Gpb_gm0207
        '
        Me.Gpb_gm0207.Controls.Add(Me.Chk_gm0202)
        Me.Gpb_gm0207.Controls.Add(Me.GridofHoro1)
        Me.Gpb_gm0207.Controls.Add(Me.GridofHoro0)
        Me.Gpb_gm0207.Controls.Add(Me.Btn_gm0224)
        Me.Gpb_gm0207.Controls.Add(Me.Btn_gm0223)
        Me.Gpb_gm0207.Controls.Add(Me.Btn_gm0222)
        Me.Gpb_gm0207.Controls.Add(Me.Btn_gm0221)
        Me.Gpb_gm0207.Controls.Add(Me.Btn_gm0220)
        Me.Gpb_gm0207.Controls.Add(Me.Label160)
        Me.Gpb_gm0207.Controls.Add(Me.Label159)
        Me.Gpb_gm0207.Controls.Add(Me.Label158)
        Me.Gpb_gm0207.Controls.Add(Me.Txt_gm0214)
        Me.Gpb_gm0207.Controls.Add(Me.Label71)
        Me.Gpb_gm0207.Controls.Add(Me.Txt_gm0213)
        Me.Gpb_gm0207.Controls.Add(Me.Label72)
        Me.Gpb_gm0207.Controls.Add(Me.Label73)
        Me.Gpb_gm0207.Controls.Add(Me.Btn_gm0203)
        Me.Gpb_gm0207.Controls.Add(Me.Btn_gm0202)
        Me.Gpb_gm0207.Controls.Add(Me.Btn_gm0201)
        Me.Gpb_gm0207.Controls.Add(Me.Btn_gm0200)
        Me.Gpb_gm0207.Controls.Add(Me.Label74)
        Me.Gpb_gm0207.Controls.Add(Me.Cmb_gm0200)
        Me.Gpb_gm0207.Location = New System.Drawing.Point(55, 15)
        Me.Gpb_gm0207.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0207.Name = "Gpb_gm0207"
        Me.Gpb_gm0207.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0207.Size = New System.Drawing.Size(400, 350)
        Me.Gpb_gm0207.TabIndex = 0
        Me.Gpb_gm0207.TabStop = False
        Me.Gpb_gm0207.Text = "断面性能"
        '
        'Chk_gm0202
        '
        Me.Chk_gm0202.AutoSize = True
        Me.Chk_gm0202.Location = New System.Drawing.Point(17, 321)
        Me.Chk_gm0202.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0202.Name = "Chk_gm0202"
        Me.Chk_gm0202.Size = New System.Drawing.Size(228, 19)
        Me.Chk_gm0202.TabIndex = 13
        Me.Chk_gm0202.Text = "ホロー桁　支点部　中空部の変更"
        Me.Chk_gm0202.UseVisualStyleBackColor = True
        '
        'GridofHoro1
        '
        Me.GridofHoro1.AEC_Cell_Col_Flg = True
        Me.GridofHoro1.AEC_Cell_EditFlg = True
        Me.GridofHoro1.AEC_Cell_MAX_Value = 0R
        Me.GridofHoro1.AEC_Cell_MIN_Value = 0R
        Me.GridofHoro1.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofHoro1.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofHoro1.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofHoro1.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofHoro1.AEC_EnterFlg = False
        Me.GridofHoro1.AEC_GridName = ""
        Me.GridofHoro1.AEC_Gyo_CFlg = False
        Me.GridofHoro1.AEC_Gyo_Nmax = 0
        Me.GridofHoro1.AEC_HelpMsgCtl = Nothing
        Me.GridofHoro1.AEC_HelpMsgFlag = False
        Me.GridofHoro1.Aec_Img_Click_Flg = True
        Me.GridofHoro1.AEC_Img_Enb_Change = 0
        Me.GridofHoro1.AEC_KeyCmdDelFlg = False
        Me.GridofHoro1.AEC_LeaveEv_Flg = 0
        Me.GridofHoro1.AEC_LineMenuFlag = False
        Me.GridofHoro1.AEC_LineNoFlag = False
        Me.GridofHoro1.AEC_ReadOnly_Flg = False
        Me.GridofHoro1.AEC_RowCount = 0
        Me.GridofHoro1.AEC_SelectCellColor_Flg = False
        Me.GridofHoro1.AEC_Txt_Enb_Change = 0
        Me.GridofHoro1.AllowUserToAddRows = False
        Me.GridofHoro1.AllowUserToDeleteRows = False
        Me.GridofHoro1.AllowUserToResizeColumns = False
        Me.GridofHoro1.AllowUserToResizeRows = False
        Me.GridofHoro1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofHoro1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.GridofHoro1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofHoro1.DefaultCellStyle = DataGridViewCellStyle18
        Me.GridofHoro1.Location = New System.Drawing.Point(203, 96)
        Me.GridofHoro1.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofHoro1.Name = "GridofHoro1"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofHoro1.RowHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.GridofHoro1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofHoro1.RowTemplate.Height = 18
        Me.GridofHoro1.ShowCellToolTips = False
        Me.GridofHoro1.Size = New System.Drawing.Size(183, 161)
        Me.GridofHoro1.StandardTab = True
        Me.GridofHoro1.TabIndex = 10
        '
        'GridofHoro0
        '
        Me.GridofHoro0.AEC_Cell_Col_Flg = True
        Me.GridofHoro0.AEC_Cell_EditFlg = True
        Me.GridofHoro0.AEC_Cell_MAX_Value = 0R
        Me.GridofHoro0.AEC_Cell_MIN_Value = 0R
        Me.GridofHoro0.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofHoro0.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofHoro0.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofHoro0.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofHoro0.AEC_EnterFlg = False
        Me.GridofHoro0.AEC_GridName = ""
        Me.GridofHoro0.AEC_Gyo_CFlg = False
        Me.GridofHoro0.AEC_Gyo_Nmax = 0
        Me.GridofHoro0.AEC_HelpMsgCtl = Nothing
        Me.GridofHoro0.AEC_HelpMsgFlag = False
        Me.GridofHoro0.Aec_Img_Click_Flg = True
        Me.GridofHoro0.AEC_Img_Enb_Change = 0
        Me.GridofHoro0.AEC_KeyCmdDelFlg = False
        Me.GridofHoro0.AEC_LeaveEv_Flg = 0
        Me.GridofHoro0.AEC_LineMenuFlag = False
        Me.GridofHoro0.AEC_LineNoFlag = False
        Me.GridofHoro0.AEC_ReadOnly_Flg = False
        Me.GridofHoro0.AEC_RowCount = 0
        Me.GridofHoro0.AEC_SelectCellColor_Flg = False
        Me.GridofHoro0.AEC_Txt_Enb_Change = 0
        Me.GridofHoro0.AllowUserToAddRows = False
        Me.GridofHoro0.AllowUserToDeleteRows = False
        Me.GridofHoro0.AllowUserToResizeColumns = False
        Me.GridofHoro0.AllowUserToResizeRows = False
        Me.GridofHoro0.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofHoro0.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.GridofHoro0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofHoro0.DefaultCellStyle = DataGridViewCellStyle1
        Me.GridofHoro0.Location = New System.Drawing.Point(15, 96)
        Me.GridofHoro0.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofHoro0.Name = "GridofHoro0"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofHoro0.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GridofHoro0.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofHoro0.RowTemplate.Height = 18
        Me.GridofHoro0.ShowCellToolTips = False
        Me.GridofHoro0.Size = New System.Drawing.Size(183, 161)
        Me.GridofHoro0.StandardTab = True
        Me.GridofHoro0.TabIndex = 9
        '
        'Btn_gm0224
        '
        Me.Btn_gm0224.Location = New System.Drawing.Point(268, 315)
        Me.Btn_gm0224.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0224.Name = "Btn_gm0224"
        Me.Btn_gm0224.Size = New System.Drawing.Size(119, 29)
        Me.Btn_gm0224.TabIndex = 1
        Me.Btn_gm0224.Text = "中空部　編集"
        Me.Btn_gm0224.UseVisualStyleBackColor = True
        '
        'Btn_gm0223
        '
        Me.Btn_gm0223.Location = New System.Drawing.Point(293, 20)
        Me.Btn_gm0223.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0223.Name = "Btn_gm0223"
        Me.Btn_gm0223.Size = New System.Drawing.Size(91, 26)
        Me.Btn_gm0223.TabIndex = 6
        Me.Btn_gm0223.Text = "ﾌｧｲﾙ読込"
        Me.Btn_gm0223.UseVisualStyleBackColor = True
        '
        'Btn_gm0222
        '
        Me.Btn_gm0222.Location = New System.Drawing.Point(293, 46)
        Me.Btn_gm0222.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0222.Name = "Btn_gm0222"
        Me.Btn_gm0222.Size = New System.Drawing.Size(91, 26)
        Me.Btn_gm0222.TabIndex = 8
        Me.Btn_gm0222.Text = "削除"
        Me.Btn_gm0222.UseVisualStyleBackColor = True
        '
        'Btn_gm0221
        '
        Me.Btn_gm0221.Location = New System.Drawing.Point(203, 46)
        Me.Btn_gm0221.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0221.Name = "Btn_gm0221"
        Me.Btn_gm0221.Size = New System.Drawing.Size(91, 26)
        Me.Btn_gm0221.TabIndex = 7
        Me.Btn_gm0221.Text = "編集"
        Me.Btn_gm0221.UseVisualStyleBackColor = True
        '
        'Btn_gm0220
        '
        Me.Btn_gm0220.Location = New System.Drawing.Point(203, 20)
        Me.Btn_gm0220.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0220.Name = "Btn_gm0220"
        Me.Btn_gm0220.Size = New System.Drawing.Size(91, 26)
        Me.Btn_gm0220.TabIndex = 5
        Me.Btn_gm0220.Text = "新規追加"
        Me.Btn_gm0220.UseVisualStyleBackColor = True
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(281, 270)
        Me.Label160.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(32, 15)
        Me.Label160.TabIndex = 17
        Me.Label160.Text = "(本)"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(283, 297)
        Me.Label159.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(28, 15)
        Me.Label159.TabIndex = 16
        Me.Label159.Text = "(m)"
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(12, 292)
        Me.Label158.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(109, 15)
        Me.Label158.TabIndex = 15
        Me.Label158.Text = "連結部の割増厚"
        '
        'Txt_gm0214
        '
        Me.Txt_gm0214.Location = New System.Drawing.Point(191, 289)
        Me.Txt_gm0214.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0214.Name = "Txt_gm0214"
        Me.Txt_gm0214.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0214.TabIndex = 12
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(12, 266)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(52, 15)
        Me.Label71.TabIndex = 13
        Me.Label71.Text = "桁本数"
        '
        'Txt_gm0213
        '
        Me.Txt_gm0213.Location = New System.Drawing.Point(191, 262)
        Me.Txt_gm0213.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0213.Name = "Txt_gm0213"
        Me.Txt_gm0213.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0213.TabIndex = 11
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(200, 78)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(116, 15)
        Me.Label72.TabIndex = 11
        Me.Label72.Text = "PC鋼材換算断面"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(15, 79)
        Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(115, 15)
        Me.Label73.TabIndex = 10
        Me.Label73.Text = "コンクリート総断面"
        '
        'Btn_gm0203
        '
        Me.Btn_gm0203.Location = New System.Drawing.Point(156, 48)
        Me.Btn_gm0203.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0203.Name = "Btn_gm0203"
        Me.Btn_gm0203.Size = New System.Drawing.Size(41, 25)
        Me.Btn_gm0203.TabIndex = 4
        Me.Btn_gm0203.Text = ">>"
        Me.Btn_gm0203.UseVisualStyleBackColor = True
        '
        'Btn_gm0202
        '
        Me.Btn_gm0202.Location = New System.Drawing.Point(116, 48)
        Me.Btn_gm0202.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0202.Name = "Btn_gm0202"
        Me.Btn_gm0202.Size = New System.Drawing.Size(41, 25)
        Me.Btn_gm0202.TabIndex = 3
        Me.Btn_gm0202.Text = ">"
        Me.Btn_gm0202.UseVisualStyleBackColor = True
        '
        'Btn_gm0201
        '
        Me.Btn_gm0201.Location = New System.Drawing.Point(76, 48)
        Me.Btn_gm0201.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0201.Name = "Btn_gm0201"
        Me.Btn_gm0201.Size = New System.Drawing.Size(41, 25)
        Me.Btn_gm0201.TabIndex = 2
        Me.Btn_gm0201.Text = "<"
        Me.Btn_gm0201.UseVisualStyleBackColor = True
        '
        'Btn_gm0200
        '
        Me.Btn_gm0200.Location = New System.Drawing.Point(36, 48)
        Me.Btn_gm0200.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0200.Name = "Btn_gm0200"
        Me.Btn_gm0200.Size = New System.Drawing.Size(41, 25)
        Me.Btn_gm0200.TabIndex = 1
        Me.Btn_gm0200.Text = "<<"
        Me.Btn_gm0200.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(12, 22)
        Me.Label74.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(23, 38)
        Me.Label74.TabIndex = 2
        Me.Label74.Text = "名称"
        '
        'Cmb_gm0200
        '
        Me.Cmb_gm0200.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0200.FormattingEnabled = True
        Me.Cmb_gm0200.Location = New System.Drawing.Point(37, 21)
        Me.Cmb_gm0200.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0200.Name = "Cmb_gm0200"
        Me.Cmb_gm0200.Size = New System.Drawing.Size(159, 23)
        Me.Cmb_gm0200.TabIndex = 0
        '
        'Pic_gm0202
        '
        Me.Pic_gm0202.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0202.Location = New System.Drawing.Point(492, 30)
        Me.Pic_gm0202.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0202.Name = "Pic_gm0202"
        Me.Pic_gm0202.Size = New System.Drawing.Size(408, 438)
        Me.Pic_gm0202.TabIndex = 24
        Me.Pic_gm0202.TabStop = False
        '
        'Gpb_gm0208
        '
        Me.Gpb_gm0208.Controls.Add(Me.Label76)
        Me.Gpb_gm0208.Controls.Add(Me.Label161)
        Me.Gpb_gm0208.Controls.Add(Me.Label77)
        Me.Gpb_gm0208.Controls.Add(Me.Txt_gm0218)
        Me.Gpb_gm0208.Controls.Add(Me.Txt_gm0217)
        Me.Gpb_gm0208.Controls.Add(Me.Txt_gm0216)
        Me.Gpb_gm0208.Controls.Add(Me.Label79)
        Me.Gpb_gm0208.Controls.Add(Me.Txt_gm0215)
        Me.Gpb_gm0208.Controls.Add(Me.Label164)
        Me.Gpb_gm0208.Controls.Add(Me.Label80)
        Me.Gpb_gm0208.Location = New System.Drawing.Point(55, 365)
        Me.Gpb_gm0208.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0208.Name = "Gpb_gm0208"
        Me.Gpb_gm0208.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0208.Size = New System.Drawing.Size(400, 106)
        Me.Gpb_gm0208.TabIndex = 1
        Me.Gpb_gm0208.TabStop = False
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(300, 35)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(68, 15)
        Me.Label76.TabIndex = 11
        Me.Label76.Text = "(kN/mm²)"
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(301, 18)
        Me.Label161.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(72, 15)
        Me.Label161.TabIndex = 24
        Me.Label161.Text = "ヤング係数"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(17, 78)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(100, 15)
        Me.Label77.TabIndex = 9
        Me.Label77.Text = "桁間コンクリート"
        '
        'Txt_gm0218
        '
        Me.Txt_gm0218.Location = New System.Drawing.Point(296, 78)
        Me.Txt_gm0218.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0218.Name = "Txt_gm0218"
        Me.Txt_gm0218.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0218.TabIndex = 3
        '
        'Txt_gm0217
        '
        Me.Txt_gm0217.Location = New System.Drawing.Point(191, 78)
        Me.Txt_gm0217.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0217.Name = "Txt_gm0217"
        Me.Txt_gm0217.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0217.TabIndex = 1
        '
        'Txt_gm0216
        '
        Me.Txt_gm0216.Location = New System.Drawing.Point(296, 52)
        Me.Txt_gm0216.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0216.Name = "Txt_gm0216"
        Me.Txt_gm0216.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0216.TabIndex = 2
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(20, 52)
        Me.Label79.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(57, 15)
        Me.Label79.TabIndex = 5
        Me.Label79.Text = "ホロー桁"
        '
        'Txt_gm0215
        '
        Me.Txt_gm0215.Location = New System.Drawing.Point(191, 52)
        Me.Txt_gm0215.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0215.Name = "Txt_gm0215"
        Me.Txt_gm0215.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0215.TabIndex = 0
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(183, 15)
        Me.Label164.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(97, 15)
        Me.Label164.TabIndex = 21
        Me.Label164.Text = "単位体積重量"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(207, 35)
        Me.Label80.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(57, 15)
        Me.Label80.TabIndex = 7
        Me.Label80.Text = "(kN/m³)"
        '
        'Bt_Help0205
        '
        Me.Bt_Help0205.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help0205.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help0205.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0205.Name = "Bt_Help0205"
        Me.Bt_Help0205.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0205.TabIndex = 2
        Me.Bt_Help0205.Text = "ヘルプ"
        Me.Bt_Help0205.UseVisualStyleBackColor = True
        '
        'Tab_P206
        '
        Me.Tab_P206.Controls.Add(Me.Bt_Help0207)
        Me.Tab_P206.Controls.Add(Me.Gpb_gm0211)
        Me.Tab_P206.Controls.Add(Me.Pic_gm0204)
        Me.Tab_P206.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P206.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P206.Name = "Tab_P206"
        Me.Tab_P206.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P206.TabIndex = 3
        Me.Tab_P206.Text = "ホロー桁（桁長）"
        Me.Tab_P206.UseVisualStyleBackColor = True
        '
        'Bt_Help0207
        '
        Me.Bt_Help0207.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help0207.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help0207.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0207.Name = "Bt_Help0207"
        Me.Bt_Help0207.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0207.TabIndex = 2
        Me.Bt_Help0207.Text = "ヘルプ"
        Me.Bt_Help0207.UseVisualStyleBackColor = True
        '
        'Gpb_gm0211
        '
        Me.Gpb_gm0211.Controls.Add(Me.GridofHoroLen)
        Me.Gpb_gm0211.Controls.Add(Me.GroupBox5)
        Me.Gpb_gm0211.Controls.Add(Me.Chk_gm0200)
        Me.Gpb_gm0211.Location = New System.Drawing.Point(9, 21)
        Me.Gpb_gm0211.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0211.Name = "Gpb_gm0211"
        Me.Gpb_gm0211.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0211.Size = New System.Drawing.Size(914, 250)
        Me.Gpb_gm0211.TabIndex = 1
        Me.Gpb_gm0211.TabStop = False
        Me.Gpb_gm0211.Text = "桁長諸元"
        '
        'GridofHoroLen
        '
        Me.GridofHoroLen.AEC_Cell_Col_Flg = True
        Me.GridofHoroLen.AEC_Cell_EditFlg = True
        Me.GridofHoroLen.AEC_Cell_MAX_Value = 0R
        Me.GridofHoroLen.AEC_Cell_MIN_Value = 0R
        Me.GridofHoroLen.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofHoroLen.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofHoroLen.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofHoroLen.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofHoroLen.AEC_EnterFlg = False
        Me.GridofHoroLen.AEC_GridName = ""
        Me.GridofHoroLen.AEC_Gyo_CFlg = False
        Me.GridofHoroLen.AEC_Gyo_Nmax = 0
        Me.GridofHoroLen.AEC_HelpMsgCtl = Nothing
        Me.GridofHoroLen.AEC_HelpMsgFlag = False
        Me.GridofHoroLen.Aec_Img_Click_Flg = True
        Me.GridofHoroLen.AEC_Img_Enb_Change = 0
        Me.GridofHoroLen.AEC_KeyCmdDelFlg = False
        Me.GridofHoroLen.AEC_LeaveEv_Flg = 0
        Me.GridofHoroLen.AEC_LineMenuFlag = False
        Me.GridofHoroLen.AEC_LineNoFlag = False
        Me.GridofHoroLen.AEC_ReadOnly_Flg = False
        Me.GridofHoroLen.AEC_RowCount = 0
        Me.GridofHoroLen.AEC_SelectCellColor_Flg = False
        Me.GridofHoroLen.AEC_Txt_Enb_Change = 0
        Me.GridofHoroLen.AllowUserToAddRows = False
        Me.GridofHoroLen.AllowUserToDeleteRows = False
        Me.GridofHoroLen.AllowUserToResizeColumns = False
        Me.GridofHoroLen.AllowUserToResizeRows = False
        Me.GridofHoroLen.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofHoroLen.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.GridofHoroLen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofHoroLen.DefaultCellStyle = DataGridViewCellStyle3
        Me.GridofHoroLen.Location = New System.Drawing.Point(19, 65)
        Me.GridofHoroLen.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofHoroLen.Name = "GridofHoroLen"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofHoroLen.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofHoroLen.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofHoroLen.RowTemplate.Height = 18
        Me.GridofHoroLen.ShowCellToolTips = False
        Me.GridofHoroLen.Size = New System.Drawing.Size(876, 178)
        Me.GridofHoroLen.StandardTab = True
        Me.GridofHoroLen.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Opt_gm0214)
        Me.GroupBox5.Controls.Add(Me.Opt_gm0213)
        Me.GroupBox5.Location = New System.Drawing.Point(83, 15)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(304, 46)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "荷重の考え方"
        '
        'Opt_gm0214
        '
        Me.Opt_gm0214.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0214.Location = New System.Drawing.Point(153, 18)
        Me.Opt_gm0214.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0214.Name = "Opt_gm0214"
        Me.Opt_gm0214.Size = New System.Drawing.Size(132, 24)
        Me.Opt_gm0214.TabIndex = 1
        Me.Opt_gm0214.TabStop = True
        Me.Opt_gm0214.Text = "GLの長さから算定"
        Me.Opt_gm0214.UseVisualStyleBackColor = True
        '
        'Opt_gm0213
        '
        Me.Opt_gm0213.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0213.Location = New System.Drawing.Point(20, 18)
        Me.Opt_gm0213.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0213.Name = "Opt_gm0213"
        Me.Opt_gm0213.Size = New System.Drawing.Size(132, 24)
        Me.Opt_gm0213.TabIndex = 0
        Me.Opt_gm0213.TabStop = True
        Me.Opt_gm0213.Text = "KSの長さから算定"
        Me.Opt_gm0213.UseVisualStyleBackColor = True
        '
        'Chk_gm0200
        '
        Me.Chk_gm0200.AutoSize = True
        Me.Chk_gm0200.Location = New System.Drawing.Point(513, 35)
        Me.Chk_gm0200.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0200.Name = "Chk_gm0200"
        Me.Chk_gm0200.Size = New System.Drawing.Size(128, 19)
        Me.Chk_gm0200.TabIndex = 0
        Me.Chk_gm0200.Text = "桁長の入力判定"
        Me.Chk_gm0200.UseVisualStyleBackColor = True
        '
        'Pic_gm0204
        '
        Me.Pic_gm0204.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0204.Location = New System.Drawing.Point(25, 275)
        Me.Pic_gm0204.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0204.Name = "Pic_gm0204"
        Me.Pic_gm0204.Size = New System.Drawing.Size(858, 250)
        Me.Pic_gm0204.TabIndex = 24
        Me.Pic_gm0204.TabStop = False
        '
        'Tab_P207
        '
        Me.Tab_P207.Controls.Add(Me.GroupBox34)
        Me.Tab_P207.Controls.Add(Me.GroupBox31)
        Me.Tab_P207.Controls.Add(Me.Bt_Help0208)
        Me.Tab_P207.Controls.Add(Me.Gpb_gm0212)
        Me.Tab_P207.Controls.Add(Me.Pic_gm0205)
        Me.Tab_P207.Controls.Add(Me.Gpb_gm0213)
        Me.Tab_P207.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P207.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P207.Name = "Tab_P207"
        Me.Tab_P207.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P207.TabIndex = 4
        Me.Tab_P207.Text = "橋面工"
        Me.Tab_P207.UseVisualStyleBackColor = True
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.Chk_gm0214)
        Me.GroupBox34.Controls.Add(Me.Chk_gm0213)
        Me.GroupBox34.Location = New System.Drawing.Point(487, 468)
        Me.GroupBox34.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox34.Size = New System.Drawing.Size(435, 50)
        Me.GroupBox34.TabIndex = 24
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "連結部－舗装厚の考慮"
        '
        'Chk_gm0214
        '
        Me.Chk_gm0214.AutoSize = True
        Me.Chk_gm0214.Location = New System.Drawing.Point(277, 21)
        Me.Chk_gm0214.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0214.Name = "Chk_gm0214"
        Me.Chk_gm0214.Size = New System.Drawing.Size(116, 19)
        Me.Chk_gm0214.TabIndex = 24
        Me.Chk_gm0214.Text = "受梁平行方向"
        Me.Chk_gm0214.UseVisualStyleBackColor = True
        '
        'Chk_gm0213
        '
        Me.Chk_gm0213.AutoSize = True
        Me.Chk_gm0213.Location = New System.Drawing.Point(45, 21)
        Me.Chk_gm0213.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0213.Name = "Chk_gm0213"
        Me.Chk_gm0213.Size = New System.Drawing.Size(116, 19)
        Me.Chk_gm0213.TabIndex = 23
        Me.Chk_gm0213.Text = "受梁直角方向"
        Me.Chk_gm0213.UseVisualStyleBackColor = True
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.Label549)
        Me.GroupBox31.Controls.Add(Me.Label548)
        Me.GroupBox31.Controls.Add(Me.Label546)
        Me.GroupBox31.Controls.Add(Me.Label547)
        Me.GroupBox31.Controls.Add(Me.Txt_gm0228)
        Me.GroupBox31.Controls.Add(Me.Txt_gm0227)
        Me.GroupBox31.Controls.Add(Me.GroupBox32)
        Me.GroupBox31.Location = New System.Drawing.Point(44, 256)
        Me.GroupBox31.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox31.Size = New System.Drawing.Size(405, 156)
        Me.GroupBox31.TabIndex = 1
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "車止め"
        '
        'Label549
        '
        Me.Label549.AutoSize = True
        Me.Label549.Location = New System.Drawing.Point(31, 80)
        Me.Label549.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label549.Name = "Label549"
        Me.Label549.Size = New System.Drawing.Size(32, 15)
        Me.Label549.TabIndex = 56
        Me.Label549.Text = "高さ"
        '
        'Label548
        '
        Me.Label548.AutoSize = True
        Me.Label548.Location = New System.Drawing.Point(31, 29)
        Me.Label548.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label548.Name = "Label548"
        Me.Label548.Size = New System.Drawing.Size(22, 15)
        Me.Label548.TabIndex = 55
        Me.Label548.Text = "幅"
        '
        'Label546
        '
        Me.Label546.AutoSize = True
        Me.Label546.Location = New System.Drawing.Point(116, 104)
        Me.Label546.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label546.Name = "Label546"
        Me.Label546.Size = New System.Drawing.Size(28, 15)
        Me.Label546.TabIndex = 54
        Me.Label546.Text = "(m)"
        '
        'Label547
        '
        Me.Label547.AutoSize = True
        Me.Label547.Location = New System.Drawing.Point(116, 54)
        Me.Label547.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label547.Name = "Label547"
        Me.Label547.Size = New System.Drawing.Size(28, 15)
        Me.Label547.TabIndex = 53
        Me.Label547.Text = "(m)"
        '
        'Txt_gm0228
        '
        Me.Txt_gm0228.Location = New System.Drawing.Point(25, 99)
        Me.Txt_gm0228.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0228.Name = "Txt_gm0228"
        Me.Txt_gm0228.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0228.TabIndex = 1
        '
        'Txt_gm0227
        '
        Me.Txt_gm0227.Location = New System.Drawing.Point(25, 49)
        Me.Txt_gm0227.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0227.Name = "Txt_gm0227"
        Me.Txt_gm0227.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0227.TabIndex = 0
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.Chk_gm0210)
        Me.GroupBox32.Controls.Add(Me.Chk_gm0209)
        Me.GroupBox32.Controls.Add(Me.Chk_gm0208)
        Me.GroupBox32.Controls.Add(Me.Lbl_gm0204)
        Me.GroupBox32.Controls.Add(Me.Lbl_gm0203)
        Me.GroupBox32.Controls.Add(Me.Lbl_gm0202)
        Me.GroupBox32.Controls.Add(Me.Lbl_gm0201)
        Me.GroupBox32.Controls.Add(Me.Txt_gm0226)
        Me.GroupBox32.Controls.Add(Me.Txt_gm0225)
        Me.GroupBox32.Controls.Add(Me.Txt_gm0224)
        Me.GroupBox32.Controls.Add(Me.Txt_gm0223)
        Me.GroupBox32.Controls.Add(Me.Chk_gm0207)
        Me.GroupBox32.Location = New System.Drawing.Point(161, 18)
        Me.GroupBox32.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox32.Size = New System.Drawing.Size(229, 131)
        Me.GroupBox32.TabIndex = 2
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "設置箇所及び作用位置の設定"
        '
        'Chk_gm0210
        '
        Me.Chk_gm0210.AutoSize = True
        Me.Chk_gm0210.Location = New System.Drawing.Point(17, 101)
        Me.Chk_gm0210.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0210.Name = "Chk_gm0210"
        Me.Chk_gm0210.Size = New System.Drawing.Size(56, 19)
        Me.Chk_gm0210.TabIndex = 6
        Me.Chk_gm0210.Text = "右側"
        Me.Chk_gm0210.UseVisualStyleBackColor = True
        '
        'Chk_gm0209
        '
        Me.Chk_gm0209.AutoSize = True
        Me.Chk_gm0209.Location = New System.Drawing.Point(17, 75)
        Me.Chk_gm0209.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0209.Name = "Chk_gm0209"
        Me.Chk_gm0209.Size = New System.Drawing.Size(56, 19)
        Me.Chk_gm0209.TabIndex = 4
        Me.Chk_gm0209.Text = "左側"
        Me.Chk_gm0209.UseVisualStyleBackColor = True
        '
        'Chk_gm0208
        '
        Me.Chk_gm0208.AutoSize = True
        Me.Chk_gm0208.Location = New System.Drawing.Point(17, 48)
        Me.Chk_gm0208.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0208.Name = "Chk_gm0208"
        Me.Chk_gm0208.Size = New System.Drawing.Size(56, 19)
        Me.Chk_gm0208.TabIndex = 2
        Me.Chk_gm0208.Text = "陸側"
        Me.Chk_gm0208.UseVisualStyleBackColor = True
        '
        'Lbl_gm0204
        '
        Me.Lbl_gm0204.AutoSize = True
        Me.Lbl_gm0204.Location = New System.Drawing.Point(176, 104)
        Me.Lbl_gm0204.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0204.Name = "Lbl_gm0204"
        Me.Lbl_gm0204.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_gm0204.TabIndex = 52
        Me.Lbl_gm0204.Text = "(m)"
        '
        'Lbl_gm0203
        '
        Me.Lbl_gm0203.AutoSize = True
        Me.Lbl_gm0203.Location = New System.Drawing.Point(176, 78)
        Me.Lbl_gm0203.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0203.Name = "Lbl_gm0203"
        Me.Lbl_gm0203.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_gm0203.TabIndex = 51
        Me.Lbl_gm0203.Text = "(m)"
        '
        'Lbl_gm0202
        '
        Me.Lbl_gm0202.AutoSize = True
        Me.Lbl_gm0202.Location = New System.Drawing.Point(176, 51)
        Me.Lbl_gm0202.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0202.Name = "Lbl_gm0202"
        Me.Lbl_gm0202.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_gm0202.TabIndex = 50
        Me.Lbl_gm0202.Text = "(m)"
        '
        'Lbl_gm0201
        '
        Me.Lbl_gm0201.AutoSize = True
        Me.Lbl_gm0201.Location = New System.Drawing.Point(176, 25)
        Me.Lbl_gm0201.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0201.Name = "Lbl_gm0201"
        Me.Lbl_gm0201.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_gm0201.TabIndex = 49
        Me.Lbl_gm0201.Text = "(m)"
        '
        'Txt_gm0226
        '
        Me.Txt_gm0226.Location = New System.Drawing.Point(85, 99)
        Me.Txt_gm0226.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0226.Name = "Txt_gm0226"
        Me.Txt_gm0226.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0226.TabIndex = 7
        '
        'Txt_gm0225
        '
        Me.Txt_gm0225.Location = New System.Drawing.Point(85, 72)
        Me.Txt_gm0225.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0225.Name = "Txt_gm0225"
        Me.Txt_gm0225.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0225.TabIndex = 5
        '
        'Txt_gm0224
        '
        Me.Txt_gm0224.Location = New System.Drawing.Point(85, 46)
        Me.Txt_gm0224.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0224.Name = "Txt_gm0224"
        Me.Txt_gm0224.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0224.TabIndex = 3
        '
        'Txt_gm0223
        '
        Me.Txt_gm0223.Location = New System.Drawing.Point(85, 20)
        Me.Txt_gm0223.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0223.Name = "Txt_gm0223"
        Me.Txt_gm0223.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0223.TabIndex = 1
        '
        'Chk_gm0207
        '
        Me.Chk_gm0207.AutoSize = True
        Me.Chk_gm0207.Location = New System.Drawing.Point(17, 21)
        Me.Chk_gm0207.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0207.Name = "Chk_gm0207"
        Me.Chk_gm0207.Size = New System.Drawing.Size(56, 19)
        Me.Chk_gm0207.TabIndex = 0
        Me.Chk_gm0207.Text = "海側"
        Me.Chk_gm0207.UseVisualStyleBackColor = True
        '
        'Bt_Help0208
        '
        Me.Bt_Help0208.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help0208.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help0208.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0208.Name = "Bt_Help0208"
        Me.Bt_Help0208.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0208.TabIndex = 10
        Me.Bt_Help0208.Text = "ヘルプ"
        Me.Bt_Help0208.UseVisualStyleBackColor = True
        '
        'Gpb_gm0212
        '
        Me.Gpb_gm0212.Controls.Add(Me.Txt_gm0200)
        Me.Gpb_gm0212.Controls.Add(Me.Label217)
        Me.Gpb_gm0212.Controls.Add(Me.Gpb_gm0221)
        Me.Gpb_gm0212.Controls.Add(Me.Gpb_gm0220)
        Me.Gpb_gm0212.Location = New System.Drawing.Point(44, 12)
        Me.Gpb_gm0212.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0212.Name = "Gpb_gm0212"
        Me.Gpb_gm0212.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0212.Size = New System.Drawing.Size(405, 241)
        Me.Gpb_gm0212.TabIndex = 0
        Me.Gpb_gm0212.TabStop = False
        Me.Gpb_gm0212.Text = "地覆"
        '
        'Txt_gm0200
        '
        Me.Txt_gm0200.Location = New System.Drawing.Point(221, 15)
        Me.Txt_gm0200.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0200.Name = "Txt_gm0200"
        Me.Txt_gm0200.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0200.TabIndex = 0
        '
        'Label217
        '
        Me.Label217.AutoSize = True
        Me.Label217.Location = New System.Drawing.Point(81, 19)
        Me.Label217.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(78, 15)
        Me.Label217.TabIndex = 41
        Me.Label217.Text = "舗装厚 (m)"
        '
        'Gpb_gm0221
        '
        Me.Gpb_gm0221.Controls.Add(Me.Pnl_gm0204)
        Me.Gpb_gm0221.Controls.Add(Me.Pnl_gm0205)
        Me.Gpb_gm0221.Controls.Add(Me.Gpb_gm0223)
        Me.Gpb_gm0221.Location = New System.Drawing.Point(215, 48)
        Me.Gpb_gm0221.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0221.Name = "Gpb_gm0221"
        Me.Gpb_gm0221.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0221.Size = New System.Drawing.Size(176, 188)
        Me.Gpb_gm0221.TabIndex = 2
        Me.Gpb_gm0221.TabStop = False
        Me.Gpb_gm0221.Text = "陸側地覆"
        '
        'Pnl_gm0204
        '
        Me.Pnl_gm0204.Controls.Add(Me.Label250)
        Me.Pnl_gm0204.Controls.Add(Me.Label251)
        Me.Pnl_gm0204.Controls.Add(Me.Txt_gm0222)
        Me.Pnl_gm0204.Location = New System.Drawing.Point(5, 20)
        Me.Pnl_gm0204.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0204.Name = "Pnl_gm0204"
        Me.Pnl_gm0204.Size = New System.Drawing.Size(165, 25)
        Me.Pnl_gm0204.TabIndex = 0
        '
        'Label250
        '
        Me.Label250.AutoSize = True
        Me.Label250.Location = New System.Drawing.Point(133, 9)
        Me.Label250.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(28, 15)
        Me.Label250.TabIndex = 42
        Me.Label250.Text = "(m)"
        '
        'Label251
        '
        Me.Label251.AutoSize = True
        Me.Label251.Location = New System.Drawing.Point(3, 5)
        Me.Label251.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(37, 15)
        Me.Label251.TabIndex = 4
        Me.Label251.Text = "上幅"
        '
        'Txt_gm0222
        '
        Me.Txt_gm0222.Location = New System.Drawing.Point(45, 1)
        Me.Txt_gm0222.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0222.Name = "Txt_gm0222"
        Me.Txt_gm0222.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0222.TabIndex = 0
        '
        'Pnl_gm0205
        '
        Me.Pnl_gm0205.Controls.Add(Me.Label268)
        Me.Pnl_gm0205.Controls.Add(Me.Label216)
        Me.Pnl_gm0205.Controls.Add(Me.Txt_gm0220)
        Me.Pnl_gm0205.Location = New System.Drawing.Point(5, 46)
        Me.Pnl_gm0205.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0205.Name = "Pnl_gm0205"
        Me.Pnl_gm0205.Size = New System.Drawing.Size(165, 25)
        Me.Pnl_gm0205.TabIndex = 1
        '
        'Label268
        '
        Me.Label268.AutoSize = True
        Me.Label268.Location = New System.Drawing.Point(133, 9)
        Me.Label268.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(28, 15)
        Me.Label268.TabIndex = 43
        Me.Label268.Text = "(m)"
        '
        'Label216
        '
        Me.Label216.AutoSize = True
        Me.Label216.Location = New System.Drawing.Point(3, 5)
        Me.Label216.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(37, 15)
        Me.Label216.TabIndex = 4
        Me.Label216.Text = "下幅"
        '
        'Txt_gm0220
        '
        Me.Txt_gm0220.Location = New System.Drawing.Point(45, 1)
        Me.Txt_gm0220.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0220.Name = "Txt_gm0220"
        Me.Txt_gm0220.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0220.TabIndex = 0
        '
        'Gpb_gm0223
        '
        Me.Gpb_gm0223.Controls.Add(Me.Opt_gm0208)
        Me.Gpb_gm0223.Controls.Add(Me.Opt_gm0207)
        Me.Gpb_gm0223.Controls.Add(Me.Opt_gm0206)
        Me.Gpb_gm0223.Location = New System.Drawing.Point(11, 81)
        Me.Gpb_gm0223.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0223.Name = "Gpb_gm0223"
        Me.Gpb_gm0223.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0223.Size = New System.Drawing.Size(153, 100)
        Me.Gpb_gm0223.TabIndex = 2
        Me.Gpb_gm0223.TabStop = False
        Me.Gpb_gm0223.Text = "形状"
        '
        'Opt_gm0208
        '
        Me.Opt_gm0208.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0208.Location = New System.Drawing.Point(35, 69)
        Me.Opt_gm0208.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0208.Name = "Opt_gm0208"
        Me.Opt_gm0208.Size = New System.Drawing.Size(84, 24)
        Me.Opt_gm0208.TabIndex = 3
        Me.Opt_gm0208.TabStop = True
        Me.Opt_gm0208.Text = "パターンC"
        Me.Opt_gm0208.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0208.UseVisualStyleBackColor = True
        '
        'Opt_gm0207
        '
        Me.Opt_gm0207.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0207.Location = New System.Drawing.Point(35, 44)
        Me.Opt_gm0207.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0207.Name = "Opt_gm0207"
        Me.Opt_gm0207.Size = New System.Drawing.Size(84, 24)
        Me.Opt_gm0207.TabIndex = 1
        Me.Opt_gm0207.TabStop = True
        Me.Opt_gm0207.Text = "パターンB"
        Me.Opt_gm0207.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0207.UseVisualStyleBackColor = True
        '
        'Opt_gm0206
        '
        Me.Opt_gm0206.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0206.Location = New System.Drawing.Point(35, 19)
        Me.Opt_gm0206.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0206.Name = "Opt_gm0206"
        Me.Opt_gm0206.Size = New System.Drawing.Size(84, 24)
        Me.Opt_gm0206.TabIndex = 0
        Me.Opt_gm0206.TabStop = True
        Me.Opt_gm0206.Text = "パターンA"
        Me.Opt_gm0206.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0206.UseVisualStyleBackColor = True
        '
        'Gpb_gm0220
        '
        Me.Gpb_gm0220.Controls.Add(Me.Pnl_gm0202)
        Me.Gpb_gm0220.Controls.Add(Me.Gpb_gm0222)
        Me.Gpb_gm0220.Controls.Add(Me.Pnl_gm0203)
        Me.Gpb_gm0220.Location = New System.Drawing.Point(15, 48)
        Me.Gpb_gm0220.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0220.Name = "Gpb_gm0220"
        Me.Gpb_gm0220.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0220.Size = New System.Drawing.Size(176, 188)
        Me.Gpb_gm0220.TabIndex = 1
        Me.Gpb_gm0220.TabStop = False
        Me.Gpb_gm0220.Text = "海側地覆"
        '
        'Pnl_gm0202
        '
        Me.Pnl_gm0202.Controls.Add(Me.Label56)
        Me.Pnl_gm0202.Controls.Add(Me.Label249)
        Me.Pnl_gm0202.Controls.Add(Me.Txt_gm0221)
        Me.Pnl_gm0202.Location = New System.Drawing.Point(5, 20)
        Me.Pnl_gm0202.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0202.Name = "Pnl_gm0202"
        Me.Pnl_gm0202.Size = New System.Drawing.Size(165, 25)
        Me.Pnl_gm0202.TabIndex = 0
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(133, 9)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(28, 15)
        Me.Label56.TabIndex = 42
        Me.Label56.Text = "(m)"
        '
        'Label249
        '
        Me.Label249.AutoSize = True
        Me.Label249.Location = New System.Drawing.Point(3, 5)
        Me.Label249.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(37, 15)
        Me.Label249.TabIndex = 4
        Me.Label249.Text = "上幅"
        '
        'Txt_gm0221
        '
        Me.Txt_gm0221.Location = New System.Drawing.Point(45, 1)
        Me.Txt_gm0221.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0221.Name = "Txt_gm0221"
        Me.Txt_gm0221.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0221.TabIndex = 0
        '
        'Gpb_gm0222
        '
        Me.Gpb_gm0222.Controls.Add(Me.Opt_gm0205)
        Me.Gpb_gm0222.Controls.Add(Me.Opt_gm0204)
        Me.Gpb_gm0222.Controls.Add(Me.Opt_gm0203)
        Me.Gpb_gm0222.Location = New System.Drawing.Point(11, 81)
        Me.Gpb_gm0222.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0222.Name = "Gpb_gm0222"
        Me.Gpb_gm0222.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0222.Size = New System.Drawing.Size(153, 100)
        Me.Gpb_gm0222.TabIndex = 2
        Me.Gpb_gm0222.TabStop = False
        Me.Gpb_gm0222.Text = "形状"
        '
        'Opt_gm0205
        '
        Me.Opt_gm0205.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0205.Location = New System.Drawing.Point(35, 69)
        Me.Opt_gm0205.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0205.Name = "Opt_gm0205"
        Me.Opt_gm0205.Size = New System.Drawing.Size(84, 24)
        Me.Opt_gm0205.TabIndex = 2
        Me.Opt_gm0205.TabStop = True
        Me.Opt_gm0205.Text = "パターンC"
        Me.Opt_gm0205.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0205.UseVisualStyleBackColor = True
        '
        'Opt_gm0204
        '
        Me.Opt_gm0204.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0204.Location = New System.Drawing.Point(35, 44)
        Me.Opt_gm0204.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0204.Name = "Opt_gm0204"
        Me.Opt_gm0204.Size = New System.Drawing.Size(84, 24)
        Me.Opt_gm0204.TabIndex = 1
        Me.Opt_gm0204.TabStop = True
        Me.Opt_gm0204.Text = "パターンB"
        Me.Opt_gm0204.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0204.UseVisualStyleBackColor = True
        '
        'Opt_gm0203
        '
        Me.Opt_gm0203.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0203.Location = New System.Drawing.Point(35, 19)
        Me.Opt_gm0203.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0203.Name = "Opt_gm0203"
        Me.Opt_gm0203.Size = New System.Drawing.Size(84, 24)
        Me.Opt_gm0203.TabIndex = 0
        Me.Opt_gm0203.TabStop = True
        Me.Opt_gm0203.Text = "パターンA"
        Me.Opt_gm0203.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0203.UseVisualStyleBackColor = True
        '
        'Pnl_gm0203
        '
        Me.Pnl_gm0203.Controls.Add(Me.Label267)
        Me.Pnl_gm0203.Controls.Add(Me.Label215)
        Me.Pnl_gm0203.Controls.Add(Me.Txt_gm0219)
        Me.Pnl_gm0203.Location = New System.Drawing.Point(5, 46)
        Me.Pnl_gm0203.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0203.Name = "Pnl_gm0203"
        Me.Pnl_gm0203.Size = New System.Drawing.Size(165, 25)
        Me.Pnl_gm0203.TabIndex = 1
        '
        'Label267
        '
        Me.Label267.AutoSize = True
        Me.Label267.Location = New System.Drawing.Point(133, 9)
        Me.Label267.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label267.Name = "Label267"
        Me.Label267.Size = New System.Drawing.Size(28, 15)
        Me.Label267.TabIndex = 42
        Me.Label267.Text = "(m)"
        '
        'Label215
        '
        Me.Label215.AutoSize = True
        Me.Label215.Location = New System.Drawing.Point(3, 5)
        Me.Label215.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(37, 15)
        Me.Label215.TabIndex = 4
        Me.Label215.Text = "下幅"
        '
        'Txt_gm0219
        '
        Me.Txt_gm0219.Location = New System.Drawing.Point(45, 1)
        Me.Txt_gm0219.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0219.Name = "Txt_gm0219"
        Me.Txt_gm0219.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0219.TabIndex = 0
        '
        'Pic_gm0205
        '
        Me.Pic_gm0205.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0205.InitialImage = Nothing
        Me.Pic_gm0205.Location = New System.Drawing.Point(487, 44)
        Me.Pic_gm0205.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0205.Name = "Pic_gm0205"
        Me.Pic_gm0205.Size = New System.Drawing.Size(435, 416)
        Me.Pic_gm0205.TabIndex = 22
        Me.Pic_gm0205.TabStop = False
        '
        'Gpb_gm0213
        '
        Me.Gpb_gm0213.Controls.Add(Me.Label253)
        Me.Gpb_gm0213.Controls.Add(Me.Txt_gm0229)
        Me.Gpb_gm0213.Controls.Add(Me.Label254)
        Me.Gpb_gm0213.Controls.Add(Me.Label222)
        Me.Gpb_gm0213.Controls.Add(Me.Txt_gm0202)
        Me.Gpb_gm0213.Controls.Add(Me.Label223)
        Me.Gpb_gm0213.Controls.Add(Me.Label219)
        Me.Gpb_gm0213.Controls.Add(Me.Txt_gm0201)
        Me.Gpb_gm0213.Controls.Add(Me.Label218)
        Me.Gpb_gm0213.Location = New System.Drawing.Point(44, 416)
        Me.Gpb_gm0213.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0213.Name = "Gpb_gm0213"
        Me.Gpb_gm0213.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0213.Size = New System.Drawing.Size(405, 104)
        Me.Gpb_gm0213.TabIndex = 3
        Me.Gpb_gm0213.TabStop = False
        Me.Gpb_gm0213.Text = "単位体積重量"
        '
        'Label253
        '
        Me.Label253.AutoSize = True
        Me.Label253.Location = New System.Drawing.Point(281, 80)
        Me.Label253.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(57, 15)
        Me.Label253.TabIndex = 53
        Me.Label253.Text = "(kN/m³)"
        '
        'Txt_gm0229
        '
        Me.Txt_gm0229.Location = New System.Drawing.Point(187, 72)
        Me.Txt_gm0229.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0229.Name = "Txt_gm0229"
        Me.Txt_gm0229.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0229.TabIndex = 51
        '
        'Label254
        '
        Me.Label254.AutoSize = True
        Me.Label254.Location = New System.Drawing.Point(45, 77)
        Me.Label254.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(49, 15)
        Me.Label254.TabIndex = 52
        Me.Label254.Text = "車止め"
        '
        'Label222
        '
        Me.Label222.AutoSize = True
        Me.Label222.Location = New System.Drawing.Point(281, 54)
        Me.Label222.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(57, 15)
        Me.Label222.TabIndex = 49
        Me.Label222.Text = "(kN/m³)"
        '
        'Txt_gm0202
        '
        Me.Txt_gm0202.Location = New System.Drawing.Point(187, 46)
        Me.Txt_gm0202.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0202.Name = "Txt_gm0202"
        Me.Txt_gm0202.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0202.TabIndex = 1
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.Location = New System.Drawing.Point(45, 51)
        Me.Label223.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(37, 15)
        Me.Label223.TabIndex = 47
        Me.Label223.Text = "舗装"
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.Location = New System.Drawing.Point(281, 28)
        Me.Label219.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(57, 15)
        Me.Label219.TabIndex = 45
        Me.Label219.Text = "(kN/m³)"
        '
        'Txt_gm0201
        '
        Me.Txt_gm0201.Location = New System.Drawing.Point(187, 20)
        Me.Txt_gm0201.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0201.Name = "Txt_gm0201"
        Me.Txt_gm0201.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0201.TabIndex = 0
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.Location = New System.Drawing.Point(45, 24)
        Me.Label218.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(37, 15)
        Me.Label218.TabIndex = 43
        Me.Label218.Text = "地覆"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'FrmM_JbkDat_PC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1067, 940)
        Me.Controls.Add(Me.Tab_C002)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmM_JbkDat_PC"
        Me.Text = "FrmM_JbkDat_PC"
        Me.Tab_C002.ResumeLayout(False)
        Me.Tab_P204.ResumeLayout(False)
        Me.Gpb_gm0206.ResumeLayout(False)
        Me.Gpb_gm0206.PerformLayout()
        Me.Gpb_gm0214.ResumeLayout(False)
        Me.Gpb_gm0225.ResumeLayout(False)
        CType(Me.GridofPil_Mode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0224.ResumeLayout(False)
        Me.Gpb_gm0205.ResumeLayout(False)
        Me.Gpb_gm0204.ResumeLayout(False)
        Me.Gpb_gm0204.PerformLayout()
        Me.Pnl_gm0207.ResumeLayout(False)
        Me.Pnl_gm0207.PerformLayout()
        Me.Pnl_gm0206.ResumeLayout(False)
        Me.Pnl_gm0206.PerformLayout()
        CType(Me.GridofGLength, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0203.ResumeLayout(False)
        Me.Gpb_gm0203.PerformLayout()
        CType(Me.GridofPCJBK_Uke, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_gm0200.ResumeLayout(False)
        Me.Pnl_gm0200.PerformLayout()
        CType(Me.Pic_gm0201, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_P205.ResumeLayout(False)
        Me.Gpb_gm0207.ResumeLayout(False)
        Me.Gpb_gm0207.PerformLayout()
        CType(Me.GridofHoro1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofHoro0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_gm0202, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0208.ResumeLayout(False)
        Me.Gpb_gm0208.PerformLayout()
        Me.Tab_P206.ResumeLayout(False)
        Me.Gpb_gm0211.ResumeLayout(False)
        Me.Gpb_gm0211.PerformLayout()
        CType(Me.GridofHoroLen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.Pic_gm0204, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_P207.ResumeLayout(False)
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.Gpb_gm0212.ResumeLayout(False)
        Me.Gpb_gm0212.PerformLayout()
        Me.Gpb_gm0221.ResumeLayout(False)
        Me.Pnl_gm0204.ResumeLayout(False)
        Me.Pnl_gm0204.PerformLayout()
        Me.Pnl_gm0205.ResumeLayout(False)
        Me.Pnl_gm0205.PerformLayout()
        Me.Gpb_gm0223.ResumeLayout(False)
        Me.Gpb_gm0220.ResumeLayout(False)
        Me.Pnl_gm0202.ResumeLayout(False)
        Me.Pnl_gm0202.PerformLayout()
        Me.Gpb_gm0222.ResumeLayout(False)
        Me.Pnl_gm0203.ResumeLayout(False)
        Me.Pnl_gm0203.PerformLayout()
        CType(Me.Pic_gm0205, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0213.ResumeLayout(False)
        Me.Gpb_gm0213.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
