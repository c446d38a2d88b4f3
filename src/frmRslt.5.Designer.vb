Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    ' Windows フォーム デザイナーを使用して変更できます。  
    ' コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Me.Pnl_gm1011.Controls.Add(Me.Panel161)
        Me.Pnl_gm1011.Controls.Add(Me.Panel168)
        Me.Pnl_gm1011.Controls.Add(Me.Label17)
        Me.Pnl_gm1011.Location = New System.Drawing.Point(60, 95)
        Me.Pnl_gm1011.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm1011.Name = "Pnl_gm1011"
        Me.Pnl_gm1011.Size = New System.Drawing.Size(415, 52)
        Me.Pnl_gm1011.TabIndex = 13
        Me.Panel161.Controls.Add(Me.Lbl_gm1064)
        Me.Panel161.Controls.Add(Me.Lbl_nm1048)
        Me.Panel161.Controls.Add(Me.Lbl_gm1063)
        Me.Panel161.Controls.Add(Me.Lbl_gm1065)
        Me.Panel161.Location = New System.Drawing.Point(107, 4)
        Me.Panel161.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel161.Name = "Panel161"
        Me.Panel161.Size = New System.Drawing.Size(285, 22)
        Me.Panel161.TabIndex = 14
        Me.Lbl_gm1064.AutoSize = True
        Me.Lbl_gm1064.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm1064.Location = New System.Drawing.Point(181, 4)
        Me.Lbl_gm1064.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1064.Name = "Lbl_gm1064"
        Me.Lbl_gm1064.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm1064.TabIndex = 7
        Me.Lbl_gm1064.Text = "***.***"
        Me.Lbl_nm1048.AutoSize = True
        Me.Lbl_nm1048.Location = New System.Drawing.Point(247, 4)
        Me.Lbl_nm1048.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1048.Name = "Lbl_nm1048"
        Me.Lbl_nm1048.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm1048.TabIndex = 9
        Me.Lbl_nm1048.Text = "(m)"
        Me.Lbl_gm1063.AutoSize = True
        Me.Lbl_gm1063.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm1063.Location = New System.Drawing.Point(71, 4)
        Me.Lbl_gm1063.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1063.Name = "Lbl_gm1063"
        Me.Lbl_gm1063.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm1063.TabIndex = 5
        Me.Lbl_gm1063.Text = "***.***"
        Me.Lbl_gm1065.AutoSize = True
        Me.Lbl_gm1065.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_gm1065.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1065.Name = "Lbl_gm1065"
        Me.Lbl_gm1065.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm1065.TabIndex = 6
        Me.Lbl_gm1065.Text = "≦"
        Me.Panel168.Controls.Add(Me.Lbl_gm1067)
        Me.Panel168.Controls.Add(Me.Lbl_gm1066)
        Me.Panel168.Controls.Add(Me.Lbl_nm1047)
        Me.Panel168.Controls.Add(Me.Lbl_gm1068)
        Me.Panel168.Location = New System.Drawing.Point(107, 26)
        Me.Panel168.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel168.Name = "Panel168"
        Me.Panel168.Size = New System.Drawing.Size(285, 22)
        Me.Panel168.TabIndex = 15
        Me.Lbl_gm1067.AutoSize = True
        Me.Lbl_gm1067.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm1067.Location = New System.Drawing.Point(181, 4)
        Me.Lbl_gm1067.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1067.Name = "Lbl_gm1067"
        Me.Lbl_gm1067.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm1067.TabIndex = 7
        Me.Lbl_gm1067.Text = "***.***"
        Me.Lbl_gm1066.AutoSize = True
        Me.Lbl_gm1066.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm1066.Location = New System.Drawing.Point(71, 4)
        Me.Lbl_gm1066.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1066.Name = "Lbl_gm1066"
        Me.Lbl_gm1066.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm1066.TabIndex = 5
        Me.Lbl_gm1066.Text = "***.***"
        Me.Lbl_nm1047.AutoSize = True
        Me.Lbl_nm1047.Location = New System.Drawing.Point(0, 4)
        Me.Lbl_nm1047.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1047.Name = "Lbl_nm1047"
        Me.Lbl_nm1047.Size = New System.Drawing.Size(43, 15)
        Me.Lbl_nm1047.TabIndex = 8
        Me.Lbl_nm1047.Text = "  L = "
        Me.Lbl_gm1068.AutoSize = True
        Me.Lbl_gm1068.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_gm1068.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1068.Name = "Lbl_gm1068"
        Me.Lbl_gm1068.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm1068.TabIndex = 6
        Me.Lbl_gm1068.Text = "≦"
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(19, 18)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(67, 15)
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "継手位置"
        Me.Pnl_gm1010.Controls.Add(Me.Label16)
        Me.Pnl_gm1010.Controls.Add(Me.Panel75)
        Me.Pnl_gm1010.Controls.Add(Me.Panel124)
        Me.Pnl_gm1010.Location = New System.Drawing.Point(60, 35)
        Me.Pnl_gm1010.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm1010.Name = "Pnl_gm1010"
        Me.Pnl_gm1010.Size = New System.Drawing.Size(415, 52)
        Me.Pnl_gm1010.TabIndex = 9
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(19, 18)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 15)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "根入れ長"
        Me.Panel75.Controls.Add(Me.Lbl_gm1023)
        Me.Panel75.Controls.Add(Me.Lbl_nm1046)
        Me.Panel75.Controls.Add(Me.Lbl_gm1022)
        Me.Panel75.Controls.Add(Me.Lbl_gm1024)
        Me.Panel75.Location = New System.Drawing.Point(107, 4)
        Me.Panel75.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel75.Name = "Panel75"
        Me.Panel75.Size = New System.Drawing.Size(285, 22)
        Me.Panel75.TabIndex = 10
        Me.Lbl_gm1023.AutoSize = True
        Me.Lbl_gm1023.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm1023.Location = New System.Drawing.Point(181, 4)
        Me.Lbl_gm1023.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1023.Name = "Lbl_gm1023"
        Me.Lbl_gm1023.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm1023.TabIndex = 7
        Me.Lbl_gm1023.Text = "***.***"
        Me.Lbl_nm1046.AutoSize = True
        Me.Lbl_nm1046.Location = New System.Drawing.Point(247, 4)
        Me.Lbl_nm1046.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1046.Name = "Lbl_nm1046"
        Me.Lbl_nm1046.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm1046.TabIndex = 9
        Me.Lbl_nm1046.Text = "(m)"
        Me.Lbl_gm1022.AutoSize = True
        Me.Lbl_gm1022.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm1022.Location = New System.Drawing.Point(71, 4)
        Me.Lbl_gm1022.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1022.Name = "Lbl_gm1022"
        Me.Lbl_gm1022.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm1022.TabIndex = 5
        Me.Lbl_gm1022.Text = "***.***"
        Me.Lbl_gm1024.AutoSize = True
        Me.Lbl_gm1024.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_gm1024.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1024.Name = "Lbl_gm1024"
        Me.Lbl_gm1024.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm1024.TabIndex = 6
        Me.Lbl_gm1024.Text = "≦"
        Me.Panel124.Controls.Add(Me.Lbl_gm1061)
        Me.Panel124.Controls.Add(Me.Lbl_gm1060)
        Me.Panel124.Controls.Add(Me.Lbl_nm1045)
        Me.Panel124.Controls.Add(Me.Lbl_gm1062)
        Me.Panel124.Location = New System.Drawing.Point(107, 26)
        Me.Panel124.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel124.Name = "Panel124"
        Me.Panel124.Size = New System.Drawing.Size(285, 22)
        Me.Panel124.TabIndex = 12
        Me.Lbl_gm1061.AutoSize = True
        Me.Lbl_gm1061.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm1061.Location = New System.Drawing.Point(181, 4)
        Me.Lbl_gm1061.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1061.Name = "Lbl_gm1061"
        Me.Lbl_gm1061.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm1061.TabIndex = 7
        Me.Lbl_gm1061.Text = "***.***"
        Me.Lbl_gm1060.AutoSize = True
        Me.Lbl_gm1060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm1060.Location = New System.Drawing.Point(71, 4)
        Me.Lbl_gm1060.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1060.Name = "Lbl_gm1060"
        Me.Lbl_gm1060.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm1060.TabIndex = 5
        Me.Lbl_gm1060.Text = "***.***"
        Me.Lbl_nm1045.AutoSize = True
        Me.Lbl_nm1045.Location = New System.Drawing.Point(0, 4)
        Me.Lbl_nm1045.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1045.Name = "Lbl_nm1045"
        Me.Lbl_nm1045.Size = New System.Drawing.Size(43, 15)
        Me.Lbl_nm1045.TabIndex = 8
        Me.Lbl_nm1045.Text = "  L = "
        Me.Lbl_gm1062.AutoSize = True
        Me.Lbl_gm1062.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_gm1062.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1062.Name = "Lbl_gm1062"
        Me.Lbl_gm1062.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm1062.TabIndex = 6
        Me.Lbl_gm1062.Text = "≦"
        Me.Lbl_gm1021.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm1021.Location = New System.Drawing.Point(168, 4)
        Me.Lbl_gm1021.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1021.Name = "Lbl_gm1021"
        Me.Lbl_gm1021.Size = New System.Drawing.Size(381, 57)
        Me.Lbl_gm1021.TabIndex = 4
        Me.Lbl_gm1021.Text = "Label43"
        Me.Lbl_gm1021.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Pnl_gm1002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm1002.Controls.Add(Me.Btn_gm111)
        Me.Pnl_gm1002.Controls.Add(Me.Btn_gm110)
        Me.Pnl_gm1002.Controls.Add(Me.Btn_gm109)
        Me.Pnl_gm1002.Controls.Add(Me.Btn_gm108)
        Me.Pnl_gm1002.Controls.Add(Me.Cmb_gm102)
        Me.Pnl_gm1002.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm1002.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm1002.Name = "Pnl_gm1002"
        Me.Pnl_gm1002.Size = New System.Drawing.Size(165, 57)
        Me.Pnl_gm1002.TabIndex = 0
        Me.Btn_gm111.Location = New System.Drawing.Point(122, 25)
        Me.Btn_gm111.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm111.Name = "Btn_gm111"
        Me.Btn_gm111.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm111.TabIndex = 8
        Me.Btn_gm111.Text = ">>"
        Me.Btn_gm111.UseVisualStyleBackColor = True
        Me.Btn_gm110.Location = New System.Drawing.Point(81, 25)
        Me.Btn_gm110.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm110.Name = "Btn_gm110"
        Me.Btn_gm110.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm110.TabIndex = 7
        Me.Btn_gm110.Text = ">"
        Me.Btn_gm110.UseVisualStyleBackColor = True
        Me.Btn_gm109.Location = New System.Drawing.Point(40, 25)
        Me.Btn_gm109.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm109.Name = "Btn_gm109"
        Me.Btn_gm109.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm109.TabIndex = 6
        Me.Btn_gm109.Text = "<"
        Me.Btn_gm109.UseVisualStyleBackColor = True
        Me.Btn_gm108.Location = New System.Drawing.Point(-1, 25)
        Me.Btn_gm108.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm108.Name = "Btn_gm108"
        Me.Btn_gm108.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm108.TabIndex = 5
        Me.Btn_gm108.Text = "<<"
        Me.Btn_gm108.UseVisualStyleBackColor = True
        Me.Cmb_gm102.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm102.FormattingEnabled = True
        Me.Cmb_gm102.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm102.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm102.Name = "Cmb_gm102"
        Me.Cmb_gm102.Size = New System.Drawing.Size(164, 23)
        Me.Cmb_gm102.TabIndex = 1
        '
        'Tab_P023
        '
        Me.Tab_P023.Controls.Add(Me.Panel92)
        Me.Tab_P023.Controls.Add(Me.Panel77)
        Me.Tab_P023.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P023.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P023.Name = "Tab_P023"
        Me.Tab_P023.Size = New System.Drawing.Size(797, 314)
        Me.Tab_P023.TabIndex = 3
        Me.Tab_P023.Text = "負の周面摩擦"
        Me.Tab_P023.UseVisualStyleBackColor = True
        '
        'Panel92
        '
        Me.Panel92.Controls.Add(Me.Lbl_gmKnt1003)
        Me.Panel92.Location = New System.Drawing.Point(122, 275)
        Me.Panel92.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel92.Name = "Panel92"
        Me.Panel92.Size = New System.Drawing.Size(272, 29)
        Me.Panel92.TabIndex = 8
        Me.Panel92.Visible = False
        '
        'Lbl_gmKnt1003
        '
        Me.Lbl_gmKnt1003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt1003.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_gmKnt1003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gmKnt1003.Name = "Lbl_gmKnt1003"
        Me.Lbl_gmKnt1003.Size = New System.Drawing.Size(62, 20)
        Me.Lbl_gmKnt1003.TabIndex = 6
        Me.Lbl_gmKnt1003.Text = "14/14"
        Me.Lbl_gmKnt1003.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel77
        '
        Me.Panel77.Controls.Add(Me.Panel78)
        Me.Panel77.Controls.Add(Me.Panel79)
        Me.Panel77.Controls.Add(Me.Lbl_gm1025)
        Me.Panel77.Controls.Add(Me.Pnl_gm1003)
        Me.Panel77.Location = New System.Drawing.Point(122, 8)
        Me.Panel77.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel77.Name = "Panel77"
        Me.Panel77.Size = New System.Drawing.Size(553, 246)
        Me.Panel77.TabIndex = 5
        '
        'Panel78
        '
        Me.Panel78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel78.Controls.Add(Me.Lbl_nm1054)
        Me.Panel78.Controls.Add(Me.Lbl_nm1053)
        Me.Panel78.Controls.Add(Me.Lbl_nm1055)
        Me.Panel78.Controls.Add(Me.Lbl_gm1030)
        Me.Panel78.Controls.Add(Me.Lbl_gm1031)
        Me.Panel78.Controls.Add(Me.Lbl_gm1029)
        Me.Panel78.Location = New System.Drawing.Point(4, 150)
        Me.Panel78.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel78.Name = "Panel78"
        Me.Panel78.Size = New System.Drawing.Size(545, 91)
        Me.Panel78.TabIndex = 12
        '
        'Lbl_nm1054
        '
        Me.Lbl_nm1054.AutoSize = True
        Me.Lbl_nm1054.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm1054.Location = New System.Drawing.Point(208, 42)
        Me.Lbl_nm1054.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1054.Name = "Lbl_nm1054"
        Me.Lbl_nm1054.Size = New System.Drawing.Size(17, 9)
        Me.Lbl_nm1054.TabIndex = 10
        Me.Lbl_nm1054.Text = "σf"
        '
        'Lbl_nm1053
        '
        Me.Lbl_nm1053.AutoSize = True
        Me.Lbl_nm1053.Location = New System.Drawing.Point(196, 35)
        Me.Lbl_nm1053.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1053.Name = "Lbl_nm1053"
        Me.Lbl_nm1053.Size = New System.Drawing.Size(171, 15)
        Me.Lbl_nm1053.TabIndex = 9
        Me.Lbl_nm1053.Text = "γ   ・σf・Ae - Rnf,max ="
        '
        'Lbl_nm1055
        '
        Me.Lbl_nm1055.AutoSize = True
        Me.Lbl_nm1055.Location = New System.Drawing.Point(477, 36)
        Me.Lbl_nm1055.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1055.Name = "Lbl_nm1055"
        Me.Lbl_nm1055.Size = New System.Drawing.Size(34, 15)
        Me.Lbl_nm1055.TabIndex = 8
        Me.Lbl_nm1055.Text = "(kN)"
        '
        'Lbl_gm1030
        '
        Me.Lbl_gm1030.AutoSize = True
        Me.Lbl_gm1030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm1030.Location = New System.Drawing.Point(384, 35)
        Me.Lbl_gm1030.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1030.Name = "Lbl_gm1030"
        Me.Lbl_gm1030.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_gm1030.TabIndex = 7
        Me.Lbl_gm1030.Text = "****.***"
        '
        'Lbl_gm1031
        '
        Me.Lbl_gm1031.AutoSize = True
        Me.Lbl_gm1031.Location = New System.Drawing.Point(164, 36)
        Me.Lbl_gm1031.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1031.Name = "Lbl_gm1031"
        Me.Lbl_gm1031.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm1031.TabIndex = 6
        Me.Lbl_gm1031.Text = "≦"
        '
        'Lbl_gm1029
        '
        Me.Lbl_gm1029.AutoSize = True
        Me.Lbl_gm1029.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm1029.Location = New System.Drawing.Point(33, 36)
        Me.Lbl_gm1029.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1029.Name = "Lbl_gm1029"
        Me.Lbl_gm1029.Size = New System.Drawing.Size(111, 15)
        Me.Lbl_gm1029.TabIndex = 5
        Me.Lbl_gm1029.Text = "Ru = ****.***"
        '
        'Panel79
        '
        Me.Panel79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel79.Controls.Add(Me.Lbl_nm1051)
        Me.Panel79.Controls.Add(Me.Lbl_nm1050)
        Me.Panel79.Controls.Add(Me.Lbl_nm1052)
        Me.Panel79.Controls.Add(Me.Lbl_gm1027)
        Me.Panel79.Controls.Add(Me.Lbl_gm1028)
        Me.Panel79.Controls.Add(Me.Lbl_gm1026)
        Me.Panel79.Location = New System.Drawing.Point(4, 60)
        Me.Panel79.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel79.Name = "Panel79"
        Me.Panel79.Size = New System.Drawing.Size(545, 91)
        Me.Panel79.TabIndex = 11
        '
        'Lbl_nm1051
        '
        Me.Lbl_nm1051.AutoSize = True
        Me.Lbl_nm1051.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm1051.Location = New System.Drawing.Point(208, 42)
        Me.Lbl_nm1051.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1051.Name = "Lbl_nm1051"
        Me.Lbl_nm1051.Size = New System.Drawing.Size(15, 9)
        Me.Lbl_nm1051.TabIndex = 10
        Me.Lbl_nm1051.Text = "Rp"
        '
        'Lbl_nm1050
        '
        Me.Lbl_nm1050.AutoSize = True
        Me.Lbl_nm1050.Location = New System.Drawing.Point(196, 35)
        Me.Lbl_nm1050.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1050.Name = "Lbl_nm1050"
        Me.Lbl_nm1050.Size = New System.Drawing.Size(167, 15)
        Me.Lbl_nm1050.TabIndex = 9
        Me.Lbl_nm1050.Text = "γ   ・Rp - Rnf,max      ="
        '
        'Lbl_nm1052
        '
        Me.Lbl_nm1052.AutoSize = True
        Me.Lbl_nm1052.Location = New System.Drawing.Point(477, 36)
        Me.Lbl_nm1052.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1052.Name = "Lbl_nm1052"
        Me.Lbl_nm1052.Size = New System.Drawing.Size(34, 15)
        Me.Lbl_nm1052.TabIndex = 8
        Me.Lbl_nm1052.Text = "(kN)"
        '
        'Lbl_gm1027
        '
        Me.Lbl_gm1027.AutoSize = True
        Me.Lbl_gm1027.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm1027.Location = New System.Drawing.Point(384, 35)
        Me.Lbl_gm1027.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1027.Name = "Lbl_gm1027"
        Me.Lbl_gm1027.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_gm1027.TabIndex = 7
        Me.Lbl_gm1027.Text = "****.***"
        '
        'Lbl_gm1028
        '
        Me.Lbl_gm1028.AutoSize = True
        Me.Lbl_gm1028.Location = New System.Drawing.Point(164, 36)
        Me.Lbl_gm1028.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1028.Name = "Lbl_gm1028"
        Me.Lbl_gm1028.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm1028.TabIndex = 6
        Me.Lbl_gm1028.Text = "≦"
        '
        'Lbl_gm1026
        '
        Me.Lbl_gm1026.AutoSize = True
        Me.Lbl_gm1026.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm1026.Location = New System.Drawing.Point(33, 36)
        Me.Lbl_gm1026.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1026.Name = "Lbl_gm1026"
        Me.Lbl_gm1026.Size = New System.Drawing.Size(111, 15)
        Me.Lbl_gm1026.TabIndex = 5
        Me.Lbl_gm1026.Text = "Ru = ****.***"
        '
        'Lbl_gm1025
        '
        Me.Lbl_gm1025.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm1025.Location = New System.Drawing.Point(168, 4)
        Me.Lbl_gm1025.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1025.Name = "Lbl_gm1025"
        Me.Lbl_gm1025.Size = New System.Drawing.Size(381, 57)
        Me.Lbl_gm1025.TabIndex = 4
        Me.Lbl_gm1025.Text = "Label58"
        Me.Lbl_gm1025.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm1003
        '
        Me.Pnl_gm1003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm1003.Controls.Add(Me.Btn_gm115)
        Me.Pnl_gm1003.Controls.Add(Me.Btn_gm114)
        Me.Pnl_gm1003.Controls.Add(Me.Btn_gm113)
        Me.Pnl_gm1003.Controls.Add(Me.Btn_gm112)
        Me.Pnl_gm1003.Controls.Add(Me.Cmb_gm103)
        Me.Pnl_gm1003.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm1003.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm1003.Name = "Pnl_gm1003"
        Me.Pnl_gm1003.Size = New System.Drawing.Size(165, 57)
        Me.Pnl_gm1003.TabIndex = 0
        '
        'Btn_gm115
        '
        Me.Btn_gm115.Location = New System.Drawing.Point(122, 25)
        Me.Btn_gm115.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm115.Name = "Btn_gm115"
        Me.Btn_gm115.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm115.TabIndex = 8
        Me.Btn_gm115.Text = ">>"
        Me.Btn_gm115.UseVisualStyleBackColor = True
        '
        'Btn_gm114
        '
        Me.Btn_gm114.Location = New System.Drawing.Point(81, 25)
        Me.Btn_gm114.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm114.Name = "Btn_gm114"
        Me.Btn_gm114.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm114.TabIndex = 7
        Me.Btn_gm114.Text = ">"
        Me.Btn_gm114.UseVisualStyleBackColor = True
        '
        'Btn_gm113
        '
        Me.Btn_gm113.Location = New System.Drawing.Point(40, 25)
        Me.Btn_gm113.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm113.Name = "Btn_gm113"
        Me.Btn_gm113.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm113.TabIndex = 6
        Me.Btn_gm113.Text = "<"
        Me.Btn_gm113.UseVisualStyleBackColor = True
        '
        'Btn_gm112
        '
        Me.Btn_gm112.Location = New System.Drawing.Point(-1, 25)
        Me.Btn_gm112.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm112.Name = "Btn_gm112"
        Me.Btn_gm112.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm112.TabIndex = 5
        Me.Btn_gm112.Text = "<<"
        Me.Btn_gm112.UseVisualStyleBackColor = True
        '
        'Cmb_gm103
        '
        Me.Cmb_gm103.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm103.FormattingEnabled = True
        Me.Cmb_gm103.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm103.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm103.Name = "Cmb_gm103"
        Me.Cmb_gm103.Size = New System.Drawing.Size(164, 23)
        Me.Cmb_gm103.TabIndex = 1
        '
        'Tab_P024
        '
        Me.Tab_P024.Controls.Add(Me.Panel59)
        Me.Tab_P024.Controls.Add(Me.Panel81)
        Me.Tab_P024.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P024.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P024.Name = "Tab_P024"
        Me.Tab_P024.Size = New System.Drawing.Size(797, 314)
        Me.Tab_P024.TabIndex = 4
        Me.Tab_P024.Text = "コンクリート被覆"
        Me.Tab_P024.UseVisualStyleBackColor = True
        '
        'Panel59
        '
        Me.Panel59.Controls.Add(Me.Btn_gm139)
        Me.Panel59.Controls.Add(Me.Btn_gm138)
        Me.Panel59.Controls.Add(Me.Btn_gm137)
        Me.Panel59.Controls.Add(Me.Btn_gm136)
        Me.Panel59.Controls.Add(Me.Lbl_gmKnt1004)
        Me.Panel59.Location = New System.Drawing.Point(122, 275)
        Me.Panel59.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(272, 30)
        Me.Panel59.TabIndex = 7
        '
        'Btn_gm139
        '
        Me.Btn_gm139.Location = New System.Drawing.Point(191, -1)
        Me.Btn_gm139.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm139.Name = "Btn_gm139"
        Me.Btn_gm139.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm139.TabIndex = 12
        Me.Btn_gm139.Text = ">>"
        Me.Btn_gm139.UseVisualStyleBackColor = True
        '
        'Btn_gm138
        '
        Me.Btn_gm138.Location = New System.Drawing.Point(150, -1)
        Me.Btn_gm138.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm138.Name = "Btn_gm138"
        Me.Btn_gm138.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm138.TabIndex = 11
        Me.Btn_gm138.Text = ">"
        Me.Btn_gm138.UseVisualStyleBackColor = True
        '
        'Btn_gm137
        '
        Me.Btn_gm137.Location = New System.Drawing.Point(109, -1)
        Me.Btn_gm137.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm137.Name = "Btn_gm137"
        Me.Btn_gm137.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm137.TabIndex = 10
        Me.Btn_gm137.Text = "<"
        Me.Btn_gm137.UseVisualStyleBackColor = True
        '
        'Btn_gm136
        '
        Me.Btn_gm136.Location = New System.Drawing.Point(68, -1)
        Me.Btn_gm136.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm136.Name = "Btn_gm136"
        Me.Btn_gm136.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm136.TabIndex = 9
        Me.Btn_gm136.Text = "<<"
        Me.Btn_gm136.UseVisualStyleBackColor = True
        '
        'Lbl_gmKnt1004
        '
        Me.Lbl_gmKnt1004.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt1004.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_gmKnt1004.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gmKnt1004.Name = "Lbl_gmKnt1004"
        Me.Lbl_gmKnt1004.Size = New System.Drawing.Size(62, 20)
        Me.Lbl_gmKnt1004.TabIndex = 6
        Me.Lbl_gmKnt1004.Text = "14/14"
        Me.Lbl_gmKnt1004.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel81
        '
        Me.Panel81.Controls.Add(Me.Pnl_hk1000)
        Me.Panel81.Controls.Add(Me.Pnl_hk1002)
        Me.Panel81.Controls.Add(Me.Pnl_hk1001)
        Me.Panel81.Controls.Add(Me.Panel89)
        Me.Panel81.Controls.Add(Me.Lbl_gm1032)
        Me.Panel81.Controls.Add(Me.Pnl_gm1004)
        Me.Panel81.Location = New System.Drawing.Point(122, 8)
        Me.Panel81.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(693, 259)
        Me.Panel81.TabIndex = 5
        '
        'Pnl_hk1000
        '
        Me.Pnl_hk1000.Controls.Add(Me.Label210)
        Me.Pnl_hk1000.Controls.Add(Me.Lbl_gm1051)
        Me.Pnl_hk1000.Controls.Add(Me.Panel87)
        Me.Pnl_hk1000.Location = New System.Drawing.Point(4, 60)
        Me.Pnl_hk1000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_hk1000.Name = "Pnl_hk1000"
        Me.Pnl_hk1000.Size = New System.Drawing.Size(632, 91)
        Me.Pnl_hk1000.TabIndex = 6
        '
        'Label210
        '
        Me.Label210.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label210.Location = New System.Drawing.Point(0, 0)
        Me.Label210.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(165, 91)
        Me.Label210.TabIndex = 5
        Me.Label210.Text = "応力度"
        Me.Label210.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm1051
        '
        Me.Lbl_gm1051.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm1051.Location = New System.Drawing.Point(164, 0)
        Me.Lbl_gm1051.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1051.Name = "Lbl_gm1051"
        Me.Lbl_gm1051.Size = New System.Drawing.Size(89, 91)
        Me.Lbl_gm1051.TabIndex = 8
        Me.Lbl_gm1051.Text = "圧縮"
        Me.Lbl_gm1051.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel87
        '
        Me.Panel87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel87.Controls.Add(Me.Pnl_hk1004)
        Me.Panel87.Controls.Add(Me.Pnl_hk1003)
        Me.Panel87.Location = New System.Drawing.Point(252, 0)
        Me.Panel87.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel87.Name = "Panel87"
        Me.Panel87.Size = New System.Drawing.Size(293, 91)
        Me.Panel87.TabIndex = 10
        '
        'Pnl_hk1004
        '
        Me.Pnl_hk1004.Controls.Add(Me.Lbl_gm1036)
        Me.Pnl_hk1004.Controls.Add(Me.Label212)
        Me.Pnl_hk1004.Controls.Add(Me.Label213)
        Me.Pnl_hk1004.Controls.Add(Me.Lbl_gm1037)
        Me.Pnl_hk1004.Controls.Add(Me.Lbl_gm1038)
        Me.Pnl_hk1004.Location = New System.Drawing.Point(16, 50)
        Me.Pnl_hk1004.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_hk1004.Name = "Pnl_hk1004"
        Me.Pnl_hk1004.Size = New System.Drawing.Size(281, 31)
        Me.Pnl_hk1004.TabIndex = 9
        '
        'Lbl_gm1036
        '
        Me.Lbl_gm1036.AutoSize = True
        Me.Lbl_gm1036.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm1036.Location = New System.Drawing.Point(4, 10)
        Me.Lbl_gm1036.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1036.Name = "Lbl_gm1036"
        Me.Lbl_gm1036.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm1036.TabIndex = 11
        Me.Lbl_gm1036.Text = "***.***"
        '
        'Label212
        '
        Me.Label212.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label212.Location = New System.Drawing.Point(243, 5)
        Me.Label212.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(9, 11)
        Me.Label212.TabIndex = 15
        Me.Label212.Text = "2"
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.Location = New System.Drawing.Point(192, 9)
        Me.Label213.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(67, 15)
        Me.Label213.TabIndex = 14
        Me.Label213.Text = "(N/mm  )"
        '
        'Lbl_gm1037
        '
        Me.Lbl_gm1037.AutoSize = True
        Me.Lbl_gm1037.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm1037.Location = New System.Drawing.Point(115, 10)
        Me.Lbl_gm1037.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1037.Name = "Lbl_gm1037"
        Me.Lbl_gm1037.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm1037.TabIndex = 13
        Me.Lbl_gm1037.Text = "***.***"
        '
        'Lbl_gm1038
        '
        Me.Lbl_gm1038.AutoSize = True
        Me.Lbl_gm1038.Location = New System.Drawing.Point(76, 10)
        Me.Lbl_gm1038.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1038.Name = "Lbl_gm1038"
        Me.Lbl_gm1038.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm1038.TabIndex = 12
        Me.Lbl_gm1038.Text = "≦"
        '
        'Pnl_hk1003
        '
        Me.Pnl_hk1003.Controls.Add(Me.Lbl_gm1033)
        Me.Pnl_hk1003.Controls.Add(Me.Lbl_gm1035)
        Me.Pnl_hk1003.Controls.Add(Me.Lbl_gm1034)
        Me.Pnl_hk1003.Controls.Add(Me.Label217)
        Me.Pnl_hk1003.Controls.Add(Me.Label218)
        Me.Pnl_hk1003.Location = New System.Drawing.Point(16, 12)
        Me.Pnl_hk1003.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_hk1003.Name = "Pnl_hk1003"
        Me.Pnl_hk1003.Size = New System.Drawing.Size(281, 31)
        Me.Pnl_hk1003.TabIndex = 10
        '
        'Lbl_gm1033
        '
        Me.Lbl_gm1033.AutoSize = True
        Me.Lbl_gm1033.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm1033.Location = New System.Drawing.Point(4, 10)
        Me.Lbl_gm1033.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1033.Name = "Lbl_gm1033"
        Me.Lbl_gm1033.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm1033.TabIndex = 5
        Me.Lbl_gm1033.Text = "***.***"
        '
        'Lbl_gm1035
        '
        Me.Lbl_gm1035.AutoSize = True
        Me.Lbl_gm1035.Location = New System.Drawing.Point(76, 10)
        Me.Lbl_gm1035.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1035.Name = "Lbl_gm1035"
        Me.Lbl_gm1035.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm1035.TabIndex = 6
        Me.Lbl_gm1035.Text = "≦"
        '
        'Lbl_gm1034
        '
        Me.Lbl_gm1034.AutoSize = True
        Me.Lbl_gm1034.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm1034.Location = New System.Drawing.Point(115, 10)
        Me.Lbl_gm1034.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1034.Name = "Lbl_gm1034"
        Me.Lbl_gm1034.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm1034.TabIndex = 7
        Me.Lbl_gm1034.Text = "***.***"
        '
        'Label217
        '
        Me.Label217.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label217.Location = New System.Drawing.Point(243, 5)
        Me.Label217.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(9, 11)
        Me.Label217.TabIndex = 10
        Me.Label217.Text = "2"
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.Location = New System.Drawing.Point(192, 9)
        Me.Label218.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(67, 15)
        Me.Label218.TabIndex = 9
        Me.Label218.Text = "(N/mm  )"
        '
        'Pnl_hk1002
        '
        Me.Pnl_hk1002.Controls.Add(Me.Label223)
        Me.Pnl_hk1002.Controls.Add(Me.Panel85)
        Me.Pnl_hk1002.Controls.Add(Me.Label229)
        Me.Pnl_hk1002.Controls.Add(Me.Panel88)
        Me.Pnl_hk1002.Controls.Add(Me.Label222)
        Me.Pnl_hk1002.Location = New System.Drawing.Point(4, 150)
        Me.Pnl_hk1002.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_hk1002.Name = "Pnl_hk1002"
        Me.Pnl_hk1002.Size = New System.Drawing.Size(632, 91)
        Me.Pnl_hk1002.TabIndex = 9
        '
        'Label223
        '
        Me.Label223.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label223.Location = New System.Drawing.Point(0, 0)
        Me.Label223.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(165, 91)
        Me.Label223.TabIndex = 12
        Me.Label223.Text = "スタッド"
        Me.Label223.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel85
        '
        Me.Panel85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel85.Controls.Add(Me.Label206)
        Me.Panel85.Controls.Add(Me.Lbl_gm1049)
        Me.Panel85.Controls.Add(Me.Lbl_gm1050)
        Me.Panel85.Controls.Add(Me.Lbl_gm1048)
        Me.Panel85.Location = New System.Drawing.Point(252, 45)
        Me.Panel85.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel85.Name = "Panel85"
        Me.Panel85.Size = New System.Drawing.Size(293, 46)
        Me.Panel85.TabIndex = 14
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Location = New System.Drawing.Point(247, 14)
        Me.Label206.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(32, 15)
        Me.Label206.TabIndex = 8
        Me.Label206.Text = "(本)"
        '
        'Lbl_gm1049
        '
        Me.Lbl_gm1049.AutoSize = True
        Me.Lbl_gm1049.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm1049.Location = New System.Drawing.Point(131, 14)
        Me.Lbl_gm1049.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1049.Name = "Lbl_gm1049"
        Me.Lbl_gm1049.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm1049.TabIndex = 7
        Me.Lbl_gm1049.Text = "***.***"
        '
        'Lbl_gm1050
        '
        Me.Lbl_gm1050.AutoSize = True
        Me.Lbl_gm1050.Location = New System.Drawing.Point(92, 14)
        Me.Lbl_gm1050.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1050.Name = "Lbl_gm1050"
        Me.Lbl_gm1050.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm1050.TabIndex = 6
        Me.Lbl_gm1050.Text = "≦"
        '
        'Lbl_gm1048
        '
        Me.Lbl_gm1048.AutoSize = True
        Me.Lbl_gm1048.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm1048.Location = New System.Drawing.Point(20, 14)
        Me.Lbl_gm1048.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1048.Name = "Lbl_gm1048"
        Me.Lbl_gm1048.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm1048.TabIndex = 5
        Me.Lbl_gm1048.Text = "***.***"
        '
        'Label229
        '
        Me.Label229.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label229.Location = New System.Drawing.Point(164, 0)
        Me.Label229.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(89, 46)
        Me.Label229.TabIndex = 9
        Me.Label229.Text = "上部"
        Me.Label229.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel88
        '
        Me.Panel88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel88.Controls.Add(Me.Label224)
        Me.Panel88.Controls.Add(Me.Lbl_gm1046)
        Me.Panel88.Controls.Add(Me.Lbl_gm1047)
        Me.Panel88.Controls.Add(Me.Lbl_gm1045)
        Me.Panel88.Location = New System.Drawing.Point(252, 0)
        Me.Panel88.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel88.Name = "Panel88"
        Me.Panel88.Size = New System.Drawing.Size(293, 46)
        Me.Panel88.TabIndex = 11
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.Location = New System.Drawing.Point(247, 14)
        Me.Label224.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(32, 15)
        Me.Label224.TabIndex = 8
        Me.Label224.Text = "(本)"
        '
        'Lbl_gm1046
        '
        Me.Lbl_gm1046.AutoSize = True
        Me.Lbl_gm1046.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm1046.Location = New System.Drawing.Point(131, 14)
        Me.Lbl_gm1046.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1046.Name = "Lbl_gm1046"
        Me.Lbl_gm1046.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm1046.TabIndex = 7
        Me.Lbl_gm1046.Text = "***.***"
        '
        'Lbl_gm1047
        '
        Me.Lbl_gm1047.AutoSize = True
        Me.Lbl_gm1047.Location = New System.Drawing.Point(92, 14)
        Me.Lbl_gm1047.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1047.Name = "Lbl_gm1047"
        Me.Lbl_gm1047.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm1047.TabIndex = 6
        Me.Lbl_gm1047.Text = "≦"
        '
        'Lbl_gm1045
        '
        Me.Lbl_gm1045.AutoSize = True
        Me.Lbl_gm1045.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm1045.Location = New System.Drawing.Point(20, 14)
        Me.Lbl_gm1045.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1045.Name = "Lbl_gm1045"
        Me.Lbl_gm1045.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm1045.TabIndex = 5
        Me.Lbl_gm1045.Text = "***.***"
        '
        'Label222
        '
        Me.Label222.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label222.Location = New System.Drawing.Point(164, 45)
        Me.Label222.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(89, 46)
        Me.Label222.TabIndex = 13
        Me.Label222.Text = "下部"
        Me.Label222.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_hk1001
        '
        Me.Pnl_hk1001.Controls.Add(Me.Panel83)
        Me.Pnl_hk1001.Controls.Add(Me.Label199)
        Me.Pnl_hk1001.Controls.Add(Me.Lbl_gm1053)
        Me.Pnl_hk1001.Controls.Add(Me.Lbl_gm1052)
        Me.Pnl_hk1001.Controls.Add(Me.Label202)
        Me.Pnl_hk1001.Controls.Add(Me.Panel84)
        Me.Pnl_hk1001.Location = New System.Drawing.Point(608, 14)
        Me.Pnl_hk1001.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_hk1001.Name = "Pnl_hk1001"
        Me.Pnl_hk1001.Size = New System.Drawing.Size(632, 91)
        Me.Pnl_hk1001.TabIndex = 7
        '
        'Panel83
        '
        Me.Panel83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel83.Controls.Add(Me.Lbl_gm1043)
        Me.Panel83.Controls.Add(Me.Lbl_gm1044)
        Me.Panel83.Controls.Add(Me.Lbl_gm1042)
        Me.Panel83.Location = New System.Drawing.Point(252, 45)
        Me.Panel83.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(293, 46)
        Me.Panel83.TabIndex = 13
        '
        'Lbl_gm1043
        '
        Me.Lbl_gm1043.AutoSize = True
        Me.Lbl_gm1043.Location = New System.Drawing.Point(131, 15)
        Me.Lbl_gm1043.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1043.Name = "Lbl_gm1043"
        Me.Lbl_gm1043.Size = New System.Drawing.Size(58, 15)
        Me.Lbl_gm1043.TabIndex = 7
        Me.Lbl_gm1043.Text = "***.***"
        '
        'Lbl_gm1044
        '
        Me.Lbl_gm1044.AutoSize = True
        Me.Lbl_gm1044.Location = New System.Drawing.Point(92, 15)
        Me.Lbl_gm1044.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1044.Name = "Lbl_gm1044"
        Me.Lbl_gm1044.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm1044.TabIndex = 6
        Me.Lbl_gm1044.Text = "≦"
        '
        'Lbl_gm1042
        '
        Me.Lbl_gm1042.AutoSize = True
        Me.Lbl_gm1042.Location = New System.Drawing.Point(20, 15)
        Me.Lbl_gm1042.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1042.Name = "Lbl_gm1042"
        Me.Lbl_gm1042.Size = New System.Drawing.Size(58, 15)
        Me.Lbl_gm1042.TabIndex = 5
        Me.Lbl_gm1042.Text = "***.***"
        '
        'Label199
        '
        Me.Label199.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label199.Location = New System.Drawing.Point(164, 45)
        Me.Label199.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(89, 46)
        Me.Label199.TabIndex = 12
        Me.Label199.Text = "曲げ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ひび割れ"
        Me.Label199.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm1053
        '
        Me.Lbl_gm1053.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm1053.Location = New System.Drawing.Point(0, 45)
        Me.Lbl_gm1053.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1053.Name = "Lbl_gm1053"
        Me.Lbl_gm1053.Size = New System.Drawing.Size(165, 46)
        Me.Lbl_gm1053.TabIndex = 11
        Me.Lbl_gm1053.Text = "使用限界"
        Me.Lbl_gm1053.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm1052
        '
        Me.Lbl_gm1052.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm1052.Location = New System.Drawing.Point(0, 0)
        Me.Lbl_gm1052.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1052.Name = "Lbl_gm1052"
        Me.Lbl_gm1052.Size = New System.Drawing.Size(165, 46)
        Me.Lbl_gm1052.TabIndex = 5
        Me.Lbl_gm1052.Text = "終局限界"
        Me.Lbl_gm1052.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label202
        '
        Me.Label202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label202.Location = New System.Drawing.Point(164, 0)
        Me.Label202.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(89, 46)
        Me.Label202.TabIndex = 8
        Me.Label202.Text = "曲げ"
        Me.Label202.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel84
        '
        Me.Panel84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel84.Controls.Add(Me.Lbl_gm1040)
        Me.Panel84.Controls.Add(Me.Lbl_gm1041)
        Me.Panel84.Controls.Add(Me.Lbl_gm1039)
        Me.Panel84.Location = New System.Drawing.Point(252, 0)
        Me.Panel84.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel84.Name = "Panel84"
        Me.Panel84.Size = New System.Drawing.Size(293, 46)
        Me.Panel84.TabIndex = 10
        '
        'Lbl_gm1040
        '
        Me.Lbl_gm1040.AutoSize = True
        Me.Lbl_gm1040.Location = New System.Drawing.Point(131, 15)
        Me.Lbl_gm1040.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1040.Name = "Lbl_gm1040"
        Me.Lbl_gm1040.Size = New System.Drawing.Size(58, 15)
        Me.Lbl_gm1040.TabIndex = 7
        Me.Lbl_gm1040.Text = "***.***"
        '
        'Lbl_gm1041
        '
        Me.Lbl_gm1041.AutoSize = True
        Me.Lbl_gm1041.Location = New System.Drawing.Point(92, 15)
        Me.Lbl_gm1041.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1041.Name = "Lbl_gm1041"
        Me.Lbl_gm1041.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm1041.TabIndex = 6
        Me.Lbl_gm1041.Text = "≦"
        '
        'Lbl_gm1039
        '
        Me.Lbl_gm1039.AutoSize = True
        Me.Lbl_gm1039.Location = New System.Drawing.Point(20, 15)
        Me.Lbl_gm1039.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1039.Name = "Lbl_gm1039"
        Me.Lbl_gm1039.Size = New System.Drawing.Size(58, 15)
        Me.Lbl_gm1039.TabIndex = 5
        Me.Lbl_gm1039.Text = "***.***"
        '
        'Panel89
        '
        Me.Panel89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel89.Controls.Add(Me.Cmb_hk001)
        Me.Panel89.Controls.Add(Me.Label228)
        Me.Panel89.Location = New System.Drawing.Point(486, 4)
        Me.Panel89.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel89.Name = "Panel89"
        Me.Panel89.Size = New System.Drawing.Size(63, 57)
        Me.Panel89.TabIndex = 3
        '
        'Cmb_hk001
        '
        Me.Cmb_hk001.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_hk001.FormattingEnabled = True
        Me.Cmb_hk001.Location = New System.Drawing.Point(0, 32)
        Me.Cmb_hk001.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_hk001.Name = "Cmb_hk001"
        Me.Cmb_hk001.Size = New System.Drawing.Size(61, 23)
        Me.Cmb_hk001.TabIndex = 6
        '
        'Label228
        '
        Me.Label228.AutoSize = True
        Me.Label228.Location = New System.Drawing.Point(3, 9)
        Me.Label228.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(52, 15)
        Me.Label228.TabIndex = 5
        Me.Label228.Text = "鉄筋径"
        '
        'Lbl_gm1032
        '
        Me.Lbl_gm1032.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm1032.Location = New System.Drawing.Point(168, 4)
        Me.Lbl_gm1032.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1032.Name = "Lbl_gm1032"
        Me.Lbl_gm1032.Size = New System.Drawing.Size(319, 57)
        Me.Lbl_gm1032.TabIndex = 4
        Me.Lbl_gm1032.Text = "Label73"
        Me.Lbl_gm1032.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm1004
        '
        Me.Pnl_gm1004.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm1004.Controls.Add(Me.Btn_gm119)
        Me.Pnl_gm1004.Controls.Add(Me.Btn_gm118)
        Me.Pnl_gm1004.Controls.Add(Me.Btn_gm117)
        Me.Pnl_gm1004.Controls.Add(Me.Btn_gm116)
        Me.Pnl_gm1004.Controls.Add(Me.Cmb_gm104)
        Me.Pnl_gm1004.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm1004.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm1004.Name = "Pnl_gm1004"
        Me.Pnl_gm1004.Size = New System.Drawing.Size(165, 57)
        Me.Pnl_gm1004.TabIndex = 0
        '
        'Btn_gm119
        '
        Me.Btn_gm119.Location = New System.Drawing.Point(122, 25)
        Me.Btn_gm119.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm119.Name = "Btn_gm119"
        Me.Btn_gm119.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm119.TabIndex = 8
        Me.Btn_gm119.Text = ">>"
        Me.Btn_gm119.UseVisualStyleBackColor = True
        '
        'Btn_gm118
        '
        Me.Btn_gm118.Location = New System.Drawing.Point(81, 25)
        Me.Btn_gm118.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm118.Name = "Btn_gm118"
        Me.Btn_gm118.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm118.TabIndex = 7
        Me.Btn_gm118.Text = ">"
        Me.Btn_gm118.UseVisualStyleBackColor = True
        '
        'Btn_gm117
        '
        Me.Btn_gm117.Location = New System.Drawing.Point(40, 25)
        Me.Btn_gm117.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm117.Name = "Btn_gm117"
        Me.Btn_gm117.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm117.TabIndex = 6
        Me.Btn_gm117.Text = "<"
        Me.Btn_gm117.UseVisualStyleBackColor = True
        '
        'Btn_gm116
        '
        Me.Btn_gm116.Location = New System.Drawing.Point(-1, 25)
        Me.Btn_gm116.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm116.Name = "Btn_gm116"
        Me.Btn_gm116.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm116.TabIndex = 5
        Me.Btn_gm116.Text = "<<"
        Me.Btn_gm116.UseVisualStyleBackColor = True
        '
        'Cmb_gm104
        '
        Me.Cmb_gm104.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm104.FormattingEnabled = True
        Me.Cmb_gm104.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm104.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm104.Name = "Cmb_gm104"
        Me.Cmb_gm104.Size = New System.Drawing.Size(164, 23)
        Me.Cmb_gm104.TabIndex = 1
        '
        'Tab_P025
        '
        Me.Tab_P025.Controls.Add(Me.Panel192)
        Me.Tab_P025.Controls.Add(Me.Panel193)
        Me.Tab_P025.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P025.Name = "Tab_P025"
        Me.Tab_P025.Size = New System.Drawing.Size(797, 314)
        Me.Tab_P025.TabIndex = 5
        Me.Tab_P025.Text = "補剛部"
        Me.Tab_P025.UseVisualStyleBackColor = True
        '
        'Panel192
        '
        Me.Panel192.Controls.Add(Me.Btn_gm135)
        Me.Panel192.Controls.Add(Me.Btn_gm134)
        Me.Panel192.Controls.Add(Me.Btn_gm133)
        Me.Panel192.Controls.Add(Me.Btn_gm132)
        Me.Panel192.Controls.Add(Me.Lbl_gmKnt1005)
        Me.Panel192.Location = New System.Drawing.Point(122, 275)
        Me.Panel192.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel192.Name = "Panel192"
        Me.Panel192.Size = New System.Drawing.Size(272, 30)
        Me.Panel192.TabIndex = 10
        '
        'Btn_gm135
        '
        Me.Btn_gm135.Location = New System.Drawing.Point(191, -1)
        Me.Btn_gm135.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm135.Name = "Btn_gm135"
        Me.Btn_gm135.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm135.TabIndex = 12
        Me.Btn_gm135.Text = ">>"
        Me.Btn_gm135.UseVisualStyleBackColor = True
        '
        'Btn_gm134
        '
        Me.Btn_gm134.Location = New System.Drawing.Point(150, -1)
        Me.Btn_gm134.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm134.Name = "Btn_gm134"
        Me.Btn_gm134.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm134.TabIndex = 11
        Me.Btn_gm134.Text = ">"
        Me.Btn_gm134.UseVisualStyleBackColor = True
        '
        'Btn_gm133
        '
        Me.Btn_gm133.Location = New System.Drawing.Point(109, -1)
        Me.Btn_gm133.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm133.Name = "Btn_gm133"
        Me.Btn_gm133.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm133.TabIndex = 10
        Me.Btn_gm133.Text = "<"
        Me.Btn_gm133.UseVisualStyleBackColor = True
        '
        'Btn_gm132
        '
        Me.Btn_gm132.Location = New System.Drawing.Point(68, -1)
        Me.Btn_gm132.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm132.Name = "Btn_gm132"
        Me.Btn_gm132.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm132.TabIndex = 9
        Me.Btn_gm132.Text = "<<"
        Me.Btn_gm132.UseVisualStyleBackColor = True

    End Sub

End Class
