' Holds application-wide state as public module fields, shared by every form that imports this
' module: settings, permission strings, per-field screen options, SMS, email and backup settings,
' and scratch query text. It also provides helpers that run SQL text through OLE DB. Each
' getSQLResult variant opens its connection on demand, points the one shared sqlCmd at it, fills a
' new DataTable into the shared dbDataTable and returns it. On failure a variant shows a message
' box (getSQLResultSelf only when enabled) and returns Nothing. Because the command, adapter and
' table are module fields, calls must not overlap: each call rewrites the command text and
' replaces dbDataTable.
Imports System.Data.OleDb
Imports PATH.ModConnectivity
Imports PATH.Module1
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports System.Security.Cryptography
Namespace PATH
Partial Module ModFunction
    ''' <summary>
    ''' Set by MsgExitWindow to the button the user chose, Yes or No. Callers test this field after
    ''' the call rather than using the function's return value.
    ''' </summary>
    Public Answer As DialogResult
    Public BarCodePath, CompanyNature, FirmName, FirmCity, UserCategory As String
    ''' <summary>
    ''' Module-wide slots for query text. Being shared, a value set in one place stays visible to
    ''' any other code, and that code can overwrite it.
    ''' </summary>
    Public strQuery As String
    Public strQuery1 As String
    Public strQuery2 As String
    Public strQuery3 As String
    Public strQuery4 As String
    Public strQuery5 As String
    Public Where As String
    Public formname As String
    Public CompanyName1 As String
    Public InWords As String
    Public PayAmount As String
    Public CurrBalance As String
    Public DateOpening As String
    Public UserId As String
    Public dbname As String
    Public Datasource As String
    ''' <summary>
    ''' The single OleDbCommand that every getSQLResult variant reuses. Each call sets its
    ''' CommandText and Connection, so between calls it reflects whichever variant ran last.
    ''' </summary>
    Public sqlCmd As OleDbCommand = New OleDbCommand()
    Public CompanyDetails, ComputerDetails As String
    Public Password, HighSecurityPassword, DetailsFrom, DetailsFromCashBook, DetailsFromSales, DetailsFromPurchase, DetailsFromCN, DetailsFromDN, DetailsFromProduct, DetailsFromAccount, DetailsFromSS As String
    Public NegativeSalesAlert, GoInLossAlert, NegativeSales, GoInLoss, LastRateAutoAccept, VaccantInv As String
    Public YearFirst, Scroll2, YearLast, LstBackup As String
    Public SalesVat, SalesVatFood, PurVat, PurVatFood, Website As String
    Public UserName, TrailVersion, Version, SoftwareBrand As String
    Public DuplicateCopies, DosBasedPrinting As String
    Public PrintNo, PrintNo1, PrintNo2, PrintNo3, DF, Pages As String
    Public CalculationOn As String
    Public VatPlan As String
    Public InclusiveRate As String
    ''' <summary>
    ''' ErrorMessage and TableName steer getSQLResultSelf. Only the exact string "True" in
    ''' ErrorMessage lets it show errors, and TableName is put in front of the message text.
    ''' </summary>
    Public FinalInsert, ErrorMessage, TableName As String
    Public DBLocation As String
    Public CBPack As String
    Public CurrQtyCB As String
    Public SalesChallanGSTZero, PurchaseChallanGSTZero, CurrQtyCase As String
    Public CompanyGSTIN As String
    Public OpenWebsite As String
    Public SoftwareValidity As String
    Public SearchNo, DFLedger, strAuthUrl As String
    Public UserIdForRights As String
    Public ExitAlert, DeleteAlert, UseRecycleBin, UserScrolling, TextCase, SInvMode, PInvMode As String
    Public SDF As String
    Public PDF As String
    Public CDF As String
    Public MRPDisc As String
    Public SchemeDisc As String
    Public BatchNoDropDown As String
    Public ImageStyleButton As String
    Public LastSalesDetailsDisplay, LastPurDetailsDisplay, SalesBatchAscending As String
    Public DisplayLastEntry As String
    Public Scrolling As String
    Public Remarks As String
    Public ScreenResolution As String
    Public GST, ExpiryDays As String
    Public GSTInclusive As String
    Public StockMaintenance As String
    Public OpenDefaultPage, TouchPad As String
    Public LetterHeadPrefix As String
    Public SalesPrefix As String
    Public SMSCredit, EmailCredit, BackupOnline, FastTrack As String
    Public AutoBatch, AutoDuesInvNo As String
    Public CompositionScheme As String
    Public GSTAuto125 As String
    Public SalesGridBatch As String
    Public DagiLambaRate As String
    Public MotaRate As String
    Public DagiMotaRate As String
    Public MansuriRate As String
    Public DagiMansuriRate As String
    Public MoisturePercent As String
    Public DustRate As String
    Public KhakriRate As String
    Public SalesRateDecimal As String
    Public PurchaseRateDecimal As String
    Public NearExpiryAlert, VAtAfterDisc, SecurityAlert As String
    Public BackgroundMusic As String
    Public Datetime1 As String
    Public SMSFacility, EmailFacility, BarCodeFacility, VATDescription As String
    Public Time1 As String
    Public Var6 As String
    Public Var7 As String
    Public Var8 As String
    Public Var9 As String
    Public Var10 As String
    ''' <summary>
    ''' These Boolean flags all start as False until some other code sets them.
    ''' </summary>
    Public FlagAcStation As Boolean = False
    Public FlagAcSalesMan As Boolean = False
    Public FlagAcCity As Boolean = False
    Public FlagSMSDetails As Boolean = False
    Public FlagProductGroup As Boolean = False
    Public FlagProductCompany As Boolean = False
    Public FlagProductComposition As Boolean = False
    Public FlagProductUnit As Boolean = False
    Public FlagProductGodown As Boolean = False
    Public FlagVideoHelp As Boolean = False
    Public FlagProductRackNo As Boolean = False
    ''' <summary>
    ''' Setting values in these groups are kept as strings, not Booleans, so whatever reads them
    ''' must compare text.
    ''' </summary>
    Public Var5Sales, SalesNew, SalesUpdate, SalesDelete, SalesPrint, SalesReports, SalesTransfer,
           SalesSearch, SalesControlRoom As String
    Public Sales2, Sales2New, Sales2Update, Sales2Delete, Sales2Print, Sales2Reports, Sales2Transfer,
           Sales2Search, Sales2ControlRoom As String
    Public Sales3, Sales3New, Sales3Update, Sales3Delete, Sales3Print, Sales3Reports, Sales3Transfer,
           Sales3Search, Sales3ControlRoom As String
    Public Purchase, PurchaseNew, PurchaseUpdate, PurchaseDelete, PurchasePrint, PurchaseReports, PurchaseTransfer,
           PurchaseSearch, PurchaseControlRoom As String
    Public OrderBook, OrderBookNew, OrderBookUpdate, OrderBookDelete, OrderBookPrint, OrderBookReports, OrderBookSearch,
           OrderBookControlRoom As String
    Public Quotation, QuotationNew, QuotationUpdate, QuotationDelete, QuotationPrint, QuotationReports, QuotationSearch,
           QuotationControlRoom As String
    Public Adjustment, AdjustmentNew, AdjustmentUpdate, AdjustmentDelete As String
    Public LetterHead, LetterHeadNew, LetterHeadUpdate, LetterHeadDelete, LetterHeadPrint, LetterHeadGrid,
           LetterHeadSearch, LetterHeadControlRoom As String
    Public CashBook, CashBookNew, CashBookUpdate, CashBookDelete, CashBookGrid, CashBookSearch, CashBookPrint,
           CashBookControlRoom As String
    Public StockStatement, StockStatementNew, StockStatementUpdate, StockStatementDelete, StockStatementSearch,
           StockStatementPrint, StockStatementControlRoom As String
    Public CreditNote, CreditNoteNew, CreditNoteUpdate, CreditNoteDelete, CreditNoteSearch, CreditNotePrint,
           CreditNoteAdjust, CreditNoteReports, CreditNoteControlRoom As String
    Public DebitNote, DebitNoteNew, DebitNoteUpdate, DebitNoteDelete, DebitNoteSearch, DebitNotePrint, DebitNoteAdjust,
           DebitNoteReports, DebitNoteControlRoom As String
    Public Godown, GodownNew, GodownUpdate, GodownDelete As String
    Public EmployeeAttendance, EmployeeAttendanceNew, EmployeeAttendanceUpdate, EmployeeAttendanceDelete,
           EmployeeAttendanceGrid, EmployeeAttendanceSearch As String
    Public EmployeeLeave, EmployeeLeaveNew, EmployeeLeaveUpdate, EmployeeLeaveDelete, EmployeeLeaveGrid,
           EmployeeLeaveSearch As String
    Public EmployeeSalary, EmployeeSalaryNew, EmployeeSalaryUpdate, EmployeeSalaryDelete, EmployeeSalaryGrid,
           EmployeeSalarySearch As String
    Public EmployeeInsentive, EmployeeInsentiveNew, EmployeeInsentiveUpdate, EmployeeInsentiveDelete,
           EmployeeInsentiveGrid, EmployeeInsentiveSearch As String
    Public ProductMaster, ProductNew, ProductUpdate, ProductDelete, ProductGrid, ProductSearch, ProductBatchNew,
           ProductBatchUpdate, ProductBatchDelete, ProductControlRoom As String
    Public AccountMaster, AccountNew, AccountUpdate, AccountDelete, AccountGrid, AccountSearch, AccountOpNew,
           AccountOpUpdate, AccountOpDelete, AccountOpHolds, AccountControlRoom As String
    Public GeneralMaster, GeneralNew, GeneralUpdate, GeneralDelete, GeneralGrid, GeneralSearch,
           GeneralControlRoom As String
    Public UserMaster, UserNew, UserUpdate, UserDelete, UserGrid, UserSearch, UserRights As String
    Public Stock, Register, Sales, SalesStopAccountName, SalesStopMode, SalesStopSalesMan, SalesStopA1, SalesStopA2,
           SalesStopA3, SalesStopA4, SalesStopA5, SalesStopCompany, SalesStopComposition, SalesStopCurrentBalance,
           SalesStopTransport, SalesStopDetails, SalesStopCode, SalesStopProductName, SalesStopMRP, SalesStopRate,
           SalesStopQty, SalesStopFree, SalesStopDisc, SalesStopSchemeDisc, SalesStopSize, SalesStopCB,
           SalesStopBonus, SalesStopCurrentQty, SalesStopC1, SalesStopC2, SalesStopC3,
           SalesStopC4, SalesStopC5, SalesStopBatchNo1, SalesStopBatchNo2, SalesStopExpiry, SalesStopVAT, SalesStopGodown, SalesStopCST, SalesStopExice, SalesStopSurcharge,
           SalesStopRemarks, SalesStopStepDisc As String
    Public ProdStopCompany, ProdStopSalesVAT, ProdStopPurchaseVAT, ProdStopCBPack, ProdStopMinQty, ProdStopCode,
           ProdStopId, ProdStopGroup, ProdStopComposition, ProdStopUnit, ProdStopPacking, ProdStopRackNo,
           ProdStopHighlight, ProdStopAllowInInv, ProdStopDiscountAllow, ProdStopMaxQty, ProdStopMinMarzine,
           ProdStopBatch, ProdStopEXP, ProdStopMRP, ProdStopSRateA, ProdStopSRateB, ProdStopSRateC,
           ProdStopPurchaseRate, ProdStopOpQty, ProdStopCST, ProdStopExice, ProdStopSurcharge, ProdStopGodown,
           ProdStopCategory, ProdStopGST, ProdStopCess, ProdStopHSNCode, ProdStopCommodity, ProdStopOpeningDate, ProdStopStatus, ProdStopOpeningDate2 As String
    Public AcStopAddress, AcStopMobileNo, AcStopEmail, AcStopTINNo, AcStopCSTNo, AcStopDLNo, AcStopStatus, AcStopPrefix,
           AcStopBillingOn, AcStopNameToPrint,
           AcStopMS, AcStopCity, AcStopStation, AcStopSalesMan, AcStopCashDisc, AcStopCreditDisc, AcStopCreditAllow,
           AcStopCreditDays,
           AcStopCreditLimit, AcStopLockingDays, AcStopBillsForLocking, AcStopAcNo, AcStopGroup, AcStopAcName,
           AcStopAadhaar, AcStopPAN, AcStopDuesAdjust, AcStopMode, AcStopWages, AcStopODr, AcStopOCr, AcStopOpDate, AcStopInvNo, AcStopDated,
           AcStopDueDate, AcStopDebit, AcStopCredit, AcStopRemarks, AcStopOpDate2, AcStopState, AcStopStateCode, AcStopGSTIN, CompanyEmail As String
    Public CompanyPrefix, CompanyAddress As String
    Public FYear, FYear2, FYearUpdate As String
    Public DFAccount As String
    Public CompanyStopPrefix, CompanyStopProprietor, CompanyStopAddress1, CompanyStopAddress2, CompanyStopCity,
           CompanyStopMobileNo1, CompanyStopMobileNo2, CompanyStopDLNo, CompanyStopTINNo, CompanyStopEmail,
           CompanyStopCAEmail, CompanyStopCSTNo, CompanyStopWebsite, CompanyStopNature, CompanyStopStatus As String
    Public PurchaseStopAccountName, PurchaseStopMode, PurchaseStopPurchaseMan, PurchaseStopA1, PurchaseStopA2,
           PurchaseStopA3, PurchaseStopA4, PurchaseStopA5, PurchaseStopCompany, PurchaseStopComposition,
           PurchaseStopCurrentBalance, PurchaseStopTransport, PurchaseStopLRNo, PurchaseStopLRDate, PurchaseStopCases,
           PurchaseStop, PurchaseStopDetails, PurchaseStopCode, PurchaseStopProductName, PurchaseStopMRP,
           PurchaseStopRate,
           PurchaseStopQty, PurchaseStopFree, PurchaseStopDisc, PurchaseStopSchemeDisc, PurchaseStopSize, PurchaseStopCB, PurchaseStopBonus, PurchaseStopStepDisc, PurchaseStopSRateA, PurchaseStopSRateB, PurchaseStopSRateC, PurchaseStopSDisc, PurchaseStopSCst, PurchaseStopSExice, PurchaseStopSSurcharge, PurchaseStopSBonus,
           PurchaseStopSBatchInInv,
           PurchaseStopCurrentQty, PurchaseStopC1, PurchaseStopC2, PurchaseStopC3, PurchaseStopC4,
           PurchaseStopC5,
           PurchaseStopBatchNo1, PurchaseStopBatchNo2, PurchaseStopExpiry, PurchaseStopVAT, PurchaseStopGodown, PurchaseStopCST, PurchaseStopExice, PurchaseStopSurcharge, PurchaseStopRemarks As String
    ''' <summary>
    ''' DataTable slots that stay Nothing until assigned elsewhere. Code that reads them before
    ''' assignment gets Nothing, not an empty table.
    ''' </summary>
    Public mytable1 As DataTable
    Public mytable2 As DataTable
    Public mytable3 As DataTable
    Public mytable4 As DataTable
    Public mytable5 As DataTable

    Public SMSDemo, SMSURL, SMSPages, URL, SMSSenderId, SMSUserName, SMSPassword, SMSTempId, SMSTypeNo, SMSMobileNo, SMSMessage As String
    Public EmailHost, EmailId, EmailPassword, EmailDepartment, EmailSubject, EmailBody As String
    Public Backup1, Backup2, PenDriveBackup As String

    Public ExcelFileName As String

    ''' <summary>
    ''' Adapter slots that stay Nothing until assigned. They are separate from dbSqlAdapter, which
    ''' the getSQLResult variants replace on every call.
    ''' </summary>
    Public report1, report2, report3, report4, report5 As OleDbDataAdapter
    ''' <summary>
    ''' Replaced by a new DataTable on each getSQLResult call and returned. A caller that kept an
    ''' earlier result keeps that older table, while later reads of this field see only the latest
    ''' one.
    ''' </summary>
    Public dbDataTable As DataTable
    Public objDT As DataTable
    Public dbSqlConnection As SqlConnection
    Public dbSqlCommand As OleDbCommand
    ''' <summary>
    ''' Recreated by every getSQLResult variant. Its SelectCommand is always the shared sqlCmd, so
    ''' it holds no state of its own between calls.
    ''' </summary>
    Public dbSqlAdapter As OleDbDataAdapter
    Public MdiShow As Boolean = False
    Public RoomNoForBooking, RoomRequest As String
    Public GeneralOpen As Boolean
    Public LastBackup As Date
    Public Minute, kount As Integer
    Public Kount1 As Integer
    Public i, j, k As Integer
    Public flagInsert As Boolean = False
    ''' <summary>
    ''' Shows a Yes/No exit prompt and records the chosen button in Answer. Callers read Answer
    ''' afterwards to decide whether to close.
    ''' </summary>
    Public Function MsgExitWindow()
        Answer = MessageBox.Show("Do you want to Exit ?", "PATH", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
    End Function
    ''' <summary>
    ''' Shows a critical-icon notice that the user lacks permission. Nothing is returned or
    ''' recorded, so the caller still has to stop the action itself.
    ''' </summary>
    Public Function MsgPermision()
        MsgBox("You have not permission.", MsgBoxStyle.Critical)
    End Function

    ''' <summary>
    ''' Binds Combo to the rows SQL returns on conSoft and shows the DisplayMember column. With On
    ''' Error Resume Next, a failing step is skipped and the next still runs: if Fill fails, the
    ''' combo is bound to an empty table and ends up empty rather than raising.
    ''' </summary>
    Public Sub FillCombo(ByRef Combo As ComboBox, ByVal Cnn As OleDb.OleDbConnection, ByVal SQL As String, ByVal DisplayMember As String, Optional ByVal ValueMember As String = "")
        On Error Resume Next
        ' The adapter opens conSoft for the Fill if it is closed and closes it again afterwards;
        ' if it is already open, the adapter leaves it open.
        Dim DA As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(SQL, conSoft)
        Dim DT As DataTable = New DataTable
        DA.Fill(DT)
        With Combo
            ' On a repeat call the combo already has a DataSource, so Items.Clear raises an error
            ' that Resume Next skips. The DataSource assignment below then replaces the old rows
            ' anyway.
            .Items.Clear()
            ' The table is set as DataSource only after the old items are cleared. DisplayMember
            ' comes first, so the row DataSource selects shows (and raises TextChanged and
            ' SelectedIndexChanged with) its value, not the row type.
            .DisplayMember = DisplayMember
            .DataSource = DT
            ' With an empty ValueMember, SelectedValue returns the whole DataRowView of the
            ' selected row instead of one column's value.
            If ValueMember <> "" Then .ValueMember = ValueMember
        End With

    End Sub
    ''' <summary>
    ''' Same binding as FillCombo, but the query runs on conSoftStart. Here DataSource is set before
    ''' DisplayMember, the reverse of FillCombo's order, which brings the effect described in
    ''' FillCombo's note on that order.
    ''' </summary>
    Public Sub FillComboStart(ByRef Combo As ComboBox, ByVal Cnn As OleDb.OleDbConnection, ByVal SQL As String, ByVal DisplayMember As String, Optional ByVal ValueMember As String = "")
        On Error Resume Next
        Dim DA As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(SQL, conSoftStart)
        Dim DT As DataTable = New DataTable
        DA.Fill(DT)
        With Combo
            .Items.Clear()
            .DataSource = DT
            .DisplayMember = DisplayMember
            If ValueMember <> "" Then .ValueMember = ValueMember
        End With
    End Sub
    ''' <summary>
    ''' Runs cmdSqlText on conSoft and returns the filled table; on any error it shows a message and
    ''' returns Nothing, so callers must check for Nothing. Fill executes any statement, so an
    ''' INSERT runs and returns an empty table. That is why a duplicate-key failure can reach the
    ''' handler below.
    ''' </summary>
    Public Function getSQLResult(ByVal cmdSqlText As String, Optional ByVal initFlag As Boolean = False) As DataTable
        Try
            ' Only a Closed connection is opened. It stays open afterwards, and Fill does not
            ' close a connection it found open, so later calls reuse it.
            If conSoft.State = ConnectionState.Closed Then conSoft.Open()
            ' Order of resets: if Open above throws, dbDataTable still holds the previous call's
            ' result. Past this point, a failure in Fill leaves dbDataTable as the new table,
            ' empty or partly filled.
            dbDataTable = Nothing
            dbSqlAdapter = New OleDbDataAdapter
            dbDataTable = New DataTable
            sqlCmd.CommandType = CommandType.Text
            sqlCmd.CommandText = cmdSqlText
            dbSqlAdapter.SelectCommand = sqlCmd
            ' Setting Connection through SelectCommand changes the shared sqlCmd itself. The
            ' command stays bound to conSoft until another variant rebinds it.
            dbSqlAdapter.SelectCommand.Connection = conSoft
            dbSqlAdapter.Fill(dbDataTable)

            Return dbDataTable
        Catch ex As Exception

            ' The message is matched as the exact full text. Any other wording falls to the
            ' general branch and shows the engine's own message.
            If ex.Message = "The changes you requested to the table were not successful because they would create duplicate values in the index, primary key, or relationship. Change the data in the field or fields that contain duplicate data, remove the index, or redefine the index to permit duplicate entries and try again." Then
                MsgBox("Name is already exits.")
            Else
                MsgBox(ex.Message)
            End If

        End Try

    End Function
    ''' <summary>
    ''' Same steps as getSQLResult but against conSoft1718. Because sqlCmd is shared, this call
    ''' rebinds it from whichever connection the previous call used.
    ''' </summary>
    Public Function getSQLResult1718(ByVal cmdSqlText As String, Optional ByVal initFlag As Boolean = False) As DataTable
        Try
            ' As in getSQLResult, only the Closed state triggers Open, and the connection stays
            ' open for later calls.
            If conSoft1718.State = ConnectionState.Closed Then conSoft1718.Open()
            dbDataTable = Nothing
            dbSqlAdapter = New OleDbDataAdapter
            dbDataTable = New DataTable
            sqlCmd.CommandType = CommandType.Text
            sqlCmd.CommandText = cmdSqlText
            dbSqlAdapter.SelectCommand = sqlCmd
            dbSqlAdapter.SelectCommand.Connection = conSoft1718
            dbSqlAdapter.Fill(dbDataTable)

            Return dbDataTable
        Catch ex As Exception

            ' Same exact-text match as in getSQLResult; a failing call shows its message and
            ' returns Nothing.
            If ex.Message = "The changes you requested to the table were not successful because they would create duplicate values in the index, primary key, or relationship. Change the data in the field or fields that contain duplicate data, remove the index, or redefine the index to permit duplicate entries and try again." Then
                MsgBox("Name is already exits.")
            Else
                MsgBox(ex.Message)
            End If

        End Try

    End Function
    ''' <summary>
    ''' Runs on conSoft like getSQLResult, but errors reach the user only when ErrorMessage is
    ''' exactly "True". With any other value, including an empty string or Nothing, a failure is
    ''' silent and the function just returns Nothing.
    ''' </summary>
    Public Function getSQLResultSelf(ByVal cmdSqlText As String, Optional ByVal initFlag As Boolean = False) As DataTable
        Try
            If conSoft.State = ConnectionState.Closed Then conSoft.Open()
            dbDataTable = Nothing
            dbSqlAdapter = New OleDbDataAdapter
            dbDataTable = New DataTable
            sqlCmd.CommandType = CommandType.Text
            sqlCmd.CommandText = cmdSqlText
            dbSqlAdapter.SelectCommand = sqlCmd
            dbSqlAdapter.SelectCommand.Connection = conSoft
            dbSqlAdapter.Fill(dbDataTable)

            Return dbDataTable
        Catch ex As Exception
            ' Callers can set ErrorMessage to something other than "True" before a batch of
            ' statements to suppress the message boxes. They can still tell a failure from a
            ' result by a return of Nothing.
            If ErrorMessage = "True" Then
                If ex.Message = "The changes you requested to the table were not successful because they would create duplicate values in the index, primary key, or relationship. Change the data in the field or fields that contain duplicate data, remove the index, or redefine the index to permit duplicate entries and try again." Then
                    ' With TableName set to "Account", the user sees "Account Name is already
                    ' exits."
                    MsgBox(TableName + " Name is already exits.")
                Else
                    ' Here TableName is joined directly to the engine text with no separator
                    ' between them.
                    MsgBox(TableName + ex.Message)
                End If
            End If
        End Try

    End Function
    ''' <summary>
    ''' Same steps as getSQLResult against ConSoftImport, with the same Nothing-on-failure result.
    ''' </summary>
    Public Function getSQLResultImport(ByVal cmdSqlText As String, Optional ByVal initFlag As Boolean = False) As DataTable
        Try
            ' Only a Closed ConSoftImport is opened here, and it is left open when the call
            ' returns.
            If ConSoftImport.State = ConnectionState.Closed Then ConSoftImport.Open()
            dbDataTable = Nothing
            dbSqlAdapter = New OleDbDataAdapter
            dbDataTable = New DataTable
            sqlCmd.CommandType = CommandType.Text
            sqlCmd.CommandText = cmdSqlText
            dbSqlAdapter.SelectCommand = sqlCmd
            dbSqlAdapter.SelectCommand.Connection = ConSoftImport
            dbSqlAdapter.Fill(dbDataTable)
            Return dbDataTable
        Catch ex As Exception
            ' The duplicate-key error gets a short message. Every other failure shows its own
            ' message and returns Nothing.
            If ex.Message = "The changes you requested to the table were not successful because they would create duplicate values in the index, primary key, or relationship. Change the data in the field or fields that contain duplicate data, remove the index, or redefine the index to permit duplicate entries and try again." Then
                MsgBox("Name is already exits.")
            Else
                MsgBox(ex.Message)
            End If
        End Try
    End Function
    ''' <summary>
    ''' Same steps as getSQLResult against conSoft1. Like the other variants, it overwrites the
    ''' shared sqlCmd, dbSqlAdapter and dbDataTable.
    ''' </summary>
    Public Function getSQLResult1(ByVal cmdSqlText As String, Optional ByVal initFlag As Boolean = False) As DataTable
        Try
            If conSoft1.State = ConnectionState.Closed Then conSoft1.Open()
            dbDataTable = Nothing
            dbSqlAdapter = New OleDbDataAdapter
            dbDataTable = New DataTable
            sqlCmd.CommandType = CommandType.Text
            sqlCmd.CommandText = cmdSqlText
            dbSqlAdapter.SelectCommand = sqlCmd
            dbSqlAdapter.SelectCommand.Connection = conSoft1
            dbSqlAdapter.Fill(dbDataTable)

            Return dbDataTable
        Catch ex As Exception

            ' Same exact-text duplicate-key match as the other variants; every other failure shows
            ' the engine message and returns Nothing.
            If ex.Message = "The changes you requested to the table were not successful because they would create duplicate values in the index, primary key, or relationship. Change the data in the field or fields that contain duplicate data, remove the index, or redefine the index to permit duplicate entries and try again." Then
                MsgBox("Name is already exits.")
            Else
                MsgBox(ex.Message)
            End If

        End Try

    End Function
End Module
End Namespace
