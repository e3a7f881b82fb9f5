Imports System.IO

Namespace PATH.Tests
    ''' <summary>The library and student screens, driven through their own handlers.</summary>
    Public Class LibraryTests
        ''' <summary>
        ''' The initializer runs once per test class instance, and xUnit builds a new instance for
        ''' every test, so each test gets its own folder from NewDatabases and its changes do not
        ''' reach the other tests.
        ''' </summary>
        Private ReadOnly folder As String = NewDatabases()
        ''' <summary>
        ''' This is the company database inside that folder, which the tests seed with Exec and
        ''' check with Query outside the screens.
        ''' </summary>
        Private ReadOnly company As String = IO.Path.Combine(folder, "Soft1 1112.mdb")

        ''' <summary>
        ''' Flattens each row of the grid's DataTable into one pipe-joined string. A DBNull field
        ''' becomes an empty piece, so a row of "Godaan", 2 and DBNull reads "Godaan|2|". The grid's
        ''' DataSource must be a DataTable, or CType throws InvalidCastException.
        ''' </summary>
        Private Shared Function Rows(ByVal grid As DataGrid) As String()
            Return CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray()
        End Function

        <Fact>
        Public Sub BookSearchListsTheAvailableContinuingBooksOfAnAuthor()
            OnUi(Sub()
                     Dim screen As New frmBookSearch
                     screen.Show()
                     screen.rdoAuthor.Checked = True
                     screen.cboSelect.Text = "r. k. narayan"
                     Click(screen, "cmdSure_Click")
                     ' Assert.Equal compares the arrays element by element, so accession numbers 1
                     ' and 4 must come back in that order.
                     Assert.Equal({"1", "4"}, CType(screen.gridRegister.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("AccessionNo").ToString()).ToArray())
                     screen.Close()
                 End Sub)
        End Sub

        <Fact>
        Public Sub UserWiseCirculationPadsAStudentNumberAndListsTheIssues()
            OnUi(Sub()
                     Dim screen As New frmBookIssueUserWise
                     screen.Show()
                     screen.txtUserNo.Text = "2"
                     ' Enter runs the lookup, which pads the number. With the default category,
                     ' "2" becomes "A" plus seven digits, "A0000002".
                     Press(screen, "txtUserNo_KeyDown", Keys.Enter)
                     Assert.Equal("A0000002", screen.txtUserNo.Text)
                     Assert.Equal("Rahul Deshmukh", screen.txtName.Text)
                     Assert.Equal("1", screen.Items.Text)
                     ' Assert.Single matches the "1" in the Items box: one issue row for this
                     ' student.
                     Assert.Single(Rows(screen.gridRegister))
                     screen.Close()
                 End Sub)
            Assert.Empty(Messages)
        End Sub

        <Fact>
        Public Sub AnUnknownEmployeeNumberIsPaddedAndReportedUnregistered()
            OnUi(Sub()
                     Dim screen As New frmBookIssueUserWise
                     screen.Show()
                     ' Choosing Employee changes the padding prefix, so "7" becomes "E0000007"
                     ' rather than an A number.
                     screen.cboCategory.Text = "Employee"
                     screen.txtUserNo.Text = "7"
                     Press(screen, "txtUserNo_KeyDown", Keys.Enter)
                     Assert.Equal("E0000007", screen.txtUserNo.Text)
                     Assert.Equal("0", screen.Items.Text)
                     ' A number with a letter in it still reaches the same refusal, so the test
                     ' expects two identical messages: one for E0000007 and one for "x7".
                     screen.txtUserNo.Text = "x7"
                     Press(screen, "txtUserNo_KeyDown", Keys.Enter)
                     screen.Close()
                 End Sub)
            ' Messages collects the message texts raised during the run, in order.
            Assert.Equal({"This User is not registered.", "This User is not registered."}, Messages)
        End Sub

        <Fact>
        Public Sub CirculationReportListsAndPrintsTheIssuesBetweenTwoDates()
            OnUi(Sub()
                     Dim screen As New frmCirculationReport1
                     screen.Show()
                     ' With Issue chosen, the range 1 to 31 July 2011 is expected to give three
                     ' rows.
                     screen.rdoIssue.Checked = True
                     screen.DtpDate1.Value = #7/1/2011#
                     screen.dtpDate2.Value = #7/31/2011#
                     Click(screen, "cmdSure_Click")
                     Assert.Equal("3", screen.Items.Text)
                     Click(screen, "cmdPrint_Click")
                     ' Printing opens a frmReport, and Last() takes the final one in
                     ' Application.OpenForms, which is the one this click opened.
                     Dim report = Application.OpenForms.OfType(Of frmReport)().Last()
                     ' The report source's Data holds the printed tables: QryIssue with the listed
                     ' issues and QryCompany with the firm's name.
                     Dim printed = CType(report.CRV1.ReportSource, CryCirculation).Data
                     Assert.Equal(3, printed.Tables("QryIssue").Rows.Count)
                     Assert.Equal("Sample Hotel and Stores", printed.Tables("QryCompany").Rows(0)("FirmName"))
                     report.Close()
                     screen.Close()
                 End Sub)
            Assert.Empty(Messages)
        End Sub

        <Fact>
        Public Sub CirculationReportTakesBothEndDaysAndTheChosenState()
            OnUi(Sub()
                     Dim screen As New frmCirculationReport1
                     screen.Show()
                     ' No state radio button is set here. For 5 to 8 July the test expects issues
                     ' 2 and 3, which the test name ties to both end days being included.
                     screen.DtpDate1.Value = #7/5/2011#
                     screen.dtpDate2.Value = #7/8/2011#
                     Click(screen, "cmdSure_Click")
                     Assert.Equal({"2", "3"}, CType(screen.gridRegister.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("IssueNo").ToString()).ToArray())
                     ' Switching to Received and widening the start to 2 July gives no rows, so
                     ' the chosen state filters the list and not only the dates.
                     screen.rdoReceived.Checked = True
                     screen.DtpDate1.Value = #7/2/2011#
                     Click(screen, "cmdSure_Click")
                     Assert.Equal("0", screen.Items.Text)
                     screen.Close()
                 End Sub)
        End Sub

        <Fact>
        Public Sub MaxUseRanksTitlesByIssuesAndUsersByRenewals()
            ' This adds a second issue of Godaan with Renewal 0 before the screen opens. That
            ' raises Godaan to a count of 2 and puts it first in the title ranking.
            Exec(company, "insert into tblBookCirculation (IssueNo, Dated, UserNo, Tittle, Renewal) values ('4', '2011-08-01', 'A0000002', 'Godaan', 0)")
            OnUi(Sub()
                     Dim screen As New frmMaxUse
                     screen.Show()
                     Click(screen, "cmdSure_Click")
                     ' The third column is empty in the title ranking, which Rows renders as a
                     ' trailing "|".
                     Assert.Equal("Godaan|2|", Rows(screen.gridRegister)(0))
                     Assert.Equal("3", screen.Items.Text)
                     screen.rdoUser.Checked = True
                     Click(screen, "cmdSure_Click")
                     ' The user ranking sorts by renewals: Vijay Kumar with 2 comes before Asha
                     ' Patil with 1, and each row ends with the user number.
                     Assert.Equal({"Vijay Kumar|2|E0000001", "Asha Patil|1|A0000001"}, Rows(screen.gridRegister))
                     screen.Close()
                 End Sub)
            Assert.Empty(Messages)
        End Sub

        <Fact>
        Public Sub MaxUsePrintsTheTitleRankingMostUsedFirst()
            ' Three more rows: Godaan twice and The Guide once. With the seeded rows, the printout
            ' is expected to read Godaan 3, The Guide 2, Malgudi Days 1.
            Exec(company, "insert into tblBookCirculation (IssueNo, Dated, UserNo, Tittle) values ('4', '2011-08-01', 'A0000002', 'Godaan'), ('5', '2011-08-02', 'A0000001', 'Godaan'), ('6', '2011-08-03', 'A0000001', 'The Guide')")
            OnUi(Sub()
                     ' This runs through the MDI menu, so My.Forms.frmMaxUse is the default
                     ' instance that the menu opened, and the clicks reach that same form.
                     My.Forms.MDIForm.Show()
                     My.Forms.MDIForm.mnuMaxUse.PerformClick()
                     Click(My.Forms.frmMaxUse, "cmdSure_Click")
                     Click(My.Forms.frmMaxUse, "cmdPrint_Click")
                     Application.OpenForms.OfType(Of frmReport)().Last().Close()
                     My.Forms.MDIForm.Close()
                 End Sub)
            ' The print writes CryCirculation.txt in the temp folder. SkipWhile drops everything
            ' before the "QryIssue" line, leaving the table name, a tab-separated header, one line
            ' per title and a trailing empty line.
            Dim printed = File.ReadAllLines(IO.Path.Combine(IO.Path.GetTempPath(), "CryCirculation.txt")).SkipWhile(Function(line) line <> "QryIssue")
            Assert.Equal({"QryIssue", "Name" & vbTab & "Total", "Godaan" & vbTab & "3", "The Guide" & vbTab & "2", "Malgudi Days" & vbTab & "1", ""}, printed)
            Assert.Empty(Messages)
        End Sub

        <Fact>
        Public Sub StudentEnrollmentSavesANewStudentWithFeeStatusThenDeletesIt()
            OnUi(Sub()
                     Dim screen As New frmStudentEnrollment
                     screen.Show()
                     ' New assigns the next free admission number, A0000003, and the session
                     ' 2012-13 before any field is typed.
                     Click(screen, "CmdNew_Click")
                     Assert.Equal("A0000003", screen.txtId.Text)
                     Assert.Equal("2012-13", screen.cboSession.Text)
                     screen.txtFirst.Text = "NEHA"
                     screen.txtSurname.Text = "JOSHI"
                     screen.cboBatch.Text = "Morning"
                     screen.txtCRoll.Text = "7"
                     screen.cboBranchA.Text = "Mechanical"
                     ' The date is expected back unchanged from tblAdmission.AgeOn, with no shift
                     ' or truncation.
                     screen.dtpAgeOn.Value = #12/15/2026#
                     Click(screen, "CmdSubmit_Click")
                     Assert.Equal("Save Successfully.", screen.lblMsg.Text)
                     Assert.Equal({CObj(#12/15/2026#)}, Query(company, "select AgeOn from tblAdmission where Id = 'A0000003'"))
                     ' Names typed in capitals are stored title-cased, with two spaces between the
                     ' first name and the surname.
                     Assert.Equal({"Neha  Joshi"}, Query(company, "select Name from tblAdmission where Id = 'A0000003'"))
                     ' Saving also creates a tblFeeStatus row for the new admission number, with
                     ' PaidApr set to "Y".
                     Assert.Equal({"Y"}, Query(company, "select PaidApr from tblFeeStatus where AdmNo = 'A0000003'"))
                     ' Delete asks for confirmation, as the message at the end shows, then removes
                     ' both the admission row and its fee status row.
                     Click(screen, "CmdDelete_Click")
                     Assert.Empty(Query(company, "select Id from tblAdmission where Id = 'A0000003'"))
                     Assert.Empty(Query(company, "select AdmNo from tblFeeStatus"))
                     screen.Close()
                 End Sub)
            Assert.Equal({"Do you want to delete the record ?"}, Messages)
        End Sub

        <Fact>
        Public Sub StudentPickedFromTheListIsUpdatedWithItsRollNumberAndPhoto()
            Dim photo = IO.Path.Combine(folder, "photo.jpg")
            File.WriteAllBytes(photo, {1, 2, 3})
            OnUi(Sub()
                     Dim screen As New frmStudentEnrollment
                     screen.Show()
                     ' Qualification is typed before the pick. The later query expects "555 ", so
                     ' the value stored for Qualification is an empty string, not "B.Sc" and not
                     ' null (null would make the whole || expression null).
                     screen.txtQualification.Text = "B.Sc"
                     screen.cboUpdate.Text = "A0000001"
                     ' Picking from cboUpdate fills the form from the stored row; Asha is the
                     ' first name of A0000001.
                     Click(screen, "cboUpdate_SelectedIndexChanged")
                     Assert.Equal("Asha", screen.txtFirst.Text)
                     Click(screen, "CmdUpdate_Click")
                     screen.txtRollNo.Text = "555"
                     screen.txtCRoll.Text = "9"
                     Click(screen, "CmdSubmit_Click")
                     Assert.Equal("Update Successfully.", screen.lblMsg.Text)
                     screen.lblPhoto.Text = photo
                     ' The photo is updated twice. The run yields a single "Browse for a photo
                     ' first" message, and the stored photo equals the file's three bytes.
                     Click(screen, "cmdPhotoUpdate_Click")
                     Click(screen, "cmdPhotoUpdate_Click")
                     Click(screen, "cmdGrid_Click")
                     ' The grid view is expected to list two admissions once A0000001 has been
                     ' updated.
                     Assert.Equal(2, CType(screen.gridView.DataSource, DataTable).Rows.Count)
                     screen.Close()
                 End Sub)
            Assert.Equal({"555 "}, Query(company, "select RollNo || ' ' || Qualification from tblAdmission where Id = 'A0000001'"))
            Assert.Equal({New Byte() {1, 2, 3}}, Query(company, "select Photo from tblAdmission where Id = 'A0000001'"))
            Assert.Equal({"Browse for a photo first"}, Messages)
        End Sub

        <Fact>
        Public Sub AStudentWithFeeRecordsIsNotDeleted()
            OnUi(Sub()
                     Dim screen As New frmStudentEnrollment
                     screen.Show()
                     ' A0000002 has entries in the cash book, so delete is refused and the row is
                     ' still there afterwards.
                     screen.txtId.Text = "A0000002"
                     Click(screen, "CmdDelete_Click")
                     screen.Close()
                 End Sub)
            Assert.Contains("Sorry! This Admission No has some records in Cash Book.", Messages)
            Assert.Equal({"A0000002"}, Query(company, "select Id from tblAdmission where Id = 'A0000002'"))
        End Sub

        <Fact>
        Public Sub InsertImageGivesAStudentEnrolledOnScreenAPhotoAndSignature()
            ' The files are named after the numeric part of A0000003, the student enrolled on
            ' screen in this test. One is used for the photo and one for the signature.
            File.WriteAllBytes(IO.Path.Combine(folder, "3.jpg"), {1})
            File.WriteAllBytes(IO.Path.Combine(folder, "3.png"), {2, 2})
            OnUi(Sub()
                     My.Forms.MDIForm.Show()
                     My.Forms.MDIForm.mnuStudentEnrollment.PerformClick()
                     Dim student = My.Forms.frmStudentEnrollment
                     Click(student, "CmdNew_Click")
                     ' Only these fields are filled before the save. That is enough for Submit to
                     ' store A0000003, which the insert then targets.
                     student.txtFirst.Text = "Neha" : student.cboBatch.Text = "Morning" : student.txtCRoll.Text = "7" : student.cboBranchA.Text = "Mechanical"
                     Click(student, "CmdSubmit_Click")
                     My.Forms.MDIForm.mnuInsertImage.PerformClick()
                     Dim screen = My.Forms.frmInsertImage
                     ' The path ends with a slash because the screen joins path, file name and
                     ' type into one file path, as in folder/3.jpg.
                     screen.txtPath.Text = folder & "/" : screen.txtFileName.Text = "3" : screen.txtTo.Text = "1" : screen.txtType.Text = ".jpg"
                     Click(screen, "cmdInsert_Click")
                     ' Signature with .png writes to the Signature column and leaves the Photo
                     ' from the first insert in place.
                     screen.cboType.Text = "Signature" : screen.txtType.Text = ".png"
                     Click(screen, "cmdInsert_Click")
                     Assert.Equal("Insert Successfully", screen.lblMsg.Text)
                     My.Forms.MDIForm.Close()
                 End Sub)
            Assert.Equal({New Byte() {1}}, Query(company, "select Photo from tblAdmission where Id = 'A0000003'"))
            Assert.Equal({New Byte() {2, 2}}, Query(company, "select Signature from tblAdmission where Id = 'A0000003'"))
        End Sub

        <Fact>
        Public Sub Form1StoresAnImageFileAndShowsItById()
            ' The bitmap is 3 by 2 and saved in PNG format under a .jpg name. Loading it back is
            ' checked only by its width of 3.
            Using picture As New System.Drawing.Bitmap(3, 2)
                picture.Save(IO.Path.Combine(folder, "logo.jpg"), System.Drawing.Imaging.ImageFormat.Png)
            End Using
            ' This is declared outside the lambdas so the second OnUi call can reach the same form
            ' after the database has been checked.
            Dim screen As Form1 = Nothing
            OnUi(Sub()
                     screen = New Form1
                     screen.Show()
                     screen.txtPath.Text = folder & "/"
                     screen.txtFileName.Text = "logo"
                     Click(screen, "Button1_Click")
                 End Sub)
            ' Button1 stores the file's bytes unchanged in Table1.Logo for Id 1.
            Assert.Equal({File.ReadAllBytes(IO.Path.Combine(folder, "logo.jpg"))}, Query(company, "select Logo from Table1 where Id = 1"))
            OnUi(Sub()
                     screen.txtSlNo.Text = "1"
                     ' Button2 loads the image for the Id in txtSlNo into PictureBox11.
                     Click(screen, "Button2_Click")
                     Assert.Equal(3, screen.PictureBox11.Image.Width)
                     screen.Close()
                 End Sub)
        End Sub
    End Class
End Namespace
