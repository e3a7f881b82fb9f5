Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Windows.Forms

Namespace PATH
Partial Module ModFunction

    ''' <summary>
    ''' Computes account balances, ledger totals and batch stock quantities by summing columns from
    ''' many tables through getSQLResult, passing data in and out through module-level string fields
    ''' instead of parameters or return values. A caller first sets the inputs a routine reads
    ''' (AccountNo, Groupp, AcSummaryWhere, ProductId, BatchId, StockOnDate, StockOnDateOp, the
    ''' CalculateSales flags, and for DutiesAndTaxes also ODr, OCr, Var1 and Var2), then calls it
    ''' and reads fields such as CBalance, Dr, Cr, DrCr, Var1, Var2 or CurrQty. Every routine
    ''' overwrites mytable, and several reuse Var1 to Var5 as scratch, so results must be read
    ''' before another routine runs. Amounts go through Val and are stored as formatted strings.
    ''' </summary>
    Public AcSummaryWhere, ProductId, BatchId, CurrQty, AccountNo As String
    Public Cr, Dr, DuesCr, DuesDr, CashCr, CashDr, Disc, Interest, ChequeReturnCr, ChequeReturnDr, CN, DN As String
    Public BankCharges, BankCr, BankDr As String
    Public ODr, OCr, Groupp, CBalance As String
    Public DrCr As String
    Public StockOnDate, StockOnDateOp As String
    Public CalculateSales2Stock, CalculateSales3Stock, Var1, Var2, Var3, Var4, Var5 As String
    Public mytable As DataTable

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, e.g. ab'c
    ''' becomes ab''c; the filter fields AcSummaryWhere, StockOnDate and StockOnDateOp are appended
    ''' unescaped, so they must already be valid SQL fragments starting with "and".
    ''' </summary>
    Private Function SqlValue(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Var3 collects the debit side (ODr plus the incoming Var1 plus VAT on purchases and credit
    ''' notes) and Var4 the credit side (OCr plus the incoming Var2 plus VAT on sales, debit notes
    ''' and the optional sales tables). The net goes to one side: Var3 100 and Var4 150 give Var1
    ''' "0" and Var2 50, while Var3 150 and Var4 100 give Var1 -50, keeping the minus sign.
    ''' </summary>
    Public Sub DutiesAndTaxes()
        'Purchase
        mytable = getSQLResult("select Sum(VatAmt) from tblPurchaseMaster ", False)
        ' Sum over no rows yields DBNull, whose ToString is an empty string and Val of that is 0,
        ' so an empty table adds nothing.
        Var3 = Format(CDec(Val(ODr) + Val(Var1) + Val((mytable.Rows.Item(0).Item(0).ToString))), "0.00")
        'CreditNote
        mytable = getSQLResult("select Sum(VatAmt) from tblCreditNoteMaster ", False)
        Var3 = Format(CDec(Val(Var3) + Val((mytable.Rows.Item(0).Item(0).ToString))), "0.00")
        'Sales
        mytable = getSQLResult("select Sum(VatAmt) from tblSalesMaster ", False)
        Var4 = Format(CDec(Val(OCr) + Val(Var2) + Val((mytable.Rows.Item(0).Item(0).ToString))), "0.00")
        'DebitNote
        mytable = getSQLResult("select Sum(VatAmt) from tblDebitNoteMaster ", False)
        Var4 = Format(CDec(Val(Var4) + Val((mytable.Rows.Item(0).Item(0).ToString))), "0.00")
        ' The flag is compared with the exact string "True", so any other text, including "true",
        ' skips the extra table.
        If CalculateSales2Stock = "True" Then
            mytable = getSQLResult("select Sum(VatAmt) from tblSalesMaster2 ", False)
            Var4 = Format(CDec(Val(Var4) + Val((mytable.Rows.Item(0).Item(0).ToString))), "0.00")
        End If
        If CalculateSales3Stock = "True" Then
            mytable = getSQLResult("select Sum(VatAmt) from tblSalesMaster3 ", False)
            Var4 = Format(CDec(Val(Var4) + Val((mytable.Rows.Item(0).Item(0).ToString))), "0.00")
        End If
        '----------------------------------Calculation----------------------------------
        Var5 = Val(Var4) - Val(Var3)
        If Val(Var5) > 0 Then
            Var1 = "0"
            Var2 = Val(Var5)
        Else
            Var1 = Var5
            Var2 = "0"
        End If
    End Sub
    ''' <summary>
    ''' Net purchases (Total less SplDiscAmt) minus net debit notes; a positive result is a debit in
    ''' Var1, otherwise Var2 receives the zero or negative value, e.g. purchases 800 and debit notes
    ''' 200 give Var1 600 and Var2 "0".
    ''' </summary>
    Private Sub PurchaseAc()
        '---------------------------------Purchase--------------------------------
        mytable = getSQLResult("select Sum(Total),Sum(SplDiscAmt) from tblPurchaseMaster ", False)
        Var3 = Format(CDec(Val(Val(mytable.Rows.Item(0).Item(0).ToString) - Val(Val((mytable.Rows.Item(0).Item(1).ToString))))), "0.00")
        '---------------------------------DebitNote-------------------------------
        mytable = getSQLResult("select Sum(Total),Sum(SplDiscAmt) from tblDebitNoteMaster ", False)
        Var4 = Format(CDec(Val(Val(mytable.Rows.Item(0).Item(0).ToString) - Val(Val((mytable.Rows.Item(0).Item(1).ToString))))), "0.00")
        '----------------------------------Calculation----------------------------------
        Var5 = Val(Var3) - Val(Var4)
        If Val(Var5) > 0 Then
            Var2 = "0"
            Var1 = Var5
        Else

            Var2 = Val(Var5)
            Var1 = "0"
        End If
    End Sub
    ''' <summary>
    ''' Mirror of PurchaseAc: net sales from up to three sales tables minus net credit notes, with a
    ''' positive result placed on the credit side in Var2 and a zero or negative one in Var1.
    ''' </summary>
    Private Sub SalesAc()
        '---------------------------------Sales--------------------------------
        mytable = getSQLResult("select Sum(Total),Sum(SplDiscAmt) from tblSalesMaster ", False)
        Var3 = Format(CDec(Val(Val(mytable.Rows.Item(0).Item(0).ToString) - Val(Val((mytable.Rows.Item(0).Item(1).ToString))))), "0.00")
        If CalculateSales2Stock = "True" Then
            mytable = getSQLResult("select Sum(Total),Sum(SplDiscAmt) from tblSalesMaster2 ", False)
            Var3 = Format(CDec(Val(Val(Var3) + Val(mytable.Rows.Item(0).Item(0).ToString) - Val(Val((mytable.Rows.Item(0).Item(1).ToString))))), "0.00")
        End If
        If CalculateSales3Stock = "True" Then
            mytable = getSQLResult("select Sum(Total),Sum(SplDiscAmt) from tblSalesMaster3 ", False)
            Var3 = Format(CDec(Val(Val(Var3) + Val(mytable.Rows.Item(0).Item(0).ToString) - Val(Val((mytable.Rows.Item(0).Item(1).ToString))))), "0.00")
        End If
        '-------------------------------CreditNote-------------------------------
        mytable = getSQLResult("select Sum(Total),Sum(SplDiscAmt) from tblCreditNoteMaster ", False)
        Var4 = Format(CDec(Val(Val(mytable.Rows.Item(0).Item(0).ToString) - Val(Val((mytable.Rows.Item(0).Item(1).ToString))))), "0.00")
        '----------------------------------Calculation----------------------------------
        Var5 = Val(Var3) - Val(Var4)
        If Val(Var5) > 0 Then
            Var2 = Val(Var5)
            Var1 = "0"
        Else
            Var2 = "0"
            Var1 = Var5
        End If
    End Sub
    ''' <summary>
    ''' Results are left in CBalance, Dr, Cr and DrCr rather than returned; Groupp decides which
    ''' side counts as positive, and AcSummaryWhere limits every transaction query but not the
    ''' opening balance.
    ''' </summary>
    Public Function CurrentBalance()
        mytable = getSQLResult("select Sum(ODr),Sum(OCr) from tblAccountMaster  where AccountNo='" & SqlValue(AccountNo) & "' ", False)

        ODr = mytable.Rows.Item(0).Item(0).ToString
        OCr = mytable.Rows.Item(0).Item(1).ToString
        '------------------------------------------DuesMaster--------------
        mytable = getSQLResult("select Sum(Credit),Sum(Debit) from tblDuesMaster where AccountNo ='" & SqlValue(AccountNo) & "' " & AcSummaryWhere & "", False)
        DuesCr = Val(mytable.Rows.Item(0).Item(0).ToString)
        DuesDr = Val(mytable.Rows.Item(0).Item(1).ToString)
        '-----------------CashBook----
        mytable = getSQLResult("select Sum(Credit),Sum(Debit),Sum(Disc),Sum(Interest) from tblCashBook where AcNo ='" & SqlValue(AccountNo) & "' " & AcSummaryWhere & " ", False)
        CashCr = Val(mytable.Rows.Item(0).Item(0).ToString)
        CashDr = Val(mytable.Rows.Item(0).Item(1).ToString)
        Disc = Val(mytable.Rows.Item(0).Item(2).ToString)
        Interest = Val(mytable.Rows.Item(0).Item(3).ToString)
        '-----------------Salary----
        mytable = getSQLResult("select Sum(Total) from tblEmployeeSalary  where EmployeeId='" & SqlValue(AccountNo) & "' " & AcSummaryWhere & "", False)
        ' Salary rows keyed by the same id are treated as extra credits to the account.
        CashCr = Val(CashCr) + Val(mytable.Rows.Item(0).Item(0).ToString)


        '-----------------Labor----
        mytable = getSQLResult("select Sum(Amount) from tblLabor  where AccountNo='" & SqlValue(AccountNo) & "' " & AcSummaryWhere & "", False)
        CashCr = Val(CashCr) + Val(mytable.Rows.Item(0).Item(0).ToString)

        'ChequeReturn IN A/C
        mytable = getSQLResult("select Sum(Credit),Sum(Debit) from tblCashBook where AcNo ='" & SqlValue(AccountNo) & "' and ChequeReturn=True  " & AcSummaryWhere & "", False)
        ChequeReturnCr = Val(mytable.Rows.Item(0).Item(0).ToString)
        ChequeReturnDr = Val(mytable.Rows.Item(0).Item(1).ToString)
        '-----------------------------------DebitNote--------
        mytable = getSQLResult("select Sum(PayableAmount) from tblDebitNoteMaster where AccountNo ='" & SqlValue(AccountNo) & "' and Adjust='Y' and AdjustType='Adjust in A/c'  " & AcSummaryWhere & "", False)
        DN = Val(mytable.Rows.Item(0).Item(0).ToString)
        '---------------------------------CreditNote----------
        mytable = getSQLResult("select Sum(PayableAmount) from tblCreditNoteMaster where AccountNo ='" & SqlValue(AccountNo) & "' and Adjust='Y' and AdjustType='Adjust in A/c'  " & AcSummaryWhere & "", False)
        CN = Val(mytable.Rows.Item(0).Item(0).ToString)
        '------------------------------------BankCashBook---Debit=cr
        mytable = getSQLResult("select Sum(Debit),Sum(Credit),Sum(BankCharges) from tblCashBook where AdjustBankNo ='" & SqlValue(AccountNo) & "'  " & AcSummaryWhere & "", False)
        BankCr = Val(mytable.Rows.Item(0).Item(0).ToString)
        BankDr = Val(mytable.Rows.Item(0).Item(1).ToString)
        BankCharges = Val(mytable.Rows.Item(0).Item(2).ToString)
        ' For bank accounts the Interest read from the cash book is replaced: interest on debtor
        ' entries is added to BankDr and interest on creditor entries to BankCr.
        If Groupp = "Bank A/c" Then
            mytable = getSQLResult("select Sum(Interest) from tblCashBook where AcGroup ='Sundry Debtors' and AdjustBankNo ='" & SqlValue(AccountNo) & "' " & AcSummaryWhere, False)
            Interest = Val(mytable.Rows.Item(0).Item(0).ToString)
            BankDr = Val(BankDr) + Interest
            mytable = getSQLResult("select Sum(Interest) from tblCashBook where AcGroup ='Sundry Creditors' and AdjustBankNo ='" & SqlValue(AccountNo) & "' " & AcSummaryWhere, False)
            Interest = Val(mytable.Rows.Item(0).Item(0).ToString)
            BankCr = Val(BankCr) + Interest
        End If
        '--------------------------------------DR---------------
        If Groupp = "Sundry Debtors" Then
            ' Debtor balance is debits minus credits; the sign is read from the first character of
            ' the string, e.g. ODr 500 + DuesDr 200 - CashCr 300 gives 400 as Dr "400" and " Dr",
            ' while -150 gives Cr "150" and " Cr".
            CBalance = Val(Val(ODr) + Val(DuesDr) + Val(BankDr) + Val(ChequeReturnCr)) - Val(Val(Val(OCr) + Val(CashCr) + Val(BankCr) + Val(CN) + Val(Disc)))
            ' Var1 is reused as scratch here, so any earlier Var1 result is lost.
            Var1 = Mid(CBalance, 1, 1)
            If Var1 = "-" Then
                CBalance = Mid(CBalance, 2, CBalance.Length)
                Dr = "0"
                Cr = CBalance
                DrCr = " Cr"
            Else
                Dr = CBalance
                Cr = "0"
                DrCr = " Dr"
            End If
        ElseIf Groupp = "Duties and Taxes" Then
            ' Credits minus debits, so a negative value means a debit balance; the Else branch
            ' uses the same formula, so this group and every other non-debtor group end up
            ' computed alike.
            CBalance = Val(Val(OCr) + Val(DuesCr) + Val(CashCr) + Val(BankCr) + Val(ChequeReturnDr) + Val(BankCharges)) - Val(Val(Val(ODr) + Val(DuesDr) + CashDr) + Val(BankDr) + Val(DN) + Val(Disc))
            Var1 = Mid(CBalance, 1, 1)
            If Var1 = "-" Then
                CBalance = Mid(CBalance, 2, CBalance.Length)
                Dr = CBalance
                Cr = "0"
                DrCr = " Dr"
            Else
                Dr = "0"
                Cr = CBalance
                DrCr = " Cr"
            End If
        Else
            CBalance = Val(Val(OCr) + Val(DuesCr) + Val(CashCr) + Val(BankCr) + Val(ChequeReturnDr) + Val(BankCharges)) - Val(Val(Val(ODr) + Val(DuesDr) + CashDr) + Val(BankDr) + Val(DN) + Val(Disc))
            Var1 = Mid(CBalance, 1, 1)
            If Var1 = "-" Then
                CBalance = Mid(CBalance, 2, CBalance.Length)
                Dr = CBalance
                Cr = "0"
                DrCr = " Dr"
            Else
                Dr = "0"
                Cr = CBalance
                DrCr = " Cr"
            End If
        End If
        ' Strips trailing digits to two decimals; the sign was already removed above, so CBalance
        ' is always non-negative and DrCr carries the side.
        CBalance = Format(CDec(Val(CBalance)), "0.00")
    End Function


    ''' <summary>
    ''' Stock = opening + purchases and credit notes (Qty plus Free) + surplus - sales and debit
    ''' notes (Qty plus Free) - shortage - damage; e.g. opening 10, purchase 5 with 1 free, sales
    ''' 12, shortage 1 gives 3.000. The result then sets the FullSale flag for every stock row of
    ''' that product and batch.
    ''' </summary>
    Public Function CurrentQtyBatchWiseNew()
        Dim Damage, OpeningQty, PurchaseQty, SaleQty, Shortage, Surplus As String
        Try
            mytable = getSQLResult("select Sum(OpeningQty) from tblStockMaster where ProductId ='" & SqlValue(ProductId) & "' and BatchId='" & SqlValue(BatchId) & "'  and DeleteMode='N' " & StockOnDateOp, False)
            ' An aggregate query returns one row even when nothing matches, so the Else branch
            ' rarely applies; the DBNull case becomes an empty string, which is turned into "0"
            ' further down.
            If mytable.Rows.Count > 0 Then OpeningQty = mytable.Rows.Item(0).Item(0).ToString Else OpeningQty = "0"

            ' Rows are matched on the exact stored Category text, so the spelling here must match
            ' what the adjustment entry code writes.
            mytable = getSQLResult("select Sum(Qty) from tblAdjustment where ProductId ='" & SqlValue(ProductId) & "' and BatchId='" & SqlValue(BatchId) & "' and Category='Sortage'  " & StockOnDate, False)
            If mytable.Rows.Count > 0 Then Shortage = mytable.Rows.Item(0).Item(0).ToString Else Shortage = "0"

            mytable = getSQLResult("select Sum(Qty) from tblAdjustment where ProductId ='" & SqlValue(ProductId) & "' and BatchId='" & SqlValue(BatchId) & "' and Category='Damage'   " & StockOnDate, False)
            If mytable.Rows.Count > 0 Then Damage = mytable.Rows.Item(0).Item(0).ToString Else Damage = "0"

            mytable = getSQLResult("select Sum(Qty) from tblAdjustment where ProductId ='" & SqlValue(ProductId) & "' and BatchId='" & SqlValue(BatchId) & "' and Category='Surplus'   " & StockOnDate, False)
            If mytable.Rows.Count > 0 Then Surplus = mytable.Rows.Item(0).Item(0).ToString Else Surplus = "0"
            ' Var1 is cleared and reused to build the optional union fragments, so a stale value
            ' is not appended to the query.
            Var1 = ""
            If CalculateSales2Stock = "True" Then Var1 = " Union All Select Qty, Free from tblSalesDetails2 where ProductId ='" & SqlValue(ProductId) & "'  and BatchId='" & SqlValue(BatchId) & "' and Transfer='N' and DeleteMode='N'   " & StockOnDate
            If CalculateSales3Stock = "True" Then Var1 = Var1 & " Union All Select Qty, Free from tblSalesDetails3 where ProductId ='" & SqlValue(ProductId) & "'  and BatchId='" & SqlValue(BatchId) & "' and Transfer='N' and DeleteMode='N'   " & StockOnDate
            ' Union All keeps rows with identical Qty and Free values, which Union would collapse
            ' and so undercount; debit note quantities are taken out of stock together with sales.
            mytable = getSQLResult("select Sum(tblSalesDetails.Qty) , Sum(tblSalesDetails.Free) from (Select Qty, Free from tblSalesDetails where ProductId ='" & SqlValue(ProductId) & "' and BatchId='" & SqlValue(BatchId) & "' and Transfer='N' and DeleteMode='N'   " & StockOnDate & Var1 & "  Union All Select Qty, Free from tblDebitNoteDetails where ProductId ='" & SqlValue(ProductId) & "'  and BatchId='" & SqlValue(BatchId) & "' and DeleteMode='N'   " & StockOnDate & "  ) tblSalesDetails ", False)
            If mytable.Rows.Count > 0 Then SaleQty = Val(mytable.Rows.Item(0).Item(0).ToString) + Val(mytable.Rows.Item(0).Item(1).ToString) Else SaleQty = "0"
            ' Credit note quantities are added back into stock together with purchases.
            mytable = getSQLResult("select Sum(tblPurchaseDetails.Qty) , Sum(tblPurchaseDetails.Free) from (Select Qty, Free from tblPurchaseDetails where ProductId ='" & SqlValue(ProductId) & "'  and BatchId='" & SqlValue(BatchId) & "' and Transfer='N' and DeleteMode='N'   " & StockOnDate & "   Union All Select Qty, Free from tblCreditNoteDetails where ProductId ='" & SqlValue(ProductId) & "'  and BatchId='" & SqlValue(BatchId) & "' and DeleteMode='N'  " & StockOnDate & ") tblPurchaseDetails ", False)
            If mytable.Rows.Count > 0 Then PurchaseQty = Val(mytable.Rows.Item(0).Item(0).ToString) + Val(mytable.Rows.Item(0).Item(1).ToString) Else PurchaseQty = "0"
            If OpeningQty = "" Then OpeningQty = "0"
            If PurchaseQty = "" Then PurchaseQty = "0"
            If Shortage = "" Then Shortage = "0"
            If Damage = "" Then Damage = "0"
            If Surplus = "" Then Surplus = "0"
            If SaleQty = "" Then SaleQty = "0"
            CurrQty = Format(CDec(Val(Val(Val(OpeningQty) + Val(PurchaseQty) + Val(Surplus)) - Val(Val(SaleQty) + Val(Shortage) + Val(Damage)))), "0.000")
            ' Only an exact zero marks the batch fully sold; a negative quantity still sets
            ' FullSale to N.
            If Val(CurrQty) = "0" Then
                getSQLResult("Update tblStockMaster set FullSale='Y' where ProductId='" & SqlValue(ProductId) & "' and BatchId='" & SqlValue(BatchId) & "'", False)
            Else
                getSQLResult("Update tblStockMaster set FullSale='N' where ProductId='" & SqlValue(ProductId) & "' and BatchId='" & SqlValue(BatchId) & "'", False)
            End If
        Catch ex As Exception
            ' On any failure the message is shown and CurrQty keeps whatever value it held before
            ' the call.
            MsgBox(Err.Description)
        End Try
    End Function


End Module
End Namespace
