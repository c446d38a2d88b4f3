Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
        '
        'Btn_gm320
        '
        Me.Btn_gm320.Text = "<<"
        Me.Btn_gm320.UseVisualStyleBackColor = True
        '
        'Lbl_gmKnt3000
        '
        Me.Lbl_gmKnt3000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt3000.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_gmKnt3000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gmKnt3000.Name = "Lbl_gmKnt3000"
        Me.Lbl_gmKnt3000.Size = New System.Drawing.Size(62, 20)
        Me.Lbl_gmKnt3000.TabIndex = 6
        Me.Lbl_gmKnt3000.Text = "14/14"
        Me.Lbl_gmKnt3000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel139
        '
        Me.Panel139.Controls.Add(Me.Pnl_ys300)
        Me.Panel139.Controls.Add(Me.Panel143)
        Me.Panel139.Controls.Add(Me.Panel144)
        Me.Panel139.Controls.Add(Me.Lbl_gm3006)
        Me.Panel139.Controls.Add(Me.Lbl_gm3001)
        Me.Panel139.Controls.Add(Me.Label436)
        Me.Panel139.Controls.Add(Me.Label437)
        Me.Panel139.Controls.Add(Me.Label438)
        Me.Panel139.Controls.Add(Me.Lbl_gm3000)
        Me.Panel139.Controls.Add(Me.Pnl_gm3000)
        Me.Panel139.Controls.Add(Me.Panel146)
        Me.Panel139.Location = New System.Drawing.Point(122, 8)
        Me.Panel139.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel139.Name = "Panel139"
        Me.Panel139.Size = New System.Drawing.Size(685, 260)
        Me.Panel139.TabIndex = 4
        '
        'Pnl_ys300
        '
        Me.Pnl_ys300.Controls.Add(Me.Label414)
        Me.Pnl_ys300.Controls.Add(Me.Panel141)
        Me.Pnl_ys300.Controls.Add(Me.Label419)
        Me.Pnl_ys300.Controls.Add(Me.Panel142)
        Me.Pnl_ys300.Controls.Add(Me.Label424)
        Me.Pnl_ys300.Location = New System.Drawing.Point(4, 195)
        Me.Pnl_ys300.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_ys300.Name = "Pnl_ys300"
        Me.Pnl_ys300.Size = New System.Drawing.Size(577, 56)
        Me.Pnl_ys300.TabIndex = 17
        '
        'Label414
        '
        Me.Label414.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label414.Location = New System.Drawing.Point(0, 0)
        Me.Label414.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label414.Name = "Label414"
        Me.Label414.Size = New System.Drawing.Size(165, 45)
        Me.Label414.TabIndex = 12
        Me.Label414.Text = "溶接の検討"
        Me.Label414.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel141
        '
        Me.Panel141.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel141.Controls.Add(Me.Lbl_gm3018)
        Me.Panel141.Controls.Add(Me.Lbl_gm3014)
        Me.Panel141.Controls.Add(Me.Lbl_gm3015)
        Me.Panel141.Controls.Add(Me.Lbl_gm3013)
        Me.Panel141.Location = New System.Drawing.Point(252, 22)
        Me.Panel141.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel141.Name = "Panel141"
        Me.Panel141.Size = New System.Drawing.Size(293, 23)
        Me.Panel141.TabIndex = 16
        '
        'Lbl_gm3018
        '
        Me.Lbl_gm3018.AutoSize = True
        Me.Lbl_gm3018.Location = New System.Drawing.Point(217, 4)
        Me.Lbl_gm3018.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3018.Name = "Lbl_gm3018"
        Me.Lbl_gm3018.Size = New System.Drawing.Size(39, 15)
        Me.Lbl_gm3018.TabIndex = 8
        Me.Lbl_gm3018.Text = "(mm)"
        '
        'Lbl_gm3014
        '
        Me.Lbl_gm3014.AutoSize = True
        Me.Lbl_gm3014.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3014.Location = New System.Drawing.Point(131, 2)
        Me.Lbl_gm3014.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3014.Name = "Lbl_gm3014"
        Me.Lbl_gm3014.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm3014.TabIndex = 7
        Me.Lbl_gm3014.Text = "***.***"
        '
        'Lbl_gm3015
        '
        Me.Lbl_gm3015.AutoSize = True
        Me.Lbl_gm3015.Location = New System.Drawing.Point(92, 2)
        Me.Lbl_gm3015.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3015.Name = "Lbl_gm3015"
        Me.Lbl_gm3015.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm3015.TabIndex = 6
        Me.Lbl_gm3015.Text = "≦"
        '
        'Lbl_gm3013
        '
        Me.Lbl_gm3013.AutoSize = True
        Me.Lbl_gm3013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3013.Location = New System.Drawing.Point(20, 2)
        Me.Lbl_gm3013.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3013.Name = "Lbl_gm3013"
        Me.Lbl_gm3013.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm3013.TabIndex = 5
        Me.Lbl_gm3013.Text = "***.***"
        '
        'Label419
        '
        Me.Label419.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label419.Location = New System.Drawing.Point(164, 0)
        Me.Label419.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label419.Name = "Label419"
        Me.Label419.Size = New System.Drawing.Size(89, 23)
        Me.Label419.TabIndex = 13
        Me.Label419.Text = "上部"
        Me.Label419.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel142
        '
        Me.Panel142.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel142.Controls.Add(Me.Lbl_gm3017)
        Me.Panel142.Controls.Add(Me.Lbl_gm3011)
        Me.Panel142.Controls.Add(Me.Lbl_gm3012)
        Me.Panel142.Controls.Add(Me.Lbl_gm3010)
        Me.Panel142.Location = New System.Drawing.Point(252, 0)
        Me.Panel142.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel142.Name = "Panel142"
        Me.Panel142.Size = New System.Drawing.Size(293, 23)
        Me.Panel142.TabIndex = 15
        '
        'Lbl_gm3017
        '
        Me.Lbl_gm3017.AutoSize = True
        Me.Lbl_gm3017.Location = New System.Drawing.Point(217, 4)
        Me.Lbl_gm3017.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3017.Name = "Lbl_gm3017"
        Me.Lbl_gm3017.Size = New System.Drawing.Size(39, 15)
        Me.Lbl_gm3017.TabIndex = 8
        Me.Lbl_gm3017.Text = "(mm)"
        '
        'Lbl_gm3011
        '
        Me.Lbl_gm3011.AutoSize = True
        Me.Lbl_gm3011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3011.Location = New System.Drawing.Point(131, 2)
        Me.Lbl_gm3011.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3011.Name = "Lbl_gm3011"
        Me.Lbl_gm3011.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm3011.TabIndex = 7
        Me.Lbl_gm3011.Text = "***.***"
        '
        'Lbl_gm3012
        '
        Me.Lbl_gm3012.AutoSize = True
        Me.Lbl_gm3012.Location = New System.Drawing.Point(92, 2)
        Me.Lbl_gm3012.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3012.Name = "Lbl_gm3012"
        Me.Lbl_gm3012.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm3012.TabIndex = 6
        Me.Lbl_gm3012.Text = "≦"
        '
        'Lbl_gm3010
        '
        Me.Lbl_gm3010.AutoSize = True
        Me.Lbl_gm3010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3010.Location = New System.Drawing.Point(20, 2)
        Me.Lbl_gm3010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3010.Name = "Lbl_gm3010"
        Me.Lbl_gm3010.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm3010.TabIndex = 5
        Me.Lbl_gm3010.Text = "***.***"
        '
        'Label424
        '
        Me.Label424.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label424.Location = New System.Drawing.Point(164, 22)
        Me.Label424.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label424.Name = "Label424"
        Me.Label424.Size = New System.Drawing.Size(89, 23)
        Me.Label424.TabIndex = 14
        Me.Label424.Text = "下部"
        Me.Label424.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel143
        '
        Me.Panel143.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel143.Controls.Add(Me.Lbl_gm3016)
        Me.Panel143.Controls.Add(Me.Lbl_gm3008)
        Me.Panel143.Controls.Add(Me.Lbl_gm3009)
        Me.Panel143.Controls.Add(Me.Lbl_gm3007)
        Me.Panel143.Location = New System.Drawing.Point(256, 150)
        Me.Panel143.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel143.Name = "Panel143"
        Me.Panel143.Size = New System.Drawing.Size(293, 46)
        Me.Panel143.TabIndex = 11
        '
        'Lbl_gm3016
        '
        Me.Lbl_gm3016.AutoSize = True
        Me.Lbl_gm3016.Location = New System.Drawing.Point(223, 26)
        Me.Lbl_gm3016.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3016.Name = "Lbl_gm3016"
        Me.Lbl_gm3016.Size = New System.Drawing.Size(34, 15)
        Me.Lbl_gm3016.TabIndex = 8
        Me.Lbl_gm3016.Text = "(kN)"
        '
        'Lbl_gm3008
        '
        Me.Lbl_gm3008.AutoSize = True
        Me.Lbl_gm3008.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3008.Location = New System.Drawing.Point(92, 26)
        Me.Lbl_gm3008.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3008.Name = "Lbl_gm3008"
        Me.Lbl_gm3008.Size = New System.Drawing.Size(103, 15)
        Me.Lbl_gm3008.TabIndex = 7
        Me.Lbl_gm3008.Text = "R = ****.***"
        '
        'Lbl_gm3009
        '
        Me.Lbl_gm3009.AutoSize = True
        Me.Lbl_gm3009.Location = New System.Drawing.Point(20, 26)
        Me.Lbl_gm3009.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3009.Name = "Lbl_gm3009"
        Me.Lbl_gm3009.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm3009.TabIndex = 6
        Me.Lbl_gm3009.Text = "≦"
        '
        'Lbl_gm3007
        '
        Me.Lbl_gm3007.AutoSize = True
        Me.Lbl_gm3007.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3007.Location = New System.Drawing.Point(20, 5)
        Me.Lbl_gm3007.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3007.Name = "Lbl_gm3007"
        Me.Lbl_gm3007.Size = New System.Drawing.Size(111, 15)
        Me.Lbl_gm3007.TabIndex = 5
        Me.Lbl_gm3007.Text = "Ra = ****.***"
        '
        'Panel144
        '
        Me.Panel144.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel144.Controls.Add(Me.Lbl_nm3001)
        Me.Panel144.Controls.Add(Me.Lbl_gm3003)
        Me.Panel144.Controls.Add(Me.Lbl_gm3004)
        Me.Panel144.Controls.Add(Me.Lbl_gm3002)
        Me.Panel144.Controls.Add(Me.Lbl_nm3000)
        Me.Panel144.Location = New System.Drawing.Point(256, 60)
        Me.Panel144.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel144.Name = "Panel144"
        Me.Panel144.Size = New System.Drawing.Size(293, 46)
        Me.Panel144.TabIndex = 10
        '
        'Lbl_nm3001
        '
        Me.Lbl_nm3001.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm3001.Location = New System.Drawing.Point(242, 9)
        Me.Lbl_nm3001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3001.Name = "Lbl_nm3001"
        Me.Lbl_nm3001.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm3001.TabIndex = 7
        Me.Lbl_nm3001.Text = "2"
        '
        'Lbl_gm3003
        '
        Me.Lbl_gm3003.AutoSize = True
        Me.Lbl_gm3003.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3003.Location = New System.Drawing.Point(131, 16)
        Me.Lbl_gm3003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3003.Name = "Lbl_gm3003"
        Me.Lbl_gm3003.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm3003.TabIndex = 7
        Me.Lbl_gm3003.Text = "***.***"
        '
        'Lbl_gm3004
        '
        Me.Lbl_gm3004.AutoSize = True
        Me.Lbl_gm3004.Location = New System.Drawing.Point(92, 16)
        Me.Lbl_gm3004.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3004.Name = "Lbl_gm3004"
        Me.Lbl_gm3004.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm3004.TabIndex = 6
        Me.Lbl_gm3004.Text = "≦"
        '
        'Lbl_gm3002
        '
        Me.Lbl_gm3002.AutoSize = True
        Me.Lbl_gm3002.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3002.Location = New System.Drawing.Point(20, 16)
        Me.Lbl_gm3002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3002.Name = "Lbl_gm3002"
        Me.Lbl_gm3002.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm3002.TabIndex = 5
        Me.Lbl_gm3002.Text = "***.***"
        '
        'Lbl_nm3000
        '
        Me.Lbl_nm3000.AutoSize = True
        Me.Lbl_nm3000.Location = New System.Drawing.Point(197, 14)
        Me.Lbl_nm3000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3000.Name = "Lbl_nm3000"
        Me.Lbl_nm3000.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_nm3000.TabIndex = 9
        Me.Lbl_nm3000.Text = "(N/mm )"
        '
        'Lbl_gm3006
        '
        Me.Lbl_gm3006.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm3006.Location = New System.Drawing.Point(168, 150)
        Me.Lbl_gm3006.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3006.Name = "Lbl_gm3006"
        Me.Lbl_gm3006.Size = New System.Drawing.Size(89, 46)
        Me.Lbl_gm3006.TabIndex = 9
        Me.Lbl_gm3006.Text = "押し込み"
        Me.Lbl_gm3006.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm3001
        '
        Me.Lbl_gm3001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm3001.Location = New System.Drawing.Point(168, 60)
        Me.Lbl_gm3001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3001.Name = "Lbl_gm3001"
        Me.Lbl_gm3001.Size = New System.Drawing.Size(89, 46)
        Me.Lbl_gm3001.TabIndex = 8
        Me.Lbl_gm3001.Text = "圧縮"
        Me.Lbl_gm3001.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label436
        '
        Me.Label436.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label436.Location = New System.Drawing.Point(4, 150)
        Me.Label436.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label436.Name = "Label436"
        Me.Label436.Size = New System.Drawing.Size(165, 46)
        Me.Label436.TabIndex = 7
        Me.Label436.Text = "支持力"
        Me.Label436.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label437
        '
        Me.Label437.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label437.Location = New System.Drawing.Point(4, 105)
        Me.Label437.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label437.Name = "Label437"
        Me.Label437.Size = New System.Drawing.Size(165, 46)
        Me.Label437.TabIndex = 6
        Me.Label437.Text = "変位量"
        Me.Label437.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label438
        '
        Me.Label438.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label438.Location = New System.Drawing.Point(4, 60)
        Me.Label438.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label438.Name = "Label438"
        Me.Label438.Size = New System.Drawing.Size(165, 46)
        Me.Label438.TabIndex = 5
        Me.Label438.Text = "応力度"
        Me.Label438.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm3000
        '
        Me.Lbl_gm3000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm3000.Location = New System.Drawing.Point(168, 4)
        Me.Lbl_gm3000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3000.Name = "Lbl_gm3000"
        Me.Lbl_gm3000.Size = New System.Drawing.Size(381, 57)
        Me.Lbl_gm3000.TabIndex = 4
        Me.Lbl_gm3000.Text = "Label1"
        Me.Lbl_gm3000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm3000
        '
        Me.Pnl_gm3000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm3000.Controls.Add(Me.Btn_gm303)
        Me.Pnl_gm3000.Controls.Add(Me.Btn_gm302)
        Me.Pnl_gm3000.Controls.Add(Me.Btn_gm301)
        Me.Pnl_gm3000.Controls.Add(Me.Btn_gm300)
        Me.Pnl_gm3000.Controls.Add(Me.Cmb_gm300)
        Me.Pnl_gm3000.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm3000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm3000.Name = "Pnl_gm3000"
        Me.Pnl_gm3000.Size = New System.Drawing.Size(165, 57)
        Me.Pnl_gm3000.TabIndex = 0
        '
        'Btn_gm303
        '
        Me.Btn_gm303.Location = New System.Drawing.Point(122, 25)
        Me.Btn_gm303.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm303.Name = "Btn_gm303"
        Me.Btn_gm303.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm303.TabIndex = 8
        Me.Btn_gm303.Text = ">>"
        Me.Btn_gm303.UseVisualStyleBackColor = True
        '
        'Btn_gm302
        '
        Me.Btn_gm302.Location = New System.Drawing.Point(81, 25)
        Me.Btn_gm302.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm302.Name = "Btn_gm302"
        Me.Btn_gm302.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm302.TabIndex = 7
        Me.Btn_gm302.Text = ">"
        Me.Btn_gm302.UseVisualStyleBackColor = True
        '
        'Btn_gm301
        '
        Me.Btn_gm301.Location = New System.Drawing.Point(40, 25)
        Me.Btn_gm301.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm301.Name = "Btn_gm301"
        Me.Btn_gm301.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm301.TabIndex = 6
        Me.Btn_gm301.Text = "<"
        Me.Btn_gm301.UseVisualStyleBackColor = True
        '
        'Btn_gm300
        '
        Me.Btn_gm300.Location = New System.Drawing.Point(-1, 25)
        Me.Btn_gm300.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm300.Name = "Btn_gm300"
        Me.Btn_gm300.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm300.TabIndex = 5
        Me.Btn_gm300.Text = "<<"
        Me.Btn_gm300.UseVisualStyleBackColor = True
        '
        'Cmb_gm300
        '
        Me.Cmb_gm300.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm300.FormattingEnabled = True
        Me.Cmb_gm300.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm300.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm300.Name = "Cmb_gm300"
        Me.Cmb_gm300.Size = New System.Drawing.Size(164, 23)
        Me.Cmb_gm300.TabIndex = 1
        '
        'Panel146
        '
        Me.Panel146.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel146.Controls.Add(Me.Label440)
        Me.Panel146.Controls.Add(Me.Lbl_gm3005)
        Me.Panel146.Location = New System.Drawing.Point(168, 105)
        Me.Panel146.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel146.Name = "Panel146"
        Me.Panel146.Size = New System.Drawing.Size(381, 46)
        Me.Panel146.TabIndex = 3
        '
        'Label440
        '
        Me.Label440.AutoSize = True
        Me.Label440.Location = New System.Drawing.Point(305, 16)
        Me.Label440.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label440.Name = "Label440"
        Me.Label440.Size = New System.Drawing.Size(39, 15)
        Me.Label440.TabIndex = 6
        Me.Label440.Text = "(mm)"
        '
        'Lbl_gm3005
        '
        Me.Lbl_gm3005.AutoSize = True
        Me.Lbl_gm3005.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm3005.Location = New System.Drawing.Point(161, 16)
        Me.Lbl_gm3005.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm3005.Name = "Lbl_gm3005"
        Me.Lbl_gm3005.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm3005.TabIndex = 5
        Me.Lbl_gm3005.Text = "***.***"
        '
        'Tab_P041
        '
        Me.Tab_P041.Controls.Add(Me.Panel76)
        Me.Tab_P041.Controls.Add(Me.Panel147)
        Me.Tab_P041.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P041.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P041.Name = "Tab_P041"
        Me.Tab_P041.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P041.Size = New System.Drawing.Size(797, 314)
        Me.Tab_P041.TabIndex = 1
        Me.Tab_P041.Text = "杭頭部"
        Me.Tab_P041.UseVisualStyleBackColor = True
        '
        'Panel76
        '
        Me.Panel76.Controls.Add(Me.Btn_gm327)
        Me.Panel76.Controls.Add(Me.Btn_gm326)
        Me.Panel76.Controls.Add(Me.Btn_gm325)
        Me.Panel76.Controls.Add(Me.Btn_gm324)
        Me.Panel76.Controls.Add(Me.Lbl_gmKnt3001)
        Me.Panel76.Location = New System.Drawing.Point(122, 275)
        Me.Panel76.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel76.Name = "Panel76"
        Me.Panel76.Size = New System.Drawing.Size(272, 30)
        Me.Panel76.TabIndex = 7
        '
        'Btn_gm327
        '
        Me.Btn_gm327.Location = New System.Drawing.Point(191, -1)
        Me.Btn_gm327.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm327.Name = "Btn_gm327"
        Me.Btn_gm327.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm327.TabIndex = 12
        Me.Btn_gm327.Text = ">>"
        Me.Btn_gm327.UseVisualStyleBackColor = True
        '
        'Btn_gm326
        '
        Me.Btn_gm326.Location = New System.Drawing.Point(150, -1)
        Me.Btn_gm326.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm326.Name = "Btn_gm326"
        Me.Btn_gm326.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm326.TabIndex = 11
        Me.Btn_gm326.Text = ">"
        Me.Btn_gm326.UseVisualStyleBackColor = True
        '
        'Btn_gm325
        '
        Me.Btn_gm325.Location = New System.Drawing.Point(109, -1)
        Me.Btn_gm325.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm325.Name = "Btn_gm325"
        Me.Btn_gm325.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm325.TabIndex = 10
        Me.Btn_gm325.Text = "<"
        Me.Btn_gm325.UseVisualStyleBackColor = True
        '
        'Btn_gm324
        '
        Me.Btn_gm324.Location = New System.Drawing.Point(68, -1)
        Me.Btn_gm324.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm324.Name = "Btn_gm324"
        Me.Btn_gm324.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm324.TabIndex = 9
        Me.Btn_gm324.Text = "<<"
        Me.Btn_gm324.UseVisualStyleBackColor = True
        '
        'Lbl_gmKnt3001
        '
        Me.Lbl_gmKnt3001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt3001.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_gmKnt3001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gmKnt3001.Name = "Lbl_gmKnt3001"
        Me.Lbl_gmKnt3001.Size = New System.Drawing.Size(62, 20)
        Me.Lbl_gmKnt3001.TabIndex = 6
        Me.Lbl_gmKnt3001.Text = "14/14"
        Me.Lbl_gmKnt3001.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel147
        '
        Me.Panel147.Controls.Add(Me.Pnl_kt3001)
        Me.Panel147.Controls.Add(Me.Pnl_kt3000)
        Me.Panel147.Controls.Add(Me.Pnl_kt3002)
        Me.Panel147.Controls.Add(Me.Lbl_gm3020)
        Me.Panel147.Controls.Add(Me.Pnl_gm3001)
        Me.Panel147.Location = New System.Drawing.Point(122, 8)
        Me.Panel147.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel147.Name = "Panel147"
        Me.Panel147.Size = New System.Drawing.Size(651, 258)
        Me.Panel147.TabIndex = 5
        '
        'Pnl_kt3001
        '
        Me.Pnl_kt3001.Controls.Add(Me.Panel149)
        Me.Pnl_kt3001.Controls.Add(Me.Panel150)
        Me.Pnl_kt3001.Controls.Add(Me.Label456)
        Me.Pnl_kt3001.Controls.Add(Me.Label457)
        Me.Pnl_kt3001.Controls.Add(Me.Label458)
        Me.Pnl_kt3001.Controls.Add(Me.Panel151)
        Me.Pnl_kt3001.Controls.Add(Me.Panel152)
        Me.Pnl_kt3001.Controls.Add(Me.Label468)
        Me.Pnl_kt3001.Controls.Add(Me.Label469)
        Me.Pnl_kt3001.Controls.Add(Me.Panel153)
        Me.Pnl_kt3001.Controls.Add(Me.Panel154)
        Me.Pnl_kt3001.Location = New System.Drawing.Point(580, 28)
        Me.Pnl_kt3001.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_kt3001.Name = "Pnl_kt3001"
        Me.Pnl_kt3001.Size = New System.Drawing.Size(576, 192)
        Me.Pnl_kt3001.TabIndex = 20
        '
        'Panel149
        '
        Me.Panel149.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel149.Controls.Add(Me.Lbl_nm3033)
        Me.Panel149.Controls.Add(Me.Lbl_nm3031)
        Me.Panel149.Controls.Add(Me.Lbl_gk3016)
        Me.Panel149.Controls.Add(Me.Lbl_gk3015)
        Me.Panel149.Controls.Add(Me.Lbl_gk3017)
        Me.Panel149.Controls.Add(Me.Lbl_nm3030)
        Me.Panel149.Controls.Add(Me.Lbl_nm3032)
        Me.Panel149.Location = New System.Drawing.Point(272, 126)
        Me.Panel149.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel149.Name = "Panel149"
        Me.Panel149.Size = New System.Drawing.Size(273, 53)
        Me.Panel149.TabIndex = 19
        '
        'Lbl_nm3033
        '
        Me.Lbl_nm3033.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm3033.Location = New System.Drawing.Point(233, 26)
        Me.Lbl_nm3033.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3033.Name = "Lbl_nm3033"
        Me.Lbl_nm3033.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm3033.TabIndex = 10
        Me.Lbl_nm3033.Text = "2"
        '
        'Lbl_nm3031
        '
        Me.Lbl_nm3031.AutoSize = True
        Me.Lbl_nm3031.Location = New System.Drawing.Point(17, 31)
        Me.Lbl_nm3031.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3031.Name = "Lbl_nm3031"
        Me.Lbl_nm3031.Size = New System.Drawing.Size(77, 15)
        Me.Lbl_nm3031.TabIndex = 9
        Me.Lbl_nm3031.Text = "fpcd/γb ="
        '
        'Lbl_gk3016
        '
        Me.Lbl_gk3016.AutoSize = True
        Me.Lbl_gk3016.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk3016.Location = New System.Drawing.Point(107, 31)
        Me.Lbl_gk3016.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk3016.Name = "Lbl_gk3016"
        Me.Lbl_gk3016.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_gk3016.TabIndex = 8
        Me.Lbl_gk3016.Text = "****.***"
        '
        'Lbl_gk3015
        '
        Me.Lbl_gk3015.AutoSize = True
        Me.Lbl_gk3015.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk3015.Location = New System.Drawing.Point(77, 10)
        Me.Lbl_gk3015.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk3015.Name = "Lbl_gk3015"
        Me.Lbl_gk3015.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gk3015.TabIndex = 7
        Me.Lbl_gk3015.Text = "01.000"
        '
        'Lbl_gk3017
        '
        Me.Lbl_gk3017.AutoSize = True
        Me.Lbl_gk3017.Location = New System.Drawing.Point(139, 11)
        Me.Lbl_gk3017.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk3017.Name = "Lbl_gk3017"
        Me.Lbl_gk3017.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gk3017.TabIndex = 6
        Me.Lbl_gk3017.Text = "≦"
        '
        'Lbl_nm3030
        '
        Me.Lbl_nm3030.AutoSize = True
        Me.Lbl_nm3030.Location = New System.Drawing.Point(17, 10)
        Me.Lbl_nm3030.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3030.Name = "Lbl_nm3030"
        Me.Lbl_nm3030.Size = New System.Drawing.Size(51, 15)
        Me.Lbl_nm3030.TabIndex = 5
        Me.Lbl_nm3030.Text = "τh- ="
        '
        'Lbl_nm3032
        '
        Me.Lbl_nm3032.AutoSize = True
        Me.Lbl_nm3032.Location = New System.Drawing.Point(192, 30)
        Me.Lbl_nm3032.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3032.Name = "Lbl_nm3032"
        Me.Lbl_nm3032.Size = New System.Drawing.Size(58, 15)
        Me.Lbl_nm3032.TabIndex = 11
        Me.Lbl_nm3032.Text = "(kN/m )"
        '
        'Panel150
        '
        Me.Panel150.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel150.Controls.Add(Me.Lbl_nm3029)
        Me.Panel150.Controls.Add(Me.Lbl_nm3028)
        Me.Panel150.Controls.Add(Me.Lbl_nm3027)
        Me.Panel150.Controls.Add(Me.Lbl_gk3013)
        Me.Panel150.Controls.Add(Me.Lbl_gk3012)
        Me.Panel150.Controls.Add(Me.Lbl_gk3014)
        Me.Panel150.Controls.Add(Me.Lbl_nm3026)
        Me.Panel150.Location = New System.Drawing.Point(0, 126)
        Me.Panel150.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel150.Name = "Panel150"
        Me.Panel150.Size = New System.Drawing.Size(273, 53)
        Me.Panel150.TabIndex = 18
        '
        'Lbl_nm3029
        '
        Me.Lbl_nm3029.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm3029.Location = New System.Drawing.Point(233, 26)
        Me.Lbl_nm3029.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3029.Name = "Lbl_nm3029"
        Me.Lbl_nm3029.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm3029.TabIndex = 10
        Me.Lbl_nm3029.Text = "2"
        '
        'Lbl_nm3028
        '
        Me.Lbl_nm3028.AutoSize = True
        Me.Lbl_nm3028.Location = New System.Drawing.Point(192, 30)
        Me.Lbl_nm3028.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3028.Name = "Lbl_nm3028"
        Me.Lbl_nm3028.Size = New System.Drawing.Size(58, 15)
        Me.Lbl_nm3028.TabIndex = 11
        Me.Lbl_nm3028.Text = "(kN/m )"
        '
        'Lbl_nm3027
        '
        Me.Lbl_nm3027.AutoSize = True
        Me.Lbl_nm3027.Location = New System.Drawing.Point(17, 31)
        Me.Lbl_nm3027.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3027.Name = "Lbl_nm3027"
        Me.Lbl_nm3027.Size = New System.Drawing.Size(77, 15)
        Me.Lbl_nm3027.TabIndex = 9
        Me.Lbl_nm3027.Text = "fpcd/γb ="
        '
        'Lbl_gk3013
        '
        Me.Lbl_gk3013.AutoSize = True
        Me.Lbl_gk3013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk3013.Location = New System.Drawing.Point(107, 31)
        Me.Lbl_gk3013.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk3013.Name = "Lbl_gk3013"
        Me.Lbl_gk3013.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_gk3013.TabIndex = 8
        Me.Lbl_gk3013.Text = "****.***"
        '
        'Lbl_gk3012
        '
        Me.Lbl_gk3012.AutoSize = True
        Me.Lbl_gk3012.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk3012.Location = New System.Drawing.Point(77, 10)
        Me.Lbl_gk3012.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk3012.Name = "Lbl_gk3012"
        Me.Lbl_gk3012.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gk3012.TabIndex = 7
        Me.Lbl_gk3012.Text = "01.000"
        '
        'Lbl_gk3014
        '
        Me.Lbl_gk3014.AutoSize = True
        Me.Lbl_gk3014.Location = New System.Drawing.Point(139, 11)
        Me.Lbl_gk3014.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk3014.Name = "Lbl_gk3014"
        Me.Lbl_gk3014.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gk3014.TabIndex = 6
        Me.Lbl_gk3014.Text = "≦"
        '
        'Lbl_nm3026
        '
        Me.Lbl_nm3026.AutoSize = True
        Me.Lbl_nm3026.Location = New System.Drawing.Point(17, 10)
        Me.Lbl_nm3026.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3026.Name = "Lbl_nm3026"
        Me.Lbl_nm3026.Size = New System.Drawing.Size(51, 15)
        Me.Lbl_nm3026.TabIndex = 5
        Me.Lbl_nm3026.Text = "τh+ ="
        '
        'Label456
        '
        Me.Label456.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label456.Location = New System.Drawing.Point(0, 0)
        Me.Label456.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label456.Name = "Label456"
        Me.Label456.Size = New System.Drawing.Size(273, 23)
        Me.Label456.TabIndex = 5
        Me.Label456.Text = "押し抜きせん断に関する照査"
        Me.Label456.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label457
        '
        Me.Label457.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label457.Location = New System.Drawing.Point(0, 52)
        Me.Label457.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label457.Name = "Label457"
        Me.Label457.Size = New System.Drawing.Size(273, 23)
        Me.Label457.TabIndex = 8
        Me.Label457.Text = "軸方向力に対する照査"
        Me.Label457.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label458
        '
        Me.Label458.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label458.Location = New System.Drawing.Point(0, 104)
        Me.Label458.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label458.Name = "Label458"
        Me.Label458.Size = New System.Drawing.Size(545, 23)
        Me.Label458.TabIndex = 17
        Me.Label458.Text = "水平方向の押し抜きせん断に対する照査"
        Me.Label458.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel151
        '
        Me.Panel151.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel151.Controls.Add(Me.Lbl_gk3001)
        Me.Panel151.Controls.Add(Me.Lbl_gk3000)
        Me.Panel151.Controls.Add(Me.Lbl_gk3002)
        Me.Panel151.Controls.Add(Me.Lbl_nm3020)
        Me.Panel151.Location = New System.Drawing.Point(0, 22)
        Me.Panel151.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel151.Name = "Panel151"
        Me.Panel151.Size = New System.Drawing.Size(273, 31)
        Me.Panel151.TabIndex = 11
        '
        'Lbl_gk3001
        '
        Me.Lbl_gk3001.AutoSize = True
        Me.Lbl_gk3001.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk3001.Location = New System.Drawing.Point(218, 9)
        Me.Lbl_gk3001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk3001.Name = "Lbl_gk3001"
        Me.Lbl_gk3001.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gk3001.TabIndex = 8
        Me.Lbl_gk3001.Text = "1.000"
        '
        'Lbl_gk3000
        '
        Me.Lbl_gk3000.AutoSize = True
        Me.Lbl_gk3000.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk3000.Location = New System.Drawing.Point(131, 9)
        Me.Lbl_gk3000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk3000.Name = "Lbl_gk3000"
        Me.Lbl_gk3000.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gk3000.TabIndex = 7
        Me.Lbl_gk3000.Text = "01.000"
        '
        'Lbl_gk3002
        '
        Me.Lbl_gk3002.AutoSize = True
        Me.Lbl_gk3002.Location = New System.Drawing.Point(192, 9)
        Me.Lbl_gk3002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk3002.Name = "Lbl_gk3002"
        Me.Lbl_gk3002.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gk3002.TabIndex = 6
        Me.Lbl_gk3002.Text = "≦"
        '
        'Lbl_nm3020
        '
        Me.Lbl_nm3020.AutoSize = True
        Me.Lbl_nm3020.Location = New System.Drawing.Point(4, 9)
        Me.Lbl_nm3020.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3020.Name = "Lbl_nm3020"
        Me.Lbl_nm3020.Size = New System.Drawing.Size(101, 15)
        Me.Lbl_nm3020.TabIndex = 5
        Me.Lbl_nm3020.Text = "γi・Vd・Vpcd ="
        '
        'Panel152
        '
        Me.Panel152.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel152.Controls.Add(Me.Lbl_nm3025)
        Me.Panel152.Controls.Add(Me.Lbl_gk3010)
        Me.Panel152.Controls.Add(Me.Lbl_gk3009)
        Me.Panel152.Controls.Add(Me.Lbl_gk3011)
        Me.Panel152.Controls.Add(Me.Lbl_nm3024)
        Me.Panel152.Location = New System.Drawing.Point(272, 74)
        Me.Panel152.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel152.Name = "Panel152"
        Me.Panel152.Size = New System.Drawing.Size(273, 31)
        Me.Panel152.TabIndex = 16
        '
        'Lbl_nm3025
        '
        Me.Lbl_nm3025.AutoSize = True
        Me.Lbl_nm3025.Location = New System.Drawing.Point(199, 9)
        Me.Lbl_nm3025.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3025.Name = "Lbl_nm3025"
        Me.Lbl_nm3025.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm3025.TabIndex = 10
        Me.Lbl_nm3025.Text = "(m)"
        '
        'Lbl_gk3010
        '
        Me.Lbl_gk3010.AutoSize = True
        Me.Lbl_gk3010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk3010.Location = New System.Drawing.Point(155, 9)
        Me.Lbl_gk3010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk3010.Name = "Lbl_gk3010"
        Me.Lbl_gk3010.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gk3010.TabIndex = 8
        Me.Lbl_gk3010.Text = "1.000"
        '
        'Lbl_gk3009
        '
        Me.Lbl_gk3009.AutoSize = True
        Me.Lbl_gk3009.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk3009.Location = New System.Drawing.Point(63, 9)
        Me.Lbl_gk3009.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk3009.Name = "Lbl_gk3009"
        Me.Lbl_gk3009.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gk3009.TabIndex = 7
        Me.Lbl_gk3009.Text = "01.000"
        '
        'Lbl_gk3011
        '
        Me.Lbl_gk3011.AutoSize = True
        Me.Lbl_gk3011.Location = New System.Drawing.Point(124, 9)
        Me.Lbl_gk3011.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk3011.Name = "Lbl_gk3011"
        Me.Lbl_gk3011.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gk3011.TabIndex = 6
        Me.Lbl_gk3011.Text = "≦"
        '
        'Lbl_nm3024
        '
        Me.Lbl_nm3024.AutoSize = True
        Me.Lbl_nm3024.Location = New System.Drawing.Point(16, 9)
        Me.Lbl_nm3024.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3024.Name = "Lbl_nm3024"
        Me.Lbl_nm3024.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm3024.TabIndex = 5
        Me.Lbl_nm3024.Text = "L ="
        '
        'Label468
        '
        Me.Label468.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label468.Location = New System.Drawing.Point(272, 0)
        Me.Label468.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label468.Name = "Label468"
        Me.Label468.Size = New System.Drawing.Size(273, 23)
        Me.Label468.TabIndex = 12
        Me.Label468.Text = "引き抜きせん断に関する照査"
        Me.Label468.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label469
        '
        Me.Label469.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label469.Location = New System.Drawing.Point(272, 52)
        Me.Label469.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label469.Name = "Label469"
        Me.Label469.Size = New System.Drawing.Size(273, 23)
        Me.Label469.TabIndex = 15
        Me.Label469.Text = "杭頭モーメントに対する照査"
        Me.Label469.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel153
        '
        Me.Panel153.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel153.Controls.Add(Me.Lbl_gk3004)
        Me.Panel153.Controls.Add(Me.Lbl_gk3003)
        Me.Panel153.Controls.Add(Me.Lbl_gk3005)
        Me.Panel153.Controls.Add(Me.Lbl_nm3021)
        Me.Panel153.Location = New System.Drawing.Point(272, 22)
        Me.Panel153.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel153.Name = "Panel153"
        Me.Panel153.Size = New System.Drawing.Size(273, 31)
        Me.Panel153.TabIndex = 13
        '
        'Lbl_gk3004
        '
        Me.Lbl_gk3004.AutoSize = True
        Me.Lbl_gk3004.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk3004.Location = New System.Drawing.Point(218, 9)
        Me.Lbl_gk3004.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk3004.Name = "Lbl_gk3004"
        Me.Lbl_gk3004.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gk3004.TabIndex = 8
        Me.Lbl_gk3004.Text = "1.000"
        '
        'Lbl_gk3003
        '
        Me.Lbl_gk3003.AutoSize = True
        Me.Lbl_gk3003.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk3003.Location = New System.Drawing.Point(131, 9)
        Me.Lbl_gk3003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk3003.Name = "Lbl_gk3003"
        Me.Lbl_gk3003.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gk3003.TabIndex = 7
        Me.Lbl_gk3003.Text = "01.000"
        '
        'Lbl_gk3005
        '
        Me.Lbl_gk3005.AutoSize = True
        Me.Lbl_gk3005.Location = New System.Drawing.Point(192, 9)
        Me.Lbl_gk3005.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk3005.Name = "Lbl_gk3005"
        Me.Lbl_gk3005.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gk3005.TabIndex = 6
        Me.Lbl_gk3005.Text = "≦"
        '
        'Lbl_nm3021
        '
        Me.Lbl_nm3021.AutoSize = True
        Me.Lbl_nm3021.Location = New System.Drawing.Point(4, 9)
        Me.Lbl_nm3021.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3021.Name = "Lbl_nm3021"
        Me.Lbl_nm3021.Size = New System.Drawing.Size(101, 15)
        Me.Lbl_nm3021.TabIndex = 5
        Me.Lbl_nm3021.Text = "γi・Vd・Vpcd ="
        '
        'Panel154
        '
        Me.Panel154.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel154.Controls.Add(Me.Lbl_nm3023)
        Me.Panel154.Controls.Add(Me.Lbl_gk3007)
        Me.Panel154.Controls.Add(Me.Lbl_gk3006)
        Me.Panel154.Controls.Add(Me.Lbl_gk3008)
        Me.Panel154.Controls.Add(Me.Lbl_nm3022)
        Me.Panel154.Location = New System.Drawing.Point(0, 74)
        Me.Panel154.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel154.Name = "Panel154"
        Me.Panel154.Size = New System.Drawing.Size(273, 31)
        Me.Panel154.TabIndex = 14
        '
        'Lbl_nm3023
        '
        Me.Lbl_nm3023.AutoSize = True
        Me.Lbl_nm3023.Location = New System.Drawing.Point(199, 9)
        Me.Lbl_nm3023.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3023.Name = "Lbl_nm3023"
        Me.Lbl_nm3023.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm3023.TabIndex = 9
        Me.Lbl_nm3023.Text = "(m)"
        '
        'Lbl_gk3007
        '
        Me.Lbl_gk3007.AutoSize = True
        Me.Lbl_gk3007.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk3007.Location = New System.Drawing.Point(155, 9)
        Me.Lbl_gk3007.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk3007.Name = "Lbl_gk3007"
        Me.Lbl_gk3007.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gk3007.TabIndex = 8
        Me.Lbl_gk3007.Text = "1.000"
        '
        'Lbl_gk3006
        '
        Me.Lbl_gk3006.AutoSize = True
        Me.Lbl_gk3006.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk3006.Location = New System.Drawing.Point(63, 9)
        Me.Lbl_gk3006.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk3006.Name = "Lbl_gk3006"
        Me.Lbl_gk3006.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gk3006.TabIndex = 7
        Me.Lbl_gk3006.Text = "01.000"
        '
        'Lbl_gk3008
        '
        Me.Lbl_gk3008.AutoSize = True
        Me.Lbl_gk3008.Location = New System.Drawing.Point(124, 9)
        Me.Lbl_gk3008.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk3008.Name = "Lbl_gk3008"
        Me.Lbl_gk3008.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gk3008.TabIndex = 6
        Me.Lbl_gk3008.Text = "≦"
        '
        'Lbl_nm3022
        '
        Me.Lbl_nm3022.AutoSize = True
        Me.Lbl_nm3022.Location = New System.Drawing.Point(16, 9)
        Me.Lbl_nm3022.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3022.Name = "Lbl_nm3022"
        Me.Lbl_nm3022.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm3022.TabIndex = 5
        Me.Lbl_nm3022.Text = "L ="
        '
        'Pnl_kt3000
        '
        Me.Pnl_kt3000.Controls.Add(Me.Lbl_ky3000)
        Me.Pnl_kt3000.Controls.Add(Me.Panel162)
        Me.Pnl_kt3000.Controls.Add(Me.Label510)
        Me.Pnl_kt3000.Controls.Add(Me.Label511)
        Me.Pnl_kt3000.Controls.Add(Me.Panel163)
        Me.Pnl_kt3000.Controls.Add(Me.Label517)
        Me.Pnl_kt3000.Controls.Add(Me.Panel164)
        Me.Pnl_kt3000.Controls.Add(Me.Label523)
        Me.Pnl_kt3000.Controls.Add(Me.Label524)
        Me.Pnl_kt3000.Controls.Add(Me.Panel165)
        Me.Pnl_kt3000.Controls.Add(Me.Label530)
        Me.Pnl_kt3000.Controls.Add(Me.Panel166)
        Me.Pnl_kt3000.Controls.Add(Me.Label536)
        Me.Pnl_kt3000.Controls.Add(Me.Panel167)
        Me.Pnl_kt3000.Location = New System.Drawing.Point(601, 228)
        Me.Pnl_kt3000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_kt3000.Name = "Pnl_kt3000"
        Me.Pnl_kt3000.Size = New System.Drawing.Size(576, 192)
        Me.Pnl_kt3000.TabIndex = 21
        '
        'Lbl_ky3000
        '
        Me.Lbl_ky3000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_ky3000.Location = New System.Drawing.Point(0, 0)
        Me.Lbl_ky3000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky3000.Name = "Lbl_ky3000"
        Me.Lbl_ky3000.Size = New System.Drawing.Size(155, 68)
        Me.Lbl_ky3000.TabIndex = 27
        Me.Lbl_ky3000.Text = "押込み力に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "対する照査"
        Me.Lbl_ky3000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel162
        '
        Me.Panel162.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel162.Controls.Add(Me.Lbl_nm3063)
        Me.Panel162.Controls.Add(Me.Lbl_ky3005)
        Me.Panel162.Controls.Add(Me.Lbl_ky3006)
        Me.Panel162.Controls.Add(Me.Lbl_ky3004)
        Me.Panel162.Controls.Add(Me.Lbl_nm3062)
        Me.Panel162.Location = New System.Drawing.Point(349, 22)
        Me.Panel162.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel162.Name = "Panel162"
        Me.Panel162.Size = New System.Drawing.Size(196, 46)
        Me.Panel162.TabIndex = 26
        '
        'Lbl_nm3063
        '
        Me.Lbl_nm3063.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm3063.Location = New System.Drawing.Point(166, 2)
        Me.Lbl_nm3063.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3063.Name = "Lbl_nm3063"
        Me.Lbl_nm3063.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm3063.TabIndex = 10
        Me.Lbl_nm3063.Text = "2"
        '
        'Lbl_ky3005
        '
        Me.Lbl_ky3005.AutoSize = True
        Me.Lbl_ky3005.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky3005.Location = New System.Drawing.Point(63, 25)
        Me.Lbl_ky3005.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky3005.Name = "Lbl_ky3005"
        Me.Lbl_ky3005.Size = New System.Drawing.Size(95, 15)
        Me.Lbl_ky3005.TabIndex = 9
        Me.Lbl_ky3005.Text = "τv = **.**"
        '
        'Lbl_ky3006
        '
        Me.Lbl_ky3006.AutoSize = True
        Me.Lbl_ky3006.Location = New System.Drawing.Point(19, 25)
        Me.Lbl_ky3006.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky3006.Name = "Lbl_ky3006"
        Me.Lbl_ky3006.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky3006.TabIndex = 6
        Me.Lbl_ky3006.Text = "≦"
        '
        'Lbl_ky3004
        '
        Me.Lbl_ky3004.AutoSize = True
        Me.Lbl_ky3004.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky3004.Location = New System.Drawing.Point(17, 2)
        Me.Lbl_ky3004.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky3004.Name = "Lbl_ky3004"
        Me.Lbl_ky3004.Size = New System.Drawing.Size(95, 15)
        Me.Lbl_ky3004.TabIndex = 5
        Me.Lbl_ky3004.Text = "τa = **.**"
        '
        'Lbl_nm3062
        '
        Me.Lbl_nm3062.AutoSize = True
        Me.Lbl_nm3062.Location = New System.Drawing.Point(121, 6)
        Me.Lbl_nm3062.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3062.Name = "Lbl_nm3062"
        Me.Lbl_nm3062.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_nm3062.TabIndex = 11
        Me.Lbl_nm3062.Text = "(N/mm )"
        '
        'Label510
        '
        Me.Label510.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label510.Location = New System.Drawing.Point(349, 0)
        Me.Label510.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label510.Name = "Label510"
        Me.Label510.Size = New System.Drawing.Size(196, 23)
        Me.Label510.TabIndex = 25
        Me.Label510.Text = "上部工のせん断応力度"
        Me.Label510.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label511
        '
        Me.Label511.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label511.Location = New System.Drawing.Point(154, 0)
        Me.Label511.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label511.Name = "Label511"
        Me.Label511.Size = New System.Drawing.Size(196, 23)
        Me.Label511.TabIndex = 24
        Me.Label511.Text = "上部工の垂直支圧応力度"
        Me.Label511.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel163
        '
        Me.Panel163.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel163.Controls.Add(Me.Lbl_nm3061)
        Me.Panel163.Controls.Add(Me.Lbl_ky3002)
        Me.Panel163.Controls.Add(Me.Lbl_ky3003)
        Me.Panel163.Controls.Add(Me.Lbl_ky3001)
        Me.Panel163.Controls.Add(Me.Lbl_nm3060)
        Me.Panel163.Location = New System.Drawing.Point(154, 22)
        Me.Panel163.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel163.Name = "Panel163"
        Me.Panel163.Size = New System.Drawing.Size(196, 46)
        Me.Panel163.TabIndex = 23
        '
        'Lbl_nm3061
        '
        Me.Lbl_nm3061.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm3061.Location = New System.Drawing.Point(166, 2)
        Me.Lbl_nm3061.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3061.Name = "Lbl_nm3061"
        Me.Lbl_nm3061.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm3061.TabIndex = 10
        Me.Lbl_nm3061.Text = "2"
        '
        'Lbl_ky3002
        '
        Me.Lbl_ky3002.AutoSize = True
        Me.Lbl_ky3002.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky3002.Location = New System.Drawing.Point(63, 25)
        Me.Lbl_ky3002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky3002.Name = "Lbl_ky3002"
        Me.Lbl_ky3002.Size = New System.Drawing.Size(103, 15)
        Me.Lbl_ky3002.TabIndex = 9
        Me.Lbl_ky3002.Text = "σcv = **.**"
        '
        'Lbl_ky3003
        '
        Me.Lbl_ky3003.AutoSize = True
        Me.Lbl_ky3003.Location = New System.Drawing.Point(19, 25)
        Me.Lbl_ky3003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky3003.Name = "Lbl_ky3003"
        Me.Lbl_ky3003.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky3003.TabIndex = 6
        Me.Lbl_ky3003.Text = "≦"
        '
        'Lbl_ky3001
        '
        Me.Lbl_ky3001.AutoSize = True
        Me.Lbl_ky3001.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky3001.Location = New System.Drawing.Point(17, 2)
        Me.Lbl_ky3001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky3001.Name = "Lbl_ky3001"
        Me.Lbl_ky3001.Size = New System.Drawing.Size(103, 15)
        Me.Lbl_ky3001.TabIndex = 5
        Me.Lbl_ky3001.Text = "σca = **.**"
        '
        'Lbl_nm3060
        '
        Me.Lbl_nm3060.AutoSize = True
        Me.Lbl_nm3060.Location = New System.Drawing.Point(121, 6)
        Me.Lbl_nm3060.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3060.Name = "Lbl_nm3060"
        Me.Lbl_nm3060.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_nm3060.TabIndex = 11
        Me.Lbl_nm3060.Text = "(N/mm )"
        '
        'Label517
        '
        Me.Label517.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label517.Location = New System.Drawing.Point(0, 111)
        Me.Label517.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label517.Name = "Label517"
        Me.Label517.Size = New System.Drawing.Size(155, 68)
        Me.Label517.TabIndex = 22
        Me.Label517.Text = "水平力及び" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "モーメントに" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "対する照査"
        Me.Label517.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel164
        '
        Me.Panel164.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel164.Controls.Add(Me.Lbl_nm3071)
        Me.Panel164.Controls.Add(Me.Lbl_ky3017)
        Me.Panel164.Controls.Add(Me.Lbl_ky3018)
        Me.Panel164.Controls.Add(Me.Lbl_ky3016)
        Me.Panel164.Controls.Add(Me.Lbl_nm3070)
        Me.Panel164.Location = New System.Drawing.Point(349, 133)
        Me.Panel164.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel164.Name = "Panel164"
        Me.Panel164.Size = New System.Drawing.Size(196, 46)
        Me.Panel164.TabIndex = 21
        '
        'Lbl_nm3071
        '
        Me.Lbl_nm3071.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm3071.Location = New System.Drawing.Point(166, 2)
        Me.Lbl_nm3071.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm3071.Name = "Lbl_nm3071"
        Me.Lbl_nm3071.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm3071.TabIndex = 10
        Me.Lbl_nm3071.Text = "2"
        '
        'Lbl_ky3017
        '
        Me.Lbl_ky3017.AutoSize = True
        Me.Lbl_ky3017.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky3017.Location = New System.Drawing.Point(63, 25)
        Me.Lbl_ky3017.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky3017.Name = "Lbl_ky3017"
        Me.Lbl_ky3017.Size = New System.Drawing.Size(95, 15)
    End Sub

End Class
