Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.Lbl_gm0032.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0032.Name = "Lbl_gm0032"
        Me.Lbl_gm0032.Size = New System.Drawing.Size(154, 15)
        Me.Lbl_gm0032.TabIndex = 15
        Me.Lbl_gm0032.Text = "渡　 版節点の結合条件"
        '
        'Cmb_gm0001
        '
        Me.Cmb_gm0001.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0001.FormattingEnabled = True
        Me.Cmb_gm0001.Location = New System.Drawing.Point(240, 15)
        Me.Cmb_gm0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0001.Name = "Cmb_gm0001"
        Me.Cmb_gm0001.Size = New System.Drawing.Size(140, 23)
        Me.Cmb_gm0001.TabIndex = 0
        '
        'Cmb_gm0002
        '
        Me.Cmb_gm0002.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0002.FormattingEnabled = True
        Me.Cmb_gm0002.Location = New System.Drawing.Point(240, 41)
        Me.Cmb_gm0002.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0002.Name = "Cmb_gm0002"
        Me.Cmb_gm0002.Size = New System.Drawing.Size(140, 23)
        Me.Cmb_gm0002.TabIndex = 1
        '
        'Tab_P004
        '
        Me.Tab_P004.Controls.Add(Me.Bt_Help0003)
        Me.Tab_P004.Controls.Add(Me.Gpb_gm0031)
        Me.Tab_P004.Controls.Add(Me.Gpb_gm0033)
        Me.Tab_P004.Controls.Add(Me.Gpb_gm0030)
        Me.Tab_P004.Controls.Add(Me.Gpb_gm0032)
        Me.Tab_P004.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P004.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P004.Name = "Tab_P004"
        Me.Tab_P004.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P004.TabIndex = 4
        Me.Tab_P004.Text = "検討条件"
        Me.Tab_P004.UseVisualStyleBackColor = True
        '
        'Bt_Help0003
        '
        Me.Bt_Help0003.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help0003.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help0003.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0003.Name = "Bt_Help0003"
        Me.Bt_Help0003.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0003.TabIndex = 12
        Me.Bt_Help0003.Text = "ヘルプ"
        Me.Bt_Help0003.UseVisualStyleBackColor = True
        '
        'Gpb_gm0031
        '
        Me.Gpb_gm0031.Controls.Add(Me.Gpb_gm0034)
        Me.Gpb_gm0031.Controls.Add(Me.Chk_gm0036)
        Me.Gpb_gm0031.Controls.Add(Me.Chk_gm0035)
        Me.Gpb_gm0031.Controls.Add(Me.Chk_gm0034)
        Me.Gpb_gm0031.Controls.Add(Me.Chk_gm0033)
        Me.Gpb_gm0031.Controls.Add(Me.Chk_gm0032)
        Me.Gpb_gm0031.Controls.Add(Me.Chk_gm0031)
        Me.Gpb_gm0031.Controls.Add(Me.Chk_gm0030)
        Me.Gpb_gm0031.Location = New System.Drawing.Point(528, 31)
        Me.Gpb_gm0031.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0031.Name = "Gpb_gm0031"
        Me.Gpb_gm0031.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0031.Size = New System.Drawing.Size(287, 196)
        Me.Gpb_gm0031.TabIndex = 1
        Me.Gpb_gm0031.TabStop = False
        Me.Gpb_gm0031.Text = "法線平行方向２"
        '
        'Gpb_gm0034
        '
        Me.Gpb_gm0034.Controls.Add(Me.Cmb_gm0015)
        Me.Gpb_gm0034.Controls.Add(Me.Opt_gm0014)
        Me.Gpb_gm0034.Controls.Add(Me.Opt_gm0013)
        Me.Gpb_gm0034.Location = New System.Drawing.Point(20, 119)
        Me.Gpb_gm0034.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0034.Name = "Gpb_gm0034"
        Me.Gpb_gm0034.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0034.Size = New System.Drawing.Size(233, 72)
        Me.Gpb_gm0034.TabIndex = 8
        Me.Gpb_gm0034.TabStop = False
        Me.Gpb_gm0034.Text = "検討方向"
        '
        'Cmb_gm0015
        '
        Me.Cmb_gm0015.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0015.FormattingEnabled = True
        Me.Cmb_gm0015.Location = New System.Drawing.Point(119, 42)
        Me.Cmb_gm0015.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0015.Name = "Cmb_gm0015"
        Me.Cmb_gm0015.Size = New System.Drawing.Size(91, 23)
        Me.Cmb_gm0015.TabIndex = 2
        '
        'Opt_gm0014
        '
        Me.Opt_gm0014.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0014.Location = New System.Drawing.Point(119, 17)
        Me.Opt_gm0014.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0014.Name = "Opt_gm0014"
        Me.Opt_gm0014.Size = New System.Drawing.Size(91, 24)
        Me.Opt_gm0014.TabIndex = 1
        Me.Opt_gm0014.TabStop = True
        Me.Opt_gm0014.Text = "一方向のみ"
        Me.Opt_gm0014.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0014.UseVisualStyleBackColor = True
        '
        'Opt_gm0013
        '
        Me.Opt_gm0013.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0013.Location = New System.Drawing.Point(20, 17)
        Me.Opt_gm0013.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0013.Name = "Opt_gm0013"
        Me.Opt_gm0013.Size = New System.Drawing.Size(91, 24)
        Me.Opt_gm0013.TabIndex = 0
        Me.Opt_gm0013.TabStop = True
        Me.Opt_gm0013.Text = "両方向"
        Me.Opt_gm0013.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0013.UseVisualStyleBackColor = True
        '
        'Chk_gm0036
        '
        Me.Chk_gm0036.AutoSize = True
        Me.Chk_gm0036.Location = New System.Drawing.Point(20, 95)
        Me.Chk_gm0036.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0036.Name = "Chk_gm0036"
        Me.Chk_gm0036.Size = New System.Drawing.Size(71, 19)
        Me.Chk_gm0036.TabIndex = 6
        Me.Chk_gm0036.Text = "暴風時"
        Me.Chk_gm0036.UseVisualStyleBackColor = True
        '
        'Chk_gm0035
        '
        Me.Chk_gm0035.AutoSize = True
        Me.Chk_gm0035.Location = New System.Drawing.Point(24, 252)
        Me.Chk_gm0035.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0035.Name = "Chk_gm0035"
        Me.Chk_gm0035.Size = New System.Drawing.Size(202, 19)
        Me.Chk_gm0035.TabIndex = 5
        Me.Chk_gm0035.Text = "接岸時（法線直角方向のみ）"
        Me.Chk_gm0035.UseVisualStyleBackColor = True
        '
        'Chk_gm0034
        '
        Me.Chk_gm0034.AutoSize = True
        Me.Chk_gm0034.Location = New System.Drawing.Point(24, 234)
        Me.Chk_gm0034.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0034.Name = "Chk_gm0034"
        Me.Chk_gm0034.Size = New System.Drawing.Size(202, 19)
        Me.Chk_gm0034.TabIndex = 4
        Me.Chk_gm0034.Text = "牽引時（法線直角方向のみ）"
        Me.Chk_gm0034.UseVisualStyleBackColor = True
        '
        'Chk_gm0033
        '
        Me.Chk_gm0033.AutoSize = True
        Me.Chk_gm0033.Location = New System.Drawing.Point(20, 76)
        Me.Chk_gm0033.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0033.Name = "Chk_gm0033"
        Me.Chk_gm0033.Size = New System.Drawing.Size(221, 19)
        Me.Chk_gm0033.TabIndex = 3
        Me.Chk_gm0033.Text = "クレーン設置時（レベル１地震動）"
        Me.Chk_gm0033.UseVisualStyleBackColor = True
        '
        'Chk_gm0032
        '
        Me.Chk_gm0032.AutoSize = True
        Me.Chk_gm0032.Location = New System.Drawing.Point(20, 58)
        Me.Chk_gm0032.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0032.Name = "Chk_gm0032"
        Me.Chk_gm0032.Size = New System.Drawing.Size(115, 19)
        Me.Chk_gm0032.TabIndex = 2
        Me.Chk_gm0032.Text = "クレーン設置時"
        Me.Chk_gm0032.UseVisualStyleBackColor = True
        '
        'Chk_gm0031
        '
        Me.Chk_gm0031.AutoSize = True
        Me.Chk_gm0031.Location = New System.Drawing.Point(20, 39)
        Me.Chk_gm0031.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0031.Name = "Chk_gm0031"
        Me.Chk_gm0031.Size = New System.Drawing.Size(116, 19)
        Me.Chk_gm0031.TabIndex = 1
        Me.Chk_gm0031.Text = "レベル１地震動"
        Me.Chk_gm0031.UseVisualStyleBackColor = True
        '
        'Chk_gm0030
        '
        Me.Chk_gm0030.AutoSize = True
        Me.Chk_gm0030.Location = New System.Drawing.Point(20, 20)
        Me.Chk_gm0030.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0030.Name = "Chk_gm0030"
        Me.Chk_gm0030.Size = New System.Drawing.Size(86, 19)
        Me.Chk_gm0030.TabIndex = 0
        Me.Chk_gm0030.Text = "永続状態"
        Me.Chk_gm0030.UseVisualStyleBackColor = True
        '
        'Gpb_gm0033
        '
        Me.Gpb_gm0033.Controls.Add(Me.Gpb_gm0036)
        Me.Gpb_gm0033.Controls.Add(Me.Chk_gm0026)
        Me.Gpb_gm0033.Controls.Add(Me.Chk_gm0025)
        Me.Gpb_gm0033.Controls.Add(Me.Chk_gm0024)
        Me.Gpb_gm0033.Controls.Add(Me.Chk_gm0023)
        Me.Gpb_gm0033.Controls.Add(Me.Chk_gm0022)
        Me.Gpb_gm0033.Controls.Add(Me.Chk_gm0021)
        Me.Gpb_gm0033.Controls.Add(Me.Chk_gm0020)
        Me.Gpb_gm0033.Location = New System.Drawing.Point(527, 246)
        Me.Gpb_gm0033.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0033.Name = "Gpb_gm0033"
        Me.Gpb_gm0033.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0033.Size = New System.Drawing.Size(287, 234)
        Me.Gpb_gm0033.TabIndex = 3
        Me.Gpb_gm0033.TabStop = False
        Me.Gpb_gm0033.Text = "法線直角方向２"
        '
        'Gpb_gm0036
        '
        Me.Gpb_gm0036.Controls.Add(Me.Cmb_gm0017)
        Me.Gpb_gm0036.Controls.Add(Me.Opt_gm0018)
        Me.Gpb_gm0036.Controls.Add(Me.Opt_gm0017)
        Me.Gpb_gm0036.Location = New System.Drawing.Point(20, 156)
        Me.Gpb_gm0036.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0036.Name = "Gpb_gm0036"
        Me.Gpb_gm0036.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0036.Size = New System.Drawing.Size(233, 72)
        Me.Gpb_gm0036.TabIndex = 9
        Me.Gpb_gm0036.TabStop = False
        Me.Gpb_gm0036.Text = "検討方向"
        '
        'Cmb_gm0017
        '
        Me.Cmb_gm0017.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0017.FormattingEnabled = True
        Me.Cmb_gm0017.Location = New System.Drawing.Point(119, 42)
        Me.Cmb_gm0017.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0017.Name = "Cmb_gm0017"
        Me.Cmb_gm0017.Size = New System.Drawing.Size(91, 23)
        Me.Cmb_gm0017.TabIndex = 2
        '
        'Opt_gm0018
        '
        Me.Opt_gm0018.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0018.Location = New System.Drawing.Point(119, 17)
        Me.Opt_gm0018.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0018.Name = "Opt_gm0018"
        Me.Opt_gm0018.Size = New System.Drawing.Size(91, 24)
        Me.Opt_gm0018.TabIndex = 1
        Me.Opt_gm0018.TabStop = True
        Me.Opt_gm0018.Text = "一方向のみ"
        Me.Opt_gm0018.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0018.UseVisualStyleBackColor = True
        '
        'Opt_gm0017
        '
        Me.Opt_gm0017.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0017.Location = New System.Drawing.Point(20, 17)
        Me.Opt_gm0017.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0017.Name = "Opt_gm0017"
        Me.Opt_gm0017.Size = New System.Drawing.Size(91, 24)
        Me.Opt_gm0017.TabIndex = 0
        Me.Opt_gm0017.TabStop = True
        Me.Opt_gm0017.Text = "両方向"
        Me.Opt_gm0017.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0017.UseVisualStyleBackColor = True
        '
        'Chk_gm0026
        '
        Me.Chk_gm0026.AutoSize = True
        Me.Chk_gm0026.Location = New System.Drawing.Point(20, 132)
        Me.Chk_gm0026.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0026.Name = "Chk_gm0026"
        Me.Chk_gm0026.Size = New System.Drawing.Size(71, 19)
        Me.Chk_gm0026.TabIndex = 6
        Me.Chk_gm0026.Text = "暴風時"
        Me.Chk_gm0026.UseVisualStyleBackColor = True
        '
        'Chk_gm0025
        '
        Me.Chk_gm0025.AutoSize = True
        Me.Chk_gm0025.Location = New System.Drawing.Point(20, 114)
        Me.Chk_gm0025.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0025.Name = "Chk_gm0025"
        Me.Chk_gm0025.Size = New System.Drawing.Size(71, 19)
        Me.Chk_gm0025.TabIndex = 5
        Me.Chk_gm0025.Text = "接岸時"
        Me.Chk_gm0025.UseVisualStyleBackColor = True
        '
        'Chk_gm0024
        '
        Me.Chk_gm0024.AutoSize = True
        Me.Chk_gm0024.Location = New System.Drawing.Point(20, 95)
        Me.Chk_gm0024.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0024.Name = "Chk_gm0024"
        Me.Chk_gm0024.Size = New System.Drawing.Size(71, 19)
        Me.Chk_gm0024.TabIndex = 4
        Me.Chk_gm0024.Text = "牽引時"
        Me.Chk_gm0024.UseVisualStyleBackColor = True
        '
        'Chk_gm0023
        '
        Me.Chk_gm0023.AutoSize = True
        Me.Chk_gm0023.Location = New System.Drawing.Point(20, 76)
        Me.Chk_gm0023.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0023.Name = "Chk_gm0023"
        Me.Chk_gm0023.Size = New System.Drawing.Size(221, 19)
        Me.Chk_gm0023.TabIndex = 3
        Me.Chk_gm0023.Text = "クレーン設置時（レベル１地震動）"
        Me.Chk_gm0023.UseVisualStyleBackColor = True
        '
        'Chk_gm0022
        '
        Me.Chk_gm0022.AutoSize = True
        Me.Chk_gm0022.Location = New System.Drawing.Point(20, 58)
        Me.Chk_gm0022.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0022.Name = "Chk_gm0022"
        Me.Chk_gm0022.Size = New System.Drawing.Size(115, 19)
        Me.Chk_gm0022.TabIndex = 2
        Me.Chk_gm0022.Text = "クレーン設置時"
        Me.Chk_gm0022.UseVisualStyleBackColor = True
        '
        'Chk_gm0021
        '
        Me.Chk_gm0021.AutoSize = True
        Me.Chk_gm0021.Location = New System.Drawing.Point(20, 39)
        Me.Chk_gm0021.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0021.Name = "Chk_gm0021"
        Me.Chk_gm0021.Size = New System.Drawing.Size(116, 19)
        Me.Chk_gm0021.TabIndex = 1
        Me.Chk_gm0021.Text = "レベル１地震動"
        Me.Chk_gm0021.UseVisualStyleBackColor = True
        '
        'Chk_gm0020
        '
        Me.Chk_gm0020.AutoSize = True
        Me.Chk_gm0020.Location = New System.Drawing.Point(20, 20)
        Me.Chk_gm0020.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0020.Name = "Chk_gm0020"
        Me.Chk_gm0020.Size = New System.Drawing.Size(86, 19)
        Me.Chk_gm0020.TabIndex = 0
        Me.Chk_gm0020.Text = "永続状態"
        Me.Chk_gm0020.UseVisualStyleBackColor = True
        '
        'Gpb_gm0030
        '
        Me.Gpb_gm0030.Controls.Add(Me.Gpb_gm0003)
        Me.Gpb_gm0030.Controls.Add(Me.Chk_gm0016)
        Me.Gpb_gm0030.Controls.Add(Me.Chk_gm0015)
        Me.Gpb_gm0030.Controls.Add(Me.Chk_gm0014)
        Me.Gpb_gm0030.Controls.Add(Me.Chk_gm0013)
        Me.Gpb_gm0030.Controls.Add(Me.Chk_gm0012)
        Me.Gpb_gm0030.Controls.Add(Me.Chk_gm0011)
        Me.Gpb_gm0030.Controls.Add(Me.Chk_gm0010)
        Me.Gpb_gm0030.Location = New System.Drawing.Point(124, 31)
        Me.Gpb_gm0030.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0030.Name = "Gpb_gm0030"
        Me.Gpb_gm0030.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0030.Size = New System.Drawing.Size(287, 196)
        Me.Gpb_gm0030.TabIndex = 0
        Me.Gpb_gm0030.TabStop = False
        Me.Gpb_gm0030.Text = "法線平行方向１"
        '
        'Gpb_gm0003
        '
        Me.Gpb_gm0003.Controls.Add(Me.Cmb_gm0014)
        Me.Gpb_gm0003.Controls.Add(Me.Opt_gm0012)
        Me.Gpb_gm0003.Controls.Add(Me.Opt_gm0011)
        Me.Gpb_gm0003.Location = New System.Drawing.Point(20, 119)
        Me.Gpb_gm0003.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0003.Name = "Gpb_gm0003"
        Me.Gpb_gm0003.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0003.Size = New System.Drawing.Size(233, 72)
        Me.Gpb_gm0003.TabIndex = 7
        Me.Gpb_gm0003.TabStop = False
        Me.Gpb_gm0003.Text = "検討方向"
        '
        'Cmb_gm0014
        '
        Me.Cmb_gm0014.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0014.FormattingEnabled = True
        Me.Cmb_gm0014.Location = New System.Drawing.Point(119, 42)
        Me.Cmb_gm0014.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0014.Name = "Cmb_gm0014"
        Me.Cmb_gm0014.Size = New System.Drawing.Size(91, 23)
        Me.Cmb_gm0014.TabIndex = 2
        '
        'Opt_gm0012
        '
        Me.Opt_gm0012.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0012.Location = New System.Drawing.Point(119, 17)
        Me.Opt_gm0012.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0012.Name = "Opt_gm0012"
        Me.Opt_gm0012.Size = New System.Drawing.Size(91, 24)
        Me.Opt_gm0012.TabIndex = 1
        Me.Opt_gm0012.TabStop = True
        Me.Opt_gm0012.Text = "一方向のみ"
        Me.Opt_gm0012.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0012.UseVisualStyleBackColor = True
        '
        'Opt_gm0011
        '
        Me.Opt_gm0011.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0011.Location = New System.Drawing.Point(20, 17)
        Me.Opt_gm0011.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0011.Name = "Opt_gm0011"
        Me.Opt_gm0011.Size = New System.Drawing.Size(91, 24)
        Me.Opt_gm0011.TabIndex = 0
        Me.Opt_gm0011.TabStop = True
        Me.Opt_gm0011.Text = "両方向"
        Me.Opt_gm0011.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0011.UseVisualStyleBackColor = True
        '
        'Chk_gm0016
        '
        Me.Chk_gm0016.AutoSize = True
        Me.Chk_gm0016.Location = New System.Drawing.Point(20, 95)
        Me.Chk_gm0016.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0016.Name = "Chk_gm0016"
        Me.Chk_gm0016.Size = New System.Drawing.Size(71, 19)
        Me.Chk_gm0016.TabIndex = 6
        Me.Chk_gm0016.Text = "暴風時"
        Me.Chk_gm0016.UseVisualStyleBackColor = True
        '
        'Chk_gm0015
        '
        Me.Chk_gm0015.AutoSize = True
        Me.Chk_gm0015.Location = New System.Drawing.Point(24, 236)
        Me.Chk_gm0015.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0015.Name = "Chk_gm0015"
        Me.Chk_gm0015.Size = New System.Drawing.Size(202, 19)
        Me.Chk_gm0015.TabIndex = 5
        Me.Chk_gm0015.Text = "接岸時（法線直角方向のみ）"
        Me.Chk_gm0015.UseVisualStyleBackColor = True
        '
        'Chk_gm0014
        '
        Me.Chk_gm0014.AutoSize = True
        Me.Chk_gm0014.Location = New System.Drawing.Point(24, 218)
        Me.Chk_gm0014.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0014.Name = "Chk_gm0014"
        Me.Chk_gm0014.Size = New System.Drawing.Size(202, 19)
        Me.Chk_gm0014.TabIndex = 4
        Me.Chk_gm0014.Text = "牽引時（法線直角方向のみ）"
        Me.Chk_gm0014.UseVisualStyleBackColor = True
        '
        'Chk_gm0013
        '
        Me.Chk_gm0013.AutoSize = True
        Me.Chk_gm0013.Location = New System.Drawing.Point(20, 76)
        Me.Chk_gm0013.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0013.Name = "Chk_gm0013"
        Me.Chk_gm0013.Size = New System.Drawing.Size(221, 19)
        Me.Chk_gm0013.TabIndex = 3
        Me.Chk_gm0013.Text = "クレーン設置時（レベル１地震動）"
        Me.Chk_gm0013.UseVisualStyleBackColor = True
        '
        'Chk_gm0012
        '
        Me.Chk_gm0012.AutoSize = True
        Me.Chk_gm0012.Location = New System.Drawing.Point(20, 58)
        Me.Chk_gm0012.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0012.Name = "Chk_gm0012"
        Me.Chk_gm0012.Size = New System.Drawing.Size(115, 19)
        Me.Chk_gm0012.TabIndex = 2
        Me.Chk_gm0012.Text = "クレーン設置時"
        Me.Chk_gm0012.UseVisualStyleBackColor = True
        '
        'Chk_gm0011
        '
        Me.Chk_gm0011.AutoSize = True
        Me.Chk_gm0011.Location = New System.Drawing.Point(20, 39)
        Me.Chk_gm0011.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0011.Name = "Chk_gm0011"
        Me.Chk_gm0011.Size = New System.Drawing.Size(116, 19)
        Me.Chk_gm0011.TabIndex = 1
        Me.Chk_gm0011.Text = "レベル１地震動"
        Me.Chk_gm0011.UseVisualStyleBackColor = True
        '
        'Chk_gm0010
        '
        Me.Chk_gm0010.AutoSize = True
        Me.Chk_gm0010.Location = New System.Drawing.Point(20, 20)
        Me.Chk_gm0010.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0010.Name = "Chk_gm0010"
        Me.Chk_gm0010.Size = New System.Drawing.Size(86, 19)
        Me.Chk_gm0010.TabIndex = 0
        Me.Chk_gm0010.Text = "永続状態"
        Me.Chk_gm0010.UseVisualStyleBackColor = True
        '
        'Gpb_gm0032
        '
        Me.Gpb_gm0032.Controls.Add(Me.Gpb_gm0035)
        Me.Gpb_gm0032.Controls.Add(Me.Chk_gm0006)
        Me.Gpb_gm0032.Controls.Add(Me.Chk_gm0005)
        Me.Gpb_gm0032.Controls.Add(Me.Chk_gm0004)
        Me.Gpb_gm0032.Controls.Add(Me.Chk_gm0003)
        Me.Gpb_gm0032.Controls.Add(Me.Chk_gm0002)
        Me.Gpb_gm0032.Controls.Add(Me.Chk_gm0001)
        Me.Gpb_gm0032.Controls.Add(Me.Chk_gm0000)
        Me.Gpb_gm0032.Location = New System.Drawing.Point(124, 246)
        Me.Gpb_gm0032.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0032.Name = "Gpb_gm0032"
        Me.Gpb_gm0032.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0032.Size = New System.Drawing.Size(287, 234)
        Me.Gpb_gm0032.TabIndex = 2
        Me.Gpb_gm0032.TabStop = False
        Me.Gpb_gm0032.Text = "法線直角方向１"
        '
        'Gpb_gm0035
        '
        Me.Gpb_gm0035.Controls.Add(Me.Cmb_gm0016)
        Me.Gpb_gm0035.Controls.Add(Me.Opt_gm0016)
        Me.Gpb_gm0035.Controls.Add(Me.Opt_gm0015)
        Me.Gpb_gm0035.Location = New System.Drawing.Point(20, 156)
        Me.Gpb_gm0035.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0035.Name = "Gpb_gm0035"
        Me.Gpb_gm0035.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0035.Size = New System.Drawing.Size(233, 72)
        Me.Gpb_gm0035.TabIndex = 8
        Me.Gpb_gm0035.TabStop = False
        Me.Gpb_gm0035.Text = "検討方向"
        '
        'Cmb_gm0016
        '
        Me.Cmb_gm0016.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0016.FormattingEnabled = True
        Me.Cmb_gm0016.Location = New System.Drawing.Point(119, 42)
        Me.Cmb_gm0016.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0016.Name = "Cmb_gm0016"
        Me.Cmb_gm0016.Size = New System.Drawing.Size(91, 23)
        Me.Cmb_gm0016.TabIndex = 2
        '
        'Opt_gm0016
        '
        Me.Opt_gm0016.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0016.Location = New System.Drawing.Point(119, 17)
        Me.Opt_gm0016.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0016.Name = "Opt_gm0016"
        Me.Opt_gm0016.Size = New System.Drawing.Size(91, 24)
        Me.Opt_gm0016.TabIndex = 1
        Me.Opt_gm0016.TabStop = True
        Me.Opt_gm0016.Text = "一方向のみ"
        Me.Opt_gm0016.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0016.UseVisualStyleBackColor = True
        '
        'Opt_gm0015
        '
        Me.Opt_gm0015.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0015.Location = New System.Drawing.Point(20, 17)
        Me.Opt_gm0015.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0015.Name = "Opt_gm0015"
        Me.Opt_gm0015.Size = New System.Drawing.Size(91, 24)
        Me.Opt_gm0015.TabIndex = 0
        Me.Opt_gm0015.TabStop = True
        Me.Opt_gm0015.Text = "両方向"
        Me.Opt_gm0015.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0015.UseVisualStyleBackColor = True
        '
        'Chk_gm0006
        '
        Me.Chk_gm0006.AutoSize = True
        Me.Chk_gm0006.Location = New System.Drawing.Point(20, 132)
        Me.Chk_gm0006.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0006.Name = "Chk_gm0006"
        Me.Chk_gm0006.Size = New System.Drawing.Size(71, 19)
        Me.Chk_gm0006.TabIndex = 6
        Me.Chk_gm0006.Text = "暴風時"
        Me.Chk_gm0006.UseVisualStyleBackColor = True
        '
        'Chk_gm0005
        '
        Me.Chk_gm0005.AutoSize = True
        Me.Chk_gm0005.Location = New System.Drawing.Point(20, 114)
        Me.Chk_gm0005.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0005.Name = "Chk_gm0005"
        Me.Chk_gm0005.Size = New System.Drawing.Size(71, 19)
        Me.Chk_gm0005.TabIndex = 5
        Me.Chk_gm0005.Text = "接岸時"
        Me.Chk_gm0005.UseVisualStyleBackColor = True
        '
        'Chk_gm0004
        '
        Me.Chk_gm0004.AutoSize = True
        Me.Chk_gm0004.Location = New System.Drawing.Point(20, 95)
        Me.Chk_gm0004.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0004.Name = "Chk_gm0004"
        Me.Chk_gm0004.Size = New System.Drawing.Size(71, 19)
        Me.Chk_gm0004.TabIndex = 4
        Me.Chk_gm0004.Text = "牽引時"
        Me.Chk_gm0004.UseVisualStyleBackColor = True
        '
        'Chk_gm0003
        '
        Me.Chk_gm0003.AutoSize = True
        Me.Chk_gm0003.Location = New System.Drawing.Point(20, 76)
        Me.Chk_gm0003.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0003.Name = "Chk_gm0003"
        Me.Chk_gm0003.Size = New System.Drawing.Size(221, 19)
        Me.Chk_gm0003.TabIndex = 3
        Me.Chk_gm0003.Text = "クレーン設置時（レベル１地震動）"
        Me.Chk_gm0003.UseVisualStyleBackColor = True
        '
        'Chk_gm0002
        '
        Me.Chk_gm0002.AutoSize = True
        Me.Chk_gm0002.Location = New System.Drawing.Point(20, 58)
        Me.Chk_gm0002.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0002.Name = "Chk_gm0002"
        Me.Chk_gm0002.Size = New System.Drawing.Size(115, 19)
        Me.Chk_gm0002.TabIndex = 2
        Me.Chk_gm0002.Text = "クレーン設置時"
        Me.Chk_gm0002.UseVisualStyleBackColor = True
        '
        'Chk_gm0001
        '
        Me.Chk_gm0001.AutoSize = True
        Me.Chk_gm0001.Location = New System.Drawing.Point(20, 39)
        Me.Chk_gm0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0001.Name = "Chk_gm0001"
        Me.Chk_gm0001.Size = New System.Drawing.Size(116, 19)
        Me.Chk_gm0001.TabIndex = 1
        Me.Chk_gm0001.Text = "レベル１地震動"
        Me.Chk_gm0001.UseVisualStyleBackColor = True
        '
        'Chk_gm0000
        '
        Me.Chk_gm0000.AutoSize = True
        Me.Chk_gm0000.Location = New System.Drawing.Point(20, 20)
        Me.Chk_gm0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0000.Name = "Chk_gm0000"
        Me.Chk_gm0000.Size = New System.Drawing.Size(86, 19)
        Me.Chk_gm0000.TabIndex = 0
        Me.Chk_gm0000.Text = "永続状態"
        Me.Chk_gm0000.UseVisualStyleBackColor = True
        '
        'Tab_P003
        '
        Me.Tab_P003.Controls.Add(Me.GroupBox26)
        Me.Tab_P003.Controls.Add(Me.Bt_Help0004)
        Me.Tab_P003.Controls.Add(Me.Btn_gm0025)
        Me.Tab_P003.Controls.Add(Me.Btn_gm0024)
        Me.Tab_P003.Controls.Add(Me.Gpb_gm0020)
        Me.Tab_P003.Controls.Add(Me.Gpb_gm0017)
        Me.Tab_P003.Controls.Add(Me.Gpb_gm0014)
        Me.Tab_P003.Controls.Add(Me.Btn_gm0023)
        Me.Tab_P003.Controls.Add(Me.Btn_gm0022)
        Me.Tab_P003.Controls.Add(Me.Label28)
        Me.Tab_P003.Controls.Add(Me.Cmb_gm0021)
        Me.Tab_P003.Controls.Add(Me.Btn_gm0021)
        Me.Tab_P003.Controls.Add(Me.Btn_gm0020)
        Me.Tab_P003.Controls.Add(Me.Label27)
        Me.Tab_P003.Controls.Add(Me.Cmb_gm0020)
        Me.Tab_P003.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P003.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P003.Name = "Tab_P003"
        Me.Tab_P003.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P003.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P003.TabIndex = 3
        Me.Tab_P003.Text = "部分係数"
        Me.Tab_P003.UseVisualStyleBackColor = True
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.Opt_gm0022)
        Me.GroupBox26.Controls.Add(Me.Opt_gm0021)
        Me.GroupBox26.Location = New System.Drawing.Point(707, 425)
        Me.GroupBox26.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox26.Size = New System.Drawing.Size(233, 69)
        Me.GroupBox26.TabIndex = 11
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "部分係数の設定"
        '
        'Opt_gm0022
        '
        Me.Opt_gm0022.AutoSize = True
        Me.Opt_gm0022.Location = New System.Drawing.Point(20, 41)
        Me.Opt_gm0022.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0022.Name = "Opt_gm0022"
        Me.Opt_gm0022.Size = New System.Drawing.Size(89, 19)
        Me.Opt_gm0022.TabIndex = 1
        Me.Opt_gm0022.TabStop = True
        Me.Opt_gm0022.Text = "桟橋データ"
        Me.Opt_gm0022.UseVisualStyleBackColor = True
        '
        'Opt_gm0021
        '
        Me.Opt_gm0021.AutoSize = True
        Me.Opt_gm0021.Location = New System.Drawing.Point(20, 19)
        Me.Opt_gm0021.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0021.Name = "Opt_gm0021"
        Me.Opt_gm0021.Size = New System.Drawing.Size(89, 19)
        Me.Opt_gm0021.TabIndex = 0
        Me.Opt_gm0021.TabStop = True
        Me.Opt_gm0021.Text = "解析データ"
        Me.Opt_gm0021.UseVisualStyleBackColor = True
        '
        'Bt_Help0004
        '
        Me.Bt_Help0004.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help0004.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help0004.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0004.Name = "Bt_Help0004"
        Me.Bt_Help0004.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0004.TabIndex = 20
        Me.Bt_Help0004.Text = "ヘルプ"
        Me.Bt_Help0004.UseVisualStyleBackColor = True
        '
        'Btn_gm0025
        '
        Me.Btn_gm0025.Location = New System.Drawing.Point(839, 385)
        Me.Btn_gm0025.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0025.Name = "Btn_gm0025"
        Me.Btn_gm0025.Size = New System.Drawing.Size(123, 31)
        Me.Btn_gm0025.TabIndex = 10
        Me.Btn_gm0025.Text = "エクスポート"
        Me.Btn_gm0025.UseVisualStyleBackColor = True
        '
        'Btn_gm0024
        '
        Me.Btn_gm0024.Location = New System.Drawing.Point(708, 385)
        Me.Btn_gm0024.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0024.Name = "Btn_gm0024"
        Me.Btn_gm0024.Size = New System.Drawing.Size(123, 31)
        Me.Btn_gm0024.TabIndex = 9
        Me.Btn_gm0024.Text = "インポート"
        Me.Btn_gm0024.UseVisualStyleBackColor = True
        '
        'Gpb_gm0020
        '
        Me.Gpb_gm0020.Controls.Add(Me.Gpb_gm0022)
        Me.Gpb_gm0020.Controls.Add(Me.Gpb_gm0021)
        Me.Gpb_gm0020.Location = New System.Drawing.Point(693, 85)
        Me.Gpb_gm0020.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0020.Name = "Gpb_gm0020"
        Me.Gpb_gm0020.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0020.Size = New System.Drawing.Size(293, 291)
        Me.Gpb_gm0020.TabIndex = 8
        Me.Gpb_gm0020.TabStop = False
        Me.Gpb_gm0020.Text = "混在型"
        '
        'Gpb_gm0022
        '
        Me.Gpb_gm0022.Controls.Add(Me.Txt_gm0044)
        Me.Gpb_gm0022.Controls.Add(Me.Lbl_gm0024)
        Me.Gpb_gm0022.Controls.Add(Me.Txt_gm0043)
        Me.Gpb_gm0022.Controls.Add(Me.Lbl_gm0023)
        Me.Gpb_gm0022.Location = New System.Drawing.Point(13, 190)
        Me.Gpb_gm0022.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0022.Name = "Gpb_gm0022"
        Me.Gpb_gm0022.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0022.Size = New System.Drawing.Size(267, 86)
        Me.Gpb_gm0022.TabIndex = 1
        Me.Gpb_gm0022.TabStop = False
        Me.Gpb_gm0022.Text = "断面力に関する部分係数"
        '
        'Txt_gm0044
        '
        Me.Txt_gm0044.Location = New System.Drawing.Point(153, 48)
        Me.Txt_gm0044.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0044.Name = "Txt_gm0044"
        Me.Txt_gm0044.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0044.TabIndex = 1
        Me.Txt_gm0044.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0024
        '
        Me.Lbl_gm0024.AutoSize = True
        Me.Lbl_gm0024.Location = New System.Drawing.Point(21, 51)
        Me.Lbl_gm0024.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0024.Name = "Lbl_gm0024"
        Me.Lbl_gm0024.Size = New System.Drawing.Size(58, 15)
        Me.Lbl_gm0024.TabIndex = 17
        Me.Lbl_gm0024.Text = "SKK490"
        '
        'Txt_gm0043
        '
        Me.Txt_gm0043.Location = New System.Drawing.Point(153, 22)
        Me.Txt_gm0043.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0043.Name = "Txt_gm0043"
        Me.Txt_gm0043.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0043.TabIndex = 0
        Me.Txt_gm0043.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0023
        '
        Me.Lbl_gm0023.AutoSize = True
        Me.Lbl_gm0023.Location = New System.Drawing.Point(21, 26)
        Me.Lbl_gm0023.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0023.Name = "Lbl_gm0023"
        Me.Lbl_gm0023.Size = New System.Drawing.Size(58, 15)
        Me.Lbl_gm0023.TabIndex = 9
        Me.Lbl_gm0023.Text = "SKK400"
        '
        'Gpb_gm0021
        '
        Me.Gpb_gm0021.Controls.Add(Me.Txt_gm0042)
        Me.Gpb_gm0021.Controls.Add(Me.Lbl_gm0022)
        Me.Gpb_gm0021.Controls.Add(Me.Txt_gm0041)
        Me.Gpb_gm0021.Controls.Add(Me.Lbl_gm0021)
        Me.Gpb_gm0021.Controls.Add(Me.Txt_gm0040)
        Me.Gpb_gm0021.Controls.Add(Me.Lbl_gm0020)
        Me.Gpb_gm0021.Location = New System.Drawing.Point(13, 22)
        Me.Gpb_gm0021.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0021.Name = "Gpb_gm0021"
        Me.Gpb_gm0021.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0021.Size = New System.Drawing.Size(267, 151)
        Me.Gpb_gm0021.TabIndex = 0
        Me.Gpb_gm0021.TabStop = False
        Me.Gpb_gm0021.Text = "応力"
        '
        'Txt_gm0042
        '
        Me.Txt_gm0042.Location = New System.Drawing.Point(153, 92)
        Me.Txt_gm0042.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0042.Name = "Txt_gm0042"
        Me.Txt_gm0042.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0042.TabIndex = 2
        Me.Txt_gm0042.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0022
        '
        Me.Lbl_gm0022.AutoSize = True
        Me.Lbl_gm0022.Location = New System.Drawing.Point(21, 96)
        Me.Lbl_gm0022.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0022.Name = "Lbl_gm0022"
        Me.Lbl_gm0022.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_gm0022.TabIndex = 15
        Me.Lbl_gm0022.Text = "載荷重"
        '
        'Txt_gm0041
        '
        Me.Txt_gm0041.Location = New System.Drawing.Point(153, 68)
        Me.Txt_gm0041.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0041.Name = "Txt_gm0041"
        Me.Txt_gm0041.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0041.TabIndex = 1
        Me.Txt_gm0041.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0021
        '
        Me.Lbl_gm0021.AutoSize = True
        Me.Lbl_gm0021.Location = New System.Drawing.Point(21, 71)
        Me.Lbl_gm0021.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0021.Name = "Lbl_gm0021"
        Me.Lbl_gm0021.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_gm0021.TabIndex = 13
        Me.Lbl_gm0021.Text = "水平力"
        '
        'Txt_gm0040
        '
        Me.Txt_gm0040.Location = New System.Drawing.Point(153, 42)
        Me.Txt_gm0040.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0040.Name = "Txt_gm0040"
        Me.Txt_gm0040.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0040.TabIndex = 0
        Me.Txt_gm0040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0020
        '
        Me.Lbl_gm0020.AutoSize = True
        Me.Lbl_gm0020.Location = New System.Drawing.Point(21, 46)
        Me.Lbl_gm0020.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0020.Name = "Lbl_gm0020"
        Me.Lbl_gm0020.Size = New System.Drawing.Size(97, 15)
        Me.Lbl_gm0020.TabIndex = 11
        Me.Lbl_gm0020.Text = "地盤反力係数"
        '
        'Gpb_gm0017
        '
        Me.Gpb_gm0017.Controls.Add(Me.Gpb_gm0019)
        Me.Gpb_gm0017.Controls.Add(Me.Gpb_gm0018)
        Me.Gpb_gm0017.Location = New System.Drawing.Point(368, 85)
        Me.Gpb_gm0017.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0017.Name = "Gpb_gm0017"
        Me.Gpb_gm0017.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0017.Size = New System.Drawing.Size(293, 368)
        Me.Gpb_gm0017.TabIndex = 7
        Me.Gpb_gm0017.TabStop = False
        Me.Gpb_gm0017.Text = "SKK490"
        '
        'Gpb_gm0019
        '
        Me.Gpb_gm0019.Controls.Add(Me.Lbl_gm0019)
        Me.Gpb_gm0019.Controls.Add(Me.Txt_gm0039)
        Me.Gpb_gm0019.Controls.Add(Me.Txt_gm0038)
        Me.Gpb_gm0019.Controls.Add(Me.Lbl_gm0018)
        Me.Gpb_gm0019.Controls.Add(Me.Txt_gm0037)
        Me.Gpb_gm0019.Controls.Add(Me.Lbl_gm0017)
        Me.Gpb_gm0019.Controls.Add(Me.Txt_gm0036)
        Me.Gpb_gm0019.Controls.Add(Me.Lbl_gm0016)
        Me.Gpb_gm0019.Controls.Add(Me.Txt_gm0035)
        Me.Gpb_gm0019.Controls.Add(Me.Lbl_gm0015)
        Me.Gpb_gm0019.Location = New System.Drawing.Point(13, 181)
        Me.Gpb_gm0019.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0019.Name = "Gpb_gm0019"
        Me.Gpb_gm0019.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0019.Size = New System.Drawing.Size(267, 176)
        Me.Gpb_gm0019.TabIndex = 1
        Me.Gpb_gm0019.TabStop = False
        Me.Gpb_gm0019.Text = "支持力"
        '
        'Lbl_gm0019
        '
        Me.Lbl_gm0019.Location = New System.Drawing.Point(21, 138)
        Me.Lbl_gm0019.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0019.Name = "Lbl_gm0019"
        Me.Lbl_gm0019.Size = New System.Drawing.Size(121, 32)
        Me.Lbl_gm0019.TabIndex = 29
        Me.Lbl_gm0019.Text = "構造解析係数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（押込－摩擦杭）"
        '
        'Txt_gm0039
        '
        Me.Txt_gm0039.Location = New System.Drawing.Point(153, 139)
        Me.Txt_gm0039.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0039.Name = "Txt_gm0039"
        Me.Txt_gm0039.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0039.TabIndex = 4
        Me.Txt_gm0039.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0038
        '
        Me.Txt_gm0038.Location = New System.Drawing.Point(153, 106)
        Me.Txt_gm0038.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0038.Name = "Txt_gm0038"
        Me.Txt_gm0038.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0038.TabIndex = 3
        Me.Txt_gm0038.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0018
        '
        Me.Lbl_gm0018.Location = New System.Drawing.Point(21, 104)
        Me.Lbl_gm0018.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0018.Name = "Lbl_gm0018"
        Me.Lbl_gm0018.Size = New System.Drawing.Size(121, 32)
        Me.Lbl_gm0018.TabIndex = 25
        Me.Lbl_gm0018.Text = "構造解析係数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（押込－支持杭）"
        '
        'Txt_gm0037
        '
        Me.Txt_gm0037.Location = New System.Drawing.Point(153, 72)
        Me.Txt_gm0037.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0037.Name = "Txt_gm0037"
        Me.Txt_gm0037.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0037.TabIndex = 2
        Me.Txt_gm0037.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0017
        '
        Me.Lbl_gm0017.Location = New System.Drawing.Point(21, 70)
        Me.Lbl_gm0017.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0017.Name = "Lbl_gm0017"
        Me.Lbl_gm0017.Size = New System.Drawing.Size(103, 40)
        Me.Lbl_gm0017.TabIndex = 23
        Me.Lbl_gm0017.Text = "構造解析係数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（引抜杭）"
        '
        'Txt_gm0036
        '
        Me.Txt_gm0036.Location = New System.Drawing.Point(153, 41)
        Me.Txt_gm0036.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0036.Name = "Txt_gm0036"
        Me.Txt_gm0036.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0036.TabIndex = 1
        Me.Txt_gm0036.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0016
        '
        Me.Lbl_gm0016.AutoSize = True
        Me.Lbl_gm0016.Location = New System.Drawing.Point(21, 45)
        Me.Lbl_gm0016.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0016.Name = "Lbl_gm0016"
        Me.Lbl_gm0016.Size = New System.Drawing.Size(32, 15)
        Me.Lbl_gm0016.TabIndex = 21
        Me.Lbl_gm0016.Text = "N値"
        '
        'Txt_gm0035
        '
        Me.Txt_gm0035.Location = New System.Drawing.Point(153, 16)
        Me.Txt_gm0035.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0035.Name = "Txt_gm0035"
        Me.Txt_gm0035.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0035.TabIndex = 0
        Me.Txt_gm0035.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0015
        '
        Me.Lbl_gm0015.AutoSize = True
        Me.Lbl_gm0015.Location = New System.Drawing.Point(21, 20)
        Me.Lbl_gm0015.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0015.Name = "Lbl_gm0015"
        Me.Lbl_gm0015.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_gm0015.TabIndex = 19
        Me.Lbl_gm0015.Text = "粘着力"
        '
        'Gpb_gm0018
        '
        Me.Gpb_gm0018.Controls.Add(Me.Txt_gm0034)
        Me.Gpb_gm0018.Controls.Add(Me.Lbl_gm0014)
        Me.Gpb_gm0018.Controls.Add(Me.Txt_gm0033)
        Me.Gpb_gm0018.Controls.Add(Me.Lbl_gm0013)
        Me.Gpb_gm0018.Controls.Add(Me.Txt_gm0032)
        Me.Gpb_gm0018.Controls.Add(Me.Lbl_gm0012)
        Me.Gpb_gm0018.Controls.Add(Me.Txt_gm0031)
        Me.Gpb_gm0018.Controls.Add(Me.Lbl_gm0011)
        Me.Gpb_gm0018.Controls.Add(Me.Txt_gm0030)
        Me.Gpb_gm0018.Controls.Add(Me.Lbl_gm0010)
        Me.Gpb_gm0018.Location = New System.Drawing.Point(13, 22)
        Me.Gpb_gm0018.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0018.Name = "Gpb_gm0018"
        Me.Gpb_gm0018.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0018.Size = New System.Drawing.Size(267, 151)
        Me.Gpb_gm0018.TabIndex = 0
        Me.Gpb_gm0018.TabStop = False
        Me.Gpb_gm0018.Text = "応力"
        '
        'Txt_gm0034
        '
        Me.Txt_gm0034.Location = New System.Drawing.Point(153, 118)
        Me.Txt_gm0034.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0034.Name = "Txt_gm0034"
        Me.Txt_gm0034.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0034.TabIndex = 4
        Me.Txt_gm0034.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0014
        '
        Me.Lbl_gm0014.AutoSize = True
        Me.Lbl_gm0014.Location = New System.Drawing.Point(21, 121)
        Me.Lbl_gm0014.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0014.Name = "Lbl_gm0014"
        Me.Lbl_gm0014.Size = New System.Drawing.Size(97, 15)
        Me.Lbl_gm0014.TabIndex = 17
        Me.Lbl_gm0014.Text = "構造解析係数"
        '
        'Txt_gm0033
        '
        Me.Txt_gm0033.Location = New System.Drawing.Point(153, 92)
        Me.Txt_gm0033.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0033.Name = "Txt_gm0033"
        Me.Txt_gm0033.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0033.TabIndex = 3
        Me.Txt_gm0033.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0013
        '
        Me.Lbl_gm0013.AutoSize = True
        Me.Lbl_gm0013.Location = New System.Drawing.Point(21, 96)
        Me.Lbl_gm0013.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0013.Name = "Lbl_gm0013"
        Me.Lbl_gm0013.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_gm0013.TabIndex = 15
        Me.Lbl_gm0013.Text = "載荷重"
        '
        'Txt_gm0032
        '
        Me.Txt_gm0032.Location = New System.Drawing.Point(153, 68)
        Me.Txt_gm0032.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0032.Name = "Txt_gm0032"
        Me.Txt_gm0032.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0032.TabIndex = 2
        Me.Txt_gm0032.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0012
        '
        Me.Lbl_gm0012.AutoSize = True
        Me.Lbl_gm0012.Location = New System.Drawing.Point(21, 71)
        Me.Lbl_gm0012.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0012.Name = "Lbl_gm0012"
        Me.Lbl_gm0012.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_gm0012.TabIndex = 13
        Me.Lbl_gm0012.Text = "水平力"
        '
        'Txt_gm0031
        '
        Me.Txt_gm0031.Location = New System.Drawing.Point(153, 42)
        Me.Txt_gm0031.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0031.Name = "Txt_gm0031"
        Me.Txt_gm0031.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0031.TabIndex = 1
        Me.Txt_gm0031.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0011
        '
        Me.Lbl_gm0011.AutoSize = True
        Me.Lbl_gm0011.Location = New System.Drawing.Point(21, 46)
        Me.Lbl_gm0011.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0011.Name = "Lbl_gm0011"
        Me.Lbl_gm0011.Size = New System.Drawing.Size(97, 15)
        Me.Lbl_gm0011.TabIndex = 11
        Me.Lbl_gm0011.Text = "地盤反力係数"
        '
        'Txt_gm0030
        '
        Me.Txt_gm0030.Location = New System.Drawing.Point(153, 18)
        Me.Txt_gm0030.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0030.Name = "Txt_gm0030"
        Me.Txt_gm0030.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0030.TabIndex = 0
        Me.Txt_gm0030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0010
        '
        Me.Lbl_gm0010.AutoSize = True
        Me.Lbl_gm0010.Location = New System.Drawing.Point(21, 21)
        Me.Lbl_gm0010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0010.Name = "Lbl_gm0010"
        Me.Lbl_gm0010.Size = New System.Drawing.Size(97, 15)
        Me.Lbl_gm0010.TabIndex = 9
        Me.Lbl_gm0010.Text = "鋼材降伏強度"
        '
        'Gpb_gm0014
        '
        Me.Gpb_gm0014.Controls.Add(Me.Gpb_gm0016)
        Me.Gpb_gm0014.Controls.Add(Me.Gpb_gm0015)
        Me.Gpb_gm0014.Location = New System.Drawing.Point(40, 85)
        Me.Gpb_gm0014.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0014.Name = "Gpb_gm0014"
        Me.Gpb_gm0014.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0014.Size = New System.Drawing.Size(293, 368)
        Me.Gpb_gm0014.TabIndex = 6
        Me.Gpb_gm0014.TabStop = False
        Me.Gpb_gm0014.Text = "SKK400"
        '
        'Gpb_gm0016
        '
        Me.Gpb_gm0016.Controls.Add(Me.Lbl_gm0009)
        Me.Gpb_gm0016.Controls.Add(Me.Txt_gm0029)
        Me.Gpb_gm0016.Controls.Add(Me.Txt_gm0028)
        Me.Gpb_gm0016.Controls.Add(Me.Lbl_gm0008)
        Me.Gpb_gm0016.Controls.Add(Me.Txt_gm0027)
        Me.Gpb_gm0016.Controls.Add(Me.Lbl_gm0007)
        Me.Gpb_gm0016.Controls.Add(Me.Txt_gm0026)
        Me.Gpb_gm0016.Controls.Add(Me.Lbl_gm0006)
        Me.Gpb_gm0016.Controls.Add(Me.Txt_gm0025)
        Me.Gpb_gm0016.Controls.Add(Me.Lbl_gm0005)
        Me.Gpb_gm0016.Location = New System.Drawing.Point(13, 181)
        Me.Gpb_gm0016.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0016.Name = "Gpb_gm0016"
        Me.Gpb_gm0016.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0016.Size = New System.Drawing.Size(267, 176)
        Me.Gpb_gm0016.TabIndex = 1
        Me.Gpb_gm0016.TabStop = False
        Me.Gpb_gm0016.Text = "支持力"
        '
        'Lbl_gm0009
        '
        Me.Lbl_gm0009.Location = New System.Drawing.Point(21, 138)
        Me.Lbl_gm0009.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0009.Name = "Lbl_gm0009"
        Me.Lbl_gm0009.Size = New System.Drawing.Size(121, 32)
        Me.Lbl_gm0009.TabIndex = 29
        Me.Lbl_gm0009.Text = "構造解析係数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（押込－摩擦杭）"
        '
        'Txt_gm0029
        '
        Me.Txt_gm0029.Location = New System.Drawing.Point(153, 139)
        Me.Txt_gm0029.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0029.Name = "Txt_gm0029"
        Me.Txt_gm0029.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0029.TabIndex = 4
        Me.Txt_gm0029.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0028
        '
        Me.Txt_gm0028.Location = New System.Drawing.Point(153, 106)
        Me.Txt_gm0028.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0028.Name = "Txt_gm0028"
        Me.Txt_gm0028.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0028.TabIndex = 3
        Me.Txt_gm0028.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0008
        '
        Me.Lbl_gm0008.Location = New System.Drawing.Point(21, 104)
        Me.Lbl_gm0008.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0008.Name = "Lbl_gm0008"
        Me.Lbl_gm0008.Size = New System.Drawing.Size(121, 32)
        Me.Lbl_gm0008.TabIndex = 25
        Me.Lbl_gm0008.Text = "構造解析係数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（押込－支持杭）"
        '
        'Txt_gm0027
        '
        Me.Txt_gm0027.Location = New System.Drawing.Point(153, 72)
        Me.Txt_gm0027.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0027.Name = "Txt_gm0027"
        Me.Txt_gm0027.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0027.TabIndex = 2
        Me.Txt_gm0027.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0007
        '
        Me.Lbl_gm0007.Location = New System.Drawing.Point(21, 70)
        Me.Lbl_gm0007.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0007.Name = "Lbl_gm0007"
        Me.Lbl_gm0007.Size = New System.Drawing.Size(103, 40)
        Me.Lbl_gm0007.TabIndex = 23
        Me.Lbl_gm0007.Text = "構造解析係数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（引抜杭）"
        '
        'Txt_gm0026
        '
        Me.Txt_gm0026.Location = New System.Drawing.Point(153, 41)
        Me.Txt_gm0026.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0026.Name = "Txt_gm0026"
        Me.Txt_gm0026.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0026.TabIndex = 1
        Me.Txt_gm0026.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0006
        '
        Me.Lbl_gm0006.AutoSize = True
        Me.Lbl_gm0006.Location = New System.Drawing.Point(21, 45)
        Me.Lbl_gm0006.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0006.Name = "Lbl_gm0006"
        Me.Lbl_gm0006.Size = New System.Drawing.Size(32, 15)
        Me.Lbl_gm0006.TabIndex = 21
        Me.Lbl_gm0006.Text = "N値"
        '
        'Txt_gm0025
        '
        Me.Txt_gm0025.Location = New System.Drawing.Point(153, 16)
        Me.Txt_gm0025.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0025.Name = "Txt_gm0025"
        Me.Txt_gm0025.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0025.TabIndex = 0
        Me.Txt_gm0025.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0005
        '
        Me.Lbl_gm0005.AutoSize = True
        Me.Lbl_gm0005.Location = New System.Drawing.Point(21, 20)
        Me.Lbl_gm0005.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0005.Name = "Lbl_gm0005"
        Me.Lbl_gm0005.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_gm0005.TabIndex = 19
        Me.Lbl_gm0005.Text = "粘着力"
        '
        'Gpb_gm0015
        '
        Me.Gpb_gm0015.Controls.Add(Me.Txt_gm0024)
        Me.Gpb_gm0015.Controls.Add(Me.Lbl_gm0004)
        Me.Gpb_gm0015.Controls.Add(Me.Txt_gm0023)
        Me.Gpb_gm0015.Controls.Add(Me.Lbl_gm0003)
        Me.Gpb_gm0015.Controls.Add(Me.Txt_gm0022)
        Me.Gpb_gm0015.Controls.Add(Me.Lbl_gm0002)
        Me.Gpb_gm0015.Controls.Add(Me.Txt_gm0021)
        Me.Gpb_gm0015.Controls.Add(Me.Lbl_gm0001)
        Me.Gpb_gm0015.Controls.Add(Me.Txt_gm0020)
        Me.Gpb_gm0015.Controls.Add(Me.Lbl_gm0000)
        Me.Gpb_gm0015.Location = New System.Drawing.Point(13, 22)
        Me.Gpb_gm0015.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0015.Name = "Gpb_gm0015"
        Me.Gpb_gm0015.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0015.Size = New System.Drawing.Size(267, 151)
        Me.Gpb_gm0015.TabIndex = 0
        Me.Gpb_gm0015.TabStop = False
        Me.Gpb_gm0015.Text = "応力"
        '
        'Txt_gm0024
        '
        Me.Txt_gm0024.Location = New System.Drawing.Point(153, 118)
        Me.Txt_gm0024.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0024.Name = "Txt_gm0024"
        Me.Txt_gm0024.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0024.TabIndex = 4
        Me.Txt_gm0024.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0004
        '
        Me.Lbl_gm0004.AutoSize = True
        Me.Lbl_gm0004.Location = New System.Drawing.Point(21, 121)
        Me.Lbl_gm0004.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0004.Name = "Lbl_gm0004"
        Me.Lbl_gm0004.Size = New System.Drawing.Size(97, 15)
        Me.Lbl_gm0004.TabIndex = 17
        Me.Lbl_gm0004.Text = "構造解析係数"
        '
        'Txt_gm0023
        '
        Me.Txt_gm0023.Location = New System.Drawing.Point(153, 92)
        Me.Txt_gm0023.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0023.Name = "Txt_gm0023"
        Me.Txt_gm0023.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0023.TabIndex = 3
        Me.Txt_gm0023.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0003
        '
        Me.Lbl_gm0003.AutoSize = True
        Me.Lbl_gm0003.Location = New System.Drawing.Point(21, 96)
        Me.Lbl_gm0003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0003.Name = "Lbl_gm0003"
        Me.Lbl_gm0003.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_gm0003.TabIndex = 15
        Me.Lbl_gm0003.Text = "載荷重"
        '
        'Txt_gm0022
        '
        Me.Txt_gm0022.Location = New System.Drawing.Point(153, 68)
        Me.Txt_gm0022.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0022.Name = "Txt_gm0022"
        Me.Txt_gm0022.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0022.TabIndex = 2
        Me.Txt_gm0022.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0002
        '
        Me.Lbl_gm0002.AutoSize = True
        Me.Lbl_gm0002.Location = New System.Drawing.Point(21, 71)
        Me.Lbl_gm0002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0002.Name = "Lbl_gm0002"
        Me.Lbl_gm0002.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_gm0002.TabIndex = 13
        Me.Lbl_gm0002.Text = "水平力"
        '
        'Txt_gm0021
        '
        Me.Txt_gm0021.Location = New System.Drawing.Point(153, 42)
        Me.Txt_gm0021.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0021.Name = "Txt_gm0021"
        Me.Txt_gm0021.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0021.TabIndex = 1
        Me.Txt_gm0021.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0001
        '
        Me.Lbl_gm0001.AutoSize = True
        Me.Lbl_gm0001.Location = New System.Drawing.Point(21, 46)
        Me.Lbl_gm0001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0001.Name = "Lbl_gm0001"
        Me.Lbl_gm0001.Size = New System.Drawing.Size(97, 15)
        Me.Lbl_gm0001.TabIndex = 11
        Me.Lbl_gm0001.Text = "地盤反力係数"
        '
        'Txt_gm0020
        '
        Me.Txt_gm0020.Location = New System.Drawing.Point(153, 18)
        Me.Txt_gm0020.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0020.Name = "Txt_gm0020"
        Me.Txt_gm0020.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0020.TabIndex = 0
        Me.Txt_gm0020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0000
        '
        Me.Lbl_gm0000.AutoSize = True
        Me.Lbl_gm0000.Location = New System.Drawing.Point(21, 21)
        Me.Lbl_gm0000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0000.Name = "Lbl_gm0000"
        Me.Lbl_gm0000.Size = New System.Drawing.Size(97, 15)
        Me.Lbl_gm0000.TabIndex = 9
        Me.Lbl_gm0000.Text = "鋼材降伏強度"
        '
        'Btn_gm0023
        '
        Me.Btn_gm0023.Location = New System.Drawing.Point(728, 35)
        Me.Btn_gm0023.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0023.Name = "Btn_gm0023"
        Me.Btn_gm0023.Size = New System.Drawing.Size(21, 25)
        Me.Btn_gm0023.TabIndex = 5
        Me.Btn_gm0023.Text = ">"
        Me.Btn_gm0023.UseVisualStyleBackColor = True
        '
        'Btn_gm0022
        '
        Me.Btn_gm0022.Location = New System.Drawing.Point(708, 35)
        Me.Btn_gm0022.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0022.Name = "Btn_gm0022"
        Me.Btn_gm0022.Size = New System.Drawing.Size(21, 25)
        Me.Btn_gm0022.TabIndex = 4
        Me.Btn_gm0022.Text = "<"
        Me.Btn_gm0022.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(367, 16)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(67, 15)
        Me.Label28.TabIndex = 5
        Me.Label28.Text = "検討条件"
        '
        'Cmb_gm0021
        '
        Me.Cmb_gm0021.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0021.FormattingEnabled = True
        Me.Cmb_gm0021.Location = New System.Drawing.Point(369, 35)
        Me.Cmb_gm0021.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0021.Name = "Cmb_gm0021"
        Me.Cmb_gm0021.Size = New System.Drawing.Size(333, 23)
        Me.Cmb_gm0021.TabIndex = 3
        '
        'Btn_gm0021
        '
        Me.Btn_gm0021.Location = New System.Drawing.Point(277, 35)
    End Sub

    End Class
