' Shows the borrowing history of one library member, who is either a student or an employee
' depending on the category combo. Pressing Enter in the ID box turns the typed text into a full
' prefixed ID and looks up the member's name. It then fills the grid and the item count from the
' circulation table using that same ID. An empty name box after the lookup is what marks the
' member as unregistered.
Namespace PATH
Public Class frmBookIssueUserWise
    Private rowcounter As Integer
    Dim var As String
    Dim dbSqlCommand As OleDb.OleDbCommand
    Dim flagInsert As Boolean = False
    Dim FullPaid As String
    Dim DuplicateValue As Decimal
    Dim Id As String
    Dim GroupId As String
    Dim nonNumberEntered As Boolean = False
    Private where As String = " and Received ='N' "

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Counts every circulation row for the user, returned or not, because there is no Received
    ''' filter. Quotes are doubled so the ID stays inside the SQL string literal.
    ''' </summary>
    Private Sub CountItem()
        Try
            strQuery = "select count(*) FROM tblBookCirculation where  UserNo='" & Replace(txtUserNo.Text, "'", "''") & "' "
            mytable = getSQLResult(strQuery, False)
            Items.Text = mytable.Rows(0)(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub frmBookIssueUserWise_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starting on Student sends the Enter handler to the admission table until the user picks
        ' another category.
        cboCategory.Text = "Student"
        Items.Text = ""
        txtUserNo.Focus()
    End Sub

    ''' <summary>
    ''' Both queries read the current ID text, which the KeyDown handler has already expanded to the
    ''' full prefixed form.
    ''' </summary>
    Private Sub cmdSure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSure.Click
        fillgrid()
        CountItem()
    End Sub
    Private Sub txtUserNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUserNo.KeyDown
        Dim Typeid As String
        nonNumberEntered = False
        ' Flags any key that is not a top-row digit, a keypad digit or Backspace, so Enter sets
        ' the flag too.
        If (e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9) Then
            If (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        ' Runs before the pressed key's character reaches the box, so a typed "a0000123" is
        ' already "A0000123" when Enter is handled.
        txtUserNo.Text = UCase(txtUserNo.Text)
        If e.KeyCode = Keys.Enter Then
            ' A leading "A" or "E" means a full ID was typed and it is used as is.
            Typeid = Mid(txtUserNo.Text, 1, 1)
            If cboCategory.Text = "Student" Then
                If Typeid = "A" Then
                    'Id= Members Id
                    loadUser("select * from tblAdmission where Id='" & Replace(txtUserNo.Text, "'", "''") & "'")
                Else
                    ' Digits only get the category letter plus seven-digit zero padding, so "123"
                    ' becomes "A0000123"; text that is not a number is reported unregistered.
                    If Not IsNumeric(txtUserNo.Text) Then
                        MsgBox("This User is not registered.")
                        txtUserNo.Focus()
                        Exit Sub
                    End If
                    txtUserNo.Text = "A" & Format(CInt(txtUserNo.Text), "0000000")
                    loadUser("select * from tblAdmission where Id='" & Replace(txtUserNo.Text, "'", "''") & "'")
                End If
            Else
                ' Any category text other than "Student" takes the employee path.
                If Typeid = "E" Then
                    'Id= Members Id
                    loadEmployeeUser("select * from tblEmployee where Id='" & Replace(txtUserNo.Text, "'", "''") & "'")
                Else
                    If Not IsNumeric(txtUserNo.Text) Then
                        MsgBox("This User is not registered.")
                        txtUserNo.Focus()
                        Exit Sub
                    End If
                    ' Mirrors the student case, so "45" becomes "E0000045".
                    txtUserNo.Text = "E" & Format(CInt(txtUserNo.Text), "0000000")
                    loadEmployeeUser("select * from tblEmployee where Id='" & Replace(txtUserNo.Text, "'", "''") & "'")
                End If

            End If
            ' The grid and count are filled even for an unknown ID, which simply gives empty
            ' results and a count of 0.
            cmdSure_Click(Me, e)
            ' The name box is blank here only when the lookup found no row.
            If txtName.Text = "" Then
                MsgBox("This User is not registered.")
                txtUserNo.Focus()
            Else
            End If
        Else

        End If

    End Sub

    ''' <summary>
    ''' Fills a DataSet from the caller's query and copies the first matching row's Name into the
    ''' name box, or clears the box when no row matches.
    ''' </summary>
    Private Sub loadUser(ByVal strsql As String)
        Dim objDataSet As New DataSet
        Dim objDataRow As DataRow
        Try

            objDataSet.Clear()
            Dim objDataAdapter As New OleDb.OleDbDataAdapter(strsql, conSoft)
            objDataAdapter.Fill(objDataSet, "tblAdmission")
            If objDataSet.Tables("tblAdmission").Rows.Count > 0 Then
                objDataRow = objDataSet.Tables("tblAdmission").Rows(0)
                txtName.Text = objDataRow("Name").ToString       ' fullname  
                objDataAdapter.Dispose()
                objDataSet.Dispose()
            Else
                txtName.Text = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as loadUser but against the employee table.
    ''' </summary>
    Private Sub loadEmployeeUser(ByVal strsql As String)
        Dim objDataSet As New DataSet
        Dim objDataRow As DataRow
        Try

            objDataSet.Clear()
            Dim objDataAdapter As New OleDb.OleDbDataAdapter(strsql, conSoft)
            objDataAdapter.Fill(objDataSet, "tblEmployee")
            If objDataSet.Tables("tblEmployee").Rows.Count > 0 Then
                objDataRow = objDataSet.Tables("tblEmployee").Rows(0)
                txtName.Text = objDataRow("Name").ToString       ' fullname  
                objDataAdapter.Dispose()
                objDataSet.Dispose()
            Else
                txtName.Text = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub fillgrid()

        Try
            ' Lists both returned and outstanding issues, with Received shown as the Return column
            ' and rows in IssueNo order.
            strQuery = "select Received as [Return],IssueNo,Dated,DueDate,AccessionNo,Tittle,Author from tblBookCirculation where UserNo='" & Replace(txtUserNo.Text, "'", "''") & "' order by IssueNo "
            mytable = getSQLResult(strQuery, False)
            gridRegister.DataSource = mytable
            ' The seven widths match the seven selected columns, in order.
            SetGridColWidth(mytable, gridRegister, New Integer() {60, 80, 80, 80, 85, 200, 150}, "Ralridex")
            gridRegister.ReadOnly = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub cboCategory_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory.GotFocus

        ' Opens the list as soon as the combo gets focus, so a category can be chosen without
        ' clicking the arrow.
        cboCategory.DroppedDown = True

    End Sub
End Class
End Namespace
