Namespace PATH
''' <summary>
''' The main MDI window: its load sets the company's financial year and settings, and one click
''' handler opens every screen as a child window.
''' </summary>
Public Class MDIForm

    Private Sub MDIForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The year code ends the company's name: "Soft1 1112" is 1 April 2011 to 31 March 2012.
        Dim firstYear As Integer = 2000 + Val(Mid(dbname, Len(dbname) - 3, 2))
        ' For "Soft1 1112" Len is 10, so Mid takes two characters from position 7, "11", and
        ' firstYear is 2011. Only that first pair is read; the last two digits are never used. If
        ' the two characters are not digits, Val gives 0 and the year becomes 2000.
        dtpFYear1.Value = New Date(firstYear, 4, 1)
        dtpFYear2.Value = New Date(firstYear + 1, 3, 31)
        dtpToday.Value = Today
        ' chkFastTrack is ticked only when FastTrack, read here from tblControl, equals the text
        ' "True".
        loadindividualControl("select * from tblControl")
        chkFastTrack.Checked = (FastTrack = "True")
    End Sub

    ''' <summary>
    ''' One handler serves every screen menu item. The sender picks a default My.Forms instance, so
    ''' clicking an item whose form is already open shows and raises that same form rather than a
    ''' second copy.
    ''' </summary>
    Private Sub OpenScreen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRoomMaster.Click, mnuRoomStatus.Click, mnuRoomBooking.Click, mnuGuestMaster.Click, mnuFoodMaster.Click, mnuRetailSale.Click, mnuRegister.Click, mnuDayBook.Click, mnuDayWiseSales.Click, mnuBookSearch.Click, mnuBookIssueUserWise.Click, mnuCirculationReport.Click, mnuMaxUse.Click, mnuStudentEnrollment.Click, mnuInsertImage.Click, mnuImageTable.Click
        Dim screen As Form
        Select Case True
            Case sender Is mnuRoomMaster : screen = My.Forms.frmRoomMaster
            Case sender Is mnuRoomStatus : screen = My.Forms.frmRoomStatus
            Case sender Is mnuRoomBooking : screen = My.Forms.frmRoomBooking1
            Case sender Is mnuGuestMaster : screen = My.Forms.frmGuestMaster
            Case sender Is mnuFoodMaster : screen = My.Forms.frmFoodMaster
            Case sender Is mnuRetailSale : screen = My.Forms.frmRetailSale
            Case sender Is mnuRegister : screen = My.Forms.frmRegister1
            Case sender Is mnuDayBook : screen = My.Forms.frmDayBook
            Case sender Is mnuDayWiseSales : screen = My.Forms.frmDayWiseSales
            Case sender Is mnuBookSearch : screen = My.Forms.frmBookSearch
            Case sender Is mnuBookIssueUserWise : screen = My.Forms.frmBookIssueUserWise
            Case sender Is mnuCirculationReport : screen = My.Forms.frmCirculationReport1
            Case sender Is mnuMaxUse : screen = My.Forms.frmMaxUse
            Case sender Is mnuStudentEnrollment : screen = My.Forms.frmStudentEnrollment
            Case sender Is mnuInsertImage : screen = My.Forms.frmInsertImage
            Case sender Is mnuImageTable : screen = My.Forms.Form1
            ' Any other sender leaves screen unset, and this exit keeps the lines below from using
            ' it.
            Case Else : Exit Sub
        End Select
        ' As an MDI child, the form stays inside this window, and tests still find it through
        ' Application.OpenForms.
        screen.MdiParent = Me
        screen.Show()
        screen.BringToFront()
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub
End Class
End Namespace
