Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Btn_gm0021.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0021.Name = "Btn_gm0021"
        Me.Btn_gm0021.Size = New System.Drawing.Size(21, 25)
        Me.Btn_gm0021.TabIndex = 2
        Me.Btn_gm0021.Text = ">"
        Me.Btn_gm0021.UseVisualStyleBackColor = True
        '
        'Btn_gm0020
        '
        Me.Btn_gm0020.Location = New System.Drawing.Point(257, 35)
        Me.Btn_gm0020.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0020.Name = "Btn_gm0020"
        Me.Btn_gm0020.Size = New System.Drawing.Size(21, 25)
        Me.Btn_gm0020.TabIndex = 1
        Me.Btn_gm0020.Text = "<"
        Me.Btn_gm0020.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(37, 16)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(67, 15)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "桟橋種類"
        '
        'Cmb_gm0020
        '
        Me.Cmb_gm0020.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0020.FormattingEnabled = True
        Me.Cmb_gm0020.Location = New System.Drawing.Point(40, 35)
        Me.Cmb_gm0020.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0020.Name = "Cmb_gm0020"
        Me.Cmb_gm0020.Size = New System.Drawing.Size(212, 23)
        Me.Cmb_gm0020.TabIndex = 0
        '
        'Tab_P005
        '
        Me.Tab_P005.Controls.Add(Me.Bt_Help0005)
        Me.Tab_P005.Controls.Add(Me.Btn_gm0027)
        Me.Tab_P005.Controls.Add(Me.Btn_gm0026)
        Me.Tab_P005.Controls.Add(Me.GroupBox48)
        Me.Tab_P005.Controls.Add(Me.GroupBox35)
        Me.Tab_P005.Controls.Add(Me.GroupBox43)
        Me.Tab_P005.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P005.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P005.Name = "Tab_P005"
        Me.Tab_P005.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P005.TabIndex = 5
        Me.Tab_P005.Text = "部分係数"
        Me.Tab_P005.UseVisualStyleBackColor = True
        '
        'Bt_Help0005
        '
        Me.Bt_Help0005.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help0005.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help0005.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0005.Name = "Bt_Help0005"
        Me.Bt_Help0005.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0005.TabIndex = 28
        Me.Bt_Help0005.Text = "ヘルプ"
        Me.Bt_Help0005.UseVisualStyleBackColor = True
        '
        'Btn_gm0027
        '
        Me.Btn_gm0027.Location = New System.Drawing.Point(798, 482)
        Me.Btn_gm0027.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0027.Name = "Btn_gm0027"
        Me.Btn_gm0027.Size = New System.Drawing.Size(123, 31)
        Me.Btn_gm0027.TabIndex = 30
        Me.Btn_gm0027.Text = "エクスポート"
        Me.Btn_gm0027.UseVisualStyleBackColor = True
        '
        'Btn_gm0026
        '
        Me.Btn_gm0026.Location = New System.Drawing.Point(668, 482)
        Me.Btn_gm0026.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0026.Name = "Btn_gm0026"
        Me.Btn_gm0026.Size = New System.Drawing.Size(123, 31)
        Me.Btn_gm0026.TabIndex = 29
        Me.Btn_gm0026.Text = "インポート"
        Me.Btn_gm0026.UseVisualStyleBackColor = True
        '
        'GroupBox48
        '
        Me.GroupBox48.Controls.Add(Me.Label281)
        Me.GroupBox48.Controls.Add(Me.Label282)
        Me.GroupBox48.Controls.Add(Me.Panel54)
        Me.GroupBox48.Controls.Add(Me.Panel55)
        Me.GroupBox48.Location = New System.Drawing.Point(478, 284)
        Me.GroupBox48.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox48.Size = New System.Drawing.Size(444, 75)
        Me.GroupBox48.TabIndex = 28
        Me.GroupBox48.TabStop = False
        Me.GroupBox48.Text = "負の周面摩擦"
        '
        'Label281
        '
        Me.Label281.AutoSize = True
        Me.Label281.Location = New System.Drawing.Point(35, 51)
        Me.Label281.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(82, 15)
        Me.Label281.TabIndex = 26
        Me.Label281.Text = "降伏応力度"
        '
        'Label282
        '
        Me.Label282.AutoSize = True
        Me.Label282.Location = New System.Drawing.Point(35, 21)
        Me.Label282.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(82, 15)
        Me.Label282.TabIndex = 25
        Me.Label282.Text = "極限支持力"
        '
        'Panel54
        '
        Me.Panel54.Controls.Add(Me.Txt_gm0092)
        Me.Panel54.Controls.Add(Me.Txt_gm0093)
        Me.Panel54.Controls.Add(Me.Txt_gm0094)
        Me.Panel54.Location = New System.Drawing.Point(156, 42)
        Me.Panel54.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(260, 30)
        Me.Panel54.TabIndex = 21
        '
        'Txt_gm0092
        '
        Me.Txt_gm0092.Location = New System.Drawing.Point(3, 1)
        Me.Txt_gm0092.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0092.Name = "Txt_gm0092"
        Me.Txt_gm0092.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0092.TabIndex = 0
        Me.Txt_gm0092.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0093
        '
        Me.Txt_gm0093.Location = New System.Drawing.Point(87, 1)
        Me.Txt_gm0093.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0093.Name = "Txt_gm0093"
        Me.Txt_gm0093.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0093.TabIndex = 1
        Me.Txt_gm0093.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0094
        '
        Me.Txt_gm0094.Location = New System.Drawing.Point(172, 1)
        Me.Txt_gm0094.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0094.Name = "Txt_gm0094"
        Me.Txt_gm0094.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0094.TabIndex = 2
        Me.Txt_gm0094.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel55
        '
        Me.Panel55.Controls.Add(Me.Txt_gm0089)
        Me.Panel55.Controls.Add(Me.Txt_gm0090)
        Me.Panel55.Controls.Add(Me.Txt_gm0091)
        Me.Panel55.Location = New System.Drawing.Point(156, 11)
        Me.Panel55.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(260, 30)
        Me.Panel55.TabIndex = 20
        '
        'Txt_gm0089
        '
        Me.Txt_gm0089.Location = New System.Drawing.Point(3, 1)
        Me.Txt_gm0089.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0089.Name = "Txt_gm0089"
        Me.Txt_gm0089.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0089.TabIndex = 0
        Me.Txt_gm0089.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0090
        '
        Me.Txt_gm0090.Location = New System.Drawing.Point(87, 1)
        Me.Txt_gm0090.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0090.Name = "Txt_gm0090"
        Me.Txt_gm0090.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0090.TabIndex = 1
        Me.Txt_gm0090.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0091
        '
        Me.Txt_gm0091.Location = New System.Drawing.Point(172, 1)
        Me.Txt_gm0091.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0091.Name = "Txt_gm0091"
        Me.Txt_gm0091.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0091.TabIndex = 2
        Me.Txt_gm0091.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.Panel40)
        Me.GroupBox35.Controls.Add(Me.GroupBox41)
        Me.GroupBox35.Controls.Add(Me.GroupBox38)
        Me.GroupBox35.Controls.Add(Me.GroupBox39)
        Me.GroupBox35.Controls.Add(Me.GroupBox37)
        Me.GroupBox35.Controls.Add(Me.GroupBox36)
        Me.GroupBox35.Location = New System.Drawing.Point(19, 38)
        Me.GroupBox35.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox35.Size = New System.Drawing.Size(443, 475)
        Me.GroupBox35.TabIndex = 1
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "応力"
        '
        'Panel40
        '
        Me.Panel40.Controls.Add(Me.Label269)
        Me.Panel40.Controls.Add(Me.Label266)
        Me.Panel40.Controls.Add(Me.Label265)
        Me.Panel40.Location = New System.Drawing.Point(160, 18)
        Me.Panel40.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(251, 21)
        Me.Panel40.TabIndex = 19
        '
        'Label269
        '
        Me.Label269.AutoSize = True
        Me.Label269.Location = New System.Drawing.Point(15, 4)
        Me.Label269.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(52, 15)
        Me.Label269.TabIndex = 9
        Me.Label269.Text = "荷重項"
        '
        'Label266
        '
        Me.Label266.AutoSize = True
        Me.Label266.Location = New System.Drawing.Point(91, 4)
        Me.Label266.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label266.Name = "Label266"
        Me.Label266.Size = New System.Drawing.Size(52, 15)
        Me.Label266.TabIndex = 11
        Me.Label266.Text = "抵抗項"
        '
        'Label265
        '
        Me.Label265.AutoSize = True
        Me.Label265.Location = New System.Drawing.Point(170, 4)
        Me.Label265.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(67, 15)
        Me.Label265.TabIndex = 13
        Me.Label265.Text = "調整係数"
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.Panel42)
        Me.GroupBox41.Location = New System.Drawing.Point(12, 138)
        Me.GroupBox41.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox41.Size = New System.Drawing.Size(420, 46)
        Me.GroupBox41.TabIndex = 24
        Me.GroupBox41.TabStop = False
        Me.GroupBox41.Text = "暴風時"
        '
        'Panel42
        '
        Me.Panel42.Controls.Add(Me.Txt_gm0056)
        Me.Panel42.Controls.Add(Me.Txt_gm0057)
        Me.Panel42.Controls.Add(Me.Txt_gm0058)
        Me.Panel42.Location = New System.Drawing.Point(139, 11)
        Me.Panel42.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(260, 30)
        Me.Panel42.TabIndex = 19
        '
        'Txt_gm0056
        '
        Me.Txt_gm0056.Location = New System.Drawing.Point(3, 1)
        Me.Txt_gm0056.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0056.Name = "Txt_gm0056"
        Me.Txt_gm0056.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0056.TabIndex = 0
        Me.Txt_gm0056.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0057
        '
        Me.Txt_gm0057.Location = New System.Drawing.Point(87, 1)
        Me.Txt_gm0057.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0057.Name = "Txt_gm0057"
        Me.Txt_gm0057.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0057.TabIndex = 1
        Me.Txt_gm0057.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0058
        '
        Me.Txt_gm0058.Location = New System.Drawing.Point(172, 1)
        Me.Txt_gm0058.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0058.Name = "Txt_gm0058"
        Me.Txt_gm0058.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0058.TabIndex = 2
        Me.Txt_gm0058.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.Panel43)
        Me.GroupBox38.Location = New System.Drawing.Point(12, 190)
        Me.GroupBox38.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox38.Size = New System.Drawing.Size(420, 46)
        Me.GroupBox38.TabIndex = 23
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Text = "牽引時"
        '
        'Panel43
        '
        Me.Panel43.Controls.Add(Me.Txt_gm0059)
        Me.Panel43.Controls.Add(Me.Txt_gm0060)
        Me.Panel43.Controls.Add(Me.Txt_gm0061)
        Me.Panel43.Location = New System.Drawing.Point(139, 11)
        Me.Panel43.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(260, 30)
        Me.Panel43.TabIndex = 19
        '
        'Txt_gm0059
        '
        Me.Txt_gm0059.Location = New System.Drawing.Point(3, 1)
        Me.Txt_gm0059.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0059.Name = "Txt_gm0059"
        Me.Txt_gm0059.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0059.TabIndex = 0
        Me.Txt_gm0059.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0060
        '
        Me.Txt_gm0060.Location = New System.Drawing.Point(87, 1)
        Me.Txt_gm0060.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0060.Name = "Txt_gm0060"
        Me.Txt_gm0060.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0060.TabIndex = 1
        Me.Txt_gm0060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0061
        '
        Me.Txt_gm0061.Location = New System.Drawing.Point(172, 1)
        Me.Txt_gm0061.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0061.Name = "Txt_gm0061"
        Me.Txt_gm0061.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0061.TabIndex = 2
        Me.Txt_gm0061.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.GroupBox40)
        Me.GroupBox39.Controls.Add(Me.GroupBox42)
        Me.GroupBox39.Location = New System.Drawing.Point(12, 244)
        Me.GroupBox39.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox39.Size = New System.Drawing.Size(420, 226)
        Me.GroupBox39.TabIndex = 22
        Me.GroupBox39.TabStop = False
        Me.GroupBox39.Text = "接岸時"
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.GroupBox45)
        Me.GroupBox40.Controls.Add(Me.GroupBox44)
        Me.GroupBox40.Location = New System.Drawing.Point(8, 19)
        Me.GroupBox40.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox40.Size = New System.Drawing.Size(404, 151)
        Me.GroupBox40.TabIndex = 25
        Me.GroupBox40.TabStop = False
        Me.GroupBox40.Text = "直杭式"
        '
        'GroupBox45
        '
        Me.GroupBox45.Controls.Add(Me.Panel46)
        Me.GroupBox45.Location = New System.Drawing.Point(8, 100)
        Me.GroupBox45.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox45.Size = New System.Drawing.Size(388, 46)
        Me.GroupBox45.TabIndex = 29
        Me.GroupBox45.TabStop = False
        Me.GroupBox45.Text = "引張"
        '
        'Panel46
        '
        Me.Panel46.Controls.Add(Me.Txt_gm0068)
        Me.Panel46.Controls.Add(Me.Txt_gm0069)
        Me.Panel46.Controls.Add(Me.Txt_gm0070)
        Me.Panel46.Location = New System.Drawing.Point(123, 11)
        Me.Panel46.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(260, 30)
        Me.Panel46.TabIndex = 20
        '
        'Txt_gm0068
        '
        Me.Txt_gm0068.Location = New System.Drawing.Point(3, 1)
        Me.Txt_gm0068.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0068.Name = "Txt_gm0068"
        Me.Txt_gm0068.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0068.TabIndex = 0
        Me.Txt_gm0068.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0069
        '
        Me.Txt_gm0069.Location = New System.Drawing.Point(87, 1)
        Me.Txt_gm0069.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0069.Name = "Txt_gm0069"
        Me.Txt_gm0069.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0069.TabIndex = 1
        Me.Txt_gm0069.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0070
        '
        Me.Txt_gm0070.Location = New System.Drawing.Point(172, 1)
        Me.Txt_gm0070.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0070.Name = "Txt_gm0070"
        Me.Txt_gm0070.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0070.TabIndex = 2
        Me.Txt_gm0070.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox44
        '
        Me.GroupBox44.Controls.Add(Me.Label262)
        Me.GroupBox44.Controls.Add(Me.Label261)
        Me.GroupBox44.Controls.Add(Me.Panel45)
        Me.GroupBox44.Controls.Add(Me.Panel44)
        Me.GroupBox44.Location = New System.Drawing.Point(8, 21)
        Me.GroupBox44.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox44.Size = New System.Drawing.Size(388, 75)
        Me.GroupBox44.TabIndex = 28
        Me.GroupBox44.TabStop = False
        Me.GroupBox44.Text = "圧縮"
        '
        'Label262
        '
        Me.Label262.AutoSize = True
        Me.Label262.Location = New System.Drawing.Point(11, 46)
        Me.Label262.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(105, 15)
        Me.Label262.TabIndex = 23
        Me.Label262.Text = "水深12.0m以上"
        '
        'Label261
        '
        Me.Label261.AutoSize = True
        Me.Label261.Location = New System.Drawing.Point(11, 18)
        Me.Label261.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(105, 15)
        Me.Label261.TabIndex = 22
        Me.Label261.Text = "水深12.0m未満"
        '
        'Panel45
        '
        Me.Panel45.Controls.Add(Me.Txt_gm0065)
        Me.Panel45.Controls.Add(Me.Txt_gm0066)
        Me.Panel45.Controls.Add(Me.Txt_gm0067)
        Me.Panel45.Location = New System.Drawing.Point(123, 41)
        Me.Panel45.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(260, 30)
        Me.Panel45.TabIndex = 21
        '
        'Txt_gm0065
        '
        Me.Txt_gm0065.Location = New System.Drawing.Point(3, 1)
        Me.Txt_gm0065.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0065.Name = "Txt_gm0065"
        Me.Txt_gm0065.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0065.TabIndex = 0
        Me.Txt_gm0065.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0066
        '
        Me.Txt_gm0066.Location = New System.Drawing.Point(87, 1)
        Me.Txt_gm0066.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0066.Name = "Txt_gm0066"
        Me.Txt_gm0066.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0066.TabIndex = 1
        Me.Txt_gm0066.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0067
        '
        Me.Txt_gm0067.Location = New System.Drawing.Point(172, 1)
        Me.Txt_gm0067.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0067.Name = "Txt_gm0067"
        Me.Txt_gm0067.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0067.TabIndex = 2
        Me.Txt_gm0067.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel44
        '
        Me.Panel44.Controls.Add(Me.Txt_gm0062)
        Me.Panel44.Controls.Add(Me.Txt_gm0063)
        Me.Panel44.Controls.Add(Me.Txt_gm0064)
        Me.Panel44.Location = New System.Drawing.Point(123, 11)
        Me.Panel44.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(260, 30)
        Me.Panel44.TabIndex = 20
        '
        'Txt_gm0062
        '
        Me.Txt_gm0062.Location = New System.Drawing.Point(3, 1)
        Me.Txt_gm0062.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0062.Name = "Txt_gm0062"
        Me.Txt_gm0062.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0062.TabIndex = 0
        Me.Txt_gm0062.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0063
        '
        Me.Txt_gm0063.Location = New System.Drawing.Point(87, 1)
        Me.Txt_gm0063.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0063.Name = "Txt_gm0063"
        Me.Txt_gm0063.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0063.TabIndex = 1
        Me.Txt_gm0063.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0064
        '
        Me.Txt_gm0064.Location = New System.Drawing.Point(172, 1)
        Me.Txt_gm0064.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0064.Name = "Txt_gm0064"
        Me.Txt_gm0064.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0064.TabIndex = 2
        Me.Txt_gm0064.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.Panel47)
        Me.GroupBox42.Location = New System.Drawing.Point(8, 175)
        Me.GroupBox42.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox42.Size = New System.Drawing.Size(404, 46)
        Me.GroupBox42.TabIndex = 26
        Me.GroupBox42.TabStop = False
        Me.GroupBox42.Text = "斜杭式"
        '
        'Panel47
        '
        Me.Panel47.Controls.Add(Me.Txt_gm0071)
        Me.Panel47.Controls.Add(Me.Txt_gm0072)
        Me.Panel47.Controls.Add(Me.Txt_gm0073)
        Me.Panel47.Location = New System.Drawing.Point(131, 11)
        Me.Panel47.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(260, 30)
        Me.Panel47.TabIndex = 21
        '
        'Txt_gm0071
        '
        Me.Txt_gm0071.Location = New System.Drawing.Point(3, 1)
        Me.Txt_gm0071.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0071.Name = "Txt_gm0071"
        Me.Txt_gm0071.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0071.TabIndex = 0
        Me.Txt_gm0071.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0072
        '
        Me.Txt_gm0072.Location = New System.Drawing.Point(87, 1)
        Me.Txt_gm0072.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0072.Name = "Txt_gm0072"
        Me.Txt_gm0072.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0072.TabIndex = 1
        Me.Txt_gm0072.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0073
        '
        Me.Txt_gm0073.Location = New System.Drawing.Point(172, 1)
        Me.Txt_gm0073.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0073.Name = "Txt_gm0073"
        Me.Txt_gm0073.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0073.TabIndex = 2
        Me.Txt_gm0073.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.Panel41)
        Me.GroupBox37.Location = New System.Drawing.Point(12, 85)
        Me.GroupBox37.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox37.Size = New System.Drawing.Size(420, 46)
        Me.GroupBox37.TabIndex = 21
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "L1地震動"
        '
        'Panel41
        '
        Me.Panel41.Controls.Add(Me.Txt_gm0053)
        Me.Panel41.Controls.Add(Me.Txt_gm0054)
        Me.Panel41.Controls.Add(Me.Txt_gm0055)
        Me.Panel41.Location = New System.Drawing.Point(139, 11)
        Me.Panel41.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(260, 30)
        Me.Panel41.TabIndex = 19
        '
        'Txt_gm0053
        '
        Me.Txt_gm0053.Location = New System.Drawing.Point(3, 1)
        Me.Txt_gm0053.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0053.Name = "Txt_gm0053"
        Me.Txt_gm0053.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0053.TabIndex = 0
        Me.Txt_gm0053.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0054
        '
        Me.Txt_gm0054.Location = New System.Drawing.Point(87, 1)
        Me.Txt_gm0054.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0054.Name = "Txt_gm0054"
        Me.Txt_gm0054.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0054.TabIndex = 1
        Me.Txt_gm0054.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0055
        '
        Me.Txt_gm0055.Location = New System.Drawing.Point(172, 1)
        Me.Txt_gm0055.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0055.Name = "Txt_gm0055"
        Me.Txt_gm0055.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0055.TabIndex = 2
        Me.Txt_gm0055.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.Panel39)
        Me.GroupBox36.Location = New System.Drawing.Point(12, 34)
        Me.GroupBox36.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox36.Size = New System.Drawing.Size(420, 46)
        Me.GroupBox36.TabIndex = 20
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "永続状態"
        '
        'Panel39
        '
        Me.Panel39.Controls.Add(Me.Txt_gm0050)
        Me.Panel39.Controls.Add(Me.Txt_gm0051)
        Me.Panel39.Controls.Add(Me.Txt_gm0052)
        Me.Panel39.Location = New System.Drawing.Point(139, 11)
        Me.Panel39.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(260, 30)
        Me.Panel39.TabIndex = 18
        '
        'Txt_gm0050
        '
        Me.Txt_gm0050.Location = New System.Drawing.Point(3, 1)
        Me.Txt_gm0050.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0050.Name = "Txt_gm0050"
        Me.Txt_gm0050.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0050.TabIndex = 0
        Me.Txt_gm0050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0051
        '
        Me.Txt_gm0051.Location = New System.Drawing.Point(87, 1)
        Me.Txt_gm0051.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0051.Name = "Txt_gm0051"
        Me.Txt_gm0051.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0051.TabIndex = 1
        Me.Txt_gm0051.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0052
        '
        Me.Txt_gm0052.Location = New System.Drawing.Point(172, 1)
        Me.Txt_gm0052.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0052.Name = "Txt_gm0052"
        Me.Txt_gm0052.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0052.TabIndex = 2
        Me.Txt_gm0052.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox43
        '
        Me.GroupBox43.Controls.Add(Me.GroupBox47)
        Me.GroupBox43.Controls.Add(Me.Panel49)
        Me.GroupBox43.Controls.Add(Me.GroupBox46)
        Me.GroupBox43.Location = New System.Drawing.Point(478, 38)
        Me.GroupBox43.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox43.Size = New System.Drawing.Size(443, 229)
        Me.GroupBox43.TabIndex = 27
        Me.GroupBox43.TabStop = False
        Me.GroupBox43.Text = "支持力"
        '
        'GroupBox47
        '
        Me.GroupBox47.Controls.Add(Me.Label279)
        Me.GroupBox47.Controls.Add(Me.Label280)
        Me.GroupBox47.Controls.Add(Me.Label276)
        Me.GroupBox47.Controls.Add(Me.Label278)
        Me.GroupBox47.Controls.Add(Me.Panel53)
        Me.GroupBox47.Controls.Add(Me.Panel51)
        Me.GroupBox47.Controls.Add(Me.Panel52)
        Me.GroupBox47.Location = New System.Drawing.Point(12, 114)
        Me.GroupBox47.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox47.Size = New System.Drawing.Size(420, 108)
        Me.GroupBox47.TabIndex = 27
        Me.GroupBox47.TabStop = False
        Me.GroupBox47.Text = "L1地震動・暴風時"
        '
        'Label279
        '
        Me.Label279.AutoSize = True
        Me.Label279.Location = New System.Drawing.Point(75, 51)
        Me.Label279.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(52, 15)
        Me.Label279.TabIndex = 28
        Me.Label279.Text = "摩擦杭"
        '
        'Label280
        '
        Me.Label280.AutoSize = True
        Me.Label280.Location = New System.Drawing.Point(75, 21)
        Me.Label280.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(52, 15)
        Me.Label280.TabIndex = 27
        Me.Label280.Text = "支持杭"
        '
        'Label276
        '
        Me.Label276.AutoSize = True
        Me.Label276.Location = New System.Drawing.Point(17, 84)
        Me.Label276.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(37, 15)
        Me.Label276.TabIndex = 26
        Me.Label276.Text = "引抜"
        '
        'Label278
        '
        Me.Label278.AutoSize = True
        Me.Label278.Location = New System.Drawing.Point(17, 21)
        Me.Label278.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(37, 15)
        Me.Label278.TabIndex = 25
        Me.Label278.Text = "押込"
        '
        'Panel53
        '
        Me.Panel53.Controls.Add(Me.Txt_gm0086)
        Me.Panel53.Controls.Add(Me.Txt_gm0087)
        Me.Panel53.Controls.Add(Me.Txt_gm0088)
        Me.Panel53.Location = New System.Drawing.Point(144, 74)
        Me.Panel53.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(260, 30)
        Me.Panel53.TabIndex = 20
        '
        'Txt_gm0086
        '
        Me.Txt_gm0086.Location = New System.Drawing.Point(3, 1)
        Me.Txt_gm0086.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0086.Name = "Txt_gm0086"
        Me.Txt_gm0086.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0086.TabIndex = 0
        Me.Txt_gm0086.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0087
        '
        Me.Txt_gm0087.Location = New System.Drawing.Point(87, 1)
        Me.Txt_gm0087.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0087.Name = "Txt_gm0087"
        Me.Txt_gm0087.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0087.TabIndex = 1
        Me.Txt_gm0087.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0088
        '
        Me.Txt_gm0088.Location = New System.Drawing.Point(172, 1)
        Me.Txt_gm0088.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0088.Name = "Txt_gm0088"
        Me.Txt_gm0088.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0088.TabIndex = 2
        Me.Txt_gm0088.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel51
        '
        Me.Panel51.Controls.Add(Me.Txt_gm0083)
        Me.Panel51.Controls.Add(Me.Txt_gm0084)
        Me.Panel51.Controls.Add(Me.Txt_gm0085)
        Me.Panel51.Location = New System.Drawing.Point(144, 42)
        Me.Panel51.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(260, 30)
        Me.Panel51.TabIndex = 19
        '
        'Txt_gm0083
        '
        Me.Txt_gm0083.Location = New System.Drawing.Point(3, 1)
        Me.Txt_gm0083.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0083.Name = "Txt_gm0083"
        Me.Txt_gm0083.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0083.TabIndex = 0
        Me.Txt_gm0083.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0084
        '
        Me.Txt_gm0084.Location = New System.Drawing.Point(87, 1)
        Me.Txt_gm0084.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0084.Name = "Txt_gm0084"
        Me.Txt_gm0084.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0084.TabIndex = 1
        Me.Txt_gm0084.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0085
        '
        Me.Txt_gm0085.Location = New System.Drawing.Point(172, 1)
        Me.Txt_gm0085.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0085.Name = "Txt_gm0085"
        Me.Txt_gm0085.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0085.TabIndex = 2
        Me.Txt_gm0085.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel52
        '
        Me.Panel52.Controls.Add(Me.Txt_gm0080)
        Me.Panel52.Controls.Add(Me.Txt_gm0081)
        Me.Panel52.Controls.Add(Me.Txt_gm0082)
        Me.Panel52.Location = New System.Drawing.Point(144, 11)
        Me.Panel52.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(260, 30)
        Me.Panel52.TabIndex = 18
        '
        'Txt_gm0080
        '
        Me.Txt_gm0080.Location = New System.Drawing.Point(3, 1)
        Me.Txt_gm0080.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0080.Name = "Txt_gm0080"
        Me.Txt_gm0080.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0080.TabIndex = 0
        Me.Txt_gm0080.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0081
        '
        Me.Txt_gm0081.Location = New System.Drawing.Point(87, 1)
        Me.Txt_gm0081.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0081.Name = "Txt_gm0081"
        Me.Txt_gm0081.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0081.TabIndex = 1
        Me.Txt_gm0081.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0082
        '
        Me.Txt_gm0082.Location = New System.Drawing.Point(172, 1)
        Me.Txt_gm0082.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0082.Name = "Txt_gm0082"
        Me.Txt_gm0082.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0082.TabIndex = 2
        Me.Txt_gm0082.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel49
        '
        Me.Panel49.Controls.Add(Me.Label270)
        Me.Panel49.Controls.Add(Me.Label271)
        Me.Panel49.Controls.Add(Me.Label272)
        Me.Panel49.Location = New System.Drawing.Point(165, 18)
        Me.Panel49.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(251, 21)
        Me.Panel49.TabIndex = 25
        '
        'Label270
        '
        Me.Label270.AutoSize = True
        Me.Label270.Location = New System.Drawing.Point(15, 4)
        Me.Label270.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(52, 15)
        Me.Label270.TabIndex = 9
        Me.Label270.Text = "荷重項"
        '
        'Label271
        '
        Me.Label271.AutoSize = True
        Me.Label271.Location = New System.Drawing.Point(91, 4)
        Me.Label271.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(52, 15)
        Me.Label271.TabIndex = 11
        Me.Label271.Text = "抵抗項"
        '
        'Label272
        '
        Me.Label272.AutoSize = True
        Me.Label272.Location = New System.Drawing.Point(170, 4)
        Me.Label272.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(67, 15)
        Me.Label272.TabIndex = 13
        Me.Label272.Text = "調整係数"
        '
        'GroupBox46
        '
        Me.GroupBox46.Controls.Add(Me.Label274)
        Me.GroupBox46.Controls.Add(Me.Label273)
        Me.GroupBox46.Controls.Add(Me.Panel50)
        Me.GroupBox46.Controls.Add(Me.Panel48)
        Me.GroupBox46.Location = New System.Drawing.Point(12, 34)
        Me.GroupBox46.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox46.Size = New System.Drawing.Size(420, 75)
        Me.GroupBox46.TabIndex = 26
        Me.GroupBox46.TabStop = False
        Me.GroupBox46.Text = "永続状態"
        '
        'Label274
        '
        Me.Label274.AutoSize = True
        Me.Label274.Location = New System.Drawing.Point(23, 50)
        Me.Label274.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(37, 15)
        Me.Label274.TabIndex = 24
        Me.Label274.Text = "引抜"
        '
        'Label273
        '
        Me.Label273.AutoSize = True
        Me.Label273.Location = New System.Drawing.Point(23, 20)
        Me.Label273.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(37, 15)
        Me.Label273.TabIndex = 23
        Me.Label273.Text = "押込"
        '
        'Panel50
        '
        Me.Panel50.Controls.Add(Me.Txt_gm0077)
        Me.Panel50.Controls.Add(Me.Txt_gm0078)
        Me.Panel50.Controls.Add(Me.Txt_gm0079)
        Me.Panel50.Location = New System.Drawing.Point(144, 42)
        Me.Panel50.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(260, 30)
        Me.Panel50.TabIndex = 19
        '
        'Txt_gm0077
        '
        Me.Txt_gm0077.Location = New System.Drawing.Point(3, 1)
        Me.Txt_gm0077.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0077.Name = "Txt_gm0077"
        Me.Txt_gm0077.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0077.TabIndex = 0
        Me.Txt_gm0077.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0078
        '
        Me.Txt_gm0078.Location = New System.Drawing.Point(87, 1)
        Me.Txt_gm0078.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0078.Name = "Txt_gm0078"
        Me.Txt_gm0078.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0078.TabIndex = 1
        Me.Txt_gm0078.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0079
        '
        Me.Txt_gm0079.Location = New System.Drawing.Point(172, 1)
        Me.Txt_gm0079.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0079.Name = "Txt_gm0079"
        Me.Txt_gm0079.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0079.TabIndex = 2
        Me.Txt_gm0079.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel48
        '
        Me.Panel48.Controls.Add(Me.Txt_gm0074)
        Me.Panel48.Controls.Add(Me.Txt_gm0075)
        Me.Panel48.Controls.Add(Me.Txt_gm0076)
        Me.Panel48.Location = New System.Drawing.Point(144, 11)
        Me.Panel48.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(260, 30)
        Me.Panel48.TabIndex = 18
        '
        'Txt_gm0074
        '
        Me.Txt_gm0074.Location = New System.Drawing.Point(3, 1)
        Me.Txt_gm0074.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0074.Name = "Txt_gm0074"
        Me.Txt_gm0074.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0074.TabIndex = 0
        Me.Txt_gm0074.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0075
        '
        Me.Txt_gm0075.Location = New System.Drawing.Point(87, 1)
        Me.Txt_gm0075.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0075.Name = "Txt_gm0075"
        Me.Txt_gm0075.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0075.TabIndex = 1
        Me.Txt_gm0075.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0076
        '
        Me.Txt_gm0076.Location = New System.Drawing.Point(172, 1)
        Me.Txt_gm0076.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0076.Name = "Txt_gm0076"
        Me.Txt_gm0076.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0076.TabIndex = 2
        Me.Txt_gm0076.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Opt_gm0025)
        Me.GroupBox1.Controls.Add(Me.Opt_gm0024)
        Me.GroupBox1.Location = New System.Drawing.Point(154, 133)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(206, 70)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        '
        'Opt_gm0025
        '
        Me.Opt_gm0025.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0025.Location = New System.Drawing.Point(13, 40)
        Me.Opt_gm0025.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0025.Name = "Opt_gm0025"
        Me.Opt_gm0025.Size = New System.Drawing.Size(178, 24)
        Me.Opt_gm0025.TabIndex = 1
        Me.Opt_gm0025.TabStop = True
        Me.Opt_gm0025.Text = "法線平行方向"
        Me.Opt_gm0025.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0025.UseVisualStyleBackColor = True
        '
        'Opt_gm0024
        '
        Me.Opt_gm0024.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0024.Location = New System.Drawing.Point(13, 14)
        Me.Opt_gm0024.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0024.Name = "Opt_gm0024"
        Me.Opt_gm0024.Size = New System.Drawing.Size(178, 24)
        Me.Opt_gm0024.TabIndex = 0
        Me.Opt_gm0024.TabStop = True
        Me.Opt_gm0024.Text = "法線直角方向"
        Me.Opt_gm0024.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0024.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle55.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle55.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle55.SelectionBackColor = System.Drawing.Color.Cyan
        DataGridViewCellStyle55.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle55
        Me.DataGridViewTextBoxColumn1.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle56.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle56.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle56.SelectionBackColor = System.Drawing.Color.Cyan
        DataGridViewCellStyle56.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle56
        Me.DataGridViewTextBoxColumn2.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle57.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle57.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle57.SelectionBackColor = System.Drawing.Color.Cyan
        DataGridViewCellStyle57.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle57
        Me.DataGridViewTextBoxColumn3.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle58.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle58.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle58.SelectionBackColor = System.Drawing.Color.Cyan
        DataGridViewCellStyle58.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle58
        Me.DataGridViewTextBoxColumn4.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle59.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle59.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle59.SelectionBackColor = System.Drawing.Color.Cyan
        DataGridViewCellStyle59.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle59
        Me.DataGridViewTextBoxColumn5.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle60.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle60.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle60.SelectionBackColor = System.Drawing.Color.Cyan
        DataGridViewCellStyle60.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle60
        Me.DataGridViewTextBoxColumn6.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle61.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle61.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle61.SelectionBackColor = System.Drawing.Color.Cyan
        DataGridViewCellStyle61.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle61
        Me.DataGridViewTextBoxColumn7.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle62.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle62.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle62.SelectionBackColor = System.Drawing.Color.Cyan
        DataGridViewCellStyle62.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle62
        Me.DataGridViewTextBoxColumn8.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ComboBox19
        '
        Me.ComboBox19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Location = New System.Drawing.Point(67, 321)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(136, 20)
        Me.ComboBox19.TabIndex = 56
        '
        'GroupBox87
        '
        Me.GroupBox87.Controls.Add(Me.Button90)
        Me.GroupBox87.Controls.Add(Me.Button91)
        Me.GroupBox87.Controls.Add(Me.ComboBox20)
        Me.GroupBox87.Controls.Add(Me.Button92)
        Me.GroupBox87.Controls.Add(Me.Button93)
        Me.GroupBox87.Controls.Add(Me.Button94)
        Me.GroupBox87.Controls.Add(Me.Button95)
        Me.GroupBox87.Controls.Add(Me.Button96)
        Me.GroupBox87.Controls.Add(Me.Button97)
        Me.GroupBox87.Controls.Add(Me.Button98)
        Me.GroupBox87.Controls.Add(Me.Button99)
        Me.GroupBox87.Controls.Add(Me.ComboBox21)
        Me.GroupBox87.Location = New System.Drawing.Point(373, 34)
        Me.GroupBox87.Name = "GroupBox87"
        Me.GroupBox87.Size = New System.Drawing.Size(363, 264)
        Me.GroupBox87.TabIndex = 55
        Me.GroupBox87.TabStop = False
        Me.GroupBox87.Text = "腐食の設定"
        '
        'Button90
        '
        Me.Button90.Location = New System.Drawing.Point(150, 18)
        Me.Button90.Name = "Button90"
        Me.Button90.Size = New System.Drawing.Size(92, 42)
        Me.Button90.TabIndex = 41
        Me.Button90.Text = "法線平行方向一括コピー"
        Me.Button90.UseVisualStyleBackColor = True
        '
        'Button91
        '
        Me.Button91.Location = New System.Drawing.Point(150, 61)
        Me.Button91.Name = "Button91"
        Me.Button91.Size = New System.Drawing.Size(92, 42)
        Me.Button91.TabIndex = 47
        Me.Button91.Text = "法線直角方向一括コピー"
        Me.Button91.UseVisualStyleBackColor = True
        '
        'ComboBox20
        '
        Me.ComboBox20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.Location = New System.Drawing.Point(13, 18)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(136, 20)
        Me.ComboBox20.TabIndex = 36
        '
        'Button92
        '
        Me.Button92.Location = New System.Drawing.Point(114, 83)
        Me.Button92.Name = "Button92"
        Me.Button92.Size = New System.Drawing.Size(35, 20)
        Me.Button92.TabIndex = 46
        Me.Button92.Text = ">>"
        Me.Button92.UseVisualStyleBackColor = True
        '
        'Button93
        '
        Me.Button93.Location = New System.Drawing.Point(12, 40)
        Me.Button93.Name = "Button93"
        Me.Button93.Size = New System.Drawing.Size(35, 20)
        Me.Button93.TabIndex = 37
        Me.Button93.Text = "<<"
        Me.Button93.UseVisualStyleBackColor = True
        '
        'Button94
        '
        Me.Button94.Location = New System.Drawing.Point(80, 83)
        Me.Button94.Name = "Button94"
        Me.Button94.Size = New System.Drawing.Size(35, 20)
        Me.Button94.TabIndex = 45
        Me.Button94.Text = ">"
        Me.Button94.UseVisualStyleBackColor = True
        '
        'Button95
        '
        Me.Button95.Location = New System.Drawing.Point(46, 40)
        Me.Button95.Name = "Button95"
        Me.Button95.Size = New System.Drawing.Size(35, 20)
        Me.Button95.TabIndex = 38
        Me.Button95.Text = "<"
        Me.Button95.UseVisualStyleBackColor = True
        '
        'Button96
        '
        Me.Button96.Location = New System.Drawing.Point(46, 83)
        Me.Button96.Name = "Button96"
        Me.Button96.Size = New System.Drawing.Size(35, 20)
        Me.Button96.TabIndex = 44
        Me.Button96.Text = "<"
        Me.Button96.UseVisualStyleBackColor = True
        '
        'Button97
        '
        Me.Button97.Location = New System.Drawing.Point(80, 40)
        Me.Button97.Name = "Button97"
        Me.Button97.Size = New System.Drawing.Size(35, 20)
        Me.Button97.TabIndex = 39
        Me.Button97.Text = ">"
        Me.Button97.UseVisualStyleBackColor = True
        '
        'Button98
        '
        Me.Button98.Location = New System.Drawing.Point(12, 83)
        Me.Button98.Name = "Button98"
        Me.Button98.Size = New System.Drawing.Size(35, 20)
        Me.Button98.TabIndex = 43
        Me.Button98.Text = "<<"
        Me.Button98.UseVisualStyleBackColor = True
        '
        'Button99
        '
        Me.Button99.Location = New System.Drawing.Point(114, 40)
        Me.Button99.Name = "Button99"
        Me.Button99.Size = New System.Drawing.Size(35, 20)
        Me.Button99.TabIndex = 40
        Me.Button99.Text = ">>"
        Me.Button99.UseVisualStyleBackColor = True
        '
        'ComboBox21
        '
        Me.ComboBox21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox21.FormattingEnabled = True
        Me.ComboBox21.Location = New System.Drawing.Point(13, 61)
        Me.ComboBox21.Name = "ComboBox21"
        Me.ComboBox21.Size = New System.Drawing.Size(136, 20)
        Me.ComboBox21.TabIndex = 42
        '
        'GroupBox88
        '
        Me.GroupBox88.Controls.Add(Me.Button100)
        Me.GroupBox88.Controls.Add(Me.Button101)
        Me.GroupBox88.Controls.Add(Me.ComboBox22)
        Me.GroupBox88.Controls.Add(Me.Button102)
        Me.GroupBox88.Controls.Add(Me.Button103)
        Me.GroupBox88.Controls.Add(Me.Button104)
        Me.GroupBox88.Controls.Add(Me.Button105)
        Me.GroupBox88.Controls.Add(Me.Button106)
        Me.GroupBox88.Controls.Add(Me.Button107)
        Me.GroupBox88.Controls.Add(Me.Button108)
        Me.GroupBox88.Controls.Add(Me.Button109)
        Me.GroupBox88.Controls.Add(Me.ComboBox23)
        Me.GroupBox88.Location = New System.Drawing.Point(67, 33)
        Me.GroupBox88.Name = "GroupBox88"
        Me.GroupBox88.Size = New System.Drawing.Size(295, 265)
        Me.GroupBox88.TabIndex = 54
        Me.GroupBox88.TabStop = False
        Me.GroupBox88.Text = "現状の設定"
        '
        'Button100
        '
        Me.Button100.Location = New System.Drawing.Point(150, 16)
        Me.Button100.Name = "Button100"
        Me.Button100.Size = New System.Drawing.Size(92, 42)
        Me.Button100.TabIndex = 35
        Me.Button100.Text = "法線平行方向一括コピー"
        Me.Button100.UseVisualStyleBackColor = True
        '
        'Button101
        '
        Me.Button101.Location = New System.Drawing.Point(150, 59)
        Me.Button101.Name = "Button101"
        Me.Button101.Size = New System.Drawing.Size(92, 42)
        Me.Button101.TabIndex = 53
        Me.Button101.Text = "法線直角方向一括コピー"
        Me.Button101.UseVisualStyleBackColor = True
        '
        'ComboBox22
        '
        Me.ComboBox22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox22.FormattingEnabled = True
        Me.ComboBox22.Location = New System.Drawing.Point(13, 16)
        Me.ComboBox22.Name = "ComboBox22"
        Me.ComboBox22.Size = New System.Drawing.Size(136, 20)
        Me.ComboBox22.TabIndex = 30
        '
        'Button102
        '
        Me.Button102.Location = New System.Drawing.Point(114, 81)
        Me.Button102.Name = "Button102"
        Me.Button102.Size = New System.Drawing.Size(35, 20)
        Me.Button102.TabIndex = 52
        Me.Button102.Text = ">>"
        Me.Button102.UseVisualStyleBackColor = True
        '
        'Button103
        '
        Me.Button103.Location = New System.Drawing.Point(12, 38)
        Me.Button103.Name = "Button103"
        Me.Button103.Size = New System.Drawing.Size(35, 20)
        Me.Button103.TabIndex = 31
        Me.Button103.Text = "<<"
        Me.Button103.UseVisualStyleBackColor = True
        '
        'Button104
        '
        Me.Button104.Location = New System.Drawing.Point(80, 81)
        Me.Button104.Name = "Button104"
        Me.Button104.Size = New System.Drawing.Size(35, 20)
        Me.Button104.TabIndex = 51
        Me.Button104.Text = ">"
        Me.Button104.UseVisualStyleBackColor = True
        '
        'Button105
        '
        Me.Button105.Location = New System.Drawing.Point(46, 38)
        Me.Button105.Name = "Button105"
        Me.Button105.Size = New System.Drawing.Size(35, 20)
        Me.Button105.TabIndex = 32
        Me.Button105.Text = "<"
        Me.Button105.UseVisualStyleBackColor = True
        '
        'Button106
        '
        Me.Button106.Location = New System.Drawing.Point(46, 81)
        Me.Button106.Name = "Button106"
        Me.Button106.Size = New System.Drawing.Size(35, 20)
        Me.Button106.TabIndex = 50
        Me.Button106.Text = "<"
        Me.Button106.UseVisualStyleBackColor = True
        '
        'Button107
        '
        Me.Button107.Location = New System.Drawing.Point(80, 38)
        Me.Button107.Name = "Button107"
        Me.Button107.Size = New System.Drawing.Size(35, 20)
        Me.Button107.TabIndex = 33
        Me.Button107.Text = ">"
        Me.Button107.UseVisualStyleBackColor = True
        '
    End Sub

End Class
