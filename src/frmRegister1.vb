' Shows a register of sales, purchase, credit-note or debit-note bills for a date range, either in
' a grid with a payable total or as a printed report. The user's choices are an optional account,
' an optional salesman or doctor, and an optional group. cmdGo and cmdPrint each rebuild the
' shared Where fragment from those choices, then call the fill or print method for the checked
' radio button. Each of those methods appends the fragment after its date condition, so the
' fragment must be empty or begin with " and". The radio button handlers reload the account list
' with debtors or creditors to match the chosen register.
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Namespace PATH
Public Class frmRegister1
    ''' <summary>
    ''' Holds the adapter for the main register query in each Print method. It is replaced and
    ''' disposed within every call, so no adapter carries over from one print to the next.
    ''' </summary>
    Dim reportdaStudent As OleDb.OleDbDataAdapter

    ''' <summary>
    ''' Loads the sales group names and the Sundry Debtor accounts. When SecurityAlert is "Yes",
    ''' both lists also leave out rows whose Status is 'Hide'; rows with Status 'Close' are left out
    ''' in both branches.
    ''' </summary>
    Private Sub frmRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If SecurityAlert = "Yes" Then
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and Status<>'Hide' order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtor' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtor' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If
        ' The salesman list takes names from both the 'Sales Man' and 'Doctor' groups, and
        ' SecurityAlert has no effect on it.
        FillCombo(cboSalesMan, conSoft, "select Name from tblGeneralMaster where Groupp='Sales Man' or Groupp='Doctor' order by Name", "Name", "")

        ' Empty text means no salesman or account condition is added to Where when Go or Print is
        ' pressed.
        cboSalesMan.Text = ""
        cboAcName.Text = ""
        ' MaxDate is raised to today before Value is set, because setting Value above MaxDate
        ' throws ArgumentOutOfRangeException.
        If DtpDate1.MaxDate < Today Then DtpDate1.MaxDate = Today
        If dtpDate2.MaxDate < Today Then dtpDate2.MaxDate = Today
        DtpDate1.Value = Today
        dtpDate2.Value = Today
        ' Focusing the group combo fires cboDetailsFrom_GotFocus, which opens its list as soon as
        ' the form appears.
        cboDetailsFrom.Focus()
    End Sub
    ''' <summary>
    ''' Builds Where from the filters, then fills the grid for the checked register type. For
    ''' example, account X'Y and salesman Z on Sales give " and AccountName='X''Y'  and SalesMan='Z'
    ''' ".
    ''' </summary>
    Private Sub cmdClick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        If cboAcName.Text <> "" Then
            ' Doubling each single quote keeps a name that contains an apostrophe inside the SQL
            ' string literal.
            Where = " and AccountName='" & Replace(cboAcName.Text, "'", "''") & "' "
        Else
            Where = ""
        End If
        If cboSalesMan.Text <> "" Then
            Where = Where & " and SalesMan='" & Replace(cboSalesMan.Text, "'", "''") & "' "
        End If
        ' "All" and empty both mean no group filter. Sales filters on DetailsFrom, purchases on
        ' DF, and credit and debit notes get no group condition at all.
        If cboDetailsFrom.Text <> "" And cboDetailsFrom.Text <> "All" Then
            If rdoSales.Checked = True Then
                Where = Where & " and DetailsFrom='" & Replace(cboDetailsFrom.Text, "'", "''") & "' "
            ElseIf rdoPurchase.Checked = True Then
                Where = Where & " and DF='" & Replace(cboDetailsFrom.Text, "'", "''") & "' "
            End If
        End If
        ' The radio buttons are tested in a fixed order. If none is checked, Where is built but no
        ' grid is filled.
        If rdoSales.Checked Then
            FillgridSales()
        ElseIf rdoPurchase.Checked Then
            FillgridPurchase()
        ElseIf rdoCreditNote.Checked Then
            FillgridCreditNote()
        ElseIf rdoDebitNote.Checked Then
            FillgridDebitNote()
        End If
    End Sub
    ''' <summary>
    ''' Lists bills from tblSalesMaster and tblSalesMaster2 as one result. UNION ALL keeps rows even
    ''' when they are identical in both tables, and the final order by sorts the combined rows by
    ''' Dated.
    ''' </summary>
    Private Sub FillgridSales()
        Dim mywidth() As Integer
        Try
            ' Where is appended to both halves of the union, so both tables are filtered by the
            ' same account, salesman and group.
            strQuery = "select InvNo,Dated ,AccountName,Address,InvMode,PayableAmount as [BillAmount] from tblSalesMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & " UNION ALL select InvNo,Dated ,AccountName,Address,InvMode,PayableAmount as [BillAmount] from tblSalesMaster2 where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & "  order by Dated "
            mytable = getSQLResult(strQuery, False)
            gridSales.DataSource = mytable
            ' The six widths apply in order to InvNo, Dated, AccountName, Address, InvMode and
            ' BillAmount.
            mywidth = New Integer() {100, 100, 200, 200, 100, 100}
            SetGridColWidth(mytable, gridSales, mywidth, "Kiran")
            gridSales.ReadOnly = True
            gridSales.Visible = True
            ' BringToFront puts this grid over any control that shares its area on the form.
            gridSales.BringToFront()

            ' A Sum with no matching rows still returns one row holding Null. Its ToString is
            ' empty and Val of that is 0, so the label shows "0.00". The totals use the pickers'
            ' Value in month-first invariant form, while the grid query uses their dd-MMM-yy Text.
            mytable = getSQLResult("select Sum(PayableAmount) from  tblSalesMaster where Dated >= # " & DtpDate1.Value.ToString("MM/dd/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & " #  and Dated <= # " & dtpDate2.Value.ToString("MM/dd/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & " #  " & Where, False)
            ' For example, a sum of 1234.5 goes through Val and CDec, and Format gives "1234.50".
            If mytable.Rows.Count > 0 Then
                lblPayable.Text = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            Else
                lblPayable.Text = "0.00"
            End If
            ' The second table's sum is added to the first total already in the label. For
            ' example, "1000.00" plus 250.5 gives "1250.50". Format "0.00" writes no group
            ' separators, so Val reads the label back as the full number.
            mytable = getSQLResult("select Sum(PayableAmount) from  tblSalesMaster2 where Dated >= # " & DtpDate1.Value.ToString("MM/dd/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & " #  and Dated <= # " & dtpDate2.Value.ToString("MM/dd/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & " # " & Where, False)
            If mytable.Rows.Count > 0 Then
                lblPayable.Text = Format(CDec(Val(lblPayable.Text) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            End If
            lblPayable.Visible = True

        Catch ex As Exception
            ' On any error the message is shown, and the grid and label keep whatever values they
            ' already had.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as FillgridSales but over tblPurchaseMaster alone, so one sum sets the label. The
    ''' Address column is given a width of 100 here, not 200.
    ''' </summary>
    Private Sub FillgridPurchase()
        Dim mywidth() As Integer
        Try
            strQuery = "select InvNo,Dated ,AccountName,Address,InvMode,PayableAmount as [Payable] from tblPurchaseMaster where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # " & Where & "  order by Dated "
            mytable = getSQLResult(strQuery, False)
            gridPurchase.DataSource = mytable
            mywidth = New Integer() {100, 100, 200, 100, 100, 100}
            SetGridColWidth(mytable, gridPurchase, mywidth, "Kiran")
            gridPurchase.ReadOnly = True
            gridPurchase.Visible = True
            gridPurchase.BringToFront()

            ' This total query uses the picker Values in invariant month-first form, while the
            ' list query above uses the picker Text.
            mytable = getSQLResult("select Sum(PayableAmount) from  tblPurchaseMaster where Dated >= # " & DtpDate1.Value.ToString("MM/dd/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & " #  and Dated <= # " & dtpDate2.Value.ToString("MM/dd/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & " #  " & Where, False)
            If mytable.Rows.Count > 0 Then
                lblPayable.Text = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            Else
                lblPayable.Text = "0.00"
            End If
            lblPayable.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lists credit notes from tblCreditNoteMaster in gridPurchase, with the same columns, widths
    ''' and single-sum total as FillgridPurchase.
    ''' </summary>
    Private Sub FillgridCreditNote()
        Dim mywidth() As Integer
        Try
            strQuery = "select InvNo,Dated ,AccountName,Address,InvMode,PayableAmount as [Payable] from tblCreditNoteMaster where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # " & Where & "  order by Dated "
            mytable = getSQLResult(strQuery, False)
            gridPurchase.DataSource = mytable
            mywidth = New Integer() {100, 100, 200, 100, 100, 100}
            SetGridColWidth(mytable, gridPurchase, mywidth, "Kiran")
            gridPurchase.ReadOnly = True
            gridPurchase.Visible = True
            gridPurchase.BringToFront()

            mytable = getSQLResult("select Sum(PayableAmount) from  tblCreditNoteMaster where Dated >= # " & DtpDate1.Value.ToString("MM/dd/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & " #  and Dated <= # " & dtpDate2.Value.ToString("MM/dd/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & " #  " & Where, False)
            If mytable.Rows.Count > 0 Then
                lblPayable.Text = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            Else
                lblPayable.Text = "0.00"
            End If
            lblPayable.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lists debit notes from tblDebitNoteMaster in gridPurchase, in the same way as
    ''' FillgridCreditNote.
    ''' </summary>
    Private Sub FillgridDebitNote()
        Dim mywidth() As Integer
        Try
            strQuery = "select InvNo,Dated ,AccountName,Address,InvMode,PayableAmount as [Payable] from tblDebitNoteMaster where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # " & Where & "  order by Dated "
            mytable = getSQLResult(strQuery, False)
            gridPurchase.DataSource = mytable
            mywidth = New Integer() {100, 100, 200, 100, 100, 100}
            SetGridColWidth(mytable, gridPurchase, mywidth, "Kiran")
            gridPurchase.ReadOnly = True
            gridPurchase.Visible = True
            gridPurchase.BringToFront()

            mytable = getSQLResult("select Sum(PayableAmount) from  tblDebitNoteMaster where Dated >= # " & DtpDate1.Value.ToString("MM/dd/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & " #  and Dated <= # " & dtpDate2.Value.ToString("MM/dd/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & " #  " & Where, False)
            If mytable.Rows.Count > 0 Then
                lblPayable.Text = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            Else
                lblPayable.Text = "0.00"
            End If
            lblPayable.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' When ExitAlert is "True", Answer is read after MsgExitWindow returns, and only Yes closes
    ''' the form. Any other setting closes it at once.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds Where in the same way as cmdGo, so the report follows the current selections even
    ''' if Go was never pressed.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If cboAcName.Text <> "" Then
            Where = " and AccountName='" & Replace(cboAcName.Text, "'", "''") & "' "
        Else
            Where = ""
        End If
        If cboSalesMan.Text <> "" Then
            Where = Where & " and SalesMan='" & Replace(cboSalesMan.Text, "'", "''") & "' "
        End If
        If cboDetailsFrom.Text <> "" And cboDetailsFrom.Text <> "All" Then
            If rdoSales.Checked = True Then
                Where = Where & " and DetailsFrom='" & Replace(cboDetailsFrom.Text, "'", "''") & "' "
            ElseIf rdoPurchase.Checked = True Then
                Where = Where & " and DF='" & Replace(cboDetailsFrom.Text, "'", "''") & "' "
            End If
        End If
        ' Writes the period text into FH5 of every tblCompany row, because the update has no where
        ' clause. Each print query selects tblCompany columns, so that text reaches the report,
        ' for example "Period from  <date1>  to  <date2>".
        getSQLResult("Update tblCompany set FH5 ='Period from  " & DtpDate1.Text & "  to  " & dtpDate2.Text & "'", False)
        If rdoSales.Checked Then
            PrintSales()
        ElseIf rdoPurchase.Checked Then
            PrintPurchase()
        ElseIf rdoCreditNote.Checked Then
            PrintCreditNote()
        ElseIf rdoDebitNote.Checked Then
            PrintDebitNote()
        End If
    End Sub
    ''' <summary>
    ''' The query lists tblCompany together with tblSalesMaster and no join condition, so each sales
    ''' row also carries every tblCompany column. Rows go into the DataSet table QrySalesMaster and
    ''' the company rows into QryCompany.
    ''' </summary>
    Private Sub PrintSales()
        Try
            Dim Register As New CrySRegister001
            Dim RegisterCopy As New CrySRegister002
            Dim MDIRPT As New frmReport
            strQuery1 = "SELECT * FROM tblCompany, tblSalesMaster where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & "  order by InvNo,Dated"
            strQuery2 = "SELECT * FROM tblCompany"
            Dim xDs As New DataSet()
            Dim reportdaCompany As OleDb.OleDbDataAdapter
            ' The adapter is created, filled into the DataSet, then disposed. The rows stay in xDs
            ' after the adapter is gone.
            reportdaStudent = New OleDb.OleDbDataAdapter(strQuery1, conSoft)
            reportdaStudent.Fill(xDs, "QrySalesMaster")
            reportdaStudent.Dispose()
            reportdaCompany = New OleDb.OleDbDataAdapter(strQuery2, conSoft)
            reportdaCompany.Fill(xDs, "QryCompany")
            reportdaCompany.Dispose()
            xDs.Dispose()

            ' Pages and DF are set before LoadPrintingSetting runs. PrintNo1 is then tested, and
            ' "2" chooses the CrySRegister002 layout over CrySRegister001.
            Pages = "Sales Register"
            DF = ""
            LoadPrintingSetting()
            If PrintNo1 = "2" Then
                ' Only the report's first table is given a data source, and it receives the whole
                ' DataSet.
                RegisterCopy.Database.Tables(0).SetDataSource(xDs)
                MDIRPT.CRV1.ReportSource = RegisterCopy
            Else
                Register.Database.Tables(0).SetDataSource(xDs)
                MDIRPT.CRV1.ReportSource = Register
            End If
            ' The report is refreshed and the viewer form is shown before PrintReport is called on
            ' the viewer.
            MDIRPT.CRV1.RefreshReport()
            MDIRPT.Show()
            MDIRPT.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Prints purchases through CryPRegister001 with a single layout. Rows are ordered by PurNo
    ''' then Dated, and are filled under the table name QryPurchaseMaster.
    ''' </summary>
    Private Sub PrintPurchase()
        Try
            Dim Register As New CryPRegister001
            Dim MDIRPT As New frmReport
            strQuery1 = "SELECT * FROM tblCompany, tblPurchaseMaster where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & "  order by PurNo,Dated"
            strQuery2 = "SELECT * FROM tblCompany"
            Dim xDs As New DataSet()
            Dim reportdaCompany As OleDb.OleDbDataAdapter
            reportdaStudent = New OleDb.OleDbDataAdapter(strQuery1, conSoft)
            reportdaStudent.Fill(xDs, "QryPurchaseMaster")
            reportdaStudent.Dispose()
            reportdaCompany = New OleDb.OleDbDataAdapter(strQuery2, conSoft)
            reportdaCompany.Fill(xDs, "QryCompany")
            reportdaCompany.Dispose()
            xDs.Dispose()

            Register.Database.Tables(0).SetDataSource(xDs)
            MDIRPT.CRV1.ReportSource = Register
            MDIRPT.CRV1.RefreshReport()
            MDIRPT.Show()
            MDIRPT.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Credit notes are printed with the CrySRegister001 class and filled under QrySalesMaster, the
    ''' same layout and table name used by PrintSales.
    ''' </summary>
    Private Sub PrintCreditNote()
        Try
            Dim Register As New CrySRegister001
            Dim MDIRPT As New frmReport
            strQuery1 = "SELECT * FROM tblCompany, tblCreditNoteMaster where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & "  order by InvNo,Dated"
            strQuery2 = "SELECT * FROM tblCompany"
            Dim xDs As New DataSet()
            Dim reportdaCompany As OleDb.OleDbDataAdapter
            reportdaStudent = New OleDb.OleDbDataAdapter(strQuery1, conSoft)
            reportdaStudent.Fill(xDs, "QrySalesMaster")
            reportdaStudent.Dispose()
            reportdaCompany = New OleDb.OleDbDataAdapter(strQuery2, conSoft)
            reportdaCompany.Fill(xDs, "QryCompany")
            reportdaCompany.Dispose()
            xDs.Dispose()

            Register.Database.Tables(0).SetDataSource(xDs)
            MDIRPT.CRV1.ReportSource = Register
            MDIRPT.CRV1.RefreshReport()
            MDIRPT.Show()
            MDIRPT.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Debit notes follow the same steps as PrintCreditNote, with tblDebitNoteMaster as the source.
    ''' </summary>
    Private Sub PrintDebitNote()
        Try
            Dim Register As New CrySRegister001
            Dim MDIRPT As New frmReport
            strQuery1 = "SELECT * FROM tblCompany, tblDebitNoteMaster where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & "  order by InvNo,Dated"
            strQuery2 = "SELECT * FROM tblCompany"
            Dim xDs As New DataSet()
            Dim reportdaCompany As OleDb.OleDbDataAdapter
            reportdaStudent = New OleDb.OleDbDataAdapter(strQuery1, conSoft)
            reportdaStudent.Fill(xDs, "QrySalesMaster")
            reportdaStudent.Dispose()
            reportdaCompany = New OleDb.OleDbDataAdapter(strQuery2, conSoft)
            reportdaCompany.Fill(xDs, "QryCompany")
            reportdaCompany.Dispose()
            xDs.Dispose()

            Register.Database.Tables(0).SetDataSource(xDs)
            MDIRPT.CRV1.ReportSource = Register
            MDIRPT.CRV1.RefreshReport()
            MDIRPT.Show()
            MDIRPT.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Clicking the button also raises rdoSales_CheckedChanged when the check changes, so cboAcName
    ''' is loaded by both handlers. This one also reloads the sales groups and clears the account
    ''' text.
    ''' </summary>
    Private Sub rdoSales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSales.Click
        If SecurityAlert = "Yes" Then
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and Status<>'Hide' order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtor' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtor' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If
        cboAcName.Text = ""
    End Sub

    ''' <summary>
    ''' Switches both lists to purchase data: groups from 'Purchase' and accounts from 'Sundry
    ''' Creditor'. It then clears the account text, which rdoPurchase_CheckedChanged does not do.
    ''' </summary>
    Private Sub rdoPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPurchase.Click
        If SecurityAlert = "Yes" Then
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Purchase' and Status<>'Close' and Status<>'Hide' order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Creditor' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Purchase' and Status<>'Close' order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Creditor' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If
        cboAcName.Text = ""
    End Sub

    ''' <summary>
    ''' Opening the list when the combo gets focus shows its choices without a click. The other two
    ''' combos below do the same.
    ''' </summary>
    Private Sub cboDetailsFrom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDetailsFrom.GotFocus
        cboDetailsFrom.DroppedDown = True
    End Sub
    Private Sub cboAcName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAcName.GotFocus
        cboAcName.DroppedDown = True
    End Sub
    Private Sub cboSalesMan_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSalesMan.GotFocus
        cboSalesMan.DroppedDown = True
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when this button becomes checked and when it is unchecked, so the
    ''' debtor list is reloaded in both cases. The group list is left unchanged.
    ''' </summary>
    Private Sub rdoCreditNote_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoCreditNote.CheckedChanged
        If SecurityAlert = "Yes" Then
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtor' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtor' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If
        cboAcName.Text = ""
    End Sub

    ''' <summary>
    ''' Loads the Sundry Creditor accounts for debit notes and clears the account text. Like the
    ''' credit-note handler, it runs on both checking and unchecking.
    ''' </summary>
    Private Sub rdoDebitNote_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDebitNote.CheckedChanged
        If SecurityAlert = "Yes" Then
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Creditor' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Creditor' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If
        cboAcName.Text = ""
    End Sub

    ''' <summary>
    ''' Runs alongside rdoSales_Click and reloads the Sundry Debtor accounts. It also runs when
    ''' Sales is unchecked, before or after the newly checked button's own handler.
    ''' </summary>
    Private Sub rdoSales_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSales.CheckedChanged
        If SecurityAlert = "Yes" Then
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtor' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtor' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If
        cboAcName.Text = ""
    End Sub

    ''' <summary>
    ''' Reloads the Sundry Creditor accounts but leaves cboAcName.Text as it is. Clearing the text
    ''' is left to rdoPurchase_Click.
    ''' </summary>
    Private Sub rdoPurchase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPurchase.CheckedChanged
        If SecurityAlert = "Yes" Then
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Creditor' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Creditor' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If
    End Sub
End Class
End Namespace
