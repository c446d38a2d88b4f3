Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart12()
        Me.Lbl_ky3017.TabIndex = 9
        Me.Lbl_ky3017.Text = "τh = **.**"
        '
        'Lbl_ky3018
        '
        Me.Lbl_ky3018.AutoSize = True
        Me.Lbl_ky3018.Location = New System.Drawing.Point(19, 25)
        Me.Lbl_ky3018.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky3018.Name = "Lbl_ky3018"
        Me.Lbl_ky3018.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky3018.TabIndex = 6
        Me.Lbl_ky3018.Text = "≦"
        '
        'Lbl_ky3016
        '
        Me.Lbl_ky3016.AutoSize = True
        Me.Lbl_ky3016.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky3016.Location = New System.Drawing.Point(17, 2)
        Me.Lbl_ky3016.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky3016.Name = "Lbl_ky3016"
        Me.Lbl_ky3016.Size = New System.Drawing.Size(95, 15)
        Me.Lbl_ky3016.TabIndex = 5
        Me.Lbl_ky3016.Text = "τa = **.**"
        '
        'Lbl_nm3070
        '
        Me.Lbl_nm3070.AutoSize = True
        Me.Lbl_nm3070.Location = New System.Drawing.Point(121, 6)
        Me.Lbl_nm3070.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3070.Name = "Lbl_nm3070"
        Me.Lbl_nm3070.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_nm3070.TabIndex = 11
        Me.Lbl_nm3070.Text = "(N/mm )"
        '
        'Label523
        '
        Me.Label523.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label523.Location = New System.Drawing.Point(349, 111)
        Me.Label523.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label523.Name = "Label523"
        Me.Label523.Size = New System.Drawing.Size(196, 23)
        Me.Label523.TabIndex = 20
        Me.Label523.Text = "上部工の水平支圧応力度"
        Me.Label523.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label524
        '
        Me.Label524.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label524.Location = New System.Drawing.Point(154, 111)
        Me.Label524.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label524.Name = "Label524"
        Me.Label524.Size = New System.Drawing.Size(196, 23)
        Me.Label524.TabIndex = 19
        Me.Label524.Text = "上部工の垂直支圧応力度"
        Me.Label524.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel165
        '
        Me.Panel165.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel165.Controls.Add(Me.Lbl_nm3069)
        Me.Panel165.Controls.Add(Me.Lbl_ky3014)
        Me.Panel165.Controls.Add(Me.Lbl_ky3015)
        Me.Panel165.Controls.Add(Me.Lbl_ky3013)
        Me.Panel165.Controls.Add(Me.Lbl_nm3068)
        Me.Panel165.Location = New System.Drawing.Point(154, 133)
        Me.Panel165.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel165.Name = "Panel165"
        Me.Panel165.Size = New System.Drawing.Size(196, 46)
        Me.Panel165.TabIndex = 18
        '
        'Lbl_nm3069
        '
        Me.Lbl_nm3069.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm3069.Location = New System.Drawing.Point(166, 2)
        Me.Lbl_nm3069.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3069.Name = "Lbl_nm3069"
        Me.Lbl_nm3069.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm3069.TabIndex = 10
        Me.Lbl_nm3069.Text = "2"
        '
        'Lbl_ky3014
        '
        Me.Lbl_ky3014.AutoSize = True
        Me.Lbl_ky3014.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky3014.Location = New System.Drawing.Point(63, 25)
        Me.Lbl_ky3014.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky3014.Name = "Lbl_ky3014"
        Me.Lbl_ky3014.Size = New System.Drawing.Size(103, 15)
        Me.Lbl_ky3014.TabIndex = 9
        Me.Lbl_ky3014.Text = "σch = **.**"
        '
        'Lbl_ky3015
        '
        Me.Lbl_ky3015.AutoSize = True
        Me.Lbl_ky3015.Location = New System.Drawing.Point(19, 25)
        Me.Lbl_ky3015.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky3015.Name = "Lbl_ky3015"
        Me.Lbl_ky3015.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky3015.TabIndex = 6
        Me.Lbl_ky3015.Text = "≦"
        '
        'Lbl_ky3013
        '
        Me.Lbl_ky3013.AutoSize = True
        Me.Lbl_ky3013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky3013.Location = New System.Drawing.Point(17, 2)
        Me.Lbl_ky3013.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky3013.Name = "Lbl_ky3013"
        Me.Lbl_ky3013.Size = New System.Drawing.Size(103, 15)
        Me.Lbl_ky3013.TabIndex = 5
        Me.Lbl_ky3013.Text = "σca = **.**"
        '
        'Lbl_nm3068
        '
        Me.Lbl_nm3068.AutoSize = True
        Me.Lbl_nm3068.Location = New System.Drawing.Point(121, 6)
        Me.Lbl_nm3068.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3068.Name = "Lbl_nm3068"
        Me.Lbl_nm3068.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_nm3068.TabIndex = 11
        Me.Lbl_nm3068.Text = "(N/mm )"
        '
        'Label530
        '
        Me.Label530.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label530.Location = New System.Drawing.Point(0, 67)
        Me.Label530.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label530.Name = "Label530"
        Me.Label530.Size = New System.Drawing.Size(273, 23)
        Me.Label530.TabIndex = 8
        Me.Label530.Text = "軸方向力に対する照査"
        Me.Label530.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel166
        '
        Me.Panel166.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel166.Controls.Add(Me.Lbl_nm3067)
        Me.Panel166.Controls.Add(Me.Lbl_ky3011)
        Me.Panel166.Controls.Add(Me.Lbl_ky3010)
        Me.Panel166.Controls.Add(Me.Lbl_ky3012)
        Me.Panel166.Controls.Add(Me.Lbl_nm3066)
        Me.Panel166.Location = New System.Drawing.Point(272, 89)
        Me.Panel166.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel166.Name = "Panel166"
        Me.Panel166.Size = New System.Drawing.Size(273, 23)
        Me.Panel166.TabIndex = 16
        '
        'Lbl_nm3067
        '
        Me.Lbl_nm3067.AutoSize = True
        Me.Lbl_nm3067.Location = New System.Drawing.Point(199, 4)
        Me.Lbl_nm3067.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3067.Name = "Lbl_nm3067"
        Me.Lbl_nm3067.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm3067.TabIndex = 10
        Me.Lbl_nm3067.Text = "(m)"
        '
        'Lbl_ky3011
        '
        Me.Lbl_ky3011.AutoSize = True
        Me.Lbl_ky3011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky3011.Location = New System.Drawing.Point(155, 4)
        Me.Lbl_ky3011.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky3011.Name = "Lbl_ky3011"
        Me.Lbl_ky3011.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_ky3011.TabIndex = 8
        Me.Lbl_ky3011.Text = "1.000"
        '
        'Lbl_ky3010
        '
        Me.Lbl_ky3010.AutoSize = True
        Me.Lbl_ky3010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky3010.Location = New System.Drawing.Point(63, 4)
        Me.Lbl_ky3010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky3010.Name = "Lbl_ky3010"
        Me.Lbl_ky3010.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_ky3010.TabIndex = 7
        Me.Lbl_ky3010.Text = "01.000"
        '
        'Lbl_ky3012
        '
        Me.Lbl_ky3012.AutoSize = True
        Me.Lbl_ky3012.Location = New System.Drawing.Point(124, 4)
        Me.Lbl_ky3012.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky3012.Name = "Lbl_ky3012"
        Me.Lbl_ky3012.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky3012.TabIndex = 6
        Me.Lbl_ky3012.Text = "≦"
        '
        'Lbl_nm3066
        '
        Me.Lbl_nm3066.AutoSize = True
        Me.Lbl_nm3066.Location = New System.Drawing.Point(16, 4)
        Me.Lbl_nm3066.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3066.Name = "Lbl_nm3066"
        Me.Lbl_nm3066.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm3066.TabIndex = 5
        Me.Lbl_nm3066.Text = "L ="
        '
        'Label536
        '
        Me.Label536.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label536.Location = New System.Drawing.Point(272, 67)
        Me.Label536.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label536.Name = "Label536"
        Me.Label536.Size = New System.Drawing.Size(273, 23)
        Me.Label536.TabIndex = 15
        Me.Label536.Text = "杭頭モーメントに対する照査"
        Me.Label536.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel167
        '
        Me.Panel167.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel167.Controls.Add(Me.Lbl_nm3065)
        Me.Panel167.Controls.Add(Me.Lbl_ky3008)
        Me.Panel167.Controls.Add(Me.Lbl_ky3007)
        Me.Panel167.Controls.Add(Me.Lbl_ky3009)
        Me.Panel167.Controls.Add(Me.Lbl_nm3064)
        Me.Panel167.Location = New System.Drawing.Point(0, 89)
        Me.Panel167.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel167.Name = "Panel167"
        Me.Panel167.Size = New System.Drawing.Size(273, 23)
        Me.Panel167.TabIndex = 14
        '
        'Lbl_nm3065
        '
        Me.Lbl_nm3065.AutoSize = True
        Me.Lbl_nm3065.Location = New System.Drawing.Point(199, 2)
        Me.Lbl_nm3065.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3065.Name = "Lbl_nm3065"
        Me.Lbl_nm3065.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm3065.TabIndex = 9
        Me.Lbl_nm3065.Text = "(m)"
        '
        'Lbl_ky3008
        '
        Me.Lbl_ky3008.AutoSize = True
        Me.Lbl_ky3008.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky3008.Location = New System.Drawing.Point(155, 4)
        Me.Lbl_ky3008.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky3008.Name = "Lbl_ky3008"
        Me.Lbl_ky3008.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_ky3008.TabIndex = 8
        Me.Lbl_ky3008.Text = "1.000"
        '
        'Lbl_ky3007
        '
        Me.Lbl_ky3007.AutoSize = True
        Me.Lbl_ky3007.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky3007.Location = New System.Drawing.Point(63, 4)
        Me.Lbl_ky3007.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky3007.Name = "Lbl_ky3007"
        Me.Lbl_ky3007.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_ky3007.TabIndex = 7
        Me.Lbl_ky3007.Text = "01.000"
        '
        'Lbl_ky3009
        '
        Me.Lbl_ky3009.AutoSize = True
        Me.Lbl_ky3009.Location = New System.Drawing.Point(124, 4)
        Me.Lbl_ky3009.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky3009.Name = "Lbl_ky3009"
        Me.Lbl_ky3009.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky3009.TabIndex = 6
        Me.Lbl_ky3009.Text = "≦"
        '
        'Lbl_nm3064
        '
        Me.Lbl_nm3064.AutoSize = True
        Me.Lbl_nm3064.Location = New System.Drawing.Point(16, 4)
        Me.Lbl_nm3064.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3064.Name = "Lbl_nm3064"
        Me.Lbl_nm3064.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm3064.TabIndex = 5
        Me.Lbl_nm3064.Text = "L ="
        '
        'Pnl_kt3002
        '
        Me.Pnl_kt3002.Controls.Add(Me.Label479)
        Me.Pnl_kt3002.Controls.Add(Me.Panel0)
        Me.Pnl_kt3002.Controls.Add(Me.Label484)
        Me.Pnl_kt3002.Controls.Add(Me.Label485)
        Me.Pnl_kt3002.Controls.Add(Me.Panel157)
        Me.Pnl_kt3002.Controls.Add(Me.Panel1)
        Me.Pnl_kt3002.Controls.Add(Me.Label494)
        Me.Pnl_kt3002.Controls.Add(Me.Label495)
        Me.Pnl_kt3002.Controls.Add(Me.Panel159)
        Me.Pnl_kt3002.Controls.Add(Me.Panel160)
        Me.Pnl_kt3002.Location = New System.Drawing.Point(4, 60)
        Me.Pnl_kt3002.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_kt3002.Name = "Pnl_kt3002"
        Me.Pnl_kt3002.Size = New System.Drawing.Size(576, 192)
        Me.Pnl_kt3002.TabIndex = 19
        '
        'Label479
        '
        Me.Label479.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label479.Location = New System.Drawing.Point(0, 0)
        Me.Label479.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label479.Name = "Label479"
        Me.Label479.Size = New System.Drawing.Size(273, 23)
        Me.Label479.TabIndex = 5
        Me.Label479.Text = "押し抜きせん断に関する照査"
        Me.Label479.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel0
        '
        Me.Panel0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel0.Controls.Add(Me.Lbl_gH3013)
        Me.Panel0.Controls.Add(Me.Lbl_gH3012)
        Me.Panel0.Controls.Add(Me.Lbl_gH3014)
        Me.Panel0.Controls.Add(Me.Lbl_nm3044)
        Me.Panel0.Location = New System.Drawing.Point(0, 154)
        Me.Panel0.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel0.Name = "Panel0"
        Me.Panel0.Size = New System.Drawing.Size(545, 23)
        Me.Panel0.TabIndex = 18
        '
        'Lbl_gH3013
        '
        Me.Lbl_gH3013.AutoSize = True
        Me.Lbl_gH3013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH3013.Location = New System.Drawing.Point(361, 4)
        Me.Lbl_gH3013.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH3013.Name = "Lbl_gH3013"
        Me.Lbl_gH3013.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gH3013.TabIndex = 8
        Me.Lbl_gH3013.Text = "1.000"
        '
        'Lbl_gH3012
        '
        Me.Lbl_gH3012.AutoSize = True
        Me.Lbl_gH3012.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH3012.Location = New System.Drawing.Point(269, 4)
        Me.Lbl_gH3012.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH3012.Name = "Lbl_gH3012"
        Me.Lbl_gH3012.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gH3012.TabIndex = 7
        Me.Lbl_gH3012.Text = "01.000"
        '
        'Lbl_gH3014
        '
        Me.Lbl_gH3014.AutoSize = True
        Me.Lbl_gH3014.Location = New System.Drawing.Point(331, 4)
        Me.Lbl_gH3014.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH3014.Name = "Lbl_gH3014"
        Me.Lbl_gH3014.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gH3014.TabIndex = 6
        Me.Lbl_gH3014.Text = "≦"
        '
        'Lbl_nm3044
        '
        Me.Lbl_nm3044.AutoSize = True
        Me.Lbl_nm3044.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_nm3044.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3044.Name = "Lbl_nm3044"
        Me.Lbl_nm3044.Size = New System.Drawing.Size(94, 15)
        Me.Lbl_nm3044.TabIndex = 5
        Me.Lbl_nm3044.Text = "γi・Sd・Vud ="
        '
        'Label484
        '
        Me.Label484.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label484.Location = New System.Drawing.Point(0, 44)
        Me.Label484.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label484.Name = "Label484"
        Me.Label484.Size = New System.Drawing.Size(545, 23)
        Me.Label484.TabIndex = 8
        Me.Label484.Text = "軸方向力に対する照査"
        Me.Label484.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label485
        '
        Me.Label485.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label485.Location = New System.Drawing.Point(0, 132)
        Me.Label485.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label485.Name = "Label485"
        Me.Label485.Size = New System.Drawing.Size(545, 23)
        Me.Label485.TabIndex = 17
        Me.Label485.Text = "水平方向の押し抜きせん断に対する照査"
        Me.Label485.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel157
        '
        Me.Panel157.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel157.Controls.Add(Me.Lbl_gH3001)
        Me.Panel157.Controls.Add(Me.Lbl_gH3000)
        Me.Panel157.Controls.Add(Me.Lbl_gH3002)
        Me.Panel157.Controls.Add(Me.Lbl_nm3040)
        Me.Panel157.Location = New System.Drawing.Point(0, 22)
        Me.Panel157.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel157.Name = "Panel157"
        Me.Panel157.Size = New System.Drawing.Size(273, 23)
        Me.Panel157.TabIndex = 11
        '
        'Lbl_gH3001
        '
        Me.Lbl_gH3001.AutoSize = True
        Me.Lbl_gH3001.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH3001.Location = New System.Drawing.Point(218, 4)
        Me.Lbl_gH3001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH3001.Name = "Lbl_gH3001"
        Me.Lbl_gH3001.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gH3001.TabIndex = 8
        Me.Lbl_gH3001.Text = "1.000"
        '
        'Lbl_gH3000
        '
        Me.Lbl_gH3000.AutoSize = True
        Me.Lbl_gH3000.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH3000.Location = New System.Drawing.Point(131, 4)
        Me.Lbl_gH3000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH3000.Name = "Lbl_gH3000"
        Me.Lbl_gH3000.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gH3000.TabIndex = 7
        Me.Lbl_gH3000.Text = "01.000"
        '
        'Lbl_gH3002
        '
        Me.Lbl_gH3002.AutoSize = True
        Me.Lbl_gH3002.Location = New System.Drawing.Point(192, 4)
        Me.Lbl_gH3002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH3002.Name = "Lbl_gH3002"
        Me.Lbl_gH3002.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gH3002.TabIndex = 6
        Me.Lbl_gH3002.Text = "≦"
        '
        'Lbl_nm3040
        '
        Me.Lbl_nm3040.AutoSize = True
        Me.Lbl_nm3040.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_nm3040.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3040.Name = "Lbl_nm3040"
        Me.Lbl_nm3040.Size = New System.Drawing.Size(101, 15)
        Me.Lbl_nm3040.TabIndex = 5
        Me.Lbl_nm3040.Text = "γi・Vd・Vpcd ="
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Lbl_gH3010)
        Me.Panel1.Controls.Add(Me.Lbl_gH3009)
        Me.Panel1.Controls.Add(Me.Lbl_gH3011)
        Me.Panel1.Controls.Add(Me.Lbl_nm3043)
        Me.Panel1.Location = New System.Drawing.Point(0, 110)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(545, 23)
        Me.Panel1.TabIndex = 16
        '
        'Lbl_gH3010
        '
        Me.Lbl_gH3010.AutoSize = True
        Me.Lbl_gH3010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH3010.Location = New System.Drawing.Point(361, 4)
        Me.Lbl_gH3010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH3010.Name = "Lbl_gH3010"
        Me.Lbl_gH3010.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gH3010.TabIndex = 8
        Me.Lbl_gH3010.Text = "1.000"
        '
        'Lbl_gH3009
        '
        Me.Lbl_gH3009.AutoSize = True
        Me.Lbl_gH3009.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH3009.Location = New System.Drawing.Point(269, 4)
        Me.Lbl_gH3009.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH3009.Name = "Lbl_gH3009"
        Me.Lbl_gH3009.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gH3009.TabIndex = 7
        Me.Lbl_gH3009.Text = "01.000"
        '
        'Lbl_gH3011
        '
        Me.Lbl_gH3011.AutoSize = True
        Me.Lbl_gH3011.Location = New System.Drawing.Point(331, 4)
        Me.Lbl_gH3011.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH3011.Name = "Lbl_gH3011"
        Me.Lbl_gH3011.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gH3011.TabIndex = 6
        Me.Lbl_gH3011.Text = "≦"
        '
        'Lbl_nm3043
        '
        Me.Lbl_nm3043.AutoSize = True
        Me.Lbl_nm3043.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_nm3043.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3043.Name = "Lbl_nm3043"
        Me.Lbl_nm3043.Size = New System.Drawing.Size(98, 15)
        Me.Lbl_nm3043.TabIndex = 5
        Me.Lbl_nm3043.Text = "γi・Md・Mud ="
        '
        'Label494
        '
        Me.Label494.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label494.Location = New System.Drawing.Point(272, 0)
        Me.Label494.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label494.Name = "Label494"
        Me.Label494.Size = New System.Drawing.Size(273, 23)
        Me.Label494.TabIndex = 12
        Me.Label494.Text = "引き抜きせん断に関する照査"
        Me.Label494.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label495
        '
        Me.Label495.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label495.Location = New System.Drawing.Point(0, 88)
        Me.Label495.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label495.Name = "Label495"
        Me.Label495.Size = New System.Drawing.Size(545, 23)
        Me.Label495.TabIndex = 15
        Me.Label495.Text = "杭頭モーメントに対する照査"
        Me.Label495.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel159
        '
        Me.Panel159.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel159.Controls.Add(Me.Lbl_gH3004)
        Me.Panel159.Controls.Add(Me.Lbl_gH3003)
        Me.Panel159.Controls.Add(Me.Lbl_gH3005)
        Me.Panel159.Controls.Add(Me.Lbl_nm3041)
        Me.Panel159.Location = New System.Drawing.Point(272, 22)
        Me.Panel159.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel159.Name = "Panel159"
        Me.Panel159.Size = New System.Drawing.Size(273, 23)
        Me.Panel159.TabIndex = 13
        '
        'Lbl_gH3004
        '
        Me.Lbl_gH3004.AutoSize = True
        Me.Lbl_gH3004.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH3004.Location = New System.Drawing.Point(218, 4)
        Me.Lbl_gH3004.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH3004.Name = "Lbl_gH3004"
        Me.Lbl_gH3004.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gH3004.TabIndex = 8
        Me.Lbl_gH3004.Text = "1.000"
        '
        'Lbl_gH3003
        '
        Me.Lbl_gH3003.AutoSize = True
        Me.Lbl_gH3003.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH3003.Location = New System.Drawing.Point(131, 4)
        Me.Lbl_gH3003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH3003.Name = "Lbl_gH3003"
        Me.Lbl_gH3003.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gH3003.TabIndex = 7
        Me.Lbl_gH3003.Text = "01.000"
        '
        'Lbl_gH3005
        '
        Me.Lbl_gH3005.AutoSize = True
        Me.Lbl_gH3005.Location = New System.Drawing.Point(192, 4)
        Me.Lbl_gH3005.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH3005.Name = "Lbl_gH3005"
        Me.Lbl_gH3005.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gH3005.TabIndex = 6
        Me.Lbl_gH3005.Text = "≦"
        '
        'Lbl_nm3041
        '
        Me.Lbl_nm3041.AutoSize = True
        Me.Lbl_nm3041.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_nm3041.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3041.Name = "Lbl_nm3041"
        Me.Lbl_nm3041.Size = New System.Drawing.Size(101, 15)
        Me.Lbl_nm3041.TabIndex = 5
        Me.Lbl_nm3041.Text = "γi・Vd・Vpcd ="
        '
        'Panel160
        '
        Me.Panel160.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel160.Controls.Add(Me.Lbl_gH3007)
        Me.Panel160.Controls.Add(Me.Lbl_gH3006)
        Me.Panel160.Controls.Add(Me.Lbl_gH3008)
        Me.Panel160.Controls.Add(Me.Lbl_nm3042)
        Me.Panel160.Location = New System.Drawing.Point(0, 66)
        Me.Panel160.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel160.Name = "Panel160"
        Me.Panel160.Size = New System.Drawing.Size(545, 23)
        Me.Panel160.TabIndex = 14
        '
        'Lbl_gH3007
        '
        Me.Lbl_gH3007.AutoSize = True
        Me.Lbl_gH3007.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH3007.Location = New System.Drawing.Point(361, 4)
        Me.Lbl_gH3007.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH3007.Name = "Lbl_gH3007"
        Me.Lbl_gH3007.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gH3007.TabIndex = 8
        Me.Lbl_gH3007.Text = "1.000"
        '
        'Lbl_gH3006
        '
        Me.Lbl_gH3006.AutoSize = True
        Me.Lbl_gH3006.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH3006.Location = New System.Drawing.Point(269, 4)
        Me.Lbl_gH3006.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH3006.Name = "Lbl_gH3006"
        Me.Lbl_gH3006.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gH3006.TabIndex = 7
        Me.Lbl_gH3006.Text = "01.000"
        '
        'Lbl_gH3008
        '
        Me.Lbl_gH3008.AutoSize = True
        Me.Lbl_gH3008.Location = New System.Drawing.Point(331, 4)
        Me.Lbl_gH3008.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH3008.Name = "Lbl_gH3008"
        Me.Lbl_gH3008.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gH3008.TabIndex = 6
        Me.Lbl_gH3008.Text = "≦"
        '
        'Lbl_nm3042
        '
        Me.Lbl_nm3042.AutoSize = True
        Me.Lbl_nm3042.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_nm3042.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3042.Name = "Lbl_nm3042"
        Me.Lbl_nm3042.Size = New System.Drawing.Size(94, 15)
        Me.Lbl_nm3042.TabIndex = 5
        Me.Lbl_nm3042.Text = "γi・Pd・Pud ="
        '
        'Lbl_gm3020
        '
        Me.Lbl_gm3020.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm3020.Location = New System.Drawing.Point(168, 4)
        Me.Lbl_gm3020.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3020.Name = "Lbl_gm3020"
        Me.Lbl_gm3020.Size = New System.Drawing.Size(381, 57)
        Me.Lbl_gm3020.TabIndex = 4
        Me.Lbl_gm3020.Text = "Label28"
        Me.Lbl_gm3020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm3001
        '
        Me.Pnl_gm3001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm3001.Controls.Add(Me.Btn_gm307)
        Me.Pnl_gm3001.Controls.Add(Me.Btn_gm306)
        Me.Pnl_gm3001.Controls.Add(Me.Btn_gm305)
        Me.Pnl_gm3001.Controls.Add(Me.Btn_gm304)
        Me.Pnl_gm3001.Controls.Add(Me.Cmb_gm301)
        Me.Pnl_gm3001.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm3001.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm3001.Name = "Pnl_gm3001"
        Me.Pnl_gm3001.Size = New System.Drawing.Size(165, 57)
        Me.Pnl_gm3001.TabIndex = 0
        '
        'Btn_gm307
        '
        Me.Btn_gm307.Location = New System.Drawing.Point(122, 25)
        Me.Btn_gm307.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm307.Name = "Btn_gm307"
        Me.Btn_gm307.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm307.TabIndex = 8
        Me.Btn_gm307.Text = ">>"
        Me.Btn_gm307.UseVisualStyleBackColor = True
        '
        'Btn_gm306
        '
        Me.Btn_gm306.Location = New System.Drawing.Point(81, 25)
        Me.Btn_gm306.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm306.Name = "Btn_gm306"
        Me.Btn_gm306.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm306.TabIndex = 7
        Me.Btn_gm306.Text = ">"
        Me.Btn_gm306.UseVisualStyleBackColor = True
        '
        'Btn_gm305
        '
        Me.Btn_gm305.Location = New System.Drawing.Point(40, 25)
        Me.Btn_gm305.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm305.Name = "Btn_gm305"
        Me.Btn_gm305.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm305.TabIndex = 6
        Me.Btn_gm305.Text = "<"
        Me.Btn_gm305.UseVisualStyleBackColor = True
        '
        'Btn_gm304
        '
        Me.Btn_gm304.Location = New System.Drawing.Point(-1, 25)
        Me.Btn_gm304.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm304.Name = "Btn_gm304"
        Me.Btn_gm304.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm304.TabIndex = 5
        Me.Btn_gm304.Text = "<<"
        Me.Btn_gm304.UseVisualStyleBackColor = True
        '
        'Cmb_gm301
        '
        Me.Cmb_gm301.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm301.FormattingEnabled = True
        Me.Cmb_gm301.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm301.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm301.Name = "Cmb_gm301"
        Me.Cmb_gm301.Size = New System.Drawing.Size(164, 23)
        Me.Cmb_gm301.TabIndex = 1
        '
        'Tab_P042
        '
        Me.Tab_P042.Controls.Add(Me.Panel107)
        Me.Tab_P042.Controls.Add(Me.Panel169)
        Me.Tab_P042.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P042.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P042.Name = "Tab_P042"
        Me.Tab_P042.Size = New System.Drawing.Size(797, 314)
        Me.Tab_P042.TabIndex = 2
        Me.Tab_P042.Text = "根入れ長"
        Me.Tab_P042.UseVisualStyleBackColor = True
        '
        'Panel107
        '
        Me.Panel107.Controls.Add(Me.Lbl_gmKnt3002)
        Me.Panel107.Location = New System.Drawing.Point(122, 275)
        Me.Panel107.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel107.Name = "Panel107"
        Me.Panel107.Size = New System.Drawing.Size(272, 29)
        Me.Panel107.TabIndex = 8
        Me.Panel107.Visible = False
        '
        'Lbl_gmKnt3002
        '
        Me.Lbl_gmKnt3002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt3002.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_gmKnt3002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gmKnt3002.Name = "Lbl_gmKnt3002"
        Me.Lbl_gmKnt3002.Size = New System.Drawing.Size(62, 20)
        Me.Lbl_gmKnt3002.TabIndex = 6
        Me.Lbl_gmKnt3002.Text = "14/14"
        Me.Lbl_gmKnt3002.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel169
        '
        Me.Panel169.Controls.Add(Me.Panel170)
        Me.Panel169.Controls.Add(Me.Lbl_gm3021)
        Me.Panel169.Controls.Add(Me.Pnl_gm3002)
        Me.Panel169.Location = New System.Drawing.Point(122, 8)
        Me.Panel169.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel169.Name = "Panel169"
        Me.Panel169.Size = New System.Drawing.Size(553, 248)
        Me.Panel169.TabIndex = 5
        '
        'Panel170
        '
        Me.Panel170.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel170.Controls.Add(Me.Pnl_gm3011)
        Me.Panel170.Controls.Add(Me.Pnl_gm3010)
        Me.Panel170.Location = New System.Drawing.Point(4, 60)
        Me.Panel170.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel170.Name = "Panel170"
        Me.Panel170.Size = New System.Drawing.Size(545, 181)
        Me.Panel170.TabIndex = 10
        '
        'Pnl_gm3011
        '
        Me.Pnl_gm3011.Controls.Add(Me.Panel178)
        Me.Pnl_gm3011.Controls.Add(Me.Panel182)
        Me.Pnl_gm3011.Controls.Add(Me.Label23)
        Me.Pnl_gm3011.Location = New System.Drawing.Point(60, 95)
        Me.Pnl_gm3011.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm3011.Name = "Pnl_gm3011"
        Me.Pnl_gm3011.Size = New System.Drawing.Size(415, 52)
        Me.Pnl_gm3011.TabIndex = 15
        '
        'Panel178
        '
        Me.Panel178.Controls.Add(Me.Lbl_gm3064)
        Me.Panel178.Controls.Add(Me.Lbl_nm3048)
        Me.Panel178.Controls.Add(Me.Lbl_gm3063)
        Me.Panel178.Controls.Add(Me.Lbl_gm3065)
        Me.Panel178.Location = New System.Drawing.Point(107, 4)
        Me.Panel178.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel178.Name = "Panel178"
        Me.Panel178.Size = New System.Drawing.Size(285, 22)
        Me.Panel178.TabIndex = 14
        '
        'Lbl_gm3064
        '
        Me.Lbl_gm3064.AutoSize = True
        Me.Lbl_gm3064.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3064.Location = New System.Drawing.Point(181, 4)
        Me.Lbl_gm3064.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3064.Name = "Lbl_gm3064"
        Me.Lbl_gm3064.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm3064.TabIndex = 7
        Me.Lbl_gm3064.Text = "***.***"
        '
        'Lbl_nm3048
        '
        Me.Lbl_nm3048.AutoSize = True
        Me.Lbl_nm3048.Location = New System.Drawing.Point(247, 4)
        Me.Lbl_nm3048.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3048.Name = "Lbl_nm3048"
        Me.Lbl_nm3048.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm3048.TabIndex = 9
        Me.Lbl_nm3048.Text = "(m)"
        '
        'Lbl_gm3063
        '
        Me.Lbl_gm3063.AutoSize = True
        Me.Lbl_gm3063.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3063.Location = New System.Drawing.Point(71, 4)
        Me.Lbl_gm3063.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3063.Name = "Lbl_gm3063"
        Me.Lbl_gm3063.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm3063.TabIndex = 5
        Me.Lbl_gm3063.Text = "***.***"
        '
        'Lbl_gm3065
        '
        Me.Lbl_gm3065.AutoSize = True
        Me.Lbl_gm3065.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_gm3065.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3065.Name = "Lbl_gm3065"
        Me.Lbl_gm3065.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm3065.TabIndex = 6
        Me.Lbl_gm3065.Text = "≦"
        '
        'Panel182
        '
        Me.Panel182.Controls.Add(Me.Lbl_gm3067)
        Me.Panel182.Controls.Add(Me.Lbl_gm3066)
        Me.Panel182.Controls.Add(Me.Lbl_nm3047)
        Me.Panel182.Controls.Add(Me.Lbl_gm3068)
        Me.Panel182.Location = New System.Drawing.Point(107, 26)
        Me.Panel182.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel182.Name = "Panel182"
        Me.Panel182.Size = New System.Drawing.Size(285, 22)
        Me.Panel182.TabIndex = 15
        '
        'Lbl_gm3067
        '
        Me.Lbl_gm3067.AutoSize = True
        Me.Lbl_gm3067.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3067.Location = New System.Drawing.Point(181, 4)
        Me.Lbl_gm3067.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3067.Name = "Lbl_gm3067"
        Me.Lbl_gm3067.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm3067.TabIndex = 7
        Me.Lbl_gm3067.Text = "***.***"
        '
        'Lbl_gm3066
        '
        Me.Lbl_gm3066.AutoSize = True
        Me.Lbl_gm3066.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3066.Location = New System.Drawing.Point(71, 4)
        Me.Lbl_gm3066.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3066.Name = "Lbl_gm3066"
        Me.Lbl_gm3066.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm3066.TabIndex = 5
        Me.Lbl_gm3066.Text = "***.***"
        '
        'Lbl_nm3047
        '
        Me.Lbl_nm3047.AutoSize = True
        Me.Lbl_nm3047.Location = New System.Drawing.Point(0, 4)
        Me.Lbl_nm3047.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3047.Name = "Lbl_nm3047"
        Me.Lbl_nm3047.Size = New System.Drawing.Size(43, 15)
        Me.Lbl_nm3047.TabIndex = 8
        Me.Lbl_nm3047.Text = "  L = "
        '
        'Lbl_gm3068
        '
        Me.Lbl_gm3068.AutoSize = True
        Me.Lbl_gm3068.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_gm3068.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3068.Name = "Lbl_gm3068"
        Me.Lbl_gm3068.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm3068.TabIndex = 6
        Me.Lbl_gm3068.Text = "≦"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(19, 18)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(67, 15)
        Me.Label23.TabIndex = 13
        Me.Label23.Text = "継手位置"
        '
        'Pnl_gm3010
        '
        Me.Pnl_gm3010.Controls.Add(Me.Label25)
        Me.Pnl_gm3010.Controls.Add(Me.Panel171)
        Me.Pnl_gm3010.Controls.Add(Me.Panel130)
        Me.Pnl_gm3010.Location = New System.Drawing.Point(60, 35)
        Me.Pnl_gm3010.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm3010.Name = "Pnl_gm3010"
        Me.Pnl_gm3010.Size = New System.Drawing.Size(415, 52)
        Me.Pnl_gm3010.TabIndex = 14
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(19, 18)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(65, 15)
        Me.Label25.TabIndex = 12
        Me.Label25.Text = "根入れ長"
        '
        'Panel171
        '
        Me.Panel171.Controls.Add(Me.Lbl_gm3023)
        Me.Panel171.Controls.Add(Me.Lbl_nm3046)
        Me.Panel171.Controls.Add(Me.Lbl_gm3022)
        Me.Panel171.Controls.Add(Me.Lbl_gm3024)
        Me.Panel171.Location = New System.Drawing.Point(107, 4)
        Me.Panel171.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel171.Name = "Panel171"
        Me.Panel171.Size = New System.Drawing.Size(285, 22)
        Me.Panel171.TabIndex = 10
        '
        'Lbl_gm3023
        '
        Me.Lbl_gm3023.AutoSize = True
        Me.Lbl_gm3023.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3023.Location = New System.Drawing.Point(181, 4)
        Me.Lbl_gm3023.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3023.Name = "Lbl_gm3023"
        Me.Lbl_gm3023.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm3023.TabIndex = 7
        Me.Lbl_gm3023.Text = "***.***"
        '
        'Lbl_nm3046
        '
        Me.Lbl_nm3046.AutoSize = True
        Me.Lbl_nm3046.Location = New System.Drawing.Point(247, 4)
        Me.Lbl_nm3046.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3046.Name = "Lbl_nm3046"
        Me.Lbl_nm3046.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm3046.TabIndex = 9
        Me.Lbl_nm3046.Text = "(m)"
        '
        'Lbl_gm3022
        '
        Me.Lbl_gm3022.AutoSize = True
        Me.Lbl_gm3022.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3022.Location = New System.Drawing.Point(71, 4)
        Me.Lbl_gm3022.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3022.Name = "Lbl_gm3022"
        Me.Lbl_gm3022.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm3022.TabIndex = 5
        Me.Lbl_gm3022.Text = "***.***"
        '
        'Lbl_gm3024
        '
        Me.Lbl_gm3024.AutoSize = True
        Me.Lbl_gm3024.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_gm3024.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3024.Name = "Lbl_gm3024"
        Me.Lbl_gm3024.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm3024.TabIndex = 6
        Me.Lbl_gm3024.Text = "≦"
        '
        'Panel130
        '
        Me.Panel130.Controls.Add(Me.Lbl_gm3061)
        Me.Panel130.Controls.Add(Me.Lbl_gm3060)
        Me.Panel130.Controls.Add(Me.Lbl_gm3062)
        Me.Panel130.Controls.Add(Me.Lbl_nm3045)
        Me.Panel130.Location = New System.Drawing.Point(107, 26)
        Me.Panel130.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel130.Name = "Panel130"
        Me.Panel130.Size = New System.Drawing.Size(285, 22)
        Me.Panel130.TabIndex = 12
        '
        'Lbl_gm3061
        '
        Me.Lbl_gm3061.AutoSize = True
        Me.Lbl_gm3061.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3061.Location = New System.Drawing.Point(181, 4)
        Me.Lbl_gm3061.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3061.Name = "Lbl_gm3061"
        Me.Lbl_gm3061.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm3061.TabIndex = 7
        Me.Lbl_gm3061.Text = "***.***"
        '
        'Lbl_gm3060
        '
        Me.Lbl_gm3060.AutoSize = True
        Me.Lbl_gm3060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3060.Location = New System.Drawing.Point(71, 4)
        Me.Lbl_gm3060.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3060.Name = "Lbl_gm3060"
        Me.Lbl_gm3060.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm3060.TabIndex = 5
        Me.Lbl_gm3060.Text = "***.***"
        '
        'Lbl_gm3062
        '
        Me.Lbl_gm3062.AutoSize = True
        Me.Lbl_gm3062.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_gm3062.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3062.Name = "Lbl_gm3062"
        Me.Lbl_gm3062.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm3062.TabIndex = 6
        Me.Lbl_gm3062.Text = "≦"
        '
        'Lbl_nm3045
        '
        Me.Lbl_nm3045.AutoSize = True
        Me.Lbl_nm3045.Location = New System.Drawing.Point(0, 4)
        Me.Lbl_nm3045.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3045.Name = "Lbl_nm3045"
        Me.Lbl_nm3045.Size = New System.Drawing.Size(57, 15)
        Me.Lbl_nm3045.TabIndex = 8
        Me.Lbl_nm3045.Text = "3.0/β="
        '
        'Lbl_gm3021
        '
        Me.Lbl_gm3021.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm3021.Location = New System.Drawing.Point(168, 4)
        Me.Lbl_gm3021.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3021.Name = "Lbl_gm3021"
        Me.Lbl_gm3021.Size = New System.Drawing.Size(381, 57)
        Me.Lbl_gm3021.TabIndex = 4
        Me.Lbl_gm3021.Text = "Label43"
        Me.Lbl_gm3021.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm3002
        '
        Me.Pnl_gm3002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm3002.Controls.Add(Me.Btn_gm311)
        Me.Pnl_gm3002.Controls.Add(Me.Btn_gm310)
        Me.Pnl_gm3002.Controls.Add(Me.Btn_gm309)
        Me.Pnl_gm3002.Controls.Add(Me.Btn_gm308)
        Me.Pnl_gm3002.Controls.Add(Me.Cmb_gm302)
        Me.Pnl_gm3002.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm3002.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm3002.Name = "Pnl_gm3002"
        Me.Pnl_gm3002.Size = New System.Drawing.Size(165, 57)
        Me.Pnl_gm3002.TabIndex = 0
        '
        'Btn_gm311
        '
        Me.Btn_gm311.Location = New System.Drawing.Point(122, 25)
        Me.Btn_gm311.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm311.Name = "Btn_gm311"
        Me.Btn_gm311.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm311.TabIndex = 8
        Me.Btn_gm311.Text = ">>"
        Me.Btn_gm311.UseVisualStyleBackColor = True
        '
        'Btn_gm310
        '
        Me.Btn_gm310.Location = New System.Drawing.Point(81, 25)
        Me.Btn_gm310.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm310.Name = "Btn_gm310"
        Me.Btn_gm310.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm310.TabIndex = 7
        Me.Btn_gm310.Text = ">"
        Me.Btn_gm310.UseVisualStyleBackColor = True
        '
        'Btn_gm309
        '
        Me.Btn_gm309.Location = New System.Drawing.Point(40, 25)
        Me.Btn_gm309.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm309.Name = "Btn_gm309"
        Me.Btn_gm309.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm309.TabIndex = 6
        Me.Btn_gm309.Text = "<"
        Me.Btn_gm309.UseVisualStyleBackColor = True
        '
        'Btn_gm308
        '
        Me.Btn_gm308.Location = New System.Drawing.Point(-1, 25)
        Me.Btn_gm308.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm308.Name = "Btn_gm308"
        Me.Btn_gm308.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm308.TabIndex = 5
        Me.Btn_gm308.Text = "<<"
        Me.Btn_gm308.UseVisualStyleBackColor = True
        '
        'Cmb_gm302
        '
        Me.Cmb_gm302.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm302.FormattingEnabled = True
        Me.Cmb_gm302.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm302.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm302.Name = "Cmb_gm302"
        Me.Cmb_gm302.Size = New System.Drawing.Size(164, 23)
        Me.Cmb_gm302.TabIndex = 1
        '
        'Tab_P043
        '
        Me.Tab_P043.Controls.Add(Me.Panel115)
        Me.Tab_P043.Controls.Add(Me.Panel173)
        Me.Tab_P043.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P043.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P043.Name = "Tab_P043"
        Me.Tab_P043.Size = New System.Drawing.Size(797, 314)
        Me.Tab_P043.TabIndex = 3
        Me.Tab_P043.Text = "負の周面摩擦"
        Me.Tab_P043.UseVisualStyleBackColor = True
        '
        'Panel115
        '
        Me.Panel115.Controls.Add(Me.Lbl_gmKnt3003)
        Me.Panel115.Location = New System.Drawing.Point(122, 275)
        Me.Panel115.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel115.Name = "Panel115"
        Me.Panel115.Size = New System.Drawing.Size(272, 29)
        Me.Panel115.TabIndex = 8
        Me.Panel115.Visible = False
        '
        'Lbl_gmKnt3003
        '
        Me.Lbl_gmKnt3003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt3003.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_gmKnt3003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gmKnt3003.Name = "Lbl_gmKnt3003"
        Me.Lbl_gmKnt3003.Size = New System.Drawing.Size(62, 20)
        Me.Lbl_gmKnt3003.TabIndex = 6
        Me.Lbl_gmKnt3003.Text = "14/14"
        Me.Lbl_gmKnt3003.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel173
        '
        Me.Panel173.Controls.Add(Me.Panel174)
        Me.Panel173.Controls.Add(Me.Panel175)
        Me.Panel173.Controls.Add(Me.Lbl_gm3025)
        Me.Panel173.Controls.Add(Me.Pnl_gm3003)
        Me.Panel173.Location = New System.Drawing.Point(122, 8)
        Me.Panel173.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel173.Name = "Panel173"
        Me.Panel173.Size = New System.Drawing.Size(553, 248)
        Me.Panel173.TabIndex = 5
        '
        'Panel174
        '
        Me.Panel174.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel174.Controls.Add(Me.Lbl_nm3054)
        Me.Panel174.Controls.Add(Me.Lbl_nm3053)
        Me.Panel174.Controls.Add(Me.Lbl_nm3055)
        Me.Panel174.Controls.Add(Me.Lbl_gm3030)
        Me.Panel174.Controls.Add(Me.Lbl_gm3031)
        Me.Panel174.Controls.Add(Me.Lbl_gm3029)
        Me.Panel174.Location = New System.Drawing.Point(4, 150)
        Me.Panel174.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel174.Name = "Panel174"
        Me.Panel174.Size = New System.Drawing.Size(545, 91)
        Me.Panel174.TabIndex = 12
        '
        'Lbl_nm3054
        '
        Me.Lbl_nm3054.AutoSize = True
        Me.Lbl_nm3054.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm3054.Location = New System.Drawing.Point(208, 42)
        Me.Lbl_nm3054.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3054.Name = "Lbl_nm3054"
        Me.Lbl_nm3054.Size = New System.Drawing.Size(17, 9)
        Me.Lbl_nm3054.TabIndex = 10
        Me.Lbl_nm3054.Text = "σf"
        '
        'Lbl_nm3053
        '
        Me.Lbl_nm3053.AutoSize = True
        Me.Lbl_nm3053.Location = New System.Drawing.Point(196, 35)
        Me.Lbl_nm3053.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3053.Name = "Lbl_nm3053"
        Me.Lbl_nm3053.Size = New System.Drawing.Size(171, 15)
        Me.Lbl_nm3053.TabIndex = 9
        Me.Lbl_nm3053.Text = "γ   ・σf・Ae - Rnf,max ="
        '
        'Lbl_nm3055
        '
        Me.Lbl_nm3055.AutoSize = True
        Me.Lbl_nm3055.Location = New System.Drawing.Point(477, 36)
        Me.Lbl_nm3055.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3055.Name = "Lbl_nm3055"
        Me.Lbl_nm3055.Size = New System.Drawing.Size(34, 15)
        Me.Lbl_nm3055.TabIndex = 8
        Me.Lbl_nm3055.Text = "(kN)"
        '
        'Lbl_gm3030
        '
        Me.Lbl_gm3030.AutoSize = True
        Me.Lbl_gm3030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3030.Location = New System.Drawing.Point(384, 35)
        Me.Lbl_gm3030.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3030.Name = "Lbl_gm3030"
        Me.Lbl_gm3030.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_gm3030.TabIndex = 7
        Me.Lbl_gm3030.Text = "****.***"
        '
        'Lbl_gm3031
        '
        Me.Lbl_gm3031.AutoSize = True
        Me.Lbl_gm3031.Location = New System.Drawing.Point(164, 36)
        Me.Lbl_gm3031.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3031.Name = "Lbl_gm3031"
        Me.Lbl_gm3031.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm3031.TabIndex = 6
        Me.Lbl_gm3031.Text = "≦"
        '
        'Lbl_gm3029
        '
        Me.Lbl_gm3029.AutoSize = True
        Me.Lbl_gm3029.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3029.Location = New System.Drawing.Point(33, 36)
        Me.Lbl_gm3029.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3029.Name = "Lbl_gm3029"
        Me.Lbl_gm3029.Size = New System.Drawing.Size(111, 15)
        Me.Lbl_gm3029.TabIndex = 5
        Me.Lbl_gm3029.Text = "Ru = ****.***"
        '
        'Panel175
        '
        Me.Panel175.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel175.Controls.Add(Me.Lbl_nm3051)
        Me.Panel175.Controls.Add(Me.Lbl_nm3050)
        Me.Panel175.Controls.Add(Me.Lbl_nm3052)
        Me.Panel175.Controls.Add(Me.Lbl_gm3027)
        Me.Panel175.Controls.Add(Me.Lbl_gm3028)
        Me.Panel175.Controls.Add(Me.Lbl_gm3026)
        Me.Panel175.Location = New System.Drawing.Point(4, 60)
        Me.Panel175.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel175.Name = "Panel175"
        Me.Panel175.Size = New System.Drawing.Size(545, 91)
        Me.Panel175.TabIndex = 11
        '
        'Lbl_nm3051
        '
        Me.Lbl_nm3051.AutoSize = True
        Me.Lbl_nm3051.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm3051.Location = New System.Drawing.Point(208, 42)
        Me.Lbl_nm3051.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3051.Name = "Lbl_nm3051"
        Me.Lbl_nm3051.Size = New System.Drawing.Size(15, 9)
        Me.Lbl_nm3051.TabIndex = 10
        Me.Lbl_nm3051.Text = "Rp"
        '
        'Lbl_nm3050
        '
        Me.Lbl_nm3050.AutoSize = True
        Me.Lbl_nm3050.Location = New System.Drawing.Point(196, 35)
        Me.Lbl_nm3050.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3050.Name = "Lbl_nm3050"
        Me.Lbl_nm3050.Size = New System.Drawing.Size(167, 15)
        Me.Lbl_nm3050.TabIndex = 9
        Me.Lbl_nm3050.Text = "γ   ・Rp - Rnf,max      ="
        '
        'Lbl_nm3052
        '
        Me.Lbl_nm3052.AutoSize = True
        Me.Lbl_nm3052.Location = New System.Drawing.Point(477, 36)
        Me.Lbl_nm3052.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3052.Name = "Lbl_nm3052"
        Me.Lbl_nm3052.Size = New System.Drawing.Size(34, 15)
        Me.Lbl_nm3052.TabIndex = 8
        Me.Lbl_nm3052.Text = "(kN)"
        '
        'Lbl_gm3027
        '
        Me.Lbl_gm3027.AutoSize = True
        Me.Lbl_gm3027.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3027.Location = New System.Drawing.Point(384, 35)
        Me.Lbl_gm3027.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3027.Name = "Lbl_gm3027"
        Me.Lbl_gm3027.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_gm3027.TabIndex = 7
        Me.Lbl_gm3027.Text = "****.***"
        '
        'Lbl_gm3028
        '
        Me.Lbl_gm3028.AutoSize = True
        Me.Lbl_gm3028.Location = New System.Drawing.Point(164, 36)
        Me.Lbl_gm3028.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3028.Name = "Lbl_gm3028"
        Me.Lbl_gm3028.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm3028.TabIndex = 6
        Me.Lbl_gm3028.Text = "≦"
        '
        'Lbl_gm3026
        '
        Me.Lbl_gm3026.AutoSize = True
        Me.Lbl_gm3026.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3026.Location = New System.Drawing.Point(33, 36)
        Me.Lbl_gm3026.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3026.Name = "Lbl_gm3026"
        Me.Lbl_gm3026.Size = New System.Drawing.Size(111, 15)
        Me.Lbl_gm3026.TabIndex = 5
        Me.Lbl_gm3026.Text = "Ru = ****.***"
        '
        'Lbl_gm3025
        '
        Me.Lbl_gm3025.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm3025.Location = New System.Drawing.Point(168, 4)
        Me.Lbl_gm3025.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3025.Name = "Lbl_gm3025"
        Me.Lbl_gm3025.Size = New System.Drawing.Size(381, 57)
        Me.Lbl_gm3025.TabIndex = 4
        Me.Lbl_gm3025.Text = "Label58"
        Me.Lbl_gm3025.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm3003
        '
        Me.Pnl_gm3003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm3003.Controls.Add(Me.Btn_gm315)
        Me.Pnl_gm3003.Controls.Add(Me.Btn_gm314)
        Me.Pnl_gm3003.Controls.Add(Me.Btn_gm313)
        Me.Pnl_gm3003.Controls.Add(Me.Btn_gm312)
        Me.Pnl_gm3003.Controls.Add(Me.Cmb_gm303)
        Me.Pnl_gm3003.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm3003.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm3003.Name = "Pnl_gm3003"
        Me.Pnl_gm3003.Size = New System.Drawing.Size(165, 57)
        Me.Pnl_gm3003.TabIndex = 0
        '
        'Btn_gm315
        '
        Me.Btn_gm315.Location = New System.Drawing.Point(122, 25)
        Me.Btn_gm315.Margin = New System.Windows.Forms.Padding(4)
    End Sub

End Class
