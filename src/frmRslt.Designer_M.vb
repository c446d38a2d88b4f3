Partial Class frmRslt
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナーで生成されたコード "

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()

        Pnl_hk0004.Controls.Add(Lbl_gm0036)
        Pnl_hk0004.Controls.Add(Label57)
        Pnl_hk0004.Controls.Add(Label59)
        Pnl_hk0004.Controls.Add(Lbl_gm0037)
        Pnl_hk0004.Controls.Add(Lbl_gm0038)
        Pnl_hk0004.Location = New System.Drawing.Point(16, 50)
        Pnl_hk0004.Margin = New System.Windows.Forms.Padding(4)
        Pnl_hk0004.Name = "Pnl_hk0004"
        Pnl_hk0004.Size = New System.Drawing.Size(281, 31)
        Pnl_hk0004.TabIndex = 8

        Lbl_gm0036.AutoSize = True
        Lbl_gm0036.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_gm0036.Location = New System.Drawing.Point(4, 10)
        Lbl_gm0036.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm0036.Name = "Lbl_gm0036"
        Lbl_gm0036.Size = New System.Drawing.Size(63, 15)
        Lbl_gm0036.TabIndex = 11
        Lbl_gm0036.Text = "***.***"

        Label57.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label57.Location = New System.Drawing.Point(243, 5)
        Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label57.Name = "Label57"
        Label57.Size = New System.Drawing.Size(9, 11)
        Label57.TabIndex = 15
        Label57.Text = "2"

        Label59.AutoSize = True
        Label59.Location = New System.Drawing.Point(192, 9)
        Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label59.Name = "Label59"
        Label59.Size = New System.Drawing.Size(67, 15)
        Label59.TabIndex = 14
        Label59.Text = "(N/mm  )"

        Lbl_gm0037.AutoSize = True
        Lbl_gm0037.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_gm0037.Location = New System.Drawing.Point(115, 10)
        Lbl_gm0037.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm0037.Name = "Lbl_gm0037"
        Lbl_gm0037.Size = New System.Drawing.Size(63, 15)
        Lbl_gm0037.TabIndex = 13
        Lbl_gm0037.Text = "***.***"

        Lbl_gm0038.AutoSize = True
        Lbl_gm0038.Location = New System.Drawing.Point(76, 10)
        Lbl_gm0038.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm0038.Name = "Lbl_gm0038"
        Lbl_gm0038.Size = New System.Drawing.Size(22, 15)
        Lbl_gm0038.TabIndex = 12
        Lbl_gm0038.Text = "≦"

        '
        'Pnl_hk0003
        '
        Pnl_hk0003.Controls.Add(Lbl_gm0033)
        Pnl_hk0003.Controls.Add(Lbl_gm0035)
        Pnl_hk0003.Controls.Add(Lbl_gm0034)
        Pnl_hk0003.Controls.Add(Label56)
        Pnl_hk0003.Controls.Add(Label55)
        Pnl_hk0003.Location = New System.Drawing.Point(16, 12)
        Pnl_hk0003.Margin = New System.Windows.Forms.Padding(4)
        Pnl_hk0003.Name = "Pnl_hk0003"
        Pnl_hk0003.Size = New System.Drawing.Size(281, 31)
        Pnl_hk0003.TabIndex = 8
        '
        'Lbl_gm0033
        '
        Lbl_gm0033.AutoSize = True
        Lbl_gm0033.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_gm0033.Location = New System.Drawing.Point(4, 10)
        Lbl_gm0033.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm0033.Name = "Lbl_gm0033"
        Lbl_gm0033.Size = New System.Drawing.Size(63, 15)
        Lbl_gm0033.TabIndex = 5
        Lbl_gm0033.Text = "***.***"
        '
        'Lbl_gm0035
        '
        Lbl_gm0035.AutoSize = True
        Lbl_gm0035.Location = New System.Drawing.Point(76, 10)
        Lbl_gm0035.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm0035.Name = "Lbl_gm0035"
        Lbl_gm0035.Size = New System.Drawing.Size(22, 15)
        Lbl_gm0035.TabIndex = 6
        Lbl_gm0035.Text = "≦"
        '
        'Lbl_gm0034
        '
        Lbl_gm0034.AutoSize = True
        Lbl_gm0034.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_gm0034.Location = New System.Drawing.Point(115, 10)
        Lbl_gm0034.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm0034.Name = "Lbl_gm0034"
        Lbl_gm0034.Size = New System.Drawing.Size(63, 15)
        Lbl_gm0034.TabIndex = 7
        Lbl_gm0034.Text = "***.***"
        '
        'Label56
        '
        Label56.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label56.Location = New System.Drawing.Point(243, 5)
        Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label56.Name = "Label56"
        Label56.Size = New System.Drawing.Size(9, 11)
        Label56.TabIndex = 10
        Label56.Text = "2"
        '
        'Label55
        '
        Label55.AutoSize = True
        Label55.Location = New System.Drawing.Point(192, 9)
        Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label55.Name = "Label55"
        Label55.Size = New System.Drawing.Size(67, 15)
        Label55.TabIndex = 9
        Label55.Text = "(N/mm  )"
        '
        'Panel25
        '
        Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel25.Controls.Add(Cmb_hk000)
        Panel25.Controls.Add(Label75)
        Panel25.Location = New System.Drawing.Point(486, 4)
        Panel25.Margin = New System.Windows.Forms.Padding(4)
        Panel25.Name = "Panel25"
        Panel25.Size = New System.Drawing.Size(63, 57)
        Panel25.TabIndex = 3
        '
        'Cmb_hk000
        '
        Cmb_hk000.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Cmb_hk000.FormattingEnabled = True
        Cmb_hk000.Location = New System.Drawing.Point(0, 32)
        Cmb_hk000.Margin = New System.Windows.Forms.Padding(4)
        Cmb_hk000.Name = "Cmb_hk000"
        Cmb_hk000.Size = New System.Drawing.Size(61, 23)
        Cmb_hk000.TabIndex = 6
        '
        'Label75
        '
        Label75.AutoSize = True
        Label75.Location = New System.Drawing.Point(3, 9)
        Label75.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label75.Name = "Label75"
        Label75.Size = New System.Drawing.Size(52, 15)
        Label75.TabIndex = 5
        Label75.Text = "鉄筋径"
        '
        'Lbl_gm0032
        '
        Lbl_gm0032.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lbl_gm0032.Location = New System.Drawing.Point(168, 4)
        Lbl_gm0032.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm0032.Name = "Lbl_gm0032"
        Lbl_gm0032.Size = New System.Drawing.Size(319, 57)
        Lbl_gm0032.TabIndex = 4
        Lbl_gm0032.Text = "Label73"
        Lbl_gm0032.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm0004
        '
        Pnl_gm0004.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Pnl_gm0004.Controls.Add(Btn_gm019)
        Pnl_gm0004.Controls.Add(Btn_gm018)
        Pnl_gm0004.Controls.Add(Btn_gm017)
        Pnl_gm0004.Controls.Add(Btn_gm016)
        Pnl_gm0004.Controls.Add(Cmb_gm004)
        Pnl_gm0004.Location = New System.Drawing.Point(4, 4)
        Pnl_gm0004.Margin = New System.Windows.Forms.Padding(4)
        Pnl_gm0004.Name = "Pnl_gm0004"
        Pnl_gm0004.Size = New System.Drawing.Size(165, 57)
        Pnl_gm0004.TabIndex = 0
        '
        'Btn_gm019
        '
        Btn_gm019.Location = New System.Drawing.Point(122, 25)
        Btn_gm019.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm019.Name = "Btn_gm019"
        Btn_gm019.Size = New System.Drawing.Size(42, 31)
        Btn_gm019.TabIndex = 8
        Btn_gm019.Text = ">>"
        Btn_gm019.UseVisualStyleBackColor = True
        '
        'Btn_gm018
        '
        Btn_gm018.Location = New System.Drawing.Point(81, 25)
        Btn_gm018.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm018.Name = "Btn_gm018"
        Btn_gm018.Size = New System.Drawing.Size(42, 31)
        Btn_gm018.TabIndex = 7
        Btn_gm018.Text = ">"
        Btn_gm018.UseVisualStyleBackColor = True
        '
        'Btn_gm017
        '
        Btn_gm017.Location = New System.Drawing.Point(40, 25)
        Btn_gm017.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm017.Name = "Btn_gm017"
        Btn_gm017.Size = New System.Drawing.Size(42, 31)
        Btn_gm017.TabIndex = 6
        Btn_gm017.Text = "<"
        Btn_gm017.UseVisualStyleBackColor = True
        '
        'Btn_gm016
        '
        Btn_gm016.Location = New System.Drawing.Point(-1, 25)
        Btn_gm016.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm016.Name = "Btn_gm016"
        Btn_gm016.Size = New System.Drawing.Size(42, 31)
        Btn_gm016.TabIndex = 5
        Btn_gm016.Text = "<<"
        Btn_gm016.UseVisualStyleBackColor = True
        '
        'Cmb_gm004
        '
        Cmb_gm004.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Cmb_gm004.FormattingEnabled = True
        Cmb_gm004.Location = New System.Drawing.Point(-1, -1)
        Cmb_gm004.Margin = New System.Windows.Forms.Padding(4)
        Cmb_gm004.Name = "Cmb_gm004"
        Cmb_gm004.Size = New System.Drawing.Size(164, 23)
        Cmb_gm004.TabIndex = 1
        '
        'Tab_P015
        '
        Tab_P015.Controls.Add(Panel188)
        Tab_P015.Controls.Add(Panel189)
        Tab_P015.Location = New System.Drawing.Point(4, 28)
        Tab_P015.Name = "Tab_P015"
        Tab_P015.Size = New System.Drawing.Size(797, 314)
        Tab_P015.TabIndex = 5
        Tab_P015.Text = "補剛部"
        Tab_P015.UseVisualStyleBackColor = True
        '
        'Panel188
        '
        Panel188.Controls.Add(Btn_gm035)
        Panel188.Controls.Add(Btn_gm034)
        Panel188.Controls.Add(Btn_gm033)
        Panel188.Controls.Add(Btn_gm032)
        Panel188.Controls.Add(Lbl_gmKnt0005)
        Panel188.Location = New System.Drawing.Point(122, 275)
        Panel188.Margin = New System.Windows.Forms.Padding(4)
        Panel188.Name = "Panel188"
        Panel188.Size = New System.Drawing.Size(272, 30)
        Panel188.TabIndex = 10
        '
        'Btn_gm035
        '
        Btn_gm035.Location = New System.Drawing.Point(191, -1)
        Btn_gm035.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm035.Name = "Btn_gm035"
        Btn_gm035.Size = New System.Drawing.Size(42, 31)
        Btn_gm035.TabIndex = 12
        Btn_gm035.Text = ">>"
        Btn_gm035.UseVisualStyleBackColor = True
        '
        'Btn_gm034
        '
        Btn_gm034.Location = New System.Drawing.Point(150, -1)
        Btn_gm034.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm034.Name = "Btn_gm034"
        Btn_gm034.Size = New System.Drawing.Size(42, 31)
        Btn_gm034.TabIndex = 11
        Btn_gm034.Text = ">"
        Btn_gm034.UseVisualStyleBackColor = True
        '
        'Btn_gm033
        '
        Btn_gm033.Location = New System.Drawing.Point(109, -1)
        Btn_gm033.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm033.Name = "Btn_gm033"
        Btn_gm033.Size = New System.Drawing.Size(42, 31)
        Btn_gm033.TabIndex = 10
        Btn_gm033.Text = "<"
        Btn_gm033.UseVisualStyleBackColor = True
        '
        'Btn_gm032
        '
        Btn_gm032.Location = New System.Drawing.Point(68, -1)
        Btn_gm032.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm032.Name = "Btn_gm032"
        Btn_gm032.Size = New System.Drawing.Size(42, 31)
        Btn_gm032.TabIndex = 9
        Btn_gm032.Text = "<<"
        Btn_gm032.UseVisualStyleBackColor = True
        '
        'Lbl_gmKnt0005
        '
        Lbl_gmKnt0005.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lbl_gmKnt0005.Location = New System.Drawing.Point(4, 4)
        Lbl_gmKnt0005.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gmKnt0005.Name = "Lbl_gmKnt0005"
        Lbl_gmKnt0005.Size = New System.Drawing.Size(62, 20)
        Lbl_gmKnt0005.TabIndex = 6
        Lbl_gmKnt0005.Text = "14/14"
        Lbl_gmKnt0005.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel189
        '
        Panel189.Controls.Add(Panel190)
        Panel189.Controls.Add(Lbl_gm0071)
        Panel189.Controls.Add(Label31)
        Panel189.Controls.Add(Lbl_gm0070)
        Panel189.Controls.Add(Pnl_gm0005)
        Panel189.Controls.Add(GridofRsltPst00)
        Panel189.Location = New System.Drawing.Point(122, 8)
        Panel189.Margin = New System.Windows.Forms.Padding(4)
        Panel189.Name = "Panel189"
        Panel189.Size = New System.Drawing.Size(553, 258)
        Panel189.TabIndex = 9
        '
        'Panel190
        '
        Panel190.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel190.Controls.Add(Lbl_nm0081)
        Panel190.Controls.Add(Lbl_gm0073)
        Panel190.Controls.Add(Lbl_gm0074)
        Panel190.Controls.Add(Lbl_gm0072)
        Panel190.Controls.Add(Lbl_nm0080)
        Panel190.Location = New System.Drawing.Point(256, 60)
        Panel190.Margin = New System.Windows.Forms.Padding(4)
        Panel190.Name = "Panel190"
        Panel190.Size = New System.Drawing.Size(293, 46)
        Panel190.TabIndex = 10
        '
        'Lbl_nm0081
        '
        Lbl_nm0081.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_nm0081.Location = New System.Drawing.Point(242, 9)
        Lbl_nm0081.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_nm0081.Name = "Lbl_nm0081"
        Lbl_nm0081.Size = New System.Drawing.Size(8, 10)
        Lbl_nm0081.TabIndex = 7
        Lbl_nm0081.Text = "2"
        '
        'Lbl_gm0073
        '
        Lbl_gm0073.AutoSize = True
        Lbl_gm0073.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_gm0073.Location = New System.Drawing.Point(131, 16)
        Lbl_gm0073.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm0073.Name = "Lbl_gm0073"
        Lbl_gm0073.Size = New System.Drawing.Size(63, 15)
        Lbl_gm0073.TabIndex = 7
        Lbl_gm0073.Text = "***.***"
        '
        'Lbl_gm0074
        '
        Lbl_gm0074.AutoSize = True
        Lbl_gm0074.Location = New System.Drawing.Point(92, 16)
        Lbl_gm0074.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm0074.Name = "Lbl_gm0074"
        Lbl_gm0074.Size = New System.Drawing.Size(22, 15)
        Lbl_gm0074.TabIndex = 6
        Lbl_gm0074.Text = "≦"
        '
        'Lbl_gm0072
        '
        Lbl_gm0072.AutoSize = True
        Lbl_gm0072.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_gm0072.Location = New System.Drawing.Point(20, 16)
        Lbl_gm0072.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm0072.Name = "Lbl_gm0072"
        Lbl_gm0072.Size = New System.Drawing.Size(63, 15)
        Lbl_gm0072.TabIndex = 5
        Lbl_gm0072.Text = "***.***"
        '
        'Lbl_nm0080
        '
        Lbl_nm0080.AutoSize = True
        Lbl_nm0080.Location = New System.Drawing.Point(197, 14)
        Lbl_nm0080.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_nm0080.Name = "Lbl_nm0080"
        Lbl_nm0080.Size = New System.Drawing.Size(62, 15)
        Lbl_nm0080.TabIndex = 9
        Lbl_nm0080.Text = "(N/mm )"
        '
        'Lbl_gm0071
        '
        Lbl_gm0071.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lbl_gm0071.Location = New System.Drawing.Point(168, 60)
        Lbl_gm0071.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm0071.Name = "Lbl_gm0071"
        Lbl_gm0071.Size = New System.Drawing.Size(89, 46)
        Lbl_gm0071.TabIndex = 8
        Lbl_gm0071.Text = "圧縮"
        Lbl_gm0071.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label31.Location = New System.Drawing.Point(4, 60)
        Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(165, 46)
        Label31.TabIndex = 5
        Label31.Text = "応力度"
        Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm0070
        '
        Lbl_gm0070.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lbl_gm0070.Location = New System.Drawing.Point(168, 4)
        Lbl_gm0070.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm0070.Name = "Lbl_gm0070"
        Lbl_gm0070.Size = New System.Drawing.Size(381, 57)
        Lbl_gm0070.TabIndex = 4
        Lbl_gm0070.Text = "Label1"
        Lbl_gm0070.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm0005
        '
        Pnl_gm0005.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Pnl_gm0005.Controls.Add(Btn_gm031)
        Pnl_gm0005.Controls.Add(Btn_gm030)
        Pnl_gm0005.Controls.Add(Btn_gm029)
        Pnl_gm0005.Controls.Add(Btn_gm028)
        Pnl_gm0005.Controls.Add(Cmb_gm005)
        Pnl_gm0005.Location = New System.Drawing.Point(4, 4)
        Pnl_gm0005.Margin = New System.Windows.Forms.Padding(4)
        Pnl_gm0005.Name = "Pnl_gm0005"
        Pnl_gm0005.Size = New System.Drawing.Size(165, 57)
        Pnl_gm0005.TabIndex = 0
        '
        'Btn_gm031
        '
        Btn_gm031.Location = New System.Drawing.Point(122, 25)
        Btn_gm031.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm031.Name = "Btn_gm031"
        Btn_gm031.Size = New System.Drawing.Size(42, 31)
        Btn_gm031.TabIndex = 8
        Btn_gm031.Text = ">>"
        Btn_gm031.UseVisualStyleBackColor = True
        '
        'Btn_gm030
        '
        Btn_gm030.Location = New System.Drawing.Point(81, 25)
        Btn_gm030.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm030.Name = "Btn_gm030"
        Btn_gm030.Size = New System.Drawing.Size(42, 31)
        Btn_gm030.TabIndex = 7
        Btn_gm030.Text = ">"
        Btn_gm030.UseVisualStyleBackColor = True
        '
        'Btn_gm029
        '
        Btn_gm029.Location = New System.Drawing.Point(40, 25)
        Btn_gm029.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm029.Name = "Btn_gm029"
        Btn_gm029.Size = New System.Drawing.Size(42, 31)
        Btn_gm029.TabIndex = 6
        Btn_gm029.Text = "<"
        Btn_gm029.UseVisualStyleBackColor = True
        '
        'Btn_gm028
        '
        Btn_gm028.Location = New System.Drawing.Point(-1, 25)
        Btn_gm028.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm028.Name = "Btn_gm028"
        Btn_gm028.Size = New System.Drawing.Size(42, 31)
        Btn_gm028.TabIndex = 5
        Btn_gm028.Text = "<<"
        Btn_gm028.UseVisualStyleBackColor = True
        '
        'Cmb_gm005
        '
        Cmb_gm005.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Cmb_gm005.FormattingEnabled = True
        Cmb_gm005.Location = New System.Drawing.Point(-1, -1)
        Cmb_gm005.Margin = New System.Windows.Forms.Padding(4)
        Cmb_gm005.Name = "Cmb_gm005"
        Cmb_gm005.Size = New System.Drawing.Size(164, 23)
        Cmb_gm005.TabIndex = 1
        '
        'Tab_P001
        '
        Tab_P001.Controls.Add(Tab_C001)
        Tab_P001.Controls.Add(GridofRslt01)
        Tab_P001.Location = New System.Drawing.Point(4, 28)
        Tab_P001.Margin = New System.Windows.Forms.Padding(4)
        Tab_P001.Name = "Tab_P001"
        Tab_P001.Padding = New System.Windows.Forms.Padding(4)
        Tab_P001.Size = New System.Drawing.Size(823, 566)
        Tab_P001.TabIndex = 1
        Tab_P001.Text = "法線平行方向2"
        Tab_P001.UseVisualStyleBackColor = True
        '
        'Tab_C001
        '
        Tab_C001.Controls.Add(Tab_P020)
        Tab_C001.Controls.Add(Tab_P021)
        Tab_C001.Controls.Add(Tab_P022)
        Tab_C001.Controls.Add(Tab_P023)
        Tab_C001.Controls.Add(Tab_P024)
        Tab_C001.Controls.Add(Tab_P025)
        Tab_C001.ItemSize = New System.Drawing.Size(131, 24)
        Tab_C001.Location = New System.Drawing.Point(9, 209)
        Tab_C001.Margin = New System.Windows.Forms.Padding(4)
        Tab_C001.Name = "Tab_C001"
        Tab_C001.SelectedIndex = 0
        Tab_C001.Size = New System.Drawing.Size(805, 346)
        Tab_C001.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Tab_C001.TabIndex = 3
        '
        'Tab_P020
        '
        Tab_P020.Controls.Add(Panel14)
        Tab_P020.Controls.Add(Panel28)
        Tab_P020.Location = New System.Drawing.Point(4, 28)
        Tab_P020.Margin = New System.Windows.Forms.Padding(4)
        Tab_P020.Name = "Tab_P020"
        Tab_P020.Padding = New System.Windows.Forms.Padding(4)
        Tab_P020.Size = New System.Drawing.Size(797, 314)
        Tab_P020.TabIndex = 0
        Tab_P020.Text = "応力・支持力"
        Tab_P020.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Panel14.Controls.Add(Btn_gm123)
        Panel14.Controls.Add(Btn_gm122)
        Panel14.Controls.Add(Btn_gm121)
        Panel14.Controls.Add(Btn_gm120)
        Panel14.Controls.Add(Lbl_gmKnt1000)
        Panel14.Location = New System.Drawing.Point(122, 275)
        Panel14.Margin = New System.Windows.Forms.Padding(4)
        Panel14.Name = "Panel14"
        Panel14.Size = New System.Drawing.Size(272, 30)
        Panel14.TabIndex = 6
        '
        'Btn_gm123
        '
        Btn_gm123.Location = New System.Drawing.Point(191, -1)
        Btn_gm123.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm123.Name = "Btn_gm123"
        Btn_gm123.Size = New System.Drawing.Size(42, 31)
        Btn_gm123.TabIndex = 12
        Btn_gm123.Text = ">>"
        Btn_gm123.UseVisualStyleBackColor = True
        '
        'Btn_gm122
        '
        Btn_gm122.Location = New System.Drawing.Point(150, -1)
        Btn_gm122.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm122.Name = "Btn_gm122"
        Btn_gm122.Size = New System.Drawing.Size(42, 31)
        Btn_gm122.TabIndex = 11
        Btn_gm122.Text = ">"
        Btn_gm122.UseVisualStyleBackColor = True
        '
        'Btn_gm121
        '
        Btn_gm121.Location = New System.Drawing.Point(109, -1)
        Btn_gm121.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm121.Name = "Btn_gm121"
        Btn_gm121.Size = New System.Drawing.Size(42, 31)
        Btn_gm121.TabIndex = 10
        Btn_gm121.Text = "<"
        Btn_gm121.UseVisualStyleBackColor = True
        '
        'Btn_gm120
        '
        Btn_gm120.Location = New System.Drawing.Point(68, -1)
        Btn_gm120.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm120.Name = "Btn_gm120"
        Btn_gm120.Size = New System.Drawing.Size(42, 31)
        Btn_gm120.TabIndex = 9
        Btn_gm120.Text = "<<"
        Btn_gm120.UseVisualStyleBackColor = True
        '
        'Lbl_gmKnt1000
        '
        Lbl_gmKnt1000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lbl_gmKnt1000.Location = New System.Drawing.Point(4, 4)
        Lbl_gmKnt1000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gmKnt1000.Name = "Lbl_gmKnt1000"
        Lbl_gmKnt1000.Size = New System.Drawing.Size(62, 20)
        Lbl_gmKnt1000.TabIndex = 6
        Lbl_gmKnt1000.Text = "14/14"
        Lbl_gmKnt1000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel28
        '
        Panel28.Controls.Add(Pnl_ys100)
        Panel28.Controls.Add(Panel47)
        Panel28.Controls.Add(Panel48)
        Panel28.Controls.Add(Lbl_gm1006)
        Panel28.Controls.Add(Lbl_gm1001)
        Panel28.Controls.Add(Label36)
        Panel28.Controls.Add(Label37)
        Panel28.Controls.Add(Label38)
        Panel28.Controls.Add(Lbl_gm1000)
        Panel28.Controls.Add(Pnl_gm1000)
        Panel28.Controls.Add(Panel50)
        Panel28.Location = New System.Drawing.Point(122, 8)
        Panel28.Margin = New System.Windows.Forms.Padding(4)
        Panel28.Name = "Panel28"
        Panel28.Size = New System.Drawing.Size(553, 259)
        Panel28.TabIndex = 4
        '
        'Pnl_ys100
        '
        Pnl_ys100.Controls.Add(Label2)
        Pnl_ys100.Controls.Add(Panel33)
        Pnl_ys100.Controls.Add(Label13)
        Pnl_ys100.Controls.Add(Panel40)
        Pnl_ys100.Controls.Add(Label19)
        Pnl_ys100.Location = New System.Drawing.Point(4, 195)
        Pnl_ys100.Margin = New System.Windows.Forms.Padding(4)
        Pnl_ys100.Name = "Pnl_ys100"
        Pnl_ys100.Size = New System.Drawing.Size(577, 56)
        Pnl_ys100.TabIndex = 17
        '
        'Label2
        '
        Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label2.Location = New System.Drawing.Point(0, 0)
        Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(165, 45)
        Label2.TabIndex = 12
        Label2.Text = "溶接の検討"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel33
        '
        Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel33.Controls.Add(Lbl_gm1018)
        Panel33.Controls.Add(Lbl_gm1014)
        Panel33.Controls.Add(Lbl_gm1015)
        Panel33.Controls.Add(Lbl_gm1013)
        Panel33.Location = New System.Drawing.Point(252, 22)
        Panel33.Margin = New System.Windows.Forms.Padding(4)
        Panel33.Name = "Panel33"
        Panel33.Size = New System.Drawing.Size(293, 23)
        Panel33.TabIndex = 16
        '
        'Lbl_gm1018
        '
        Lbl_gm1018.AutoSize = True
        Lbl_gm1018.Location = New System.Drawing.Point(217, 4)
        Lbl_gm1018.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm1018.Name = "Lbl_gm1018"
        Lbl_gm1018.Size = New System.Drawing.Size(39, 15)
        Lbl_gm1018.TabIndex = 8
        Lbl_gm1018.Text = "(mm)"
        '
        'Lbl_gm1014
        '
        Lbl_gm1014.AutoSize = True
        Lbl_gm1014.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_gm1014.Location = New System.Drawing.Point(131, 2)
        Lbl_gm1014.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm1014.Name = "Lbl_gm1014"
        Lbl_gm1014.Size = New System.Drawing.Size(63, 15)
        Lbl_gm1014.TabIndex = 7
        Lbl_gm1014.Text = "***.***"
        '
        'Lbl_gm1015
        '
        Lbl_gm1015.AutoSize = True
        Lbl_gm1015.Location = New System.Drawing.Point(92, 2)
        Lbl_gm1015.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm1015.Name = "Lbl_gm1015"
        Lbl_gm1015.Size = New System.Drawing.Size(22, 15)
        Lbl_gm1015.TabIndex = 6
        Lbl_gm1015.Text = "≦"
        '
        'Lbl_gm1013
        '
        Lbl_gm1013.AutoSize = True
        Lbl_gm1013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_gm1013.Location = New System.Drawing.Point(20, 2)
        Lbl_gm1013.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm1013.Name = "Lbl_gm1013"
        Lbl_gm1013.Size = New System.Drawing.Size(63, 15)
        Lbl_gm1013.TabIndex = 5
        Lbl_gm1013.Text = "***.***"
        '
        'Label13
        '
        Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label13.Location = New System.Drawing.Point(164, 0)
        Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(89, 23)
        Label13.TabIndex = 13
        Label13.Text = "上部"
        Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel40
        '
        Panel40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel40.Controls.Add(Lbl_gm1017)
        Panel40.Controls.Add(Lbl_gm1011)
        Panel40.Controls.Add(Lbl_gm1012)
        Panel40.Controls.Add(Lbl_gm1010)
        Panel40.Location = New System.Drawing.Point(252, 0)
        Panel40.Margin = New System.Windows.Forms.Padding(4)
        Panel40.Name = "Panel40"
        Panel40.Size = New System.Drawing.Size(293, 23)
        Panel40.TabIndex = 15
        '
        'Lbl_gm1017
        '
        Lbl_gm1017.AutoSize = True
        Lbl_gm1017.Location = New System.Drawing.Point(217, 4)
        Lbl_gm1017.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm1017.Name = "Lbl_gm1017"
        Lbl_gm1017.Size = New System.Drawing.Size(39, 15)
        Lbl_gm1017.TabIndex = 8
        Lbl_gm1017.Text = "(mm)"
        '
        'Lbl_gm1011
        '
        Lbl_gm1011.AutoSize = True
        Lbl_gm1011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_gm1011.Location = New System.Drawing.Point(131, 2)
        Lbl_gm1011.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm1011.Name = "Lbl_gm1011"
        Lbl_gm1011.Size = New System.Drawing.Size(63, 15)
        Lbl_gm1011.TabIndex = 7
        Lbl_gm1011.Text = "***.***"
        '
        'Lbl_gm1012
        '
        Lbl_gm1012.AutoSize = True
        Lbl_gm1012.Location = New System.Drawing.Point(92, 2)
        Lbl_gm1012.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm1012.Name = "Lbl_gm1012"
        Lbl_gm1012.Size = New System.Drawing.Size(22, 15)
        Lbl_gm1012.TabIndex = 6
        Lbl_gm1012.Text = "≦"
        '
        'Lbl_gm1010
        '
        Lbl_gm1010.AutoSize = True
        Lbl_gm1010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_gm1010.Location = New System.Drawing.Point(20, 2)
        Lbl_gm1010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm1010.Name = "Lbl_gm1010"
        Lbl_gm1010.Size = New System.Drawing.Size(63, 15)
        Lbl_gm1010.TabIndex = 5
        Lbl_gm1010.Text = "***.***"
        '
        'Label19
        '
        Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label19.Location = New System.Drawing.Point(164, 22)
        Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(89, 23)
        Label19.TabIndex = 14
        Label19.Text = "下部"
        Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel47
        '
        Panel47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel47.Controls.Add(Lbl_gm1016)
        Panel47.Controls.Add(Lbl_gm1008)
        Panel47.Controls.Add(Lbl_gm1009)
        Panel47.Controls.Add(Lbl_gm1007)
        Panel47.Location = New System.Drawing.Point(256, 150)
        Panel47.Margin = New System.Windows.Forms.Padding(4)
        Panel47.Name = "Panel47"
        Panel47.Size = New System.Drawing.Size(293, 46)
        Panel47.TabIndex = 11
        '
        'Lbl_gm1016
        '
        Lbl_gm1016.AutoSize = True
        Lbl_gm1016.Location = New System.Drawing.Point(223, 26)
        Lbl_gm1016.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm1016.Name = "Lbl_gm1016"
        Lbl_gm1016.Size = New System.Drawing.Size(34, 15)
        Lbl_gm1016.TabIndex = 8
        Lbl_gm1016.Text = "(kN)"
        '
        'Lbl_gm1008
        '
        Lbl_gm1008.AutoSize = True
        Lbl_gm1008.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_gm1008.Location = New System.Drawing.Point(92, 26)
        Lbl_gm1008.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm1008.Name = "Lbl_gm1008"
        Lbl_gm1008.Size = New System.Drawing.Size(103, 15)
        Lbl_gm1008.TabIndex = 7
        Lbl_gm1008.Text = "R = ****.***"
        '
        'Lbl_gm1009
        '
        Lbl_gm1009.AutoSize = True
        Lbl_gm1009.Location = New System.Drawing.Point(20, 26)
        Lbl_gm1009.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm1009.Name = "Lbl_gm1009"
        Lbl_gm1009.Size = New System.Drawing.Size(22, 15)
        Lbl_gm1009.TabIndex = 6
        Lbl_gm1009.Text = "≦"
        '
        'Lbl_gm1007
        '
        Lbl_gm1007.AutoSize = True
        Lbl_gm1007.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_gm1007.Location = New System.Drawing.Point(20, 5)
        Lbl_gm1007.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm1007.Name = "Lbl_gm1007"
        Lbl_gm1007.Size = New System.Drawing.Size(111, 15)
        Lbl_gm1007.TabIndex = 5
        Lbl_gm1007.Text = "Ra = ****.***"
        '
        'Panel48
        '
        Panel48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel48.Controls.Add(Lbl_nm1001)
        Panel48.Controls.Add(Lbl_gm1003)
        Panel48.Controls.Add(Lbl_gm1004)
        Panel48.Controls.Add(Lbl_gm1002)
        Panel48.Controls.Add(Lbl_nm1000)
        Panel48.Location = New System.Drawing.Point(256, 60)
        Panel48.Margin = New System.Windows.Forms.Padding(4)
        Panel48.Name = "Panel48"
        Panel48.Size = New System.Drawing.Size(293, 46)
        Panel48.TabIndex = 10
        '
        'Lbl_nm1001
        '
        Lbl_nm1001.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_nm1001.Location = New System.Drawing.Point(242, 9)
        Lbl_nm1001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_nm1001.Name = "Lbl_nm1001"
        Lbl_nm1001.Size = New System.Drawing.Size(8, 10)
        Lbl_nm1001.TabIndex = 7
        Lbl_nm1001.Text = "2"
        '
        'Lbl_gm1003
        '
        Lbl_gm1003.AutoSize = True
        Lbl_gm1003.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_gm1003.Location = New System.Drawing.Point(131, 16)
        Lbl_gm1003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm1003.Name = "Lbl_gm1003"
        Lbl_gm1003.Size = New System.Drawing.Size(63, 15)
        Lbl_gm1003.TabIndex = 7
        Lbl_gm1003.Text = "***.***"
        '
        'Lbl_gm1004
        '
        Lbl_gm1004.AutoSize = True
        Lbl_gm1004.Location = New System.Drawing.Point(92, 16)
        Lbl_gm1004.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm1004.Name = "Lbl_gm1004"
        Lbl_gm1004.Size = New System.Drawing.Size(22, 15)
        Lbl_gm1004.TabIndex = 6
        Lbl_gm1004.Text = "≦"
        '
        'Lbl_gm1002
        '
        Lbl_gm1002.AutoSize = True
        Lbl_gm1002.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_gm1002.Location = New System.Drawing.Point(20, 16)
        Lbl_gm1002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm1002.Name = "Lbl_gm1002"
        Lbl_gm1002.Size = New System.Drawing.Size(63, 15)
        Lbl_gm1002.TabIndex = 5
        Lbl_gm1002.Text = "***.***"
        '
        'Lbl_nm1000
        '
        Lbl_nm1000.AutoSize = True
        Lbl_nm1000.Location = New System.Drawing.Point(197, 14)
        Lbl_nm1000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_nm1000.Name = "Lbl_nm1000"
        Lbl_nm1000.Size = New System.Drawing.Size(62, 15)
        Lbl_nm1000.TabIndex = 9
        Lbl_nm1000.Text = "(N/mm )"
        '
        'Lbl_gm1006
        '
        Lbl_gm1006.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lbl_gm1006.Location = New System.Drawing.Point(168, 150)
        Lbl_gm1006.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm1006.Name = "Lbl_gm1006"
        Lbl_gm1006.Size = New System.Drawing.Size(89, 46)
        Lbl_gm1006.TabIndex = 9
        Lbl_gm1006.Text = "押し込み"
        Lbl_gm1006.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm1001
        '
        Lbl_gm1001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lbl_gm1001.Location = New System.Drawing.Point(168, 60)
        Lbl_gm1001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm1001.Name = "Lbl_gm1001"
        Lbl_gm1001.Size = New System.Drawing.Size(89, 46)
        Lbl_gm1001.TabIndex = 8
        Lbl_gm1001.Text = "圧縮"
        Lbl_gm1001.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label36.Location = New System.Drawing.Point(4, 150)
        Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(165, 46)
        Label36.TabIndex = 7
        Label36.Text = "支持力"
        Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label37.Location = New System.Drawing.Point(4, 105)
        Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(165, 46)
        Label37.TabIndex = 6
        Label37.Text = "変位量"
        Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label38.Location = New System.Drawing.Point(4, 60)
        Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label38.Name = "Label38"
        Label38.Size = New System.Drawing.Size(165, 46)
        Label38.TabIndex = 5
        Label38.Text = "応力度"
        Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm1000
        '
        Lbl_gm1000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lbl_gm1000.Location = New System.Drawing.Point(168, 4)
        Lbl_gm1000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm1000.Name = "Lbl_gm1000"
        Lbl_gm1000.Size = New System.Drawing.Size(381, 57)
        Lbl_gm1000.TabIndex = 4
        Lbl_gm1000.Text = "Label1"
        Lbl_gm1000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm1000
        '
        Pnl_gm1000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Pnl_gm1000.Controls.Add(Btn_gm103)
        Pnl_gm1000.Controls.Add(Btn_gm102)
        Pnl_gm1000.Controls.Add(Btn_gm101)
        Pnl_gm1000.Controls.Add(Btn_gm100)
        Pnl_gm1000.Controls.Add(Cmb_gm100)
        Pnl_gm1000.Location = New System.Drawing.Point(4, 4)
        Pnl_gm1000.Margin = New System.Windows.Forms.Padding(4)
        Pnl_gm1000.Name = "Pnl_gm1000"
        Pnl_gm1000.Size = New System.Drawing.Size(165, 57)
        Pnl_gm1000.TabIndex = 0
        '
        'Btn_gm103
        '
        Btn_gm103.Location = New System.Drawing.Point(122, 25)
        Btn_gm103.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm103.Name = "Btn_gm103"
        Btn_gm103.Size = New System.Drawing.Size(42, 31)
        Btn_gm103.TabIndex = 8
        Btn_gm103.Text = ">>"
        Btn_gm103.UseVisualStyleBackColor = True
        '
        'Btn_gm102
        '
        Btn_gm102.Location = New System.Drawing.Point(81, 25)
        Btn_gm102.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm102.Name = "Btn_gm102"
        Btn_gm102.Size = New System.Drawing.Size(42, 31)
        Btn_gm102.TabIndex = 7
        Btn_gm102.Text = ">"
        Btn_gm102.UseVisualStyleBackColor = True
        '
        'Btn_gm101
        '
        Btn_gm101.Location = New System.Drawing.Point(40, 25)
        Btn_gm101.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm101.Name = "Btn_gm101"
        Btn_gm101.Size = New System.Drawing.Size(42, 31)
        Btn_gm101.TabIndex = 6
        Btn_gm101.Text = "<"
        Btn_gm101.UseVisualStyleBackColor = True
        '
        'Btn_gm100
        '
        Btn_gm100.Location = New System.Drawing.Point(-1, 25)
        Btn_gm100.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm100.Name = "Btn_gm100"
        Btn_gm100.Size = New System.Drawing.Size(42, 31)
        Btn_gm100.TabIndex = 5
        Btn_gm100.Text = "<<"
        Btn_gm100.UseVisualStyleBackColor = True
        '
        'Cmb_gm100
        '
        Cmb_gm100.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Cmb_gm100.FormattingEnabled = True
        Cmb_gm100.Location = New System.Drawing.Point(-1, -1)
        Cmb_gm100.Margin = New System.Windows.Forms.Padding(4)
        Cmb_gm100.Name = "Cmb_gm100"
        Cmb_gm100.Size = New System.Drawing.Size(164, 23)
        Cmb_gm100.TabIndex = 1
        '
        'Panel50
        '
        Panel50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel50.Controls.Add(Label40)
        Panel50.Controls.Add(Lbl_gm1005)
        Panel50.Location = New System.Drawing.Point(168, 105)
        Panel50.Margin = New System.Windows.Forms.Padding(4)
        Panel50.Name = "Panel50"
        Panel50.Size = New System.Drawing.Size(381, 46)
        Panel50.TabIndex = 3
        '
        'Label40
        '
        Label40.AutoSize = True
        Label40.Location = New System.Drawing.Point(305, 16)
        Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(39, 15)
        Label40.TabIndex = 6
        Label40.Text = "(mm)"
        '
        'Lbl_gm1005
        '
        Lbl_gm1005.AutoSize = True
        Lbl_gm1005.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_gm1005.Location = New System.Drawing.Point(161, 16)
        Lbl_gm1005.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm1005.Name = "Lbl_gm1005"
        Lbl_gm1005.Size = New System.Drawing.Size(63, 15)
        Lbl_gm1005.TabIndex = 5
        Lbl_gm1005.Text = "***.***"
        '
        'Tab_P021
        '
        Tab_P021.Controls.Add(Panel52)
        Tab_P021.Controls.Add(Panel51)
        Tab_P021.Location = New System.Drawing.Point(4, 28)
        Tab_P021.Margin = New System.Windows.Forms.Padding(4)
        Tab_P021.Name = "Tab_P021"
        Tab_P021.Padding = New System.Windows.Forms.Padding(4)
        Tab_P021.Size = New System.Drawing.Size(797, 314)
        Tab_P021.TabIndex = 1
        Tab_P021.Text = "杭頭部"
        Tab_P021.UseVisualStyleBackColor = True
        '
        'Panel52
        '
        Panel52.Controls.Add(Btn_gm127)
        Panel52.Controls.Add(Btn_gm126)
        Panel52.Controls.Add(Btn_gm125)
        Panel52.Controls.Add(Btn_gm124)
        Panel52.Controls.Add(Lbl_gmKnt1001)
        Panel52.Location = New System.Drawing.Point(122, 275)
        Panel52.Margin = New System.Windows.Forms.Padding(4)
        Panel52.Name = "Panel52"
        Panel52.Size = New System.Drawing.Size(272, 30)
        Panel52.TabIndex = 7
        '
        'Btn_gm127
        '
        Btn_gm127.Location = New System.Drawing.Point(191, -1)
        Btn_gm127.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm127.Name = "Btn_gm127"
        Btn_gm127.Size = New System.Drawing.Size(42, 31)
        Btn_gm127.TabIndex = 12
        Btn_gm127.Text = ">>"
        Btn_gm127.UseVisualStyleBackColor = True
        '
        'Btn_gm126
        '
        Btn_gm126.Location = New System.Drawing.Point(150, -1)
        Btn_gm126.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm126.Name = "Btn_gm126"
        Btn_gm126.Size = New System.Drawing.Size(42, 31)
        Btn_gm126.TabIndex = 11
        Btn_gm126.Text = ">"
        Btn_gm126.UseVisualStyleBackColor = True
        '
        'Btn_gm125
        '
        Btn_gm125.Location = New System.Drawing.Point(109, -1)
        Btn_gm125.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm125.Name = "Btn_gm125"
        Btn_gm125.Size = New System.Drawing.Size(42, 31)
        Btn_gm125.TabIndex = 10
        Btn_gm125.Text = "<"
        Btn_gm125.UseVisualStyleBackColor = True
        '
        'Btn_gm124
        '
        Btn_gm124.Location = New System.Drawing.Point(68, -1)
        Btn_gm124.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm124.Name = "Btn_gm124"
        Btn_gm124.Size = New System.Drawing.Size(42, 31)
        Btn_gm124.TabIndex = 9
        Btn_gm124.Text = "<<"
        Btn_gm124.UseVisualStyleBackColor = True
        '
        'Lbl_gmKnt1001
        '
        Lbl_gmKnt1001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lbl_gmKnt1001.Location = New System.Drawing.Point(4, 4)
        Lbl_gmKnt1001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gmKnt1001.Name = "Lbl_gmKnt1001"
        Lbl_gmKnt1001.Size = New System.Drawing.Size(62, 20)
        Lbl_gmKnt1001.TabIndex = 6
        Lbl_gmKnt1001.Text = "14/14"
        Lbl_gmKnt1001.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel51
        '
        Panel51.Controls.Add(Pnl_kt1001)
        Panel51.Controls.Add(Pnl_kt1000)
        Panel51.Controls.Add(Pnl_kt1002)
        Panel51.Controls.Add(Lbl_gm1020)
        Panel51.Controls.Add(Pnl_gm1001)
        Panel51.Location = New System.Drawing.Point(122, 8)
        Panel51.Margin = New System.Windows.Forms.Padding(4)
        Panel51.Name = "Panel51"
        Panel51.Size = New System.Drawing.Size(651, 258)
        Panel51.TabIndex = 5
        '
        'Pnl_kt1001
        '
        Pnl_kt1001.Controls.Add(Panel53)
        Pnl_kt1001.Controls.Add(Panel54)
        Pnl_kt1001.Controls.Add(Label62)
        Pnl_kt1001.Controls.Add(Label63)
        Pnl_kt1001.Controls.Add(Label64)
        Pnl_kt1001.Controls.Add(Panel55)
        Pnl_kt1001.Controls.Add(Panel56)
        Pnl_kt1001.Controls.Add(Label79)
        Pnl_kt1001.Controls.Add(Label80)
        Pnl_kt1001.Controls.Add(Panel57)
        Pnl_kt1001.Controls.Add(Panel58)
        Pnl_kt1001.Location = New System.Drawing.Point(593, 22)
        Pnl_kt1001.Margin = New System.Windows.Forms.Padding(4)
        Pnl_kt1001.Name = "Pnl_kt1001"
        Pnl_kt1001.Size = New System.Drawing.Size(576, 192)
        Pnl_kt1001.TabIndex = 20
        '
        'Panel53
        '
        Panel53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel53.Controls.Add(Lbl_nm1033)
        Panel53.Controls.Add(Lbl_nm1031)
        Panel53.Controls.Add(Lbl_gk1016)
        Panel53.Controls.Add(Lbl_gk1015)
        Panel53.Controls.Add(Lbl_gk1017)
        Panel53.Controls.Add(Lbl_nm1030)
        Panel53.Controls.Add(Lbl_nm1032)
        Panel53.Location = New System.Drawing.Point(272, 126)
        Panel53.Margin = New System.Windows.Forms.Padding(4)
        Panel53.Name = "Panel53"
        Panel53.Size = New System.Drawing.Size(273, 53)
        Panel53.TabIndex = 19
        '
        'Lbl_nm1033
        '
        Lbl_nm1033.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_nm1033.Location = New System.Drawing.Point(233, 26)
        Lbl_nm1033.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_nm1033.Name = "Lbl_nm1033"
        Lbl_nm1033.Size = New System.Drawing.Size(8, 10)
        Lbl_nm1033.TabIndex = 10
        Lbl_nm1033.Text = "2"
        '
        'Lbl_nm1031
        '
        Lbl_nm1031.AutoSize = True
        Lbl_nm1031.Location = New System.Drawing.Point(17, 31)
        Lbl_nm1031.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_nm1031.Name = "Lbl_nm1031"
        Lbl_nm1031.Size = New System.Drawing.Size(77, 15)
        Lbl_nm1031.TabIndex = 9
        Lbl_nm1031.Text = "fpcd/γb ="
        '
        'Lbl_gk1016
        '
        Lbl_gk1016.AutoSize = True
        Lbl_gk1016.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_gk1016.Location = New System.Drawing.Point(107, 31)
        Lbl_gk1016.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gk1016.Name = "Lbl_gk1016"
        Lbl_gk1016.Size = New System.Drawing.Size(71, 15)
        Lbl_gk1016.TabIndex = 8
        Lbl_gk1016.Text = "****.***"
        '
        'Lbl_gk1015
        '
        Lbl_gk1015.AutoSize = True
        Lbl_gk1015.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_gk1015.Location = New System.Drawing.Point(77, 10)
        Lbl_gk1015.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gk1015.Name = "Lbl_gk1015"
        Lbl_gk1015.Size = New System.Drawing.Size(55, 15)
        Lbl_gk1015.TabIndex = 7
        Lbl_gk1015.Text = "01.000"
        '
        'Lbl_gk1017
        '
        Lbl_gk1017.AutoSize = True
        Lbl_gk1017.Location = New System.Drawing.Point(139, 11)
        Lbl_gk1017.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gk1017.Name = "Lbl_gk1017"
        Lbl_gk1017.Size = New System.Drawing.Size(22, 15)
        Lbl_gk1017.TabIndex = 6
        Lbl_gk1017.Text = "≦"
        '
        'Lbl_nm1030
        '
        Lbl_nm1030.AutoSize = True
        Lbl_nm1030.Location = New System.Drawing.Point(17, 10)
        Lbl_nm1030.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_nm1030.Name = "Lbl_nm1030"
        Lbl_nm1030.Size = New System.Drawing.Size(51, 15)
        Lbl_nm1030.TabIndex = 5
        Lbl_nm1030.Text = "τh- ="
        '
        'Lbl_nm1032
        '
        Lbl_nm1032.AutoSize = True
        Lbl_nm1032.Location = New System.Drawing.Point(192, 30)
        Lbl_nm1032.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_nm1032.Name = "Lbl_nm1032"
        Lbl_nm1032.Size = New System.Drawing.Size(58, 15)
        Lbl_nm1032.TabIndex = 11
        Lbl_nm1032.Text = "(kN/m )"
        '
        'Panel54
        '
        Panel54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel54.Controls.Add(Lbl_nm1029)
        Panel54.Controls.Add(Lbl_nm1027)
        Panel54.Controls.Add(Lbl_gk1013)
        Panel54.Controls.Add(Lbl_gk1012)
        Panel54.Controls.Add(Lbl_gk1014)
        Panel54.Controls.Add(Lbl_nm1026)
        Panel54.Controls.Add(Lbl_nm1028)
        Panel54.Location = New System.Drawing.Point(0, 126)
        Panel54.Margin = New System.Windows.Forms.Padding(4)
        Panel54.Name = "Panel54"
        Panel54.Size = New System.Drawing.Size(273, 53)
        Panel54.TabIndex = 18
        '
        'Lbl_nm1029
        '
        Lbl_nm1029.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_nm1029.Location = New System.Drawing.Point(233, 26)
        Lbl_nm1029.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_nm1029.Name = "Lbl_nm1029"
        Lbl_nm1029.Size = New System.Drawing.Size(8, 10)
        Lbl_nm1029.TabIndex = 10
        Lbl_nm1029.Text = "2"
        '
        'Lbl_nm1027
        '
        Lbl_nm1027.AutoSize = True
        Lbl_nm1027.Location = New System.Drawing.Point(17, 31)
        Lbl_nm1027.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_nm1027.Name = "Lbl_nm1027"
        Lbl_nm1027.Size = New System.Drawing.Size(77, 15)
        Lbl_nm1027.TabIndex = 9
        Lbl_nm1027.Text = "fpcd/γb ="
        '
        'Lbl_gk1013
        '
        Lbl_gk1013.AutoSize = True
        Lbl_gk1013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_gk1013.Location = New System.Drawing.Point(107, 31)
        Lbl_gk1013.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gk1013.Name = "Lbl_gk1013"
        Lbl_gk1013.Size = New System.Drawing.Size(71, 15)
        Lbl_gk1013.TabIndex = 8
        Lbl_gk1013.Text = "****.***"
        '
        'Lbl_gk1012
        '
        Lbl_gk1012.AutoSize = True
        Lbl_gk1012.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_gk1012.Location = New System.Drawing.Point(77, 10)
        Lbl_gk1012.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gk1012.Name = "Lbl_gk1012"
        Lbl_gk1012.Size = New System.Drawing.Size(55, 15)
        Lbl_gk1012.TabIndex = 7
        Lbl_gk1012.Text = "01.000"
        '
        'Lbl_gk1014
        '
        Lbl_gk1014.AutoSize = True
        Lbl_gk1014.Location = New System.Drawing.Point(139, 11)
        Lbl_gk1014.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gk1014.Name = "Lbl_gk1014"
        Lbl_gk1014.Size = New System.Drawing.Size(22, 15)
        Lbl_gk1014.TabIndex = 6
    End Sub

#End Region
End Class
