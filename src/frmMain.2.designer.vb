Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.Tab_P000.Controls.Add(Me.Pic_gm0002)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0002)
        Me.Tab_P000.Controls.Add(Me.Pic_gm0000)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0012)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0023)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0005)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0004)
        Me.Tab_P000.Controls.Add(Me.GroupBox89)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0001)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0000)
        Me.Tab_P000.Controls.Add(Me.Bt_Help0000)
        Me.Tab_P000.Controls.Add(Me.Pic_gm0001)
        Me.Tab_P000.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P000.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P000.Name = "Tab_P000"
        Me.Tab_P000.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P000.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P000.TabIndex = 0
        Me.Tab_P000.Text = "条件その１"
        Me.Tab_P000.UseVisualStyleBackColor = True
        '
        'Pic_gm0002
        '
        Me.Pic_gm0002.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0002.Image = CType(resources.GetObject("Pic_gm0002.Image"), System.Drawing.Image)
        Me.Pic_gm0002.Location = New System.Drawing.Point(494, 29)
        Me.Pic_gm0002.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0002.Name = "Pic_gm0002"
        Me.Pic_gm0002.Size = New System.Drawing.Size(427, 484)
        Me.Pic_gm0002.TabIndex = 27
        Me.Pic_gm0002.TabStop = False
        '
        'Gpb_gm0002
        '
        Me.Gpb_gm0002.Controls.Add(Me.Opt_gm0003)
        Me.Gpb_gm0002.Controls.Add(Me.Opt_gm0002)
        Me.Gpb_gm0002.Location = New System.Drawing.Point(27, 140)
        Me.Gpb_gm0002.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0002.Name = "Gpb_gm0002"
        Me.Gpb_gm0002.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0002.Size = New System.Drawing.Size(207, 81)
        Me.Gpb_gm0002.TabIndex = 3
        Me.Gpb_gm0002.TabStop = False
        Me.Gpb_gm0002.Text = "受梁の設置方向"
        '
        'Opt_gm0003
        '
        Me.Opt_gm0003.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0003.Location = New System.Drawing.Point(13, 48)
        Me.Opt_gm0003.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0003.Name = "Opt_gm0003"
        Me.Opt_gm0003.Size = New System.Drawing.Size(178, 24)
        Me.Opt_gm0003.TabIndex = 1
        Me.Opt_gm0003.TabStop = True
        Me.Opt_gm0003.Text = "法線平行方向"
        Me.Opt_gm0003.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0003.UseVisualStyleBackColor = True
        '
        'Opt_gm0002
        '
        Me.Opt_gm0002.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0002.Location = New System.Drawing.Point(13, 23)
        Me.Opt_gm0002.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0002.Name = "Opt_gm0002"
        Me.Opt_gm0002.Size = New System.Drawing.Size(178, 24)
        Me.Opt_gm0002.TabIndex = 0
        Me.Opt_gm0002.TabStop = True
        Me.Opt_gm0002.Text = "法線直角方向"
        Me.Opt_gm0002.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0002.UseVisualStyleBackColor = True
        '
        'Pic_gm0000
        '
        Me.Pic_gm0000.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0000.Image = CType(resources.GetObject("Pic_gm0000.Image"), System.Drawing.Image)
        Me.Pic_gm0000.Location = New System.Drawing.Point(494, 29)
        Me.Pic_gm0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0000.Name = "Pic_gm0000"
        Me.Pic_gm0000.Size = New System.Drawing.Size(427, 484)
        Me.Pic_gm0000.TabIndex = 26
        Me.Pic_gm0000.TabStop = False
        '
        'Gpb_gm0012
        '
        Me.Gpb_gm0012.Controls.Add(Me.Txt_gm0017)
        Me.Gpb_gm0012.Controls.Add(Me.Label142)
        Me.Gpb_gm0012.Location = New System.Drawing.Point(271, 175)
        Me.Gpb_gm0012.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0012.Name = "Gpb_gm0012"
        Me.Gpb_gm0012.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0012.Size = New System.Drawing.Size(207, 46)
        Me.Gpb_gm0012.TabIndex = 4
        Me.Gpb_gm0012.TabStop = False
        Me.Gpb_gm0012.Text = "設計水位"
        '
        'Txt_gm0017
        '
        Me.Txt_gm0017.Location = New System.Drawing.Point(78, 15)
        Me.Txt_gm0017.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0017.Name = "Txt_gm0017"
        Me.Txt_gm0017.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0017.TabIndex = 0
        Me.Txt_gm0017.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(167, 22)
        Me.Label142.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(28, 15)
        Me.Label142.TabIndex = 15
        Me.Label142.Text = "(m)"
        '
        'Gpb_gm0023
        '
        Me.Gpb_gm0023.Controls.Add(Me.Opt_gm0023)
        Me.Gpb_gm0023.Controls.Add(Me.Opt_gm0009)
        Me.Gpb_gm0023.Controls.Add(Me.Opt_gm0008)
        Me.Gpb_gm0023.Controls.Add(Me.Opt_gm0010)
        Me.Gpb_gm0023.Location = New System.Drawing.Point(271, 75)
        Me.Gpb_gm0023.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0023.Name = "Gpb_gm0023"
        Me.Gpb_gm0023.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0023.Size = New System.Drawing.Size(207, 96)
        Me.Gpb_gm0023.TabIndex = 2
        Me.Gpb_gm0023.TabStop = False
        Me.Gpb_gm0023.Text = "設計法"
        '
        'Opt_gm0023
        '
        Me.Opt_gm0023.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0023.Location = New System.Drawing.Point(13, 67)
        Me.Opt_gm0023.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0023.Name = "Opt_gm0023"
        Me.Opt_gm0023.Size = New System.Drawing.Size(178, 24)
        Me.Opt_gm0023.TabIndex = 3
        Me.Opt_gm0023.TabStop = True
        Me.Opt_gm0023.Text = "港湾基準（H30）"
        Me.Opt_gm0023.UseVisualStyleBackColor = True
        '
        'Opt_gm0009
        '
        Me.Opt_gm0009.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0009.Location = New System.Drawing.Point(13, 43)
        Me.Opt_gm0009.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0009.Name = "Opt_gm0009"
        Me.Opt_gm0009.Size = New System.Drawing.Size(178, 24)
        Me.Opt_gm0009.TabIndex = 1
        Me.Opt_gm0009.TabStop = True
        Me.Opt_gm0009.Text = "港湾基準（H11）"
        Me.Opt_gm0009.UseVisualStyleBackColor = True
        '
        'Opt_gm0008
        '
        Me.Opt_gm0008.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0008.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt_gm0008.Location = New System.Drawing.Point(13, 19)
        Me.Opt_gm0008.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0008.Name = "Opt_gm0008"
        Me.Opt_gm0008.Size = New System.Drawing.Size(178, 24)
        Me.Opt_gm0008.TabIndex = 0
        Me.Opt_gm0008.TabStop = True
        Me.Opt_gm0008.Text = "許容応力度法"
        Me.Opt_gm0008.UseVisualStyleBackColor = True
        '
        'Opt_gm0010
        '
        Me.Opt_gm0010.AutoSize = True
        Me.Opt_gm0010.Location = New System.Drawing.Point(159, 29)
        Me.Opt_gm0010.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0010.Name = "Opt_gm0010"
        Me.Opt_gm0010.Size = New System.Drawing.Size(127, 19)
        Me.Opt_gm0010.TabIndex = 2
        Me.Opt_gm0010.TabStop = True
        Me.Opt_gm0010.Text = "港湾基準（H19）"
        Me.Opt_gm0010.UseVisualStyleBackColor = True
        Me.Opt_gm0010.Visible = False
        '
        'Gpb_gm0005
        '
        Me.Gpb_gm0005.Controls.Add(Me.Label13)
        Me.Gpb_gm0005.Controls.Add(Me.Label14)
        Me.Gpb_gm0005.Controls.Add(Me.Txt_gm0009)
        Me.Gpb_gm0005.Controls.Add(Me.Label15)
        Me.Gpb_gm0005.Controls.Add(Me.Label16)
        Me.Gpb_gm0005.Controls.Add(Me.Txt_gm0008)
        Me.Gpb_gm0005.Controls.Add(Me.Label17)
        Me.Gpb_gm0005.Controls.Add(Me.Label18)
        Me.Gpb_gm0005.Controls.Add(Me.Txt_gm0007)
        Me.Gpb_gm0005.Controls.Add(Me.Label19)
        Me.Gpb_gm0005.Controls.Add(Me.Label20)
        Me.Gpb_gm0005.Controls.Add(Me.Txt_gm0006)
        Me.Gpb_gm0005.Location = New System.Drawing.Point(27, 391)
        Me.Gpb_gm0005.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0005.Name = "Gpb_gm0005"
        Me.Gpb_gm0005.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0005.Size = New System.Drawing.Size(450, 122)
        Me.Gpb_gm0005.TabIndex = 6
        Me.Gpb_gm0005.TabStop = False
        Me.Gpb_gm0005.Text = "地表面の設定"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(407, 97)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(28, 15)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "(m)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(17, 95)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(112, 15)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "法勾配終点位置"
        '
        'Txt_gm0009
        '
        Me.Txt_gm0009.Location = New System.Drawing.Point(322, 91)
        Me.Txt_gm0009.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0009.Name = "Txt_gm0009"
        Me.Txt_gm0009.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0009.TabIndex = 3
        Me.Txt_gm0009.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(407, 72)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(28, 15)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "(m)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(17, 70)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(112, 15)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "法勾配開始位置"
        '
        'Txt_gm0008
        '
        Me.Txt_gm0008.Location = New System.Drawing.Point(322, 66)
        Me.Txt_gm0008.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0008.Name = "Txt_gm0008"
        Me.Txt_gm0008.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0008.TabIndex = 2
        Me.Txt_gm0008.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(407, 47)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(28, 15)
        Me.Label17.TabIndex = 17
        Me.Label17.Text = "(m)"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(17, 45)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(122, 15)
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "設計海底面　背面"
        '
        'Txt_gm0007
        '
        Me.Txt_gm0007.Location = New System.Drawing.Point(322, 41)
        Me.Txt_gm0007.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0007.Name = "Txt_gm0007"
        Me.Txt_gm0007.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0007.TabIndex = 1
        Me.Txt_gm0007.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(407, 22)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(28, 15)
        Me.Label19.TabIndex = 14
        Me.Label19.Text = "(m)"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(17, 20)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(122, 15)
        Me.Label20.TabIndex = 13
        Me.Label20.Text = "設計海底面　前面"
        '
        'Txt_gm0006
        '
        Me.Txt_gm0006.Location = New System.Drawing.Point(322, 16)
        Me.Txt_gm0006.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0006.Name = "Txt_gm0006"
        Me.Txt_gm0006.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0006.TabIndex = 0
        Me.Txt_gm0006.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0004
        '
        Me.Gpb_gm0004.Controls.Add(Me.Label10)
        Me.Gpb_gm0004.Controls.Add(Me.Label11)
        Me.Gpb_gm0004.Controls.Add(Me.Txt_gm0005)
        Me.Gpb_gm0004.Controls.Add(Me.Label7)
        Me.Gpb_gm0004.Controls.Add(Me.Label8)
        Me.Gpb_gm0004.Controls.Add(Me.Txt_gm0004)
        Me.Gpb_gm0004.Controls.Add(Me.Label5)
        Me.Gpb_gm0004.Controls.Add(Me.Label6)
        Me.Gpb_gm0004.Controls.Add(Me.Txt_gm0003)
        Me.Gpb_gm0004.Controls.Add(Me.Label3)
        Me.Gpb_gm0004.Controls.Add(Me.Label4)
        Me.Gpb_gm0004.Controls.Add(Me.Txt_gm0002)
        Me.Gpb_gm0004.Controls.Add(Me.Label2)
        Me.Gpb_gm0004.Controls.Add(Me.Label1)
        Me.Gpb_gm0004.Controls.Add(Me.Txt_gm0001)
        Me.Gpb_gm0004.Location = New System.Drawing.Point(27, 230)
        Me.Gpb_gm0004.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0004.Name = "Gpb_gm0004"
        Me.Gpb_gm0004.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0004.Size = New System.Drawing.Size(450, 152)
        Me.Gpb_gm0004.TabIndex = 5
        Me.Gpb_gm0004.TabStop = False
        Me.Gpb_gm0004.Text = "上部工形状"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(407, 128)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 15)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "(m)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(20, 124)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 15)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "渡版幅"
        '
        'Txt_gm0005
        '
        Me.Txt_gm0005.Location = New System.Drawing.Point(322, 122)
        Me.Txt_gm0005.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0005.Name = "Txt_gm0005"
        Me.Txt_gm0005.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0005.TabIndex = 4
        Me.Txt_gm0005.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(407, 102)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 15)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "(m)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 98)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 15)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "上部工下端高"
        '
        'Txt_gm0004
        '
        Me.Txt_gm0004.Location = New System.Drawing.Point(322, 97)
        Me.Txt_gm0004.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0004.Name = "Txt_gm0004"
        Me.Txt_gm0004.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0004.TabIndex = 3
        Me.Txt_gm0004.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(407, 77)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 15)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "(m)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 72)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(97, 15)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "上部工天端高"
        '
        'Txt_gm0003
        '
        Me.Txt_gm0003.Location = New System.Drawing.Point(322, 72)
        Me.Txt_gm0003.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0003.Name = "Txt_gm0003"
        Me.Txt_gm0003.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0003.TabIndex = 2
        Me.Txt_gm0003.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(407, 52)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 15)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "(m)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 48)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 15)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "幅"
        '
        'Txt_gm0002
        '
        Me.Txt_gm0002.Location = New System.Drawing.Point(322, 47)
        Me.Txt_gm0002.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0002.Name = "Txt_gm0002"
        Me.Txt_gm0002.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0002.TabIndex = 1
        Me.Txt_gm0002.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(407, 27)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "(m)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 22)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "延長"
        '
        'Txt_gm0001
        '
        Me.Txt_gm0001.Location = New System.Drawing.Point(322, 22)
        Me.Txt_gm0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0001.Name = "Txt_gm0001"
        Me.Txt_gm0001.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0001.TabIndex = 0
        Me.Txt_gm0001.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox89
        '
        Me.GroupBox89.Controls.Add(Me.CheckBox21)
        Me.GroupBox89.Controls.Add(Me.CheckBox8)
        Me.GroupBox89.Controls.Add(Me.GroupBox91)
        Me.GroupBox89.Controls.Add(Me.GroupBox90)
        Me.GroupBox89.Location = New System.Drawing.Point(1008, 396)
        Me.GroupBox89.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox89.Name = "GroupBox89"
        Me.GroupBox89.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox89.Size = New System.Drawing.Size(183, 204)
        Me.GroupBox89.TabIndex = 32
        Me.GroupBox89.TabStop = False
        Me.GroupBox89.Text = "桟橋の計算"
        Me.GroupBox89.Visible = False
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Location = New System.Drawing.Point(19, 112)
        Me.CheckBox21.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(140, 19)
        Me.CheckBox21.TabIndex = 33
        Me.CheckBox21.Text = "耐用期間での照査"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(19, 22)
        Me.CheckBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(110, 19)
        Me.CheckBox8.TabIndex = 7
        Me.CheckBox8.Text = "現況での照査"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'GroupBox91
        '
        Me.GroupBox91.Controls.Add(Me.CheckBox19)
        Me.GroupBox91.Controls.Add(Me.CheckBox20)
        Me.GroupBox91.Location = New System.Drawing.Point(11, 128)
        Me.GroupBox91.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox91.Name = "GroupBox91"
        Me.GroupBox91.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox91.Size = New System.Drawing.Size(163, 60)
        Me.GroupBox91.TabIndex = 34
        Me.GroupBox91.TabStop = False
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Location = New System.Drawing.Point(9, 36)
        Me.CheckBox19.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(71, 19)
        Me.CheckBox19.TabIndex = 9
        Me.CheckBox19.Text = "補強後"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Location = New System.Drawing.Point(9, 15)
        Me.CheckBox20.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(71, 19)
        Me.CheckBox20.TabIndex = 8
        Me.CheckBox20.Text = "補強前"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'GroupBox90
        '
        Me.GroupBox90.Controls.Add(Me.CheckBox18)
        Me.GroupBox90.Controls.Add(Me.CheckBox9)
        Me.GroupBox90.Location = New System.Drawing.Point(11, 36)
        Me.GroupBox90.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox90.Name = "GroupBox90"
        Me.GroupBox90.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox90.Size = New System.Drawing.Size(163, 60)
        Me.GroupBox90.TabIndex = 32
        Me.GroupBox90.TabStop = False
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Location = New System.Drawing.Point(9, 36)
        Me.CheckBox18.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(71, 19)
        Me.CheckBox18.TabIndex = 9
        Me.CheckBox18.Text = "補強後"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(9, 15)
        Me.CheckBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(71, 19)
        Me.CheckBox9.TabIndex = 8
        Me.CheckBox9.Text = "補強前"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'Gpb_gm0001
        '
        Me.Gpb_gm0001.Controls.Add(Me.Opt_gm0001)
        Me.Gpb_gm0001.Controls.Add(Me.Opt_gm0000)
        Me.Gpb_gm0001.Location = New System.Drawing.Point(27, 75)
        Me.Gpb_gm0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0001.Name = "Gpb_gm0001"
        Me.Gpb_gm0001.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0001.Size = New System.Drawing.Size(207, 50)
        Me.Gpb_gm0001.TabIndex = 1
        Me.Gpb_gm0001.TabStop = False
        Me.Gpb_gm0001.Text = "桟橋種類"
        '
        'Opt_gm0001
        '
        Me.Opt_gm0001.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0001.Location = New System.Drawing.Point(117, 19)
        Me.Opt_gm0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0001.Name = "Opt_gm0001"
        Me.Opt_gm0001.Size = New System.Drawing.Size(74, 24)
        Me.Opt_gm0001.TabIndex = 1
        Me.Opt_gm0001.TabStop = True
        Me.Opt_gm0001.Text = "PC桟橋"
        Me.Opt_gm0001.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0001.UseVisualStyleBackColor = True
        '
        'Opt_gm0000
        '
        Me.Opt_gm0000.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0000.Location = New System.Drawing.Point(13, 19)
        Me.Opt_gm0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0000.Name = "Opt_gm0000"
        Me.Opt_gm0000.Size = New System.Drawing.Size(74, 24)
        Me.Opt_gm0000.TabIndex = 0
        Me.Opt_gm0000.TabStop = True
        Me.Opt_gm0000.Text = "RC桟橋"
        Me.Opt_gm0000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0000.UseVisualStyleBackColor = True
        '
        'Gpb_gm0000
        '
        Me.Gpb_gm0000.Controls.Add(Me.Txt_gm0000)
        Me.Gpb_gm0000.Location = New System.Drawing.Point(27, 21)
        Me.Gpb_gm0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0000.Name = "Gpb_gm0000"
        Me.Gpb_gm0000.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0000.Size = New System.Drawing.Size(450, 50)
        Me.Gpb_gm0000.TabIndex = 0
        Me.Gpb_gm0000.TabStop = False
        Me.Gpb_gm0000.Text = "業務名称　（半角６０文字まで）"
        '
        'Txt_gm0000
        '
        Me.Txt_gm0000.Location = New System.Drawing.Point(13, 20)
        Me.Txt_gm0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0000.Name = "Txt_gm0000"
        Me.Txt_gm0000.Size = New System.Drawing.Size(428, 22)
        Me.Txt_gm0000.TabIndex = 0
        '
        'Bt_Help0000
        '
        Me.Bt_Help0000.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help0000.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0000.Name = "Bt_Help0000"
        Me.Bt_Help0000.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0000.TabIndex = 20
        Me.Bt_Help0000.Text = "ヘルプ"
        Me.Bt_Help0000.UseVisualStyleBackColor = True
        '
        'Pic_gm0001
        '
        Me.Pic_gm0001.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0001.Image = CType(resources.GetObject("Pic_gm0001.Image"), System.Drawing.Image)
        Me.Pic_gm0001.Location = New System.Drawing.Point(494, 29)
        Me.Pic_gm0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0001.Name = "Pic_gm0001"
        Me.Pic_gm0001.Size = New System.Drawing.Size(427, 484)
        Me.Pic_gm0001.TabIndex = 28
        Me.Pic_gm0001.TabStop = False
        '
        'Tab_P001
        '
        Me.Tab_P001.Controls.Add(Me.Bt_Help0001)
        Me.Tab_P001.Controls.Add(Me.Pic_gm0010)
        Me.Tab_P001.Controls.Add(Me.Gpb_gm0006)
        Me.Tab_P001.Controls.Add(Me.Gpb_gm0007)
        Me.Tab_P001.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P001.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P001.Name = "Tab_P001"
        Me.Tab_P001.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P001.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P001.TabIndex = 1
        Me.Tab_P001.Text = "条件その２"
        Me.Tab_P001.UseVisualStyleBackColor = True
        '
        'Bt_Help0001
        '
        Me.Bt_Help0001.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help0001.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0001.Name = "Bt_Help0001"
        Me.Bt_Help0001.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0001.TabIndex = 2
        Me.Bt_Help0001.Text = "ヘルプ"
        Me.Bt_Help0001.UseVisualStyleBackColor = True
        '
        'Pic_gm0010
        '
        Me.Pic_gm0010.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0010.Location = New System.Drawing.Point(494, 29)
        Me.Pic_gm0010.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0010.Name = "Pic_gm0010"
        Me.Pic_gm0010.Size = New System.Drawing.Size(427, 484)
        Me.Pic_gm0010.TabIndex = 21
        Me.Pic_gm0010.TabStop = False
        '
        'Gpb_gm0006
        '
        Me.Gpb_gm0006.Controls.Add(Me.GridofPile1)
        Me.Gpb_gm0006.Controls.Add(Me.GridofPile0)
        Me.Gpb_gm0006.Controls.Add(Me.Label22)
        Me.Gpb_gm0006.Controls.Add(Me.Label21)
        Me.Gpb_gm0006.Controls.Add(Me.Txt_gm0011)
        Me.Gpb_gm0006.Controls.Add(Me.Txt_gm0010)
        Me.Gpb_gm0006.Controls.Add(Me.Label24)
        Me.Gpb_gm0006.Controls.Add(Me.Label23)
        Me.Gpb_gm0006.Location = New System.Drawing.Point(27, 29)
        Me.Gpb_gm0006.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0006.Name = "Gpb_gm0006"
        Me.Gpb_gm0006.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0006.Size = New System.Drawing.Size(450, 324)
        Me.Gpb_gm0006.TabIndex = 0
        Me.Gpb_gm0006.TabStop = False
        Me.Gpb_gm0006.Text = "杭配置位置"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(57, 60)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(213, 15)
        Me.Label22.TabIndex = 14
        Me.Label22.Text = "法線直角方向の杭の列数（本）"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(57, 34)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(213, 15)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "法線平行方向の杭の列数（本）"
        '
        'Txt_gm0011
        '
        Me.Txt_gm0011.Location = New System.Drawing.Point(296, 56)
        Me.Txt_gm0011.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0011.Name = "Txt_gm0011"
        Me.Txt_gm0011.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0011.TabIndex = 1
        Me.Txt_gm0011.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0010
        '
        Me.Txt_gm0010.Location = New System.Drawing.Point(296, 30)
        Me.Txt_gm0010.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0010.Name = "Txt_gm0010"
        Me.Txt_gm0010.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0010.TabIndex = 0
        Me.Txt_gm0010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(227, 111)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(97, 15)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "法線直角方向"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(15, 111)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(97, 15)
        Me.Label23.TabIndex = 7
        Me.Label23.Text = "法線平行方向"
        '
        'Gpb_gm0007
        '
        Me.Gpb_gm0007.Controls.Add(Me.Chk_gm0083)
        Me.Gpb_gm0007.Controls.Add(Me.Chk_gm0082)
        Me.Gpb_gm0007.Controls.Add(Me.Chk_gm0081)
        Me.Gpb_gm0007.Controls.Add(Me.Chk_gm0080)
        Me.Gpb_gm0007.Controls.Add(Me.Cmb_gm0011)
        Me.Gpb_gm0007.Controls.Add(Me.Cmb_gm0013)
        Me.Gpb_gm0007.Controls.Add(Me.Cmb_gm0012)
        Me.Gpb_gm0007.Controls.Add(Me.Cmb_gm0010)
        Me.Gpb_gm0007.Location = New System.Drawing.Point(27, 356)
        Me.Gpb_gm0007.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0007.Name = "Gpb_gm0007"
        Me.Gpb_gm0007.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0007.Size = New System.Drawing.Size(450, 156)
        Me.Gpb_gm0007.TabIndex = 1
        Me.Gpb_gm0007.TabStop = False
        Me.Gpb_gm0007.Text = "計算検討箇所"
        '
        'Chk_gm0083
        '
        Me.Chk_gm0083.AutoSize = True
        Me.Chk_gm0083.Location = New System.Drawing.Point(13, 116)
        Me.Chk_gm0083.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0083.Name = "Chk_gm0083"
        Me.Chk_gm0083.Size = New System.Drawing.Size(126, 19)
        Me.Chk_gm0083.TabIndex = 6
        Me.Chk_gm0083.Text = "法線直角方向２"
        Me.Chk_gm0083.UseVisualStyleBackColor = True
        '
        'Chk_gm0082
        '
        Me.Chk_gm0082.AutoSize = True
        Me.Chk_gm0082.Location = New System.Drawing.Point(13, 86)
        Me.Chk_gm0082.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0082.Name = "Chk_gm0082"
        Me.Chk_gm0082.Size = New System.Drawing.Size(126, 19)
        Me.Chk_gm0082.TabIndex = 4
        Me.Chk_gm0082.Text = "法線直角方向１"
        Me.Chk_gm0082.UseVisualStyleBackColor = True
        '
        'Chk_gm0081
        '
        Me.Chk_gm0081.AutoSize = True
        Me.Chk_gm0081.Location = New System.Drawing.Point(13, 59)
        Me.Chk_gm0081.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0081.Name = "Chk_gm0081"
        Me.Chk_gm0081.Size = New System.Drawing.Size(126, 19)
        Me.Chk_gm0081.TabIndex = 2
        Me.Chk_gm0081.Text = "法線平行方向２"
        Me.Chk_gm0081.UseVisualStyleBackColor = True
        '
        'Chk_gm0080
        '
        Me.Chk_gm0080.AutoSize = True
        Me.Chk_gm0080.Location = New System.Drawing.Point(13, 30)
        Me.Chk_gm0080.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0080.Name = "Chk_gm0080"
        Me.Chk_gm0080.Size = New System.Drawing.Size(126, 19)
        Me.Chk_gm0080.TabIndex = 0
        Me.Chk_gm0080.Text = "法線平行方向１"
        Me.Chk_gm0080.UseVisualStyleBackColor = True
        '
        'Cmb_gm0011
        '
        Me.Cmb_gm0011.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0011.FormattingEnabled = True
        Me.Cmb_gm0011.Location = New System.Drawing.Point(143, 56)
        Me.Cmb_gm0011.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0011.Name = "Cmb_gm0011"
        Me.Cmb_gm0011.Size = New System.Drawing.Size(279, 23)
        Me.Cmb_gm0011.TabIndex = 3
        '
        'Cmb_gm0013
        '
        Me.Cmb_gm0013.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0013.FormattingEnabled = True
        Me.Cmb_gm0013.Location = New System.Drawing.Point(143, 114)
        Me.Cmb_gm0013.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0013.Name = "Cmb_gm0013"
        Me.Cmb_gm0013.Size = New System.Drawing.Size(279, 23)
        Me.Cmb_gm0013.TabIndex = 7
        '
        'Cmb_gm0012
        '
        Me.Cmb_gm0012.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0012.FormattingEnabled = True
        Me.Cmb_gm0012.Location = New System.Drawing.Point(143, 85)
        Me.Cmb_gm0012.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0012.Name = "Cmb_gm0012"
        Me.Cmb_gm0012.Size = New System.Drawing.Size(279, 23)
        Me.Cmb_gm0012.TabIndex = 5
        '
        'Cmb_gm0010
        '
        Me.Cmb_gm0010.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0010.FormattingEnabled = True
        Me.Cmb_gm0010.Location = New System.Drawing.Point(143, 28)
        Me.Cmb_gm0010.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0010.Name = "Cmb_gm0010"
        Me.Cmb_gm0010.Size = New System.Drawing.Size(279, 23)
        Me.Cmb_gm0010.TabIndex = 1
        '
        'Tab_P002
        '
        Me.Tab_P002.Controls.Add(Me.Bt_Help0002)
        Me.Tab_P002.Controls.Add(Me.Pic_gm0011)
        Me.Tab_P002.Controls.Add(Me.Gpb_gm0010)
        Me.Tab_P002.Controls.Add(Me.Gpb_gm0008)
        Me.Tab_P002.Controls.Add(Me.Gpb_gm0013)
        Me.Tab_P002.Controls.Add(Me.Gpb_gm0011)
        Me.Tab_P002.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P002.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P002.Name = "Tab_P002"
        Me.Tab_P002.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P002.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P002.TabIndex = 2
        Me.Tab_P002.Text = "条件その３"
        Me.Tab_P002.UseVisualStyleBackColor = True
        '
        'Bt_Help0002
        '
        Me.Bt_Help0002.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help0002.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help0002.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0002.Name = "Bt_Help0002"
        Me.Bt_Help0002.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0002.TabIndex = 5
        Me.Bt_Help0002.Text = "ヘルプ"
        Me.Bt_Help0002.UseVisualStyleBackColor = True
        '
        'Pic_gm0011
        '
        Me.Pic_gm0011.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0011.Location = New System.Drawing.Point(494, 29)
        Me.Pic_gm0011.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0011.Name = "Pic_gm0011"
        Me.Pic_gm0011.Size = New System.Drawing.Size(427, 484)
        Me.Pic_gm0011.TabIndex = 28
        Me.Pic_gm0011.TabStop = False
        '
        'Gpb_gm0010
        '
        Me.Gpb_gm0010.Controls.Add(Me.Label115)
        Me.Gpb_gm0010.Controls.Add(Me.Label116)
        Me.Gpb_gm0010.Controls.Add(Me.Txt_gm0016)
        Me.Gpb_gm0010.Controls.Add(Me.Label109)
        Me.Gpb_gm0010.Controls.Add(Me.Txt_gm0015)
        Me.Gpb_gm0010.Controls.Add(Me.Label106)
        Me.Gpb_gm0010.Controls.Add(Me.Label107)
        Me.Gpb_gm0010.Controls.Add(Me.Txt_gm0014)
        Me.Gpb_gm0010.Controls.Add(Me.Label105)
        Me.Gpb_gm0010.Controls.Add(Me.Txt_gm0013)
        Me.Gpb_gm0010.Controls.Add(Me.Label102)
        Me.Gpb_gm0010.Controls.Add(Me.Label103)
        Me.Gpb_gm0010.Controls.Add(Me.Txt_gm0012)
        Me.Gpb_gm0010.Controls.Add(Me.Label108)
        Me.Gpb_gm0010.Controls.Add(Me.Label104)
        Me.Gpb_gm0010.Location = New System.Drawing.Point(27, 128)
        Me.Gpb_gm0010.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0010.Name = "Gpb_gm0010"
        Me.Gpb_gm0010.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0010.Size = New System.Drawing.Size(450, 145)
        Me.Gpb_gm0010.TabIndex = 1
        Me.Gpb_gm0010.TabStop = False
        Me.Gpb_gm0010.Text = "渡版諸元"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(336, 124)
        Me.Label115.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(25, 15)
        Me.Label115.TabIndex = 43
        Me.Label115.Text = "(%)"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(39, 119)
        Me.Label116.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(67, 15)
        Me.Label116.TabIndex = 42
        Me.Label116.Text = "渡版勾配"
        '
        'Txt_gm0016
        '
        Me.Txt_gm0016.Location = New System.Drawing.Point(250, 115)
        Me.Txt_gm0016.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0016.Name = "Txt_gm0016"
        Me.Txt_gm0016.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0016.TabIndex = 4
        Me.Txt_gm0016.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(39, 94)
        Me.Label109.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(67, 15)
        Me.Label109.TabIndex = 39
        Me.Label109.Text = "舗装自重"
        '
        'Txt_gm0015
        '
        Me.Txt_gm0015.Location = New System.Drawing.Point(250, 90)
        Me.Txt_gm0015.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0015.Name = "Txt_gm0015"
        Me.Txt_gm0015.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0015.TabIndex = 3
        Me.Txt_gm0015.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(336, 74)
        Me.Label106.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(28, 15)
        Me.Label106.TabIndex = 37
        Me.Label106.Text = "(m)"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(39, 69)
        Me.Label107.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(82, 15)
        Me.Label107.TabIndex = 36
        Me.Label107.Text = "渡版舗装厚"
        '
        'Txt_gm0014
        '
        Me.Txt_gm0014.Location = New System.Drawing.Point(250, 65)
        Me.Txt_gm0014.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0014.Name = "Txt_gm0014"
        Me.Txt_gm0014.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0014.TabIndex = 2
        Me.Txt_gm0014.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(39, 44)
        Me.Label105.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(67, 15)
        Me.Label105.TabIndex = 33
        Me.Label105.Text = "渡版自重"
        '
        'Txt_gm0013
        '
        Me.Txt_gm0013.Location = New System.Drawing.Point(250, 40)
        Me.Txt_gm0013.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0013.Name = "Txt_gm0013"
        Me.Txt_gm0013.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0013.TabIndex = 1
        Me.Txt_gm0013.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(336, 24)
        Me.Label102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(28, 15)
        Me.Label102.TabIndex = 31
        Me.Label102.Text = "(m)"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(39, 19)
        Me.Label103.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(62, 15)
        Me.Label103.TabIndex = 30
        Me.Label103.Text = "渡版厚さ"
        '
        'Txt_gm0012
        '
        Me.Txt_gm0012.Location = New System.Drawing.Point(250, 15)
        Me.Txt_gm0012.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0012.Name = "Txt_gm0012"
        Me.Txt_gm0012.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0012.TabIndex = 0
        Me.Txt_gm0012.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(336, 99)
        Me.Label108.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(57, 15)
        Me.Label108.TabIndex = 40
        Me.Label108.Text = "(kN/m³)"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(336, 49)
        Me.Label104.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(57, 15)
        Me.Label104.TabIndex = 34
        Me.Label104.Text = "(kN/m³)"
        '
        'Gpb_gm0008
        '
        Me.Gpb_gm0008.Controls.Add(Me.Gpb_gm0024)
        Me.Gpb_gm0008.Controls.Add(Me.Opt_gm0005)
        Me.Gpb_gm0008.Controls.Add(Me.Gpb_gm0009)
        Me.Gpb_gm0008.Controls.Add(Me.Opt_gm0004)
        Me.Gpb_gm0008.Location = New System.Drawing.Point(25, 22)
        Me.Gpb_gm0008.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0008.Name = "Gpb_gm0008"
        Me.Gpb_gm0008.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0008.Size = New System.Drawing.Size(452, 81)
        Me.Gpb_gm0008.TabIndex = 0
        Me.Gpb_gm0008.TabStop = False
        Me.Gpb_gm0008.Text = "渡版の考え方"
        '
        'Gpb_gm0024
        '
        Me.Gpb_gm0024.Controls.Add(Me.Opt_gm0020)
        Me.Gpb_gm0024.Controls.Add(Me.Opt_gm0019)
        Me.Gpb_gm0024.Location = New System.Drawing.Point(130, 15)
        Me.Gpb_gm0024.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0024.Name = "Gpb_gm0024"
        Me.Gpb_gm0024.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0024.Size = New System.Drawing.Size(143, 54)
        Me.Gpb_gm0024.TabIndex = 2
        Me.Gpb_gm0024.TabStop = False
        Me.Gpb_gm0024.Text = "上部工との接合"
        '
        'Opt_gm0020
        '
        Me.Opt_gm0020.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0020.Location = New System.Drawing.Point(72, 20)
        Me.Opt_gm0020.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0020.Name = "Opt_gm0020"
        Me.Opt_gm0020.Size = New System.Drawing.Size(62, 24)
        Me.Opt_gm0020.TabIndex = 1
        Me.Opt_gm0020.TabStop = True
        Me.Opt_gm0020.Text = "ヒンジ"
        Me.Opt_gm0020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0020.UseVisualStyleBackColor = True
        '
        'Opt_gm0019
        '
        Me.Opt_gm0019.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0019.Location = New System.Drawing.Point(10, 20)
        Me.Opt_gm0019.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0019.Name = "Opt_gm0019"
        Me.Opt_gm0019.Size = New System.Drawing.Size(62, 24)
        Me.Opt_gm0019.TabIndex = 0
        Me.Opt_gm0019.TabStop = True
        Me.Opt_gm0019.Text = "剛結"
        Me.Opt_gm0019.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0019.UseVisualStyleBackColor = True
        '
        'Opt_gm0005
        '
        Me.Opt_gm0005.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0005.Location = New System.Drawing.Point(10, 21)
        Me.Opt_gm0005.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0005.Name = "Opt_gm0005"
        Me.Opt_gm0005.Size = New System.Drawing.Size(117, 24)
        Me.Opt_gm0005.TabIndex = 0
        Me.Opt_gm0005.TabStop = True
        Me.Opt_gm0005.Text = "荷重として計算"
        Me.Opt_gm0005.UseVisualStyleBackColor = True
        '
        'Gpb_gm0009
        '
        Me.Gpb_gm0009.Controls.Add(Me.Opt_gm0007)
        Me.Gpb_gm0009.Controls.Add(Me.Opt_gm0006)
        Me.Gpb_gm0009.Location = New System.Drawing.Point(276, 15)
        Me.Gpb_gm0009.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0009.Name = "Gpb_gm0009"
        Me.Gpb_gm0009.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0009.Size = New System.Drawing.Size(170, 54)
        Me.Gpb_gm0009.TabIndex = 3
        Me.Gpb_gm0009.TabStop = False
        Me.Gpb_gm0009.Text = "渡版－上載荷重の作用"
        '
        'Opt_gm0007
        '
        Me.Opt_gm0007.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0007.Location = New System.Drawing.Point(72, 20)
        Me.Opt_gm0007.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0007.Name = "Opt_gm0007"
        Me.Opt_gm0007.Size = New System.Drawing.Size(62, 24)
        Me.Opt_gm0007.TabIndex = 1
        Me.Opt_gm0007.TabStop = True
        Me.Opt_gm0007.Text = "しない"
        Me.Opt_gm0007.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0007.UseVisualStyleBackColor = True
        '
        'Opt_gm0006
        '
        Me.Opt_gm0006.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0006.Location = New System.Drawing.Point(10, 20)
        Me.Opt_gm0006.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0006.Name = "Opt_gm0006"
        Me.Opt_gm0006.Size = New System.Drawing.Size(62, 24)
        Me.Opt_gm0006.TabIndex = 0
        Me.Opt_gm0006.TabStop = True
        Me.Opt_gm0006.Text = "する"
        Me.Opt_gm0006.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0006.UseVisualStyleBackColor = True
        '
        'Opt_gm0004
        '
        Me.Opt_gm0004.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0004.Location = New System.Drawing.Point(10, 45)
        Me.Opt_gm0004.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0004.Name = "Opt_gm0004"
        Me.Opt_gm0004.Size = New System.Drawing.Size(117, 24)
        Me.Opt_gm0004.TabIndex = 1
        Me.Opt_gm0004.TabStop = True
        Me.Opt_gm0004.Text = "部材として計算"
        Me.Opt_gm0004.UseVisualStyleBackColor = True
        '
        'Gpb_gm0013
        '
        Me.Gpb_gm0013.Controls.Add(Me.Label141)
        Me.Gpb_gm0013.Controls.Add(Me.Label139)
        Me.Gpb_gm0013.Controls.Add(Me.Label137)
        Me.Gpb_gm0013.Controls.Add(Me.Label135)
        Me.Gpb_gm0013.Controls.Add(Me.Label134)
        Me.Gpb_gm0013.Controls.Add(Me.Label124)
        Me.Gpb_gm0013.Controls.Add(Me.Txt_gm0047)
        Me.Gpb_gm0013.Controls.Add(Me.Txt_gm0046)
        Me.Gpb_gm0013.Controls.Add(Me.Txt_gm0045)
        Me.Gpb_gm0013.Controls.Add(Me.Txt_gm0018)
        Me.Gpb_gm0013.Controls.Add(Me.Label112)
        Me.Gpb_gm0013.Controls.Add(Me.Txt_gm0019)
        Me.Gpb_gm0013.Controls.Add(Me.Label119)
        Me.Gpb_gm0013.Controls.Add(Me.Label113)
        Me.Gpb_gm0013.Controls.Add(Me.Label120)
        Me.Gpb_gm0013.Location = New System.Drawing.Point(25, 369)
        Me.Gpb_gm0013.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0013.Name = "Gpb_gm0013"
        Me.Gpb_gm0013.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0013.Size = New System.Drawing.Size(452, 146)
        Me.Gpb_gm0013.TabIndex = 4
        Me.Gpb_gm0013.TabStop = False
        Me.Gpb_gm0013.Text = "鉄筋コンクリート諸元"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(337, 124)
        Me.Label141.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(61, 15)
        Me.Label141.TabIndex = 33
        Me.Label141.Text = "(N/mm²)"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(337, 99)
        Me.Label139.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(61, 15)
        Me.Label139.TabIndex = 31
        Me.Label139.Text = "(N/mm²)"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(337, 74)
        Me.Label137.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(61, 15)
        Me.Label137.TabIndex = 29
        Me.Label137.Text = "(N/mm²)"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(40, 119)
        Me.Label135.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(124, 15)
        Me.Label135.TabIndex = 28
        Me.Label135.Text = "鉄筋の許容応力度"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(40, 94)
        Me.Label134.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(109, 15)
        Me.Label134.TabIndex = 27
        Me.Label134.Text = "鉄筋の引張強度"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(40, 69)
        Me.Label124.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(139, 15)
        Me.Label124.TabIndex = 26
        Me.Label124.Text = "鉄筋の引張降伏強度"
        '
        'Txt_gm0047
        '
        Me.Txt_gm0047.Location = New System.Drawing.Point(250, 115)
        Me.Txt_gm0047.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0047.Name = "Txt_gm0047"
        Me.Txt_gm0047.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0047.TabIndex = 4
        Me.Txt_gm0047.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0046
        '
        Me.Txt_gm0046.Location = New System.Drawing.Point(250, 90)
        Me.Txt_gm0046.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0046.Name = "Txt_gm0046"
        Me.Txt_gm0046.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0046.TabIndex = 3
        Me.Txt_gm0046.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0045
        '
        Me.Txt_gm0045.Location = New System.Drawing.Point(250, 65)
        Me.Txt_gm0045.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0045.Name = "Txt_gm0045"
        Me.Txt_gm0045.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0045.TabIndex = 2
        Me.Txt_gm0045.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0018
        '
        Me.Txt_gm0018.Location = New System.Drawing.Point(250, 15)
        Me.Txt_gm0018.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0018.Name = "Txt_gm0018"
        Me.Txt_gm0018.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0018.TabIndex = 0
        Me.Txt_gm0018.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(39, 19)
        Me.Label112.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(97, 15)
        Me.Label112.TabIndex = 12
        Me.Label112.Text = "設計基準強度"
        '
        'Txt_gm0019
        '
        Me.Txt_gm0019.Location = New System.Drawing.Point(250, 40)
        Me.Txt_gm0019.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0019.Name = "Txt_gm0019"
        Me.Txt_gm0019.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0019.TabIndex = 1
        Me.Txt_gm0019.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(39, 44)
        Me.Label119.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(72, 15)
        Me.Label119.TabIndex = 20
        Me.Label119.Text = "ヤング係数"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(339, 22)
        Me.Label113.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(61, 15)
        Me.Label113.TabIndex = 13
        Me.Label113.Text = "(N/mm²)"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(339, 48)
        Me.Label120.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(68, 15)
        Me.Label120.TabIndex = 21
        Me.Label120.Text = "(kN/mm²)"
        '
        'Gpb_gm0011
        '
        Me.Gpb_gm0011.Controls.Add(Me.Lbl_gm0031)
        Me.Gpb_gm0011.Controls.Add(Me.Lbl_gm0032)
        Me.Gpb_gm0011.Controls.Add(Me.Cmb_gm0001)
        Me.Gpb_gm0011.Controls.Add(Me.Cmb_gm0002)
        Me.Gpb_gm0011.Location = New System.Drawing.Point(27, 282)
        Me.Gpb_gm0011.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0011.Name = "Gpb_gm0011"
        Me.Gpb_gm0011.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0011.Size = New System.Drawing.Size(450, 75)
        Me.Gpb_gm0011.TabIndex = 2
        Me.Gpb_gm0011.TabStop = False
        Me.Gpb_gm0011.Text = "結合条件（法線直角方向）"
        '
        'Lbl_gm0031
        '
        Me.Lbl_gm0031.AutoSize = True
        Me.Lbl_gm0031.Location = New System.Drawing.Point(28, 20)
        Me.Lbl_gm0031.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0031.Name = "Lbl_gm0031"
        Me.Lbl_gm0031.Size = New System.Drawing.Size(154, 15)
        Me.Lbl_gm0031.TabIndex = 16
        Me.Lbl_gm0031.Text = "上部工節点の結合条件"
        '
        'Lbl_gm0032
        '
        Me.Lbl_gm0032.AutoSize = True
        Me.Lbl_gm0032.Location = New System.Drawing.Point(28, 46)
    End Sub

End Class
