Partial Class FrmM_CalJkn
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    '各コントロールの親は、宣言の並び（タブページ→グループ→中身の順）から決めています。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Tab_C007 = New System.Windows.Forms.TabControl()
        Me.Tab_P700 = New System.Windows.Forms.TabPage()
        Me.GridofCalJoken = New AEC_GRID()
        Me.Gpb_gm0728 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0711 = New System.Windows.Forms.CheckBox()
        Me.Panel56 = New System.Windows.Forms.Panel()
        Me.Gpb_gm0711 = New System.Windows.Forms.GroupBox()
        Me.Label233 = New System.Windows.Forms.Label()
        Me.Label234 = New System.Windows.Forms.Label()
        Me.Label236 = New System.Windows.Forms.Label()
        Me.Label237 = New System.Windows.Forms.Label()
        Me.Txt_gm0702 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0701 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0706 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0712 = New System.Windows.Forms.CheckBox()
        Me.Gpb_gm0721 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0736 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0735 = New System.Windows.Forms.RadioButton()
        Me.Chk_gm0710 = New System.Windows.Forms.CheckBox()
        Me.Opt_gm0712 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0708 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0735 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0771 = New System.Windows.Forms.RadioButton()
        Me.GroupBox49 = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0770 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0714 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0734 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0769 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0768 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0713 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0711 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0709 = New System.Windows.Forms.GroupBox()
        Me.Label248 = New System.Windows.Forms.Label()
        Me.Label247 = New System.Windows.Forms.Label()
        Me.Txt_gm0713 = New System.Windows.Forms.TextBox()
        Me.Opt_gm0716 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0715 = New System.Windows.Forms.RadioButton()
        Me.Txt_gm0700 = New System.Windows.Forms.TextBox()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0709 = New System.Windows.Forms.CheckBox()
        Me.Bt_Help0700 = New System.Windows.Forms.Button()
        Me.Gpb_gm0302 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0308 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0304 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0305 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0700 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0732 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0765 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0764 = New System.Windows.Forms.RadioButton()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0307 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0306 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0726 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0751 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0750 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0704 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0730 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0749 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0748 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0705 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0710 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0709 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0708 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0707 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0701 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0702 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0701 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0700 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0703 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0706 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0705 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0722 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm0702 = New System.Windows.Forms.Panel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Txt_gm0708 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0709 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Txt_gm0710 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Pnl_gm0701 = New System.Windows.Forms.Panel()
        Me.Txt_gm0707 = New System.Windows.Forms.TextBox()
        Me.Opt_gm0738 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0737 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0707 = New System.Windows.Forms.GroupBox()
        Me.Panel57 = New System.Windows.Forms.Panel()
        Me.Opt_gm0703 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0704 = New System.Windows.Forms.RadioButton()
        Me.Label283 = New System.Windows.Forms.Label()
        Me.Pnl_gm0723 = New System.Windows.Forms.Panel()
        Me.Opt_gm0742 = New System.Windows.Forms.RadioButton()
        Me.Label284 = New System.Windows.Forms.Label()
        Me.Opt_gm0741 = New System.Windows.Forms.RadioButton()
        Me.Pnl_gm0731 = New System.Windows.Forms.Panel()
        Me.Opt_gm0763 = New System.Windows.Forms.RadioButton()
        Me.Label285 = New System.Windows.Forms.Label()
        Me.Opt_gm0762 = New System.Windows.Forms.RadioButton()
        Me.Pnl_gm0733 = New System.Windows.Forms.Panel()
        Me.Opt_gm0766 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0767 = New System.Windows.Forms.RadioButton()
        Me.Label286 = New System.Windows.Forms.Label()
        Me.Panel61 = New System.Windows.Forms.Panel()
        Me.Opt_gm0761 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0760 = New System.Windows.Forms.RadioButton()
        Me.Label288 = New System.Windows.Forms.Label()
        Me.Pnl_gm0707 = New System.Windows.Forms.Panel()
        Me.Opt_gm0731 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0732 = New System.Windows.Forms.RadioButton()
        Me.Label287 = New System.Windows.Forms.Label()
        Me.Tab_P701 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm0309 = New System.Windows.Forms.GroupBox()
        Me.Label291 = New System.Windows.Forms.Label()
        Me.Label292 = New System.Windows.Forms.Label()
        Me.Opt_gm0333 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0332 = New System.Windows.Forms.RadioButton()
        Me.Label293 = New System.Windows.Forms.Label()
        Me.Label294 = New System.Windows.Forms.Label()
        Me.Opt_gm0331 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0330 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0715 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0737 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0775 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0774 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0728 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0727 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0729 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0759 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0758 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0710 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0730 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0729 = New System.Windows.Forms.RadioButton()
        Me.Bt_Help0701 = New System.Windows.Forms.Button()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0744 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0743 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0301 = New System.Windows.Forms.GroupBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0327 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0326 = New System.Windows.Forms.RadioButton()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Opt_gm0325 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0324 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0323 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0322 = New System.Windows.Forms.RadioButton()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Opt_gm0321 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0320 = New System.Windows.Forms.RadioButton()
        Me.Pnl_gm0712 = New System.Windows.Forms.Panel()
        Me.Chk_gm0720 = New System.Windows.Forms.CheckBox()
        Me.Pnl_gm0710 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0700 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0701 = New System.Windows.Forms.Button()
        Me.Btn_gm0704 = New System.Windows.Forms.Button()
        Me.Btn_gm0702 = New System.Windows.Forms.Button()
        Me.Btn_gm0700 = New System.Windows.Forms.Button()
        Me.Btn_gm0703 = New System.Windows.Forms.Button()
        Me.GridofKuiSeko = New AEC_GRID()
        Me.Gpb_gm0712 = New System.Windows.Forms.GroupBox()
        Me.Panel58 = New System.Windows.Forms.Panel()
        Me.Opt_gm0724 = New System.Windows.Forms.RadioButton()
        Me.Label289 = New System.Windows.Forms.Label()
        Me.Opt_gm0723 = New System.Windows.Forms.RadioButton()
        Me.Panel59 = New System.Windows.Forms.Panel()
        Me.Opt_gm0726 = New System.Windows.Forms.RadioButton()
        Me.Label290 = New System.Windows.Forms.Label()
        Me.Opt_gm0725 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0300 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0309 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0302 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0301 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0303 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0300 = New System.Windows.Forms.RadioButton()
        Me.Tab_P702 = New System.Windows.Forms.TabPage()
        Me.Bt_Help0702 = New System.Windows.Forms.Button()
        Me.Gpb_gm0725 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm0705 = New System.Windows.Forms.Panel()
        Me.Label243 = New System.Windows.Forms.Label()
        Me.Txt_gm0712 = New System.Windows.Forms.TextBox()
        Me.Opt_gm0746 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0747 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0724 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm0703 = New System.Windows.Forms.Panel()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.Txt_gm0711 = New System.Windows.Forms.TextBox()
        Me.Opt_gm0739 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0740 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0720 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0733 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0734 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0717 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0721 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0722 = New System.Windows.Forms.RadioButton()
        Me.Pnl_gm0714 = New System.Windows.Forms.Panel()
        Me.Pnl_gm0711 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0701 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0712 = New System.Windows.Forms.Button()
        Me.Btn_gm0714 = New System.Windows.Forms.Button()
        Me.Btn_gm0710 = New System.Windows.Forms.Button()
        Me.Btn_gm0711 = New System.Windows.Forms.Button()
        Me.Btn_gm0713 = New System.Windows.Forms.Button()
        Me.Chk_gm0721 = New System.Windows.Forms.CheckBox()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.GridofKuiTob = New AEC_GRID()
        Me.Gpb_gm0716 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm0704 = New System.Windows.Forms.Panel()
        Me.Chk_gm0708 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0707 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0706 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0705 = New System.Windows.Forms.CheckBox()
        Me.Label241 = New System.Windows.Forms.Label()
        Me.Pnl_gm0700 = New System.Windows.Forms.Panel()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Txt_gm0703 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0706 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0704 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0705 = New System.Windows.Forms.TextBox()
        Me.Chk_gm0704 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0703 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0702 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0701 = New System.Windows.Forms.CheckBox()
        Me.Tab_P703 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm0736 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0773 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0772 = New System.Windows.Forms.RadioButton()
        Me.Bt_Help0703 = New System.Windows.Forms.Button()
        Me.Gpb_gm0727 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0753 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0752 = New System.Windows.Forms.RadioButton()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0757 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0756 = New System.Windows.Forms.RadioButton()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0755 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0754 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0719 = New System.Windows.Forms.GroupBox()
        Me.GridofBKS_Name = New AEC_GRID()
        Me.Opt_gm0720 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0719 = New System.Windows.Forms.RadioButton()
        Me.GridofCaseName = New AEC_GRID()
        Me.Gpb_gm0718 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0718 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0717 = New System.Windows.Forms.RadioButton()
        Me.Chk_gm0713 = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Tab_P704 = New System.Windows.Forms.TabPage()
        Me.Bt_Help0704 = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Tab_C007.SuspendLayout()
        Me.Tab_P700.SuspendLayout()
        CType(Me.GridofCalJoken, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0728.SuspendLayout()
        Me.Panel56.SuspendLayout()
        Me.Gpb_gm0711.SuspendLayout()
        Me.Gpb_gm0706.SuspendLayout()
        Me.Gpb_gm0721.SuspendLayout()
        Me.Gpb_gm0708.SuspendLayout()
        Me.Gpb_gm0735.SuspendLayout()
        Me.GroupBox49.SuspendLayout()
        Me.Gpb_gm0734.SuspendLayout()
        Me.Gpb_gm0709.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.Gpb_gm0302.SuspendLayout()
        Me.Gpb_gm0700.SuspendLayout()
        Me.Gpb_gm0732.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.Gpb_gm0726.SuspendLayout()
        Me.Gpb_gm0704.SuspendLayout()
        Me.Gpb_gm0730.SuspendLayout()
        Me.Gpb_gm0705.SuspendLayout()
        Me.Gpb_gm0701.SuspendLayout()
        Me.Gpb_gm0703.SuspendLayout()
        Me.Gpb_gm0722.SuspendLayout()
        Me.Pnl_gm0702.SuspendLayout()
        Me.Pnl_gm0701.SuspendLayout()
        Me.Gpb_gm0707.SuspendLayout()
        Me.Panel57.SuspendLayout()
        Me.Pnl_gm0723.SuspendLayout()
        Me.Pnl_gm0731.SuspendLayout()
        Me.Pnl_gm0733.SuspendLayout()
        Me.Panel61.SuspendLayout()
        Me.Pnl_gm0707.SuspendLayout()
        Me.Tab_P701.SuspendLayout()
        Me.Gpb_gm0309.SuspendLayout()
        Me.Gpb_gm0715.SuspendLayout()
        Me.Gpb_gm0737.SuspendLayout()
        Me.Gpb_gm0729.SuspendLayout()
        Me.Gpb_gm0710.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.Gpb_gm0301.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.Pnl_gm0712.SuspendLayout()
        Me.Pnl_gm0710.SuspendLayout()
        CType(Me.GridofKuiSeko, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0712.SuspendLayout()
        Me.Panel58.SuspendLayout()
        Me.Panel59.SuspendLayout()
        Me.Gpb_gm0300.SuspendLayout()
        Me.Tab_P702.SuspendLayout()
        Me.Gpb_gm0725.SuspendLayout()
        Me.Pnl_gm0705.SuspendLayout()
        Me.Gpb_gm0724.SuspendLayout()
        Me.Pnl_gm0703.SuspendLayout()
        Me.Gpb_gm0720.SuspendLayout()
        Me.Gpb_gm0717.SuspendLayout()
        Me.Pnl_gm0714.SuspendLayout()
        Me.Pnl_gm0711.SuspendLayout()
        CType(Me.GridofKuiTob, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0716.SuspendLayout()
        Me.Pnl_gm0704.SuspendLayout()
        Me.Pnl_gm0700.SuspendLayout()
        Me.Tab_P703.SuspendLayout()
        Me.Gpb_gm0736.SuspendLayout()
        Me.Gpb_gm0727.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.Gpb_gm0719.SuspendLayout()
        CType(Me.GridofBKS_Name, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofCaseName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0718.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Tab_P704.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C007
        '
        Me.Tab_C007.Controls.Add(Me.Tab_P700)
        Me.Tab_C007.Controls.Add(Me.Tab_P701)
        Me.Tab_C007.Controls.Add(Me.Tab_P702)
        Me.Tab_C007.Controls.Add(Me.Tab_P703)
        Me.Tab_C007.Controls.Add(Me.Tab_P704)
        Me.Tab_C007.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C007.Location = New System.Drawing.Point(23, 29)
        Me.Tab_C007.Name = "Tab_C007"
        Me.Tab_C007.SelectedIndex = 0
        Me.Tab_C007.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C007.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C007.TabIndex = 0
        '
        'Tab_P700
        '
        Me.Tab_P700.Controls.Add(Me.GridofCalJoken)
        Me.Tab_P700.Controls.Add(Me.Gpb_gm0728)
        Me.Tab_P700.Controls.Add(Me.Panel56)
        Me.Tab_P700.Controls.Add(Me.Gpb_gm0706)
        Me.Tab_P700.Controls.Add(Me.Gpb_gm0709)
        Me.Tab_P700.Controls.Add(Me.GroupBox21)
        Me.Tab_P700.Controls.Add(Me.Bt_Help0700)
        Me.Tab_P700.Controls.Add(Me.Gpb_gm0302)
        Me.Tab_P700.Controls.Add(Me.Gpb_gm0700)
        Me.Tab_P700.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P700.Name = "Tab_P700"
        Me.Tab_P700.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P700.AutoScroll = True
        Me.Tab_P700.TabIndex = 0
        Me.Tab_P700.Text = "計算条件"
        Me.Tab_P700.UseVisualStyleBackColor = True
        '
        'GridofCalJoken
        '
        Me.GridofCalJoken.Location = New System.Drawing.Point(6, 28)
        Me.GridofCalJoken.Name = "GridofCalJoken"
        Me.GridofCalJoken.Size = New System.Drawing.Size(922, 130)
        Me.GridofCalJoken.TabIndex = 0
        '
        'Gpb_gm0728
        '
        Me.Gpb_gm0728.Controls.Add(Me.Chk_gm0711)
        Me.Gpb_gm0728.Location = New System.Drawing.Point(6, 164)
        Me.Gpb_gm0728.Name = "Gpb_gm0728"
        Me.Gpb_gm0728.Size = New System.Drawing.Size(236, 48)
        Me.Gpb_gm0728.TabIndex = 1
        Me.Gpb_gm0728.TabStop = False
        Me.Gpb_gm0728.Text = "杭補強"
        '
        'Chk_gm0711
        '
        Me.Chk_gm0711.AutoSize = True
        Me.Chk_gm0711.Location = New System.Drawing.Point(8, 20)
        Me.Chk_gm0711.Name = "Chk_gm0711"
        Me.Chk_gm0711.Size = New System.Drawing.Size(185, 19)
        Me.Chk_gm0711.TabIndex = 0
        Me.Chk_gm0711.Text = "補強部の腐食を考慮する"
        Me.Chk_gm0711.UseVisualStyleBackColor = True
        '
        'Panel56
        '
        Me.Panel56.Controls.Add(Me.Gpb_gm0711)
        Me.Panel56.Location = New System.Drawing.Point(6, 218)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(236, 76)
        Me.Panel56.TabIndex = 2
        '
        'Gpb_gm0711
        '
        Me.Gpb_gm0711.Controls.Add(Me.Label233)
        Me.Gpb_gm0711.Controls.Add(Me.Label234)
        Me.Gpb_gm0711.Controls.Add(Me.Label236)
        Me.Gpb_gm0711.Controls.Add(Me.Label237)
        Me.Gpb_gm0711.Controls.Add(Me.Txt_gm0702)
        Me.Gpb_gm0711.Controls.Add(Me.Txt_gm0701)
        Me.Gpb_gm0711.Location = New System.Drawing.Point(0, 0)
        Me.Gpb_gm0711.Name = "Gpb_gm0711"
        Me.Gpb_gm0711.Size = New System.Drawing.Size(236, 76)
        Me.Gpb_gm0711.TabIndex = 0
        Me.Gpb_gm0711.TabStop = False
        Me.Gpb_gm0711.Text = "波力"
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.Location = New System.Drawing.Point(8, 23)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(105, 15)
        Me.Label233.TabIndex = 0
        Me.Label233.Text = "海水の単位重量"
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.Location = New System.Drawing.Point(178, 23)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(40, 15)
        Me.Label234.TabIndex = 1
        Me.Label234.Text = "kN/m3"
        '
        'Label236
        '
        Me.Label236.AutoSize = True
        Me.Label236.Location = New System.Drawing.Point(8, 49)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(60, 15)
        Me.Label236.TabIndex = 2
        Me.Label236.Text = "入射波高"
        Me.Label236.Visible = False
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.Location = New System.Drawing.Point(178, 49)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(8, 15)
        Me.Label237.TabIndex = 3
        Me.Label237.Text = "m"
        Me.Label237.Visible = False
        '
        'Txt_gm0702
        '
        Me.Txt_gm0702.Location = New System.Drawing.Point(114, 46)
        Me.Txt_gm0702.Name = "Txt_gm0702"
        Me.Txt_gm0702.Size = New System.Drawing.Size(60, 22)
        Me.Txt_gm0702.TabIndex = 4
        '
        'Txt_gm0701
        '
        Me.Txt_gm0701.Location = New System.Drawing.Point(114, 20)
        Me.Txt_gm0701.Name = "Txt_gm0701"
        Me.Txt_gm0701.Size = New System.Drawing.Size(60, 22)
        Me.Txt_gm0701.TabIndex = 5
        '
        'Gpb_gm0706
        '
        Me.Gpb_gm0706.Controls.Add(Me.Chk_gm0712)
        Me.Gpb_gm0706.Controls.Add(Me.Gpb_gm0721)
        Me.Gpb_gm0706.Controls.Add(Me.Chk_gm0710)
        Me.Gpb_gm0706.Controls.Add(Me.Opt_gm0712)
        Me.Gpb_gm0706.Controls.Add(Me.Gpb_gm0708)
        Me.Gpb_gm0706.Controls.Add(Me.Opt_gm0711)
        Me.Gpb_gm0706.Location = New System.Drawing.Point(248, 164)
        Me.Gpb_gm0706.Name = "Gpb_gm0706"
        Me.Gpb_gm0706.Size = New System.Drawing.Size(220, 202)
        Me.Gpb_gm0706.TabIndex = 3
        Me.Gpb_gm0706.TabStop = False
        Me.Gpb_gm0706.Text = "杭応力の照査方法"
        '
        'Chk_gm0712
        '
        Me.Chk_gm0712.AutoSize = True
        Me.Chk_gm0712.Location = New System.Drawing.Point(8, 46)
        Me.Chk_gm0712.Name = "Chk_gm0712"
        Me.Chk_gm0712.Size = New System.Drawing.Size(170, 19)
        Me.Chk_gm0712.TabIndex = 0
        Me.Chk_gm0712.Text = "杭配置方向を指定する"
        Me.Chk_gm0712.UseVisualStyleBackColor = True
        '
        'Gpb_gm0721
        '
        Me.Gpb_gm0721.Controls.Add(Me.Opt_gm0736)
        Me.Gpb_gm0721.Controls.Add(Me.Opt_gm0735)
        Me.Gpb_gm0721.Location = New System.Drawing.Point(8, 94)
        Me.Gpb_gm0721.Name = "Gpb_gm0721"
        Me.Gpb_gm0721.Size = New System.Drawing.Size(204, 46)
        Me.Gpb_gm0721.TabIndex = 1
        Me.Gpb_gm0721.TabStop = False
        Me.Gpb_gm0721.Text = "中間層の深さ"
        '
        'Opt_gm0736
        '
        Me.Opt_gm0736.AutoSize = True
        Me.Opt_gm0736.Location = New System.Drawing.Point(100, 20)
        Me.Opt_gm0736.Name = "Opt_gm0736"
        Me.Opt_gm0736.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0736.TabIndex = 0
        Me.Opt_gm0736.TabStop = True
        Me.Opt_gm0736.Text = "方法２"
        Me.Opt_gm0736.UseVisualStyleBackColor = True
        '
        'Opt_gm0735
        '
        Me.Opt_gm0735.AutoSize = True
        Me.Opt_gm0735.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0735.Name = "Opt_gm0735"
        Me.Opt_gm0735.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0735.TabIndex = 1
        Me.Opt_gm0735.TabStop = True
        Me.Opt_gm0735.Text = "方法１"
        Me.Opt_gm0735.UseVisualStyleBackColor = True
        '
        'Chk_gm0710
        '
        Me.Chk_gm0710.AutoSize = True
        Me.Chk_gm0710.Location = New System.Drawing.Point(8, 70)
        Me.Chk_gm0710.Name = "Chk_gm0710"
        Me.Chk_gm0710.Size = New System.Drawing.Size(200, 19)
        Me.Chk_gm0710.TabIndex = 2
        Me.Chk_gm0710.Text = "根入れ上限深さを考慮する"
        Me.Chk_gm0710.UseVisualStyleBackColor = True
        '
        'Opt_gm0712
        '
        Me.Opt_gm0712.AutoSize = True
        Me.Opt_gm0712.Location = New System.Drawing.Point(110, 22)
        Me.Opt_gm0712.Name = "Opt_gm0712"
        Me.Opt_gm0712.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0712.TabIndex = 3
        Me.Opt_gm0712.TabStop = True
        Me.Opt_gm0712.Text = "方法２"
        Me.Opt_gm0712.UseVisualStyleBackColor = True
        '
        'Gpb_gm0708
        '
        Me.Gpb_gm0708.Controls.Add(Me.Gpb_gm0735)
        Me.Gpb_gm0708.Controls.Add(Me.Opt_gm0714)
        Me.Gpb_gm0708.Controls.Add(Me.Gpb_gm0734)
        Me.Gpb_gm0708.Controls.Add(Me.Opt_gm0713)
        Me.Gpb_gm0708.Location = New System.Drawing.Point(8, 94)
        Me.Gpb_gm0708.Name = "Gpb_gm0708"
        Me.Gpb_gm0708.Size = New System.Drawing.Size(204, 100)
        Me.Gpb_gm0708.TabIndex = 4
        Me.Gpb_gm0708.TabStop = False
        Me.Gpb_gm0708.Text = "座屈長計算方法"
        '
        'Gpb_gm0735
        '
        Me.Gpb_gm0735.Controls.Add(Me.Opt_gm0771)
        Me.Gpb_gm0735.Controls.Add(Me.GroupBox49)
        Me.Gpb_gm0735.Controls.Add(Me.Opt_gm0770)
        Me.Gpb_gm0735.Location = New System.Drawing.Point(8, 44)
        Me.Gpb_gm0735.Name = "Gpb_gm0735"
        Me.Gpb_gm0735.Size = New System.Drawing.Size(188, 48)
        Me.Gpb_gm0735.TabIndex = 0
        Me.Gpb_gm0735.TabStop = False
        Me.Gpb_gm0735.Text = "部材耐力照査用"
        '
        'Opt_gm0771
        '
        Me.Opt_gm0771.AutoSize = True
        Me.Opt_gm0771.Location = New System.Drawing.Point(76, 20)
        Me.Opt_gm0771.Name = "Opt_gm0771"
        Me.Opt_gm0771.Size = New System.Drawing.Size(105, 19)
        Me.Opt_gm0771.TabIndex = 0
        Me.Opt_gm0771.TabStop = True
        Me.Opt_gm0771.Text = "座屈長＋1/β"
        Me.Opt_gm0771.UseVisualStyleBackColor = True
        '
        'GroupBox49
        '
        Me.GroupBox49.Controls.Add(Me.RadioButton2)
        Me.GroupBox49.Controls.Add(Me.RadioButton3)
        Me.GroupBox49.Location = New System.Drawing.Point(100, 14)
        Me.GroupBox49.Name = "GroupBox49"
        Me.GroupBox49.Size = New System.Drawing.Size(80, 30)
        Me.GroupBox49.TabIndex = 1
        Me.GroupBox49.TabStop = False
        Me.GroupBox49.Text = ""
        Me.GroupBox49.Visible = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(4, 8)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(35, 19)
        Me.RadioButton2.TabIndex = 0
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "１"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(40, 8)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(35, 19)
        Me.RadioButton3.TabIndex = 1
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "２"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'Opt_gm0770
        '
        Me.Opt_gm0770.AutoSize = True
        Me.Opt_gm0770.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0770.Name = "Opt_gm0770"
        Me.Opt_gm0770.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0770.TabIndex = 2
        Me.Opt_gm0770.TabStop = True
        Me.Opt_gm0770.Text = "座屈長"
        Me.Opt_gm0770.UseVisualStyleBackColor = True
        '
        'Opt_gm0714
        '
        Me.Opt_gm0714.AutoSize = True
        Me.Opt_gm0714.Location = New System.Drawing.Point(80, 20)
        Me.Opt_gm0714.Name = "Opt_gm0714"
        Me.Opt_gm0714.Size = New System.Drawing.Size(105, 19)
        Me.Opt_gm0714.TabIndex = 1
        Me.Opt_gm0714.TabStop = True
        Me.Opt_gm0714.Text = "座屈長＋1/β"
        Me.Opt_gm0714.UseVisualStyleBackColor = True
        '
        'Gpb_gm0734
        '
        Me.Gpb_gm0734.Controls.Add(Me.Opt_gm0769)
        Me.Gpb_gm0734.Controls.Add(Me.Opt_gm0768)
        Me.Gpb_gm0734.Location = New System.Drawing.Point(8, 44)
        Me.Gpb_gm0734.Name = "Gpb_gm0734"
        Me.Gpb_gm0734.Size = New System.Drawing.Size(188, 48)
        Me.Gpb_gm0734.TabIndex = 2
        Me.Gpb_gm0734.TabStop = False
        Me.Gpb_gm0734.Text = ""
        Me.Gpb_gm0734.Visible = False
        '
        'Opt_gm0769
        '
        Me.Opt_gm0769.AutoSize = True
        Me.Opt_gm0769.Location = New System.Drawing.Point(100, 20)
        Me.Opt_gm0769.Name = "Opt_gm0769"
        Me.Opt_gm0769.Size = New System.Drawing.Size(35, 19)
        Me.Opt_gm0769.TabIndex = 0
        Me.Opt_gm0769.TabStop = True
        Me.Opt_gm0769.Text = "２"
        Me.Opt_gm0769.UseVisualStyleBackColor = True
        '
        'Opt_gm0768
        '
        Me.Opt_gm0768.AutoSize = True
        Me.Opt_gm0768.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0768.Name = "Opt_gm0768"
        Me.Opt_gm0768.Size = New System.Drawing.Size(35, 19)
        Me.Opt_gm0768.TabIndex = 1
        Me.Opt_gm0768.TabStop = True
        Me.Opt_gm0768.Text = "１"
        Me.Opt_gm0768.UseVisualStyleBackColor = True
        '
        'Opt_gm0713
        '
        Me.Opt_gm0713.AutoSize = True
        Me.Opt_gm0713.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0713.Name = "Opt_gm0713"
        Me.Opt_gm0713.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0713.TabIndex = 3
        Me.Opt_gm0713.TabStop = True
        Me.Opt_gm0713.Text = "座屈長"
        Me.Opt_gm0713.UseVisualStyleBackColor = True
        '
        'Opt_gm0711
        '
        Me.Opt_gm0711.AutoSize = True
        Me.Opt_gm0711.Location = New System.Drawing.Point(8, 22)
        Me.Opt_gm0711.Name = "Opt_gm0711"
        Me.Opt_gm0711.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0711.TabIndex = 5
        Me.Opt_gm0711.TabStop = True
        Me.Opt_gm0711.Text = "方法１"
        Me.Opt_gm0711.UseVisualStyleBackColor = True
        '
        'Gpb_gm0709
        '
        Me.Gpb_gm0709.Controls.Add(Me.Label248)
        Me.Gpb_gm0709.Controls.Add(Me.Label247)
        Me.Gpb_gm0709.Controls.Add(Me.Txt_gm0713)
        Me.Gpb_gm0709.Controls.Add(Me.Opt_gm0716)
        Me.Gpb_gm0709.Controls.Add(Me.Opt_gm0715)
        Me.Gpb_gm0709.Controls.Add(Me.Txt_gm0700)
        Me.Gpb_gm0709.Location = New System.Drawing.Point(6, 300)
        Me.Gpb_gm0709.Name = "Gpb_gm0709"
        Me.Gpb_gm0709.Size = New System.Drawing.Size(236, 76)
        Me.Gpb_gm0709.TabIndex = 4
        Me.Gpb_gm0709.TabStop = False
        Me.Gpb_gm0709.Text = "根入れ長の検討方法"
        '
        'Label248
        '
        Me.Label248.AutoSize = True
        Me.Label248.Location = New System.Drawing.Point(178, 51)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(1, 15)
        Me.Label248.TabIndex = 0
        Me.Label248.Text = ""
        '
        'Label247
        '
        Me.Label247.AutoSize = True
        Me.Label247.Location = New System.Drawing.Point(178, 23)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(1, 15)
        Me.Label247.TabIndex = 1
        Me.Label247.Text = ""
        '
        'Txt_gm0713
        '
        Me.Txt_gm0713.Location = New System.Drawing.Point(110, 46)
        Me.Txt_gm0713.Name = "Txt_gm0713"
        Me.Txt_gm0713.Size = New System.Drawing.Size(60, 22)
        Me.Txt_gm0713.TabIndex = 2
        '
        'Opt_gm0716
        '
        Me.Opt_gm0716.AutoSize = True
        Me.Opt_gm0716.Location = New System.Drawing.Point(8, 48)
        Me.Opt_gm0716.Name = "Opt_gm0716"
        Me.Opt_gm0716.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0716.TabIndex = 3
        Me.Opt_gm0716.TabStop = True
        Me.Opt_gm0716.Text = "方法２"
        Me.Opt_gm0716.UseVisualStyleBackColor = True
        '
        'Opt_gm0715
        '
        Me.Opt_gm0715.AutoSize = True
        Me.Opt_gm0715.Location = New System.Drawing.Point(8, 22)
        Me.Opt_gm0715.Name = "Opt_gm0715"
        Me.Opt_gm0715.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0715.TabIndex = 4
        Me.Opt_gm0715.TabStop = True
        Me.Opt_gm0715.Text = "方法１"
        Me.Opt_gm0715.UseVisualStyleBackColor = True
        '
        'Txt_gm0700
        '
        Me.Txt_gm0700.Location = New System.Drawing.Point(110, 20)
        Me.Txt_gm0700.Name = "Txt_gm0700"
        Me.Txt_gm0700.Size = New System.Drawing.Size(60, 22)
        Me.Txt_gm0700.TabIndex = 5
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.Chk_gm0709)
        Me.GroupBox21.Location = New System.Drawing.Point(6, 382)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(236, 48)
        Me.GroupBox21.TabIndex = 5
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "鉄筋量の調整"
        '
        'Chk_gm0709
        '
        Me.Chk_gm0709.AutoSize = True
        Me.Chk_gm0709.Location = New System.Drawing.Point(8, 20)
        Me.Chk_gm0709.Name = "Chk_gm0709"
        Me.Chk_gm0709.Size = New System.Drawing.Size(230, 19)
        Me.Chk_gm0709.TabIndex = 0
        Me.Chk_gm0709.Text = "外力比により鉄筋量を決定する"
        Me.Chk_gm0709.UseVisualStyleBackColor = True
        '
        'Bt_Help0700
        '
        Me.Bt_Help0700.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0700.Location = New System.Drawing.Point(866, 2)
        Me.Bt_Help0700.Name = "Bt_Help0700"
        Me.Bt_Help0700.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0700.TabIndex = 6
        Me.Bt_Help0700.Text = "ヘルプ"
        Me.Bt_Help0700.UseVisualStyleBackColor = True
        '
        'Gpb_gm0302
        '
        Me.Gpb_gm0302.Controls.Add(Me.Opt_gm0308)
        Me.Gpb_gm0302.Controls.Add(Me.Opt_gm0304)
        Me.Gpb_gm0302.Controls.Add(Me.Opt_gm0305)
        Me.Gpb_gm0302.Location = New System.Drawing.Point(6, 436)
        Me.Gpb_gm0302.Name = "Gpb_gm0302"
        Me.Gpb_gm0302.Size = New System.Drawing.Size(236, 48)
        Me.Gpb_gm0302.TabIndex = 7
        Me.Gpb_gm0302.TabStop = False
        Me.Gpb_gm0302.Text = "杭軸方向のバネ定数"
        '
        'Opt_gm0308
        '
        Me.Opt_gm0308.AutoSize = True
        Me.Opt_gm0308.Location = New System.Drawing.Point(150, 20)
        Me.Opt_gm0308.Name = "Opt_gm0308"
        Me.Opt_gm0308.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0308.TabIndex = 0
        Me.Opt_gm0308.TabStop = True
        Me.Opt_gm0308.Text = "設定３"
        Me.Opt_gm0308.UseVisualStyleBackColor = True
        '
        'Opt_gm0304
        '
        Me.Opt_gm0304.AutoSize = True
        Me.Opt_gm0304.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0304.Name = "Opt_gm0304"
        Me.Opt_gm0304.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0304.TabIndex = 1
        Me.Opt_gm0304.TabStop = True
        Me.Opt_gm0304.Text = "設定１"
        Me.Opt_gm0304.UseVisualStyleBackColor = True
        '
        'Opt_gm0305
        '
        Me.Opt_gm0305.AutoSize = True
        Me.Opt_gm0305.Location = New System.Drawing.Point(79, 20)
        Me.Opt_gm0305.Name = "Opt_gm0305"
        Me.Opt_gm0305.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0305.TabIndex = 2
        Me.Opt_gm0305.TabStop = True
        Me.Opt_gm0305.Text = "設定２"
        Me.Opt_gm0305.UseVisualStyleBackColor = True
        '
        'Gpb_gm0700
        '
        Me.Gpb_gm0700.Controls.Add(Me.Gpb_gm0732)
        Me.Gpb_gm0700.Controls.Add(Me.GroupBox23)
        Me.Gpb_gm0700.Controls.Add(Me.Gpb_gm0726)
        Me.Gpb_gm0700.Controls.Add(Me.Gpb_gm0704)
        Me.Gpb_gm0700.Controls.Add(Me.Gpb_gm0701)
        Me.Gpb_gm0700.Controls.Add(Me.Gpb_gm0703)
        Me.Gpb_gm0700.Controls.Add(Me.Gpb_gm0722)
        Me.Gpb_gm0700.Controls.Add(Me.Gpb_gm0707)
        Me.Gpb_gm0700.Location = New System.Drawing.Point(474, 164)
        Me.Gpb_gm0700.Name = "Gpb_gm0700"
        Me.Gpb_gm0700.Size = New System.Drawing.Size(454, 366)
        Me.Gpb_gm0700.TabIndex = 8
        Me.Gpb_gm0700.TabStop = False
        Me.Gpb_gm0700.Text = "杭の計算条件"
        '
        'Gpb_gm0732
        '
        Me.Gpb_gm0732.Controls.Add(Me.Opt_gm0765)
        Me.Gpb_gm0732.Controls.Add(Me.Opt_gm0764)
        Me.Gpb_gm0732.Location = New System.Drawing.Point(6, 20)
        Me.Gpb_gm0732.Name = "Gpb_gm0732"
        Me.Gpb_gm0732.Size = New System.Drawing.Size(218, 46)
        Me.Gpb_gm0732.TabIndex = 0
        Me.Gpb_gm0732.TabStop = False
        Me.Gpb_gm0732.Text = "XY方向の複合"
        '
        'Opt_gm0765
        '
        Me.Opt_gm0765.AutoSize = True
        Me.Opt_gm0765.Location = New System.Drawing.Point(110, 20)
        Me.Opt_gm0765.Name = "Opt_gm0765"
        Me.Opt_gm0765.Size = New System.Drawing.Size(80, 19)
        Me.Opt_gm0765.TabIndex = 0
        Me.Opt_gm0765.TabStop = True
        Me.Opt_gm0765.Text = "考慮する"
        Me.Opt_gm0765.UseVisualStyleBackColor = True
        '
        'Opt_gm0764
        '
        Me.Opt_gm0764.AutoSize = True
        Me.Opt_gm0764.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0764.Name = "Opt_gm0764"
        Me.Opt_gm0764.Size = New System.Drawing.Size(95, 19)
        Me.Opt_gm0764.TabIndex = 1
        Me.Opt_gm0764.TabStop = True
        Me.Opt_gm0764.Text = "考慮しない"
        Me.Opt_gm0764.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.Opt_gm0307)
        Me.GroupBox23.Controls.Add(Me.Opt_gm0306)
        Me.GroupBox23.Location = New System.Drawing.Point(6, 70)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(218, 46)
        Me.GroupBox23.TabIndex = 1
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "鉛直力・曲げモーメント"
        '
        'Opt_gm0307
        '
        Me.Opt_gm0307.AutoSize = True
        Me.Opt_gm0307.Location = New System.Drawing.Point(110, 20)
        Me.Opt_gm0307.Name = "Opt_gm0307"
        Me.Opt_gm0307.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0307.TabIndex = 0
        Me.Opt_gm0307.TabStop = True
        Me.Opt_gm0307.Text = "方法２"
        Me.Opt_gm0307.UseVisualStyleBackColor = True
        '
        'Opt_gm0306
        '
        Me.Opt_gm0306.AutoSize = True
        Me.Opt_gm0306.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0306.Name = "Opt_gm0306"
        Me.Opt_gm0306.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0306.TabIndex = 1
        Me.Opt_gm0306.TabStop = True
        Me.Opt_gm0306.Text = "方法１"
        Me.Opt_gm0306.UseVisualStyleBackColor = True
        '
        'Gpb_gm0726
        '
        Me.Gpb_gm0726.Controls.Add(Me.Opt_gm0751)
        Me.Gpb_gm0726.Controls.Add(Me.Opt_gm0750)
        Me.Gpb_gm0726.Location = New System.Drawing.Point(6, 70)
        Me.Gpb_gm0726.Name = "Gpb_gm0726"
        Me.Gpb_gm0726.Size = New System.Drawing.Size(218, 46)
        Me.Gpb_gm0726.TabIndex = 2
        Me.Gpb_gm0726.TabStop = False
        Me.Gpb_gm0726.Text = ""
        Me.Gpb_gm0726.Visible = False
        '
        'Opt_gm0751
        '
        Me.Opt_gm0751.AutoSize = True
        Me.Opt_gm0751.Location = New System.Drawing.Point(110, 20)
        Me.Opt_gm0751.Name = "Opt_gm0751"
        Me.Opt_gm0751.Size = New System.Drawing.Size(35, 19)
        Me.Opt_gm0751.TabIndex = 0
        Me.Opt_gm0751.TabStop = True
        Me.Opt_gm0751.Text = "２"
        Me.Opt_gm0751.UseVisualStyleBackColor = True
        '
        'Opt_gm0750
        '
        Me.Opt_gm0750.AutoSize = True
        Me.Opt_gm0750.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0750.Name = "Opt_gm0750"
        Me.Opt_gm0750.Size = New System.Drawing.Size(35, 19)
        Me.Opt_gm0750.TabIndex = 1
        Me.Opt_gm0750.TabStop = True
        Me.Opt_gm0750.Text = "１"
        Me.Opt_gm0750.UseVisualStyleBackColor = True
        '
        'Gpb_gm0704
        '
        Me.Gpb_gm0704.Controls.Add(Me.Gpb_gm0730)
        Me.Gpb_gm0704.Controls.Add(Me.Gpb_gm0705)
        Me.Gpb_gm0704.Controls.Add(Me.Opt_gm0708)
        Me.Gpb_gm0704.Controls.Add(Me.Opt_gm0707)
        Me.Gpb_gm0704.Location = New System.Drawing.Point(230, 20)
        Me.Gpb_gm0704.Name = "Gpb_gm0704"
        Me.Gpb_gm0704.Size = New System.Drawing.Size(218, 148)
        Me.Gpb_gm0704.TabIndex = 3
        Me.Gpb_gm0704.TabStop = False
        Me.Gpb_gm0704.Text = "仮想固定点"
        '
        'Gpb_gm0730
        '
        Me.Gpb_gm0730.Controls.Add(Me.Opt_gm0749)
        Me.Gpb_gm0730.Controls.Add(Me.Opt_gm0748)
        Me.Gpb_gm0730.Location = New System.Drawing.Point(8, 94)
        Me.Gpb_gm0730.Name = "Gpb_gm0730"
        Me.Gpb_gm0730.Size = New System.Drawing.Size(202, 46)
        Me.Gpb_gm0730.TabIndex = 0
        Me.Gpb_gm0730.TabStop = False
        Me.Gpb_gm0730.Text = "杭軸方向ばねの計算"
        '
        'Opt_gm0749
        '
        Me.Opt_gm0749.AutoSize = True
        Me.Opt_gm0749.Location = New System.Drawing.Point(100, 20)
        Me.Opt_gm0749.Name = "Opt_gm0749"
        Me.Opt_gm0749.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0749.TabIndex = 0
        Me.Opt_gm0749.TabStop = True
        Me.Opt_gm0749.Text = "方法２"
        Me.Opt_gm0749.UseVisualStyleBackColor = True
        '
        'Opt_gm0748
        '
        Me.Opt_gm0748.AutoSize = True
        Me.Opt_gm0748.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0748.Name = "Opt_gm0748"
        Me.Opt_gm0748.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0748.TabIndex = 1
        Me.Opt_gm0748.TabStop = True
        Me.Opt_gm0748.Text = "方法１"
        Me.Opt_gm0748.UseVisualStyleBackColor = True
        '
        'Gpb_gm0705
        '
        Me.Gpb_gm0705.Controls.Add(Me.Opt_gm0710)
        Me.Gpb_gm0705.Controls.Add(Me.Opt_gm0709)
        Me.Gpb_gm0705.Location = New System.Drawing.Point(8, 44)
        Me.Gpb_gm0705.Name = "Gpb_gm0705"
        Me.Gpb_gm0705.Size = New System.Drawing.Size(202, 46)
        Me.Gpb_gm0705.TabIndex = 1
        Me.Gpb_gm0705.TabStop = False
        Me.Gpb_gm0705.Text = "傾斜角の補正"
        '
        'Opt_gm0710
        '
        Me.Opt_gm0710.AutoSize = True
        Me.Opt_gm0710.Location = New System.Drawing.Point(100, 20)
        Me.Opt_gm0710.Name = "Opt_gm0710"
        Me.Opt_gm0710.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0710.TabIndex = 0
        Me.Opt_gm0710.TabStop = True
        Me.Opt_gm0710.Text = "方法２"
        Me.Opt_gm0710.UseVisualStyleBackColor = True
        '
        'Opt_gm0709
        '
        Me.Opt_gm0709.AutoSize = True
        Me.Opt_gm0709.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0709.Name = "Opt_gm0709"
        Me.Opt_gm0709.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0709.TabIndex = 1
        Me.Opt_gm0709.TabStop = True
        Me.Opt_gm0709.Text = "方法１"
        Me.Opt_gm0709.UseVisualStyleBackColor = True
        '
        'Opt_gm0708
        '
        Me.Opt_gm0708.AutoSize = True
        Me.Opt_gm0708.Location = New System.Drawing.Point(110, 20)
        Me.Opt_gm0708.Name = "Opt_gm0708"
        Me.Opt_gm0708.Size = New System.Drawing.Size(80, 19)
        Me.Opt_gm0708.TabIndex = 2
        Me.Opt_gm0708.TabStop = True
        Me.Opt_gm0708.Text = "設定する"
        Me.Opt_gm0708.UseVisualStyleBackColor = True
        '
        'Opt_gm0707
        '
        Me.Opt_gm0707.AutoSize = True
        Me.Opt_gm0707.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0707.Name = "Opt_gm0707"
        Me.Opt_gm0707.Size = New System.Drawing.Size(95, 19)
        Me.Opt_gm0707.TabIndex = 3
        Me.Opt_gm0707.TabStop = True
        Me.Opt_gm0707.Text = "設定しない"
        Me.Opt_gm0707.UseVisualStyleBackColor = True
        '
        'Gpb_gm0701
        '
        Me.Gpb_gm0701.Controls.Add(Me.Opt_gm0702)
        Me.Gpb_gm0701.Controls.Add(Me.Opt_gm0701)
        Me.Gpb_gm0701.Controls.Add(Me.Opt_gm0700)
        Me.Gpb_gm0701.Location = New System.Drawing.Point(6, 120)
        Me.Gpb_gm0701.Name = "Gpb_gm0701"
        Me.Gpb_gm0701.Size = New System.Drawing.Size(218, 46)
        Me.Gpb_gm0701.TabIndex = 4
        Me.Gpb_gm0701.TabStop = False
        Me.Gpb_gm0701.Text = "先端支持条件"
        '
        'Opt_gm0702
        '
        Me.Opt_gm0702.AutoSize = True
        Me.Opt_gm0702.Location = New System.Drawing.Point(144, 20)
        Me.Opt_gm0702.Name = "Opt_gm0702"
        Me.Opt_gm0702.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0702.TabIndex = 0
        Me.Opt_gm0702.TabStop = True
        Me.Opt_gm0702.Text = "条件３"
        Me.Opt_gm0702.UseVisualStyleBackColor = True
        '
        'Opt_gm0701
        '
        Me.Opt_gm0701.AutoSize = True
        Me.Opt_gm0701.Location = New System.Drawing.Point(76, 20)
        Me.Opt_gm0701.Name = "Opt_gm0701"
        Me.Opt_gm0701.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0701.TabIndex = 1
        Me.Opt_gm0701.TabStop = True
        Me.Opt_gm0701.Text = "条件２"
        Me.Opt_gm0701.UseVisualStyleBackColor = True
        '
        'Opt_gm0700
        '
        Me.Opt_gm0700.AutoSize = True
        Me.Opt_gm0700.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0700.Name = "Opt_gm0700"
        Me.Opt_gm0700.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0700.TabIndex = 2
        Me.Opt_gm0700.TabStop = True
        Me.Opt_gm0700.Text = "条件１"
        Me.Opt_gm0700.UseVisualStyleBackColor = True
        '
        'Gpb_gm0703
        '
        Me.Gpb_gm0703.Controls.Add(Me.Opt_gm0706)
        Me.Gpb_gm0703.Controls.Add(Me.Opt_gm0705)
        Me.Gpb_gm0703.Location = New System.Drawing.Point(6, 170)
        Me.Gpb_gm0703.Name = "Gpb_gm0703"
        Me.Gpb_gm0703.Size = New System.Drawing.Size(218, 46)
        Me.Gpb_gm0703.TabIndex = 5
        Me.Gpb_gm0703.TabStop = False
        Me.Gpb_gm0703.Text = "杭自重の考慮"
        '
        'Opt_gm0706
        '
        Me.Opt_gm0706.AutoSize = True
        Me.Opt_gm0706.Location = New System.Drawing.Point(110, 20)
        Me.Opt_gm0706.Name = "Opt_gm0706"
        Me.Opt_gm0706.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0706.TabIndex = 0
        Me.Opt_gm0706.TabStop = True
        Me.Opt_gm0706.Text = "方法２"
        Me.Opt_gm0706.UseVisualStyleBackColor = True
        '
        'Opt_gm0705
        '
        Me.Opt_gm0705.AutoSize = True
        Me.Opt_gm0705.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0705.Name = "Opt_gm0705"
        Me.Opt_gm0705.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0705.TabIndex = 1
        Me.Opt_gm0705.TabStop = True
        Me.Opt_gm0705.Text = "方法１"
        Me.Opt_gm0705.UseVisualStyleBackColor = True
        '
        'Gpb_gm0722
        '
        Me.Gpb_gm0722.Controls.Add(Me.Pnl_gm0702)
        Me.Gpb_gm0722.Controls.Add(Me.Pnl_gm0701)
        Me.Gpb_gm0722.Controls.Add(Me.Opt_gm0738)
        Me.Gpb_gm0722.Controls.Add(Me.Opt_gm0737)
        Me.Gpb_gm0722.Location = New System.Drawing.Point(6, 220)
        Me.Gpb_gm0722.Name = "Gpb_gm0722"
        Me.Gpb_gm0722.Size = New System.Drawing.Size(218, 140)
        Me.Gpb_gm0722.TabIndex = 6
        Me.Gpb_gm0722.TabStop = False
        Me.Gpb_gm0722.Text = "設計震度"
        '
        'Pnl_gm0702
        '
        Me.Pnl_gm0702.Controls.Add(Me.Label38)
        Me.Pnl_gm0702.Controls.Add(Me.Txt_gm0708)
        Me.Pnl_gm0702.Controls.Add(Me.Txt_gm0709)
        Me.Pnl_gm0702.Controls.Add(Me.Label37)
        Me.Pnl_gm0702.Controls.Add(Me.Txt_gm0710)
        Me.Pnl_gm0702.Controls.Add(Me.Label36)
        Me.Pnl_gm0702.Location = New System.Drawing.Point(8, 70)
        Me.Pnl_gm0702.Name = "Pnl_gm0702"
        Me.Pnl_gm0702.Size = New System.Drawing.Size(202, 66)
        Me.Pnl_gm0702.TabIndex = 0
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(0, 3)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(75, 15)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "地域別震度"
        '
        'Txt_gm0708
        '
        Me.Txt_gm0708.Location = New System.Drawing.Point(110, 0)
        Me.Txt_gm0708.Name = "Txt_gm0708"
        Me.Txt_gm0708.Size = New System.Drawing.Size(60, 22)
        Me.Txt_gm0708.TabIndex = 1
        '
        'Txt_gm0709
        '
        Me.Txt_gm0709.Location = New System.Drawing.Point(110, 22)
        Me.Txt_gm0709.Name = "Txt_gm0709"
        Me.Txt_gm0709.Size = New System.Drawing.Size(60, 22)
        Me.Txt_gm0709.TabIndex = 2
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(0, 25)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(90, 15)
        Me.Label37.TabIndex = 3
        Me.Label37.Text = "地盤種別係数"
        '
        'Txt_gm0710
        '
        Me.Txt_gm0710.Location = New System.Drawing.Point(110, 44)
        Me.Txt_gm0710.Name = "Txt_gm0710"
        Me.Txt_gm0710.Size = New System.Drawing.Size(60, 22)
        Me.Txt_gm0710.TabIndex = 4
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(0, 47)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(75, 15)
        Me.Label36.TabIndex = 5
        Me.Label36.Text = "重要度係数"
        '
        'Pnl_gm0701
        '
        Me.Pnl_gm0701.Controls.Add(Me.Txt_gm0707)
        Me.Pnl_gm0701.Location = New System.Drawing.Point(110, 16)
        Me.Pnl_gm0701.Name = "Pnl_gm0701"
        Me.Pnl_gm0701.Size = New System.Drawing.Size(90, 26)
        Me.Pnl_gm0701.TabIndex = 1
        '
        'Txt_gm0707
        '
        Me.Txt_gm0707.Location = New System.Drawing.Point(0, 2)
        Me.Txt_gm0707.Name = "Txt_gm0707"
        Me.Txt_gm0707.Size = New System.Drawing.Size(60, 22)
        Me.Txt_gm0707.TabIndex = 0
        '
        'Opt_gm0738
        '
        Me.Opt_gm0738.AutoSize = True
        Me.Opt_gm0738.Location = New System.Drawing.Point(8, 46)
        Me.Opt_gm0738.Name = "Opt_gm0738"
        Me.Opt_gm0738.Size = New System.Drawing.Size(110, 19)
        Me.Opt_gm0738.TabIndex = 2
        Me.Opt_gm0738.TabStop = True
        Me.Opt_gm0738.Text = "係数より計算"
        Me.Opt_gm0738.UseVisualStyleBackColor = True
        '
        'Opt_gm0737
        '
        Me.Opt_gm0737.AutoSize = True
        Me.Opt_gm0737.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0737.Name = "Opt_gm0737"
        Me.Opt_gm0737.Size = New System.Drawing.Size(80, 19)
        Me.Opt_gm0737.TabIndex = 3
        Me.Opt_gm0737.TabStop = True
        Me.Opt_gm0737.Text = "直接入力"
        Me.Opt_gm0737.UseVisualStyleBackColor = True
        '
        'Gpb_gm0707
        '
        Me.Gpb_gm0707.Controls.Add(Me.Panel57)
        Me.Gpb_gm0707.Controls.Add(Me.Pnl_gm0723)
        Me.Gpb_gm0707.Controls.Add(Me.Pnl_gm0731)
        Me.Gpb_gm0707.Controls.Add(Me.Pnl_gm0733)
        Me.Gpb_gm0707.Controls.Add(Me.Panel61)
        Me.Gpb_gm0707.Controls.Add(Me.Pnl_gm0707)
        Me.Gpb_gm0707.Location = New System.Drawing.Point(230, 172)
        Me.Gpb_gm0707.Name = "Gpb_gm0707"
        Me.Gpb_gm0707.Size = New System.Drawing.Size(218, 182)
        Me.Gpb_gm0707.TabIndex = 7
        Me.Gpb_gm0707.TabStop = False
        Me.Gpb_gm0707.Text = "杭鋼材の断面諸元"
        '
        'Panel57
        '
        Me.Panel57.Controls.Add(Me.Opt_gm0703)
        Me.Panel57.Controls.Add(Me.Opt_gm0704)
        Me.Panel57.Controls.Add(Me.Label283)
        Me.Panel57.Location = New System.Drawing.Point(8, 20)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(202, 24)
        Me.Panel57.TabIndex = 0
        '
        'Opt_gm0703
        '
        Me.Opt_gm0703.AutoSize = True
        Me.Opt_gm0703.Location = New System.Drawing.Point(66, 2)
        Me.Opt_gm0703.Name = "Opt_gm0703"
        Me.Opt_gm0703.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0703.TabIndex = 0
        Me.Opt_gm0703.TabStop = True
        Me.Opt_gm0703.Text = "方法１"
        Me.Opt_gm0703.UseVisualStyleBackColor = True
        '
        'Opt_gm0704
        '
        Me.Opt_gm0704.AutoSize = True
        Me.Opt_gm0704.Location = New System.Drawing.Point(136, 2)
        Me.Opt_gm0704.Name = "Opt_gm0704"
        Me.Opt_gm0704.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0704.TabIndex = 1
        Me.Opt_gm0704.TabStop = True
        Me.Opt_gm0704.Text = "方法２"
        Me.Opt_gm0704.UseVisualStyleBackColor = True
        '
        'Label283
        '
        Me.Label283.AutoSize = True
        Me.Label283.Location = New System.Drawing.Point(0, 4)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(60, 15)
        Me.Label283.TabIndex = 2
        Me.Label283.Text = "フレーム"
        '
        'Pnl_gm0723
        '
        Me.Pnl_gm0723.Controls.Add(Me.Opt_gm0742)
        Me.Pnl_gm0723.Controls.Add(Me.Label284)
        Me.Pnl_gm0723.Controls.Add(Me.Opt_gm0741)
        Me.Pnl_gm0723.Location = New System.Drawing.Point(8, 46)
        Me.Pnl_gm0723.Name = "Pnl_gm0723"
        Me.Pnl_gm0723.Size = New System.Drawing.Size(202, 24)
        Me.Pnl_gm0723.TabIndex = 1
        '
        'Opt_gm0742
        '
        Me.Opt_gm0742.AutoSize = True
        Me.Opt_gm0742.Location = New System.Drawing.Point(136, 2)
        Me.Opt_gm0742.Name = "Opt_gm0742"
        Me.Opt_gm0742.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0742.TabIndex = 0
        Me.Opt_gm0742.TabStop = True
        Me.Opt_gm0742.Text = "方法２"
        Me.Opt_gm0742.UseVisualStyleBackColor = True
        '
        'Label284
        '
        Me.Label284.AutoSize = True
        Me.Label284.Location = New System.Drawing.Point(0, 4)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(30, 15)
        Me.Label284.TabIndex = 1
        Me.Label284.Text = "継手"
        '
        'Opt_gm0741
        '
        Me.Opt_gm0741.AutoSize = True
        Me.Opt_gm0741.Location = New System.Drawing.Point(66, 2)
        Me.Opt_gm0741.Name = "Opt_gm0741"
        Me.Opt_gm0741.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0741.TabIndex = 2
        Me.Opt_gm0741.TabStop = True
        Me.Opt_gm0741.Text = "方法１"
        Me.Opt_gm0741.UseVisualStyleBackColor = True
        '
        'Pnl_gm0731
        '
        Me.Pnl_gm0731.Controls.Add(Me.Opt_gm0763)
        Me.Pnl_gm0731.Controls.Add(Me.Label285)
        Me.Pnl_gm0731.Controls.Add(Me.Opt_gm0762)
        Me.Pnl_gm0731.Location = New System.Drawing.Point(8, 72)
        Me.Pnl_gm0731.Name = "Pnl_gm0731"
        Me.Pnl_gm0731.Size = New System.Drawing.Size(202, 24)
        Me.Pnl_gm0731.TabIndex = 2
        '
        'Opt_gm0763
        '
        Me.Opt_gm0763.AutoSize = True
        Me.Opt_gm0763.Location = New System.Drawing.Point(136, 2)
        Me.Opt_gm0763.Name = "Opt_gm0763"
        Me.Opt_gm0763.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0763.TabIndex = 0
        Me.Opt_gm0763.TabStop = True
        Me.Opt_gm0763.Text = "方法２"
        Me.Opt_gm0763.UseVisualStyleBackColor = True
        '
        'Label285
        '
        Me.Label285.AutoSize = True
        Me.Label285.Location = New System.Drawing.Point(0, 4)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(60, 15)
        Me.Label285.TabIndex = 1
        Me.Label285.Text = "任意勾配"
        '
        'Opt_gm0762
        '
        Me.Opt_gm0762.AutoSize = True
        Me.Opt_gm0762.Location = New System.Drawing.Point(66, 2)
        Me.Opt_gm0762.Name = "Opt_gm0762"
        Me.Opt_gm0762.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0762.TabIndex = 2
        Me.Opt_gm0762.TabStop = True
        Me.Opt_gm0762.Text = "方法１"
        Me.Opt_gm0762.UseVisualStyleBackColor = True
        '
        'Pnl_gm0733
        '
        Me.Pnl_gm0733.Controls.Add(Me.Opt_gm0766)
        Me.Pnl_gm0733.Controls.Add(Me.Opt_gm0767)
        Me.Pnl_gm0733.Controls.Add(Me.Label286)
        Me.Pnl_gm0733.Location = New System.Drawing.Point(8, 98)
        Me.Pnl_gm0733.Name = "Pnl_gm0733"
        Me.Pnl_gm0733.Size = New System.Drawing.Size(202, 24)
        Me.Pnl_gm0733.TabIndex = 3
        '
        'Opt_gm0766
        '
        Me.Opt_gm0766.AutoSize = True
        Me.Opt_gm0766.Location = New System.Drawing.Point(66, 2)
        Me.Opt_gm0766.Name = "Opt_gm0766"
        Me.Opt_gm0766.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0766.TabIndex = 0
        Me.Opt_gm0766.TabStop = True
        Me.Opt_gm0766.Text = "方法１"
        Me.Opt_gm0766.UseVisualStyleBackColor = True
        '
        'Opt_gm0767
        '
        Me.Opt_gm0767.AutoSize = True
        Me.Opt_gm0767.Location = New System.Drawing.Point(136, 2)
        Me.Opt_gm0767.Name = "Opt_gm0767"
        Me.Opt_gm0767.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0767.TabIndex = 1
        Me.Opt_gm0767.TabStop = True
        Me.Opt_gm0767.Text = "方法２"
        Me.Opt_gm0767.UseVisualStyleBackColor = True
        '
        'Label286
        '
        Me.Label286.AutoSize = True
        Me.Label286.Location = New System.Drawing.Point(0, 4)
        Me.Label286.Name = "Label286"
        Me.Label286.Size = New System.Drawing.Size(60, 15)
        Me.Label286.TabIndex = 2
        Me.Label286.Text = "鉄筋調整"
        '
        'Panel61
        '
        Me.Panel61.Controls.Add(Me.Opt_gm0761)
        Me.Panel61.Controls.Add(Me.Opt_gm0760)
        Me.Panel61.Controls.Add(Me.Label288)
        Me.Panel61.Location = New System.Drawing.Point(8, 124)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(202, 24)
        Me.Panel61.TabIndex = 4
        '
        'Opt_gm0761
        '
        Me.Opt_gm0761.AutoSize = True
        Me.Opt_gm0761.Location = New System.Drawing.Point(136, 2)
        Me.Opt_gm0761.Name = "Opt_gm0761"
        Me.Opt_gm0761.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0761.TabIndex = 0
        Me.Opt_gm0761.TabStop = True
        Me.Opt_gm0761.Text = "方法２"
        Me.Opt_gm0761.UseVisualStyleBackColor = True
        '
        'Opt_gm0760
        '
        Me.Opt_gm0760.AutoSize = True
        Me.Opt_gm0760.Location = New System.Drawing.Point(66, 2)
        Me.Opt_gm0760.Name = "Opt_gm0760"
        Me.Opt_gm0760.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0760.TabIndex = 1
        Me.Opt_gm0760.TabStop = True
        Me.Opt_gm0760.Text = "方法１"
        Me.Opt_gm0760.UseVisualStyleBackColor = True
        '
        'Label288
        '
        Me.Label288.AutoSize = True
        Me.Label288.Location = New System.Drawing.Point(0, 4)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(60, 15)
        Me.Label288.TabIndex = 2
        Me.Label288.Text = "断層位置"
        '
        'Pnl_gm0707
        '
        Me.Pnl_gm0707.Controls.Add(Me.Opt_gm0731)
        Me.Pnl_gm0707.Controls.Add(Me.Opt_gm0732)
        Me.Pnl_gm0707.Controls.Add(Me.Label287)
        Me.Pnl_gm0707.Location = New System.Drawing.Point(8, 150)
        Me.Pnl_gm0707.Name = "Pnl_gm0707"
        Me.Pnl_gm0707.Size = New System.Drawing.Size(202, 24)
        Me.Pnl_gm0707.TabIndex = 5
        '
        'Opt_gm0731
        '
        Me.Opt_gm0731.AutoSize = True
        Me.Opt_gm0731.Location = New System.Drawing.Point(66, 2)
        Me.Opt_gm0731.Name = "Opt_gm0731"
        Me.Opt_gm0731.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0731.TabIndex = 0
        Me.Opt_gm0731.TabStop = True
        Me.Opt_gm0731.Text = "方法１"
        Me.Opt_gm0731.UseVisualStyleBackColor = True
        '
        'Opt_gm0732
        '
        Me.Opt_gm0732.AutoSize = True
        Me.Opt_gm0732.Location = New System.Drawing.Point(136, 2)
        Me.Opt_gm0732.Name = "Opt_gm0732"
        Me.Opt_gm0732.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0732.TabIndex = 1
        Me.Opt_gm0732.TabStop = True
        Me.Opt_gm0732.Text = "方法２"
        Me.Opt_gm0732.UseVisualStyleBackColor = True
        '
        'Label287
        '
        Me.Label287.AutoSize = True
        Me.Label287.Location = New System.Drawing.Point(0, 4)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(60, 15)
        Me.Label287.TabIndex = 2
        Me.Label287.Text = "応力照査"
        '
        'Tab_P701
        '
        Me.Tab_P701.Controls.Add(Me.Gpb_gm0309)
        Me.Tab_P701.Controls.Add(Me.Gpb_gm0715)
        Me.Tab_P701.Controls.Add(Me.Gpb_gm0729)
        Me.Tab_P701.Controls.Add(Me.Gpb_gm0710)
        Me.Tab_P701.Controls.Add(Me.Bt_Help0701)
        Me.Tab_P701.Controls.Add(Me.GroupBox24)
        Me.Tab_P701.Controls.Add(Me.Gpb_gm0301)
        Me.Tab_P701.Controls.Add(Me.Pnl_gm0712)
        Me.Tab_P701.Controls.Add(Me.Gpb_gm0712)
        Me.Tab_P701.Controls.Add(Me.Gpb_gm0300)
        Me.Tab_P701.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P701.Name = "Tab_P701"
        Me.Tab_P701.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P701.AutoScroll = True
        Me.Tab_P701.TabIndex = 1
        Me.Tab_P701.Text = "杭の支持力"
        Me.Tab_P701.UseVisualStyleBackColor = True
        '
        'Gpb_gm0309
        '
        Me.Gpb_gm0309.Controls.Add(Me.Label291)
        Me.Gpb_gm0309.Controls.Add(Me.Label292)
        Me.Gpb_gm0309.Controls.Add(Me.Opt_gm0333)
        Me.Gpb_gm0309.Controls.Add(Me.Opt_gm0332)
        Me.Gpb_gm0309.Controls.Add(Me.Label293)
        Me.Gpb_gm0309.Controls.Add(Me.Label294)
        Me.Gpb_gm0309.Controls.Add(Me.Opt_gm0331)
        Me.Gpb_gm0309.Controls.Add(Me.Opt_gm0330)
        Me.Gpb_gm0309.Location = New System.Drawing.Point(618, 28)
        Me.Gpb_gm0309.Name = "Gpb_gm0309"
        Me.Gpb_gm0309.Size = New System.Drawing.Size(310, 150)
        Me.Gpb_gm0309.TabIndex = 0
        Me.Gpb_gm0309.TabStop = False
        Me.Gpb_gm0309.Text = "中掘り杭工法(2019)"
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.Location = New System.Drawing.Point(100, 23)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(1, 15)
        Me.Label291.TabIndex = 0
        Me.Label291.Text = ""
        '
        'Label292
        '
        Me.Label292.AutoSize = True
        Me.Label292.Location = New System.Drawing.Point(100, 47)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(1, 15)
        Me.Label292.TabIndex = 1
        Me.Label292.Text = ""
        '
        'Opt_gm0333
        '
        Me.Opt_gm0333.AutoSize = True
        Me.Opt_gm0333.Location = New System.Drawing.Point(8, 92)
        Me.Opt_gm0333.Name = "Opt_gm0333"
        Me.Opt_gm0333.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0333.TabIndex = 2
        Me.Opt_gm0333.TabStop = True
        Me.Opt_gm0333.Text = "方法４"
        Me.Opt_gm0333.UseVisualStyleBackColor = True
        '
        'Opt_gm0332
        '
        Me.Opt_gm0332.AutoSize = True
        Me.Opt_gm0332.Location = New System.Drawing.Point(8, 68)
        Me.Opt_gm0332.Name = "Opt_gm0332"
        Me.Opt_gm0332.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0332.TabIndex = 3
        Me.Opt_gm0332.TabStop = True
        Me.Opt_gm0332.Text = "方法３"
        Me.Opt_gm0332.UseVisualStyleBackColor = True
        '
        'Label293
        '
        Me.Label293.AutoSize = True
        Me.Label293.Location = New System.Drawing.Point(100, 71)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(1, 15)
        Me.Label293.TabIndex = 4
        Me.Label293.Text = ""
        '
        'Label294
        '
        Me.Label294.AutoSize = True
        Me.Label294.Location = New System.Drawing.Point(100, 95)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(1, 15)
        Me.Label294.TabIndex = 5
        Me.Label294.Text = ""
        '
        'Opt_gm0331
        '
        Me.Opt_gm0331.AutoSize = True
        Me.Opt_gm0331.Location = New System.Drawing.Point(8, 44)
        Me.Opt_gm0331.Name = "Opt_gm0331"
        Me.Opt_gm0331.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0331.TabIndex = 6
        Me.Opt_gm0331.TabStop = True
        Me.Opt_gm0331.Text = "方法２"
        Me.Opt_gm0331.UseVisualStyleBackColor = True
        '
        'Opt_gm0330
        '
        Me.Opt_gm0330.AutoSize = True
        Me.Opt_gm0330.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0330.Name = "Opt_gm0330"
        Me.Opt_gm0330.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0330.TabIndex = 7
        Me.Opt_gm0330.TabStop = True
        Me.Opt_gm0330.Text = "方法１"
        Me.Opt_gm0330.UseVisualStyleBackColor = True
        '
        'Gpb_gm0715
        '
        Me.Gpb_gm0715.Controls.Add(Me.Gpb_gm0737)
        Me.Gpb_gm0715.Controls.Add(Me.Opt_gm0728)
        Me.Gpb_gm0715.Controls.Add(Me.Opt_gm0727)
        Me.Gpb_gm0715.Location = New System.Drawing.Point(6, 184)
        Me.Gpb_gm0715.Name = "Gpb_gm0715"
        Me.Gpb_gm0715.Size = New System.Drawing.Size(300, 118)
        Me.Gpb_gm0715.TabIndex = 1
        Me.Gpb_gm0715.TabStop = False
        Me.Gpb_gm0715.Text = "杭先端N値"
        '
        'Gpb_gm0737
        '
        Me.Gpb_gm0737.Controls.Add(Me.Opt_gm0775)
        Me.Gpb_gm0737.Controls.Add(Me.Opt_gm0774)
        Me.Gpb_gm0737.Location = New System.Drawing.Point(8, 66)
        Me.Gpb_gm0737.Name = "Gpb_gm0737"
        Me.Gpb_gm0737.Size = New System.Drawing.Size(284, 46)
        Me.Gpb_gm0737.TabIndex = 0
        Me.Gpb_gm0737.TabStop = False
        Me.Gpb_gm0737.Text = "N2の算定"
        '
        'Opt_gm0775
        '
        Me.Opt_gm0775.AutoSize = True
        Me.Opt_gm0775.Location = New System.Drawing.Point(110, 20)
        Me.Opt_gm0775.Name = "Opt_gm0775"
        Me.Opt_gm0775.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0775.TabIndex = 0
        Me.Opt_gm0775.TabStop = True
        Me.Opt_gm0775.Text = "方法２"
        Me.Opt_gm0775.UseVisualStyleBackColor = True
        '
        'Opt_gm0774
        '
        Me.Opt_gm0774.AutoSize = True
        Me.Opt_gm0774.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0774.Name = "Opt_gm0774"
        Me.Opt_gm0774.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0774.TabIndex = 1
        Me.Opt_gm0774.TabStop = True
        Me.Opt_gm0774.Text = "方法１"
        Me.Opt_gm0774.UseVisualStyleBackColor = True
        '
        'Opt_gm0728
        '
        Me.Opt_gm0728.AutoSize = True
        Me.Opt_gm0728.Location = New System.Drawing.Point(8, 44)
        Me.Opt_gm0728.Name = "Opt_gm0728"
        Me.Opt_gm0728.Size = New System.Drawing.Size(118, 19)
        Me.Opt_gm0728.TabIndex = 1
        Me.Opt_gm0728.TabStop = True
        Me.Opt_gm0728.Text = "平均N値を入力"
        Me.Opt_gm0728.UseVisualStyleBackColor = True
        '
        'Opt_gm0727
        '
        Me.Opt_gm0727.AutoSize = True
        Me.Opt_gm0727.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0727.Name = "Opt_gm0727"
        Me.Opt_gm0727.Size = New System.Drawing.Size(127, 19)
        Me.Opt_gm0727.TabIndex = 2
        Me.Opt_gm0727.TabStop = True
        Me.Opt_gm0727.Text = "N1・N2から算定"
        Me.Opt_gm0727.UseVisualStyleBackColor = True
        '
        'Gpb_gm0729
        '
        Me.Gpb_gm0729.Controls.Add(Me.Opt_gm0759)
        Me.Gpb_gm0729.Controls.Add(Me.Opt_gm0758)
        Me.Gpb_gm0729.Location = New System.Drawing.Point(312, 184)
        Me.Gpb_gm0729.Name = "Gpb_gm0729"
        Me.Gpb_gm0729.Size = New System.Drawing.Size(300, 46)
        Me.Gpb_gm0729.TabIndex = 2
        Me.Gpb_gm0729.TabStop = False
        Me.Gpb_gm0729.Text = "周面摩擦に用いる杭の長さ"
        '
        'Opt_gm0759
        '
        Me.Opt_gm0759.AutoSize = True
        Me.Opt_gm0759.Location = New System.Drawing.Point(110, 20)
        Me.Opt_gm0759.Name = "Opt_gm0759"
        Me.Opt_gm0759.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0759.TabIndex = 0
        Me.Opt_gm0759.TabStop = True
        Me.Opt_gm0759.Text = "方法２"
        Me.Opt_gm0759.UseVisualStyleBackColor = True
        '
        'Opt_gm0758
        '
        Me.Opt_gm0758.AutoSize = True
        Me.Opt_gm0758.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0758.Name = "Opt_gm0758"
        Me.Opt_gm0758.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0758.TabIndex = 1
        Me.Opt_gm0758.TabStop = True
        Me.Opt_gm0758.Text = "方法１"
        Me.Opt_gm0758.UseVisualStyleBackColor = True
        '
        'Gpb_gm0710
        '
        Me.Gpb_gm0710.Controls.Add(Me.Opt_gm0730)
        Me.Gpb_gm0710.Controls.Add(Me.Opt_gm0729)
        Me.Gpb_gm0710.Location = New System.Drawing.Point(312, 236)
        Me.Gpb_gm0710.Name = "Gpb_gm0710"
        Me.Gpb_gm0710.Size = New System.Drawing.Size(300, 46)
        Me.Gpb_gm0710.TabIndex = 3
        Me.Gpb_gm0710.TabStop = False
        Me.Gpb_gm0710.Text = "負の周面摩擦"
        '
        'Opt_gm0730
        '
        Me.Opt_gm0730.AutoSize = True
        Me.Opt_gm0730.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0730.Name = "Opt_gm0730"
        Me.Opt_gm0730.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0730.TabIndex = 0
        Me.Opt_gm0730.TabStop = True
        Me.Opt_gm0730.Text = "方法１"
        Me.Opt_gm0730.UseVisualStyleBackColor = True
        '
        'Opt_gm0729
        '
        Me.Opt_gm0729.AutoSize = True
        Me.Opt_gm0729.Location = New System.Drawing.Point(110, 20)
        Me.Opt_gm0729.Name = "Opt_gm0729"
        Me.Opt_gm0729.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0729.TabIndex = 1
        Me.Opt_gm0729.TabStop = True
        Me.Opt_gm0729.Text = "方法２"
        Me.Opt_gm0729.UseVisualStyleBackColor = True
        '
        'Bt_Help0701
        '
        Me.Bt_Help0701.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0701.Location = New System.Drawing.Point(866, 2)
        Me.Bt_Help0701.Name = "Bt_Help0701"
        Me.Bt_Help0701.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0701.TabIndex = 4
        Me.Bt_Help0701.Text = "ヘルプ"
        Me.Bt_Help0701.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Opt_gm0744)
        Me.GroupBox24.Controls.Add(Me.Opt_gm0743)
        Me.GroupBox24.Location = New System.Drawing.Point(618, 184)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(310, 46)
        Me.GroupBox24.TabIndex = 5
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "杭自重（支持力）"
        '
        'Opt_gm0744
        '
        Me.Opt_gm0744.AutoSize = True
        Me.Opt_gm0744.Location = New System.Drawing.Point(110, 20)
        Me.Opt_gm0744.Name = "Opt_gm0744"
        Me.Opt_gm0744.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0744.TabIndex = 0
        Me.Opt_gm0744.TabStop = True
        Me.Opt_gm0744.Text = "方法２"
        Me.Opt_gm0744.UseVisualStyleBackColor = True
        '
        'Opt_gm0743
        '
        Me.Opt_gm0743.AutoSize = True
        Me.Opt_gm0743.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0743.Name = "Opt_gm0743"
        Me.Opt_gm0743.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0743.TabIndex = 1
        Me.Opt_gm0743.TabStop = True
        Me.Opt_gm0743.Text = "方法１"
        Me.Opt_gm0743.UseVisualStyleBackColor = True
        '
        'Gpb_gm0301
        '
        Me.Gpb_gm0301.Controls.Add(Me.GroupBox15)
        Me.Gpb_gm0301.Controls.Add(Me.Label86)
        Me.Gpb_gm0301.Controls.Add(Me.Label85)
        Me.Gpb_gm0301.Controls.Add(Me.Label84)
        Me.Gpb_gm0301.Controls.Add(Me.Label83)
        Me.Gpb_gm0301.Controls.Add(Me.Opt_gm0325)
        Me.Gpb_gm0301.Controls.Add(Me.Opt_gm0324)
        Me.Gpb_gm0301.Controls.Add(Me.Opt_gm0323)
        Me.Gpb_gm0301.Controls.Add(Me.Opt_gm0322)
        Me.Gpb_gm0301.Controls.Add(Me.Label82)
        Me.Gpb_gm0301.Controls.Add(Me.Label81)
        Me.Gpb_gm0301.Controls.Add(Me.Opt_gm0321)
        Me.Gpb_gm0301.Controls.Add(Me.Opt_gm0320)
        Me.Gpb_gm0301.Location = New System.Drawing.Point(312, 28)
        Me.Gpb_gm0301.Name = "Gpb_gm0301"
        Me.Gpb_gm0301.Size = New System.Drawing.Size(300, 150)
        Me.Gpb_gm0301.TabIndex = 6
        Me.Gpb_gm0301.TabStop = False
        Me.Gpb_gm0301.Text = "中掘り杭工法"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Opt_gm0327)
        Me.GroupBox15.Controls.Add(Me.Opt_gm0326)
        Me.GroupBox15.Location = New System.Drawing.Point(8, 92)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(284, 48)
        Me.GroupBox15.TabIndex = 0
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "計算方法"
        '
        'Opt_gm0327
        '
        Me.Opt_gm0327.AutoSize = True
        Me.Opt_gm0327.Location = New System.Drawing.Point(110, 20)
        Me.Opt_gm0327.Name = "Opt_gm0327"
        Me.Opt_gm0327.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0327.TabIndex = 0
        Me.Opt_gm0327.TabStop = True
        Me.Opt_gm0327.Text = "方法２"
        Me.Opt_gm0327.UseVisualStyleBackColor = True
        '
        'Opt_gm0326
        '
        Me.Opt_gm0326.AutoSize = True
        Me.Opt_gm0326.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0326.Name = "Opt_gm0326"
        Me.Opt_gm0326.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0326.TabIndex = 1
        Me.Opt_gm0326.TabStop = True
        Me.Opt_gm0326.Text = "方法１"
        Me.Opt_gm0326.UseVisualStyleBackColor = True
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(230, 71)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(1, 15)
        Me.Label86.TabIndex = 1
        Me.Label86.Text = ""
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(230, 47)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(1, 15)
        Me.Label85.TabIndex = 2
        Me.Label85.Text = ""
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(230, 23)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(1, 15)
        Me.Label84.TabIndex = 3
        Me.Label84.Text = ""
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(80, 71)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(1, 15)
        Me.Label83.TabIndex = 4
        Me.Label83.Text = ""
        '
        'Opt_gm0325
        '
        Me.Opt_gm0325.AutoSize = True
        Me.Opt_gm0325.Location = New System.Drawing.Point(150, 68)
        Me.Opt_gm0325.Name = "Opt_gm0325"
        Me.Opt_gm0325.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0325.TabIndex = 5
        Me.Opt_gm0325.TabStop = True
        Me.Opt_gm0325.Text = "方法６"
        Me.Opt_gm0325.UseVisualStyleBackColor = True
        '
        'Opt_gm0324
        '
        Me.Opt_gm0324.AutoSize = True
        Me.Opt_gm0324.Location = New System.Drawing.Point(150, 44)
        Me.Opt_gm0324.Name = "Opt_gm0324"
        Me.Opt_gm0324.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0324.TabIndex = 6
        Me.Opt_gm0324.TabStop = True
        Me.Opt_gm0324.Text = "方法５"
        Me.Opt_gm0324.UseVisualStyleBackColor = True
        '
        'Opt_gm0323
        '
        Me.Opt_gm0323.AutoSize = True
        Me.Opt_gm0323.Location = New System.Drawing.Point(150, 20)
        Me.Opt_gm0323.Name = "Opt_gm0323"
        Me.Opt_gm0323.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0323.TabIndex = 7
        Me.Opt_gm0323.TabStop = True
        Me.Opt_gm0323.Text = "方法４"
        Me.Opt_gm0323.UseVisualStyleBackColor = True
        '
        'Opt_gm0322
        '
        Me.Opt_gm0322.AutoSize = True
        Me.Opt_gm0322.Location = New System.Drawing.Point(8, 68)
        Me.Opt_gm0322.Name = "Opt_gm0322"
        Me.Opt_gm0322.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0322.TabIndex = 8
        Me.Opt_gm0322.TabStop = True
        Me.Opt_gm0322.Text = "方法３"
        Me.Opt_gm0322.UseVisualStyleBackColor = True
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(80, 47)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(1, 15)
        Me.Label82.TabIndex = 9
        Me.Label82.Text = ""
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(80, 23)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(1, 15)
        Me.Label81.TabIndex = 10
        Me.Label81.Text = ""
        '
        'Opt_gm0321
        '
        Me.Opt_gm0321.AutoSize = True
        Me.Opt_gm0321.Location = New System.Drawing.Point(8, 44)
        Me.Opt_gm0321.Name = "Opt_gm0321"
        Me.Opt_gm0321.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0321.TabIndex = 11
        Me.Opt_gm0321.TabStop = True
        Me.Opt_gm0321.Text = "方法２"
        Me.Opt_gm0321.UseVisualStyleBackColor = True
        '
        'Opt_gm0320
        '
        Me.Opt_gm0320.AutoSize = True
        Me.Opt_gm0320.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0320.Name = "Opt_gm0320"
        Me.Opt_gm0320.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0320.TabIndex = 12
        Me.Opt_gm0320.TabStop = True
        Me.Opt_gm0320.Text = "方法１"
        Me.Opt_gm0320.UseVisualStyleBackColor = True
        '
        'Pnl_gm0712
        '
        Me.Pnl_gm0712.Controls.Add(Me.Chk_gm0720)
        Me.Pnl_gm0712.Controls.Add(Me.Pnl_gm0710)
        Me.Pnl_gm0712.Controls.Add(Me.GridofKuiSeko)
        Me.Pnl_gm0712.Location = New System.Drawing.Point(6, 318)
        Me.Pnl_gm0712.Name = "Pnl_gm0712"
        Me.Pnl_gm0712.Size = New System.Drawing.Size(922, 145)
        Me.Pnl_gm0712.TabIndex = 7
        '
        'Chk_gm0720
        '
        Me.Chk_gm0720.AutoSize = True
        Me.Chk_gm0720.Location = New System.Drawing.Point(0, 5)
        Me.Chk_gm0720.Name = "Chk_gm0720"
        Me.Chk_gm0720.Size = New System.Drawing.Size(140, 19)
        Me.Chk_gm0720.TabIndex = 0
        Me.Chk_gm0720.Text = "杭列毎に設定する"
        Me.Chk_gm0720.UseVisualStyleBackColor = True
        '
        'Pnl_gm0710
        '
        Me.Pnl_gm0710.Controls.Add(Me.Cmb_gm0700)
        Me.Pnl_gm0710.Controls.Add(Me.Btn_gm0701)
        Me.Pnl_gm0710.Controls.Add(Me.Btn_gm0704)
        Me.Pnl_gm0710.Controls.Add(Me.Btn_gm0702)
        Me.Pnl_gm0710.Controls.Add(Me.Btn_gm0700)
        Me.Pnl_gm0710.Controls.Add(Me.Btn_gm0703)
        Me.Pnl_gm0710.Location = New System.Drawing.Point(180, 0)
        Me.Pnl_gm0710.Name = "Pnl_gm0710"
        Me.Pnl_gm0710.Size = New System.Drawing.Size(560, 30)
        Me.Pnl_gm0710.TabIndex = 1
        '
        'Cmb_gm0700
        '
        Me.Cmb_gm0700.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0700.FormattingEnabled = True
        Me.Cmb_gm0700.Location = New System.Drawing.Point(0, 3)
        Me.Cmb_gm0700.Name = "Cmb_gm0700"
        Me.Cmb_gm0700.Size = New System.Drawing.Size(240, 23)
        Me.Cmb_gm0700.TabIndex = 0
        '
        'Btn_gm0701
        '
        Me.Btn_gm0701.Location = New System.Drawing.Point(290, 2)
        Me.Btn_gm0701.Name = "Btn_gm0701"
        Me.Btn_gm0701.Size = New System.Drawing.Size(36, 24)
        Me.Btn_gm0701.TabIndex = 1
        Me.Btn_gm0701.Text = "<"
        Me.Btn_gm0701.UseVisualStyleBackColor = True
        '
        'Btn_gm0704
        '
        Me.Btn_gm0704.Location = New System.Drawing.Point(420, 2)
        Me.Btn_gm0704.Name = "Btn_gm0704"
        Me.Btn_gm0704.Size = New System.Drawing.Size(136, 24)
        Me.Btn_gm0704.TabIndex = 2
        Me.Btn_gm0704.Text = "他の杭列へコピー"
        Me.Btn_gm0704.UseVisualStyleBackColor = True
        '
        'Btn_gm0702
        '
        Me.Btn_gm0702.Location = New System.Drawing.Point(330, 2)
        Me.Btn_gm0702.Name = "Btn_gm0702"
        Me.Btn_gm0702.Size = New System.Drawing.Size(36, 24)
        Me.Btn_gm0702.TabIndex = 3
        Me.Btn_gm0702.Text = ">"
        Me.Btn_gm0702.UseVisualStyleBackColor = True
        '
        'Btn_gm0700
        '
        Me.Btn_gm0700.Location = New System.Drawing.Point(250, 2)
        Me.Btn_gm0700.Name = "Btn_gm0700"
        Me.Btn_gm0700.Size = New System.Drawing.Size(36, 24)
        Me.Btn_gm0700.TabIndex = 4
        Me.Btn_gm0700.Text = "|<"
        Me.Btn_gm0700.UseVisualStyleBackColor = True
        '
        'Btn_gm0703
        '
        Me.Btn_gm0703.Location = New System.Drawing.Point(370, 2)
        Me.Btn_gm0703.Name = "Btn_gm0703"
        Me.Btn_gm0703.Size = New System.Drawing.Size(36, 24)
        Me.Btn_gm0703.TabIndex = 5
        Me.Btn_gm0703.Text = ">|"
        Me.Btn_gm0703.UseVisualStyleBackColor = True
        '
        'GridofKuiSeko
        '
        Me.GridofKuiSeko.Location = New System.Drawing.Point(0, 36)
        Me.GridofKuiSeko.Name = "GridofKuiSeko"
        Me.GridofKuiSeko.Size = New System.Drawing.Size(920, 105)
        Me.GridofKuiSeko.TabIndex = 2
        '
        'Gpb_gm0712
        '
        Me.Gpb_gm0712.Controls.Add(Me.Panel58)
        Me.Gpb_gm0712.Controls.Add(Me.Panel59)
        Me.Gpb_gm0712.Location = New System.Drawing.Point(618, 236)
        Me.Gpb_gm0712.Name = "Gpb_gm0712"
        Me.Gpb_gm0712.Size = New System.Drawing.Size(310, 76)
        Me.Gpb_gm0712.TabIndex = 8
        Me.Gpb_gm0712.TabStop = False
        Me.Gpb_gm0712.Text = "杭自重の算定方法"
        '
        'Panel58
        '
        Me.Panel58.Controls.Add(Me.Opt_gm0724)
        Me.Panel58.Controls.Add(Me.Label289)
        Me.Panel58.Controls.Add(Me.Opt_gm0723)
        Me.Panel58.Location = New System.Drawing.Point(8, 18)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(294, 26)
        Me.Panel58.TabIndex = 0
        '
        'Opt_gm0724
        '
        Me.Opt_gm0724.AutoSize = True
        Me.Opt_gm0724.Location = New System.Drawing.Point(180, 2)
        Me.Opt_gm0724.Name = "Opt_gm0724"
        Me.Opt_gm0724.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0724.TabIndex = 0
        Me.Opt_gm0724.TabStop = True
        Me.Opt_gm0724.Text = "方法２"
        Me.Opt_gm0724.UseVisualStyleBackColor = True
        '
        'Label289
        '
        Me.Label289.AutoSize = True
        Me.Label289.Location = New System.Drawing.Point(0, 4)
        Me.Label289.Name = "Label289"
        Me.Label289.Size = New System.Drawing.Size(60, 15)
        Me.Label289.TabIndex = 1
        Me.Label289.Text = "押込み時"
        '
        'Opt_gm0723
        '
        Me.Opt_gm0723.AutoSize = True
        Me.Opt_gm0723.Location = New System.Drawing.Point(90, 2)
        Me.Opt_gm0723.Name = "Opt_gm0723"
        Me.Opt_gm0723.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0723.TabIndex = 2
        Me.Opt_gm0723.TabStop = True
        Me.Opt_gm0723.Text = "方法１"
        Me.Opt_gm0723.UseVisualStyleBackColor = True
        '
        'Panel59
        '
        Me.Panel59.Controls.Add(Me.Opt_gm0726)
        Me.Panel59.Controls.Add(Me.Label290)
        Me.Panel59.Controls.Add(Me.Opt_gm0725)
        Me.Panel59.Location = New System.Drawing.Point(8, 46)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(294, 26)
        Me.Panel59.TabIndex = 1
        '
        'Opt_gm0726
        '
        Me.Opt_gm0726.AutoSize = True
        Me.Opt_gm0726.Location = New System.Drawing.Point(180, 2)
        Me.Opt_gm0726.Name = "Opt_gm0726"
        Me.Opt_gm0726.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0726.TabIndex = 0
        Me.Opt_gm0726.TabStop = True
        Me.Opt_gm0726.Text = "方法２"
        Me.Opt_gm0726.UseVisualStyleBackColor = True
        '
        'Label290
        '
        Me.Label290.AutoSize = True
        Me.Label290.Location = New System.Drawing.Point(0, 4)
        Me.Label290.Name = "Label290"
        Me.Label290.Size = New System.Drawing.Size(60, 15)
        Me.Label290.TabIndex = 1
        Me.Label290.Text = "引抜き時"
        '
        'Opt_gm0725
        '
        Me.Opt_gm0725.AutoSize = True
        Me.Opt_gm0725.Location = New System.Drawing.Point(90, 2)
        Me.Opt_gm0725.Name = "Opt_gm0725"
        Me.Opt_gm0725.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0725.TabIndex = 2
        Me.Opt_gm0725.TabStop = True
        Me.Opt_gm0725.Text = "方法１"
        Me.Opt_gm0725.UseVisualStyleBackColor = True
        '
        'Gpb_gm0300
        '
        Me.Gpb_gm0300.Controls.Add(Me.Opt_gm0309)
        Me.Gpb_gm0300.Controls.Add(Me.Opt_gm0302)
        Me.Gpb_gm0300.Controls.Add(Me.Opt_gm0301)
        Me.Gpb_gm0300.Controls.Add(Me.Opt_gm0303)
        Me.Gpb_gm0300.Controls.Add(Me.Opt_gm0300)
        Me.Gpb_gm0300.Location = New System.Drawing.Point(6, 28)
        Me.Gpb_gm0300.Name = "Gpb_gm0300"
        Me.Gpb_gm0300.Size = New System.Drawing.Size(300, 150)
        Me.Gpb_gm0300.TabIndex = 9
        Me.Gpb_gm0300.TabStop = False
        Me.Gpb_gm0300.Text = "打設工法"
        '
        'Opt_gm0309
        '
        Me.Opt_gm0309.AutoSize = True
        Me.Opt_gm0309.Location = New System.Drawing.Point(8, 116)
        Me.Opt_gm0309.Name = "Opt_gm0309"
        Me.Opt_gm0309.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0309.TabIndex = 0
        Me.Opt_gm0309.TabStop = True
        Me.Opt_gm0309.Text = "工法５"
        Me.Opt_gm0309.UseVisualStyleBackColor = True
        '
        'Opt_gm0302
        '
        Me.Opt_gm0302.AutoSize = True
        Me.Opt_gm0302.Location = New System.Drawing.Point(8, 68)
        Me.Opt_gm0302.Name = "Opt_gm0302"
        Me.Opt_gm0302.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0302.TabIndex = 1
        Me.Opt_gm0302.TabStop = True
        Me.Opt_gm0302.Text = "工法３"
        Me.Opt_gm0302.UseVisualStyleBackColor = True
        '
        'Opt_gm0301
        '
        Me.Opt_gm0301.AutoSize = True
        Me.Opt_gm0301.Location = New System.Drawing.Point(8, 44)
        Me.Opt_gm0301.Name = "Opt_gm0301"
        Me.Opt_gm0301.Size = New System.Drawing.Size(110, 19)
        Me.Opt_gm0301.TabIndex = 2
        Me.Opt_gm0301.TabStop = True
        Me.Opt_gm0301.Text = "中掘り杭工法"
        Me.Opt_gm0301.UseVisualStyleBackColor = True
        '
        'Opt_gm0303
        '
        Me.Opt_gm0303.AutoSize = True
        Me.Opt_gm0303.Location = New System.Drawing.Point(8, 92)
        Me.Opt_gm0303.Name = "Opt_gm0303"
        Me.Opt_gm0303.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0303.TabIndex = 3
        Me.Opt_gm0303.TabStop = True
        Me.Opt_gm0303.Text = "工法４"
        Me.Opt_gm0303.UseVisualStyleBackColor = True
        '
        'Opt_gm0300
        '
        Me.Opt_gm0300.AutoSize = True
        Me.Opt_gm0300.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0300.Name = "Opt_gm0300"
        Me.Opt_gm0300.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0300.TabIndex = 4
        Me.Opt_gm0300.TabStop = True
        Me.Opt_gm0300.Text = "工法１"
        Me.Opt_gm0300.UseVisualStyleBackColor = True
        '
        'Tab_P702
        '
        Me.Tab_P702.Controls.Add(Me.Bt_Help0702)
        Me.Tab_P702.Controls.Add(Me.Gpb_gm0725)
        Me.Tab_P702.Controls.Add(Me.Gpb_gm0724)
        Me.Tab_P702.Controls.Add(Me.Gpb_gm0720)
        Me.Tab_P702.Controls.Add(Me.Gpb_gm0717)
        Me.Tab_P702.Controls.Add(Me.Pnl_gm0714)
        Me.Tab_P702.Controls.Add(Me.Gpb_gm0716)
        Me.Tab_P702.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P702.Name = "Tab_P702"
        Me.Tab_P702.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P702.AutoScroll = True
        Me.Tab_P702.TabIndex = 2
        Me.Tab_P702.Text = "杭頭部"
        Me.Tab_P702.UseVisualStyleBackColor = True
        '
        'Bt_Help0702
        '
        Me.Bt_Help0702.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0702.Location = New System.Drawing.Point(866, 2)
        Me.Bt_Help0702.Name = "Bt_Help0702"
        Me.Bt_Help0702.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0702.TabIndex = 0
        Me.Bt_Help0702.Text = "ヘルプ"
        Me.Bt_Help0702.UseVisualStyleBackColor = True
        '
        'Gpb_gm0725
        '
        Me.Gpb_gm0725.Controls.Add(Me.Pnl_gm0705)
        Me.Gpb_gm0725.Controls.Add(Me.Opt_gm0746)
        Me.Gpb_gm0725.Controls.Add(Me.Opt_gm0747)
        Me.Gpb_gm0725.Location = New System.Drawing.Point(472, 28)
        Me.Gpb_gm0725.Name = "Gpb_gm0725"
        Me.Gpb_gm0725.Size = New System.Drawing.Size(220, 76)
        Me.Gpb_gm0725.TabIndex = 1
        Me.Gpb_gm0725.TabStop = False
        Me.Gpb_gm0725.Text = "部材係数"
        '
        'Pnl_gm0705
        '
        Me.Pnl_gm0705.Controls.Add(Me.Label243)
        Me.Pnl_gm0705.Controls.Add(Me.Txt_gm0712)
        Me.Pnl_gm0705.Location = New System.Drawing.Point(110, 16)
        Me.Pnl_gm0705.Name = "Pnl_gm0705"
        Me.Pnl_gm0705.Size = New System.Drawing.Size(102, 28)
        Me.Pnl_gm0705.TabIndex = 0
        '
        'Label243
        '
        Me.Label243.AutoSize = True
        Me.Label243.Location = New System.Drawing.Point(0, 5)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(23, 15)
        Me.Label243.TabIndex = 0
        Me.Label243.Text = "γ="
        '
        'Txt_gm0712
        '
        Me.Txt_gm0712.Location = New System.Drawing.Point(30, 2)
        Me.Txt_gm0712.Name = "Txt_gm0712"
        Me.Txt_gm0712.Size = New System.Drawing.Size(60, 22)
        Me.Txt_gm0712.TabIndex = 1
        '
        'Opt_gm0746
        '
        Me.Opt_gm0746.AutoSize = True
        Me.Opt_gm0746.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0746.Name = "Opt_gm0746"
        Me.Opt_gm0746.Size = New System.Drawing.Size(80, 19)
        Me.Opt_gm0746.TabIndex = 1
        Me.Opt_gm0746.TabStop = True
        Me.Opt_gm0746.Text = "直接入力"
        Me.Opt_gm0746.UseVisualStyleBackColor = True
        '
        'Opt_gm0747
        '
        Me.Opt_gm0747.AutoSize = True
        Me.Opt_gm0747.Location = New System.Drawing.Point(8, 46)
        Me.Opt_gm0747.Name = "Opt_gm0747"
        Me.Opt_gm0747.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0747.TabIndex = 2
        Me.Opt_gm0747.TabStop = True
        Me.Opt_gm0747.Text = "標準値"
        Me.Opt_gm0747.UseVisualStyleBackColor = True
        '
        'Gpb_gm0724
        '
        Me.Gpb_gm0724.Controls.Add(Me.Pnl_gm0703)
        Me.Gpb_gm0724.Controls.Add(Me.Opt_gm0739)
        Me.Gpb_gm0724.Controls.Add(Me.Opt_gm0740)
        Me.Gpb_gm0724.Location = New System.Drawing.Point(700, 28)
        Me.Gpb_gm0724.Name = "Gpb_gm0724"
        Me.Gpb_gm0724.Size = New System.Drawing.Size(228, 100)
        Me.Gpb_gm0724.TabIndex = 2
        Me.Gpb_gm0724.TabStop = False
        Me.Gpb_gm0724.Text = "コンクリート支圧強度"
        '
        'Pnl_gm0703
        '
        Me.Pnl_gm0703.Controls.Add(Me.Label204)
        Me.Pnl_gm0703.Controls.Add(Me.Label203)
        Me.Pnl_gm0703.Controls.Add(Me.Txt_gm0711)
        Me.Pnl_gm0703.Location = New System.Drawing.Point(8, 70)
        Me.Pnl_gm0703.Name = "Pnl_gm0703"
        Me.Pnl_gm0703.Size = New System.Drawing.Size(212, 26)
        Me.Pnl_gm0703.TabIndex = 0
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Location = New System.Drawing.Point(0, 4)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(45, 15)
        Me.Label204.TabIndex = 0
        Me.Label204.Text = "上限値"
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Location = New System.Drawing.Point(126, 4)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(40, 15)
        Me.Label203.TabIndex = 1
        Me.Label203.Text = "N/mm2"
        '
        'Txt_gm0711
        '
        Me.Txt_gm0711.Location = New System.Drawing.Point(60, 1)
        Me.Txt_gm0711.Name = "Txt_gm0711"
        Me.Txt_gm0711.Size = New System.Drawing.Size(60, 22)
        Me.Txt_gm0711.TabIndex = 2
        '
        'Opt_gm0739
        '
        Me.Opt_gm0739.AutoSize = True
        Me.Opt_gm0739.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0739.Name = "Opt_gm0739"
        Me.Opt_gm0739.Size = New System.Drawing.Size(95, 19)
        Me.Opt_gm0739.TabIndex = 1
        Me.Opt_gm0739.TabStop = True
        Me.Opt_gm0739.Text = "設定しない"
        Me.Opt_gm0739.UseVisualStyleBackColor = True
        '
        'Opt_gm0740
        '
        Me.Opt_gm0740.AutoSize = True
        Me.Opt_gm0740.Location = New System.Drawing.Point(8, 46)
        Me.Opt_gm0740.Name = "Opt_gm0740"
        Me.Opt_gm0740.Size = New System.Drawing.Size(140, 19)
        Me.Opt_gm0740.TabIndex = 2
        Me.Opt_gm0740.TabStop = True
        Me.Opt_gm0740.Text = "上限値を設定する"
        Me.Opt_gm0740.UseVisualStyleBackColor = True
        '
        'Gpb_gm0720
        '
        Me.Gpb_gm0720.Controls.Add(Me.Opt_gm0733)
        Me.Gpb_gm0720.Controls.Add(Me.Opt_gm0734)
        Me.Gpb_gm0720.Location = New System.Drawing.Point(472, 110)
        Me.Gpb_gm0720.Name = "Gpb_gm0720"
        Me.Gpb_gm0720.Size = New System.Drawing.Size(220, 48)
        Me.Gpb_gm0720.TabIndex = 3
        Me.Gpb_gm0720.TabStop = False
        Me.Gpb_gm0720.Text = "埋め込み長の考え方"
        '
        'Opt_gm0733
        '
        Me.Opt_gm0733.AutoSize = True
        Me.Opt_gm0733.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0733.Name = "Opt_gm0733"
        Me.Opt_gm0733.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0733.TabIndex = 0
        Me.Opt_gm0733.TabStop = True
        Me.Opt_gm0733.Text = "方法１"
        Me.Opt_gm0733.UseVisualStyleBackColor = True
        '
        'Opt_gm0734
        '
        Me.Opt_gm0734.AutoSize = True
        Me.Opt_gm0734.Location = New System.Drawing.Point(110, 20)
        Me.Opt_gm0734.Name = "Opt_gm0734"
        Me.Opt_gm0734.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0734.TabIndex = 1
        Me.Opt_gm0734.TabStop = True
        Me.Opt_gm0734.Text = "方法２"
        Me.Opt_gm0734.UseVisualStyleBackColor = True
        '
        'Gpb_gm0717
        '
        Me.Gpb_gm0717.Controls.Add(Me.Opt_gm0721)
        Me.Gpb_gm0717.Controls.Add(Me.Opt_gm0722)
        Me.Gpb_gm0717.Location = New System.Drawing.Point(700, 134)
        Me.Gpb_gm0717.Name = "Gpb_gm0717"
        Me.Gpb_gm0717.Size = New System.Drawing.Size(228, 48)
        Me.Gpb_gm0717.TabIndex = 4
        Me.Gpb_gm0717.TabStop = False
        Me.Gpb_gm0717.Text = "杭頭部の水平カット"
        '
        'Opt_gm0721
        '
        Me.Opt_gm0721.AutoSize = True
        Me.Opt_gm0721.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0721.Name = "Opt_gm0721"
        Me.Opt_gm0721.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0721.TabIndex = 0
        Me.Opt_gm0721.TabStop = True
        Me.Opt_gm0721.Text = "しない"
        Me.Opt_gm0721.UseVisualStyleBackColor = True
        '
        'Opt_gm0722
        '
        Me.Opt_gm0722.AutoSize = True
        Me.Opt_gm0722.Location = New System.Drawing.Point(110, 20)
        Me.Opt_gm0722.Name = "Opt_gm0722"
        Me.Opt_gm0722.Size = New System.Drawing.Size(50, 19)
        Me.Opt_gm0722.TabIndex = 1
        Me.Opt_gm0722.TabStop = True
        Me.Opt_gm0722.Text = "する"
        Me.Opt_gm0722.UseVisualStyleBackColor = True
        '
        'Pnl_gm0714
        '
        Me.Pnl_gm0714.Controls.Add(Me.Pnl_gm0711)
        Me.Pnl_gm0714.Controls.Add(Me.Chk_gm0721)
        Me.Pnl_gm0714.Controls.Add(Me.Label179)
        Me.Pnl_gm0714.Controls.Add(Me.GridofKuiTob)
        Me.Pnl_gm0714.Location = New System.Drawing.Point(6, 186)
        Me.Pnl_gm0714.Name = "Pnl_gm0714"
        Me.Pnl_gm0714.Size = New System.Drawing.Size(922, 340)
        Me.Pnl_gm0714.TabIndex = 5
        '
        'Pnl_gm0711
        '
        Me.Pnl_gm0711.Controls.Add(Me.Cmb_gm0701)
        Me.Pnl_gm0711.Controls.Add(Me.Btn_gm0712)
        Me.Pnl_gm0711.Controls.Add(Me.Btn_gm0714)
        Me.Pnl_gm0711.Controls.Add(Me.Btn_gm0710)
        Me.Pnl_gm0711.Controls.Add(Me.Btn_gm0711)
        Me.Pnl_gm0711.Controls.Add(Me.Btn_gm0713)
        Me.Pnl_gm0711.Location = New System.Drawing.Point(180, 0)
        Me.Pnl_gm0711.Name = "Pnl_gm0711"
        Me.Pnl_gm0711.Size = New System.Drawing.Size(560, 30)
        Me.Pnl_gm0711.TabIndex = 0
        '
        'Cmb_gm0701
        '
        Me.Cmb_gm0701.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0701.FormattingEnabled = True
        Me.Cmb_gm0701.Location = New System.Drawing.Point(0, 3)
        Me.Cmb_gm0701.Name = "Cmb_gm0701"
        Me.Cmb_gm0701.Size = New System.Drawing.Size(240, 23)
        Me.Cmb_gm0701.TabIndex = 0
        '
        'Btn_gm0712
        '
        Me.Btn_gm0712.Location = New System.Drawing.Point(330, 2)
        Me.Btn_gm0712.Name = "Btn_gm0712"
        Me.Btn_gm0712.Size = New System.Drawing.Size(36, 24)
        Me.Btn_gm0712.TabIndex = 1
        Me.Btn_gm0712.Text = ">"
        Me.Btn_gm0712.UseVisualStyleBackColor = True
        '
        'Btn_gm0714
        '
        Me.Btn_gm0714.Location = New System.Drawing.Point(420, 2)
        Me.Btn_gm0714.Name = "Btn_gm0714"
        Me.Btn_gm0714.Size = New System.Drawing.Size(136, 24)
        Me.Btn_gm0714.TabIndex = 2
        Me.Btn_gm0714.Text = "他の杭列へコピー"
        Me.Btn_gm0714.UseVisualStyleBackColor = True
        '
        'Btn_gm0710
        '
        Me.Btn_gm0710.Location = New System.Drawing.Point(250, 2)
        Me.Btn_gm0710.Name = "Btn_gm0710"
        Me.Btn_gm0710.Size = New System.Drawing.Size(36, 24)
        Me.Btn_gm0710.TabIndex = 3
        Me.Btn_gm0710.Text = "|<"
        Me.Btn_gm0710.UseVisualStyleBackColor = True
        '
        'Btn_gm0711
        '
        Me.Btn_gm0711.Location = New System.Drawing.Point(290, 2)
        Me.Btn_gm0711.Name = "Btn_gm0711"
        Me.Btn_gm0711.Size = New System.Drawing.Size(36, 24)
        Me.Btn_gm0711.TabIndex = 4
        Me.Btn_gm0711.Text = "<"
        Me.Btn_gm0711.UseVisualStyleBackColor = True
        '
        'Btn_gm0713
        '
        Me.Btn_gm0713.Location = New System.Drawing.Point(370, 2)
        Me.Btn_gm0713.Name = "Btn_gm0713"
        Me.Btn_gm0713.Size = New System.Drawing.Size(36, 24)
        Me.Btn_gm0713.TabIndex = 5
        Me.Btn_gm0713.Text = ">|"
        Me.Btn_gm0713.UseVisualStyleBackColor = True
        '
        'Chk_gm0721
        '
        Me.Chk_gm0721.AutoSize = True
        Me.Chk_gm0721.Location = New System.Drawing.Point(0, 5)
        Me.Chk_gm0721.Name = "Chk_gm0721"
        Me.Chk_gm0721.Size = New System.Drawing.Size(140, 19)
        Me.Chk_gm0721.TabIndex = 1
        Me.Chk_gm0721.Text = "杭列毎に設定する"
        Me.Chk_gm0721.UseVisualStyleBackColor = True
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Location = New System.Drawing.Point(750, 8)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(150, 15)
        Me.Label179.TabIndex = 2
        Me.Label179.Text = "ダブルクリックで編集"
        '
        'GridofKuiTob
        '
        Me.GridofKuiTob.Location = New System.Drawing.Point(0, 36)
        Me.GridofKuiTob.Name = "GridofKuiTob"
        Me.GridofKuiTob.Size = New System.Drawing.Size(920, 300)
        Me.GridofKuiTob.TabIndex = 3
        '
        'Gpb_gm0716
        '
        Me.Gpb_gm0716.Controls.Add(Me.Pnl_gm0704)
        Me.Gpb_gm0716.Controls.Add(Me.Pnl_gm0700)
        Me.Gpb_gm0716.Controls.Add(Me.Chk_gm0704)
        Me.Gpb_gm0716.Controls.Add(Me.Chk_gm0703)
        Me.Gpb_gm0716.Controls.Add(Me.Chk_gm0702)
        Me.Gpb_gm0716.Controls.Add(Me.Chk_gm0701)
        Me.Gpb_gm0716.Location = New System.Drawing.Point(6, 28)
        Me.Gpb_gm0716.Name = "Gpb_gm0716"
        Me.Gpb_gm0716.Size = New System.Drawing.Size(460, 130)
        Me.Gpb_gm0716.TabIndex = 6
        Me.Gpb_gm0716.TabStop = False
        Me.Gpb_gm0716.Text = "杭頭部の検討項目"
        '
        'Pnl_gm0704
        '
        Me.Pnl_gm0704.Controls.Add(Me.Chk_gm0708)
        Me.Pnl_gm0704.Controls.Add(Me.Chk_gm0707)
        Me.Pnl_gm0704.Controls.Add(Me.Chk_gm0706)
        Me.Pnl_gm0704.Controls.Add(Me.Chk_gm0705)
        Me.Pnl_gm0704.Controls.Add(Me.Label241)
        Me.Pnl_gm0704.Location = New System.Drawing.Point(281, 11)
        Me.Pnl_gm0704.Name = "Pnl_gm0704"
        Me.Pnl_gm0704.Size = New System.Drawing.Size(170, 112)
        Me.Pnl_gm0704.TabIndex = 0
        '
        'Chk_gm0708
        '
        Me.Chk_gm0708.AutoSize = True
        Me.Chk_gm0708.Location = New System.Drawing.Point(0, 87)
        Me.Chk_gm0708.Name = "Chk_gm0708"
        Me.Chk_gm0708.Size = New System.Drawing.Size(50, 19)
        Me.Chk_gm0708.TabIndex = 0
        Me.Chk_gm0708.Text = "する"
        Me.Chk_gm0708.UseVisualStyleBackColor = True
        '
        'Chk_gm0707
        '
        Me.Chk_gm0707.AutoSize = True
        Me.Chk_gm0707.Location = New System.Drawing.Point(0, 61)
        Me.Chk_gm0707.Name = "Chk_gm0707"
        Me.Chk_gm0707.Size = New System.Drawing.Size(50, 19)
        Me.Chk_gm0707.TabIndex = 1
        Me.Chk_gm0707.Text = "する"
        Me.Chk_gm0707.UseVisualStyleBackColor = True
        '
        'Chk_gm0706
        '
        Me.Chk_gm0706.AutoSize = True
        Me.Chk_gm0706.Location = New System.Drawing.Point(0, 35)
        Me.Chk_gm0706.Name = "Chk_gm0706"
        Me.Chk_gm0706.Size = New System.Drawing.Size(50, 19)
        Me.Chk_gm0706.TabIndex = 2
        Me.Chk_gm0706.Text = "する"
        Me.Chk_gm0706.UseVisualStyleBackColor = True
        '
        'Chk_gm0705
        '
        Me.Chk_gm0705.AutoSize = True
        Me.Chk_gm0705.Location = New System.Drawing.Point(0, 9)
        Me.Chk_gm0705.Name = "Chk_gm0705"
        Me.Chk_gm0705.Size = New System.Drawing.Size(50, 19)
        Me.Chk_gm0705.TabIndex = 3
        Me.Chk_gm0705.Text = "する"
        Me.Chk_gm0705.UseVisualStyleBackColor = True
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.Location = New System.Drawing.Point(70, 11)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(1, 15)
        Me.Label241.TabIndex = 4
        Me.Label241.Text = ""
        '
        'Pnl_gm0700
        '
        Me.Pnl_gm0700.Controls.Add(Me.Label35)
        Me.Pnl_gm0700.Controls.Add(Me.Txt_gm0703)
        Me.Pnl_gm0700.Controls.Add(Me.Txt_gm0706)
        Me.Pnl_gm0700.Controls.Add(Me.Txt_gm0704)
        Me.Pnl_gm0700.Controls.Add(Me.Txt_gm0705)
        Me.Pnl_gm0700.Location = New System.Drawing.Point(281, 11)
        Me.Pnl_gm0700.Name = "Pnl_gm0700"
        Me.Pnl_gm0700.Size = New System.Drawing.Size(170, 112)
        Me.Pnl_gm0700.TabIndex = 1
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(70, 11)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(60, 15)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "部材係数"
        '
        'Txt_gm0703
        '
        Me.Txt_gm0703.Location = New System.Drawing.Point(0, 7)
        Me.Txt_gm0703.Name = "Txt_gm0703"
        Me.Txt_gm0703.Size = New System.Drawing.Size(60, 22)
        Me.Txt_gm0703.TabIndex = 1
        '
        'Txt_gm0706
        '
        Me.Txt_gm0706.Location = New System.Drawing.Point(0, 85)
        Me.Txt_gm0706.Name = "Txt_gm0706"
        Me.Txt_gm0706.Size = New System.Drawing.Size(60, 22)
        Me.Txt_gm0706.TabIndex = 2
        '
        'Txt_gm0704
        '
        Me.Txt_gm0704.Location = New System.Drawing.Point(0, 33)
        Me.Txt_gm0704.Name = "Txt_gm0704"
        Me.Txt_gm0704.Size = New System.Drawing.Size(60, 22)
        Me.Txt_gm0704.TabIndex = 3
        '
        'Txt_gm0705
        '
        Me.Txt_gm0705.Location = New System.Drawing.Point(0, 59)
        Me.Txt_gm0705.Name = "Txt_gm0705"
        Me.Txt_gm0705.Size = New System.Drawing.Size(60, 22)
        Me.Txt_gm0705.TabIndex = 4
        '
        'Chk_gm0704
        '
        Me.Chk_gm0704.AutoSize = True
        Me.Chk_gm0704.Location = New System.Drawing.Point(8, 98)
        Me.Chk_gm0704.Name = "Chk_gm0704"
        Me.Chk_gm0704.Size = New System.Drawing.Size(245, 19)
        Me.Chk_gm0704.TabIndex = 2
        Me.Chk_gm0704.Text = "水平方向の押し抜きせん断の検討"
        Me.Chk_gm0704.UseVisualStyleBackColor = True
        '
        'Chk_gm0703
        '
        Me.Chk_gm0703.AutoSize = True
        Me.Chk_gm0703.Location = New System.Drawing.Point(8, 72)
        Me.Chk_gm0703.Name = "Chk_gm0703"
        Me.Chk_gm0703.Size = New System.Drawing.Size(215, 19)
        Me.Chk_gm0703.TabIndex = 3
        Me.Chk_gm0703.Text = "杭頭モーメントに対する検討"
        Me.Chk_gm0703.UseVisualStyleBackColor = True
        '
        'Chk_gm0702
        '
        Me.Chk_gm0702.AutoSize = True
        Me.Chk_gm0702.Location = New System.Drawing.Point(8, 46)
        Me.Chk_gm0702.Name = "Chk_gm0702"
        Me.Chk_gm0702.Size = New System.Drawing.Size(170, 19)
        Me.Chk_gm0702.TabIndex = 4
        Me.Chk_gm0702.Text = "軸方向力に対する検討"
        Me.Chk_gm0702.UseVisualStyleBackColor = True
        '
        'Chk_gm0701
        '
        Me.Chk_gm0701.AutoSize = True
        Me.Chk_gm0701.Location = New System.Drawing.Point(8, 20)
        Me.Chk_gm0701.Name = "Chk_gm0701"
        Me.Chk_gm0701.Size = New System.Drawing.Size(215, 19)
        Me.Chk_gm0701.TabIndex = 5
        Me.Chk_gm0701.Text = "押込み／引抜きせん断の検討"
        Me.Chk_gm0701.UseVisualStyleBackColor = True
        '
        'Tab_P703
        '
        Me.Tab_P703.Controls.Add(Me.Gpb_gm0736)
        Me.Tab_P703.Controls.Add(Me.Bt_Help0703)
        Me.Tab_P703.Controls.Add(Me.Gpb_gm0727)
        Me.Tab_P703.Controls.Add(Me.GroupBox29)
        Me.Tab_P703.Controls.Add(Me.Gpb_gm0719)
        Me.Tab_P703.Controls.Add(Me.Gpb_gm0718)
        Me.Tab_P703.Controls.Add(Me.Chk_gm0713)
        Me.Tab_P703.Controls.Add(Me.Panel2)
        Me.Tab_P703.Controls.Add(Me.Panel1)
        Me.Tab_P703.Controls.Add(Me.Panel3)
        Me.Tab_P703.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P703.Name = "Tab_P703"
        Me.Tab_P703.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P703.AutoScroll = True
        Me.Tab_P703.TabIndex = 3
        Me.Tab_P703.Text = "検討条件"
        Me.Tab_P703.UseVisualStyleBackColor = True
        '
        'Gpb_gm0736
        '
        Me.Gpb_gm0736.Controls.Add(Me.Opt_gm0773)
        Me.Gpb_gm0736.Controls.Add(Me.Opt_gm0772)
        Me.Gpb_gm0736.Location = New System.Drawing.Point(618, 330)
        Me.Gpb_gm0736.Name = "Gpb_gm0736"
        Me.Gpb_gm0736.Size = New System.Drawing.Size(310, 48)
        Me.Gpb_gm0736.TabIndex = 0
        Me.Gpb_gm0736.TabStop = False
        Me.Gpb_gm0736.Text = ""
        Me.Gpb_gm0736.Visible = False
        '
        'Opt_gm0773
        '
        Me.Opt_gm0773.AutoSize = True
        Me.Opt_gm0773.Location = New System.Drawing.Point(110, 20)
        Me.Opt_gm0773.Name = "Opt_gm0773"
        Me.Opt_gm0773.Size = New System.Drawing.Size(35, 19)
        Me.Opt_gm0773.TabIndex = 0
        Me.Opt_gm0773.TabStop = True
        Me.Opt_gm0773.Text = "２"
        Me.Opt_gm0773.UseVisualStyleBackColor = True
        '
        'Opt_gm0772
        '
        Me.Opt_gm0772.AutoSize = True
        Me.Opt_gm0772.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0772.Name = "Opt_gm0772"
        Me.Opt_gm0772.Size = New System.Drawing.Size(35, 19)
        Me.Opt_gm0772.TabIndex = 1
        Me.Opt_gm0772.TabStop = True
        Me.Opt_gm0772.Text = "１"
        Me.Opt_gm0772.UseVisualStyleBackColor = True
        '
        'Bt_Help0703
        '
        Me.Bt_Help0703.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0703.Location = New System.Drawing.Point(866, 2)
        Me.Bt_Help0703.Name = "Bt_Help0703"
        Me.Bt_Help0703.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0703.TabIndex = 1
        Me.Bt_Help0703.Text = "ヘルプ"
        Me.Bt_Help0703.UseVisualStyleBackColor = True
        '
        'Gpb_gm0727
        '
        Me.Gpb_gm0727.Controls.Add(Me.Opt_gm0753)
        Me.Gpb_gm0727.Controls.Add(Me.Opt_gm0752)
        Me.Gpb_gm0727.Location = New System.Drawing.Point(312, 330)
        Me.Gpb_gm0727.Name = "Gpb_gm0727"
        Me.Gpb_gm0727.Size = New System.Drawing.Size(300, 48)
        Me.Gpb_gm0727.TabIndex = 2
        Me.Gpb_gm0727.TabStop = False
        Me.Gpb_gm0727.Text = "計算等条件"
        '
        'Opt_gm0753
        '
        Me.Opt_gm0753.AutoSize = True
        Me.Opt_gm0753.Location = New System.Drawing.Point(110, 20)
        Me.Opt_gm0753.Name = "Opt_gm0753"
        Me.Opt_gm0753.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0753.TabIndex = 0
        Me.Opt_gm0753.TabStop = True
        Me.Opt_gm0753.Text = "方法２"
        Me.Opt_gm0753.UseVisualStyleBackColor = True
        '
        'Opt_gm0752
        '
        Me.Opt_gm0752.AutoSize = True
        Me.Opt_gm0752.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0752.Name = "Opt_gm0752"
        Me.Opt_gm0752.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0752.TabIndex = 1
        Me.Opt_gm0752.TabStop = True
        Me.Opt_gm0752.Text = "方法１"
        Me.Opt_gm0752.UseVisualStyleBackColor = True
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.GroupBox30)
        Me.GroupBox29.Controls.Add(Me.GroupBox27)
        Me.GroupBox29.Location = New System.Drawing.Point(6, 384)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(606, 76)
        Me.GroupBox29.TabIndex = 3
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "追加条件"
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.Opt_gm0757)
        Me.GroupBox30.Controls.Add(Me.Opt_gm0756)
        Me.GroupBox30.Location = New System.Drawing.Point(8, 20)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(290, 48)
        Me.GroupBox30.TabIndex = 0
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "土圧"
        '
        'Opt_gm0757
        '
        Me.Opt_gm0757.AutoSize = True
        Me.Opt_gm0757.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0757.Name = "Opt_gm0757"
        Me.Opt_gm0757.Size = New System.Drawing.Size(82, 19)
        Me.Opt_gm0757.TabIndex = 0
        Me.Opt_gm0757.TabStop = True
        Me.Opt_gm0757.Text = "UR(土圧)"
        Me.Opt_gm0757.UseVisualStyleBackColor = True
        '
        'Opt_gm0756
        '
        Me.Opt_gm0756.AutoSize = True
        Me.Opt_gm0756.Location = New System.Drawing.Point(130, 20)
        Me.Opt_gm0756.Name = "Opt_gm0756"
        Me.Opt_gm0756.Size = New System.Drawing.Size(36, 19)
        Me.Opt_gm0756.TabIndex = 1
        Me.Opt_gm0756.TabStop = True
        Me.Opt_gm0756.Text = "ZS"
        Me.Opt_gm0756.UseVisualStyleBackColor = True
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.Opt_gm0755)
        Me.GroupBox27.Controls.Add(Me.Opt_gm0754)
        Me.GroupBox27.Location = New System.Drawing.Point(306, 20)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(290, 48)
        Me.GroupBox27.TabIndex = 1
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = ""
        '
        'Opt_gm0755
        '
        Me.Opt_gm0755.AutoSize = True
        Me.Opt_gm0755.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0755.Name = "Opt_gm0755"
        Me.Opt_gm0755.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0755.TabIndex = 0
        Me.Opt_gm0755.TabStop = True
        Me.Opt_gm0755.Text = "方法１"
        Me.Opt_gm0755.UseVisualStyleBackColor = True
        '
        'Opt_gm0754
        '
        Me.Opt_gm0754.AutoSize = True
        Me.Opt_gm0754.Location = New System.Drawing.Point(130, 20)
        Me.Opt_gm0754.Name = "Opt_gm0754"
        Me.Opt_gm0754.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0754.TabIndex = 1
        Me.Opt_gm0754.TabStop = True
        Me.Opt_gm0754.Text = "方法２"
        Me.Opt_gm0754.UseVisualStyleBackColor = True
        '
        'Gpb_gm0719
        '
        Me.Gpb_gm0719.Controls.Add(Me.GridofBKS_Name)
        Me.Gpb_gm0719.Controls.Add(Me.Opt_gm0720)
        Me.Gpb_gm0719.Controls.Add(Me.Opt_gm0719)
        Me.Gpb_gm0719.Controls.Add(Me.GridofCaseName)
        Me.Gpb_gm0719.Location = New System.Drawing.Point(6, 28)
        Me.Gpb_gm0719.Name = "Gpb_gm0719"
        Me.Gpb_gm0719.Size = New System.Drawing.Size(922, 296)
        Me.Gpb_gm0719.TabIndex = 4
        Me.Gpb_gm0719.TabStop = False
        Me.Gpb_gm0719.Text = "検討条件の名称"
        '
        'GridofBKS_Name
        '
        Me.GridofBKS_Name.Location = New System.Drawing.Point(8, 222)
        Me.GridofBKS_Name.Name = "GridofBKS_Name"
        Me.GridofBKS_Name.Size = New System.Drawing.Size(380, 68)
        Me.GridofBKS_Name.TabIndex = 0
        '
        'Opt_gm0720
        '
        Me.Opt_gm0720.AutoSize = True
        Me.Opt_gm0720.Location = New System.Drawing.Point(130, 20)
        Me.Opt_gm0720.Name = "Opt_gm0720"
        Me.Opt_gm0720.Size = New System.Drawing.Size(80, 19)
        Me.Opt_gm0720.TabIndex = 1
        Me.Opt_gm0720.TabStop = True
        Me.Opt_gm0720.Text = "変更する"
        Me.Opt_gm0720.UseVisualStyleBackColor = True
        '
        'Opt_gm0719
        '
        Me.Opt_gm0719.AutoSize = True
        Me.Opt_gm0719.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0719.Name = "Opt_gm0719"
        Me.Opt_gm0719.Size = New System.Drawing.Size(95, 19)
        Me.Opt_gm0719.TabIndex = 2
        Me.Opt_gm0719.TabStop = True
        Me.Opt_gm0719.Text = "変更しない"
        Me.Opt_gm0719.UseVisualStyleBackColor = True
        '
        'GridofCaseName
        '
        Me.GridofCaseName.Location = New System.Drawing.Point(8, 46)
        Me.GridofCaseName.Name = "GridofCaseName"
        Me.GridofCaseName.Size = New System.Drawing.Size(860, 172)
        Me.GridofCaseName.TabIndex = 3
        '
        'Gpb_gm0718
        '
        Me.Gpb_gm0718.Controls.Add(Me.Opt_gm0718)
        Me.Gpb_gm0718.Controls.Add(Me.Opt_gm0717)
        Me.Gpb_gm0718.Location = New System.Drawing.Point(6, 330)
        Me.Gpb_gm0718.Name = "Gpb_gm0718"
        Me.Gpb_gm0718.Size = New System.Drawing.Size(300, 48)
        Me.Gpb_gm0718.TabIndex = 5
        Me.Gpb_gm0718.TabStop = False
        Me.Gpb_gm0718.Text = "桁丸めの計算方法"
        '
        'Opt_gm0718
        '
        Me.Opt_gm0718.AutoSize = True
        Me.Opt_gm0718.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0718.Name = "Opt_gm0718"
        Me.Opt_gm0718.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0718.TabIndex = 0
        Me.Opt_gm0718.TabStop = True
        Me.Opt_gm0718.Text = "方法１"
        Me.Opt_gm0718.UseVisualStyleBackColor = True
        '
        'Opt_gm0717
        '
        Me.Opt_gm0717.AutoSize = True
        Me.Opt_gm0717.Location = New System.Drawing.Point(110, 20)
        Me.Opt_gm0717.Name = "Opt_gm0717"
        Me.Opt_gm0717.Size = New System.Drawing.Size(65, 19)
        Me.Opt_gm0717.TabIndex = 1
        Me.Opt_gm0717.TabStop = True
        Me.Opt_gm0717.Text = "方法２"
        Me.Opt_gm0717.UseVisualStyleBackColor = True
        '
        'Chk_gm0713
        '
        Me.Chk_gm0713.AutoSize = True
        Me.Chk_gm0713.Location = New System.Drawing.Point(618, 400)
        Me.Chk_gm0713.Name = "Chk_gm0713"
        Me.Chk_gm0713.Size = New System.Drawing.Size(320, 19)
        Me.Chk_gm0713.TabIndex = 6
        Me.Chk_gm0713.Text = "地震時水平地盤反力度の低減係数を考慮する"
        Me.Chk_gm0713.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(6, 470)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(300, 30)
        Me.Panel2.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(1, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = ""
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(312, 470)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(300, 30)
        Me.Panel1.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = ""
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Location = New System.Drawing.Point(618, 470)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(310, 30)
        Me.Panel3.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(1, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = ""
        '
        'Tab_P704
        '
        Me.Tab_P704.Controls.Add(Me.Bt_Help0704)
        Me.Tab_P704.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P704.Name = "Tab_P704"
        Me.Tab_P704.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P704.AutoScroll = True
        Me.Tab_P704.TabIndex = 4
        Me.Tab_P704.Text = "その他"
        Me.Tab_P704.UseVisualStyleBackColor = True
        '
        'Bt_Help0704
        '
        Me.Bt_Help0704.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0704.Location = New System.Drawing.Point(866, 2)
        Me.Bt_Help0704.Name = "Bt_Help0704"
        Me.Bt_Help0704.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0704.TabIndex = 0
        Me.Bt_Help0704.Text = "ヘルプ"
        Me.Bt_Help0704.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '画像リソースが無いため、空白の代替画像 2 枚（0:未選択, 1:選択）を入れます
        Me.ImageList1.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.ImageList1.Images.Add(New System.Drawing.Bitmap(16, 16))
        '
        'FrmM_CalJkn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 620)
        Me.Controls.Add(Me.Tab_C007)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "FrmM_CalJkn"
        Me.Text = "FrmM_CalJkn"
        Me.Tab_C007.ResumeLayout(False)
        Me.Tab_P700.ResumeLayout(False)
        Me.Tab_P700.PerformLayout()
        CType(Me.GridofCalJoken, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0728.ResumeLayout(False)
        Me.Gpb_gm0728.PerformLayout()
        Me.Panel56.ResumeLayout(False)
        Me.Panel56.PerformLayout()
        Me.Gpb_gm0711.ResumeLayout(False)
        Me.Gpb_gm0711.PerformLayout()
        Me.Gpb_gm0706.ResumeLayout(False)
        Me.Gpb_gm0706.PerformLayout()
        Me.Gpb_gm0721.ResumeLayout(False)
        Me.Gpb_gm0721.PerformLayout()
        Me.Gpb_gm0708.ResumeLayout(False)
        Me.Gpb_gm0708.PerformLayout()
        Me.Gpb_gm0735.ResumeLayout(False)
        Me.Gpb_gm0735.PerformLayout()
        Me.GroupBox49.ResumeLayout(False)
        Me.GroupBox49.PerformLayout()
        Me.Gpb_gm0734.ResumeLayout(False)
        Me.Gpb_gm0734.PerformLayout()
        Me.Gpb_gm0709.ResumeLayout(False)
        Me.Gpb_gm0709.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.Gpb_gm0302.ResumeLayout(False)
        Me.Gpb_gm0302.PerformLayout()
        Me.Gpb_gm0700.ResumeLayout(False)
        Me.Gpb_gm0700.PerformLayout()
        Me.Gpb_gm0732.ResumeLayout(False)
        Me.Gpb_gm0732.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.Gpb_gm0726.ResumeLayout(False)
        Me.Gpb_gm0726.PerformLayout()
        Me.Gpb_gm0704.ResumeLayout(False)
        Me.Gpb_gm0704.PerformLayout()
        Me.Gpb_gm0730.ResumeLayout(False)
        Me.Gpb_gm0730.PerformLayout()
        Me.Gpb_gm0705.ResumeLayout(False)
        Me.Gpb_gm0705.PerformLayout()
        Me.Gpb_gm0701.ResumeLayout(False)
        Me.Gpb_gm0701.PerformLayout()
        Me.Gpb_gm0703.ResumeLayout(False)
        Me.Gpb_gm0703.PerformLayout()
        Me.Gpb_gm0722.ResumeLayout(False)
        Me.Gpb_gm0722.PerformLayout()
        Me.Pnl_gm0702.ResumeLayout(False)
        Me.Pnl_gm0702.PerformLayout()
        Me.Pnl_gm0701.ResumeLayout(False)
        Me.Pnl_gm0701.PerformLayout()
        Me.Gpb_gm0707.ResumeLayout(False)
        Me.Gpb_gm0707.PerformLayout()
        Me.Panel57.ResumeLayout(False)
        Me.Panel57.PerformLayout()
        Me.Pnl_gm0723.ResumeLayout(False)
        Me.Pnl_gm0723.PerformLayout()
        Me.Pnl_gm0731.ResumeLayout(False)
        Me.Pnl_gm0731.PerformLayout()
        Me.Pnl_gm0733.ResumeLayout(False)
        Me.Pnl_gm0733.PerformLayout()
        Me.Panel61.ResumeLayout(False)
        Me.Panel61.PerformLayout()
        Me.Pnl_gm0707.ResumeLayout(False)
        Me.Pnl_gm0707.PerformLayout()
        Me.Tab_P701.ResumeLayout(False)
        Me.Tab_P701.PerformLayout()
        Me.Gpb_gm0309.ResumeLayout(False)
        Me.Gpb_gm0309.PerformLayout()
        Me.Gpb_gm0715.ResumeLayout(False)
        Me.Gpb_gm0715.PerformLayout()
        Me.Gpb_gm0737.ResumeLayout(False)
        Me.Gpb_gm0737.PerformLayout()
        Me.Gpb_gm0729.ResumeLayout(False)
        Me.Gpb_gm0729.PerformLayout()
        Me.Gpb_gm0710.ResumeLayout(False)
        Me.Gpb_gm0710.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.Gpb_gm0301.ResumeLayout(False)
        Me.Gpb_gm0301.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.Pnl_gm0712.ResumeLayout(False)
        Me.Pnl_gm0712.PerformLayout()
        Me.Pnl_gm0710.ResumeLayout(False)
        Me.Pnl_gm0710.PerformLayout()
        CType(Me.GridofKuiSeko, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0712.ResumeLayout(False)
        Me.Gpb_gm0712.PerformLayout()
        Me.Panel58.ResumeLayout(False)
        Me.Panel58.PerformLayout()
        Me.Panel59.ResumeLayout(False)
        Me.Panel59.PerformLayout()
        Me.Gpb_gm0300.ResumeLayout(False)
        Me.Gpb_gm0300.PerformLayout()
        Me.Tab_P702.ResumeLayout(False)
        Me.Tab_P702.PerformLayout()
        Me.Gpb_gm0725.ResumeLayout(False)
        Me.Gpb_gm0725.PerformLayout()
        Me.Pnl_gm0705.ResumeLayout(False)
        Me.Pnl_gm0705.PerformLayout()
        Me.Gpb_gm0724.ResumeLayout(False)
        Me.Gpb_gm0724.PerformLayout()
        Me.Pnl_gm0703.ResumeLayout(False)
        Me.Pnl_gm0703.PerformLayout()
        Me.Gpb_gm0720.ResumeLayout(False)
        Me.Gpb_gm0720.PerformLayout()
        Me.Gpb_gm0717.ResumeLayout(False)
        Me.Gpb_gm0717.PerformLayout()
        Me.Pnl_gm0714.ResumeLayout(False)
        Me.Pnl_gm0714.PerformLayout()
        Me.Pnl_gm0711.ResumeLayout(False)
        Me.Pnl_gm0711.PerformLayout()
        CType(Me.GridofKuiTob, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0716.ResumeLayout(False)
        Me.Gpb_gm0716.PerformLayout()
        Me.Pnl_gm0704.ResumeLayout(False)
        Me.Pnl_gm0704.PerformLayout()
        Me.Pnl_gm0700.ResumeLayout(False)
        Me.Pnl_gm0700.PerformLayout()
        Me.Tab_P703.ResumeLayout(False)
        Me.Tab_P703.PerformLayout()
        Me.Gpb_gm0736.ResumeLayout(False)
        Me.Gpb_gm0736.PerformLayout()
        Me.Gpb_gm0727.ResumeLayout(False)
        Me.Gpb_gm0727.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.Gpb_gm0719.ResumeLayout(False)
        Me.Gpb_gm0719.PerformLayout()
        CType(Me.GridofBKS_Name, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofCaseName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0718.ResumeLayout(False)
        Me.Gpb_gm0718.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Tab_P704.ResumeLayout(False)
        Me.Tab_P704.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
