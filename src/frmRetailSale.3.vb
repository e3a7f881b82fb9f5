' Runs the retail sale form: five product rows, each with a product, a batch, a quantity and a
' return quantity, plus a payment and navigation between saved entries numbered "R" followed by
' seven digits. Choosing a product stores that row's ProductId, which the row's batch list and its
' BatchId lookup then use, so a product must be picked before its batch. Choosing or leaving an
' account runs PendingJar, which totals that account's sold and returned quantities, amount,
' payment and balance from every entry. Calculate rebuilds tblReports with one row per debtor
' account and sold product before the report form opens. The module-level mytable, mytable1 and
' Var1 are scratch state that the helpers overwrite, so each value is read right after the call
' that sets it.
Imports VB = Microsoft.VisualBasic
Namespace PATH
Partial Public Class frmRetailSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True until Calculate writes the current account's first report row, so the payment goes on
    ''' only one row per account.
    ''' </summary>
    Dim flagPayment As Boolean
    ''' <summary>
    ''' Product id of each row, taken from Var1 after the row's product changes; the batch list and
    ''' BatchId lookup for the same row read it, and it is Nothing until a product is chosen.
    ''' </summary>
    Private ProductId1 As String
    Private ProductId2 As String
    Private ProductId3 As String
    Private ProductId4 As String
    Private ProductId5 As String
    ''' <summary>
    ''' Read by Calculate after each Total call to decide whether a product gets a report row and
    ''' what quantities it holds.
    ''' </summary>
    Private Qty As String
    Private ReturnQty As String
    ''' <summary>
    ''' Salesman of the account Calculate is on, written to column T3 of each report row.
    ''' </summary>
    Private SalesMan As String
    ''' <summary>
    ''' The account's cash discount, taken off each product's rate in PendingJar, so it acts per
    ''' unit; "0.00" when the account is not found.
    ''' </summary>
    Private CashDisc As String

    ''' <summary>
    ''' Example: a product sold 10 across all entries with 3 returned shows 10, 3 and 7 pending; at
    ''' a rate of 50 with CashDisc 2 it adds 48 x 10 = 480 to Amount, because the amount uses the
    ''' quantity sold, not the net.
    ''' </summary>
    Private Sub PendingJar()
        lblProduct1.Text = ""
        lblProduct2.Text = ""
        lblQty1.Text = ""
        lblQty2.Text = ""
        lblQtyR1.Text = ""
        lblQtyR2.Text = ""
        lblQtyP1.Text = ""
        lblQtyP2.Text = ""
        lblAmount.Text = ""
        lblPaid.Text = ""
        lblBalance.Text = ""
        Dim ProductName, Rate, QtyP, QtyR As String
        Dim Amt As String = "0"
        ' The discount is read once, before the loop, and the same value is applied to every
        ' product.
        mytable = getSQLResult("select CashDisc from tblAccountMaster  where  AccountName='" & Replace(cboAccountName.Text, "'", "''") & "'  ", False)
        If mytable.Rows.Count > 0 Then
            CashDisc = mytable.Rows(0).Item(0).ToString
        Else
            CashDisc = "0.00"
        End If
        mytable1 = getSQLResult("select ProductName from tblProductMaster order by ProductName ", False)
        For i = 0 To mytable1.Rows.Count - 1
            ProductName = mytable1.Rows(i).Item(0).ToString
            'Sale
            mytable = getSQLResult("select Sum(Qty1),Sum(ReturnQty1) from tblRetailSale  where  AccountName='" & Replace(cboAccountName.Text, "'", "''") & "' and ProductName1='" & Replace(ProductName, "'", "''") & "' ", False)
            ' Sum over no rows gives NULL, whose ToString is "" and whose Val is 0, so a product
            ' never sold counts as zero.
            QtyP = mytable.Rows(0).Item(0).ToString
            QtyR = mytable.Rows(0).Item(1).ToString
            mytable = getSQLResult("select Sum(Qty2),Sum(ReturnQty2) from tblRetailSale  where  AccountName='" & Replace(cboAccountName.Text, "'", "''") & "' and ProductName2='" & Replace(ProductName, "'", "''") & "' ", False)
            ' A sale entry holds up to five products in slots ProductName1 to ProductName5, each
            ' with its own Qty and ReturnQty columns, so each slot is summed separately and the
            ' five results are added.
            QtyP = Val(QtyP) + Val(mytable.Rows(0).Item(0).ToString)
            QtyR = Val(QtyR) + Val(mytable.Rows(0).Item(1).ToString)
            mytable = getSQLResult("select Sum(Qty3),Sum(ReturnQty3) from tblRetailSale  where  AccountName='" & Replace(cboAccountName.Text, "'", "''") & "' and ProductName3='" & Replace(ProductName, "'", "''") & "' ", False)
            QtyP = Val(QtyP) + Val(mytable.Rows(0).Item(0).ToString)
            QtyR = Val(QtyR) + Val(mytable.Rows(0).Item(1).ToString)
            mytable = getSQLResult("select Sum(Qty4),Sum(ReturnQty4) from tblRetailSale  where  AccountName='" & Replace(cboAccountName.Text, "'", "''") & "' and ProductName4='" & Replace(ProductName, "'", "''") & "' ", False)
            QtyP = Val(QtyP) + Val(mytable.Rows(0).Item(0).ToString)
            QtyR = Val(QtyR) + Val(mytable.Rows(0).Item(1).ToString)
            mytable = getSQLResult("select Sum(Qty5),Sum(ReturnQty5) from tblRetailSale  where  AccountName='" & Replace(cboAccountName.Text, "'", "''") & "' and ProductName5='" & Replace(ProductName, "'", "''") & "'  ", False)
            QtyP = Val(QtyP) + Val(mytable.Rows(0).Item(0).ToString)
            QtyR = Val(QtyR) + Val(mytable.Rows(0).Item(1).ToString)
            ' Only the first two products by name fill the labels, whatever their quantities;
            ' every product still adds to the amount.
            If lblProduct1.Text = "" Then
                lblProduct1.Text = ProductName
                lblQty1.Text = QtyP
                lblQtyR1.Text = QtyR
                lblQtyP1.Text = Val(QtyP) - Val(QtyR)
            ElseIf lblProduct2.Text = "" Then
                lblProduct2.Text = ProductName
                lblQty2.Text = QtyP
                lblQtyR2.Text = QtyR
                lblQtyP2.Text = Val(QtyP) - Val(QtyR)
            End If
            ' Takes SRateA from the first stock row returned for the product; a product with no
            ' stock row is priced at 0.
            mytable = getSQLResult("select SRateA from tblStockMaster  where  ProductName='" & Replace(ProductName, "'", "''") & "'  ", False)
            If mytable.Rows.Count > 0 Then
                Rate = Val(mytable.Rows(0).Item(0).ToString) - Val(CashDisc)
            Else
                Rate = "0.00"
            End If
            ' Var1 is the shared scratch value, here the product's line amount.
            Var1 = Val(Rate) * Val(QtyP)
            Amt = Val(Amt) + Val(Var1)
        Next
        lblAmount.Text = Format(CDec(Val(Amt)), "0.00")
        ' Adds Payment over every entry of the account; with no entries the NULL sum reads as
        ' 0.00.
        mytable = getSQLResult("select Sum(Payment) from tblRetailSale  where  AccountName='" & Replace(cboAccountName.Text, "'", "''") & "' ", False)
        lblPaid.Text = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        ' The balance is computed before the captions are added, because Val stops at the first
        ' non-numeric character, so Val("Paid : 100.00") would read as 0.
        lblBalance.Text = "Balance : " & Format(CDec(Val(lblAmount.Text) - Val(lblPaid.Text)), "0.00")
        lblPaid.Text = "Paid : " & lblPaid.Text
        lblAmount.Text = "Amount : " & lblAmount.Text
    End Sub

    Private Sub cmdReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReports.Click
        ' Calculate runs first so tblReports is rebuilt before the report form is shown.
        Calculate()
        frmRetailSaleReport.MdiParent = MDIForm
        frmRetailSaleReport.Show()
    End Sub
    ''' <summary>
    ''' Leaving the field does the same as picking from the list, so a typed account name also loads
    ''' the account and its pending figures.
    ''' </summary>
    Private Sub cboAccountName_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAccountName.LostFocus
        loadAc("Select * from tblAccountMaster where AccountName='" & Replace(cboAccountName.Text, "'", "''") & "'")
        PendingJar()
        PanelPending.Visible = True
    End Sub
    Private Sub cboAccountName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAccountName.SelectedIndexChanged
        loadAc("Select * from tblAccountMaster where AccountName='" & Replace(cboAccountName.Text, "'", "''") & "'")
        PendingJar()
        PanelPending.Visible = True
    End Sub
    ''' <summary>
    ''' Opening the list on focus lets the user pick a product with the keyboard alone.
    ''' </summary>
    Private Sub cboProduct1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProduct1.GotFocus
        cboProduct1.DroppedDown = True
    End Sub
    Private Sub cboProduct2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProduct2.GotFocus
        cboProduct2.DroppedDown = True
    End Sub
    Private Sub cboProduct3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProduct3.GotFocus
        cboProduct3.DroppedDown = True
    End Sub
    Private Sub cboProduct4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProduct4.GotFocus
        cboProduct4.DroppedDown = True
    End Sub
    Private Sub cboProduct5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProduct5.GotFocus
        cboProduct5.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Enter moves on to the batch, Left goes back to the account; Enter on rows 2 to 5 also checks
    ''' for an empty product.
    ''' </summary>
    Private Sub cboProduct1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProduct1.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboBatch1.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboAccountName.Focus()
        End If
    End Sub
    Private Sub cboProduct1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProduct1.SelectedIndexChanged
        ' Var1 is given the product name before Total and loadProduct; ProductId1 then takes
        ' whatever value Var1 holds after them.
        Var1 = cboProduct1.Text
        Total()
        loadProduct("Select * from tblProductMaster where ProductName='" & Replace(cboProduct1.Text, "'", "''") & "'")
        ProductId1 = Var1
    End Sub
    ''' <summary>
    ''' Enter on an empty product ends entry and jumps to the payment; Left goes back to the
    ''' previous row's quantity.
    ''' </summary>
    Private Sub cboProduct2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProduct2.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboProduct2.Text = "" Then
                txtPayment.Focus()
            Else
                cboBatch2.Focus()
            End If
        ElseIf e.KeyCode = Keys.Left Then
            txtQty1.Focus()
        End If
    End Sub
    Private Sub cboProduct2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProduct2.SelectedIndexChanged
        Var1 = cboProduct2.Text
        Total()
        loadProduct("Select * from tblProductMaster where ProductName='" & Replace(cboProduct2.Text, "'", "''") & "'")
        ProductId2 = Var1
    End Sub
    Private Sub cboProduct3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProduct3.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboProduct3.Text = "" Then
                txtPayment.Focus()
            Else
                cboBatch3.Focus()
            End If
        ElseIf e.KeyCode = Keys.Left Then
            txtQty2.Focus()
        End If
    End Sub
    Private Sub cboProduct3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProduct3.SelectedIndexChanged
        Var1 = cboProduct3.Text
        Total()
        loadProduct("Select * from tblProductMaster where ProductName='" & Replace(cboProduct3.Text, "'", "''") & "'")
        ProductId3 = Var1
    End Sub
    Private Sub cboProduct4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProduct4.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboProduct4.Text = "" Then
                txtPayment.Focus()
            Else
                cboBatch4.Focus()
            End If
        ElseIf e.KeyCode = Keys.Left Then
            txtQty3.Focus()
        End If
    End Sub
    Private Sub cboProduct4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProduct4.SelectedIndexChanged
        Var1 = cboProduct4.Text
        Total()
        loadProduct("Select * from tblProductMaster where ProductName='" & Replace(cboProduct4.Text, "'", "''") & "'")
        ProductId4 = Var1
    End Sub
    Private Sub cboProduct5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProduct5.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboProduct5.Text = "" Then
                txtPayment.Focus()
            Else
                cboBatch5.Focus()
            End If
        ElseIf e.KeyCode = Keys.Left Then
            txtQty4.Focus()
        End If
    End Sub
    Private Sub cboProduct5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProduct5.SelectedIndexChanged
        Var1 = cboProduct5.Text
        Total()
        loadProduct("Select * from tblProductMaster where ProductName='" & Replace(cboProduct5.Text, "'", "''") & "'")
        ProductId5 = Var1
    End Sub
    Private Sub cboBatch1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBatch1.GotFocus
        ' The list is refilled on each focus from the row's current ProductId, highest BatchId
        ' first, so a product changed in the meantime shows its own batches.
        FillCombo(cboBatch1, conSoft, "Select BatchNo1 from tblStockMaster where ProductId='" & Replace(ProductId1, "'", "''") & "' order by BatchId desc ", "BatchNo1", "")
        cboBatch1.DroppedDown = True
    End Sub
    Private Sub cboBatch2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBatch2.GotFocus
        FillCombo(cboBatch2, conSoft, "Select BatchNo1 from tblStockMaster where ProductId='" & Replace(ProductId2, "'", "''") & "' order by BatchId desc ", "BatchNo1", "")
        cboBatch2.DroppedDown = True
    End Sub
    Private Sub cboBatch3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBatch3.GotFocus
        FillCombo(cboBatch3, conSoft, "Select BatchNo1 from tblStockMaster where ProductId='" & Replace(ProductId3, "'", "''") & "' order by BatchId desc ", "BatchNo1", "")
        cboBatch3.DroppedDown = True
    End Sub
    Private Sub cboBatch4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBatch4.GotFocus
        FillCombo(cboBatch4, conSoft, "Select BatchNo1 from tblStockMaster where ProductId='" & Replace(ProductId4, "'", "''") & "' order by BatchId desc ", "BatchNo1", "")
        cboBatch4.DroppedDown = True
    End Sub
    Private Sub cboBatch5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBatch5.GotFocus
        FillCombo(cboBatch5, conSoft, "Select BatchNo1 from tblStockMaster where ProductId='" & Replace(ProductId5, "'", "''") & "' order by BatchId desc ", "BatchNo1", "")
        cboBatch5.DroppedDown = True
    End Sub
    ''' <summary>
    ''' The batch chosen (or shown) in a row gives that row's BatchId for Save: the batch of the
    ''' row's product with that number, "" when there is none.
    ''' </summary>
    Private Sub cboBatch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBatch1.TextChanged, cboBatch2.TextChanged, cboBatch3.TextChanged, cboBatch4.TextChanged, cboBatch5.TextChanged
        ' Built on each call so it holds the ProductIds as they are now.
        Dim ProductIds() As String = {ProductId1, ProductId2, ProductId3, ProductId4, ProductId5}
        ' Row is the sender's position, 0 for cboBatch1 through 4 for cboBatch5, and indexes
        ' ProductIds in the same order.
        Dim Row As Integer = Array.IndexOf(New ComboBox() {cboBatch1, cboBatch2, cboBatch3, cboBatch4, cboBatch5}, sender)
        ' Appending "" turns a ProductId that is still Nothing, before its product was picked,
        ' into an empty string.
        loadBatchId("Select BatchId from tblStockMaster where ProductId=? and BatchNo1=?", ProductIds(Row) & "", sender.Text)
        Select Case Row
            Case 0 : BatchId1 = Var1
            Case 1 : BatchId2 = Var1
            Case 2 : BatchId3 = Var1
            Case 3 : BatchId4 = Var1
            Case 4 : BatchId5 = Var1
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves to the row's quantity, Left back to its product.
    ''' </summary>
    Private Sub cboBatch1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBatch1.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtQty1.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboProduct1.Focus()
        End If
    End Sub
    Private Sub cboBatch2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBatch2.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtQty2.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboProduct2.Focus()
        End If
    End Sub
    Private Sub cboBatch3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBatch3.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtQty3.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboProduct3.Focus()
        End If
    End Sub
    Private Sub cboBatch4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBatch4.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtQty4.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboProduct4.Focus()
        End If
    End Sub
    Private Sub cboBatch5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBatch5.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtQty5.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboProduct5.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter goes to the return quantity, Up back to the batch.
    ''' </summary>
    Private Sub txtQty2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty2.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtReturnQty2.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            cboBatch2.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter on a return quantity starts the next row at its product.
    ''' </summary>
    Private Sub txtReturnQty2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtReturnQty2.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboProduct3.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtQty2.Focus()
        End If
    End Sub
    Private Sub txtQty3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty3.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtReturnQty3.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            cboBatch3.Focus()
        End If
    End Sub
    Private Sub txtReturnQty3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtReturnQty3.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboProduct4.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtQty3.Focus()
        End If
    End Sub
    Private Sub txtQty4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty4.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtReturnQty4.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            cboBatch4.Focus()
        End If
    End Sub
    Private Sub txtReturnQty4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtReturnQty4.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboProduct5.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtQty4.Focus()
        End If
    End Sub
    Private Sub txtQty5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty5.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtReturnQty5.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            cboBatch5.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The last row's return quantity leads straight to the payment.
    ''' </summary>
    Private Sub txtReturnQty5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtReturnQty5.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPayment.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtQty5.Focus()
        End If
    End Sub
    Private Sub cmdLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLast.Click
        ' Entry numbers built by this form are R plus seven digits, so comparing them as text
        ' gives the same order as comparing the numbers; with no entries the result is "" and no
        ' entry is found.
        mytable = getSQLResult("Select max(EntryNo) from tblRetailSale ", False)
        loadindividual("Select * from tblRetailSale where EntryNo='" & Replace(mytable.Rows(0).Item(0).ToString, "'", "''") & "'")
    End Sub
    Private Sub cmdFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFirst.Click
        mytable = getSQLResult("Select min(EntryNo) from tblRetailSale ", False)
        loadindividual("Select * from tblRetailSale where EntryNo='" & Replace(mytable.Rows(0).Item(0).ToString, "'", "''") & "'")
    End Sub
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        mytable = getSQLResult("Select max(EntryNo) from tblRetailSale ", False)
        Dim maxstr As String
        maxstr = mytable.Rows(0).Item(0).ToString
        ' Mid from position 2 drops the leading R, leaving the digits for Val.
        maxstr = Mid(maxstr, 2, maxstr.Length)
        Var1 = txtEntryNo.Text
        Var1 = Mid(Var1, 2, Var1.Length)
        ' Example: at "R0000041" with maximum "R0000050", 41 < 50 gives "R0000042"; at the maximum
        ' the number stays and the same entry is reloaded. The step is always one, so a number
        ' with no entry is still looked up.
        If Val(Var1) < Val(maxstr) Then
            Var1 = txtEntryNo.Text
            txtEntryNo.Text = Mid(Var1, 2, Var1.Length)
            txtEntryNo.Text = "R" & Format(CDec(Val(txtEntryNo.Text) + 1), "0000000")
        End If
        loadindividual("Select * from tblRetailSale where EntryNo='" & Replace(txtEntryNo.Text, "'", "''") & "'")
    End Sub
    Private Sub cmdPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrev.Click
        mytable = getSQLResult("Select min(EntryNo) from tblRetailSale ", False)
        Dim Minstr As String
        Minstr = mytable.Rows(0).Item(0).ToString
        Minstr = Mid(Minstr, 2, Minstr.Length)
        Var1 = txtEntryNo.Text
        Var1 = Mid(Var1, 2, Var1.Length)
        ' Mirrors cmdNext: steps down by one unless already at the lowest entry number.
        If Val(Var1) > Val(Minstr) Then
            Var1 = txtEntryNo.Text
            txtEntryNo.Text = Mid(Var1, 2, Var1.Length)
            txtEntryNo.Text = "R" & Format(CDec(Val(txtEntryNo.Text) - 1), "0000000")
        End If
        loadindividual("Select * from tblRetailSale where EntryNo='" & Replace(txtEntryNo.Text, "'", "''") & "'")
    End Sub
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        If (Not (txtSearch.Text = "")) Then
            ' Upper-casing lets "r0000042" match; text that starts with R is used as typed, so
            ' "r42" is looked up as "R42" without padding.
            txtSearch.Text = UCase(txtSearch.Text)
            Var1 = Mid(txtSearch.Text, 1, 1)
            If (Var1 = "R") Then
                loadindividual("Select * from tblRetailSale where EntryNo='" & Replace(txtSearch.Text, "'", "''") & "'")
            Else
                ' A bare number is padded to the stored form, so "42" becomes "R0000042". Text
                ' that is no number reads as 0 and finds no entry.
                txtSearch.Text = "R" & Format(CDec(Val(txtSearch.Text)), "0000000")
                loadindividual("Select * from tblRetailSale where EntryNo='" & Replace(txtSearch.Text, "'", "''") & "'")
            End If
        Else
            MsgBox("Please enter Entry No ")
            txtSearch.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Gives the payment two decimals and blank quantities a 0, so later steps that read these
    ''' fields get numbers.
    ''' </summary>
    Private Sub txtformat()
        If txtPayment.Text = "" Then
            txtPayment.Text = "0.00"
        Else
            ' Example: "12.5" becomes "12.50"; text that is no number reads as 0 and becomes
            ' "0.00".
            txtPayment.Text = Format(CDec(Val(txtPayment.Text)), "0.00")
        End If
        If txtQty1.Text = "" Then
            txtQty1.Text = "0"
        End If

        If txtQty2.Text = "" Then
            txtQty2.Text = "0"
        End If
        If txtQty3.Text = "" Then
            txtQty3.Text = "0"
        End If
        If txtQty4.Text = "" Then
            txtQty4.Text = "0"
        End If
        If txtQty5.Text = "" Then
            txtQty5.Text = "0"
        End If
        If txtReturnQty1.Text = "" Then
            txtReturnQty1.Text = "0"
        End If
        If txtReturnQty2.Text = "" Then
            txtReturnQty2.Text = "0"
        End If
        If txtReturnQty3.Text = "" Then
            txtReturnQty3.Text = "0"
        End If
        If txtReturnQty4.Text = "" Then
            txtReturnQty4.Text = "0"
        End If
        If txtReturnQty5.Text = "" Then
            txtReturnQty5.Text = "0"
        End If
    End Sub
    Private Sub Calculate()
        ' tblReports is emptied first, so it holds only this run's rows.
        getSQLResultReports("Delete from tblReports", False)
        ' Only accounts in the Sundry Debtors group are reported, in name order.
        strQuery = "Select AccountNo,AccountName,SalesMan from tblAccountMaster where Groupp='Sundry Debtors' order by AccountName"
        mytable2 = getSQLResult(strQuery, False)
        ' i is Calculate's own: setting cboAccountName.Text below can run PendingJar, which loops
        ' with the module's i.
        For i As Integer = 0 To mytable2.Rows.Count - 1
            cboAccountName.Text = mytable2.Rows(i).Item(1).ToString
            SalesMan = mytable2.Rows(i).Item(2).ToString
            ' Reset for each account, so each account's first report row gets its payment.
            flagPayment = True
            ' Accounts with no entries still marked Transfer='N' are skipped.
            If isidexist("select count(AccountName) from tblRetailSale where  AccountName = '" & Replace(cboAccountName.Text, "'", "''") & "' and Transfer='N' ") Then
                ' Queried after the account text is set, since PendingJar, which that assignment
                ' can run, also replaces mytable1.
                mytable1 = getSQLResult("Select ProductName from tblProductMaster order by ProductName", False)
                For j = 0 To mytable1.Rows.Count - 1
                    ' Var1 carries the product name into Total.
                    Var1 = mytable1.Rows(j).Item(0)
                    Total()
                    ' After an account's first row, Var2 (as Total left it) is replaced by 0.00,
                    ' so later rows of the same account store 0.00 in C3.
                    If Not flagPayment Then Var2 = "0.00"
                    ' The string "0" is converted to a number for the comparison, so any product
                    ' whose Qty reads as 0, blank included, gets no row, even if it has returns.
                    If Val(Qty) <> "0" Then
                        getSQLResultReports("Insert into tblReports(T1,T2,T3,C1,C2,C3) values('" & Replace(cboAccountName.Text, "'", "''") & "','" & Replace(Var1, "'", "''") & "','" & Replace(SalesMan, "'", "''") & "','" & Qty & "','" & ReturnQty & "','" & Var2 & "')", False)
                        ' The payment stays with the first product that has a row.
                        flagPayment = False
                    End If
                Next
            End If
        Next
        ' The total and pending labels are cleared because the loop left the account combo on the
        ' last account processed.
        lblTotal.Text = ""
        lblPending.Text = ""
        MsgBox("Success")
    End Sub

    Private Sub cboSalesMan_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSalesMan.SelectedIndexChanged
        ' Only open debtor accounts of the chosen salesman are listed: not deleted and not closed.
        FillCombo(cboAccountName, conSoft, "Select AccountName from tblAccountMaster where Groupp='Sundry Debtors' and  DeleteMode='N' and SalesMan='" & Replace(cboSalesMan.Text, "'", "''") & "'  and Status<>'Close' order by AccountName", "AccountName", "")
        ' The account and address are cleared so that a customer from the previous salesman is not
        ' left showing. No row stays selected, so picking the first account still counts as a change.
        cboAccountName.SelectedIndex = -1
        cboAccountName.Text = ""
        lblAddress.Text = ""
    End Sub
End Class
End Namespace
