Imports System.Data.OleDb
Imports System.Management
Namespace PATH
Public  Class frmLogin
    ''' <summary>
    ''' Holds how many wrong passwords CmdSubmit_Click has rejected so far. After two rejections it
    ''' is 2, and the third wrong entry ends the application instead of showing "Invalid Password"
    ''' again.
    ''' </summary>
    Dim rowcounter As Integer
    Dim mytable As DataTable
    Dim var As String
    Dim dbSqlCommand As OleDbCommand
    Dim flagInsert As Boolean = False
    Dim UserName As String
    Dim LoginTime As Integer = 0
    ''' <summary>
    ''' Soft1 to Soft10 pair with the keys in SystemKey. The slot whose key matches the processor id
    ''' supplies SSoftCode.
    ''' </summary>
    Dim Soft1 As String
    Dim Soft2 As String
    Dim Soft3 As String
    Dim Soft4 As String
    Dim Soft5 As String
    Dim Soft6 As String
    Dim Soft7 As String
    Dim Soft8 As String
    Dim Soft9 As String
    Dim Soft10 As String
    ''' <summary>
    ''' Holds the highest soft-code digit this machine may use. SystemKey sets it, and
    ''' CmdSubmit_Click falls back to "1" when it is still empty.
    ''' </summary>
    Dim SSoftCode As String

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
#Region "User Master"
    ''' <summary>
    ''' Looks up the typed user name and only moves on to the password when both the name and the
    ''' lock date pass. Clearing the stored passwords on expiry means no non-empty password can
    ''' match in CmdSubmit_Click, so an expired user cannot log in.
    ''' </summary>
    Private Sub SearchUser()
        Try
            strQuery = "select * from tblUserMaster where UserName=? "
            ' loadindividualUser overwrites txtUserName with the database value on a hit. On a
            ' miss it clears txtUserNameOriginal, so the comparison below fails unless the name
            ' field is empty.
            loadindividualUser(strQuery, txtUserName.Text)
            If txtUserName.Text = txtUserNameOriginal.Text Then
                txtPassword.Focus()
            Else
                If txtUserNameOriginal.Text <> txtUserName.Text Then
                    MsgBox("Invalid User Name")
                    txtUserName.Text = ""
                    txtUserName.Focus()
                    Exit Sub
                End If
            End If
            ' The user's lock date must be on or after today. Note that ClearLoadedUser does not
            ' reset dtpLockingDate, so on a failed lookup this compares a date left from an
            ' earlier lookup.
            If dtpLockingDate.Value >= dtpNowDate.Value Then
                txtPassword.Focus()
            Else
                txtPasswordOriginal.Text = ""
                txtAnotherPassword.Text = ""
                MsgBox("User Name expired")
                txtUserName.Focus()
                Exit Sub
            End If
            ' The hint tooltip is set only when both checks pass, because each failure path exits
            ' first.
            ToolTip1.SetToolTip(cmdHints, txtHints.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs a one-parameter select against tblUserMaster and copies the first matching row into the
    ''' hidden form fields and the shared Password variable. SearchUser, SearchLastUserName and
    ''' txtUserCode_LostFocus all pass a query keyed on the name, the id or the code, and the OleDb
    ''' "?" placeholder takes paramValue by position.
    ''' </summary>
    Private Sub loadindividualUser(ByVal strsql As String, Optional ByVal paramValue As String = Nothing)
        Try
            Dim dt As New DataSet
            dt.Clear()
            Dim da As New OleDbDataAdapter(strsql, conSoftStart)
            ' With no parameter, the query text must contain no placeholder, or the fill fails and
            ' the catch branch clears the user.
            If paramValue IsNot Nothing Then da.SelectCommand.Parameters.AddWithValue("?", paramValue)
            da.Fill(dt, "tblUserMaster")
            ' Only the first row is used if several rows match.
            If dt.Tables("tblUserMaster").Rows.Count > 0 Then
                ' Setting rw to the first row of table "tblUserMaster"
                Dim rw As DataRow
                rw = dt.Tables("tblUserMaster").Rows(0)

                txtUserIdOriginal.Text = rw("UserId").ToString
                txtUserNameOriginal.Text = rw("UserName").ToString
                txtUserName.Text = rw("UserName").ToString
                txtUserCode.Text = rw("UserCode").ToString

                txtUserCategory.Text = rw("Category").ToString
                txtPasswordOriginal.Text = rw("Password1").ToString

                Password = rw("Password1").ToString
                txtAnotherPassword.Text = rw("AnotherPassword").ToString
                txtHints.Text = rw("Hints").ToString
                txtLokingDays.Text = rw("LockingDays").ToString
                dtpLockingDate.Value = rw("LockingDate")
                da.Dispose()
                dt.Dispose()

            Else
                ' When no row is found, the loaded fields are cleared. The "Invalid Usercode"
                ' message appears only when a user code was typed, so name and id lookups stay
                ' silent here and leave the reporting to their callers.
                ClearLoadedUser()
                If txtUserCode.Text <> "" Then
                    txtUserIdOriginal.Text = ""
                    txtUserNameOriginal.Text = ""
                    txtUserCategory.Text = ""
                    MsgBox("Invalid Usercode")
                    txtUserCode.Text = ""
                End If
            End If

        Catch
            ' Any failure, including a LockingDate value that cannot go into the date picker,
            ' leaves the user cleared, so the later password checks cannot match stale data.
            ClearLoadedUser()
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Clears only the identity and password fields. The user code, the locking days and
    ''' dtpLockingDate keep their earlier values.
    ''' </summary>
    Private Sub ClearLoadedUser()
        txtUserIdOriginal.Text = ""
        txtUserNameOriginal.Text = ""
        txtUserCategory.Text = ""
        txtPasswordOriginal.Text = ""
        txtAnotherPassword.Text = ""
        txtHints.Text = ""
    End Sub
    ''' <summary>
    ''' Reads the first row of tblCategoryType into the license and last-session fields. These are
    ''' the pirated flag, the trial days, the opening date, the last user id, the soft and year
    ''' codes, the save-password flag and the lock date held in RDDD.
    ''' </summary>
    Private Sub loadindividualLastUser(ByVal strsql As String)
        Try
            Dim dt As New DataSet
            dt.Clear()
            Dim da As New OleDbDataAdapter(strsql, conSoftStart)
            da.Fill(dt, "tblCategoryType")
            If dt.Tables("tblCategoryType").Rows.Count > 0 Then
                ' Setting rw to the first row of table "tblCategoryType"
                Dim rw As DataRow
                rw = dt.Tables("tblCategoryType").Rows(0)
                txtPiratedVersion.Text = rw("Pirated").ToString
                txtDays.Text = rw("Days").ToString
                txtOpeningDate.Text = rw("OpeningDate").ToString
                txtLastUserId.Text = rw("LastUserId").ToString
                txtSoftCode.Text = rw("SoftCode").ToString
                txtYearCode.Text = rw("YearCode").ToString
                txtSavePassword.Text = rw("SavePassword").ToString
                ' RDDD is read as text and converted to a date by the assignment, so it must be in
                ' a form the current culture can parse.
                dtpSoftLockDate.Value = rw("RDDD").ToString
                txtCode2.Text = txtSoftCode.Text + " " + txtYearCode.Text

                ' A lock date on or before today terminates the whole application right away with
                ' End, before any login is possible.
                If dtpSoftLockDate.Value <= dtpNowDate.Value Then
                    MsgBox("Expired! Please contact Software Administator.")
                    End
                End If

                da.Dispose()
                dt.Dispose()

            Else
                txtOpeningDate.Text = ""
            End If
            ' "01/01/2010" is handled the same as an empty opening date, which sends
            ' CmdSubmit_Click into its first-run branch that computes and stores a new date.
            If txtOpeningDate.Text = "01/01/2010" Then
                txtOpeningDate.Text = ""
            End If
        Catch

            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the computed opening date back to every tblCategoryType row whose Pirated value
    ''' equals the loaded flag.
    ''' </summary>
    Private Sub UpdatePiratedVersion()
        Try
            ' Normalises the date text to dd/MM/yyyy before storing it. Text that CDate cannot
            ' parse throws, and the catch only shows the message.
            txtOpeningDate.Text = Format(CDate(txtOpeningDate.Text), "dd/MM/yyyy")
            strQuery = "update tblCategoryType set " & _
            "OpeningDate=? " & _
                "where Pirated=?  "
            If conSoftStart.State = ConnectionState.Closed Then conSoftStart.Open()
            dbSqlCommand = New OleDbCommand
            dbSqlCommand.Connection = conSoftStart
            dbSqlCommand.CommandText = strQuery
            dbSqlCommand.CommandType = CommandType.Text
            ' OleDb matches "?" placeholders by position, so the values must be added in the order
            ' OpeningDate, then Pirated.
            dbSqlCommand.Parameters.AddWithValue("?", txtOpeningDate.Text)
            dbSqlCommand.Parameters.AddWithValue("?", txtPiratedVersion.Text)
            dbSqlCommand.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Prefills the form with the user who logged in last, using the id that loadindividualLastUser
    ''' read. That is why FrmLogin_Load calls it second.
    ''' </summary>
    Private Sub SearchLastUserName()
        Try
            strQuery = "select * from tblUserMaster where UserId=? "
            loadindividualUser(strQuery, txtLastUserId.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Saves this session's user id, soft and year codes, and save-password flag into the row with
    ''' Id 1. The next FrmLogin_Load reads them back to prefill the form.
    ''' </summary>
    Private Sub UpdateLastUserId()
        Try
            txtLastUserId.Text = txtUserIdOriginal.Text
            strQuery = "update tblCategoryType set " & _
            "LastUserId=?," & _
            "SoftCode=?," & _
            "YearCode=?," & _
            "SavePassword=? " & _
            "where Id= 1  "
            If conSoftStart.State = ConnectionState.Closed Then conSoftStart.Open()
            dbSqlCommand = New OleDbCommand
            dbSqlCommand.Connection = conSoftStart
            dbSqlCommand.CommandText = strQuery
            dbSqlCommand.CommandType = CommandType.Text
            ' The parameters are added in the same order as the placeholders: LastUserId,
            ' SoftCode, YearCode, SavePassword.
            dbSqlCommand.Parameters.AddWithValue("?", txtLastUserId.Text)
            dbSqlCommand.Parameters.AddWithValue("?", txtSoftCode.Text)
            dbSqlCommand.Parameters.AddWithValue("?", txtYearCode.Text)
            dbSqlCommand.Parameters.AddWithValue("?", txtSavePassword.Text)
            dbSqlCommand.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region
#Region "User Log"

#End Region
    ''' <summary>
    ''' Reads the processor id through WMI and looks it up in a fixed table of keys. A match sets
    ''' SSoftCode from the paired Soft value. No match shows the id and terminates the application.
    ''' </summary>
    Private Sub SystemKey()
        Try
            Dim strProcessorId As String = String.Empty
            Dim strMotherboardSerialNumber As String = String.Empty

            ' Get the processor id of the CPU.
            Dim classProcessorId As New ManagementClass("Win32_Processor")
            Dim collectionProcessor As ManagementObjectCollection = classProcessorId.GetInstances()
            For Each objectManagement As ManagementObject In collectionProcessor
                ' Only the first processor instance's id is kept, and later instances are skipped.
                If strProcessorId = String.Empty Then
                    strProcessorId = objectManagement.Properties("ProcessorId").Value.ToString
                    Console.WriteLine("CPU ID : " + strProcessorId)
                End If
            Next
            Console.ReadLine()

            Dim Sp As String
            Sp = strProcessorId

            Dim Key1, Key10, Key2, Key3, Key4, Key5, Key6, Key7, Key8, Key9 As String

            Key1 = "BFEBFBFF00020655"
            Soft1 = "1"
            Key2 = "BFEBFBFF00000F27"
            Soft2 = "1"
            Key3 = "BFE9FBFF000006EC"
            Soft3 = "1"
            Key4 = "178BFBFF00100F62"
            Soft4 = ""
            Key5 = ""
            Soft5 = ""
            Key6 = ""
            Soft6 = ""
            Key7 = ""
            Soft7 = ""
            Key8 = ""
            Soft8 = ""
            Key9 = ""
            Soft9 = ""
            Key10 = ""
            Soft10 = ""

            ' The slots are checked in order, and the first key equal to the processor id wins.
            If Key1 = Sp Then
                SSoftCode = Soft1
            ElseIf Key2 = Sp Then
                SSoftCode = Soft2
            ElseIf Key3 = Sp Then
                SSoftCode = Soft3
            ElseIf Key4 = Sp Then
                SSoftCode = Soft4
            ElseIf Key5 = Sp Then
                SSoftCode = Soft5
            ElseIf Key6 = Sp Then
                SSoftCode = Soft6
            ElseIf Key7 = Sp Then
                SSoftCode = Soft7
            ElseIf Key8 = Sp Then
                SSoftCode = Soft8
            ElseIf Key9 = Sp Then
                SSoftCode = Soft9
            ElseIf Key10 = Sp Then
                SSoftCode = Soft10
            Else
                MsgBox("System Key : " & Sp & " is not registerd.")
                End
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The connection is started first because every later query uses conSoftStart. The license row
    ''' must load before SearchLastUserName, since that lookup needs txtLastUserId.
    ''' loadindividualLastUser may end the application if the lock date has passed.
    ''' </summary>
    Private Sub FrmLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        StartingConnection()
        loadindividualLastUser("Select * from tblCategoryType")
        SearchLastUserName()
        ' The saved flag is the text "True" or "False" written by ChkSavePassword_CheckedChanged.
        ' When it is "True", the stored password is prefilled so that Enter alone can log in.
        If txtSavePassword.Text = "True" Then
            txtPassword.Text = txtPasswordOriginal.Text
            ChkSavePassword.Checked = True
        Else
            txtPassword.Text = ""
            ChkSavePassword.Checked = False
        End If
        txtDbLocation.Text = apppath
    End Sub
    ''' <summary>
    ''' Shows or hides, as one group, the panel and the fields that hold the loaded user and license
    ''' values.
    ''' </summary>
    Private Sub Panelvisible(ByVal Status As Boolean)
        Me.Panel3.Visible = Status
        Me.txtUserIdOriginal.Visible = Status
        Me.txtUserNameOriginal.Visible = Status
        Me.txtUserCategory.Visible = Status
        Me.txtPasswordOriginal.Visible = Status
        Me.txtAnotherPassword.Visible = Status
        Me.txtHints.Visible = Status
        Me.txtLokingDays.Visible = Status
        Me.dtpLockingDate.Visible = Status
        Me.dtpNowDate.Visible = Status
        Me.Label16.Visible = Status
        Me.Label1.Visible = Status
        Me.Label2.Visible = Status
        Me.Label10.Visible = Status
        Me.Label15.Visible = Status
        Me.Label21.Visible = Status
        Me.Label22.Visible = Status
        Me.Label24.Visible = Status
        Me.Label9.Visible = Status

        Me.txtPiratedVersion.Visible = Status
        Me.txtDays.Visible = Status
        Me.txtOpeningDate.Visible = Status
        Me.txtLastUserId.Visible = Status
        Me.Label4.Visible = Status
        Me.Label5.Visible = Status
        Me.Label6.Visible = Status
        Me.Label7.Visible = Status
    End Sub
    ''' <summary>
    ''' Runs the login in order: the soft-code check, the password check with limited retries, the
    ''' pirated-version date check, then saving the session, writing the log, switching the database
    ''' and opening the main form.
    ''' </summary>
    Private Sub CmdSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSubmit.Click

        Dim a, strUserCategory As String
        If SSoftCode = "" Then
            SSoftCode = "1"
        End If
        ' Takes the fifth character of the soft code as its level. For example, "ABCD3" gives "3",
        ' and with SSoftCode "1" that is rejected because 3 > 1. Val of a non-digit is 0, so such
        ' codes always pass.
        a = Mid(txtSoftCode.Text, 5, 1)
        If Val(a) > Val(SSoftCode) Then
            MsgBox("Sorry! This Soft Code is not Registered.")
        Else

            strUserCategory = Me.txtUserCategory.Text
            UserName = Me.txtUserName.Text
            If txtPassword.Text = "" Then
                MsgBox("Please enter password.")
                txtPassword.Focus()
                Exit Sub
            Else
                ' Either the main password or the alternate password is accepted. Whichever one
                ' matches becomes the shared Password.
                If txtPassword.Text = txtPasswordOriginal.Text Then
                    Password = txtPassword.Text
                Else
                    If txtPassword.Text = txtAnotherPassword.Text Then
                        Password = txtAnotherPassword.Text
                    Else
                        ' Tested before the count is raised, so the first two wrong entries only
                        ' warn, and the third terminates the application.
                        If LoginTime = 2 Then
                            MsgBox("You have entered password out of chance.", MsgBoxStyle.Critical)
                            End
                            Exit Sub
                        End If
                        MsgBox("Invalid Password")
                        LoginTime = LoginTime + 1
                        txtPassword.Text = ""
                        txtPassword.Focus()
                        Exit Sub
                    End If
                End If
                ' These shared values must be set before UpdateLastUserId and SubmitUserLog, which
                ' read them.
                UserId = txtUserIdOriginal.Text
                UserCategory = txtUserCategory.Text
                Dim no As Integer, newdate As String
                If txtPiratedVersion.Text = "Y" Then
                    ' On first use, the opening date becomes today plus Days. For example, Days =
                    ' 30 stores the date 30 days from now. UpdatePiratedVersion then reformats and
                    ' saves it, so later logins take the branch below.
                    If txtOpeningDate.Text = "" Then
                        txtOpeningDate.Text = Format(dtpNowDate.Value, "dd/MM/yyyy")
                        no = txtDays.Text
                        txtOpeningDate.Text = DateAdd(DateInterval.Day, no, dtpNowDate.Value)
                        UpdatePiratedVersion()
                        newdate = Format(dtpNowDate.Value, "dd/MM/yyyy")
                    ElseIf txtOpeningDate.Text >= Format(dtpNowDate.Value, "dd/MM/yyyy") Then

                    Else
                        MsgBox("Don`t use pirated version", MsgBoxStyle.Critical)
                        End
                        Exit Sub
                    End If
                End If
                ' The session is saved and logged before the database switch, while conSoftStart
                ' still targets the start database.
                UpdateLastUserId()
                SubmitUserLog()

                ' The working database name is the soft code and year code joined by a space, the
                ' same value txtCode2 shows.
                dbname = txtSoftCode.Text & " " & Me.txtYearCode.Text
                StartingConnection1()
                If MdiShow = False Then
                    ' The login form is made invisible while the main form runs modally.
                    ' ShowDialog blocks until that form closes, and then the login form closes.
                    Me.Opacity = "0"
                    MDIForm.ShowDialog()

                End If
                Me.Close()

            End If
        End If
    End Sub
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Looks up a user by code. A miss is reported as "Invalid Usercode" inside loadindividualUser
    ''' because the code field is non-empty.
    ''' </summary>
    Private Sub txtUserCode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            strQuery = "select * from tblUserMaster where UserCode=? "
            loadindividualUser(strQuery, txtUserCode.Text)
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one tblUserLog row for this login. The id and name go in as positional parameters, and
    ''' the timestamp is built from dtpNowDate and placed in the SQL as a quoted literal.
    ''' </summary>
    Private Sub SubmitUserLog()
        Try

            Dim newdate As String
            newdate = Format(dtpNowDate.Value, "dd-MMM-yy HH:mm:ss")
            strQuery = "insert into tblUserLog(UserId,UserName,LogDateTime) values( " _
                 & "?," _
                 & "?,'" _
                 & newdate & "')"
            If conSoftStart.State = ConnectionState.Closed Then conSoftStart.Open()
            dbSqlCommand = New OleDbCommand
            dbSqlCommand.Connection = conSoftStart
            dbSqlCommand.CommandText = strQuery
            dbSqlCommand.CommandType = CommandType.Text
            dbSqlCommand.Parameters.AddWithValue("?", UserId)
            ' Me.UserName is the form field that CmdSubmit_Click sets from txtUserName before this
            ' runs, not a control.
            dbSqlCommand.Parameters.AddWithValue("?", Me.UserName)
            dbSqlCommand.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub txtPassword_KeyDown1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassword.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter submits directly, so the password checks above run from the keyboard. F11
            ' jumps to the soft-code field, which the tab order may otherwise skip.
            CmdSubmit_Click(Me, e)
        ElseIf e.KeyCode = Keys.F11 Then
            txtSoftCode.Focus()
        End If
    End Sub
    Private Sub txtUserName_KeyDown1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUserName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The name is put in proper case before the lookup, so "admin user" is searched as
            ' "Admin User". Stored names must use that casing to match.
            txtUserName.Text = StrConv(txtUserName.Text, VbStrConv.ProperCase)
            SearchUser()
        ElseIf e.KeyCode = Keys.F11 Then
            txtPassword.Focus()
        End If
    End Sub
    Private Sub txtUserName_LostFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUserName.LostFocus

    End Sub
    Private Sub txtSoftCode_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSoftCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtYearCode.Focus()
        End If
    End Sub
    Private Sub txtSoftCode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSoftCode.LostFocus
        ' Proper-casing changes only letters, so the digit CmdSubmit_Click reads at position 5
        ' stays the same. The combined code display is refreshed here and on leaving the year
        ' field.
        txtSoftCode.Text = StrConv(txtSoftCode.Text, VbStrConv.ProperCase)
        txtCode2.Text = txtSoftCode.Text + " " + txtYearCode.Text
    End Sub

    Private Sub txtYearCode_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtYearCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPassword.Focus()
        End If
    End Sub
    Private Sub txtYearCode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtYearCode.LostFocus
        txtCode2.Text = txtSoftCode.Text + " " + txtYearCode.Text
    End Sub

    Private Sub txtUserName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUserName.TextChanged

    End Sub
    Private Sub txtPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPassword.TextChanged

    End Sub

    ''' <summary>
    ''' Mirrors the checkbox into the text that UpdateLastUserId stores and that FrmLogin_Load
    ''' compares with "True" on the next start.
    ''' </summary>
    Private Sub ChkSavePassword_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSavePassword.CheckedChanged
        If ChkSavePassword.Checked = True Then
            txtSavePassword.Text = "True"
        Else
            txtSavePassword.Text = "False"
        End If
    End Sub

    Private Sub Label14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label14.Click

    End Sub
End Class
End Namespace
