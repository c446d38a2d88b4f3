<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKuiNum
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKuiNum))
        Me.Lbl_gm = New System.Windows.Forms.Label()
        Me.Bt_OK = New System.Windows.Forms.Button()
        Me.Bt_Cancel = New System.Windows.Forms.Button()
        Me.GridofKuiNum = New AEC_GRID()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.GridofKuiNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lbl_gm
        '
        Me.Lbl_gm.AutoSize = True
        Me.Lbl_gm.Location = New System.Drawing.Point(15, 5)
        Me.Lbl_gm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm.Name = "Lbl_gm"
        Me.Lbl_gm.Size = New System.Drawing.Size(48, 15)
        Me.Lbl_gm.TabIndex = 21
        Me.Lbl_gm.Text = "Label1"
        '
        'Bt_OK
        '
        Me.Bt_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Bt_OK.Location = New System.Drawing.Point(3, 506)
        Me.Bt_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_OK.Name = "Bt_OK"
        Me.Bt_OK.Size = New System.Drawing.Size(98, 30)
        Me.Bt_OK.TabIndex = 1
        Me.Bt_OK.Text = "OK"
        Me.Bt_OK.UseVisualStyleBackColor = True
        '
        'Bt_Cancel
        '
        Me.Bt_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Bt_Cancel.Location = New System.Drawing.Point(101, 506)
        Me.Bt_Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Cancel.Name = "Bt_Cancel"
        Me.Bt_Cancel.Size = New System.Drawing.Size(98, 30)
        Me.Bt_Cancel.TabIndex = 2
        Me.Bt_Cancel.Text = "キャンセル"
        Me.Bt_Cancel.UseVisualStyleBackColor = True
        '
        'GridofKuiNum
        '
        Me.GridofKuiNum.AEC_Cell_Col_Flg = True
        Me.GridofKuiNum.AEC_Cell_EditFlg = True
        Me.GridofKuiNum.AEC_Cell_MAX_Value = 0
        Me.GridofKuiNum.AEC_Cell_MIN_Value = 0
        Me.GridofKuiNum.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKuiNum.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKuiNum.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKuiNum.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKuiNum.AEC_EnterFlg = False
        Me.GridofKuiNum.AEC_GridName = ""
        Me.GridofKuiNum.AEC_Gyo_CFlg = False
        Me.GridofKuiNum.AEC_Gyo_Nmax = 0
        Me.GridofKuiNum.AEC_HelpMsgCtl = Nothing
        Me.GridofKuiNum.AEC_HelpMsgFlag = False
        Me.GridofKuiNum.Aec_Img_Click_Flg = True
        Me.GridofKuiNum.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofKuiNum.AEC_KeyCmdDelFlg = False
        Me.GridofKuiNum.AEC_LeaveEv_Flg = CType(0, Short)
        Me.GridofKuiNum.AEC_LineMenuFlag = False
        Me.GridofKuiNum.AEC_LineNoFlag = False
        Me.GridofKuiNum.AEC_ReadOnly_Flg = False
        Me.GridofKuiNum.AEC_RowCount = 0
        Me.GridofKuiNum.AEC_SelectCellColor_Flg = False
        Me.GridofKuiNum.AEC_Txt_Enb_Change = CType(0, Short)
        Me.GridofKuiNum.AllowUserToAddRows = False
        Me.GridofKuiNum.AllowUserToDeleteRows = False
        Me.GridofKuiNum.AllowUserToResizeColumns = False
        Me.GridofKuiNum.AllowUserToResizeRows = False
        Me.GridofKuiNum.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiNum.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GridofKuiNum.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKuiNum.DefaultCellStyle = DataGridViewCellStyle3
        Me.GridofKuiNum.Location = New System.Drawing.Point(13, 24)
        Me.GridofKuiNum.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKuiNum.Name = "GridofKuiNum"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiNum.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofKuiNum.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKuiNum.RowTemplate.Height = 18
        Me.GridofKuiNum.ShowCellToolTips = False
        Me.GridofKuiNum.Size = New System.Drawing.Size(176, 445)
        Me.GridofKuiNum.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(7, 473)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(189, 30)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "※設定した杭本数分の諸元で" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　 計算を行います"
        '
        'frmKuiNum
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(202, 543)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GridofKuiNum)
        Me.Controls.Add(Me.Lbl_gm)
        Me.Controls.Add(Me.Bt_OK)
        Me.Controls.Add(Me.Bt_Cancel)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKuiNum"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "杭本数の設定"
        CType(Me.GridofKuiNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Lbl_gm As Label
    Friend WithEvents Bt_OK As Button
    Friend WithEvents Bt_Cancel As Button
    Friend WithEvents GridofKuiNum As AEC_GRID
    Friend WithEvents Label1 As Label
End Class
