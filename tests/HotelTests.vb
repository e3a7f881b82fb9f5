Imports System.Drawing

Namespace PATH.Tests
    ''' <summary>The hotel screens (rooms, room board, booking, guests, food) through their own handlers.</summary>
    Public Class HotelTests
        Implements IDisposable
        ''' <summary>
        ''' xUnit makes a new instance of the class for each test, so this runs once per test. The
        ''' file name ends in the year code that MDIForm's load turns into 2011–12.
        ''' </summary>
        Private ReadOnly company As String = IO.Path.Combine(NewDatabases(), "Soft1 1112.mdb")

        ''' <summary>Closes the main window and whatever a test left open (the next test loads them afresh).</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            ' ToList copies the open forms first, because closing one changes
            ' Application.OpenForms while it is being walked.
            OnUi(Sub() Application.OpenForms.Cast(Of Form)().ToList().ForEach(Sub(open) open.Close()))
        End Sub

        ''' <summary>Opens a screen from the main window's menu (an MDI child of MDIForm).</summary>
        Private Shared Function Open(Of T As Form)(ByVal item As ToolStripMenuItem) As T
            ' Showing MDIForm first runs its load, which sets the year range the booking dates are
            ' checked against. PerformClick then goes through OpenScreen.
            My.Forms.MDIForm.Show()
            item.PerformClick()
            ' Single fails the test when the click opened no such form, or more than one.
            Return Application.OpenForms.OfType(Of T)().Single()
        End Function

        ''' <summary>Grid and pick (its first row), the search combo (number 2), then Delete: the names shown after each.</summary>
        Private Shared Function BrowseAndDelete(ByVal f As Form, ByVal name As TextBox) As String()
            Click(f, "cmdGrid_Click")
            Click(f, "gridView_Click")
            Dim picked = name.Text
            Click(f, "cboUpdate_GotFocus")
            ' The combo's text is set before its change handler runs, so the search uses record 2.
            ' The second returned name is what that search loaded.
            f.Controls.Find("cboUpdate", True)(0).Text = "2"
            Click(f, "cboUpdate_SelectedIndexChanged")
            Dim searched = name.Text
            ' Delete's question goes through MsgBox, so each caller expects it among Messages. The
            ' third name, read after the delete, is in every caller the first row again: the one
            ' left in the table.
            Click(f, "CmdDelete_Click")
            Return {picked, searched, name.Text}
        End Function

        ''' <summary>
        ''' Rows come in insertion order (rowid), so whole lists can be compared. Values arrive as
        ''' the database stores them, which is why callers compare a number as 1L or through CDbl.
        ''' name and table are spliced into the SQL as written.
        ''' </summary>
        Private Function Column(ByVal table As String, ByVal name As String) As List(Of Object)
            Return Query(company, "select " & name & " from " & table & " order by rowid")
        End Function

        ''' <summary>Rooms 101 Ready, 102 CheckIn (booking 1 of Ravi), 103 CheckOut.</summary>
        Private Sub AddRooms()
            ' The three statuses are what the room board shows as green, red and yellow. Room
            ' 102's booking 1 means a new booking in these tests is offered number 2.
            Exec(company, "insert into tblRoomMaster(Id,Groupp,Category,RoomNo,RoomCharges,GST,Status) values (1,'Room','Deluxe','101',1000,12,'Ready'), (2,'Room','Deluxe','102',1000,12,'CheckIn'), (3,'Room','Standard','103',800,12,'CheckOut')")
            Exec(company, "insert into tblRoomBooking(BookingNo,GuestName,RoomNo,Complementary,Bedsheet,Blanket,Towel,Pillow,Sleeper,Remote,AllOut) values (1,'Ravi Sharma','102',0,0,0,0,0,0,0,0)")
        End Sub

        ''' <summary>Answers the next file dialog with a small picture (alone in its folder: no thumbnails) and runs the handler that opens it.</summary>
        Private Shared Sub PickPicture(ByVal screen As Form, ByVal dialog As OpenFileDialog, ByVal handler As String)
            dialog.InitialDirectory = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
            ' Saved with no extension but as PNG data. Callers read it back and check its 2×2
            ' size.
            Dim file = IO.Path.Combine(dialog.InitialDirectory, "picture")
            Using picture As New Bitmap(2, 2)
                picture.Save(file, Imaging.ImageFormat.Png)
            End Using
            ' The dialog blocks the UI thread until answered, so its answer is registered here,
            ' before Click opens it. The answer fills and presses the dialog through private
            ' FileDialog fields found by reflection, so it depends on the FileDialog
            ' implementation the tests run on.
            WhenShown("DialogForm", Sub(box)
                                        Dim field = Function(name As String) GetType(FileDialog).GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog)
                                        CType(field("fileNameComboBox"), ComboBox).Text = file
                                        CType(field("openSaveButton"), Button).PerformClick()
                                    End Sub)
            Click(screen, handler)
        End Sub

        <Fact>
        Public Sub RoomMasterSavesUpdatesPicksAndDeletesARoom()
            OnUi(Sub()
                     Dim f = Open(Of frmRoomMaster)(My.Forms.MDIForm.mnuRoomMaster)
                     Click(f, "CmdNew_Click")
                     ' Typed as "g1"; the browse names below expect "G1", the form the screen
                     ' keeps.
                     f.cboCategory.Text = "Deluxe" : f.txtRoomNo.Text = "g1" : f.txtRoomCharges.Text = "1000"
                     Click(f, "CmdSave_Click")
                     Assert.Equal("Save Successfully.", f.lblMsg.Text)
                     Click(f, "CmdUpdate_Click")
                     f.txtRoomCharges.Text = "1200"
                     ' This update, charges 1200, is the one that must reach the table.
                     Click(f, "CmdSave_Click")
                     ' An edit left with Out is not saved by Enter on the last field.
                     Click(f, "CmdUpdate_Click")
                     f.txtRoomCharges.Text = "1300"
                     Click(f, "cmdOut2_Click")
                     Press(f, "txtExtraBedCharges_KeyDown", Keys.Enter)
                     Click(f, "CmdNew_Click")
                     f.cboCategory.Text = "Standard" : f.txtRoomNo.Text = "G2" : f.txtRoomCharges.Text = "800"
                     Click(f, "CmdSave_Click")
                     ' Browse picks G1, the search on 2 finds G2, and Delete removes G2, leaving
                     ' G1 on screen.
                     Assert.Equal({"G1", "G2", "G1"}, BrowseAndDelete(f, f.txtRoomNo))
                 End Sub)
            ' Only G1 remains, still Ready, with 1200 from the saved update, not the 1300 left
            ' behind with Out.
            Assert.Equal({CObj("G1")}, Column("tblRoomMaster", "RoomNo"))
            Assert.Equal({CObj("Ready")}, Column("tblRoomMaster", "Status"))
            Assert.Equal(1200.0, CDbl(Column("tblRoomMaster", "RoomCharges")(0)))
            ' The saves report through lblMsg, so the delete's question is the only MsgBox text.
            Assert.Equal({"Do you want to delete the record ?"}, Messages)
        End Sub

        <Fact>
        Public Sub RoomMasterRefusesADuplicateRoomAndAnUnknownCategory()
            AddRooms()
            OnUi(Sub()
                     Dim f = Open(Of frmRoomMaster)(My.Forms.MDIForm.mnuRoomMaster)
                     Click(f, "CmdNew_Click")
                     f.cboCategory.Text = "Deluxe" : f.txtRoomNo.Text = "101" : f.txtRoomCharges.Text = "900"
                     ' Room 101 already exists from AddRooms, so this save is refused.
                     Click(f, "CmdSave_Click")
                     ' The room number is new, so only the unknown category stands in the way.
                     f.cboCategory.Text = "Palace" : f.txtRoomNo.Text = "104"
                     Click(f, "CmdSave_Click")
                 End Sub)
            Assert.Equal({"Room No is already exists.", "Invalid Room Category"}, Messages)
            ' Neither save added a row; AddRooms' three rooms are all that remain.
            Assert.Equal(3, Column("tblRoomMaster", "RoomNo").Count)
        End Sub

        <Fact>
        Public Sub RoomBoardColoursEachRoomByItsStatus()
            AddRooms()
            ' A fourth row grouped as a conference hall; the board leaves cmd104 hidden, so it
            ' does not appear among the room buttons.
            Exec(company, "insert into tblRoomMaster(Id,Groupp,RoomNo,Status) values (4,'Conference Hall','H1','Ready')")
            OnUi(Sub()
                     Dim f = Open(Of frmRoomStatus)(My.Forms.MDIForm.mnuRoomStatus)
                     Assert.Equal({"101", "102", "103"}, {f.cmd101.Text, f.cmd102.Text, f.cmd103.Text})
                     ' Ready is LimeGreen, CheckIn Red and CheckOut Yellow.
                     Assert.Equal({Color.LimeGreen, Color.Red, Color.Yellow}, {f.cmd101.BackColor, f.cmd102.BackColor, f.cmd103.BackColor})
                     Assert.False(f.cmd104.Visible)
                 End Sub)
        End Sub

        <Fact>
        Public Sub RoomBoardOpensBookingsAndReadiesCheckedOutRooms()
            AddRooms()
            OnUi(Sub()
                     Dim f = Open(Of frmRoomStatus)(My.Forms.MDIForm.mnuRoomStatus)
                     ' Clicking a CheckOut room makes it Ready (green), and the status query at
                     ' the end shows this was stored.
                     Click(f, "cmd103_Click")
                     Assert.Equal(Color.LimeGreen, f.cmd103.BackColor)
                     ' A CheckIn room opens its booking, which is found through room 102 and shows
                     ' its guest.
                     Click(f, "cmd102_Click")
                     Assert.Equal("Ravi Sharma", My.Forms.frmRoomBooking1.txtGuestName.Text)
                     Click(My.Forms.frmRoomBooking1, "CmdExit_Click")
                     ' A Ready room opens a new booking, numbered 2 after AddRooms' booking 1,
                     ' with the room and its category filled in.
                     Click(f, "cmd101_Click")
                     Assert.Equal({"2", "101", "Deluxe"}, {My.Forms.frmRoomBooking1.txtBookingNo.Text, My.Forms.frmRoomBooking1.CboRoomNo.Text, My.Forms.frmRoomBooking1.txtCategory.Text})
                     Click(My.Forms.frmRoomBooking1, "CmdExit_Click")
                 End Sub)
            Assert.Equal({CObj("Ready"), "CheckIn", "Ready"}, Column("tblRoomMaster", "Status"))
            ' None of these clicks went through MsgBox.
            Assert.Empty(Messages)
        End Sub

        <Fact>
        Public Sub BookingSavesChecksInPrintsOnCheckOutAndDeletes()
            AddRooms()
            Dim report = IO.Path.Combine(IO.Path.GetTempPath(), "CryRoomBooking001.txt")
            IO.File.Delete(report)
            OnUi(Sub()
                     Dim f = Open(Of frmRoomBooking1)(My.Forms.MDIForm.mnuRoomBooking)
                     Click(f, "CmdNew_Click")
                     Assert.Equal("2", f.txtBookingNo.Text)
                     ' A new booking's arrival date falls inside the financial year set by
                     ' MDIForm's load.
                     Assert.InRange(f.dtpArrival.Value, My.Forms.MDIForm.dtpFYear1.Value, My.Forms.MDIForm.dtpFYear2.Value)
                     f.txtGuestName.Text = "Ravi Sharma"
                     f.CboRoomNo.Text = "101"
                     ' The room handler is run by hand after each room change, so that it fills in
                     ' the room's details.
                     Click(f, "CboRoomNo_SelectedIndexChanged")
                     Click(f, "cmdSave_Click")
                     Assert.Equal("Save successfully.", f.lblMsg.Text)
                     Click(f, "CmdUpdate_Click")
                     f.txtPurpose.Text = "Business"
                     ' Moved to room 103 for 48 hours.
                     f.CboRoomNo.Text = "103"
                     Click(f, "CboRoomNo_SelectedIndexChanged")
                     f.txtStayHrs.Text = "48"
                     Press(f, "txtBHrs_KeyDown", Keys.Enter)
                     Click(f, "cmdSave_Click")
                     Assert.Equal("Update successfully.", f.lblMsg.Text)
                     Assert.Equal({CObj("48|" & f.dtpDeparture.Value.ToString("yyyy-MM-dd HH:mm:ss"))}, Query(company, "select StayHrs || '|' || Departure from tblRoomBooking where BookingNo=2"))
                     ' Moving the booking frees room 101 (Ready) and takes room 103 (CheckIn),
                     ' while 102 keeps its own booking.
                     Assert.Equal({CObj("Ready"), "CheckIn", "CheckIn"}, Column("tblRoomMaster", "Status"))
                     f.txtTo.Text = "Delhi"
                     Click(f, "cmdUpdateAc_Click")
                     PickPicture(f, f.OpenFileDialog1, "cmdIDProff_Click")
                     ' New clears the form, and searching 2 reloads the booking from the table,
                     ' proving that Purpose and To were saved.
                     Click(f, "CmdNew_Click")
                     f.txtSearch.Text = "2"
                     Press(f, "txtSearchInvNo_KeyDown", Keys.Enter)
                     Assert.Equal({"Business", "Delhi"}, {f.txtPurpose.Text, f.txtTo.Text})
                     ' Check-out marks booking 2 and room 103 CheckOut, and prints the report
                     ' whose text is read below.
                     Click(f, "cmdCheckOut_Click")
                 End Sub)
            Assert.Equal({CObj("CheckIn"), "CheckOut"}, Column("tblRoomBooking", "Status"))
            Assert.Equal({CObj("Ready"), "CheckIn", "CheckOut"}, Column("tblRoomMaster", "Status"))
            Assert.Equal(1, Query(company, "select count(*) from tblRoomBooking where IDPhoto is not null")(0))
            Assert.Contains("Ravi Sharma", IO.File.ReadAllText(report))
            OnUi(Sub()
                     Dim f = Application.OpenForms.OfType(Of frmRoomBooking1).Single()
                     ' The screen is still on booking 2 from the first block. Deleting it sets
                     ' room 103 back to Ready.
                     Click(f, "CmdDelete_Click")
                 End Sub)
            Assert.Equal({CObj(1L)}, Column("tblRoomBooking", "BookingNo"))
            Assert.Equal({CObj("Ready"), "CheckIn", "Ready"}, Column("tblRoomMaster", "Status"))
            ' MsgBox saw exactly these three texts, in this order; the Save message went only to
            ' lblMsg.
            Assert.Equal({"Update successfully.", "Id Proff Image Insert successfully.", "Do you want to delete the record ?"}, Messages)
        End Sub

        <Fact>
        Public Sub PrintBookingHandsTheBookingToItsReport()
            AddRooms()
            ' AddRooms leaves BNo unset; here booking 1 gets BNo equal to its number before it is
            ' printed.
            Exec(company, "update tblRoomBooking set BNo=BookingNo")
            OnUi(Sub()
                     Dim f = Open(Of frmRoomBooking1)(My.Forms.MDIForm.mnuRoomBooking)
                     f.txtSearch.Text = "1"
                     Press(f, "txtSearchInvNo_KeyDown", Keys.Enter)
                     ' PrintBooking is private and is run by reflection. It opens a frmReport
                     ' whose viewer holds a CryRoomBooking001.
                     CallPrivate(f, "PrintBooking")
                     ' Last takes the newest report window. Data is the stub's copy of what the
                     ' booking handed to SetDataSource, including a table named QryBookingMaster.
                     Dim printed = CType(Application.OpenForms.OfType(Of frmReport)().Last().CRV1.ReportSource, CryRoomBooking001).Data
                     Assert.Equal("Ravi Sharma", printed.Tables("QryBookingMaster").Rows(0)("GuestName"))
                 End Sub)
            ' Printing also marks the booking's CheckOut column "Y".
            Assert.Equal({CObj("Y")}, Column("tblRoomBooking", "CheckOut"))
        End Sub

        <Fact>
        Public Sub BookingFindsAGuestMasterGuestByNumberButNotADeletedOne()
            OnUi(Sub()
                     Dim f = Open(Of frmRoomBooking1)(My.Forms.MDIForm.mnuRoomBooking)
                     Dim g = Open(Of frmGuestMaster)(My.Forms.MDIForm.mnuGuestMaster)
                     ' The two guests become numbers 1 and 2. Delete then removes the one on
                     ' screen, Vikram Das, and the update that follows fills in Asha Rao's
                     ' details.
                     For Each guest In {"Asha Rao", "Vikram Das"}
                         Click(g, "CmdNew_Click")
                         g.txtName.Text = guest
                         Click(g, "CmdSubmit_Click")
                     Next
                     Click(g, "CmdDelete_Click")
                     Click(g, "CmdUpdate_Click")
                     g.txtAddress.Text = "5 Hill Road" : g.txtCity.Text = "Nagpur" : g.txtNationality.Text = "Indian"
                     g.txtContact.Text = "9833333333" : g.cboICardType.Text = "PAN" : g.txtICardNo.Text = "P1234"
                     Click(g, "CmdSubmit_Click")
                     Click(f, "CmdNew_Click")
                     f.txtGuestNo.Text = "1"
                     Press(f, "txtGuestNo_KeyDown", Keys.Enter)
                     ' Guest 1's master details carry into the booking. Company and sex stay empty
                     ' because the guest master set none.
                     Assert.Equal({"1", "Asha Rao", "", "5 Hill Road", "Nagpur", "", "Indian", "9833333333", "PAN", "P1234"}, {f.txtGuestNo.Text, f.txtGuestName.Text, f.txtCompany.Text, f.txtAddress.Text, f.txtCity.Text, f.cboSex.Text, f.cboNationality.Text, f.txtMobileNo.Text, f.cboIDType.Text, f.txtIdNo.Text})
                     f.txtGuestNo.Text = "2"
                     Press(f, "txtGuestNo_KeyDown", Keys.Enter)
                     ' The deleted guest 2 is not found, and the typed number is cleared as well.
                     Assert.Equal({"", ""}, {f.txtGuestNo.Text, f.txtGuestName.Text})
                 End Sub)
        End Sub

        <Fact>
        Public Sub UpdateAcAfterSearchingAnEarlierBookingKeepsItsOwnTotals()
            AddRooms()
            OnUi(Sub()
                     Dim f = Open(Of frmRoomBooking1)(My.Forms.MDIForm.mnuRoomBooking)
                     ' This gives booking 2 for room 101 (1000) and booking 3 for room 103 (800).
                     For Each room In {"101", "103"}
                         Click(f, "CmdNew_Click")
                         f.CboRoomNo.Text = room
                         Click(f, "CboRoomNo_SelectedIndexChanged")
                         Click(f, "cmdSave_Click")
                     Next
                     ' Booking 2 is loaded after booking 3 was saved, so the update must total
                     ' room 101 and not the last room used.
                     f.txtSearch.Text = "2"
                     Press(f, "txtSearchInvNo_KeyDown", Keys.Enter)
                     Click(f, "cmdUpdateAc_Click")
                 End Sub)
            Dim saved = Query(company, "select printf('%.2f|%.2f|', Total, NetAmount) || InWords from tblRoomBooking where BookingNo=2")
            ' 1000 plus 12% GST (120) gives 1120, which is also the amount written in words.
            Assert.Equal({CObj("1000.00|1120.00|ONE THOUSAND ONE HUNDRED TWENTY RUPEES ONLY.")}, saved)
        End Sub

        ''' <summary>
        ''' First row: 1000 × 3 days = 3000; 10% discount leaves 2700; 12% GST is 324, split 162 +
        ''' 162; less the 500 advance, net is 2524. Second row: 2501, GST 300.12, net 2801.12, whose
        ''' words drop the paise. Third row: 178750 + 21450 − 100 = 200100, written in the lakh form
        ''' that starts with "RS.".
        ''' </summary>
        <Theory>
        <InlineData(1000, 3, 10, 500, "324.00", "162.00", "2524.00", "TWO THOUSAND FIVE HUNDRED TWENTY FOUR RUPEES ONLY.")>
        <InlineData(1250.5, 2, 0, 0, "300.12", "150.06", "2801.12", "TWO THOUSAND EIGHT HUNDRED ONE RUPEES ONLY.")>
        <InlineData(178750, 1, 0, 100, "21450.00", "10725.00", "200100.00", "RS.TWO LAC ONE HUNDRED ONLY")>
        Public Sub BookingTotalsChargesForEveryDaySplitsTheGstAndWritesTheAmountInWords(ByVal charges As Decimal, ByVal days As Integer, ByVal disc As Integer, ByVal advance As Integer, ByVal gst As String, ByVal half As String, ByVal net As String, ByVal words As String)
            ' charges goes through the ? placeholder, so 1250.5 keeps its fraction.
            Exec(company, "insert into tblRoomMaster(Id,Groupp,Category,RoomNo,RoomCharges,GST) values (1,'Room','Deluxe','101',?,12)", charges)
            OnUi(Sub()
                     Dim f = Open(Of frmRoomBooking1)(My.Forms.MDIForm.mnuRoomBooking)
                     Click(f, "CmdNew_Click")
                     f.CboRoomNo.Text = "101"
                     Click(f, "CboRoomNo_SelectedIndexChanged")
                     ' The total is charges times the number of days between arrival and
                     ' departure.
                     f.dtpDeparture.Value = f.dtpArrival.Value.AddDays(days)
                     f.txtDisc.Text = disc : f.txtAdvance.Text = advance
                     Click(f, "cmdSave_Click")
                 End Sub)
            Dim saved = Query(company, "select printf('%.2f|%.2f|%.2f|%.2f|%.2f|%.2f|', Total, GSTAmt, IGSTAmt, CGSTAmt, SGSTAmt, NetAmount) || InWords from tblRoomBooking")
            ' GSTAmt and IGSTAmt both hold the full GST, while CGSTAmt and SGSTAmt each hold half.
            Assert.Equal(String.Join("|", Format(charges * days, "0.00"), gst, gst, half, half, net, words), saved(0))
        End Sub

        <Fact>
        Public Sub GuestMasterKeepsGuestsWithTheirPhotoAndIdProofs()
            OnUi(Sub()
                     Dim f = Open(Of frmGuestMaster)(My.Forms.MDIForm.mnuGuestMaster)
                     Click(f, "CmdNew_Click")
                     f.txtName.Text = "Asha Rao" : f.txtContact.Text = "9833333333"
                     Click(f, "CmdSubmit_Click")
                     Click(f, "CmdUpdate_Click")
                     f.txtCity.Text = "Nagpur"
                     Click(f, "CmdSubmit_Click")
                     Click(f, "CmdNew_Click")
                     f.txtName.Text = "Vikram Das"
                     ' A photo picked before the guest is submitted is not kept, and there is none to show.
                     PickPicture(f, f.OpenFileDialog1, "cmdPhoto_Click")
                     Click(f, "CmdSubmit_Click")
                     Click(f, "cmdDisplay_Click")
                     Assert.Null(f.PictureBox1.Image)
                     ' Each triple is a picker, its display handler and the box it fills. The
                     ' first ID proof shares PictureBox1 with the photo; the second uses
                     ' PictureBox11.
                     For Each shown In {({"cmdPhoto_Click", "cmdDisplay_Click", f.PictureBox1}), ({"cmdIdProff1_Click", "cmdDisplay1_Click", f.PictureBox1}), ({"cmdIdProff2_Click", "cmdDisplay2_Click", f.PictureBox11})}
                         ' Cleared first, so the size check proves that this pick's display filled
                         ' the box.
                         shown(2).Image = Nothing
                         PickPicture(f, f.OpenFileDialog1, shown(0))
                         Click(f, shown(1))
                         Assert.Equal(New Size(2, 2), shown(2).Image.Size)
                     Next
                     Assert.Equal({"Asha Rao", "Vikram Das", "Asha Rao"}, BrowseAndDelete(f, f.txtName))
                 End Sub)
            ' Only Asha Rao remains, with the city from her update.
            Assert.Equal({CObj("Nagpur")}, Column("tblCusId", "City1"))
            Assert.Equal({"Submit the record before adding an image."}.Concat(Enumerable.Repeat("Update Successfully.", 3)).Concat({"Do you want to delete the record ?"}), Messages)
        End Sub

        <Fact>
        Public Sub FoodMasterKeepsDishesAndRefusesADuplicateName()
            OnUi(Sub()
                     Dim f = Open(Of frmFoodMaster)(My.Forms.MDIForm.mnuFoodMaster)
                     Click(f, "CmdNew_Click")
                     f.cboCatgory.Text = "Veg" : f.txtName.Text = "Dal Fry" : f.txtRateFull.Text = "120"
                     Click(f, "CmdSubmit_Click")
                     Click(f, "CmdUpdate_Click")
                     f.txtRateHalf.Text = "70"
                     Click(f, "CmdSubmit_Click")
                     Click(f, "CmdNew_Click")
                     ' The same name in capitals is refused as a duplicate, so names are compared
                     ' without regard to case.
                     f.txtName.Text = "DAL FRY" : f.txtRateFull.Text = "90"
                     Click(f, "CmdSubmit_Click")
                     ' Only the name changes, and the entry then saves as Paneer Tikka.
                     f.txtName.Text = "Paneer Tikka"
                     Click(f, "CmdSubmit_Click")
                     Assert.Equal({"Dal Fry", "Paneer Tikka", "Dal Fry"}, BrowseAndDelete(f, f.txtName))
                 End Sub)
            ' Dal Fry survives the delete, keeping the half rate of 70 from its update.
            Assert.Equal({CObj("Dal Fry")}, Column("tblFoodMaster", "FName"))
            Assert.Equal(70.0, CDbl(Column("tblFoodMaster", "RateHalf")(0)))
            Assert.Equal({"Name is already exists.", "Do you want to delete the record ?"}, Messages)
        End Sub
    End Class
End Namespace
