Namespace PATH
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDIForm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.PanelYear = New System.Windows.Forms.Panel
        Me.dtpFYear1 = New System.Windows.Forms.DateTimePicker
        Me.dtpFYear2 = New System.Windows.Forms.DateTimePicker
        Me.dtpToday = New System.Windows.Forms.DateTimePicker
        Me.chkFastTrack = New System.Windows.Forms.CheckBox
        Me.mnuHotel = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSales = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLibrary = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStudent = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRoomMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRoomStatus = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRoomBooking = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGuestMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFoodMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRetailSale = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRegister = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDayBook = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDayWiseSales = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuVATMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBookSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBookIssueUserWise = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCirculationReport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMaxUse = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStudentEnrollment = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInsertImage = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuImageTable = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.PanelYear.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHotel, Me.mnuSales, Me.mnuLibrary, Me.mnuStudent, Me.mnuExit})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(800, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'mnuHotel
        '
        Me.mnuHotel.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRoomMaster, Me.mnuRoomStatus, Me.mnuRoomBooking, Me.mnuGuestMaster, Me.mnuFoodMaster})
        Me.mnuHotel.Name = "mnuHotel"
        Me.mnuHotel.Text = "&Hotel"
        '
        'mnuRoomMaster
        '
        Me.mnuRoomMaster.Name = "mnuRoomMaster"
        Me.mnuRoomMaster.Text = "Room Master"
        '
        'mnuRoomStatus
        '
        Me.mnuRoomStatus.Name = "mnuRoomStatus"
        Me.mnuRoomStatus.Text = "Room Status"
        '
        'mnuRoomBooking
        '
        Me.mnuRoomBooking.Name = "mnuRoomBooking"
        Me.mnuRoomBooking.Text = "Room Booking"
        '
        'mnuGuestMaster
        '
        Me.mnuGuestMaster.Name = "mnuGuestMaster"
        Me.mnuGuestMaster.Text = "Guest Master"
        '
        'mnuFoodMaster
        '
        Me.mnuFoodMaster.Name = "mnuFoodMaster"
        Me.mnuFoodMaster.Text = "Food Master"
        '
        'mnuSales
        '
        Me.mnuSales.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRetailSale, Me.mnuRegister, Me.mnuDayBook, Me.mnuDayWiseSales, Me.mnuVATMaster})
        Me.mnuSales.Name = "mnuSales"
        Me.mnuSales.Text = "&Sales"
        '
        'mnuRetailSale
        '
        Me.mnuRetailSale.Name = "mnuRetailSale"
        Me.mnuRetailSale.Text = "Retail Sale"
        '
        'mnuRegister
        '
        Me.mnuRegister.Name = "mnuRegister"
        Me.mnuRegister.Text = "Register"
        '
        'mnuDayBook
        '
        Me.mnuDayBook.Name = "mnuDayBook"
        Me.mnuDayBook.Text = "Day Book"
        '
        'mnuDayWiseSales
        '
        Me.mnuDayWiseSales.Name = "mnuDayWiseSales"
        Me.mnuDayWiseSales.Text = "Day-wise Sales"
        '
        'mnuVATMaster
        '
        Me.mnuVATMaster.Name = "mnuVATMaster"
        Me.mnuVATMaster.Text = "VAT Master"
        '
        'mnuLibrary
        '
        Me.mnuLibrary.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBookSearch, Me.mnuBookIssueUserWise, Me.mnuCirculationReport, Me.mnuMaxUse})
        Me.mnuLibrary.Name = "mnuLibrary"
        Me.mnuLibrary.Text = "&Library"
        '
        'mnuBookSearch
        '
        Me.mnuBookSearch.Name = "mnuBookSearch"
        Me.mnuBookSearch.Text = "Book Search"
        '
        'mnuBookIssueUserWise
        '
        Me.mnuBookIssueUserWise.Name = "mnuBookIssueUserWise"
        Me.mnuBookIssueUserWise.Text = "User-wise Circulation"
        '
        'mnuCirculationReport
        '
        Me.mnuCirculationReport.Name = "mnuCirculationReport"
        Me.mnuCirculationReport.Text = "Circulation Report"
        '
        'mnuMaxUse
        '
        Me.mnuMaxUse.Name = "mnuMaxUse"
        Me.mnuMaxUse.Text = "Max Use"
        '
        'mnuStudent
        '
        Me.mnuStudent.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuStudentEnrollment, Me.mnuInsertImage, Me.mnuImageTable})
        Me.mnuStudent.Name = "mnuStudent"
        Me.mnuStudent.Text = "S&tudent"
        '
        'mnuStudentEnrollment
        '
        Me.mnuStudentEnrollment.Name = "mnuStudentEnrollment"
        Me.mnuStudentEnrollment.Text = "Student Enrollment"
        '
        'mnuInsertImage
        '
        Me.mnuInsertImage.Name = "mnuInsertImage"
        Me.mnuInsertImage.Text = "Insert Image"
        '
        'mnuImageTable
        '
        Me.mnuImageTable.Name = "mnuImageTable"
        Me.mnuImageTable.Text = "Image Table"
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Text = "E&xit"
        '
        'PanelYear
        '
        Me.PanelYear.Controls.Add(Me.dtpFYear1)
        Me.PanelYear.Controls.Add(Me.dtpFYear2)
        Me.PanelYear.Controls.Add(Me.dtpToday)
        Me.PanelYear.Controls.Add(Me.chkFastTrack)
        Me.PanelYear.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelYear.Location = New System.Drawing.Point(0, 24)
        Me.PanelYear.Name = "PanelYear"
        Me.PanelYear.Size = New System.Drawing.Size(800, 28)
        Me.PanelYear.TabIndex = 1
        '
        'dtpFYear1
        '
        Me.dtpFYear1.CustomFormat = "dd-MMM-yyyy"
        Me.dtpFYear1.Enabled = False
        Me.dtpFYear1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFYear1.Location = New System.Drawing.Point(4, 4)
        Me.dtpFYear1.Name = "dtpFYear1"
        Me.dtpFYear1.Size = New System.Drawing.Size(110, 20)
        Me.dtpFYear1.TabIndex = 0
        '
        'dtpFYear2
        '
        Me.dtpFYear2.CustomFormat = "dd-MMM-yyyy"
        Me.dtpFYear2.Enabled = False
        Me.dtpFYear2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFYear2.Location = New System.Drawing.Point(120, 4)
        Me.dtpFYear2.Name = "dtpFYear2"
        Me.dtpFYear2.Size = New System.Drawing.Size(110, 20)
        Me.dtpFYear2.TabIndex = 1
        '
        'dtpToday
        '
        Me.dtpToday.CustomFormat = "dd-MMM-yyyy"
        Me.dtpToday.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToday.Location = New System.Drawing.Point(250, 4)
        Me.dtpToday.Name = "dtpToday"
        Me.dtpToday.Size = New System.Drawing.Size(110, 20)
        Me.dtpToday.TabIndex = 2
        '
        'chkFastTrack
        '
        Me.chkFastTrack.AutoSize = True
        Me.chkFastTrack.Location = New System.Drawing.Point(380, 6)
        Me.chkFastTrack.Name = "chkFastTrack"
        Me.chkFastTrack.Size = New System.Drawing.Size(80, 17)
        Me.chkFastTrack.TabIndex = 3
        Me.chkFastTrack.Text = "Fast Track"
        Me.chkFastTrack.UseVisualStyleBackColor = True
        '
        'MDIForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.PanelYear)
        Me.Controls.Add(Me.MenuStrip1)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "MDIForm"
        Me.Text = "PATH"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.PanelYear.ResumeLayout(False)
        Me.PanelYear.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents PanelYear As System.Windows.Forms.Panel
    Friend WithEvents dtpFYear1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFYear2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpToday As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkFastTrack As System.Windows.Forms.CheckBox
    Friend WithEvents mnuHotel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSales As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLibrary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStudent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRoomMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRoomStatus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRoomBooking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGuestMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFoodMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRetailSale As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRegister As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDayBook As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDayWiseSales As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVATMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBookSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBookIssueUserWise As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCirculationReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMaxUse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStudentEnrollment As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInsertImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImageTable As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
