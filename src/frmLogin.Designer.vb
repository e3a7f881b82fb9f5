Namespace PATH
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogin))
        Me.txtPiratedVersion = New System.Windows.Forms.TextBox
        Me.dtpNowDate = New System.Windows.Forms.DateTimePicker
        Me.dtpLockingDate = New System.Windows.Forms.DateTimePicker
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdExit = New System.Windows.Forms.Button
        Me.cmdHints = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtUserNameOriginal = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtLastUserId = New System.Windows.Forms.TextBox
        Me.txtPasswordOriginal = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtUserIdOriginal = New System.Windows.Forms.TextBox
        Me.txtOpeningDate = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label14 = New System.Windows.Forms.Label
        Me.dtpSoftLockDate = New System.Windows.Forms.DateTimePicker
        Me.txtSavePassword = New System.Windows.Forms.TextBox
        Me.txtAnotherPassword = New System.Windows.Forms.TextBox
        Me.txtUserCategory = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtHints = New System.Windows.Forms.TextBox
        Me.txtLokingDays = New System.Windows.Forms.TextBox
        Me.txtDays = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.CmdSubmit = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ChkSavePassword = New System.Windows.Forms.CheckBox
        Me.txtUserCode = New System.Windows.Forms.TextBox
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.txtYearCode = New System.Windows.Forms.TextBox
        Me.txtSoftCode = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtUserName = New System.Windows.Forms.TextBox
        Me.txtCode2 = New System.Windows.Forms.TextBox
        Me.txtDbLocation = New System.Windows.Forms.TextBox
        Me.Panel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtPiratedVersion
        '
        Me.txtPiratedVersion.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtPiratedVersion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPiratedVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPiratedVersion.Location = New System.Drawing.Point(86, 29)
        Me.txtPiratedVersion.MaxLength = 1
        Me.txtPiratedVersion.Name = "txtPiratedVersion"
        Me.txtPiratedVersion.ReadOnly = True
        Me.txtPiratedVersion.Size = New System.Drawing.Size(24, 23)
        Me.txtPiratedVersion.TabIndex = 478
        Me.txtPiratedVersion.Text = "Y"
        Me.txtPiratedVersion.Visible = False
        '
        'dtpNowDate
        '
        Me.dtpNowDate.CustomFormat = "dd-MMM-yy"
        Me.dtpNowDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpNowDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpNowDate.Location = New System.Drawing.Point(376, 80)
        Me.dtpNowDate.Name = "dtpNowDate"
        Me.dtpNowDate.Size = New System.Drawing.Size(104, 23)
        Me.dtpNowDate.TabIndex = 456
        '
        'dtpLockingDate
        '
        Me.dtpLockingDate.CustomFormat = "dd-MMM-yy"
        Me.dtpLockingDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpLockingDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpLockingDate.Location = New System.Drawing.Point(376, 56)
        Me.dtpLockingDate.Name = "dtpLockingDate"
        Me.dtpLockingDate.Size = New System.Drawing.Size(104, 23)
        Me.dtpLockingDate.TabIndex = 457
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = System.Drawing.Color.Red
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdExit.ForeColor = System.Drawing.Color.White
        Me.CmdExit.Location = New System.Drawing.Point(13, 328)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(72, 28)
        Me.CmdExit.TabIndex = 6
        Me.CmdExit.Text = "T&urn Off"
        Me.CmdExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.CmdExit, "Click Me for Turn Off This Programme.")
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'cmdHints
        '
        Me.cmdHints.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdHints.BackgroundImage = CType(resources.GetObject("cmdHints.BackgroundImage"), System.Drawing.Image)
        Me.cmdHints.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.cmdHints.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdHints.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHints.ForeColor = System.Drawing.Color.Black
        Me.cmdHints.Image = CType(resources.GetObject("cmdHints.Image"), System.Drawing.Image)
        Me.cmdHints.Location = New System.Drawing.Point(586, 307)
        Me.cmdHints.Name = "cmdHints"
        Me.cmdHints.Size = New System.Drawing.Size(36, 28)
        Me.cmdHints.TabIndex = 4
        Me.cmdHints.Text = "&H"
        Me.cmdHints.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdHints.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label1.Location = New System.Drawing.Point(8, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 23)
        Me.Label1.TabIndex = 452
        Me.Label1.Text = "User Name Original"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserNameOriginal
        '
        Me.txtUserNameOriginal.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtUserNameOriginal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUserNameOriginal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserNameOriginal.Location = New System.Drawing.Point(136, 32)
        Me.txtUserNameOriginal.Name = "txtUserNameOriginal"
        Me.txtUserNameOriginal.ReadOnly = True
        Me.txtUserNameOriginal.Size = New System.Drawing.Size(112, 23)
        Me.txtUserNameOriginal.TabIndex = 451
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label10.Location = New System.Drawing.Point(8, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(128, 23)
        Me.Label10.TabIndex = 441
        Me.Label10.Text = "Another Password"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLastUserId
        '
        Me.txtLastUserId.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtLastUserId.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLastUserId.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastUserId.Location = New System.Drawing.Point(77, 53)
        Me.txtLastUserId.Name = "txtLastUserId"
        Me.txtLastUserId.Size = New System.Drawing.Size(56, 23)
        Me.txtLastUserId.TabIndex = 480
        Me.txtLastUserId.Visible = False
        '
        'txtPasswordOriginal
        '
        Me.txtPasswordOriginal.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtPasswordOriginal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPasswordOriginal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPasswordOriginal.Location = New System.Drawing.Point(136, 56)
        Me.txtPasswordOriginal.Name = "txtPasswordOriginal"
        Me.txtPasswordOriginal.ReadOnly = True
        Me.txtPasswordOriginal.Size = New System.Drawing.Size(112, 23)
        Me.txtPasswordOriginal.TabIndex = 453
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label2.Location = New System.Drawing.Point(-8, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 23)
        Me.Label2.TabIndex = 454
        Me.Label2.Text = "PasswordOriginal"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label16.Location = New System.Drawing.Point(8, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(128, 23)
        Me.Label16.TabIndex = 435
        Me.Label16.Text = "User Id Original"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserIdOriginal
        '
        Me.txtUserIdOriginal.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtUserIdOriginal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUserIdOriginal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserIdOriginal.Location = New System.Drawing.Point(136, 8)
        Me.txtUserIdOriginal.Name = "txtUserIdOriginal"
        Me.txtUserIdOriginal.ReadOnly = True
        Me.txtUserIdOriginal.Size = New System.Drawing.Size(72, 23)
        Me.txtUserIdOriginal.TabIndex = 436
        '
        'txtOpeningDate
        '
        Me.txtOpeningDate.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtOpeningDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOpeningDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOpeningDate.Location = New System.Drawing.Point(-3, 101)
        Me.txtOpeningDate.Name = "txtOpeningDate"
        Me.txtOpeningDate.Size = New System.Drawing.Size(96, 23)
        Me.txtOpeningDate.TabIndex = 476
        Me.txtOpeningDate.Visible = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label7.Location = New System.Drawing.Point(-3, 53)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 23)
        Me.Label7.TabIndex = 481
        Me.Label7.Text = "LastUserId"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label6.Location = New System.Drawing.Point(-3, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 23)
        Me.Label6.TabIndex = 479
        Me.Label6.Text = "Pirated Version"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.dtpSoftLockDate)
        Me.Panel3.Controls.Add(Me.txtSavePassword)
        Me.Panel3.Controls.Add(Me.dtpNowDate)
        Me.Panel3.Controls.Add(Me.dtpLockingDate)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.txtUserIdOriginal)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.txtUserNameOriginal)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.txtPasswordOriginal)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.txtAnotherPassword)
        Me.Panel3.Controls.Add(Me.txtUserCategory)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.txtHints)
        Me.Panel3.Controls.Add(Me.txtLokingDays)
        Me.Panel3.Location = New System.Drawing.Point(141, 21)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(589, 136)
        Me.Panel3.TabIndex = 473
        Me.Panel3.Visible = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label14.Location = New System.Drawing.Point(356, 104)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(128, 23)
        Me.Label14.TabIndex = 460
        Me.Label14.Text = "Soft Locking Date"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpSoftLockDate
        '
        Me.dtpSoftLockDate.CustomFormat = "dd-MMM-yy"
        Me.dtpSoftLockDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpSoftLockDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSoftLockDate.Location = New System.Drawing.Point(482, 104)
        Me.dtpSoftLockDate.Name = "dtpSoftLockDate"
        Me.dtpSoftLockDate.Size = New System.Drawing.Size(104, 23)
        Me.dtpSoftLockDate.TabIndex = 459
        '
        'txtSavePassword
        '
        Me.txtSavePassword.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtSavePassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSavePassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSavePassword.Location = New System.Drawing.Point(248, 104)
        Me.txtSavePassword.Name = "txtSavePassword"
        Me.txtSavePassword.ReadOnly = True
        Me.txtSavePassword.Size = New System.Drawing.Size(112, 23)
        Me.txtSavePassword.TabIndex = 458
        '
        'txtAnotherPassword
        '
        Me.txtAnotherPassword.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtAnotherPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAnotherPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnotherPassword.Location = New System.Drawing.Point(136, 80)
        Me.txtAnotherPassword.Name = "txtAnotherPassword"
        Me.txtAnotherPassword.ReadOnly = True
        Me.txtAnotherPassword.Size = New System.Drawing.Size(112, 23)
        Me.txtAnotherPassword.TabIndex = 440
        '
        'txtUserCategory
        '
        Me.txtUserCategory.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtUserCategory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUserCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserCategory.Location = New System.Drawing.Point(136, 104)
        Me.txtUserCategory.Name = "txtUserCategory"
        Me.txtUserCategory.ReadOnly = True
        Me.txtUserCategory.Size = New System.Drawing.Size(112, 23)
        Me.txtUserCategory.TabIndex = 433
        Me.txtUserCategory.Text = "User"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label15.Location = New System.Drawing.Point(8, 104)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(128, 23)
        Me.Label15.TabIndex = 434
        Me.Label15.Text = "User Category"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label22.Location = New System.Drawing.Point(248, 32)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(128, 23)
        Me.Label22.TabIndex = 445
        Me.Label22.Text = "Locking Days"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label9.Location = New System.Drawing.Point(248, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(128, 23)
        Me.Label9.TabIndex = 449
        Me.Label9.Text = "NowDate"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label21.Location = New System.Drawing.Point(248, 8)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(128, 23)
        Me.Label21.TabIndex = 443
        Me.Label21.Text = "Hints "
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label24.Location = New System.Drawing.Point(248, 56)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(128, 23)
        Me.Label24.TabIndex = 447
        Me.Label24.Text = "Locking Date"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHints
        '
        Me.txtHints.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtHints.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHints.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHints.Location = New System.Drawing.Point(376, 8)
        Me.txtHints.Name = "txtHints"
        Me.txtHints.ReadOnly = True
        Me.txtHints.Size = New System.Drawing.Size(104, 23)
        Me.txtHints.TabIndex = 442
        '
        'txtLokingDays
        '
        Me.txtLokingDays.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtLokingDays.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLokingDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLokingDays.Location = New System.Drawing.Point(376, 32)
        Me.txtLokingDays.Name = "txtLokingDays"
        Me.txtLokingDays.ReadOnly = True
        Me.txtLokingDays.Size = New System.Drawing.Size(105, 23)
        Me.txtLokingDays.TabIndex = 444
        '
        'txtDays
        '
        Me.txtDays.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtDays.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDays.Location = New System.Drawing.Point(93, 101)
        Me.txtDays.MaxLength = 3
        Me.txtDays.Name = "txtDays"
        Me.txtDays.ReadOnly = True
        Me.txtDays.Size = New System.Drawing.Size(33, 23)
        Me.txtDays.TabIndex = 474
        Me.txtDays.Text = "120"
        Me.txtDays.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label5.Location = New System.Drawing.Point(-3, 77)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 23)
        Me.Label5.TabIndex = 477
        Me.Label5.Text = "OpeningDate"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label4.Location = New System.Drawing.Point(77, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 23)
        Me.Label4.TabIndex = 475
        Me.Label4.Text = "Days"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Visible = False
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Image = CType(resources.GetObject("Label20.Image"), System.Drawing.Image)
        Me.Label20.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label20.Location = New System.Drawing.Point(500, 15)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(88, 30)
        Me.Label20.TabIndex = 471
        Me.Label20.Text = "Password"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdSubmit
        '
        Me.CmdSubmit.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdSubmit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdSubmit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSubmit.ForeColor = System.Drawing.Color.Black
        Me.CmdSubmit.Location = New System.Drawing.Point(628, 307)
        Me.CmdSubmit.Name = "CmdSubmit"
        Me.CmdSubmit.Size = New System.Drawing.Size(60, 28)
        Me.CmdSubmit.TabIndex = 3
        Me.CmdSubmit.Text = "S&ubmit"
        Me.CmdSubmit.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label3.Location = New System.Drawing.Point(231, 170)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 30)
        Me.Label3.TabIndex = 470
        Me.Label3.Text = "User Name"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GroupBox1.Controls.Add(Me.ChkSavePassword)
        Me.GroupBox1.Controls.Add(Me.txtUserCode)
        Me.GroupBox1.Controls.Add(Me.txtPassword)
        Me.GroupBox1.Controls.Add(Me.txtYearCode)
        Me.GroupBox1.Controls.Add(Me.txtSoftCode)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 221)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(717, 69)
        Me.GroupBox1.TabIndex = 482
        Me.GroupBox1.TabStop = False
        '
        'ChkSavePassword
        '
        Me.ChkSavePassword.AutoSize = True
        Me.ChkSavePassword.BackgroundImage = CType(resources.GetObject("ChkSavePassword.BackgroundImage"), System.Drawing.Image)
        Me.ChkSavePassword.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ChkSavePassword.Location = New System.Drawing.Point(512, 45)
        Me.ChkSavePassword.Name = "ChkSavePassword"
        Me.ChkSavePassword.Size = New System.Drawing.Size(100, 17)
        Me.ChkSavePassword.TabIndex = 488
        Me.ChkSavePassword.Text = "&Save Password"
        Me.ChkSavePassword.UseVisualStyleBackColor = True
        '
        'txtUserCode
        '
        Me.txtUserCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserCode.Location = New System.Drawing.Point(426, 21)
        Me.txtUserCode.MaxLength = 4
        Me.txtUserCode.Name = "txtUserCode"
        Me.txtUserCode.Size = New System.Drawing.Size(77, 23)
        Me.txtUserCode.TabIndex = 487
        Me.txtUserCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUserCode.UseSystemPasswordChar = True
        '
        'txtPassword
        '
        Me.txtPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.Location = New System.Drawing.Point(589, 20)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(111, 23)
        Me.txtPassword.TabIndex = 484
        Me.txtPassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'txtYearCode
        '
        Me.txtYearCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYearCode.Location = New System.Drawing.Point(259, 21)
        Me.txtYearCode.MaxLength = 4
        Me.txtYearCode.Name = "txtYearCode"
        Me.txtYearCode.Size = New System.Drawing.Size(77, 23)
        Me.txtYearCode.TabIndex = 486
        Me.txtYearCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtYearCode.UseSystemPasswordChar = True
        '
        'txtSoftCode
        '
        Me.txtSoftCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSoftCode.Location = New System.Drawing.Point(94, 19)
        Me.txtSoftCode.MaxLength = 5
        Me.txtSoftCode.Name = "txtSoftCode"
        Me.txtSoftCode.Size = New System.Drawing.Size(77, 23)
        Me.txtSoftCode.TabIndex = 485
        Me.txtSoftCode.Text = "Soft"
        Me.txtSoftCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSoftCode.UseSystemPasswordChar = True
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Image = CType(resources.GetObject("Label13.Image"), System.Drawing.Image)
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label13.Location = New System.Drawing.Point(165, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(102, 30)
        Me.Label13.TabIndex = 476
        Me.Label13.Text = "Year Code"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Image = CType(resources.GetObject("Label12.Image"), System.Drawing.Image)
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label12.Location = New System.Drawing.Point(7, 15)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 30)
        Me.Label12.TabIndex = 474
        Me.Label12.Text = "Soft Code"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Image = CType(resources.GetObject("Label11.Image"), System.Drawing.Image)
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label11.Location = New System.Drawing.Point(329, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(102, 30)
        Me.Label11.TabIndex = 472
        Me.Label11.Text = "User Code"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Maroon
        Me.Label8.Image = CType(resources.GetObject("Label8.Image"), System.Drawing.Image)
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(63, 34)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(159, 25)
        Me.Label8.TabIndex = 483
        Me.Label8.Text = "Login Window"
        '
        'txtUserName
        '
        Me.txtUserName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserName.Location = New System.Drawing.Point(339, 170)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(197, 26)
        Me.txtUserName.TabIndex = 0
        '
        'txtCode2
        '
        Me.txtCode2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtCode2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCode2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCode2.Location = New System.Drawing.Point(1, 1)
        Me.txtCode2.MaxLength = 4
        Me.txtCode2.Name = "txtCode2"
        Me.txtCode2.ReadOnly = True
        Me.txtCode2.Size = New System.Drawing.Size(61, 13)
        Me.txtCode2.TabIndex = 487
        Me.txtCode2.TabStop = False
        Me.txtCode2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDbLocation
        '
        Me.txtDbLocation.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtDbLocation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDbLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDbLocation.Location = New System.Drawing.Point(144, 1)
        Me.txtDbLocation.Name = "txtDbLocation"
        Me.txtDbLocation.Size = New System.Drawing.Size(423, 23)
        Me.txtDbLocation.TabIndex = 488
        Me.txtDbLocation.Text = "E:\Soft"
        Me.txtDbLocation.Visible = False
        '
        'frmLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(740, 365)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtDbLocation)
        Me.Controls.Add(Me.txtCode2)
        Me.Controls.Add(Me.txtUserName)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmdHints)
        Me.Controls.Add(Me.txtPiratedVersion)
        Me.Controls.Add(Me.txtLastUserId)
        Me.Controls.Add(Me.txtOpeningDate)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.txtDays)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CmdSubmit)
        Me.Controls.Add(Me.CmdExit)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmLogin"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtPiratedVersion As System.Windows.Forms.TextBox
    Friend WithEvents dtpNowDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpLockingDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmdHints As System.Windows.Forms.Button
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtUserNameOriginal As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtLastUserId As System.Windows.Forms.TextBox
    Friend WithEvents txtPasswordOriginal As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtUserIdOriginal As System.Windows.Forms.TextBox
    Friend WithEvents txtOpeningDate As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txtAnotherPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtUserCategory As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtHints As System.Windows.Forms.TextBox
    Friend WithEvents txtLokingDays As System.Windows.Forms.TextBox
    Friend WithEvents txtDays As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents CmdSubmit As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtUserCode As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtYearCode As System.Windows.Forms.TextBox
    Friend WithEvents txtSoftCode As System.Windows.Forms.TextBox
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents txtCode2 As System.Windows.Forms.TextBox
    Friend WithEvents ChkSavePassword As System.Windows.Forms.CheckBox
    Friend WithEvents txtSavePassword As System.Windows.Forms.TextBox
    Friend WithEvents txtDbLocation As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents dtpSoftLockDate As System.Windows.Forms.DateTimePicker

End Class
End Namespace
