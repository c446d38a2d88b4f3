<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmM_JbkDat_RC
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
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
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tab_C002 = New System.Windows.Forms.TabControl()
        Me.Tab_P201 = New System.Windows.Forms.TabPage()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.Bt_Help0200 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0239 = New System.Windows.Forms.TextBox()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.Txt_gm0233 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0232 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GridofRCJBK_Jiju1 = New Wellerex.AEC_GRID()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0204 = New System.Windows.Forms.CheckBox()
        Me.GridofRCJBK_Sun1 = New Wellerex.AEC_GRID()
        Me.Pic_gm0210 = New System.Windows.Forms.PictureBox()
        Me.Tab_P203 = New System.Windows.Forms.TabPage()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.Bt_Help0201 = New System.Windows.Forms.Button()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0241 = New System.Windows.Forms.TextBox()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.Label195 = New System.Windows.Forms.Label()
        Me.Txt_gm0237 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0236 = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.GridofRCJBK_Jiju3 = New Wellerex.AEC_GRID()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0206 = New System.Windows.Forms.CheckBox()
        Me.GridofRCJBK_Sun3 = New Wellerex.AEC_GRID()
        Me.Pic_gm0230 = New System.Windows.Forms.PictureBox()
        Me.Tab_P200 = New System.Windows.Forms.TabPage()
        Me.Label224 = New System.Windows.Forms.Label()
        Me.Bt_Help0202 = New System.Windows.Forms.Button()
        Me.Pic_gm0200 = New System.Windows.Forms.PictureBox()
        Me.Gpb_gm0200 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0210 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0238 = New System.Windows.Forms.TextBox()
        Me.Label196 = New System.Windows.Forms.Label()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.Txt_gm0231 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0230 = New System.Windows.Forms.TextBox()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Gpb_gm0201 = New System.Windows.Forms.GroupBox()
        Me.GridofRCJBK_Jiju0 = New Wellerex.AEC_GRID()
        Me.Gpb_gm0202 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0203 = New System.Windows.Forms.CheckBox()
        Me.GridofRCJBK_Sun0 = New Wellerex.AEC_GRID()
        Me.Tab_P202 = New System.Windows.Forms.TabPage()
        Me.Label225 = New System.Windows.Forms.Label()
        Me.Bt_Help0203 = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0240 = New System.Windows.Forms.TextBox()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.Txt_gm0235 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0234 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.GridofRCJBK_Jiju2 = New Wellerex.AEC_GRID()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0205 = New System.Windows.Forms.CheckBox()
        Me.GridofRCJBK_Sun2 = New Wellerex.AEC_GRID()
        Me.Pic_gm0220 = New System.Windows.Forms.PictureBox()
        Me.Tab_C002.SuspendLayout()
        Me.Tab_P201.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.GridofRCJBK_Jiju1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.GridofRCJBK_Sun1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_gm0210, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_P203.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        CType(Me.GridofRCJBK_Jiju3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox14.SuspendLayout()
        CType(Me.GridofRCJBK_Sun3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_gm0230, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_P200.SuspendLayout()
        CType(Me.Pic_gm0200, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0200.SuspendLayout()
        Me.Gpb_gm0210.SuspendLayout()
        Me.Gpb_gm0201.SuspendLayout()
        CType(Me.GridofRCJBK_Jiju0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0202.SuspendLayout()
        CType(Me.GridofRCJBK_Sun0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_P202.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.GridofRCJBK_Jiju2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        CType(Me.GridofRCJBK_Sun2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_gm0220, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tab_C002
        '
        Me.Tab_C002.Controls.Add(Me.Tab_P201)
        Me.Tab_C002.Controls.Add(Me.Tab_P203)
        Me.Tab_C002.Controls.Add(Me.Tab_P200)
        Me.Tab_C002.Controls.Add(Me.Tab_P202)
        Me.Tab_C002.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Tab_C002.ItemSize = New System.Drawing.Size(170, 24)
        Me.Tab_C002.Location = New System.Drawing.Point(61, 265)
        Me.Tab_C002.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C002.Name = "Tab_C002"
        Me.Tab_C002.SelectedIndex = 0
        Me.Tab_C002.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C002.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C002.TabIndex = 12
        '
        'Tab_P201
        '
        Me.Tab_P201.Controls.Add(Me.Label205)
        Me.Tab_P201.Controls.Add(Me.Bt_Help0200)
        Me.Tab_P201.Controls.Add(Me.GroupBox1)
        Me.Tab_P201.Controls.Add(Me.Pic_gm0210)
        Me.Tab_P201.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P201.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P201.Name = "Tab_P201"
        Me.Tab_P201.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P201.TabIndex = 6
        Me.Tab_P201.Text = "上部工－法線平行方向1"
        Me.Tab_P201.UseVisualStyleBackColor = True
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.ForeColor = System.Drawing.Color.Blue
        Me.Label205.Location = New System.Drawing.Point(256, 512)
        Me.Label205.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(534, 15)
        Me.Label205.TabIndex = 33
        Me.Label205.Text = "※解析時に用いる上部工の高さは　【上部工形状・高さ＋床版厚－舗装厚】　になります"
        '
        'Bt_Help0200
        '
        Me.Bt_Help0200.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help0200.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help0200.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0200.Name = "Bt_Help0200"
        Me.Bt_Help0200.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0200.TabIndex = 32
        Me.Bt_Help0200.Text = "ヘルプ"
        Me.Bt_Help0200.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.GroupBox6)
        Me.GroupBox1.Location = New System.Drawing.Point(128, 241)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(697, 268)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "上部工諸元"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Txt_gm0239)
        Me.GroupBox3.Controls.Add(Me.Label191)
        Me.GroupBox3.Controls.Add(Me.Label192)
        Me.GroupBox3.Controls.Add(Me.Txt_gm0233)
        Me.GroupBox3.Controls.Add(Me.Txt_gm0232)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Location = New System.Drawing.Point(15, 18)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(668, 48)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'Txt_gm0239
        '
        Me.Txt_gm0239.Location = New System.Drawing.Point(89, 18)
        Me.Txt_gm0239.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0239.Name = "Txt_gm0239"
        Me.Txt_gm0239.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0239.TabIndex = 0
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Location = New System.Drawing.Point(181, 25)
        Me.Label191.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(28, 15)
        Me.Label191.TabIndex = 35
        Me.Label191.Text = "(m)"
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Location = New System.Drawing.Point(29, 22)
        Me.Label192.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(52, 15)
        Me.Label192.TabIndex = 34
        Me.Label192.Text = "床版厚"
        '
        'Txt_gm0233
        '
        Me.Txt_gm0233.Location = New System.Drawing.Point(544, 18)
        Me.Txt_gm0233.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0233.Name = "Txt_gm0233"
        Me.Txt_gm0233.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0233.TabIndex = 2
        '
        'Txt_gm0232
        '
        Me.Txt_gm0232.Location = New System.Drawing.Point(305, 18)
        Me.Txt_gm0232.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0232.Name = "Txt_gm0232"
        Me.Txt_gm0232.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0232.TabIndex = 1
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(633, 25)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(25, 15)
        Me.Label26.TabIndex = 31
        Me.Label26.Text = "(%)"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(452, 22)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(82, 15)
        Me.Label31.TabIndex = 30
        Me.Label31.Text = "上部工勾配"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(397, 25)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(28, 15)
        Me.Label32.TabIndex = 28
        Me.Label32.Text = "(m)"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(245, 22)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(52, 15)
        Me.Label33.TabIndex = 27
        Me.Label33.Text = "舗装厚"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GridofRCJBK_Jiju1)
        Me.GroupBox2.Location = New System.Drawing.Point(32, 69)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(244, 195)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "自重"
        '
        'GridofRCJBK_Jiju1
        '
        Me.GridofRCJBK_Jiju1.AEC_Cell_Col_Flg = True
        Me.GridofRCJBK_Jiju1.AEC_Cell_EditFlg = True
        Me.GridofRCJBK_Jiju1.AEC_Cell_MAX_Value = 0R
        Me.GridofRCJBK_Jiju1.AEC_Cell_MIN_Value = 0R
        Me.GridofRCJBK_Jiju1.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRCJBK_Jiju1.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRCJBK_Jiju1.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRCJBK_Jiju1.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofRCJBK_Jiju1.AEC_EnterFlg = False
        Me.GridofRCJBK_Jiju1.AEC_GridName = ""
        Me.GridofRCJBK_Jiju1.AEC_Gyo_CFlg = False
        Me.GridofRCJBK_Jiju1.AEC_Gyo_Nmax = 0
        Me.GridofRCJBK_Jiju1.AEC_HelpMsgCtl = Nothing
        Me.GridofRCJBK_Jiju1.AEC_HelpMsgFlag = False
        Me.GridofRCJBK_Jiju1.Aec_Img_Click_Flg = True
        Me.GridofRCJBK_Jiju1.AEC_Img_Enb_Change = 0
        Me.GridofRCJBK_Jiju1.AEC_KeyCmdDelFlg = False
        Me.GridofRCJBK_Jiju1.AEC_LeaveEv_Flg = 0
        Me.GridofRCJBK_Jiju1.AEC_LineMenuFlag = False
        Me.GridofRCJBK_Jiju1.AEC_LineNoFlag = False
        Me.GridofRCJBK_Jiju1.AEC_ReadOnly_Flg = False
        Me.GridofRCJBK_Jiju1.AEC_RowCount = 0
        Me.GridofRCJBK_Jiju1.AEC_SelectCellColor_Flg = False
        Me.GridofRCJBK_Jiju1.AEC_Txt_Enb_Change = 0
        Me.GridofRCJBK_Jiju1.AllowUserToAddRows = False
        Me.GridofRCJBK_Jiju1.AllowUserToDeleteRows = False
        Me.GridofRCJBK_Jiju1.AllowUserToResizeColumns = False
        Me.GridofRCJBK_Jiju1.AllowUserToResizeRows = False
        Me.GridofRCJBK_Jiju1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRCJBK_Jiju1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofRCJBK_Jiju1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRCJBK_Jiju1.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofRCJBK_Jiju1.Location = New System.Drawing.Point(11, 19)
        Me.GridofRCJBK_Jiju1.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofRCJBK_Jiju1.Name = "GridofRCJBK_Jiju1"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRCJBK_Jiju1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofRCJBK_Jiju1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRCJBK_Jiju1.RowTemplate.Height = 18
        Me.GridofRCJBK_Jiju1.ShowCellToolTips = False
        Me.GridofRCJBK_Jiju1.Size = New System.Drawing.Size(221, 165)
        Me.GridofRCJBK_Jiju1.StandardTab = True
        Me.GridofRCJBK_Jiju1.TabIndex = 0
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Chk_gm0204)
        Me.GroupBox6.Controls.Add(Me.GridofRCJBK_Sun1)
        Me.GroupBox6.Location = New System.Drawing.Point(345, 69)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Size = New System.Drawing.Size(323, 195)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "上部工形状"
        '
        'Chk_gm0204
        '
        Me.Chk_gm0204.AutoSize = True
        Me.Chk_gm0204.Location = New System.Drawing.Point(11, 172)
        Me.Chk_gm0204.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0204.Name = "Chk_gm0204"
        Me.Chk_gm0204.Size = New System.Drawing.Size(194, 19)
        Me.Chk_gm0204.TabIndex = 1
        Me.Chk_gm0204.Text = "上部工梁幅－入力値とする"
        Me.Chk_gm0204.UseVisualStyleBackColor = True
        '
        'GridofRCJBK_Sun1
        '
        Me.GridofRCJBK_Sun1.AEC_Cell_Col_Flg = True
        Me.GridofRCJBK_Sun1.AEC_Cell_EditFlg = True
        Me.GridofRCJBK_Sun1.AEC_Cell_MAX_Value = 0R
        Me.GridofRCJBK_Sun1.AEC_Cell_MIN_Value = 0R
        Me.GridofRCJBK_Sun1.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRCJBK_Sun1.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRCJBK_Sun1.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRCJBK_Sun1.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofRCJBK_Sun1.AEC_EnterFlg = False
        Me.GridofRCJBK_Sun1.AEC_GridName = ""
        Me.GridofRCJBK_Sun1.AEC_Gyo_CFlg = False
        Me.GridofRCJBK_Sun1.AEC_Gyo_Nmax = 0
        Me.GridofRCJBK_Sun1.AEC_HelpMsgCtl = Nothing
        Me.GridofRCJBK_Sun1.AEC_HelpMsgFlag = False
        Me.GridofRCJBK_Sun1.Aec_Img_Click_Flg = True
        Me.GridofRCJBK_Sun1.AEC_Img_Enb_Change = 0
        Me.GridofRCJBK_Sun1.AEC_KeyCmdDelFlg = False
        Me.GridofRCJBK_Sun1.AEC_LeaveEv_Flg = 0
        Me.GridofRCJBK_Sun1.AEC_LineMenuFlag = False
        Me.GridofRCJBK_Sun1.AEC_LineNoFlag = False
        Me.GridofRCJBK_Sun1.AEC_ReadOnly_Flg = False
        Me.GridofRCJBK_Sun1.AEC_RowCount = 0
        Me.GridofRCJBK_Sun1.AEC_SelectCellColor_Flg = False
        Me.GridofRCJBK_Sun1.AEC_Txt_Enb_Change = 0
        Me.GridofRCJBK_Sun1.AllowUserToAddRows = False
        Me.GridofRCJBK_Sun1.AllowUserToDeleteRows = False
        Me.GridofRCJBK_Sun1.AllowUserToResizeColumns = False
        Me.GridofRCJBK_Sun1.AllowUserToResizeRows = False
        Me.GridofRCJBK_Sun1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRCJBK_Sun1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofRCJBK_Sun1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRCJBK_Sun1.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofRCJBK_Sun1.Location = New System.Drawing.Point(11, 18)
        Me.GridofRCJBK_Sun1.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofRCJBK_Sun1.Name = "GridofRCJBK_Sun1"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRCJBK_Sun1.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofRCJBK_Sun1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRCJBK_Sun1.RowTemplate.Height = 18
        Me.GridofRCJBK_Sun1.ShowCellToolTips = False
        Me.GridofRCJBK_Sun1.Size = New System.Drawing.Size(300, 145)
        Me.GridofRCJBK_Sun1.StandardTab = True
        Me.GridofRCJBK_Sun1.TabIndex = 0
        '
        'Pic_gm0210
        '
        Me.Pic_gm0210.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0210.Location = New System.Drawing.Point(128, 11)
        Me.Pic_gm0210.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0210.Name = "Pic_gm0210"
        Me.Pic_gm0210.Size = New System.Drawing.Size(697, 225)
        Me.Pic_gm0210.TabIndex = 31
        Me.Pic_gm0210.TabStop = False
        '
        'Tab_P203
        '
        Me.Tab_P203.Controls.Add(Me.Label206)
        Me.Tab_P203.Controls.Add(Me.Bt_Help0201)
        Me.Tab_P203.Controls.Add(Me.GroupBox11)
        Me.Tab_P203.Controls.Add(Me.Pic_gm0230)
        Me.Tab_P203.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P203.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P203.Name = "Tab_P203"
        Me.Tab_P203.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P203.TabIndex = 8
        Me.Tab_P203.Text = "上部工－法線平行方向2"
        Me.Tab_P203.UseVisualStyleBackColor = True
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.ForeColor = System.Drawing.Color.Blue
        Me.Label206.Location = New System.Drawing.Point(256, 512)
        Me.Label206.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(534, 15)
        Me.Label206.TabIndex = 34
        Me.Label206.Text = "※解析時に用いる上部工の高さは　【上部工形状・高さ＋床版厚－舗装厚】　になります"
        '
        'Bt_Help0201
        '
        Me.Bt_Help0201.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help0201.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help0201.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0201.Name = "Bt_Help0201"
        Me.Bt_Help0201.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0201.TabIndex = 32
        Me.Bt_Help0201.Text = "ヘルプ"
        Me.Bt_Help0201.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.GroupBox13)
        Me.GroupBox11.Controls.Add(Me.GroupBox12)
        Me.GroupBox11.Controls.Add(Me.GroupBox14)
        Me.GroupBox11.Location = New System.Drawing.Point(128, 241)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox11.Size = New System.Drawing.Size(697, 268)
        Me.GroupBox11.TabIndex = 0
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "上部工諸元"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Txt_gm0241)
        Me.GroupBox13.Controls.Add(Me.Label193)
        Me.GroupBox13.Controls.Add(Me.Label195)
        Me.GroupBox13.Controls.Add(Me.Txt_gm0237)
        Me.GroupBox13.Controls.Add(Me.Txt_gm0236)
        Me.GroupBox13.Controls.Add(Me.Label52)
        Me.GroupBox13.Controls.Add(Me.Label53)
        Me.GroupBox13.Controls.Add(Me.Label121)
        Me.GroupBox13.Controls.Add(Me.Label122)
        Me.GroupBox13.Location = New System.Drawing.Point(15, 18)
        Me.GroupBox13.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox13.Size = New System.Drawing.Size(668, 48)
        Me.GroupBox13.TabIndex = 0
        Me.GroupBox13.TabStop = False
        '
        'Txt_gm0241
        '
        Me.Txt_gm0241.Location = New System.Drawing.Point(89, 18)
        Me.Txt_gm0241.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0241.Name = "Txt_gm0241"
        Me.Txt_gm0241.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0241.TabIndex = 0
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Location = New System.Drawing.Point(181, 25)
        Me.Label193.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(28, 15)
        Me.Label193.TabIndex = 38
        Me.Label193.Text = "(m)"
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.Location = New System.Drawing.Point(29, 22)
        Me.Label195.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(52, 15)
        Me.Label195.TabIndex = 37
        Me.Label195.Text = "床版厚"
        '
        'Txt_gm0237
        '
        Me.Txt_gm0237.Location = New System.Drawing.Point(544, 18)
        Me.Txt_gm0237.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0237.Name = "Txt_gm0237"
        Me.Txt_gm0237.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0237.TabIndex = 2
        '
        'Txt_gm0236
        '
        Me.Txt_gm0236.Location = New System.Drawing.Point(305, 18)
        Me.Txt_gm0236.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0236.Name = "Txt_gm0236"
        Me.Txt_gm0236.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0236.TabIndex = 1
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(633, 25)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(25, 15)
        Me.Label52.TabIndex = 31
        Me.Label52.Text = "(%)"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(452, 22)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(82, 15)
        Me.Label53.TabIndex = 30
        Me.Label53.Text = "上部工勾配"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(397, 25)
        Me.Label121.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(28, 15)
        Me.Label121.TabIndex = 28
        Me.Label121.Text = "(m)"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(245, 22)
        Me.Label122.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(52, 15)
        Me.Label122.TabIndex = 27
        Me.Label122.Text = "舗装厚"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.GridofRCJBK_Jiju3)
        Me.GroupBox12.Location = New System.Drawing.Point(32, 69)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox12.Size = New System.Drawing.Size(244, 195)
        Me.GroupBox12.TabIndex = 1
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "自重"
        '
        'GridofRCJBK_Jiju3
        '
        Me.GridofRCJBK_Jiju3.AEC_Cell_Col_Flg = True
        Me.GridofRCJBK_Jiju3.AEC_Cell_EditFlg = True
        Me.GridofRCJBK_Jiju3.AEC_Cell_MAX_Value = 0R
        Me.GridofRCJBK_Jiju3.AEC_Cell_MIN_Value = 0R
        Me.GridofRCJBK_Jiju3.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRCJBK_Jiju3.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRCJBK_Jiju3.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRCJBK_Jiju3.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofRCJBK_Jiju3.AEC_EnterFlg = False
        Me.GridofRCJBK_Jiju3.AEC_GridName = ""
        Me.GridofRCJBK_Jiju3.AEC_Gyo_CFlg = False
        Me.GridofRCJBK_Jiju3.AEC_Gyo_Nmax = 0
        Me.GridofRCJBK_Jiju3.AEC_HelpMsgCtl = Nothing
        Me.GridofRCJBK_Jiju3.AEC_HelpMsgFlag = False
        Me.GridofRCJBK_Jiju3.Aec_Img_Click_Flg = True
        Me.GridofRCJBK_Jiju3.AEC_Img_Enb_Change = 0
        Me.GridofRCJBK_Jiju3.AEC_KeyCmdDelFlg = False
        Me.GridofRCJBK_Jiju3.AEC_LeaveEv_Flg = 0
        Me.GridofRCJBK_Jiju3.AEC_LineMenuFlag = False
        Me.GridofRCJBK_Jiju3.AEC_LineNoFlag = False
        Me.GridofRCJBK_Jiju3.AEC_ReadOnly_Flg = False
        Me.GridofRCJBK_Jiju3.AEC_RowCount = 0
        Me.GridofRCJBK_Jiju3.AEC_SelectCellColor_Flg = False
        Me.GridofRCJBK_Jiju3.AEC_Txt_Enb_Change = 0
        Me.GridofRCJBK_Jiju3.AllowUserToAddRows = False
        Me.GridofRCJBK_Jiju3.AllowUserToDeleteRows = False
        Me.GridofRCJBK_Jiju3.AllowUserToResizeColumns = False
        Me.GridofRCJBK_Jiju3.AllowUserToResizeRows = False
        Me.GridofRCJBK_Jiju3.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRCJBK_Jiju3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofRCJBK_Jiju3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRCJBK_Jiju3.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridofRCJBK_Jiju3.Location = New System.Drawing.Point(11, 19)
        Me.GridofRCJBK_Jiju3.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofRCJBK_Jiju3.Name = "GridofRCJBK_Jiju3"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRCJBK_Jiju3.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofRCJBK_Jiju3.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRCJBK_Jiju3.RowTemplate.Height = 18
        Me.GridofRCJBK_Jiju3.ShowCellToolTips = False
        Me.GridofRCJBK_Jiju3.Size = New System.Drawing.Size(221, 165)
        Me.GridofRCJBK_Jiju3.StandardTab = True
        Me.GridofRCJBK_Jiju3.TabIndex = 0
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Chk_gm0206)
        Me.GroupBox14.Controls.Add(Me.GridofRCJBK_Sun3)
        Me.GroupBox14.Location = New System.Drawing.Point(345, 69)
        Me.GroupBox14.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox14.Size = New System.Drawing.Size(323, 195)
        Me.GroupBox14.TabIndex = 2
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "上部工形状"
        '
        'Chk_gm0206
        '
        Me.Chk_gm0206.AutoSize = True
        Me.Chk_gm0206.Location = New System.Drawing.Point(11, 172)
        Me.Chk_gm0206.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0206.Name = "Chk_gm0206"
        Me.Chk_gm0206.Size = New System.Drawing.Size(194, 19)
        Me.Chk_gm0206.TabIndex = 1
        Me.Chk_gm0206.Text = "上部工梁幅－入力値とする"
        Me.Chk_gm0206.UseVisualStyleBackColor = True
        '
        'GridofRCJBK_Sun3
        '
        Me.GridofRCJBK_Sun3.AEC_Cell_Col_Flg = True
        Me.GridofRCJBK_Sun3.AEC_Cell_EditFlg = True
        Me.GridofRCJBK_Sun3.AEC_Cell_MAX_Value = 0R
        Me.GridofRCJBK_Sun3.AEC_Cell_MIN_Value = 0R
        Me.GridofRCJBK_Sun3.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRCJBK_Sun3.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRCJBK_Sun3.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRCJBK_Sun3.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofRCJBK_Sun3.AEC_EnterFlg = False
        Me.GridofRCJBK_Sun3.AEC_GridName = ""
        Me.GridofRCJBK_Sun3.AEC_Gyo_CFlg = False
        Me.GridofRCJBK_Sun3.AEC_Gyo_Nmax = 0
        Me.GridofRCJBK_Sun3.AEC_HelpMsgCtl = Nothing
        Me.GridofRCJBK_Sun3.AEC_HelpMsgFlag = False
        Me.GridofRCJBK_Sun3.Aec_Img_Click_Flg = True
        Me.GridofRCJBK_Sun3.AEC_Img_Enb_Change = 0
        Me.GridofRCJBK_Sun3.AEC_KeyCmdDelFlg = False
        Me.GridofRCJBK_Sun3.AEC_LeaveEv_Flg = 0
        Me.GridofRCJBK_Sun3.AEC_LineMenuFlag = False
        Me.GridofRCJBK_Sun3.AEC_LineNoFlag = False
        Me.GridofRCJBK_Sun3.AEC_ReadOnly_Flg = False
        Me.GridofRCJBK_Sun3.AEC_RowCount = 0
        Me.GridofRCJBK_Sun3.AEC_SelectCellColor_Flg = False
        Me.GridofRCJBK_Sun3.AEC_Txt_Enb_Change = 0
        Me.GridofRCJBK_Sun3.AllowUserToAddRows = False
        Me.GridofRCJBK_Sun3.AllowUserToDeleteRows = False
        Me.GridofRCJBK_Sun3.AllowUserToResizeColumns = False
        Me.GridofRCJBK_Sun3.AllowUserToResizeRows = False
        Me.GridofRCJBK_Sun3.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRCJBK_Sun3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GridofRCJBK_Sun3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRCJBK_Sun3.DefaultCellStyle = DataGridViewCellStyle11
        Me.GridofRCJBK_Sun3.Location = New System.Drawing.Point(11, 18)
        Me.GridofRCJBK_Sun3.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofRCJBK_Sun3.Name = "GridofRCJBK_Sun3"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRCJBK_Sun3.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GridofRCJBK_Sun3.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRCJBK_Sun3.RowTemplate.Height = 18
        Me.GridofRCJBK_Sun3.ShowCellToolTips = False
        Me.GridofRCJBK_Sun3.Size = New System.Drawing.Size(300, 145)
        Me.GridofRCJBK_Sun3.StandardTab = True
        Me.GridofRCJBK_Sun3.TabIndex = 0
        '
        'Pic_gm0230
        '
        Me.Pic_gm0230.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0230.Location = New System.Drawing.Point(128, 11)
        Me.Pic_gm0230.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0230.Name = "Pic_gm0230"
        Me.Pic_gm0230.Size = New System.Drawing.Size(697, 225)
        Me.Pic_gm0230.TabIndex = 31
        Me.Pic_gm0230.TabStop = False
        '
        'Tab_P200
        '
        Me.Tab_P200.Controls.Add(Me.Label224)
        Me.Tab_P200.Controls.Add(Me.Bt_Help0202)
        Me.Tab_P200.Controls.Add(Me.Pic_gm0200)
        Me.Tab_P200.Controls.Add(Me.Gpb_gm0200)
        Me.Tab_P200.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P200.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P200.Name = "Tab_P200"
        Me.Tab_P200.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P200.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P200.TabIndex = 0
        Me.Tab_P200.Text = "上部工－法線直角方向1"
        Me.Tab_P200.UseVisualStyleBackColor = True
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.ForeColor = System.Drawing.Color.Blue
        Me.Label224.Location = New System.Drawing.Point(256, 512)
        Me.Label224.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(534, 15)
        Me.Label224.TabIndex = 34
        Me.Label224.Text = "※解析時に用いる上部工の高さは　【上部工形状・高さ＋床版厚－舗装厚】　になります"
        '
        'Bt_Help0202
        '
        Me.Bt_Help0202.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help0202.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help0202.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0202.Name = "Bt_Help0202"
        Me.Bt_Help0202.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0202.TabIndex = 21
        Me.Bt_Help0202.Text = "ヘルプ"
        Me.Bt_Help0202.UseVisualStyleBackColor = True
        '
        'Pic_gm0200
        '
        Me.Pic_gm0200.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0200.Location = New System.Drawing.Point(128, 11)
        Me.Pic_gm0200.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0200.Name = "Pic_gm0200"
        Me.Pic_gm0200.Size = New System.Drawing.Size(697, 225)
        Me.Pic_gm0200.TabIndex = 29
        Me.Pic_gm0200.TabStop = False
        '
        'Gpb_gm0200
        '
        Me.Gpb_gm0200.Controls.Add(Me.Gpb_gm0210)
        Me.Gpb_gm0200.Controls.Add(Me.Gpb_gm0201)
        Me.Gpb_gm0200.Controls.Add(Me.Gpb_gm0202)
        Me.Gpb_gm0200.Location = New System.Drawing.Point(128, 241)
        Me.Gpb_gm0200.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0200.Name = "Gpb_gm0200"
        Me.Gpb_gm0200.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0200.Size = New System.Drawing.Size(697, 268)
        Me.Gpb_gm0200.TabIndex = 0
        Me.Gpb_gm0200.TabStop = False
        Me.Gpb_gm0200.Text = "上部工諸元"
        '
        'Gpb_gm0210
        '
        Me.Gpb_gm0210.Controls.Add(Me.Txt_gm0238)
        Me.Gpb_gm0210.Controls.Add(Me.Label196)
        Me.Gpb_gm0210.Controls.Add(Me.Label200)
        Me.Gpb_gm0210.Controls.Add(Me.Txt_gm0231)
        Me.Gpb_gm0210.Controls.Add(Me.Txt_gm0230)
        Me.Gpb_gm0210.Controls.Add(Me.Label100)
        Me.Gpb_gm0210.Controls.Add(Me.Label101)
        Me.Gpb_gm0210.Controls.Add(Me.Label98)
        Me.Gpb_gm0210.Controls.Add(Me.Label99)
        Me.Gpb_gm0210.Location = New System.Drawing.Point(15, 18)
        Me.Gpb_gm0210.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0210.Name = "Gpb_gm0210"
        Me.Gpb_gm0210.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0210.Size = New System.Drawing.Size(668, 48)
        Me.Gpb_gm0210.TabIndex = 0
        Me.Gpb_gm0210.TabStop = False
        '
        'Txt_gm0238
        '
        Me.Txt_gm0238.Location = New System.Drawing.Point(89, 18)
        Me.Txt_gm0238.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0238.Name = "Txt_gm0238"
        Me.Txt_gm0238.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0238.TabIndex = 0
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.Location = New System.Drawing.Point(181, 25)
        Me.Label196.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(28, 15)
        Me.Label196.TabIndex = 38
        Me.Label196.Text = "(m)"
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Location = New System.Drawing.Point(29, 22)
        Me.Label200.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(52, 15)
        Me.Label200.TabIndex = 37
        Me.Label200.Text = "床版厚"
        '
        'Txt_gm0231
        '
        Me.Txt_gm0231.Location = New System.Drawing.Point(544, 18)
        Me.Txt_gm0231.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0231.Name = "Txt_gm0231"
        Me.Txt_gm0231.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0231.TabIndex = 2
        '
        'Txt_gm0230
        '
        Me.Txt_gm0230.Location = New System.Drawing.Point(305, 18)
        Me.Txt_gm0230.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0230.Name = "Txt_gm0230"
        Me.Txt_gm0230.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0230.TabIndex = 1
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(633, 25)
        Me.Label100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(25, 15)
        Me.Label100.TabIndex = 31
        Me.Label100.Text = "(%)"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(452, 22)
        Me.Label101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(82, 15)
        Me.Label101.TabIndex = 30
        Me.Label101.Text = "上部工勾配"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(397, 25)
        Me.Label98.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(28, 15)
        Me.Label98.TabIndex = 28
        Me.Label98.Text = "(m)"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(245, 22)
        Me.Label99.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(52, 15)
        Me.Label99.TabIndex = 27
        Me.Label99.Text = "舗装厚"
        '
        'Gpb_gm0201
        '
        Me.Gpb_gm0201.Controls.Add(Me.GridofRCJBK_Jiju0)
        Me.Gpb_gm0201.Location = New System.Drawing.Point(32, 69)
        Me.Gpb_gm0201.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0201.Name = "Gpb_gm0201"
        Me.Gpb_gm0201.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0201.Size = New System.Drawing.Size(244, 195)
        Me.Gpb_gm0201.TabIndex = 1
        Me.Gpb_gm0201.TabStop = False
        Me.Gpb_gm0201.Text = "自重"
        '
        'GridofRCJBK_Jiju0
        '
        Me.GridofRCJBK_Jiju0.AEC_Cell_Col_Flg = True
        Me.GridofRCJBK_Jiju0.AEC_Cell_EditFlg = True
        Me.GridofRCJBK_Jiju0.AEC_Cell_MAX_Value = 0R
        Me.GridofRCJBK_Jiju0.AEC_Cell_MIN_Value = 0R
        Me.GridofRCJBK_Jiju0.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRCJBK_Jiju0.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRCJBK_Jiju0.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRCJBK_Jiju0.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofRCJBK_Jiju0.AEC_EnterFlg = False
        Me.GridofRCJBK_Jiju0.AEC_GridName = ""
        Me.GridofRCJBK_Jiju0.AEC_Gyo_CFlg = False
        Me.GridofRCJBK_Jiju0.AEC_Gyo_Nmax = 0
        Me.GridofRCJBK_Jiju0.AEC_HelpMsgCtl = Nothing
        Me.GridofRCJBK_Jiju0.AEC_HelpMsgFlag = False
        Me.GridofRCJBK_Jiju0.Aec_Img_Click_Flg = True
        Me.GridofRCJBK_Jiju0.AEC_Img_Enb_Change = 0
        Me.GridofRCJBK_Jiju0.AEC_KeyCmdDelFlg = False
        Me.GridofRCJBK_Jiju0.AEC_LeaveEv_Flg = 0
        Me.GridofRCJBK_Jiju0.AEC_LineMenuFlag = False
        Me.GridofRCJBK_Jiju0.AEC_LineNoFlag = False
        Me.GridofRCJBK_Jiju0.AEC_ReadOnly_Flg = False
        Me.GridofRCJBK_Jiju0.AEC_RowCount = 0
        Me.GridofRCJBK_Jiju0.AEC_SelectCellColor_Flg = False
        Me.GridofRCJBK_Jiju0.AEC_Txt_Enb_Change = 0
        Me.GridofRCJBK_Jiju0.AllowUserToAddRows = False
        Me.GridofRCJBK_Jiju0.AllowUserToDeleteRows = False
        Me.GridofRCJBK_Jiju0.AllowUserToResizeColumns = False
        Me.GridofRCJBK_Jiju0.AllowUserToResizeRows = False
        Me.GridofRCJBK_Jiju0.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRCJBK_Jiju0.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GridofRCJBK_Jiju0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRCJBK_Jiju0.DefaultCellStyle = DataGridViewCellStyle14
        Me.GridofRCJBK_Jiju0.Location = New System.Drawing.Point(11, 19)
        Me.GridofRCJBK_Jiju0.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofRCJBK_Jiju0.Name = "GridofRCJBK_Jiju0"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRCJBK_Jiju0.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.GridofRCJBK_Jiju0.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRCJBK_Jiju0.RowTemplate.Height = 18
        Me.GridofRCJBK_Jiju0.ShowCellToolTips = False
        Me.GridofRCJBK_Jiju0.Size = New System.Drawing.Size(221, 165)
        Me.GridofRCJBK_Jiju0.StandardTab = True
        Me.GridofRCJBK_Jiju0.TabIndex = 0
        '
        'Gpb_gm0202
        '
        Me.Gpb_gm0202.Controls.Add(Me.Chk_gm0203)
        Me.Gpb_gm0202.Controls.Add(Me.GridofRCJBK_Sun0)
        Me.Gpb_gm0202.Location = New System.Drawing.Point(345, 69)
        Me.Gpb_gm0202.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0202.Name = "Gpb_gm0202"
        Me.Gpb_gm0202.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0202.Size = New System.Drawing.Size(323, 195)
        Me.Gpb_gm0202.TabIndex = 2
        Me.Gpb_gm0202.TabStop = False
        Me.Gpb_gm0202.Text = "上部工形状"
        '
        'Chk_gm0203
        '
        Me.Chk_gm0203.AutoSize = True
        Me.Chk_gm0203.Location = New System.Drawing.Point(11, 172)
        Me.Chk_gm0203.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0203.Name = "Chk_gm0203"
        Me.Chk_gm0203.Size = New System.Drawing.Size(194, 19)
        Me.Chk_gm0203.TabIndex = 1
        Me.Chk_gm0203.Text = "上部工梁幅－入力値とする"
        Me.Chk_gm0203.UseVisualStyleBackColor = True
        '
        'GridofRCJBK_Sun0
        '
        Me.GridofRCJBK_Sun0.AEC_Cell_Col_Flg = True
        Me.GridofRCJBK_Sun0.AEC_Cell_EditFlg = True
        Me.GridofRCJBK_Sun0.AEC_Cell_MAX_Value = 0R
        Me.GridofRCJBK_Sun0.AEC_Cell_MIN_Value = 0R
        Me.GridofRCJBK_Sun0.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRCJBK_Sun0.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRCJBK_Sun0.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRCJBK_Sun0.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofRCJBK_Sun0.AEC_EnterFlg = False
        Me.GridofRCJBK_Sun0.AEC_GridName = ""
        Me.GridofRCJBK_Sun0.AEC_Gyo_CFlg = False
        Me.GridofRCJBK_Sun0.AEC_Gyo_Nmax = 0
        Me.GridofRCJBK_Sun0.AEC_HelpMsgCtl = Nothing
        Me.GridofRCJBK_Sun0.AEC_HelpMsgFlag = False
        Me.GridofRCJBK_Sun0.Aec_Img_Click_Flg = True
        Me.GridofRCJBK_Sun0.AEC_Img_Enb_Change = 0
        Me.GridofRCJBK_Sun0.AEC_KeyCmdDelFlg = False
        Me.GridofRCJBK_Sun0.AEC_LeaveEv_Flg = 0
        Me.GridofRCJBK_Sun0.AEC_LineMenuFlag = False
        Me.GridofRCJBK_Sun0.AEC_LineNoFlag = False
        Me.GridofRCJBK_Sun0.AEC_ReadOnly_Flg = False
        Me.GridofRCJBK_Sun0.AEC_RowCount = 0
        Me.GridofRCJBK_Sun0.AEC_SelectCellColor_Flg = False
        Me.GridofRCJBK_Sun0.AEC_Txt_Enb_Change = 0
        Me.GridofRCJBK_Sun0.AllowUserToAddRows = False
        Me.GridofRCJBK_Sun0.AllowUserToDeleteRows = False
        Me.GridofRCJBK_Sun0.AllowUserToResizeColumns = False
        Me.GridofRCJBK_Sun0.AllowUserToResizeRows = False
        Me.GridofRCJBK_Sun0.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRCJBK_Sun0.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.GridofRCJBK_Sun0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRCJBK_Sun0.DefaultCellStyle = DataGridViewCellStyle17
        Me.GridofRCJBK_Sun0.Location = New System.Drawing.Point(11, 18)
        Me.GridofRCJBK_Sun0.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofRCJBK_Sun0.Name = "GridofRCJBK_Sun0"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRCJBK_Sun0.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.GridofRCJBK_Sun0.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRCJBK_Sun0.RowTemplate.Height = 18
        Me.GridofRCJBK_Sun0.ShowCellToolTips = False
        Me.GridofRCJBK_Sun0.Size = New System.Drawing.Size(300, 145)
        Me.GridofRCJBK_Sun0.StandardTab = True
        Me.GridofRCJBK_Sun0.TabIndex = 0
        '
        'Tab_P202
        '
        Me.Tab_P202.Controls.Add(Me.Label225)
        Me.Tab_P202.Controls.Add(Me.Bt_Help0203)
        Me.Tab_P202.Controls.Add(Me.GroupBox7)
        Me.Tab_P202.Controls.Add(Me.Pic_gm0220)
        Me.Tab_P202.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P202.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P202.Name = "Tab_P202"
        Me.Tab_P202.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P202.TabIndex = 7
        Me.Tab_P202.Text = "上部工－法線直角方向2"
        Me.Tab_P202.UseVisualStyleBackColor = True
        '
        'Label225
        '
        Me.Label225.AutoSize = True
        Me.Label225.ForeColor = System.Drawing.Color.Blue
        Me.Label225.Location = New System.Drawing.Point(256, 511)
        Me.Label225.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(534, 15)
        Me.Label225.TabIndex = 35
        Me.Label225.Text = "※解析時に用いる上部工の高さは　【上部工形状・高さ＋床版厚－舗装厚】　になります"
        '
        'Bt_Help0203
        '
        Me.Bt_Help0203.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help0203.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help0203.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0203.Name = "Bt_Help0203"
        Me.Bt_Help0203.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0203.TabIndex = 32
        Me.Bt_Help0203.Text = "ヘルプ"
        Me.Bt_Help0203.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.GroupBox9)
        Me.GroupBox7.Controls.Add(Me.GroupBox8)
        Me.GroupBox7.Controls.Add(Me.GroupBox10)
        Me.GroupBox7.Location = New System.Drawing.Point(128, 241)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Size = New System.Drawing.Size(697, 268)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "上部工諸元"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Txt_gm0240)
        Me.GroupBox9.Controls.Add(Me.Label201)
        Me.GroupBox9.Controls.Add(Me.Label202)
        Me.GroupBox9.Controls.Add(Me.Txt_gm0235)
        Me.GroupBox9.Controls.Add(Me.Txt_gm0234)
        Me.GroupBox9.Controls.Add(Me.Label34)
        Me.GroupBox9.Controls.Add(Me.Label49)
        Me.GroupBox9.Controls.Add(Me.Label50)
        Me.GroupBox9.Controls.Add(Me.Label51)
        Me.GroupBox9.Location = New System.Drawing.Point(15, 18)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Size = New System.Drawing.Size(668, 48)
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.TabStop = False
        '
        'Txt_gm0240
        '
        Me.Txt_gm0240.Location = New System.Drawing.Point(89, 18)
        Me.Txt_gm0240.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0240.Name = "Txt_gm0240"
        Me.Txt_gm0240.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0240.TabIndex = 0
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Location = New System.Drawing.Point(181, 25)
        Me.Label201.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(28, 15)
        Me.Label201.TabIndex = 38
        Me.Label201.Text = "(m)"
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Location = New System.Drawing.Point(29, 22)
        Me.Label202.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(52, 15)
        Me.Label202.TabIndex = 37
        Me.Label202.Text = "床版厚"
        '
        'Txt_gm0235
        '
        Me.Txt_gm0235.Location = New System.Drawing.Point(544, 18)
        Me.Txt_gm0235.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0235.Name = "Txt_gm0235"
        Me.Txt_gm0235.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0235.TabIndex = 2
        '
        'Txt_gm0234
        '
        Me.Txt_gm0234.Location = New System.Drawing.Point(305, 18)
        Me.Txt_gm0234.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0234.Name = "Txt_gm0234"
        Me.Txt_gm0234.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0234.TabIndex = 1
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(633, 25)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(25, 15)
        Me.Label34.TabIndex = 31
        Me.Label34.Text = "(%)"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(452, 22)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(82, 15)
        Me.Label49.TabIndex = 30
        Me.Label49.Text = "上部工勾配"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(397, 25)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(28, 15)
        Me.Label50.TabIndex = 28
        Me.Label50.Text = "(m)"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(245, 22)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(52, 15)
        Me.Label51.TabIndex = 27
        Me.Label51.Text = "舗装厚"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.GridofRCJBK_Jiju2)
        Me.GroupBox8.Location = New System.Drawing.Point(32, 69)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Size = New System.Drawing.Size(244, 195)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "自重"
        '
        'GridofRCJBK_Jiju2
        '
        Me.GridofRCJBK_Jiju2.AEC_Cell_Col_Flg = True
        Me.GridofRCJBK_Jiju2.AEC_Cell_EditFlg = True
        Me.GridofRCJBK_Jiju2.AEC_Cell_MAX_Value = 0R
        Me.GridofRCJBK_Jiju2.AEC_Cell_MIN_Value = 0R
        Me.GridofRCJBK_Jiju2.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRCJBK_Jiju2.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRCJBK_Jiju2.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRCJBK_Jiju2.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofRCJBK_Jiju2.AEC_EnterFlg = False
        Me.GridofRCJBK_Jiju2.AEC_GridName = ""
        Me.GridofRCJBK_Jiju2.AEC_Gyo_CFlg = False
        Me.GridofRCJBK_Jiju2.AEC_Gyo_Nmax = 0
        Me.GridofRCJBK_Jiju2.AEC_HelpMsgCtl = Nothing
        Me.GridofRCJBK_Jiju2.AEC_HelpMsgFlag = False
        Me.GridofRCJBK_Jiju2.Aec_Img_Click_Flg = True
        Me.GridofRCJBK_Jiju2.AEC_Img_Enb_Change = 0
        Me.GridofRCJBK_Jiju2.AEC_KeyCmdDelFlg = False
        Me.GridofRCJBK_Jiju2.AEC_LeaveEv_Flg = 0
        Me.GridofRCJBK_Jiju2.AEC_LineMenuFlag = False
        Me.GridofRCJBK_Jiju2.AEC_LineNoFlag = False
        Me.GridofRCJBK_Jiju2.AEC_ReadOnly_Flg = False
        Me.GridofRCJBK_Jiju2.AEC_RowCount = 0
        Me.GridofRCJBK_Jiju2.AEC_SelectCellColor_Flg = False
        Me.GridofRCJBK_Jiju2.AEC_Txt_Enb_Change = 0
        Me.GridofRCJBK_Jiju2.AllowUserToAddRows = False
        Me.GridofRCJBK_Jiju2.AllowUserToDeleteRows = False
        Me.GridofRCJBK_Jiju2.AllowUserToResizeColumns = False
        Me.GridofRCJBK_Jiju2.AllowUserToResizeRows = False
        Me.GridofRCJBK_Jiju2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRCJBK_Jiju2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.GridofRCJBK_Jiju2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRCJBK_Jiju2.DefaultCellStyle = DataGridViewCellStyle20
        Me.GridofRCJBK_Jiju2.Location = New System.Drawing.Point(11, 19)
        Me.GridofRCJBK_Jiju2.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofRCJBK_Jiju2.Name = "GridofRCJBK_Jiju2"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRCJBK_Jiju2.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.GridofRCJBK_Jiju2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRCJBK_Jiju2.RowTemplate.Height = 18
        Me.GridofRCJBK_Jiju2.ShowCellToolTips = False
        Me.GridofRCJBK_Jiju2.Size = New System.Drawing.Size(221, 165)
        Me.GridofRCJBK_Jiju2.StandardTab = True
        Me.GridofRCJBK_Jiju2.TabIndex = 0
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Chk_gm0205)
        Me.GroupBox10.Controls.Add(Me.GridofRCJBK_Sun2)
        Me.GroupBox10.Location = New System.Drawing.Point(345, 69)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox10.Size = New System.Drawing.Size(323, 195)
        Me.GroupBox10.TabIndex = 2
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "上部工形状"
        '
        'Chk_gm0205
        '
        Me.Chk_gm0205.AutoSize = True
        Me.Chk_gm0205.Location = New System.Drawing.Point(11, 172)
        Me.Chk_gm0205.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0205.Name = "Chk_gm0205"
        Me.Chk_gm0205.Size = New System.Drawing.Size(194, 19)
        Me.Chk_gm0205.TabIndex = 1
        Me.Chk_gm0205.Text = "上部工梁幅－入力値とする"
        Me.Chk_gm0205.UseVisualStyleBackColor = True
        '
        'GridofRCJBK_Sun2
        '
        Me.GridofRCJBK_Sun2.AEC_Cell_Col_Flg = True
        Me.GridofRCJBK_Sun2.AEC_Cell_EditFlg = True
        Me.GridofRCJBK_Sun2.AEC_Cell_MAX_Value = 0R
        Me.GridofRCJBK_Sun2.AEC_Cell_MIN_Value = 0R
        Me.GridofRCJBK_Sun2.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRCJBK_Sun2.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRCJBK_Sun2.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRCJBK_Sun2.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofRCJBK_Sun2.AEC_EnterFlg = False
        Me.GridofRCJBK_Sun2.AEC_GridName = ""
        Me.GridofRCJBK_Sun2.AEC_Gyo_CFlg = False
        Me.GridofRCJBK_Sun2.AEC_Gyo_Nmax = 0
        Me.GridofRCJBK_Sun2.AEC_HelpMsgCtl = Nothing
        Me.GridofRCJBK_Sun2.AEC_HelpMsgFlag = False
        Me.GridofRCJBK_Sun2.Aec_Img_Click_Flg = True
        Me.GridofRCJBK_Sun2.AEC_Img_Enb_Change = 0
        Me.GridofRCJBK_Sun2.AEC_KeyCmdDelFlg = False
        Me.GridofRCJBK_Sun2.AEC_LeaveEv_Flg = 0
        Me.GridofRCJBK_Sun2.AEC_LineMenuFlag = False
        Me.GridofRCJBK_Sun2.AEC_LineNoFlag = False
        Me.GridofRCJBK_Sun2.AEC_ReadOnly_Flg = False
        Me.GridofRCJBK_Sun2.AEC_RowCount = 0
        Me.GridofRCJBK_Sun2.AEC_SelectCellColor_Flg = False
        Me.GridofRCJBK_Sun2.AEC_Txt_Enb_Change = 0
        Me.GridofRCJBK_Sun2.AllowUserToAddRows = False
        Me.GridofRCJBK_Sun2.AllowUserToDeleteRows = False
        Me.GridofRCJBK_Sun2.AllowUserToResizeColumns = False
        Me.GridofRCJBK_Sun2.AllowUserToResizeRows = False
        Me.GridofRCJBK_Sun2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRCJBK_Sun2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.GridofRCJBK_Sun2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle23.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRCJBK_Sun2.DefaultCellStyle = DataGridViewCellStyle23
        Me.GridofRCJBK_Sun2.Location = New System.Drawing.Point(11, 18)
        Me.GridofRCJBK_Sun2.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofRCJBK_Sun2.Name = "GridofRCJBK_Sun2"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRCJBK_Sun2.RowHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.GridofRCJBK_Sun2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRCJBK_Sun2.RowTemplate.Height = 18
        Me.GridofRCJBK_Sun2.ShowCellToolTips = False
        Me.GridofRCJBK_Sun2.Size = New System.Drawing.Size(300, 145)
        Me.GridofRCJBK_Sun2.StandardTab = True
        Me.GridofRCJBK_Sun2.TabIndex = 0
        '
        'Pic_gm0220
        '
        Me.Pic_gm0220.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0220.Location = New System.Drawing.Point(128, 11)
        Me.Pic_gm0220.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0220.Name = "Pic_gm0220"
        Me.Pic_gm0220.Size = New System.Drawing.Size(697, 225)
        Me.Pic_gm0220.TabIndex = 31
        Me.Pic_gm0220.TabStop = False
        '
        'FrmM_JbkDat_RC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1067, 1096)
        Me.Controls.Add(Me.Tab_C002)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmM_JbkDat_RC"
        Me.Text = "FrmM_JbkDat_RC"
        Me.Tab_C002.ResumeLayout(False)
        Me.Tab_P201.ResumeLayout(False)
        Me.Tab_P201.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.GridofRCJBK_Jiju1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.GridofRCJBK_Sun1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_gm0210, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_P203.ResumeLayout(False)
        Me.Tab_P203.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        CType(Me.GridofRCJBK_Jiju3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        CType(Me.GridofRCJBK_Sun3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_gm0230, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_P200.ResumeLayout(False)
        Me.Tab_P200.PerformLayout()
        CType(Me.Pic_gm0200, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0200.ResumeLayout(False)
        Me.Gpb_gm0210.ResumeLayout(False)
        Me.Gpb_gm0210.PerformLayout()
        Me.Gpb_gm0201.ResumeLayout(False)
        CType(Me.GridofRCJBK_Jiju0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0202.ResumeLayout(False)
        Me.Gpb_gm0202.PerformLayout()
        CType(Me.GridofRCJBK_Sun0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_P202.ResumeLayout(False)
        Me.Tab_P202.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        CType(Me.GridofRCJBK_Jiju2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.GridofRCJBK_Sun2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_gm0220, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Tab_C002 As TabControl
    Friend WithEvents Tab_P201 As TabPage
    Friend WithEvents Label205 As Label
    Friend WithEvents Bt_Help0200 As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Txt_gm0239 As TextBox
    Friend WithEvents Label191 As Label
    Friend WithEvents Label192 As Label
    Friend WithEvents Txt_gm0233 As TextBox
    Friend WithEvents Txt_gm0232 As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GridofRCJBK_Jiju1 As AEC_GRID
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents Chk_gm0204 As CheckBox
    Friend WithEvents GridofRCJBK_Sun1 As AEC_GRID
    Friend WithEvents Pic_gm0210 As PictureBox
    Friend WithEvents Tab_P203 As TabPage
    Friend WithEvents Label206 As Label
    Friend WithEvents Bt_Help0201 As Button
    Friend WithEvents GroupBox11 As GroupBox
    Friend WithEvents GroupBox13 As GroupBox
    Friend WithEvents Txt_gm0241 As TextBox
    Friend WithEvents Label193 As Label
    Friend WithEvents Label195 As Label
    Friend WithEvents Txt_gm0237 As TextBox
    Friend WithEvents Txt_gm0236 As TextBox
    Friend WithEvents Label52 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents Label121 As Label
    Friend WithEvents Label122 As Label
    Friend WithEvents GroupBox12 As GroupBox
    Friend WithEvents GridofRCJBK_Jiju3 As AEC_GRID
    Friend WithEvents GroupBox14 As GroupBox
    Friend WithEvents Chk_gm0206 As CheckBox
    Friend WithEvents GridofRCJBK_Sun3 As AEC_GRID
    Friend WithEvents Pic_gm0230 As PictureBox
    Friend WithEvents Tab_P200 As TabPage
    Friend WithEvents Label224 As Label
    Friend WithEvents Bt_Help0202 As Button
    Friend WithEvents Pic_gm0200 As PictureBox
    Friend WithEvents Gpb_gm0200 As GroupBox
    Friend WithEvents Gpb_gm0210 As GroupBox
    Friend WithEvents Txt_gm0238 As TextBox
    Friend WithEvents Label196 As Label
    Friend WithEvents Label200 As Label
    Friend WithEvents Txt_gm0231 As TextBox
    Friend WithEvents Txt_gm0230 As TextBox
    Friend WithEvents Label100 As Label
    Friend WithEvents Label101 As Label
    Friend WithEvents Label98 As Label
    Friend WithEvents Label99 As Label
    Friend WithEvents Gpb_gm0201 As GroupBox
    Friend WithEvents GridofRCJBK_Jiju0 As AEC_GRID
    Friend WithEvents Gpb_gm0202 As GroupBox
    Friend WithEvents Chk_gm0203 As CheckBox
    Friend WithEvents GridofRCJBK_Sun0 As AEC_GRID
    Friend WithEvents Tab_P202 As TabPage
    Friend WithEvents Label225 As Label
    Friend WithEvents Bt_Help0203 As Button
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents Txt_gm0240 As TextBox
    Friend WithEvents Label201 As Label
    Friend WithEvents Label202 As Label
    Friend WithEvents Txt_gm0235 As TextBox
    Friend WithEvents Txt_gm0234 As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents GridofRCJBK_Jiju2 As AEC_GRID
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents Chk_gm0205 As CheckBox
    Friend WithEvents GridofRCJBK_Sun2 As AEC_GRID
    Friend WithEvents Pic_gm0220 As PictureBox
End Class
