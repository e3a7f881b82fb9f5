' Records retail sales of up to five product lines, each with a product, batch, quantity and
' return quantity, plus a payment and remarks. On load the product lists are filled from active
' products and the record with the highest EntryNo is shown. Save either inserts under a new code
' from AutoCode or updates the row matching EntryNo, depending on flagInsert, and then locks the
' inputs through OnlyRead and EnabledTruePanel1. fillgrid lists sales newest first, optionally for
' one account, and GridClick loads the row picked in that grid.
Namespace PATH
Partial Public Class frmRetailSale
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Index of the grid row last chosen in GridClick.
    ''' </summary>
    Dim rowcounter As Integer
    ''' <summary>
    ''' Scratch value for AutoCode: it first holds the highest code, then the incremented number as
    ''' text.
    ''' </summary>
    Dim var As String
    Dim nonNumberEntered As Boolean = False
    ''' <summary>
    ''' Written by Save into the BatchId columns next to the batch combo text; Save appends "" to
    ''' each so a value of Nothing is stored as an empty string.
    ''' </summary>
    Dim BatchId1, BatchId2, BatchId3, BatchId4, BatchId5 As String
    Dim BalanceJar, BalanceAmt As Double

    Friend WithEvents txtReturnQty3 As System.Windows.Forms.TextBox
    Friend WithEvents txtQty3 As System.Windows.Forms.TextBox
    Friend WithEvents cboBatch2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboProduct2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtReturnQty2 As System.Windows.Forms.TextBox
    Friend WithEvents txtQty2 As System.Windows.Forms.TextBox
    Friend WithEvents lblMsg As System.Windows.Forms.TextBox
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents cmdLast As System.Windows.Forms.Button
    Friend WithEvents cmdNext As System.Windows.Forms.Button
    Friend WithEvents cmdPrev As System.Windows.Forms.Button
    Friend WithEvents cmdFirst As System.Windows.Forms.Button
    Friend WithEvents PanelPending As System.Windows.Forms.Panel
    Friend WithEvents lblQtyP2 As System.Windows.Forms.Label
    Friend WithEvents lblQtyP1 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lblQtyR2 As System.Windows.Forms.Label
    Friend WithEvents lblQtyR1 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblQty2 As System.Windows.Forms.Label
    Friend WithEvents lblQty1 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblProduct2 As System.Windows.Forms.Label
    Friend WithEvents lblProduct1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblBalance As System.Windows.Forms.Label
    Friend WithEvents lblPaid As System.Windows.Forms.Label
    Friend WithEvents lblAmount As System.Windows.Forms.Label

    ''' <summary>
    ''' All five product combos run the same query and are then blanked, so no product is
    ''' preselected. MaxCode puts the latest EntryNo into txtEntryNo, and loadindividual shows that
    ''' record. With flagInsert False and Save disabled, the form opens in browse mode.
    ''' </summary>
    Private Sub frmRetailSale_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillCombo(cboProduct1, conSoft, "select ProductName from tblProductMaster where  DeleteMode='N'    and Status<>'Close' order by ProductName ", "ProductName", "")
        FillCombo(cboProduct2, conSoft, "select ProductName from tblProductMaster where  DeleteMode='N'    and Status<>'Close' order by ProductName ", "ProductName", "")
        FillCombo(cboProduct3, conSoft, "select ProductName from tblProductMaster where  DeleteMode='N'    and Status<>'Close' order by ProductName ", "ProductName", "")
        FillCombo(cboProduct4, conSoft, "select ProductName from tblProductMaster where  DeleteMode='N'    and Status<>'Close' order by ProductName ", "ProductName", "")
        FillCombo(cboProduct5, conSoft, "select ProductName from tblProductMaster where  DeleteMode='N'    and Status<>'Close' order by ProductName ", "ProductName", "")

        cboProduct1.Text = ""
        cboProduct2.Text = ""
        cboProduct3.Text = ""
        cboProduct4.Text = ""
        cboProduct5.Text = ""

        lblTotal.Text = ""
        lblPending.Text = ""

        MaxCode()
        ' If the table is empty, MaxCode leaves txtEntryNo blank and this query matches no row.
        loadindividual("select * from tblRetailSale where EntryNo='" & SqlText(txtEntryNo.Text) & "'")
        cmdSave.Enabled = False
        flagInsert = False
        gridView.Visible = False
        cmdClose.Visible = False
        lblMsg.Text = ""
    End Sub
    ''' <summary>
    ''' Builds the next entry code from the highest stored one. For example, "R0000041" becomes
    ''' "0000041" after Mid, then 42 after adding one, and is padded back to "R0000042". An empty
    ''' table yields "R0000001". The code is written into txtEntryNo as well as returned, and Save
    ''' relies on that, because it ignores the return value and reads the text box.
    ''' </summary>
    Private Function AutoCode() As String

        Dim dt As New DataSet
        Dim da As OleDb.OleDbDataAdapter
        Dim cmd As OleDb.OleDbCommand
        Dim code As String
        Dim m As String

        strQuery = "Select max(EntryNo) from tblRetailSale "
        cmd = New OleDb.OleDbCommand(strQuery, conSoft)
        da = New OleDb.OleDbDataAdapter(cmd)
        da.Fill(dt)

        ' Max over an empty table comes back as DBNull, which is turned into "" so the first-code
        ' branch runs.
        code = IIf(IsDBNull(cmd.ExecuteScalar), "", cmd.ExecuteScalar)
        If code = "" Then
            txtEntryNo.Text = "R0000001"
        Else
            var = code
            m = Mid(var, 2, var.Length)
            ' Adding 1 to the digit string converts it to a number, so leading zeros drop out and
            ' var holds plain digits such as "42".
            var = m + 1
            ' Pads to seven digits; a number with more digits is printed in full with no padding.
            m = Format(CInt(var), "0000000")
            txtEntryNo.Text = "R" & m
        End If
        da.Dispose()
        dt.Dispose()
        cmd.Dispose()
        Return txtEntryNo.Text
    End Function


    ''' <summary>
    ''' EntryNo is compared as text, so max follows string order. The fixed-width, zero-padded codes
    ''' keep that order the same as numeric order. On an empty table the cell is DBNull, whose
    ''' ToString gives "".
    ''' </summary>
    Private Sub MaxCode()
        mytable = getSQLResult("Select max(EntryNo) from tblRetailSale ", False)
        txtEntryNo.Text = mytable.Rows(0).Item(0).ToString
    End Sub
    Private Sub MinCode()
        mytable = getSQLResult("Select min(EntryNo) from tblRetailSale ", False)
        txtEntryNo.Text = mytable.Rows(0).Item(0).ToString
    End Sub

    ''' <summary>
    ''' True makes every quantity, return quantity, payment and remarks box read-only; Save passes
    ''' True to lock the form after writing.
    ''' </summary>
    Private Sub OnlyRead(ByVal status As Boolean)
        txtQty1.ReadOnly = status
        txtQty2.ReadOnly = status
        txtQty3.ReadOnly = status
        txtQty4.ReadOnly = status
        txtQty5.ReadOnly = status

        txtReturnQty1.ReadOnly = status
        txtReturnQty2.ReadOnly = status
        txtReturnQty3.ReadOnly = status
        txtReturnQty4.ReadOnly = status
        txtReturnQty5.ReadOnly = status

        txtPayment.ReadOnly = status
        txtRemarks.ReadOnly = status

    End Sub
    ''' <summary>
    ''' Enables or disables the header pickers and every product and batch combo. It is used
    ''' together with OnlyRead, which covers the text boxes.
    ''' </summary>
    Private Sub EnabledTruePanel1(ByVal status As Boolean)
        dtpDated.Enabled = status
        cboSalesMan.Enabled = status
        cboAccountName.Enabled = status
        cboProduct1.Enabled = status
        cboProduct2.Enabled = status
        cboProduct3.Enabled = status
        cboProduct4.Enabled = status
        cboProduct5.Enabled = status

        cboBatch1.Enabled = status
        cboBatch2.Enabled = status
        cboBatch3.Enabled = status
        cboBatch4.Enabled = status
        cboBatch5.Enabled = status

    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a '...' literal, so O'Neil is written as
    ''' O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' A blank payment is stored as "0.00". flagInsert decides between insert and update, and it is
    ''' read again afterwards to choose the status message, so it must not change in between. If any
    ''' step throws, the message is shown and the buttons are not reset.
    ''' </summary>
    Private Sub Save()
        Try
            If txtPayment.Text = "" Then
                txtPayment.Text = "0.00"
            End If
            If flagInsert = True Then
                ' Called right before the query is built so txtEntryNo holds a new code rather
                ' than the record that was on screen.
                AutoCode()
                ' The column list and the value list pair up by position, 40 each, so adding a
                ' field means editing both in the same place. Transfer and SMS always start as
                ' 'N'.
                strQuery = "insert into tblRetailSale(EntryNo,Dated,AccountNo,AccountName,Address,SalesMan,ProductId1,ProductName1,BatchId1,BatchNo1,Qty1,ReturnQty1,ProductId2, ProductName2, BatchId2, BatchNo2, Qty2, ReturnQty2,ProductId3, ProductName3, BatchId3, BatchNo3, Qty3, ReturnQty3, ProductId4, ProductName4, BatchId4, BatchNo4, Qty4, ReturnQty4, ProductId5, ProductName5, BatchId5, BatchNo5, Qty5, ReturnQty5,Payment,Remarks,Transfer,SMS) values( '" & SqlText(txtEntryNo.Text) & "','" & SqlText(dtpDated.Text) & "','" & SqlText(AccountNo & "") & "','" & SqlText(cboAccountName.Text) & "','" & SqlText(lblAddress.Text) & "','" & SqlText(cboSalesMan.Text) & "','" & SqlText(ProductId1 & "") & "','" & SqlText(cboProduct1.Text) & "','" & SqlText(BatchId1 & "") & "','" & SqlText(cboBatch1.Text) & "','" & SqlText(txtQty1.Text) & "','" & SqlText(txtReturnQty1.Text) & "','" & SqlText(ProductId2 & "") & "','" & SqlText(cboProduct2.Text) & "','" & SqlText(BatchId2 & "") & "','" & SqlText(cboBatch2.Text) & "','" & SqlText(txtQty2.Text) & "','" & SqlText(txtReturnQty2.Text) & "','" & SqlText(ProductId3 & "") & "','" & SqlText(cboProduct3.Text) & "','" & SqlText(BatchId3 & "") & "','" & SqlText(cboBatch3.Text) & "','" & SqlText(txtQty3.Text) & "','" & SqlText(txtReturnQty3.Text) & "','" & SqlText(ProductId4 & "") & "','" & SqlText(cboProduct4.Text) & "','" & SqlText(BatchId4 & "") & "','" & SqlText(cboBatch4.Text) & "','" & SqlText(txtQty4.Text) & "','" & SqlText(txtReturnQty4.Text) & "','" & SqlText(ProductId5 & "") & "','" & SqlText(cboProduct5.Text) & "','" & SqlText(BatchId5 & "") & "','" & SqlText(cboBatch5.Text) & "','" & SqlText(txtQty5.Text) & "','" & SqlText(txtReturnQty5.Text) & "','" & SqlText(txtPayment.Text) & "','" & SqlText(txtRemarks.Text) & "','N','N')"
                getSQLResult(strQuery, False)
                ' Only the exact string "True" turns on the SMS call, and only for new records.
                If SMSFacility = "True" Then
                    SMS()
                End If
            ElseIf flagInsert = False Then
                ' Rewrites the record whose EntryNo is on screen. EntryNo, Transfer and SMS are
                ' left unchanged.
                strQuery = "update tblRetailSale set Dated='" & SqlText(dtpDated.Text) & "',AccountNo='" & SqlText(AccountNo & "") & "',AccountName='" & SqlText(cboAccountName.Text) & "',Address='" & SqlText(lblAddress.Text) & "',SalesMan='" & SqlText(cboSalesMan.Text) & "',ProductId1='" & SqlText(ProductId1 & "") & "',ProductName1='" & SqlText(cboProduct1.Text) & "',BatchId1='" & SqlText(BatchId1 & "") & "',BatchNo1='" & SqlText(cboBatch1.Text) & "',Qty1='" & SqlText(txtQty1.Text) & "',ReturnQty1='" & SqlText(txtReturnQty1.Text) & "',ProductId2='" & SqlText(ProductId2 & "") & "',ProductName2='" & SqlText(cboProduct2.Text) & "',BatchId2='" & SqlText(BatchId2 & "") & "',BatchNo2='" & SqlText(cboBatch2.Text) & "',Qty2='" & SqlText(txtQty2.Text) & "',ReturnQty2='" & SqlText(txtReturnQty2.Text) & "',ProductId3='" & SqlText(ProductId3 & "") & "',ProductName3='" & SqlText(cboProduct3.Text) & "',BatchId3='" & SqlText(BatchId3 & "") & "',BatchNo3='" & SqlText(cboBatch3.Text) & "',Qty3='" & SqlText(txtQty3.Text) & "',ReturnQty3='" & SqlText(txtReturnQty3.Text) & "',ProductId4='" & SqlText(ProductId4 & "") & "',ProductName4='" & SqlText(cboProduct4.Text) & "',BatchId4='" & SqlText(BatchId4 & "") & "',BatchNo4='" & SqlText(cboBatch4.Text) & "',Qty4='" & SqlText(txtQty4.Text) & "',ReturnQty4='" & SqlText(txtReturnQty4.Text) & "',ProductId5='" & SqlText(ProductId5 & "") & "',ProductName5='" & SqlText(cboProduct5.Text) & "',BatchId5='" & SqlText(BatchId5 & "") & "',BatchNo5='" & SqlText(cboBatch5.Text) & "',Qty5='" & SqlText(txtQty5.Text) & "',ReturnQty5='" & SqlText(txtReturnQty5.Text) & "',Payment='" & SqlText(txtPayment.Text) & "',Remarks='" & SqlText(txtRemarks.Text) & "' where EntryNo='" & SqlText(txtEntryNo.Text) & "'  "
                getSQLResult(strQuery, False)
            End If

            ' Returns the buttons to browse mode; Save is disabled until another new or update
            ' action turns it back on.
            cmdNew.Enabled = True
            cmdUpdate.Enabled = True
            cmdDelete.Enabled = True
            cmdExit.Enabled = True
            cmdGrid.Enabled = True
            cmdSave.Enabled = False
            gridView.Visible = False
            cmdClose.Visible = False
            OnlyRead(True)
            EnabledTruePanel1(False)
            PanelPending.Visible = False
            If (flagInsert = True) Then
                lblMsg.Text = "Save Successfully."
                cmdNew.Focus()
            Else
                lblMsg.Text = "Update Successfully."
                cmdUpdate.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The first grid column is EntryNo, because fillgrid selects it first, so that cell identifies
    ''' the row to load. Clearing flagInsert makes the next Save update this record.
    ''' </summary>
    Private Sub GridClick()
        If gridView.VisibleRowCount > 0 Then
            Dim IntRow As Integer = gridView.CurrentRowIndex
            rowcounter = IntRow
            strQuery = "select * from tblRetailSale where EntryNo ='" & SqlText(gridView.Item(IntRow, 0) & "") & "'"
            loadindividual(strQuery)
            flagInsert = False
        End If
    End Sub

    ''' <summary>
    ''' With ChkParty checked, only sales for the selected account name are listed. Rows are sorted
    ''' by EntryNo in descending text order, which puts the newest first given the padded codes.
    ''' </summary>
    Private Sub fillgrid()
        Try
            If ChkParty.Checked = True Then
                strQuery = "select EntryNo,Dated,SalesMan,ProductName1,Qty1,ReturnQty1, ProductName2,  Qty2, ReturnQty2,ProductName3,  Qty3, ReturnQty3,Payment,Remarks from tblRetailSale where AccountName='" & SqlText(cboAccountName.Text) & "' order by EntryNo desc"
            Else
                strQuery = "select EntryNo,Dated,SalesMan,ProductName1,Qty1,ReturnQty1, ProductName2, Qty2, ReturnQty2,ProductName3, Qty3, ReturnQty3,Payment,Remarks from tblRetailSale  order by EntryNo desc"
            End If

            mytable = getSQLResult(strQuery, False)
            gridView.DataSource = mytable
            ' Fourteen widths, one per selected column in the same order; changing the select list
            ' means changing this array to match.
            Dim intarray() As Integer = {80, 80, 100, 100, 40, 70, 100, 40, 70, 100, 40, 70, 70, 200}
            SetGridColWidth(mytable, gridView, intarray, "Ralridex")
            gridView.ReadOnly = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
End Namespace
