<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AEC_GRID
    Inherits DataGridView

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Grid_Data_Cpy = New System.Windows.Forms.ToolStripMenuItem()
        Me.Grid_Data_Pst = New System.Windows.Forms.ToolStripMenuItem()
        Me.Grid_Data_Ins = New System.Windows.Forms.ToolStripMenuItem()
        Me.Grid_Data_Del = New System.Windows.Forms.ToolStripMenuItem()
        Me.Grid_Data_CIs = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.DataGridView1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.ContextMenuStrip1.SuspendLayout
        CType(Me,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'DataGridView1
        '
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 18
        Me.DataGridView1.Size = New System.Drawing.Size(240, 150)
        Me.DataGridView1.TabIndex = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Grid_Data_Cpy, Me.Grid_Data_Pst, Me.Grid_Data_Ins, Me.Grid_Data_Del, Me.Grid_Data_CIs})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(162, 114)
        '
        'Grid_Data_Cpy
        '
        Me.Grid_Data_Cpy.Name = "Grid_Data_Cpy"
        Me.Grid_Data_Cpy.Size = New System.Drawing.Size(161, 22)
        Me.Grid_Data_Cpy.Text = "コピー"
        '
        'Grid_Data_Pst
        '
        Me.Grid_Data_Pst.Name = "Grid_Data_Pst"
        Me.Grid_Data_Pst.Size = New System.Drawing.Size(161, 22)
        Me.Grid_Data_Pst.Text = "貼り付け"
        '
        'Grid_Data_Ins
        '
        Me.Grid_Data_Ins.Name = "Grid_Data_Ins"
        Me.Grid_Data_Ins.Size = New System.Drawing.Size(161, 22)
        Me.Grid_Data_Ins.Text = "行挿入"
        '
        'Grid_Data_Del
        '
        Me.Grid_Data_Del.Name = "Grid_Data_Del"
        Me.Grid_Data_Del.Size = New System.Drawing.Size(161, 22)
        Me.Grid_Data_Del.Text = "行削除"
        '
        'Grid_Data_CIs
        '
        Me.Grid_Data_CIs.Name = "Grid_Data_CIs"
        Me.Grid_Data_CIs.Size = New System.Drawing.Size(161, 22)
        Me.Grid_Data_CIs.Text = "コピーした行の挿入"
        '
        'AEC_GRID
        '
        Me.RowTemplate.Height = 21
        CType(Me.DataGridView1,System.ComponentModel.ISupportInitialize).EndInit
        Me.ContextMenuStrip1.ResumeLayout(false)
        CType(Me,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents Grid_Data_Cpy As ToolStripMenuItem
    Friend WithEvents Grid_Data_Pst As ToolStripMenuItem
    Friend WithEvents Grid_Data_Ins As ToolStripMenuItem
    Friend WithEvents Grid_Data_Del As ToolStripMenuItem
    Friend WithEvents Grid_Data_CIs As ToolStripMenuItem
End Class
