' Ranks how heavily the library is used and shows the ranking in a grid, with an option to print
' it. Sure clears the scratch table tblMaxUse and refills it in one of two modes. In title mode it
' counts tblBookCirculation rows per title. In user mode it sums the Renewal column per member,
' first for tblAdmission ids and then for tblEmployee ids. The grid and the Items count are then
' read back from tblMaxUse. Print does not rebuild the ranking; it reads tblMaxUse as the last
' Sure run left it.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Windows.Forms.Application


Namespace PATH
Public Class frmMaxUse

    Private rowcounter As Int32
    Dim var As String
    Dim dbSqlCommand As OleDbCommand
    Dim flagInsert As Boolean = False
    Dim FullPaid As String
    Dim DuplicateValue As Decimal
    Dim Id As String
    Dim GroupId As String
    Dim nonNumberEntered As Boolean = False
    Dim where As String = " and Received ='N' "
    ''' <summary>
    ''' Holds the adapter that Print uses to load tblCompany.
    ''' </summary>
    Dim reportdaStudent As OleDbDataAdapter

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub fillMaxUse()
        Dim strQuery As String, x As Integer
        Try
            Dim dtStudentGrid As Object

            Dim MemberId As String
            Dim Rownum As String
            Dim TotalRenewal As Integer
            Dim i As Integer
            ' Emptying the table first keeps rows from an earlier run or the other mode out of
            ' this ranking.
            ModFunction.getSQLResult("Delete from tblMaxUse", False)
            If rdoTittle.Checked = True Then
                ModFunction.mytable = Nothing
                ' The title list is the set of tblGeneralMaster rows with GroupId '13', so a title
                ' outside that group is never counted.
                ModFunction.strQuery = "Select Name from tblGeneralMaster where GroupId='13' order by Name  "
                ModFunction.mytable = ModFunction.getSQLResult(ModFunction.strQuery, False)
                For i = 0 To ModFunction.mytable.Rows.Count - 1 Step +1
                    Me.Name = ModFunction.mytable.Rows(i).Item(0).ToString()
                    If Me.Name <> "" Then
                        ' Replace doubles each single quote so the name stays inside the SQL
                        ' literal, for example Tom's Day becomes Tom''s Day.
                        ModFunction.strQuery = "select count(*) FROM tblBookCirculation where  Tittle ='" & Replace(Me.Name, "'", "''") & "'"
                        ModFunction.Mytable1 = ModFunction.getSQLResult(ModFunction.strQuery, False)
                        Rownum = CStr(ModFunction.Mytable1.Rows(0).Item(0))
                        ' Titles with no circulation rows are left out, and title rows are stored
                        ' with an empty Id.
                        If Rownum <> "0" Then
                            'Put value in a temporary table
                            ModFunction.getSQLResult("Insert into tblMaxUse(Id,Name,Total) values('" & "" & "','" & Replace(Me.Name, "'", "''") & "','" & Rownum & "')", False)
                        End If
                    End If
                Next
            ElseIf rdoUser.Checked = True Then
                ModFunction.mytable = Nothing
                ModFunction.Mytable2 = Nothing
                ' Student ids are processed here and employee ids below, and both append to the
                ' same table, so one ranking mixes the two kinds of member.
                ModFunction.strQuery = "Select Id,Name from tblAdmission order by Id"
                ModFunction.mytable = ModFunction.getSQLResult(ModFunction.strQuery, False)
                For i = 0 To ModFunction.mytable.Rows.Count - 1 Step +1
                    MemberId = ModFunction.mytable.Rows(i).Item(0).ToString()
                    Me.Name = ModFunction.mytable.Rows(i).Item(1).ToString()
                    If MemberId <> "" Then
                        ModFunction.strQuery1 = "select Renewal from tblBookCirculation where UserNo ='" & Replace(MemberId, "'", "''") & "'"
                        ModFunction.Mytable2 = ModFunction.getSQLResult(ModFunction.strQuery1, False)
                        ' The total is reset for each member before that member's circulation rows
                        ' are summed. For example, Renewal values 2, 0 and 3 give 5.
                        TotalRenewal = 0
                        For x = 0 To ModFunction.Mytable2.Rows.Count - 1 Step +1
                            ' A null Renewal converts to an empty string, which CDec rejects. The
                            ' Catch below then reports it and the rest of the run stops.
                            TotalRenewal = TotalRenewal + CDec(ModFunction.Mytable2.Rows(x).Item("Renewal").ToString())
                        Next x
                        Rownum = CStr(TotalRenewal)
                        ' Members whose renewals sum to zero, or who have no circulation rows, are
                        ' not ranked.
                        If Rownum <> "0" Then
                            ModFunction.getSQLResult("Insert into tblMaxUse(Id,Name,Total) values('" & Replace(MemberId, "'", "''") & "','" & Replace(Me.Name, "'", "''") & "','" & Rownum & "')", False)
                        End If
                    End If
                Next

                ModFunction.mytable = Nothing
                ModFunction.Mytable2 = Nothing
                ModFunction.strQuery = "Select Id,Name from tblEmployee order by Id"
                ModFunction.mytable = ModFunction.getSQLResult(ModFunction.strQuery, False)
                For i = 0 To ModFunction.mytable.Rows.Count - 1 Step +1
                    MemberId = ModFunction.mytable.Rows(i).Item(0).ToString()
                    Me.Name = ModFunction.mytable.Rows(i).Item(1).ToString()
                    If MemberId <> "" Then
                        ModFunction.strQuery1 = "select Renewal from tblBookCirculation where UserNo ='" & Replace(MemberId, "'", "''") & "'"
                        ModFunction.Mytable2 = ModFunction.getSQLResult(ModFunction.strQuery1, False)
                        TotalRenewal = 0
                        For x = 0 To ModFunction.Mytable2.Rows.Count - 1 Step +1
                            TotalRenewal = TotalRenewal + CDec(ModFunction.Mytable2.Rows(x).Item("Renewal").ToString())
                        Next x
                        Rownum = CStr(TotalRenewal)
                        If Rownum <> "0" Then
                            ModFunction.getSQLResult("Insert into tblMaxUse(Id,Name,Total) values('" & Replace(MemberId, "'", "''") & "','" & Replace(Me.Name, "'", "''") & "','" & Rownum & "')", False)
                        End If
                    End If
                Next
            End If
                ' Sorting by Total descending puts the most used entry first, and the Total column
                ' is shown under the header Times.
                strQuery = "Select Name,Total as [Times],Id from tblMaxuse order by Total desc"
                dtStudentGrid = New DataTable
                dtStudentGrid = ModFunction.getSQLResult(strQuery, False)
                gridRegister.DataSource = dtStudentGrid
                If dtStudentGrid.Rows.Count > 0 Then

                    ' These widths apply in order to Name, Times and Id.
                    Dim st1() As Integer = {200, 100, 100}
                    ModFunction.SetGridColWidth(dtStudentGrid, gridRegister, st1, "Ralridex")
                gridRegister.ReadOnly = True
            End If

                ' Items shows how many rows were ranked, and it shows 0 when nothing qualified.
                ModFunction.strQuery = "select count(*) FROM tblMaxUse"
                ModFunction.Mytable2 = ModFunction.getSQLResult(ModFunction.strQuery, False)
                Items.Text = CStr(ModFunction.Mytable2.Rows(0).Item(0))




        Catch ex As Exception
            ' A failure part way leaves tblMaxUse holding only the rows inserted before the error.
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Title mode is the default, and nothing is fetched until Sure is clicked.
    ''' </summary>
    Private Sub frmMaxUse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Items.Text = ""
        rdoTittle.Checked = True
        cmdSure.Focus()
    End Sub

    Private Sub cmdSure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSure.Click
        fillMaxUse()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Print()
    End Sub

    ''' <summary>
    ''' Company details go into QryCompany and the current tblMaxUse ranking goes into QryIssue,
    ''' both in one DataSet that the report reads.
    ''' </summary>
    Private Sub Print()
        Try
            Dim rptDocument As New CryCirculation
            Dim reportds As DataSet
            Dim reportdaIssue As OleDbDataAdapter
            Dim newReport As New frmReport
            'Bind Report
            strQuery = "SELECT * FROM tblCompany"
            reportds = New DataSet
            reportdaStudent = New OleDbDataAdapter(strQuery, conSoft)
            reportdaStudent.Fill(reportds, "QryCompany")
            reportdaStudent.Dispose()
            ' The ranking that Sure made (name and total, most used first).
            strQuery1 = "Select Name,Total from tblMaxUse order by Total desc"
            reportdaIssue = New OleDbDataAdapter(strQuery1, conSoft)
            reportdaIssue.Fill(reportds, "QryIssue")
            reportdaIssue.Dispose()
            reportds.Dispose()
            ' The whole DataSet is handed to the report's first table, which supplies both named
            ' tables.
            rptDocument.Database.Tables(0).SetDataSource(reportds)

            newReport.CRV1.ReportSource = rptDocument
            newReport.CRV1.RefreshReport()
            ' The viewer is shown before the print request is sent, so the same report is on
            ' screen and at the printer.
            newReport.Show()
            newReport.CRV1.PrintReport()
        Catch ex As Exception

            MsgBox(ex.Message)
        End Try


    End Sub
End Class
End Namespace
