<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmError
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmError))
        Me.Pic_gm00 = New System.Windows.Forms.PictureBox()
        Me.Pic_gm01 = New System.Windows.Forms.PictureBox()
        Me.CB_Exit = New System.Windows.Forms.Button()
        Me.CB_HlpT = New System.Windows.Forms.Button()
        Me.Txt_gm = New System.Windows.Forms.TextBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.CB_Help = New System.Windows.Forms.Button()
        CType(Me.Pic_gm00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_gm01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Pic_gm00
        '
        Me.Pic_gm00.BackColor = System.Drawing.SystemColors.Control
        Me.Pic_gm00.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pic_gm00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Pic_gm00.Image = CType(resources.GetObject("Pic_gm00.Image"), System.Drawing.Image)
        Me.Pic_gm00.Location = New System.Drawing.Point(21, 12)
        Me.Pic_gm00.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm00.Name = "Pic_gm00"
        Me.Pic_gm00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Pic_gm00.Size = New System.Drawing.Size(49, 46)
        Me.Pic_gm00.TabIndex = 4
        Me.Pic_gm00.TabStop = False
        '
        'Pic_gm01
        '
        Me.Pic_gm01.BackColor = System.Drawing.SystemColors.Control
        Me.Pic_gm01.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pic_gm01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Pic_gm01.Image = CType(resources.GetObject("Pic_gm01.Image"), System.Drawing.Image)
        Me.Pic_gm01.Location = New System.Drawing.Point(21, 12)
        Me.Pic_gm01.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm01.Name = "Pic_gm01"
        Me.Pic_gm01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Pic_gm01.Size = New System.Drawing.Size(49, 46)
        Me.Pic_gm01.TabIndex = 5
        Me.Pic_gm01.TabStop = False
        '
        'CB_Exit
        '
        Me.CB_Exit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CB_Exit.BackColor = System.Drawing.SystemColors.Control
        Me.CB_Exit.Cursor = System.Windows.Forms.Cursors.Default
        Me.CB_Exit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CB_Exit.Location = New System.Drawing.Point(719, 319)
        Me.CB_Exit.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Exit.Name = "CB_Exit"
        Me.CB_Exit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CB_Exit.Size = New System.Drawing.Size(119, 26)
        Me.CB_Exit.TabIndex = 7
        Me.CB_Exit.Text = "OK"
        Me.CB_Exit.UseVisualStyleBackColor = False
        '
        'CB_HlpT
        '
        Me.CB_HlpT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CB_HlpT.BackColor = System.Drawing.SystemColors.Control
        Me.CB_HlpT.Cursor = System.Windows.Forms.Cursors.Default
        Me.CB_HlpT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CB_HlpT.Location = New System.Drawing.Point(465, 319)
        Me.CB_HlpT.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_HlpT.Name = "CB_HlpT"
        Me.CB_HlpT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CB_HlpT.Size = New System.Drawing.Size(119, 26)
        Me.CB_HlpT.TabIndex = 6
        Me.CB_HlpT.Text = "該当箇所"
        Me.CB_HlpT.UseVisualStyleBackColor = False
        '
        'Txt_gm
        '
        Me.Txt_gm.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_gm.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Txt_gm.Location = New System.Drawing.Point(91, 18)
        Me.Txt_gm.Multiline = True
        Me.Txt_gm.Name = "Txt_gm"
        Me.Txt_gm.ReadOnly = True
        Me.Txt_gm.Size = New System.Drawing.Size(198, 15)
        Me.Txt_gm.TabIndex = 8
        Me.Txt_gm.Text = "杭本数が設定されていません"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(18, 62)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(53, 15)
        Me.LinkLabel1.TabIndex = 11
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "詳細>>"
        '
        'CB_Help
        '
        Me.CB_Help.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CB_Help.BackColor = System.Drawing.SystemColors.Control
        Me.CB_Help.Cursor = System.Windows.Forms.Cursors.Default
        Me.CB_Help.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CB_Help.Location = New System.Drawing.Point(592, 319)
        Me.CB_Help.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Help.Name = "CB_Help"
        Me.CB_Help.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CB_Help.Size = New System.Drawing.Size(119, 26)
        Me.CB_Help.TabIndex = 12
        Me.CB_Help.Text = "ヘルプ"
        Me.CB_Help.UseVisualStyleBackColor = False
        '
        'frmError
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(864, 358)
        Me.Controls.Add(Me.CB_Help)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Txt_gm)
        Me.Controls.Add(Me.CB_Exit)
        Me.Controls.Add(Me.CB_HlpT)
        Me.Controls.Add(Me.Pic_gm00)
        Me.Controls.Add(Me.Pic_gm01)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmError"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmError"
        CType(Me.Pic_gm00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_gm01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Pic_gm00 As System.Windows.Forms.PictureBox
    Public WithEvents Pic_gm01 As System.Windows.Forms.PictureBox
    Public WithEvents CB_Exit As System.Windows.Forms.Button
    Public WithEvents CB_HlpT As System.Windows.Forms.Button
    Friend WithEvents Txt_gm As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Public WithEvents CB_Help As System.Windows.Forms.Button
End Class
