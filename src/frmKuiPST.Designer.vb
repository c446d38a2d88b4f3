<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKuiPST
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKuiPST))
        Me.Pic_gm = New System.Windows.Forms.PictureBox()
        Me.Pnl_gm02 = New System.Windows.Forms.Panel()
        Me.Gpb_gm03 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm03 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm02 = New System.Windows.Forms.RadioButton()
        Me.Cmb_gm05 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Txt_gm10 = New System.Windows.Forms.TextBox()
        Me.Txt_gm11 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Txt_gm13 = New System.Windows.Forms.TextBox()
        Me.Txt_gm12 = New System.Windows.Forms.TextBox()
        Me.Txt_gm05 = New System.Windows.Forms.TextBox()
        Me.Txt_gm04 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txt_gm14 = New System.Windows.Forms.TextBox()
        Me.Txt_gm15 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm04 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm01 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Cmb_gm01 = New System.Windows.Forms.ComboBox()
        Me.Pnl_gm00 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Cmb_gm00 = New System.Windows.Forms.ComboBox()
        Me.Txt_gm01 = New System.Windows.Forms.TextBox()
        Me.Txt_gm00 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Cmb_gm04 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm03 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Cmb_gm02 = New System.Windows.Forms.ComboBox()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.Txt_gm03 = New System.Windows.Forms.TextBox()
        Me.Txt_gm02 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm01 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm00 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm11 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm10 = New System.Windows.Forms.RadioButton()
        Me.Pnl_gm03 = New System.Windows.Forms.Panel()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm13 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm12 = New System.Windows.Forms.RadioButton()
        Me.Cmb_gm06 = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Txt_gm20 = New System.Windows.Forms.TextBox()
        Me.Txt_gm21 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Txt_gm23 = New System.Windows.Forms.TextBox()
        Me.Txt_gm22 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Chk_gm00 = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Txt_gm24 = New System.Windows.Forms.TextBox()
        Me.Txt_gm25 = New System.Windows.Forms.TextBox()
        Me.Bt_Cancel = New System.Windows.Forms.Button()
        Me.Bt_OK = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Cmb_gm21 = New Wellerex.AEC_ComboBox()
        Me.Cmb_gm20 = New Wellerex.AEC_ComboBox()
        Me.Cmb_gm24 = New Wellerex.AEC_ComboBox()
        Me.Cmb_gm25 = New Wellerex.AEC_ComboBox()
        Me.Cmb_gm22 = New Wellerex.AEC_ComboBox()
        Me.Cmb_gm23 = New Wellerex.AEC_ComboBox()
        CType(Me.Pic_gm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_gm02.SuspendLayout()
        Me.Gpb_gm03.SuspendLayout()
        Me.Gpb_gm04.SuspendLayout()
        Me.Pnl_gm01.SuspendLayout()
        Me.Pnl_gm00.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Pnl_gm03.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.SuspendLayout()
        '
        'Pic_gm
        '
        Me.Pic_gm.BackColor = System.Drawing.Color.Black
        Me.Pic_gm.Location = New System.Drawing.Point(16, 9)
        Me.Pic_gm.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm.Name = "Pic_gm"
        Me.Pic_gm.Size = New System.Drawing.Size(322, 263)
        Me.Pic_gm.TabIndex = 2
        Me.Pic_gm.TabStop = False
        '
        'Pnl_gm02
        '
        Me.Pnl_gm02.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Pnl_gm02.Controls.Add(Me.Gpb_gm03)
        Me.Pnl_gm02.Controls.Add(Me.Cmb_gm05)
        Me.Pnl_gm02.Controls.Add(Me.Label15)
        Me.Pnl_gm02.Controls.Add(Me.Label18)
        Me.Pnl_gm02.Controls.Add(Me.Label19)
        Me.Pnl_gm02.Controls.Add(Me.Txt_gm10)
        Me.Pnl_gm02.Controls.Add(Me.Txt_gm11)
        Me.Pnl_gm02.Controls.Add(Me.Label8)
        Me.Pnl_gm02.Controls.Add(Me.Label9)
        Me.Pnl_gm02.Controls.Add(Me.Txt_gm13)
        Me.Pnl_gm02.Controls.Add(Me.Txt_gm12)
        Me.Pnl_gm02.Controls.Add(Me.Cmb_gm22)
        Me.Pnl_gm02.Controls.Add(Me.Cmb_gm23)
        Me.Pnl_gm02.Location = New System.Drawing.Point(3, 34)
        Me.Pnl_gm02.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm02.Name = "Pnl_gm02"
        Me.Pnl_gm02.Size = New System.Drawing.Size(298, 138)
        Me.Pnl_gm02.TabIndex = 1
        '
        'Gpb_gm03
        '
        Me.Gpb_gm03.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Gpb_gm03.Controls.Add(Me.Opt_gm03)
        Me.Gpb_gm03.Controls.Add(Me.Opt_gm02)
        Me.Gpb_gm03.Location = New System.Drawing.Point(2, 101)
        Me.Gpb_gm03.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm03.Name = "Gpb_gm03"
        Me.Gpb_gm03.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm03.Size = New System.Drawing.Size(282, 36)
        Me.Gpb_gm03.TabIndex = 6
        Me.Gpb_gm03.TabStop = False
        Me.Gpb_gm03.Text = "充填材"
        '
        'Opt_gm03
        '
        Me.Opt_gm03.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm03.Location = New System.Drawing.Point(166, 9)
        Me.Opt_gm03.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm03.Name = "Opt_gm03"
        Me.Opt_gm03.Size = New System.Drawing.Size(100, 24)
        Me.Opt_gm03.TabIndex = 1
        Me.Opt_gm03.TabStop = True
        Me.Opt_gm03.Text = "あり"
        Me.Opt_gm03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm03.UseVisualStyleBackColor = True
        '
        'Opt_gm02
        '
        Me.Opt_gm02.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm02.Location = New System.Drawing.Point(63, 9)
        Me.Opt_gm02.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm02.Name = "Opt_gm02"
        Me.Opt_gm02.Size = New System.Drawing.Size(100, 24)
        Me.Opt_gm02.TabIndex = 0
        Me.Opt_gm02.TabStop = True
        Me.Opt_gm02.Text = "なし"
        Me.Opt_gm02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm02.UseVisualStyleBackColor = True
        '
        'Cmb_gm05
        '
        Me.Cmb_gm05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm05.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_gm05.FormattingEnabled = True
        Me.Cmb_gm05.ItemHeight = 15
        Me.Cmb_gm05.Location = New System.Drawing.Point(184, 101)
        Me.Cmb_gm05.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm05.Name = "Cmb_gm05"
        Me.Cmb_gm05.Size = New System.Drawing.Size(101, 23)
        Me.Cmb_gm05.TabIndex = 4
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 102)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(37, 15)
        Me.Label15.TabIndex = 60
        Me.Label15.Text = "材質"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(8, 80)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(169, 15)
        Me.Label18.TabIndex = 57
        Me.Label18.Text = "肉厚 " & Global.Microsoft.VisualBasic.ChrW(12288) & "　　　           (mm)"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(8, 56)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(169, 15)
        Me.Label19.TabIndex = 56
        Me.Label19.Text = "外径 " & Global.Microsoft.VisualBasic.ChrW(12288) & "　　　           (mm)"
        '
        'Txt_gm10
        '
        Me.Txt_gm10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm10.Location = New System.Drawing.Point(184, 4)
        Me.Txt_gm10.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm10.Name = "Txt_gm10"
        Me.Txt_gm10.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm10.TabIndex = 0
        Me.Txt_gm10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm11
        '
        Me.Txt_gm11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm11.Location = New System.Drawing.Point(184, 29)
        Me.Txt_gm11.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm11.Name = "Txt_gm11"
        Me.Txt_gm11.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm11.TabIndex = 1
        Me.Txt_gm11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 7)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(158, 15)
        Me.Label8.TabIndex = 50
        Me.Label8.Text = "設置位置" & Global.Microsoft.VisualBasic.ChrW(12288) & "上限      (m)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 32)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(158, 15)
        Me.Label9.TabIndex = 52
        Me.Label9.Text = "設置位置" & Global.Microsoft.VisualBasic.ChrW(12288) & "下限      (m)"
        '
        'Txt_gm13
        '
        Me.Txt_gm13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm13.Location = New System.Drawing.Point(184, 77)
        Me.Txt_gm13.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm13.Name = "Txt_gm13"
        Me.Txt_gm13.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm13.TabIndex = 3
        '
        'Txt_gm12
        '
        Me.Txt_gm12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm12.Location = New System.Drawing.Point(184, 53)
        Me.Txt_gm12.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm12.Name = "Txt_gm12"
        Me.Txt_gm12.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm12.TabIndex = 2
        '
        'Txt_gm05
        '
        Me.Txt_gm05.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm05.Location = New System.Drawing.Point(198, 18)
        Me.Txt_gm05.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm05.Name = "Txt_gm05"
        Me.Txt_gm05.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm05.TabIndex = 0
        Me.Txt_gm05.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm04
        '
        Me.Txt_gm04.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm04.Location = New System.Drawing.Point(198, 18)
        Me.Txt_gm04.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm04.Name = "Txt_gm04"
        Me.Txt_gm04.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm04.TabIndex = 0
        Me.Txt_gm04.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(24, 21)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 15)
        Me.Label11.TabIndex = 62
        Me.Label11.Text = "補剛部"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(23, 45)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 15)
        Me.Label6.TabIndex = 59
        Me.Label6.Text = "鞘管部"
        '
        'Txt_gm14
        '
        Me.Txt_gm14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm14.Location = New System.Drawing.Point(198, 42)
        Me.Txt_gm14.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm14.Name = "Txt_gm14"
        Me.Txt_gm14.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm14.TabIndex = 1
        '
        'Txt_gm15
        '
        Me.Txt_gm15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm15.Location = New System.Drawing.Point(198, 42)
        Me.Txt_gm15.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm15.Name = "Txt_gm15"
        Me.Txt_gm15.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm15.TabIndex = 1
        '
        'Gpb_gm04
        '
        Me.Gpb_gm04.Controls.Add(Me.Pnl_gm01)
        Me.Gpb_gm04.Controls.Add(Me.Pnl_gm00)
        Me.Gpb_gm04.Controls.Add(Me.Txt_gm01)
        Me.Gpb_gm04.Controls.Add(Me.Txt_gm00)
        Me.Gpb_gm04.Controls.Add(Me.Label2)
        Me.Gpb_gm04.Controls.Add(Me.Label3)
        Me.Gpb_gm04.Controls.Add(Me.Label16)
        Me.Gpb_gm04.Controls.Add(Me.Cmb_gm04)
        Me.Gpb_gm04.Controls.Add(Me.Cmb_gm03)
        Me.Gpb_gm04.Controls.Add(Me.Label17)
        Me.Gpb_gm04.Controls.Add(Me.Cmb_gm02)
        Me.Gpb_gm04.Controls.Add(Me.Label183)
        Me.Gpb_gm04.Controls.Add(Me.Label179)
        Me.Gpb_gm04.Controls.Add(Me.Label182)
        Me.Gpb_gm04.Controls.Add(Me.Txt_gm03)
        Me.Gpb_gm04.Controls.Add(Me.Cmb_gm21)
        Me.Gpb_gm04.Controls.Add(Me.Txt_gm02)
        Me.Gpb_gm04.Controls.Add(Me.Cmb_gm20)
        Me.Gpb_gm04.Location = New System.Drawing.Point(346, 32)
        Me.Gpb_gm04.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm04.Name = "Gpb_gm04"
        Me.Gpb_gm04.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm04.Size = New System.Drawing.Size(320, 240)
        Me.Gpb_gm04.TabIndex = 1
        Me.Gpb_gm04.TabStop = False
        Me.Gpb_gm04.Text = "補剛部"
        '
        'Pnl_gm01
        '
        Me.Pnl_gm01.Controls.Add(Me.Label4)
        Me.Pnl_gm01.Controls.Add(Me.Cmb_gm01)
        Me.Pnl_gm01.Location = New System.Drawing.Point(10, 39)
        Me.Pnl_gm01.Name = "Pnl_gm01"
        Me.Pnl_gm01.Size = New System.Drawing.Size(286, 25)
        Me.Pnl_gm01.TabIndex = 67
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(0, 4)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 15)
        Me.Label4.TabIndex = 60
        Me.Label4.Text = "格点設定２"
        '
        'Cmb_gm01
        '
        Me.Cmb_gm01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm01.FormattingEnabled = True
        Me.Cmb_gm01.Location = New System.Drawing.Point(183, 1)
        Me.Cmb_gm01.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm01.Name = "Cmb_gm01"
        Me.Cmb_gm01.Size = New System.Drawing.Size(101, 23)
        Me.Cmb_gm01.TabIndex = 1
        '
        'Pnl_gm00
        '
        Me.Pnl_gm00.Controls.Add(Me.Label1)
        Me.Pnl_gm00.Controls.Add(Me.Cmb_gm00)
        Me.Pnl_gm00.Location = New System.Drawing.Point(10, 14)
        Me.Pnl_gm00.Name = "Pnl_gm00"
        Me.Pnl_gm00.Size = New System.Drawing.Size(286, 25)
        Me.Pnl_gm00.TabIndex = 67
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(0, 4)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 15)
        Me.Label1.TabIndex = 59
        Me.Label1.Text = "格点設定１"
        '
        'Cmb_gm00
        '
        Me.Cmb_gm00.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm00.FormattingEnabled = True
        Me.Cmb_gm00.Location = New System.Drawing.Point(183, 1)
        Me.Cmb_gm00.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm00.Name = "Cmb_gm00"
        Me.Cmb_gm00.Size = New System.Drawing.Size(101, 23)
        Me.Cmb_gm00.TabIndex = 0
        '
        'Txt_gm01
        '
        Me.Txt_gm01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm01.Location = New System.Drawing.Point(193, 89)
        Me.Txt_gm01.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm01.Name = "Txt_gm01"
        Me.Txt_gm01.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm01.TabIndex = 3
        '
        'Txt_gm00
        '
        Me.Txt_gm00.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm00.Location = New System.Drawing.Point(193, 65)
        Me.Txt_gm00.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm00.Name = "Txt_gm00"
        Me.Txt_gm00.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm00.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 92)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(158, 15)
        Me.Label2.TabIndex = 71
        Me.Label2.Text = "格点設定２" & Global.Microsoft.VisualBasic.ChrW(12288) & "標高    (m)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 68)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(158, 15)
        Me.Label3.TabIndex = 70
        Me.Label3.Text = "格点設定１" & Global.Microsoft.VisualBasic.ChrW(12288) & "標高    (m)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 214)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(77, 15)
        Me.Label16.TabIndex = 62
        Me.Label16.Text = "接合条件２"
        '
        'Cmb_gm04
        '
        Me.Cmb_gm04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm04.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_gm04.FormattingEnabled = True
        Me.Cmb_gm04.ItemHeight = 15
        Me.Cmb_gm04.Location = New System.Drawing.Point(193, 211)
        Me.Cmb_gm04.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm04.Name = "Cmb_gm04"
        Me.Cmb_gm04.Size = New System.Drawing.Size(101, 23)
        Me.Cmb_gm04.TabIndex = 10
        '
        'Cmb_gm03
        '
        Me.Cmb_gm03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_gm03.FormattingEnabled = True
        Me.Cmb_gm03.ItemHeight = 15
        Me.Cmb_gm03.Location = New System.Drawing.Point(193, 186)
        Me.Cmb_gm03.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm03.Name = "Cmb_gm03"
        Me.Cmb_gm03.Size = New System.Drawing.Size(101, 23)
        Me.Cmb_gm03.TabIndex = 9
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(10, 189)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 15)
        Me.Label17.TabIndex = 61
        Me.Label17.Text = "接合条件１"
        '
        'Cmb_gm02
        '
        Me.Cmb_gm02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_gm02.FormattingEnabled = True
        Me.Cmb_gm02.ItemHeight = 15
        Me.Cmb_gm02.Location = New System.Drawing.Point(193, 161)
        Me.Cmb_gm02.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm02.Name = "Cmb_gm02"
        Me.Cmb_gm02.Size = New System.Drawing.Size(101, 23)
        Me.Cmb_gm02.TabIndex = 8
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(10, 140)
        Me.Label183.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(169, 15)
        Me.Label183.TabIndex = 51
        Me.Label183.Text = "肉厚 " & Global.Microsoft.VisualBasic.ChrW(12288) & "　　　           (mm)"
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Location = New System.Drawing.Point(10, 164)
        Me.Label179.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(37, 15)
        Me.Label179.TabIndex = 47
        Me.Label179.Text = "鋼種"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(10, 116)
        Me.Label182.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(169, 15)
        Me.Label182.TabIndex = 50
        Me.Label182.Text = "外径 " & Global.Microsoft.VisualBasic.ChrW(12288) & "　　　           (mm)"
        '
        'Txt_gm03
        '
        Me.Txt_gm03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm03.Location = New System.Drawing.Point(193, 137)
        Me.Txt_gm03.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm03.Name = "Txt_gm03"
        Me.Txt_gm03.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm03.TabIndex = 5
        '
        'Txt_gm02
        '
        Me.Txt_gm02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm02.Location = New System.Drawing.Point(193, 113)
        Me.Txt_gm02.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm02.Name = "Txt_gm02"
        Me.Txt_gm02.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm02.TabIndex = 4
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Opt_gm01)
        Me.GroupBox1.Controls.Add(Me.Opt_gm00)
        Me.GroupBox1.Location = New System.Drawing.Point(5, -4)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(282, 36)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Opt_gm01
        '
        Me.Opt_gm01.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm01.Location = New System.Drawing.Point(166, 9)
        Me.Opt_gm01.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm01.Name = "Opt_gm01"
        Me.Opt_gm01.Size = New System.Drawing.Size(100, 24)
        Me.Opt_gm01.TabIndex = 1
        Me.Opt_gm01.TabStop = True
        Me.Opt_gm01.Text = "あり"
        Me.Opt_gm01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm01.UseVisualStyleBackColor = True
        '
        'Opt_gm00
        '
        Me.Opt_gm00.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm00.Location = New System.Drawing.Point(63, 9)
        Me.Opt_gm00.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm00.Name = "Opt_gm00"
        Me.Opt_gm00.Size = New System.Drawing.Size(100, 24)
        Me.Opt_gm00.TabIndex = 0
        Me.Opt_gm00.TabStop = True
        Me.Opt_gm00.Text = "なし"
        Me.Opt_gm00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm00.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.GroupBox8)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 274)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(650, 219)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "鞘管部"
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox8.Controls.Add(Me.Panel2)
        Me.GroupBox8.Location = New System.Drawing.Point(331, 16)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(315, 199)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "格点設定２"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.Pnl_gm03)
        Me.Panel2.Location = New System.Drawing.Point(8, 20)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(304, 174)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Opt_gm11)
        Me.GroupBox5.Controls.Add(Me.Opt_gm10)
        Me.GroupBox5.Location = New System.Drawing.Point(5, -4)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(282, 36)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        '
        'Opt_gm11
        '
        Me.Opt_gm11.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm11.Location = New System.Drawing.Point(166, 9)
        Me.Opt_gm11.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm11.Name = "Opt_gm11"
        Me.Opt_gm11.Size = New System.Drawing.Size(100, 24)
        Me.Opt_gm11.TabIndex = 1
        Me.Opt_gm11.TabStop = True
        Me.Opt_gm11.Text = "あり"
        Me.Opt_gm11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm11.UseVisualStyleBackColor = True
        '
        'Opt_gm10
        '
        Me.Opt_gm10.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm10.Location = New System.Drawing.Point(63, 9)
        Me.Opt_gm10.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm10.Name = "Opt_gm10"
        Me.Opt_gm10.Size = New System.Drawing.Size(100, 24)
        Me.Opt_gm10.TabIndex = 0
        Me.Opt_gm10.TabStop = True
        Me.Opt_gm10.Text = "なし"
        Me.Opt_gm10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm10.UseVisualStyleBackColor = True
        '
        'Pnl_gm03
        '
        Me.Pnl_gm03.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Pnl_gm03.Controls.Add(Me.GroupBox6)
        Me.Pnl_gm03.Controls.Add(Me.Cmb_gm06)
        Me.Pnl_gm03.Controls.Add(Me.Label20)
        Me.Pnl_gm03.Controls.Add(Me.Label12)
        Me.Pnl_gm03.Controls.Add(Me.Label24)
        Me.Pnl_gm03.Controls.Add(Me.Txt_gm20)
        Me.Pnl_gm03.Controls.Add(Me.Txt_gm21)
        Me.Pnl_gm03.Controls.Add(Me.Label25)
        Me.Pnl_gm03.Controls.Add(Me.Label26)
        Me.Pnl_gm03.Controls.Add(Me.Txt_gm23)
        Me.Pnl_gm03.Controls.Add(Me.Txt_gm22)
        Me.Pnl_gm03.Controls.Add(Me.Cmb_gm24)
        Me.Pnl_gm03.Controls.Add(Me.Cmb_gm25)
        Me.Pnl_gm03.Location = New System.Drawing.Point(3, 34)
        Me.Pnl_gm03.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm03.Name = "Pnl_gm03"
        Me.Pnl_gm03.Size = New System.Drawing.Size(298, 138)
        Me.Pnl_gm03.TabIndex = 1
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.Opt_gm13)
        Me.GroupBox6.Controls.Add(Me.Opt_gm12)
        Me.GroupBox6.Location = New System.Drawing.Point(2, 101)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Size = New System.Drawing.Size(282, 36)
        Me.GroupBox6.TabIndex = 6
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "充填材"
        '
        'Opt_gm13
        '
        Me.Opt_gm13.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm13.Location = New System.Drawing.Point(166, 9)
        Me.Opt_gm13.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm13.Name = "Opt_gm13"
        Me.Opt_gm13.Size = New System.Drawing.Size(100, 24)
        Me.Opt_gm13.TabIndex = 1
        Me.Opt_gm13.TabStop = True
        Me.Opt_gm13.Text = "あり"
        Me.Opt_gm13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm13.UseVisualStyleBackColor = True
        '
        'Opt_gm12
        '
        Me.Opt_gm12.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm12.Location = New System.Drawing.Point(63, 9)
        Me.Opt_gm12.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm12.Name = "Opt_gm12"
        Me.Opt_gm12.Size = New System.Drawing.Size(100, 24)
        Me.Opt_gm12.TabIndex = 0
        Me.Opt_gm12.TabStop = True
        Me.Opt_gm12.Text = "なし"
        Me.Opt_gm12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm12.UseVisualStyleBackColor = True
        '
        'Cmb_gm06
        '
        Me.Cmb_gm06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm06.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_gm06.FormattingEnabled = True
        Me.Cmb_gm06.ItemHeight = 15
        Me.Cmb_gm06.Location = New System.Drawing.Point(184, 101)
        Me.Cmb_gm06.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm06.Name = "Cmb_gm06"
        Me.Cmb_gm06.Size = New System.Drawing.Size(101, 23)
        Me.Cmb_gm06.TabIndex = 4
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(8, 102)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(37, 15)
        Me.Label20.TabIndex = 60
        Me.Label20.Text = "材質"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 80)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(169, 15)
        Me.Label12.TabIndex = 57
        Me.Label12.Text = "肉厚 " & Global.Microsoft.VisualBasic.ChrW(12288) & "　　　           (mm)"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(8, 56)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(169, 15)
        Me.Label24.TabIndex = 56
        Me.Label24.Text = "外径 " & Global.Microsoft.VisualBasic.ChrW(12288) & "　　　           (mm)"
        '
        'Txt_gm20
        '
        Me.Txt_gm20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm20.Location = New System.Drawing.Point(184, 4)
        Me.Txt_gm20.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm20.Name = "Txt_gm20"
        Me.Txt_gm20.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm20.TabIndex = 0
        Me.Txt_gm20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm21
        '
        Me.Txt_gm21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm21.Location = New System.Drawing.Point(184, 29)
        Me.Txt_gm21.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm21.Name = "Txt_gm21"
        Me.Txt_gm21.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm21.TabIndex = 1
        Me.Txt_gm21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(8, 7)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(158, 15)
        Me.Label25.TabIndex = 50
        Me.Label25.Text = "設置位置" & Global.Microsoft.VisualBasic.ChrW(12288) & "上限      (m)"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(8, 32)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(158, 15)
        Me.Label26.TabIndex = 52
        Me.Label26.Text = "設置位置" & Global.Microsoft.VisualBasic.ChrW(12288) & "下限      (m)"
        '
        'Txt_gm23
        '
        Me.Txt_gm23.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm23.Location = New System.Drawing.Point(184, 77)
        Me.Txt_gm23.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm23.Name = "Txt_gm23"
        Me.Txt_gm23.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm23.TabIndex = 3
        '
        'Txt_gm22
        '
        Me.Txt_gm22.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm22.Location = New System.Drawing.Point(184, 53)
        Me.Txt_gm22.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm22.Name = "Txt_gm22"
        Me.Txt_gm22.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm22.TabIndex = 2
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.Panel3)
        Me.GroupBox4.Location = New System.Drawing.Point(7, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(315, 199)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "格点設定１"
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Controls.Add(Me.Pnl_gm02)
        Me.Panel3.Location = New System.Drawing.Point(4, 20)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(304, 174)
        Me.Panel3.TabIndex = 0
        '
        'Chk_gm00
        '
        Me.Chk_gm00.AutoSize = True
        Me.Chk_gm00.Location = New System.Drawing.Point(532, 13)
        Me.Chk_gm00.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm00.Name = "Chk_gm00"
        Me.Chk_gm00.Size = New System.Drawing.Size(134, 19)
        Me.Chk_gm00.TabIndex = 0
        Me.Chk_gm00.Text = "カタログ値を用いる"
        Me.Chk_gm00.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(24, 69)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(52, 15)
        Me.Label23.TabIndex = 59
        Me.Label23.Text = "充填材"
        '
        'Txt_gm24
        '
        Me.Txt_gm24.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm24.Location = New System.Drawing.Point(198, 66)
        Me.Txt_gm24.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm24.Name = "Txt_gm24"
        Me.Txt_gm24.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm24.TabIndex = 2
        '
        'Txt_gm25
        '
        Me.Txt_gm25.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm25.Location = New System.Drawing.Point(198, 66)
        Me.Txt_gm25.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm25.Name = "Txt_gm25"
        Me.Txt_gm25.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm25.TabIndex = 2
        '
        'Bt_Cancel
        '
        Me.Bt_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Bt_Cancel.Location = New System.Drawing.Point(568, 599)
        Me.Bt_Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Cancel.Name = "Bt_Cancel"
        Me.Bt_Cancel.Size = New System.Drawing.Size(108, 30)
        Me.Bt_Cancel.TabIndex = 6
        Me.Bt_Cancel.Text = "キャンセル"
        Me.Bt_Cancel.UseVisualStyleBackColor = True
        '
        'Bt_OK
        '
        Me.Bt_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Bt_OK.Location = New System.Drawing.Point(458, 599)
        Me.Bt_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_OK.Name = "Bt_OK"
        Me.Bt_OK.Size = New System.Drawing.Size(108, 30)
        Me.Bt_OK.TabIndex = 5
        Me.Bt_OK.Text = "OK"
        Me.Bt_OK.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 636)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1307, 22)
        Me.StatusStrip1.TabIndex = 66
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'GroupBox9
        '
        Me.GroupBox9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox9.Controls.Add(Me.Label5)
        Me.GroupBox9.Controls.Add(Me.Label7)
        Me.GroupBox9.Controls.Add(Me.Label13)
        Me.GroupBox9.Controls.Add(Me.Txt_gm05)
        Me.GroupBox9.Controls.Add(Me.Txt_gm15)
        Me.GroupBox9.Controls.Add(Me.Txt_gm25)
        Me.GroupBox9.Location = New System.Drawing.Point(344, 495)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(322, 96)
        Me.GroupBox9.TabIndex = 4
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "単位体積重量(kN/m³)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 21)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 15)
        Me.Label5.TabIndex = 69
        Me.Label5.Text = "補剛部"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 69)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 15)
        Me.Label7.TabIndex = 67
        Me.Label7.Text = "充填材"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(14, 45)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 15)
        Me.Label13.TabIndex = 68
        Me.Label13.Text = "鞘管部"
        '
        'GroupBox10
        '
        Me.GroupBox10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox10.Controls.Add(Me.Txt_gm04)
        Me.GroupBox10.Controls.Add(Me.Label11)
        Me.GroupBox10.Controls.Add(Me.Txt_gm14)
        Me.GroupBox10.Controls.Add(Me.Label23)
        Me.GroupBox10.Controls.Add(Me.Label6)
        Me.GroupBox10.Controls.Add(Me.Txt_gm24)
        Me.GroupBox10.Location = New System.Drawing.Point(16, 495)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(322, 96)
        Me.GroupBox10.TabIndex = 3
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "ヤング係数(kN/mm²)"
        '
        'Cmb_gm21
        '
        Me.Cmb_gm21.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_gm21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm21.FormattingEnabled = True
        Me.Cmb_gm21.ItemHeight = 16
        Me.Cmb_gm21.Location = New System.Drawing.Point(193, 137)
        Me.Cmb_gm21.Name = "Cmb_gm21"
        Me.Cmb_gm21.Size = New System.Drawing.Size(101, 22)
        Me.Cmb_gm21.TabIndex = 7
        '
        'Cmb_gm20
        '
        Me.Cmb_gm20.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_gm20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm20.FormattingEnabled = True
        Me.Cmb_gm20.ItemHeight = 16
        Me.Cmb_gm20.Location = New System.Drawing.Point(193, 113)
        Me.Cmb_gm20.Name = "Cmb_gm20"
        Me.Cmb_gm20.Size = New System.Drawing.Size(101, 22)
        Me.Cmb_gm20.TabIndex = 6
        '
        'Cmb_gm24
        '
        Me.Cmb_gm24.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_gm24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm24.FormattingEnabled = True
        Me.Cmb_gm24.ItemHeight = 16
        Me.Cmb_gm24.Location = New System.Drawing.Point(184, 53)
        Me.Cmb_gm24.Name = "Cmb_gm24"
        Me.Cmb_gm24.Size = New System.Drawing.Size(101, 22)
        Me.Cmb_gm24.TabIndex = 55
        '
        'Cmb_gm25
        '
        Me.Cmb_gm25.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_gm25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm25.FormattingEnabled = True
        Me.Cmb_gm25.ItemHeight = 16
        Me.Cmb_gm25.Location = New System.Drawing.Point(184, 77)
        Me.Cmb_gm25.Name = "Cmb_gm25"
        Me.Cmb_gm25.Size = New System.Drawing.Size(101, 22)
        Me.Cmb_gm25.TabIndex = 58
        '
        'Cmb_gm22
        '
        Me.Cmb_gm22.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_gm22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm22.FormattingEnabled = True
        Me.Cmb_gm22.ItemHeight = 16
        Me.Cmb_gm22.Location = New System.Drawing.Point(184, 53)
        Me.Cmb_gm22.Name = "Cmb_gm22"
        Me.Cmb_gm22.Size = New System.Drawing.Size(101, 22)
        Me.Cmb_gm22.TabIndex = 55
        '
        'Cmb_gm23
        '
        Me.Cmb_gm23.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_gm23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm23.FormattingEnabled = True
        Me.Cmb_gm23.ItemHeight = 16
        Me.Cmb_gm23.Location = New System.Drawing.Point(184, 77)
        Me.Cmb_gm23.Name = "Cmb_gm23"
        Me.Cmb_gm23.Size = New System.Drawing.Size(101, 22)
        Me.Cmb_gm23.TabIndex = 58
        '
        'frmKuiPST
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1307, 658)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Bt_Cancel)
        Me.Controls.Add(Me.Bt_OK)
        Me.Controls.Add(Me.Chk_gm00)
        Me.Controls.Add(Me.Gpb_gm04)
        Me.Controls.Add(Me.Pic_gm)
        Me.Controls.Add(Me.GroupBox3)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmKuiPST"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "格点式ストラット"
        CType(Me.Pic_gm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_gm02.ResumeLayout(False)
        Me.Pnl_gm02.PerformLayout()
        Me.Gpb_gm03.ResumeLayout(False)
        Me.Gpb_gm04.ResumeLayout(False)
        Me.Gpb_gm04.PerformLayout()
        Me.Pnl_gm01.ResumeLayout(False)
        Me.Pnl_gm01.PerformLayout()
        Me.Pnl_gm00.ResumeLayout(False)
        Me.Pnl_gm00.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.Pnl_gm03.ResumeLayout(False)
        Me.Pnl_gm03.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Pic_gm As System.Windows.Forms.PictureBox
    Friend WithEvents Pnl_gm02 As System.Windows.Forms.Panel
    Friend WithEvents Txt_gm05 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm10 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm04 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm11 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm03 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm14 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm15 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm04 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm04 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_gm03 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_gm01 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm03 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm02 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm00 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_gm02 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_gm20 As AEC_ComboBox
    Friend WithEvents Label183 As System.Windows.Forms.Label
    Friend WithEvents Label179 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm21 As AEC_ComboBox
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm13 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm12 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_gm22 As AEC_ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm23 As AEC_ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Opt_gm03 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm02 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm01 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm00 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_gm00 As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_gm01 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm00 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm11 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm10 As System.Windows.Forms.RadioButton
    Friend WithEvents Pnl_gm03 As System.Windows.Forms.Panel
    Friend WithEvents Txt_gm23 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm22 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_gm24 As AEC_ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm13 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm12 As System.Windows.Forms.RadioButton
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm24 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm25 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_gm25 As AEC_ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm20 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm21 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Bt_Cancel As System.Windows.Forms.Button
    Friend WithEvents Bt_OK As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Cmb_gm05 As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm06 As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm00 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_gm01 As System.Windows.Forms.Panel
End Class
