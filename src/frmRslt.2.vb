Option Strict Off
Option Explicit On

Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.Btn_gm026)
        Me.Panel29.Controls.Add(Me.Btn_gm025)
        Me.Panel29.Controls.Add(Me.Btn_gm024)
        Me.Panel29.Controls.Add(Me.Lbl_gmKnt0001)
        Me.Panel29.Location = New System.Drawing.Point(122, 275)
        Me.Panel29.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(272, 30)
        Me.Panel29.TabIndex = 6
        '
        'Btn_gm027
        '
        Me.Btn_gm027.Location = New System.Drawing.Point(191, -1)
        Me.Btn_gm027.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm027.Name = "Btn_gm027"
        Me.Btn_gm027.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm027.TabIndex = 12
        Me.Btn_gm027.Text = ">>"
        Me.Btn_gm027.UseVisualStyleBackColor = True
        '
        'Btn_gm026
        '
        Me.Btn_gm026.Location = New System.Drawing.Point(150, -1)
        Me.Btn_gm026.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm026.Name = "Btn_gm026"
        Me.Btn_gm026.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm026.TabIndex = 11
        Me.Btn_gm026.Text = ">"
        Me.Btn_gm026.UseVisualStyleBackColor = True
        '
        'Btn_gm025
        '
        Me.Btn_gm025.Location = New System.Drawing.Point(109, -1)
        Me.Btn_gm025.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm025.Name = "Btn_gm025"
        Me.Btn_gm025.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm025.TabIndex = 10
        Me.Btn_gm025.Text = "<"
        Me.Btn_gm025.UseVisualStyleBackColor = True
        '
        'Btn_gm024
        '
        Me.Btn_gm024.Location = New System.Drawing.Point(68, -1)
        Me.Btn_gm024.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm024.Name = "Btn_gm024"
        Me.Btn_gm024.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm024.TabIndex = 9
        Me.Btn_gm024.Text = "<<"
        Me.Btn_gm024.UseVisualStyleBackColor = True
        '
        'Lbl_gmKnt0001
        '
        Me.Lbl_gmKnt0001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt0001.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_gmKnt0001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gmKnt0001.Name = "Lbl_gmKnt0001"
        Me.Lbl_gmKnt0001.Size = New System.Drawing.Size(62, 20)
        Me.Lbl_gmKnt0001.TabIndex = 6
        Me.Lbl_gmKnt0001.Text = "14/14"
        Me.Lbl_gmKnt0001.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Pnl_kt0002)
        Me.Panel6.Controls.Add(Me.Pnl_kt0001)
        Me.Panel6.Controls.Add(Me.Pnl_kt0000)
        Me.Panel6.Controls.Add(Me.Lbl_gm0020)
        Me.Panel6.Controls.Add(Me.Pnl_gm0001)
        Me.Panel6.Location = New System.Drawing.Point(122, 8)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(651, 265)
        Me.Panel6.TabIndex = 5
        '
        'Pnl_kt0002
        '
        Me.Pnl_kt0002.Controls.Add(Me.Label27)
        Me.Pnl_kt0002.Controls.Add(Me.Panel27)
        Me.Pnl_kt0002.Controls.Add(Me.Label24)
        Me.Pnl_kt0002.Controls.Add(Me.Label86)
        Me.Pnl_kt0002.Controls.Add(Me.Panel7)
        Me.Pnl_kt0002.Controls.Add(Me.Panel26)
        Me.Pnl_kt0002.Controls.Add(Me.Label29)
        Me.Pnl_kt0002.Controls.Add(Me.Label81)
        Me.Pnl_kt0002.Controls.Add(Me.Panel10)
        Me.Pnl_kt0002.Controls.Add(Me.Panel8)
        Me.Pnl_kt0002.Location = New System.Drawing.Point(4, 60)
        Me.Pnl_kt0002.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_kt0002.Name = "Pnl_kt0002"
        Me.Pnl_kt0002.Size = New System.Drawing.Size(576, 192)
        Me.Pnl_kt0002.TabIndex = 19
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Location = New System.Drawing.Point(0, 0)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(273, 23)
        Me.Label27.TabIndex = 5
        Me.Label27.Text = "押し抜きせん断に関する照査"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel27
        '
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.Lbl_gH0013)
        Me.Panel27.Controls.Add(Me.Lbl_gH0012)
        Me.Panel27.Controls.Add(Me.Lbl_gH0014)
        Me.Panel27.Controls.Add(Me.Lbl_nm0044)
        Me.Panel27.Location = New System.Drawing.Point(0, 154)
        Me.Panel27.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(545, 23)
        Me.Panel27.TabIndex = 18
        '
        'Lbl_gH0013
        '
        Me.Lbl_gH0013.AutoSize = True
        Me.Lbl_gH0013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH0013.Location = New System.Drawing.Point(361, 4)
        Me.Lbl_gH0013.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0013.Name = "Lbl_gH0013"
        Me.Lbl_gH0013.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gH0013.TabIndex = 8
        Me.Lbl_gH0013.Text = "1.000"
        '
        'Lbl_gH0012
        '
        Me.Lbl_gH0012.AutoSize = True
        Me.Lbl_gH0012.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH0012.Location = New System.Drawing.Point(269, 4)
        Me.Lbl_gH0012.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0012.Name = "Lbl_gH0012"
        Me.Lbl_gH0012.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gH0012.TabIndex = 7
        Me.Lbl_gH0012.Text = "01.000"
        '
        'Lbl_gH0014
        '
        Me.Lbl_gH0014.AutoSize = True
        Me.Lbl_gH0014.Location = New System.Drawing.Point(331, 4)
        Me.Lbl_gH0014.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0014.Name = "Lbl_gH0014"
        Me.Lbl_gH0014.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gH0014.TabIndex = 6
        Me.Lbl_gH0014.Text = "≦"
        '
        'Lbl_nm0044
        '
        Me.Lbl_nm0044.AutoSize = True
        Me.Lbl_nm0044.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_nm0044.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0044.Name = "Lbl_nm0044"
        Me.Lbl_nm0044.Size = New System.Drawing.Size(94, 15)
        Me.Lbl_nm0044.TabIndex = 5
        Me.Lbl_nm0044.Text = "γi・Sd・Vud ="
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Location = New System.Drawing.Point(0, 44)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(545, 23)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "軸方向力に対する照査"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label86
        '
        Me.Label86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label86.Location = New System.Drawing.Point(0, 132)
        Me.Label86.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(545, 23)
        Me.Label86.TabIndex = 17
        Me.Label86.Text = "水平方向の押し抜きせん断に対する照査"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Lbl_gH0001)
        Me.Panel7.Controls.Add(Me.Lbl_gH0000)
        Me.Panel7.Controls.Add(Me.Lbl_gH0002)
        Me.Panel7.Controls.Add(Me.Lbl_nm0040)
        Me.Panel7.Location = New System.Drawing.Point(0, 22)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(273, 23)
        Me.Panel7.TabIndex = 11
        '
        'Lbl_gH0001
        '
        Me.Lbl_gH0001.AutoSize = True
        Me.Lbl_gH0001.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH0001.Location = New System.Drawing.Point(218, 4)
        Me.Lbl_gH0001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0001.Name = "Lbl_gH0001"
        Me.Lbl_gH0001.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gH0001.TabIndex = 8
        Me.Lbl_gH0001.Text = "1.000"
        '
        'Lbl_gH0000
        '
        Me.Lbl_gH0000.AutoSize = True
        Me.Lbl_gH0000.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH0000.Location = New System.Drawing.Point(131, 4)
        Me.Lbl_gH0000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0000.Name = "Lbl_gH0000"
        Me.Lbl_gH0000.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gH0000.TabIndex = 7
        Me.Lbl_gH0000.Text = "01.000"
        '
        'Lbl_gH0002
        '
        Me.Lbl_gH0002.AutoSize = True
        Me.Lbl_gH0002.Location = New System.Drawing.Point(192, 4)
        Me.Lbl_gH0002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0002.Name = "Lbl_gH0002"
        Me.Lbl_gH0002.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gH0002.TabIndex = 6
        Me.Lbl_gH0002.Text = "≦"
        '
        'Lbl_nm0040
        '
        Me.Lbl_nm0040.AutoSize = True
        Me.Lbl_nm0040.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_nm0040.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0040.Name = "Lbl_nm0040"
        Me.Lbl_nm0040.Size = New System.Drawing.Size(101, 15)
        Me.Lbl_nm0040.TabIndex = 5
        Me.Lbl_nm0040.Text = "γi・Vd・Vpcd ="
        '
        'Panel26
        '
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.Lbl_gH0010)
        Me.Panel26.Controls.Add(Me.Lbl_gH0009)
        Me.Panel26.Controls.Add(Me.Lbl_gH0011)
        Me.Panel26.Controls.Add(Me.Lbl_nm0043)
        Me.Panel26.Location = New System.Drawing.Point(0, 110)
        Me.Panel26.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(545, 23)
        Me.Panel26.TabIndex = 16
        '
        'Lbl_gH0010
        '
        Me.Lbl_gH0010.AutoSize = True
        Me.Lbl_gH0010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH0010.Location = New System.Drawing.Point(361, 4)
        Me.Lbl_gH0010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0010.Name = "Lbl_gH0010"
        Me.Lbl_gH0010.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gH0010.TabIndex = 8
        Me.Lbl_gH0010.Text = "1.000"
        '
        'Lbl_gH0009
        '
        Me.Lbl_gH0009.AutoSize = True
        Me.Lbl_gH0009.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH0009.Location = New System.Drawing.Point(269, 4)
        Me.Lbl_gH0009.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0009.Name = "Lbl_gH0009"
        Me.Lbl_gH0009.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gH0009.TabIndex = 7
        Me.Lbl_gH0009.Text = "01.000"
        '
        'Lbl_gH0011
        '
        Me.Lbl_gH0011.AutoSize = True
        Me.Lbl_gH0011.Location = New System.Drawing.Point(331, 4)
        Me.Lbl_gH0011.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0011.Name = "Lbl_gH0011"
        Me.Lbl_gH0011.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gH0011.TabIndex = 6
        Me.Lbl_gH0011.Text = "≦"
        '
        'Lbl_nm0043
        '
        Me.Lbl_nm0043.AutoSize = True
        Me.Lbl_nm0043.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_nm0043.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0043.Name = "Lbl_nm0043"
        Me.Lbl_nm0043.Size = New System.Drawing.Size(98, 15)
        Me.Lbl_nm0043.TabIndex = 5
        Me.Lbl_nm0043.Text = "γi・Md・Mud ="
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Location = New System.Drawing.Point(272, 0)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(273, 23)
        Me.Label29.TabIndex = 12
        Me.Label29.Text = "引き抜きせん断に関する照査"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label81
        '
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label81.Location = New System.Drawing.Point(0, 88)
        Me.Label81.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(545, 23)
        Me.Label81.TabIndex = 15
        Me.Label81.Text = "杭頭モーメントに対する照査"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Lbl_gH0004)
        Me.Panel10.Controls.Add(Me.Lbl_gH0003)
        Me.Panel10.Controls.Add(Me.Lbl_gH0005)
        Me.Panel10.Controls.Add(Me.Lbl_nm0041)
        Me.Panel10.Location = New System.Drawing.Point(272, 22)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(273, 23)
        Me.Panel10.TabIndex = 13
        '
        'Lbl_gH0004
        '
        Me.Lbl_gH0004.AutoSize = True
        Me.Lbl_gH0004.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH0004.Location = New System.Drawing.Point(218, 4)
        Me.Lbl_gH0004.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0004.Name = "Lbl_gH0004"
        Me.Lbl_gH0004.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gH0004.TabIndex = 8
        Me.Lbl_gH0004.Text = "1.000"
        '
        'Lbl_gH0003
        '
        Me.Lbl_gH0003.AutoSize = True
        Me.Lbl_gH0003.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH0003.Location = New System.Drawing.Point(131, 4)
        Me.Lbl_gH0003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0003.Name = "Lbl_gH0003"
        Me.Lbl_gH0003.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gH0003.TabIndex = 7
        Me.Lbl_gH0003.Text = "01.000"
        '
        'Lbl_gH0005
        '
        Me.Lbl_gH0005.AutoSize = True
        Me.Lbl_gH0005.Location = New System.Drawing.Point(192, 4)
        Me.Lbl_gH0005.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0005.Name = "Lbl_gH0005"
        Me.Lbl_gH0005.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gH0005.TabIndex = 6
        Me.Lbl_gH0005.Text = "≦"
        '
        'Lbl_nm0041
        '
        Me.Lbl_nm0041.AutoSize = True
        Me.Lbl_nm0041.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_nm0041.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0041.Name = "Lbl_nm0041"
        Me.Lbl_nm0041.Size = New System.Drawing.Size(101, 15)
        Me.Lbl_nm0041.TabIndex = 5
        Me.Lbl_nm0041.Text = "γi・Vd・Vpcd ="
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Lbl_gH0007)
        Me.Panel8.Controls.Add(Me.Lbl_gH0006)
        Me.Panel8.Controls.Add(Me.Lbl_gH0008)
        Me.Panel8.Controls.Add(Me.Lbl_nm0042)
        Me.Panel8.Location = New System.Drawing.Point(0, 66)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(545, 23)
        Me.Panel8.TabIndex = 14
        '
        'Lbl_gH0007
        '
        Me.Lbl_gH0007.AutoSize = True
        Me.Lbl_gH0007.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH0007.Location = New System.Drawing.Point(361, 4)
        Me.Lbl_gH0007.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0007.Name = "Lbl_gH0007"
        Me.Lbl_gH0007.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gH0007.TabIndex = 8
        Me.Lbl_gH0007.Text = "1.000"
        '
        'Lbl_gH0006
        '
        Me.Lbl_gH0006.AutoSize = True
        Me.Lbl_gH0006.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH0006.Location = New System.Drawing.Point(269, 4)
        Me.Lbl_gH0006.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0006.Name = "Lbl_gH0006"
        Me.Lbl_gH0006.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gH0006.TabIndex = 7
        Me.Lbl_gH0006.Text = "01.000"
        '
        'Lbl_gH0008
        '
        Me.Lbl_gH0008.AutoSize = True
        Me.Lbl_gH0008.Location = New System.Drawing.Point(331, 4)
        Me.Lbl_gH0008.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0008.Name = "Lbl_gH0008"
        Me.Lbl_gH0008.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gH0008.TabIndex = 6
        Me.Lbl_gH0008.Text = "≦"
        '
        'Lbl_nm0042
        '
        Me.Lbl_nm0042.AutoSize = True
        Me.Lbl_nm0042.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_nm0042.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0042.Name = "Lbl_nm0042"
        Me.Lbl_nm0042.Size = New System.Drawing.Size(94, 15)
        Me.Lbl_nm0042.TabIndex = 5
        Me.Lbl_nm0042.Text = "γi・Pd・Pud ="
        '
        'Pnl_kt0001
        '
        Me.Pnl_kt0001.Controls.Add(Me.Panel134)
        Me.Pnl_kt0001.Controls.Add(Me.Panel39)
        Me.Pnl_kt0001.Controls.Add(Me.Label1)
        Me.Pnl_kt0001.Controls.Add(Me.Label10)
        Me.Pnl_kt0001.Controls.Add(Me.Label11)
        Me.Pnl_kt0001.Controls.Add(Me.Panel35)
        Me.Pnl_kt0001.Controls.Add(Me.Panel36)
        Me.Pnl_kt0001.Controls.Add(Me.Label107)
        Me.Pnl_kt0001.Controls.Add(Me.Label108)
        Me.Pnl_kt0001.Controls.Add(Me.Panel37)
        Me.Pnl_kt0001.Controls.Add(Me.Panel38)
        Me.Pnl_kt0001.Location = New System.Drawing.Point(575, 16)
        Me.Pnl_kt0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_kt0001.Name = "Pnl_kt0001"
        Me.Pnl_kt0001.Size = New System.Drawing.Size(576, 192)
        Me.Pnl_kt0001.TabIndex = 20
        '
        'Panel134
        '
        Me.Panel134.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel134.Controls.Add(Me.Lbl_nm0029)
        Me.Panel134.Controls.Add(Me.Lbl_nm0028)
        Me.Panel134.Controls.Add(Me.Lbl_nm0027)
        Me.Panel134.Controls.Add(Me.Lbl_gk0013)
        Me.Panel134.Controls.Add(Me.Lbl_gk0012)
        Me.Panel134.Controls.Add(Me.Lbl_gk0014)
        Me.Panel134.Controls.Add(Me.Lbl_nm0026)
        Me.Panel134.Location = New System.Drawing.Point(0, 126)
        Me.Panel134.Name = "Panel134"
        Me.Panel134.Size = New System.Drawing.Size(273, 53)
        Me.Panel134.TabIndex = 22
        '
        'Lbl_nm0029
        '
        Me.Lbl_nm0029.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm0029.Location = New System.Drawing.Point(233, 26)
        Me.Lbl_nm0029.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0029.Name = "Lbl_nm0029"
        Me.Lbl_nm0029.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm0029.TabIndex = 16
        Me.Lbl_nm0029.Text = "2"
        '
        'Lbl_nm0028
        '
        Me.Lbl_nm0028.AutoSize = True
        Me.Lbl_nm0028.Location = New System.Drawing.Point(192, 30)
        Me.Lbl_nm0028.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0028.Name = "Lbl_nm0028"
        Me.Lbl_nm0028.Size = New System.Drawing.Size(58, 15)
        Me.Lbl_nm0028.TabIndex = 15
        Me.Lbl_nm0028.Text = "(kN/m )"
        '
        'Lbl_nm0027
        '
        Me.Lbl_nm0027.AutoSize = True
        Me.Lbl_nm0027.Location = New System.Drawing.Point(17, 31)
        Me.Lbl_nm0027.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0027.Name = "Lbl_nm0027"
        Me.Lbl_nm0027.Size = New System.Drawing.Size(77, 15)
        Me.Lbl_nm0027.TabIndex = 14
        Me.Lbl_nm0027.Text = "fpcd/γb ="
        '
        'Lbl_gk0013
        '
        Me.Lbl_gk0013.AutoSize = True
        Me.Lbl_gk0013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk0013.Location = New System.Drawing.Point(107, 31)
        Me.Lbl_gk0013.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0013.Name = "Lbl_gk0013"
        Me.Lbl_gk0013.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_gk0013.TabIndex = 13
        Me.Lbl_gk0013.Text = "****.***"
        '
        'Lbl_gk0012
        '
        Me.Lbl_gk0012.AutoSize = True
        Me.Lbl_gk0012.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk0012.Location = New System.Drawing.Point(77, 10)
        Me.Lbl_gk0012.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0012.Name = "Lbl_gk0012"
        Me.Lbl_gk0012.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gk0012.TabIndex = 12
        Me.Lbl_gk0012.Text = "01.000"
        '
        'Lbl_gk0014
        '
        Me.Lbl_gk0014.AutoSize = True
        Me.Lbl_gk0014.Location = New System.Drawing.Point(139, 11)
        Me.Lbl_gk0014.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0014.Name = "Lbl_gk0014"
        Me.Lbl_gk0014.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gk0014.TabIndex = 11
        Me.Lbl_gk0014.Text = "≦"
        '
        'Lbl_nm0026
        '
        Me.Lbl_nm0026.AutoSize = True
        Me.Lbl_nm0026.Location = New System.Drawing.Point(17, 10)
        Me.Lbl_nm0026.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0026.Name = "Lbl_nm0026"
        Me.Lbl_nm0026.Size = New System.Drawing.Size(51, 15)
        Me.Lbl_nm0026.TabIndex = 10
        Me.Lbl_nm0026.Text = "τh+ ="
        '
        'Panel39
        '
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel39.Controls.Add(Me.Lbl_nm0033)
        Me.Panel39.Controls.Add(Me.Lbl_nm0031)
        Me.Panel39.Controls.Add(Me.Lbl_gk0016)
        Me.Panel39.Controls.Add(Me.Lbl_gk0015)
        Me.Panel39.Controls.Add(Me.Lbl_gk0017)
        Me.Panel39.Controls.Add(Me.Lbl_nm0030)
        Me.Panel39.Controls.Add(Me.Lbl_nm0032)
        Me.Panel39.Location = New System.Drawing.Point(272, 126)
        Me.Panel39.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(273, 53)
        Me.Panel39.TabIndex = 19
        '
        'Lbl_nm0033
        '
        Me.Lbl_nm0033.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm0033.Location = New System.Drawing.Point(233, 26)
        Me.Lbl_nm0033.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0033.Name = "Lbl_nm0033"
        Me.Lbl_nm0033.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm0033.TabIndex = 10
        Me.Lbl_nm0033.Text = "2"
        '
        'Lbl_nm0031
        '
        Me.Lbl_nm0031.AutoSize = True
        Me.Lbl_nm0031.Location = New System.Drawing.Point(17, 31)
        Me.Lbl_nm0031.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0031.Name = "Lbl_nm0031"
        Me.Lbl_nm0031.Size = New System.Drawing.Size(77, 15)
        Me.Lbl_nm0031.TabIndex = 9
        Me.Lbl_nm0031.Text = "fpcd/γb ="
        '
        'Lbl_gk0016
        '
        Me.Lbl_gk0016.AutoSize = True
        Me.Lbl_gk0016.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk0016.Location = New System.Drawing.Point(107, 31)
        Me.Lbl_gk0016.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0016.Name = "Lbl_gk0016"
        Me.Lbl_gk0016.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_gk0016.TabIndex = 8
        Me.Lbl_gk0016.Text = "****.***"
        '
        'Lbl_gk0015
        '
        Me.Lbl_gk0015.AutoSize = True
        Me.Lbl_gk0015.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk0015.Location = New System.Drawing.Point(77, 10)
        Me.Lbl_gk0015.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0015.Name = "Lbl_gk0015"
        Me.Lbl_gk0015.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gk0015.TabIndex = 7
        Me.Lbl_gk0015.Text = "01.000"
        '
        'Lbl_gk0017
        '
        Me.Lbl_gk0017.AutoSize = True
        Me.Lbl_gk0017.Location = New System.Drawing.Point(139, 11)
        Me.Lbl_gk0017.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0017.Name = "Lbl_gk0017"
        Me.Lbl_gk0017.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gk0017.TabIndex = 6
        Me.Lbl_gk0017.Text = "≦"
        '
        'Lbl_nm0030
        '
        Me.Lbl_nm0030.AutoSize = True
        Me.Lbl_nm0030.Location = New System.Drawing.Point(17, 10)
        Me.Lbl_nm0030.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0030.Name = "Lbl_nm0030"
        Me.Lbl_nm0030.Size = New System.Drawing.Size(51, 15)
        Me.Lbl_nm0030.TabIndex = 5
        Me.Lbl_nm0030.Text = "τh- ="
        '
        'Lbl_nm0032
        '
        Me.Lbl_nm0032.AutoSize = True
        Me.Lbl_nm0032.Location = New System.Drawing.Point(192, 30)
        Me.Lbl_nm0032.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0032.Name = "Lbl_nm0032"
        Me.Lbl_nm0032.Size = New System.Drawing.Size(58, 15)
        Me.Lbl_nm0032.TabIndex = 16
        Me.Lbl_nm0032.Text = "(kN/m )"
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(273, 23)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "押し抜きせん断に関する照査"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(0, 52)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(273, 23)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "軸方向力に対する照査"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(0, 104)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(545, 23)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "水平方向の押し抜きせん断に対する照査"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel35
        '
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel35.Controls.Add(Me.Lbl_gk0001)
        Me.Panel35.Controls.Add(Me.Lbl_gk0000)
        Me.Panel35.Controls.Add(Me.Lbl_gk0002)
        Me.Panel35.Controls.Add(Me.Lbl_nm0020)
        Me.Panel35.Location = New System.Drawing.Point(0, 22)
        Me.Panel35.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(273, 31)
        Me.Panel35.TabIndex = 11
        '
        'Lbl_gk0001
        '
        Me.Lbl_gk0001.AutoSize = True
        Me.Lbl_gk0001.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk0001.Location = New System.Drawing.Point(218, 9)
        Me.Lbl_gk0001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0001.Name = "Lbl_gk0001"
        Me.Lbl_gk0001.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gk0001.TabIndex = 8
        Me.Lbl_gk0001.Text = "1.000"
        '
        'Lbl_gk0000
        '
        Me.Lbl_gk0000.AutoSize = True
        Me.Lbl_gk0000.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk0000.Location = New System.Drawing.Point(131, 9)
        Me.Lbl_gk0000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0000.Name = "Lbl_gk0000"
        Me.Lbl_gk0000.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gk0000.TabIndex = 7
        Me.Lbl_gk0000.Text = "01.000"
        '
        'Lbl_gk0002
        '
        Me.Lbl_gk0002.AutoSize = True
        Me.Lbl_gk0002.Location = New System.Drawing.Point(192, 9)
        Me.Lbl_gk0002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0002.Name = "Lbl_gk0002"
        Me.Lbl_gk0002.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gk0002.TabIndex = 6
        Me.Lbl_gk0002.Text = "≦"
        '
        'Lbl_nm0020
        '
        Me.Lbl_nm0020.AutoSize = True
        Me.Lbl_nm0020.Location = New System.Drawing.Point(4, 9)
        Me.Lbl_nm0020.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0020.Name = "Lbl_nm0020"
        Me.Lbl_nm0020.Size = New System.Drawing.Size(101, 15)
        Me.Lbl_nm0020.TabIndex = 5
        Me.Lbl_nm0020.Text = "γi・Vd・Vpcd ="
        '
        'Panel36
        '
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel36.Controls.Add(Me.Lbl_nm0025)
        Me.Panel36.Controls.Add(Me.Lbl_gk0010)
        Me.Panel36.Controls.Add(Me.Lbl_gk0009)
        Me.Panel36.Controls.Add(Me.Lbl_gk0011)
        Me.Panel36.Controls.Add(Me.Lbl_nm0024)
        Me.Panel36.Location = New System.Drawing.Point(272, 74)
        Me.Panel36.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(273, 31)
        Me.Panel36.TabIndex = 16
        '
        'Lbl_nm0025
        '
        Me.Lbl_nm0025.AutoSize = True
        Me.Lbl_nm0025.Location = New System.Drawing.Point(199, 9)
        Me.Lbl_nm0025.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0025.Name = "Lbl_nm0025"
        Me.Lbl_nm0025.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm0025.TabIndex = 10
        Me.Lbl_nm0025.Text = "(m)"
        '
        'Lbl_gk0010
        '
        Me.Lbl_gk0010.AutoSize = True
        Me.Lbl_gk0010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk0010.Location = New System.Drawing.Point(155, 9)
        Me.Lbl_gk0010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0010.Name = "Lbl_gk0010"
        Me.Lbl_gk0010.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gk0010.TabIndex = 8
        Me.Lbl_gk0010.Text = "1.000"
        '
        'Lbl_gk0009
        '
        Me.Lbl_gk0009.AutoSize = True
        Me.Lbl_gk0009.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk0009.Location = New System.Drawing.Point(63, 9)
        Me.Lbl_gk0009.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0009.Name = "Lbl_gk0009"
        Me.Lbl_gk0009.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gk0009.TabIndex = 7
        Me.Lbl_gk0009.Text = "01.000"
        '
        'Lbl_gk0011
        '
        Me.Lbl_gk0011.AutoSize = True
        Me.Lbl_gk0011.Location = New System.Drawing.Point(124, 9)
        Me.Lbl_gk0011.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0011.Name = "Lbl_gk0011"
        Me.Lbl_gk0011.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gk0011.TabIndex = 6
        Me.Lbl_gk0011.Text = "≦"
        '
        'Lbl_nm0024
        '
        Me.Lbl_nm0024.AutoSize = True
        Me.Lbl_nm0024.Location = New System.Drawing.Point(16, 9)
        Me.Lbl_nm0024.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0024.Name = "Lbl_nm0024"
        Me.Lbl_nm0024.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm0024.TabIndex = 5
        Me.Lbl_nm0024.Text = "L ="
        '
        'Label107
        '
        Me.Label107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label107.Location = New System.Drawing.Point(272, 0)
        Me.Label107.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(273, 23)
        Me.Label107.TabIndex = 12
        Me.Label107.Text = "引き抜きせん断に関する照査"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label108
        '
        Me.Label108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label108.Location = New System.Drawing.Point(272, 52)
        Me.Label108.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(273, 23)
        Me.Label108.TabIndex = 15
        Me.Label108.Text = "杭頭モーメントに対する照査"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel37
        '
        Me.Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel37.Controls.Add(Me.Lbl_gk0004)
        Me.Panel37.Controls.Add(Me.Lbl_gk0003)
        Me.Panel37.Controls.Add(Me.Lbl_gk0005)
        Me.Panel37.Controls.Add(Me.Lbl_nm0021)
        Me.Panel37.Location = New System.Drawing.Point(272, 22)
        Me.Panel37.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(273, 31)
        Me.Panel37.TabIndex = 13
        '
        'Lbl_gk0004
        '
        Me.Lbl_gk0004.AutoSize = True
        Me.Lbl_gk0004.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk0004.Location = New System.Drawing.Point(218, 9)
        Me.Lbl_gk0004.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0004.Name = "Lbl_gk0004"
        Me.Lbl_gk0004.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gk0004.TabIndex = 8
        Me.Lbl_gk0004.Text = "1.000"
        '
        'Lbl_gk0003
        '
        Me.Lbl_gk0003.AutoSize = True
        Me.Lbl_gk0003.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk0003.Location = New System.Drawing.Point(131, 9)
        Me.Lbl_gk0003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0003.Name = "Lbl_gk0003"
        Me.Lbl_gk0003.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gk0003.TabIndex = 7
        Me.Lbl_gk0003.Text = "01.000"
        '
        'Lbl_gk0005
        '
        Me.Lbl_gk0005.AutoSize = True
        Me.Lbl_gk0005.Location = New System.Drawing.Point(192, 9)
        Me.Lbl_gk0005.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0005.Name = "Lbl_gk0005"
        Me.Lbl_gk0005.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gk0005.TabIndex = 6
        Me.Lbl_gk0005.Text = "≦"
        '
        'Lbl_nm0021
        '
        Me.Lbl_nm0021.AutoSize = True
        Me.Lbl_nm0021.Location = New System.Drawing.Point(4, 9)
        Me.Lbl_nm0021.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0021.Name = "Lbl_nm0021"
        Me.Lbl_nm0021.Size = New System.Drawing.Size(101, 15)
        Me.Lbl_nm0021.TabIndex = 5
        Me.Lbl_nm0021.Text = "γi・Vd・Vpcd ="
        '
        'Panel38
        '
        Me.Panel38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel38.Controls.Add(Me.Lbl_nm0023)
        Me.Panel38.Controls.Add(Me.Lbl_gk0007)
        Me.Panel38.Controls.Add(Me.Lbl_gk0006)
        Me.Panel38.Controls.Add(Me.Lbl_gk0008)
        Me.Panel38.Controls.Add(Me.Lbl_nm0022)
        Me.Panel38.Location = New System.Drawing.Point(0, 74)
        Me.Panel38.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(273, 31)
        Me.Panel38.TabIndex = 14
        '
        'Lbl_nm0023
        '
        Me.Lbl_nm0023.AutoSize = True
        Me.Lbl_nm0023.Location = New System.Drawing.Point(199, 9)
        Me.Lbl_nm0023.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0023.Name = "Lbl_nm0023"
        Me.Lbl_nm0023.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm0023.TabIndex = 9
        Me.Lbl_nm0023.Text = "(m)"
        '
        'Lbl_gk0007
        '
        Me.Lbl_gk0007.AutoSize = True
        Me.Lbl_gk0007.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk0007.Location = New System.Drawing.Point(155, 9)
        Me.Lbl_gk0007.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0007.Name = "Lbl_gk0007"
        Me.Lbl_gk0007.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gk0007.TabIndex = 8
        Me.Lbl_gk0007.Text = "1.000"
        '
        'Lbl_gk0006
        '
        Me.Lbl_gk0006.AutoSize = True
        Me.Lbl_gk0006.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk0006.Location = New System.Drawing.Point(63, 9)
        Me.Lbl_gk0006.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0006.Name = "Lbl_gk0006"
        Me.Lbl_gk0006.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gk0006.TabIndex = 7
        Me.Lbl_gk0006.Text = "01.000"
        '
        'Lbl_gk0008
        '
        Me.Lbl_gk0008.AutoSize = True
        Me.Lbl_gk0008.Location = New System.Drawing.Point(124, 9)
        Me.Lbl_gk0008.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0008.Name = "Lbl_gk0008"
        Me.Lbl_gk0008.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gk0008.TabIndex = 6
        Me.Lbl_gk0008.Text = "≦"
        '
        'Lbl_nm0022
        '
        Me.Lbl_nm0022.AutoSize = True
        Me.Lbl_nm0022.Location = New System.Drawing.Point(16, 9)
        Me.Lbl_nm0022.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0022.Name = "Lbl_nm0022"
        Me.Lbl_nm0022.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm0022.TabIndex = 5
        Me.Lbl_nm0022.Text = "L ="
        '
        'Pnl_kt0000
        '
        Me.Pnl_kt0000.Controls.Add(Me.Lbl_ky0000)
        Me.Pnl_kt0000.Controls.Add(Me.Panel43)
        Me.Pnl_kt0000.Controls.Add(Me.Label162)
        Me.Pnl_kt0000.Controls.Add(Me.Panel45)
        Me.Pnl_kt0000.Controls.Add(Me.Label144)
        Me.Pnl_kt0000.Controls.Add(Me.Panel41)
        Me.Pnl_kt0000.Controls.Add(Me.Label135)
        Me.Pnl_kt0000.Controls.Add(Me.Label134)
        Me.Pnl_kt0000.Controls.Add(Me.Panel42)
        Me.Pnl_kt0000.Controls.Add(Me.Label149)
        Me.Pnl_kt0000.Controls.Add(Me.Panel44)
        Me.Pnl_kt0000.Controls.Add(Me.Label161)
        Me.Pnl_kt0000.Controls.Add(Me.Panel46)
        Me.Pnl_kt0000.Controls.Add(Me.Label160)
        Me.Pnl_kt0000.Location = New System.Drawing.Point(36, 238)
        Me.Pnl_kt0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_kt0000.Name = "Pnl_kt0000"
        Me.Pnl_kt0000.Size = New System.Drawing.Size(576, 192)
        Me.Pnl_kt0000.TabIndex = 21
        '
        'Lbl_ky0000
        '
        Me.Lbl_ky0000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_ky0000.Location = New System.Drawing.Point(0, 0)
        Me.Lbl_ky0000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0000.Name = "Lbl_ky0000"
        Me.Lbl_ky0000.Size = New System.Drawing.Size(155, 68)
        Me.Lbl_ky0000.TabIndex = 27
        Me.Lbl_ky0000.Text = "押込み力に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "対する照査"
        Me.Lbl_ky0000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel43
        '
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel43.Controls.Add(Me.Lbl_nm0063)
        Me.Panel43.Controls.Add(Me.Lbl_ky0005)
        Me.Panel43.Controls.Add(Me.Lbl_ky0006)
        Me.Panel43.Controls.Add(Me.Lbl_ky0004)
        Me.Panel43.Controls.Add(Me.Lbl_nm0062)
        Me.Panel43.Location = New System.Drawing.Point(349, 22)
        Me.Panel43.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(196, 46)
        Me.Panel43.TabIndex = 26
        '
        'Lbl_nm0063
        '
        Me.Lbl_nm0063.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm0063.Location = New System.Drawing.Point(166, 2)
        Me.Lbl_nm0063.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0063.Name = "Lbl_nm0063"
        Me.Lbl_nm0063.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm0063.TabIndex = 10
        Me.Lbl_nm0063.Text = "2"
        '
        'Lbl_ky0005
        '
        Me.Lbl_ky0005.AutoSize = True
        Me.Lbl_ky0005.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky0005.Location = New System.Drawing.Point(63, 25)
        Me.Lbl_ky0005.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0005.Name = "Lbl_ky0005"
        Me.Lbl_ky0005.Size = New System.Drawing.Size(95, 15)
        Me.Lbl_ky0005.TabIndex = 9
        Me.Lbl_ky0005.Text = "τv = **.**"
        '
        'Lbl_ky0006
        '
        Me.Lbl_ky0006.AutoSize = True
        Me.Lbl_ky0006.Location = New System.Drawing.Point(19, 25)
        Me.Lbl_ky0006.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0006.Name = "Lbl_ky0006"
        Me.Lbl_ky0006.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky0006.TabIndex = 6
        Me.Lbl_ky0006.Text = "≦"
        '
        'Lbl_ky0004
        '
        Me.Lbl_ky0004.AutoSize = True
        Me.Lbl_ky0004.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky0004.Location = New System.Drawing.Point(17, 2)
        Me.Lbl_ky0004.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0004.Name = "Lbl_ky0004"
        Me.Lbl_ky0004.Size = New System.Drawing.Size(95, 15)
        Me.Lbl_ky0004.TabIndex = 5
        Me.Lbl_ky0004.Text = "τa = **.**"
        '
        'Lbl_nm0062
        '
        Me.Lbl_nm0062.AutoSize = True
        Me.Lbl_nm0062.Location = New System.Drawing.Point(121, 6)
        Me.Lbl_nm0062.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0062.Name = "Lbl_nm0062"
        Me.Lbl_nm0062.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_nm0062.TabIndex = 11
        Me.Lbl_nm0062.Text = "(N/mm )"
        '
        'Label162
        '
        Me.Label162.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label162.Location = New System.Drawing.Point(154, 0)
        Me.Label162.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(196, 23)
        Me.Label162.TabIndex = 24
        Me.Label162.Text = "上部工の垂直支圧応力度"
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel45
        '
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel45.Controls.Add(Me.Lbl_nm0061)
        Me.Panel45.Controls.Add(Me.Lbl_ky0002)
        Me.Panel45.Controls.Add(Me.Lbl_ky0003)
        Me.Panel45.Controls.Add(Me.Lbl_ky0001)
        Me.Panel45.Controls.Add(Me.Lbl_nm0060)
        Me.Panel45.Location = New System.Drawing.Point(154, 22)
        Me.Panel45.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(196, 46)
        Me.Panel45.TabIndex = 23
        '
        'Lbl_nm0061
        '
        Me.Lbl_nm0061.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm0061.Location = New System.Drawing.Point(166, 2)
        Me.Lbl_nm0061.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0061.Name = "Lbl_nm0061"
        Me.Lbl_nm0061.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm0061.TabIndex = 10
        Me.Lbl_nm0061.Text = "2"
        '
        'Lbl_ky0002
        '
        Me.Lbl_ky0002.AutoSize = True
        Me.Lbl_ky0002.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky0002.Location = New System.Drawing.Point(63, 25)
        Me.Lbl_ky0002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0002.Name = "Lbl_ky0002"
        Me.Lbl_ky0002.Size = New System.Drawing.Size(103, 15)
        Me.Lbl_ky0002.TabIndex = 9
        Me.Lbl_ky0002.Text = "σcv = **.**"
        '
        'Lbl_ky0003
        '
        Me.Lbl_ky0003.AutoSize = True
        Me.Lbl_ky0003.Location = New System.Drawing.Point(19, 25)
        Me.Lbl_ky0003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0003.Name = "Lbl_ky0003"
        Me.Lbl_ky0003.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky0003.TabIndex = 6
        Me.Lbl_ky0003.Text = "≦"
        '
        'Lbl_ky0001
        '
        Me.Lbl_ky0001.AutoSize = True
        Me.Lbl_ky0001.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky0001.Location = New System.Drawing.Point(17, 2)
        Me.Lbl_ky0001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0001.Name = "Lbl_ky0001"
        Me.Lbl_ky0001.Size = New System.Drawing.Size(103, 15)
        Me.Lbl_ky0001.TabIndex = 5
        Me.Lbl_ky0001.Text = "σca = **.**"
        '
        'Lbl_nm0060
        '
        Me.Lbl_nm0060.AutoSize = True
        Me.Lbl_nm0060.Location = New System.Drawing.Point(121, 6)
        Me.Lbl_nm0060.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0060.Name = "Lbl_nm0060"
        Me.Lbl_nm0060.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_nm0060.TabIndex = 11
        Me.Lbl_nm0060.Text = "(N/mm )"
        '
        'Label144
        '
        Me.Label144.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label144.Location = New System.Drawing.Point(0, 111)
        Me.Label144.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(155, 68)
        Me.Label144.TabIndex = 22
        Me.Label144.Text = "水平力及び" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "モーメントに" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "対する照査"
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel41
        '
        Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel41.Controls.Add(Me.Lbl_nm0071)
        Me.Panel41.Controls.Add(Me.Lbl_ky0017)
        Me.Panel41.Controls.Add(Me.Lbl_ky0018)
        Me.Panel41.Controls.Add(Me.Lbl_ky0016)
        Me.Panel41.Controls.Add(Me.Lbl_nm0070)
        Me.Panel41.Location = New System.Drawing.Point(349, 133)
        Me.Panel41.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(196, 46)
        Me.Panel41.TabIndex = 21
        '
        'Lbl_nm0071
        '
        Me.Lbl_nm0071.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm0071.Location = New System.Drawing.Point(166, 2)
        Me.Lbl_nm0071.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0071.Name = "Lbl_nm0071"
        Me.Lbl_nm0071.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm0071.TabIndex = 10
        Me.Lbl_nm0071.Text = "2"
        '
        'Lbl_ky0017
        '
        Me.Lbl_ky0017.AutoSize = True
        Me.Lbl_ky0017.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky0017.Location = New System.Drawing.Point(63, 25)
        Me.Lbl_ky0017.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0017.Name = "Lbl_ky0017"
        Me.Lbl_ky0017.Size = New System.Drawing.Size(95, 15)
        Me.Lbl_ky0017.TabIndex = 9
        Me.Lbl_ky0017.Text = "τh = **.**"
        '
        'Lbl_ky0018
        '
        Me.Lbl_ky0018.AutoSize = True
        Me.Lbl_ky0018.Location = New System.Drawing.Point(19, 25)
        Me.Lbl_ky0018.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0018.Name = "Lbl_ky0018"
        Me.Lbl_ky0018.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky0018.TabIndex = 6
        Me.Lbl_ky0018.Text = "≦"
        '
        'Lbl_ky0016
        '
        Me.Lbl_ky0016.AutoSize = True
        Me.Lbl_ky0016.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky0016.Location = New System.Drawing.Point(17, 2)
        Me.Lbl_ky0016.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0016.Name = "Lbl_ky0016"
        Me.Lbl_ky0016.Size = New System.Drawing.Size(95, 15)
        Me.Lbl_ky0016.TabIndex = 5
        Me.Lbl_ky0016.Text = "τa = **.**"
        '
        'Lbl_nm0070
        '
        Me.Lbl_nm0070.AutoSize = True
        Me.Lbl_nm0070.Location = New System.Drawing.Point(121, 6)
        Me.Lbl_nm0070.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0070.Name = "Lbl_nm0070"
        Me.Lbl_nm0070.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_nm0070.TabIndex = 11
        Me.Lbl_nm0070.Text = "(N/mm )"
        '
        'Label135
        '
        Me.Label135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label135.Location = New System.Drawing.Point(349, 111)
        Me.Label135.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(196, 23)
        Me.Label135.TabIndex = 20
        Me.Label135.Text = "上部工の水平支圧応力度"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label134
        '
        Me.Label134.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label134.Location = New System.Drawing.Point(154, 111)
        Me.Label134.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(196, 23)
        Me.Label134.TabIndex = 19
        Me.Label134.Text = "上部工の垂直支圧応力度"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel42
        '
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel42.Controls.Add(Me.Lbl_nm0069)
        Me.Panel42.Controls.Add(Me.Lbl_ky0014)
        Me.Panel42.Controls.Add(Me.Lbl_ky0015)
        Me.Panel42.Controls.Add(Me.Lbl_ky0013)
        Me.Panel42.Controls.Add(Me.Lbl_nm0068)
        Me.Panel42.Location = New System.Drawing.Point(154, 133)
        Me.Panel42.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(196, 46)
        Me.Panel42.TabIndex = 18
        '
        'Lbl_nm0069
        '
        Me.Lbl_nm0069.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm0069.Location = New System.Drawing.Point(166, 2)
        Me.Lbl_nm0069.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0069.Name = "Lbl_nm0069"
        Me.Lbl_nm0069.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm0069.TabIndex = 10
        Me.Lbl_nm0069.Text = "2"
        '
        'Lbl_ky0014
        '
        Me.Lbl_ky0014.AutoSize = True
        Me.Lbl_ky0014.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky0014.Location = New System.Drawing.Point(63, 25)
        Me.Lbl_ky0014.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0014.Name = "Lbl_ky0014"
        Me.Lbl_ky0014.Size = New System.Drawing.Size(103, 15)
        Me.Lbl_ky0014.TabIndex = 9
        Me.Lbl_ky0014.Text = "σch = **.**"
        '
        'Lbl_ky0015
        '
        Me.Lbl_ky0015.AutoSize = True
        Me.Lbl_ky0015.Location = New System.Drawing.Point(19, 25)
        Me.Lbl_ky0015.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0015.Name = "Lbl_ky0015"
        Me.Lbl_ky0015.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky0015.TabIndex = 6
        Me.Lbl_ky0015.Text = "≦"
        '
        'Lbl_ky0013
        '
        Me.Lbl_ky0013.AutoSize = True
        Me.Lbl_ky0013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky0013.Location = New System.Drawing.Point(17, 2)
        Me.Lbl_ky0013.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0013.Name = "Lbl_ky0013"
        Me.Lbl_ky0013.Size = New System.Drawing.Size(103, 15)
        Me.Lbl_ky0013.TabIndex = 5
        Me.Lbl_ky0013.Text = "σca = **.**"
        '
        'Lbl_nm0068
        '
        Me.Lbl_nm0068.AutoSize = True
        Me.Lbl_nm0068.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_nm0068.Location = New System.Drawing.Point(121, 6)
        Me.Lbl_nm0068.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0068.Name = "Lbl_nm0068"
        Me.Lbl_nm0068.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_nm0068.TabIndex = 11
        Me.Lbl_nm0068.Text = "(N/mm )"
        '
        'Label149
        '
        Me.Label149.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label149.Location = New System.Drawing.Point(0, 67)
        Me.Label149.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(273, 23)
        Me.Label149.TabIndex = 8
        Me.Label149.Text = "軸方向力に対する照査"
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel44
        '
        Me.Panel44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel44.Controls.Add(Me.Lbl_nm0067)
        Me.Panel44.Controls.Add(Me.Lbl_ky0011)
        Me.Panel44.Controls.Add(Me.Lbl_ky0010)
        Me.Panel44.Controls.Add(Me.Lbl_ky0012)
        Me.Panel44.Controls.Add(Me.Lbl_nm0066)
        Me.Panel44.Location = New System.Drawing.Point(272, 89)
        Me.Panel44.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(273, 23)
        Me.Panel44.TabIndex = 16
        '
        'Lbl_nm0067
        '
        Me.Lbl_nm0067.AutoSize = True
        Me.Lbl_nm0067.Location = New System.Drawing.Point(199, 4)
        Me.Lbl_nm0067.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0067.Name = "Lbl_nm0067"
    End Sub

End Class
