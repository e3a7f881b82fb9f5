Namespace PATH
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMaxUse
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdSure = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.rdoTittle = New System.Windows.Forms.RadioButton
        Me.rdoUser = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.gridRegister = New System.Windows.Forms.DataGrid
        Me.Items = New System.Windows.Forms.LinkLabel
        Me.GroupBox2.SuspendLayout()
        CType(Me.gridRegister, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdSure
        '
        Me.cmdSure.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdSure.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSure.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSure.Location = New System.Drawing.Point(422, 19)
        Me.cmdSure.Name = "cmdSure"
        Me.cmdSure.Size = New System.Drawing.Size(69, 36)
        Me.cmdSure.TabIndex = 1025
        Me.cmdSure.Text = "&Sure"
        Me.cmdSure.UseVisualStyleBackColor = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(518, 19)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(69, 36)
        Me.cmdExit.TabIndex = 1026
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(614, 19)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(69, 36)
        Me.cmdPrint.TabIndex = 1027
        Me.cmdPrint.Text = "&Print"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'rdoTittle
        '
        Me.rdoTittle.AutoSize = True
        Me.rdoTittle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoTittle.Location = New System.Drawing.Point(23, 15)
        Me.rdoTittle.Name = "rdoTittle"
        Me.rdoTittle.Size = New System.Drawing.Size(61, 20)
        Me.rdoTittle.TabIndex = 1017
        Me.rdoTittle.TabStop = True
        Me.rdoTittle.Text = "Tittle"
        Me.rdoTittle.UseVisualStyleBackColor = True
        '
        'rdoUser
        '
        Me.rdoUser.AutoSize = True
        Me.rdoUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoUser.Location = New System.Drawing.Point(118, 15)
        Me.rdoUser.Name = "rdoUser"
        Me.rdoUser.Size = New System.Drawing.Size(59, 20)
        Me.rdoUser.TabIndex = 1018
        Me.rdoUser.TabStop = True
        Me.rdoUser.Text = "User"
        Me.rdoUser.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rdoUser)
        Me.GroupBox2.Controls.Add(Me.rdoTittle)
        Me.GroupBox2.Location = New System.Drawing.Point(171, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(204, 47)
        Me.GroupBox2.TabIndex = 1023
        Me.GroupBox2.TabStop = False
        '
        'gridRegister
        '
        Me.gridRegister.BackColor = System.Drawing.SystemColors.Control
        Me.gridRegister.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gridRegister.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridRegister.CaptionVisible = False
        Me.gridRegister.DataMember = ""
        Me.gridRegister.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.gridRegister.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridRegister.Location = New System.Drawing.Point(170, 72)
        Me.gridRegister.Name = "gridRegister"
        Me.gridRegister.PreferredRowHeight = 30
        Me.gridRegister.ReadOnly = True
        Me.gridRegister.RowHeadersVisible = False
        Me.gridRegister.RowHeaderWidth = 15
        Me.gridRegister.Size = New System.Drawing.Size(752, 361)
        Me.gridRegister.TabIndex = 1027
        '
        'Items
        '
        Me.Items.ActiveLinkColor = System.Drawing.Color.Yellow
        Me.Items.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Items.DisabledLinkColor = System.Drawing.SystemColors.ButtonFace
        Me.Items.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Items.LinkColor = System.Drawing.Color.Red
        Me.Items.Location = New System.Drawing.Point(167, 436)
        Me.Items.Name = "Items"
        Me.Items.Size = New System.Drawing.Size(71, 16)
        Me.Items.TabIndex = 1031
        Me.Items.TabStop = True
        Me.Items.Text = "Items"
        '
        'frmMaxUse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1364, 742)
        Me.Controls.Add(Me.Items)
        Me.Controls.Add(Me.gridRegister)
        Me.Controls.Add(Me.cmdSure)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "frmMaxUse"
        Me.Text = "Max Use"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.gridRegister, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdSure As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents rdoTittle As System.Windows.Forms.RadioButton
    Friend WithEvents rdoUser As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents gridRegister As System.Windows.Forms.DataGrid
    Friend WithEvents Items As System.Windows.Forms.LinkLabel
End Class
End Namespace
