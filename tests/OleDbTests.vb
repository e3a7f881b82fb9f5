Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO

Namespace PATH.Tests
    ''' <summary>The Jet behaviour the screens rest on (the OleDb stand-in over SQLite), through the program's code.</summary>
    Public Class OleDbTests
        ''' <summary>
        ''' xUnit creates a new instance for each test, so each test gets its own folder from
        ''' NewDatabases and the company file inside it.
        ''' </summary>
        Private ReadOnly company As String = IO.Path.Combine(NewDatabases(), "Soft1 1112.mdb")

        ''' <summary>
        ''' Runs the program's getSQLResult inside OnUi and passes the table back through a captured
        ''' variable, because a Sub lambda cannot return it.
        ''' </summary>
        Private Shared Function Sql(ByVal text As String) As DataTable
            Dim result As DataTable = Nothing
            OnUi(Sub() result = getSQLResult(text, False))
            Return result
        End Function

        ''' <summary>
        ''' A 2 by 1 pixel PNG. The width of 2 lets the read-back test tell that the stored bytes
        ''' decode to the same image.
        ''' </summary>
        Private Shared Function Png() As Byte()
            Using image As New Bitmap(2, 1), bytes As New MemoryStream()
                image.Save(bytes, ImageFormat.Png)
                Return bytes.ToArray()
            End Using
        End Function

        <Fact>
        Public Sub MissingDatabaseFailsWithJetsMessage()
            ' A new GUID-named folder that does not exist, so there is no SoftStart.mdb to open.
            ' The last assert checks that the failed start did not create one.
            apppath = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"))
            Dim failure = Assert.ThrowsAny(Of Exception)(Sub() StartingConnection())
            Assert.Contains("Could not find file", failure.Message)
            Assert.False(File.Exists(IO.Path.Combine(apppath, "SoftStart.mdb")))
        End Sub

        <Fact>
        Public Sub TextWrittenIntoDateColumnsFollowsTheCalendar()
            ' The expected order 902, 901 comes from these rows. Two-digit years fall in this
            ' century. Row 903 has the upper bound's day but a time after midnight, so it lies
            ' past the bound. Row 904, written day first, lies before the lower bound.
            For Each row In {"901,'15-Dec-26'", "902,'20-Jan-11'", "903,'15-Dec-2026 10:30:00 AM'", "904,'31/03/2010'"}
                Sql("insert into tblSalesMaster(InvNo,Dated) values(" & row & ")")
            Next
            ' The spaces padded inside and around the # literals are part of what is tested: the
            ' literals must still be read as date bounds.
            Dim found = Sql("select InvNo,Dated from tblSalesMaster where Dated >=  #01-Apr-10#   and Dated <=#  15-Dec-26 #  and InvNo > 900 order by Dated")
            Assert.Equal({902L, 901L}, found.Rows.Cast(Of DataRow).Select(Function(r) CLng(r("InvNo"))))
            Assert.Equal(New Date(2011, 1, 20), found.Rows(0)("Dated"))
        End Sub

        <Fact>
        Public Sub DeleteStarRemovesTheRows()
            Exec(company, "insert into tblRoomBooking(BookingNo) values (1), (2)")
            ' Uses the Delete * form with trailing spaces. Only the row with BookingNo 1 may go,
            ' leaving 2.
            Sql("Delete * from tblRoomBooking where BookingNo=1  ")
            Assert.Equal({CObj(2L)}, Query(company, "select BookingNo from tblRoomBooking"))
        End Sub

        <Fact>
        Public Sub BareTrueAndFalseAreYesNoValues()
            ' Unquoted True and False are stored as yes/no values. They are read back through
            ' ToString so the check holds whatever type the column returns.
            Sql("insert into tblRoomBooking(BookingNo,Complementary,Bedsheet) values(1,True,False)")
            Dim row = Sql("select * from tblRoomBooking where Complementary=True").Rows(0)
            Assert.True(CBool(row("Complementary").ToString))
            Assert.False(CBool(row("Bedsheet").ToString))
        End Sub

        <Fact>
        Public Sub TextIsComparedWithoutRegardToCase()
            Exec(company, "insert into tblGeneralMaster(Groupp,Name) values('Floor','Roof Top')")
            ' The name is stored in mixed case and looked up in capitals, and isidexist is
            ' expected to report a match.
            Assert.True(isidexist("select count(Name) from tblGeneralMaster where  Name = 'ROOF TOP'  "))
        End Sub

        <Fact>
        Public Sub AnAggregateOverNoRowsGivesOneRowOfNull()
            ' Even when no row matches, the aggregate returns one row whose sums are DBNull, not
            ' an empty table.
            Dim sums = Sql("select Sum(Qty1),Sum(Payment) from tblRetailSale where AccountName='Nobody'")
            Assert.Equal(1, sums.Rows.Count)
            Assert.True(IsDBNull(sums.Rows(0)(1)))
        End Sub

        <Fact>
        Public Sub ADuplicateKeyGivesTheProgramsMessage()
            ' The unique index is created only here, so the second identical insert breaks it. The
            ' test expects the program's message rather than an exception.
            Exec(company, "create unique index Names on tblGeneralMaster(Name)")
            Sql("insert into tblGeneralMaster(Groupp,Name) values('Floor','Ground')")
            Sql("insert into tblGeneralMaster(Groupp,Name) values('Floor','Ground')")
            Assert.Equal({"Name is already exits."}, Messages)
        End Sub

        <Fact>
        Public Sub FillClosesOnlyTheConnectionItOpened()
            ' The connection is closed first. FillCombo must fill the combo and leave it closed,
            ' while a later getSQLResult call is expected to leave it open.
            conSoft.Close()
            Dim combo As New ComboBox
            OnUi(Sub() FillCombo(combo, conSoft, "select Name from tblGeneralMaster where Groupp='Floor'", "Name"))
            Assert.Equal(Query(company, "select Name from tblGeneralMaster where Groupp='Floor'").Count, CType(combo.DataSource, DataTable).Rows.Count)
            Assert.Equal(ConnectionState.Closed, conSoft.State)
            Sql("select Name from tblGeneralMaster")
            Assert.Equal(ConnectionState.Open, conSoft.State)
        End Sub

        <Fact>
        Public Sub APhotoIsStoredFromBytesWithNamedMarkersBoundByPosition()
            ' The form gets only the id and the file path in its label. The click is expected to
            ' read the file and write its exact bytes into the matching admission row.
            Dim photo = IO.Path.Combine(IO.Path.GetDirectoryName(company), "photo.png"), bytes = Png()
            File.WriteAllBytes(photo, bytes)
            Exec(company, "insert into tblAdmission(Id,Name) values('7','Asha')")
            OnUi(Sub()
                     Dim form As New frmStudentEnrollment
                     form.txtId.Text = "7"
                     form.lblPhoto.Text = photo
                     Click(form, "cmdPhotoUpdate_Click")
                 End Sub)
            Assert.Equal(bytes, Query(company, "select Photo from tblAdmission where Id='7'")(0))
        End Sub

        <Fact>
        Public Sub APhotoIsReadBackWithGetBytes()
            ' The image bytes are passed to Exec as the parameter. Showing guest 5 must decode
            ' them back to an image 2 pixels wide.
            Exec(company, "insert into tblCusId(CustomerNo,IdPhoto) values(5,?)", Png())
            OnUi(Sub()
                     Dim form As New frmGuestMaster
                     form.txtCusNo.Text = "5"
                     Click(form, "cmdDisplay_Click")
                     Assert.Equal(2, form.PictureBox1.Image.Width)
                 End Sub)
        End Sub
    End Class
End Namespace
