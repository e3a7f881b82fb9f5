' Recomputes stock and ledger summary figures by walking master tables and writing derived totals
' back to them. UpdateStock values every batch at a rate chosen by the shared CalculationOn
' setting, rolls batch quantities and values up into each product row, then posts opening and
' closing stock totals to their two group rows. UpdateAccount refreshes each account's balance,
' then sums accounts into their groups, letting the helper procedures below adjust or replace a
' group's debit and credit before it is netted onto one side. The routines pass results through
' shared variables such as Var1 to Var5, CurrQty, CBPack, ODr and OCr rather than parameters, so
' each helper's result is whatever it leaves in them and the order of calls matters.
Namespace PATH
Partial Module ModFunction
    ''' <summary>
    ''' Works in three passes: batches first, because the product totals read the CQty and CValue
    ''' each batch has just received, then products, then the two stock group rows.
    ''' </summary>
    Function UpdateStock() As Object
        Dim str, str1, str2 As String
        Dim SrateA, NetRate, NetRate2, PurchaseRate, MRP, Surcharge As String
        Try
            mytable1 = getSQLResult("Select BatchId,ProductId,NetRate,PurchaseRate,MRP,SRateA,NetRate2,ProductName from tblStockMaster order by BatchId", False)
            For i = 0 To mytable1.Rows.Count - 1
                BatchId = mytable1.Rows(i).Item(0).ToString
                ProductId = mytable1.Rows(i).Item(1).ToString
                NetRate = mytable1.Rows(i).Item(2).ToString
                PurchaseRate = mytable1.Rows(i).Item(3).ToString
                MRP = mytable1.Rows(i).Item(4).ToString
                SrateA = mytable1.Rows(i).Item(5).ToString
                NetRate2 = mytable1.Rows(i).Item(6).ToString
                Var1 = mytable1.Rows(i).Item(7).ToString
                ' A product with no master row is treated as 0 % GST.
                mytable = getSQLResult("Select GST from tblProductMaster where ProductId='" & Replace(ProductId, "'", "''") & "' ", False)
                If mytable.Rows.Count > 0 Then
                    str = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
                Else
                    str = "0.00"
                End If
                ' str1 is the GST amount on the sales rate and str2 the rate including it; e.g.
                ' SRateA 100 with GST 18 gives 18.00 and 118.00.
                str1 = Format(((Val(SrateA) * Val(str)) / 100), "0.00")
                str2 = Format(Val(SrateA) + Val(str1), "0.00")
                ' Surcharge becomes the per-unit rate used to value the batch. The Net Rate - GST
                ' choice and any unrecognised setting, including the empty value left at the end
                ' of this function, both use NetRate2, falling back to the purchase rate when it
                ' is zero.
                If CalculationOn = "MRP" Then
                    Surcharge = MRP
                ElseIf CalculationOn = "Sales Rate" Then
                    Surcharge = SrateA
                ElseIf CalculationOn = "Purchase Rate" Then
                    Surcharge = PurchaseRate
                ElseIf CalculationOn = "Net Rate - GST" Then
                    Surcharge = NetRate2
                    If Val(Surcharge) = "0" Then Surcharge = Val(PurchaseRate)
                ElseIf CalculationOn = "Sales Rate + GST" Then
                    Var1 = Val(SrateA) * Val(str) / 100
                    Surcharge = Format(Val(SrateA) + Var1, "0.00")
                Else
                    Surcharge = NetRate2
                    If Val(Surcharge) = "0" Then Surcharge = Val(PurchaseRate)
                End If
                ' CurrQty is read right after this call, with BatchId and ProductId already set
                ' for the current row.
                CurrentQtyBatchWiseNew()
                ' Batch value is quantity times the chosen rate, e.g. 12 units at 118.00 gives
                ' 1416.00; the same quantity is stored in both CQty and SalesScheme1.
                Var1 = Format(Val(CurrQty) * Val(Surcharge), "0.00")
                CurrQty = Val(CurrQty)
                getSQLResult("Update tblStockMaster set Surcharge='" & Surcharge & "',SalesScheme1='" & CurrQty & "',SalesScheme2='" & str1 & "',Scheme1='" & str2 & "',CQty=" & CurrQty & ", CValue='" & Var1 & "'  where ProductId='" & Replace(ProductId, "'", "''") & "' and BatchId='" & Replace(BatchId, "'", "''") & "' ", False)
            Next i
            ' Second pass: each product's figures are rebuilt from the sums over all its batches.
            mytable1 = getSQLResult("Select ProductId,MinQty,CBPack from tblProductMaster order by ProductId", False)
            For i = 0 To mytable1.Rows.Count - 1
                ProductId = mytable1.Rows(i).Item(0).ToString
                str = mytable1.Rows(i).Item(1).ToString
                CBPack = mytable1.Rows(i).Item(2).ToString
                mytable = getSQLResult("select Sum(CQty),Sum(CValue),Sum(SalesScheme1) from tblStockMaster where ProductId ='" & Replace(ProductId, "'", "''") & "' ", False)
                If mytable.Rows.Count > 0 Then
                    CurrQty = Val(mytable.Rows(0).Item(0).ToString)
                    Var2 = Format(Val(mytable.Rows(0).Item(1).ToString), "0.00")
                    Var3 = Format(Val(mytable.Rows(0).Item(2).ToString), "0.000")
                    ' ShortList is Y when the summed quantity is at or below the product's MinQty,
                    ' so a product at 5 with MinQty 5 is listed.
                    If Val(str) >= Val(CurrQty) Then str1 = "Y" Else str1 = "N"
                    If CompanyNature = "FMCG Wholesale / Distributor" Then
                        ' Only the wholesale nature converts to cases, and a zero quantity skips
                        ' the conversion and stores zero case figures.
                        If Not Val(CurrQty) = "0" Then CurrentQtyCase() Else CurrQtyCB = "0.0" : CurrQtyCase = "0"
                    Else
                        ' Outside the wholesale nature, RackNo takes the summed SalesScheme1 to
                        ' three decimals instead of a case count.
                        CurrQtyCase = Var3
                    End If
                    getSQLResult("Update tblProductMaster set CQty=" & CurrQty & ", CValue='" & Var2 & "',ShortList='" & str1 & "',Highlight='" & CurrQtyCB & "',RackNo='" & CurrQtyCase & "' where ProductId='" & Replace(ProductId, "'", "''") & "'", False)
                End If
            Next i
            ' After this reset, a later call that does not set CalculationOn again values batches
            ' by the default NetRate2 branch.
            CalculationOn = ""
            Where = ""
            ' Net opening value of stock entered through the product master lands on one side: a
            ' positive total as debit, anything else as a signed credit, e.g. -250 is written as
            ' CCr -250 with CDr 0.00.
            mytable = getSQLResult("select Sum(OpeningValue) from tblStockMaster where DetailsFrom ='Product Master' ", False)
            Var1 = Val(mytable.Rows(0).Item(0).ToString)
            If Val(Var1) > 0 Then
                Var3 = "0.00"
                Var2 = Val(Var1)
            Else
                Var3 = (Val(Var1))
                Var2 = "0.00"
            End If
            getSQLResult("Update tblGroupMaster set CDr=" & Var2 & ", CCr='" & Var3 & "' where Name='Opening Stock'", False)
            ' Closing stock uses the same split over the CValue just written for every batch.
            mytable = getSQLResult("select Sum(CValue) from tblStockMaster", False)
            Var1 = Val(mytable.Rows(0).Item(0).ToString)
            If Val(Var1) > 0 Then
                Var3 = "0.00"
                Var2 = Val(Var1)
            Else
                Var3 = (Val(Var1))
                Var2 = "0.00"
            End If
            getSQLResult("Update tblGroupMaster set CDr=" & Var2 & ", CCr='" & Var3 & "' where Name='Closing Stock'", False)
        Catch
            MsgBox(Err.Description)
        End Try
    End Function
    ''' <summary>
    ''' Splits the signed CurrQty into whole cases of CBPack units plus loose units, writing
    ''' CurrQtyCB as cases, a dot and loose units, and CurrQtyCase as cases alone. The dot is a
    ''' separator, not a decimal point: 22 units with CBPack 12 gives 1.10.
    ''' </summary>
    Private Sub CurrentQtyCase()
        Dim Qty, Qty1, Qty2, Sign As String
        Dim Qty3 As Integer
        Try
            Var1 = CurrQty
            Qty = CurrQty
            Qty1 = Mid(CurrQty, 1, 1)
            ' The sign is removed and reapplied at the end so a negative stock splits the same way
            ' as its positive size.
            If Qty1 = "-" Then
                Var1 = Mid(Qty, 2, Qty.Length)
                Sign = "-"
            Else
                Sign = ""
            End If
            ' CInt rounds to nearest rather than truncating, so the remainder can come out
            ' negative; e.g. 20 with pack 12 rounds 1.67 to 2 and leaves -4.
            Qty3 = CInt(Val(Var1) / Val(CBPack))
            Qty2 = Val(Var1) - Val(Val(Qty3) * Val(CBPack))
            Qty = Mid(Qty2, 1, 1)
            ' A negative remainder borrows one case back: 2 and -4 become 1 and 8, giving 1.8. A
            ' CBPack of zero makes CInt overflow, which the Catch reports, leaving both outputs
            ' unchanged.
            If Qty = "-" Then
                Qty3 = Val(Qty3) - 1
                Qty2 = Val(CBPack) + Val(Qty2)
            End If
            CurrQtyCB = Sign & Val(Qty3) & "." & Val(Qty2)
            CurrQtyCase = Sign & Val(Qty3)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Has no error handler, so a failing query propagates to the caller. The first pass refreshes
    ''' each account's balance; the second turns accounts into group totals.
    ''' </summary>
    Function UpdateAccount() As Object
        Dim Dues As String
        mytable1 = getSQLResult("Select Groupp,AccountNo from tblAccountMaster   order by AccountNo", False)
        For i = 0 To mytable1.Rows.Count - 1
            Groupp = mytable1.Rows(i).Item(0).ToString
            AccountNo = mytable1.Rows(i).Item(1).ToString
            ' Cr and Dr are read as this call leaves them for the current AccountNo; Dues is N
            ' only when both are zero.
            CurrentBalance()
            If Val(Cr) = "0" And Val(Dr) = "0" Then Dues = "N" Else Dues = "Y"
            getSQLResult("Update tblAccountMaster set CCr='" & Cr & "',CDr='" & Dr & "',Dues='" & Dues & "' where AccountNo='" & Replace(AccountNo, "'", "''") & "' ", False)
        Next i
        ' Groupp is reused here to hold the group's Name. The two stock groups are skipped because
        ' UpdateStock posts them.
        mytable1 = getSQLResult("Select Name,ODr,OCr from tblGroupMaster where Groupp='Account' and Name<>'Opening Stock' and Name<>'Closing Stock' order by Name", False)
        For i = 0 To mytable1.Rows.Count - 1
            Groupp = mytable1.Rows(i).Item(0).ToString
            ODr = Val(mytable1.Rows(i).Item(1).ToString)
            OCr = Val(mytable1.Rows(i).Item(2).ToString)
            mytable = getSQLResult("select Sum(CDr),Sum(CCr) from tblAccountMaster where Groupp ='" & Replace(Groupp, "'", "''") & "' ", False)
            ' Var1 and Var2 start as the group's summed account debits and credits; the named
            ' groups below adjust or replace them before netting.
            Var1 = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
            Var2 = Format(Val(mytable.Rows(0).Item(1).ToString), "0.00")
            If Groupp = "Cash In Hand" Then
                CashInHand()
            ElseIf Groupp = "Duties and Taxes" Then
                DutiesAndTaxes()
            ElseIf Groupp = "Purchase Accounts" Then
                PurchaseAc()
            ElseIf Groupp = "Sales Accounts" Then
                SalesAc()
            ElseIf Groupp = "Indirect Expenses" Then
                IndirectExpanse()
            ElseIf Groupp = "Indirect Income" Then
                IndirectIncome()
            ElseIf Groupp = "Capital A/c" Then
                CapitalAccount()
            End If
            ' Debit minus credit is posted to one side only, e.g. debit 100 against credit 250
            ' gives -150, stored as CCr 150 with CDr 0, the minus dropped by taking the text after
            ' its first character.
            Var3 = Val(Var1) - Val(Var2)
            If Val(Var3) < 0 Then
                Var2 = Mid(Var3, 2, Var3.Length)
                Var1 = "0"
            Else
                Var2 = "0"
                Var1 = Var3
            End If
            getSQLResult("Update tblGroupMaster set CDr='" & Var1 & "', CCr='" & Var2 & "' where Name='" & Replace(Groupp, "'", "''") & "'", False)
        Next i
        Where = ""
    End Function
    ''' <summary>
    ''' Starts from the group's account debits in Var1 and adds expense totals from the cash book,
    ''' purchases and sales; the group's account credits in Var2 are discarded. The extra sales
    ''' tables count only when their setting is the text True.
    ''' </summary>
    Private Sub IndirectExpanse()
        mytable = getSQLResult("select Sum(BankCharges) from tblCashBook", False)
        Var5 = Format(Val(Var1) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
        mytable = getSQLResult("select Sum(Disc) from tblCashBook where AcGroup='Sundry Debtors'", False)
        Var5 = Format(Val(Var5) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
        mytable = getSQLResult("select Sum(Debit),Sum(Credit) from tblCashBook where AcGroup='Employee'", False)
        ' Employee and Contractor entries add their net debit, so a credit-heavy total lowers the
        ' expense.
        Var5 = Val(Var5) + Val(Val(mytable.Rows(0).Item(0).ToString) - Val(mytable.Rows(0).Item(1).ToString))
        mytable = getSQLResult("select Sum(Debit),Sum(Credit) from tblCashBook where AcGroup='Contractor'", False)
        Var5 = Val(Var5) + Val(Val(mytable.Rows(0).Item(0).ToString) - Val(mytable.Rows(0).Item(1).ToString))
        mytable = getSQLResult("select Sum(AddAmt) from tblPurchaseMaster", False)
        Var5 = Format(Val(Var5) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
        mytable = getSQLResult("select Sum(LessAmt) from tblSalesMaster  where LessAny='Disc' ", False)
        Var5 = Format(Val(Var5) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
        mytable = getSQLResult("select Sum(Interest) from tblCashBook where AcGroup='Sundry Creditors' ", False)
        Var5 = Format(Val(Var5) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
        If CalculateSales2Stock = "True" Then
            mytable = getSQLResult("select Sum(LessAmt) from tblSalesMaster2  where LessAny='Disc' ", False)
            Var5 = Format(Val(Var5) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
        End If
        If CalculateSales3Stock = "True" Then
            mytable = getSQLResult("select Sum(LessAmt) from tblSalesMaster3  where LessAny='Disc' ", False)
            Var5 = Format(Val(Var5) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
        End If
        ' A positive total is posted as debit; otherwise its negation is posted as credit, e.g.
        ' -40 becomes Var2 40.
        If Val(Var5) > 0 Then
            Var1 = Val(Var5)
            Var2 = "0.00"
        Else
            Var1 = "0.00"
            Var2 = -Val(Var5)
        End If
    End Sub
    ''' <summary>
    ''' Ignores the account sums and rebuilds the income from creditor discounts, purchase less
    ''' amounts and debtor interest, posting a positive total as credit and a negative one, negated,
    ''' as debit.
    ''' </summary>
    Private Sub IndirectIncome()
        mytable = getSQLResult("select Sum(Disc) from tblCashBook where AcGroup='Sundry Creditors'", False)
        Var5 = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
        mytable = getSQLResult("select Sum(LessAmt) from tblPurchaseMaster", False)
        Var5 = Format(Val(Var5) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
        mytable = getSQLResult("select Sum(Interest) from tblCashBook where AcGroup='Sundry Debtors' ", False)
        Var5 = Format(Val(Var5) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
        If Val(Var5) > 0 Then
            Var1 = "0.00"
            Var2 = Val(Var5)
        Else
            Var1 = -Val(Var5)
            Var2 = "0.00"
        End If
    End Sub
    ''' <summary>
    ''' Adds the group's opening ODr and OCr to the account sums and nets them; a positive net is
    ''' placed in Var2 with Var1 zero, otherwise Var1 takes the signed net, which is zero or
    ''' negative.
    ''' </summary>
    Public Sub CapitalAccount()
        Var4 = Format(Val(Var1) + Val(ODr), "0.00")
        Var3 = Format(Val(Var2) + Val(OCr), "0.00")
        Var5 = Val(Var4) - Val(Var3)
        If Val(Var5) > 0 Then
            Var2 = Var5
            Var1 = "0"
        Else
            Var2 = "0"
            Var1 = Val(Var5)
        End If
    End Sub
    ''' <summary>
    ''' Replaces the account sums with a cash position: Var4 starts from the group's opening debit
    ''' and Var3 from its opening credit.
    ''' </summary>
    Public Sub CashInHand()
        mytable = getSQLResult("select Sum(ODr),Sum(OCr) from tblGroupMaster where Name ='Cash In Hand' ", False)
        Var4 = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
        Var3 = Format(Val(mytable.Rows(0).Item(1).ToString), "0.00")
        mytable = getSQLResult("select Sum(Debit),Sum(Credit) from tblCashBook where Mode ='Cash' ", False)
        ' Cash-book debits are added to Var3 and credits to Var4, the reverse of the opening
        ' figures, each rounded to two decimals before adding.
        Var3 = Val(Var3) + CDbl(Format(Val(mytable.Rows(0).Item(0).ToString), "0.00"))
        Var4 = Val(Var4) + CDbl(Format(Val(mytable.Rows(0).Item(1).ToString), "0.00"))
        mytable = getSQLResult("select Sum(Interest) from tblCashBook where Mode ='Cash' and AcGroup='Sundry Debtors' ", False)
        Var4 = Format(Val(Var4) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
        mytable = getSQLResult("select Sum(Interest) from tblCashBook where Mode ='Cash' and AcGroup='Sundry Creditors' ", False)
        Var3 = Format(Val(Var3) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
        mytable = getSQLResult("select Sum(PayableAmount) from tblSalesMaster where InvMode ='CASH' ", False)
        Var4 = Format(Val(Var4) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
        mytable = getSQLResult("select Sum(AddAmt) from tblSalesMaster where AddAny='Freight'  ", False)
        Var3 = Format(Val(Var3) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
        mytable = getSQLResult("select Sum(LessAmt) from tblSalesMaster where LessAny ='Cash Payment' ", False)
        Var4 = Format(Val(Var4) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
        ' Cash sales, cash-payment deductions and freight from the second and third sales tables
        ' are added the same way only when their setting is True.
        If CalculateSales2Stock = "True" Then
            mytable = getSQLResult("select Sum(PayableAmount) from tblSalesMaster2 where InvMode ='CASH' ", False)
            Var4 = Format(Val(Var4) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
            mytable = getSQLResult("select Sum(LessAmt) from tblSalesMaster2 where LessAny ='Cash Payment' ", False)
            Var4 = Format(Val(Var4) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
            mytable = getSQLResult("select Sum(AddAmt) from tblSalesMaster2 where AddAny='Freight'  ", False)
            Var3 = Format(Val(Var3) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
        End If
        If CalculateSales3Stock = "True" Then
            mytable = getSQLResult("select Sum(PayableAmount) from tblSalesMaster3 where InvMode ='CASH' ", False)
            Var4 = Format(Val(Var4) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
            mytable = getSQLResult("select Sum(LessAmt) from tblSalesMaster3 where LessAny ='Cash Payment' ", False)
            Var4 = Format(Val(Var4) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
            mytable = getSQLResult("select Sum(AddAmt) from tblSalesMaster3 where AddAny='Freight'  ", False)
            Var3 = Format(Val(Var3) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
        End If
        mytable = getSQLResult("select Sum(PayableAmount) from tblPurchaseMaster where InvMode ='CASH' ", False)
        Var3 = Format(Val(Var3) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
        mytable = getSQLResult("select Sum(LessAmt) from tblPurchaseMaster where LessAny ='Cash Payment' ", False)
        Var3 = Format(Val(Var3) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
        ' Net is Var4 minus Var3: e.g. 5000 against 6200 gives -1200, stored as Var2 1200 with
        ' Var1 0.
        Var5 = Val(Var4) - Val(Var3)
        If Val(Var5) > 0 Then
            Var2 = "0"
            Var1 = Var5
        Else
            Var2 = Mid(Var5, 2, Var5.Length)
            Var1 = "0"
        End If
    End Sub
End Module
End Namespace
