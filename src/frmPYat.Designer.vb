<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmPYat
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
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPYat))
        Me.GridofPYat = New Wellerex.AEC_GRID()
        Me.Lbl_gm = New System.Windows.Forms.Label()
        Me.Bt_OK = New System.Windows.Forms.Button()
        Me.Bt_Cancel = New System.Windows.Forms.Button()
        CType(Me.GridofPYat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridofPYat
        '
        Me.GridofPYat.AEC_Cell_Col_Flg = True
        Me.GridofPYat.AEC_Cell_EditFlg = True
        Me.GridofPYat.AEC_Cell_MAX_Value = 0
        Me.GridofPYat.AEC_Cell_MIN_Value = 0
        Me.GridofPYat.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofPYat.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofPYat.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofPYat.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofPYat.AEC_EnterFlg = False
        Me.GridofPYat.AEC_GridName = ""
        Me.GridofPYat.AEC_Gyo_CFlg = False
        Me.GridofPYat.AEC_Gyo_Nmax = 0
        Me.GridofPYat.AEC_HelpMsgCtl = Nothing
        Me.GridofPYat.AEC_HelpMsgFlag = False
        Me.GridofPYat.Aec_Img_Click_Flg = True
        Me.GridofPYat.AEC_Img_Enb_Change = CType(0, Byte)
        Me.GridofPYat.AEC_KeyCmdDelFlg = False
        Me.GridofPYat.AEC_LeaveEv_Flg = CType(0, Byte)
        Me.GridofPYat.AEC_LineMenuFlag = False
        Me.GridofPYat.AEC_LineNoFlag = False
        Me.GridofPYat.AEC_ReadOnly_Flg = False
        Me.GridofPYat.AEC_RowCount = 0
        Me.GridofPYat.AEC_SelectCellColor_Flg = False
        Me.GridofPYat.AEC_Txt_Enb_Change = CType(0, Byte)
        Me.GridofPYat.AllowUserToAddRows = False
        Me.GridofPYat.AllowUserToDeleteRows = False
        Me.GridofPYat.AllowUserToResizeColumns = False
        Me.GridofPYat.AllowUserToResizeRows = False
        Me.GridofPYat.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPYat.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.GridofPYat.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofPYat.DefaultCellStyle = DataGridViewCellStyle24
        Me.GridofPYat.Location = New System.Drawing.Point(13, 24)
        Me.GridofPYat.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofPYat.Name = "GridofPYat"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPYat.RowHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.GridofPYat.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofPYat.RowTemplate.Height = 18
        Me.GridofPYat.ShowCellToolTips = False
        Me.GridofPYat.Size = New System.Drawing.Size(176, 487)
        Me.GridofPYat.TabIndex = 0
        '
        'Lbl_gm
        '
        Me.Lbl_gm.AutoSize = True
        Me.Lbl_gm.Location = New System.Drawing.Point(15, 5)
        Me.Lbl_gm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm.Name = "Lbl_gm"
        Me.Lbl_gm.Size = New System.Drawing.Size(48, 15)
        Me.Lbl_gm.TabIndex = 25
        Me.Lbl_gm.Text = "Label1"
        '
        'Bt_OK
        '
        Me.Bt_OK.Location = New System.Drawing.Point(3, 515)
        Me.Bt_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_OK.Name = "Bt_OK"
        Me.Bt_OK.Size = New System.Drawing.Size(98, 30)
        Me.Bt_OK.TabIndex = 1
        Me.Bt_OK.Text = "OK"
        Me.Bt_OK.UseVisualStyleBackColor = True
        '
        'Bt_Cancel
        '
        Me.Bt_Cancel.Location = New System.Drawing.Point(101, 515)
        Me.Bt_Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Cancel.Name = "Bt_Cancel"
        Me.Bt_Cancel.Size = New System.Drawing.Size(98, 30)
        Me.Bt_Cancel.TabIndex = 2
        Me.Bt_Cancel.Text = "キャンセル"
        Me.Bt_Cancel.UseVisualStyleBackColor = True
        '
        'frmPYat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(202, 548)
        Me.ControlBox = False
        Me.Controls.Add(Me.GridofPYat)
        Me.Controls.Add(Me.Lbl_gm)
        Me.Controls.Add(Me.Bt_OK)
        Me.Controls.Add(Me.Bt_Cancel)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPYat"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "揚圧力係数kの設定"
        CType(Me.GridofPYat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GridofPYat As AEC_GRID
    Friend WithEvents Lbl_gm As Label
    Friend WithEvents Bt_OK As Button
    Friend WithEvents Bt_Cancel As Button
End Class
