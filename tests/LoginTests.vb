Namespace PATH.Tests
    ''' <summary>The program's start: the licence, the login through frmLogin, the company database.</summary>
    Public Class LoginTests
        ''' <summary>
        ''' One year from today at midnight, formatted as text the same way the date is written to
        ''' the database. Used as both the lock date and RDDD, it keeps the licence check passing.
        ''' </summary>
        Private Shared ReadOnly Later As String = Today.AddYears(1).ToString("yyyy-MM-dd 00:00:00")

        ''' <summary>Fresh databases behind the licence check: lock date after today and user Admin.</summary>
        Private Shared Function StartBehindLicence() As String
            ' A fresh database set per call: RDDD goes past today, and user 7, Admin, gets
            ' password "secret".
            Dim start = IO.Path.Combine(NewDatabases(), "SoftStart.mdb")
            Exec(start, "update tblCategoryType set RDDD = ?", Later)
            Exec(start, "insert into tblUserMaster (UserId, UserName, UserCode, Category, Password1, AnotherPassword, Hints, LockingDays, LockingDate) values (7, 'Admin', 'A1', 'Admin', 'secret', 'spare', 'pet', 365, ?)", Later)
            Return start
        End Function

        ''' <summary>Opens frmLogin as the program does and types the user name and Enter.</summary>
        Private Shared Function LoginAs(ByVal userName As String) As frmLogin
            Dim login As New frmLogin
            login.Show()
            login.txtUserName.Text = userName
            ' Enter on the user name runs the name lookup, the step before the password.
            Press(login, "txtUserName_KeyDown1", Keys.Enter)
            Return login
        End Function

        <Fact>
        Public Sub LoginOpensTheCompanyAndTheMainWindow()
            Dim start = StartBehindLicence()
            Dim company As String = Nothing, savedPassword As String = Nothing
            ' When MDIForm appears, this records the connection string that login opened and
            ' closes the window so the test can go on.
            WhenShown("MDIForm", Sub(main)
                                     company = conSoft.ConnectionString
                                     main.Close()
                                 End Sub)
            OnUi(Sub()
                     ' The unknown name gives the only message, "Invalid User Name", before the
                     ' real login.
                     LoginAs("nobody").Close()
                     Dim login = LoginAs("admin")
                     login.txtPassword.Text = "secret"
                     login.ChkSavePassword.Checked = True
                     Press(login, "txtPassword_KeyDown1", Keys.Enter)
                     ' The next start fills in the saved password.
                     Dim again As New frmLogin
                     again.Show()
                     savedPassword = again.txtPassword.Text
                     again.Close()
                 End Sub)
            Assert.Equal({"Invalid User Name"}, Messages)
            Assert.EndsWith("\Soft1 1112.mdb", company)
            ' The company database name is built from SoftCode and YearCode: "Soft1" and "1112"
            ' give "Soft1 1112.mdb", as the check on the connection string expects.
            Assert.Equal("7 Soft1 1112 True", Query(start, "select LastUserId || ' ' || SoftCode || ' ' || YearCode || ' ' || SavePassword from tblCategoryType").Single())
            Assert.Equal("Admin", Query(start, "select UserName from tblUserLog where UserId = 7").Single())
            Assert.Equal("secret", savedPassword)
        End Sub

        <Fact>
        Public Sub WrongPasswordIsRefused()
            Dim start = StartBehindLicence()
            ' Setting LastUserId to 7 makes the next start load user 7's password, which the
            ' second attempt below relies on.
            Exec(start, "update tblCategoryType set LastUserId = '7'")
            Dim password As String = Nothing
            OnUi(Sub()
                     Dim login = LoginAs("admin")
                     login.txtPassword.Text = "guess"
                     Press(login, "txtPassword_KeyDown1", Keys.Enter)
                     ' After a wrong password the box is expected to be emptied.
                     password = login.txtPassword.Text
                     login.Close()
                     ' The last user's password, loaded at the start, does not let an unknown name in.
                     MdiShow = True
                     login = LoginAs("nobody")
                     login.txtPassword.Text = "secret"
                     Press(login, "txtPassword_KeyDown1", Keys.Enter)
                     MdiShow = False
                     login.Close()
                 End Sub)
            ' Four messages come from both attempts, in this order. No attempt writes to
            ' tblUserLog.
            Assert.Equal({"Invalid Password", "Invalid Usercode", "Invalid User Name", "Invalid Password"}, Messages)
            Assert.Equal("", password)
            Assert.Empty(Query(start, "select * from tblUserLog"))
        End Sub

        <Fact>
        Public Sub StartingConnection1OpensTheCompanyAndReportsDatabases()
            NewDatabases()
            OnUi(Sub()
                     ' Both connections are closed first, so the open states checked below come
                     ' from StartingConnection1 itself.
                     conSoft.Close()
                     conSoftReports.Close()
                     StartingConnection1()
                 End Sub)
            Assert.Equal(ConnectionState.Open, conSoft.State)
            Assert.Equal(ConnectionState.Open, conSoftReports.State)
            Assert.Equal("Sample Hotel and Stores", getSQLResult("select FirmName from tblCompany").Rows(0)(0))
            ' count(*) comes back as a 64-bit integer, so the expected value is 0L, not 0.
            Assert.Equal(0L, getSQLResultReports("select count(*) from tblReports").Rows(0)(0))
        End Sub

        ''' <summary>
        ''' The shipped start database: App.exe (its own process, as the refusal ends it with End)
        ''' shows one message box and ends once it is answered, before any login.
        ''' </summary>
        <Fact>
        Public Sub ExpiredLicenceEndsTheProgram()
            Dim folder = NewDatabases()
            ' The copied file is the assembly that holds frmLogin, so the program runs from a
            ' fresh folder next to its fresh databases.
            IO.File.Copy(GetType(frmLogin).Assembly.Location, IO.Path.Combine(folder, "App.exe"))
            Using app = Process.Start(New ProcessStartInfo("mono", """" & IO.Path.Combine(folder, "App.exe") & """") With {.UseShellExecute = False})
                Dim box = ""
                ' The loop polls for up to 120 rounds. Each round ends early if a visible window
                ' titled exactly "App" shows up or the process exits within 250 ms.
                For i = 1 To 120
                    box = Xdotool("search --onlyvisible --name ^App$")
                    If box <> "" OrElse app.WaitForExit(250) Then Exit For
                Next
                Assert.NotEqual("", box)
                ' No window whose title starts with "Login" may be visible, so the message box
                ' comes before any login.
                Assert.Equal("", Xdotool("search --onlyvisible --name ^Login"))
                ' xdotool prints one window id per line; the first id is focused and sent Return
                ' to answer the box.
                Xdotool("windowfocus " & box.Split(ControlChars.Lf)(0) & " key Return")
                Dim ended = app.WaitForExit(20000)
                ' A process still running after 20 seconds is killed, so it does not outlive the
                ' test, and the assertion then fails.
                If Not ended Then app.Kill()
                Assert.True(ended)
            End Using
            Assert.Empty(Query(IO.Path.Combine(folder, "SoftStart.mdb"), "select * from tblUserLog"))
        End Sub

        ''' <summary>
        ''' Runs xdotool with the given arguments and returns its trimmed standard output. The
        ''' output is read to the end before WaitForExit, so a full pipe cannot block both
        ''' processes.
        ''' </summary>
        Private Shared Function Xdotool(ByVal arguments As String) As String
            Using run = Process.Start(New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Dim output = run.StandardOutput.ReadToEnd().Trim()
                run.WaitForExit()
                Return output
            End Using
        End Function
    End Class
End Namespace
