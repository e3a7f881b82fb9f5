' Windows form that builds a day book for a chosen date range. Clicking the button empties the
' ledger table and copies each fee-book entry in the range into it as a debit. It then shows the
' ledger in a grid and totals it. fillLedger2 drives this and calls TotalCalculation last, which
' sums both amount columns, shows the balance marked Cr or Dr and writes that text back into the
' ledger. All database work goes through getSQLResult, and the class-level strQuery and mytable
' fields are reused between calls.
Imports System.Data.OleDb
Namespace PATH
Public Class frmDayBook
    Dim strQuery As String
    Dim strQuery1 As String
    Dim rowcounter As Integer
    Dim mytable, mytable2, mytable3, mytable4, mytable5, mytable6 As DataTable
    Dim var As String
    Dim dbSqlCommand As OleDbCommand
    Dim flagInsert As Boolean = False
    Dim nonNumberEntered As Boolean = False
    Dim flagCrAmount As Boolean = False
    Dim flagDrAmount As Boolean = False
    Dim FlagcomboInvNo As Boolean = False
    Dim reportdaStudent As OleDbDataAdapter
    Dim FullPaid, DuplicateValue, AcGroup, DrAmt, CrAmt, AccountNo, AccountName, InvNo As String
    Dim Dated As String
    Dim DrAmount, CrAmount, NetPaybleAmount As String

    Private Sub cmdClick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClick.Click
        Try
            ' The ledger is emptied first so each run holds only the chosen range; without it,
            ' rows from earlier runs would be shown and totalled again.
            getSQLResult("Delete from tblLedger", False)
            fillLedger2()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub frmDayBook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LnkBalance.Text = ""
        LnkPaidAmount.Text = ""
        LnkPaybleAmount.Text = ""
        ' The limit is raised when it lies before today so that setting Value to today below does
        ' not throw for being past MaxDate.
        If DtpDate1.MaxDate < Today Then DtpDate1.MaxDate = Today
        If dtpDate2.MaxDate < Today Then dtpDate2.MaxDate = Today
        DtpDate1.Value = Today
        dtpDate2.Value = Today
    End Sub
   
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub


    Private Sub fillLedger2()
        Try
            Dim EntryNo, AdmNo, Name, session As String
            Dim Against, Total, Station As String

            ' Both ends of the range are inclusive, and the picker values go into the # # literals
            ' in month-first invariant form.
            strQuery = "Select EntryNo,Dated,AdmNo,Name,Session1,Against,Total,Branch from tblFeeBook where Dated >= # " & DtpDate1.Value.ToString("MM/dd/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & " #  and Dated <= # " & dtpDate2.Value.ToString("MM/dd/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & " # "
            mytable2 = Nothing
            mytable2 = getSQLResult(strQuery, False)
            Dim count1 As Integer = mytable2.Rows.Count
            For i As Integer = 0 To count1 - 1 Step 1
                EntryNo = mytable2.Rows(i).Item(0).ToString
                Dated = mytable2.Rows(i).Item(1).ToString
                AdmNo = mytable2.Rows(i).Item(2).ToString
                Name = mytable2.Rows(i).Item(3).ToString
                session = mytable2.Rows(i).Item(4).ToString
                Against = mytable2.Rows(i).Item(5).ToString
                Total = mytable2.Rows(i).Item(6).ToString
                Station = mytable2.Rows(i).Item(7).ToString
                ' The separators are always added, so Name is never empty and the check below
                ' always passes even when every column is blank.
                Name = Name & ", " & Station & ", " & session


                Dim query As String

                If Name <> "" Then
                    ' CDate throws on text that is not a date, which ends the whole loop in the
                    ' Catch with the rows inserted so far kept.
                    Dated = Format(CDate(Dated), "dd-MMM-yyyy")
                    ' Each fee entry becomes a debit row with CrAmount fixed at 0.00 and Station
                    ' set to 'Fee Book'. Doubling quotes keeps names with apostrophes inside the
                    ' literal, and session is stored in AreaSL only until TotalCalculation
                    ' overwrites it.
                    query = "Insert into tblLedger(InvNo, Dated,AccountNo,AccountName, AreaSL,Narration, DrAmount,Station,CrAmount) values('" & Replace(EntryNo, "'", "''") & "','" & Replace(Dated, "'", "''") & "','" & Replace(AdmNo, "'", "''") & "','" & Replace(Name, "'", "''") & "','" & Replace(session, "'", "''") & "','" & Replace(Against, "'", "''") & "','" & Replace(Total, "'", "''") & "','Fee Book','0.00')"   'Insert Command
                    getSQLResult(query, False)
                End If

            Next
            Dim sqlstr As String
            gridRegister.Visible = True
            sqlstr = "Select Dated,InvNo as [Entry No],AccountName as [Name],Narration,DrAmount as [Amount] ,AccountNo as [AdmNo],Station as [Group] from tblLedger order by Station,InvNo"
            Dim grid As Object = New DataTable
            grid = getSQLResult(sqlstr, False)
            gridRegister.DataSource = grid
            If grid.Rows.Count > 0 Then
                ' One width per selected column, seven in all, applied only when the query
                ' returned rows.
                SetGridColWidth(grid, gridRegister, New Integer() {80, 80, 180, 190, 100, 100, 100}, "Operator")
                gridRegister.ReadOnly = True

            End If
            Call TotalCalculation()
            LnkPaybleAmount.Visible = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub TotalCalculation()
        Try
            Dim WorkingDay As String
            Dim var As Decimal


            strQuery = "select DrAmount from tblLedger "
            mytable = getSQLResult(strQuery, False)

            var = 0.0
            ' CDec throws on an empty or non-numeric amount, which jumps to the Catch and leaves
            ' the labels partly updated.
            For i As Decimal = 0 To mytable.Rows.Count - 1 Step 1
                var = var + CDec(mytable.Rows(i)("DrAmount").ToString)
            Next
            LnkPaybleAmount.Text = var
            ' Round-tripping through the label text gives two decimals, e.g. a sum of 1500 is
            ' shown as 1500.00.
            LnkPaybleAmount.Text = Format(CDec(LnkPaybleAmount.Text), "0.00")

            strQuery1 = "select CrAmount from tblLedger "
            mytable = getSQLResult(strQuery1, False)

            var = 0.0
            For i As Decimal = 0 To mytable.Rows.Count - 1 Step 1
                var = var + CDec(mytable.Rows(i)("CrAmount").ToString)
            Next
            LnkPaidAmount.Text = var
            LnkPaidAmount.Text = Format(CDec(LnkPaidAmount.Text), "0.00")

            ' Val reads back the formatted label texts, e.g. 1500.00 minus 0.00 gives 1500.
            LnkBalance.Text = Val(LnkPaybleAmount.Text) - Val(LnkPaidAmount.Text)
            LnkBalance.Text = Format(CDec(LnkBalance.Text), "0.00")

            Dim Position As String
            Position = Mid(LnkBalance.Text, 1, 1)
            ' A negative balance loses its sign and is marked Cr, so -250.00 shows as 250.00 Cr,
            ' while 1500.00 shows as 1500.00 Dr.
            If Position = "-" Then
                WorkingDay = LnkBalance.Text
                LnkBalance.Text = Mid(WorkingDay, 2, WorkingDay.Length)
                LnkBalance.Text = LnkBalance.Text & "  " & "Cr"
            Else
                LnkBalance.Text = LnkBalance.Text & "  " & "Dr"
            End If

            LnkBalance.BringToFront()

            ' With no Where clause, every ledger row gets the same balance text in AreaSl,
            ' replacing the session values stored there during the fill.
            getSQLResult("Update tblLedger set AreaSl='" & LnkBalance.Text & "'", False)


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Call Print()
    End Sub

    Private Sub Print()
        Try
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
End Namespace
