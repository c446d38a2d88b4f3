Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart13()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'Btn_gm315
        '
        Me.Btn_gm315.Name = "Btn_gm315"
        Me.Btn_gm315.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm315.TabIndex = 8
        Me.Btn_gm315.Text = ">>"
        Me.Btn_gm315.UseVisualStyleBackColor = True
        '
        'Btn_gm314
        '
        Me.Btn_gm314.Location = New System.Drawing.Point(81, 25)
        Me.Btn_gm314.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm314.Name = "Btn_gm314"
        Me.Btn_gm314.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm314.TabIndex = 7
        Me.Btn_gm314.Text = ">"
        Me.Btn_gm314.UseVisualStyleBackColor = True
        '
        'Btn_gm313
        '
        Me.Btn_gm313.Location = New System.Drawing.Point(40, 25)
        Me.Btn_gm313.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm313.Name = "Btn_gm313"
        Me.Btn_gm313.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm313.TabIndex = 6
        Me.Btn_gm313.Text = "<"
        Me.Btn_gm313.UseVisualStyleBackColor = True
        '
        'Btn_gm312
        '
        Me.Btn_gm312.Location = New System.Drawing.Point(-1, 25)
        Me.Btn_gm312.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm312.Name = "Btn_gm312"
        Me.Btn_gm312.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm312.TabIndex = 5
        Me.Btn_gm312.Text = "<<"
        Me.Btn_gm312.UseVisualStyleBackColor = True
        '
        'Cmb_gm303
        '
        Me.Cmb_gm303.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm303.FormattingEnabled = True
        Me.Cmb_gm303.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm303.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm303.Name = "Cmb_gm303"
        Me.Cmb_gm303.Size = New System.Drawing.Size(164, 23)
        Me.Cmb_gm303.TabIndex = 1
        '
        'Tab_P044
        '
        Me.Tab_P044.Controls.Add(Me.Panel80)
        Me.Tab_P044.Controls.Add(Me.Panel177)
        Me.Tab_P044.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P044.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P044.Name = "Tab_P044"
        Me.Tab_P044.Size = New System.Drawing.Size(797, 314)
        Me.Tab_P044.TabIndex = 4
        Me.Tab_P044.Text = "コンクリート被覆"
        Me.Tab_P044.UseVisualStyleBackColor = True
        '
        'Panel80
        '
        Me.Panel80.Controls.Add(Me.Btn_gm339)
        Me.Panel80.Controls.Add(Me.Btn_gm338)
        Me.Panel80.Controls.Add(Me.Btn_gm337)
        Me.Panel80.Controls.Add(Me.Btn_gm336)
        Me.Panel80.Controls.Add(Me.Lbl_gmKnt3004)
        Me.Panel80.Location = New System.Drawing.Point(122, 275)
        Me.Panel80.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel80.Name = "Panel80"
        Me.Panel80.Size = New System.Drawing.Size(272, 30)
        Me.Panel80.TabIndex = 7
        '
        'Btn_gm339
        '
        Me.Btn_gm339.Location = New System.Drawing.Point(192, -1)
        Me.Btn_gm339.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm339.Name = "Btn_gm339"
        Me.Btn_gm339.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm339.TabIndex = 12
        Me.Btn_gm339.Text = ">>"
        Me.Btn_gm339.UseVisualStyleBackColor = True
        '
        'Btn_gm338
        '
        Me.Btn_gm338.Location = New System.Drawing.Point(151, -1)
        Me.Btn_gm338.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm338.Name = "Btn_gm338"
        Me.Btn_gm338.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm338.TabIndex = 11
        Me.Btn_gm338.Text = ">"
        Me.Btn_gm338.UseVisualStyleBackColor = True
        '
        'Btn_gm337
        '
        Me.Btn_gm337.Location = New System.Drawing.Point(109, -1)
        Me.Btn_gm337.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm337.Name = "Btn_gm337"
        Me.Btn_gm337.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm337.TabIndex = 10
        Me.Btn_gm337.Text = "<"
        Me.Btn_gm337.UseVisualStyleBackColor = True
        '
        'Btn_gm336
        '
        Me.Btn_gm336.Location = New System.Drawing.Point(68, -1)
        Me.Btn_gm336.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm336.Name = "Btn_gm336"
        Me.Btn_gm336.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm336.TabIndex = 9
        Me.Btn_gm336.Text = "<<"
        Me.Btn_gm336.UseVisualStyleBackColor = True
        '
        'Lbl_gmKnt3004
        '
        Me.Lbl_gmKnt3004.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt3004.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_gmKnt3004.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gmKnt3004.Name = "Lbl_gmKnt3004"
        Me.Lbl_gmKnt3004.Size = New System.Drawing.Size(62, 20)
        Me.Lbl_gmKnt3004.TabIndex = 6
        Me.Lbl_gmKnt3004.Text = "14/14"
        Me.Lbl_gmKnt3004.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel177
        '
        Me.Panel177.Controls.Add(Me.Pnl_hk3002)
        Me.Panel177.Controls.Add(Me.Pnl_hk3001)
        Me.Panel177.Controls.Add(Me.Pnl_hk3000)
        Me.Panel177.Controls.Add(Me.Panel185)
        Me.Panel177.Controls.Add(Me.Lbl_gm3032)
        Me.Panel177.Controls.Add(Me.Pnl_gm3004)
        Me.Panel177.Location = New System.Drawing.Point(122, 8)
        Me.Panel177.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel177.Name = "Panel177"
        Me.Panel177.Size = New System.Drawing.Size(681, 259)
        Me.Panel177.TabIndex = 5
        '
        'Pnl_hk3002
        '
        Me.Pnl_hk3002.Controls.Add(Me.Label589)
        Me.Pnl_hk3002.Controls.Add(Me.Panel181)
        Me.Pnl_hk3002.Controls.Add(Me.Label595)
        Me.Pnl_hk3002.Controls.Add(Me.Panel184)
        Me.Pnl_hk3002.Controls.Add(Me.Label588)
        Me.Pnl_hk3002.Location = New System.Drawing.Point(4, 150)
        Me.Pnl_hk3002.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_hk3002.Name = "Pnl_hk3002"
        Me.Pnl_hk3002.Size = New System.Drawing.Size(632, 91)
        Me.Pnl_hk3002.TabIndex = 9
        '
        'Label589
        '
        Me.Label589.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label589.Location = New System.Drawing.Point(0, 0)
        Me.Label589.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label589.Name = "Label589"
        Me.Label589.Size = New System.Drawing.Size(165, 91)
        Me.Label589.TabIndex = 12
        Me.Label589.Text = "スタッド"
        Me.Label589.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel181
        '
        Me.Panel181.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel181.Controls.Add(Me.Label572)
        Me.Panel181.Controls.Add(Me.Lbl_gm3049)
        Me.Panel181.Controls.Add(Me.Lbl_gm3050)
        Me.Panel181.Controls.Add(Me.Lbl_gm3048)
        Me.Panel181.Location = New System.Drawing.Point(252, 45)
        Me.Panel181.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel181.Name = "Panel181"
        Me.Panel181.Size = New System.Drawing.Size(293, 46)
        Me.Panel181.TabIndex = 14
        '
        'Label572
        '
        Me.Label572.AutoSize = True
        Me.Label572.Location = New System.Drawing.Point(247, 14)
        Me.Label572.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label572.Name = "Label572"
        Me.Label572.Size = New System.Drawing.Size(32, 15)
        Me.Label572.TabIndex = 8
        Me.Label572.Text = "(本)"
        '
        'Lbl_gm3049
        '
        Me.Lbl_gm3049.AutoSize = True
        Me.Lbl_gm3049.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3049.Location = New System.Drawing.Point(131, 14)
        Me.Lbl_gm3049.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3049.Name = "Lbl_gm3049"
        Me.Lbl_gm3049.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm3049.TabIndex = 7
        Me.Lbl_gm3049.Text = "***.***"
        '
        'Lbl_gm3050
        '
        Me.Lbl_gm3050.AutoSize = True
        Me.Lbl_gm3050.Location = New System.Drawing.Point(92, 14)
        Me.Lbl_gm3050.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3050.Name = "Lbl_gm3050"
        Me.Lbl_gm3050.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm3050.TabIndex = 6
        Me.Lbl_gm3050.Text = "≦"
        '
        'Lbl_gm3048
        '
        Me.Lbl_gm3048.AutoSize = True
        Me.Lbl_gm3048.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3048.Location = New System.Drawing.Point(20, 14)
        Me.Lbl_gm3048.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3048.Name = "Lbl_gm3048"
        Me.Lbl_gm3048.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm3048.TabIndex = 5
        Me.Lbl_gm3048.Text = "***.***"
        '
        'Label595
        '
        Me.Label595.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label595.Location = New System.Drawing.Point(164, 0)
        Me.Label595.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label595.Name = "Label595"
        Me.Label595.Size = New System.Drawing.Size(89, 46)
        Me.Label595.TabIndex = 9
        Me.Label595.Text = "上部"
        Me.Label595.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel184
        '
        Me.Panel184.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel184.Controls.Add(Me.Label590)
        Me.Panel184.Controls.Add(Me.Lbl_gm3046)
        Me.Panel184.Controls.Add(Me.Lbl_gm3047)
        Me.Panel184.Controls.Add(Me.Lbl_gm3045)
        Me.Panel184.Location = New System.Drawing.Point(252, 0)
        Me.Panel184.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel184.Name = "Panel184"
        Me.Panel184.Size = New System.Drawing.Size(293, 46)
        Me.Panel184.TabIndex = 11
        '
        'Label590
        '
        Me.Label590.AutoSize = True
        Me.Label590.Location = New System.Drawing.Point(247, 14)
        Me.Label590.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label590.Name = "Label590"
        Me.Label590.Size = New System.Drawing.Size(32, 15)
        Me.Label590.TabIndex = 8
        Me.Label590.Text = "(本)"
        '
        'Lbl_gm3046
        '
        Me.Lbl_gm3046.AutoSize = True
        Me.Lbl_gm3046.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3046.Location = New System.Drawing.Point(131, 14)
        Me.Lbl_gm3046.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3046.Name = "Lbl_gm3046"
        Me.Lbl_gm3046.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm3046.TabIndex = 7
        Me.Lbl_gm3046.Text = "***.***"
        '
        'Lbl_gm3047
        '
        Me.Lbl_gm3047.AutoSize = True
        Me.Lbl_gm3047.Location = New System.Drawing.Point(92, 14)
        Me.Lbl_gm3047.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3047.Name = "Lbl_gm3047"
        Me.Lbl_gm3047.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm3047.TabIndex = 6
        Me.Lbl_gm3047.Text = "≦"
        '
        'Lbl_gm3045
        '
        Me.Lbl_gm3045.AutoSize = True
        Me.Lbl_gm3045.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3045.Location = New System.Drawing.Point(20, 14)
        Me.Lbl_gm3045.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3045.Name = "Lbl_gm3045"
        Me.Lbl_gm3045.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm3045.TabIndex = 5
        Me.Lbl_gm3045.Text = "***.***"
        '
        'Label588
        '
        Me.Label588.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label588.Location = New System.Drawing.Point(164, 45)
        Me.Label588.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label588.Name = "Label588"
        Me.Label588.Size = New System.Drawing.Size(89, 46)
        Me.Label588.TabIndex = 13
        Me.Label588.Text = "下部"
        Me.Label588.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_hk3001
        '
        Me.Pnl_hk3001.Controls.Add(Me.Panel179)
        Me.Pnl_hk3001.Controls.Add(Me.Label565)
        Me.Pnl_hk3001.Controls.Add(Me.Lbl_gm3053)
        Me.Pnl_hk3001.Controls.Add(Me.Lbl_gm3052)
        Me.Pnl_hk3001.Controls.Add(Me.Label568)
        Me.Pnl_hk3001.Controls.Add(Me.Panel180)
        Me.Pnl_hk3001.Location = New System.Drawing.Point(615, 14)
        Me.Pnl_hk3001.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_hk3001.Name = "Pnl_hk3001"
        Me.Pnl_hk3001.Size = New System.Drawing.Size(632, 91)
        Me.Pnl_hk3001.TabIndex = 7
        '
        'Panel179
        '
        Me.Panel179.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel179.Controls.Add(Me.Lbl_gm3043)
        Me.Panel179.Controls.Add(Me.Lbl_gm3044)
        Me.Panel179.Controls.Add(Me.Lbl_gm3042)
        Me.Panel179.Location = New System.Drawing.Point(252, 45)
        Me.Panel179.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel179.Name = "Panel179"
        Me.Panel179.Size = New System.Drawing.Size(293, 46)
        Me.Panel179.TabIndex = 13
        '
        'Lbl_gm3043
        '
        Me.Lbl_gm3043.AutoSize = True
        Me.Lbl_gm3043.Location = New System.Drawing.Point(131, 15)
        Me.Lbl_gm3043.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3043.Name = "Lbl_gm3043"
        Me.Lbl_gm3043.Size = New System.Drawing.Size(58, 15)
        Me.Lbl_gm3043.TabIndex = 7
        Me.Lbl_gm3043.Text = "***.***"
        '
        'Lbl_gm3044
        '
        Me.Lbl_gm3044.AutoSize = True
        Me.Lbl_gm3044.Location = New System.Drawing.Point(92, 15)
        Me.Lbl_gm3044.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3044.Name = "Lbl_gm3044"
        Me.Lbl_gm3044.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm3044.TabIndex = 6
        Me.Lbl_gm3044.Text = "≦"
        '
        'Lbl_gm3042
        '
        Me.Lbl_gm3042.AutoSize = True
        Me.Lbl_gm3042.Location = New System.Drawing.Point(20, 15)
        Me.Lbl_gm3042.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3042.Name = "Lbl_gm3042"
        Me.Lbl_gm3042.Size = New System.Drawing.Size(58, 15)
        Me.Lbl_gm3042.TabIndex = 5
        Me.Lbl_gm3042.Text = "***.***"
        '
        'Label565
        '
        Me.Label565.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label565.Location = New System.Drawing.Point(164, 45)
        Me.Label565.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label565.Name = "Label565"
        Me.Label565.Size = New System.Drawing.Size(89, 46)
        Me.Label565.TabIndex = 12
        Me.Label565.Text = "曲げ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ひび割れ"
        Me.Label565.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm3053
        '
        Me.Lbl_gm3053.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm3053.Location = New System.Drawing.Point(0, 45)
        Me.Lbl_gm3053.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3053.Name = "Lbl_gm3053"
        Me.Lbl_gm3053.Size = New System.Drawing.Size(165, 46)
        Me.Lbl_gm3053.TabIndex = 11
        Me.Lbl_gm3053.Text = "使用限界"
        Me.Lbl_gm3053.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm3052
        '
        Me.Lbl_gm3052.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm3052.Location = New System.Drawing.Point(0, 0)
        Me.Lbl_gm3052.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3052.Name = "Lbl_gm3052"
        Me.Lbl_gm3052.Size = New System.Drawing.Size(165, 46)
        Me.Lbl_gm3052.TabIndex = 5
        Me.Lbl_gm3052.Text = "終局限界"
        Me.Lbl_gm3052.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label568
        '
        Me.Label568.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label568.Location = New System.Drawing.Point(164, 0)
        Me.Label568.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label568.Name = "Label568"
        Me.Label568.Size = New System.Drawing.Size(89, 46)
        Me.Label568.TabIndex = 8
        Me.Label568.Text = "曲げ"
        Me.Label568.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel180
        '
        Me.Panel180.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel180.Controls.Add(Me.Lbl_gm3040)
        Me.Panel180.Controls.Add(Me.Lbl_gm3041)
        Me.Panel180.Controls.Add(Me.Lbl_gm3039)
        Me.Panel180.Location = New System.Drawing.Point(252, 0)
        Me.Panel180.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel180.Name = "Panel180"
        Me.Panel180.Size = New System.Drawing.Size(293, 46)
        Me.Panel180.TabIndex = 10
        '
        'Lbl_gm3040
        '
        Me.Lbl_gm3040.AutoSize = True
        Me.Lbl_gm3040.Location = New System.Drawing.Point(131, 15)
        Me.Lbl_gm3040.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3040.Name = "Lbl_gm3040"
        Me.Lbl_gm3040.Size = New System.Drawing.Size(58, 15)
        Me.Lbl_gm3040.TabIndex = 7
        Me.Lbl_gm3040.Text = "***.***"
        '
        'Lbl_gm3041
        '
        Me.Lbl_gm3041.AutoSize = True
        Me.Lbl_gm3041.Location = New System.Drawing.Point(92, 15)
        Me.Lbl_gm3041.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3041.Name = "Lbl_gm3041"
        Me.Lbl_gm3041.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm3041.TabIndex = 6
        Me.Lbl_gm3041.Text = "≦"
        '
        'Lbl_gm3039
        '
        Me.Lbl_gm3039.AutoSize = True
        Me.Lbl_gm3039.Location = New System.Drawing.Point(20, 15)
        Me.Lbl_gm3039.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3039.Name = "Lbl_gm3039"
        Me.Lbl_gm3039.Size = New System.Drawing.Size(58, 15)
        Me.Lbl_gm3039.TabIndex = 5
        Me.Lbl_gm3039.Text = "***.***"
        '
        'Pnl_hk3000
        '
        Me.Pnl_hk3000.Controls.Add(Me.Label576)
        Me.Pnl_hk3000.Controls.Add(Me.Lbl_gm3051)
        Me.Pnl_hk3000.Controls.Add(Me.Panel183)
        Me.Pnl_hk3000.Location = New System.Drawing.Point(4, 60)
        Me.Pnl_hk3000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_hk3000.Name = "Pnl_hk3000"
        Me.Pnl_hk3000.Size = New System.Drawing.Size(632, 91)
        Me.Pnl_hk3000.TabIndex = 6
        '
        'Label576
        '
        Me.Label576.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label576.Location = New System.Drawing.Point(0, 0)
        Me.Label576.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label576.Name = "Label576"
        Me.Label576.Size = New System.Drawing.Size(165, 91)
        Me.Label576.TabIndex = 5
        Me.Label576.Text = "応力度"
        Me.Label576.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm3051
        '
        Me.Lbl_gm3051.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm3051.Location = New System.Drawing.Point(164, 0)
        Me.Lbl_gm3051.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3051.Name = "Lbl_gm3051"
        Me.Lbl_gm3051.Size = New System.Drawing.Size(89, 91)
        Me.Lbl_gm3051.TabIndex = 8
        Me.Lbl_gm3051.Text = "圧縮"
        Me.Lbl_gm3051.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel183
        '
        Me.Panel183.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel183.Controls.Add(Me.Pnl_hk3004)
        Me.Panel183.Controls.Add(Me.Pnl_hk3003)
        Me.Panel183.Location = New System.Drawing.Point(252, 0)
        Me.Panel183.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel183.Name = "Panel183"
        Me.Panel183.Size = New System.Drawing.Size(293, 91)
        Me.Panel183.TabIndex = 10
        '
        'Pnl_hk3004
        '
        Me.Pnl_hk3004.Controls.Add(Me.Label578)
        Me.Pnl_hk3004.Controls.Add(Me.Lbl_gm3036)
        Me.Pnl_hk3004.Controls.Add(Me.Label579)
        Me.Pnl_hk3004.Controls.Add(Me.Lbl_gm3037)
        Me.Pnl_hk3004.Controls.Add(Me.Lbl_gm3038)
        Me.Pnl_hk3004.Location = New System.Drawing.Point(16, 50)
        Me.Pnl_hk3004.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_hk3004.Name = "Pnl_hk3004"
        Me.Pnl_hk3004.Size = New System.Drawing.Size(281, 31)
        Me.Pnl_hk3004.TabIndex = 11
        '
        'Label578
        '
        Me.Label578.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label578.Location = New System.Drawing.Point(243, 5)
        Me.Label578.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label578.Name = "Label578"
        Me.Label578.Size = New System.Drawing.Size(9, 11)
        Me.Label578.TabIndex = 15
        Me.Label578.Text = "2"
        '
        'Lbl_gm3036
        '
        Me.Lbl_gm3036.AutoSize = True
        Me.Lbl_gm3036.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3036.Location = New System.Drawing.Point(4, 10)
        Me.Lbl_gm3036.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3036.Name = "Lbl_gm3036"
        Me.Lbl_gm3036.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm3036.TabIndex = 11
        Me.Lbl_gm3036.Text = "***.***"
        '
        'Label579
        '
        Me.Label579.AutoSize = True
        Me.Label579.Location = New System.Drawing.Point(192, 9)
        Me.Label579.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label579.Name = "Label579"
        Me.Label579.Size = New System.Drawing.Size(67, 15)
        Me.Label579.TabIndex = 14
        Me.Label579.Text = "(N/mm  )"
        '
        'Lbl_gm3037
        '
        Me.Lbl_gm3037.AutoSize = True
        Me.Lbl_gm3037.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3037.Location = New System.Drawing.Point(115, 10)
        Me.Lbl_gm3037.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3037.Name = "Lbl_gm3037"
        Me.Lbl_gm3037.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm3037.TabIndex = 13
        Me.Lbl_gm3037.Text = "***.***"
        '
        'Lbl_gm3038
        '
        Me.Lbl_gm3038.AutoSize = True
        Me.Lbl_gm3038.Location = New System.Drawing.Point(76, 10)
        Me.Lbl_gm3038.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3038.Name = "Lbl_gm3038"
        Me.Lbl_gm3038.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm3038.TabIndex = 12
        Me.Lbl_gm3038.Text = "≦"
        '
        'Pnl_hk3003
        '
        Me.Pnl_hk3003.Controls.Add(Me.Lbl_gm3033)
        Me.Pnl_hk3003.Controls.Add(Me.Lbl_gm3035)
        Me.Pnl_hk3003.Controls.Add(Me.Lbl_gm3034)
        Me.Pnl_hk3003.Controls.Add(Me.Label583)
        Me.Pnl_hk3003.Controls.Add(Me.Label584)
        Me.Pnl_hk3003.Location = New System.Drawing.Point(16, 12)
        Me.Pnl_hk3003.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_hk3003.Name = "Pnl_hk3003"
        Me.Pnl_hk3003.Size = New System.Drawing.Size(281, 31)
        Me.Pnl_hk3003.TabIndex = 10
        '
        'Lbl_gm3033
        '
        Me.Lbl_gm3033.AutoSize = True
        Me.Lbl_gm3033.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3033.Location = New System.Drawing.Point(4, 10)
        Me.Lbl_gm3033.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3033.Name = "Lbl_gm3033"
        Me.Lbl_gm3033.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm3033.TabIndex = 5
        Me.Lbl_gm3033.Text = "***.***"
        '
        'Lbl_gm3035
        '
        Me.Lbl_gm3035.AutoSize = True
        Me.Lbl_gm3035.Location = New System.Drawing.Point(76, 10)
        Me.Lbl_gm3035.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3035.Name = "Lbl_gm3035"
        Me.Lbl_gm3035.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm3035.TabIndex = 6
        Me.Lbl_gm3035.Text = "≦"
        '
        'Lbl_gm3034
        '
        Me.Lbl_gm3034.AutoSize = True
        Me.Lbl_gm3034.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3034.Location = New System.Drawing.Point(115, 10)
        Me.Lbl_gm3034.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3034.Name = "Lbl_gm3034"
        Me.Lbl_gm3034.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm3034.TabIndex = 7
        Me.Lbl_gm3034.Text = "***.***"
        '
        'Label583
        '
        Me.Label583.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label583.Location = New System.Drawing.Point(243, 5)
        Me.Label583.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label583.Name = "Label583"
        Me.Label583.Size = New System.Drawing.Size(9, 11)
        Me.Label583.TabIndex = 10
        Me.Label583.Text = "2"
        '
        'Label584
        '
        Me.Label584.AutoSize = True
        Me.Label584.Location = New System.Drawing.Point(192, 9)
        Me.Label584.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label584.Name = "Label584"
        Me.Label584.Size = New System.Drawing.Size(67, 15)
        Me.Label584.TabIndex = 9
        Me.Label584.Text = "(N/mm  )"
        '
        'Panel185
        '
        Me.Panel185.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel185.Controls.Add(Me.Cmb_hk003)
        Me.Panel185.Controls.Add(Me.Label594)
        Me.Panel185.Location = New System.Drawing.Point(486, 4)
        Me.Panel185.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel185.Name = "Panel185"
        Me.Panel185.Size = New System.Drawing.Size(63, 57)
        Me.Panel185.TabIndex = 3
        '
        'Cmb_hk003
        '
        Me.Cmb_hk003.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_hk003.FormattingEnabled = True
        Me.Cmb_hk003.Location = New System.Drawing.Point(0, 32)
        Me.Cmb_hk003.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_hk003.Name = "Cmb_hk003"
        Me.Cmb_hk003.Size = New System.Drawing.Size(61, 23)
        Me.Cmb_hk003.TabIndex = 6
        '
        'Label594
        '
        Me.Label594.AutoSize = True
        Me.Label594.Location = New System.Drawing.Point(3, 9)
        Me.Label594.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label594.Name = "Label594"
        Me.Label594.Size = New System.Drawing.Size(52, 15)
        Me.Label594.TabIndex = 5
        Me.Label594.Text = "鉄筋径"
        '
        'Lbl_gm3032
        '
        Me.Lbl_gm3032.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm3032.Location = New System.Drawing.Point(168, 4)
        Me.Lbl_gm3032.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3032.Name = "Lbl_gm3032"
        Me.Lbl_gm3032.Size = New System.Drawing.Size(319, 57)
        Me.Lbl_gm3032.TabIndex = 4
        Me.Lbl_gm3032.Text = "Label73"
        Me.Lbl_gm3032.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm3004
        '
        Me.Pnl_gm3004.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm3004.Controls.Add(Me.Btn_gm319)
        Me.Pnl_gm3004.Controls.Add(Me.Btn_gm318)
        Me.Pnl_gm3004.Controls.Add(Me.Btn_gm317)
        Me.Pnl_gm3004.Controls.Add(Me.Btn_gm316)
        Me.Pnl_gm3004.Controls.Add(Me.Cmb_gm304)
        Me.Pnl_gm3004.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm3004.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm3004.Name = "Pnl_gm3004"
        Me.Pnl_gm3004.Size = New System.Drawing.Size(165, 57)
        Me.Pnl_gm3004.TabIndex = 0
        '
        'Btn_gm319
        '
        Me.Btn_gm319.Location = New System.Drawing.Point(123, 25)
        Me.Btn_gm319.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm319.Name = "Btn_gm319"
        Me.Btn_gm319.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm319.TabIndex = 8
        Me.Btn_gm319.Text = ">>"
        Me.Btn_gm319.UseVisualStyleBackColor = True
        '
        'Btn_gm318
        '
        Me.Btn_gm318.Location = New System.Drawing.Point(81, 25)
        Me.Btn_gm318.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm318.Name = "Btn_gm318"
        Me.Btn_gm318.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm318.TabIndex = 7
        Me.Btn_gm318.Text = ">"
        Me.Btn_gm318.UseVisualStyleBackColor = True
        '
        'Btn_gm317
        '
        Me.Btn_gm317.Location = New System.Drawing.Point(40, 25)
        Me.Btn_gm317.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm317.Name = "Btn_gm317"
        Me.Btn_gm317.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm317.TabIndex = 6
        Me.Btn_gm317.Text = "<"
        Me.Btn_gm317.UseVisualStyleBackColor = True
        '
        'Btn_gm316
        '
        Me.Btn_gm316.Location = New System.Drawing.Point(-1, 25)
        Me.Btn_gm316.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm316.Name = "Btn_gm316"
        Me.Btn_gm316.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm316.TabIndex = 5
        Me.Btn_gm316.Text = "<<"
        Me.Btn_gm316.UseVisualStyleBackColor = True
        '
        'Cmb_gm304
        '
        Me.Cmb_gm304.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm304.FormattingEnabled = True
        Me.Cmb_gm304.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm304.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm304.Name = "Cmb_gm304"
        Me.Cmb_gm304.Size = New System.Drawing.Size(164, 23)
        Me.Cmb_gm304.TabIndex = 1
        '
        'Tab_P045
        '
        Me.Tab_P045.Controls.Add(Me.Panel148)
        Me.Tab_P045.Controls.Add(Me.Panel155)
        Me.Tab_P045.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P045.Name = "Tab_P045"
        Me.Tab_P045.Size = New System.Drawing.Size(797, 314)
        Me.Tab_P045.TabIndex = 5
        Me.Tab_P045.Text = "補剛部"
        Me.Tab_P045.UseVisualStyleBackColor = True
        '
        'Panel148
        '
        Me.Panel148.Controls.Add(Me.Btn_gm335)
        Me.Panel148.Controls.Add(Me.Btn_gm334)
        Me.Panel148.Controls.Add(Me.Btn_gm333)
        Me.Panel148.Controls.Add(Me.Btn_gm332)
        Me.Panel148.Controls.Add(Me.Lbl_gmKnt3005)
        Me.Panel148.Location = New System.Drawing.Point(122, 275)
        Me.Panel148.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel148.Name = "Panel148"
        Me.Panel148.Size = New System.Drawing.Size(272, 30)
        Me.Panel148.TabIndex = 10
        '
        'Btn_gm335
        '
        Me.Btn_gm335.Location = New System.Drawing.Point(191, -1)
        Me.Btn_gm335.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm335.Name = "Btn_gm335"
        Me.Btn_gm335.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm335.TabIndex = 12
        Me.Btn_gm335.Text = ">>"
        Me.Btn_gm335.UseVisualStyleBackColor = True
        '
        'Btn_gm334
        '
        Me.Btn_gm334.Location = New System.Drawing.Point(150, -1)
        Me.Btn_gm334.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm334.Name = "Btn_gm334"
        Me.Btn_gm334.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm334.TabIndex = 11
        Me.Btn_gm334.Text = ">"
        Me.Btn_gm334.UseVisualStyleBackColor = True
        '
        'Btn_gm333
        '
        Me.Btn_gm333.Location = New System.Drawing.Point(109, -1)
        Me.Btn_gm333.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm333.Name = "Btn_gm333"
        Me.Btn_gm333.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm333.TabIndex = 10
        Me.Btn_gm333.Text = "<"
        Me.Btn_gm333.UseVisualStyleBackColor = True
        '
        'Btn_gm332
        '
        Me.Btn_gm332.Location = New System.Drawing.Point(68, -1)
        Me.Btn_gm332.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm332.Name = "Btn_gm332"
        Me.Btn_gm332.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm332.TabIndex = 9
        Me.Btn_gm332.Text = "<<"
        Me.Btn_gm332.UseVisualStyleBackColor = True
        '
        'Lbl_gmKnt3005
        '
        Me.Lbl_gmKnt3005.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt3005.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_gmKnt3005.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gmKnt3005.Name = "Lbl_gmKnt3005"
        Me.Lbl_gmKnt3005.Size = New System.Drawing.Size(62, 20)
        Me.Lbl_gmKnt3005.TabIndex = 6
        Me.Lbl_gmKnt3005.Text = "14/14"
        Me.Lbl_gmKnt3005.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel155
        '
        Me.Panel155.Controls.Add(Me.Panel156)
        Me.Panel155.Controls.Add(Me.Lbl_gm3071)
        Me.Panel155.Controls.Add(Me.Label28)
        Me.Panel155.Controls.Add(Me.Lbl_gm3070)
        Me.Panel155.Controls.Add(Me.Pnl_gm3005)
        Me.Panel155.Controls.Add(Me.GridofRsltPst03)
        Me.Panel155.Location = New System.Drawing.Point(122, 8)
        Me.Panel155.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel155.Name = "Panel155"
        Me.Panel155.Size = New System.Drawing.Size(553, 258)
        Me.Panel155.TabIndex = 9
        '
        'Panel156
        '
        Me.Panel156.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel156.Controls.Add(Me.Lbl_nm3081)
        Me.Panel156.Controls.Add(Me.Lbl_gm3073)
        Me.Panel156.Controls.Add(Me.Lbl_gm3074)
        Me.Panel156.Controls.Add(Me.Lbl_gm3072)
        Me.Panel156.Controls.Add(Me.Lbl_nm3080)
        Me.Panel156.Location = New System.Drawing.Point(256, 60)
        Me.Panel156.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel156.Name = "Panel156"
        Me.Panel156.Size = New System.Drawing.Size(293, 46)
        Me.Panel156.TabIndex = 10
        '
        'Lbl_nm3081
        '
        Me.Lbl_nm3081.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm3081.Location = New System.Drawing.Point(242, 9)
        Me.Lbl_nm3081.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3081.Name = "Lbl_nm3081"
        Me.Lbl_nm3081.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm3081.TabIndex = 7
        Me.Lbl_nm3081.Text = "2"
        '
        'Lbl_gm3073
        '
        Me.Lbl_gm3073.AutoSize = True
        Me.Lbl_gm3073.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3073.Location = New System.Drawing.Point(131, 16)
        Me.Lbl_gm3073.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3073.Name = "Lbl_gm3073"
        Me.Lbl_gm3073.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm3073.TabIndex = 7
        Me.Lbl_gm3073.Text = "***.***"
        '
        'Lbl_gm3074
        '
        Me.Lbl_gm3074.AutoSize = True
        Me.Lbl_gm3074.Location = New System.Drawing.Point(92, 16)
        Me.Lbl_gm3074.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3074.Name = "Lbl_gm3074"
        Me.Lbl_gm3074.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm3074.TabIndex = 6
        Me.Lbl_gm3074.Text = "≦"
        '
        'Lbl_gm3072
        '
        Me.Lbl_gm3072.AutoSize = True
        Me.Lbl_gm3072.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3072.Location = New System.Drawing.Point(20, 16)
        Me.Lbl_gm3072.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3072.Name = "Lbl_gm3072"
        Me.Lbl_gm3072.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm3072.TabIndex = 5
        Me.Lbl_gm3072.Text = "***.***"
        '
        'Lbl_nm3080
        '
        Me.Lbl_nm3080.AutoSize = True
        Me.Lbl_nm3080.Location = New System.Drawing.Point(197, 14)
        Me.Lbl_nm3080.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3080.Name = "Lbl_nm3080"
        Me.Lbl_nm3080.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_nm3080.TabIndex = 9
        Me.Lbl_nm3080.Text = "(N/mm )"
        '
        'Lbl_gm3071
        '
        Me.Lbl_gm3071.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm3071.Location = New System.Drawing.Point(168, 60)
        Me.Lbl_gm3071.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3071.Name = "Lbl_gm3071"
        Me.Lbl_gm3071.Size = New System.Drawing.Size(89, 46)
        Me.Lbl_gm3071.TabIndex = 8
        Me.Lbl_gm3071.Text = "圧縮"
        Me.Lbl_gm3071.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Location = New System.Drawing.Point(4, 60)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(165, 46)
        Me.Label28.TabIndex = 5
        Me.Label28.Text = "応力度"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm3070
        '
        Me.Lbl_gm3070.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm3070.Location = New System.Drawing.Point(168, 4)
        Me.Lbl_gm3070.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3070.Name = "Lbl_gm3070"
        Me.Lbl_gm3070.Size = New System.Drawing.Size(381, 57)
        Me.Lbl_gm3070.TabIndex = 4
        Me.Lbl_gm3070.Text = "Label1"
        Me.Lbl_gm3070.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm3005
        '
        Me.Pnl_gm3005.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm3005.Controls.Add(Me.Btn_gm331)
        Me.Pnl_gm3005.Controls.Add(Me.Btn_gm330)
        Me.Pnl_gm3005.Controls.Add(Me.Btn_gm329)
        Me.Pnl_gm3005.Controls.Add(Me.Btn_gm328)
        Me.Pnl_gm3005.Controls.Add(Me.Cmb_gm305)
        Me.Pnl_gm3005.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm3005.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm3005.Name = "Pnl_gm3005"
        Me.Pnl_gm3005.Size = New System.Drawing.Size(165, 57)
        Me.Pnl_gm3005.TabIndex = 0
        '
        'Btn_gm331
        '
        Me.Btn_gm331.Location = New System.Drawing.Point(122, 25)
        Me.Btn_gm331.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm331.Name = "Btn_gm331"
        Me.Btn_gm331.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm331.TabIndex = 8
        Me.Btn_gm331.Text = ">>"
        Me.Btn_gm331.UseVisualStyleBackColor = True
        '
        'Btn_gm330
        '
        Me.Btn_gm330.Location = New System.Drawing.Point(81, 25)
        Me.Btn_gm330.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm330.Name = "Btn_gm330"
        Me.Btn_gm330.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm330.TabIndex = 7
        Me.Btn_gm330.Text = ">"
        Me.Btn_gm330.UseVisualStyleBackColor = True
        '
        'Btn_gm329
        '
        Me.Btn_gm329.Location = New System.Drawing.Point(40, 25)
        Me.Btn_gm329.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm329.Name = "Btn_gm329"
        Me.Btn_gm329.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm329.TabIndex = 6
        Me.Btn_gm329.Text = "<"
        Me.Btn_gm329.UseVisualStyleBackColor = True
        '
        'Btn_gm328
        '
        Me.Btn_gm328.Location = New System.Drawing.Point(-1, 25)
        Me.Btn_gm328.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm328.Name = "Btn_gm328"
        Me.Btn_gm328.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm328.TabIndex = 5
        Me.Btn_gm328.Text = "<<"
        Me.Btn_gm328.UseVisualStyleBackColor = True
        '
        'Cmb_gm305
        '
        Me.Cmb_gm305.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm305.FormattingEnabled = True
        Me.Cmb_gm305.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm305.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm305.Name = "Cmb_gm305"
        Me.Cmb_gm305.Size = New System.Drawing.Size(164, 23)
        Me.Cmb_gm305.TabIndex = 1
        '
        'Btn_OK
        '
        Me.Btn_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_OK.Location = New System.Drawing.Point(570, 601)
        Me.Btn_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_OK.Name = "Btn_OK"
        Me.Btn_OK.Size = New System.Drawing.Size(129, 30)
        Me.Btn_OK.TabIndex = 1
        Me.Btn_OK.Text = "OK"
        Me.Btn_OK.UseVisualStyleBackColor = True
        '
        'Btn_gm0028
        '
        Me.Btn_gm0028.Location = New System.Drawing.Point(51, -1)
        Me.Btn_gm0028.Name = "Btn_gm0028"
        Me.Btn_gm0028.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm0028.TabIndex = 9
        Me.Btn_gm0028.Text = "<<"
        Me.Btn_gm0028.UseVisualStyleBackColor = True
        '
        'Bt_Cancel
        '
        Me.Bt_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_Cancel.Location = New System.Drawing.Point(699, 601)
        Me.Bt_Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Cancel.Name = "Bt_Cancel"
        Me.Bt_Cancel.Size = New System.Drawing.Size(129, 30)
        Me.Bt_Cancel.TabIndex = 2
        Me.Bt_Cancel.Text = "キャンセル"
        Me.Bt_Cancel.UseVisualStyleBackColor = True
        '
        'GridofRsltPst00
        '
        Me.GridofRsltPst00.AEC_Cell_Col_Flg = True
        Me.GridofRsltPst00.AEC_Cell_EditFlg = True
        Me.GridofRsltPst00.AEC_Cell_MAX_Value = 0.0R
        Me.GridofRsltPst00.AEC_Cell_MIN_Value = 0.0R
        Me.GridofRsltPst00.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRsltPst00.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRsltPst00.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRsltPst00.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofRsltPst00.AEC_EnterFlg = False
        Me.GridofRsltPst00.AEC_GridName = ""
        Me.GridofRsltPst00.AEC_Gyo_CFlg = False
        Me.GridofRsltPst00.AEC_Gyo_Nmax = 0
        Me.GridofRsltPst00.AEC_HelpMsgCtl = Nothing
        Me.GridofRsltPst00.AEC_HelpMsgFlag = False
        Me.GridofRsltPst00.Aec_Img_Click_Flg = True
        Me.GridofRsltPst00.AEC_Img_Enb_Change = 0
        Me.GridofRsltPst00.AEC_KeyCmdDelFlg = False
        Me.GridofRsltPst00.AEC_LeaveEv_Flg = 0
        Me.GridofRsltPst00.AEC_LineMenuFlag = False
        Me.GridofRsltPst00.AEC_LineNoFlag = False
        Me.GridofRsltPst00.AEC_ReadOnly_Flg = False
        Me.GridofRsltPst00.AEC_RowCount = 0
        Me.GridofRsltPst00.AEC_SelectCellColor_Flg = False
        Me.GridofRsltPst00.AEC_Txt_Enb_Change = 0
        Me.GridofRsltPst00.AllowUserToAddRows = False
        Me.GridofRsltPst00.AllowUserToDeleteRows = False
        Me.GridofRsltPst00.AllowUserToResizeColumns = False
        Me.GridofRsltPst00.AllowUserToResizeRows = False
        Me.GridofRsltPst00.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRsltPst00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofRsltPst00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRsltPst00.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofRsltPst00.Location = New System.Drawing.Point(4, 105)
        Me.GridofRsltPst00.Name = "GridofRsltPst00"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRsltPst00.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofRsltPst00.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRsltPst00.RowTemplate.Height = 18
        Me.GridofRsltPst00.ShowCellToolTips = False
        Me.GridofRsltPst00.Size = New System.Drawing.Size(165, 150)
        Me.GridofRsltPst00.TabIndex = 12
        '
        'GridofRslt00
        '
        Me.GridofRslt00.AEC_Cell_Col_Flg = True
        Me.GridofRslt00.AEC_Cell_EditFlg = True
        Me.GridofRslt00.AEC_Cell_MAX_Value = 0.0R
        Me.GridofRslt00.AEC_Cell_MIN_Value = 0.0R
        Me.GridofRslt00.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRslt00.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRslt00.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRslt00.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofRslt00.AEC_EnterFlg = False
        Me.GridofRslt00.AEC_GridName = ""
        Me.GridofRslt00.AEC_Gyo_CFlg = False
        Me.GridofRslt00.AEC_Gyo_Nmax = 0
        Me.GridofRslt00.AEC_HelpMsgCtl = Nothing
        Me.GridofRslt00.AEC_HelpMsgFlag = False
        Me.GridofRslt00.Aec_Img_Click_Flg = True
        Me.GridofRslt00.AEC_Img_Enb_Change = 0
        Me.GridofRslt00.AEC_KeyCmdDelFlg = False
        Me.GridofRslt00.AEC_LeaveEv_Flg = 0
        Me.GridofRslt00.AEC_LineMenuFlag = False
        Me.GridofRslt00.AEC_LineNoFlag = False
        Me.GridofRslt00.AEC_ReadOnly_Flg = False
        Me.GridofRslt00.AEC_RowCount = 0
        Me.GridofRslt00.AEC_SelectCellColor_Flg = False
        Me.GridofRslt00.AEC_Txt_Enb_Change = 0
        Me.GridofRslt00.AllowUserToAddRows = False
        Me.GridofRslt00.AllowUserToDeleteRows = False
        Me.GridofRslt00.AllowUserToResizeColumns = False
        Me.GridofRslt00.AllowUserToResizeRows = False
        Me.GridofRslt00.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRslt00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofRslt00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRslt00.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofRslt00.Location = New System.Drawing.Point(2, 8)
        Me.GridofRslt00.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofRslt00.Name = "GridofRslt00"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRslt00.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofRslt00.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRslt00.RowTemplate.Height = 18
        Me.GridofRslt00.ShowCellToolTips = False
        Me.GridofRslt00.Size = New System.Drawing.Size(819, 194)
        Me.GridofRslt00.TabIndex = 0
        '
        'GridofRsltPst01
        '
        Me.GridofRsltPst01.AEC_Cell_Col_Flg = True
        Me.GridofRsltPst01.AEC_Cell_EditFlg = True
        Me.GridofRsltPst01.AEC_Cell_MAX_Value = 0.0R
        Me.GridofRsltPst01.AEC_Cell_MIN_Value = 0.0R
        Me.GridofRsltPst01.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRsltPst01.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRsltPst01.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRsltPst01.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofRsltPst01.AEC_EnterFlg = False
        Me.GridofRsltPst01.AEC_GridName = ""
        Me.GridofRsltPst01.AEC_Gyo_CFlg = False
        Me.GridofRsltPst01.AEC_Gyo_Nmax = 0
        Me.GridofRsltPst01.AEC_HelpMsgCtl = Nothing
        Me.GridofRsltPst01.AEC_HelpMsgFlag = False
        Me.GridofRsltPst01.Aec_Img_Click_Flg = True
        Me.GridofRsltPst01.AEC_Img_Enb_Change = 0
        Me.GridofRsltPst01.AEC_KeyCmdDelFlg = False
        Me.GridofRsltPst01.AEC_LeaveEv_Flg = 0
        Me.GridofRsltPst01.AEC_LineMenuFlag = False
        Me.GridofRsltPst01.AEC_LineNoFlag = False
        Me.GridofRsltPst01.AEC_ReadOnly_Flg = False
        Me.GridofRsltPst01.AEC_RowCount = 0
        Me.GridofRsltPst01.AEC_SelectCellColor_Flg = False
        Me.GridofRsltPst01.AEC_Txt_Enb_Change = 0
        Me.GridofRsltPst01.AllowUserToAddRows = False
        Me.GridofRsltPst01.AllowUserToDeleteRows = False
        Me.GridofRsltPst01.AllowUserToResizeColumns = False
        Me.GridofRsltPst01.AllowUserToResizeRows = False
        Me.GridofRsltPst01.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRsltPst01.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofRsltPst01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRsltPst01.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridofRsltPst01.Location = New System.Drawing.Point(4, 105)
        Me.GridofRsltPst01.Name = "GridofRsltPst01"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRsltPst01.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofRsltPst01.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRsltPst01.RowTemplate.Height = 18
        Me.GridofRsltPst01.ShowCellToolTips = False
        Me.GridofRsltPst01.Size = New System.Drawing.Size(165, 150)
        Me.GridofRsltPst01.TabIndex = 11
        '
        'GridofRslt01
        '
        Me.GridofRslt01.AEC_Cell_Col_Flg = True
        Me.GridofRslt01.AEC_Cell_EditFlg = True
        Me.GridofRslt01.AEC_Cell_MAX_Value = 0.0R
        Me.GridofRslt01.AEC_Cell_MIN_Value = 0.0R
        Me.GridofRslt01.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRslt01.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRslt01.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRslt01.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofRslt01.AEC_EnterFlg = False
        Me.GridofRslt01.AEC_GridName = ""
        Me.GridofRslt01.AEC_Gyo_CFlg = False
        Me.GridofRslt01.AEC_Gyo_Nmax = 0
        Me.GridofRslt01.AEC_HelpMsgCtl = Nothing
        Me.GridofRslt01.AEC_HelpMsgFlag = False
        Me.GridofRslt01.Aec_Img_Click_Flg = True
        Me.GridofRslt01.AEC_Img_Enb_Change = 0
        Me.GridofRslt01.AEC_KeyCmdDelFlg = False
        Me.GridofRslt01.AEC_LeaveEv_Flg = 0
        Me.GridofRslt01.AEC_LineMenuFlag = False
        Me.GridofRslt01.AEC_LineNoFlag = False
        Me.GridofRslt01.AEC_ReadOnly_Flg = False
        Me.GridofRslt01.AEC_RowCount = 0
        Me.GridofRslt01.AEC_SelectCellColor_Flg = False
        Me.GridofRslt01.AEC_Txt_Enb_Change = 0
        Me.GridofRslt01.AllowUserToAddRows = False
        Me.GridofRslt01.AllowUserToDeleteRows = False
        Me.GridofRslt01.AllowUserToResizeColumns = False

    End Sub

End Class
