Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Me.Lbl_gk2006.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk2006.Location = New System.Drawing.Point(63, 9)
        Me.Lbl_gk2006.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk2006.Name = "Lbl_gk2006"
        Me.Lbl_gk2006.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gk2006.TabIndex = 7
        Me.Lbl_gk2006.Text = "01.000"
        '
        'Lbl_gk2008
        '
        Me.Lbl_gk2008.AutoSize = True
        Me.Lbl_gk2008.Location = New System.Drawing.Point(124, 9)
        Me.Lbl_gk2008.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk2008.Name = "Lbl_gk2008"
        Me.Lbl_gk2008.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gk2008.TabIndex = 6
        Me.Lbl_gk2008.Text = "≦"
        '
        'Lbl_nm2022
        '
        Me.Lbl_nm2022.AutoSize = True
        Me.Lbl_nm2022.Location = New System.Drawing.Point(16, 9)
        Me.Lbl_nm2022.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2022.Name = "Lbl_nm2022"
        Me.Lbl_nm2022.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm2022.TabIndex = 5
        Me.Lbl_nm2022.Text = "L ="
        '
        'Pnl_kt2000
        '
        Me.Pnl_kt2000.Controls.Add(Me.Lbl_ky2000)
        Me.Pnl_kt2000.Controls.Add(Me.Panel114)
        Me.Pnl_kt2000.Controls.Add(Me.Label327)
        Me.Pnl_kt2000.Controls.Add(Me.Label328)
        Me.Pnl_kt2000.Controls.Add(Me.Panel113)
        Me.Pnl_kt2000.Controls.Add(Me.Label334)
        Me.Pnl_kt2000.Controls.Add(Me.Panel116)
        Me.Pnl_kt2000.Controls.Add(Me.Label340)
        Me.Pnl_kt2000.Controls.Add(Me.Label341)
        Me.Pnl_kt2000.Controls.Add(Me.Panel117)
        Me.Pnl_kt2000.Controls.Add(Me.Label347)
        Me.Pnl_kt2000.Controls.Add(Me.Panel118)
        Me.Pnl_kt2000.Controls.Add(Me.Label353)
        Me.Pnl_kt2000.Controls.Add(Me.Panel119)
        Me.Pnl_kt2000.Location = New System.Drawing.Point(590, 234)
        Me.Pnl_kt2000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_kt2000.Name = "Pnl_kt2000"
        Me.Pnl_kt2000.Size = New System.Drawing.Size(576, 192)
        Me.Pnl_kt2000.TabIndex = 21
        '
        'Lbl_ky2000
        '
        Me.Lbl_ky2000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_ky2000.Location = New System.Drawing.Point(0, 0)
        Me.Lbl_ky2000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky2000.Name = "Lbl_ky2000"
        Me.Lbl_ky2000.Size = New System.Drawing.Size(155, 68)
        Me.Lbl_ky2000.TabIndex = 27
        Me.Lbl_ky2000.Text = "押込み力に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "対する照査"
        Me.Lbl_ky2000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel114
        '
        Me.Panel114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel114.Controls.Add(Me.Lbl_nm2063)
        Me.Panel114.Controls.Add(Me.Lbl_ky2005)
        Me.Panel114.Controls.Add(Me.Lbl_ky2006)
        Me.Panel114.Controls.Add(Me.Lbl_ky2004)
        Me.Panel114.Controls.Add(Me.Lbl_nm2062)
        Me.Panel114.Location = New System.Drawing.Point(349, 22)
        Me.Panel114.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel114.Name = "Panel114"
        Me.Panel114.Size = New System.Drawing.Size(196, 46)
        Me.Panel114.TabIndex = 26
        '
        'Lbl_nm2063
        '
        Me.Lbl_nm2063.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm2063.Location = New System.Drawing.Point(166, 2)
        Me.Lbl_nm2063.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2063.Name = "Lbl_nm2063"
        Me.Lbl_nm2063.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm2063.TabIndex = 10
        Me.Lbl_nm2063.Text = "2"
        '
        'Lbl_ky2005
        '
        Me.Lbl_ky2005.AutoSize = True
        Me.Lbl_ky2005.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky2005.Location = New System.Drawing.Point(63, 25)
        Me.Lbl_ky2005.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky2005.Name = "Lbl_ky2005"
        Me.Lbl_ky2005.Size = New System.Drawing.Size(95, 15)
        Me.Lbl_ky2005.TabIndex = 9
        Me.Lbl_ky2005.Text = "τv = **.**"
        '
        'Lbl_ky2006
        '
        Me.Lbl_ky2006.AutoSize = True
        Me.Lbl_ky2006.Location = New System.Drawing.Point(19, 25)
        Me.Lbl_ky2006.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky2006.Name = "Lbl_ky2006"
        Me.Lbl_ky2006.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky2006.TabIndex = 6
        Me.Lbl_ky2006.Text = "≦"
        '
        'Lbl_ky2004
        '
        Me.Lbl_ky2004.AutoSize = True
        Me.Lbl_ky2004.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky2004.Location = New System.Drawing.Point(17, 2)
        Me.Lbl_ky2004.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky2004.Name = "Lbl_ky2004"
        Me.Lbl_ky2004.Size = New System.Drawing.Size(95, 15)
        Me.Lbl_ky2004.TabIndex = 5
        Me.Lbl_ky2004.Text = "τa = **.**"
        '
        'Lbl_nm2062
        '
        Me.Lbl_nm2062.AutoSize = True
        Me.Lbl_nm2062.Location = New System.Drawing.Point(121, 6)
        Me.Lbl_nm2062.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2062.Name = "Lbl_nm2062"
        Me.Lbl_nm2062.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_nm2062.TabIndex = 11
        Me.Lbl_nm2062.Text = "(N/mm )"
        '
        'Label327
        '
        Me.Label327.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label327.Location = New System.Drawing.Point(349, 0)
        Me.Label327.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label327.Name = "Label327"
        Me.Label327.Size = New System.Drawing.Size(196, 23)
        Me.Label327.TabIndex = 25
        Me.Label327.Text = "上部工のせん断応力度"
        Me.Label327.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label328
        '
        Me.Label328.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label328.Location = New System.Drawing.Point(154, 0)
        Me.Label328.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label328.Name = "Label328"
        Me.Label328.Size = New System.Drawing.Size(196, 23)
        Me.Label328.TabIndex = 24
        Me.Label328.Text = "上部工の垂直支圧応力度"
        Me.Label328.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel113
        '
        Me.Panel113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel113.Controls.Add(Me.Lbl_nm2061)
        Me.Panel113.Controls.Add(Me.Lbl_ky2002)
        Me.Panel113.Controls.Add(Me.Lbl_ky2003)
        Me.Panel113.Controls.Add(Me.Lbl_ky2001)
        Me.Panel113.Controls.Add(Me.Lbl_nm2060)
        Me.Panel113.Location = New System.Drawing.Point(154, 22)
        Me.Panel113.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel113.Name = "Panel113"
        Me.Panel113.Size = New System.Drawing.Size(196, 46)
        Me.Panel113.TabIndex = 23
        '
        'Lbl_nm2061
        '
        Me.Lbl_nm2061.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm2061.Location = New System.Drawing.Point(166, 2)
        Me.Lbl_nm2061.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2061.Name = "Lbl_nm2061"
        Me.Lbl_nm2061.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm2061.TabIndex = 10
        Me.Lbl_nm2061.Text = "2"
        '
        'Lbl_ky2002
        '
        Me.Lbl_ky2002.AutoSize = True
        Me.Lbl_ky2002.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky2002.Location = New System.Drawing.Point(63, 25)
        Me.Lbl_ky2002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky2002.Name = "Lbl_ky2002"
        Me.Lbl_ky2002.Size = New System.Drawing.Size(103, 15)
        Me.Lbl_ky2002.TabIndex = 9
        Me.Lbl_ky2002.Text = "σcv = **.**"
        '
        'Lbl_ky2003
        '
        Me.Lbl_ky2003.AutoSize = True
        Me.Lbl_ky2003.Location = New System.Drawing.Point(19, 25)
        Me.Lbl_ky2003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky2003.Name = "Lbl_ky2003"
        Me.Lbl_ky2003.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky2003.TabIndex = 6
        Me.Lbl_ky2003.Text = "≦"
        '
        'Lbl_ky2001
        '
        Me.Lbl_ky2001.AutoSize = True
        Me.Lbl_ky2001.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky2001.Location = New System.Drawing.Point(17, 2)
        Me.Lbl_ky2001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky2001.Name = "Lbl_ky2001"
        Me.Lbl_ky2001.Size = New System.Drawing.Size(103, 15)
        Me.Lbl_ky2001.TabIndex = 5
        Me.Lbl_ky2001.Text = "σca = **.**"
        '
        'Lbl_nm2060
        '
        Me.Lbl_nm2060.AutoSize = True
        Me.Lbl_nm2060.Location = New System.Drawing.Point(121, 6)
        Me.Lbl_nm2060.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2060.Name = "Lbl_nm2060"
        Me.Lbl_nm2060.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_nm2060.TabIndex = 11
        Me.Lbl_nm2060.Text = "(N/mm )"
        '
        'Label334
        '
        Me.Label334.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label334.Location = New System.Drawing.Point(0, 111)
        Me.Label334.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(155, 68)
        Me.Label334.TabIndex = 22
        Me.Label334.Text = "水平力及び" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "モーメントに" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "対する照査"
        Me.Label334.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel116
        '
        Me.Panel116.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel116.Controls.Add(Me.Lbl_nm2071)
        Me.Panel116.Controls.Add(Me.Lbl_ky2017)
        Me.Panel116.Controls.Add(Me.Lbl_ky2018)
        Me.Panel116.Controls.Add(Me.Lbl_ky2016)
        Me.Panel116.Controls.Add(Me.Lbl_nm2070)
        Me.Panel116.Location = New System.Drawing.Point(349, 133)
        Me.Panel116.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel116.Name = "Panel116"
        Me.Panel116.Size = New System.Drawing.Size(196, 46)
        Me.Panel116.TabIndex = 21
        '
        'Lbl_nm2071
        '
        Me.Lbl_nm2071.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm2071.Location = New System.Drawing.Point(166, 2)
        Me.Lbl_nm2071.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2071.Name = "Lbl_nm2071"
        Me.Lbl_nm2071.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm2071.TabIndex = 10
        Me.Lbl_nm2071.Text = "2"
        '
        'Lbl_ky2017
        '
        Me.Lbl_ky2017.AutoSize = True
        Me.Lbl_ky2017.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky2017.Location = New System.Drawing.Point(63, 25)
        Me.Lbl_ky2017.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky2017.Name = "Lbl_ky2017"
        Me.Lbl_ky2017.Size = New System.Drawing.Size(95, 15)
        Me.Lbl_ky2017.TabIndex = 9
        Me.Lbl_ky2017.Text = "τh = **.**"
        '
        'Lbl_ky2018
        '
        Me.Lbl_ky2018.AutoSize = True
        Me.Lbl_ky2018.Location = New System.Drawing.Point(19, 25)
        Me.Lbl_ky2018.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky2018.Name = "Lbl_ky2018"
        Me.Lbl_ky2018.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky2018.TabIndex = 6
        Me.Lbl_ky2018.Text = "≦"
        '
        'Lbl_ky2016
        '
        Me.Lbl_ky2016.AutoSize = True
        Me.Lbl_ky2016.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky2016.Location = New System.Drawing.Point(17, 2)
        Me.Lbl_ky2016.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky2016.Name = "Lbl_ky2016"
        Me.Lbl_ky2016.Size = New System.Drawing.Size(95, 15)
        Me.Lbl_ky2016.TabIndex = 5
        Me.Lbl_ky2016.Text = "τa = **.**"
        '
        'Lbl_nm2070
        '
        Me.Lbl_nm2070.AutoSize = True
        Me.Lbl_nm2070.Location = New System.Drawing.Point(121, 6)
        Me.Lbl_nm2070.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2070.Name = "Lbl_nm2070"
        Me.Lbl_nm2070.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_nm2070.TabIndex = 11
        Me.Lbl_nm2070.Text = "(N/mm )"
        '
        'Label340
        '
        Me.Label340.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label340.Location = New System.Drawing.Point(349, 111)
        Me.Label340.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(196, 23)
        Me.Label340.TabIndex = 20
        Me.Label340.Text = "上部工の水平支圧応力度"
        Me.Label340.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label341
        '
        Me.Label341.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label341.Location = New System.Drawing.Point(154, 111)
        Me.Label341.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label341.Name = "Label341"
        Me.Label341.Size = New System.Drawing.Size(196, 23)
        Me.Label341.TabIndex = 19
        Me.Label341.Text = "上部工の垂直支圧応力度"
        Me.Label341.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel117
        '
        Me.Panel117.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel117.Controls.Add(Me.Lbl_nm2069)
        Me.Panel117.Controls.Add(Me.Lbl_ky2014)
        Me.Panel117.Controls.Add(Me.Lbl_ky2015)
        Me.Panel117.Controls.Add(Me.Lbl_ky2013)
        Me.Panel117.Controls.Add(Me.Lbl_nm2068)
        Me.Panel117.Location = New System.Drawing.Point(154, 133)
        Me.Panel117.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel117.Name = "Panel117"
        Me.Panel117.Size = New System.Drawing.Size(196, 46)
        Me.Panel117.TabIndex = 18
        '
        'Lbl_nm2069
        '
        Me.Lbl_nm2069.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm2069.Location = New System.Drawing.Point(166, 2)
        Me.Lbl_nm2069.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2069.Name = "Lbl_nm2069"
        Me.Lbl_nm2069.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm2069.TabIndex = 10
        Me.Lbl_nm2069.Text = "2"
        '
        'Lbl_ky2014
        '
        Me.Lbl_ky2014.AutoSize = True
        Me.Lbl_ky2014.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky2014.Location = New System.Drawing.Point(63, 25)
        Me.Lbl_ky2014.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky2014.Name = "Lbl_ky2014"
        Me.Lbl_ky2014.Size = New System.Drawing.Size(103, 15)
        Me.Lbl_ky2014.TabIndex = 9
        Me.Lbl_ky2014.Text = "σch = **.**"
        '
        'Lbl_ky2015
        '
        Me.Lbl_ky2015.AutoSize = True
        Me.Lbl_ky2015.Location = New System.Drawing.Point(19, 25)
        Me.Lbl_ky2015.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky2015.Name = "Lbl_ky2015"
        Me.Lbl_ky2015.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky2015.TabIndex = 6
        Me.Lbl_ky2015.Text = "≦"
        '
        'Lbl_ky2013
        '
        Me.Lbl_ky2013.AutoSize = True
        Me.Lbl_ky2013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky2013.Location = New System.Drawing.Point(17, 2)
        Me.Lbl_ky2013.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky2013.Name = "Lbl_ky2013"
        Me.Lbl_ky2013.Size = New System.Drawing.Size(103, 15)
        Me.Lbl_ky2013.TabIndex = 5
        Me.Lbl_ky2013.Text = "σca = **.**"
        '
        'Lbl_nm2068
        '
        Me.Lbl_nm2068.AutoSize = True
        Me.Lbl_nm2068.Location = New System.Drawing.Point(121, 6)
        Me.Lbl_nm2068.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2068.Name = "Lbl_nm2068"
        Me.Lbl_nm2068.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_nm2068.TabIndex = 11
        Me.Lbl_nm2068.Text = "(N/mm )"
        '
        'Label347
        '
        Me.Label347.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label347.Location = New System.Drawing.Point(0, 67)
        Me.Label347.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label347.Name = "Label347"
        Me.Label347.Size = New System.Drawing.Size(273, 23)
        Me.Label347.TabIndex = 8
        Me.Label347.Text = "軸方向力に対する照査"
        Me.Label347.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel118
        '
        Me.Panel118.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel118.Controls.Add(Me.Lbl_nm2067)
        Me.Panel118.Controls.Add(Me.Lbl_ky2011)
        Me.Panel118.Controls.Add(Me.Lbl_ky2010)
        Me.Panel118.Controls.Add(Me.Lbl_ky2012)
        Me.Panel118.Controls.Add(Me.Lbl_nm2066)
        Me.Panel118.Location = New System.Drawing.Point(272, 89)
        Me.Panel118.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel118.Name = "Panel118"
        Me.Panel118.Size = New System.Drawing.Size(273, 23)
        Me.Panel118.TabIndex = 16
        '
        'Lbl_nm2067
        '
        Me.Lbl_nm2067.AutoSize = True
        Me.Lbl_nm2067.Location = New System.Drawing.Point(199, 4)
        Me.Lbl_nm2067.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2067.Name = "Lbl_nm2067"
        Me.Lbl_nm2067.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm2067.TabIndex = 10
        Me.Lbl_nm2067.Text = "(m)"
        '
        'Lbl_ky2011
        '
        Me.Lbl_ky2011.AutoSize = True
        Me.Lbl_ky2011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky2011.Location = New System.Drawing.Point(155, 4)
        Me.Lbl_ky2011.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky2011.Name = "Lbl_ky2011"
        Me.Lbl_ky2011.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_ky2011.TabIndex = 8
        Me.Lbl_ky2011.Text = "1.000"
        '
        'Lbl_ky2010
        '
        Me.Lbl_ky2010.AutoSize = True
        Me.Lbl_ky2010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky2010.Location = New System.Drawing.Point(63, 4)
        Me.Lbl_ky2010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky2010.Name = "Lbl_ky2010"
        Me.Lbl_ky2010.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_ky2010.TabIndex = 7
        Me.Lbl_ky2010.Text = "01.000"
        '
        'Lbl_ky2012
        '
        Me.Lbl_ky2012.AutoSize = True
        Me.Lbl_ky2012.Location = New System.Drawing.Point(124, 4)
        Me.Lbl_ky2012.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky2012.Name = "Lbl_ky2012"
        Me.Lbl_ky2012.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky2012.TabIndex = 6
        Me.Lbl_ky2012.Text = "≦"
        '
        'Lbl_nm2066
        '
        Me.Lbl_nm2066.AutoSize = True
        Me.Lbl_nm2066.Location = New System.Drawing.Point(16, 4)
        Me.Lbl_nm2066.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2066.Name = "Lbl_nm2066"
        Me.Lbl_nm2066.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm2066.TabIndex = 5
        Me.Lbl_nm2066.Text = "L ="
        '
        'Label353
        '
        Me.Label353.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label353.Location = New System.Drawing.Point(272, 67)
        Me.Label353.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label353.Name = "Label353"
        Me.Label353.Size = New System.Drawing.Size(273, 23)
        Me.Label353.TabIndex = 15
        Me.Label353.Text = "杭頭モーメントに対する照査"
        Me.Label353.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel119
        '
        Me.Panel119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel119.Controls.Add(Me.Lbl_nm2065)
        Me.Panel119.Controls.Add(Me.Lbl_ky2008)
        Me.Panel119.Controls.Add(Me.Lbl_ky2007)
        Me.Panel119.Controls.Add(Me.Lbl_ky2009)
        Me.Panel119.Controls.Add(Me.Lbl_nm2064)
        Me.Panel119.Location = New System.Drawing.Point(0, 89)
        Me.Panel119.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel119.Name = "Panel119"
        Me.Panel119.Size = New System.Drawing.Size(273, 23)
        Me.Panel119.TabIndex = 14
        '
        'Lbl_nm2065
        '
        Me.Lbl_nm2065.AutoSize = True
        Me.Lbl_nm2065.Location = New System.Drawing.Point(199, 2)
        Me.Lbl_nm2065.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2065.Name = "Lbl_nm2065"
        Me.Lbl_nm2065.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm2065.TabIndex = 9
        Me.Lbl_nm2065.Text = "(m)"
        '
        'Lbl_ky2008
        '
        Me.Lbl_ky2008.AutoSize = True
        Me.Lbl_ky2008.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky2008.Location = New System.Drawing.Point(155, 4)
        Me.Lbl_ky2008.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky2008.Name = "Lbl_ky2008"
        Me.Lbl_ky2008.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_ky2008.TabIndex = 8
        Me.Lbl_ky2008.Text = "1.000"
        '
        'Lbl_ky2007
        '
        Me.Lbl_ky2007.AutoSize = True
        Me.Lbl_ky2007.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky2007.Location = New System.Drawing.Point(63, 4)
        Me.Lbl_ky2007.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky2007.Name = "Lbl_ky2007"
        Me.Lbl_ky2007.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_ky2007.TabIndex = 7
        Me.Lbl_ky2007.Text = "01.000"
        '
        'Lbl_ky2009
        '
        Me.Lbl_ky2009.AutoSize = True
        Me.Lbl_ky2009.Location = New System.Drawing.Point(124, 4)
        Me.Lbl_ky2009.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky2009.Name = "Lbl_ky2009"
        Me.Lbl_ky2009.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky2009.TabIndex = 6
        Me.Lbl_ky2009.Text = "≦"
        '
        'Lbl_nm2064
        '
        Me.Lbl_nm2064.AutoSize = True
        Me.Lbl_nm2064.Location = New System.Drawing.Point(16, 4)
        Me.Lbl_nm2064.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2064.Name = "Lbl_nm2064"
        Me.Lbl_nm2064.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm2064.TabIndex = 5
        Me.Lbl_nm2064.Text = "L ="
        '
        'Pnl_kt2002
        '
        Me.Pnl_kt2002.Controls.Add(Me.Label296)
        Me.Pnl_kt2002.Controls.Add(Me.Panel108)
        Me.Pnl_kt2002.Controls.Add(Me.Label301)
        Me.Pnl_kt2002.Controls.Add(Me.Label302)
        Me.Pnl_kt2002.Controls.Add(Me.Panel109)
        Me.Pnl_kt2002.Controls.Add(Me.Panel110)
        Me.Pnl_kt2002.Controls.Add(Me.Label311)
        Me.Pnl_kt2002.Controls.Add(Me.Label312)
        Me.Pnl_kt2002.Controls.Add(Me.Panel111)
        Me.Pnl_kt2002.Controls.Add(Me.Panel112)
        Me.Pnl_kt2002.Location = New System.Drawing.Point(4, 60)
        Me.Pnl_kt2002.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_kt2002.Name = "Pnl_kt2002"
        Me.Pnl_kt2002.Size = New System.Drawing.Size(576, 192)
        Me.Pnl_kt2002.TabIndex = 19
        '
        'Label296
        '
        Me.Label296.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label296.Location = New System.Drawing.Point(0, 0)
        Me.Label296.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(273, 23)
        Me.Label296.TabIndex = 5
        Me.Label296.Text = "押し抜きせん断に関する照査"
        Me.Label296.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel108
        '
        Me.Panel108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel108.Controls.Add(Me.Lbl_gH2013)
        Me.Panel108.Controls.Add(Me.Lbl_gH2012)
        Me.Panel108.Controls.Add(Me.Lbl_gH2014)
        Me.Panel108.Controls.Add(Me.Lbl_nm2044)
        Me.Panel108.Location = New System.Drawing.Point(0, 154)
        Me.Panel108.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel108.Name = "Panel108"
        Me.Panel108.Size = New System.Drawing.Size(545, 23)
        Me.Panel108.TabIndex = 18
        '
        'Lbl_gH2013
        '
        Me.Lbl_gH2013.AutoSize = True
        Me.Lbl_gH2013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH2013.Location = New System.Drawing.Point(361, 4)
        Me.Lbl_gH2013.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH2013.Name = "Lbl_gH2013"
        Me.Lbl_gH2013.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gH2013.TabIndex = 8
        Me.Lbl_gH2013.Text = "1.000"
        '
        'Lbl_gH2012
        '
        Me.Lbl_gH2012.AutoSize = True
        Me.Lbl_gH2012.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH2012.Location = New System.Drawing.Point(269, 4)
        Me.Lbl_gH2012.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH2012.Name = "Lbl_gH2012"
        Me.Lbl_gH2012.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gH2012.TabIndex = 7
        Me.Lbl_gH2012.Text = "01.000"
        '
        'Lbl_gH2014
        '
        Me.Lbl_gH2014.AutoSize = True
        Me.Lbl_gH2014.Location = New System.Drawing.Point(331, 4)
        Me.Lbl_gH2014.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH2014.Name = "Lbl_gH2014"
        Me.Lbl_gH2014.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gH2014.TabIndex = 6
        Me.Lbl_gH2014.Text = "≦"
        '
        'Lbl_nm2044
        '
        Me.Lbl_nm2044.AutoSize = True
        Me.Lbl_nm2044.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_nm2044.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2044.Name = "Lbl_nm2044"
        Me.Lbl_nm2044.Size = New System.Drawing.Size(94, 15)
        Me.Lbl_nm2044.TabIndex = 5
        Me.Lbl_nm2044.Text = "γi・Sd・Vud ="
        '
        'Label301
        '
        Me.Label301.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label301.Location = New System.Drawing.Point(0, 44)
        Me.Label301.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(545, 23)
        Me.Label301.TabIndex = 8
        Me.Label301.Text = "軸方向力に対する照査"
        Me.Label301.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label302
        '
        Me.Label302.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label302.Location = New System.Drawing.Point(0, 132)
        Me.Label302.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(545, 23)
        Me.Label302.TabIndex = 17
        Me.Label302.Text = "水平方向の押し抜きせん断に対する照査"
        Me.Label302.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel109
        '
        Me.Panel109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel109.Controls.Add(Me.Lbl_gH2001)
        Me.Panel109.Controls.Add(Me.Lbl_gH2000)
        Me.Panel109.Controls.Add(Me.Lbl_gH2002)
        Me.Panel109.Controls.Add(Me.Lbl_nm2040)
        Me.Panel109.Location = New System.Drawing.Point(0, 22)
        Me.Panel109.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel109.Name = "Panel109"
        Me.Panel109.Size = New System.Drawing.Size(273, 23)
        Me.Panel109.TabIndex = 11
        '
        'Lbl_gH2001
        '
        Me.Lbl_gH2001.AutoSize = True
        Me.Lbl_gH2001.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH2001.Location = New System.Drawing.Point(218, 4)
        Me.Lbl_gH2001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH2001.Name = "Lbl_gH2001"
        Me.Lbl_gH2001.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gH2001.TabIndex = 8
        Me.Lbl_gH2001.Text = "1.000"
        '
        'Lbl_gH2000
        '
        Me.Lbl_gH2000.AutoSize = True
        Me.Lbl_gH2000.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH2000.Location = New System.Drawing.Point(131, 4)
        Me.Lbl_gH2000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH2000.Name = "Lbl_gH2000"
        Me.Lbl_gH2000.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gH2000.TabIndex = 7
        Me.Lbl_gH2000.Text = "01.000"
        '
        'Lbl_gH2002
        '
        Me.Lbl_gH2002.AutoSize = True
        Me.Lbl_gH2002.Location = New System.Drawing.Point(192, 4)
        Me.Lbl_gH2002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH2002.Name = "Lbl_gH2002"
        Me.Lbl_gH2002.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gH2002.TabIndex = 6
        Me.Lbl_gH2002.Text = "≦"
        '
        'Lbl_nm2040
        '
        Me.Lbl_nm2040.AutoSize = True
        Me.Lbl_nm2040.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_nm2040.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2040.Name = "Lbl_nm2040"
        Me.Lbl_nm2040.Size = New System.Drawing.Size(101, 15)
        Me.Lbl_nm2040.TabIndex = 5
        Me.Lbl_nm2040.Text = "γi・Vd・Vpcd ="
        '
        'Panel110
        '
        Me.Panel110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel110.Controls.Add(Me.Lbl_gH2010)
        Me.Panel110.Controls.Add(Me.Lbl_gH2009)
        Me.Panel110.Controls.Add(Me.Lbl_gH2011)
        Me.Panel110.Controls.Add(Me.Lbl_nm2043)
        Me.Panel110.Location = New System.Drawing.Point(0, 110)
        Me.Panel110.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel110.Name = "Panel110"
        Me.Panel110.Size = New System.Drawing.Size(545, 23)
        Me.Panel110.TabIndex = 16
        '
        'Lbl_gH2010
        '
        Me.Lbl_gH2010.AutoSize = True
        Me.Lbl_gH2010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH2010.Location = New System.Drawing.Point(361, 4)
        Me.Lbl_gH2010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH2010.Name = "Lbl_gH2010"
        Me.Lbl_gH2010.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gH2010.TabIndex = 8
        Me.Lbl_gH2010.Text = "1.000"
        '
        'Lbl_gH2009
        '
        Me.Lbl_gH2009.AutoSize = True
        Me.Lbl_gH2009.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH2009.Location = New System.Drawing.Point(269, 4)
        Me.Lbl_gH2009.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH2009.Name = "Lbl_gH2009"
        Me.Lbl_gH2009.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gH2009.TabIndex = 7
        Me.Lbl_gH2009.Text = "01.000"
        '
        'Lbl_gH2011
        '
        Me.Lbl_gH2011.AutoSize = True
        Me.Lbl_gH2011.Location = New System.Drawing.Point(331, 4)
        Me.Lbl_gH2011.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH2011.Name = "Lbl_gH2011"
        Me.Lbl_gH2011.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gH2011.TabIndex = 6
        Me.Lbl_gH2011.Text = "≦"
        '
        'Lbl_nm2043
        '
        Me.Lbl_nm2043.AutoSize = True
        Me.Lbl_nm2043.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_nm2043.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2043.Name = "Lbl_nm2043"
        Me.Lbl_nm2043.Size = New System.Drawing.Size(98, 15)
        Me.Lbl_nm2043.TabIndex = 5
        Me.Lbl_nm2043.Text = "γi・Md・Mud ="
        '
        'Label311
        '
        Me.Label311.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label311.Location = New System.Drawing.Point(272, 0)
        Me.Label311.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label311.Name = "Label311"
        Me.Label311.Size = New System.Drawing.Size(273, 23)
        Me.Label311.TabIndex = 12
        Me.Label311.Text = "引き抜きせん断に関する照査"
        Me.Label311.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label312
        '
        Me.Label312.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label312.Location = New System.Drawing.Point(0, 88)
        Me.Label312.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(545, 23)
        Me.Label312.TabIndex = 15
        Me.Label312.Text = "杭頭モーメントに対する照査"
        Me.Label312.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel111
        '
        Me.Panel111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel111.Controls.Add(Me.Lbl_gH2004)
        Me.Panel111.Controls.Add(Me.Lbl_gH2003)
        Me.Panel111.Controls.Add(Me.Lbl_gH2005)
        Me.Panel111.Controls.Add(Me.Lbl_nm2041)
        Me.Panel111.Location = New System.Drawing.Point(272, 22)
        Me.Panel111.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel111.Name = "Panel111"
        Me.Panel111.Size = New System.Drawing.Size(273, 23)
        Me.Panel111.TabIndex = 13
        '
        'Lbl_gH2004
        '
        Me.Lbl_gH2004.AutoSize = True
        Me.Lbl_gH2004.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH2004.Location = New System.Drawing.Point(218, 4)
        Me.Lbl_gH2004.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH2004.Name = "Lbl_gH2004"
        Me.Lbl_gH2004.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gH2004.TabIndex = 8
        Me.Lbl_gH2004.Text = "1.000"
        '
        'Lbl_gH2003
        '
        Me.Lbl_gH2003.AutoSize = True
        Me.Lbl_gH2003.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH2003.Location = New System.Drawing.Point(131, 4)
        Me.Lbl_gH2003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH2003.Name = "Lbl_gH2003"
        Me.Lbl_gH2003.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gH2003.TabIndex = 7
        Me.Lbl_gH2003.Text = "01.000"
        '
        'Lbl_gH2005
        '
        Me.Lbl_gH2005.AutoSize = True
        Me.Lbl_gH2005.Location = New System.Drawing.Point(192, 4)
        Me.Lbl_gH2005.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH2005.Name = "Lbl_gH2005"
        Me.Lbl_gH2005.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gH2005.TabIndex = 6
        Me.Lbl_gH2005.Text = "≦"
        '
        'Lbl_nm2041
        '
        Me.Lbl_nm2041.AutoSize = True
        Me.Lbl_nm2041.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_nm2041.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2041.Name = "Lbl_nm2041"
        Me.Lbl_nm2041.Size = New System.Drawing.Size(101, 15)
        Me.Lbl_nm2041.TabIndex = 5
        Me.Lbl_nm2041.Text = "γi・Vd・Vpcd ="
        '
        'Panel112
        '
        Me.Panel112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel112.Controls.Add(Me.Lbl_gH2007)
        Me.Panel112.Controls.Add(Me.Lbl_gH2006)
        Me.Panel112.Controls.Add(Me.Lbl_gH2008)
        Me.Panel112.Controls.Add(Me.Lbl_nm2042)
        Me.Panel112.Location = New System.Drawing.Point(0, 66)
        Me.Panel112.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel112.Name = "Panel112"
        Me.Panel112.Size = New System.Drawing.Size(545, 23)
        Me.Panel112.TabIndex = 14
        '
        'Lbl_gH2007
        '
        Me.Lbl_gH2007.AutoSize = True
        Me.Lbl_gH2007.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH2007.Location = New System.Drawing.Point(361, 4)
        Me.Lbl_gH2007.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH2007.Name = "Lbl_gH2007"
        Me.Lbl_gH2007.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gH2007.TabIndex = 8
        Me.Lbl_gH2007.Text = "1.000"
        '
        'Lbl_gH2006
        '
        Me.Lbl_gH2006.AutoSize = True
        Me.Lbl_gH2006.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH2006.Location = New System.Drawing.Point(269, 4)
        Me.Lbl_gH2006.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH2006.Name = "Lbl_gH2006"
        Me.Lbl_gH2006.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gH2006.TabIndex = 7
        Me.Lbl_gH2006.Text = "01.000"
        '
        'Lbl_gH2008
        '
        Me.Lbl_gH2008.AutoSize = True
        Me.Lbl_gH2008.Location = New System.Drawing.Point(331, 4)
        Me.Lbl_gH2008.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH2008.Name = "Lbl_gH2008"
        Me.Lbl_gH2008.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gH2008.TabIndex = 6
        Me.Lbl_gH2008.Text = "≦"
        '
        'Lbl_nm2042
        '
        Me.Lbl_nm2042.AutoSize = True
        Me.Lbl_nm2042.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_nm2042.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2042.Name = "Lbl_nm2042"
        Me.Lbl_nm2042.Size = New System.Drawing.Size(94, 15)
        Me.Lbl_nm2042.TabIndex = 5
        Me.Lbl_nm2042.Text = "γi・Pd・Pud ="
        '
        'Lbl_gm2020
        '
        Me.Lbl_gm2020.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm2020.Location = New System.Drawing.Point(168, 4)
        Me.Lbl_gm2020.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2020.Name = "Lbl_gm2020"
        Me.Lbl_gm2020.Size = New System.Drawing.Size(381, 57)
        Me.Lbl_gm2020.TabIndex = 4
        Me.Lbl_gm2020.Text = "Label28"
        Me.Lbl_gm2020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm2001
        '
        Me.Pnl_gm2001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm2001.Controls.Add(Me.Btn_gm207)
        Me.Pnl_gm2001.Controls.Add(Me.Btn_gm206)
        Me.Pnl_gm2001.Controls.Add(Me.Btn_gm205)
        Me.Pnl_gm2001.Controls.Add(Me.Btn_gm204)
        Me.Pnl_gm2001.Controls.Add(Me.Cmb_gm201)
        Me.Pnl_gm2001.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm2001.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm2001.Name = "Pnl_gm2001"
        Me.Pnl_gm2001.Size = New System.Drawing.Size(165, 57)
        Me.Pnl_gm2001.TabIndex = 0
        '
        'Btn_gm207
        '
        Me.Btn_gm207.Location = New System.Drawing.Point(122, 25)
        Me.Btn_gm207.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm207.Name = "Btn_gm207"
        Me.Btn_gm207.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm207.TabIndex = 8
        Me.Btn_gm207.Text = ">>"
        Me.Btn_gm207.UseVisualStyleBackColor = True
        '
        'Btn_gm206
        '
        Me.Btn_gm206.Location = New System.Drawing.Point(81, 25)
        Me.Btn_gm206.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm206.Name = "Btn_gm206"
        Me.Btn_gm206.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm206.TabIndex = 7
        Me.Btn_gm206.Text = ">"
        Me.Btn_gm206.UseVisualStyleBackColor = True
        '
        'Btn_gm205
        '
        Me.Btn_gm205.Location = New System.Drawing.Point(40, 25)
        Me.Btn_gm205.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm205.Name = "Btn_gm205"
        Me.Btn_gm205.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm205.TabIndex = 6
        Me.Btn_gm205.Text = "<"
        Me.Btn_gm205.UseVisualStyleBackColor = True
        '
        'Btn_gm204
        '
        Me.Btn_gm204.Location = New System.Drawing.Point(-1, 25)
        Me.Btn_gm204.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm204.Name = "Btn_gm204"
        Me.Btn_gm204.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm204.TabIndex = 5
        Me.Btn_gm204.Text = "<<"
        Me.Btn_gm204.UseVisualStyleBackColor = True
        '
        'Cmb_gm201
        '
        Me.Cmb_gm201.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm201.FormattingEnabled = True
        Me.Cmb_gm201.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm201.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm201.Name = "Cmb_gm201"
        Me.Cmb_gm201.Size = New System.Drawing.Size(164, 23)
        Me.Cmb_gm201.TabIndex = 1
        '
        'Tab_P032
        '
        Me.Tab_P032.Controls.Add(Me.Panel97)
        Me.Tab_P032.Controls.Add(Me.Panel121)
        Me.Tab_P032.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P032.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P032.Name = "Tab_P032"
        Me.Tab_P032.Size = New System.Drawing.Size(797, 314)
        Me.Tab_P032.TabIndex = 2
        Me.Tab_P032.Text = "根入れ長"
        Me.Tab_P032.UseVisualStyleBackColor = True
        '
        'Panel97
        '
        Me.Panel97.Controls.Add(Me.Lbl_gmKnt2002)
        Me.Panel97.Location = New System.Drawing.Point(122, 275)
        Me.Panel97.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel97.Name = "Panel97"
        Me.Panel97.Size = New System.Drawing.Size(272, 29)
        Me.Panel97.TabIndex = 8
        Me.Panel97.Visible = False
        '
        'Lbl_gmKnt2002
        '
        Me.Lbl_gmKnt2002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt2002.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_gmKnt2002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gmKnt2002.Name = "Lbl_gmKnt2002"
        Me.Lbl_gmKnt2002.Size = New System.Drawing.Size(62, 20)
        Me.Lbl_gmKnt2002.TabIndex = 6
        Me.Lbl_gmKnt2002.Text = "14/14"
        Me.Lbl_gmKnt2002.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel121
        '
        Me.Panel121.Controls.Add(Me.Panel122)
        Me.Panel121.Controls.Add(Me.Lbl_gm2021)
        Me.Panel121.Controls.Add(Me.Pnl_gm2002)
        Me.Panel121.Location = New System.Drawing.Point(122, 8)
        Me.Panel121.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel121.Name = "Panel121"
        Me.Panel121.Size = New System.Drawing.Size(553, 249)
        Me.Panel121.TabIndex = 5
        '
        'Panel122
        '
        Me.Panel122.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel122.Controls.Add(Me.Pnl_gm2011)
        Me.Panel122.Controls.Add(Me.Pnl_gm2010)
        Me.Panel122.Location = New System.Drawing.Point(4, 60)
        Me.Panel122.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel122.Name = "Panel122"
        Me.Panel122.Size = New System.Drawing.Size(545, 181)
        Me.Panel122.TabIndex = 10
        '
        'Pnl_gm2011
        '
        Me.Pnl_gm2011.Controls.Add(Me.Panel172)
        Me.Pnl_gm2011.Controls.Add(Me.Panel176)
        Me.Pnl_gm2011.Controls.Add(Me.Label18)
        Me.Pnl_gm2011.Location = New System.Drawing.Point(60, 95)
        Me.Pnl_gm2011.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm2011.Name = "Pnl_gm2011"
        Me.Pnl_gm2011.Size = New System.Drawing.Size(415, 52)
        Me.Pnl_gm2011.TabIndex = 15
        '
        'Panel172
        '
        Me.Panel172.Controls.Add(Me.Lbl_gm2064)
        Me.Panel172.Controls.Add(Me.Lbl_nm2048)
        Me.Panel172.Controls.Add(Me.Lbl_gm2063)
        Me.Panel172.Controls.Add(Me.Lbl_gm2065)
        Me.Panel172.Location = New System.Drawing.Point(107, 4)
        Me.Panel172.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel172.Name = "Panel172"
        Me.Panel172.Size = New System.Drawing.Size(285, 22)
        Me.Panel172.TabIndex = 14
        '
        'Lbl_gm2064
        '
        Me.Lbl_gm2064.AutoSize = True
        Me.Lbl_gm2064.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2064.Location = New System.Drawing.Point(181, 4)
        Me.Lbl_gm2064.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2064.Name = "Lbl_gm2064"
        Me.Lbl_gm2064.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm2064.TabIndex = 7
        Me.Lbl_gm2064.Text = "***.***"
        '
        'Lbl_nm2048
        '
        Me.Lbl_nm2048.AutoSize = True
        Me.Lbl_nm2048.Location = New System.Drawing.Point(247, 4)
        Me.Lbl_nm2048.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2048.Name = "Lbl_nm2048"
        Me.Lbl_nm2048.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm2048.TabIndex = 9
        Me.Lbl_nm2048.Text = "(m)"
        '
        'Lbl_gm2063
        '
        Me.Lbl_gm2063.AutoSize = True
        Me.Lbl_gm2063.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2063.Location = New System.Drawing.Point(71, 4)
        Me.Lbl_gm2063.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2063.Name = "Lbl_gm2063"
        Me.Lbl_gm2063.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm2063.TabIndex = 5
        Me.Lbl_gm2063.Text = "***.***"
        '
        'Lbl_gm2065
        '
        Me.Lbl_gm2065.AutoSize = True
        Me.Lbl_gm2065.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_gm2065.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2065.Name = "Lbl_gm2065"
        Me.Lbl_gm2065.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm2065.TabIndex = 6
        Me.Lbl_gm2065.Text = "≦"
        '
        'Panel176
        '
        Me.Panel176.Controls.Add(Me.Lbl_gm2067)
        Me.Panel176.Controls.Add(Me.Lbl_gm2066)
        Me.Panel176.Controls.Add(Me.Lbl_nm2047)
        Me.Panel176.Controls.Add(Me.Lbl_gm2068)
        Me.Panel176.Location = New System.Drawing.Point(107, 26)
        Me.Panel176.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel176.Name = "Panel176"
        Me.Panel176.Size = New System.Drawing.Size(285, 22)
        Me.Panel176.TabIndex = 15
        '
        'Lbl_gm2067
        '
        Me.Lbl_gm2067.AutoSize = True
        Me.Lbl_gm2067.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2067.Location = New System.Drawing.Point(181, 4)
        Me.Lbl_gm2067.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2067.Name = "Lbl_gm2067"
        Me.Lbl_gm2067.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm2067.TabIndex = 7
        Me.Lbl_gm2067.Text = "***.***"
        '
        'Lbl_gm2066
        '
        Me.Lbl_gm2066.AutoSize = True
        Me.Lbl_gm2066.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2066.Location = New System.Drawing.Point(71, 4)
        Me.Lbl_gm2066.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2066.Name = "Lbl_gm2066"
        Me.Lbl_gm2066.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm2066.TabIndex = 5
        Me.Lbl_gm2066.Text = "***.***"
        '
        'Lbl_nm2047
        '
        Me.Lbl_nm2047.AutoSize = True
        Me.Lbl_nm2047.Location = New System.Drawing.Point(0, 4)
        Me.Lbl_nm2047.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2047.Name = "Lbl_nm2047"
        Me.Lbl_nm2047.Size = New System.Drawing.Size(43, 15)
        Me.Lbl_nm2047.TabIndex = 8
        Me.Lbl_nm2047.Text = "  L = "
        '
        'Lbl_gm2068
        '
        Me.Lbl_gm2068.AutoSize = True
        Me.Lbl_gm2068.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_gm2068.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2068.Name = "Lbl_gm2068"
        Me.Lbl_gm2068.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm2068.TabIndex = 6
        Me.Lbl_gm2068.Text = "≦"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(19, 18)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(67, 15)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "継手位置"
        '
        'Pnl_gm2010
        '
        Me.Pnl_gm2010.Controls.Add(Me.Label22)
        Me.Pnl_gm2010.Controls.Add(Me.Panel123)
        Me.Pnl_gm2010.Controls.Add(Me.Panel128)
        Me.Pnl_gm2010.Location = New System.Drawing.Point(60, 35)
        Me.Pnl_gm2010.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm2010.Name = "Pnl_gm2010"
        Me.Pnl_gm2010.Size = New System.Drawing.Size(415, 52)
        Me.Pnl_gm2010.TabIndex = 14
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(19, 18)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(65, 15)
        Me.Label22.TabIndex = 12
        Me.Label22.Text = "根入れ長"
        '
        'Panel123
        '
        Me.Panel123.Controls.Add(Me.Lbl_gm2023)
        Me.Panel123.Controls.Add(Me.Lbl_nm2046)
        Me.Panel123.Controls.Add(Me.Lbl_gm2022)
        Me.Panel123.Controls.Add(Me.Lbl_gm2024)
        Me.Panel123.Location = New System.Drawing.Point(107, 4)
        Me.Panel123.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel123.Name = "Panel123"
        Me.Panel123.Size = New System.Drawing.Size(285, 22)
        Me.Panel123.TabIndex = 10
        '
        'Lbl_gm2023
        '
        Me.Lbl_gm2023.AutoSize = True
        Me.Lbl_gm2023.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2023.Location = New System.Drawing.Point(181, 4)
        Me.Lbl_gm2023.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2023.Name = "Lbl_gm2023"
        Me.Lbl_gm2023.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm2023.TabIndex = 7
        Me.Lbl_gm2023.Text = "***.***"
        '
        'Lbl_nm2046
        '
        Me.Lbl_nm2046.AutoSize = True
        Me.Lbl_nm2046.Location = New System.Drawing.Point(247, 4)
        Me.Lbl_nm2046.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2046.Name = "Lbl_nm2046"
        Me.Lbl_nm2046.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm2046.TabIndex = 9
        Me.Lbl_nm2046.Text = "(m)"
        '
        'Lbl_gm2022
        '
        Me.Lbl_gm2022.AutoSize = True
        Me.Lbl_gm2022.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2022.Location = New System.Drawing.Point(71, 4)
        Me.Lbl_gm2022.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2022.Name = "Lbl_gm2022"
        Me.Lbl_gm2022.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm2022.TabIndex = 5
        Me.Lbl_gm2022.Text = "***.***"
        '
        'Lbl_gm2024
        '
        Me.Lbl_gm2024.AutoSize = True
        Me.Lbl_gm2024.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_gm2024.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2024.Name = "Lbl_gm2024"
        Me.Lbl_gm2024.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm2024.TabIndex = 6
        Me.Lbl_gm2024.Text = "≦"
        '
        'Panel128
        '
        Me.Panel128.Controls.Add(Me.Lbl_gm2061)
        Me.Panel128.Controls.Add(Me.Lbl_gm2060)
        Me.Panel128.Controls.Add(Me.Lbl_nm2045)
        Me.Panel128.Controls.Add(Me.Lbl_gm2062)
        Me.Panel128.Location = New System.Drawing.Point(107, 26)
        Me.Panel128.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel128.Name = "Panel128"
        Me.Panel128.Size = New System.Drawing.Size(285, 22)
        Me.Panel128.TabIndex = 12
        '
        'Lbl_gm2061
        '
        Me.Lbl_gm2061.AutoSize = True
        Me.Lbl_gm2061.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2061.Location = New System.Drawing.Point(181, 4)
        Me.Lbl_gm2061.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2061.Name = "Lbl_gm2061"
        Me.Lbl_gm2061.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm2061.TabIndex = 7
        Me.Lbl_gm2061.Text = "***.***"
        '
        'Lbl_gm2060
        '
        Me.Lbl_gm2060.AutoSize = True
        Me.Lbl_gm2060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm2060.Location = New System.Drawing.Point(71, 4)
        Me.Lbl_gm2060.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2060.Name = "Lbl_gm2060"
        Me.Lbl_gm2060.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm2060.TabIndex = 5
        Me.Lbl_gm2060.Text = "***.***"
        '
        'Lbl_nm2045
        '
        Me.Lbl_nm2045.AutoSize = True
        Me.Lbl_nm2045.Location = New System.Drawing.Point(0, 4)
        Me.Lbl_nm2045.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm2045.Name = "Lbl_nm2045"
        Me.Lbl_nm2045.Size = New System.Drawing.Size(43, 15)
        Me.Lbl_nm2045.TabIndex = 8
        Me.Lbl_nm2045.Text = "  L = "
        '
        'Lbl_gm2062
        '
        Me.Lbl_gm2062.AutoSize = True
        Me.Lbl_gm2062.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_gm2062.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2062.Name = "Lbl_gm2062"
        Me.Lbl_gm2062.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm2062.TabIndex = 6
        Me.Lbl_gm2062.Text = "≦"
        '
        'Lbl_gm2021
        '
        Me.Lbl_gm2021.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm2021.Location = New System.Drawing.Point(168, 4)
        Me.Lbl_gm2021.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm2021.Name = "Lbl_gm2021"
        Me.Lbl_gm2021.Size = New System.Drawing.Size(381, 57)
        Me.Lbl_gm2021.TabIndex = 4
        Me.Lbl_gm2021.Text = "Label43"
        Me.Lbl_gm2021.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm2002
        '
        Me.Pnl_gm2002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm2002.Controls.Add(Me.Btn_gm211)
        Me.Pnl_gm2002.Controls.Add(Me.Btn_gm210)
        Me.Pnl_gm2002.Controls.Add(Me.Btn_gm209)
        Me.Pnl_gm2002.Controls.Add(Me.Btn_gm208)
        Me.Pnl_gm2002.Controls.Add(Me.Cmb_gm202)
        Me.Pnl_gm2002.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm2002.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm2002.Name = "Pnl_gm2002"
        Me.Pnl_gm2002.Size = New System.Drawing.Size(165, 57)
        Me.Pnl_gm2002.TabIndex = 0
    End Sub
End Class
