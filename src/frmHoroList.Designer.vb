<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmHoroList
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_gm00 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GridofHoroSgn = New Wellerex.AEC_GRID()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GridofHoroPC = New Wellerex.AEC_GRID()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_gm01 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Txt_gm02 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txt_gm03 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Txt_gm04 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GridofHoroPCK = New Wellerex.AEC_GRID()
        Me.Bt_OK = New System.Windows.Forms.Button()
        Me.Bt_Cancel = New System.Windows.Forms.Button()
        CType(Me.GridofHoroSgn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofHoroPC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofHoroPCK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "名称"
        '
        'Txt_gm00
        '
        Me.Txt_gm00.Location = New System.Drawing.Point(60, 10)
        Me.Txt_gm00.Name = "Txt_gm00"
        Me.Txt_gm00.Size = New System.Drawing.Size(320, 22)
        Me.Txt_gm00.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "断面諸量"
        '
        'GridofHoroSgn
        '
        Me.GridofHoroSgn.Location = New System.Drawing.Point(10, 62)
        Me.GridofHoroSgn.Name = "GridofHoroSgn"
        Me.GridofHoroSgn.Size = New System.Drawing.Size(312, 195)
        Me.GridofHoroSgn.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 267)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "寸法 PC(0)～PC(31) (mm)"
        '
        'GridofHoroPC
        '
        Me.GridofHoroPC.Location = New System.Drawing.Point(10, 287)
        Me.GridofHoroPC.Name = "GridofHoroPC"
        Me.GridofHoroPC.Size = New System.Drawing.Size(382, 111)
        Me.GridofHoroPC.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(410, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 15)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "PC鋼材の本数"
        '
        'Txt_gm01
        '
        Me.Txt_gm01.Location = New System.Drawing.Point(560, 39)
        Me.Txt_gm01.Name = "Txt_gm01"
        Me.Txt_gm01.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm01.TabIndex = 7
        Me.Txt_gm01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(410, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 15)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "PC鋼材の種類番号"
        '
        'Txt_gm02
        '
        Me.Txt_gm02.Location = New System.Drawing.Point(560, 69)
        Me.Txt_gm02.Name = "Txt_gm02"
        Me.Txt_gm02.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm02.TabIndex = 9
        Me.Txt_gm02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(410, 102)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 15)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "PC鋼材の径番号"
        '
        'Txt_gm03
        '
        Me.Txt_gm03.Location = New System.Drawing.Point(560, 99)
        Me.Txt_gm03.Name = "Txt_gm03"
        Me.Txt_gm03.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm03.TabIndex = 11
        Me.Txt_gm03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(410, 132)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 15)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "PC鋼材の径 (mm)"
        '
        'Txt_gm04
        '
        Me.Txt_gm04.Location = New System.Drawing.Point(560, 129)
        Me.Txt_gm04.Name = "Txt_gm04"
        Me.Txt_gm04.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm04.TabIndex = 13
        Me.Txt_gm04.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(410, 167)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 15)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "PC鋼材の位置 (mm)"
        '
        'GridofHoroPCK
        '
        Me.GridofHoroPCK.Location = New System.Drawing.Point(410, 187)
        Me.GridofHoroPCK.Name = "GridofHoroPCK"
        Me.GridofHoroPCK.Size = New System.Drawing.Size(230, 211)
        Me.GridofHoroPCK.TabIndex = 15
        '
        'Bt_OK
        '
        Me.Bt_OK.Location = New System.Drawing.Point(430, 412)
        Me.Bt_OK.Name = "Bt_OK"
        Me.Bt_OK.Size = New System.Drawing.Size(98, 30)
        Me.Bt_OK.TabIndex = 16
        Me.Bt_OK.Text = "OK"
        Me.Bt_OK.UseVisualStyleBackColor = True
        '
        'Bt_Cancel
        '
        Me.Bt_Cancel.Location = New System.Drawing.Point(542, 412)
        Me.Bt_Cancel.Name = "Bt_Cancel"
        Me.Bt_Cancel.Size = New System.Drawing.Size(98, 30)
        Me.Bt_Cancel.TabIndex = 17
        Me.Bt_Cancel.Text = "キャンセル"
        Me.Bt_Cancel.UseVisualStyleBackColor = True
        '
        'frmHoroList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(652, 452)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Txt_gm00)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GridofHoroSgn)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GridofHoroPC)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Txt_gm01)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Txt_gm02)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Txt_gm03)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Txt_gm04)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.GridofHoroPCK)
        Me.Controls.Add(Me.Bt_OK)
        Me.Controls.Add(Me.Bt_Cancel)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHoroList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ホロー桁の断面形状"
        CType(Me.GridofHoroSgn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofHoroPC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofHoroPCK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Txt_gm00 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents GridofHoroSgn As AEC_GRID
    Friend WithEvents Label3 As Label
    Friend WithEvents GridofHoroPC As AEC_GRID
    Friend WithEvents Label4 As Label
    Friend WithEvents Txt_gm01 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Txt_gm02 As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Txt_gm03 As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Txt_gm04 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents GridofHoroPCK As AEC_GRID
    Friend WithEvents Bt_OK As Button
    Friend WithEvents Bt_Cancel As Button
End Class
