' Runs a retail sale entry screen. Each entry is a tblRetailSale row keyed by EntryNo and holds up
' to five product, batch, quantity and return-quantity lines. The button handlers move the form
' between a read-only browse mode and an edit mode by enabling and disabling the command buttons,
' and flagInsert tells Save whether the entry is new or an update. The lookup routines each fill a
' DataSet from conSoft, copy fields from the first row, and reset those fields when no row comes
' back. Total, Balance and the lookups share the scratch fields Var1 to Var5, mytable, Qty and
' ReturnQty: Total reads Var1 as a product name, while loadProduct, loadBatchId and Balance
' overwrite it, so the order of calls decides what each routine sees.
Imports System.Data.OleDb
Namespace PATH
Partial Public Class frmRetailSale
    Inherits System.Windows.Forms.Form
#Region "Delete"
    ''' <summary>
    ''' Asks for confirmation first, and a No answer leaves the database untouched. It then deletes
    ''' every row with the current EntryNo, calls MaxCode, and reloads by whatever txtEntryNo holds
    ''' at that point. When the delete removed the row, the reload finds nothing and loadindividual
    ''' falls through to ClearText, which blanks the form.
    ''' </summary>
    Private Sub delete()
        Try
            Dim result As DialogResult = MessageBox.Show("Do you want to delete the record ?", "PATH", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.No Then Exit Sub

            ' Apostrophes are doubled so the value stays inside the SQL literal; for example, an
            ' entry number A'1 is sent as 'A''1'.
            getSQLResult("Delete * from tblRetailSale where EntryNo='" & Replace(txtEntryNo.Text, "'", "''") & "'  ", False)
            MaxCode()
            loadindividual("select * from tblRetailSale where EntryNo='" & Replace(txtEntryNo.Text, "'", "''") & "'")
            lblMsg.Text = "Delete successfully."
            cmdDelete.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region "Load"
    ''' <summary>
    ''' Runs the caller's query against the account master and keeps the first row's account number,
    ''' address, contact number and cash discount in module fields. When no row matches, the fields
    ''' are blanked and CashDisc becomes "0", so Balance later subtracts no discount. On an error
    ''' the message is shown and the fields keep their earlier values.
    ''' </summary>
    Private Sub loadAc(ByVal strsql As String)
        Try
            Dim myTable As DataTable
            Dim myRow As DataRow
            Dim SDataSet As New DataSet
            Dim SDataAdapter As OleDbDataAdapter
            SDataSet.Clear()
            SDataAdapter = New OleDbDataAdapter(strsql, conSoft)
            SDataAdapter.Fill(SDataSet, "tblAccountMaster")

            If SDataSet.Tables("tblAccountMaster").Rows.Count > 0 Then
                myTable = SDataSet.Tables("tblAccountMaster")
                myRow = myTable.Rows(0)

                AccountNo = myRow.Item("AccountNo").ToString
                lblAddress.Text = myRow.Item("Address1").ToString
                SMSMobileNo = myRow.Item("ContactNo1").ToString
                CashDisc = myRow.Item("CashDisc").ToString

                SDataAdapter.Dispose()
                SDataSet.Dispose()
            Else
                AccountNo = ""
                lblAddress.Text = ""
                SMSMobileNo = ""
                CashDisc = "0"
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Leaves the first row's ProductId in the shared Var1, or an empty string when no row matches.
    ''' Var1 is also read by Total and overwritten by Balance, so the caller must use it right away.
    ''' </summary>
    Private Sub loadProduct(ByVal strsql As String)
        Try
            Dim myTable As DataTable
            Dim myRow As DataRow
            Dim SDataSet As New DataSet
            Dim SDataAdapter As OleDbDataAdapter
            SDataSet.Clear()
            SDataAdapter = New OleDbDataAdapter(strsql, conSoft)
            SDataAdapter.Fill(SDataSet, "tblProductMaster")

            If SDataSet.Tables("tblProductMaster").Rows.Count > 0 Then
                myTable = SDataSet.Tables("tblProductMaster")
                myRow = myTable.Rows(0)

                Var1 = myRow.Item("ProductId").ToString

                SDataAdapter.Dispose()
                SDataSet.Dispose()
            Else
                Var1 = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Works like loadProduct, but the query can take positional parameters, and it returns BatchId
    ''' in Var1.
    ''' </summary>
    Private Sub loadBatchId(ByVal strsql As String, ByVal ParamArray values() As Object)
        Try
            Dim myTable As DataTable
            Dim myRow As DataRow
            Dim SDataSet As New DataSet
            Dim SDataAdapter As OleDbDataAdapter
            SDataSet.Clear()
            SDataAdapter = New OleDbDataAdapter(strsql, conSoft)
            ' OleDb binds parameters by position and ignores their names, so every one is added as
            ' "?" in the order given. A query with two ? placeholders called with two values binds
            ' the first value to the first placeholder.
            For Each value In values : SDataAdapter.SelectCommand.Parameters.AddWithValue("?", value) : Next
            SDataAdapter.Fill(SDataSet, "tblStockMaster")

            If SDataSet.Tables("tblStockMaster").Rows.Count > 0 Then
                myTable = SDataSet.Tables("tblStockMaster")
                myRow = myTable.Rows(0)

                Var1 = myRow.Item("BatchId").ToString

                SDataAdapter.Dispose()
                SDataSet.Dispose()
            Else
                Var1 = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Copies one tblRetailSale row into every control on the form. With no row it calls ClearText
    ''' instead, and txtformat runs in both cases.
    ''' </summary>
    Private Sub loadindividual(ByVal strsql As String)
        Try
            Dim myTable As DataTable
            Dim myRow As DataRow
            Dim SDataSet As New DataSet
            Dim SDataAdapter As OleDbDataAdapter
            SDataSet.Clear()
            SDataAdapter = New OleDbDataAdapter(strsql, conSoft)
            SDataAdapter.Fill(SDataSet, "tblRetailSale")
            If SDataSet.Tables("tblRetailSale").Rows.Count > 0 Then
                myTable = SDataSet.Tables("tblRetailSale")
                myRow = myTable.Rows(0)

                txtEntryNo.Text = myRow.Item("EntryNo").ToString
                ' The date is formatted with the picker's own CustomFormat so the text parses back
                ' into the picker. For example, a CustomFormat of dd/MM/yyyy builds the pattern
                ' "{0:dd/MM/yyyy}".
                dtpDated.Text = String.Format("{0:" & dtpDated.CustomFormat & "}", myRow.Item("Dated"))
                ' The salesman comes first: its SelectedIndexChanged refills the account list and
                ' clears the account and address.
                cboSalesMan.Text = myRow.Item("SalesMan").ToString
                ' AccountNo comes straight from the saved sale row, not from a fresh loadAc
                ' lookup.
                AccountNo = myRow.Item("AccountNo").ToString
                cboAccountName.Text = myRow.Item("AccountName").ToString
                lblAddress.Text = myRow.Item("Address").ToString

                cboProduct1.Text = myRow.Item("ProductName1").ToString
                cboBatch1.Text = myRow.Item("BatchNo1").ToString
                txtQty1.Text = myRow.Item("Qty1").ToString
                txtReturnQty1.Text = myRow.Item("ReturnQty1").ToString

                cboProduct2.Text = myRow.Item("ProductName2").ToString
                cboBatch2.Text = myRow.Item("BatchNo2").ToString
                txtQty2.Text = myRow.Item("Qty2").ToString
                txtReturnQty2.Text = myRow.Item("ReturnQty2").ToString

                cboProduct3.Text = myRow.Item("ProductName3").ToString
                cboBatch3.Text = myRow.Item("BatchNo3").ToString
                txtQty3.Text = myRow.Item("Qty3").ToString
                txtReturnQty3.Text = myRow.Item("ReturnQty3").ToString

                cboProduct4.Text = myRow.Item("ProductName4").ToString
                cboBatch4.Text = myRow.Item("BatchNo4").ToString
                txtQty4.Text = myRow.Item("Qty4").ToString
                txtReturnQty4.Text = myRow.Item("ReturnQty4").ToString

                cboProduct5.Text = myRow.Item("ProductName5").ToString
                cboBatch5.Text = myRow.Item("BatchNo5").ToString
                txtQty5.Text = myRow.Item("Qty5").ToString
                txtReturnQty5.Text = myRow.Item("ReturnQty5").ToString

                ' Val reads the leading number and gives 0 for empty text, and a DBNull converts
                ' to empty text. A missing payment therefore shows 0.00, and 125.5 shows 125.50.
                txtPayment.Text = Format(CDec(Val((myRow.Item("Payment").ToString))), "0.00")
                txtRemarks.Text = myRow.Item("Remarks").ToString

                SDataAdapter.Dispose()
                SDataSet.Dispose()
            Else
                ClearText()
            End If
            txtformat()
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
#End Region

#Region "ClearText"
    Private Sub ClearText()
        If My.Forms.MDIForm.chkFastTrack.Checked = False Then
            cboSalesMan.Text = ""
            cboProduct1.Text = ""
            cboBatch1.Text = ""
            txtQty1.Text = "1"
            txtReturnQty1.Text = "1"
            cboProduct2.Text = ""
            cboBatch2.Text = ""
            txtQty2.Text = ""
            txtReturnQty2.Text = ""
            cboProduct3.Text = ""
            cboBatch3.Text = ""
            txtQty3.Text = ""
            txtReturnQty3.Text = ""
            cboProduct4.Text = ""
            cboBatch4.Text = ""
            txtQty4.Text = ""
            txtReturnQty4.Text = ""
            cboProduct5.Text = ""
            cboBatch5.Text = ""
            txtQty5.Text = ""
            txtReturnQty5.Text = ""
        End If
        txtEntryNo.Text = ""
        AccountNo = ""
        cboAccountName.Text = ""
        lblAddress.Text = ""

        txtQty1.Text = "1"
        txtReturnQty1.Text = "1"

        txtPayment.Text = ""
        txtRemarks.Text = ""
    End Sub
#End Region

    ''' <summary>
    ''' Switches to insert mode: only Save stays enabled, flagInsert is set, and the fields become
    ''' editable and blank. ClearText blanks txtEntryNo, so anything AutoCode writes there survives
    ''' only because AutoCode runs afterwards.
    ''' </summary>
    Private Sub CmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        cmdGrid.Enabled = False
        cmdSave.Enabled = True
        flagInsert = True
        OnlyRead(False)
        EnabledTruePanel1(True)
        ClearText()
        AutoCode()
        ' The MDI form's date text is converted to a Date when it is assigned to Value.
        dtpDated.Value = My.Forms.MDIForm.dtpToday.Text
        lblMsg.Text = ""
        ' Fast track skips the salesman box because ClearText kept its value.
        If (My.Forms.MDIForm.chkFastTrack.Checked) Then
            cboAccountName.Focus()
        Else
            cboSalesMan.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Reset at the start of every save attempt and set only after all the checks pass, just before
    ''' Save runs. It therefore records whether validation passed, not whether Save succeeded.
    ''' txtPayment_KeyDown reads it to decide whether to start the next entry.
    ''' </summary>
    Private saveValidated As Boolean
    Private Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        saveValidated = False
        txtformat()
        If cboAccountName.Text = "" Then
            MsgBox("Please select Account Name")
            cboAccountName.Focus()
            Exit Sub
        End If
        If cboProduct1.Text = "" Then
            MsgBox("Please select Product Name")
            cboProduct1.Focus()
            Exit Sub
        End If
        If cboBatch1.Text = "" Then
            MsgBox("Please select Batch No.")
            cboBatch1.Focus()
            Exit Sub
        End If
        If txtQty1.Text = "" Then
            MsgBox("Please enter Qty.")
            txtQty1.Focus()
            Exit Sub
        End If
        If cboProduct2.Text <> "" Then
            If cboBatch2.Text = "" Then
                MsgBox("Please select Batch No.")
                cboBatch2.Focus()
                Exit Sub
            End If
            If txtQty2.Text = "" Then
                MsgBox("Please enter Qty.")
                txtQty2.Focus()
                Exit Sub
            End If
        End If
        saveValidated = True
        Save()
    End Sub
    ''' <summary>
    ''' Goes ahead only when a network is available and SMSURL is non-empty after SMSAuthetication.
    ''' It calls Balance to set BalanceJar and BalanceAmt, builds the message, sends it, and then
    ''' marks the entry with SMS='Y'.
    ''' </summary>
    Private Sub SMS()
        Dim ans As Boolean = My.Computer.Network.IsAvailable()
        If ans = True Then
            SMSPages = "Retail Sale"
            SMSAuthetication()
            If SMSURL <> "" Then
                Balance()

                SMSMessage = "&F1=" & cboAccountName.Text & "&F2=" & txtQty1.Text & "&F3=" & txtReturnQty1.Text & "&F4=" & txtPayment.Text & "&F5=" & BalanceJar & "&F6=" & BalanceAmt
                SendSMS()
                getSQLResult("Update tblRetailSale set SMS='Y' where EntryNo='" & Replace(txtEntryNo.Text, "'", "''") & "'", False)
            End If
        Else
            MsgBox("SMS could not be sent due to Internet is not connected.")
        End If
    End Sub
    Private Sub Balance()
        mytable = getSQLResult("select Sum(Qty1),Sum(Qty2),Sum(Qty3),Sum(Qty4),Sum(Qty5),Sum(ReturnQty1),Sum(ReturnQty2),Sum(ReturnQty3),Sum(ReturnQty4),Sum(ReturnQty5),Sum(Payment) from tblRetailSale where AccountName='" & Replace(cboAccountName.Text, "'", "''") & "'", False)
        ' An aggregate query always returns one row. SUM over no rows gives DBNull, whose text is
        ' empty, and Val turns that into 0.
        Var1 = Val(mytable.Rows(0).Item(0).ToString) + Val(mytable.Rows(0).Item(1).ToString) + Val(mytable.Rows(0).Item(2).ToString) + Val(mytable.Rows(0).Item(3).ToString) + Val(mytable.Rows(0).Item(4).ToString)
        Var2 = Val(mytable.Rows(0).Item(5).ToString) + Val(mytable.Rows(0).Item(6).ToString) + Val(mytable.Rows(0).Item(7).ToString) + Val(mytable.Rows(0).Item(8).ToString) + Val(mytable.Rows(0).Item(9).ToString)
        Var4 = Val(mytable.Rows(0).Item(10).ToString)
        BalanceJar = Val(Var1) - Val(Var2)

        mytable = getSQLResult("select SRateA from tblStockMaster where ProductName='" & Replace(cboProduct1.Text, "'", "''") & "'", False)
        If mytable.Rows.Count > 0 Then
            ' CashDisc is whatever the last loadAc call left there.
            Var3 = Val(mytable.Rows(0).Item(0).ToString) - Val(CashDisc)
        Else
            ' Without a stock row for the product, the rate is zero, so BalanceAmt becomes the
            ' negative of the total payments.
            Var3 = "0.00"
        End If

        Var5 = Val(Var1) * Val(Var3)
        BalanceAmt = Val(Var5) - Val(Var4)
    End Sub

    ''' <summary>
    ''' ExitAlert is compared as the text "True". When it matches, the form closes only if Answer is
    ''' Yes after MsgExitWindow.
    ''' </summary>
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = Windows.Forms.DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    Private Sub CmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        delete()
    End Sub

    ''' <summary>
    ''' Clearing flagInsert makes Save treat the loaded EntryNo as an existing record to update, not
    ''' a new one.
    ''' </summary>
    Private Sub CmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        flagInsert = False
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        cmdGrid.Enabled = False
        cmdSave.Enabled = True
        OnlyRead(False)
        EnabledTruePanel1(True)
        lblMsg.Text = ""
        txtQty1.Focus()
    End Sub

    ''' <summary>
    ''' The grid opens over the form. Making cmdClose the CancelButton means Esc hides the grid
    ''' instead of exiting, and cmdClose_Click puts cmdExit back.
    ''' </summary>
    Private Sub cmdGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGrid.Click
        gridView.Visible = True
        cmdClose.Visible = True
        Me.CancelButton = cmdClose
        lblMsg.Text = ""
        fillgrid()
        gridView.Focus()
    End Sub
    Private Sub gridView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.Click
        GridClick()
    End Sub

    ''' <summary>
    ''' Handling the current-cell change as well as the click lets keyboard movement through the
    ''' grid also reach GridClick.
    ''' </summary>
    Private Sub gridView_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.CurrentCellChanged
        GridClick()
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        gridView.Visible = False
        cmdClose.Visible = False
        txtQty1.Focus()
        Me.CancelButton = cmdExit
    End Sub
    ''' <summary>
    ''' Leaves edit mode without saving and restores the browse buttons. flagInsert keeps its last
    ''' value until New or Update sets it again.
    ''' </summary>
    Private Sub cmdOut2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOut2.Click
        cmdNew.Enabled = True
        cmdUpdate.Enabled = True
        cmdDelete.Enabled = True
        cmdGrid.Enabled = True
        cmdSave.Enabled = False
        OnlyRead(True)
        EnabledTruePanel1(False)
    End Sub
    ''' <summary>
    ''' The salesman list is refilled from tblGeneralMaster on every focus and then opened, so newly
    ''' added names appear without reopening the form.
    ''' </summary>
    Private Sub cboSalesMan_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSalesMan.GotFocus
        FillCombo(cboSalesMan, conSoft, "Select Name from tblGeneralMaster where Groupp ='Sales Man' order by Name", "Name", "")
        cboSalesMan.DroppedDown = True
    End Sub
    Private Sub dtpDated_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpDated.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboAccountName.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Both Enter and Left move to the account box.
    ''' </summary>
    Private Sub cboSalesMan_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSalesMan.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboAccountName.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboAccountName.Focus()
        End If
    End Sub

    Private Sub txtQty1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty1.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtReturnQty1.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            cboSalesMan.Focus()
        End If
    End Sub
    Private Sub txtReturnQty1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtReturnQty1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If (My.Forms.MDIForm.chkFastTrack.Checked) Then
                If cboProduct2.Text = "" Then
                    txtPayment.Focus()
                Else
                    txtQty2.Focus()
                End If
            Else
                cboProduct2.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            txtQty1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Any key other than a top-row digit, a numpad digit, Backspace, the numpad decimal or a
    ''' period sets nonNumberEntered. KeyPress then drops that key's character, so typing "a" is
    ''' blocked and "5" is kept.
    ''' </summary>
    Private Sub txtPayment_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtPayment.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If

        ' In fast track, Enter saves, and only when validation passed does it start a new entry. A
        ' failed check leaves focus on the field that failed.
        If e.KeyCode = Keys.Enter Then
            If (My.Forms.MDIForm.chkFastTrack.Checked) Then
                CmdSave_Click(Me, e)
                If saveValidated Then CmdNew_Click(Me, e)
            Else
                txtRemarks.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            txtQty1.Focus()
        End If

    End Sub
    Private Sub txtRemarks_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRemarks.KeyDown
        If e.KeyCode = Keys.Enter Then
            CmdSave_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            txtPayment.Focus()
        End If
    End Sub
    ''' <summary>
    ''' KeyPress fires after KeyDown for the same key, so the flag set in KeyDown decides here.
    ''' Setting Handled stops the character from reaching the box.
    ''' </summary>
    Private Sub txtPayment_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtPayment.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the transfer form as a child of the MDI form.
    ''' </summary>
    Private Sub cmdTransfer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTransfer.Click
        My.Forms.frmRetailSaleTransfer.MdiParent = My.Forms.MDIForm
        My.Forms.frmRetailSaleTransfer.Show()
    End Sub

    Private Sub cboAccountName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAccountName.GotFocus
        cboAccountName.DroppedDown = True
    End Sub
    ''' <summary>
    ''' F11 reloads the account list with Sundry Debtors accounts only, leaving out any with
    ''' DeleteMode other than 'N' or with Status 'Close'.
    ''' </summary>
    Private Sub cboAccountName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboAccountName.KeyDown
        If e.KeyCode = Keys.Enter Then
            If (My.Forms.MDIForm.chkFastTrack.Checked) Then
                txtQty1.Focus()
            Else
                cboProduct1.Focus()
            End If
        ElseIf e.KeyCode = Keys.Left Then
            dtpDated.Focus()
        ElseIf e.KeyCode = Keys.F11 Then
            FillCombo(cboAccountName, conSoft, "Select AccountName from tblAccountMaster where Groupp='Sundry Debtors' and  DeleteMode='N' and Status<>'Close' order by AccountName", "AccountName", "")

        End If
    End Sub

    ''' <summary>
    ''' Var1 must hold the product name, and the routine exits when Var1 is a bound item's
    ''' DataRowView type name instead of real text. The rate is the product's SRateA minus the
    ''' account's CashDisc, read straight from tblAccountMaster. Quantities count only rows with
    ''' Transfer='N'.
    ''' </summary>
    Private Sub Total()
        Dim Rate As String
        If Var1 = "System.Data.DataRowView" Then Exit Sub

        mytable = getSQLResult("select SRateA from tblStockMaster  where  ProductName='" & Replace(Var1, "'", "''") & "'  ", False)
        If mytable.Rows.Count > 0 Then
            Rate = mytable.Rows(0).Item(0).ToString
            mytable = getSQLResult("select CashDisc from tblAccountMaster  where  AccountName='" & Replace(cboAccountName.Text, "'", "''") & "'  ", False)
            If mytable.Rows.Count > 0 Then
                Rate = Val(Rate) - Val(mytable.Rows(0).Item(0).ToString)
            End If
        Else
            Rate = "0.00"
        End If

        ' The product can sit in any of the five line slots, so each slot's sums are matched on
        ' its own product column and added up. Example: slot 1 sold 6 and returned 2, and slot 3
        ' sold 4 and returned 1, giving Qty 10 and ReturnQty 3.
        mytable = getSQLResult("select Sum(Qty1),Sum(ReturnQty1) from tblRetailSale  where  AccountName='" & Replace(cboAccountName.Text, "'", "''") & "' and ProductName1='" & Replace(Var1, "'", "''") & "' and Transfer='N' ", False)
        Qty = mytable.Rows(0).Item(0).ToString
        ReturnQty = mytable.Rows(0).Item(1).ToString

        mytable = getSQLResult("select Sum(Qty2),Sum(ReturnQty2) from tblRetailSale  where  AccountName='" & Replace(cboAccountName.Text, "'", "''") & "' and ProductName2='" & Replace(Var1, "'", "''") & "' and Transfer='N'", False)
        Qty = Val(Qty) + Val(mytable.Rows(0).Item(0).ToString)
        ReturnQty = Val(ReturnQty) + Val(mytable.Rows(0).Item(1).ToString)

        mytable = getSQLResult("select Sum(Qty3),Sum(ReturnQty3) from tblRetailSale  where  AccountName='" & Replace(cboAccountName.Text, "'", "''") & "' and ProductName3='" & Replace(Var1, "'", "''") & "' and Transfer='N' ", False)
        Qty = Val(Qty) + Val(mytable.Rows(0).Item(0).ToString)
        ReturnQty = Val(ReturnQty) + Val(mytable.Rows(0).Item(1).ToString)

        mytable = getSQLResult("select Sum(Qty4),Sum(ReturnQty4) from tblRetailSale  where  AccountName='" & Replace(cboAccountName.Text, "'", "''") & "' and ProductName4='" & Replace(Var1, "'", "''") & "' and Transfer='N' ", False)
        Qty = Val(Qty) + Val(mytable.Rows(0).Item(0).ToString)
        ReturnQty = Val(ReturnQty) + Val(mytable.Rows(0).Item(1).ToString)

        mytable = getSQLResult("select Sum(Qty5),Sum(ReturnQty5) from tblRetailSale  where  AccountName='" & Replace(cboAccountName.Text, "'", "''") & "' and ProductName5='" & Replace(Var1, "'", "''") & "'  and Transfer='N' ", False)
        Qty = Val(Qty) + Val(mytable.Rows(0).Item(0).ToString)
        ReturnQty = Val(ReturnQty) + Val(mytable.Rows(0).Item(1).ToString)

        ' The payment sum covers all of the account's untransferred rows, whatever product they
        ' hold.
        mytable = getSQLResult("select Sum(Payment) from tblRetailSale  where  AccountName='" & Replace(cboAccountName.Text, "'", "''") & "' and Transfer='N' ", False)
        Var2 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        lblTotal.Text = "Total Sold : " & Qty & "   Received : " & ReturnQty & "   Payment : " & Var2

        ' The amount is sold quantity times rate, minus payments. With Qty 10, a rate of 30 less a
        ' discount of 2, and payments of 200, it is 10×28−200, so Amount 80.00 and Pending 7.
        Var3 = Format(CDec(Val(Val(Qty) * Val(Rate)) - Val(Var2)), "0.00")
        lblPending.Text = "Pending : " & (Val(Qty) - Val(ReturnQty))
        lblPending.Text = lblPending.Text & "  Amount : " & Var3
    End Sub

End Class
End Namespace
