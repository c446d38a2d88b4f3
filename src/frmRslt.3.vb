Imports AS_MSGBOX.CLS_MsgBox
Imports System.Math
Imports ShapeDll
Imports Algorithm.CLS_Math
Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        '
        'Lbl_gmKnt1005
        '
        Me.Lbl_gmKnt1005.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt1005.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_gmKnt1005.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gmKnt1005.Name = "Lbl_gmKnt1005"
        Me.Lbl_gmKnt1005.Size = New System.Drawing.Size(62, 20)
        Me.Lbl_gmKnt1005.TabIndex = 6
        Me.Lbl_gmKnt1005.Text = "14/14"
        Me.Lbl_gmKnt1005.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel193
        '
        Me.Panel193.Controls.Add(Me.Panel194)
        Me.Panel193.Controls.Add(Me.Lbl_gm1071)
        Me.Panel193.Controls.Add(Me.Label44)
        Me.Panel193.Controls.Add(Me.Lbl_gm1070)
        Me.Panel193.Controls.Add(Me.Pnl_gm1005)
        Me.Panel193.Controls.Add(Me.GridofRsltPst01)
        Me.Panel193.Location = New System.Drawing.Point(122, 8)
        Me.Panel193.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel193.Name = "Panel193"
        Me.Panel193.Size = New System.Drawing.Size(553, 258)
        Me.Panel193.TabIndex = 9
        '
        'Panel194
        '
        Me.Panel194.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel194.Controls.Add(Me.Lbl_nm1081)
        Me.Panel194.Controls.Add(Me.Lbl_gm1073)
        Me.Panel194.Controls.Add(Me.Lbl_gm1074)
        Me.Panel194.Controls.Add(Me.Lbl_gm1072)
        Me.Panel194.Controls.Add(Me.Lbl_nm1080)
        Me.Panel194.Location = New System.Drawing.Point(256, 60)
        Me.Panel194.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel194.Name = "Panel194"
        Me.Panel194.Size = New System.Drawing.Size(293, 46)
        Me.Panel194.TabIndex = 10
        '
        'Lbl_nm1081
        '
        Me.Lbl_nm1081.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm1081.Location = New System.Drawing.Point(242, 9)
        Me.Lbl_nm1081.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1081.Name = "Lbl_nm1081"
        Me.Lbl_nm1081.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm1081.TabIndex = 7
        Me.Lbl_nm1081.Text = "2"
        '
        'Lbl_gm1073
        '
        Me.Lbl_gm1073.AutoSize = True
        Me.Lbl_gm1073.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm1073.Location = New System.Drawing.Point(131, 16)
        Me.Lbl_gm1073.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1073.Name = "Lbl_gm1073"
        Me.Lbl_gm1073.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm1073.TabIndex = 7
        Me.Lbl_gm1073.Text = "***.***"
        '
        'Lbl_gm1074
        '
        Me.Lbl_gm1074.AutoSize = True
        Me.Lbl_gm1074.Location = New System.Drawing.Point(92, 16)
        Me.Lbl_gm1074.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1074.Name = "Lbl_gm1074"
        Me.Lbl_gm1074.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm1074.TabIndex = 6
        Me.Lbl_gm1074.Text = "≦"
        '
        'Lbl_gm1072
        '
        Me.Lbl_gm1072.AutoSize = True
        Me.Lbl_gm1072.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm1072.Location = New System.Drawing.Point(20, 16)
        Me.Lbl_gm1072.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1072.Name = "Lbl_gm1072"
        Me.Lbl_gm1072.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm1072.TabIndex = 5
        Me.Lbl_gm1072.Text = "***.***"
        '
        'Lbl_nm1080
        '
        Me.Lbl_nm1080.AutoSize = True
        Me.Lbl_nm1080.Location = New System.Drawing.Point(197, 14)
        Me.Lbl_nm1080.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm1080.Name = "Lbl_nm1080"
        Me.Lbl_nm1080.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_nm1080.TabIndex = 9
        Me.Lbl_nm1080.Text = "(N/mm )"
        '
        'Lbl_gm1071
        '
        Me.Lbl_gm1071.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm1071.Location = New System.Drawing.Point(168, 60)
        Me.Lbl_gm1071.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1071.Name = "Lbl_gm1071"
        Me.Lbl_gm1071.Size = New System.Drawing.Size(89, 46)
        Me.Lbl_gm1071.TabIndex = 8
        Me.Lbl_gm1071.Text = "圧縮"
        Me.Lbl_gm1071.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label44.Location = New System.Drawing.Point(4, 60)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(165, 46)
        Me.Label44.TabIndex = 5
        Me.Label44.Text = "応力度"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm1070
        '
        Me.Lbl_gm1070.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm1070.Location = New System.Drawing.Point(168, 4)
        Me.Lbl_gm1070.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1070.Name = "Lbl_gm1070"
        Me.Lbl_gm1070.Size = New System.Drawing.Size(381, 57)
        Me.Lbl_gm1070.TabIndex = 4
        Me.Lbl_gm1070.Text = "Label1"
        Me.Lbl_gm1070.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm1005
        '
        Me.Pnl_gm1005.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm1005.Controls.Add(Me.Btn_gm131)
        Me.Pnl_gm1005.Controls.Add(Me.Btn_gm130)
        Me.Pnl_gm1005.Controls.Add(Me.Btn_gm129)
        Me.Pnl_gm1005.Controls.Add(Me.Btn_gm128)
        Me.Pnl_gm1005.Controls.Add(Me.Cmb_gm105)
        Me.Pnl_gm1005.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm1005.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm1005.Name = "Pnl_gm1005"
        Me.Pnl_gm1005.Size = New System.Drawing.Size(165, 57)
        Me.Pnl_gm1005.TabIndex = 0
        '
        'Btn_gm131
        '
        Me.Btn_gm131.Location = New System.Drawing.Point(122, 25)
        Me.Btn_gm131.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm131.Name = "Btn_gm131"
        Me.Btn_gm131.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm131.TabIndex = 8
        Me.Btn_gm131.Text = ">>"
        Me.Btn_gm131.UseVisualStyleBackColor = True
        '
        'Btn_gm130
        '
        Me.Btn_gm130.Location = New System.Drawing.Point(81, 25)
        Me.Btn_gm130.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm130.Name = "Btn_gm130"
        Me.Btn_gm130.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm130.TabIndex = 7
        Me.Btn_gm130.Text = ">"
        Me.Btn_gm130.UseVisualStyleBackColor = True
        '
        'Btn_gm129
        '
        Me.Btn_gm129.Location = New System.Drawing.Point(40, 25)
        Me.Btn_gm129.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm129.Name = "Btn_gm129"
        Me.Btn_gm129.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm129.TabIndex = 6
        Me.Btn_gm129.Text = "<"
        Me.Btn_gm129.UseVisualStyleBackColor = True
        '
        'Btn_gm128
        '
        Me.Btn_gm128.Location = New System.Drawing.Point(-1, 25)
        Me.Btn_gm128.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm128.Name = "Btn_gm128"
        Me.Btn_gm128.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm128.TabIndex = 5
        Me.Btn_gm128.Text = "<<"
        Me.Btn_gm128.UseVisualStyleBackColor = True
        '
        'Cmb_gm105
        '
        Me.Cmb_gm105.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm105.FormattingEnabled = True
        Me.Cmb_gm105.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm105.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm105.Name = "Cmb_gm105"
        Me.Cmb_gm105.Size = New System.Drawing.Size(164, 23)
        Me.Cmb_gm105.TabIndex = 1
        '
        'Tab_P002
        '
        Me.Tab_P002.Controls.Add(Me.Tab_C002)
        Me.Tab_P002.Controls.Add(Me.GridofRslt02)
        Me.Tab_P002.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P002.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P002.Name = "Tab_P002"
        Me.Tab_P002.Size = New System.Drawing.Size(823, 566)
        Me.Tab_P002.TabIndex = 2
        Me.Tab_P002.Text = "法線直角方向1"
        Me.Tab_P002.UseVisualStyleBackColor = True
        '
        'Tab_C002
        '
        Me.Tab_C002.Controls.Add(Me.Tab_P030)
        Me.Tab_C002.Controls.Add(Me.Tab_P031)
        Me.Tab_C002.Controls.Add(Me.Tab_P032)
        Me.Tab_C002.Controls.Add(Me.Tab_P033)
        Me.Tab_C002.Controls.Add(Me.Tab_P034)
        Me.Tab_C002.Controls.Add(Me.Tab_P035)
        Me.Tab_C002.ItemSize = New System.Drawing.Size(131, 24)
        Me.Tab_C002.Location = New System.Drawing.Point(9, 209)
        Me.Tab_C002.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C002.Name = "Tab_C002"
        Me.Tab_C002.SelectedIndex = 0
        Me.Tab_C002.Size = New System.Drawing.Size(805, 346)
        Me.Tab_C002.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C002.TabIndex = 3
        '
        'Tab_P030
        '
        Me.Tab_P030.Controls.Add(Me.Panel19)
        Me.Tab_P030.Controls.Add(Me.Panel91)
        Me.Tab_P030.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P030.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P030.Name = "Tab_P030"
        Me.Tab_P030.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P030.Size = New System.Drawing.Size(797, 314)
        Me.Tab_P030.TabIndex = 0
        Me.Tab_P030.Text = "応力・支持力"
        Me.Tab_P030.UseVisualStyleBackColor = True
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.Btn_gm223)
        Me.Panel19.Controls.Add(Me.Btn_gm222)
        Me.Panel19.Controls.Add(Me.Btn_gm221)
        Me.Panel19.Controls.Add(Me.Btn_gm220)
        Me.Panel19.Controls.Add(Me.Lbl_gmKnt2000)
        Me.Panel19.Location = New System.Drawing.Point(122, 275)
        Me.Panel19.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(272, 30)
        Me.Panel19.TabIndex = 6
        '
        'Btn_gm223
        '
        Me.Btn_gm223.Location = New System.Drawing.Point(191, -1)
        Me.Btn_gm223.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm223.Name = "Btn_gm223"
        Me.Btn_gm223.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm223.TabIndex = 12
        Me.Btn_gm223.Text = ">>"
        Me.Btn_gm223.UseVisualStyleBackColor = True
        '
        'Btn_gm222
        '
        Me.Btn_gm222.Location = New System.Drawing.Point(150, -1)
        Me.Btn_gm222.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm222.Name = "Btn_gm222"
        Me.Btn_gm222.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm222.TabIndex = 11
        Me.Btn_gm222.Text = ">"
        Me.Btn_gm222.UseVisualStyleBackColor = True
        '
        'Btn_gm221
        '
        Me.Btn_gm221.Location = New System.Drawing.Point(109, -1)
        Me.Btn_gm221.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm221.Name = "Btn_gm221"
        Me.Btn_gm221.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm221.TabIndex = 10
        Me.Btn_gm221.Text = "<"
        Me.Btn_gm221.UseVisualStyleBackColor = True
        '
        'Btn_gm220
        '
        Me.Btn_gm220.Location = New System.Drawing.Point(68, -1)
        Me.Btn_gm220.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm220.Name = "Btn_gm220"
        Me.Btn_gm220.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm220.TabIndex = 9
        Me.Btn_gm220.Text = "<<"
        Me.Btn_gm220.UseVisualStyleBackColor = True
        '
        'Lbl_gmKnt2000
        '
        Me.Lbl_gmKnt2000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt2000.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_gmKnt2000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gmKnt2000.Name = "Lbl_gmKnt2000"
        Me.Lbl_gmKnt2000.Size = New System.Drawing.Size(62, 20)
        Me.Lbl_gmKnt2000.TabIndex = 6
        Me.Lbl_gmKnt2000.Text = "14/14"
        Me.Lbl_gmKnt2000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel91
        '
        Me.Panel91.Controls.Add(Me.Pnl_ys200)
        Me.Panel91.Controls.Add(Me.Panel95)
        Me.Panel91.Controls.Add(Me.Panel96)
        Me.Panel91.Controls.Add(Me.Lbl_gm2006)
        Me.Panel91.Controls.Add(Me.Lbl_gm2001)
        Me.Panel91.Controls.Add(Me.Label253)
        Me.Panel91.Controls.Add(Me.Label254)
        Me.Panel91.Controls.Add(Me.Label255)
        Me.Panel91.Controls.Add(Me.Lbl_gm2000)
        Me.Panel91.Controls.Add(Me.Pnl_gm2000)
        Me.Panel91.Controls.Add(Me.Panel98)
        Me.Panel91.Location = New System.Drawing.Point(122, 8)
        Me.Panel91.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel91.Name = "Panel91"
        Me.Panel91.Size = New System.Drawing.Size(553, 258)
        Me.Panel91.TabIndex = 4
        '
        'Pnl_ys200
        '
        Me.Pnl_ys200.Controls.Add(Me.Label231)
        Me.Pnl_ys200.Controls.Add(Me.Panel93)
        Me.Pnl_ys200.Controls.Add(Me.Label236)
        Me.Pnl_ys200.Controls.Add(Me.Panel94)
        Me.Pnl_ys200.Controls.Add(Me.Label241)
        Me.Pnl_ys200.Location = New System.Drawing.Point(4, 195)
        Me.Pnl_ys200.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_ys200.Name = "Pnl_ys200"
        Me.Pnl_ys200.Size = New System.Drawing.Size(577, 56)
        Me.Pnl_ys200.TabIndex = 17
        '
        'Label231
        '
        Me.Label231.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label231.Location = New System.Drawing.Point(0, 0)
        Me.Label231.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(165, 45)
        Me.Label231.TabIndex = 12
        Me.Label231.Text = "溶接の検討"
        Me.Label231.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel93
        '
        Me.Panel93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel93.Controls.Add(Me.Lbl_gm2018)
        Me.Panel93.Controls.Add(Me.Lbl_gm2014)
        Me.Panel93.Controls.Add(Me.Lbl_gm2015)
        Me.Panel93.Controls.Add(Me.Lbl_gm2013)
        Me.Panel93.Location = New System.Drawing.Point(252, 22)
        Me.Panel93.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel93.Name = "Panel93"
        Me.Panel93.Size = New System.Drawing.Size(293, 23)
        Me.Panel93.TabIndex = 16
        '
        'Lbl_gm2018
        '
        Me.Lbl_gm2018.AutoSize = True
        Me.Lbl_gm2018.Location = New System.Drawing.Point(217, 4)
        Me.Lbl_gm2018.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2018.Name = "Lbl_gm2018"
        Me.Lbl_gm2018.Size = New System.Drawing.Size(39, 15)
        Me.Lbl_gm2018.TabIndex = 8
        Me.Lbl_gm2018.Text = "(mm)"
        '
        'Lbl_gm2014
        '
        Me.Lbl_gm2014.AutoSize = True
        Me.Lbl_gm2014.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2014.Location = New System.Drawing.Point(131, 2)
        Me.Lbl_gm2014.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2014.Name = "Lbl_gm2014"
        Me.Lbl_gm2014.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm2014.TabIndex = 7
        Me.Lbl_gm2014.Text = "***.***"
        '
        'Lbl_gm2015
        '
        Me.Lbl_gm2015.AutoSize = True
        Me.Lbl_gm2015.Location = New System.Drawing.Point(92, 2)
        Me.Lbl_gm2015.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2015.Name = "Lbl_gm2015"
        Me.Lbl_gm2015.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm2015.TabIndex = 6
        Me.Lbl_gm2015.Text = "≦"
        '
        'Lbl_gm2013
        '
        Me.Lbl_gm2013.AutoSize = True
        Me.Lbl_gm2013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2013.Location = New System.Drawing.Point(20, 2)
        Me.Lbl_gm2013.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2013.Name = "Lbl_gm2013"
        Me.Lbl_gm2013.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm2013.TabIndex = 5
        Me.Lbl_gm2013.Text = "***.***"
        '
        'Label236
        '
        Me.Label236.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label236.Location = New System.Drawing.Point(164, 0)
        Me.Label236.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(89, 23)
        Me.Label236.TabIndex = 13
        Me.Label236.Text = "上部"
        Me.Label236.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel94
        '
        Me.Panel94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel94.Controls.Add(Me.Lbl_gm2017)
        Me.Panel94.Controls.Add(Me.Lbl_gm2011)
        Me.Panel94.Controls.Add(Me.Lbl_gm2012)
        Me.Panel94.Controls.Add(Me.Lbl_gm2010)
        Me.Panel94.Location = New System.Drawing.Point(252, 0)
        Me.Panel94.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel94.Name = "Panel94"
        Me.Panel94.Size = New System.Drawing.Size(293, 23)
        Me.Panel94.TabIndex = 15
        '
        'Lbl_gm2017
        '
        Me.Lbl_gm2017.AutoSize = True
        Me.Lbl_gm2017.Location = New System.Drawing.Point(217, 4)
        Me.Lbl_gm2017.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2017.Name = "Lbl_gm2017"
        Me.Lbl_gm2017.Size = New System.Drawing.Size(39, 15)
        Me.Lbl_gm2017.TabIndex = 8
        Me.Lbl_gm2017.Text = "(mm)"
        '
        'Lbl_gm2011
        '
        Me.Lbl_gm2011.AutoSize = True
        Me.Lbl_gm2011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2011.Location = New System.Drawing.Point(131, 2)
        Me.Lbl_gm2011.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2011.Name = "Lbl_gm2011"
        Me.Lbl_gm2011.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm2011.TabIndex = 7
        Me.Lbl_gm2011.Text = "***.***"
        '
        'Lbl_gm2012
        '
        Me.Lbl_gm2012.AutoSize = True
        Me.Lbl_gm2012.Location = New System.Drawing.Point(92, 2)
        Me.Lbl_gm2012.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2012.Name = "Lbl_gm2012"
        Me.Lbl_gm2012.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm2012.TabIndex = 6
        Me.Lbl_gm2012.Text = "≦"
        '
        'Lbl_gm2010
        '
        Me.Lbl_gm2010.AutoSize = True
        Me.Lbl_gm2010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2010.Location = New System.Drawing.Point(20, 2)
        Me.Lbl_gm2010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2010.Name = "Lbl_gm2010"
        Me.Lbl_gm2010.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm2010.TabIndex = 5
        Me.Lbl_gm2010.Text = "***.***"
        '
        'Label241
        '
        Me.Label241.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label241.Location = New System.Drawing.Point(164, 22)
        Me.Label241.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(89, 23)
        Me.Label241.TabIndex = 14
        Me.Label241.Text = "下部"
        Me.Label241.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel95
        '
        Me.Panel95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel95.Controls.Add(Me.Lbl_gm2016)
        Me.Panel95.Controls.Add(Me.Lbl_gm2008)
        Me.Panel95.Controls.Add(Me.Lbl_gm2009)
        Me.Panel95.Controls.Add(Me.Lbl_gm2007)
        Me.Panel95.Location = New System.Drawing.Point(256, 150)
        Me.Panel95.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel95.Name = "Panel95"
        Me.Panel95.Size = New System.Drawing.Size(293, 46)
        Me.Panel95.TabIndex = 11
        '
        'Lbl_gm2016
        '
        Me.Lbl_gm2016.AutoSize = True
        Me.Lbl_gm2016.Location = New System.Drawing.Point(223, 26)
        Me.Lbl_gm2016.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2016.Name = "Lbl_gm2016"
        Me.Lbl_gm2016.Size = New System.Drawing.Size(34, 15)
        Me.Lbl_gm2016.TabIndex = 8
        Me.Lbl_gm2016.Text = "(kN)"
        '
        'Lbl_gm2008
        '
        Me.Lbl_gm2008.AutoSize = True
        Me.Lbl_gm2008.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2008.Location = New System.Drawing.Point(92, 26)
        Me.Lbl_gm2008.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2008.Name = "Lbl_gm2008"
        Me.Lbl_gm2008.Size = New System.Drawing.Size(103, 15)
        Me.Lbl_gm2008.TabIndex = 7
        Me.Lbl_gm2008.Text = "R = ****.***"
        '
        'Lbl_gm2009
        '
        Me.Lbl_gm2009.AutoSize = True
        Me.Lbl_gm2009.Location = New System.Drawing.Point(20, 26)
        Me.Lbl_gm2009.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2009.Name = "Lbl_gm2009"
        Me.Lbl_gm2009.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm2009.TabIndex = 6
        Me.Lbl_gm2009.Text = "≦"
        '
        'Lbl_gm2007
        '
        Me.Lbl_gm2007.AutoSize = True
        Me.Lbl_gm2007.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2007.Location = New System.Drawing.Point(20, 5)
        Me.Lbl_gm2007.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2007.Name = "Lbl_gm2007"
        Me.Lbl_gm2007.Size = New System.Drawing.Size(111, 15)
        Me.Lbl_gm2007.TabIndex = 5
        Me.Lbl_gm2007.Text = "Ra = ****.***"
        '
        'Panel96
        '
        Me.Panel96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel96.Controls.Add(Me.Lbl_nm2001)
        Me.Panel96.Controls.Add(Me.Lbl_gm2003)
        Me.Panel96.Controls.Add(Me.Lbl_gm2004)
        Me.Panel96.Controls.Add(Me.Lbl_gm2002)
        Me.Panel96.Controls.Add(Me.Lbl_nm2000)
        Me.Panel96.Location = New System.Drawing.Point(256, 60)
        Me.Panel96.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel96.Name = "Panel96"
        Me.Panel96.Size = New System.Drawing.Size(293, 46)
        Me.Panel96.TabIndex = 10
        '
        'Lbl_nm2001
        '
        Me.Lbl_nm2001.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm2001.Location = New System.Drawing.Point(242, 9)
        Me.Lbl_nm2001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2001.Name = "Lbl_nm2001"
        Me.Lbl_nm2001.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm2001.TabIndex = 7
        Me.Lbl_nm2001.Text = "2"
        '
        'Lbl_gm2003
        '
        Me.Lbl_gm2003.AutoSize = True
        Me.Lbl_gm2003.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2003.Location = New System.Drawing.Point(131, 16)
        Me.Lbl_gm2003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2003.Name = "Lbl_gm2003"
        Me.Lbl_gm2003.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm2003.TabIndex = 7
        Me.Lbl_gm2003.Text = "***.***"
        '
        'Lbl_gm2004
        '
        Me.Lbl_gm2004.AutoSize = True
        Me.Lbl_gm2004.Location = New System.Drawing.Point(92, 16)
        Me.Lbl_gm2004.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2004.Name = "Lbl_gm2004"
        Me.Lbl_gm2004.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm2004.TabIndex = 6
        Me.Lbl_gm2004.Text = "≦"
        '
        'Lbl_gm2002
        '
        Me.Lbl_gm2002.AutoSize = True
        Me.Lbl_gm2002.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2002.Location = New System.Drawing.Point(20, 16)
        Me.Lbl_gm2002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2002.Name = "Lbl_gm2002"
        Me.Lbl_gm2002.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm2002.TabIndex = 5
        Me.Lbl_gm2002.Text = "***.***"
        '
        'Lbl_nm2000
        '
        Me.Lbl_nm2000.AutoSize = True
        Me.Lbl_nm2000.Location = New System.Drawing.Point(197, 14)
        Me.Lbl_nm2000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2000.Name = "Lbl_nm2000"
        Me.Lbl_nm2000.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_nm2000.TabIndex = 9
        Me.Lbl_nm2000.Text = "(N/mm )"
        '
        'Lbl_gm2006
        '
        Me.Lbl_gm2006.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm2006.Location = New System.Drawing.Point(168, 150)
        Me.Lbl_gm2006.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2006.Name = "Lbl_gm2006"
        Me.Lbl_gm2006.Size = New System.Drawing.Size(89, 46)
        Me.Lbl_gm2006.TabIndex = 9
        Me.Lbl_gm2006.Text = "押し込み"
        Me.Lbl_gm2006.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm2001
        '
        Me.Lbl_gm2001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm2001.Location = New System.Drawing.Point(168, 60)
        Me.Lbl_gm2001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2001.Name = "Lbl_gm2001"
        Me.Lbl_gm2001.Size = New System.Drawing.Size(89, 46)
        Me.Lbl_gm2001.TabIndex = 8
        Me.Lbl_gm2001.Text = "圧縮"
        Me.Lbl_gm2001.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label253
        '
        Me.Label253.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label253.Location = New System.Drawing.Point(4, 150)
        Me.Label253.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(165, 46)
        Me.Label253.TabIndex = 7
        Me.Label253.Text = "支持力"
        Me.Label253.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label254
        '
        Me.Label254.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label254.Location = New System.Drawing.Point(4, 105)
        Me.Label254.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(165, 46)
        Me.Label254.TabIndex = 6
        Me.Label254.Text = "変位量"
        Me.Label254.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label255
        '
        Me.Label255.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label255.Location = New System.Drawing.Point(4, 60)
        Me.Label255.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(165, 46)
        Me.Label255.TabIndex = 5
        Me.Label255.Text = "応力度"
        Me.Label255.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm2000
        '
        Me.Lbl_gm2000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm2000.Location = New System.Drawing.Point(168, 4)
        Me.Lbl_gm2000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2000.Name = "Lbl_gm2000"
        Me.Lbl_gm2000.Size = New System.Drawing.Size(381, 57)
        Me.Lbl_gm2000.TabIndex = 4
        Me.Lbl_gm2000.Text = "Label1"
        Me.Lbl_gm2000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm2000
        '
        Me.Pnl_gm2000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm2000.Controls.Add(Me.Btn_gm203)
        Me.Pnl_gm2000.Controls.Add(Me.Btn_gm202)
        Me.Pnl_gm2000.Controls.Add(Me.Btn_gm201)
        Me.Pnl_gm2000.Controls.Add(Me.Btn_gm200)
        Me.Pnl_gm2000.Controls.Add(Me.Cmb_gm200)
        Me.Pnl_gm2000.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm2000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm2000.Name = "Pnl_gm2000"
        Me.Pnl_gm2000.Size = New System.Drawing.Size(165, 57)
        Me.Pnl_gm2000.TabIndex = 0
        '
        'Btn_gm203
        '
        Me.Btn_gm203.Location = New System.Drawing.Point(122, 25)
        Me.Btn_gm203.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm203.Name = "Btn_gm203"
        Me.Btn_gm203.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm203.TabIndex = 8
        Me.Btn_gm203.Text = ">>"
        Me.Btn_gm203.UseVisualStyleBackColor = True
        '
        'Btn_gm202
        '
        Me.Btn_gm202.Location = New System.Drawing.Point(81, 25)
        Me.Btn_gm202.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm202.Name = "Btn_gm202"
        Me.Btn_gm202.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm202.TabIndex = 7
        Me.Btn_gm202.Text = ">"
        Me.Btn_gm202.UseVisualStyleBackColor = True
        '
        'Btn_gm201
        '
        Me.Btn_gm201.Location = New System.Drawing.Point(40, 25)
        Me.Btn_gm201.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm201.Name = "Btn_gm201"
        Me.Btn_gm201.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm201.TabIndex = 6
        Me.Btn_gm201.Text = "<"
        Me.Btn_gm201.UseVisualStyleBackColor = True
        '
        'Btn_gm200
        '
        Me.Btn_gm200.Location = New System.Drawing.Point(-1, 25)
        Me.Btn_gm200.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm200.Name = "Btn_gm200"
        Me.Btn_gm200.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm200.TabIndex = 5
        Me.Btn_gm200.Text = "<<"
        Me.Btn_gm200.UseVisualStyleBackColor = True
        '
        'Cmb_gm200
        '
        Me.Cmb_gm200.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm200.FormattingEnabled = True
        Me.Cmb_gm200.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm200.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm200.Name = "Cmb_gm200"
        Me.Cmb_gm200.Size = New System.Drawing.Size(164, 23)
        Me.Cmb_gm200.TabIndex = 1
        '
        'Panel98
        '
        Me.Panel98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel98.Controls.Add(Me.Label257)
        Me.Panel98.Controls.Add(Me.Lbl_gm2005)
        Me.Panel98.Location = New System.Drawing.Point(168, 105)
        Me.Panel98.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel98.Name = "Panel98"
        Me.Panel98.Size = New System.Drawing.Size(381, 46)
        Me.Panel98.TabIndex = 3
        '
        'Label257
        '
        Me.Label257.AutoSize = True
        Me.Label257.Location = New System.Drawing.Point(305, 16)
        Me.Label257.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(39, 15)
        Me.Label257.TabIndex = 6
        Me.Label257.Text = "(mm)"
        '
        'Lbl_gm2005
        '
        Me.Lbl_gm2005.AutoSize = True
        Me.Lbl_gm2005.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2005.Location = New System.Drawing.Point(161, 16)
        Me.Lbl_gm2005.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2005.Name = "Lbl_gm2005"
        Me.Lbl_gm2005.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm2005.TabIndex = 5
        Me.Lbl_gm2005.Text = "***.***"
        '
        'Tab_P031
        '
        Me.Tab_P031.Controls.Add(Me.Panel65)
        Me.Tab_P031.Controls.Add(Me.Panel99)
        Me.Tab_P031.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P031.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P031.Name = "Tab_P031"
        Me.Tab_P031.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P031.Size = New System.Drawing.Size(797, 314)
        Me.Tab_P031.TabIndex = 1
        Me.Tab_P031.Text = "杭頭部"
        Me.Tab_P031.UseVisualStyleBackColor = True
        '
        'Panel65
        '
        Me.Panel65.Controls.Add(Me.Btn_gm227)
        Me.Panel65.Controls.Add(Me.Btn_gm226)
        Me.Panel65.Controls.Add(Me.Btn_gm225)
        Me.Panel65.Controls.Add(Me.Btn_gm224)
        Me.Panel65.Controls.Add(Me.Lbl_gmKnt2001)
        Me.Panel65.Location = New System.Drawing.Point(122, 275)
        Me.Panel65.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(272, 30)
        Me.Panel65.TabIndex = 7
        '
        'Btn_gm227
        '
        Me.Btn_gm227.Location = New System.Drawing.Point(191, -1)
        Me.Btn_gm227.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm227.Name = "Btn_gm227"
        Me.Btn_gm227.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm227.TabIndex = 12
        Me.Btn_gm227.Text = ">>"
        Me.Btn_gm227.UseVisualStyleBackColor = True
        '
        'Btn_gm226
        '
        Me.Btn_gm226.Location = New System.Drawing.Point(150, -1)
        Me.Btn_gm226.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm226.Name = "Btn_gm226"
        Me.Btn_gm226.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm226.TabIndex = 11
        Me.Btn_gm226.Text = ">"
        Me.Btn_gm226.UseVisualStyleBackColor = True
        '
        'Btn_gm225
        '
        Me.Btn_gm225.Location = New System.Drawing.Point(109, -1)
        Me.Btn_gm225.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm225.Name = "Btn_gm225"
        Me.Btn_gm225.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm225.TabIndex = 10
        Me.Btn_gm225.Text = "<"
        Me.Btn_gm225.UseVisualStyleBackColor = True
        '
        'Btn_gm224
        '
        Me.Btn_gm224.Location = New System.Drawing.Point(68, -1)
        Me.Btn_gm224.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm224.Name = "Btn_gm224"
        Me.Btn_gm224.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm224.TabIndex = 9
        Me.Btn_gm224.Text = "<<"
        Me.Btn_gm224.UseVisualStyleBackColor = True
        '
        'Lbl_gmKnt2001
        '
        Me.Lbl_gmKnt2001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt2001.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_gmKnt2001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gmKnt2001.Name = "Lbl_gmKnt2001"
        Me.Lbl_gmKnt2001.Size = New System.Drawing.Size(62, 20)
        Me.Lbl_gmKnt2001.TabIndex = 6
        Me.Lbl_gmKnt2001.Text = "14/14"
        Me.Lbl_gmKnt2001.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel99
        '
        Me.Panel99.Controls.Add(Me.Pnl_kt2001)
        Me.Panel99.Controls.Add(Me.Pnl_kt2000)
        Me.Panel99.Controls.Add(Me.Pnl_kt2002)
        Me.Panel99.Controls.Add(Me.Lbl_gm2020)
        Me.Panel99.Controls.Add(Me.Pnl_gm2001)
        Me.Panel99.Location = New System.Drawing.Point(122, 8)
        Me.Panel99.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel99.Name = "Panel99"
        Me.Panel99.Size = New System.Drawing.Size(651, 258)
        Me.Panel99.TabIndex = 5
        '
        'Pnl_kt2001
        '
        Me.Pnl_kt2001.Controls.Add(Me.Panel101)
        Me.Pnl_kt2001.Controls.Add(Me.Panel102)
        Me.Pnl_kt2001.Controls.Add(Me.Label273)
        Me.Pnl_kt2001.Controls.Add(Me.Label274)
        Me.Pnl_kt2001.Controls.Add(Me.Label275)
        Me.Pnl_kt2001.Controls.Add(Me.Panel103)
        Me.Pnl_kt2001.Controls.Add(Me.Panel104)
        Me.Pnl_kt2001.Controls.Add(Me.Label285)
        Me.Pnl_kt2001.Controls.Add(Me.Label286)
        Me.Pnl_kt2001.Controls.Add(Me.Panel105)
        Me.Pnl_kt2001.Controls.Add(Me.Panel106)
        Me.Pnl_kt2001.Location = New System.Drawing.Point(582, 19)
        Me.Pnl_kt2001.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_kt2001.Name = "Pnl_kt2001"
        Me.Pnl_kt2001.Size = New System.Drawing.Size(576, 192)
        Me.Pnl_kt2001.TabIndex = 20
        '
        'Panel101
        '
        Me.Panel101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel101.Controls.Add(Me.Lbl_nm2033)
        Me.Panel101.Controls.Add(Me.Lbl_nm2031)
        Me.Panel101.Controls.Add(Me.Lbl_gk2016)
        Me.Panel101.Controls.Add(Me.Lbl_gk2015)
        Me.Panel101.Controls.Add(Me.Lbl_gk2017)
        Me.Panel101.Controls.Add(Me.Lbl_nm2030)
        Me.Panel101.Controls.Add(Me.Lbl_nm2032)
        Me.Panel101.Location = New System.Drawing.Point(272, 126)
        Me.Panel101.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel101.Name = "Panel101"
        Me.Panel101.Size = New System.Drawing.Size(273, 53)
        Me.Panel101.TabIndex = 19
        '
        'Lbl_nm2033
        '
        Me.Lbl_nm2033.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm2033.Location = New System.Drawing.Point(233, 26)
        Me.Lbl_nm2033.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2033.Name = "Lbl_nm2033"
        Me.Lbl_nm2033.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm2033.TabIndex = 10
        Me.Lbl_nm2033.Text = "2"
        '
        'Lbl_nm2031
        '
        Me.Lbl_nm2031.AutoSize = True
        Me.Lbl_nm2031.Location = New System.Drawing.Point(17, 31)
        Me.Lbl_nm2031.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2031.Name = "Lbl_nm2031"
        Me.Lbl_nm2031.Size = New System.Drawing.Size(77, 15)
        Me.Lbl_nm2031.TabIndex = 9
        Me.Lbl_nm2031.Text = "fpcd/γb ="
        '
        'Lbl_gk2016
        '
        Me.Lbl_gk2016.AutoSize = True
        Me.Lbl_gk2016.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk2016.Location = New System.Drawing.Point(107, 31)
        Me.Lbl_gk2016.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk2016.Name = "Lbl_gk2016"
        Me.Lbl_gk2016.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_gk2016.TabIndex = 8
        Me.Lbl_gk2016.Text = "****.***"
        '
        'Lbl_gk2015
        '
        Me.Lbl_gk2015.AutoSize = True
        Me.Lbl_gk2015.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk2015.Location = New System.Drawing.Point(77, 10)
        Me.Lbl_gk2015.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk2015.Name = "Lbl_gk2015"
        Me.Lbl_gk2015.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gk2015.TabIndex = 7
        Me.Lbl_gk2015.Text = "01.000"
        '
        'Lbl_gk2017
        '
        Me.Lbl_gk2017.AutoSize = True
        Me.Lbl_gk2017.Location = New System.Drawing.Point(139, 11)
        Me.Lbl_gk2017.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk2017.Name = "Lbl_gk2017"
        Me.Lbl_gk2017.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gk2017.TabIndex = 6
        Me.Lbl_gk2017.Text = "≦"
        '
        'Lbl_nm2030
        '
        Me.Lbl_nm2030.AutoSize = True
        Me.Lbl_nm2030.Location = New System.Drawing.Point(17, 10)
        Me.Lbl_nm2030.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2030.Name = "Lbl_nm2030"
        Me.Lbl_nm2030.Size = New System.Drawing.Size(51, 15)
        Me.Lbl_nm2030.TabIndex = 5
        Me.Lbl_nm2030.Text = "τh- ="
        '
        'Lbl_nm2032
        '
        Me.Lbl_nm2032.AutoSize = True
        Me.Lbl_nm2032.Location = New System.Drawing.Point(192, 30)
        Me.Lbl_nm2032.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2032.Name = "Lbl_nm2032"
        Me.Lbl_nm2032.Size = New System.Drawing.Size(58, 15)
        Me.Lbl_nm2032.TabIndex = 11
        Me.Lbl_nm2032.Text = "(kN/m )"
        '
        'Panel102
        '
        Me.Panel102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel102.Controls.Add(Me.Lbl_nm2029)
        Me.Panel102.Controls.Add(Me.Lbl_nm2027)
        Me.Panel102.Controls.Add(Me.Lbl_gk2013)
        Me.Panel102.Controls.Add(Me.Lbl_gk2012)
        Me.Panel102.Controls.Add(Me.Lbl_gk2014)
        Me.Panel102.Controls.Add(Me.Lbl_nm2026)
        Me.Panel102.Controls.Add(Me.Lbl_nm2028)
        Me.Panel102.Location = New System.Drawing.Point(0, 126)
        Me.Panel102.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel102.Name = "Panel102"
        Me.Panel102.Size = New System.Drawing.Size(273, 53)
        Me.Panel102.TabIndex = 18
        '
        'Lbl_nm2029
        '
        Me.Lbl_nm2029.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm2029.Location = New System.Drawing.Point(233, 26)
        Me.Lbl_nm2029.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2029.Name = "Lbl_nm2029"
        Me.Lbl_nm2029.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm2029.TabIndex = 10
        Me.Lbl_nm2029.Text = "2"
        '
        'Lbl_nm2027
        '
        Me.Lbl_nm2027.AutoSize = True
        Me.Lbl_nm2027.Location = New System.Drawing.Point(17, 31)
        Me.Lbl_nm2027.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2027.Name = "Lbl_nm2027"
        Me.Lbl_nm2027.Size = New System.Drawing.Size(77, 15)
        Me.Lbl_nm2027.TabIndex = 9
        Me.Lbl_nm2027.Text = "fpcd/γb ="
        '
        'Lbl_gk2013
        '
        Me.Lbl_gk2013.AutoSize = True
        Me.Lbl_gk2013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk2013.Location = New System.Drawing.Point(107, 31)
        Me.Lbl_gk2013.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk2013.Name = "Lbl_gk2013"
        Me.Lbl_gk2013.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_gk2013.TabIndex = 8
        Me.Lbl_gk2013.Text = "****.***"
        '
        'Lbl_gk2012
        '
        Me.Lbl_gk2012.AutoSize = True
        Me.Lbl_gk2012.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk2012.Location = New System.Drawing.Point(77, 10)
        Me.Lbl_gk2012.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk2012.Name = "Lbl_gk2012"
        Me.Lbl_gk2012.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gk2012.TabIndex = 7
        Me.Lbl_gk2012.Text = "01.000"
        '
        'Lbl_gk2014
        '
        Me.Lbl_gk2014.AutoSize = True
        Me.Lbl_gk2014.Location = New System.Drawing.Point(139, 11)
        Me.Lbl_gk2014.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk2014.Name = "Lbl_gk2014"
        Me.Lbl_gk2014.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gk2014.TabIndex = 6
        Me.Lbl_gk2014.Text = "≦"
        '
        'Lbl_nm2026
        '
        Me.Lbl_nm2026.AutoSize = True
        Me.Lbl_nm2026.Location = New System.Drawing.Point(17, 10)
        Me.Lbl_nm2026.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2026.Name = "Lbl_nm2026"
        Me.Lbl_nm2026.Size = New System.Drawing.Size(51, 15)
        Me.Lbl_nm2026.TabIndex = 5
        Me.Lbl_nm2026.Text = "τh+ ="
        '
        'Lbl_nm2028
        '
        Me.Lbl_nm2028.AutoSize = True
        Me.Lbl_nm2028.Location = New System.Drawing.Point(192, 30)
        Me.Lbl_nm2028.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2028.Name = "Lbl_nm2028"
        Me.Lbl_nm2028.Size = New System.Drawing.Size(58, 15)
        Me.Lbl_nm2028.TabIndex = 11
        Me.Lbl_nm2028.Text = "(kN/m )"
        '
        'Label273
        '
        Me.Label273.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label273.Location = New System.Drawing.Point(0, 0)
        Me.Label273.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(273, 23)
        Me.Label273.TabIndex = 5
        Me.Label273.Text = "押し抜きせん断に関する照査"
        Me.Label273.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label274
        '
        Me.Label274.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label274.Location = New System.Drawing.Point(0, 52)
        Me.Label274.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(273, 23)
        Me.Label274.TabIndex = 8
        Me.Label274.Text = "軸方向力に対する照査"
        Me.Label274.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label275
        '
        Me.Label275.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label275.Location = New System.Drawing.Point(0, 104)
        Me.Label275.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(545, 23)
        Me.Label275.TabIndex = 17
        Me.Label275.Text = "水平方向の押し抜きせん断に対する照査"
        Me.Label275.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel103
        '
        Me.Panel103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel103.Controls.Add(Me.Lbl_gk2001)
        Me.Panel103.Controls.Add(Me.Lbl_gk2000)
        Me.Panel103.Controls.Add(Me.Lbl_gk2002)
        Me.Panel103.Controls.Add(Me.Lbl_nm2020)
        Me.Panel103.Location = New System.Drawing.Point(0, 22)
        Me.Panel103.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel103.Name = "Panel103"
        Me.Panel103.Size = New System.Drawing.Size(273, 31)
        Me.Panel103.TabIndex = 11
        '
        'Lbl_gk2001
        '
        Me.Lbl_gk2001.AutoSize = True
        Me.Lbl_gk2001.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk2001.Location = New System.Drawing.Point(218, 9)
        Me.Lbl_gk2001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk2001.Name = "Lbl_gk2001"
        Me.Lbl_gk2001.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gk2001.TabIndex = 8
        Me.Lbl_gk2001.Text = "1.000"
        '
        'Lbl_gk2000
        '
        Me.Lbl_gk2000.AutoSize = True
        Me.Lbl_gk2000.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk2000.Location = New System.Drawing.Point(131, 9)
        Me.Lbl_gk2000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk2000.Name = "Lbl_gk2000"
        Me.Lbl_gk2000.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gk2000.TabIndex = 7
        Me.Lbl_gk2000.Text = "01.000"
        '
        'Lbl_gk2002
        '
        Me.Lbl_gk2002.AutoSize = True
        Me.Lbl_gk2002.Location = New System.Drawing.Point(192, 9)
        Me.Lbl_gk2002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk2002.Name = "Lbl_gk2002"
        Me.Lbl_gk2002.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gk2002.TabIndex = 6
        Me.Lbl_gk2002.Text = "≦"
        '
        'Lbl_nm2020
        '
        Me.Lbl_nm2020.AutoSize = True
        Me.Lbl_nm2020.Location = New System.Drawing.Point(4, 9)
        Me.Lbl_nm2020.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2020.Name = "Lbl_nm2020"
        Me.Lbl_nm2020.Size = New System.Drawing.Size(101, 15)
        Me.Lbl_nm2020.TabIndex = 5
        Me.Lbl_nm2020.Text = "γi・Vd・Vpcd ="
        '
        'Panel104
        '
        Me.Panel104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel104.Controls.Add(Me.Lbl_nm2025)
        Me.Panel104.Controls.Add(Me.Lbl_gk2010)
        Me.Panel104.Controls.Add(Me.Lbl_gk2009)
        Me.Panel104.Controls.Add(Me.Lbl_gk2011)
        Me.Panel104.Controls.Add(Me.Lbl_nm2024)
        Me.Panel104.Location = New System.Drawing.Point(272, 74)
        Me.Panel104.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel104.Name = "Panel104"
        Me.Panel104.Size = New System.Drawing.Size(273, 31)
        Me.Panel104.TabIndex = 16
        '
        'Lbl_nm2025
        '
        Me.Lbl_nm2025.AutoSize = True
        Me.Lbl_nm2025.Location = New System.Drawing.Point(199, 9)
        Me.Lbl_nm2025.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2025.Name = "Lbl_nm2025"
        Me.Lbl_nm2025.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm2025.TabIndex = 10
        Me.Lbl_nm2025.Text = "(m)"
        '
        'Lbl_gk2010
        '
        Me.Lbl_gk2010.AutoSize = True
        Me.Lbl_gk2010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk2010.Location = New System.Drawing.Point(155, 9)
        Me.Lbl_gk2010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk2010.Name = "Lbl_gk2010"
        Me.Lbl_gk2010.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gk2010.TabIndex = 8
        Me.Lbl_gk2010.Text = "1.000"
        '
        'Lbl_gk2009
        '
        Me.Lbl_gk2009.AutoSize = True
        Me.Lbl_gk2009.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk2009.Location = New System.Drawing.Point(63, 9)
        Me.Lbl_gk2009.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk2009.Name = "Lbl_gk2009"
        Me.Lbl_gk2009.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gk2009.TabIndex = 7
        Me.Lbl_gk2009.Text = "01.000"
        '
        'Lbl_gk2011
        '
        Me.Lbl_gk2011.AutoSize = True
        Me.Lbl_gk2011.Location = New System.Drawing.Point(124, 9)
        Me.Lbl_gk2011.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk2011.Name = "Lbl_gk2011"
        Me.Lbl_gk2011.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gk2011.TabIndex = 6
        Me.Lbl_gk2011.Text = "≦"
        '
        'Lbl_nm2024
        '
        Me.Lbl_nm2024.AutoSize = True
        Me.Lbl_nm2024.Location = New System.Drawing.Point(16, 9)
        Me.Lbl_nm2024.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2024.Name = "Lbl_nm2024"
        Me.Lbl_nm2024.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm2024.TabIndex = 5
        Me.Lbl_nm2024.Text = "L ="
        '
        'Label285
        '
        Me.Label285.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label285.Location = New System.Drawing.Point(272, 0)
        Me.Label285.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(273, 23)
        Me.Label285.TabIndex = 12
        Me.Label285.Text = "引き抜きせん断に関する照査"
        Me.Label285.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label286
        '
        Me.Label286.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label286.Location = New System.Drawing.Point(272, 52)
        Me.Label286.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label286.Name = "Label286"
        Me.Label286.Size = New System.Drawing.Size(273, 23)
        Me.Label286.TabIndex = 15
        Me.Label286.Text = "杭頭モーメントに対する照査"
        Me.Label286.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel105
        '
        Me.Panel105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel105.Controls.Add(Me.Lbl_gk2004)
        Me.Panel105.Controls.Add(Me.Lbl_gk2003)
        Me.Panel105.Controls.Add(Me.Lbl_gk2005)
        Me.Panel105.Controls.Add(Me.Lbl_nm2021)
        Me.Panel105.Location = New System.Drawing.Point(272, 22)
        Me.Panel105.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel105.Name = "Panel105"
        Me.Panel105.Size = New System.Drawing.Size(273, 31)
        Me.Panel105.TabIndex = 13
        '
        'Lbl_gk2004
        '
        Me.Lbl_gk2004.AutoSize = True
        Me.Lbl_gk2004.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk2004.Location = New System.Drawing.Point(218, 9)
        Me.Lbl_gk2004.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk2004.Name = "Lbl_gk2004"
        Me.Lbl_gk2004.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gk2004.TabIndex = 8
        Me.Lbl_gk2004.Text = "1.000"
        '
        'Lbl_gk2003
        '
        Me.Lbl_gk2003.AutoSize = True
        Me.Lbl_gk2003.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk2003.Location = New System.Drawing.Point(131, 9)
        Me.Lbl_gk2003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk2003.Name = "Lbl_gk2003"
        Me.Lbl_gk2003.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gk2003.TabIndex = 7
        Me.Lbl_gk2003.Text = "01.000"
        '
        'Lbl_gk2005
        '
        Me.Lbl_gk2005.AutoSize = True
        Me.Lbl_gk2005.Location = New System.Drawing.Point(192, 9)
        Me.Lbl_gk2005.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk2005.Name = "Lbl_gk2005"
        Me.Lbl_gk2005.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gk2005.TabIndex = 6
        Me.Lbl_gk2005.Text = "≦"
        '
        'Lbl_nm2021
        '
        Me.Lbl_nm2021.AutoSize = True
        Me.Lbl_nm2021.Location = New System.Drawing.Point(4, 9)
        Me.Lbl_nm2021.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2021.Name = "Lbl_nm2021"
        Me.Lbl_nm2021.Size = New System.Drawing.Size(101, 15)
        Me.Lbl_nm2021.TabIndex = 5
        Me.Lbl_nm2021.Text = "γi・Vd・Vpcd ="
        '
        'Panel106
        '
        Me.Panel106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel106.Controls.Add(Me.Lbl_nm2023)
        Me.Panel106.Controls.Add(Me.Lbl_gk2007)
        Me.Panel106.Controls.Add(Me.Lbl_gk2006)
        Me.Panel106.Controls.Add(Me.Lbl_gk2008)
        Me.Panel106.Controls.Add(Me.Lbl_nm2022)
        Me.Panel106.Location = New System.Drawing.Point(0, 74)
        Me.Panel106.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel106.Name = "Panel106"
        Me.Panel106.Size = New System.Drawing.Size(273, 31)
        Me.Panel106.TabIndex = 14
        '
        'Lbl_nm2023
        '
        Me.Lbl_nm2023.AutoSize = True
        Me.Lbl_nm2023.Location = New System.Drawing.Point(199, 9)
        Me.Lbl_nm2023.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2023.Name = "Lbl_nm2023"
        Me.Lbl_nm2023.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm2023.TabIndex = 9
        Me.Lbl_nm2023.Text = "(m)"
        '
        'Lbl_gk2007
        '
        Me.Lbl_gk2007.AutoSize = True
        Me.Lbl_gk2007.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk2007.Location = New System.Drawing.Point(155, 9)
        Me.Lbl_gk2007.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk2007.Name = "Lbl_gk2007"
        Me.Lbl_gk2007.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gk2007.TabIndex = 8
        Me.Lbl_gk2007.Text = "1.000"
        '
        'Lbl_gk2006
        '
        Me.Lbl_gk2006.AutoSize = True
    End Sub

End Class
