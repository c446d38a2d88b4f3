<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProgressDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProgressDialog))
        Me.Btn_OK = New System.Windows.Forms.Button()
        Me.Opt_gm000 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm001 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm002 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm003 = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Btn_OK
        '
        Me.Btn_OK.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Btn_OK.Location = New System.Drawing.Point(35, 118)
        Me.Btn_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_OK.Name = "Btn_OK"
        Me.Btn_OK.Size = New System.Drawing.Size(137, 26)
        Me.Btn_OK.TabIndex = 0
        Me.Btn_OK.Text = "OK"
        '
        'Opt_gm000
        '
        Me.Opt_gm000.AutoSize = True
        Me.Opt_gm000.Location = New System.Drawing.Point(35, 4)
        Me.Opt_gm000.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm000.Name = "Opt_gm000"
        Me.Opt_gm000.Size = New System.Drawing.Size(125, 19)
        Me.Opt_gm000.TabIndex = 1
        Me.Opt_gm000.TabStop = True
        Me.Opt_gm000.Text = "法線平行方向１"
        Me.Opt_gm000.UseVisualStyleBackColor = True
        '
        'Opt_gm001
        '
        Me.Opt_gm001.AutoSize = True
        Me.Opt_gm001.Location = New System.Drawing.Point(35, 31)
        Me.Opt_gm001.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm001.Name = "Opt_gm001"
        Me.Opt_gm001.Size = New System.Drawing.Size(125, 19)
        Me.Opt_gm001.TabIndex = 2
        Me.Opt_gm001.TabStop = True
        Me.Opt_gm001.Text = "法線平行方向２"
        Me.Opt_gm001.UseVisualStyleBackColor = True
        '
        'Opt_gm002
        '
        Me.Opt_gm002.AutoSize = True
        Me.Opt_gm002.Location = New System.Drawing.Point(35, 59)
        Me.Opt_gm002.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm002.Name = "Opt_gm002"
        Me.Opt_gm002.Size = New System.Drawing.Size(125, 19)
        Me.Opt_gm002.TabIndex = 3
        Me.Opt_gm002.TabStop = True
        Me.Opt_gm002.Text = "法線直角方向１"
        Me.Opt_gm002.UseVisualStyleBackColor = True
        '
        'Opt_gm003
        '
        Me.Opt_gm003.AutoSize = True
        Me.Opt_gm003.Location = New System.Drawing.Point(35, 86)
        Me.Opt_gm003.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm003.Name = "Opt_gm003"
        Me.Opt_gm003.Size = New System.Drawing.Size(125, 19)
        Me.Opt_gm003.TabIndex = 4
        Me.Opt_gm003.TabStop = True
        Me.Opt_gm003.Text = "法線直角方向２"
        Me.Opt_gm003.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Opt_gm000)
        Me.Panel1.Controls.Add(Me.Btn_OK)
        Me.Panel1.Controls.Add(Me.Opt_gm001)
        Me.Panel1.Controls.Add(Me.Opt_gm003)
        Me.Panel1.Controls.Add(Me.Opt_gm002)
        Me.Panel1.Location = New System.Drawing.Point(4, 215)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(207, 148)
        Me.Panel1.TabIndex = 5
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(5, 8)
        Me.ProgressBar1.Margin = New System.Windows.Forms.Padding(4)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(228, 24)
        Me.ProgressBar1.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(0, 34)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(238, 23)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "帳票作成中"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(81, 108)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(180, 28)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ProgressDialog
        '
        Me.AcceptButton = Me.Btn_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(239, 60)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ProgressDialog"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "横桟橋設計計算3"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Btn_OK As System.Windows.Forms.Button
    Friend WithEvents Opt_gm000 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm001 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm002 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm003 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
