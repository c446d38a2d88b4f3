Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Button108.Location = New System.Drawing.Point(12, 81)
        Me.Button108.Name = "Button108"
        Me.Button108.Size = New System.Drawing.Size(35, 20)
        Me.Button108.TabIndex = 49
        Me.Button108.Text = "<<"
        Me.Button108.UseVisualStyleBackColor = True
        '
        'Button109
        '
        Me.Button109.Location = New System.Drawing.Point(114, 38)
        Me.Button109.Name = "Button109"
        Me.Button109.Size = New System.Drawing.Size(35, 20)
        Me.Button109.TabIndex = 34
        Me.Button109.Text = ">>"
        Me.Button109.UseVisualStyleBackColor = True
        '
        'ComboBox23
        '
        Me.ComboBox23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox23.FormattingEnabled = True
        Me.ComboBox23.Location = New System.Drawing.Point(13, 59)
        Me.ComboBox23.Name = "ComboBox23"
        Me.ComboBox23.Size = New System.Drawing.Size(136, 20)
        Me.ComboBox23.TabIndex = 48
        '
        'GroupBox72
        '
        Me.GroupBox72.Location = New System.Drawing.Point(195, 39)
        Me.GroupBox72.Name = "GroupBox72"
        Me.GroupBox72.Size = New System.Drawing.Size(242, 169)
        Me.GroupBox72.TabIndex = 30
        Me.GroupBox72.TabStop = False
        '
        'GroupBox58
        '
        Me.GroupBox58.Location = New System.Drawing.Point(6, 39)
        Me.GroupBox58.Name = "GroupBox58"
        Me.GroupBox58.Size = New System.Drawing.Size(183, 169)
        Me.GroupBox58.TabIndex = 28
        Me.GroupBox58.TabStop = False
        '
        'ComboBox8
        '
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Location = New System.Drawing.Point(69, 13)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(266, 20)
        Me.ComboBox8.TabIndex = 31
        '
        'Lbl_gm000
        '
        Me.Lbl_gm000.AutoSize = True
        Me.Lbl_gm000.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lbl_gm000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm000.Location = New System.Drawing.Point(44, 133)
        Me.Lbl_gm000.MaximumSize = New System.Drawing.Size(940, 700)
        Me.Lbl_gm000.Name = "Lbl_gm000"
        Me.Lbl_gm000.Size = New System.Drawing.Size(50, 17)
        Me.Lbl_gm000.TabIndex = 10
        Me.Lbl_gm000.Text = "Label9"
        '
        'GridofPile1
        '
        Me.GridofPile1.AEC_Cell_Col_Flg = True
        Me.GridofPile1.AEC_Cell_EditFlg = True
        Me.GridofPile1.AEC_Cell_MAX_Value = 0
        Me.GridofPile1.AEC_Cell_MIN_Value = 0
        Me.GridofPile1.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofPile1.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofPile1.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofPile1.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofPile1.AEC_EnterFlg = False
        Me.GridofPile1.AEC_GridName = ""
        Me.GridofPile1.AEC_Gyo_CFlg = False
        Me.GridofPile1.AEC_Gyo_Nmax = 0
        Me.GridofPile1.AEC_HelpMsgCtl = Nothing
        Me.GridofPile1.AEC_HelpMsgFlag = False
        Me.GridofPile1.Aec_Img_Click_Flg = True
        Me.GridofPile1.AEC_Img_Enb_Change = 0
        Me.GridofPile1.AEC_KeyCmdDelFlg = False
        Me.GridofPile1.AEC_LeaveEv_Flg = 0
        Me.GridofPile1.AEC_LineMenuFlag = False
        Me.GridofPile1.AEC_LineNoFlag = False
        Me.GridofPile1.AEC_ReadOnly_Flg = False
        Me.GridofPile1.AEC_RowCount = 0
        Me.GridofPile1.AEC_SelectCellColor_Flg = False
        Me.GridofPile1.AEC_Txt_Enb_Change = 0
        Me.GridofPile1.AllowUserToAddRows = False
        Me.GridofPile1.AllowUserToDeleteRows = False
        Me.GridofPile1.AllowUserToResizeColumns = False
        Me.GridofPile1.AllowUserToResizeRows = False
        Me.GridofPile1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPile1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofPile1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridofPile1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn9})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofPile1.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofPile1.Location = New System.Drawing.Point(239, 130)
        Me.GridofPile1.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofPile1.Name = "GridofPile1"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPile1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofPile1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofPile1.RowTemplate.Height = 18
        Me.GridofPile1.ShowCellToolTips = False
        Me.GridofPile1.Size = New System.Drawing.Size(172, 179)
        Me.GridofPile1.StandardTab = True
        Me.GridofPile1.TabIndex = 3
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn9.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GridofPile0
        '
        Me.GridofPile0.AEC_Cell_Col_Flg = True
        Me.GridofPile0.AEC_Cell_EditFlg = True
        Me.GridofPile0.AEC_Cell_MAX_Value = 0
        Me.GridofPile0.AEC_Cell_MIN_Value = 0
        Me.GridofPile0.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofPile0.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofPile0.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofPile0.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofPile0.AEC_EnterFlg = False
        Me.GridofPile0.AEC_GridName = ""
        Me.GridofPile0.AEC_Gyo_CFlg = False
        Me.GridofPile0.AEC_Gyo_Nmax = 0
        Me.GridofPile0.AEC_HelpMsgCtl = Nothing
        Me.GridofPile0.AEC_HelpMsgFlag = False
        Me.GridofPile0.Aec_Img_Click_Flg = True
        Me.GridofPile0.AEC_Img_Enb_Change = 0
        Me.GridofPile0.AEC_KeyCmdDelFlg = False
        Me.GridofPile0.AEC_LeaveEv_Flg = 0
        Me.GridofPile0.AEC_LineMenuFlag = False
        Me.GridofPile0.AEC_LineNoFlag = False
        Me.GridofPile0.AEC_ReadOnly_Flg = False
        Me.GridofPile0.AEC_RowCount = 0
        Me.GridofPile0.AEC_SelectCellColor_Flg = False
        Me.GridofPile0.AEC_Txt_Enb_Change = 0
        Me.GridofPile0.AllowUserToAddRows = False
        Me.GridofPile0.AllowUserToDeleteRows = False
        Me.GridofPile0.AllowUserToResizeColumns = False
        Me.GridofPile0.AllowUserToResizeRows = False
        Me.GridofPile0.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPile0.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.GridofPile0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridofPile0.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column3})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofPile0.DefaultCellStyle = DataGridViewCellStyle6
        Me.GridofPile0.Location = New System.Drawing.Point(28, 130)
        Me.GridofPile0.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofPile0.Name = "GridofPile0"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPile0.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofPile0.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofPile0.RowTemplate.Height = 18
        Me.GridofPile0.ShowCellToolTips = False
        Me.GridofPile0.Size = New System.Drawing.Size(172, 179)
        Me.GridofPile0.StandardTab = True
        Me.GridofPile0.TabIndex = 2
        '
        'Column3
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column3.HeaderText = "Column3"
        Me.Column3.Name = "Column3"
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(4804, 2541)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Lbl_gm000)
        Me.Controls.Add(Me.Tab_C000)
        Me.Controls.Add(Me.Tab_C006)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmMain"
        Me.Text = "Form1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Tab_C006.ResumeLayout(False)
        Me.Tab_P600.ResumeLayout(False)
        Me.Tab_C000.ResumeLayout(False)
        Me.Tab_P000.ResumeLayout(False)
        CType(Me.Pic_gm0002, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0002.ResumeLayout(False)
        CType(Me.Pic_gm0000, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0012.ResumeLayout(False)
        Me.Gpb_gm0012.PerformLayout()
        Me.Gpb_gm0023.ResumeLayout(False)
        Me.Gpb_gm0023.PerformLayout()
        Me.Gpb_gm0005.ResumeLayout(False)
        Me.Gpb_gm0005.PerformLayout()
        Me.Gpb_gm0004.ResumeLayout(False)
        Me.Gpb_gm0004.PerformLayout()
        Me.GroupBox89.ResumeLayout(False)
        Me.GroupBox89.PerformLayout()
        Me.GroupBox91.ResumeLayout(False)
        Me.GroupBox91.PerformLayout()
        Me.GroupBox90.ResumeLayout(False)
        Me.GroupBox90.PerformLayout()
        Me.Gpb_gm0001.ResumeLayout(False)
        Me.Gpb_gm0000.ResumeLayout(False)
        Me.Gpb_gm0000.PerformLayout()
        CType(Me.Pic_gm0001, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_P001.ResumeLayout(False)
        CType(Me.Pic_gm0010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0006.ResumeLayout(False)
        Me.Gpb_gm0006.PerformLayout()
        Me.Gpb_gm0007.ResumeLayout(False)
        Me.Gpb_gm0007.PerformLayout()
        Me.Tab_P002.ResumeLayout(False)
        CType(Me.Pic_gm0011, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0010.ResumeLayout(False)
        Me.Gpb_gm0010.PerformLayout()
        Me.Gpb_gm0008.ResumeLayout(False)
        Me.Gpb_gm0024.ResumeLayout(False)
        Me.Gpb_gm0009.ResumeLayout(False)
        Me.Gpb_gm0013.ResumeLayout(False)
        Me.Gpb_gm0013.PerformLayout()
        Me.Gpb_gm0011.ResumeLayout(False)
        Me.Gpb_gm0011.PerformLayout()
        Me.Tab_P004.ResumeLayout(False)
        Me.Gpb_gm0031.ResumeLayout(False)
        Me.Gpb_gm0031.PerformLayout()
        Me.Gpb_gm0034.ResumeLayout(False)
        Me.Gpb_gm0033.ResumeLayout(False)
        Me.Gpb_gm0033.PerformLayout()
        Me.Gpb_gm0036.ResumeLayout(False)
        Me.Gpb_gm0030.ResumeLayout(False)
        Me.Gpb_gm0030.PerformLayout()
        Me.Gpb_gm0003.ResumeLayout(False)
        Me.Gpb_gm0032.ResumeLayout(False)
        Me.Gpb_gm0032.PerformLayout()
        Me.Gpb_gm0035.ResumeLayout(False)
        Me.Tab_P003.ResumeLayout(False)
        Me.Tab_P003.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.Gpb_gm0020.ResumeLayout(False)
        Me.Gpb_gm0022.ResumeLayout(False)
        Me.Gpb_gm0022.PerformLayout()
        Me.Gpb_gm0021.ResumeLayout(False)
        Me.Gpb_gm0021.PerformLayout()
        Me.Gpb_gm0017.ResumeLayout(False)
        Me.Gpb_gm0019.ResumeLayout(False)
        Me.Gpb_gm0019.PerformLayout()
        Me.Gpb_gm0018.ResumeLayout(False)
        Me.Gpb_gm0018.PerformLayout()
        Me.Gpb_gm0014.ResumeLayout(False)
        Me.Gpb_gm0016.ResumeLayout(False)
        Me.Gpb_gm0016.PerformLayout()
        Me.Gpb_gm0015.ResumeLayout(False)
        Me.Gpb_gm0015.PerformLayout()
        Me.Tab_P005.ResumeLayout(False)
        Me.GroupBox48.ResumeLayout(False)
        Me.GroupBox48.PerformLayout()
        Me.Panel54.ResumeLayout(False)
        Me.Panel54.PerformLayout()
        Me.Panel55.ResumeLayout(False)
        Me.Panel55.PerformLayout()
        Me.GroupBox35.ResumeLayout(False)
        Me.Panel40.ResumeLayout(False)
        Me.Panel40.PerformLayout()
        Me.GroupBox41.ResumeLayout(False)
        Me.Panel42.ResumeLayout(False)
        Me.Panel42.PerformLayout()
        Me.GroupBox38.ResumeLayout(False)
        Me.Panel43.ResumeLayout(False)
        Me.Panel43.PerformLayout()
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox45.ResumeLayout(False)
        Me.Panel46.ResumeLayout(False)
        Me.Panel46.PerformLayout()
        Me.GroupBox44.ResumeLayout(False)
        Me.GroupBox44.PerformLayout()
        Me.Panel45.ResumeLayout(False)
        Me.Panel45.PerformLayout()
        Me.Panel44.ResumeLayout(False)
        Me.Panel44.PerformLayout()
        Me.GroupBox42.ResumeLayout(False)
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        Me.GroupBox37.ResumeLayout(False)
        Me.Panel41.ResumeLayout(False)
        Me.Panel41.PerformLayout()
        Me.GroupBox36.ResumeLayout(False)
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox47.PerformLayout()
        Me.Panel53.ResumeLayout(False)
        Me.Panel53.PerformLayout()
        Me.Panel51.ResumeLayout(False)
        Me.Panel51.PerformLayout()
        Me.Panel52.ResumeLayout(False)
        Me.Panel52.PerformLayout()
        Me.Panel49.ResumeLayout(False)
        Me.Panel49.PerformLayout()
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox46.PerformLayout()
        Me.Panel50.ResumeLayout(False)
        Me.Panel50.PerformLayout()
        Me.Panel48.ResumeLayout(False)
        Me.Panel48.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox87.ResumeLayout(False)
        Me.GroupBox88.ResumeLayout(False)
        CType(Me.GridofPile1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofPile0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
