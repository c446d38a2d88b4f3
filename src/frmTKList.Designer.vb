<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTKList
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTKList))
        Me.Tab_C000 = New System.Windows.Forms.TabControl()
        Me.Tab_gm00 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm002 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm010 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm101 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm100 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm004 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm001 = New System.Windows.Forms.Panel()
        Me.Cmb_gm001 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm002 = New System.Windows.Forms.Button()
        Me.Btn_gm003 = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Txt_gm000 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Txt_gm002 = New System.Windows.Forms.TextBox()
        Me.Txt_gm001 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_gm004 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Txt_gm003 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm003 = New System.Windows.Forms.GroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Btn_gm005 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Cmb_gm002 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm004 = New System.Windows.Forms.Button()
        Me.Pnl_gm000 = New System.Windows.Forms.Panel()
        Me.Cmb_gm000 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm000 = New System.Windows.Forms.Button()
        Me.Btn_gm001 = New System.Windows.Forms.Button()
        Me.GridofTKLst = New Wellerex.AEC_GRID()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Pic_gm00 = New System.Windows.Forms.PictureBox()
        Me.Tab_gm01 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm000 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm003 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm002 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm001 = New System.Windows.Forms.GroupBox()
        Me.GridofTKData00 = New Wellerex.AEC_GRID()
        Me.GridofTKPos00 = New Wellerex.AEC_GRID()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Txt_gm006 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Txt_gm005 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm001 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm000 = New System.Windows.Forms.RadioButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Pic_gm01 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Bt_Read = New System.Windows.Forms.Button()
        Me.Bt_Cancel = New System.Windows.Forms.Button()
        Me.Bt_Save = New System.Windows.Forms.Button()
        Me.Bt_OK = New System.Windows.Forms.Button()
        Me.Btn_Cal = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ファイルFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Read = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Save = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Item_RunCal = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Cal = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Tab_C000.SuspendLayout()
        Me.Tab_gm00.SuspendLayout()
        Me.Gpb_gm002.SuspendLayout()
        Me.Gpb_gm010.SuspendLayout()
        Me.Gpb_gm004.SuspendLayout()
        Me.Pnl_gm001.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Gpb_gm003.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Pnl_gm000.SuspendLayout()
        CType(Me.GridofTKLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Pic_gm00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_gm01.SuspendLayout()
        Me.Gpb_gm000.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Gpb_gm001.SuspendLayout()
        CType(Me.GridofTKData00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofTKPos00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.Pic_gm01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C000
        '
        Me.Tab_C000.Controls.Add(Me.Tab_gm00)
        Me.Tab_C000.Controls.Add(Me.Tab_gm01)
        Me.Tab_C000.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C000.Location = New System.Drawing.Point(0, 52)
        Me.Tab_C000.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C000.Name = "Tab_C000"
        Me.Tab_C000.SelectedIndex = 0
        Me.Tab_C000.Size = New System.Drawing.Size(944, 581)
        Me.Tab_C000.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C000.TabIndex = 2
        '
        'Tab_gm00
        '
        Me.Tab_gm00.Controls.Add(Me.Gpb_gm002)
        Me.Tab_gm00.Controls.Add(Me.GridofTKLst)
        Me.Tab_gm00.Controls.Add(Me.Panel1)
        Me.Tab_gm00.Location = New System.Drawing.Point(4, 28)
        Me.Tab_gm00.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_gm00.Name = "Tab_gm00"
        Me.Tab_gm00.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_gm00.Size = New System.Drawing.Size(936, 549)
        Me.Tab_gm00.TabIndex = 0
        Me.Tab_gm00.Text = "荷重諸元"
        Me.Tab_gm00.UseVisualStyleBackColor = True
        '
        'Gpb_gm002
        '
        Me.Gpb_gm002.Controls.Add(Me.Gpb_gm010)
        Me.Gpb_gm002.Controls.Add(Me.Gpb_gm004)
        Me.Gpb_gm002.Controls.Add(Me.Panel6)
        Me.Gpb_gm002.Controls.Add(Me.GroupBox3)
        Me.Gpb_gm002.Controls.Add(Me.Gpb_gm003)
        Me.Gpb_gm002.Location = New System.Drawing.Point(35, 305)
        Me.Gpb_gm002.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm002.Name = "Gpb_gm002"
        Me.Gpb_gm002.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm002.Size = New System.Drawing.Size(594, 236)
        Me.Gpb_gm002.TabIndex = 1
        Me.Gpb_gm002.TabStop = False
        '
        'Gpb_gm010
        '
        Me.Gpb_gm010.Controls.Add(Me.Opt_gm101)
        Me.Gpb_gm010.Controls.Add(Me.Opt_gm100)
        Me.Gpb_gm010.Location = New System.Drawing.Point(424, 16)
        Me.Gpb_gm010.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm010.Name = "Gpb_gm010"
        Me.Gpb_gm010.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm010.Size = New System.Drawing.Size(162, 53)
        Me.Gpb_gm010.TabIndex = 4
        Me.Gpb_gm010.TabStop = False
        Me.Gpb_gm010.Text = "計算方法"
        '
        'Opt_gm101
        '
        Me.Opt_gm101.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm101.Location = New System.Drawing.Point(80, 19)
        Me.Opt_gm101.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm101.Name = "Opt_gm101"
        Me.Opt_gm101.Size = New System.Drawing.Size(60, 24)
        Me.Opt_gm101.TabIndex = 1
        Me.Opt_gm101.TabStop = True
        Me.Opt_gm101.Text = "杭考慮"
        Me.Opt_gm101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm101.UseVisualStyleBackColor = True
        '
        'Opt_gm100
        '
        Me.Opt_gm100.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm100.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm100.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm100.Name = "Opt_gm100"
        Me.Opt_gm100.Size = New System.Drawing.Size(60, 24)
        Me.Opt_gm100.TabIndex = 0
        Me.Opt_gm100.TabStop = True
        Me.Opt_gm100.Text = "連続梁"
        Me.Opt_gm100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm100.UseVisualStyleBackColor = True
        '
        'Gpb_gm004
        '
        Me.Gpb_gm004.Controls.Add(Me.Pnl_gm001)
        Me.Gpb_gm004.Location = New System.Drawing.Point(215, 16)
        Me.Gpb_gm004.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm004.Name = "Gpb_gm004"
        Me.Gpb_gm004.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm004.Size = New System.Drawing.Size(200, 53)
        Me.Gpb_gm004.TabIndex = 2
        Me.Gpb_gm004.TabStop = False
        Me.Gpb_gm004.Text = "影響線の使用方法"
        '
        'Pnl_gm001
        '
        Me.Pnl_gm001.Controls.Add(Me.Cmb_gm001)
        Me.Pnl_gm001.Controls.Add(Me.Btn_gm002)
        Me.Pnl_gm001.Controls.Add(Me.Btn_gm003)
        Me.Pnl_gm001.Location = New System.Drawing.Point(4, 19)
        Me.Pnl_gm001.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm001.Name = "Pnl_gm001"
        Me.Pnl_gm001.Size = New System.Drawing.Size(192, 29)
        Me.Pnl_gm001.TabIndex = 39
        '
        'Cmb_gm001
        '
        Me.Cmb_gm001.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm001.FormattingEnabled = True
        Me.Cmb_gm001.Location = New System.Drawing.Point(3, 2)
        Me.Cmb_gm001.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm001.Name = "Cmb_gm001"
        Me.Cmb_gm001.Size = New System.Drawing.Size(132, 23)
        Me.Cmb_gm001.TabIndex = 0
        '
        'Btn_gm002
        '
        Me.Btn_gm002.Location = New System.Drawing.Point(135, 1)
        Me.Btn_gm002.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm002.Name = "Btn_gm002"
        Me.Btn_gm002.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm002.TabIndex = 1
        Me.Btn_gm002.Text = "<"
        Me.Btn_gm002.UseVisualStyleBackColor = True
        '
        'Btn_gm003
        '
        Me.Btn_gm003.Location = New System.Drawing.Point(161, 1)
        Me.Btn_gm003.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm003.Name = "Btn_gm003"
        Me.Btn_gm003.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm003.TabIndex = 2
        Me.Btn_gm003.Text = ">"
        Me.Btn_gm003.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Txt_gm000)
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Controls.Add(Me.Label12)
        Me.Panel6.Controls.Add(Me.Txt_gm002)
        Me.Panel6.Controls.Add(Me.Txt_gm001)
        Me.Panel6.Controls.Add(Me.Label15)
        Me.Panel6.Location = New System.Drawing.Point(8, 23)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(201, 100)
        Me.Panel6.TabIndex = 0
        '
        'Txt_gm000
        '
        Me.Txt_gm000.Location = New System.Drawing.Point(109, 4)
        Me.Txt_gm000.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm000.Name = "Txt_gm000"
        Me.Txt_gm000.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm000.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(19, 58)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 15)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = "割増率(％)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(40, 8)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(58, 15)
        Me.Label12.TabIndex = 34
        Me.Label12.Text = "全長(m)"
        '
        'Txt_gm002
        '
        Me.Txt_gm002.Location = New System.Drawing.Point(109, 54)
        Me.Txt_gm002.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm002.Name = "Txt_gm002"
        Me.Txt_gm002.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm002.TabIndex = 2
        '
        'Txt_gm001
        '
        Me.Txt_gm001.Location = New System.Drawing.Point(109, 29)
        Me.Txt_gm001.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm001.Name = "Txt_gm001"
        Me.Txt_gm001.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm001.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(4, 33)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(92, 15)
        Me.Label15.TabIndex = 35
        Me.Label15.Text = "載荷台数(台)"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Txt_gm004)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Txt_gm003)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 159)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(201, 70)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "算定結果"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 44)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 15)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "水平力(kN)"
        '
        'Txt_gm004
        '
        Me.Txt_gm004.Location = New System.Drawing.Point(102, 40)
        Me.Txt_gm004.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm004.Name = "Txt_gm004"
        Me.Txt_gm004.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm004.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 19)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 15)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "鉛直力(kN)"
        '
        'Txt_gm003
        '
        Me.Txt_gm003.Location = New System.Drawing.Point(102, 15)
        Me.Txt_gm003.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm003.Name = "Txt_gm003"
        Me.Txt_gm003.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm003.TabIndex = 0
        '
        'Gpb_gm003
        '
        Me.Gpb_gm003.Controls.Add(Me.Panel4)
        Me.Gpb_gm003.Controls.Add(Me.Pnl_gm000)
        Me.Gpb_gm003.Location = New System.Drawing.Point(215, 72)
        Me.Gpb_gm003.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm003.Name = "Gpb_gm003"
        Me.Gpb_gm003.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm003.Size = New System.Drawing.Size(200, 53)
        Me.Gpb_gm003.TabIndex = 1
        Me.Gpb_gm003.TabStop = False
        Me.Gpb_gm003.Text = "移動荷重の設置方法"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Btn_gm005)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.Cmb_gm002)
        Me.Panel4.Controls.Add(Me.Btn_gm004)
        Me.Panel4.Location = New System.Drawing.Point(12, 71)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(379, 30)
        Me.Panel4.TabIndex = 40
        '
        'Btn_gm005
        '
        Me.Btn_gm005.Location = New System.Drawing.Point(337, 4)
        Me.Btn_gm005.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm005.Name = "Btn_gm005"
        Me.Btn_gm005.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm005.TabIndex = 47
        Me.Btn_gm005.Text = ">"
        Me.Btn_gm005.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 8)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(124, 15)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "影響線の計算方法"
        '
        'Cmb_gm002
        '
        Me.Cmb_gm002.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm002.FormattingEnabled = True
        Me.Cmb_gm002.Location = New System.Drawing.Point(163, 4)
        Me.Cmb_gm002.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm002.Name = "Cmb_gm002"
        Me.Cmb_gm002.Size = New System.Drawing.Size(145, 23)
        Me.Cmb_gm002.TabIndex = 45
        '
        'Btn_gm004
        '
        Me.Btn_gm004.Location = New System.Drawing.Point(312, 4)
        Me.Btn_gm004.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm004.Name = "Btn_gm004"
        Me.Btn_gm004.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm004.TabIndex = 46
        Me.Btn_gm004.Text = "<"
        Me.Btn_gm004.UseVisualStyleBackColor = True
        '
        'Pnl_gm000
        '
        Me.Pnl_gm000.Controls.Add(Me.Cmb_gm000)
        Me.Pnl_gm000.Controls.Add(Me.Btn_gm000)
        Me.Pnl_gm000.Controls.Add(Me.Btn_gm001)
        Me.Pnl_gm000.Location = New System.Drawing.Point(5, 19)
        Me.Pnl_gm000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm000.Name = "Pnl_gm000"
        Me.Pnl_gm000.Size = New System.Drawing.Size(192, 29)
        Me.Pnl_gm000.TabIndex = 38
        '
        'Cmb_gm000
        '
        Me.Cmb_gm000.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm000.FormattingEnabled = True
        Me.Cmb_gm000.Location = New System.Drawing.Point(3, 2)
        Me.Cmb_gm000.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm000.Name = "Cmb_gm000"
        Me.Cmb_gm000.Size = New System.Drawing.Size(132, 23)
        Me.Cmb_gm000.TabIndex = 0
        '
        'Btn_gm000
        '
        Me.Btn_gm000.Location = New System.Drawing.Point(135, 1)
        Me.Btn_gm000.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm000.Name = "Btn_gm000"
        Me.Btn_gm000.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm000.TabIndex = 1
        Me.Btn_gm000.Text = "<"
        Me.Btn_gm000.UseVisualStyleBackColor = True
        '
        'Btn_gm001
        '
        Me.Btn_gm001.Location = New System.Drawing.Point(161, 1)
        Me.Btn_gm001.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm001.Name = "Btn_gm001"
        Me.Btn_gm001.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm001.TabIndex = 2
        Me.Btn_gm001.Text = ">"
        Me.Btn_gm001.UseVisualStyleBackColor = True
        '
        'GridofTKLst
        '
        Me.GridofTKLst.AEC_Cell_Col_Flg = True
        Me.GridofTKLst.AEC_Cell_EditFlg = True
        Me.GridofTKLst.AEC_Cell_MAX_Value = 0
        Me.GridofTKLst.AEC_Cell_MIN_Value = 0
        Me.GridofTKLst.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTKLst.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTKLst.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTKLst.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofTKLst.AEC_EnterFlg = False
        Me.GridofTKLst.AEC_GridName = ""
        Me.GridofTKLst.AEC_Gyo_CFlg = False
        Me.GridofTKLst.AEC_Gyo_Nmax = 0
        Me.GridofTKLst.AEC_HelpMsgCtl = Nothing
        Me.GridofTKLst.AEC_HelpMsgFlag = False
        Me.GridofTKLst.Aec_Img_Click_Flg = True
        Me.GridofTKLst.AEC_Img_Enb_Change = 0
        Me.GridofTKLst.AEC_KeyCmdDelFlg = False
        Me.GridofTKLst.AEC_LeaveEv_Flg = 0
        Me.GridofTKLst.AEC_LineMenuFlag = False
        Me.GridofTKLst.AEC_LineNoFlag = False
        Me.GridofTKLst.AEC_ReadOnly_Flg = False
        Me.GridofTKLst.AEC_RowCount = 0
        Me.GridofTKLst.AEC_SelectCellColor_Flg = False
        Me.GridofTKLst.AEC_Txt_Enb_Change = 0
        Me.GridofTKLst.AllowUserToAddRows = False
        Me.GridofTKLst.AllowUserToDeleteRows = False
        Me.GridofTKLst.AllowUserToResizeColumns = False
        Me.GridofTKLst.AllowUserToResizeRows = False
        Me.GridofTKLst.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKLst.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofTKLst.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTKLst.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofTKLst.Location = New System.Drawing.Point(637, 311)
        Me.GridofTKLst.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofTKLst.Name = "GridofTKLst"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKLst.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofTKLst.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTKLst.RowTemplate.Height = 18
        Me.GridofTKLst.ShowCellToolTips = False
        Me.GridofTKLst.Size = New System.Drawing.Size(282, 229)
        Me.GridofTKLst.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Pic_gm00)
        Me.Panel1.Location = New System.Drawing.Point(28, 4)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(899, 299)
        Me.Panel1.TabIndex = 0
        '
        'Pic_gm00
        '
        Me.Pic_gm00.BackColor = System.Drawing.Color.Black
        Me.Pic_gm00.Location = New System.Drawing.Point(7, 6)
        Me.Pic_gm00.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm00.Name = "Pic_gm00"
        Me.Pic_gm00.Size = New System.Drawing.Size(884, 288)
        Me.Pic_gm00.TabIndex = 30
        Me.Pic_gm00.TabStop = False
        '
        'Tab_gm01
        '
        Me.Tab_gm01.Controls.Add(Me.Gpb_gm000)
        Me.Tab_gm01.Controls.Add(Me.Panel5)
        Me.Tab_gm01.Location = New System.Drawing.Point(4, 28)
        Me.Tab_gm01.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_gm01.Name = "Tab_gm01"
        Me.Tab_gm01.Size = New System.Drawing.Size(936, 549)
        Me.Tab_gm01.TabIndex = 1
        Me.Tab_gm01.Text = "計算結果"
        Me.Tab_gm01.UseVisualStyleBackColor = True
        '
        'Gpb_gm000
        '
        Me.Gpb_gm000.Controls.Add(Me.GroupBox5)
        Me.Gpb_gm000.Controls.Add(Me.Gpb_gm001)
        Me.Gpb_gm000.Controls.Add(Me.GroupBox6)
        Me.Gpb_gm000.Controls.Add(Me.GroupBox4)
        Me.Gpb_gm000.Location = New System.Drawing.Point(35, 305)
        Me.Gpb_gm000.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm000.Name = "Gpb_gm000"
        Me.Gpb_gm000.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm000.Size = New System.Drawing.Size(884, 236)
        Me.Gpb_gm000.TabIndex = 1
        Me.Gpb_gm000.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Opt_gm003)
        Me.GroupBox5.Controls.Add(Me.Opt_gm002)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 85)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(201, 51)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "方向"
        '
        'Opt_gm003
        '
        Me.Opt_gm003.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm003.Location = New System.Drawing.Point(123, 19)
        Me.Opt_gm003.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm003.Name = "Opt_gm003"
        Me.Opt_gm003.Size = New System.Drawing.Size(60, 24)
        Me.Opt_gm003.TabIndex = 1
        Me.Opt_gm003.TabStop = True
        Me.Opt_gm003.Text = "右側"
        Me.Opt_gm003.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm003.UseVisualStyleBackColor = True
        '
        'Opt_gm002
        '
        Me.Opt_gm002.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm002.Location = New System.Drawing.Point(63, 19)
        Me.Opt_gm002.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm002.Name = "Opt_gm002"
        Me.Opt_gm002.Size = New System.Drawing.Size(60, 24)
        Me.Opt_gm002.TabIndex = 0
        Me.Opt_gm002.TabStop = True
        Me.Opt_gm002.Text = "左側"
        Me.Opt_gm002.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm002.UseVisualStyleBackColor = True
        '
        'Gpb_gm001
        '
        Me.Gpb_gm001.Controls.Add(Me.GridofTKData00)
        Me.Gpb_gm001.Controls.Add(Me.GridofTKPos00)
        Me.Gpb_gm001.Location = New System.Drawing.Point(217, 11)
        Me.Gpb_gm001.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm001.Name = "Gpb_gm001"
        Me.Gpb_gm001.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm001.Size = New System.Drawing.Size(658, 218)
        Me.Gpb_gm001.TabIndex = 3
        Me.Gpb_gm001.TabStop = False
        '
        'GridofTKData00
        '
        Me.GridofTKData00.AEC_Cell_Col_Flg = True
        Me.GridofTKData00.AEC_Cell_EditFlg = True
        Me.GridofTKData00.AEC_Cell_MAX_Value = 0
        Me.GridofTKData00.AEC_Cell_MIN_Value = 0
        Me.GridofTKData00.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTKData00.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTKData00.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTKData00.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofTKData00.AEC_EnterFlg = False
        Me.GridofTKData00.AEC_GridName = ""
        Me.GridofTKData00.AEC_Gyo_CFlg = False
        Me.GridofTKData00.AEC_Gyo_Nmax = 0
        Me.GridofTKData00.AEC_HelpMsgCtl = Nothing
        Me.GridofTKData00.AEC_HelpMsgFlag = False
        Me.GridofTKData00.Aec_Img_Click_Flg = True
        Me.GridofTKData00.AEC_Img_Enb_Change = 0
        Me.GridofTKData00.AEC_KeyCmdDelFlg = False
        Me.GridofTKData00.AEC_LeaveEv_Flg = 0
        Me.GridofTKData00.AEC_LineMenuFlag = False
        Me.GridofTKData00.AEC_LineNoFlag = False
        Me.GridofTKData00.AEC_ReadOnly_Flg = False
        Me.GridofTKData00.AEC_RowCount = 0
        Me.GridofTKData00.AEC_SelectCellColor_Flg = False
        Me.GridofTKData00.AEC_Txt_Enb_Change = 0
        Me.GridofTKData00.AllowUserToAddRows = False
        Me.GridofTKData00.AllowUserToDeleteRows = False
        Me.GridofTKData00.AllowUserToResizeColumns = False
        Me.GridofTKData00.AllowUserToResizeRows = False
        Me.GridofTKData00.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKData00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofTKData00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTKData00.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofTKData00.Location = New System.Drawing.Point(208, 19)
        Me.GridofTKData00.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofTKData00.Name = "GridofTKData00"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKData00.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofTKData00.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTKData00.RowTemplate.Height = 18
        Me.GridofTKData00.ShowCellToolTips = False
        Me.GridofTKData00.Size = New System.Drawing.Size(442, 191)
        Me.GridofTKData00.TabIndex = 2
        '
        'GridofTKPos00
        '
        Me.GridofTKPos00.AEC_Cell_Col_Flg = True
        Me.GridofTKPos00.AEC_Cell_EditFlg = True
        Me.GridofTKPos00.AEC_Cell_MAX_Value = 0
        Me.GridofTKPos00.AEC_Cell_MIN_Value = 0
        Me.GridofTKPos00.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTKPos00.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTKPos00.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTKPos00.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofTKPos00.AEC_EnterFlg = False
        Me.GridofTKPos00.AEC_GridName = ""
        Me.GridofTKPos00.AEC_Gyo_CFlg = False
        Me.GridofTKPos00.AEC_Gyo_Nmax = 0
        Me.GridofTKPos00.AEC_HelpMsgCtl = Nothing
        Me.GridofTKPos00.AEC_HelpMsgFlag = False
        Me.GridofTKPos00.Aec_Img_Click_Flg = True
        Me.GridofTKPos00.AEC_Img_Enb_Change = 0
        Me.GridofTKPos00.AEC_KeyCmdDelFlg = False
        Me.GridofTKPos00.AEC_LeaveEv_Flg = 0
        Me.GridofTKPos00.AEC_LineMenuFlag = False
        Me.GridofTKPos00.AEC_LineNoFlag = False
        Me.GridofTKPos00.AEC_ReadOnly_Flg = False
        Me.GridofTKPos00.AEC_RowCount = 0
        Me.GridofTKPos00.AEC_SelectCellColor_Flg = False
        Me.GridofTKPos00.AEC_Txt_Enb_Change = 0
        Me.GridofTKPos00.AllowUserToAddRows = False
        Me.GridofTKPos00.AllowUserToDeleteRows = False
        Me.GridofTKPos00.AllowUserToResizeColumns = False
        Me.GridofTKPos00.AllowUserToResizeRows = False
        Me.GridofTKPos00.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKPos00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofTKPos00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTKPos00.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridofTKPos00.Location = New System.Drawing.Point(8, 19)
        Me.GridofTKPos00.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofTKPos00.Name = "GridofTKPos00"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKPos00.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofTKPos00.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTKPos00.RowTemplate.Height = 18
        Me.GridofTKPos00.ShowCellToolTips = False
        Me.GridofTKPos00.Size = New System.Drawing.Size(192, 191)
        Me.GridofTKPos00.TabIndex = 1
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.Txt_gm006)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.Txt_gm005)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 159)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Size = New System.Drawing.Size(201, 70)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "算定結果"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 46)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(79, 15)
        Me.Label7.TabIndex = 39
        Me.Label7.Text = "水平力(kN)"
        '
        'Txt_gm006
        '
        Me.Txt_gm006.Location = New System.Drawing.Point(102, 42)
        Me.Txt_gm006.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm006.Name = "Txt_gm006"
        Me.Txt_gm006.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm006.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 21)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 15)
        Me.Label8.TabIndex = 38
        Me.Label8.Text = "鉛直力(kN)"
        '
        'Txt_gm005
        '
        Me.Txt_gm005.Location = New System.Drawing.Point(102, 17)
        Me.Txt_gm005.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm005.Name = "Txt_gm005"
        Me.Txt_gm005.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm005.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Opt_gm001)
        Me.GroupBox4.Controls.Add(Me.Opt_gm000)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 12)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(201, 51)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "荷重"
        '
        'Opt_gm001
        '
        Me.Opt_gm001.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm001.Location = New System.Drawing.Point(123, 18)
        Me.Opt_gm001.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm001.Name = "Opt_gm001"
        Me.Opt_gm001.Size = New System.Drawing.Size(60, 24)
        Me.Opt_gm001.TabIndex = 1
        Me.Opt_gm001.TabStop = True
        Me.Opt_gm001.Text = "水平力"
        Me.Opt_gm001.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm001.UseVisualStyleBackColor = True
        '
        'Opt_gm000
        '
        Me.Opt_gm000.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm000.Location = New System.Drawing.Point(63, 18)
        Me.Opt_gm000.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm000.Name = "Opt_gm000"
        Me.Opt_gm000.Size = New System.Drawing.Size(60, 24)
        Me.Opt_gm000.TabIndex = 0
        Me.Opt_gm000.TabStop = True
        Me.Opt_gm000.Text = "鉛直力"
        Me.Opt_gm000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm000.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Pic_gm01)
        Me.Panel5.Location = New System.Drawing.Point(28, 4)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(899, 299)
        Me.Panel5.TabIndex = 0
        '
        'Pic_gm01
        '
        Me.Pic_gm01.BackColor = System.Drawing.Color.Black
        Me.Pic_gm01.Location = New System.Drawing.Point(7, 6)
        Me.Pic_gm01.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm01.Name = "Pic_gm01"
        Me.Pic_gm01.Size = New System.Drawing.Size(884, 288)
        Me.Pic_gm01.TabIndex = 31
        Me.Pic_gm01.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Bt_Read, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Bt_Cancel, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Bt_Save, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Bt_OK, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Btn_Cal, 2, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(300, 637)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(640, 38)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'Bt_Read
        '
        Me.Bt_Read.Location = New System.Drawing.Point(4, 4)
        Me.Bt_Read.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Read.Name = "Bt_Read"
        Me.Bt_Read.Size = New System.Drawing.Size(119, 30)
        Me.Bt_Read.TabIndex = 0
        Me.Bt_Read.Text = "荷重データ読込"
        Me.Bt_Read.UseVisualStyleBackColor = True
        '
        'Bt_Cancel
        '
        Me.Bt_Cancel.Location = New System.Drawing.Point(516, 4)
        Me.Bt_Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Cancel.Name = "Bt_Cancel"
        Me.Bt_Cancel.Size = New System.Drawing.Size(119, 30)
        Me.Bt_Cancel.TabIndex = 4
        Me.Bt_Cancel.Text = "キャンセル"
        Me.Bt_Cancel.UseVisualStyleBackColor = True
        '
        'Bt_Save
        '
        Me.Bt_Save.Location = New System.Drawing.Point(132, 4)
        Me.Bt_Save.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Save.Name = "Bt_Save"
        Me.Bt_Save.Size = New System.Drawing.Size(119, 30)
        Me.Bt_Save.TabIndex = 1
        Me.Bt_Save.Text = "荷重データ書込"
        Me.Bt_Save.UseVisualStyleBackColor = True
        '
        'Bt_OK
        '
        Me.Bt_OK.Location = New System.Drawing.Point(388, 4)
        Me.Bt_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_OK.Name = "Bt_OK"
        Me.Bt_OK.Size = New System.Drawing.Size(119, 30)
        Me.Bt_OK.TabIndex = 3
        Me.Bt_OK.Text = "OK"
        Me.Bt_OK.UseVisualStyleBackColor = True
        '
        'Btn_Cal
        '
        Me.Btn_Cal.Location = New System.Drawing.Point(260, 4)
        Me.Btn_Cal.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Cal.Name = "Btn_Cal"
        Me.Btn_Cal.Size = New System.Drawing.Size(119, 30)
        Me.Btn_Cal.TabIndex = 2
        Me.Btn_Cal.Text = "計算"
        Me.Btn_Cal.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルFToolStripMenuItem, Me.Menu_Item_RunCal})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(944, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ファイルFToolStripMenuItem
        '
        Me.ファイルFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_Read, Me.MenuItem_Save})
        Me.ファイルFToolStripMenuItem.Name = "ファイルFToolStripMenuItem"
        Me.ファイルFToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.ファイルFToolStripMenuItem.Text = "ファイル(&F)"
        '
        'MenuItem_Read
        '
        Me.MenuItem_Read.Name = "MenuItem_Read"
        Me.MenuItem_Read.Size = New System.Drawing.Size(165, 22)
        Me.MenuItem_Read.Text = "荷重データ読込(&O)"
        '
        'MenuItem_Save
        '
        Me.MenuItem_Save.Name = "MenuItem_Save"
        Me.MenuItem_Save.Size = New System.Drawing.Size(165, 22)
        Me.MenuItem_Save.Text = "荷重データ書込(&S)"
        '
        'Menu_Item_RunCal
        '
        Me.Menu_Item_RunCal.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_Cal})
        Me.Menu_Item_RunCal.Name = "Menu_Item_RunCal"
        Me.Menu_Item_RunCal.Size = New System.Drawing.Size(58, 20)
        Me.Menu_Item_RunCal.Text = "計算(&C)"
        '
        'MenuItem_Cal
        '
        Me.MenuItem_Cal.Name = "MenuItem_Cal"
        Me.MenuItem_Cal.Size = New System.Drawing.Size(112, 22)
        Me.MenuItem_Cal.Text = "実行(&S)"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripSeparator2, Me.ToolStripButton3})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(944, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "荷重データ読込"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "荷重データ書込"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "計算"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmTKList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(944, 681)
        Me.ControlBox = False
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Tab_C000)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTKList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "クレーン荷重"
        Me.Tab_C000.ResumeLayout(False)
        Me.Tab_gm00.ResumeLayout(False)
        Me.Gpb_gm002.ResumeLayout(False)
        Me.Gpb_gm010.ResumeLayout(False)
        Me.Gpb_gm004.ResumeLayout(False)
        Me.Pnl_gm001.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Gpb_gm003.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Pnl_gm000.ResumeLayout(False)
        CType(Me.GridofTKLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.Pic_gm00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_gm01.ResumeLayout(False)
        Me.Gpb_gm000.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.Gpb_gm001.ResumeLayout(False)
        CType(Me.GridofTKData00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofTKPos00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.Pic_gm01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tab_C000 As TabControl
    Friend WithEvents Tab_gm00 As TabPage
    Friend WithEvents Gpb_gm002 As GroupBox
    Friend WithEvents Gpb_gm003 As GroupBox
    Friend WithEvents Btn_gm005 As Button
    Friend WithEvents Btn_gm004 As Button
    Friend WithEvents Cmb_gm002 As ComboBox
    Friend WithEvents Btn_gm003 As Button
    Friend WithEvents Btn_gm002 As Button
    Friend WithEvents Cmb_gm001 As ComboBox
    Friend WithEvents Btn_gm001 As Button
    Friend WithEvents Btn_gm000 As Button
    Friend WithEvents Cmb_gm000 As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Txt_gm001 As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Txt_gm000 As TextBox
    Friend WithEvents GridofTKLst As AEC_GRID
    Friend WithEvents Panel1 As Panel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Bt_Read As Button
    Friend WithEvents Bt_Cancel As Button
    Friend WithEvents Bt_OK As Button
    Friend WithEvents Bt_Save As Button
    Friend WithEvents Btn_Cal As Button
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents ファイルFToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MenuItem_Read As ToolStripMenuItem
    Friend WithEvents MenuItem_Save As ToolStripMenuItem
    Friend WithEvents Menu_Item_RunCal As ToolStripMenuItem
    Friend WithEvents MenuItem_Cal As ToolStripMenuItem
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents ToolStripButton1 As ToolStripButton
    Friend WithEvents ToolStripButton2 As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents ToolStripButton3 As ToolStripButton
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Txt_gm004 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Txt_gm003 As TextBox
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Pnl_gm000 As Panel
    Friend WithEvents Pnl_gm001 As Panel
    Friend WithEvents Txt_gm002 As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Tab_gm01 As TabPage
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Pic_gm01 As PictureBox
    Friend WithEvents GridofTKPos00 As AEC_GRID
    Friend WithEvents Gpb_gm000 As GroupBox
    Friend WithEvents Pic_gm00 As PictureBox
    Friend WithEvents GridofTKData00 As AEC_GRID
    Friend WithEvents Gpb_gm001 As GroupBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Opt_gm003 As RadioButton
    Friend WithEvents Opt_gm002 As RadioButton
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Opt_gm001 As RadioButton
    Friend WithEvents Opt_gm000 As RadioButton
    Friend WithEvents Panel6 As Panel
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Txt_gm006 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Txt_gm005 As TextBox
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents Gpb_gm004 As GroupBox
    Friend WithEvents Gpb_gm010 As GroupBox
    Friend WithEvents Opt_gm101 As RadioButton
    Friend WithEvents Opt_gm100 As RadioButton
End Class
