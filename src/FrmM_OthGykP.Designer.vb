<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmM_OthGykP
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
        Me.Tab_C005 = New System.Windows.Forms.TabControl()
        Me.Tab_P500 = New System.Windows.Forms.TabPage()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0540 = New System.Windows.Forms.ComboBox()
        Me.Pic_gm0500 = New System.Windows.Forms.PictureBox()
        Me.Btn_gm0540 = New System.Windows.Forms.Button()
        Me.Btn_gm0541 = New System.Windows.Forms.Button()
        Me.Btn_gm0544 = New System.Windows.Forms.Button()
        Me.Btn_gm0542 = New System.Windows.Forms.Button()
        Me.Btn_gm0543 = New System.Windows.Forms.Button()
        Me.Bt_Help0504 = New System.Windows.Forms.Button()
        Me.Gpb_gm0551 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0541 = New System.Windows.Forms.CheckBox()
        Me.Pnl_gm0501 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0542 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0555 = New System.Windows.Forms.Button()
        Me.Btn_gm0559 = New System.Windows.Forms.Button()
        Me.Btn_gm0556 = New System.Windows.Forms.Button()
        Me.Btn_gm0557 = New System.Windows.Forms.Button()
        Me.Btn_gm0558 = New System.Windows.Forms.Button()
        Me.Chk_gm0540 = New System.Windows.Forms.CheckBox()
        Me.Pnl_gm0500 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0541 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0554 = New System.Windows.Forms.Button()
        Me.Btn_gm0550 = New System.Windows.Forms.Button()
        Me.Btn_gm0551 = New System.Windows.Forms.Button()
        Me.Btn_gm0552 = New System.Windows.Forms.Button()
        Me.Btn_gm0553 = New System.Windows.Forms.Button()
        Me.GridofGPow40 = New Wellerex.AEC_GRID()
        Me.Tab_C005.SuspendLayout()
        Me.Tab_P500.SuspendLayout()
        Me.Panel34.SuspendLayout()
        CType(Me.Pic_gm0500, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0551.SuspendLayout()
        Me.Pnl_gm0501.SuspendLayout()
        Me.Pnl_gm0500.SuspendLayout()
        CType(Me.GridofGPow40, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tab_C005
        '
        Me.Tab_C005.Controls.Add(Me.Tab_P500)
        Me.Tab_C005.ItemSize = New System.Drawing.Size(156, 24)
        Me.Tab_C005.Location = New System.Drawing.Point(69, 80)
        Me.Tab_C005.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C005.Name = "Tab_C005"
        Me.Tab_C005.SelectedIndex = 0
        Me.Tab_C005.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C005.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C005.TabIndex = 16
        '
        'Tab_P500
        '
        Me.Tab_P500.Controls.Add(Me.Panel34)
        Me.Tab_P500.Controls.Add(Me.Bt_Help0504)
        Me.Tab_P500.Controls.Add(Me.Gpb_gm0551)
        Me.Tab_P500.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P500.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P500.Name = "Tab_P500"
        Me.Tab_P500.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P500.TabIndex = 2
        Me.Tab_P500.Text = "杭外力－法線直角方向"
        Me.Tab_P500.UseVisualStyleBackColor = True
        '
        'Panel34
        '
        Me.Panel34.Controls.Add(Me.Cmb_gm0540)
        Me.Panel34.Controls.Add(Me.Pic_gm0500)
        Me.Panel34.Controls.Add(Me.Btn_gm0540)
        Me.Panel34.Controls.Add(Me.Btn_gm0541)
        Me.Panel34.Controls.Add(Me.Btn_gm0544)
        Me.Panel34.Controls.Add(Me.Btn_gm0542)
        Me.Panel34.Controls.Add(Me.Btn_gm0543)
        Me.Panel34.Location = New System.Drawing.Point(3, 24)
        Me.Panel34.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(365, 505)
        Me.Panel34.TabIndex = 0
        '
        'Cmb_gm0540
        '
        Me.Cmb_gm0540.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0540.FormattingEnabled = True
        Me.Cmb_gm0540.Location = New System.Drawing.Point(7, 3)
        Me.Cmb_gm0540.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0540.Name = "Cmb_gm0540"
        Me.Cmb_gm0540.Size = New System.Drawing.Size(270, 23)
        Me.Cmb_gm0540.TabIndex = 0
        '
        'Pic_gm0500
        '
        Me.Pic_gm0500.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0500.Location = New System.Drawing.Point(5, 54)
        Me.Pic_gm0500.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0500.Name = "Pic_gm0500"
        Me.Pic_gm0500.Size = New System.Drawing.Size(356, 445)
        Me.Pic_gm0500.TabIndex = 34
        Me.Pic_gm0500.TabStop = False
        '
        'Btn_gm0540
        '
        Me.Btn_gm0540.Location = New System.Drawing.Point(6, 28)
        Me.Btn_gm0540.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0540.Name = "Btn_gm0540"
        Me.Btn_gm0540.Size = New System.Drawing.Size(68, 24)
        Me.Btn_gm0540.TabIndex = 1
        Me.Btn_gm0540.Text = "<<"
        Me.Btn_gm0540.UseVisualStyleBackColor = True
        '
        'Btn_gm0541
        '
        Me.Btn_gm0541.Location = New System.Drawing.Point(74, 28)
        Me.Btn_gm0541.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0541.Name = "Btn_gm0541"
        Me.Btn_gm0541.Size = New System.Drawing.Size(68, 24)
        Me.Btn_gm0541.TabIndex = 2
        Me.Btn_gm0541.Text = "<"
        Me.Btn_gm0541.UseVisualStyleBackColor = True
        '
        'Btn_gm0544
        '
        Me.Btn_gm0544.Location = New System.Drawing.Point(279, 2)
        Me.Btn_gm0544.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0544.Name = "Btn_gm0544"
        Me.Btn_gm0544.Size = New System.Drawing.Size(82, 50)
        Me.Btn_gm0544.TabIndex = 5
        Me.Btn_gm0544.Text = "一括コピー"
        Me.Btn_gm0544.UseVisualStyleBackColor = True
        '
        'Btn_gm0542
        '
        Me.Btn_gm0542.Location = New System.Drawing.Point(142, 28)
        Me.Btn_gm0542.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0542.Name = "Btn_gm0542"
        Me.Btn_gm0542.Size = New System.Drawing.Size(68, 24)
        Me.Btn_gm0542.TabIndex = 3
        Me.Btn_gm0542.Text = ">"
        Me.Btn_gm0542.UseVisualStyleBackColor = True
        '
        'Btn_gm0543
        '
        Me.Btn_gm0543.Location = New System.Drawing.Point(210, 28)
        Me.Btn_gm0543.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0543.Name = "Btn_gm0543"
        Me.Btn_gm0543.Size = New System.Drawing.Size(68, 24)
        Me.Btn_gm0543.TabIndex = 4
        Me.Btn_gm0543.Text = ">>"
        Me.Btn_gm0543.UseVisualStyleBackColor = True
        '
        'Bt_Help0504
        '
        Me.Bt_Help0504.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help0504.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help0504.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0504.Name = "Bt_Help0504"
        Me.Bt_Help0504.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0504.TabIndex = 20
        Me.Bt_Help0504.Text = "ヘルプ"
        Me.Bt_Help0504.UseVisualStyleBackColor = True
        '
        'Gpb_gm0551
        '
        Me.Gpb_gm0551.Controls.Add(Me.Chk_gm0541)
        Me.Gpb_gm0551.Controls.Add(Me.Pnl_gm0501)
        Me.Gpb_gm0551.Controls.Add(Me.Chk_gm0540)
        Me.Gpb_gm0551.Controls.Add(Me.Pnl_gm0500)
        Me.Gpb_gm0551.Controls.Add(Me.GridofGPow40)
        Me.Gpb_gm0551.Location = New System.Drawing.Point(372, 19)
        Me.Gpb_gm0551.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0551.Name = "Gpb_gm0551"
        Me.Gpb_gm0551.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0551.Size = New System.Drawing.Size(548, 509)
        Me.Gpb_gm0551.TabIndex = 1
        Me.Gpb_gm0551.TabStop = False
        Me.Gpb_gm0551.Text = "杭外力"
        '
        'Chk_gm0541
        '
        Me.Chk_gm0541.Location = New System.Drawing.Point(29, 81)
        Me.Chk_gm0541.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0541.Name = "Chk_gm0541"
        Me.Chk_gm0541.Size = New System.Drawing.Size(188, 25)
        Me.Chk_gm0541.TabIndex = 2
        Me.Chk_gm0541.Text = "法線直角方向毎に設定"
        Me.Chk_gm0541.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0541.UseVisualStyleBackColor = True
        '
        'Pnl_gm0501
        '
        Me.Pnl_gm0501.Controls.Add(Me.Cmb_gm0542)
        Me.Pnl_gm0501.Controls.Add(Me.Btn_gm0555)
        Me.Pnl_gm0501.Controls.Add(Me.Btn_gm0559)
        Me.Pnl_gm0501.Controls.Add(Me.Btn_gm0556)
        Me.Pnl_gm0501.Controls.Add(Me.Btn_gm0557)
        Me.Pnl_gm0501.Controls.Add(Me.Btn_gm0558)
        Me.Pnl_gm0501.Location = New System.Drawing.Point(224, 68)
        Me.Pnl_gm0501.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0501.Name = "Pnl_gm0501"
        Me.Pnl_gm0501.Size = New System.Drawing.Size(323, 54)
        Me.Pnl_gm0501.TabIndex = 3
        '
        'Cmb_gm0542
        '
        Me.Cmb_gm0542.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0542.FormattingEnabled = True
        Me.Cmb_gm0542.Location = New System.Drawing.Point(1, 1)
        Me.Cmb_gm0542.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0542.Name = "Cmb_gm0542"
        Me.Cmb_gm0542.Size = New System.Drawing.Size(317, 23)
        Me.Cmb_gm0542.TabIndex = 0
        '
        'Btn_gm0555
        '
        Me.Btn_gm0555.Location = New System.Drawing.Point(0, 25)
        Me.Btn_gm0555.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0555.Name = "Btn_gm0555"
        Me.Btn_gm0555.Size = New System.Drawing.Size(35, 28)
        Me.Btn_gm0555.TabIndex = 1
        Me.Btn_gm0555.Text = "<<"
        Me.Btn_gm0555.UseVisualStyleBackColor = True
        '
        'Btn_gm0559
        '
        Me.Btn_gm0559.Location = New System.Drawing.Point(136, 25)
        Me.Btn_gm0559.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0559.Name = "Btn_gm0559"
        Me.Btn_gm0559.Size = New System.Drawing.Size(183, 28)
        Me.Btn_gm0559.TabIndex = 5
        Me.Btn_gm0559.Text = "法線直角方向一括コピー"
        Me.Btn_gm0559.UseVisualStyleBackColor = True
        '
        'Btn_gm0556
        '
        Me.Btn_gm0556.Location = New System.Drawing.Point(34, 25)
        Me.Btn_gm0556.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0556.Name = "Btn_gm0556"
        Me.Btn_gm0556.Size = New System.Drawing.Size(35, 28)
        Me.Btn_gm0556.TabIndex = 2
        Me.Btn_gm0556.Text = "<"
        Me.Btn_gm0556.UseVisualStyleBackColor = True
        '
        'Btn_gm0557
        '
        Me.Btn_gm0557.Location = New System.Drawing.Point(68, 25)
        Me.Btn_gm0557.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0557.Name = "Btn_gm0557"
        Me.Btn_gm0557.Size = New System.Drawing.Size(35, 28)
        Me.Btn_gm0557.TabIndex = 3
        Me.Btn_gm0557.Text = ">"
        Me.Btn_gm0557.UseVisualStyleBackColor = True
        '
        'Btn_gm0558
        '
        Me.Btn_gm0558.Location = New System.Drawing.Point(102, 25)
        Me.Btn_gm0558.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0558.Name = "Btn_gm0558"
        Me.Btn_gm0558.Size = New System.Drawing.Size(35, 28)
        Me.Btn_gm0558.TabIndex = 4
        Me.Btn_gm0558.Text = ">>"
        Me.Btn_gm0558.UseVisualStyleBackColor = True
        '
        'Chk_gm0540
        '
        Me.Chk_gm0540.Location = New System.Drawing.Point(29, 29)
        Me.Chk_gm0540.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0540.Name = "Chk_gm0540"
        Me.Chk_gm0540.Size = New System.Drawing.Size(188, 25)
        Me.Chk_gm0540.TabIndex = 0
        Me.Chk_gm0540.Text = "法線平行方向毎に設定"
        Me.Chk_gm0540.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0540.UseVisualStyleBackColor = True
        '
        'Pnl_gm0500
        '
        Me.Pnl_gm0500.Controls.Add(Me.Cmb_gm0541)
        Me.Pnl_gm0500.Controls.Add(Me.Btn_gm0554)
        Me.Pnl_gm0500.Controls.Add(Me.Btn_gm0550)
        Me.Pnl_gm0500.Controls.Add(Me.Btn_gm0551)
        Me.Pnl_gm0500.Controls.Add(Me.Btn_gm0552)
        Me.Pnl_gm0500.Controls.Add(Me.Btn_gm0553)
        Me.Pnl_gm0500.Location = New System.Drawing.Point(224, 14)
        Me.Pnl_gm0500.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0500.Name = "Pnl_gm0500"
        Me.Pnl_gm0500.Size = New System.Drawing.Size(323, 54)
        Me.Pnl_gm0500.TabIndex = 1
        '
        'Cmb_gm0541
        '
        Me.Cmb_gm0541.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0541.FormattingEnabled = True
        Me.Cmb_gm0541.Location = New System.Drawing.Point(1, 1)
        Me.Cmb_gm0541.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0541.Name = "Cmb_gm0541"
        Me.Cmb_gm0541.Size = New System.Drawing.Size(317, 23)
        Me.Cmb_gm0541.TabIndex = 0
        '
        'Btn_gm0554
        '
        Me.Btn_gm0554.Location = New System.Drawing.Point(136, 25)
        Me.Btn_gm0554.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0554.Name = "Btn_gm0554"
        Me.Btn_gm0554.Size = New System.Drawing.Size(183, 28)
        Me.Btn_gm0554.TabIndex = 5
        Me.Btn_gm0554.Text = "法線平行方向一括コピー"
        Me.Btn_gm0554.UseVisualStyleBackColor = True
        '
        'Btn_gm0550
        '
        Me.Btn_gm0550.Location = New System.Drawing.Point(0, 25)
        Me.Btn_gm0550.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0550.Name = "Btn_gm0550"
        Me.Btn_gm0550.Size = New System.Drawing.Size(35, 28)
        Me.Btn_gm0550.TabIndex = 1
        Me.Btn_gm0550.Text = "<<"
        Me.Btn_gm0550.UseVisualStyleBackColor = True
        '
        'Btn_gm0551
        '
        Me.Btn_gm0551.Location = New System.Drawing.Point(34, 25)
        Me.Btn_gm0551.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0551.Name = "Btn_gm0551"
        Me.Btn_gm0551.Size = New System.Drawing.Size(35, 28)
        Me.Btn_gm0551.TabIndex = 2
        Me.Btn_gm0551.Text = "<"
        Me.Btn_gm0551.UseVisualStyleBackColor = True
        '
        'Btn_gm0552
        '
        Me.Btn_gm0552.Location = New System.Drawing.Point(68, 25)
        Me.Btn_gm0552.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0552.Name = "Btn_gm0552"
        Me.Btn_gm0552.Size = New System.Drawing.Size(35, 28)
        Me.Btn_gm0552.TabIndex = 3
        Me.Btn_gm0552.Text = ">"
        Me.Btn_gm0552.UseVisualStyleBackColor = True
        '
        'Btn_gm0553
        '
        Me.Btn_gm0553.Location = New System.Drawing.Point(102, 25)
        Me.Btn_gm0553.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0553.Name = "Btn_gm0553"
        Me.Btn_gm0553.Size = New System.Drawing.Size(35, 28)
        Me.Btn_gm0553.TabIndex = 4
        Me.Btn_gm0553.Text = ">>"
        Me.Btn_gm0553.UseVisualStyleBackColor = True
        '
        'GridofGPow40
        '
        Me.GridofGPow40.AEC_Cell_Col_Flg = True
        Me.GridofGPow40.AEC_Cell_EditFlg = True
        Me.GridofGPow40.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGPow40.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGPow40.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGPow40.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGPow40.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGPow40.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGPow40.AEC_EnterFlg = False
        Me.GridofGPow40.AEC_GridName = ""
        Me.GridofGPow40.AEC_Gyo_CFlg = False
        Me.GridofGPow40.AEC_Gyo_Nmax = 0
        Me.GridofGPow40.AEC_HelpMsgCtl = Nothing
        Me.GridofGPow40.AEC_HelpMsgFlag = False
        Me.GridofGPow40.Aec_Img_Click_Flg = True
        Me.GridofGPow40.AEC_Img_Enb_Change = 0
        Me.GridofGPow40.AEC_KeyCmdDelFlg = False
        Me.GridofGPow40.AEC_LeaveEv_Flg = 0
        Me.GridofGPow40.AEC_LineMenuFlag = False
        Me.GridofGPow40.AEC_LineNoFlag = False
        Me.GridofGPow40.AEC_ReadOnly_Flg = False
        Me.GridofGPow40.AEC_RowCount = 0
        Me.GridofGPow40.AEC_SelectCellColor_Flg = False
        Me.GridofGPow40.AEC_Txt_Enb_Change = 0
        Me.GridofGPow40.AllowUserToAddRows = False
        Me.GridofGPow40.AllowUserToDeleteRows = False
        Me.GridofGPow40.AllowUserToResizeColumns = False
        Me.GridofGPow40.AllowUserToResizeRows = False
        Me.GridofGPow40.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGPow40.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofGPow40.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGPow40.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofGPow40.Location = New System.Drawing.Point(7, 123)
        Me.GridofGPow40.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGPow40.Name = "GridofGPow40"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGPow40.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofGPow40.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGPow40.RowTemplate.Height = 18
        Me.GridofGPow40.ShowCellToolTips = False
        Me.GridofGPow40.Size = New System.Drawing.Size(535, 380)
        Me.GridofGPow40.StandardTab = True
        Me.GridofGPow40.TabIndex = 12
        '
        'FrmM_OthGykP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1351, 1049)
        Me.Controls.Add(Me.Tab_C005)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmM_OthGykP"
        Me.Text = "FrmM_OthGykP"
        Me.Tab_C005.ResumeLayout(False)
        Me.Tab_P500.ResumeLayout(False)
        Me.Panel34.ResumeLayout(False)
        CType(Me.Pic_gm0500, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0551.ResumeLayout(False)
        Me.Pnl_gm0501.ResumeLayout(False)
        Me.Pnl_gm0500.ResumeLayout(False)
        CType(Me.GridofGPow40, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tab_C005 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P500 As System.Windows.Forms.TabPage
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents Cmb_gm0540 As System.Windows.Forms.ComboBox
    Friend WithEvents Pic_gm0500 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_gm0540 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0541 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0544 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0542 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0543 As System.Windows.Forms.Button
    Friend WithEvents Bt_Help0504 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0551 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_gm0541 As System.Windows.Forms.CheckBox
    Friend WithEvents Pnl_gm0501 As System.Windows.Forms.Panel
    Friend WithEvents Cmb_gm0542 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm0555 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0559 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0556 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0557 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0558 As System.Windows.Forms.Button
    Friend WithEvents Chk_gm0540 As System.Windows.Forms.CheckBox
    Friend WithEvents Pnl_gm0500 As System.Windows.Forms.Panel
    Friend WithEvents Cmb_gm0541 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm0554 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0550 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0551 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0552 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0553 As System.Windows.Forms.Button
    Friend WithEvents GridofGPow40 As AEC_GRID
End Class
