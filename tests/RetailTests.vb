Namespace PATH.Tests
    ''' <summary>Retail sale (with transfer, reports, SMS), registers, day book and day-wise sales.</summary>
    Public Class RetailTests
        Implements IDisposable
        ''' <summary>
        ''' A new folder of databases for each test instance, as in the other test classes.
        ''' </summary>
        Private ReadOnly company As String = IO.Path.Combine(NewDatabases(), "Soft1 1112.mdb")

        ''' <summary>Closes the main window, which a later login shows as a dialog.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            ' My.Forms always returns the same default instance, so a main window left open by one
            ' test would still be open in the next.
            OnUi(Sub() My.Forms.MDIForm.Close())
        End Sub

        ''' <summary>Opens a screen from the main window's menu, as an MDI child of MDIForm.</summary>
        Private Shared Function Open(Of T As Form)(ByVal menu As Func(Of MDIForm, ToolStripMenuItem)) As T
            ' Calls the private OpenScreen handler with the menu item as sender, as a menu click
            ' would. Single then fails unless exactly one child of type T is open.
            Dim main = My.Forms.MDIForm
            main.Show()
            CallPrivate(main, "OpenScreen", menu(main), EventArgs.Empty)
            Return main.MdiChildren.OfType(Of T).Single()
        End Function

        Private Function Rows(ByVal sql As String) As List(Of String)
            ' Each value the query returns is turned into text, so rows built by concatenation in
            ' SQL compare as plain strings.
            Return Query(company, sql).Select(Function(value) value.ToString()).ToList()
        End Function

        ''' <summary>Bharat Stores (Ramesh, cash discount 2): jars 10 sold, 4 back, 100 paid; jars 5 and bottles 6 (2 back), 50 paid. City Hotel (Suresh): bottles 4.</summary>
        Private Sub AddSales()
            ' Three sales for account numbers 2, 2 and 3. Account 2 totals 15 jars sold with 4
            ' back and 6 bottles with 2 back, and paid 100 + 50 = 150. Account 3 took 4 bottles
            ' and paid nothing. Later expected totals are derived from these sums.
            Exec(company, "insert into tblRetailSale(EntryNo,Dated,AccountNo,AccountName,Address,SalesMan,ProductName1,Qty1,ReturnQty1,ProductName2,Qty2,ReturnQty2,Payment) values " &
                 "('R0000001','2011-06-01 00:00:00','2','Bharat Stores','8 Station Road','Ramesh','Water Jar 20L',10,4,'',0,0,100), ('R0000002','2011-06-02 00:00:00','2','Bharat Stores','8 Station Road','Ramesh','Water Jar 20L',5,0,'Water Bottle 1L',6,2,50), " &
                 "('R0000003','2011-06-03 00:00:00','3','City Hotel','1 Civil Lines','Suresh','Water Bottle 1L',4,0,'',0,0,0)")
        End Sub

        ''' <summary>Starts a sale for Bharat Stores under the salesman New shows (Ramesh, the first): 10 jars of the batch shown (J-02, the newest), 4 back, 200 paid.</summary>
        Private Shared Sub EnterSale(ByVal f As frmRetailSale)
            Click(f, "CmdNew_Click")
            f.cboAccountName.Text = "Bharat Stores"
            f.cboProduct1.Text = "Water Jar 20L"
            ' The batch list is loaded by the focus handler, so it runs before any quantity is
            ' typed.
            Click(f, "cboBatch1_GotFocus")
            f.txtQty1.Text = "10" : f.txtReturnQty1.Text = "4" : f.txtPayment.Text = "200"
        End Sub

        <Fact>
        Public Sub RetailSaleIsSavedUpdatedAndDeleted()
            OnUi(Sub()
                     Dim f = Open(Of frmRetailSale)(Function(m) m.mnuRetailSale)
                     EnterSale(f)
                     ' Exactly two accounts are offered, in this order, shown through the combo's
                     ' own item text.
                     Assert.Equal({"Anil Traders", "Bharat Stores"}, f.cboAccountName.Items.Cast(Of Object).Select(AddressOf f.cboAccountName.GetItemText))
                     ' With no sales yet, the first number is R followed by seven digits, starting
                     ' at 1.
                     Assert.Equal("R0000001", f.txtEntryNo.Text)
                     Assert.Equal("8 Station Road", f.lblAddress.Text)
                     Click(f, "CmdSave_Click")
                     Assert.Equal("Save Successfully.", f.lblMsg.Text)
                     ' The saved row as one string: the account resolves to number 2, the product
                     ' to P1 and the batch to id 2, and Transfer starts as N.
                     Assert.Equal("R0000001 2 Ramesh P1 2 J-02 10 4 200 N", Rows("select EntryNo||' '||AccountNo||' '||SalesMan||' '||ProductId1||' '||BatchId1||' '||BatchNo1||' '||Qty1||' '||ReturnQty1||' '||Payment||' '||Transfer from tblRetailSale").Single())
                     ' Update followed by Save rewrites the same row. Only the quantity changes,
                     ' and the batch id stays 2.
                     Click(f, "CmdUpdate_Click")
                     f.txtQty1.Text = "12"
                     Click(f, "CmdSave_Click")
                     Assert.Equal("Update Successfully.", f.lblMsg.Text)
                     Assert.Equal("12 2", Rows("select Qty1||' '||BatchId1 from tblRetailSale").Single())
                     ' The confirmation question is the only message recorded, yet the row is
                     ' still expected to be gone afterwards.
                     Click(f, "CmdDelete_Click")
                     Assert.Equal("Delete successfully.", f.lblMsg.Text)
                     f.Close()
                 End Sub)
            Assert.Empty(Rows("select EntryNo from tblRetailSale"))
            Assert.Equal({"Do you want to delete the record ?"}, Messages)
        End Sub

        <Fact>
        Public Sub RetailSalesAreBrowsedSearchedAndPicked()
            AddSales()
            OnUi(Sub()
                     Dim f = Open(Of frmRetailSale)(Function(m) m.mnuRetailSale)
                     ' On opening, the form shows the last sale, which belongs to account 3.
                     Assert.Equal("City Hotel", f.cboAccountName.Text)
                     Click(f, "CmdNew_Click")
                     ' After this button, the quantity box is expected to be read-only again.
                     Click(f, "cmdOut2_Click")
                     Assert.True(f.txtQty1.ReadOnly)
                     Click(f, "cmdFirst_Click")
                     ' Payment is shown with two decimals, so 100 reads as 100.00.
                     Assert.Equal("R0000001 10 100.00", f.txtEntryNo.Text & " " & f.txtQty1.Text & " " & f.txtPayment.Text)
                     ' Prev on the first sale, then Next, lands on the second sale, the only one
                     ' with a second product.
                     Click(f, "cmdPrev_Click")
                     Click(f, "cmdNext_Click")
                     Assert.Equal("Water Bottle 1L", f.cboProduct2.Text)
                     Click(f, "cmdLast_Click")
                     Assert.Equal("R0000003 City Hotel 1 Civil Lines", String.Join(" ", f.txtEntryNo.Text, f.cboAccountName.Text, f.lblAddress.Text))
                     ' Search takes the number without its prefix and padding, so 1 finds
                     ' R0000001.
                     f.txtSearch.Text = "1"
                     Click(f, "cmdSearch_Click")
                     Assert.Equal("R0000001 Bharat Stores 8 Station Road", String.Join(" ", f.txtEntryNo.Text, f.cboAccountName.Text, f.lblAddress.Text))
                     ' Text that is no entry number finds nothing.
                     f.txtSearch.Text = "abc"
                     Click(f, "cmdSearch_Click")
                     ' The search box is then expected to hold the zero entry number.
                     Assert.Equal("R0000000", f.txtSearch.Text)
                     Click(f, "cmdGrid_Click")
                     ' Moving the grid's current cell to row 1 loads the second sale into the
                     ' form.
                     f.gridView.CurrentCell = New DataGridCell(1, 0)
                     Assert.Equal("R0000002", f.txtEntryNo.Text)
                     Click(f, "cmdClose_Click")
                     f.Close()
                 End Sub)
            Assert.Empty(Messages)
        End Sub

        <Fact>
        Public Sub FastTrackSavesOnPaymentAndKeepsTheLines()
            OnUi(Sub()
                     Dim f = Open(Of frmRetailSale)(Function(m) m.mnuRetailSale)
                     ' Fast track is a box on the main window. It is cleared in Finally so a
                     ' failing assert cannot leave it on for later tests.
                     My.Forms.MDIForm.chkFastTrack.Checked = True
                     Try
                         EnterSale(f)
                         Click(f, "CmdSave_Click")
                         Click(f, "CmdNew_Click")
                         ' After a save, New is expected to keep the product and batch lines.
                         Assert.Equal("Water Jar 20L J-02", f.cboProduct1.Text & " " & f.cboBatch1.Text)
                         f.cboAccountName.Text = "City Hotel"
                         f.txtPayment.Text = "60"
                         ' With fast track on, Enter in the payment box saves and starts the next
                         ' entry, moving the number from R0000002 to R0000003.
                         Press(f, "txtPayment_KeyDown", Keys.Enter)
                         Assert.Equal("R0000003", f.txtEntryNo.Text)
                         ' An entry that fails the save's checks stays on screen.
                         f.cboAccountName.Text = ""
                         f.txtPayment.Text = "70"
                         Press(f, "txtPayment_KeyDown", Keys.Enter)
                         ' The failed entry keeps both its number and its payment.
                         Assert.Equal("R0000003 70.00", f.txtEntryNo.Text & " " & f.txtPayment.Text)
                     Finally
                         My.Forms.MDIForm.chkFastTrack.Checked = False
                     End Try
                     f.Close()
                 End Sub)
            Assert.Equal({"Please select Account Name"}, Messages)
            ' nullif turns the first sale's product-and-quantity text into null, and coalesce then
            ' drops the whole suffix. The first row therefore shows only number and name, and the
            ' second shows the kept line and its payment.
            Assert.Equal({"R0000001 Bharat Stores", "R0000002 City Hotel Water Jar 20L 1 60"}, Rows("select EntryNo||' '||AccountName||coalesce(' '||nullif(ProductName1||' '||Qty1,'Water Jar 20L 10')||' '||Payment,'') from tblRetailSale order by EntryNo"))
        End Sub

        <Fact>
        Public Sub NextEntryNumberFollowsTheHighest()
            ' Only the highest number counts: R0000009 gives R0000010, still seven digits wide.
            Exec(company, "insert into tblRetailSale(EntryNo) values ('R0000009')")
            OnUi(Sub()
                     Dim f = Open(Of frmRetailSale)(Function(m) m.mnuRetailSale)
                     Click(f, "CmdNew_Click")
                     Assert.Equal("R0000010", f.txtEntryNo.Text)
                     f.Close()
                 End Sub)
        End Sub

        <Fact>
        Public Sub PendingPanelAndTotalsCountSoldReturnedAndPaid()
            AddSales()
            ' Marking the first sale as transferred leaves it in the pending panel, which still
            ' counts 15 jars, but takes it out of the per-product totals further down.
            Exec(company, "update tblRetailSale set Transfer='Y' where EntryNo='R0000001'")
            OnUi(Sub()
                     Dim f = Open(Of frmRetailSale)(Function(m) m.mnuRetailSale)
                     Click(f, "CmdUpdate_Click")
                     f.cboAccountName.Text = "Bharat Stores"
                     Click(f, "cboAccountName_LostFocus")
                     ' Rate less the cash discount of 2, on every sale: bottles 4 pending at 13, jars 11 at 28.
                     Assert.Equal("Water Bottle 1L 6 2 4", String.Join(" ", f.lblProduct1.Text, f.lblQty1.Text, f.lblQtyR1.Text, f.lblQtyP1.Text))
                     Assert.Equal("Water Jar 20L 15 4 11", String.Join(" ", f.lblProduct2.Text, f.lblQty2.Text, f.lblQtyR2.Text, f.lblQtyP2.Text))
                     ' Amount prices everything sold: 6 bottles at 13 is 78 and 15 jars at 28 is
                     ' 420, making 498. Paid is 100 + 50 = 150, and 498 − 150 leaves 348.
                     Assert.Equal("Amount : 498.00 Paid : 150.00 Balance : 348.00", String.Join(" ", f.lblAmount.Text, f.lblPaid.Text, f.lblBalance.Text))
                     ' Choosing a product totals only the sales not transferred: 5 jars at 28 less 50 paid.
                     f.cboProduct1.Text = "Water Jar 20L"
                     Assert.Equal("Total Sold : 5   Received : 0   Payment : 50.00", f.lblTotal.Text)
                     ' The 5 pending jars at 28 come to 140, less the 50 paid, which gives 90.
                     Assert.Equal("Pending : 5  Amount : 90.00", f.lblPending.Text)
                     Click(f, "cmdOut2_Click")
                     f.Close()
                 End Sub)
            Assert.Empty(Messages)
        End Sub

        <Fact>
        Public Sub ReportsCalculatePendingSalesAndTransferMarksThem()
            AddSales()
            ' A fourth sale under the same salesman for a third account, with no account number.
            Exec(company, "insert into tblRetailSale(EntryNo,Dated,AccountName,SalesMan,ProductName1,Qty1,ReturnQty1,Payment) values ('R0000004','2011-06-04 00:00:00','Anil Traders','Ramesh','Water Jar 20L',3,0,30)")
            Dim report As New List(Of String), pending = -1
            OnUi(Sub()
                     Dim f = Open(Of frmRetailSale)(Function(m) m.mnuRetailSale)
                     Click(f, "CmdNew_Click")
                     ' The first account of the salesman's list, picked from the list.
                     f.cboAccountName.SelectedIndex = 0
                     Assert.Equal("5 Market Road", f.lblAddress.Text)
                     Click(f, "cmdReports_Click")
                     Dim shown = CType(My.Forms.frmRetailSaleReport.gridView.DataSource, DataTable)
                     ' Each report row is flattened to space-separated text for the comparison
                     ' after the UI block.
                     report.AddRange(shown.Rows.Cast(Of DataRow).Select(Function(row) String.Join(" ", row.ItemArray)))
                     Click(f, "cmdTransfer_Click")
                     Dim transfer = My.Forms.frmRetailSaleTransfer
                     ' All four sales are untransferred before the transfer click.
                     Assert.Equal(4, CType(transfer.gridView.DataSource, DataTable).Rows.Count)
                     Click(transfer, "cmdTransfer_Click")
                     pending = CType(transfer.gridView.DataSource, DataTable).Rows.Count
                     transfer.Close()
                     My.Forms.frmRetailSaleReport.Close()
                     f.Close()
                 End Sub)
            ' One line per account, product and salesman, in account order. Account 2's jars sum
            ' to 15 sold and 4 back, and its bottles to 6 and 2. Its payments of 150 in all appear
            ' on the bottle line, with 0 on the jar line.
            Assert.Equal({"Anil Traders Water Jar 20L Ramesh 3 0 30", "Bharat Stores Water Bottle 1L Ramesh 6 2 150", "Bharat Stores Water Jar 20L Ramesh 15 4 0", "City Hotel Water Bottle 1L Suresh 4 0 0"}, report)
            ' After the transfer the grid reloads empty, and every sale is expected to be marked
            ' Y.
            Assert.Equal(0, pending)
            Assert.Equal({"Y", "Y", "Y", "Y"}, Rows("select Transfer from tblRetailSale"))
            Assert.Equal({"Success", "Transfer successfully."}, Messages)
        End Sub

        <Fact>
        Public Sub NewSaleIsTextedThroughTheGateway()
            Dim sent As List(Of String)
            Exec(company, "update tblControl set SMSFacility='True'")
            ' Requests the gateway receives are collected while it is in scope, and its list is
            ' read before disposal.
            Using gateway As New SmsGateway()
                OnUi(Sub()
                         Dim f = Open(Of frmRetailSale)(Function(m) m.mnuRetailSale)
                         EnterSale(f)
                         Click(f, "CmdSave_Click")
                         f.Close()
                     End Sub)
                sent = gateway.Messages
            End Using
            ' Held: 10 sold less 4 back; owed: 10 at 30 less 2, less 200 paid.
            Assert.Equal("username=demo&pass=demo&senderid=PATHSW&dest_mobileno=9800000002&tempid=1&F1=Bharat Stores&F2=10&F3=4&F4=200.00&F5=6&F6=80&response=Y", sent.Single())
            ' Once the message is sent, the saved row is marked Y in its SMS column.
            Assert.Equal("Y", Rows("select SMS from tblRetailSale").Single())
        End Sub

        <Fact>
        Public Sub RegisterListsTheRangeWithItsTotalAndPrints()
            Dim printed As DataSet = Nothing
            OnUi(Sub()
                     Dim f = Open(Of frmRegister1)(Function(m) m.mnuRegister)
                     f.DtpDate1.Value = New Date(2011, 5, 2)
                     f.dtpDate2.Value = New Date(2011, 5, 2)
                     ' One day gives three sales payable 2300. Widening to the next day for one
                     ' salesman only gives 1950.
                     Click(f, "cmdClick_Click")
                     Assert.Equal(3, CType(f.gridSales.DataSource, DataTable).Rows.Count)
                     Assert.Equal("2300.00", f.lblPayable.Text)
                     f.cboSalesMan.Text = "Ramesh"
                     f.dtpDate2.Value = New Date(2011, 5, 3)
                     Click(f, "cmdClick_Click")
                     Assert.Equal("1950.00", f.lblPayable.Text)
                     ' The radio buttons switch the register's source. Purchases over the wider
                     ' range total 6250, and credit notes total 0.00.
                     f.rdoPurchase.PerformClick()
                     ' An empty salesman removes that filter.
                     f.cboSalesMan.Text = ""
                     f.DtpDate1.Value = New Date(2011, 5, 1)
                     Click(f, "cmdClick_Click")
                     Assert.Equal("6250.00", f.lblPayable.Text)
                     f.rdoCreditNote.PerformClick()
                     Click(f, "cmdClick_Click")
                     Assert.Equal("0.00", f.lblPayable.Text)
                     f.rdoSales.PerformClick()
                     f.cboAcName.Text = "Anil Traders"
                     ' Printing opens a report viewer. The last one open is taken, and its data
                     ' set is read before it closes.
                     Click(f, "cmdPrint_Click")
                     Dim viewer = Application.OpenForms.OfType(Of frmReport).Last()
                     printed = CType(viewer.CRV1.ReportSource, CrySRegister001).Data
                     viewer.Close()
                     f.Close()
                 End Sub)
            ' The printed heading carries the period range, with two spaces on each side of each
            ' date.
            Assert.Equal("1 Period from  01-May-11  to  03-May-11", String.Join(" ", printed.Tables("QrySalesMaster").Rows.Cast(Of DataRow).Select(Function(row) row("InvNo") & " " & row("FH5"))))
            Assert.Empty(Messages)
        End Sub

        <Fact>
        Public Sub DayBookCopiesFeeReceiptsIntoTheLedger()
            OnUi(Sub()
                     Dim f = Open(Of frmDayBook)(Function(m) m.mnuDayBook)
                     f.DtpDate1.Value = New Date(2011, 7, 1)
                     f.dtpDate2.Value = New Date(2011, 7, 1)
                     ' On a day-first machine the range still goes to the database month first.
                     Dim culture = Threading.Thread.CurrentThread.CurrentCulture
                     Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
                     Try
                         Click(f, "cmdClick_Click")
                     Finally
                         Threading.Thread.CurrentThread.CurrentCulture = culture
                     End Try
                     Assert.Equal(2, CType(f.gridRegister.DataSource, DataTable).Rows.Count)
                     ' Two receipts, payable 5750 and paid 0.00, leave a balance of 5750 on the
                     ' debit side.
                     Assert.Equal("5750.00 0.00 5750.00  Dr", String.Join(" ", f.LnkPaybleAmount.Text, f.LnkPaidAmount.Text, f.LnkBalance.Text))
                     f.Close()
                 End Sub)
            ' One ledger row per receipt is expected, its name joining student, course and year,
            ' followed by the amount and Dr.
            Assert.Equal({"Asha Patil, Computer Science, 2011-12 5750.00  Dr", "Rahul Deshmukh, Mechanical, 2011-12 5750.00  Dr"}, Rows("select AccountName||' '||AreaSL from tblLedger order by InvNo"))
        End Sub

        <Fact>
        Public Sub DayWiseSalesListsEachDayWithTotals()
            OnUi(Sub()
                     Dim f = Open(Of frmDayWiseSales)(Function(m) m.mnuDayWiseSales)
                     f.DtpDate1.Value = New Date(2011, 5, 1)
                     f.dtpDate2.Value = New Date(2011, 5, 3)
                     Click(f, "cmdGo_Click")
                     ' Each grid row holds a day and two totals. Days are formatted dd-MM, so only
                     ' day and month are compared.
                     Dim days = CType(f.gridRegister.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(row) CDate(row(0)).ToString("dd-MM") & " " & row(1) & " " & row(2))
                     Assert.Equal({"02-05 60 2200", "03-05 20 450"}, days)
                     ' The labels sum the columns: 60 + 20 = 80 and 2200 + 450 = 2650.
                     Assert.Equal("80.00 2650.00", f.lblProfit.Text & " " & f.lblPayble.Text)
                     f.Close()
                 End Sub)
        End Sub
    End Class
End Namespace
