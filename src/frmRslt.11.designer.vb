Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart14()

        'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
        'Windows フォーム デザイナーを使用して変更できます。  
        'コード エディターを使って変更しないでください。
        Dim DataGridViewCellStyle_GridofRslt01 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_GridofRslt01_D As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_GridofRslt01_RH As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_GridofRsltPst02 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_GridofRsltPst02_D As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_GridofRsltPst02_RH As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_GridofRslt02 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_GridofRslt02_D As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_GridofRslt02_RH As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_GridofRsltPst03 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_GridofRsltPst03_D As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_GridofRsltPst03_RH As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_GridofRslt03 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_GridofRslt03_D As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_GridofRslt03_RH As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRslt))
        Me.GridofRslt01.AllowUserToResizeRows = False
        Me.GridofRslt01.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle_GridofRslt01_RH.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle_GridofRslt01_RH.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle_GridofRslt01_RH.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle_GridofRslt01_RH.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle_GridofRslt01_RH.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle_GridofRslt01_RH.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle_GridofRslt01_RH.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRslt01.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle_GridofRslt01_RH
        Me.GridofRslt01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle_GridofRslt01_D.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle_GridofRslt01_D.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle_GridofRslt01_D.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle_GridofRslt01_D.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_GridofRslt01_D.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle_GridofRslt01_D.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle_GridofRslt01_D.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRslt01.DefaultCellStyle = DataGridViewCellStyle_GridofRslt01_D
        Me.GridofRslt01.Location = New System.Drawing.Point(2, 8)
        Me.GridofRslt01.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofRslt01.Name = "GridofRslt01"
        DataGridViewCellStyle_GridofRslt01.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle_GridofRslt01.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle_GridofRslt01.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle_GridofRslt01.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle_GridofRslt01.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle_GridofRslt01.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle_GridofRslt01.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRslt01.RowHeadersDefaultCellStyle = DataGridViewCellStyle_GridofRslt01
        Me.GridofRslt01.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRslt01.RowTemplate.Height = 18
        Me.GridofRslt01.ShowCellToolTips = False
        Me.GridofRslt01.Size = New System.Drawing.Size(819, 194)
        Me.GridofRslt01.TabIndex = 2
        Me.GridofRsltPst02.AEC_Cell_Col_Flg = True
        Me.GridofRsltPst02.AEC_Cell_EditFlg = True
        Me.GridofRsltPst02.AEC_Cell_MAX_Value = 0
        Me.GridofRsltPst02.AEC_Cell_MIN_Value = 0
        Me.GridofRsltPst02.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRsltPst02.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRsltPst02.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRsltPst02.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofRsltPst02.AEC_EnterFlg = False
        Me.GridofRsltPst02.AEC_GridName = ""
        Me.GridofRsltPst02.AEC_Gyo_CFlg = False
        Me.GridofRsltPst02.AEC_Gyo_Nmax = 0
        Me.GridofRsltPst02.AEC_HelpMsgCtl = Nothing
        Me.GridofRsltPst02.AEC_HelpMsgFlag = False
        Me.GridofRsltPst02.Aec_Img_Click_Flg = True
        Me.GridofRsltPst02.AEC_Img_Enb_Change = 0
        Me.GridofRsltPst02.AEC_KeyCmdDelFlg = False
        Me.GridofRsltPst02.AEC_LeaveEv_Flg = 0
        Me.GridofRsltPst02.AEC_LineMenuFlag = False
        Me.GridofRsltPst02.AEC_LineNoFlag = False
        Me.GridofRsltPst02.AEC_ReadOnly_Flg = False
        Me.GridofRsltPst02.AEC_RowCount = 0
        Me.GridofRsltPst02.AEC_SelectCellColor_Flg = False
        Me.GridofRsltPst02.AEC_Txt_Enb_Change = 0
        Me.GridofRsltPst02.AllowUserToAddRows = False
        Me.GridofRsltPst02.AllowUserToDeleteRows = False
        Me.GridofRsltPst02.AllowUserToResizeColumns = False
        Me.GridofRsltPst02.AllowUserToResizeRows = False
        Me.GridofRsltPst02.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle_GridofRsltPst02_RH.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle_GridofRsltPst02_RH.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle_GridofRsltPst02_RH.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle_GridofRsltPst02_RH.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle_GridofRsltPst02_RH.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle_GridofRsltPst02_RH.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle_GridofRsltPst02_RH.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRsltPst02.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle_GridofRsltPst02_RH
        Me.GridofRsltPst02.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle_GridofRsltPst02_D.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle_GridofRsltPst02_D.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle_GridofRsltPst02_D.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle_GridofRsltPst02_D.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_GridofRsltPst02_D.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle_GridofRsltPst02_D.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle_GridofRsltPst02_D.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRsltPst02.DefaultCellStyle = DataGridViewCellStyle_GridofRsltPst02_D
        Me.GridofRsltPst02.Location = New System.Drawing.Point(4, 105)
        Me.GridofRsltPst02.Name = "GridofRsltPst02"
        DataGridViewCellStyle_GridofRsltPst02.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle_GridofRsltPst02.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle_GridofRsltPst02.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle_GridofRsltPst02.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle_GridofRsltPst02.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle_GridofRsltPst02.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle_GridofRsltPst02.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRsltPst02.RowHeadersDefaultCellStyle = DataGridViewCellStyle_GridofRsltPst02
        Me.GridofRsltPst02.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRsltPst02.RowTemplate.Height = 18
        Me.GridofRsltPst02.ShowCellToolTips = False
        Me.GridofRsltPst02.Size = New System.Drawing.Size(165, 150)
        Me.GridofRsltPst02.TabIndex = 12
        Me.GridofRslt02.AEC_Cell_Col_Flg = True
        Me.GridofRslt02.AEC_Cell_EditFlg = True
        Me.GridofRslt02.AEC_Cell_MAX_Value = 0
        Me.GridofRslt02.AEC_Cell_MIN_Value = 0
        Me.GridofRslt02.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRslt02.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRslt02.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRslt02.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofRslt02.AEC_EnterFlg = False
        Me.GridofRslt02.AEC_GridName = ""
        Me.GridofRslt02.AEC_Gyo_CFlg = False
        Me.GridofRslt02.AEC_Gyo_Nmax = 0
        Me.GridofRslt02.AEC_HelpMsgCtl = Nothing
        Me.GridofRslt02.AEC_HelpMsgFlag = False
        Me.GridofRslt02.Aec_Img_Click_Flg = True
        Me.GridofRslt02.AEC_Img_Enb_Change = 0
        Me.GridofRslt02.AEC_KeyCmdDelFlg = False
        Me.GridofRslt02.AEC_LeaveEv_Flg = 0
        Me.GridofRslt02.AEC_LineMenuFlag = False
        Me.GridofRslt02.AEC_LineNoFlag = False
        Me.GridofRslt02.AEC_ReadOnly_Flg = False
        Me.GridofRslt02.AEC_RowCount = 0
        Me.GridofRslt02.AEC_SelectCellColor_Flg = False
        Me.GridofRslt02.AEC_Txt_Enb_Change = 0
        Me.GridofRslt02.AllowUserToAddRows = False
        Me.GridofRslt02.AllowUserToDeleteRows = False
        Me.GridofRslt02.AllowUserToResizeColumns = False
        Me.GridofRslt02.AllowUserToResizeRows = False
        Me.GridofRslt02.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle_GridofRslt02_RH.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle_GridofRslt02_RH.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle_GridofRslt02_RH.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle_GridofRslt02_RH.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle_GridofRslt02_RH.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle_GridofRslt02_RH.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle_GridofRslt02_RH.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRslt02.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle_GridofRslt02_RH
        Me.GridofRslt02.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle_GridofRslt02_D.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle_GridofRslt02_D.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle_GridofRslt02_D.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle_GridofRslt02_D.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_GridofRslt02_D.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle_GridofRslt02_D.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle_GridofRslt02_D.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRslt02.DefaultCellStyle = DataGridViewCellStyle_GridofRslt02_D
        Me.GridofRslt02.Location = New System.Drawing.Point(2, 8)
        Me.GridofRslt02.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofRslt02.Name = "GridofRslt02"
        DataGridViewCellStyle_GridofRslt02.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle_GridofRslt02.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle_GridofRslt02.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle_GridofRslt02.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle_GridofRslt02.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle_GridofRslt02.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle_GridofRslt02.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRslt02.RowHeadersDefaultCellStyle = DataGridViewCellStyle_GridofRslt02
        Me.GridofRslt02.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRslt02.RowTemplate.Height = 18
        Me.GridofRslt02.ShowCellToolTips = False
        Me.GridofRslt02.Size = New System.Drawing.Size(819, 194)
        Me.GridofRslt02.TabIndex = 2
        Me.GridofRsltPst03.AEC_Cell_Col_Flg = True
        Me.GridofRsltPst03.AEC_Cell_EditFlg = True
        Me.GridofRsltPst03.AEC_Cell_MAX_Value = 0
        Me.GridofRsltPst03.AEC_Cell_MIN_Value = 0
        Me.GridofRsltPst03.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRsltPst03.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRsltPst03.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRsltPst03.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofRsltPst03.AEC_EnterFlg = False
        Me.GridofRsltPst03.AEC_GridName = ""
        Me.GridofRsltPst03.AEC_Gyo_CFlg = False
        Me.GridofRsltPst03.AEC_Gyo_Nmax = 0
        Me.GridofRsltPst03.AEC_HelpMsgCtl = Nothing
        Me.GridofRsltPst03.AEC_HelpMsgFlag = False
        Me.GridofRsltPst03.Aec_Img_Click_Flg = True
        Me.GridofRsltPst03.AEC_Img_Enb_Change = 0
        Me.GridofRsltPst03.AEC_KeyCmdDelFlg = False
        Me.GridofRsltPst03.AEC_LeaveEv_Flg = 0
        Me.GridofRsltPst03.AEC_LineMenuFlag = False
        Me.GridofRsltPst03.AEC_LineNoFlag = False
        Me.GridofRsltPst03.AEC_ReadOnly_Flg = False
        Me.GridofRsltPst03.AEC_RowCount = 0
        Me.GridofRsltPst03.AEC_SelectCellColor_Flg = False
        Me.GridofRsltPst03.AEC_Txt_Enb_Change = 0
        Me.GridofRsltPst03.AllowUserToAddRows = False
        Me.GridofRsltPst03.AllowUserToDeleteRows = False
        Me.GridofRsltPst03.AllowUserToResizeColumns = False
        Me.GridofRsltPst03.AllowUserToResizeRows = False
        Me.GridofRsltPst03.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle_GridofRsltPst03_RH.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle_GridofRsltPst03_RH.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle_GridofRsltPst03_RH.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle_GridofRsltPst03_RH.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle_GridofRsltPst03_RH.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle_GridofRsltPst03_RH.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle_GridofRsltPst03_RH.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRsltPst03.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle_GridofRsltPst03_RH
        Me.GridofRsltPst03.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle_GridofRsltPst03_D.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle_GridofRsltPst03_D.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle_GridofRsltPst03_D.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle_GridofRsltPst03_D.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_GridofRsltPst03_D.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle_GridofRsltPst03_D.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle_GridofRsltPst03_D.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRsltPst03.DefaultCellStyle = DataGridViewCellStyle_GridofRsltPst03_D
        Me.GridofRsltPst03.Location = New System.Drawing.Point(4, 105)
        Me.GridofRsltPst03.Name = "GridofRsltPst03"
        DataGridViewCellStyle_GridofRsltPst03.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle_GridofRsltPst03.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle_GridofRsltPst03.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle_GridofRsltPst03.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle_GridofRsltPst03.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle_GridofRsltPst03.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle_GridofRsltPst03.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRsltPst03.RowHeadersDefaultCellStyle = DataGridViewCellStyle_GridofRsltPst03
        Me.GridofRsltPst03.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRsltPst03.RowTemplate.Height = 18
        Me.GridofRsltPst03.ShowCellToolTips = False
        Me.GridofRsltPst03.Size = New System.Drawing.Size(165, 150)
        Me.GridofRsltPst03.TabIndex = 12
        Me.GridofRslt03.AEC_Cell_Col_Flg = True
        Me.GridofRslt03.AEC_Cell_EditFlg = True
        Me.GridofRslt03.AEC_Cell_MAX_Value = 0
        Me.GridofRslt03.AEC_Cell_MIN_Value = 0
        Me.GridofRslt03.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRslt03.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRslt03.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRslt03.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofRslt03.AEC_EnterFlg = False
        Me.GridofRslt03.AEC_GridName = ""
        Me.GridofRslt03.AEC_Gyo_CFlg = False
        Me.GridofRslt03.AEC_Gyo_Nmax = 0
        Me.GridofRslt03.AEC_HelpMsgCtl = Nothing
        Me.GridofRslt03.AEC_HelpMsgFlag = False
        Me.GridofRslt03.Aec_Img_Click_Flg = True
        Me.GridofRslt03.AEC_Img_Enb_Change = 0
        Me.GridofRslt03.AEC_KeyCmdDelFlg = False
        Me.GridofRslt03.AEC_LeaveEv_Flg = 0
        Me.GridofRslt03.AEC_LineMenuFlag = False
        Me.GridofRslt03.AEC_LineNoFlag = False
        Me.GridofRslt03.AEC_ReadOnly_Flg = False
        Me.GridofRslt03.AEC_RowCount = 0
        Me.GridofRslt03.AEC_SelectCellColor_Flg = False
        Me.GridofRslt03.AEC_Txt_Enb_Change = 0
        Me.GridofRslt03.AllowUserToAddRows = False
        Me.GridofRslt03.AllowUserToDeleteRows = False
        Me.GridofRslt03.AllowUserToResizeColumns = False
        Me.GridofRslt03.AllowUserToResizeRows = False
        Me.GridofRslt03.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle_GridofRslt03_RH.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle_GridofRslt03_RH.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle_GridofRslt03_RH.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle_GridofRslt03_RH.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle_GridofRslt03_RH.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle_GridofRslt03_RH.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle_GridofRslt03_RH.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRslt03.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle_GridofRslt03_RH
        Me.GridofRslt03.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle_GridofRslt03_D.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle_GridofRslt03_D.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle_GridofRslt03_D.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle_GridofRslt03_D.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_GridofRslt03_D.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle_GridofRslt03_D.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle_GridofRslt03_D.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRslt03.DefaultCellStyle = DataGridViewCellStyle_GridofRslt03_D
        Me.GridofRslt03.Location = New System.Drawing.Point(2, 8)
        Me.GridofRslt03.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofRslt03.Name = "GridofRslt03"
        DataGridViewCellStyle_GridofRslt03.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle_GridofRslt03.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle_GridofRslt03.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle_GridofRslt03.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle_GridofRslt03.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle_GridofRslt03.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle_GridofRslt03.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRslt03.RowHeadersDefaultCellStyle = DataGridViewCellStyle_GridofRslt03
        Me.GridofRslt03.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRslt03.RowTemplate.Height = 18
        Me.GridofRslt03.ShowCellToolTips = False
        Me.GridofRslt03.Size = New System.Drawing.Size(819, 194)
        Me.GridofRslt03.TabIndex = 2
        'frmRslt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(831, 635)
        Me.Controls.Add(Me.Bt_Cancel)
        Me.Controls.Add(Me.Btn_OK)
        Me.Controls.Add(Me.Tab_Rslt)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmRslt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "検討結果一覧"
        Me.Tab_Rslt.ResumeLayout(False)
        Me.Tab_P000.ResumeLayout(False)
        Me.Tab_C000.ResumeLayout(False)
        Me.Tab_P010.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Pnl_ys000.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Pnl_gm0000.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Tab_P011.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Pnl_kt0002.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Pnl_kt0001.ResumeLayout(False)
        Me.Panel134.ResumeLayout(False)
        Me.Panel134.PerformLayout()
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        Me.Panel38.ResumeLayout(False)
        Me.Panel38.PerformLayout()
        Me.Pnl_kt0000.ResumeLayout(False)
        Me.Panel43.ResumeLayout(False)
        Me.Panel43.PerformLayout()
        Me.Panel45.ResumeLayout(False)
        Me.Panel45.PerformLayout()
        Me.Panel41.ResumeLayout(False)
        Me.Panel41.PerformLayout()
        Me.Panel42.ResumeLayout(False)
        Me.Panel42.PerformLayout()
        Me.Panel44.ResumeLayout(False)
        Me.Panel44.PerformLayout()
        Me.Panel46.ResumeLayout(False)
        Me.Panel46.PerformLayout()
        Me.Pnl_gm0001.ResumeLayout(False)
        Me.Tab_P012.ResumeLayout(False)
        Me.Panel82.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Pnl_gm0011.ResumeLayout(False)
        Me.Pnl_gm0011.PerformLayout()
        Me.Panel140.ResumeLayout(False)
        Me.Panel140.PerformLayout()
        Me.Panel145.ResumeLayout(False)
        Me.Panel145.PerformLayout()
        Me.Pnl_gm0010.ResumeLayout(False)
        Me.Pnl_gm0010.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel120.ResumeLayout(False)
        Me.Panel120.PerformLayout()
        Me.Pnl_gm0002.ResumeLayout(False)
        Me.Tab_P013.ResumeLayout(False)
        Me.Panel86.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Pnl_gm0003.ResumeLayout(False)
        Me.Tab_P014.ResumeLayout(False)
        Me.Panel49.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Pnl_hk0002.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Pnl_hk0001.ResumeLayout(False)
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Pnl_hk0000.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.Pnl_hk0004.ResumeLayout(False)
        Me.Pnl_hk0004.PerformLayout()
        Me.Pnl_hk0003.ResumeLayout(False)
        Me.Pnl_hk0003.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Pnl_gm0004.ResumeLayout(False)
        Me.Tab_P015.ResumeLayout(False)
        Me.Panel188.ResumeLayout(False)
        Me.Panel189.ResumeLayout(False)
        Me.Panel190.ResumeLayout(False)
        Me.Panel190.PerformLayout()
        Me.Pnl_gm0005.ResumeLayout(False)
        Me.Tab_P001.ResumeLayout(False)
        Me.Tab_C001.ResumeLayout(False)
        Me.Tab_P020.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
        Me.Pnl_ys100.ResumeLayout(False)
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.Panel40.ResumeLayout(False)
        Me.Panel40.PerformLayout()
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        Me.Panel48.ResumeLayout(False)
        Me.Panel48.PerformLayout()
        Me.Pnl_gm1000.ResumeLayout(False)
        Me.Panel50.ResumeLayout(False)
        Me.Panel50.PerformLayout()
        Me.Tab_P021.ResumeLayout(False)
        Me.Panel52.ResumeLayout(False)
        Me.Panel51.ResumeLayout(False)
        Me.Pnl_kt1001.ResumeLayout(False)
        Me.Panel53.ResumeLayout(False)
        Me.Panel53.PerformLayout()
        Me.Panel54.ResumeLayout(False)
        Me.Panel54.PerformLayout()
        Me.Panel55.ResumeLayout(False)
        Me.Panel55.PerformLayout()
        Me.Panel56.ResumeLayout(False)
        Me.Panel56.PerformLayout()
        Me.Panel57.ResumeLayout(False)
        Me.Panel57.PerformLayout()
        Me.Panel58.ResumeLayout(False)
        Me.Panel58.PerformLayout()
        Me.Pnl_kt1000.ResumeLayout(False)
        Me.Panel66.ResumeLayout(False)
        Me.Panel66.PerformLayout()
        Me.Panel67.ResumeLayout(False)
        Me.Panel67.PerformLayout()
        Me.Panel68.ResumeLayout(False)
        Me.Panel68.PerformLayout()
        Me.Panel69.ResumeLayout(False)
        Me.Panel69.PerformLayout()
        Me.Panel70.ResumeLayout(False)
        Me.Panel70.PerformLayout()
        Me.Panel71.ResumeLayout(False)
        Me.Panel71.PerformLayout()
        Me.Pnl_kt1002.ResumeLayout(False)
        Me.Panel60.ResumeLayout(False)
        Me.Panel60.PerformLayout()
        Me.Panel61.ResumeLayout(False)
        Me.Panel61.PerformLayout()
        Me.Panel62.ResumeLayout(False)
        Me.Panel62.PerformLayout()
        Me.Panel63.ResumeLayout(False)
        Me.Panel63.PerformLayout()
        Me.Panel64.ResumeLayout(False)
        Me.Panel64.PerformLayout()
        Me.Pnl_gm1001.ResumeLayout(False)
        Me.Tab_P022.ResumeLayout(False)
        Me.Panel90.ResumeLayout(False)
        Me.Panel73.ResumeLayout(False)
        Me.Panel74.ResumeLayout(False)
        Me.Pnl_gm1011.ResumeLayout(False)
        Me.Pnl_gm1011.PerformLayout()
        Me.Panel161.ResumeLayout(False)
        Me.Panel161.PerformLayout()
        Me.Panel168.ResumeLayout(False)
        Me.Panel168.PerformLayout()
        Me.Pnl_gm1010.ResumeLayout(False)
        Me.Pnl_gm1010.PerformLayout()
        Me.Panel75.ResumeLayout(False)
        Me.Panel75.PerformLayout()
        Me.Panel124.ResumeLayout(False)
        Me.Panel124.PerformLayout()
        Me.Pnl_gm1002.ResumeLayout(False)
        Me.Tab_P023.ResumeLayout(False)
        Me.Panel92.ResumeLayout(False)
        Me.Panel77.ResumeLayout(False)
        Me.Panel78.ResumeLayout(False)
        Me.Panel78.PerformLayout()
        Me.Panel79.ResumeLayout(False)
        Me.Panel79.PerformLayout()
        Me.Pnl_gm1003.ResumeLayout(False)
        Me.Tab_P024.ResumeLayout(False)
        Me.Panel59.ResumeLayout(False)
        Me.Panel81.ResumeLayout(False)
        Me.Pnl_hk1000.ResumeLayout(False)
        Me.Panel87.ResumeLayout(False)
        Me.Pnl_hk1004.ResumeLayout(False)
        Me.Pnl_hk1004.PerformLayout()
        Me.Pnl_hk1003.ResumeLayout(False)
        Me.Pnl_hk1003.PerformLayout()
        Me.Pnl_hk1002.ResumeLayout(False)
        Me.Panel85.ResumeLayout(False)
        Me.Panel85.PerformLayout()
        Me.Panel88.ResumeLayout(False)
        Me.Panel88.PerformLayout()
        Me.Pnl_hk1001.ResumeLayout(False)
        Me.Panel83.ResumeLayout(False)
        Me.Panel83.PerformLayout()
        Me.Panel84.ResumeLayout(False)
        Me.Panel84.PerformLayout()
        Me.Panel89.ResumeLayout(False)
        Me.Panel89.PerformLayout()
        Me.Pnl_gm1004.ResumeLayout(False)
        Me.Tab_P025.ResumeLayout(False)
        Me.Panel192.ResumeLayout(False)
        Me.Panel193.ResumeLayout(False)
        Me.Panel194.ResumeLayout(False)
        Me.Panel194.PerformLayout()
        Me.Pnl_gm1005.ResumeLayout(False)
        Me.Tab_P002.ResumeLayout(False)
        Me.Tab_C002.ResumeLayout(False)
        Me.Tab_P030.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel91.ResumeLayout(False)
        Me.Pnl_ys200.ResumeLayout(False)
        Me.Panel93.ResumeLayout(False)
        Me.Panel93.PerformLayout()
        Me.Panel94.ResumeLayout(False)
        Me.Panel94.PerformLayout()
        Me.Panel95.ResumeLayout(False)
        Me.Panel95.PerformLayout()
        Me.Panel96.ResumeLayout(False)
        Me.Panel96.PerformLayout()
        Me.Pnl_gm2000.ResumeLayout(False)
        Me.Panel98.ResumeLayout(False)
        Me.Panel98.PerformLayout()
        Me.Tab_P031.ResumeLayout(False)
        Me.Panel65.ResumeLayout(False)
        Me.Panel99.ResumeLayout(False)
        Me.Pnl_kt2001.ResumeLayout(False)
        Me.Panel101.ResumeLayout(False)
        Me.Panel101.PerformLayout()
        Me.Panel102.ResumeLayout(False)
        Me.Panel102.PerformLayout()
        Me.Panel103.ResumeLayout(False)
        Me.Panel103.PerformLayout()
        Me.Panel104.ResumeLayout(False)
        Me.Panel104.PerformLayout()
        Me.Panel105.ResumeLayout(False)
        Me.Panel105.PerformLayout()
        Me.Panel106.ResumeLayout(False)
        Me.Panel106.PerformLayout()
        Me.Pnl_kt2000.ResumeLayout(False)
        Me.Panel114.ResumeLayout(False)
        Me.Panel114.PerformLayout()
        Me.Panel113.ResumeLayout(False)
        Me.Panel113.PerformLayout()
        Me.Panel116.ResumeLayout(False)
        Me.Panel116.PerformLayout()
        Me.Panel117.ResumeLayout(False)
        Me.Panel117.PerformLayout()
        Me.Panel118.ResumeLayout(False)
        Me.Panel118.PerformLayout()
        Me.Panel119.ResumeLayout(False)
        Me.Panel119.PerformLayout()
        Me.Pnl_kt2002.ResumeLayout(False)
        Me.Panel108.ResumeLayout(False)
        Me.Panel108.PerformLayout()
        Me.Panel109.ResumeLayout(False)
        Me.Panel109.PerformLayout()
        Me.Panel110.ResumeLayout(False)
        Me.Panel110.PerformLayout()
        Me.Panel111.ResumeLayout(False)
        Me.Panel111.PerformLayout()
        Me.Panel112.ResumeLayout(False)
        Me.Panel112.PerformLayout()
        Me.Pnl_gm2001.ResumeLayout(False)
        Me.Tab_P032.ResumeLayout(False)
        Me.Panel97.ResumeLayout(False)
        Me.Panel121.ResumeLayout(False)
        Me.Panel122.ResumeLayout(False)
        Me.Pnl_gm2011.ResumeLayout(False)
        Me.Pnl_gm2011.PerformLayout()
        Me.Panel172.ResumeLayout(False)
        Me.Panel172.PerformLayout()
        Me.Panel176.ResumeLayout(False)
        Me.Panel176.PerformLayout()
        Me.Pnl_gm2010.ResumeLayout(False)
        Me.Pnl_gm2010.PerformLayout()
        Me.Panel123.ResumeLayout(False)
        Me.Panel123.PerformLayout()
        Me.Panel128.ResumeLayout(False)
        Me.Panel128.PerformLayout()
        Me.Pnl_gm2002.ResumeLayout(False)
        Me.Tab_P033.ResumeLayout(False)
        Me.Panel100.ResumeLayout(False)
        Me.Panel125.ResumeLayout(False)
        Me.Panel126.ResumeLayout(False)
        Me.Panel126.PerformLayout()
        Me.Panel127.ResumeLayout(False)
        Me.Panel127.PerformLayout()
        Me.Pnl_gm2003.ResumeLayout(False)
        Me.Tab_P034.ResumeLayout(False)
        Me.Panel72.ResumeLayout(False)
        Me.Panel129.ResumeLayout(False)
        Me.Pnl_hk2002.ResumeLayout(False)
        Me.Panel133.ResumeLayout(False)
        Me.Panel133.PerformLayout()
        Me.Panel136.ResumeLayout(False)
        Me.Panel136.PerformLayout()
        Me.Pnl_hk2001.ResumeLayout(False)
        Me.Panel131.ResumeLayout(False)
        Me.Panel131.PerformLayout()
        Me.Panel132.ResumeLayout(False)
        Me.Panel132.PerformLayout()
        Me.Pnl_hk2000.ResumeLayout(False)
        Me.Panel135.ResumeLayout(False)
        Me.Pnl_hk2004.ResumeLayout(False)
        Me.Pnl_hk2004.PerformLayout()
        Me.Pnl_hk2003.ResumeLayout(False)
        Me.Pnl_hk2003.PerformLayout()
        Me.Panel137.ResumeLayout(False)
        Me.Panel137.PerformLayout()
        Me.Pnl_gm2004.ResumeLayout(False)
        Me.Tab_P035.ResumeLayout(False)
        Me.Panel34.ResumeLayout(False)
        Me.Panel138.ResumeLayout(False)
        Me.Panel186.ResumeLayout(False)
        Me.Panel186.PerformLayout()
        Me.Pnl_gm2005.ResumeLayout(False)
        Me.Tab_P003.ResumeLayout(False)
        Me.Tab_C003.ResumeLayout(False)
        Me.Tab_P040.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.Panel139.ResumeLayout(False)
        Me.Pnl_ys300.ResumeLayout(False)
        Me.Panel141.ResumeLayout(False)
        Me.Panel141.PerformLayout()
        Me.Panel142.ResumeLayout(False)
        Me.Panel142.PerformLayout()
        Me.Panel143.ResumeLayout(False)
        Me.Panel143.PerformLayout()
        Me.Panel144.ResumeLayout(False)
        Me.Panel144.PerformLayout()
        Me.Pnl_gm3000.ResumeLayout(False)
        Me.Panel146.ResumeLayout(False)
        Me.Panel146.PerformLayout()
        Me.Tab_P041.ResumeLayout(False)
        Me.Panel76.ResumeLayout(False)
        Me.Panel147.ResumeLayout(False)
        Me.Pnl_kt3001.ResumeLayout(False)
        Me.Panel149.ResumeLayout(False)
        Me.Panel149.PerformLayout()
        Me.Panel150.ResumeLayout(False)
        Me.Panel150.PerformLayout()
        Me.Panel151.ResumeLayout(False)
        Me.Panel151.PerformLayout()
        Me.Panel152.ResumeLayout(False)
        Me.Panel152.PerformLayout()
        Me.Panel153.ResumeLayout(False)
        Me.Panel153.PerformLayout()
        Me.Panel154.ResumeLayout(False)
        Me.Panel154.PerformLayout()
        Me.Pnl_kt3000.ResumeLayout(False)
        Me.Panel162.ResumeLayout(False)
        Me.Panel162.PerformLayout()
        Me.Panel163.ResumeLayout(False)
        Me.Panel163.PerformLayout()
        Me.Panel164.ResumeLayout(False)
        Me.Panel164.PerformLayout()
        Me.Panel165.ResumeLayout(False)
        Me.Panel165.PerformLayout()
        Me.Panel166.ResumeLayout(False)
        Me.Panel166.PerformLayout()
        Me.Panel167.ResumeLayout(False)
        Me.Panel167.PerformLayout()
        Me.Pnl_kt3002.ResumeLayout(False)
        Me.Panel0.ResumeLayout(False)
        Me.Panel0.PerformLayout()
        Me.Panel157.ResumeLayout(False)
        Me.Panel157.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel159.ResumeLayout(False)
        Me.Panel159.PerformLayout()
        Me.Panel160.ResumeLayout(False)
        Me.Panel160.PerformLayout()
        Me.Pnl_gm3001.ResumeLayout(False)
        Me.Tab_P042.ResumeLayout(False)
        Me.Panel107.ResumeLayout(False)
        Me.Panel169.ResumeLayout(False)
        Me.Panel170.ResumeLayout(False)
        Me.Pnl_gm3011.ResumeLayout(False)
        Me.Pnl_gm3011.PerformLayout()
        Me.Panel178.ResumeLayout(False)
        Me.Panel178.PerformLayout()
        Me.Panel182.ResumeLayout(False)
        Me.Panel182.PerformLayout()
        Me.Pnl_gm3010.ResumeLayout(False)
        Me.Pnl_gm3010.PerformLayout()
        Me.Panel171.ResumeLayout(False)
        Me.Panel171.PerformLayout()
        Me.Panel130.ResumeLayout(False)
        Me.Panel130.PerformLayout()
        Me.Pnl_gm3002.ResumeLayout(False)
        Me.Tab_P043.ResumeLayout(False)
        Me.Panel115.ResumeLayout(False)
        Me.Panel173.ResumeLayout(False)
        Me.Panel174.ResumeLayout(False)
        Me.Panel174.PerformLayout()
        Me.Panel175.ResumeLayout(False)
        Me.Panel175.PerformLayout()
        Me.Pnl_gm3003.ResumeLayout(False)
        Me.Tab_P044.ResumeLayout(False)
        Me.Panel80.ResumeLayout(False)
        Me.Panel177.ResumeLayout(False)
        Me.Pnl_hk3002.ResumeLayout(False)
        Me.Panel181.ResumeLayout(False)
        Me.Panel181.PerformLayout()
        Me.Panel184.ResumeLayout(False)
        Me.Panel184.PerformLayout()
        Me.Pnl_hk3001.ResumeLayout(False)
        Me.Panel179.ResumeLayout(False)
        Me.Panel179.PerformLayout()
        Me.Panel180.ResumeLayout(False)
        Me.Panel180.PerformLayout()
        Me.Pnl_hk3000.ResumeLayout(False)
        Me.Panel183.ResumeLayout(False)
        Me.Pnl_hk3004.ResumeLayout(False)
        Me.Pnl_hk3004.PerformLayout()
        Me.Pnl_hk3003.ResumeLayout(False)
        Me.Pnl_hk3003.PerformLayout()
        Me.Panel185.ResumeLayout(False)
        Me.Panel185.PerformLayout()
        Me.Pnl_gm3004.ResumeLayout(False)
        Me.Tab_P045.ResumeLayout(False)
        Me.Panel148.ResumeLayout(False)
        Me.Panel155.ResumeLayout(False)
        Me.Panel156.ResumeLayout(False)
        Me.Panel156.PerformLayout()
        Me.Pnl_gm3005.ResumeLayout(False)
        CType(Me.GridofRsltPst00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofRslt00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofRsltPst01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofRslt01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofRsltPst02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofRslt02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofRsltPst03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofRslt03, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
