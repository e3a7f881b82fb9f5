' Windows form that reports book circulation records within a chosen date range, filtered by
' received status. The radio buttons store a condition fragment in the where field, which the
' grid, count and print queries all append after their date conditions. Clicking cmdSure fills the
' grid and then shows the row count. Clicking cmdPrint loads company and circulation rows into a
' DataSet and passes it to a Crystal report, which a frmReport viewer shows and prints.
Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Namespace PATH
Public Class frmCirculationReport1
    Dim rowcounter As Integer
    Dim var As String
    Private dbSqlCommand As OleDbCommand
    Dim flagInsert As Boolean = False
    Dim FullPaid As String
    Dim DuplicateValue As Decimal
    Dim Id As String
    Dim GroupId As String
    Dim nonNumberEntered As Boolean = False
    ''' <summary>
    ''' Starts with the same 'N' condition that rdoPending sets, so the pending filter applies from
    ''' the start.
    ''' </summary>
    Dim where As String = " and Received ='N' "
    Private reportdaStudent As OleDb.OleDbDataAdapter

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()

    End Sub


    Private Sub CountItem()
        Try
            ' Uses the same date and status conditions as Fillgrid, so the count matches the grid
            ' rows. Dates go between # delimiters as date literals.
            strQuery = "select count(*) FROM tblBookCirculation where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # " & where & "  "
            mytable = getSQLResult(strQuery, False)
            ' A count query returns one row with one column, so the total is read from cell (0,
            ' 0).
            Items.Text = mytable.Rows(0).Item(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Fillgrid()
        Try
            strQuery = "select IssueNo,Dated,DueDate,UserNo,Name,AccessionNo,Tittle,Author, Category FROM tblBookCirculation where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # " & where & "   order by IssueNo"
            mytable = getSQLResult(strQuery, False)
            gridRegister.DataSource = mytable
            ' Nine widths, one for each selected column in query order, for example 200 for Name
            ' and Tittle.
            Dim arrColWidth() As Integer = {80, 80, 80, 80, 200, 80, 200, 100, 100}
            SetGridColWidth(mytable, gridRegister, arrColWidth, "Ralridex")
            gridRegister.ReadOnly = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub frmCirculationReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Items.Text = ""
        rdoPending.Checked = True
        ' MaxDate is raised before Value is set to today, because a Value later than MaxDate
        ' throws ArgumentOutOfRangeException.
        If DtpDate1.MaxDate < Today Then DtpDate1.MaxDate = Today
        If dtpDate2.MaxDate < Today Then dtpDate2.MaxDate = Today
        DtpDate1.Value = Today
        dtpDate2.Value = Today
    End Sub

    Private Sub cmdSure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSure.Click
        Fillgrid()
        CountItem()
    End Sub

    Private Sub rdoIssue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoIssue.CheckedChanged
        ' An empty fragment drops the status condition, so issued items are listed whatever their
        ' Received value.
        where = ""
    End Sub

    Private Sub rdoReceived_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoReceived.CheckedChanged
        where = " and Received = 'Y'"
    End Sub

    Private Sub rdoPending_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPending.CheckedChanged
        where = " and Received = 'N'"
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Print()
    End Sub
    Private Sub Print()
        Dim cryDaybook As CryCirculation
        Dim objform As frmReport
        Dim PrintReportdataset As DataSet
        Dim SqlCmd As OleDb.OleDbDataAdapter
        Try
            cryDaybook = New CryCirculation
            objform = New frmReport

            strQuery = "SELECT * FROM tblCompany"
            ' tblCompany has no join condition, so every circulation row in the result also
            ' carries the company columns.
            strQuery1 = "SELECT * fROM tblCompany, tblBookCirculation  where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # " & where & "   order by IssueNo"

            PrintReportdataset = New DataSet
            reportdaStudent = New OleDb.OleDbDataAdapter(strQuery, conSoft)
            ' Each adapter fills its own named table in the shared DataSet, QryCompany here and
            ' QryIssue below.
            reportdaStudent.Fill(PrintReportdataset, "QryCompany")
            reportdaStudent.Dispose()

            SqlCmd = New OleDb.OleDbDataAdapter(strQuery1, conSoft)
            SqlCmd.Fill(PrintReportdataset, "QryIssue")
            SqlCmd.Dispose()
            PrintReportdataset.Dispose()

            ' The whole DataSet becomes the source of the report's first table before the viewer
            ' is bound and refreshed.
            cryDaybook.Database.Tables(0).SetDataSource(PrintReportdataset)
            objform.CRV1.ReportSource = cryDaybook
            objform.CRV1.RefreshReport()
            objform.Show()
            ' Printing starts only after the viewer has been shown with the refreshed report.
            objform.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
End Namespace
