Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.Lbl_gk1014.Text = "≦"
        '
        'Lbl_nm1026
        '
        Me.Lbl_nm1026.AutoSize = True
        Me.Lbl_nm1026.Location = New System.Drawing.Point(17, 10)
        Me.Lbl_nm1026.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1026.Name = "Lbl_nm1026"
        Me.Lbl_nm1026.Size = New System.Drawing.Size(51, 15)
        Me.Lbl_nm1026.TabIndex = 5
        Me.Lbl_nm1026.Text = "τh+ ="
        '
        'Lbl_nm1028
        '
        Me.Lbl_nm1028.AutoSize = True
        Me.Lbl_nm1028.Location = New System.Drawing.Point(192, 30)
        Me.Lbl_nm1028.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1028.Name = "Lbl_nm1028"
        Me.Lbl_nm1028.Size = New System.Drawing.Size(58, 15)
        Me.Lbl_nm1028.TabIndex = 11
        Me.Lbl_nm1028.Text = "(kN/m )"
        '
        'Label62
        '
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label62.Location = New System.Drawing.Point(0, 0)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(273, 23)
        Me.Label62.TabIndex = 5
        Me.Label62.Text = "押し抜きせん断に関する照査"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label63
        '
        Me.Label63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label63.Location = New System.Drawing.Point(0, 52)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(273, 23)
        Me.Label63.TabIndex = 8
        Me.Label63.Text = "軸方向力に対する照査"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label64
        '
        Me.Label64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label64.Location = New System.Drawing.Point(0, 104)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(545, 23)
        Me.Label64.TabIndex = 17
        Me.Label64.Text = "水平方向の押し抜きせん断に対する照査"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel55
        '
        Me.Panel55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel55.Controls.Add(Me.Lbl_gk1001)
        Me.Panel55.Controls.Add(Me.Lbl_gk1000)
        Me.Panel55.Controls.Add(Me.Lbl_gk1002)
        Me.Panel55.Controls.Add(Me.Lbl_nm1020)
        Me.Panel55.Location = New System.Drawing.Point(0, 22)
        Me.Panel55.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(273, 31)
        Me.Panel55.TabIndex = 11
        '
        'Lbl_gk1001
        '
        Me.Lbl_gk1001.AutoSize = True
        Me.Lbl_gk1001.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk1001.Location = New System.Drawing.Point(218, 9)
        Me.Lbl_gk1001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk1001.Name = "Lbl_gk1001"
        Me.Lbl_gk1001.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gk1001.TabIndex = 8
        Me.Lbl_gk1001.Text = "1.000"
        '
        'Lbl_gk1000
        '
        Me.Lbl_gk1000.AutoSize = True
        Me.Lbl_gk1000.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk1000.Location = New System.Drawing.Point(131, 9)
        Me.Lbl_gk1000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk1000.Name = "Lbl_gk1000"
        Me.Lbl_gk1000.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gk1000.TabIndex = 7
        Me.Lbl_gk1000.Text = "01.000"
        '
        'Lbl_gk1002
        '
        Me.Lbl_gk1002.AutoSize = True
        Me.Lbl_gk1002.Location = New System.Drawing.Point(192, 9)
        Me.Lbl_gk1002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk1002.Name = "Lbl_gk1002"
        Me.Lbl_gk1002.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gk1002.TabIndex = 6
        Me.Lbl_gk1002.Text = "≦"
        '
        'Lbl_nm1020
        '
        Me.Lbl_nm1020.AutoSize = True
        Me.Lbl_nm1020.Location = New System.Drawing.Point(4, 9)
        Me.Lbl_nm1020.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1020.Name = "Lbl_nm1020"
        Me.Lbl_nm1020.Size = New System.Drawing.Size(101, 15)
        Me.Lbl_nm1020.TabIndex = 5
        Me.Lbl_nm1020.Text = "γi・Vd・Vpcd ="
        '
        'Panel56
        '
        Me.Panel56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel56.Controls.Add(Me.Lbl_nm1025)
        Me.Panel56.Controls.Add(Me.Lbl_gk1010)
        Me.Panel56.Controls.Add(Me.Lbl_gk1009)
        Me.Panel56.Controls.Add(Me.Lbl_gk1011)
        Me.Panel56.Controls.Add(Me.Lbl_nm1024)
        Me.Panel56.Location = New System.Drawing.Point(272, 74)
        Me.Panel56.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(273, 31)
        Me.Panel56.TabIndex = 16
        '
        'Lbl_nm1025
        '
        Me.Lbl_nm1025.AutoSize = True
        Me.Lbl_nm1025.Location = New System.Drawing.Point(199, 9)
        Me.Lbl_nm1025.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1025.Name = "Lbl_nm1025"
        Me.Lbl_nm1025.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm1025.TabIndex = 10
        Me.Lbl_nm1025.Text = "(m)"
        '
        'Lbl_gk1010
        '
        Me.Lbl_gk1010.AutoSize = True
        Me.Lbl_gk1010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk1010.Location = New System.Drawing.Point(155, 9)
        Me.Lbl_gk1010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk1010.Name = "Lbl_gk1010"
        Me.Lbl_gk1010.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gk1010.TabIndex = 8
        Me.Lbl_gk1010.Text = "1.000"
        '
        'Lbl_gk1009
        '
        Me.Lbl_gk1009.AutoSize = True
        Me.Lbl_gk1009.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk1009.Location = New System.Drawing.Point(63, 9)
        Me.Lbl_gk1009.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk1009.Name = "Lbl_gk1009"
        Me.Lbl_gk1009.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gk1009.TabIndex = 7
        Me.Lbl_gk1009.Text = "01.000"
        '
        'Lbl_gk1011
        '
        Me.Lbl_gk1011.AutoSize = True
        Me.Lbl_gk1011.Location = New System.Drawing.Point(124, 9)
        Me.Lbl_gk1011.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk1011.Name = "Lbl_gk1011"
        Me.Lbl_gk1011.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gk1011.TabIndex = 6
        Me.Lbl_gk1011.Text = "≦"
        '
        'Lbl_nm1024
        '
        Me.Lbl_nm1024.AutoSize = True
        Me.Lbl_nm1024.Location = New System.Drawing.Point(16, 9)
        Me.Lbl_nm1024.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1024.Name = "Lbl_nm1024"
        Me.Lbl_nm1024.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm1024.TabIndex = 5
        Me.Lbl_nm1024.Text = "L ="
        '
        'Label79
        '
        Me.Label79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label79.Location = New System.Drawing.Point(272, 0)
        Me.Label79.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(273, 23)
        Me.Label79.TabIndex = 12
        Me.Label79.Text = "引き抜きせん断に関する照査"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label80
        '
        Me.Label80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label80.Location = New System.Drawing.Point(272, 52)
        Me.Label80.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(273, 23)
        Me.Label80.TabIndex = 15
        Me.Label80.Text = "杭頭モーメントに対する照査"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel57
        '
        Me.Panel57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel57.Controls.Add(Me.Lbl_gk1004)
        Me.Panel57.Controls.Add(Me.Lbl_gk1003)
        Me.Panel57.Controls.Add(Me.Lbl_gk1005)
        Me.Panel57.Controls.Add(Me.Lbl_nm1021)
        Me.Panel57.Location = New System.Drawing.Point(272, 22)
        Me.Panel57.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(273, 31)
        Me.Panel57.TabIndex = 13
        '
        'Lbl_gk1004
        '
        Me.Lbl_gk1004.AutoSize = True
        Me.Lbl_gk1004.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk1004.Location = New System.Drawing.Point(218, 9)
        Me.Lbl_gk1004.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk1004.Name = "Lbl_gk1004"
        Me.Lbl_gk1004.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gk1004.TabIndex = 8
        Me.Lbl_gk1004.Text = "1.000"
        '
        'Lbl_gk1003
        '
        Me.Lbl_gk1003.AutoSize = True
        Me.Lbl_gk1003.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk1003.Location = New System.Drawing.Point(131, 9)
        Me.Lbl_gk1003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk1003.Name = "Lbl_gk1003"
        Me.Lbl_gk1003.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gk1003.TabIndex = 7
        Me.Lbl_gk1003.Text = "01.000"
        '
        'Lbl_gk1005
        '
        Me.Lbl_gk1005.AutoSize = True
        Me.Lbl_gk1005.Location = New System.Drawing.Point(192, 9)
        Me.Lbl_gk1005.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk1005.Name = "Lbl_gk1005"
        Me.Lbl_gk1005.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gk1005.TabIndex = 6
        Me.Lbl_gk1005.Text = "≦"
        '
        'Lbl_nm1021
        '
        Me.Lbl_nm1021.AutoSize = True
        Me.Lbl_nm1021.Location = New System.Drawing.Point(4, 9)
        Me.Lbl_nm1021.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1021.Name = "Lbl_nm1021"
        Me.Lbl_nm1021.Size = New System.Drawing.Size(101, 15)
        Me.Lbl_nm1021.TabIndex = 5
        Me.Lbl_nm1021.Text = "γi・Vd・Vpcd ="
        '
        'Panel58
        '
        Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel58.Controls.Add(Me.Lbl_nm1023)
        Me.Panel58.Controls.Add(Me.Lbl_gk1007)
        Me.Panel58.Controls.Add(Me.Lbl_gk1006)
        Me.Panel58.Controls.Add(Me.Lbl_gk1008)
        Me.Panel58.Controls.Add(Me.Lbl_nm1022)
        Me.Panel58.Location = New System.Drawing.Point(0, 74)
        Me.Panel58.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(273, 31)
        Me.Panel58.TabIndex = 14
        '
        'Lbl_nm1023
        '
        Me.Lbl_nm1023.AutoSize = True
        Me.Lbl_nm1023.Location = New System.Drawing.Point(199, 9)
        Me.Lbl_nm1023.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1023.Name = "Lbl_nm1023"
        Me.Lbl_nm1023.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm1023.TabIndex = 9
        Me.Lbl_nm1023.Text = "(m)"
        '
        'Lbl_gk1007
        '
        Me.Lbl_gk1007.AutoSize = True
        Me.Lbl_gk1007.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk1007.Location = New System.Drawing.Point(155, 9)
        Me.Lbl_gk1007.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk1007.Name = "Lbl_gk1007"
        Me.Lbl_gk1007.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gk1007.TabIndex = 8
        Me.Lbl_gk1007.Text = "1.000"
        '
        'Lbl_gk1006
        '
        Me.Lbl_gk1006.AutoSize = True
        Me.Lbl_gk1006.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk1006.Location = New System.Drawing.Point(63, 9)
        Me.Lbl_gk1006.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk1006.Name = "Lbl_gk1006"
        Me.Lbl_gk1006.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gk1006.TabIndex = 7
        Me.Lbl_gk1006.Text = "01.000"
        '
        'Lbl_gk1008
        '
        Me.Lbl_gk1008.AutoSize = True
        Me.Lbl_gk1008.Location = New System.Drawing.Point(124, 9)
        Me.Lbl_gk1008.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk1008.Name = "Lbl_gk1008"
        Me.Lbl_gk1008.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gk1008.TabIndex = 6
        Me.Lbl_gk1008.Text = "≦"
        '
        'Lbl_nm1022
        '
        Me.Lbl_nm1022.AutoSize = True
        Me.Lbl_nm1022.Location = New System.Drawing.Point(16, 9)
        Me.Lbl_nm1022.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1022.Name = "Lbl_nm1022"
        Me.Lbl_nm1022.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm1022.TabIndex = 5
        Me.Lbl_nm1022.Text = "L ="
        '
        'Pnl_kt1000
        '
        Me.Pnl_kt1000.Controls.Add(Me.Lbl_ky1000)
        Me.Pnl_kt1000.Controls.Add(Me.Panel66)
        Me.Pnl_kt1000.Controls.Add(Me.Label137)
        Me.Pnl_kt1000.Controls.Add(Me.Label138)
        Me.Pnl_kt1000.Controls.Add(Me.Panel67)
        Me.Pnl_kt1000.Controls.Add(Me.Label145)
        Me.Pnl_kt1000.Controls.Add(Me.Panel68)
        Me.Pnl_kt1000.Controls.Add(Me.Label152)
        Me.Pnl_kt1000.Controls.Add(Me.Label153)
        Me.Pnl_kt1000.Controls.Add(Me.Panel69)
        Me.Pnl_kt1000.Controls.Add(Me.Label163)
        Me.Pnl_kt1000.Controls.Add(Me.Panel70)
        Me.Pnl_kt1000.Controls.Add(Me.Label169)
        Me.Pnl_kt1000.Controls.Add(Me.Panel71)
        Me.Pnl_kt1000.Location = New System.Drawing.Point(21, 242)
        Me.Pnl_kt1000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_kt1000.Name = "Pnl_kt1000"
        Me.Pnl_kt1000.Size = New System.Drawing.Size(576, 192)
        Me.Pnl_kt1000.TabIndex = 21
        '
        'Lbl_ky1000
        '
        Me.Lbl_ky1000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_ky1000.Location = New System.Drawing.Point(0, 0)
        Me.Lbl_ky1000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky1000.Name = "Lbl_ky1000"
        Me.Lbl_ky1000.Size = New System.Drawing.Size(155, 68)
        Me.Lbl_ky1000.TabIndex = 27
        Me.Lbl_ky1000.Text = "押込み力に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "対する照査"
        Me.Lbl_ky1000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel66
        '
        Me.Panel66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel66.Controls.Add(Me.Lbl_nm1063)
        Me.Panel66.Controls.Add(Me.Lbl_ky1005)
        Me.Panel66.Controls.Add(Me.Lbl_ky1006)
        Me.Panel66.Controls.Add(Me.Lbl_ky1004)
        Me.Panel66.Controls.Add(Me.Lbl_nm1062)
        Me.Panel66.Location = New System.Drawing.Point(349, 22)
        Me.Panel66.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(196, 46)
        Me.Panel66.TabIndex = 26
        '
        'Lbl_nm1063
        '
        Me.Lbl_nm1063.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm1063.Location = New System.Drawing.Point(166, 2)
        Me.Lbl_nm1063.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1063.Name = "Lbl_nm1063"
        Me.Lbl_nm1063.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm1063.TabIndex = 10
        Me.Lbl_nm1063.Text = "2"
        '
        'Lbl_ky1005
        '
        Me.Lbl_ky1005.AutoSize = True
        Me.Lbl_ky1005.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky1005.Location = New System.Drawing.Point(63, 25)
        Me.Lbl_ky1005.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky1005.Name = "Lbl_ky1005"
        Me.Lbl_ky1005.Size = New System.Drawing.Size(95, 15)
        Me.Lbl_ky1005.TabIndex = 9
        Me.Lbl_ky1005.Text = "τv = **.**"
        '
        'Lbl_ky1006
        '
        Me.Lbl_ky1006.AutoSize = True
        Me.Lbl_ky1006.Location = New System.Drawing.Point(19, 25)
        Me.Lbl_ky1006.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky1006.Name = "Lbl_ky1006"
        Me.Lbl_ky1006.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky1006.TabIndex = 6
        Me.Lbl_ky1006.Text = "≦"
        '
        'Lbl_ky1004
        '
        Me.Lbl_ky1004.AutoSize = True
        Me.Lbl_ky1004.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky1004.Location = New System.Drawing.Point(17, 2)
        Me.Lbl_ky1004.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky1004.Name = "Lbl_ky1004"
        Me.Lbl_ky1004.Size = New System.Drawing.Size(95, 15)
        Me.Lbl_ky1004.TabIndex = 5
        Me.Lbl_ky1004.Text = "τa = **.**"
        '
        'Lbl_nm1062
        '
        Me.Lbl_nm1062.AutoSize = True
        Me.Lbl_nm1062.Location = New System.Drawing.Point(121, 6)
        Me.Lbl_nm1062.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1062.Name = "Lbl_nm1062"
        Me.Lbl_nm1062.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_nm1062.TabIndex = 11
        Me.Lbl_nm1062.Text = "(N/mm )"
        '
        'Label137
        '
        Me.Label137.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label137.Location = New System.Drawing.Point(349, 0)
        Me.Label137.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(196, 23)
        Me.Label137.TabIndex = 25
        Me.Label137.Text = "上部工のせん断応力度"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label138
        '
        Me.Label138.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label138.Location = New System.Drawing.Point(154, 0)
        Me.Label138.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(196, 23)
        Me.Label138.TabIndex = 24
        Me.Label138.Text = "上部工の垂直支圧応力度"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel67
        '
        Me.Panel67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel67.Controls.Add(Me.Lbl_nm1061)
        Me.Panel67.Controls.Add(Me.Lbl_ky1002)
        Me.Panel67.Controls.Add(Me.Lbl_ky1003)
        Me.Panel67.Controls.Add(Me.Lbl_ky1001)
        Me.Panel67.Controls.Add(Me.Lbl_nm1060)
        Me.Panel67.Location = New System.Drawing.Point(154, 22)
        Me.Panel67.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(196, 46)
        Me.Panel67.TabIndex = 23
        '
        'Lbl_nm1061
        '
        Me.Lbl_nm1061.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm1061.Location = New System.Drawing.Point(166, 2)
        Me.Lbl_nm1061.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1061.Name = "Lbl_nm1061"
        Me.Lbl_nm1061.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm1061.TabIndex = 10
        Me.Lbl_nm1061.Text = "2"
        '
        'Lbl_ky1002
        '
        Me.Lbl_ky1002.AutoSize = True
        Me.Lbl_ky1002.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky1002.Location = New System.Drawing.Point(63, 25)
        Me.Lbl_ky1002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky1002.Name = "Lbl_ky1002"
        Me.Lbl_ky1002.Size = New System.Drawing.Size(103, 15)
        Me.Lbl_ky1002.TabIndex = 9
        Me.Lbl_ky1002.Text = "σcv = **.**"
        '
        'Lbl_ky1003
        '
        Me.Lbl_ky1003.AutoSize = True
        Me.Lbl_ky1003.Location = New System.Drawing.Point(19, 25)
        Me.Lbl_ky1003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky1003.Name = "Lbl_ky1003"
        Me.Lbl_ky1003.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky1003.TabIndex = 6
        Me.Lbl_ky1003.Text = "≦"
        '
        'Lbl_ky1001
        '
        Me.Lbl_ky1001.AutoSize = True
        Me.Lbl_ky1001.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky1001.Location = New System.Drawing.Point(17, 2)
        Me.Lbl_ky1001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky1001.Name = "Lbl_ky1001"
        Me.Lbl_ky1001.Size = New System.Drawing.Size(103, 15)
        Me.Lbl_ky1001.TabIndex = 5
        Me.Lbl_ky1001.Text = "σca = **.**"
        '
        'Lbl_nm1060
        '
        Me.Lbl_nm1060.AutoSize = True
        Me.Lbl_nm1060.Location = New System.Drawing.Point(121, 6)
        Me.Lbl_nm1060.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1060.Name = "Lbl_nm1060"
        Me.Lbl_nm1060.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_nm1060.TabIndex = 11
        Me.Lbl_nm1060.Text = "(N/mm )"
        '
        'Label145
        '
        Me.Label145.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label145.Location = New System.Drawing.Point(0, 111)
        Me.Label145.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(155, 68)
        Me.Label145.TabIndex = 22
        Me.Label145.Text = "水平力及び" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "モーメントに" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "対する照査"
        Me.Label145.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel68
        '
        Me.Panel68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel68.Controls.Add(Me.Lbl_nm1071)
        Me.Panel68.Controls.Add(Me.Lbl_ky1017)
        Me.Panel68.Controls.Add(Me.Lbl_ky1018)
        Me.Panel68.Controls.Add(Me.Lbl_ky1016)
        Me.Panel68.Controls.Add(Me.Lbl_nm1070)
        Me.Panel68.Location = New System.Drawing.Point(349, 133)
        Me.Panel68.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(196, 46)
        Me.Panel68.TabIndex = 21
        '
        'Lbl_nm1071
        '
        Me.Lbl_nm1071.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm1071.Location = New System.Drawing.Point(166, 2)
        Me.Lbl_nm1071.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1071.Name = "Lbl_nm1071"
        Me.Lbl_nm1071.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm1071.TabIndex = 10
        Me.Lbl_nm1071.Text = "2"
        '
        'Lbl_ky1017
        '
        Me.Lbl_ky1017.AutoSize = True
        Me.Lbl_ky1017.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky1017.Location = New System.Drawing.Point(63, 25)
        Me.Lbl_ky1017.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky1017.Name = "Lbl_ky1017"
        Me.Lbl_ky1017.Size = New System.Drawing.Size(95, 15)
        Me.Lbl_ky1017.TabIndex = 9
        Me.Lbl_ky1017.Text = "τh = **.**"
        '
        'Lbl_ky1018
        '
        Me.Lbl_ky1018.AutoSize = True
        Me.Lbl_ky1018.Location = New System.Drawing.Point(19, 25)
        Me.Lbl_ky1018.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky1018.Name = "Lbl_ky1018"
        Me.Lbl_ky1018.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky1018.TabIndex = 6
        Me.Lbl_ky1018.Text = "≦"
        '
        'Lbl_ky1016
        '
        Me.Lbl_ky1016.AutoSize = True
        Me.Lbl_ky1016.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky1016.Location = New System.Drawing.Point(17, 2)
        Me.Lbl_ky1016.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky1016.Name = "Lbl_ky1016"
        Me.Lbl_ky1016.Size = New System.Drawing.Size(95, 15)
        Me.Lbl_ky1016.TabIndex = 5
        Me.Lbl_ky1016.Text = "τa = **.**"
        '
        'Lbl_nm1070
        '
        Me.Lbl_nm1070.AutoSize = True
        Me.Lbl_nm1070.Location = New System.Drawing.Point(121, 6)
        Me.Lbl_nm1070.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1070.Name = "Lbl_nm1070"
        Me.Lbl_nm1070.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_nm1070.TabIndex = 11
        Me.Lbl_nm1070.Text = "(N/mm )"
        '
        'Label152
        '
        Me.Label152.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label152.Location = New System.Drawing.Point(349, 111)
        Me.Label152.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(196, 23)
        Me.Label152.TabIndex = 20
        Me.Label152.Text = "上部工の水平支圧応力度"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label153
        '
        Me.Label153.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label153.Location = New System.Drawing.Point(154, 111)
        Me.Label153.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(196, 23)
        Me.Label153.TabIndex = 19
        Me.Label153.Text = "上部工の垂直支圧応力度"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel69
        '
        Me.Panel69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel69.Controls.Add(Me.Lbl_nm1069)
        Me.Panel69.Controls.Add(Me.Lbl_nm1068)
        Me.Panel69.Controls.Add(Me.Lbl_ky1014)
        Me.Panel69.Controls.Add(Me.Lbl_ky1015)
        Me.Panel69.Controls.Add(Me.Lbl_ky1013)
        Me.Panel69.Location = New System.Drawing.Point(154, 133)
        Me.Panel69.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel69.Name = "Panel69"
        Me.Panel69.Size = New System.Drawing.Size(196, 46)
        Me.Panel69.TabIndex = 18
        '
        'Lbl_nm1069
        '
        Me.Lbl_nm1069.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm1069.Location = New System.Drawing.Point(166, 2)
        Me.Lbl_nm1069.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1069.Name = "Lbl_nm1069"
        Me.Lbl_nm1069.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm1069.TabIndex = 10
        Me.Lbl_nm1069.Text = "2"
        '
        'Lbl_nm1068
        '
        Me.Lbl_nm1068.AutoSize = True
        Me.Lbl_nm1068.Location = New System.Drawing.Point(121, 6)
        Me.Lbl_nm1068.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1068.Name = "Lbl_nm1068"
        Me.Lbl_nm1068.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_nm1068.TabIndex = 11
        Me.Lbl_nm1068.Text = "(N/mm )"
        '
        'Lbl_ky1014
        '
        Me.Lbl_ky1014.AutoSize = True
        Me.Lbl_ky1014.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky1014.Location = New System.Drawing.Point(63, 25)
        Me.Lbl_ky1014.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky1014.Name = "Lbl_ky1014"
        Me.Lbl_ky1014.Size = New System.Drawing.Size(103, 15)
        Me.Lbl_ky1014.TabIndex = 9
        Me.Lbl_ky1014.Text = "σch = **.**"
        '
        'Lbl_ky1015
        '
        Me.Lbl_ky1015.AutoSize = True
        Me.Lbl_ky1015.Location = New System.Drawing.Point(19, 25)
        Me.Lbl_ky1015.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky1015.Name = "Lbl_ky1015"
        Me.Lbl_ky1015.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky1015.TabIndex = 6
        Me.Lbl_ky1015.Text = "≦"
        '
        'Lbl_ky1013
        '
        Me.Lbl_ky1013.AutoSize = True
        Me.Lbl_ky1013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky1013.Location = New System.Drawing.Point(17, 2)
        Me.Lbl_ky1013.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky1013.Name = "Lbl_ky1013"
        Me.Lbl_ky1013.Size = New System.Drawing.Size(103, 15)
        Me.Lbl_ky1013.TabIndex = 5
        Me.Lbl_ky1013.Text = "σca = **.**"
        '
        'Label163
        '
        Me.Label163.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label163.Location = New System.Drawing.Point(0, 67)
        Me.Label163.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(273, 23)
        Me.Label163.TabIndex = 8
        Me.Label163.Text = "軸方向力に対する照査"
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel70
        '
        Me.Panel70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel70.Controls.Add(Me.Lbl_nm1067)
        Me.Panel70.Controls.Add(Me.Lbl_ky1011)
        Me.Panel70.Controls.Add(Me.Lbl_ky1010)
        Me.Panel70.Controls.Add(Me.Lbl_ky1012)
        Me.Panel70.Controls.Add(Me.Lbl_nm1066)
        Me.Panel70.Location = New System.Drawing.Point(272, 89)
        Me.Panel70.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(273, 23)
        Me.Panel70.TabIndex = 16
        '
        'Lbl_nm1067
        '
        Me.Lbl_nm1067.AutoSize = True
        Me.Lbl_nm1067.Location = New System.Drawing.Point(199, 4)
        Me.Lbl_nm1067.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1067.Name = "Lbl_nm1067"
        Me.Lbl_nm1067.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm1067.TabIndex = 10
        Me.Lbl_nm1067.Text = "(m)"
        '
        'Lbl_ky1011
        '
        Me.Lbl_ky1011.AutoSize = True
        Me.Lbl_ky1011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky1011.Location = New System.Drawing.Point(155, 4)
        Me.Lbl_ky1011.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky1011.Name = "Lbl_ky1011"
        Me.Lbl_ky1011.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_ky1011.TabIndex = 8
        Me.Lbl_ky1011.Text = "1.000"
        '
        'Lbl_ky1010
        '
        Me.Lbl_ky1010.AutoSize = True
        Me.Lbl_ky1010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky1010.Location = New System.Drawing.Point(63, 4)
        Me.Lbl_ky1010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky1010.Name = "Lbl_ky1010"
        Me.Lbl_ky1010.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_ky1010.TabIndex = 7
        Me.Lbl_ky1010.Text = "01.000"
        '
        'Lbl_ky1012
        '
        Me.Lbl_ky1012.AutoSize = True
        Me.Lbl_ky1012.Location = New System.Drawing.Point(124, 4)
        Me.Lbl_ky1012.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky1012.Name = "Lbl_ky1012"
        Me.Lbl_ky1012.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky1012.TabIndex = 6
        Me.Lbl_ky1012.Text = "≦"
        '
        'Lbl_nm1066
        '
        Me.Lbl_nm1066.AutoSize = True
        Me.Lbl_nm1066.Location = New System.Drawing.Point(16, 4)
        Me.Lbl_nm1066.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1066.Name = "Lbl_nm1066"
        Me.Lbl_nm1066.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm1066.TabIndex = 5
        Me.Lbl_nm1066.Text = "L ="
        '
        'Label169
        '
        Me.Label169.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label169.Location = New System.Drawing.Point(272, 67)
        Me.Label169.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(273, 23)
        Me.Label169.TabIndex = 15
        Me.Label169.Text = "杭頭モーメントに対する照査"
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel71
        '
        Me.Panel71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel71.Controls.Add(Me.Lbl_nm1065)
        Me.Panel71.Controls.Add(Me.Lbl_ky1008)
        Me.Panel71.Controls.Add(Me.Lbl_ky1007)
        Me.Panel71.Controls.Add(Me.Lbl_ky1009)
        Me.Panel71.Controls.Add(Me.Lbl_nm1064)
        Me.Panel71.Location = New System.Drawing.Point(0, 89)
        Me.Panel71.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel71.Name = "Panel71"
        Me.Panel71.Size = New System.Drawing.Size(273, 23)
        Me.Panel71.TabIndex = 14
        '
        'Lbl_nm1065
        '
        Me.Lbl_nm1065.AutoSize = True
        Me.Lbl_nm1065.Location = New System.Drawing.Point(199, 2)
        Me.Lbl_nm1065.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1065.Name = "Lbl_nm1065"
        Me.Lbl_nm1065.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm1065.TabIndex = 9
        Me.Lbl_nm1065.Text = "(m)"
        '
        'Lbl_ky1008
        '
        Me.Lbl_ky1008.AutoSize = True
        Me.Lbl_ky1008.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky1008.Location = New System.Drawing.Point(155, 4)
        Me.Lbl_ky1008.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky1008.Name = "Lbl_ky1008"
        Me.Lbl_ky1008.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_ky1008.TabIndex = 8
        Me.Lbl_ky1008.Text = "1.000"
        '
        'Lbl_ky1007
        '
        Me.Lbl_ky1007.AutoSize = True
        Me.Lbl_ky1007.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky1007.Location = New System.Drawing.Point(63, 4)
        Me.Lbl_ky1007.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky1007.Name = "Lbl_ky1007"
        Me.Lbl_ky1007.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_ky1007.TabIndex = 7
        Me.Lbl_ky1007.Text = "01.000"
        '
        'Lbl_ky1009
        '
        Me.Lbl_ky1009.AutoSize = True
        Me.Lbl_ky1009.Location = New System.Drawing.Point(124, 4)
        Me.Lbl_ky1009.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky1009.Name = "Lbl_ky1009"
        Me.Lbl_ky1009.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky1009.TabIndex = 6
        Me.Lbl_ky1009.Text = "≦"
        '
        'Lbl_nm1064
        '
        Me.Lbl_nm1064.AutoSize = True
        Me.Lbl_nm1064.Location = New System.Drawing.Point(16, 4)
        Me.Lbl_nm1064.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1064.Name = "Lbl_nm1064"
        Me.Lbl_nm1064.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm1064.TabIndex = 5
        Me.Lbl_nm1064.Text = "L ="
        '
        'Pnl_kt1002
        '
        Me.Pnl_kt1002.Controls.Add(Me.Label96)
        Me.Pnl_kt1002.Controls.Add(Me.Panel60)
        Me.Pnl_kt1002.Controls.Add(Me.Label105)
        Me.Pnl_kt1002.Controls.Add(Me.Label106)
        Me.Pnl_kt1002.Controls.Add(Me.Panel61)
        Me.Pnl_kt1002.Controls.Add(Me.Panel62)
        Me.Pnl_kt1002.Controls.Add(Me.Label119)
        Me.Pnl_kt1002.Controls.Add(Me.Label120)
        Me.Pnl_kt1002.Controls.Add(Me.Panel63)
        Me.Pnl_kt1002.Controls.Add(Me.Panel64)
        Me.Pnl_kt1002.Location = New System.Drawing.Point(4, 60)
        Me.Pnl_kt1002.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_kt1002.Name = "Pnl_kt1002"
        Me.Pnl_kt1002.Size = New System.Drawing.Size(576, 192)
        Me.Pnl_kt1002.TabIndex = 19
        '
        'Label96
        '
        Me.Label96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label96.Location = New System.Drawing.Point(0, 0)
        Me.Label96.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(273, 23)
        Me.Label96.TabIndex = 5
        Me.Label96.Text = "押し抜きせん断に関する照査"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel60
        '
        Me.Panel60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel60.Controls.Add(Me.Lbl_gH1013)
        Me.Panel60.Controls.Add(Me.Lbl_gH1012)
        Me.Panel60.Controls.Add(Me.Lbl_gH1014)
        Me.Panel60.Controls.Add(Me.Lbl_nm1044)
        Me.Panel60.Location = New System.Drawing.Point(0, 154)
        Me.Panel60.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(545, 23)
        Me.Panel60.TabIndex = 18
        '
        'Lbl_gH1013
        '
        Me.Lbl_gH1013.AutoSize = True
        Me.Lbl_gH1013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH1013.Location = New System.Drawing.Point(361, 4)
        Me.Lbl_gH1013.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH1013.Name = "Lbl_gH1013"
        Me.Lbl_gH1013.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gH1013.TabIndex = 8
        Me.Lbl_gH1013.Text = "1.000"
        '
        'Lbl_gH1012
        '
        Me.Lbl_gH1012.AutoSize = True
        Me.Lbl_gH1012.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH1012.Location = New System.Drawing.Point(269, 4)
        Me.Lbl_gH1012.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH1012.Name = "Lbl_gH1012"
        Me.Lbl_gH1012.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gH1012.TabIndex = 7
        Me.Lbl_gH1012.Text = "01.000"
        '
        'Lbl_gH1014
        '
        Me.Lbl_gH1014.AutoSize = True
        Me.Lbl_gH1014.Location = New System.Drawing.Point(331, 4)
        Me.Lbl_gH1014.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH1014.Name = "Lbl_gH1014"
        Me.Lbl_gH1014.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gH1014.TabIndex = 6
        Me.Lbl_gH1014.Text = "≦"
        '
        'Lbl_nm1044
        '
        Me.Lbl_nm1044.AutoSize = True
        Me.Lbl_nm1044.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_nm1044.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1044.Name = "Lbl_nm1044"
        Me.Lbl_nm1044.Size = New System.Drawing.Size(94, 15)
        Me.Lbl_nm1044.TabIndex = 5
        Me.Lbl_nm1044.Text = "γi・Sd・Vud ="
        '
        'Label105
        '
        Me.Label105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label105.Location = New System.Drawing.Point(0, 44)
        Me.Label105.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(545, 23)
        Me.Label105.TabIndex = 8
        Me.Label105.Text = "軸方向力に対する照査"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label106
        '
        Me.Label106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label106.Location = New System.Drawing.Point(0, 132)
        Me.Label106.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(545, 23)
        Me.Label106.TabIndex = 17
        Me.Label106.Text = "水平方向の押し抜きせん断に対する照査"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel61
        '
        Me.Panel61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel61.Controls.Add(Me.Lbl_gH1001)
        Me.Panel61.Controls.Add(Me.Lbl_gH1000)
        Me.Panel61.Controls.Add(Me.Lbl_gH1002)
        Me.Panel61.Controls.Add(Me.Lbl_nm1040)
        Me.Panel61.Location = New System.Drawing.Point(0, 22)
        Me.Panel61.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(273, 23)
        Me.Panel61.TabIndex = 11
        '
        'Lbl_gH1001
        '
        Me.Lbl_gH1001.AutoSize = True
        Me.Lbl_gH1001.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH1001.Location = New System.Drawing.Point(218, 4)
        Me.Lbl_gH1001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH1001.Name = "Lbl_gH1001"
        Me.Lbl_gH1001.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gH1001.TabIndex = 8
        Me.Lbl_gH1001.Text = "1.000"
        '
        'Lbl_gH1000
        '
        Me.Lbl_gH1000.AutoSize = True
        Me.Lbl_gH1000.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH1000.Location = New System.Drawing.Point(131, 4)
        Me.Lbl_gH1000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH1000.Name = "Lbl_gH1000"
        Me.Lbl_gH1000.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gH1000.TabIndex = 7
        Me.Lbl_gH1000.Text = "01.000"
        '
        'Lbl_gH1002
        '
        Me.Lbl_gH1002.AutoSize = True
        Me.Lbl_gH1002.Location = New System.Drawing.Point(192, 4)
        Me.Lbl_gH1002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH1002.Name = "Lbl_gH1002"
        Me.Lbl_gH1002.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gH1002.TabIndex = 6
        Me.Lbl_gH1002.Text = "≦"
        '
        'Lbl_nm1040
        '
        Me.Lbl_nm1040.AutoSize = True
        Me.Lbl_nm1040.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_nm1040.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1040.Name = "Lbl_nm1040"
        Me.Lbl_nm1040.Size = New System.Drawing.Size(101, 15)
        Me.Lbl_nm1040.TabIndex = 5
        Me.Lbl_nm1040.Text = "γi・Vd・Vpcd ="
        '
        'Panel62
        '
        Me.Panel62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel62.Controls.Add(Me.Lbl_gH1010)
        Me.Panel62.Controls.Add(Me.Lbl_gH1009)
        Me.Panel62.Controls.Add(Me.Lbl_gH1011)
        Me.Panel62.Controls.Add(Me.Lbl_nm1043)
        Me.Panel62.Location = New System.Drawing.Point(0, 110)
        Me.Panel62.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(545, 23)
        Me.Panel62.TabIndex = 16
        '
        'Lbl_gH1010
        '
        Me.Lbl_gH1010.AutoSize = True
        Me.Lbl_gH1010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH1010.Location = New System.Drawing.Point(361, 4)
        Me.Lbl_gH1010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH1010.Name = "Lbl_gH1010"
        Me.Lbl_gH1010.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gH1010.TabIndex = 8
        Me.Lbl_gH1010.Text = "1.000"
        '
        'Lbl_gH1009
        '
        Me.Lbl_gH1009.AutoSize = True
        Me.Lbl_gH1009.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH1009.Location = New System.Drawing.Point(269, 4)
        Me.Lbl_gH1009.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH1009.Name = "Lbl_gH1009"
        Me.Lbl_gH1009.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gH1009.TabIndex = 7
        Me.Lbl_gH1009.Text = "01.000"
        '
        'Lbl_gH1011
        '
        Me.Lbl_gH1011.AutoSize = True
        Me.Lbl_gH1011.Location = New System.Drawing.Point(331, 4)
        Me.Lbl_gH1011.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH1011.Name = "Lbl_gH1011"
        Me.Lbl_gH1011.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gH1011.TabIndex = 6
        Me.Lbl_gH1011.Text = "≦"
        '
        'Lbl_nm1043
        '
        Me.Lbl_nm1043.AutoSize = True
        Me.Lbl_nm1043.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_nm1043.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1043.Name = "Lbl_nm1043"
        Me.Lbl_nm1043.Size = New System.Drawing.Size(98, 15)
        Me.Lbl_nm1043.TabIndex = 5
        Me.Lbl_nm1043.Text = "γi・Md・Mud ="
        '
        'Label119
        '
        Me.Label119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label119.Location = New System.Drawing.Point(272, 0)
        Me.Label119.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(273, 23)
        Me.Label119.TabIndex = 12
        Me.Label119.Text = "引き抜きせん断に関する照査"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label120
        '
        Me.Label120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label120.Location = New System.Drawing.Point(0, 88)
        Me.Label120.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(545, 23)
        Me.Label120.TabIndex = 15
        Me.Label120.Text = "杭頭モーメントに対する照査"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel63
        '
        Me.Panel63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel63.Controls.Add(Me.Lbl_gH1004)
        Me.Panel63.Controls.Add(Me.Lbl_gH1003)
        Me.Panel63.Controls.Add(Me.Lbl_gH1005)
        Me.Panel63.Controls.Add(Me.Lbl_nm1041)
        Me.Panel63.Location = New System.Drawing.Point(272, 22)
        Me.Panel63.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(273, 23)
        Me.Panel63.TabIndex = 13
        '
        'Lbl_gH1004
        '
        Me.Lbl_gH1004.AutoSize = True
        Me.Lbl_gH1004.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH1004.Location = New System.Drawing.Point(218, 4)
        Me.Lbl_gH1004.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH1004.Name = "Lbl_gH1004"
        Me.Lbl_gH1004.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gH1004.TabIndex = 8
        Me.Lbl_gH1004.Text = "1.000"
        '
        'Lbl_gH1003
        '
        Me.Lbl_gH1003.AutoSize = True
        Me.Lbl_gH1003.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH1003.Location = New System.Drawing.Point(131, 4)
        Me.Lbl_gH1003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH1003.Name = "Lbl_gH1003"
        Me.Lbl_gH1003.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gH1003.TabIndex = 7
        Me.Lbl_gH1003.Text = "01.000"
        '
        'Lbl_gH1005
        '
        Me.Lbl_gH1005.AutoSize = True
        Me.Lbl_gH1005.Location = New System.Drawing.Point(192, 4)
        Me.Lbl_gH1005.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH1005.Name = "Lbl_gH1005"
        Me.Lbl_gH1005.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gH1005.TabIndex = 6
        Me.Lbl_gH1005.Text = "≦"
        '
        'Lbl_nm1041
        '
        Me.Lbl_nm1041.AutoSize = True
        Me.Lbl_nm1041.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_nm1041.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1041.Name = "Lbl_nm1041"
        Me.Lbl_nm1041.Size = New System.Drawing.Size(101, 15)
        Me.Lbl_nm1041.TabIndex = 5
        Me.Lbl_nm1041.Text = "γi・Vd・Vpcd ="
        '
        'Panel64
        '
        Me.Panel64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel64.Controls.Add(Me.Lbl_gH1007)
        Me.Panel64.Controls.Add(Me.Lbl_gH1006)
        Me.Panel64.Controls.Add(Me.Lbl_gH1008)
        Me.Panel64.Controls.Add(Me.Lbl_nm1042)
        Me.Panel64.Location = New System.Drawing.Point(0, 66)
        Me.Panel64.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(545, 23)
        Me.Panel64.TabIndex = 14
        '
        'Lbl_gH1007
        '
        Me.Lbl_gH1007.AutoSize = True
        Me.Lbl_gH1007.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH1007.Location = New System.Drawing.Point(361, 4)
        Me.Lbl_gH1007.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH1007.Name = "Lbl_gH1007"
        Me.Lbl_gH1007.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gH1007.TabIndex = 8
        Me.Lbl_gH1007.Text = "1.000"
        '
        'Lbl_gH1006
        '
        Me.Lbl_gH1006.AutoSize = True
        Me.Lbl_gH1006.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH1006.Location = New System.Drawing.Point(269, 4)
        Me.Lbl_gH1006.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH1006.Name = "Lbl_gH1006"
        Me.Lbl_gH1006.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gH1006.TabIndex = 7
        Me.Lbl_gH1006.Text = "01.000"
        '
        'Lbl_gH1008
        '
        Me.Lbl_gH1008.AutoSize = True
        Me.Lbl_gH1008.Location = New System.Drawing.Point(331, 4)
        Me.Lbl_gH1008.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH1008.Name = "Lbl_gH1008"
        Me.Lbl_gH1008.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gH1008.TabIndex = 6
        Me.Lbl_gH1008.Text = "≦"
        '
        'Lbl_nm1042
        '
        Me.Lbl_nm1042.AutoSize = True
        Me.Lbl_nm1042.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_nm1042.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1042.Name = "Lbl_nm1042"
        Me.Lbl_nm1042.Size = New System.Drawing.Size(94, 15)
        Me.Lbl_nm1042.TabIndex = 5
        Me.Lbl_nm1042.Text = "γi・Pd・Pud ="
        '
        'Lbl_gm1020
        '
        Me.Lbl_gm1020.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm1020.Location = New System.Drawing.Point(168, 4)
        Me.Lbl_gm1020.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1020.Name = "Lbl_gm1020"
        Me.Lbl_gm1020.Size = New System.Drawing.Size(381, 57)
        Me.Lbl_gm1020.TabIndex = 4
        Me.Lbl_gm1020.Text = "Label28"
        Me.Lbl_gm1020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm1001
        '
        Me.Pnl_gm1001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm1001.Controls.Add(Me.Btn_gm107)
        Me.Pnl_gm1001.Controls.Add(Me.Btn_gm106)
        Me.Pnl_gm1001.Controls.Add(Me.Btn_gm105)
        Me.Pnl_gm1001.Controls.Add(Me.Btn_gm104)
        Me.Pnl_gm1001.Controls.Add(Me.Cmb_gm101)
        Me.Pnl_gm1001.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm1001.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm1001.Name = "Pnl_gm1001"
        Me.Pnl_gm1001.Size = New System.Drawing.Size(165, 57)
        Me.Pnl_gm1001.TabIndex = 0
        '
        'Btn_gm107
        '
        Me.Btn_gm107.Location = New System.Drawing.Point(122, 25)
        Me.Btn_gm107.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm107.Name = "Btn_gm107"
        Me.Btn_gm107.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm107.TabIndex = 8
        Me.Btn_gm107.Text = ">>"
        Me.Btn_gm107.UseVisualStyleBackColor = True
        '
        'Btn_gm106
        '
        Me.Btn_gm106.Location = New System.Drawing.Point(81, 25)
        Me.Btn_gm106.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm106.Name = "Btn_gm106"
        Me.Btn_gm106.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm106.TabIndex = 7
        Me.Btn_gm106.Text = ">"
        Me.Btn_gm106.UseVisualStyleBackColor = True
        '
        'Btn_gm105
        '
        Me.Btn_gm105.Location = New System.Drawing.Point(40, 25)
        Me.Btn_gm105.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm105.Name = "Btn_gm105"
        Me.Btn_gm105.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm105.TabIndex = 6
        Me.Btn_gm105.Text = "<"
        Me.Btn_gm105.UseVisualStyleBackColor = True
        '
        'Btn_gm104
        '
        Me.Btn_gm104.Location = New System.Drawing.Point(-1, 25)
        Me.Btn_gm104.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm104.Name = "Btn_gm104"
        Me.Btn_gm104.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm104.TabIndex = 5
        Me.Btn_gm104.Text = "<<"
        Me.Btn_gm104.UseVisualStyleBackColor = True
        '
        'Cmb_gm101
        '
        Me.Cmb_gm101.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm101.FormattingEnabled = True
        Me.Cmb_gm101.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm101.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm101.Name = "Cmb_gm101"
        Me.Cmb_gm101.Size = New System.Drawing.Size(164, 23)
        Me.Cmb_gm101.TabIndex = 1
        '
        'Tab_P022
        '
        Me.Tab_P022.Controls.Add(Me.Panel90)
        Me.Tab_P022.Controls.Add(Me.Panel73)
        Me.Tab_P022.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P022.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P022.Name = "Tab_P022"
        Me.Tab_P022.Size = New System.Drawing.Size(797, 314)
        Me.Tab_P022.TabIndex = 2
        Me.Tab_P022.Text = "根入れ長"
        Me.Tab_P022.UseVisualStyleBackColor = True
        '
        'Panel90
        '
        Me.Panel90.Controls.Add(Me.Lbl_gmKnt1002)
        Me.Panel90.Location = New System.Drawing.Point(122, 275)
        Me.Panel90.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel90.Name = "Panel90"
        Me.Panel90.Size = New System.Drawing.Size(272, 29)
        Me.Panel90.TabIndex = 8
        Me.Panel90.Visible = False
        '
        'Lbl_gmKnt1002
        '
        Me.Lbl_gmKnt1002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt1002.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_gmKnt1002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gmKnt1002.Name = "Lbl_gmKnt1002"
        Me.Lbl_gmKnt1002.Size = New System.Drawing.Size(62, 20)
        Me.Lbl_gmKnt1002.TabIndex = 6
        Me.Lbl_gmKnt1002.Text = "14/14"
        Me.Lbl_gmKnt1002.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel73
        '
        Me.Panel73.Controls.Add(Me.Panel74)
        Me.Panel73.Controls.Add(Me.Lbl_gm1021)
        Me.Panel73.Controls.Add(Me.Pnl_gm1002)
        Me.Panel73.Location = New System.Drawing.Point(122, 8)
        Me.Panel73.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel73.Name = "Panel73"
        Me.Panel73.Size = New System.Drawing.Size(553, 246)
        Me.Panel73.TabIndex = 5
        '
        'Panel74
        '
        Me.Panel74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel74.Controls.Add(Me.Pnl_gm1011)
        Me.Panel74.Controls.Add(Me.Pnl_gm1010)
        Me.Panel74.Location = New System.Drawing.Point(4, 60)
        Me.Panel74.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel74.Name = "Panel74"
        Me.Panel74.Size = New System.Drawing.Size(545, 181)
        Me.Panel74.TabIndex = 10
    End Sub

End Class
