Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        Me.Btn_gm211.Location = New System.Drawing.Point(122, 25)
        Me.Btn_gm211.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm211.Name = "Btn_gm211"
        Me.Btn_gm211.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm211.TabIndex = 8
        Me.Btn_gm211.Text = ">>"
        Me.Btn_gm211.UseVisualStyleBackColor = True
        '
        'Btn_gm210
        '
        Me.Btn_gm210.Location = New System.Drawing.Point(81, 25)
        Me.Btn_gm210.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm210.Name = "Btn_gm210"
        Me.Btn_gm210.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm210.TabIndex = 7
        Me.Btn_gm210.Text = ">"
        Me.Btn_gm210.UseVisualStyleBackColor = True
        '
        'Btn_gm209
        '
        Me.Btn_gm209.Location = New System.Drawing.Point(40, 25)
        Me.Btn_gm209.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm209.Name = "Btn_gm209"
        Me.Btn_gm209.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm209.TabIndex = 6
        Me.Btn_gm209.Text = "<"
        Me.Btn_gm209.UseVisualStyleBackColor = True
        '
        'Btn_gm208
        '
        Me.Btn_gm208.Location = New System.Drawing.Point(-1, 25)
        Me.Btn_gm208.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm208.Name = "Btn_gm208"
        Me.Btn_gm208.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm208.TabIndex = 5
        Me.Btn_gm208.Text = "<<"
        Me.Btn_gm208.UseVisualStyleBackColor = True
        '
        'Cmb_gm202
        '
        Me.Cmb_gm202.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm202.FormattingEnabled = True
        Me.Cmb_gm202.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm202.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm202.Name = "Cmb_gm202"
        Me.Cmb_gm202.Size = New System.Drawing.Size(164, 23)
        Me.Cmb_gm202.TabIndex = 1
        '
        'Tab_P033
        '
        Me.Tab_P033.Controls.Add(Me.Panel100)
        Me.Tab_P033.Controls.Add(Me.Panel125)
        Me.Tab_P033.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P033.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P033.Name = "Tab_P033"
        Me.Tab_P033.Size = New System.Drawing.Size(797, 314)
        Me.Tab_P033.TabIndex = 3
        Me.Tab_P033.Text = "負の周面摩擦"
        Me.Tab_P033.UseVisualStyleBackColor = True
        '
        'Panel100
        '
        Me.Panel100.Controls.Add(Me.Lbl_gmKnt2003)
        Me.Panel100.Location = New System.Drawing.Point(122, 275)
        Me.Panel100.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel100.Name = "Panel100"
        Me.Panel100.Size = New System.Drawing.Size(272, 29)
        Me.Panel100.TabIndex = 8
        Me.Panel100.Visible = False
        '
        'Lbl_gmKnt2003
        '
        Me.Lbl_gmKnt2003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt2003.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_gmKnt2003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gmKnt2003.Name = "Lbl_gmKnt2003"
        Me.Lbl_gmKnt2003.Size = New System.Drawing.Size(62, 20)
        Me.Lbl_gmKnt2003.TabIndex = 6
        Me.Lbl_gmKnt2003.Text = "14/14"
        Me.Lbl_gmKnt2003.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel125
        '
        Me.Panel125.Controls.Add(Me.Panel126)
        Me.Panel125.Controls.Add(Me.Panel127)
        Me.Panel125.Controls.Add(Me.Lbl_gm2025)
        Me.Panel125.Controls.Add(Me.Pnl_gm2003)
        Me.Panel125.Location = New System.Drawing.Point(122, 8)
        Me.Panel125.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel125.Name = "Panel125"
        Me.Panel125.Size = New System.Drawing.Size(553, 248)
        Me.Panel125.TabIndex = 5
        '
        'Panel126
        '
        Me.Panel126.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel126.Controls.Add(Me.Lbl_nm2054)
        Me.Panel126.Controls.Add(Me.Lbl_nm2053)
        Me.Panel126.Controls.Add(Me.Lbl_nm2055)
        Me.Panel126.Controls.Add(Me.Lbl_gm2030)
        Me.Panel126.Controls.Add(Me.Lbl_gm2031)
        Me.Panel126.Controls.Add(Me.Lbl_gm2029)
        Me.Panel126.Location = New System.Drawing.Point(4, 150)
        Me.Panel126.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel126.Name = "Panel126"
        Me.Panel126.Size = New System.Drawing.Size(545, 91)
        Me.Panel126.TabIndex = 12
        '
        'Lbl_nm2054
        '
        Me.Lbl_nm2054.AutoSize = True
        Me.Lbl_nm2054.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm2054.Location = New System.Drawing.Point(208, 42)
        Me.Lbl_nm2054.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2054.Name = "Lbl_nm2054"
        Me.Lbl_nm2054.Size = New System.Drawing.Size(17, 9)
        Me.Lbl_nm2054.TabIndex = 10
        Me.Lbl_nm2054.Text = "σf"
        '
        'Lbl_nm2053
        '
        Me.Lbl_nm2053.AutoSize = True
        Me.Lbl_nm2053.Location = New System.Drawing.Point(196, 35)
        Me.Lbl_nm2053.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2053.Name = "Lbl_nm2053"
        Me.Lbl_nm2053.Size = New System.Drawing.Size(171, 15)
        Me.Lbl_nm2053.TabIndex = 9
        Me.Lbl_nm2053.Text = "γ   ・σf・Ae - Rnf,max ="
        '
        'Lbl_nm2055
        '
        Me.Lbl_nm2055.AutoSize = True
        Me.Lbl_nm2055.Location = New System.Drawing.Point(477, 36)
        Me.Lbl_nm2055.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2055.Name = "Lbl_nm2055"
        Me.Lbl_nm2055.Size = New System.Drawing.Size(34, 15)
        Me.Lbl_nm2055.TabIndex = 8
        Me.Lbl_nm2055.Text = "(kN)"
        '
        'Lbl_gm2030
        '
        Me.Lbl_gm2030.AutoSize = True
        Me.Lbl_gm2030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2030.Location = New System.Drawing.Point(384, 35)
        Me.Lbl_gm2030.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2030.Name = "Lbl_gm2030"
        Me.Lbl_gm2030.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_gm2030.TabIndex = 7
        Me.Lbl_gm2030.Text = "****.***"
        '
        'Lbl_gm2031
        '
        Me.Lbl_gm2031.AutoSize = True
        Me.Lbl_gm2031.Location = New System.Drawing.Point(164, 36)
        Me.Lbl_gm2031.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2031.Name = "Lbl_gm2031"
        Me.Lbl_gm2031.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm2031.TabIndex = 6
        Me.Lbl_gm2031.Text = "≦"
        '
        'Lbl_gm2029
        '
        Me.Lbl_gm2029.AutoSize = True
        Me.Lbl_gm2029.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2029.Location = New System.Drawing.Point(33, 36)
        Me.Lbl_gm2029.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2029.Name = "Lbl_gm2029"
        Me.Lbl_gm2029.Size = New System.Drawing.Size(111, 15)
        Me.Lbl_gm2029.TabIndex = 5
        Me.Lbl_gm2029.Text = "Ru = ****.***"
        '
        'Panel127
        '
        Me.Panel127.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel127.Controls.Add(Me.Lbl_nm2051)
        Me.Panel127.Controls.Add(Me.Lbl_nm2050)
        Me.Panel127.Controls.Add(Me.Lbl_nm2052)
        Me.Panel127.Controls.Add(Me.Lbl_gm2027)
        Me.Panel127.Controls.Add(Me.Lbl_gm2028)
        Me.Panel127.Controls.Add(Me.Lbl_gm2026)
        Me.Panel127.Location = New System.Drawing.Point(4, 60)
        Me.Panel127.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel127.Name = "Panel127"
        Me.Panel127.Size = New System.Drawing.Size(545, 91)
        Me.Panel127.TabIndex = 11
        '
        'Lbl_nm2051
        '
        Me.Lbl_nm2051.AutoSize = True
        Me.Lbl_nm2051.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm2051.Location = New System.Drawing.Point(208, 42)
        Me.Lbl_nm2051.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2051.Name = "Lbl_nm2051"
        Me.Lbl_nm2051.Size = New System.Drawing.Size(15, 9)
        Me.Lbl_nm2051.TabIndex = 10
        Me.Lbl_nm2051.Text = "Rp"
        '
        'Lbl_nm2050
        '
        Me.Lbl_nm2050.AutoSize = True
        Me.Lbl_nm2050.Location = New System.Drawing.Point(196, 35)
        Me.Lbl_nm2050.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2050.Name = "Lbl_nm2050"
        Me.Lbl_nm2050.Size = New System.Drawing.Size(167, 15)
        Me.Lbl_nm2050.TabIndex = 9
        Me.Lbl_nm2050.Text = "γ   ・Rp - Rnf,max      ="
        '
        'Lbl_nm2052
        '
        Me.Lbl_nm2052.AutoSize = True
        Me.Lbl_nm2052.Location = New System.Drawing.Point(477, 36)
        Me.Lbl_nm2052.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2052.Name = "Lbl_nm2052"
        Me.Lbl_nm2052.Size = New System.Drawing.Size(34, 15)
        Me.Lbl_nm2052.TabIndex = 8
        Me.Lbl_nm2052.Text = "(kN)"
        '
        'Lbl_gm2027
        '
        Me.Lbl_gm2027.AutoSize = True
        Me.Lbl_gm2027.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2027.Location = New System.Drawing.Point(384, 35)
        Me.Lbl_gm2027.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2027.Name = "Lbl_gm2027"
        Me.Lbl_gm2027.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_gm2027.TabIndex = 7
        Me.Lbl_gm2027.Text = "****.***"
        '
        'Lbl_gm2028
        '
        Me.Lbl_gm2028.AutoSize = True
        Me.Lbl_gm2028.Location = New System.Drawing.Point(164, 36)
        Me.Lbl_gm2028.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2028.Name = "Lbl_gm2028"
        Me.Lbl_gm2028.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm2028.TabIndex = 6
        Me.Lbl_gm2028.Text = "≦"
        '
        'Lbl_gm2026
        '
        Me.Lbl_gm2026.AutoSize = True
        Me.Lbl_gm2026.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2026.Location = New System.Drawing.Point(33, 36)
        Me.Lbl_gm2026.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2026.Name = "Lbl_gm2026"
        Me.Lbl_gm2026.Size = New System.Drawing.Size(111, 15)
        Me.Lbl_gm2026.TabIndex = 5
        Me.Lbl_gm2026.Text = "Ru = ****.***"
        '
        'Lbl_gm2025
        '
        Me.Lbl_gm2025.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm2025.Location = New System.Drawing.Point(168, 4)
        Me.Lbl_gm2025.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2025.Name = "Lbl_gm2025"
        Me.Lbl_gm2025.Size = New System.Drawing.Size(381, 57)
        Me.Lbl_gm2025.TabIndex = 4
        Me.Lbl_gm2025.Text = "Label58"
        Me.Lbl_gm2025.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm2003
        '
        Me.Pnl_gm2003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm2003.Controls.Add(Me.Btn_gm215)
        Me.Pnl_gm2003.Controls.Add(Me.Btn_gm214)
        Me.Pnl_gm2003.Controls.Add(Me.Btn_gm213)
        Me.Pnl_gm2003.Controls.Add(Me.Btn_gm212)
        Me.Pnl_gm2003.Controls.Add(Me.Cmb_gm203)
        Me.Pnl_gm2003.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm2003.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm2003.Name = "Pnl_gm2003"
        Me.Pnl_gm2003.Size = New System.Drawing.Size(165, 57)
        Me.Pnl_gm2003.TabIndex = 0
        '
        'Btn_gm215
        '
        Me.Btn_gm215.Location = New System.Drawing.Point(122, 25)
        Me.Btn_gm215.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm215.Name = "Btn_gm215"
        Me.Btn_gm215.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm215.TabIndex = 8
        Me.Btn_gm215.Text = ">>"
        Me.Btn_gm215.UseVisualStyleBackColor = True
        '
        'Btn_gm214
        '
        Me.Btn_gm214.Location = New System.Drawing.Point(81, 25)
        Me.Btn_gm214.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm214.Name = "Btn_gm214"
        Me.Btn_gm214.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm214.TabIndex = 7
        Me.Btn_gm214.Text = ">"
        Me.Btn_gm214.UseVisualStyleBackColor = True
        '
        'Btn_gm213
        '
        Me.Btn_gm213.Location = New System.Drawing.Point(40, 25)
        Me.Btn_gm213.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm213.Name = "Btn_gm213"
        Me.Btn_gm213.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm213.TabIndex = 6
        Me.Btn_gm213.Text = "<"
        Me.Btn_gm213.UseVisualStyleBackColor = True
        '
        'Btn_gm212
        '
        Me.Btn_gm212.Location = New System.Drawing.Point(-1, 25)
        Me.Btn_gm212.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm212.Name = "Btn_gm212"
        Me.Btn_gm212.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm212.TabIndex = 5
        Me.Btn_gm212.Text = "<<"
        Me.Btn_gm212.UseVisualStyleBackColor = True
        '
        'Cmb_gm203
        '
        Me.Cmb_gm203.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm203.FormattingEnabled = True
        Me.Cmb_gm203.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm203.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm203.Name = "Cmb_gm203"
        Me.Cmb_gm203.Size = New System.Drawing.Size(164, 23)
        Me.Cmb_gm203.TabIndex = 1
        '
        'Tab_P034
        '
        Me.Tab_P034.Controls.Add(Me.Panel72)
        Me.Tab_P034.Controls.Add(Me.Panel129)
        Me.Tab_P034.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P034.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P034.Name = "Tab_P034"
        Me.Tab_P034.Size = New System.Drawing.Size(797, 314)
        Me.Tab_P034.TabIndex = 4
        Me.Tab_P034.Text = "コンクリート被覆"
        Me.Tab_P034.UseVisualStyleBackColor = True
        '
        'Panel72
        '
        Me.Panel72.Controls.Add(Me.Btn_gm239)
        Me.Panel72.Controls.Add(Me.Btn_gm238)
        Me.Panel72.Controls.Add(Me.Btn_gm237)
        Me.Panel72.Controls.Add(Me.Btn_gm236)
        Me.Panel72.Controls.Add(Me.Lbl_gmKnt2004)
        Me.Panel72.Location = New System.Drawing.Point(122, 275)
        Me.Panel72.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(272, 30)
        Me.Panel72.TabIndex = 7
        '
        'Btn_gm239
        '
        Me.Btn_gm239.Location = New System.Drawing.Point(191, -1)
        Me.Btn_gm239.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm239.Name = "Btn_gm239"
        Me.Btn_gm239.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm239.TabIndex = 12
        Me.Btn_gm239.Text = ">>"
        Me.Btn_gm239.UseVisualStyleBackColor = True
        '
        'Btn_gm238
        '
        Me.Btn_gm238.Location = New System.Drawing.Point(150, -1)
        Me.Btn_gm238.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm238.Name = "Btn_gm238"
        Me.Btn_gm238.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm238.TabIndex = 11
        Me.Btn_gm238.Text = ">"
        Me.Btn_gm238.UseVisualStyleBackColor = True
        '
        'Btn_gm237
        '
        Me.Btn_gm237.Location = New System.Drawing.Point(109, -1)
        Me.Btn_gm237.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm237.Name = "Btn_gm237"
        Me.Btn_gm237.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm237.TabIndex = 10
        Me.Btn_gm237.Text = "<"
        Me.Btn_gm237.UseVisualStyleBackColor = True
        '
        'Btn_gm236
        '
        Me.Btn_gm236.Location = New System.Drawing.Point(68, -1)
        Me.Btn_gm236.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm236.Name = "Btn_gm236"
        Me.Btn_gm236.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm236.TabIndex = 9
        Me.Btn_gm236.Text = "<<"
        Me.Btn_gm236.UseVisualStyleBackColor = True
        '
        'Lbl_gmKnt2004
        '
        Me.Lbl_gmKnt2004.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt2004.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_gmKnt2004.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gmKnt2004.Name = "Lbl_gmKnt2004"
        Me.Lbl_gmKnt2004.Size = New System.Drawing.Size(62, 20)
        Me.Lbl_gmKnt2004.TabIndex = 6
        Me.Lbl_gmKnt2004.Text = "14/14"
        Me.Lbl_gmKnt2004.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel129
        '
        Me.Panel129.Controls.Add(Me.Pnl_hk2002)
        Me.Panel129.Controls.Add(Me.Pnl_hk2001)
        Me.Panel129.Controls.Add(Me.Pnl_hk2000)
        Me.Panel129.Controls.Add(Me.Panel137)
        Me.Panel129.Controls.Add(Me.Lbl_gm2032)
        Me.Panel129.Controls.Add(Me.Pnl_gm2004)
        Me.Panel129.Location = New System.Drawing.Point(122, 8)
        Me.Panel129.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel129.Name = "Panel129"
        Me.Panel129.Size = New System.Drawing.Size(684, 258)
        Me.Panel129.TabIndex = 5
        '
        'Pnl_hk2002
        '
        Me.Pnl_hk2002.Controls.Add(Me.Label406)
        Me.Pnl_hk2002.Controls.Add(Me.Panel133)
        Me.Pnl_hk2002.Controls.Add(Me.Label412)
        Me.Pnl_hk2002.Controls.Add(Me.Panel136)
        Me.Pnl_hk2002.Controls.Add(Me.Label405)
        Me.Pnl_hk2002.Location = New System.Drawing.Point(4, 150)
        Me.Pnl_hk2002.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_hk2002.Name = "Pnl_hk2002"
        Me.Pnl_hk2002.Size = New System.Drawing.Size(632, 91)
        Me.Pnl_hk2002.TabIndex = 9
        '
        'Label406
        '
        Me.Label406.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label406.Location = New System.Drawing.Point(0, 0)
        Me.Label406.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label406.Name = "Label406"
        Me.Label406.Size = New System.Drawing.Size(165, 91)
        Me.Label406.TabIndex = 12
        Me.Label406.Text = "スタッド"
        Me.Label406.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel133
        '
        Me.Panel133.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel133.Controls.Add(Me.Label389)
        Me.Panel133.Controls.Add(Me.Lbl_gm2049)
        Me.Panel133.Controls.Add(Me.Lbl_gm2050)
        Me.Panel133.Controls.Add(Me.Lbl_gm2048)
        Me.Panel133.Location = New System.Drawing.Point(252, 45)
        Me.Panel133.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel133.Name = "Panel133"
        Me.Panel133.Size = New System.Drawing.Size(293, 46)
        Me.Panel133.TabIndex = 14
        '
        'Label389
        '
        Me.Label389.AutoSize = True
        Me.Label389.Location = New System.Drawing.Point(247, 14)
        Me.Label389.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label389.Name = "Label389"
        Me.Label389.Size = New System.Drawing.Size(32, 15)
        Me.Label389.TabIndex = 8
        Me.Label389.Text = "(本)"
        '
        'Lbl_gm2049
        '
        Me.Lbl_gm2049.AutoSize = True
        Me.Lbl_gm2049.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2049.Location = New System.Drawing.Point(131, 14)
        Me.Lbl_gm2049.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2049.Name = "Lbl_gm2049"
        Me.Lbl_gm2049.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm2049.TabIndex = 7
        Me.Lbl_gm2049.Text = "***.***"
        '
        'Lbl_gm2050
        '
        Me.Lbl_gm2050.AutoSize = True
        Me.Lbl_gm2050.Location = New System.Drawing.Point(92, 14)
        Me.Lbl_gm2050.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2050.Name = "Lbl_gm2050"
        Me.Lbl_gm2050.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm2050.TabIndex = 6
        Me.Lbl_gm2050.Text = "≦"
        '
        'Lbl_gm2048
        '
        Me.Lbl_gm2048.AutoSize = True
        Me.Lbl_gm2048.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2048.Location = New System.Drawing.Point(20, 14)
        Me.Lbl_gm2048.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2048.Name = "Lbl_gm2048"
        Me.Lbl_gm2048.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm2048.TabIndex = 5
        Me.Lbl_gm2048.Text = "***.***"
        '
        'Label412
        '
        Me.Label412.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label412.Location = New System.Drawing.Point(164, 0)
        Me.Label412.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label412.Name = "Label412"
        Me.Label412.Size = New System.Drawing.Size(89, 46)
        Me.Label412.TabIndex = 9
        Me.Label412.Text = "上部"
        Me.Label412.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel136
        '
        Me.Panel136.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel136.Controls.Add(Me.Label407)
        Me.Panel136.Controls.Add(Me.Lbl_gm2046)
        Me.Panel136.Controls.Add(Me.Lbl_gm2047)
        Me.Panel136.Controls.Add(Me.Lbl_gm2045)
        Me.Panel136.Location = New System.Drawing.Point(252, 0)
        Me.Panel136.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel136.Name = "Panel136"
        Me.Panel136.Size = New System.Drawing.Size(293, 46)
        Me.Panel136.TabIndex = 11
        '
        'Label407
        '
        Me.Label407.AutoSize = True
        Me.Label407.Location = New System.Drawing.Point(247, 14)
        Me.Label407.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label407.Name = "Label407"
        Me.Label407.Size = New System.Drawing.Size(32, 15)
        Me.Label407.TabIndex = 8
        Me.Label407.Text = "(本)"
        '
        'Lbl_gm2046
        '
        Me.Lbl_gm2046.AutoSize = True
        Me.Lbl_gm2046.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2046.Location = New System.Drawing.Point(131, 14)
        Me.Lbl_gm2046.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2046.Name = "Lbl_gm2046"
        Me.Lbl_gm2046.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm2046.TabIndex = 7
        Me.Lbl_gm2046.Text = "***.***"
        '
        'Lbl_gm2047
        '
        Me.Lbl_gm2047.AutoSize = True
        Me.Lbl_gm2047.Location = New System.Drawing.Point(92, 14)
        Me.Lbl_gm2047.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2047.Name = "Lbl_gm2047"
        Me.Lbl_gm2047.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm2047.TabIndex = 6
        Me.Lbl_gm2047.Text = "≦"
        '
        'Lbl_gm2045
        '
        Me.Lbl_gm2045.AutoSize = True
        Me.Lbl_gm2045.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2045.Location = New System.Drawing.Point(20, 14)
        Me.Lbl_gm2045.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2045.Name = "Lbl_gm2045"
        Me.Lbl_gm2045.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm2045.TabIndex = 5
        Me.Lbl_gm2045.Text = "***.***"
        '
        'Label405
        '
        Me.Label405.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label405.Location = New System.Drawing.Point(164, 45)
        Me.Label405.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label405.Name = "Label405"
        Me.Label405.Size = New System.Drawing.Size(89, 46)
        Me.Label405.TabIndex = 13
        Me.Label405.Text = "下部"
        Me.Label405.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_hk2001
        '
        Me.Pnl_hk2001.Controls.Add(Me.Panel131)
        Me.Pnl_hk2001.Controls.Add(Me.Label382)
        Me.Pnl_hk2001.Controls.Add(Me.Lbl_gm2053)
        Me.Pnl_hk2001.Controls.Add(Me.Lbl_gm2052)
        Me.Pnl_hk2001.Controls.Add(Me.Label385)
        Me.Pnl_hk2001.Controls.Add(Me.Panel132)
        Me.Pnl_hk2001.Location = New System.Drawing.Point(644, 30)
        Me.Pnl_hk2001.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_hk2001.Name = "Pnl_hk2001"
        Me.Pnl_hk2001.Size = New System.Drawing.Size(632, 91)
        Me.Pnl_hk2001.TabIndex = 7
        '
        'Panel131
        '
        Me.Panel131.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel131.Controls.Add(Me.Lbl_gm2043)
        Me.Panel131.Controls.Add(Me.Lbl_gm2044)
        Me.Panel131.Controls.Add(Me.Lbl_gm2042)
        Me.Panel131.Location = New System.Drawing.Point(252, 45)
        Me.Panel131.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel131.Name = "Panel131"
        Me.Panel131.Size = New System.Drawing.Size(293, 46)
        Me.Panel131.TabIndex = 13
        '
        'Lbl_gm2043
        '
        Me.Lbl_gm2043.AutoSize = True
        Me.Lbl_gm2043.Location = New System.Drawing.Point(131, 15)
        Me.Lbl_gm2043.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2043.Name = "Lbl_gm2043"
        Me.Lbl_gm2043.Size = New System.Drawing.Size(58, 15)
        Me.Lbl_gm2043.TabIndex = 7
        Me.Lbl_gm2043.Text = "***.***"
        '
        'Lbl_gm2044
        '
        Me.Lbl_gm2044.AutoSize = True
        Me.Lbl_gm2044.Location = New System.Drawing.Point(92, 15)
        Me.Lbl_gm2044.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2044.Name = "Lbl_gm2044"
        Me.Lbl_gm2044.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm2044.TabIndex = 6
        Me.Lbl_gm2044.Text = "≦"
        '
        'Lbl_gm2042
        '
        Me.Lbl_gm2042.AutoSize = True
        Me.Lbl_gm2042.Location = New System.Drawing.Point(20, 15)
        Me.Lbl_gm2042.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2042.Name = "Lbl_gm2042"
        Me.Lbl_gm2042.Size = New System.Drawing.Size(58, 15)
        Me.Lbl_gm2042.TabIndex = 5
        Me.Lbl_gm2042.Text = "***.***"
        '
        'Label382
        '
        Me.Label382.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label382.Location = New System.Drawing.Point(164, 45)
        Me.Label382.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label382.Name = "Label382"
        Me.Label382.Size = New System.Drawing.Size(89, 46)
        Me.Label382.TabIndex = 12
        Me.Label382.Text = "曲げ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ひび割れ"
        Me.Label382.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm2053
        '
        Me.Lbl_gm2053.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm2053.Location = New System.Drawing.Point(0, 45)
        Me.Lbl_gm2053.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2053.Name = "Lbl_gm2053"
        Me.Lbl_gm2053.Size = New System.Drawing.Size(165, 46)
        Me.Lbl_gm2053.TabIndex = 11
        Me.Lbl_gm2053.Text = "使用限界"
        Me.Lbl_gm2053.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm2052
        '
        Me.Lbl_gm2052.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm2052.Location = New System.Drawing.Point(0, 0)
        Me.Lbl_gm2052.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2052.Name = "Lbl_gm2052"
        Me.Lbl_gm2052.Size = New System.Drawing.Size(165, 46)
        Me.Lbl_gm2052.TabIndex = 5
        Me.Lbl_gm2052.Text = "終局限界"
        Me.Lbl_gm2052.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label385
        '
        Me.Label385.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label385.Location = New System.Drawing.Point(164, 0)
        Me.Label385.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label385.Name = "Label385"
        Me.Label385.Size = New System.Drawing.Size(89, 46)
        Me.Label385.TabIndex = 8
        Me.Label385.Text = "曲げ"
        Me.Label385.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel132
        '
        Me.Panel132.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel132.Controls.Add(Me.Lbl_gm2040)
        Me.Panel132.Controls.Add(Me.Lbl_gm2041)
        Me.Panel132.Controls.Add(Me.Lbl_gm2039)
        Me.Panel132.Location = New System.Drawing.Point(252, 0)
        Me.Panel132.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel132.Name = "Panel132"
        Me.Panel132.Size = New System.Drawing.Size(293, 46)
        Me.Panel132.TabIndex = 10
        '
        'Lbl_gm2040
        '
        Me.Lbl_gm2040.AutoSize = True
        Me.Lbl_gm2040.Location = New System.Drawing.Point(131, 15)
        Me.Lbl_gm2040.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2040.Name = "Lbl_gm2040"
        Me.Lbl_gm2040.Size = New System.Drawing.Size(58, 15)
        Me.Lbl_gm2040.TabIndex = 7
        Me.Lbl_gm2040.Text = "***.***"
        '
        'Lbl_gm2041
        '
        Me.Lbl_gm2041.AutoSize = True
        Me.Lbl_gm2041.Location = New System.Drawing.Point(92, 15)
        Me.Lbl_gm2041.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2041.Name = "Lbl_gm2041"
        Me.Lbl_gm2041.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm2041.TabIndex = 6
        Me.Lbl_gm2041.Text = "≦"
        '
        'Lbl_gm2039
        '
        Me.Lbl_gm2039.AutoSize = True
        Me.Lbl_gm2039.Location = New System.Drawing.Point(20, 15)
        Me.Lbl_gm2039.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2039.Name = "Lbl_gm2039"
        Me.Lbl_gm2039.Size = New System.Drawing.Size(58, 15)
        Me.Lbl_gm2039.TabIndex = 5
        Me.Lbl_gm2039.Text = "***.***"
        '
        'Pnl_hk2000
        '
        Me.Pnl_hk2000.Controls.Add(Me.Label393)
        Me.Pnl_hk2000.Controls.Add(Me.Lbl_gm2051)
        Me.Pnl_hk2000.Controls.Add(Me.Panel135)
        Me.Pnl_hk2000.Location = New System.Drawing.Point(4, 60)
        Me.Pnl_hk2000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_hk2000.Name = "Pnl_hk2000"
        Me.Pnl_hk2000.Size = New System.Drawing.Size(632, 91)
        Me.Pnl_hk2000.TabIndex = 6
        '
        'Label393
        '
        Me.Label393.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label393.Location = New System.Drawing.Point(0, 0)
        Me.Label393.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label393.Name = "Label393"
        Me.Label393.Size = New System.Drawing.Size(165, 91)
        Me.Label393.TabIndex = 5
        Me.Label393.Text = "応力度"
        Me.Label393.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm2051
        '
        Me.Lbl_gm2051.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm2051.Location = New System.Drawing.Point(164, 0)
        Me.Lbl_gm2051.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2051.Name = "Lbl_gm2051"
        Me.Lbl_gm2051.Size = New System.Drawing.Size(89, 91)
        Me.Lbl_gm2051.TabIndex = 8
        Me.Lbl_gm2051.Text = "圧縮"
        Me.Lbl_gm2051.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel135
        '
        Me.Panel135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel135.Controls.Add(Me.Pnl_hk2004)
        Me.Panel135.Controls.Add(Me.Pnl_hk2003)
        Me.Panel135.Location = New System.Drawing.Point(252, 0)
        Me.Panel135.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel135.Name = "Panel135"
        Me.Panel135.Size = New System.Drawing.Size(293, 91)
        Me.Panel135.TabIndex = 10
        '
        'Pnl_hk2004
        '
        Me.Pnl_hk2004.Controls.Add(Me.Label395)
        Me.Pnl_hk2004.Controls.Add(Me.Lbl_gm2036)
        Me.Pnl_hk2004.Controls.Add(Me.Label396)
        Me.Pnl_hk2004.Controls.Add(Me.Lbl_gm2037)
        Me.Pnl_hk2004.Controls.Add(Me.Lbl_gm2038)
        Me.Pnl_hk2004.Location = New System.Drawing.Point(16, 50)
        Me.Pnl_hk2004.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_hk2004.Name = "Pnl_hk2004"
        Me.Pnl_hk2004.Size = New System.Drawing.Size(281, 31)
        Me.Pnl_hk2004.TabIndex = 11
        '
        'Label395
        '
        Me.Label395.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label395.Location = New System.Drawing.Point(243, 5)
        Me.Label395.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label395.Name = "Label395"
        Me.Label395.Size = New System.Drawing.Size(9, 11)
        Me.Label395.TabIndex = 15
        Me.Label395.Text = "2"
        '
        'Lbl_gm2036
        '
        Me.Lbl_gm2036.AutoSize = True
        Me.Lbl_gm2036.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2036.Location = New System.Drawing.Point(4, 10)
        Me.Lbl_gm2036.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2036.Name = "Lbl_gm2036"
        Me.Lbl_gm2036.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm2036.TabIndex = 11
        Me.Lbl_gm2036.Text = "***.***"
        '
        'Label396
        '
        Me.Label396.AutoSize = True
        Me.Label396.Location = New System.Drawing.Point(192, 9)
        Me.Label396.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label396.Name = "Label396"
        Me.Label396.Size = New System.Drawing.Size(67, 15)
        Me.Label396.TabIndex = 14
        Me.Label396.Text = "(N/mm  )"
        '
        'Lbl_gm2037
        '
        Me.Lbl_gm2037.AutoSize = True
        Me.Lbl_gm2037.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2037.Location = New System.Drawing.Point(115, 10)
        Me.Lbl_gm2037.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2037.Name = "Lbl_gm2037"
        Me.Lbl_gm2037.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm2037.TabIndex = 13
        Me.Lbl_gm2037.Text = "***.***"
        '
        'Lbl_gm2038
        '
        Me.Lbl_gm2038.AutoSize = True
        Me.Lbl_gm2038.Location = New System.Drawing.Point(76, 10)
        Me.Lbl_gm2038.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2038.Name = "Lbl_gm2038"
        Me.Lbl_gm2038.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm2038.TabIndex = 12
        Me.Lbl_gm2038.Text = "≦"
        '
        'Pnl_hk2003
        '
        Me.Pnl_hk2003.Controls.Add(Me.Lbl_gm2033)
        Me.Pnl_hk2003.Controls.Add(Me.Lbl_gm2035)
        Me.Pnl_hk2003.Controls.Add(Me.Lbl_gm2034)
        Me.Pnl_hk2003.Controls.Add(Me.Label400)
        Me.Pnl_hk2003.Controls.Add(Me.Label401)
        Me.Pnl_hk2003.Location = New System.Drawing.Point(16, 12)
        Me.Pnl_hk2003.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_hk2003.Name = "Pnl_hk2003"
        Me.Pnl_hk2003.Size = New System.Drawing.Size(281, 31)
        Me.Pnl_hk2003.TabIndex = 10
        '
        'Lbl_gm2033
        '
        Me.Lbl_gm2033.AutoSize = True
        Me.Lbl_gm2033.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2033.Location = New System.Drawing.Point(4, 10)
        Me.Lbl_gm2033.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2033.Name = "Lbl_gm2033"
        Me.Lbl_gm2033.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm2033.TabIndex = 5
        Me.Lbl_gm2033.Text = "***.***"
        '
        'Lbl_gm2035
        '
        Me.Lbl_gm2035.AutoSize = True
        Me.Lbl_gm2035.Location = New System.Drawing.Point(76, 10)
        Me.Lbl_gm2035.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2035.Name = "Lbl_gm2035"
        Me.Lbl_gm2035.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm2035.TabIndex = 6
        Me.Lbl_gm2035.Text = "≦"
        '
        'Lbl_gm2034
        '
        Me.Lbl_gm2034.AutoSize = True
        Me.Lbl_gm2034.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2034.Location = New System.Drawing.Point(115, 10)
        Me.Lbl_gm2034.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2034.Name = "Lbl_gm2034"
        Me.Lbl_gm2034.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm2034.TabIndex = 7
        Me.Lbl_gm2034.Text = "***.***"
        '
        'Label400
        '
        Me.Label400.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label400.Location = New System.Drawing.Point(243, 5)
        Me.Label400.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label400.Name = "Label400"
        Me.Label400.Size = New System.Drawing.Size(9, 11)
        Me.Label400.TabIndex = 10
        Me.Label400.Text = "2"
        '
        'Label401
        '
        Me.Label401.AutoSize = True
        Me.Label401.Location = New System.Drawing.Point(192, 9)
        Me.Label401.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label401.Name = "Label401"
        Me.Label401.Size = New System.Drawing.Size(67, 15)
        Me.Label401.TabIndex = 9
        Me.Label401.Text = "(N/mm  )"
        '
        'Panel137
        '
        Me.Panel137.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel137.Controls.Add(Me.Cmb_hk002)
        Me.Panel137.Controls.Add(Me.Label411)
        Me.Panel137.Location = New System.Drawing.Point(486, 4)
        Me.Panel137.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel137.Name = "Panel137"
        Me.Panel137.Size = New System.Drawing.Size(63, 57)
        Me.Panel137.TabIndex = 3
        '
        'Cmb_hk002
        '
        Me.Cmb_hk002.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_hk002.FormattingEnabled = True
        Me.Cmb_hk002.Location = New System.Drawing.Point(0, 32)
        Me.Cmb_hk002.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_hk002.Name = "Cmb_hk002"
        Me.Cmb_hk002.Size = New System.Drawing.Size(61, 23)
        Me.Cmb_hk002.TabIndex = 6
        '
        'Label411
        '
        Me.Label411.AutoSize = True
        Me.Label411.Location = New System.Drawing.Point(3, 9)
        Me.Label411.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label411.Name = "Label411"
        Me.Label411.Size = New System.Drawing.Size(52, 15)
        Me.Label411.TabIndex = 5
        Me.Label411.Text = "鉄筋径"
        '
        'Lbl_gm2032
        '
        Me.Lbl_gm2032.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm2032.Location = New System.Drawing.Point(168, 4)
        Me.Lbl_gm2032.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2032.Name = "Lbl_gm2032"
        Me.Lbl_gm2032.Size = New System.Drawing.Size(319, 57)
        Me.Lbl_gm2032.TabIndex = 4
        Me.Lbl_gm2032.Text = "Label73"
        Me.Lbl_gm2032.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm2004
        '
        Me.Pnl_gm2004.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm2004.Controls.Add(Me.Btn_gm219)
        Me.Pnl_gm2004.Controls.Add(Me.Btn_gm218)
        Me.Pnl_gm2004.Controls.Add(Me.Btn_gm217)
        Me.Pnl_gm2004.Controls.Add(Me.Btn_gm216)
        Me.Pnl_gm2004.Controls.Add(Me.Cmb_gm204)
        Me.Pnl_gm2004.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm2004.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm2004.Name = "Pnl_gm2004"
        Me.Pnl_gm2004.Size = New System.Drawing.Size(165, 57)
        Me.Pnl_gm2004.TabIndex = 0
        '
        'Btn_gm219
        '
        Me.Btn_gm219.Location = New System.Drawing.Point(122, 25)
        Me.Btn_gm219.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm219.Name = "Btn_gm219"
        Me.Btn_gm219.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm219.TabIndex = 8
        Me.Btn_gm219.Text = ">>"
        Me.Btn_gm219.UseVisualStyleBackColor = True
        '
        'Btn_gm218
        '
        Me.Btn_gm218.Location = New System.Drawing.Point(81, 25)
        Me.Btn_gm218.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm218.Name = "Btn_gm218"
        Me.Btn_gm218.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm218.TabIndex = 7
        Me.Btn_gm218.Text = ">"
        Me.Btn_gm218.UseVisualStyleBackColor = True
        '
        'Btn_gm217
        '
        Me.Btn_gm217.Location = New System.Drawing.Point(40, 25)
        Me.Btn_gm217.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm217.Name = "Btn_gm217"
        Me.Btn_gm217.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm217.TabIndex = 6
        Me.Btn_gm217.Text = "<"
        Me.Btn_gm217.UseVisualStyleBackColor = True
        '
        'Btn_gm216
        '
        Me.Btn_gm216.Location = New System.Drawing.Point(-1, 25)
        Me.Btn_gm216.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm216.Name = "Btn_gm216"
        Me.Btn_gm216.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm216.TabIndex = 5
        Me.Btn_gm216.Text = "<<"
        Me.Btn_gm216.UseVisualStyleBackColor = True
        '
        'Cmb_gm204
        '
        Me.Cmb_gm204.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm204.FormattingEnabled = True
        Me.Cmb_gm204.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm204.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm204.Name = "Cmb_gm204"
        Me.Cmb_gm204.Size = New System.Drawing.Size(164, 23)
        Me.Cmb_gm204.TabIndex = 1
        '
        'Tab_P035
        '
        Me.Tab_P035.Controls.Add(Me.Panel34)
        Me.Tab_P035.Controls.Add(Me.Panel138)
        Me.Tab_P035.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P035.Name = "Tab_P035"
        Me.Tab_P035.Size = New System.Drawing.Size(797, 314)
        Me.Tab_P035.TabIndex = 5
        Me.Tab_P035.Text = "補剛部"
        Me.Tab_P035.UseVisualStyleBackColor = True
        '
        'Panel34
        '
        Me.Panel34.Controls.Add(Me.Btn_gm235)
        Me.Panel34.Controls.Add(Me.Btn_gm234)
        Me.Panel34.Controls.Add(Me.Btn_gm233)
        Me.Panel34.Controls.Add(Me.Btn_gm232)
        Me.Panel34.Controls.Add(Me.Lbl_gmKnt2005)
        Me.Panel34.Location = New System.Drawing.Point(122, 275)
        Me.Panel34.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(272, 30)
        Me.Panel34.TabIndex = 8
        '
        'Btn_gm235
        '
        Me.Btn_gm235.Location = New System.Drawing.Point(191, -1)
        Me.Btn_gm235.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm235.Name = "Btn_gm235"
        Me.Btn_gm235.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm235.TabIndex = 12
        Me.Btn_gm235.Text = ">>"
        Me.Btn_gm235.UseVisualStyleBackColor = True
        '
        'Btn_gm234
        '
        Me.Btn_gm234.Location = New System.Drawing.Point(150, -1)
        Me.Btn_gm234.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm234.Name = "Btn_gm234"
        Me.Btn_gm234.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm234.TabIndex = 11
        Me.Btn_gm234.Text = ">"
        Me.Btn_gm234.UseVisualStyleBackColor = True
        '
        'Btn_gm233
        '
        Me.Btn_gm233.Location = New System.Drawing.Point(109, -1)
        Me.Btn_gm233.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm233.Name = "Btn_gm233"
        Me.Btn_gm233.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm233.TabIndex = 10
        Me.Btn_gm233.Text = "<"
        Me.Btn_gm233.UseVisualStyleBackColor = True
        '
        'Btn_gm232
        '
        Me.Btn_gm232.Location = New System.Drawing.Point(68, -1)
        Me.Btn_gm232.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm232.Name = "Btn_gm232"
        Me.Btn_gm232.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm232.TabIndex = 9
        Me.Btn_gm232.Text = "<<"
        Me.Btn_gm232.UseVisualStyleBackColor = True
        '
        'Lbl_gmKnt2005
        '
        Me.Lbl_gmKnt2005.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt2005.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_gmKnt2005.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gmKnt2005.Name = "Lbl_gmKnt2005"
        Me.Lbl_gmKnt2005.Size = New System.Drawing.Size(62, 20)
        Me.Lbl_gmKnt2005.TabIndex = 6
        Me.Lbl_gmKnt2005.Text = "14/14"
        Me.Lbl_gmKnt2005.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel138
        '
        Me.Panel138.Controls.Add(Me.Panel186)
        Me.Panel138.Controls.Add(Me.Lbl_gm2071)
        Me.Panel138.Controls.Add(Me.Label51)
        Me.Panel138.Controls.Add(Me.Lbl_gm2070)
        Me.Panel138.Controls.Add(Me.Pnl_gm2005)
        Me.Panel138.Controls.Add(Me.GridofRsltPst02)
        Me.Panel138.Location = New System.Drawing.Point(122, 8)
        Me.Panel138.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel138.Name = "Panel138"
        Me.Panel138.Size = New System.Drawing.Size(553, 258)
        Me.Panel138.TabIndex = 7
        '
        'Panel186
        '
        Me.Panel186.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel186.Controls.Add(Me.Lbl_nm2081)
        Me.Panel186.Controls.Add(Me.Lbl_gm2073)
        Me.Panel186.Controls.Add(Me.Lbl_gm2074)
        Me.Panel186.Controls.Add(Me.Lbl_gm2072)
        Me.Panel186.Controls.Add(Me.Lbl_nm2080)
        Me.Panel186.Location = New System.Drawing.Point(256, 60)
        Me.Panel186.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel186.Name = "Panel186"
        Me.Panel186.Size = New System.Drawing.Size(293, 46)
        Me.Panel186.TabIndex = 10
        '
        'Lbl_nm2081
        '
        Me.Lbl_nm2081.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm2081.Location = New System.Drawing.Point(242, 9)
        Me.Lbl_nm2081.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2081.Name = "Lbl_nm2081"
        Me.Lbl_nm2081.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm2081.TabIndex = 7
        Me.Lbl_nm2081.Text = "2"
        '
        'Lbl_gm2073
        '
        Me.Lbl_gm2073.AutoSize = True
        Me.Lbl_gm2073.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2073.Location = New System.Drawing.Point(131, 16)
        Me.Lbl_gm2073.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2073.Name = "Lbl_gm2073"
        Me.Lbl_gm2073.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm2073.TabIndex = 7
        Me.Lbl_gm2073.Text = "***.***"
        '
        'Lbl_gm2074
        '
        Me.Lbl_gm2074.AutoSize = True
        Me.Lbl_gm2074.Location = New System.Drawing.Point(92, 16)
        Me.Lbl_gm2074.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2074.Name = "Lbl_gm2074"
        Me.Lbl_gm2074.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm2074.TabIndex = 6
        Me.Lbl_gm2074.Text = "≦"
        '
        'Lbl_gm2072
        '
        Me.Lbl_gm2072.AutoSize = True
        Me.Lbl_gm2072.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2072.Location = New System.Drawing.Point(20, 16)
        Me.Lbl_gm2072.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2072.Name = "Lbl_gm2072"
        Me.Lbl_gm2072.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm2072.TabIndex = 5
        Me.Lbl_gm2072.Text = "***.***"
        '
        'Lbl_nm2080
        '
        Me.Lbl_nm2080.AutoSize = True
        Me.Lbl_nm2080.Location = New System.Drawing.Point(197, 14)
        Me.Lbl_nm2080.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2080.Name = "Lbl_nm2080"
        Me.Lbl_nm2080.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_nm2080.TabIndex = 9
        Me.Lbl_nm2080.Text = "(N/mm )"
        '
        'Lbl_gm2071
        '
        Me.Lbl_gm2071.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm2071.Location = New System.Drawing.Point(168, 60)
        Me.Lbl_gm2071.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2071.Name = "Lbl_gm2071"
        Me.Lbl_gm2071.Size = New System.Drawing.Size(89, 46)
        Me.Lbl_gm2071.TabIndex = 8
        Me.Lbl_gm2071.Text = "圧縮"
        Me.Lbl_gm2071.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label51
        '
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label51.Location = New System.Drawing.Point(4, 60)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(165, 46)
        Me.Label51.TabIndex = 5
        Me.Label51.Text = "応力度"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm2070
        '
        Me.Lbl_gm2070.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm2070.Location = New System.Drawing.Point(168, 4)
        Me.Lbl_gm2070.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2070.Name = "Lbl_gm2070"
        Me.Lbl_gm2070.Size = New System.Drawing.Size(381, 57)
        Me.Lbl_gm2070.TabIndex = 4
        Me.Lbl_gm2070.Text = "Label1"
        Me.Lbl_gm2070.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm2005
        '
        Me.Pnl_gm2005.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm2005.Controls.Add(Me.Btn_gm231)
        Me.Pnl_gm2005.Controls.Add(Me.Btn_gm230)
        Me.Pnl_gm2005.Controls.Add(Me.Btn_gm229)
        Me.Pnl_gm2005.Controls.Add(Me.Btn_gm228)
        Me.Pnl_gm2005.Controls.Add(Me.Cmb_gm205)
        Me.Pnl_gm2005.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm2005.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm2005.Name = "Pnl_gm2005"
        Me.Pnl_gm2005.Size = New System.Drawing.Size(165, 57)
        Me.Pnl_gm2005.TabIndex = 0
        '
        'Btn_gm231
        '
        Me.Btn_gm231.Location = New System.Drawing.Point(122, 25)
        Me.Btn_gm231.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm231.Name = "Btn_gm231"
        Me.Btn_gm231.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm231.TabIndex = 8
        Me.Btn_gm231.Text = ">>"
        Me.Btn_gm231.UseVisualStyleBackColor = True
        '
        'Btn_gm230
        '
        Me.Btn_gm230.Location = New System.Drawing.Point(81, 25)
        Me.Btn_gm230.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm230.Name = "Btn_gm230"
        Me.Btn_gm230.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm230.TabIndex = 7
        Me.Btn_gm230.Text = ">"
        Me.Btn_gm230.UseVisualStyleBackColor = True
        '
        'Btn_gm229
        '
        Me.Btn_gm229.Location = New System.Drawing.Point(40, 25)
        Me.Btn_gm229.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm229.Name = "Btn_gm229"
        Me.Btn_gm229.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm229.TabIndex = 6
        Me.Btn_gm229.Text = "<"
        Me.Btn_gm229.UseVisualStyleBackColor = True
        '
        'Btn_gm228
        '
        Me.Btn_gm228.Location = New System.Drawing.Point(-1, 25)
        Me.Btn_gm228.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm228.Name = "Btn_gm228"
        Me.Btn_gm228.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm228.TabIndex = 5
        Me.Btn_gm228.Text = "<<"
        Me.Btn_gm228.UseVisualStyleBackColor = True
        '
        'Cmb_gm205
        '
        Me.Cmb_gm205.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm205.FormattingEnabled = True
        Me.Cmb_gm205.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm205.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm205.Name = "Cmb_gm205"
        Me.Cmb_gm205.Size = New System.Drawing.Size(164, 23)
        Me.Cmb_gm205.TabIndex = 1
        '
        'Tab_P003
        '
        Me.Tab_P003.Controls.Add(Me.Tab_C003)
        Me.Tab_P003.Controls.Add(Me.GridofRslt03)
        Me.Tab_P003.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P003.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P003.Name = "Tab_P003"
        Me.Tab_P003.Size = New System.Drawing.Size(823, 566)
        Me.Tab_P003.TabIndex = 3
        Me.Tab_P003.Text = "法線直角方向2"
        Me.Tab_P003.UseVisualStyleBackColor = True
        '
        'Tab_C003
        '
        Me.Tab_C003.Controls.Add(Me.Tab_P040)
        Me.Tab_C003.Controls.Add(Me.Tab_P041)
        Me.Tab_C003.Controls.Add(Me.Tab_P042)
        Me.Tab_C003.Controls.Add(Me.Tab_P043)
        Me.Tab_C003.Controls.Add(Me.Tab_P044)
        Me.Tab_C003.Controls.Add(Me.Tab_P045)
        Me.Tab_C003.ItemSize = New System.Drawing.Size(131, 24)
        Me.Tab_C003.Location = New System.Drawing.Point(9, 209)
        Me.Tab_C003.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C003.Name = "Tab_C003"
        Me.Tab_C003.SelectedIndex = 0
        Me.Tab_C003.Size = New System.Drawing.Size(805, 346)
        Me.Tab_C003.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C003.TabIndex = 3
        '
        'Tab_P040
        '
        Me.Tab_P040.Controls.Add(Me.Panel24)
        Me.Tab_P040.Controls.Add(Me.Panel139)
        Me.Tab_P040.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P040.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P040.Name = "Tab_P040"
        Me.Tab_P040.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P040.Size = New System.Drawing.Size(797, 314)
        Me.Tab_P040.TabIndex = 0
        Me.Tab_P040.Text = "応力・支持力"
        Me.Tab_P040.UseVisualStyleBackColor = True
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.Btn_gm323)
        Me.Panel24.Controls.Add(Me.Btn_gm322)
        Me.Panel24.Controls.Add(Me.Btn_gm321)
        Me.Panel24.Controls.Add(Me.Btn_gm320)
        Me.Panel24.Controls.Add(Me.Lbl_gmKnt3000)
        Me.Panel24.Location = New System.Drawing.Point(122, 275)
        Me.Panel24.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(272, 30)
        Me.Panel24.TabIndex = 6
        '
        'Btn_gm323
        '
        Me.Btn_gm323.Location = New System.Drawing.Point(191, -1)
        Me.Btn_gm323.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm323.Name = "Btn_gm323"
        Me.Btn_gm323.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm323.TabIndex = 12
        Me.Btn_gm323.Text = ">>"
        Me.Btn_gm323.UseVisualStyleBackColor = True
        '
        'Btn_gm322
        '
        Me.Btn_gm322.Location = New System.Drawing.Point(150, -1)
        Me.Btn_gm322.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm322.Name = "Btn_gm322"
        Me.Btn_gm322.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm322.TabIndex = 11
        Me.Btn_gm322.Text = ">"
        Me.Btn_gm322.UseVisualStyleBackColor = True
        '
        'Btn_gm321
        '
        Me.Btn_gm321.Location = New System.Drawing.Point(109, -1)
        Me.Btn_gm321.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm321.Name = "Btn_gm321"
        Me.Btn_gm321.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm321.TabIndex = 10
        Me.Btn_gm321.Text = "<"
        Me.Btn_gm321.UseVisualStyleBackColor = True
        '
        'Btn_gm320
        '
        Me.Btn_gm320.Location = New System.Drawing.Point(68, -1)
        Me.Btn_gm320.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm320.Name = "Btn_gm320"
        Me.Btn_gm320.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm320.TabIndex = 9
    End Sub

End Class
