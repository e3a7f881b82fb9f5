Namespace PATH
Partial Class frmStudentEnrollment
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStudentEnrollment))
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cboSession = New System.Windows.Forms.ComboBox
        Me.cboBatch = New System.Windows.Forms.ComboBox
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.txtCRoll = New System.Windows.Forms.TextBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.cboTittle = New System.Windows.Forms.ComboBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.txtSurname = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.txtMiddle = New System.Windows.Forms.TextBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.txtFirst = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.dtpDDDate = New System.Windows.Forms.DateTimePicker
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtDDCity = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtDDBank = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtDDNo = New System.Windows.Forms.TextBox
        Me.txtSchool = New System.Windows.Forms.TextBox
        Me.txtQualification = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtISubject = New System.Windows.Forms.TextBox
        Me.txtIAttempts = New System.Windows.Forms.TextBox
        Me.txtIMarks = New System.Windows.Forms.TextBox
        Me.txtIPYear = New System.Windows.Forms.TextBox
        Me.txtIBoard = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtMSubject = New System.Windows.Forms.TextBox
        Me.txtMAttempts = New System.Windows.Forms.TextBox
        Me.txtMMarks = New System.Windows.Forms.TextBox
        Me.txtMPYear = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.cboBranchD = New System.Windows.Forms.ComboBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.cboBranchC = New System.Windows.Forms.ComboBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.cboBranchB = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.cboBranchA = New System.Windows.Forms.ComboBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.cboCategory = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtAIRank = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtAIFormNo = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtAIRollNo = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtNationality = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtState = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtReligion = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.dtpAgeOn = New System.Windows.Forms.DateTimePicker
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtMBoard = New System.Windows.Forms.TextBox
        Me.cboSex = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.dtpDOB = New System.Windows.Forms.DateTimePicker
        Me.Label11 = New System.Windows.Forms.Label
        Me.dtpDated = New System.Windows.Forms.DateTimePicker
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtMother = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtFather = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtRegnNo = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtRollNo = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtId = New System.Windows.Forms.TextBox
        Me.txtSlNo = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdGrid = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdSubmit = New System.Windows.Forms.Button
        Me.cmdUpdate = New System.Windows.Forms.Button
        Me.cmdNew = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmdOut2 = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.gridView = New System.Windows.Forms.DataGrid
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.lblMsg = New System.Windows.Forms.Label
        Me.cboUpdate = New System.Windows.Forms.ComboBox
        Me.PanelAddress = New System.Windows.Forms.Panel
        Me.Label78 = New System.Windows.Forms.Label
        Me.txtHostelFacility = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.txtYear5 = New System.Windows.Forms.TextBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.txtYear4 = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.txtYear3 = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.txtYear2 = New System.Windows.Forms.TextBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.txtYear1 = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.txtTransportFacility = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.txtInstituteFee = New System.Windows.Forms.TextBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.txtHome = New System.Windows.Forms.TextBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.txtBackward = New System.Windows.Forms.TextBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.txtHandicapped = New System.Windows.Forms.TextBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.txtReserve = New System.Windows.Forms.TextBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.txtCaste = New System.Windows.Forms.TextBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.txtAdmittedTo = New System.Windows.Forms.TextBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.txtLevel = New System.Windows.Forms.TextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.txtCourse = New System.Windows.Forms.TextBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.txtProgramme = New System.Windows.Forms.TextBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtLMobile = New System.Windows.Forms.TextBox
        Me.txtLTelephone = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.txtLPin = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.txtLCity = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.txtLAddress = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.txtPMobile = New System.Windows.Forms.TextBox
        Me.txtPTelephone = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.txtPPin = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.txtPCity = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.txtPAddress = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.txtCMobile = New System.Windows.Forms.TextBox
        Me.txtCTelephone = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.txtCPin = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.txtCCity = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.txtCAddress = New System.Windows.Forms.TextBox
        Me.cmdPhotoUpdate = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.cmdBrowse = New System.Windows.Forms.Button
        Me.lblPhoto = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.PanelAddress.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(183, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 18)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "Sl No"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cboSession)
        Me.Panel1.Controls.Add(Me.cboBatch)
        Me.Panel1.Controls.Add(Me.Label81)
        Me.Panel1.Controls.Add(Me.Label80)
        Me.Panel1.Controls.Add(Me.txtCRoll)
        Me.Panel1.Controls.Add(Me.Label79)
        Me.Panel1.Controls.Add(Me.cboTittle)
        Me.Panel1.Controls.Add(Me.Label61)
        Me.Panel1.Controls.Add(Me.Label60)
        Me.Panel1.Controls.Add(Me.txtSurname)
        Me.Panel1.Controls.Add(Me.Label59)
        Me.Panel1.Controls.Add(Me.txtMiddle)
        Me.Panel1.Controls.Add(Me.Label58)
        Me.Panel1.Controls.Add(Me.txtFirst)
        Me.Panel1.Controls.Add(Me.Label42)
        Me.Panel1.Controls.Add(Me.txtEmail)
        Me.Panel1.Controls.Add(Me.dtpDDDate)
        Me.Panel1.Controls.Add(Me.Label40)
        Me.Panel1.Controls.Add(Me.txtDDCity)
        Me.Panel1.Controls.Add(Me.Label41)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Controls.Add(Me.txtDDBank)
        Me.Panel1.Controls.Add(Me.Label39)
        Me.Panel1.Controls.Add(Me.txtDDNo)
        Me.Panel1.Controls.Add(Me.txtSchool)
        Me.Panel1.Controls.Add(Me.txtQualification)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.Label37)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.txtISubject)
        Me.Panel1.Controls.Add(Me.txtIAttempts)
        Me.Panel1.Controls.Add(Me.txtIMarks)
        Me.Panel1.Controls.Add(Me.txtIPYear)
        Me.Panel1.Controls.Add(Me.txtIBoard)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.txtMSubject)
        Me.Panel1.Controls.Add(Me.txtMAttempts)
        Me.Panel1.Controls.Add(Me.txtMMarks)
        Me.Panel1.Controls.Add(Me.txtMPYear)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.cboBranchD)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.cboBranchC)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.cboBranchB)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.cboBranchA)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.cboCategory)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.txtAIRank)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.txtAIFormNo)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.txtAIRollNo)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.txtNationality)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.txtState)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.txtReligion)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.dtpAgeOn)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.txtMBoard)
        Me.Panel1.Controls.Add(Me.cboSex)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.dtpDOB)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.dtpDated)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.txtMother)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txtFather)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txtRegnNo)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtRollNo)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtId)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.txtSlNo)
        Me.Panel1.Location = New System.Drawing.Point(204, 41)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(685, 426)
        Me.Panel1.TabIndex = 47
        '
        'cboSession
        '
        Me.cboSession.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSession.FormattingEnabled = True
        Me.cboSession.Items.AddRange(New Object() {"Mr.", "Miss."})
        Me.cboSession.Location = New System.Drawing.Point(570, 49)
        Me.cboSession.Name = "cboSession"
        Me.cboSession.Size = New System.Drawing.Size(104, 21)
        Me.cboSession.TabIndex = 196
        '
        'cboBatch
        '
        Me.cboBatch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBatch.FormattingEnabled = True
        Me.cboBatch.Items.AddRange(New Object() {"Mr.", "Miss."})
        Me.cboBatch.Location = New System.Drawing.Point(594, 4)
        Me.cboBatch.Name = "cboBatch"
        Me.cboBatch.Size = New System.Drawing.Size(84, 21)
        Me.cboBatch.TabIndex = 195
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(546, 4)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(42, 18)
        Me.Label81.TabIndex = 194
        Me.Label81.Text = "Batch"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(197, 183)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(87, 18)
        Me.Label80.TabIndex = 193
        Me.Label80.Text = "Class Roll No"
        '
        'txtCRoll
        '
        Me.txtCRoll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCRoll.Location = New System.Drawing.Point(288, 181)
        Me.txtCRoll.Name = "txtCRoll"
        Me.txtCRoll.Size = New System.Drawing.Size(42, 20)
        Me.txtCRoll.TabIndex = 192
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(593, 28)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(54, 18)
        Me.Label79.TabIndex = 191
        Me.Label79.Text = "Session"
        '
        'cboTittle
        '
        Me.cboTittle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTittle.FormattingEnabled = True
        Me.cboTittle.Items.AddRange(New Object() {"Mr.", "Miss."})
        Me.cboTittle.Location = New System.Drawing.Point(510, 27)
        Me.cboTittle.Name = "cboTittle"
        Me.cboTittle.Size = New System.Drawing.Size(54, 21)
        Me.cboTittle.TabIndex = 189
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(464, 28)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(42, 18)
        Me.Label61.TabIndex = 188
        Me.Label61.Text = "Tittle"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(403, 51)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(60, 18)
        Me.Label60.TabIndex = 187
        Me.Label60.Text = "Surname"
        '
        'txtSurname
        '
        Me.txtSurname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSurname.Location = New System.Drawing.Point(463, 49)
        Me.txtSurname.Name = "txtSurname"
        Me.txtSurname.Size = New System.Drawing.Size(101, 20)
        Me.txtSurname.TabIndex = 186
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(212, 51)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(87, 18)
        Me.Label59.TabIndex = 185
        Me.Label59.Text = "Middle Name"
        '
        'txtMiddle
        '
        Me.txtMiddle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMiddle.Location = New System.Drawing.Point(302, 49)
        Me.txtMiddle.Name = "txtMiddle"
        Me.txtMiddle.Size = New System.Drawing.Size(98, 20)
        Me.txtMiddle.TabIndex = 184
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(32, 51)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(74, 18)
        Me.Label58.TabIndex = 183
        Me.Label58.Text = "First Name"
        '
        'txtFirst
        '
        Me.txtFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirst.Location = New System.Drawing.Point(106, 49)
        Me.txtFirst.Name = "txtFirst"
        Me.txtFirst.Size = New System.Drawing.Size(110, 20)
        Me.txtFirst.TabIndex = 182
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(37, 353)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(64, 18)
        Me.Label42.TabIndex = 181
        Me.Label42.Text = "E-mail Id"
        '
        'txtEmail
        '
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(170, 352)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(433, 20)
        Me.txtEmail.TabIndex = 180
        '
        'dtpDDDate
        '
        Me.dtpDDDate.CustomFormat = "dd-MMM-yy"
        Me.dtpDDDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDDDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDDDate.Location = New System.Drawing.Point(485, 375)
        Me.dtpDDDate.Name = "dtpDDDate"
        Me.dtpDDDate.Size = New System.Drawing.Size(118, 20)
        Me.dtpDDDate.TabIndex = 179
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(385, 397)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(32, 18)
        Me.Label40.TabIndex = 178
        Me.Label40.Text = "City"
        '
        'txtDDCity
        '
        Me.txtDDCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDDCity.Location = New System.Drawing.Point(487, 397)
        Me.txtDDCity.Name = "txtDDCity"
        Me.txtDDCity.Size = New System.Drawing.Size(118, 20)
        Me.txtDDCity.TabIndex = 177
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(385, 375)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(91, 18)
        Me.Label41.TabIndex = 176
        Me.Label41.Text = "Date of Issue"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(37, 397)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(157, 18)
        Me.Label38.TabIndex = 174
        Me.Label38.Text = "Issuing Bank and Branch"
        '
        'txtDDBank
        '
        Me.txtDDBank.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDDBank.Location = New System.Drawing.Point(207, 397)
        Me.txtDDBank.Name = "txtDDBank"
        Me.txtDDBank.Size = New System.Drawing.Size(173, 20)
        Me.txtDDBank.TabIndex = 173
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(37, 375)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(114, 18)
        Me.Label39.TabIndex = 172
        Me.Label39.Text = "Demand Draft No"
        '
        'txtDDNo
        '
        Me.txtDDNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDDNo.Location = New System.Drawing.Point(170, 375)
        Me.txtDDNo.Name = "txtDDNo"
        Me.txtDDNo.Size = New System.Drawing.Size(209, 20)
        Me.txtDDNo.TabIndex = 171
        '
        'txtSchool
        '
        Me.txtSchool.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchool.Location = New System.Drawing.Point(170, 329)
        Me.txtSchool.Name = "txtSchool"
        Me.txtSchool.Size = New System.Drawing.Size(433, 20)
        Me.txtSchool.TabIndex = 170
        '
        'txtQualification
        '
        Me.txtQualification.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQualification.Location = New System.Drawing.Point(40, 330)
        Me.txtQualification.Name = "txtQualification"
        Me.txtQualification.Size = New System.Drawing.Size(124, 20)
        Me.txtQualification.TabIndex = 169
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(175, 309)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(333, 18)
        Me.Label36.TabIndex = 168
        Me.Label36.Text = "Name and Address of School / College with Phone No"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(43, 308)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(89, 18)
        Me.Label37.TabIndex = 167
        Me.Label37.Text = "Qualification"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(35, 286)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(70, 18)
        Me.Label24.TabIndex = 166
        Me.Label24.Text = "+2 / I. Sc."
        '
        'txtISubject
        '
        Me.txtISubject.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtISubject.Location = New System.Drawing.Point(485, 286)
        Me.txtISubject.Name = "txtISubject"
        Me.txtISubject.Size = New System.Drawing.Size(118, 20)
        Me.txtISubject.TabIndex = 165
        '
        'txtIAttempts
        '
        Me.txtIAttempts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIAttempts.Location = New System.Drawing.Point(429, 286)
        Me.txtIAttempts.Name = "txtIAttempts"
        Me.txtIAttempts.Size = New System.Drawing.Size(53, 20)
        Me.txtIAttempts.TabIndex = 164
        '
        'txtIMarks
        '
        Me.txtIMarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIMarks.Location = New System.Drawing.Point(340, 286)
        Me.txtIMarks.Name = "txtIMarks"
        Me.txtIMarks.Size = New System.Drawing.Size(79, 20)
        Me.txtIMarks.TabIndex = 163
        '
        'txtIPYear
        '
        Me.txtIPYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIPYear.Location = New System.Drawing.Point(260, 286)
        Me.txtIPYear.Name = "txtIPYear"
        Me.txtIPYear.Size = New System.Drawing.Size(74, 20)
        Me.txtIPYear.TabIndex = 162
        '
        'txtIBoard
        '
        Me.txtIBoard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIBoard.Location = New System.Drawing.Point(137, 286)
        Me.txtIBoard.Name = "txtIBoard"
        Me.txtIBoard.Size = New System.Drawing.Size(118, 20)
        Me.txtIBoard.TabIndex = 161
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(35, 265)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(89, 18)
        Me.Label23.TabIndex = 160
        Me.Label23.Text = "Matriculation"
        '
        'txtMSubject
        '
        Me.txtMSubject.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMSubject.Location = New System.Drawing.Point(485, 265)
        Me.txtMSubject.Name = "txtMSubject"
        Me.txtMSubject.Size = New System.Drawing.Size(118, 20)
        Me.txtMSubject.TabIndex = 159
        '
        'txtMAttempts
        '
        Me.txtMAttempts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMAttempts.Location = New System.Drawing.Point(429, 265)
        Me.txtMAttempts.Name = "txtMAttempts"
        Me.txtMAttempts.Size = New System.Drawing.Size(53, 20)
        Me.txtMAttempts.TabIndex = 158
        '
        'txtMMarks
        '
        Me.txtMMarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMMarks.Location = New System.Drawing.Point(340, 265)
        Me.txtMMarks.Name = "txtMMarks"
        Me.txtMMarks.Size = New System.Drawing.Size(79, 20)
        Me.txtMMarks.TabIndex = 157
        '
        'txtMPYear
        '
        Me.txtMPYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMPYear.Location = New System.Drawing.Point(260, 265)
        Me.txtMPYear.Name = "txtMPYear"
        Me.txtMPYear.Size = New System.Drawing.Size(74, 20)
        Me.txtMPYear.TabIndex = 156
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(426, 247)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(66, 18)
        Me.Label22.TabIndex = 155
        Me.Label22.Text = "attempts*"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(345, 247)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(58, 18)
        Me.Label21.TabIndex = 154
        Me.Label21.Text = "% marks"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(269, 247)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(52, 18)
        Me.Label16.TabIndex = 153
        Me.Label16.Text = "Passing"
        '
        'cboBranchD
        '
        Me.cboBranchD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBranchD.FormattingEnabled = True
        Me.cboBranchD.Location = New System.Drawing.Point(479, 204)
        Me.cboBranchD.Name = "cboBranchD"
        Me.cboBranchD.Size = New System.Drawing.Size(109, 21)
        Me.cboBranchD.TabIndex = 152
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(453, 207)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(21, 18)
        Me.Label35.TabIndex = 151
        Me.Label35.Text = "d)"
        '
        'cboBranchC
        '
        Me.cboBranchC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBranchC.FormattingEnabled = True
        Me.cboBranchC.Location = New System.Drawing.Point(337, 204)
        Me.cboBranchC.Name = "cboBranchC"
        Me.cboBranchC.Size = New System.Drawing.Size(109, 21)
        Me.cboBranchC.TabIndex = 150
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(311, 207)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(20, 18)
        Me.Label34.TabIndex = 149
        Me.Label34.Text = "c)"
        '
        'cboBranchB
        '
        Me.cboBranchB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBranchB.FormattingEnabled = True
        Me.cboBranchB.Location = New System.Drawing.Point(190, 204)
        Me.cboBranchB.Name = "cboBranchB"
        Me.cboBranchB.Size = New System.Drawing.Size(109, 21)
        Me.cboBranchB.TabIndex = 148
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(171, 207)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(21, 18)
        Me.Label33.TabIndex = 147
        Me.Label33.Text = "b)"
        '
        'cboBranchA
        '
        Me.cboBranchA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBranchA.FormattingEnabled = True
        Me.cboBranchA.Location = New System.Drawing.Point(56, 205)
        Me.cboBranchA.Name = "cboBranchA"
        Me.cboBranchA.Size = New System.Drawing.Size(109, 21)
        Me.cboBranchA.TabIndex = 146
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(35, 208)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(20, 18)
        Me.Label32.TabIndex = 145
        Me.Label32.Text = "a)"
        '
        'cboCategory
        '
        Me.cboCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.Items.AddRange(New Object() {"Male", "Female"})
        Me.cboCategory.Location = New System.Drawing.Point(97, 180)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(94, 21)
        Me.cboCategory.TabIndex = 144
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(32, 181)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(62, 18)
        Me.Label31.TabIndex = 143
        Me.Label31.Text = "Category"
        '
        'txtAIRank
        '
        Me.txtAIRank.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAIRank.Location = New System.Drawing.Point(490, 159)
        Me.txtAIRank.Name = "txtAIRank"
        Me.txtAIRank.Size = New System.Drawing.Size(99, 20)
        Me.txtAIRank.TabIndex = 142
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(452, 160)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(37, 18)
        Me.Label30.TabIndex = 141
        Me.Label30.Text = "Rank"
        '
        'txtAIFormNo
        '
        Me.txtAIFormNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAIFormNo.Location = New System.Drawing.Point(348, 159)
        Me.txtAIFormNo.Name = "txtAIFormNo"
        Me.txtAIFormNo.Size = New System.Drawing.Size(99, 20)
        Me.txtAIFormNo.TabIndex = 140
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(281, 159)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(59, 18)
        Me.Label29.TabIndex = 139
        Me.Label29.Text = "Form No"
        '
        'txtAIRollNo
        '
        Me.txtAIRollNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAIRollNo.Location = New System.Drawing.Point(178, 159)
        Me.txtAIRollNo.Name = "txtAIRollNo"
        Me.txtAIRollNo.Size = New System.Drawing.Size(99, 20)
        Me.txtAIRollNo.TabIndex = 138
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(32, 160)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(144, 18)
        Me.Label28.TabIndex = 137
        Me.Label28.Text = "AIEEE/JCECE Roll No"
        '
        'txtNationality
        '
        Me.txtNationality.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNationality.Location = New System.Drawing.Point(319, 136)
        Me.txtNationality.Name = "txtNationality"
        Me.txtNationality.Size = New System.Drawing.Size(100, 20)
        Me.txtNationality.TabIndex = 136
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(238, 138)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(75, 18)
        Me.Label27.TabIndex = 135
        Me.Label27.Text = "Nationality"
        '
        'txtState
        '
        Me.txtState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState.Location = New System.Drawing.Point(92, 137)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(138, 20)
        Me.txtState.TabIndex = 134
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(31, 138)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(41, 18)
        Me.Label26.TabIndex = 133
        Me.Label26.Text = "State"
        '
        'txtReligion
        '
        Me.txtReligion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReligion.Location = New System.Drawing.Point(451, 114)
        Me.txtReligion.Name = "txtReligion"
        Me.txtReligion.Size = New System.Drawing.Size(138, 20)
        Me.txtReligion.TabIndex = 132
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(388, 115)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(56, 18)
        Me.Label25.TabIndex = 131
        Me.Label25.Text = "Religion"
        '
        'dtpAgeOn
        '
        Me.dtpAgeOn.CustomFormat = "dd-MMM-yy"
        Me.dtpAgeOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpAgeOn.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAgeOn.Location = New System.Drawing.Point(276, 113)
        Me.dtpAgeOn.Name = "dtpAgeOn"
        Me.dtpAgeOn.Size = New System.Drawing.Size(104, 20)
        Me.dtpAgeOn.TabIndex = 130
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(222, 115)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 18)
        Me.Label8.TabIndex = 129
        Me.Label8.Text = "Age on"
        '
        'txtMBoard
        '
        Me.txtMBoard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMBoard.Location = New System.Drawing.Point(137, 265)
        Me.txtMBoard.Name = "txtMBoard"
        Me.txtMBoard.Size = New System.Drawing.Size(118, 20)
        Me.txtMBoard.TabIndex = 128
        '
        'cboSex
        '
        Me.cboSex.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSex.FormattingEnabled = True
        Me.cboSex.Items.AddRange(New Object() {"Male", "Female"})
        Me.cboSex.Location = New System.Drawing.Point(494, 136)
        Me.cboSex.Name = "cboSex"
        Me.cboSex.Size = New System.Drawing.Size(94, 21)
        Me.cboSex.TabIndex = 116
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(504, 234)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(80, 18)
        Me.Label18.TabIndex = 63
        Me.Label18.Text = "Subjects **"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(430, 227)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(46, 18)
        Me.Label19.TabIndex = 62
        Me.Label19.Text = "No. of"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(345, 227)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(70, 18)
        Me.Label20.TabIndex = 61
        Me.Label20.Text = "Aggregate"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(269, 227)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(55, 18)
        Me.Label17.TabIndex = 60
        Me.Label17.Text = "Year of"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(134, 235)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(121, 18)
        Me.Label15.TabIndex = 58
        Me.Label15.Text = "Board / University"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(35, 235)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(81, 18)
        Me.Label14.TabIndex = 57
        Me.Label14.Text = "Examination"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(332, 180)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(152, 19)
        Me.Label13.TabIndex = 56
        Me.Label13.Text = "Preferences of branch"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(442, 137)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 18)
        Me.Label12.TabIndex = 55
        Me.Label12.Text = "Sex"
        '
        'dtpDOB
        '
        Me.dtpDOB.CustomFormat = "MM/dd/yyyy"
        Me.dtpDOB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDOB.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDOB.Location = New System.Drawing.Point(92, 114)
        Me.dtpDOB.Name = "dtpDOB"
        Me.dtpDOB.Size = New System.Drawing.Size(124, 20)
        Me.dtpDOB.TabIndex = 54
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(31, 116)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 18)
        Me.Label11.TabIndex = 53
        Me.Label11.Text = "D.O.B"
        '
        'dtpDated
        '
        Me.dtpDated.CustomFormat = "dd-MMM-yy"
        Me.dtpDated.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDated.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDated.Location = New System.Drawing.Point(388, 4)
        Me.dtpDated.Name = "dtpDated"
        Me.dtpDated.Size = New System.Drawing.Size(122, 20)
        Me.dtpDated.TabIndex = 52
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(31, 95)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 18)
        Me.Label10.TabIndex = 51
        Me.Label10.Text = "Mother"
        '
        'txtMother
        '
        Me.txtMother.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMother.Location = New System.Drawing.Point(92, 92)
        Me.txtMother.Name = "txtMother"
        Me.txtMother.Size = New System.Drawing.Size(496, 20)
        Me.txtMother.TabIndex = 50
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(31, 73)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 18)
        Me.Label9.TabIndex = 49
        Me.Label9.Text = "Father"
        '
        'txtFather
        '
        Me.txtFather.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFather.Location = New System.Drawing.Point(92, 71)
        Me.txtFather.Name = "txtFather"
        Me.txtFather.Size = New System.Drawing.Size(496, 20)
        Me.txtFather.TabIndex = 48
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(341, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 18)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "Dated"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(31, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 18)
        Me.Label4.TabIndex = 42
        Me.Label4.Text = "Regn No"
        '
        'txtRegnNo
        '
        Me.txtRegnNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRegnNo.Location = New System.Drawing.Point(92, 27)
        Me.txtRegnNo.Name = "txtRegnNo"
        Me.txtRegnNo.Size = New System.Drawing.Size(179, 20)
        Me.txtRegnNo.TabIndex = 41
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(280, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 18)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "Roll No"
        '
        'txtRollNo
        '
        Me.txtRollNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRollNo.Location = New System.Drawing.Point(333, 27)
        Me.txtRollNo.Name = "txtRollNo"
        Me.txtRollNo.Size = New System.Drawing.Size(127, 20)
        Me.txtRollNo.TabIndex = 39
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 18)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "Admission No"
        '
        'txtId
        '
        Me.txtId.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtId.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtId.Location = New System.Drawing.Point(99, 4)
        Me.txtId.Name = "txtId"
        Me.txtId.ReadOnly = True
        Me.txtId.Size = New System.Drawing.Size(79, 20)
        Me.txtId.TabIndex = 37
        '
        'txtSlNo
        '
        Me.txtSlNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSlNo.Location = New System.Drawing.Point(227, 4)
        Me.txtSlNo.Name = "txtSlNo"
        Me.txtSlNo.Size = New System.Drawing.Size(108, 20)
        Me.txtSlNo.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(430, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 18)
        Me.Label7.TabIndex = 45
        Me.Label7.Text = "Name"
        Me.Label7.Visible = False
        '
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(477, 15)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(287, 20)
        Me.txtName.TabIndex = 43
        Me.txtName.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(209, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(212, 25)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "Student Enrollment"
        '
        'cmdGrid
        '
        Me.cmdGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGrid.Location = New System.Drawing.Point(245, 11)
        Me.cmdGrid.Name = "cmdGrid"
        Me.cmdGrid.Size = New System.Drawing.Size(46, 23)
        Me.cmdGrid.TabIndex = 92
        Me.cmdGrid.Text = "&Grid"
        Me.cmdGrid.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.Location = New System.Drawing.Point(122, 11)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(58, 23)
        Me.cmdDelete.TabIndex = 91
        Me.cmdDelete.Text = "&Delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdSubmit
        '
        Me.cmdSubmit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSubmit.Location = New System.Drawing.Point(185, 11)
        Me.cmdSubmit.Name = "cmdSubmit"
        Me.cmdSubmit.Size = New System.Drawing.Size(54, 23)
        Me.cmdSubmit.TabIndex = 4
        Me.cmdSubmit.Text = "&Submit"
        Me.cmdSubmit.UseVisualStyleBackColor = True
        '
        'cmdUpdate
        '
        Me.cmdUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdate.Location = New System.Drawing.Point(57, 11)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(59, 23)
        Me.cmdUpdate.TabIndex = 89
        Me.cmdUpdate.Text = "&Update"
        Me.cmdUpdate.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNew.Location = New System.Drawing.Point(2, 11)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(50, 23)
        Me.cmdNew.TabIndex = 1
        Me.cmdNew.Text = "&New"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdOut2)
        Me.GroupBox1.Controls.Add(Me.cmdExit)
        Me.GroupBox1.Controls.Add(Me.cmdGrid)
        Me.GroupBox1.Controls.Add(Me.cmdNew)
        Me.GroupBox1.Controls.Add(Me.cmdUpdate)
        Me.GroupBox1.Controls.Add(Me.cmdDelete)
        Me.GroupBox1.Controls.Add(Me.cmdSubmit)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(359, 462)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(395, 42)
        Me.GroupBox1.TabIndex = 93
        Me.GroupBox1.TabStop = False
        '
        'cmdOut2
        '
        Me.cmdOut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOut2.Location = New System.Drawing.Point(297, 11)
        Me.cmdOut2.Name = "cmdOut2"
        Me.cmdOut2.Size = New System.Drawing.Size(42, 23)
        Me.cmdOut2.TabIndex = 531
        Me.cmdOut2.Text = "&Out"
        Me.cmdOut2.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(345, 11)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(36, 23)
        Me.cmdExit.TabIndex = 5
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'gridView
        '
        Me.gridView.BackColor = System.Drawing.SystemColors.Control
        Me.gridView.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gridView.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridView.CaptionVisible = False
        Me.gridView.DataMember = ""
        Me.gridView.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.gridView.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridView.Location = New System.Drawing.Point(196, 37)
        Me.gridView.Name = "gridView"
        Me.gridView.PreferredRowHeight = 30
        Me.gridView.ReadOnly = True
        Me.gridView.RowHeadersVisible = False
        Me.gridView.RowHeaderWidth = 15
        Me.gridView.Size = New System.Drawing.Size(717, 459)
        Me.gridView.TabIndex = 522
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GroupBox2.Controls.Add(Me.cmdPrint)
        Me.GroupBox2.Controls.Add(Me.cmdClose)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox2.Location = New System.Drawing.Point(462, 486)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(153, 42)
        Me.GroupBox2.TabIndex = 524
        Me.GroupBox2.TabStop = False
        '
        'cmdPrint
        '
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(3, 12)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(70, 23)
        Me.cmdPrint.TabIndex = 524
        Me.cmdPrint.Text = "&Print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdClose
        '
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Location = New System.Drawing.Point(79, 12)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(65, 23)
        Me.cmdClose.TabIndex = 161
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'lblMsg
        '
        Me.lblMsg.AutoSize = True
        Me.lblMsg.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.Location = New System.Drawing.Point(438, 511)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(48, 18)
        Me.lblMsg.TabIndex = 525
        Me.lblMsg.Text = "lblMsg"
        '
        'cboUpdate
        '
        Me.cboUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboUpdate.FormattingEnabled = True
        Me.cboUpdate.Location = New System.Drawing.Point(779, 15)
        Me.cboUpdate.Name = "cboUpdate"
        Me.cboUpdate.Size = New System.Drawing.Size(104, 21)
        Me.cboUpdate.TabIndex = 610
        '
        'PanelAddress
        '
        Me.PanelAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelAddress.Controls.Add(Me.Label78)
        Me.PanelAddress.Controls.Add(Me.txtHostelFacility)
        Me.PanelAddress.Controls.Add(Me.Panel2)
        Me.PanelAddress.Controls.Add(Me.txtYear5)
        Me.PanelAddress.Controls.Add(Me.Label62)
        Me.PanelAddress.Controls.Add(Me.txtYear4)
        Me.PanelAddress.Controls.Add(Me.Label63)
        Me.PanelAddress.Controls.Add(Me.txtYear3)
        Me.PanelAddress.Controls.Add(Me.Label64)
        Me.PanelAddress.Controls.Add(Me.txtYear2)
        Me.PanelAddress.Controls.Add(Me.Label65)
        Me.PanelAddress.Controls.Add(Me.txtYear1)
        Me.PanelAddress.Controls.Add(Me.Label66)
        Me.PanelAddress.Controls.Add(Me.txtTransportFacility)
        Me.PanelAddress.Controls.Add(Me.Label67)
        Me.PanelAddress.Controls.Add(Me.txtInstituteFee)
        Me.PanelAddress.Controls.Add(Me.Label68)
        Me.PanelAddress.Controls.Add(Me.txtHome)
        Me.PanelAddress.Controls.Add(Me.Label69)
        Me.PanelAddress.Controls.Add(Me.txtBackward)
        Me.PanelAddress.Controls.Add(Me.Label70)
        Me.PanelAddress.Controls.Add(Me.txtHandicapped)
        Me.PanelAddress.Controls.Add(Me.Label71)
        Me.PanelAddress.Controls.Add(Me.txtReserve)
        Me.PanelAddress.Controls.Add(Me.Label72)
        Me.PanelAddress.Controls.Add(Me.txtCaste)
        Me.PanelAddress.Controls.Add(Me.Label73)
        Me.PanelAddress.Controls.Add(Me.txtAdmittedTo)
        Me.PanelAddress.Controls.Add(Me.Label74)
        Me.PanelAddress.Controls.Add(Me.txtLevel)
        Me.PanelAddress.Controls.Add(Me.Label75)
        Me.PanelAddress.Controls.Add(Me.txtCourse)
        Me.PanelAddress.Controls.Add(Me.Label76)
        Me.PanelAddress.Controls.Add(Me.txtProgramme)
        Me.PanelAddress.Controls.Add(Me.Label77)
        Me.PanelAddress.Controls.Add(Me.Label43)
        Me.PanelAddress.Controls.Add(Me.txtLMobile)
        Me.PanelAddress.Controls.Add(Me.txtLTelephone)
        Me.PanelAddress.Controls.Add(Me.Label44)
        Me.PanelAddress.Controls.Add(Me.txtLPin)
        Me.PanelAddress.Controls.Add(Me.Label45)
        Me.PanelAddress.Controls.Add(Me.txtLCity)
        Me.PanelAddress.Controls.Add(Me.Label46)
        Me.PanelAddress.Controls.Add(Me.Label47)
        Me.PanelAddress.Controls.Add(Me.txtLAddress)
        Me.PanelAddress.Controls.Add(Me.Label48)
        Me.PanelAddress.Controls.Add(Me.txtPMobile)
        Me.PanelAddress.Controls.Add(Me.txtPTelephone)
        Me.PanelAddress.Controls.Add(Me.Label49)
        Me.PanelAddress.Controls.Add(Me.txtPPin)
        Me.PanelAddress.Controls.Add(Me.Label50)
        Me.PanelAddress.Controls.Add(Me.txtPCity)
        Me.PanelAddress.Controls.Add(Me.Label51)
        Me.PanelAddress.Controls.Add(Me.Label52)
        Me.PanelAddress.Controls.Add(Me.txtPAddress)
        Me.PanelAddress.Controls.Add(Me.Label53)
        Me.PanelAddress.Controls.Add(Me.txtCMobile)
        Me.PanelAddress.Controls.Add(Me.txtCTelephone)
        Me.PanelAddress.Controls.Add(Me.Label54)
        Me.PanelAddress.Controls.Add(Me.txtCPin)
        Me.PanelAddress.Controls.Add(Me.Label55)
        Me.PanelAddress.Controls.Add(Me.txtCCity)
        Me.PanelAddress.Controls.Add(Me.Label56)
        Me.PanelAddress.Controls.Add(Me.Label57)
        Me.PanelAddress.Controls.Add(Me.txtCAddress)
        Me.PanelAddress.Location = New System.Drawing.Point(204, 41)
        Me.PanelAddress.Name = "PanelAddress"
        Me.PanelAddress.Size = New System.Drawing.Size(685, 455)
        Me.PanelAddress.TabIndex = 611
        Me.PanelAddress.Visible = False
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(238, 339)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(97, 18)
        Me.Label78.TabIndex = 204
        Me.Label78.Text = "Hostel Facility"
        '
        'txtHostelFacility
        '
        Me.txtHostelFacility.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHostelFacility.Location = New System.Drawing.Point(347, 339)
        Me.txtHostelFacility.MaxLength = 1
        Me.txtHostelFacility.Name = "txtHostelFacility"
        Me.txtHostelFacility.Size = New System.Drawing.Size(46, 20)
        Me.txtHostelFacility.TabIndex = 203
        Me.txtHostelFacility.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(-1, 244)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(685, 1)
        Me.Panel2.TabIndex = 202
        '
        'txtYear5
        '
        Me.txtYear5.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtYear5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYear5.Location = New System.Drawing.Point(605, 365)
        Me.txtYear5.Name = "txtYear5"
        Me.txtYear5.ReadOnly = True
        Me.txtYear5.Size = New System.Drawing.Size(67, 20)
        Me.txtYear5.TabIndex = 201
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(573, 365)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(16, 18)
        Me.Label62.TabIndex = 200
        Me.Label62.Text = "V"
        '
        'txtYear4
        '
        Me.txtYear4.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtYear4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYear4.Location = New System.Drawing.Point(495, 365)
        Me.txtYear4.Name = "txtYear4"
        Me.txtYear4.ReadOnly = True
        Me.txtYear4.Size = New System.Drawing.Size(64, 20)
        Me.txtYear4.TabIndex = 199
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(461, 365)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(23, 18)
        Me.Label63.TabIndex = 198
        Me.Label63.Text = "IV"
        '
        'txtYear3
        '
        Me.txtYear3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtYear3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYear3.Location = New System.Drawing.Point(379, 365)
        Me.txtYear3.Name = "txtYear3"
        Me.txtYear3.ReadOnly = True
        Me.txtYear3.Size = New System.Drawing.Size(64, 20)
        Me.txtYear3.TabIndex = 197
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(337, 365)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(29, 18)
        Me.Label64.TabIndex = 196
        Me.Label64.Text = "III"
        '
        'txtYear2
        '
        Me.txtYear2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtYear2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYear2.Location = New System.Drawing.Point(257, 363)
        Me.txtYear2.Name = "txtYear2"
        Me.txtYear2.ReadOnly = True
        Me.txtYear2.Size = New System.Drawing.Size(62, 20)
        Me.txtYear2.TabIndex = 195
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(216, 363)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(22, 18)
        Me.Label65.TabIndex = 194
        Me.Label65.Text = "II"
        '
        'txtYear1
        '
        Me.txtYear1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtYear1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYear1.Location = New System.Drawing.Point(135, 361)
        Me.txtYear1.Name = "txtYear1"
        Me.txtYear1.ReadOnly = True
        Me.txtYear1.Size = New System.Drawing.Size(67, 20)
        Me.txtYear1.TabIndex = 193
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(10, 361)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(104, 18)
        Me.Label66.TabIndex = 192
        Me.Label66.Text = "Marks % Year I"
        '
        'txtTransportFacility
        '
        Me.txtTransportFacility.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransportFacility.Location = New System.Drawing.Point(595, 337)
        Me.txtTransportFacility.Name = "txtTransportFacility"
        Me.txtTransportFacility.Size = New System.Drawing.Size(77, 20)
        Me.txtTransportFacility.TabIndex = 191
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(465, 338)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(118, 18)
        Me.Label67.TabIndex = 190
        Me.Label67.Text = "Transport Facility"
        '
        'txtInstituteFee
        '
        Me.txtInstituteFee.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInstituteFee.Location = New System.Drawing.Point(135, 336)
        Me.txtInstituteFee.Name = "txtInstituteFee"
        Me.txtInstituteFee.Size = New System.Drawing.Size(97, 20)
        Me.txtInstituteFee.TabIndex = 189
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(10, 337)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(117, 18)
        Me.Label68.TabIndex = 188
        Me.Label68.Text = "Institute Fee Paid"
        '
        'txtHome
        '
        Me.txtHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHome.Location = New System.Drawing.Point(509, 313)
        Me.txtHome.Name = "txtHome"
        Me.txtHome.Size = New System.Drawing.Size(163, 20)
        Me.txtHome.TabIndex = 187
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(464, 314)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(41, 18)
        Me.Label69.TabIndex = 186
        Me.Label69.Text = "Home"
        '
        'txtBackward
        '
        Me.txtBackward.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBackward.Location = New System.Drawing.Point(347, 312)
        Me.txtBackward.MaxLength = 1
        Me.txtBackward.Name = "txtBackward"
        Me.txtBackward.Size = New System.Drawing.Size(46, 20)
        Me.txtBackward.TabIndex = 185
        Me.txtBackward.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(238, 313)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(101, 18)
        Me.Label70.TabIndex = 184
        Me.Label70.Text = "Econ Backward"
        '
        'txtHandicapped
        '
        Me.txtHandicapped.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHandicapped.Location = New System.Drawing.Point(186, 311)
        Me.txtHandicapped.MaxLength = 1
        Me.txtHandicapped.Name = "txtHandicapped"
        Me.txtHandicapped.Size = New System.Drawing.Size(46, 20)
        Me.txtHandicapped.TabIndex = 183
        Me.txtHandicapped.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(10, 312)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(168, 18)
        Me.Label71.TabIndex = 182
        Me.Label71.Text = "Is Physically Handicapped"
        '
        'txtReserve
        '
        Me.txtReserve.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReserve.Location = New System.Drawing.Point(629, 287)
        Me.txtReserve.MaxLength = 1
        Me.txtReserve.Name = "txtReserve"
        Me.txtReserve.Size = New System.Drawing.Size(43, 20)
        Me.txtReserve.TabIndex = 181
        Me.txtReserve.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(464, 288)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(113, 18)
        Me.Label72.TabIndex = 180
        Me.Label72.Text = "Reserve Category"
        '
        'txtCaste
        '
        Me.txtCaste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCaste.Location = New System.Drawing.Point(301, 286)
        Me.txtCaste.Name = "txtCaste"
        Me.txtCaste.Size = New System.Drawing.Size(157, 20)
        Me.txtCaste.TabIndex = 179
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(238, 287)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(41, 18)
        Me.Label73.TabIndex = 178
        Me.Label73.Text = "Caste"
        '
        'txtAdmittedTo
        '
        Me.txtAdmittedTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdmittedTo.Location = New System.Drawing.Point(94, 285)
        Me.txtAdmittedTo.Name = "txtAdmittedTo"
        Me.txtAdmittedTo.Size = New System.Drawing.Size(138, 20)
        Me.txtAdmittedTo.TabIndex = 177
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(10, 286)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(79, 18)
        Me.Label74.TabIndex = 176
        Me.Label74.Text = "Admitted to"
        '
        'txtLevel
        '
        Me.txtLevel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLevel.Location = New System.Drawing.Point(509, 262)
        Me.txtLevel.Name = "txtLevel"
        Me.txtLevel.Size = New System.Drawing.Size(163, 20)
        Me.txtLevel.TabIndex = 175
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(464, 263)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(39, 18)
        Me.Label75.TabIndex = 174
        Me.Label75.Text = "Level"
        '
        'txtCourse
        '
        Me.txtCourse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourse.Location = New System.Drawing.Point(301, 261)
        Me.txtCourse.Name = "txtCourse"
        Me.txtCourse.Size = New System.Drawing.Size(157, 20)
        Me.txtCourse.TabIndex = 173
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(238, 262)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(49, 18)
        Me.Label76.TabIndex = 172
        Me.Label76.Text = "Course"
        '
        'txtProgramme
        '
        Me.txtProgramme.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProgramme.Location = New System.Drawing.Point(94, 260)
        Me.txtProgramme.Name = "txtProgramme"
        Me.txtProgramme.Size = New System.Drawing.Size(138, 20)
        Me.txtProgramme.TabIndex = 171
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(10, 261)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(73, 18)
        Me.Label77.TabIndex = 170
        Me.Label77.Text = "Programme"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(441, 214)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(70, 18)
        Me.Label43.TabIndex = 165
        Me.Label43.Text = "Mobile No"
        '
        'txtLMobile
        '
        Me.txtLMobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLMobile.Location = New System.Drawing.Point(520, 212)
        Me.txtLMobile.Name = "txtLMobile"
        Me.txtLMobile.Size = New System.Drawing.Size(138, 20)
        Me.txtLMobile.TabIndex = 164
        '
        'txtLTelephone
        '
        Me.txtLTelephone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLTelephone.Location = New System.Drawing.Point(291, 211)
        Me.txtLTelephone.Name = "txtLTelephone"
        Me.txtLTelephone.Size = New System.Drawing.Size(138, 20)
        Me.txtLTelephone.TabIndex = 163
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(187, 212)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(91, 18)
        Me.Label44.TabIndex = 162
        Me.Label44.Text = "Telephone No"
        '
        'txtLPin
        '
        Me.txtLPin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLPin.Location = New System.Drawing.Point(52, 210)
        Me.txtLPin.Name = "txtLPin"
        Me.txtLPin.Size = New System.Drawing.Size(127, 20)
        Me.txtLPin.TabIndex = 161
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(13, 211)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(32, 18)
        Me.Label45.TabIndex = 160
        Me.Label45.Text = "PIN"
        '
        'txtLCity
        '
        Me.txtLCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLCity.Location = New System.Drawing.Point(520, 189)
        Me.txtLCity.Name = "txtLCity"
        Me.txtLCity.Size = New System.Drawing.Size(138, 20)
        Me.txtLCity.TabIndex = 159
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(459, 190)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(32, 18)
        Me.Label46.TabIndex = 158
        Me.Label46.Text = "City"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(12, 165)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(159, 19)
        Me.Label47.TabIndex = 157
        Me.Label47.Text = "Local Guardian Address"
        '
        'txtLAddress
        '
        Me.txtLAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLAddress.Location = New System.Drawing.Point(11, 188)
        Me.txtLAddress.Name = "txtLAddress"
        Me.txtLAddress.Size = New System.Drawing.Size(442, 20)
        Me.txtLAddress.TabIndex = 156
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(441, 135)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(70, 18)
        Me.Label48.TabIndex = 155
        Me.Label48.Text = "Mobile No"
        '
        'txtPMobile
        '
        Me.txtPMobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPMobile.Location = New System.Drawing.Point(520, 133)
        Me.txtPMobile.Name = "txtPMobile"
        Me.txtPMobile.Size = New System.Drawing.Size(138, 20)
        Me.txtPMobile.TabIndex = 154
        '
        'txtPTelephone
        '
        Me.txtPTelephone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPTelephone.Location = New System.Drawing.Point(291, 132)
        Me.txtPTelephone.Name = "txtPTelephone"
        Me.txtPTelephone.Size = New System.Drawing.Size(138, 20)
        Me.txtPTelephone.TabIndex = 153
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(187, 133)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(91, 18)
        Me.Label49.TabIndex = 152
        Me.Label49.Text = "Telephone No"
        '
        'txtPPin
        '
        Me.txtPPin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPPin.Location = New System.Drawing.Point(52, 131)
        Me.txtPPin.Name = "txtPPin"
        Me.txtPPin.Size = New System.Drawing.Size(127, 20)
        Me.txtPPin.TabIndex = 151
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(13, 132)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(32, 18)
        Me.Label50.TabIndex = 150
        Me.Label50.Text = "PIN"
        '
        'txtPCity
        '
        Me.txtPCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPCity.Location = New System.Drawing.Point(520, 110)
        Me.txtPCity.Name = "txtPCity"
        Me.txtPCity.Size = New System.Drawing.Size(138, 20)
        Me.txtPCity.TabIndex = 149
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(459, 111)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(32, 18)
        Me.Label51.TabIndex = 148
        Me.Label51.Text = "City"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(12, 86)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(130, 19)
        Me.Label52.TabIndex = 147
        Me.Label52.Text = "Permanent Address"
        '
        'txtPAddress
        '
        Me.txtPAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPAddress.Location = New System.Drawing.Point(11, 109)
        Me.txtPAddress.Name = "txtPAddress"
        Me.txtPAddress.Size = New System.Drawing.Size(442, 20)
        Me.txtPAddress.TabIndex = 146
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(441, 56)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(70, 18)
        Me.Label53.TabIndex = 145
        Me.Label53.Text = "Mobile No"
        '
        'txtCMobile
        '
        Me.txtCMobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMobile.Location = New System.Drawing.Point(520, 54)
        Me.txtCMobile.Name = "txtCMobile"
        Me.txtCMobile.Size = New System.Drawing.Size(138, 20)
        Me.txtCMobile.TabIndex = 144
        '
        'txtCTelephone
        '
        Me.txtCTelephone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCTelephone.Location = New System.Drawing.Point(291, 53)
        Me.txtCTelephone.Name = "txtCTelephone"
        Me.txtCTelephone.Size = New System.Drawing.Size(138, 20)
        Me.txtCTelephone.TabIndex = 143
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(187, 54)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(91, 18)
        Me.Label54.TabIndex = 142
        Me.Label54.Text = "Telephone No"
        '
        'txtCPin
        '
        Me.txtCPin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCPin.Location = New System.Drawing.Point(52, 52)
        Me.txtCPin.Name = "txtCPin"
        Me.txtCPin.Size = New System.Drawing.Size(127, 20)
        Me.txtCPin.TabIndex = 141
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(13, 53)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(32, 18)
        Me.Label55.TabIndex = 140
        Me.Label55.Text = "PIN"
        '
        'txtCCity
        '
        Me.txtCCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCCity.Location = New System.Drawing.Point(520, 31)
        Me.txtCCity.Name = "txtCCity"
        Me.txtCCity.Size = New System.Drawing.Size(138, 20)
        Me.txtCCity.TabIndex = 139
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(459, 32)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(32, 18)
        Me.Label56.TabIndex = 138
        Me.Label56.Text = "City"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(12, 7)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(163, 19)
        Me.Label57.TabIndex = 137
        Me.Label57.Text = "Correspondence Address"
        '
        'txtCAddress
        '
        Me.txtCAddress.Font = New System.Drawing.Font("Kruti Dev 011", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCAddress.Location = New System.Drawing.Point(11, 30)
        Me.txtCAddress.Name = "txtCAddress"
        Me.txtCAddress.Size = New System.Drawing.Size(442, 19)
        Me.txtCAddress.TabIndex = 48
        '
        'cmdPhotoUpdate
        '
        Me.cmdPhotoUpdate.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdPhotoUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPhotoUpdate.Location = New System.Drawing.Point(895, 371)
        Me.cmdPhotoUpdate.Name = "cmdPhotoUpdate"
        Me.cmdPhotoUpdate.Size = New System.Drawing.Size(67, 23)
        Me.cmdPhotoUpdate.TabIndex = 637
        Me.cmdPhotoUpdate.Text = "Update"
        Me.cmdPhotoUpdate.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'cmdBrowse
        '
        Me.cmdBrowse.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdBrowse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowse.Location = New System.Drawing.Point(895, 345)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.Size = New System.Drawing.Size(67, 23)
        Me.cmdBrowse.TabIndex = 636
        Me.cmdBrowse.Text = "Browse"
        Me.cmdBrowse.UseVisualStyleBackColor = True
        '
        'lblPhoto
        '
        Me.lblPhoto.AutoSize = True
        Me.lblPhoto.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhoto.Location = New System.Drawing.Point(895, 403)
        Me.lblPhoto.Name = "lblPhoto"
        Me.lblPhoto.Size = New System.Drawing.Size(41, 18)
        Me.lblPhoto.TabIndex = 638
        Me.lblPhoto.Text = "Photo"
        '
        'frmAdmission
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1364, 742)
        Me.Controls.Add(Me.gridView)
        Me.Controls.Add(Me.cmdPhotoUpdate)
        Me.Controls.Add(Me.cmdBrowse)
        Me.Controls.Add(Me.lblPhoto)
        Me.Controls.Add(Me.PanelAddress)
        Me.Controls.Add(Me.cboUpdate)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtName)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAdmission"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Student Enrollment"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.PanelAddress.ResumeLayout(False)
        Me.PanelAddress.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
