Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.Lbl_nm0067.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm0067.TabIndex = 10
        Me.Lbl_nm0067.Text = "(m)"
        '
        'Lbl_ky0011
        '
        Me.Lbl_ky0011.AutoSize = True
        Me.Lbl_ky0011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky0011.Location = New System.Drawing.Point(155, 4)
        Me.Lbl_ky0011.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0011.Name = "Lbl_ky0011"
        Me.Lbl_ky0011.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_ky0011.TabIndex = 8
        Me.Lbl_ky0011.Text = "1.000"
        '
        'Lbl_ky0010
        '
        Me.Lbl_ky0010.AutoSize = True
        Me.Lbl_ky0010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky0010.Location = New System.Drawing.Point(63, 4)
        Me.Lbl_ky0010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0010.Name = "Lbl_ky0010"
        Me.Lbl_ky0010.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_ky0010.TabIndex = 7
        Me.Lbl_ky0010.Text = "01.000"
        '
        'Lbl_ky0012
        '
        Me.Lbl_ky0012.AutoSize = True
        Me.Lbl_ky0012.Location = New System.Drawing.Point(124, 4)
        Me.Lbl_ky0012.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0012.Name = "Lbl_ky0012"
        Me.Lbl_ky0012.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky0012.TabIndex = 6
        Me.Lbl_ky0012.Text = "≦"
        '
        'Lbl_nm0066
        '
        Me.Lbl_nm0066.AutoSize = True
        Me.Lbl_nm0066.Location = New System.Drawing.Point(16, 4)
        Me.Lbl_nm0066.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0066.Name = "Lbl_nm0066"
        Me.Lbl_nm0066.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm0066.TabIndex = 5
        Me.Lbl_nm0066.Text = "L ="
        '
        'Label161
        '
        Me.Label161.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label161.Location = New System.Drawing.Point(272, 67)
        Me.Label161.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(273, 23)
        Me.Label161.TabIndex = 15
        Me.Label161.Text = "杭頭モーメントに対する照査"
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel46
        '
        Me.Panel46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel46.Controls.Add(Me.Lbl_nm0065)
        Me.Panel46.Controls.Add(Me.Lbl_ky0008)
        Me.Panel46.Controls.Add(Me.Lbl_ky0007)
        Me.Panel46.Controls.Add(Me.Lbl_ky0009)
        Me.Panel46.Controls.Add(Me.Lbl_nm0064)
        Me.Panel46.Location = New System.Drawing.Point(0, 89)
        Me.Panel46.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(273, 23)
        Me.Panel46.TabIndex = 14
        '
        'Lbl_nm0065
        '
        Me.Lbl_nm0065.AutoSize = True
        Me.Lbl_nm0065.Location = New System.Drawing.Point(199, 2)
        Me.Lbl_nm0065.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0065.Name = "Lbl_nm0065"
        Me.Lbl_nm0065.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm0065.TabIndex = 9
        Me.Lbl_nm0065.Text = "(m)"
        '
        'Lbl_ky0008
        '
        Me.Lbl_ky0008.AutoSize = True
        Me.Lbl_ky0008.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky0008.Location = New System.Drawing.Point(155, 4)
        Me.Lbl_ky0008.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0008.Name = "Lbl_ky0008"
        Me.Lbl_ky0008.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_ky0008.TabIndex = 8
        Me.Lbl_ky0008.Text = "1.000"
        '
        'Lbl_ky0007
        '
        Me.Lbl_ky0007.AutoSize = True
        Me.Lbl_ky0007.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky0007.Location = New System.Drawing.Point(63, 4)
        Me.Lbl_ky0007.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0007.Name = "Lbl_ky0007"
        Me.Lbl_ky0007.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_ky0007.TabIndex = 7
        Me.Lbl_ky0007.Text = "01.000"
        '
        'Lbl_ky0009
        '
        Me.Lbl_ky0009.AutoSize = True
        Me.Lbl_ky0009.Location = New System.Drawing.Point(124, 4)
        Me.Lbl_ky0009.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0009.Name = "Lbl_ky0009"
        Me.Lbl_ky0009.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky0009.TabIndex = 6
        Me.Lbl_ky0009.Text = "≦"
        '
        'Lbl_nm0064
        '
        Me.Lbl_nm0064.AutoSize = True
        Me.Lbl_nm0064.Location = New System.Drawing.Point(16, 4)
        Me.Lbl_nm0064.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0064.Name = "Lbl_nm0064"
        Me.Lbl_nm0064.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm0064.TabIndex = 5
        Me.Lbl_nm0064.Text = "L ="
        '
        'Label160
        '
        Me.Label160.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label160.Location = New System.Drawing.Point(349, 0)
        Me.Label160.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(196, 23)
        Me.Label160.TabIndex = 25
        Me.Label160.Text = "上部工のせん断応力度"
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm0020
        '
        Me.Lbl_gm0020.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0020.Location = New System.Drawing.Point(168, 4)
        Me.Lbl_gm0020.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0020.Name = "Lbl_gm0020"
        Me.Lbl_gm0020.Size = New System.Drawing.Size(381, 57)
        Me.Lbl_gm0020.TabIndex = 4
        Me.Lbl_gm0020.Text = "Label28"
        Me.Lbl_gm0020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm0001
        '
        Me.Pnl_gm0001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0001.Controls.Add(Me.Btn_gm007)
        Me.Pnl_gm0001.Controls.Add(Me.Btn_gm006)
        Me.Pnl_gm0001.Controls.Add(Me.Btn_gm005)
        Me.Pnl_gm0001.Controls.Add(Me.Btn_gm004)
        Me.Pnl_gm0001.Controls.Add(Me.Cmb_gm001)
        Me.Pnl_gm0001.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0001.Name = "Pnl_gm0001"
        Me.Pnl_gm0001.Size = New System.Drawing.Size(165, 57)
        Me.Pnl_gm0001.TabIndex = 0
        '
        'Btn_gm007
        '
        Me.Btn_gm007.Location = New System.Drawing.Point(122, 25)
        Me.Btn_gm007.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm007.Name = "Btn_gm007"
        Me.Btn_gm007.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm007.TabIndex = 8
        Me.Btn_gm007.Text = ">>"
        Me.Btn_gm007.UseVisualStyleBackColor = True
        '
        'Btn_gm006
        '
        Me.Btn_gm006.Location = New System.Drawing.Point(81, 25)
        Me.Btn_gm006.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm006.Name = "Btn_gm006"
        Me.Btn_gm006.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm006.TabIndex = 7
        Me.Btn_gm006.Text = ">"
        Me.Btn_gm006.UseVisualStyleBackColor = True
        '
        'Btn_gm005
        '
        Me.Btn_gm005.Location = New System.Drawing.Point(40, 25)
        Me.Btn_gm005.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm005.Name = "Btn_gm005"
        Me.Btn_gm005.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm005.TabIndex = 6
        Me.Btn_gm005.Text = "<"
        Me.Btn_gm005.UseVisualStyleBackColor = True
        '
        'Btn_gm004
        '
        Me.Btn_gm004.Location = New System.Drawing.Point(-1, 25)
        Me.Btn_gm004.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm004.Name = "Btn_gm004"
        Me.Btn_gm004.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm004.TabIndex = 5
        Me.Btn_gm004.Text = "<<"
        Me.Btn_gm004.UseVisualStyleBackColor = True
        '
        'Cmb_gm001
        '
        Me.Cmb_gm001.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm001.FormattingEnabled = True
        Me.Cmb_gm001.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm001.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm001.Name = "Cmb_gm001"
        Me.Cmb_gm001.Size = New System.Drawing.Size(164, 23)
        Me.Cmb_gm001.TabIndex = 1
        '
        'Tab_P012
        '
        Me.Tab_P012.Controls.Add(Me.Panel82)
        Me.Tab_P012.Controls.Add(Me.Panel11)
        Me.Tab_P012.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P012.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P012.Name = "Tab_P012"
        Me.Tab_P012.Size = New System.Drawing.Size(797, 314)
        Me.Tab_P012.TabIndex = 2
        Me.Tab_P012.Text = "根入れ長"
        Me.Tab_P012.UseVisualStyleBackColor = True
        '
        'Panel82
        '
        Me.Panel82.Controls.Add(Me.Lbl_gmKnt0002)
        Me.Panel82.Location = New System.Drawing.Point(122, 275)
        Me.Panel82.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(272, 29)
        Me.Panel82.TabIndex = 7
        Me.Panel82.Visible = False
        '
        'Lbl_gmKnt0002
        '
        Me.Lbl_gmKnt0002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt0002.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_gmKnt0002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gmKnt0002.Name = "Lbl_gmKnt0002"
        Me.Lbl_gmKnt0002.Size = New System.Drawing.Size(62, 20)
        Me.Lbl_gmKnt0002.TabIndex = 6
        Me.Lbl_gmKnt0002.Text = "14/14"
        Me.Lbl_gmKnt0002.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Panel13)
        Me.Panel11.Controls.Add(Me.Lbl_gm0021)
        Me.Panel11.Controls.Add(Me.Pnl_gm0002)
        Me.Panel11.Location = New System.Drawing.Point(122, 8)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(553, 248)
        Me.Panel11.TabIndex = 5
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Pnl_gm0011)
        Me.Panel13.Controls.Add(Me.Pnl_gm0010)
        Me.Panel13.Location = New System.Drawing.Point(4, 60)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(545, 181)
        Me.Panel13.TabIndex = 10
        '
        'Pnl_gm0011
        '
        Me.Pnl_gm0011.Controls.Add(Me.Label12)
        Me.Pnl_gm0011.Controls.Add(Me.Panel140)
        Me.Pnl_gm0011.Controls.Add(Me.Panel145)
        Me.Pnl_gm0011.Location = New System.Drawing.Point(60, 95)
        Me.Pnl_gm0011.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0011.Name = "Pnl_gm0011"
        Me.Pnl_gm0011.Size = New System.Drawing.Size(415, 52)
        Me.Pnl_gm0011.TabIndex = 13
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(19, 18)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(67, 15)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "継手位置"
        '
        'Panel140
        '
        Me.Panel140.Controls.Add(Me.Lbl_gm0064)
        Me.Panel140.Controls.Add(Me.Lbl_nm0048)
        Me.Panel140.Controls.Add(Me.Lbl_gm0063)
        Me.Panel140.Controls.Add(Me.Lbl_gm0065)
        Me.Panel140.Location = New System.Drawing.Point(107, 4)
        Me.Panel140.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel140.Name = "Panel140"
        Me.Panel140.Size = New System.Drawing.Size(285, 22)
        Me.Panel140.TabIndex = 10
        '
        'Lbl_gm0064
        '
        Me.Lbl_gm0064.AutoSize = True
        Me.Lbl_gm0064.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0064.Location = New System.Drawing.Point(181, 4)
        Me.Lbl_gm0064.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0064.Name = "Lbl_gm0064"
        Me.Lbl_gm0064.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0064.TabIndex = 7
        Me.Lbl_gm0064.Text = "***.***"
        '
        'Lbl_nm0048
        '
        Me.Lbl_nm0048.AutoSize = True
        Me.Lbl_nm0048.Location = New System.Drawing.Point(247, 4)
        Me.Lbl_nm0048.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0048.Name = "Lbl_nm0048"
        Me.Lbl_nm0048.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm0048.TabIndex = 9
        Me.Lbl_nm0048.Text = "(m)"
        '
        'Lbl_gm0063
        '
        Me.Lbl_gm0063.AutoSize = True
        Me.Lbl_gm0063.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0063.Location = New System.Drawing.Point(71, 4)
        Me.Lbl_gm0063.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0063.Name = "Lbl_gm0063"
        Me.Lbl_gm0063.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0063.TabIndex = 5
        Me.Lbl_gm0063.Text = "***.***"
        '
        'Lbl_gm0065
        '
        Me.Lbl_gm0065.AutoSize = True
        Me.Lbl_gm0065.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_gm0065.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0065.Name = "Lbl_gm0065"
        Me.Lbl_gm0065.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm0065.TabIndex = 6
        Me.Lbl_gm0065.Text = "≦"
        '
        'Panel145
        '
        Me.Panel145.Controls.Add(Me.Lbl_gm0067)
        Me.Panel145.Controls.Add(Me.Lbl_gm0066)
        Me.Panel145.Controls.Add(Me.Lbl_nm0047)
        Me.Panel145.Controls.Add(Me.Lbl_gm0068)
        Me.Panel145.Location = New System.Drawing.Point(107, 26)
        Me.Panel145.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel145.Name = "Panel145"
        Me.Panel145.Size = New System.Drawing.Size(285, 22)
        Me.Panel145.TabIndex = 11
        '
        'Lbl_gm0067
        '
        Me.Lbl_gm0067.AutoSize = True
        Me.Lbl_gm0067.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0067.Location = New System.Drawing.Point(181, 4)
        Me.Lbl_gm0067.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0067.Name = "Lbl_gm0067"
        Me.Lbl_gm0067.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0067.TabIndex = 7
        Me.Lbl_gm0067.Text = "***.***"
        '
        'Lbl_gm0066
        '
        Me.Lbl_gm0066.AutoSize = True
        Me.Lbl_gm0066.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0066.Location = New System.Drawing.Point(71, 4)
        Me.Lbl_gm0066.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0066.Name = "Lbl_gm0066"
        Me.Lbl_gm0066.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0066.TabIndex = 5
        Me.Lbl_gm0066.Text = "***.***"
        '
        'Lbl_nm0047
        '
        Me.Lbl_nm0047.AutoSize = True
        Me.Lbl_nm0047.Location = New System.Drawing.Point(0, 4)
        Me.Lbl_nm0047.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0047.Name = "Lbl_nm0047"
        Me.Lbl_nm0047.Size = New System.Drawing.Size(43, 15)
        Me.Lbl_nm0047.TabIndex = 8
        Me.Lbl_nm0047.Text = "  L = "
        '
        'Lbl_gm0068
        '
        Me.Lbl_gm0068.AutoSize = True
        Me.Lbl_gm0068.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_gm0068.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0068.Name = "Lbl_gm0068"
        Me.Lbl_gm0068.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm0068.TabIndex = 6
        Me.Lbl_gm0068.Text = "≦"
        '
        'Pnl_gm0010
        '
        Me.Pnl_gm0010.Controls.Add(Me.Label7)
        Me.Pnl_gm0010.Controls.Add(Me.Panel32)
        Me.Pnl_gm0010.Controls.Add(Me.Panel120)
        Me.Pnl_gm0010.Location = New System.Drawing.Point(60, 35)
        Me.Pnl_gm0010.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0010.Name = "Pnl_gm0010"
        Me.Pnl_gm0010.Size = New System.Drawing.Size(415, 52)
        Me.Pnl_gm0010.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(19, 18)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 15)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "根入れ長"
        '
        'Panel32
        '
        Me.Panel32.Controls.Add(Me.Lbl_gm0023)
        Me.Panel32.Controls.Add(Me.Lbl_nm0046)
        Me.Panel32.Controls.Add(Me.Lbl_gm0022)
        Me.Panel32.Controls.Add(Me.Lbl_gm0024)
        Me.Panel32.Location = New System.Drawing.Point(107, 4)
        Me.Panel32.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(285, 22)
        Me.Panel32.TabIndex = 10
        '
        'Lbl_gm0023
        '
        Me.Lbl_gm0023.AutoSize = True
        Me.Lbl_gm0023.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0023.Location = New System.Drawing.Point(181, 4)
        Me.Lbl_gm0023.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0023.Name = "Lbl_gm0023"
        Me.Lbl_gm0023.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0023.TabIndex = 7
        Me.Lbl_gm0023.Text = "***.***"
        '
        'Lbl_nm0046
        '
        Me.Lbl_nm0046.AutoSize = True
        Me.Lbl_nm0046.Location = New System.Drawing.Point(247, 4)
        Me.Lbl_nm0046.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0046.Name = "Lbl_nm0046"
        Me.Lbl_nm0046.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm0046.TabIndex = 9
        Me.Lbl_nm0046.Text = "(m)"
        '
        'Lbl_gm0022
        '
        Me.Lbl_gm0022.AutoSize = True
        Me.Lbl_gm0022.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0022.Location = New System.Drawing.Point(71, 4)
        Me.Lbl_gm0022.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0022.Name = "Lbl_gm0022"
        Me.Lbl_gm0022.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0022.TabIndex = 5
        Me.Lbl_gm0022.Text = "***.***"
        '
        'Lbl_gm0024
        '
        Me.Lbl_gm0024.AutoSize = True
        Me.Lbl_gm0024.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_gm0024.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0024.Name = "Lbl_gm0024"
        Me.Lbl_gm0024.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm0024.TabIndex = 6
        Me.Lbl_gm0024.Text = "≦"
        '
        'Panel120
        '
        Me.Panel120.Controls.Add(Me.Lbl_gm0061)
        Me.Panel120.Controls.Add(Me.Lbl_gm0060)
        Me.Panel120.Controls.Add(Me.Lbl_nm0045)
        Me.Panel120.Controls.Add(Me.Lbl_gm0062)
        Me.Panel120.Location = New System.Drawing.Point(107, 26)
        Me.Panel120.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel120.Name = "Panel120"
        Me.Panel120.Size = New System.Drawing.Size(285, 22)
        Me.Panel120.TabIndex = 11
        '
        'Lbl_gm0061
        '
        Me.Lbl_gm0061.AutoSize = True
        Me.Lbl_gm0061.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0061.Location = New System.Drawing.Point(181, 4)
        Me.Lbl_gm0061.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0061.Name = "Lbl_gm0061"
        Me.Lbl_gm0061.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0061.TabIndex = 7
        Me.Lbl_gm0061.Text = "***.***"
        '
        'Lbl_gm0060
        '
        Me.Lbl_gm0060.AutoSize = True
        Me.Lbl_gm0060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0060.Location = New System.Drawing.Point(71, 4)
        Me.Lbl_gm0060.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0060.Name = "Lbl_gm0060"
        Me.Lbl_gm0060.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0060.TabIndex = 5
        Me.Lbl_gm0060.Text = "***.***"
        '
        'Lbl_nm0045
        '
        Me.Lbl_nm0045.AutoSize = True
        Me.Lbl_nm0045.Location = New System.Drawing.Point(0, 4)
        Me.Lbl_nm0045.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0045.Name = "Lbl_nm0045"
        Me.Lbl_nm0045.Size = New System.Drawing.Size(43, 15)
        Me.Lbl_nm0045.TabIndex = 8
        Me.Lbl_nm0045.Text = "  L = "
        '
        'Lbl_gm0062
        '
        Me.Lbl_gm0062.AutoSize = True
        Me.Lbl_gm0062.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_gm0062.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0062.Name = "Lbl_gm0062"
        Me.Lbl_gm0062.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm0062.TabIndex = 6
        Me.Lbl_gm0062.Text = "≦"
        '
        'Lbl_gm0021
        '
        Me.Lbl_gm0021.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0021.Location = New System.Drawing.Point(168, 4)
        Me.Lbl_gm0021.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0021.Name = "Lbl_gm0021"
        Me.Lbl_gm0021.Size = New System.Drawing.Size(381, 57)
        Me.Lbl_gm0021.TabIndex = 4
        Me.Lbl_gm0021.Text = "Label43"
        Me.Lbl_gm0021.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm0002
        '
        Me.Pnl_gm0002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0002.Controls.Add(Me.Btn_gm011)
        Me.Pnl_gm0002.Controls.Add(Me.Btn_gm010)
        Me.Pnl_gm0002.Controls.Add(Me.Btn_gm009)
        Me.Pnl_gm0002.Controls.Add(Me.Btn_gm008)
        Me.Pnl_gm0002.Controls.Add(Me.Cmb_gm002)
        Me.Pnl_gm0002.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm0002.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0002.Name = "Pnl_gm0002"
        Me.Pnl_gm0002.Size = New System.Drawing.Size(165, 57)
        Me.Pnl_gm0002.TabIndex = 0
        '
        'Btn_gm011
        '
        Me.Btn_gm011.Location = New System.Drawing.Point(122, 25)
        Me.Btn_gm011.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm011.Name = "Btn_gm011"
        Me.Btn_gm011.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm011.TabIndex = 8
        Me.Btn_gm011.Text = ">>"
        Me.Btn_gm011.UseVisualStyleBackColor = True
        '
        'Btn_gm010
        '
        Me.Btn_gm010.Location = New System.Drawing.Point(81, 25)
        Me.Btn_gm010.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm010.Name = "Btn_gm010"
        Me.Btn_gm010.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm010.TabIndex = 7
        Me.Btn_gm010.Text = ">"
        Me.Btn_gm010.UseVisualStyleBackColor = True
        '
        'Btn_gm009
        '
        Me.Btn_gm009.Location = New System.Drawing.Point(40, 25)
        Me.Btn_gm009.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm009.Name = "Btn_gm009"
        Me.Btn_gm009.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm009.TabIndex = 6
        Me.Btn_gm009.Text = "<"
        Me.Btn_gm009.UseVisualStyleBackColor = True
        '
        'Btn_gm008
        '
        Me.Btn_gm008.Location = New System.Drawing.Point(-1, 25)
        Me.Btn_gm008.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm008.Name = "Btn_gm008"
        Me.Btn_gm008.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm008.TabIndex = 5
        Me.Btn_gm008.Text = "<<"
        Me.Btn_gm008.UseVisualStyleBackColor = True
        '
        'Cmb_gm002
        '
        Me.Cmb_gm002.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm002.FormattingEnabled = True
        Me.Cmb_gm002.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm002.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm002.Name = "Cmb_gm002"
        Me.Cmb_gm002.Size = New System.Drawing.Size(164, 23)
        Me.Cmb_gm002.TabIndex = 1
        '
        'Tab_P013
        '
        Me.Tab_P013.Controls.Add(Me.Panel86)
        Me.Tab_P013.Controls.Add(Me.Panel16)
        Me.Tab_P013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_P013.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P013.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P013.Name = "Tab_P013"
        Me.Tab_P013.Size = New System.Drawing.Size(797, 314)
        Me.Tab_P013.TabIndex = 3
        Me.Tab_P013.Text = "負の周面摩擦"
        Me.Tab_P013.UseVisualStyleBackColor = True
        '
        'Panel86
        '
        Me.Panel86.Controls.Add(Me.Lbl_gmKnt0003)
        Me.Panel86.Location = New System.Drawing.Point(122, 275)
        Me.Panel86.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel86.Name = "Panel86"
        Me.Panel86.Size = New System.Drawing.Size(272, 29)
        Me.Panel86.TabIndex = 8
        Me.Panel86.Visible = False
        '
        'Lbl_gmKnt0003
        '
        Me.Lbl_gmKnt0003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt0003.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gmKnt0003.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_gmKnt0003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gmKnt0003.Name = "Lbl_gmKnt0003"
        Me.Lbl_gmKnt0003.Size = New System.Drawing.Size(62, 20)
        Me.Lbl_gmKnt0003.TabIndex = 6
        Me.Lbl_gmKnt0003.Text = "14/14"
        Me.Lbl_gmKnt0003.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.Panel12)
        Me.Panel16.Controls.Add(Me.Panel17)
        Me.Panel16.Controls.Add(Me.Lbl_gm0025)
        Me.Panel16.Controls.Add(Me.Pnl_gm0003)
        Me.Panel16.Location = New System.Drawing.Point(122, 8)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(553, 249)
        Me.Panel16.TabIndex = 5
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Lbl_nm0054)
        Me.Panel12.Controls.Add(Me.Lbl_nm0053)
        Me.Panel12.Controls.Add(Me.Lbl_nm0055)
        Me.Panel12.Controls.Add(Me.Lbl_gm0030)
        Me.Panel12.Controls.Add(Me.Lbl_gm0031)
        Me.Panel12.Controls.Add(Me.Lbl_gm0029)
        Me.Panel12.Location = New System.Drawing.Point(4, 150)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(545, 91)
        Me.Panel12.TabIndex = 12
        '
        'Lbl_nm0054
        '
        Me.Lbl_nm0054.AutoSize = True
        Me.Lbl_nm0054.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm0054.Location = New System.Drawing.Point(208, 42)
        Me.Lbl_nm0054.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0054.Name = "Lbl_nm0054"
        Me.Lbl_nm0054.Size = New System.Drawing.Size(17, 9)
        Me.Lbl_nm0054.TabIndex = 10
        Me.Lbl_nm0054.Text = "σf"
        '
        'Lbl_nm0053
        '
        Me.Lbl_nm0053.AutoSize = True
        Me.Lbl_nm0053.Location = New System.Drawing.Point(196, 35)
        Me.Lbl_nm0053.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0053.Name = "Lbl_nm0053"
        Me.Lbl_nm0053.Size = New System.Drawing.Size(215, 15)
        Me.Lbl_nm0053.TabIndex = 9
        Me.Lbl_nm0053.Text = "γ   ・σf・Ae - Rnf,max ="
        '
        'Lbl_nm0055
        '
        Me.Lbl_nm0055.AutoSize = True
        Me.Lbl_nm0055.Location = New System.Drawing.Point(477, 36)
        Me.Lbl_nm0055.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0055.Name = "Lbl_nm0055"
        Me.Lbl_nm0055.Size = New System.Drawing.Size(39, 15)
        Me.Lbl_nm0055.TabIndex = 8
        Me.Lbl_nm0055.Text = "(kN)"
        '
        'Lbl_gm0030
        '
        Me.Lbl_gm0030.AutoSize = True
        Me.Lbl_gm0030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0030.Location = New System.Drawing.Point(384, 35)
        Me.Lbl_gm0030.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0030.Name = "Lbl_gm0030"
        Me.Lbl_gm0030.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_gm0030.TabIndex = 7
        Me.Lbl_gm0030.Text = "****.***"
        '
        'Lbl_gm0031
        '
        Me.Lbl_gm0031.AutoSize = True
        Me.Lbl_gm0031.Location = New System.Drawing.Point(164, 36)
        Me.Lbl_gm0031.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0031.Name = "Lbl_gm0031"
        Me.Lbl_gm0031.Size = New System.Drawing.Size(23, 15)
        Me.Lbl_gm0031.TabIndex = 6
        Me.Lbl_gm0031.Text = "≦"
        '
        'Lbl_gm0029
        '
        Me.Lbl_gm0029.AutoSize = True
        Me.Lbl_gm0029.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0029.Location = New System.Drawing.Point(33, 36)
        Me.Lbl_gm0029.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0029.Name = "Lbl_gm0029"
        Me.Lbl_gm0029.Size = New System.Drawing.Size(111, 15)
        Me.Lbl_gm0029.TabIndex = 5
        Me.Lbl_gm0029.Text = "Ru = ****.***"
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Lbl_nm0051)
        Me.Panel17.Controls.Add(Me.Lbl_nm0050)
        Me.Panel17.Controls.Add(Me.Lbl_nm0052)
        Me.Panel17.Controls.Add(Me.Lbl_gm0027)
        Me.Panel17.Controls.Add(Me.Lbl_gm0028)
        Me.Panel17.Controls.Add(Me.Lbl_gm0026)
        Me.Panel17.Location = New System.Drawing.Point(4, 60)
        Me.Panel17.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(545, 91)
        Me.Panel17.TabIndex = 11
        '
        'Lbl_nm0051
        '
        Me.Lbl_nm0051.AutoSize = True
        Me.Lbl_nm0051.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm0051.Location = New System.Drawing.Point(208, 42)
        Me.Lbl_nm0051.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0051.Name = "Lbl_nm0051"
        Me.Lbl_nm0051.Size = New System.Drawing.Size(15, 9)
        Me.Lbl_nm0051.TabIndex = 10
        Me.Lbl_nm0051.Text = "Rp"
        '
        'Lbl_nm0050
        '
        Me.Lbl_nm0050.AutoSize = True
        Me.Lbl_nm0050.Location = New System.Drawing.Point(196, 35)
        Me.Lbl_nm0050.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0050.Name = "Lbl_nm0050"
        Me.Lbl_nm0050.Size = New System.Drawing.Size(215, 15)
        Me.Lbl_nm0050.TabIndex = 9
        Me.Lbl_nm0050.Text = "γ   ・Rp - Rnf,max      ="
        '
        'Lbl_nm0052
        '
        Me.Lbl_nm0052.AutoSize = True
        Me.Lbl_nm0052.Location = New System.Drawing.Point(477, 36)
        Me.Lbl_nm0052.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0052.Name = "Lbl_nm0052"
        Me.Lbl_nm0052.Size = New System.Drawing.Size(39, 15)
        Me.Lbl_nm0052.TabIndex = 8
        Me.Lbl_nm0052.Text = "(kN)"
        '
        'Lbl_gm0027
        '
        Me.Lbl_gm0027.AutoSize = True
        Me.Lbl_gm0027.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0027.Location = New System.Drawing.Point(384, 35)
        Me.Lbl_gm0027.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0027.Name = "Lbl_gm0027"
        Me.Lbl_gm0027.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_gm0027.TabIndex = 7
        Me.Lbl_gm0027.Text = "****.***"
        '
        'Lbl_gm0028
        '
        Me.Lbl_gm0028.AutoSize = True
        Me.Lbl_gm0028.Location = New System.Drawing.Point(164, 36)
        Me.Lbl_gm0028.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0028.Name = "Lbl_gm0028"
        Me.Lbl_gm0028.Size = New System.Drawing.Size(23, 15)
        Me.Lbl_gm0028.TabIndex = 6
        Me.Lbl_gm0028.Text = "≦"
        '
        'Lbl_gm0026
        '
        Me.Lbl_gm0026.AutoSize = True
        Me.Lbl_gm0026.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0026.Location = New System.Drawing.Point(33, 36)
        Me.Lbl_gm0026.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0026.Name = "Lbl_gm0026"
        Me.Lbl_gm0026.Size = New System.Drawing.Size(111, 15)
        Me.Lbl_gm0026.TabIndex = 5
        Me.Lbl_gm0026.Text = "Ru = ****.***"
        '
        'Lbl_gm0025
        '
        Me.Lbl_gm0025.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0025.Location = New System.Drawing.Point(168, 4)
        Me.Lbl_gm0025.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0025.Name = "Lbl_gm0025"
        Me.Lbl_gm0025.Size = New System.Drawing.Size(381, 57)
        Me.Lbl_gm0025.TabIndex = 4
        Me.Lbl_gm0025.Text = "Label58"
        Me.Lbl_gm0025.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm0003
        '
        Me.Pnl_gm0003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0003.Controls.Add(Me.Btn_gm015)
        Me.Pnl_gm0003.Controls.Add(Me.Btn_gm014)
        Me.Pnl_gm0003.Controls.Add(Me.Btn_gm013)
        Me.Pnl_gm0003.Controls.Add(Me.Btn_gm012)
        Me.Pnl_gm0003.Controls.Add(Me.Cmb_gm003)
        Me.Pnl_gm0003.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm0003.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0003.Name = "Pnl_gm0003"
        Me.Pnl_gm0003.Size = New System.Drawing.Size(165, 57)
        Me.Pnl_gm0003.TabIndex = 0
        '
        'Btn_gm015
        '
        Me.Btn_gm015.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm015.Location = New System.Drawing.Point(122, 25)
        Me.Btn_gm015.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm015.Name = "Btn_gm015"
        Me.Btn_gm015.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm015.TabIndex = 8
        Me.Btn_gm015.Text = ">>"
        Me.Btn_gm015.UseVisualStyleBackColor = True
        '
        'Btn_gm014
        '
        Me.Btn_gm014.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm014.Location = New System.Drawing.Point(81, 25)
        Me.Btn_gm014.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm014.Name = "Btn_gm014"
        Me.Btn_gm014.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm014.TabIndex = 7
        Me.Btn_gm014.Text = ">"
        Me.Btn_gm014.UseVisualStyleBackColor = True
        '
        'Btn_gm013
        '
        Me.Btn_gm013.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm013.Location = New System.Drawing.Point(40, 25)
        Me.Btn_gm013.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm013.Name = "Btn_gm013"
        Me.Btn_gm013.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm013.TabIndex = 6
        Me.Btn_gm013.Text = "<"
        Me.Btn_gm013.UseVisualStyleBackColor = True
        '
        'Btn_gm012
        '
        Me.Btn_gm012.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm012.Location = New System.Drawing.Point(-1, 25)
        Me.Btn_gm012.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm012.Name = "Btn_gm012"
        Me.Btn_gm012.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm012.TabIndex = 5
        Me.Btn_gm012.Text = "<<"
        Me.Btn_gm012.UseVisualStyleBackColor = True
        '
        'Cmb_gm003
        '
        Me.Cmb_gm003.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm003.FormattingEnabled = True
        Me.Cmb_gm003.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm003.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm003.Name = "Cmb_gm003"
        Me.Cmb_gm003.Size = New System.Drawing.Size(164, 23)
        Me.Cmb_gm003.TabIndex = 1
        '
        'Tab_P014
        '
        Me.Tab_P014.Controls.Add(Me.Panel49)
        Me.Tab_P014.Controls.Add(Me.Panel21)
        Me.Tab_P014.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P014.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P014.Name = "Tab_P014"
        Me.Tab_P014.Size = New System.Drawing.Size(797, 314)
        Me.Tab_P014.TabIndex = 4
        Me.Tab_P014.Text = "コンクリート被覆"
        Me.Tab_P014.UseVisualStyleBackColor = True
        '
        'Panel49
        '
        Me.Panel49.Controls.Add(Me.Btn_gm039)
        Me.Panel49.Controls.Add(Me.Btn_gm038)
        Me.Panel49.Controls.Add(Me.Btn_gm037)
        Me.Panel49.Controls.Add(Me.Btn_gm036)
        Me.Panel49.Controls.Add(Me.Lbl_gmKnt0004)
        Me.Panel49.Location = New System.Drawing.Point(122, 275)
        Me.Panel49.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(272, 30)
        Me.Panel49.TabIndex = 7
        '
        'Btn_gm039
        '
        Me.Btn_gm039.Location = New System.Drawing.Point(191, -1)
        Me.Btn_gm039.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm039.Name = "Btn_gm039"
        Me.Btn_gm039.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm039.TabIndex = 12
        Me.Btn_gm039.Text = ">>"
        Me.Btn_gm039.UseVisualStyleBackColor = True
        '
        'Btn_gm038
        '
        Me.Btn_gm038.Location = New System.Drawing.Point(150, -1)
        Me.Btn_gm038.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm038.Name = "Btn_gm038"
        Me.Btn_gm038.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm038.TabIndex = 11
        Me.Btn_gm038.Text = ">"
        Me.Btn_gm038.UseVisualStyleBackColor = True
        '
        'Btn_gm037
        '
        Me.Btn_gm037.Location = New System.Drawing.Point(109, -1)
        Me.Btn_gm037.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm037.Name = "Btn_gm037"
        Me.Btn_gm037.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm037.TabIndex = 10
        Me.Btn_gm037.Text = "<"
        Me.Btn_gm037.UseVisualStyleBackColor = True
        '
        'Btn_gm036
        '
        Me.Btn_gm036.Location = New System.Drawing.Point(68, -1)
        Me.Btn_gm036.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm036.Name = "Btn_gm036"
        Me.Btn_gm036.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm036.TabIndex = 9
        Me.Btn_gm036.Text = "<<"
        Me.Btn_gm036.UseVisualStyleBackColor = True
        '
        'Lbl_gmKnt0004
        '
        Me.Lbl_gmKnt0004.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt0004.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_gmKnt0004.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gmKnt0004.Name = "Lbl_gmKnt0004"
        Me.Lbl_gmKnt0004.Size = New System.Drawing.Size(62, 20)
        Me.Lbl_gmKnt0004.TabIndex = 6
        Me.Lbl_gmKnt0004.Text = "14/14"
        Me.Lbl_gmKnt0004.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.Pnl_hk0002)
        Me.Panel21.Controls.Add(Me.Pnl_hk0001)
        Me.Panel21.Controls.Add(Me.Pnl_hk0000)
        Me.Panel21.Controls.Add(Me.Panel25)
        Me.Panel21.Controls.Add(Me.Lbl_gm0032)
        Me.Panel21.Controls.Add(Me.Pnl_gm0004)
        Me.Panel21.Location = New System.Drawing.Point(122, 8)
        Me.Panel21.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(679, 259)
        Me.Panel21.TabIndex = 5
        '
        'Pnl_hk0002
        '
        Me.Pnl_hk0002.Controls.Add(Me.Label54)
        Me.Pnl_hk0002.Controls.Add(Me.Panel20)
        Me.Pnl_hk0002.Controls.Add(Me.Label68)
        Me.Pnl_hk0002.Controls.Add(Me.Panel22)
        Me.Pnl_hk0002.Controls.Add(Me.Label97)
        Me.Pnl_hk0002.Location = New System.Drawing.Point(4, 150)
        Me.Pnl_hk0002.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_hk0002.Name = "Pnl_hk0002"
        Me.Pnl_hk0002.Size = New System.Drawing.Size(596, 91)
        Me.Pnl_hk0002.TabIndex = 8
        '
        'Label54
        '
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label54.Location = New System.Drawing.Point(0, 0)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(165, 91)
        Me.Label54.TabIndex = 12
        Me.Label54.Text = "スタッド"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label98)
        Me.Panel20.Controls.Add(Me.Lbl_gm0049)
        Me.Panel20.Controls.Add(Me.Lbl_gm0050)
        Me.Panel20.Controls.Add(Me.Lbl_gm0048)
        Me.Panel20.Location = New System.Drawing.Point(252, 45)
        Me.Panel20.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(293, 46)
        Me.Panel20.TabIndex = 14
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(247, 14)
        Me.Label98.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(32, 15)
        Me.Label98.TabIndex = 8
        Me.Label98.Text = "(本)"
        '
        'Lbl_gm0049
        '
        Me.Lbl_gm0049.AutoSize = True
        Me.Lbl_gm0049.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0049.Location = New System.Drawing.Point(131, 14)
        Me.Lbl_gm0049.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0049.Name = "Lbl_gm0049"
        Me.Lbl_gm0049.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0049.TabIndex = 7
        Me.Lbl_gm0049.Text = "***.***"
        '
        'Lbl_gm0050
        '
        Me.Lbl_gm0050.AutoSize = True
        Me.Lbl_gm0050.Location = New System.Drawing.Point(92, 14)
        Me.Lbl_gm0050.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0050.Name = "Lbl_gm0050"
        Me.Lbl_gm0050.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm0050.TabIndex = 6
        Me.Lbl_gm0050.Text = "≦"
        '
        'Lbl_gm0048
        '
        Me.Lbl_gm0048.AutoSize = True
        Me.Lbl_gm0048.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0048.Location = New System.Drawing.Point(20, 14)
        Me.Lbl_gm0048.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0048.Name = "Lbl_gm0048"
        Me.Lbl_gm0048.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0048.TabIndex = 5
        Me.Lbl_gm0048.Text = "***.***"
        '
        'Label68
        '
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label68.Location = New System.Drawing.Point(164, 0)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(89, 46)
        Me.Label68.TabIndex = 9
        Me.Label68.Text = "上部"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel22
        '
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.Label61)
        Me.Panel22.Controls.Add(Me.Lbl_gm0046)
        Me.Panel22.Controls.Add(Me.Lbl_gm0047)
        Me.Panel22.Controls.Add(Me.Lbl_gm0045)
        Me.Panel22.Location = New System.Drawing.Point(252, 0)
        Me.Panel22.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(293, 46)
        Me.Panel22.TabIndex = 11
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(247, 14)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(32, 15)
        Me.Label61.TabIndex = 8
        Me.Label61.Text = "(本)"
        '
        'Lbl_gm0046
        '
        Me.Lbl_gm0046.AutoSize = True
        Me.Lbl_gm0046.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0046.Location = New System.Drawing.Point(131, 14)
        Me.Lbl_gm0046.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0046.Name = "Lbl_gm0046"
        Me.Lbl_gm0046.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0046.TabIndex = 7
        Me.Lbl_gm0046.Text = "***.***"
        '
        'Lbl_gm0047
        '
        Me.Lbl_gm0047.AutoSize = True
        Me.Lbl_gm0047.Location = New System.Drawing.Point(92, 14)
        Me.Lbl_gm0047.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0047.Name = "Lbl_gm0047"
        Me.Lbl_gm0047.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm0047.TabIndex = 6
        Me.Lbl_gm0047.Text = "≦"
        '
        'Lbl_gm0045
        '
        Me.Lbl_gm0045.AutoSize = True
        Me.Lbl_gm0045.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0045.Location = New System.Drawing.Point(20, 14)
        Me.Lbl_gm0045.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0045.Name = "Lbl_gm0045"
        Me.Lbl_gm0045.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0045.TabIndex = 5
        Me.Lbl_gm0045.Text = "***.***"
        '
        'Label97
        '
        Me.Label97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label97.Location = New System.Drawing.Point(164, 45)
        Me.Label97.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(89, 46)
        Me.Label97.TabIndex = 13
        Me.Label97.Text = "下部"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_hk0001
        '
        Me.Pnl_hk0001.Controls.Add(Me.Panel31)
        Me.Pnl_hk0001.Controls.Add(Me.Label115)
        Me.Pnl_hk0001.Controls.Add(Me.Lbl_gm0053)
        Me.Pnl_hk0001.Controls.Add(Me.Lbl_gm0052)
        Me.Pnl_hk0001.Controls.Add(Me.Label103)
        Me.Pnl_hk0001.Controls.Add(Me.Panel30)
        Me.Pnl_hk0001.Location = New System.Drawing.Point(608, 36)
        Me.Pnl_hk0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_hk0001.Name = "Pnl_hk0001"
        Me.Pnl_hk0001.Size = New System.Drawing.Size(632, 91)
        Me.Pnl_hk0001.TabIndex = 7
        '
        'Panel31
        '
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.Lbl_gm0043)
        Me.Panel31.Controls.Add(Me.Lbl_gm0044)
        Me.Panel31.Controls.Add(Me.Lbl_gm0042)
        Me.Panel31.Location = New System.Drawing.Point(252, 45)
        Me.Panel31.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(293, 46)
        Me.Panel31.TabIndex = 13
        '
        'Lbl_gm0043
        '
        Me.Lbl_gm0043.AutoSize = True
        Me.Lbl_gm0043.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0043.Location = New System.Drawing.Point(131, 15)
        Me.Lbl_gm0043.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0043.Name = "Lbl_gm0043"
        Me.Lbl_gm0043.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0043.TabIndex = 7
        Me.Lbl_gm0043.Text = "***.***"
        '
        'Lbl_gm0044
        '
        Me.Lbl_gm0044.AutoSize = True
        Me.Lbl_gm0044.Location = New System.Drawing.Point(92, 15)
        Me.Lbl_gm0044.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0044.Name = "Lbl_gm0044"
        Me.Lbl_gm0044.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm0044.TabIndex = 6
        Me.Lbl_gm0044.Text = "≦"
        '
        'Lbl_gm0042
        '
        Me.Lbl_gm0042.AutoSize = True
        Me.Lbl_gm0042.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0042.Location = New System.Drawing.Point(20, 15)
        Me.Lbl_gm0042.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0042.Name = "Lbl_gm0042"
        Me.Lbl_gm0042.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0042.TabIndex = 5
        Me.Lbl_gm0042.Text = "***.***"
        '
        'Label115
        '
        Me.Label115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label115.Location = New System.Drawing.Point(164, 45)
        Me.Label115.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(89, 46)
        Me.Label115.TabIndex = 12
        Me.Label115.Text = "曲げ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ひび割れ"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm0053
        '
        Me.Lbl_gm0053.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0053.Location = New System.Drawing.Point(0, 45)
        Me.Lbl_gm0053.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0053.Name = "Lbl_gm0053"
        Me.Lbl_gm0053.Size = New System.Drawing.Size(165, 46)
        Me.Lbl_gm0053.TabIndex = 11
        Me.Lbl_gm0053.Text = "使用限界"
        Me.Lbl_gm0053.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm0052
        '
        Me.Lbl_gm0052.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0052.Location = New System.Drawing.Point(0, 0)
        Me.Lbl_gm0052.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0052.Name = "Lbl_gm0052"
        Me.Lbl_gm0052.Size = New System.Drawing.Size(165, 46)
        Me.Lbl_gm0052.TabIndex = 5
        Me.Lbl_gm0052.Text = "終局限界"
        Me.Lbl_gm0052.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label103
        '
        Me.Label103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label103.Location = New System.Drawing.Point(164, 0)
        Me.Label103.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(89, 46)
        Me.Label103.TabIndex = 8
        Me.Label103.Text = "曲げ"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel30
        '
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel30.Controls.Add(Me.Lbl_gm0040)
        Me.Panel30.Controls.Add(Me.Lbl_gm0041)
        Me.Panel30.Controls.Add(Me.Lbl_gm0039)
        Me.Panel30.Location = New System.Drawing.Point(252, 0)
        Me.Panel30.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(293, 46)
        Me.Panel30.TabIndex = 10
        '
        'Lbl_gm0040
        '
        Me.Lbl_gm0040.AutoSize = True
        Me.Lbl_gm0040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0040.Location = New System.Drawing.Point(131, 15)
        Me.Lbl_gm0040.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0040.Name = "Lbl_gm0040"
        Me.Lbl_gm0040.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0040.TabIndex = 7
        Me.Lbl_gm0040.Text = "***.***"
        '
        'Lbl_gm0041
        '
        Me.Lbl_gm0041.AutoSize = True
        Me.Lbl_gm0041.Location = New System.Drawing.Point(92, 15)
        Me.Lbl_gm0041.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0041.Name = "Lbl_gm0041"
        Me.Lbl_gm0041.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm0041.TabIndex = 6
        Me.Lbl_gm0041.Text = "≦"
        '
        'Lbl_gm0039
        '
        Me.Lbl_gm0039.AutoSize = True
        Me.Lbl_gm0039.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0039.Location = New System.Drawing.Point(20, 15)
        Me.Lbl_gm0039.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0039.Name = "Lbl_gm0039"
        Me.Lbl_gm0039.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0039.TabIndex = 5
        Me.Lbl_gm0039.Text = "***.***"
        '
        'Pnl_hk0000
        '
        Me.Pnl_hk0000.Controls.Add(Me.Label72)
        Me.Pnl_hk0000.Controls.Add(Me.Lbl_gm0051)
        Me.Pnl_hk0000.Controls.Add(Me.Panel23)
        Me.Pnl_hk0000.Location = New System.Drawing.Point(4, 60)
        Me.Pnl_hk0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_hk0000.Name = "Pnl_hk0000"
        Me.Pnl_hk0000.Size = New System.Drawing.Size(596, 91)
        Me.Pnl_hk0000.TabIndex = 6
        '
        'Label72
        '
        Me.Label72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label72.Location = New System.Drawing.Point(0, 0)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(165, 91)
        Me.Label72.TabIndex = 5
        Me.Label72.Text = "応力度"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm0051
        '
        Me.Lbl_gm0051.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0051.Location = New System.Drawing.Point(164, 0)
        Me.Lbl_gm0051.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0051.Name = "Lbl_gm0051"
        Me.Lbl_gm0051.Size = New System.Drawing.Size(89, 91)
        Me.Lbl_gm0051.TabIndex = 8
        Me.Lbl_gm0051.Text = "圧縮"
        Me.Lbl_gm0051.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel23
        '
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.Pnl_hk0004)
        Me.Panel23.Controls.Add(Me.Pnl_hk0003)
        Me.Panel23.Location = New System.Drawing.Point(252, 0)
        Me.Panel23.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(293, 91)
        Me.Panel23.TabIndex = 10
    End Sub

End Class
