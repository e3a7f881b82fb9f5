Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Namespace PATH.Tests
    ''' <summary>
    ''' What every test shares: one UI thread for all the forms (they live between tests, as the
    ''' program's default instances do), message boxes answered and recorded, the program's
    ''' databases made afresh from src/Data/*.sql, and calls to the forms' private handlers.
    ''' </summary>
    Public Module TestSupport
        ''' <summary>The text of every message box shown since the last Reset.</summary>
        Public ReadOnly Messages As New List(Of String)
        ''' <summary>What the next message boxes answer (Yes on a Yes/No question).</summary>
        Public Answer As DialogResult = DialogResult.Yes

        Private host As Control
        Private ReadOnly whenShownActions As New Dictionary(Of String, Action(Of Form))
        Private shownFailure As Exception

        ''' <summary>
        ''' Runs the action, on the UI thread, once a form of that class is shown (e.g. inside a
        ''' modal ShowDialog); what it throws is rethrown by the OnUi call under way.
        ''' </summary>
        Public Sub WhenShown(ByVal formName As String, ByVal action As Action(Of Form))
            whenShownActions(formName) = action
        End Sub
        Private ReadOnly started As New ManualResetEvent(False)

        ''' <summary>Runs the action on the UI thread and rethrows what it threw.</summary>
        Public Sub OnUi(ByVal action As Action)
            If host Is Nothing Then
                Dim ui As New Thread(AddressOf UiLoop)
                ui.IsBackground = True
                ui.SetApartmentState(ApartmentState.STA)
                ui.Start()
                started.WaitOne()
            End If
            Dim failure As Exception = Nothing
            host.Invoke(New MethodInvoker(Sub()
                                              Try
                                                  action()
                                              Catch ex As Exception
                                                  failure = ex
                                              End Try
                                          End Sub))
            If failure Is Nothing Then failure = shownFailure
            shownFailure = Nothing
            If failure IsNot Nothing Then Throw New TargetInvocationException(failure.Message, failure)
        End Sub

        Private Sub UiLoop()
            host = New Control()
            host.CreateControl()
            Dim closer As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler closer.Tick, AddressOf AnswerMessageBoxes
            closer.Start()
            started.Set()
            Application.Run()
        End Sub

        Private Sub AnswerMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
            For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
                Dim action As Action(Of Form) = Nothing
                If box.Visible AndAlso whenShownActions.TryGetValue(box.GetType().Name, action) Then
                    whenShownActions.Remove(box.GetType().Name)
                    Try
                        action(box)
                    Catch ex As Exception
                        shownFailure = ex
                    End Try
                End If
                If box.GetType().Name <> "MessageBoxForm" OrElse Not box.Visible Then Continue For
                Messages.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                Dim buttons = CType(box.GetType().GetField("msgbox_buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box), MessageBoxButtons)
                box.DialogResult = If(buttons = MessageBoxButtons.OK, DialogResult.OK, Answer)
            Next
        End Sub

        ''' <summary>
        ''' A fresh folder with the start, company ("Soft1 1112") and reports databases made from
        ''' the shipped SQL; apppath points at it, the start database is open as after the
        ''' program's StartingConnection, and the company ones as after the login.
        ''' </summary>
        Public Function NewDatabases() As String
            Messages.Clear()
            Answer = DialogResult.Yes
            Dim folder = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "path-tests-" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(folder)
            Dim scripts = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(GetType(TestSupport).Assembly.Location), "Data")
            For Each pair In {New String() {"SoftStart", "SoftStart"}, New String() {"Soft1 1112", "Company"}, New String() {"SoftReports", "SoftReports"}}
                Exec(System.IO.Path.Combine(folder, pair(0) & ".mdb"), File.ReadAllText(System.IO.Path.Combine(scripts, pair(1) & ".sql")))
            Next
            apppath = folder
            dbname = "Soft1 1112"
            OnUi(Sub()
                     StartingConnection()
                     StartingConnection1()
                 End Sub)
            Return folder
        End Function

        ''' <summary>Runs SQL straight on a database file (setting up what a test needs).</summary>
        Public Sub Exec(ByVal file As String, ByVal sql As String, ParamArray values() As Object)
            Query(file, sql, values)
        End Sub

        ''' <summary>Runs SQL straight on a database file and gives the first column of its rows.</summary>
        Public Function Query(ByVal file As String, ByVal sql As String, ParamArray values() As Object) As List(Of Object)
            Dim result As New List(Of Object)
            Using con As New SqliteConnection("Data Source=" & file)
                con.Open()
                Using cmd As New SqliteCommand(sql, con)
                    For Each value In values
                        cmd.Parameters.Add(New SqliteParameter With {.Value = value})
                    Next
                    Using reader = cmd.ExecuteReader()
                        While reader.Read()
                            result.Add(reader.GetValue(0))
                        End While
                    End Using
                End Using
            End Using
            Return result
        End Function

        ''' <summary>Calls a private method of a form (a handler, or a routine its handlers run).</summary>
        Public Function CallPrivate(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
            Dim method = target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
            Try
                Return method.Invoke(target, args)
            Catch ex As TargetInvocationException
                Throw ex.InnerException
            End Try
        End Function

        ''' <summary>Calls a handler that takes (sender, EventArgs).</summary>
        Public Sub Click(ByVal target As Object, ByVal handler As String)
            CallPrivate(target, handler, target, EventArgs.Empty)
        End Sub

        ''' <summary>Calls a KeyDown handler with the given key.</summary>
        Public Sub Press(ByVal target As Object, ByVal handler As String, ByVal key As Keys)
            CallPrivate(target, handler, target, New KeyEventArgs(key))
        End Sub
    End Module
End Namespace
