Namespace PATH
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRetailSaleTransfer
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gridView = New System.Windows.Forms.DataGrid
        Me.cmdTransfer = New System.Windows.Forms.Button
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gridView
        '
        Me.gridView.DataMember = ""
        Me.gridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridView.Name = "gridView"
        Me.gridView.TabIndex = 0
        '
        'cmdTransfer
        '
        Me.cmdTransfer.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.cmdTransfer.Name = "cmdTransfer"
        Me.cmdTransfer.Size = New System.Drawing.Size(800, 30)
        Me.cmdTransfer.TabIndex = 1
        Me.cmdTransfer.Text = "Transfer"
        '
        'frmRetailSaleTransfer
        '
        Me.ClientSize = New System.Drawing.Size(800, 500)
        Me.Controls.Add(Me.gridView)
        Me.Controls.Add(Me.cmdTransfer)
        Me.Name = "frmRetailSaleTransfer"
        Me.Text = "Retail Sale Transfer"
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gridView As System.Windows.Forms.DataGrid
    Friend WithEvents cmdTransfer As System.Windows.Forms.Button
End Class
End Namespace
