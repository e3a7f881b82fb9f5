' Helpers that read totals and settings from the database into shared module-level variables,
' which callers set before a call and read afterwards. The stock and balance routines read
' ProductId, BatchId, DateOpening or AccountNo and write CurrQty or CurrBalance, while the
' settings loaders copy one row into many globals. Key generation fills a table with activation
' keys, then GenerateSerialNo gives each unpaired key a unique 12-digit serial through
' RandomSerailNo, passing values through Var1 and Var2. Other routines build and request an SMS
' URL, export a DataTable to a spreadsheet through late-bound COM, and upload a version file. Most
' routines reuse mytable, so each query replaces the previous result.
Imports System.Data.OleDb
Imports System.IO
Imports System.Text
Namespace PATH
Partial Module ModFunction

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted SQL literal; for example O'Neil
    ''' becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Computes stock on hand for the current ProductId and BatchId as of DateOpening and writes it
    ''' to CurrQty as text with two decimals; nothing is returned. Opening stock, shortage entries
    ''' and purchases plus credit notes are added, and sales plus debit notes are subtracted, with
    ''' free units counted alongside quantity. For example, opening 10, shortage 0, purchase 5 plus
    ''' 1 free and sale 4 plus 2 free gives 10 + 6 - 6 = "10.00".
    ''' </summary>
    Public Function CurrentQtyBatchWiseNewValuation()
        Dim AddQty, BackQty, SubQty, StockTransferQty As String
        Try

            ' DateOpening is placed between # delimiters, the Access date literal form, so the
            ' comparison is done on dates rather than on text.
            mytable = getSQLResult("select Sum(OpeningQty) from tblStockMaster where ProductId ='" & SqlText(ProductId) & "' and BatchId='" & SqlText(BatchId) & "'  and DeleteMode='N'  and  OpeningDate<= # " & DateOpening & "#  ", False)
            If mytable.Rows.Count > 0 Then
                AddQty = mytable.Rows(0).Item(0).ToString
            Else
                AddQty = "0"
            End If


            ' Shortage quantities are added to stock, not subtracted, in the final formula.
            mytable = getSQLResult("select Sum(Qty) from tblSortage where ProductId ='" & SqlText(ProductId) & "' and BatchId='" & SqlText(BatchId) & "'  and  Dated<= # " & DateOpening & "#  ", False)
            If mytable.Rows.Count > 0 Then
                StockTransferQty = mytable.Rows(0).Item(0).ToString
            Else
                StockTransferQty = "0"
            End If

            ' Union All merges both sales tables and debit notes into one derived table, so a
            ' single Sum covers all three sources; a plain Union would drop duplicate rows and
            ' undercount equal quantities.
            mytable = getSQLResult("select Sum(tblSalesDetails.Qty) , Sum(tblSalesDetails.Free) from (Select Qty, Free from tblSalesDetails where ProductId ='" & SqlText(ProductId) & "' and BatchId='" & SqlText(BatchId) & "' and Transfer='N' and DeleteMode='N' and  Dated<= # " & DateOpening & "#  Union All Select Qty, Free from tblSalesDetails2 where ProductId ='" & SqlText(ProductId) & "'  and BatchId='" & SqlText(BatchId) & "' and Transfer='N' and DeleteMode='N' and  Dated<= # " & DateOpening & "# Union All Select Qty, Free from tblDebitNoteDetails where ProductId ='" & SqlText(ProductId) & "'  and BatchId='" & SqlText(BatchId) & "'  and DeleteMode='N' and  Dated<= # " & DateOpening & "#) tblSalesDetails ", False)
            If mytable.Rows.Count > 0 Then
                ' Val turns a null sum into 0, so a source with no rows adds nothing.
                SubQty = CType(Val(mytable.Rows(0).Item(0).ToString) + Val(mytable.Rows(0).Item(1).ToString), String)
            Else
                SubQty = "0"
            End If

            ' Purchases and credit notes are merged in the same way; Transfer='N' leaves transfer
            ' entries out of the purchase side.
            mytable = getSQLResult("select Sum(tblPurchaseDetails.Qty) , Sum(tblPurchaseDetails.Free) from (Select Qty, Free from tblPurchaseDetails where ProductId ='" & SqlText(ProductId) & "'  and BatchId='" & SqlText(BatchId) & "' and Transfer='N' and DeleteMode='N' and  Dated<= # " & DateOpening & "# Union All Select Qty, Free from tblCreditNoteDetails where ProductId ='" & SqlText(ProductId) & "'  and BatchId='" & SqlText(BatchId) & "'  and DeleteMode='N' and  Dated<= # " & DateOpening & "#) tblPurchaseDetails ", False)
            If mytable.Rows.Count > 0 Then
                BackQty = CType(Val(mytable.Rows(0).Item(0).ToString) + Val(mytable.Rows(0).Item(1).ToString), String)
            Else
                BackQty = "0"
            End If
            ' Total is opening plus purchases plus shortage minus sales, rounded for display by
            ' the "0.00" format.
            CurrQty = Format(CDec(Val(CDbl(AddQty) + Val(BackQty) + Val(StockTransferQty)) - Val(SubQty)), "0.00")
        Catch ex As Exception
            ' On any failure the error is only shown, and CurrQty keeps whatever value it held
            ' before.
            MsgBox(Err.Description)

        End Try
    End Function

    ''' <summary>
    ''' Computes the outstanding balance of AccountNo into CurrBalance, depending on the account's
    ''' group. For Sundry Debtors it is dues debit minus cash book credit and discount; for Sundry
    ''' Creditors it is dues credit minus cash book debit and discount. For example, dues debit
    ''' 1000, cash credit 300 and discount 50 give 650. Accounts in any other group leave
    ''' CurrBalance unchanged.
    ''' </summary>
    Public Sub Balance()
        Dim GrpName, CashBookDebit, CashBookCredit, DuesDebit, DuesCredit, Disc, BankCharges As String
        Try

            mytable = getSQLResult("select Groupp from tblAccountMaster where AccountNo ='" & SqlText(AccountNo) & "' ", False)
            ' Rows(0) assumes the account exists; an unknown account raises an exception that ends
            ' in the Catch.
            GrpName = mytable.Rows(0).Item(0).ToString

            mytable = getSQLResult("select Sum(Debit),Sum(Credit),Sum(Disc),Sum(BankCharges) from tblCashBook where AcNo ='" & SqlText(AccountNo) & "' ", False)
            ' Val converts null sums to 0, and the numbers are stored back as strings.
            CashBookDebit = Val(mytable.Rows(0).Item(0).ToString)
            CashBookCredit = Val(mytable.Rows(0).Item(1).ToString)
            Disc = Val(mytable.Rows(0).Item(2).ToString)
            BankCharges = Val(mytable.Rows(0).Item(3).ToString)

            mytable = getSQLResult("select Sum(Debit),Sum(Credit) from tblDuesMaster where AccountNo ='" & SqlText(AccountNo) & "' ", False)
            DuesDebit = mytable.Rows(0).Item(0).ToString
            DuesCredit = mytable.Rows(0).Item(1).ToString

            If GrpName = "Sundry Debtors" Then

                CurrBalance = CType(Val(DuesDebit) - Val(Val(CashBookCredit) + Val(Disc)), String)
            ElseIf GrpName = "Sundry Creditors" Then

                CurrBalance = CType(Val(DuesCredit) - Val(Val(CashBookDebit) + Val(Disc)), String)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private ReadOnly KeyGenerator As New System.Security.Cryptography.RNGCryptoServiceProvider()

    ''' <summary>
    ''' Turns four random bytes into an unsigned 32-bit number and takes it modulo count, giving an
    ''' index from 0 to count - 1; count must be positive.
    ''' </summary>
    Private Function SecureIndex(ByVal count As Integer) As Integer
        Dim buffer(3) As Byte
        KeyGenerator.GetBytes(buffer)
        Return CInt(BitConverter.ToUInt32(buffer, 0) Mod CUInt(count))
    End Function

    ''' <summary>
    ''' Runs StartingActivation, then makes 20001 candidate keys (j from 0 to 20000), each of 16
    ''' characters drawn from a 32-character alphabet without I, L, O or 0. A key is inserted only
    ''' if it is not already in tblTesting, so repeats are skipped and fewer rows may be added.
    ''' Afterwards it assigns serial numbers to every key that has none.
    ''' </summary>
    Public Sub GenerateProductKey()
        StartingActivation()
        Dim StrArray As Char()
        Dim i As Integer

        For j = 0 To 20000

            StrArray = "ABCDEFGHJKMNPQRSTUVWXYZ123456789".ToCharArray()
            Var1 = ""
            For i = 0 To 15
                Var1 &= StrArray(SecureIndex(StrArray.Length))
            Next
            ' Mid is 1-based, so the 16 characters are split into four groups of four, for example
            ' ABCDEFGHJKMNPQRS becomes ABCD-EFGH-JKMN-PQRS.
            Var1 = Mid(Var1, 1, 4) & "-" & Mid(Var1, 5, 4) & "-" & Mid(Var1, 9, 4) & "-" & Mid(Var1, 13, 4)
            If Not isidexistActivation("select count(T1) from tblTesting where  T1 = '" & Var1 & "' ") Then
                getSQLResultActivation("Insert into tblTesting(T1) values( '" & Var1 & "')", False)

            End If
        Next
        GenerateSerialNo()
    End Sub
    ''' <summary>
    ''' Walks every key whose SerialNo is 'N' in T1 order, putting each key in Var2 before calling
    ''' RandomSerailNo, which reads Var2 to know which row to update. The activation connection is
    ''' closed when the loop ends.
    ''' </summary>
    Public Sub GenerateSerialNo()

        mytable = getSQLResultActivation("Select T1 from tblTesting where SerialNo='N' order by T1", False)
        For j = 0 To mytable.Rows.Count - 1
            Var2 = mytable.Rows(j).Item(0).ToString
            RandomSerailNo()
        Next
        conSoftActivation.Close()
    End Sub
    ''' <summary>
    ''' Builds a 12-digit serial in Var1 and stores it in T2 of the row keyed by Var2 only if no row
    ''' already uses it, marking SerialNo='Y' so later runs skip that key. Leading zeros are kept
    ''' because the serial is text.
    ''' </summary>
    Public Sub RandomSerailNo()
        Dim StrArray As Char()
        Dim i As Integer
        StrArray = "0123456789".ToCharArray()
        Var1 = ""
        For i = 1 To 12
            Var1 &= StrArray(SecureIndex(StrArray.Length))
        Next
        If Not isidexistActivation("select count(T2) from tblTesting where  T2 = '" & Var1 & "' ") Then

            getSQLResultActivation("Update tblTesting set T2='" & Var1 & "',SerialNo='Y' where T1='" & Var2 & "'", False)
        Else
            ' On a collision it calls itself to draw a new serial; recursion only goes deeper on
            ' repeated collisions among 10^12 possible values.
            RandomSerailNo()
        End If
    End Sub
    ''' <summary>
    ''' Builds a 12-digit random serial in Var1 in the same way but neither checks nor writes the
    ''' database.
    ''' </summary>
    Public Sub RandomizeSerialNo()
        Dim StrArray As Char()
        Dim i As Integer
        StrArray = "0123456789".ToCharArray()
        Var1 = ""
        For i = 1 To 12
            Var1 &= StrArray(SecureIndex(StrArray.Length))
        Next
    End Sub
    ''' <summary>
    ''' Runs strsql on conSoft and copies each named column of the first row into its global
    ''' setting, as text. If the query returns no rows, every setting keeps its previous value. A
    ''' missing column raises an exception at that column, so settings before it are updated and
    ''' those after it are not. The adapter and dataset are disposed only when a row was found.
    ''' </summary>
    Public Sub loadindividualControl(ByVal strsql As String)
        Try
            Dim dsIenter As New DataSet
            dsIenter.Clear()
            Dim dadIenter = New OleDbDataAdapter(strsql, conSoft)
            dadIenter.Fill(dsIenter, "tblControl")
            If dsIenter.Tables("tblControl").Rows.Count > 0 Then
                Dim drowl As DataRow
                drowl = dsIenter.Tables("tblControl").Rows(0)
                Version = drowl("Ver").ToString
                NegativeSalesAlert = drowl("NegativeSalesAlert").ToString
                GoInLossAlert = drowl("GoInLossAlert").ToString
                DeleteAlert = drowl("DeleteAlert").ToString
                ExitAlert = drowl("ExitAlert").ToString
                SMSFacility = drowl("SMSFacility").ToString
                EmailFacility = drowl("EmailFacility").ToString
                BarCodeFacility = drowl("BarCodeFacility").ToString
                NegativeSales = drowl("NegativeSales").ToString
                GoInLoss = drowl("GoInLoss").ToString
                VaccantInv = drowl("FillVacantInv").ToString
                UseRecycleBin = drowl("UseRecycleBin").ToString
                BackgroundMusic = drowl("BGMusic").ToString
                VAtAfterDisc = drowl("VATAfterDisc").ToString
                Minute = drowl("BackupMinute").ToString
                Backup1 = drowl("Backup1").ToString
                Backup2 = drowl("Backup2").ToString
                PenDriveBackup = drowl("PenDriveBackup").ToString
                TextCase = drowl("TextCase").ToString
                SInvMode = drowl("SInvMode").ToString
                PInvMode = drowl("PInvMode").ToString
                SDF = drowl("SDF").ToString
                PDF = drowl("PDF").ToString
                CDF = drowl("CDF").ToString
                MRPDisc = drowl("MRPDisc").ToString
                SchemeDisc = drowl("SchemeDisc").ToString
                BatchNoDropDown = drowl("BatchNoDropDown").ToString
                ImageStyleButton = drowl("ImageStyleButton").ToString
                LastSalesDetailsDisplay = drowl("LastSalesDetailsDisplay").ToString
                LastPurDetailsDisplay = drowl("LastPurDetailsDisplay").ToString
                SalesBatchAscending = drowl("SalesBatchAscending").ToString
                DisplayLastEntry = drowl("DisplayLastEntry").ToString
                ScreenResolution = drowl("ScreenResolution").ToString
                GST = drowl("GST").ToString
                GSTInclusive = drowl("GSTInclusive").ToString
                CalculateSales2Stock = drowl("CalculateSales2Stock").ToString
                CalculateSales3Stock = drowl("CalculateSales3Stock").ToString
                StockMaintenance = drowl("StockMaintenance").ToString
                LetterHeadPrefix = drowl("LetterHeadPrefix").ToString
                SMSCredit = drowl("SMSCredit").ToString
                EmailCredit = drowl("EmailCredit").ToString
                BackupOnline = drowl("BackupOnline").ToString
                FastTrack = drowl("FastTrack").ToString
                AutoBatch = drowl("AutoBatch").ToString
                Scrolling = drowl("Scrolling").ToString
                OpenDefaultPage = drowl("OpenDefaultPage").ToString
                TouchPad = drowl("TouchPad").ToString
                SalesPrefix = drowl("SalesPrefix").ToString
                AutoDuesInvNo = drowl("AutoDuesInvNo").ToString
                CompositionScheme = drowl("CompositionScheme").ToString
                SalesChallanGSTZero = drowl("SalesChallanGSTZero").ToString
                PurchaseChallanGSTZero = drowl("PurchaseChallanGSTZero").ToString
                GSTAuto125 = drowl("GSTAuto125").ToString
                SalesGridBatch = drowl("SalesGridBatch").ToString
                DagiLambaRate = drowl("DagiLamba").ToString
                MotaRate = drowl("Mota").ToString
                DagiMotaRate = drowl("DagiMota").ToString
                MansuriRate = drowl("Mansuri").ToString
                DagiMansuriRate = drowl("DagiMansuri").ToString
                MoisturePercent = drowl("Moisture").ToString
                DustRate = drowl("Dust").ToString
                KhakriRate = drowl("Khakhari").ToString
                SalesRateDecimal = drowl("SalesRateDecimal").ToString
                PurchaseRateDecimal = drowl("PurchaseRateDecimal").ToString
                NearExpiryAlert = drowl("NearExpiryAlert").ToString
                ' The text comparison is case-sensitive, so only "True" hides the VAT menu;
                ' nothing here shows it again.
                If GST = "True" Then
                    MDIForm.mnuVATMaster.Visible = False

                End If
                dadIenter.Dispose()
                dsIenter.Dispose()
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the print formats for the Pages and DF pair; when there is no match every field
    ''' becomes empty, so callers see no format set.
    ''' </summary>
    Public Sub LoadPrintingSetting()
        mytable = getSQLResult("Select FormatNo,FormatNo2,FormatNo3,DuplicateCopies,DosBasedPrinting from tblPrintingMaster where Pages= '" & SqlText(Pages) & "' and Sections='" & SqlText(DF) & "'", False)
        If mytable.Rows.Count > 0 Then
            PrintNo1 = mytable.Rows(0).Item(0).ToString
            PrintNo2 = mytable.Rows(0).Item(1).ToString
            PrintNo3 = mytable.Rows(0).Item(2).ToString
            DuplicateCopies = mytable.Rows(0).Item(3).ToString
            DosBasedPrinting = mytable.Rows(0).Item(4).ToString
        Else
            PrintNo1 = ""
            PrintNo2 = ""
            PrintNo3 = ""
            DuplicateCopies = ""
            DosBasedPrinting = ""
        End If
    End Sub
    ''' <summary>
    ''' Turns a tax-inclusive InclusiveRate into the pre-tax rate when the plan taxes on "Rate":
    ''' rate × 100 / (100 + percent). For example, 112 at 12 percent gives 112 × 100 / 112 = 100.
    ''' Any other plan or an unknown plan empties the value. Input and output share one variable, so
    ''' a second call divides again.
    ''' </summary>
    Public Sub RateInclusive()
        mytable = getSQLResult("Select * from tblVATMaster where VatPlan='" & SqlText(VatPlan) & "' ", False)
        If mytable.Rows.Count > 0 Then
            Dim VatOn As String
            Dim VatPer As String
            VatOn = mytable.Rows(0).Item("VatOn").ToString
            VatPer = mytable.Rows(0).Item("Per").ToString
            If VatOn = "Rate" Then
                InclusiveRate = CType(Val(InclusiveRate) * 100 / (Val(100) + Val(VatPer)), String)
            Else
                InclusiveRate = ""
            End If
        Else
            InclusiveRate = ""
        End If
    End Sub
    ''' <summary>
    ''' Loads the SMS gateway settings for SMSPages; if there is no row the previous settings stay
    ''' in place.
    ''' </summary>
    Public Sub SMSAuthetication()
        mytable = getSQLResult("Select * from tblSMSMaster where Pages='" & SqlText(SMSPages) & "' ", False)
        If mytable.Rows.Count > 0 Then
            SMSURL = mytable.Rows(0).Item("URL").ToString
            SMSUserName = mytable.Rows(0).Item("UName").ToString
            SMSPassword = mytable.Rows(0).Item("Pass").ToString
            SMSSenderId = mytable.Rows(0).Item("SenderId").ToString
            SMSTempId = mytable.Rows(0).Item("TempId").ToString
            SMSTypeNo = mytable.Rows(0).Item("SMSTypeNo").ToString
        End If
    End Sub
    ''' <summary>
    ''' Builds URL and sends it only when a network is available. The demo branch uses a fixed
    ''' template once and then sets SMSDemo to "False", so the next call uses the configured
    ''' gateway. In the configured form, SMSURL must already end with its query separator, and
    ''' SMSMessage is appended straight after tempid, so it must begin with its own parameter.
    ''' </summary>
    Public Sub SendSMS()
        Dim client As New System.Net.WebClient
        If My.Computer.Network.IsAvailable Then
            If SMSDemo = "True" Then
                URL = "http://www.smsjust.com/sms/user/urlsms.php?username=YOUR_SMS_USERNAME&pass=YOUR_SMS_PASSWORD&senderid=DEMOID&message=" & SMSMessage & "&dest_mobileno=" & SMSMobileNo & "&response=Y"
                SMSDemo = "False"
            Else
                URL = SMSURL & "username=" & SMSUserName & "&pass=" & SMSPassword & "&senderid=" & SMSSenderId & "&dest_mobileno=" & SMSMobileNo & "&tempid=" & SMSTempId & "" & SMSMessage & "&response=Y"
            End If
            SendSMSToMobile()
        End If
    End Sub
    ''' <summary>
    ''' Sends a GET request to URL and reads the whole response, which is then discarded; there is
    ''' no Try, so network errors reach the caller.
    ''' </summary>
    Public Sub SendSMSToMobile()
        Dim client As New System.Net.WebClient
        Dim stream As IO.Stream = client.OpenRead(URL)
        Dim reader As New IO.StreamReader(stream)
        Dim XL As String = reader.ReadToEnd
        stream.Close()
        reader.Close()
    End Sub
    ''' <summary>
    ''' Starts a spreadsheet application through late-bound COM, writes the column names as a bold
    ''' first row, then fills the data column by column from row 2, and saves to ExcelFileName. The
    ''' argument is only read.
    ''' </summary>
    Public Sub ExportToExcelNew(ByRef objDT As DataTable)
        Dim rindex As Integer
        Dim cindex As Integer
        Dim col, row As Integer
        Dim savepath As String = ""
        Dim objAppExcel As Object
        objAppExcel = CreateObject("Excel.Application")
        If objAppExcel Is Nothing Then
            MsgBox("It appears that Excel is not installed on this machine. This operation requires MS Excel to be installed on this machine.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Try
            With objAppExcel
                .SheetsInNewWorkbook = 1
                .Workbooks.Add()
                .Worksheets(1).Select()

                rindex = 1
                For col = 0 To objDT.Columns.Count - 1
                    ' In this loop rindex advances across columns, so header cells go into row 1
                    ' from column 1 onwards.
                    .cells(1, rindex).value = objDT.Columns(col).ColumnName
                    .cells(1, rindex).EntireRow.Font.Bold = True
                    rindex = rindex + 1
                Next

                rindex = 2
                cindex = 1
                For col = 0 To objDT.Columns.Count - 1
                    rindex = 2
                    For row = 0 To objDT.Rows.Count - 1
                        ' Cells are 1-based and shifted down one row for the header, so DataTable
                        ' row 0, column 0 lands in cell (2, 1).
                        .Cells(rindex, cindex).Value = objDT.Rows(row).ItemArray(col)
                        rindex = rindex + 1
                    Next
                    cindex = cindex + 1
                Next

                .ActiveCell.Worksheet.SaveAs(ExcelFileName)
            End With
            System.Runtime.InteropServices.Marshal.ReleaseComObject(objAppExcel)
            objAppExcel = Nothing
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' release process 
        Dim MyProcesses() As System.Diagnostics.Process

        Dim MyProcess As System.Diagnostics.Process

        ' Ends every process named EXCEL, not only the instance created above, and does so even
        ' when the export failed.
        MyProcesses = System.Diagnostics.Process.GetProcessesByName("EXCEL")

        For Each MyProcess In MyProcesses

            MyProcess.Kill()

        Next
    End Sub
    ''' <summary>
    ''' Returns at once for one fixed pair of MBId and CPUId. Otherwise, when a network is
    ''' available, it writes Version as UTF-8 text to Version.txt in the startup folder, uploads it
    ''' under a name made from RNo, and deletes the local file.
    ''' </summary>
    Public Sub UpdateVersionOnServer()
        If MBId = ".8QSH6Q1.CN7016611JG1TB." And CPUId = "BFEBFBFF00020655" Then
            Exit Sub
        End If
        If My.Computer.Network.IsAvailable Then
            Dim path As String
            path = Application.StartupPath & "\Version.txt"
            Dim fs As FileStream = File.Create(path)
            Dim info As Byte() = New UTF8Encoding(True).GetBytes(Version)
            fs.Write(info, 0, info.Length)
            fs.Close()
            ' The upload shows progress UI and uses a 500 millisecond connection timeout; a
            ' failure throws before the local file is deleted.
            My.Computer.Network.UploadFile(path, "ftp://updates.example//httpdocs//Version////" & RNo & ".txt", "YOUR_FTP_USERNAME", "YOUR_FTP_PASSWORD", True, 500)

            Kill(path)
        End If
    End Sub
End Module
End Namespace
