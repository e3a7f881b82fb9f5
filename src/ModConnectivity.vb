Imports System.Data.OleDb
Namespace PATH
Module ModConnectivity
    Public apppath As String = Application.StartupPath
    Public conSoftStart As New OleDbConnection
    Public conSoft As New OleDbConnection
    Public conSoftReports As New OleDbConnection
    Public conSoft1 As New OleDbConnection
    Public conSoft1718 As New OleDbConnection
    Public ConSoftImport As New OleDbConnection
    Public conSoftActivation As New OleDbConnection
    Public MBId, CPUId, RNo As String

    ''' <summary>
    ''' fileName comes without its extension: "SoftStart" becomes &lt;startup
    ''' folder&gt;\SoftStart.mdb, opened through Jet 4.0.
    ''' </summary>
    Private Function JetConnection(ByVal fileName As String) As String
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & apppath & "\" & fileName & ".mdb"
    End Function

    ''' <summary>
    ''' An open connection's string can't be changed, so it is closed first. Calling this again on
    ''' the same connection moves it to the new file.
    ''' </summary>
    Private Sub OpenOn(ByVal con As OleDbConnection, ByVal fileName As String)
        If con.State <> ConnectionState.Closed Then con.Close()
        con.ConnectionString = JetConnection(fileName)
        con.Open()
    End Sub

    Public Sub StartingConnection()
        OpenOn(conSoftStart, "SoftStart")
    End Sub

    ''' <summary>
    ''' dbname must be set before this runs, since it names the company file. conSoft1 only gets its
    ''' string here, and only while it is closed.
    ''' </summary>
    Public Sub StartingConnection1()
        OpenOn(conSoft, dbname)
        OpenOn(conSoftReports, "SoftReports")
        ' conSoft1 reaches the company database too (its callers alter company tables); they open it.
        If conSoft1.State = ConnectionState.Closed Then conSoft1.ConnectionString = JetConnection(dbname)
    End Sub

    Public Sub StartingActivation()
        OpenOn(conSoftActivation, "SoftActivation")
    End Sub
End Module
End Namespace
