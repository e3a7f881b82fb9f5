Namespace PATH
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRoomStatus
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
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmd101 = New System.Windows.Forms.Button()
        Me.cmd102 = New System.Windows.Forms.Button()
        Me.cmd104 = New System.Windows.Forms.Button()
        Me.cmd103 = New System.Windows.Forms.Button()
        Me.cmd108 = New System.Windows.Forms.Button()
        Me.cmd107 = New System.Windows.Forms.Button()
        Me.cmd106 = New System.Windows.Forms.Button()
        Me.cmd105 = New System.Windows.Forms.Button()
        Me.cmd110 = New System.Windows.Forms.Button()
        Me.cmd109 = New System.Windows.Forms.Button()
        Me.cmd210 = New System.Windows.Forms.Button()
        Me.cmd209 = New System.Windows.Forms.Button()
        Me.cmd208 = New System.Windows.Forms.Button()
        Me.cmd207 = New System.Windows.Forms.Button()
        Me.cmd206 = New System.Windows.Forms.Button()
        Me.cmd205 = New System.Windows.Forms.Button()
        Me.cmd204 = New System.Windows.Forms.Button()
        Me.cmd203 = New System.Windows.Forms.Button()
        Me.cmd202 = New System.Windows.Forms.Button()
        Me.cmd201 = New System.Windows.Forms.Button()
        Me.cmd310 = New System.Windows.Forms.Button()
        Me.cmd309 = New System.Windows.Forms.Button()
        Me.cmd308 = New System.Windows.Forms.Button()
        Me.cmd307 = New System.Windows.Forms.Button()
        Me.cmd306 = New System.Windows.Forms.Button()
        Me.cmd305 = New System.Windows.Forms.Button()
        Me.cmd304 = New System.Windows.Forms.Button()
        Me.cmd303 = New System.Windows.Forms.Button()
        Me.cmd302 = New System.Windows.Forms.Button()
        Me.cmd301 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(759, 26)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(53, 39)
        Me.cmdExit.TabIndex = 1013
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'cmd101
        '
        Me.cmd101.BackColor = System.Drawing.Color.Yellow
        Me.cmd101.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd101.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd101.ForeColor = System.Drawing.Color.Black
        Me.cmd101.Location = New System.Drawing.Point(160, 25)
        Me.cmd101.Name = "cmd101"
        Me.cmd101.Size = New System.Drawing.Size(50, 40)
        Me.cmd101.TabIndex = 1014
        Me.cmd101.Text = "000"
        Me.cmd101.UseVisualStyleBackColor = False
        Me.cmd101.Visible = False
        '
        'cmd102
        '
        Me.cmd102.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd102.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd102.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd102.ForeColor = System.Drawing.Color.White
        Me.cmd102.Location = New System.Drawing.Point(215, 25)
        Me.cmd102.Name = "cmd102"
        Me.cmd102.Size = New System.Drawing.Size(50, 40)
        Me.cmd102.TabIndex = 1015
        Me.cmd102.Text = "000"
        Me.cmd102.UseVisualStyleBackColor = False
        Me.cmd102.Visible = False
        '
        'cmd104
        '
        Me.cmd104.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd104.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd104.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd104.ForeColor = System.Drawing.Color.White
        Me.cmd104.Location = New System.Drawing.Point(325, 25)
        Me.cmd104.Name = "cmd104"
        Me.cmd104.Size = New System.Drawing.Size(50, 40)
        Me.cmd104.TabIndex = 1017
        Me.cmd104.Text = "000"
        Me.cmd104.UseVisualStyleBackColor = False
        Me.cmd104.Visible = False
        '
        'cmd103
        '
        Me.cmd103.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd103.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd103.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd103.ForeColor = System.Drawing.Color.White
        Me.cmd103.Location = New System.Drawing.Point(270, 25)
        Me.cmd103.Name = "cmd103"
        Me.cmd103.Size = New System.Drawing.Size(50, 40)
        Me.cmd103.TabIndex = 1016
        Me.cmd103.Text = "000"
        Me.cmd103.UseVisualStyleBackColor = False
        Me.cmd103.Visible = False
        '
        'cmd108
        '
        Me.cmd108.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd108.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd108.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd108.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd108.ForeColor = System.Drawing.Color.White
        Me.cmd108.Location = New System.Drawing.Point(545, 25)
        Me.cmd108.Name = "cmd108"
        Me.cmd108.Size = New System.Drawing.Size(50, 40)
        Me.cmd108.TabIndex = 1021
        Me.cmd108.Text = "000"
        Me.cmd108.UseVisualStyleBackColor = False
        Me.cmd108.Visible = False
        '
        'cmd107
        '
        Me.cmd107.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd107.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd107.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd107.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd107.ForeColor = System.Drawing.Color.White
        Me.cmd107.Location = New System.Drawing.Point(490, 25)
        Me.cmd107.Name = "cmd107"
        Me.cmd107.Size = New System.Drawing.Size(50, 40)
        Me.cmd107.TabIndex = 1020
        Me.cmd107.Text = "000"
        Me.cmd107.UseVisualStyleBackColor = False
        Me.cmd107.Visible = False
        '
        'cmd106
        '
        Me.cmd106.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd106.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd106.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd106.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd106.ForeColor = System.Drawing.Color.White
        Me.cmd106.Location = New System.Drawing.Point(435, 25)
        Me.cmd106.Name = "cmd106"
        Me.cmd106.Size = New System.Drawing.Size(50, 40)
        Me.cmd106.TabIndex = 1019
        Me.cmd106.Text = "000"
        Me.cmd106.UseVisualStyleBackColor = False
        Me.cmd106.Visible = False
        '
        'cmd105
        '
        Me.cmd105.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd105.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd105.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd105.ForeColor = System.Drawing.Color.White
        Me.cmd105.Location = New System.Drawing.Point(380, 25)
        Me.cmd105.Name = "cmd105"
        Me.cmd105.Size = New System.Drawing.Size(50, 40)
        Me.cmd105.TabIndex = 1018
        Me.cmd105.Text = "000"
        Me.cmd105.UseVisualStyleBackColor = False
        Me.cmd105.Visible = False
        '
        'cmd110
        '
        Me.cmd110.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd110.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd110.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd110.ForeColor = System.Drawing.Color.White
        Me.cmd110.Location = New System.Drawing.Point(655, 25)
        Me.cmd110.Name = "cmd110"
        Me.cmd110.Size = New System.Drawing.Size(50, 40)
        Me.cmd110.TabIndex = 1023
        Me.cmd110.Text = "000"
        Me.cmd110.UseVisualStyleBackColor = False
        Me.cmd110.Visible = False
        '
        'cmd109
        '
        Me.cmd109.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd109.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd109.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd109.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd109.ForeColor = System.Drawing.Color.White
        Me.cmd109.Location = New System.Drawing.Point(600, 25)
        Me.cmd109.Name = "cmd109"
        Me.cmd109.Size = New System.Drawing.Size(50, 40)
        Me.cmd109.TabIndex = 1022
        Me.cmd109.Text = "000"
        Me.cmd109.UseVisualStyleBackColor = False
        Me.cmd109.Visible = False
        '
        'cmd210
        '
        Me.cmd210.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd210.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd210.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd210.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd210.ForeColor = System.Drawing.Color.White
        Me.cmd210.Location = New System.Drawing.Point(655, 85)
        Me.cmd210.Name = "cmd210"
        Me.cmd210.Size = New System.Drawing.Size(50, 40)
        Me.cmd210.TabIndex = 1033
        Me.cmd210.Text = "000"
        Me.cmd210.UseVisualStyleBackColor = False
        Me.cmd210.Visible = False
        '
        'cmd209
        '
        Me.cmd209.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd209.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd209.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd209.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd209.ForeColor = System.Drawing.Color.White
        Me.cmd209.Location = New System.Drawing.Point(600, 85)
        Me.cmd209.Name = "cmd209"
        Me.cmd209.Size = New System.Drawing.Size(50, 40)
        Me.cmd209.TabIndex = 1032
        Me.cmd209.Text = "000"
        Me.cmd209.UseVisualStyleBackColor = False
        Me.cmd209.Visible = False
        '
        'cmd208
        '
        Me.cmd208.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd208.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd208.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd208.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd208.ForeColor = System.Drawing.Color.White
        Me.cmd208.Location = New System.Drawing.Point(545, 85)
        Me.cmd208.Name = "cmd208"
        Me.cmd208.Size = New System.Drawing.Size(50, 40)
        Me.cmd208.TabIndex = 1031
        Me.cmd208.Text = "000"
        Me.cmd208.UseVisualStyleBackColor = False
        Me.cmd208.Visible = False
        '
        'cmd207
        '
        Me.cmd207.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd207.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd207.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd207.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd207.ForeColor = System.Drawing.Color.White
        Me.cmd207.Location = New System.Drawing.Point(490, 85)
        Me.cmd207.Name = "cmd207"
        Me.cmd207.Size = New System.Drawing.Size(50, 40)
        Me.cmd207.TabIndex = 1030
        Me.cmd207.Text = "000"
        Me.cmd207.UseVisualStyleBackColor = False
        Me.cmd207.Visible = False
        '
        'cmd206
        '
        Me.cmd206.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd206.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd206.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd206.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd206.ForeColor = System.Drawing.Color.White
        Me.cmd206.Location = New System.Drawing.Point(435, 85)
        Me.cmd206.Name = "cmd206"
        Me.cmd206.Size = New System.Drawing.Size(50, 40)
        Me.cmd206.TabIndex = 1029
        Me.cmd206.Text = "000"
        Me.cmd206.UseVisualStyleBackColor = False
        Me.cmd206.Visible = False
        '
        'cmd205
        '
        Me.cmd205.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd205.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd205.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd205.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd205.ForeColor = System.Drawing.Color.White
        Me.cmd205.Location = New System.Drawing.Point(380, 85)
        Me.cmd205.Name = "cmd205"
        Me.cmd205.Size = New System.Drawing.Size(50, 40)
        Me.cmd205.TabIndex = 1028
        Me.cmd205.Text = "000"
        Me.cmd205.UseVisualStyleBackColor = False
        Me.cmd205.Visible = False
        '
        'cmd204
        '
        Me.cmd204.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd204.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd204.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd204.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd204.ForeColor = System.Drawing.Color.White
        Me.cmd204.Location = New System.Drawing.Point(325, 85)
        Me.cmd204.Name = "cmd204"
        Me.cmd204.Size = New System.Drawing.Size(50, 40)
        Me.cmd204.TabIndex = 1027
        Me.cmd204.Text = "000"
        Me.cmd204.UseVisualStyleBackColor = False
        Me.cmd204.Visible = False
        '
        'cmd203
        '
        Me.cmd203.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd203.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd203.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd203.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd203.ForeColor = System.Drawing.Color.White
        Me.cmd203.Location = New System.Drawing.Point(270, 85)
        Me.cmd203.Name = "cmd203"
        Me.cmd203.Size = New System.Drawing.Size(50, 40)
        Me.cmd203.TabIndex = 1026
        Me.cmd203.Text = "000"
        Me.cmd203.UseVisualStyleBackColor = False
        Me.cmd203.Visible = False
        '
        'cmd202
        '
        Me.cmd202.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd202.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd202.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd202.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd202.ForeColor = System.Drawing.Color.White
        Me.cmd202.Location = New System.Drawing.Point(215, 85)
        Me.cmd202.Name = "cmd202"
        Me.cmd202.Size = New System.Drawing.Size(50, 40)
        Me.cmd202.TabIndex = 1025
        Me.cmd202.Text = "000"
        Me.cmd202.UseVisualStyleBackColor = False
        Me.cmd202.Visible = False
        '
        'cmd201
        '
        Me.cmd201.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd201.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd201.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd201.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd201.ForeColor = System.Drawing.Color.White
        Me.cmd201.Location = New System.Drawing.Point(160, 85)
        Me.cmd201.Name = "cmd201"
        Me.cmd201.Size = New System.Drawing.Size(50, 40)
        Me.cmd201.TabIndex = 1024
        Me.cmd201.Text = "000"
        Me.cmd201.UseVisualStyleBackColor = False
        Me.cmd201.Visible = False
        '
        'cmd310
        '
        Me.cmd310.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd310.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd310.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd310.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd310.ForeColor = System.Drawing.Color.White
        Me.cmd310.Location = New System.Drawing.Point(655, 145)
        Me.cmd310.Name = "cmd310"
        Me.cmd310.Size = New System.Drawing.Size(50, 40)
        Me.cmd310.TabIndex = 1043
        Me.cmd310.Text = "000"
        Me.cmd310.UseVisualStyleBackColor = False
        Me.cmd310.Visible = False
        '
        'cmd309
        '
        Me.cmd309.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd309.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd309.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd309.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd309.ForeColor = System.Drawing.Color.White
        Me.cmd309.Location = New System.Drawing.Point(600, 145)
        Me.cmd309.Name = "cmd309"
        Me.cmd309.Size = New System.Drawing.Size(50, 40)
        Me.cmd309.TabIndex = 1042
        Me.cmd309.Text = "000"
        Me.cmd309.UseVisualStyleBackColor = False
        Me.cmd309.Visible = False
        '
        'cmd308
        '
        Me.cmd308.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd308.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd308.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd308.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd308.ForeColor = System.Drawing.Color.White
        Me.cmd308.Location = New System.Drawing.Point(545, 145)
        Me.cmd308.Name = "cmd308"
        Me.cmd308.Size = New System.Drawing.Size(50, 40)
        Me.cmd308.TabIndex = 1041
        Me.cmd308.Text = "000"
        Me.cmd308.UseVisualStyleBackColor = False
        Me.cmd308.Visible = False
        '
        'cmd307
        '
        Me.cmd307.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd307.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd307.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd307.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd307.ForeColor = System.Drawing.Color.White
        Me.cmd307.Location = New System.Drawing.Point(490, 145)
        Me.cmd307.Name = "cmd307"
        Me.cmd307.Size = New System.Drawing.Size(50, 40)
        Me.cmd307.TabIndex = 1040
        Me.cmd307.Text = "000"
        Me.cmd307.UseVisualStyleBackColor = False
        Me.cmd307.Visible = False
        '
        'cmd306
        '
        Me.cmd306.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd306.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd306.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd306.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd306.ForeColor = System.Drawing.Color.White
        Me.cmd306.Location = New System.Drawing.Point(435, 145)
        Me.cmd306.Name = "cmd306"
        Me.cmd306.Size = New System.Drawing.Size(50, 40)
        Me.cmd306.TabIndex = 1039
        Me.cmd306.Text = "000"
        Me.cmd306.UseVisualStyleBackColor = False
        Me.cmd306.Visible = False
        '
        'cmd305
        '
        Me.cmd305.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd305.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd305.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd305.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd305.ForeColor = System.Drawing.Color.White
        Me.cmd305.Location = New System.Drawing.Point(380, 145)
        Me.cmd305.Name = "cmd305"
        Me.cmd305.Size = New System.Drawing.Size(50, 40)
        Me.cmd305.TabIndex = 1038
        Me.cmd305.Text = "000"
        Me.cmd305.UseVisualStyleBackColor = False
        Me.cmd305.Visible = False
        '
        'cmd304
        '
        Me.cmd304.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd304.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd304.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd304.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd304.ForeColor = System.Drawing.Color.White
        Me.cmd304.Location = New System.Drawing.Point(325, 145)
        Me.cmd304.Name = "cmd304"
        Me.cmd304.Size = New System.Drawing.Size(50, 40)
        Me.cmd304.TabIndex = 1037
        Me.cmd304.Text = "000"
        Me.cmd304.UseVisualStyleBackColor = False
        Me.cmd304.Visible = False
        '
        'cmd303
        '
        Me.cmd303.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd303.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd303.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd303.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd303.ForeColor = System.Drawing.Color.White
        Me.cmd303.Location = New System.Drawing.Point(270, 145)
        Me.cmd303.Name = "cmd303"
        Me.cmd303.Size = New System.Drawing.Size(50, 40)
        Me.cmd303.TabIndex = 1036
        Me.cmd303.Text = "000"
        Me.cmd303.UseVisualStyleBackColor = False
        Me.cmd303.Visible = False
        '
        'cmd302
        '
        Me.cmd302.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd302.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd302.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd302.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd302.ForeColor = System.Drawing.Color.White
        Me.cmd302.Location = New System.Drawing.Point(215, 145)
        Me.cmd302.Name = "cmd302"
        Me.cmd302.Size = New System.Drawing.Size(50, 40)
        Me.cmd302.TabIndex = 1035
        Me.cmd302.Text = "000"
        Me.cmd302.UseVisualStyleBackColor = False
        Me.cmd302.Visible = False
        '
        'cmd301
        '
        Me.cmd301.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd301.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd301.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd301.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd301.ForeColor = System.Drawing.Color.White
        Me.cmd301.Location = New System.Drawing.Point(160, 145)
        Me.cmd301.Name = "cmd301"
        Me.cmd301.Size = New System.Drawing.Size(50, 40)
        Me.cmd301.TabIndex = 1034
        Me.cmd301.Text = "000"
        Me.cmd301.UseVisualStyleBackColor = False
        Me.cmd301.Visible = False
        '
        'frmRoomStatus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1370, 730)
        Me.Controls.Add(Me.cmd310)
        Me.Controls.Add(Me.cmd309)
        Me.Controls.Add(Me.cmd308)
        Me.Controls.Add(Me.cmd307)
        Me.Controls.Add(Me.cmd306)
        Me.Controls.Add(Me.cmd305)
        Me.Controls.Add(Me.cmd304)
        Me.Controls.Add(Me.cmd303)
        Me.Controls.Add(Me.cmd302)
        Me.Controls.Add(Me.cmd301)
        Me.Controls.Add(Me.cmd210)
        Me.Controls.Add(Me.cmd209)
        Me.Controls.Add(Me.cmd208)
        Me.Controls.Add(Me.cmd207)
        Me.Controls.Add(Me.cmd206)
        Me.Controls.Add(Me.cmd205)
        Me.Controls.Add(Me.cmd204)
        Me.Controls.Add(Me.cmd203)
        Me.Controls.Add(Me.cmd202)
        Me.Controls.Add(Me.cmd201)
        Me.Controls.Add(Me.cmd110)
        Me.Controls.Add(Me.cmd109)
        Me.Controls.Add(Me.cmd108)
        Me.Controls.Add(Me.cmd107)
        Me.Controls.Add(Me.cmd106)
        Me.Controls.Add(Me.cmd105)
        Me.Controls.Add(Me.cmd104)
        Me.Controls.Add(Me.cmd103)
        Me.Controls.Add(Me.cmd102)
        Me.Controls.Add(Me.cmd101)
        Me.Controls.Add(Me.cmdExit)
        Me.Name = "frmRoomStatus"
        Me.Text = "Room Status"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmd101 As System.Windows.Forms.Button
    Friend WithEvents cmd102 As System.Windows.Forms.Button
    Friend WithEvents cmd104 As System.Windows.Forms.Button
    Friend WithEvents cmd103 As System.Windows.Forms.Button
    Friend WithEvents cmd108 As System.Windows.Forms.Button
    Friend WithEvents cmd107 As System.Windows.Forms.Button
    Friend WithEvents cmd106 As System.Windows.Forms.Button
    Friend WithEvents cmd105 As System.Windows.Forms.Button
    Friend WithEvents cmd110 As System.Windows.Forms.Button
    Friend WithEvents cmd109 As System.Windows.Forms.Button
    Friend WithEvents cmd210 As System.Windows.Forms.Button
    Friend WithEvents cmd209 As System.Windows.Forms.Button
    Friend WithEvents cmd208 As System.Windows.Forms.Button
    Friend WithEvents cmd207 As System.Windows.Forms.Button
    Friend WithEvents cmd206 As System.Windows.Forms.Button
    Friend WithEvents cmd205 As System.Windows.Forms.Button
    Friend WithEvents cmd204 As System.Windows.Forms.Button
    Friend WithEvents cmd203 As System.Windows.Forms.Button
    Friend WithEvents cmd202 As System.Windows.Forms.Button
    Friend WithEvents cmd201 As System.Windows.Forms.Button
    Friend WithEvents cmd310 As System.Windows.Forms.Button
    Friend WithEvents cmd309 As System.Windows.Forms.Button
    Friend WithEvents cmd308 As System.Windows.Forms.Button
    Friend WithEvents cmd307 As System.Windows.Forms.Button
    Friend WithEvents cmd306 As System.Windows.Forms.Button
    Friend WithEvents cmd305 As System.Windows.Forms.Button
    Friend WithEvents cmd304 As System.Windows.Forms.Button
    Friend WithEvents cmd303 As System.Windows.Forms.Button
    Friend WithEvents cmd302 As System.Windows.Forms.Button
    Friend WithEvents cmd301 As System.Windows.Forms.Button

End Class
End Namespace
