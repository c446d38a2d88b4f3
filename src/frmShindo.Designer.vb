<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmShindo
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Lbl_gm = New System.Windows.Forms.Label()
        Me.Gpb_gm00 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_gm00 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_gm01 = New System.Windows.Forms.TextBox()
        Me.Bt_Read = New System.Windows.Forms.Button()
        Me.Gpb_gm01 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm00 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm01 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm02 = New System.Windows.Forms.RadioButton()
        Me.Btn_gm00 = New System.Windows.Forms.Button()
        Me.Btn_gm01 = New System.Windows.Forms.Button()
        Me.Btn_gm02 = New System.Windows.Forms.Button()
        Me.Btn_gm03 = New System.Windows.Forms.Button()
        Me.Btn_gm04 = New System.Windows.Forms.Button()
        Me.Gpb_gm02 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Cmb_gm00 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_gm02 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Txt_gm03 = New System.Windows.Forms.TextBox()
        Me.Pic_gm00 = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Bt_OK = New System.Windows.Forms.Button()
        Me.Bt_Cancel = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Gpb_gm00.SuspendLayout()
        Me.Gpb_gm01.SuspendLayout()
        Me.Gpb_gm02.SuspendLayout()
        CType(Me.Pic_gm00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lbl_gm
        '
        Me.Lbl_gm.AutoSize = True
        Me.Lbl_gm.Location = New System.Drawing.Point(10, 8)
        Me.Lbl_gm.Name = "Lbl_gm"
        Me.Lbl_gm.Size = New System.Drawing.Size(48, 15)
        Me.Lbl_gm.TabIndex = 0
        Me.Lbl_gm.Text = "Label1"
        '
        'Gpb_gm00
        '
        Me.Gpb_gm00.Controls.Add(Me.Label1)
        Me.Gpb_gm00.Controls.Add(Me.Txt_gm00)
        Me.Gpb_gm00.Controls.Add(Me.Label2)
        Me.Gpb_gm00.Controls.Add(Me.Txt_gm01)
        Me.Gpb_gm00.Controls.Add(Me.Bt_Read)
        Me.Gpb_gm00.Location = New System.Drawing.Point(10, 30)
        Me.Gpb_gm00.Name = "Gpb_gm00"
        Me.Gpb_gm00.Size = New System.Drawing.Size(200, 130)
        Me.Gpb_gm00.TabIndex = 1
        Me.Gpb_gm00.TabStop = False
        Me.Gpb_gm00.Text = "入力波形"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "減衰定数"
        '
        'Txt_gm00
        '
        Me.Txt_gm00.Location = New System.Drawing.Point(110, 25)
        Me.Txt_gm00.Name = "Txt_gm00"
        Me.Txt_gm00.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm00.TabIndex = 1
        Me.Txt_gm00.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "時間間隔(s)"
        '
        'Txt_gm01
        '
        Me.Txt_gm01.Location = New System.Drawing.Point(110, 55)
        Me.Txt_gm01.Name = "Txt_gm01"
        Me.Txt_gm01.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm01.TabIndex = 3
        Me.Txt_gm01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Bt_Read
        '
        Me.Bt_Read.Location = New System.Drawing.Point(10, 88)
        Me.Bt_Read.Name = "Bt_Read"
        Me.Bt_Read.Size = New System.Drawing.Size(180, 30)
        Me.Bt_Read.TabIndex = 4
        Me.Bt_Read.Text = "波形ファイル読込"
        Me.Bt_Read.UseVisualStyleBackColor = True
        '
        'Gpb_gm01
        '
        Me.Gpb_gm01.Controls.Add(Me.Opt_gm00)
        Me.Gpb_gm01.Controls.Add(Me.Opt_gm01)
        Me.Gpb_gm01.Controls.Add(Me.Opt_gm02)
        Me.Gpb_gm01.Controls.Add(Me.Btn_gm00)
        Me.Gpb_gm01.Controls.Add(Me.Btn_gm01)
        Me.Gpb_gm01.Controls.Add(Me.Btn_gm02)
        Me.Gpb_gm01.Controls.Add(Me.Btn_gm03)
        Me.Gpb_gm01.Controls.Add(Me.Btn_gm04)
        Me.Gpb_gm01.Location = New System.Drawing.Point(10, 170)
        Me.Gpb_gm01.Name = "Gpb_gm01"
        Me.Gpb_gm01.Size = New System.Drawing.Size(200, 155)
        Me.Gpb_gm01.TabIndex = 2
        Me.Gpb_gm01.TabStop = False
        Me.Gpb_gm01.Text = "グラフ操作"
        '
        'Opt_gm00
        '
        Me.Opt_gm00.AutoSize = True
        Me.Opt_gm00.Checked = True
        Me.Opt_gm00.Location = New System.Drawing.Point(10, 25)
        Me.Opt_gm00.Name = "Opt_gm00"
        Me.Opt_gm00.Size = New System.Drawing.Size(80, 19)
        Me.Opt_gm00.TabIndex = 0
        Me.Opt_gm00.TabStop = True
        Me.Opt_gm00.Text = "点の選択"
        Me.Opt_gm00.UseVisualStyleBackColor = True
        '
        'Opt_gm01
        '
        Me.Opt_gm01.AutoSize = True
        Me.Opt_gm01.Location = New System.Drawing.Point(10, 55)
        Me.Opt_gm01.Name = "Opt_gm01"
        Me.Opt_gm01.Size = New System.Drawing.Size(56, 19)
        Me.Opt_gm01.TabIndex = 1
        Me.Opt_gm01.Text = "拡大"
        Me.Opt_gm01.UseVisualStyleBackColor = True
        '
        'Opt_gm02
        '
        Me.Opt_gm02.AutoSize = True
        Me.Opt_gm02.Location = New System.Drawing.Point(10, 85)
        Me.Opt_gm02.Name = "Opt_gm02"
        Me.Opt_gm02.Size = New System.Drawing.Size(56, 19)
        Me.Opt_gm02.TabIndex = 2
        Me.Opt_gm02.Text = "縮小"
        Me.Opt_gm02.UseVisualStyleBackColor = True
        '
        'Btn_gm00
        '
        Me.Btn_gm00.Location = New System.Drawing.Point(10, 115)
        Me.Btn_gm00.Name = "Btn_gm00"
        Me.Btn_gm00.Size = New System.Drawing.Size(80, 28)
        Me.Btn_gm00.TabIndex = 3
        Me.Btn_gm00.Text = "全体"
        Me.Btn_gm00.UseVisualStyleBackColor = True
        '
        'Btn_gm01
        '
        Me.Btn_gm01.Location = New System.Drawing.Point(135, 50)
        Me.Btn_gm01.Name = "Btn_gm01"
        Me.Btn_gm01.Size = New System.Drawing.Size(30, 28)
        Me.Btn_gm01.TabIndex = 4
        Me.Btn_gm01.Text = "↑"
        Me.Btn_gm01.UseVisualStyleBackColor = True
        '
        'Btn_gm02
        '
        Me.Btn_gm02.Location = New System.Drawing.Point(135, 110)
        Me.Btn_gm02.Name = "Btn_gm02"
        Me.Btn_gm02.Size = New System.Drawing.Size(30, 28)
        Me.Btn_gm02.TabIndex = 5
        Me.Btn_gm02.Text = "↓"
        Me.Btn_gm02.UseVisualStyleBackColor = True
        '
        'Btn_gm03
        '
        Me.Btn_gm03.Location = New System.Drawing.Point(105, 80)
        Me.Btn_gm03.Name = "Btn_gm03"
        Me.Btn_gm03.Size = New System.Drawing.Size(30, 28)
        Me.Btn_gm03.TabIndex = 6
        Me.Btn_gm03.Text = "←"
        Me.Btn_gm03.UseVisualStyleBackColor = True
        '
        'Btn_gm04
        '
        Me.Btn_gm04.Location = New System.Drawing.Point(165, 80)
        Me.Btn_gm04.Name = "Btn_gm04"
        Me.Btn_gm04.Size = New System.Drawing.Size(30, 28)
        Me.Btn_gm04.TabIndex = 7
        Me.Btn_gm04.Text = "→"
        Me.Btn_gm04.UseVisualStyleBackColor = True
        '
        'Gpb_gm02
        '
        Me.Gpb_gm02.Controls.Add(Me.Label3)
        Me.Gpb_gm02.Controls.Add(Me.Cmb_gm00)
        Me.Gpb_gm02.Controls.Add(Me.Label4)
        Me.Gpb_gm02.Controls.Add(Me.Txt_gm02)
        Me.Gpb_gm02.Controls.Add(Me.Label5)
        Me.Gpb_gm02.Controls.Add(Me.Txt_gm03)
        Me.Gpb_gm02.Location = New System.Drawing.Point(10, 335)
        Me.Gpb_gm02.Name = "Gpb_gm02"
        Me.Gpb_gm02.Size = New System.Drawing.Size(200, 115)
        Me.Gpb_gm02.TabIndex = 3
        Me.Gpb_gm02.TabStop = False
        Me.Gpb_gm02.Text = "設計震度"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "固有周期Ts(s)"
        '
        'Cmb_gm00
        '
        Me.Cmb_gm00.Location = New System.Drawing.Point(110, 25)
        Me.Cmb_gm00.Name = "Cmb_gm00"
        Me.Cmb_gm00.Size = New System.Drawing.Size(80, 23)
        Me.Cmb_gm00.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 15)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "加速度(gal)"
        '
        'Txt_gm02
        '
        Me.Txt_gm02.Location = New System.Drawing.Point(110, 55)
        Me.Txt_gm02.Name = "Txt_gm02"
        Me.Txt_gm02.ReadOnly = True
        Me.Txt_gm02.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm02.TabIndex = 3
        Me.Txt_gm02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 15)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "設計震度"
        '
        'Txt_gm03
        '
        Me.Txt_gm03.Location = New System.Drawing.Point(110, 85)
        Me.Txt_gm03.Name = "Txt_gm03"
        Me.Txt_gm03.ReadOnly = True
        Me.Txt_gm03.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm03.TabIndex = 5
        Me.Txt_gm03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Pic_gm00
        '
        Me.Pic_gm00.BackColor = System.Drawing.Color.Black
        Me.Pic_gm00.Location = New System.Drawing.Point(220, 30)
        Me.Pic_gm00.Name = "Pic_gm00"
        Me.Pic_gm00.Size = New System.Drawing.Size(480, 360)
        Me.Pic_gm00.TabIndex = 4
        Me.Pic_gm00.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(220, 395)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(300, 15)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "横軸：周期(s)　縦軸：加速度応答(gal)"
        '
        'Bt_OK
        '
        Me.Bt_OK.Location = New System.Drawing.Point(490, 420)
        Me.Bt_OK.Name = "Bt_OK"
        Me.Bt_OK.Size = New System.Drawing.Size(98, 30)
        Me.Bt_OK.TabIndex = 6
        Me.Bt_OK.Text = "OK"
        Me.Bt_OK.UseVisualStyleBackColor = True
        '
        'Bt_Cancel
        '
        Me.Bt_Cancel.Location = New System.Drawing.Point(602, 420)
        Me.Bt_Cancel.Name = "Bt_Cancel"
        Me.Bt_Cancel.Size = New System.Drawing.Size(98, 30)
        Me.Bt_Cancel.TabIndex = 7
        Me.Bt_Cancel.Text = "キャンセル"
        Me.Bt_Cancel.UseVisualStyleBackColor = True
        '
        'frmShindo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(710, 460)
        Me.ControlBox = False
        Me.Controls.Add(Me.Lbl_gm)
        Me.Controls.Add(Me.Gpb_gm00)
        Me.Controls.Add(Me.Gpb_gm01)
        Me.Controls.Add(Me.Gpb_gm02)
        Me.Controls.Add(Me.Pic_gm00)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Bt_OK)
        Me.Controls.Add(Me.Bt_Cancel)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmShindo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "加速度応答スペクトルによる設計震度の算定"
        Me.Gpb_gm00.ResumeLayout(False)
        Me.Gpb_gm00.PerformLayout()
        Me.Gpb_gm01.ResumeLayout(False)
        Me.Gpb_gm01.PerformLayout()
        Me.Gpb_gm02.ResumeLayout(False)
        Me.Gpb_gm02.PerformLayout()
        CType(Me.Pic_gm00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Lbl_gm As Label
    Friend WithEvents Gpb_gm00 As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Txt_gm00 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Txt_gm01 As TextBox
    Friend WithEvents Bt_Read As Button
    Friend WithEvents Gpb_gm01 As GroupBox
    Friend WithEvents Opt_gm00 As RadioButton
    Friend WithEvents Opt_gm01 As RadioButton
    Friend WithEvents Opt_gm02 As RadioButton
    Friend WithEvents Btn_gm00 As Button
    Friend WithEvents Btn_gm01 As Button
    Friend WithEvents Btn_gm02 As Button
    Friend WithEvents Btn_gm03 As Button
    Friend WithEvents Btn_gm04 As Button
    Friend WithEvents Gpb_gm02 As GroupBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Cmb_gm00 As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Txt_gm02 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Txt_gm03 As TextBox
    Friend WithEvents Pic_gm00 As PictureBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Bt_OK As Button
    Friend WithEvents Bt_Cancel As Button
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
End Class
