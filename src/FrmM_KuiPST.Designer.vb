<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmM_KuiPST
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tab_C003 = New System.Windows.Forms.TabControl()
        Me.Tab_P300 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm0300 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0301 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0300 = New System.Windows.Forms.RadioButton()
        Me.Bt_Help0300 = New System.Windows.Forms.Button()
        Me.Btn_gm0300 = New System.Windows.Forms.Button()
        Me.GridofPSTList = New Wellerex.AEC_GRID()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Tab_P301 = New System.Windows.Forms.TabPage()
        Me.GroupBox51 = New System.Windows.Forms.GroupBox()
        Me.Lbl_gm0301 = New System.Windows.Forms.Label()
        Me.GridofPSTList_fv = New Wellerex.AEC_GRID()
        Me.Lbl_gm0300 = New System.Windows.Forms.Label()
        Me.Gpb_gm0310 = New System.Windows.Forms.GroupBox()
        Me.Panel62 = New System.Windows.Forms.Panel()
        Me.Label304 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label305 = New System.Windows.Forms.Label()
        Me.Label306 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.GridofFsk30 = New Wellerex.AEC_GRID()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Bt_Help0301 = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Menu_PST_Add = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_PST_Edt = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_PST_Del = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_PST_Cpy = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_PST_Pst = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tab_C003.SuspendLayout()
        Me.Tab_P300.SuspendLayout()
        Me.Gpb_gm0300.SuspendLayout()
        CType(Me.GridofPSTList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_P301.SuspendLayout()
        Me.GroupBox51.SuspendLayout()
        CType(Me.GridofPSTList_fv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0310.SuspendLayout()
        Me.Panel62.SuspendLayout()
        CType(Me.GridofFsk30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C003
        '
        Me.Tab_C003.Controls.Add(Me.Tab_P300)
        Me.Tab_C003.Controls.Add(Me.Tab_P301)
        Me.Tab_C003.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C003.Location = New System.Drawing.Point(33, 37)
        Me.Tab_C003.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C003.Name = "Tab_C003"
        Me.Tab_C003.SelectedIndex = 0
        Me.Tab_C003.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C003.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C003.TabIndex = 13
        '
        'Tab_P300
        '
        Me.Tab_P300.Controls.Add(Me.Gpb_gm0300)
        Me.Tab_P300.Controls.Add(Me.Bt_Help0300)
        Me.Tab_P300.Controls.Add(Me.Btn_gm0300)
        Me.Tab_P300.Controls.Add(Me.GridofPSTList)
        Me.Tab_P300.Controls.Add(Me.CheckBox1)
        Me.Tab_P300.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P300.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P300.Name = "Tab_P300"
        Me.Tab_P300.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P300.TabIndex = 1
        Me.Tab_P300.Text = "ストラット部"
        Me.Tab_P300.UseVisualStyleBackColor = True
        '
        'Gpb_gm0300
        '
        Me.Gpb_gm0300.Controls.Add(Me.Opt_gm0301)
        Me.Gpb_gm0300.Controls.Add(Me.Opt_gm0300)
        Me.Gpb_gm0300.Location = New System.Drawing.Point(11, 480)
        Me.Gpb_gm0300.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0300.Name = "Gpb_gm0300"
        Me.Gpb_gm0300.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0300.Size = New System.Drawing.Size(157, 49)
        Me.Gpb_gm0300.TabIndex = 14
        Me.Gpb_gm0300.TabStop = False
        Me.Gpb_gm0300.Text = "鞘管部の照査"
        '
        'Opt_gm0301
        '
        Me.Opt_gm0301.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0301.Location = New System.Drawing.Point(78, 19)
        Me.Opt_gm0301.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0301.Name = "Opt_gm0301"
        Me.Opt_gm0301.Size = New System.Drawing.Size(60, 24)
        Me.Opt_gm0301.TabIndex = 1
        Me.Opt_gm0301.TabStop = True
        Me.Opt_gm0301.Text = "する"
        Me.Opt_gm0301.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0301.UseVisualStyleBackColor = True
        '
        'Opt_gm0300
        '
        Me.Opt_gm0300.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0300.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0300.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0300.Name = "Opt_gm0300"
        Me.Opt_gm0300.Size = New System.Drawing.Size(60, 24)
        Me.Opt_gm0300.TabIndex = 0
        Me.Opt_gm0300.TabStop = True
        Me.Opt_gm0300.Text = "しない"
        Me.Opt_gm0300.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0300.UseVisualStyleBackColor = True
        '
        'Bt_Help0300
        '
        Me.Bt_Help0300.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0300.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help0300.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0300.Name = "Bt_Help0300"
        Me.Bt_Help0300.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0300.TabIndex = 11
        Me.Bt_Help0300.Text = "ヘルプ"
        Me.Bt_Help0300.UseVisualStyleBackColor = True
        '
        'Btn_gm0300
        '
        Me.Btn_gm0300.Location = New System.Drawing.Point(11, 11)
        Me.Btn_gm0300.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0300.Name = "Btn_gm0300"
        Me.Btn_gm0300.Size = New System.Drawing.Size(253, 30)
        Me.Btn_gm0300.TabIndex = 0
        Me.Btn_gm0300.Text = "ストラット部材追加登録"
        Me.Btn_gm0300.UseVisualStyleBackColor = True
        '
        'GridofPSTList
        '
        Me.GridofPSTList.AEC_Cell_Col_Flg = True
        Me.GridofPSTList.AEC_Cell_EditFlg = True
        Me.GridofPSTList.AEC_Cell_MAX_Value = 0.0R
        Me.GridofPSTList.AEC_Cell_MIN_Value = 0.0R
        Me.GridofPSTList.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofPSTList.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofPSTList.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofPSTList.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofPSTList.AEC_EnterFlg = False
        Me.GridofPSTList.AEC_GridName = ""
        Me.GridofPSTList.AEC_Gyo_CFlg = False
        Me.GridofPSTList.AEC_Gyo_Nmax = 0
        Me.GridofPSTList.AEC_HelpMsgCtl = Nothing
        Me.GridofPSTList.AEC_HelpMsgFlag = False
        Me.GridofPSTList.Aec_Img_Click_Flg = True
        Me.GridofPSTList.AEC_Img_Enb_Change = CType(0, Byte)
        Me.GridofPSTList.AEC_KeyCmdDelFlg = False
        Me.GridofPSTList.AEC_LeaveEv_Flg = CType(0, Short)
        Me.GridofPSTList.AEC_LineMenuFlag = False
        Me.GridofPSTList.AEC_LineNoFlag = False
        Me.GridofPSTList.AEC_ReadOnly_Flg = False
        Me.GridofPSTList.AEC_RowCount = 0
        Me.GridofPSTList.AEC_SelectCellColor_Flg = False
        Me.GridofPSTList.AEC_Txt_Enb_Change = CType(0, Byte)
        Me.GridofPSTList.AllowUserToAddRows = False
        Me.GridofPSTList.AllowUserToDeleteRows = False
        Me.GridofPSTList.AllowUserToResizeColumns = False
        Me.GridofPSTList.AllowUserToResizeRows = False
        Me.GridofPSTList.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPSTList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofPSTList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofPSTList.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofPSTList.Location = New System.Drawing.Point(11, 42)
        Me.GridofPSTList.Name = "GridofPSTList"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPSTList.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofPSTList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofPSTList.RowTemplate.Height = 18
        Me.GridofPSTList.ShowCellToolTips = False
        Me.GridofPSTList.Size = New System.Drawing.Size(913, 434)
        Me.GridofPSTList.TabIndex = 2
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(294, 17)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(188, 20)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "法線平行方向毎に設定"
        Me.CheckBox1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Visible = False
        '
        'Tab_P301
        '
        Me.Tab_P301.Controls.Add(Me.GroupBox51)
        Me.Tab_P301.Controls.Add(Me.CheckBox3)
        Me.Tab_P301.Controls.Add(Me.Bt_Help0301)
        Me.Tab_P301.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P301.Name = "Tab_P301"
        Me.Tab_P301.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P301.TabIndex = 3
        Me.Tab_P301.Text = "腐食(補剛部)"
        Me.Tab_P301.UseVisualStyleBackColor = True
        '
        'GroupBox51
        '
        Me.GroupBox51.Controls.Add(Me.Lbl_gm0301)
        Me.GroupBox51.Controls.Add(Me.GridofPSTList_fv)
        Me.GroupBox51.Controls.Add(Me.Lbl_gm0300)
        Me.GroupBox51.Controls.Add(Me.Gpb_gm0310)
        Me.GroupBox51.Location = New System.Drawing.Point(33, 34)
        Me.GroupBox51.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox51.Name = "GroupBox51"
        Me.GroupBox51.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox51.Size = New System.Drawing.Size(818, 474)
        Me.GroupBox51.TabIndex = 1
        Me.GroupBox51.TabStop = False
        Me.GroupBox51.Text = "腐食の設定"
        '
        'Lbl_gm0301
        '
        Me.Lbl_gm0301.AutoSize = True
        Me.Lbl_gm0301.Location = New System.Drawing.Point(438, 38)
        Me.Lbl_gm0301.Name = "Lbl_gm0301"
        Me.Lbl_gm0301.Size = New System.Drawing.Size(64, 15)
        Me.Lbl_gm0301.TabIndex = 2
        Me.Lbl_gm0301.Text = "Label242"
        '
        'GridofPSTList_fv
        '
        Me.GridofPSTList_fv.AEC_Cell_Col_Flg = True
        Me.GridofPSTList_fv.AEC_Cell_EditFlg = True
        Me.GridofPSTList_fv.AEC_Cell_MAX_Value = 0.0R
        Me.GridofPSTList_fv.AEC_Cell_MIN_Value = 0.0R
        Me.GridofPSTList_fv.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofPSTList_fv.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofPSTList_fv.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofPSTList_fv.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofPSTList_fv.AEC_EnterFlg = False
        Me.GridofPSTList_fv.AEC_GridName = ""
        Me.GridofPSTList_fv.AEC_Gyo_CFlg = False
        Me.GridofPSTList_fv.AEC_Gyo_Nmax = 0
        Me.GridofPSTList_fv.AEC_HelpMsgCtl = Nothing
        Me.GridofPSTList_fv.AEC_HelpMsgFlag = False
        Me.GridofPSTList_fv.Aec_Img_Click_Flg = True
        Me.GridofPSTList_fv.AEC_Img_Enb_Change = CType(0, Byte)
        Me.GridofPSTList_fv.AEC_KeyCmdDelFlg = False
        Me.GridofPSTList_fv.AEC_LeaveEv_Flg = CType(0, Short)
        Me.GridofPSTList_fv.AEC_LineMenuFlag = False
        Me.GridofPSTList_fv.AEC_LineNoFlag = False
        Me.GridofPSTList_fv.AEC_ReadOnly_Flg = False
        Me.GridofPSTList_fv.AEC_RowCount = 0
        Me.GridofPSTList_fv.AEC_SelectCellColor_Flg = False
        Me.GridofPSTList_fv.AEC_Txt_Enb_Change = CType(0, Byte)
        Me.GridofPSTList_fv.AllowUserToAddRows = False
        Me.GridofPSTList_fv.AllowUserToDeleteRows = False
        Me.GridofPSTList_fv.AllowUserToResizeColumns = False
        Me.GridofPSTList_fv.AllowUserToResizeRows = False
        Me.GridofPSTList_fv.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPSTList_fv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofPSTList_fv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofPSTList_fv.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofPSTList_fv.Location = New System.Drawing.Point(11, 22)
        Me.GridofPSTList_fv.Name = "GridofPSTList_fv"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPSTList_fv.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofPSTList_fv.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofPSTList_fv.RowTemplate.Height = 18
        Me.GridofPSTList_fv.ShowCellToolTips = False
        Me.GridofPSTList_fv.Size = New System.Drawing.Size(418, 434)
        Me.GridofPSTList_fv.TabIndex = 0
        '
        'Lbl_gm0300
        '
        Me.Lbl_gm0300.AutoSize = True
        Me.Lbl_gm0300.Location = New System.Drawing.Point(438, 17)
        Me.Lbl_gm0300.Name = "Lbl_gm0300"
        Me.Lbl_gm0300.Size = New System.Drawing.Size(64, 15)
        Me.Lbl_gm0300.TabIndex = 1
        Me.Lbl_gm0300.Text = "Label242"
        '
        'Gpb_gm0310
        '
        Me.Gpb_gm0310.Controls.Add(Me.Panel62)
        Me.Gpb_gm0310.Controls.Add(Me.GridofFsk30)
        Me.Gpb_gm0310.Location = New System.Drawing.Point(436, 60)
        Me.Gpb_gm0310.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0310.Name = "Gpb_gm0310"
        Me.Gpb_gm0310.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0310.Size = New System.Drawing.Size(371, 178)
        Me.Gpb_gm0310.TabIndex = 1
        Me.Gpb_gm0310.TabStop = False
        Me.Gpb_gm0310.Text = "耐用期間"
        '
        'Panel62
        '
        Me.Panel62.Controls.Add(Me.Label304)
        Me.Panel62.Controls.Add(Me.TextBox4)
        Me.Panel62.Controls.Add(Me.TextBox5)
        Me.Panel62.Controls.Add(Me.Label305)
        Me.Panel62.Controls.Add(Me.Label306)
        Me.Panel62.Controls.Add(Me.TextBox6)
        Me.Panel62.Location = New System.Drawing.Point(12, 195)
        Me.Panel62.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(327, 85)
        Me.Panel62.TabIndex = 1
        '
        'Label304
        '
        Me.Label304.AutoSize = True
        Me.Label304.Location = New System.Drawing.Point(12, 60)
        Me.Label304.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label304.Name = "Label304"
        Me.Label304.Size = New System.Drawing.Size(98, 15)
        Me.Label304.TabIndex = 66
        Me.Label304.Text = "耐用年数（年）"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(228, 4)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(81, 22)
        Me.TextBox4.TabIndex = 0
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(228, 56)
        Me.TextBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(81, 22)
        Me.TextBox5.TabIndex = 2
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label305
        '
        Me.Label305.AutoSize = True
        Me.Label305.Location = New System.Drawing.Point(12, 8)
        Me.Label305.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label305.Name = "Label305"
        Me.Label305.Size = New System.Drawing.Size(82, 15)
        Me.Label305.TabIndex = 62
        Me.Label305.Text = "電気防食率"
        '
        'Label306
        '
        Me.Label306.AutoSize = True
        Me.Label306.Location = New System.Drawing.Point(12, 34)
        Me.Label306.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label306.Name = "Label306"
        Me.Label306.Size = New System.Drawing.Size(158, 15)
        Me.Label306.TabIndex = 64
        Me.Label306.Text = "電気防食有効年数（年）"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(228, 30)
        Me.TextBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(81, 22)
        Me.TextBox6.TabIndex = 1
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GridofFsk30
        '
        Me.GridofFsk30.AEC_Cell_Col_Flg = True
        Me.GridofFsk30.AEC_Cell_EditFlg = True
        Me.GridofFsk30.AEC_Cell_MAX_Value = 0.0R
        Me.GridofFsk30.AEC_Cell_MIN_Value = 0.0R
        Me.GridofFsk30.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofFsk30.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofFsk30.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofFsk30.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofFsk30.AEC_EnterFlg = False
        Me.GridofFsk30.AEC_GridName = ""
        Me.GridofFsk30.AEC_Gyo_CFlg = False
        Me.GridofFsk30.AEC_Gyo_Nmax = 0
        Me.GridofFsk30.AEC_HelpMsgCtl = Nothing
        Me.GridofFsk30.AEC_HelpMsgFlag = False
        Me.GridofFsk30.Aec_Img_Click_Flg = True
        Me.GridofFsk30.AEC_Img_Enb_Change = CType(0, Byte)
        Me.GridofFsk30.AEC_KeyCmdDelFlg = False
        Me.GridofFsk30.AEC_LeaveEv_Flg = CType(0, Short)
        Me.GridofFsk30.AEC_LineMenuFlag = False
        Me.GridofFsk30.AEC_LineNoFlag = False
        Me.GridofFsk30.AEC_ReadOnly_Flg = False
        Me.GridofFsk30.AEC_RowCount = 0
        Me.GridofFsk30.AEC_SelectCellColor_Flg = False
        Me.GridofFsk30.AEC_Txt_Enb_Change = CType(0, Byte)
        Me.GridofFsk30.AllowUserToAddRows = False
        Me.GridofFsk30.AllowUserToDeleteRows = False
        Me.GridofFsk30.AllowUserToResizeColumns = False
        Me.GridofFsk30.AllowUserToResizeRows = False
        Me.GridofFsk30.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofFsk30.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofFsk30.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofFsk30.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridofFsk30.Location = New System.Drawing.Point(8, 21)
        Me.GridofFsk30.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofFsk30.Name = "GridofFsk30"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofFsk30.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofFsk30.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofFsk30.RowTemplate.Height = 18
        Me.GridofFsk30.ShowCellToolTips = False
        Me.GridofFsk30.Size = New System.Drawing.Size(353, 145)
        Me.GridofFsk30.StandardTab = True
        Me.GridofFsk30.TabIndex = 0
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(228, 12)
        Me.CheckBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(189, 20)
        Me.CheckBox3.TabIndex = 0
        Me.CheckBox3.Text = "法線平行方向毎に設定"
        Me.CheckBox3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox3.UseVisualStyleBackColor = True
        Me.CheckBox3.Visible = False
        '
        'Bt_Help0301
        '
        Me.Bt_Help0301.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0301.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help0301.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0301.Name = "Bt_Help0301"
        Me.Bt_Help0301.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0301.TabIndex = 10
        Me.Bt_Help0301.Text = "ヘルプ"
        Me.Bt_Help0301.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_PST_Add, Me.Menu_PST_Edt, Me.Menu_PST_Del, Me.Menu_PST_Cpy, Me.Menu_PST_Pst})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(116, 114)
        '
        'Menu_PST_Add
        '
        Me.Menu_PST_Add.Name = "Menu_PST_Add"
        Me.Menu_PST_Add.Size = New System.Drawing.Size(115, 22)
        Me.Menu_PST_Add.Text = "追加"
        '
        'Menu_PST_Edt
        '
        Me.Menu_PST_Edt.Name = "Menu_PST_Edt"
        Me.Menu_PST_Edt.Size = New System.Drawing.Size(115, 22)
        Me.Menu_PST_Edt.Text = "編集"
        '
        'Menu_PST_Del
        '
        Me.Menu_PST_Del.Name = "Menu_PST_Del"
        Me.Menu_PST_Del.Size = New System.Drawing.Size(115, 22)
        Me.Menu_PST_Del.Text = "削除"
        '
        'Menu_PST_Cpy
        '
        Me.Menu_PST_Cpy.Name = "Menu_PST_Cpy"
        Me.Menu_PST_Cpy.Size = New System.Drawing.Size(115, 22)
        Me.Menu_PST_Cpy.Text = "コピー"
        '
        'Menu_PST_Pst
        '
        Me.Menu_PST_Pst.Name = "Menu_PST_Pst"
        Me.Menu_PST_Pst.Size = New System.Drawing.Size(115, 22)
        Me.Menu_PST_Pst.Text = "貼り付け"
        '
        'FrmM_KuiPST
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1308, 1134)
        Me.Controls.Add(Me.Tab_C003)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmM_KuiPST"
        Me.Text = "FrmM_KuiPST"
        Me.Tab_C003.ResumeLayout(False)
        Me.Tab_P300.ResumeLayout(False)
        Me.Gpb_gm0300.ResumeLayout(False)
        CType(Me.GridofPSTList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_P301.ResumeLayout(False)
        Me.GroupBox51.ResumeLayout(False)
        Me.GroupBox51.PerformLayout()
        CType(Me.GridofPSTList_fv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0310.ResumeLayout(False)
        Me.Panel62.ResumeLayout(False)
        Me.Panel62.PerformLayout()
        CType(Me.GridofFsk30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tab_C003 As TabControl
    Friend WithEvents Tab_P300 As TabPage
    Friend WithEvents Bt_Help0300 As Button
    Friend WithEvents Btn_gm0300 As Button
    Friend WithEvents GridofPSTList As AEC_GRID
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents Tab_P301 As TabPage
    Friend WithEvents GroupBox51 As GroupBox
    Friend WithEvents Lbl_gm0301 As Label
    Friend WithEvents GridofPSTList_fv As AEC_GRID
    Friend WithEvents Lbl_gm0300 As Label
    Friend WithEvents Gpb_gm0310 As GroupBox
    Friend WithEvents Panel62 As Panel
    Friend WithEvents Label304 As Label
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents Label305 As Label
    Friend WithEvents Label306 As Label
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents GridofFsk30 As AEC_GRID
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents Bt_Help0301 As Button
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents Menu_PST_Add As ToolStripMenuItem
    Friend WithEvents Menu_PST_Edt As ToolStripMenuItem
    Friend WithEvents Menu_PST_Del As ToolStripMenuItem
    Friend WithEvents Menu_PST_Cpy As ToolStripMenuItem
    Friend WithEvents Menu_PST_Pst As ToolStripMenuItem
    Friend WithEvents Gpb_gm0300 As Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0301 As Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0300 As Windows.Forms.RadioButton
End Class
