<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmM_KuiDos
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tab_C004 = New System.Windows.Forms.TabControl()
        Me.Tab_P400 = New System.Windows.Forms.TabPage()
        Me.Pnl_gm0403 = New System.Windows.Forms.Panel()
        Me.GridofDoso = New AEC_GRID()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.Label242 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Txt_gm0400 = New System.Windows.Forms.TextBox()
        Me.GroupBox69 = New System.Windows.Forms.GroupBox()
        Me.Label264 = New System.Windows.Forms.Label()
        Me.Label259 = New System.Windows.Forms.Label()
        Me.Label263 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.GroupBox68 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0402 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0401 = New System.Windows.Forms.TextBox()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Pnl_gm0402 = New System.Windows.Forms.Panel()
        Me.Chk_gm0400 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0401 = New System.Windows.Forms.CheckBox()
        Me.Pnl_gm0400 = New System.Windows.Forms.Panel()
        Me.Btn_gm0400 = New System.Windows.Forms.Button()
        Me.Btn_gm0401 = New System.Windows.Forms.Button()
        Me.Btn_gm0402 = New System.Windows.Forms.Button()
        Me.Btn_gm0403 = New System.Windows.Forms.Button()
        Me.Btn_gm0404 = New System.Windows.Forms.Button()
        Me.Cmb_gm0400 = New System.Windows.Forms.ComboBox()
        Me.Pnl_gm0401 = New System.Windows.Forms.Panel()
        Me.Btn_gm0410 = New System.Windows.Forms.Button()
        Me.Btn_gm0411 = New System.Windows.Forms.Button()
        Me.Btn_gm0412 = New System.Windows.Forms.Button()
        Me.Btn_gm0413 = New System.Windows.Forms.Button()
        Me.Btn_gm0414 = New System.Windows.Forms.Button()
        Me.Cmb_gm0401 = New System.Windows.Forms.ComboBox()
        Me.Bt_Help0400 = New System.Windows.Forms.Button()
        Me.Btn_gm0420 = New System.Windows.Forms.Button()
        Me.Tab_C004.SuspendLayout()
        Me.Tab_P400.SuspendLayout()
        Me.Pnl_gm0403.SuspendLayout()
        CType(Me.GridofDoso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox69.SuspendLayout()
        Me.GroupBox68.SuspendLayout()
        Me.Pnl_gm0402.SuspendLayout()
        Me.Pnl_gm0400.SuspendLayout()
        Me.Pnl_gm0401.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C004
        '
        Me.Tab_C004.Controls.Add(Me.Tab_P400)
        Me.Tab_C004.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C004.Location = New System.Drawing.Point(28, 29)
        Me.Tab_C004.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C004.Name = "Tab_C004"
        Me.Tab_C004.SelectedIndex = 0
        Me.Tab_C004.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C004.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C004.TabIndex = 14
        '
        'Tab_P400
        '
        Me.Tab_P400.Controls.Add(Me.Pnl_gm0403)
        Me.Tab_P400.Controls.Add(Me.Pnl_gm0402)
        Me.Tab_P400.Controls.Add(Me.Bt_Help0400)
        Me.Tab_P400.Controls.Add(Me.Btn_gm0420)
        Me.Tab_P400.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P400.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P400.Name = "Tab_P400"
        Me.Tab_P400.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P400.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P400.TabIndex = 0
        Me.Tab_P400.Text = "土質条件"
        Me.Tab_P400.UseVisualStyleBackColor = True
        '
        'Pnl_gm0403
        '
        Me.Pnl_gm0403.Controls.Add(Me.GridofDoso)
        Me.Pnl_gm0403.Controls.Add(Me.GroupBox28)
        Me.Pnl_gm0403.Controls.Add(Me.Txt_gm0400)
        Me.Pnl_gm0403.Controls.Add(Me.GroupBox69)
        Me.Pnl_gm0403.Controls.Add(Me.GroupBox68)
        Me.Pnl_gm0403.Controls.Add(Me.Label110)
        Me.Pnl_gm0403.Location = New System.Drawing.Point(4, 60)
        Me.Pnl_gm0403.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0403.Name = "Pnl_gm0403"
        Me.Pnl_gm0403.Size = New System.Drawing.Size(923, 470)
        Me.Pnl_gm0403.TabIndex = 2
        '
        'GridofDoso
        '
        Me.GridofDoso.AEC_Cell_Col_Flg = True
        Me.GridofDoso.AEC_Cell_EditFlg = True
        Me.GridofDoso.AEC_Cell_MAX_Value = 0
        Me.GridofDoso.AEC_Cell_MIN_Value = 0
        Me.GridofDoso.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofDoso.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofDoso.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofDoso.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofDoso.AEC_EnterFlg = False
        Me.GridofDoso.AEC_GridName = ""
        Me.GridofDoso.AEC_Gyo_CFlg = False
        Me.GridofDoso.AEC_Gyo_Nmax = 0
        Me.GridofDoso.AEC_HelpMsgCtl = Nothing
        Me.GridofDoso.AEC_HelpMsgFlag = False
        Me.GridofDoso.Aec_Img_Click_Flg = True
        Me.GridofDoso.AEC_Img_Enb_Change = 0
        Me.GridofDoso.AEC_KeyCmdDelFlg = False
        Me.GridofDoso.AEC_LeaveEv_Flg = 0
        Me.GridofDoso.AEC_LineMenuFlag = False
        Me.GridofDoso.AEC_LineNoFlag = False
        Me.GridofDoso.AEC_ReadOnly_Flg = False
        Me.GridofDoso.AEC_RowCount = 0
        Me.GridofDoso.AEC_SelectCellColor_Flg = False
        Me.GridofDoso.AEC_Txt_Enb_Change = 0
        Me.GridofDoso.AllowUserToAddRows = False
        Me.GridofDoso.AllowUserToDeleteRows = False
        Me.GridofDoso.AllowUserToResizeColumns = False
        Me.GridofDoso.AllowUserToResizeRows = False
        Me.GridofDoso.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofDoso.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofDoso.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofDoso.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofDoso.Location = New System.Drawing.Point(3, 2)
        Me.GridofDoso.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofDoso.Name = "GridofDoso"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofDoso.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofDoso.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofDoso.RowTemplate.Height = 18
        Me.GridofDoso.ShowCellToolTips = False
        Me.GridofDoso.Size = New System.Drawing.Size(725, 460)
        Me.GridofDoso.StandardTab = True
        Me.GridofDoso.TabIndex = 13
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.Label242)
        Me.GroupBox28.Controls.Add(Me.Label92)
        Me.GroupBox28.Controls.Add(Me.Label91)
        Me.GroupBox28.Controls.Add(Me.Label90)
        Me.GroupBox28.Controls.Add(Me.Label89)
        Me.GroupBox28.Controls.Add(Me.Label88)
        Me.GroupBox28.ForeColor = System.Drawing.Color.Green
        Me.GroupBox28.Location = New System.Drawing.Point(732, 61)
        Me.GroupBox28.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox28.Size = New System.Drawing.Size(186, 127)
        Me.GroupBox28.TabIndex = 15
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "周面の考え方"
        '
        'Label242
        '
        Me.Label242.AutoSize = True
        Me.Label242.Location = New System.Drawing.Point(21, 52)
        Me.Label242.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(90, 15)
        Me.Label242.TabIndex = 5
        Me.Label242.Text = "周：周面抵抗"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(6, 70)
        Me.Label92.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(105, 15)
        Me.Label92.TabIndex = 4
        Me.Label92.Text = "支持：支持地盤"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(21, 106)
        Me.Label91.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(96, 15)
        Me.Label91.TabIndex = 3
        Me.Label91.Text = "×：考慮しない"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(21, 88)
        Me.Label90.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(84, 15)
        Me.Label90.TabIndex = 2
        Me.Label90.Text = "○：考慮する"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(21, 34)
        Me.Label89.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(159, 15)
        Me.Label89.TabIndex = 1
        Me.Label89.Text = "負：負の周面摩擦の検討"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(21, 16)
        Me.Label88.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(117, 15)
        Me.Label88.TabIndex = 0
        Me.Label88.Text = "支：支持力の検討"
        '
        'Txt_gm0400
        '
        Me.Txt_gm0400.Location = New System.Drawing.Point(836, 38)
        Me.Txt_gm0400.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0400.Name = "Txt_gm0400"
        Me.Txt_gm0400.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0400.TabIndex = 14
        Me.Txt_gm0400.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox69
        '
        Me.GroupBox69.Controls.Add(Me.Label264)
        Me.GroupBox69.Controls.Add(Me.Label259)
        Me.GroupBox69.Controls.Add(Me.Label263)
        Me.GroupBox69.Controls.Add(Me.Label130)
        Me.GroupBox69.Controls.Add(Me.Label131)
        Me.GroupBox69.Controls.Add(Me.Label128)
        Me.GroupBox69.Controls.Add(Me.Label129)
        Me.GroupBox69.Controls.Add(Me.Label127)
        Me.GroupBox69.Controls.Add(Me.Label126)
        Me.GroupBox69.Controls.Add(Me.Label125)
        Me.GroupBox69.Controls.Add(Me.Label87)
        Me.GroupBox69.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox69.Location = New System.Drawing.Point(732, 287)
        Me.GroupBox69.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox69.Name = "GroupBox69"
        Me.GroupBox69.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox69.Size = New System.Drawing.Size(186, 177)
        Me.GroupBox69.TabIndex = 17
        Me.GroupBox69.TabStop = False
        Me.GroupBox69.Text = "Kh値の計算方法"
        '
        'Label264
        '
        Me.Label264.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label264.Location = New System.Drawing.Point(119, 154)
        Me.Label264.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(43, 12)
        Me.Label264.TabIndex = 10
        Me.Label264.Text = "0.733"
        '
        'Label259
        '
        Me.Label259.AutoSize = True
        Me.Label259.Location = New System.Drawing.Point(39, 158)
        Me.Label259.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(84, 15)
        Me.Label259.TabIndex = 9
        Me.Label259.Text = "Kh = 3910N"
        '
        'Label263
        '
        Me.Label263.AutoSize = True
        Me.Label263.Location = New System.Drawing.Point(20, 143)
        Me.Label263.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(68, 15)
        Me.Label263.TabIndex = 8
        Me.Label263.Text = "6：相関式"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(39, 126)
        Me.Label130.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(113, 15)
        Me.Label130.TabIndex = 7
        Me.Label130.Text = "（道路橋示方書）"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(20, 111)
        Me.Label131.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(101, 15)
        Me.Label131.TabIndex = 6
        Me.Label131.Text = "5：E0値→Kh値"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(39, 96)
        Me.Label128.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(113, 15)
        Me.Label128.TabIndex = 5
        Me.Label128.Text = "（道路橋示方書）"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(20, 81)
        Me.Label129.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(95, 15)
        Me.Label129.TabIndex = 4
        Me.Label129.Text = "4：N値→Kh値"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(39, 65)
        Me.Label127.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(80, 15)
        Me.Label127.TabIndex = 3
        Me.Label127.Text = "（横山の図）"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(20, 50)
        Me.Label126.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(95, 15)
        Me.Label126.TabIndex = 2
        Me.Label126.Text = "3：N値→Kh値"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(20, 34)
        Me.Label125.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(108, 15)
        Me.Label125.TabIndex = 1
        Me.Label125.Text = "2：Kh = 1500・N"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(20, 17)
        Me.Label87.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(115, 15)
        Me.Label87.TabIndex = 0
        Me.Label87.Text = "1：Kh値直接入力"
        '
        'GroupBox68
        '
        Me.GroupBox68.Controls.Add(Me.Txt_gm0402)
        Me.GroupBox68.Controls.Add(Me.Txt_gm0401)
        Me.GroupBox68.Controls.Add(Me.Label133)
        Me.GroupBox68.Controls.Add(Me.Label132)
        Me.GroupBox68.Location = New System.Drawing.Point(733, 203)
        Me.GroupBox68.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox68.Name = "GroupBox68"
        Me.GroupBox68.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox68.Size = New System.Drawing.Size(186, 81)
        Me.GroupBox68.TabIndex = 16
        Me.GroupBox68.TabStop = False
        Me.GroupBox68.Text = "地盤反力係数の推定に用いる係数α"
        '
        'Txt_gm0402
        '
        Me.Txt_gm0402.Location = New System.Drawing.Point(90, 54)
        Me.Txt_gm0402.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0402.Name = "Txt_gm0402"
        Me.Txt_gm0402.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0402.TabIndex = 1
        Me.Txt_gm0402.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0401
        '
        Me.Txt_gm0401.Location = New System.Drawing.Point(90, 29)
        Me.Txt_gm0401.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0401.Name = "Txt_gm0401"
        Me.Txt_gm0401.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0401.TabIndex = 0
        Me.Txt_gm0401.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(1, 59)
        Me.Label133.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(85, 15)
        Me.Label133.TabIndex = 1
        Me.Label133.Text = "E0値→Kh値"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(5, 33)
        Me.Label132.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(79, 15)
        Me.Label132.TabIndex = 0
        Me.Label132.Text = "N値→Kh値"
        '
        'Label110
        '
        Me.Label110.Location = New System.Drawing.Point(732, 4)
        Me.Label110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(218, 48)
        Me.Label110.TabIndex = 47
        Me.Label110.Text = "粘性土C→N値計算時に使用" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "する式[qu(N/mm²)=N/X]の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "分母の値(X)"
        '
        'Pnl_gm0402
        '
        Me.Pnl_gm0402.Controls.Add(Me.Chk_gm0400)
        Me.Pnl_gm0402.Controls.Add(Me.Chk_gm0401)
        Me.Pnl_gm0402.Controls.Add(Me.Pnl_gm0400)
        Me.Pnl_gm0402.Controls.Add(Me.Pnl_gm0401)
        Me.Pnl_gm0402.Location = New System.Drawing.Point(78, 4)
        Me.Pnl_gm0402.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0402.Name = "Pnl_gm0402"
        Me.Pnl_gm0402.Size = New System.Drawing.Size(766, 56)
        Me.Pnl_gm0402.TabIndex = 1
        '
        'Chk_gm0400
        '
        Me.Chk_gm0400.Location = New System.Drawing.Point(3, 6)
        Me.Chk_gm0400.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0400.Name = "Chk_gm0400"
        Me.Chk_gm0400.Size = New System.Drawing.Size(188, 20)
        Me.Chk_gm0400.TabIndex = 1
        Me.Chk_gm0400.Text = "法線平行方向毎に設定"
        Me.Chk_gm0400.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0400.UseVisualStyleBackColor = True
        '
        'Chk_gm0401
        '
        Me.Chk_gm0401.Location = New System.Drawing.Point(3, 32)
        Me.Chk_gm0401.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0401.Name = "Chk_gm0401"
        Me.Chk_gm0401.Size = New System.Drawing.Size(188, 20)
        Me.Chk_gm0401.TabIndex = 3
        Me.Chk_gm0401.Text = "法線直角方向毎に設定"
        Me.Chk_gm0401.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0401.UseVisualStyleBackColor = True
        '
        'Pnl_gm0400
        '
        Me.Pnl_gm0400.Controls.Add(Me.Btn_gm0400)
        Me.Pnl_gm0400.Controls.Add(Me.Btn_gm0401)
        Me.Pnl_gm0400.Controls.Add(Me.Btn_gm0402)
        Me.Pnl_gm0400.Controls.Add(Me.Btn_gm0403)
        Me.Pnl_gm0400.Controls.Add(Me.Btn_gm0404)
        Me.Pnl_gm0400.Controls.Add(Me.Cmb_gm0400)
        Me.Pnl_gm0400.Location = New System.Drawing.Point(193, 1)
        Me.Pnl_gm0400.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0400.Name = "Pnl_gm0400"
        Me.Pnl_gm0400.Size = New System.Drawing.Size(565, 28)
        Me.Pnl_gm0400.TabIndex = 2
        '
        'Btn_gm0400
        '
        Me.Btn_gm0400.Location = New System.Drawing.Point(228, 1)
        Me.Btn_gm0400.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0400.Name = "Btn_gm0400"
        Me.Btn_gm0400.Size = New System.Drawing.Size(33, 25)
        Me.Btn_gm0400.TabIndex = 2
        Me.Btn_gm0400.Text = "<<"
        Me.Btn_gm0400.UseVisualStyleBackColor = True
        '
        'Btn_gm0401
        '
        Me.Btn_gm0401.Location = New System.Drawing.Point(260, 1)
        Me.Btn_gm0401.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0401.Name = "Btn_gm0401"
        Me.Btn_gm0401.Size = New System.Drawing.Size(33, 25)
        Me.Btn_gm0401.TabIndex = 3
        Me.Btn_gm0401.Text = "<"
        Me.Btn_gm0401.UseVisualStyleBackColor = True
        '
        'Btn_gm0402
        '
        Me.Btn_gm0402.Location = New System.Drawing.Point(292, 1)
        Me.Btn_gm0402.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0402.Name = "Btn_gm0402"
        Me.Btn_gm0402.Size = New System.Drawing.Size(33, 25)
        Me.Btn_gm0402.TabIndex = 4
        Me.Btn_gm0402.Text = ">"
        Me.Btn_gm0402.UseVisualStyleBackColor = True
        '
        'Btn_gm0403
        '
        Me.Btn_gm0403.Location = New System.Drawing.Point(324, 1)
        Me.Btn_gm0403.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0403.Name = "Btn_gm0403"
        Me.Btn_gm0403.Size = New System.Drawing.Size(33, 25)
        Me.Btn_gm0403.TabIndex = 5
        Me.Btn_gm0403.Text = ">>"
        Me.Btn_gm0403.UseVisualStyleBackColor = True
        '
        'Btn_gm0404
        '
        Me.Btn_gm0404.Location = New System.Drawing.Point(356, 1)
        Me.Btn_gm0404.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0404.Name = "Btn_gm0404"
        Me.Btn_gm0404.Size = New System.Drawing.Size(201, 25)
        Me.Btn_gm0404.TabIndex = 6
        Me.Btn_gm0404.Text = "法線平行方向一括コピー"
        Me.Btn_gm0404.UseVisualStyleBackColor = True
        '
        'Cmb_gm0400
        '
        Me.Cmb_gm0400.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0400.FormattingEnabled = True
        Me.Cmb_gm0400.Location = New System.Drawing.Point(1, 2)
        Me.Cmb_gm0400.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0400.Name = "Cmb_gm0400"
        Me.Cmb_gm0400.Size = New System.Drawing.Size(225, 23)
        Me.Cmb_gm0400.TabIndex = 1
        '
        'Pnl_gm0401
        '
        Me.Pnl_gm0401.Controls.Add(Me.Btn_gm0410)
        Me.Pnl_gm0401.Controls.Add(Me.Btn_gm0411)
        Me.Pnl_gm0401.Controls.Add(Me.Btn_gm0412)
        Me.Pnl_gm0401.Controls.Add(Me.Btn_gm0413)
        Me.Pnl_gm0401.Controls.Add(Me.Btn_gm0414)
        Me.Pnl_gm0401.Controls.Add(Me.Cmb_gm0401)
        Me.Pnl_gm0401.Location = New System.Drawing.Point(193, 28)
        Me.Pnl_gm0401.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0401.Name = "Pnl_gm0401"
        Me.Pnl_gm0401.Size = New System.Drawing.Size(565, 28)
        Me.Pnl_gm0401.TabIndex = 4
        '
        'Btn_gm0410
        '
        Me.Btn_gm0410.Location = New System.Drawing.Point(228, 1)
        Me.Btn_gm0410.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0410.Name = "Btn_gm0410"
        Me.Btn_gm0410.Size = New System.Drawing.Size(33, 25)
        Me.Btn_gm0410.TabIndex = 8
        Me.Btn_gm0410.Text = "<<"
        Me.Btn_gm0410.UseVisualStyleBackColor = True
        '
        'Btn_gm0411
        '
        Me.Btn_gm0411.Location = New System.Drawing.Point(260, 1)
        Me.Btn_gm0411.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0411.Name = "Btn_gm0411"
        Me.Btn_gm0411.Size = New System.Drawing.Size(33, 25)
        Me.Btn_gm0411.TabIndex = 9
        Me.Btn_gm0411.Text = "<"
        Me.Btn_gm0411.UseVisualStyleBackColor = True
        '
        'Btn_gm0412
        '
        Me.Btn_gm0412.Location = New System.Drawing.Point(292, 1)
        Me.Btn_gm0412.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0412.Name = "Btn_gm0412"
        Me.Btn_gm0412.Size = New System.Drawing.Size(33, 25)
        Me.Btn_gm0412.TabIndex = 10
        Me.Btn_gm0412.Text = ">"
        Me.Btn_gm0412.UseVisualStyleBackColor = True
        '
        'Btn_gm0413
        '
        Me.Btn_gm0413.Location = New System.Drawing.Point(324, 1)
        Me.Btn_gm0413.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0413.Name = "Btn_gm0413"
        Me.Btn_gm0413.Size = New System.Drawing.Size(33, 25)
        Me.Btn_gm0413.TabIndex = 11
        Me.Btn_gm0413.Text = ">>"
        Me.Btn_gm0413.UseVisualStyleBackColor = True
        '
        'Btn_gm0414
        '
        Me.Btn_gm0414.Location = New System.Drawing.Point(356, 1)
        Me.Btn_gm0414.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0414.Name = "Btn_gm0414"
        Me.Btn_gm0414.Size = New System.Drawing.Size(201, 25)
        Me.Btn_gm0414.TabIndex = 12
        Me.Btn_gm0414.Text = "法線直角方向一括コピー"
        Me.Btn_gm0414.UseVisualStyleBackColor = True
        '
        'Cmb_gm0401
        '
        Me.Cmb_gm0401.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0401.FormattingEnabled = True
        Me.Cmb_gm0401.Location = New System.Drawing.Point(1, 2)
        Me.Cmb_gm0401.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0401.Name = "Cmb_gm0401"
        Me.Cmb_gm0401.Size = New System.Drawing.Size(225, 23)
        Me.Cmb_gm0401.TabIndex = 7
        '
        'Bt_Help0400
        '
        Me.Bt_Help0400.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0400.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help0400.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0400.Name = "Bt_Help0400"
        Me.Bt_Help0400.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0400.TabIndex = 100
        Me.Bt_Help0400.Text = "ヘルプ"
        Me.Bt_Help0400.UseVisualStyleBackColor = True
        '
        'Btn_gm0420
        '
        Me.Btn_gm0420.Location = New System.Drawing.Point(6, 5)
        Me.Btn_gm0420.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0420.Name = "Btn_gm0420"
        Me.Btn_gm0420.Size = New System.Drawing.Size(70, 54)
        Me.Btn_gm0420.TabIndex = 0
        Me.Btn_gm0420.Text = "地表面" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "計算"
        Me.Btn_gm0420.UseVisualStyleBackColor = True
        '
        'FrmM_KuiDos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1440, 1179)
        Me.Controls.Add(Me.Tab_C004)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmM_KuiDos"
        Me.Text = "FrmM_KuiDos"
        Me.Tab_C004.ResumeLayout(False)
        Me.Tab_P400.ResumeLayout(False)
        Me.Pnl_gm0403.ResumeLayout(False)
        Me.Pnl_gm0403.PerformLayout()
        CType(Me.GridofDoso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox69.ResumeLayout(False)
        Me.GroupBox69.PerformLayout()
        Me.GroupBox68.ResumeLayout(False)
        Me.GroupBox68.PerformLayout()
        Me.Pnl_gm0402.ResumeLayout(False)
        Me.Pnl_gm0400.ResumeLayout(False)
        Me.Pnl_gm0401.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tab_C004 As TabControl
    Friend WithEvents Tab_P400 As TabPage
    Friend WithEvents Pnl_gm0403 As Panel
    Friend WithEvents GridofDoso As AEC_GRID
    Friend WithEvents GroupBox28 As GroupBox
    Friend WithEvents Label242 As Label
    Friend WithEvents Label92 As Label
    Friend WithEvents Label91 As Label
    Friend WithEvents Label90 As Label
    Friend WithEvents Label89 As Label
    Friend WithEvents Label88 As Label
    Friend WithEvents Txt_gm0400 As TextBox
    Friend WithEvents GroupBox69 As GroupBox
    Friend WithEvents Label264 As Label
    Friend WithEvents Label259 As Label
    Friend WithEvents Label263 As Label
    Friend WithEvents Label130 As Label
    Friend WithEvents Label131 As Label
    Friend WithEvents Label128 As Label
    Friend WithEvents Label129 As Label
    Friend WithEvents Label127 As Label
    Friend WithEvents Label126 As Label
    Friend WithEvents Label125 As Label
    Friend WithEvents Label87 As Label
    Friend WithEvents GroupBox68 As GroupBox
    Friend WithEvents Txt_gm0402 As TextBox
    Friend WithEvents Txt_gm0401 As TextBox
    Friend WithEvents Label133 As Label
    Friend WithEvents Label132 As Label
    Friend WithEvents Label110 As Label
    Friend WithEvents Pnl_gm0402 As Panel
    Friend WithEvents Chk_gm0400 As CheckBox
    Friend WithEvents Chk_gm0401 As CheckBox
    Friend WithEvents Pnl_gm0400 As Panel
    Friend WithEvents Btn_gm0400 As Button
    Friend WithEvents Btn_gm0401 As Button
    Friend WithEvents Btn_gm0402 As Button
    Friend WithEvents Btn_gm0403 As Button
    Friend WithEvents Btn_gm0404 As Button
    Friend WithEvents Cmb_gm0400 As ComboBox
    Friend WithEvents Pnl_gm0401 As Panel
    Friend WithEvents Btn_gm0410 As Button
    Friend WithEvents Btn_gm0411 As Button
    Friend WithEvents Btn_gm0412 As Button
    Friend WithEvents Btn_gm0413 As Button
    Friend WithEvents Btn_gm0414 As Button
    Friend WithEvents Cmb_gm0401 As ComboBox
    Friend WithEvents Bt_Help0400 As Button
    Friend WithEvents Btn_gm0420 As Button
End Class
