' Maintains guest records in tblCusId through one Windows form: it loads, inserts, updates and
' deletes a row keyed by CustomerNo, and stores or shows three image columns for that row. The
' buttons move the form between a browse state and an edit state. New and Update enable only
' Submit, and a successful Submit restores the rest. The flagInsert field carries the choice made
' by New or Update through to Submit, which builds either an INSERT or an UPDATE. Records reach
' the text boxes only through loadindividual, which is called from load, delete, the grid and the
' cboUpdate list.
Imports System.Data
Imports System.Data.OleDb
Imports System.IO
Namespace PATH
Public Class frmGuestMaster
    ''' <summary>
    ''' Row index of the last grid row that GridClick loaded.
    ''' </summary>
    Dim rowcounter As Integer
    ''' <summary>
    ''' Holds the next customer number built by AutoCode, as text.
    ''' </summary>
    Dim var As String
    ''' <summary>
    ''' Shared by the command-building methods. Each one replaces it with a new command before use,
    ''' so parameters never carry over between calls.
    ''' </summary>
    Dim dbSqlCommand As OleDbCommand
    ''' <summary>
    ''' Set True only by CmdNew_Click, which makes Submit insert. Load, CmdUpdate_Click and
    ''' GridClick set it False, so Submit then updates the row whose number is in txtCusNo.
    ''' </summary>
    Dim flagInsert As Boolean = False
    Dim FullPaid As String
    Dim DuplicateValue As Decimal

    Dim Id As String
    Dim GroupId As String

    ''' <summary>
    ''' Opens on the highest existing customer number: MaxCode writes it into txtCusNo and that row
    ''' is loaded. With an empty table MaxCode yields an empty string and the load is skipped. The
    ''' grid panel starts hidden and the form starts in browse state with Submit disabled.
    ''' </summary>
    Private Sub frmGeneralMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call MaxCode()
        If txtCusNo.Text <> "" Then Call loadindividual("select * from tblCusId where CustomerNo=?", New Object() {txtCusNo.Text})

        cmdSubmit.Enabled = False
        flagInsert = False
        gridView.Visible = False : cmdClose.Visible = False
        GroupBox2.Visible = False
        lblMsg.Text = ""

    End Sub

    ''' <summary>
    ''' Soft delete: after a Yes answer it marks the row with DeleteMode 'Y' and stamps DateTime1
    ''' with the current time as text, leaving the row in the table.
    ''' </summary>
    Private Sub DeleteMode()
        Try

            Dim dntodelete As DialogResult
            dntodelete = MessageBox.Show("Do you want to delete the record ?", "Soft", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If dntodelete = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            Dim T As String
            T = Now


            strQuery = "update tblCusId set DeleteMode='Y',DateTime1=? where CustomerNo=?"


            dbSqlCommand = New OleDbCommand
            dbSqlCommand.Connection = conSoft
            dbSqlCommand.CommandText = strQuery
            dbSqlCommand.CommandType = CommandType.Text
            ' OleDb binds parameters by position, so the time must be added before the customer
            ' number to match the order of the ? marks.
            dbSqlCommand.Parameters.AddWithValue("@DateTime1", T)
            dbSqlCommand.Parameters.AddWithValue("@CustomerNo", txtCusNo.Text)
            dbSqlCommand.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try


    End Sub
    'Done for auto incrementing of code
    Private Function AutoCode() As String
        ' The next number is the current maximum plus one, read through Val. A maximum of "41"
        ' gives 42 and returns "42". On an empty table max returns NULL, which becomes "" and then
        ' "1".
        strQuery = "Select max(CustomerNo) from tblCusId "
        Dim sqladp As OleDbDataAdapter
        Dim sqlcommand As OleDbCommand
        Dim ds As DataSet = New DataSet
        Dim T As String
        sqlcommand = New OleDbCommand(strQuery, conSoft)
        sqladp = New OleDbDataAdapter(sqlcommand)
        sqladp.Fill(ds)
        ' IsDBNull catches the NULL that max returns on an empty table and maps it to an empty
        ' string.
        T = IIf(IsDBNull(sqlcommand.ExecuteScalar), "", sqlcommand.ExecuteScalar)
        If T = "" Then
            var = "1"
        Else
            var = T
            var = Val(T) + 1
        End If
        sqladp.Dispose()
        ds.Dispose()
        sqlcommand.Dispose()

        Return var : Exit Function
    End Function
    ''' <summary>
    ''' Runs the same max query as AutoCode but without the increment. It writes the highest
    ''' existing number, or an empty string when the table is empty, straight into txtCusNo and
    ''' returns that text. Load and delete rely on this side effect to choose which record to show.
    ''' </summary>
    Private Function MaxCode() As String
        strQuery = "Select max(CustomerNo) from tblCusId "
        Dim sqladp As OleDbDataAdapter
        Dim sqlcommand As OleDbCommand
        Dim ds As DataSet = New DataSet
        sqlcommand = New OleDbCommand(strQuery, conSoft)
        sqladp = New OleDbDataAdapter(sqlcommand)
        sqladp.Fill(ds)
        txtCusNo.Text = IIf(IsDBNull(sqlcommand.ExecuteScalar), "", sqlcommand.ExecuteScalar)
        sqladp.Dispose()
        ds.Dispose()
        sqlcommand.Dispose()

        Return txtCusNo.Text
    End Function

    ''' <summary>
    ''' Saves the text boxes to tblCusId. flagInsert picks either an INSERT, after a duplicate
    ''' check, or an UPDATE keyed on txtCusNo. On success the browse buttons come back, Submit is
    ''' disabled and lblMsg reports the result. Any exception is shown and the form stays in edit
    ''' state, so the user can correct the fields and retry.
    ''' </summary>
    Private Sub Submit()
        Try

            If flagInsert = True Then

                Dim countCommand As New OleDbCommand("select count(CustomerNo) from tblCusId where  CustomerNo = ?", conSoft)
                countCommand.Parameters.AddWithValue("@CustomerNo", txtCusNo.Text)
                ' Any count above zero means the number already has a row, so the insert stops
                ' with Submit still enabled.
                If CInt(countCommand.ExecuteScalar()) > 0 Then
                    MsgBox("This Customer No. is already exists.") : txtName.Focus() : Exit Sub
                End If

                strQuery = "Insert into tblCusId(CustomerNo,Name,Age,Address,City1,Nationality,ContactNo,Identityy,IdNo) values(?,?,?,?,?,?,?,?,?)"

            ElseIf flagInsert = False Then

                strQuery = "update tblCusId set  Name=?,Age=?,Address=?,City1=?,Nationality=?,ContactNo=?,Identityy=?,IdNo=? where CustomerNo=?"

            End If

            dbSqlCommand = New OleDbCommand(strQuery, conSoft)
            ' Parameters are positional. CustomerNo comes first in the INSERT column list and last
            ' in the UPDATE WHERE clause, which is why it is added before or after the shared
            ' field list. Example: on update, Name through IdNo fill the first eight ? marks and
            ' CustomerNo fills the ninth.
            If flagInsert = True Then dbSqlCommand.Parameters.AddWithValue("@CustomerNo", txtCusNo.Text)
            dbSqlCommand.Parameters.AddWithValue("@Name", txtName.Text)
            ' Every value, Age included, is passed as the text box string, and any type conversion
            ' is left to the database.
            dbSqlCommand.Parameters.AddWithValue("@Age", txtAge.Text)
            dbSqlCommand.Parameters.AddWithValue("@Address", txtAddress.Text)
            dbSqlCommand.Parameters.AddWithValue("@City1", txtCity.Text)
            dbSqlCommand.Parameters.AddWithValue("@Nationality", txtNationality.Text)
            dbSqlCommand.Parameters.AddWithValue("@ContactNo", txtContact.Text)
            dbSqlCommand.Parameters.AddWithValue("@Identityy", cboICardType.Text)
            dbSqlCommand.Parameters.AddWithValue("@IdNo", txtICardNo.Text)
            If flagInsert = False Then dbSqlCommand.Parameters.AddWithValue("@CustomerNo", txtCusNo.Text)
            dbSqlCommand.ExecuteNonQuery()

            cmdNew.Enabled = True
            cmdUpdate.Enabled = True
            cmdDelete.Enabled = True
            cmdExit.Enabled = True
            cmdGrid.Enabled = True
            cmdSubmit.Enabled = False


            gridView.Visible = False : cmdClose.Visible = False

            If flagInsert = True Then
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
    ''' Loads the record under the grid's current row. Column 0 is CustomerNo because fillgrid
    ''' selects it first, and the VisibleRowCount check skips an empty grid. flagInsert is cleared
    ''' so a later Submit updates rather than inserts.
    ''' </summary>
    Private Sub GridClick()

        If gridView.VisibleRowCount > 0 Then

            Dim r As Integer = gridView.CurrentRowIndex

            rowcounter = r

            strQuery = "select * from tblCusId where CustomerNo =?"

            Call loadindividual(strQuery, New Object() {gridView.Item(r, 0)}) : flagInsert = False

        End If
    End Sub
    ''' <summary>
    ''' Binds all customer rows, ordered by CustomerNo, to gridView through getSQLResult. Column
    ''' widths and read-only mode are applied only when at least one row came back.
    ''' </summary>
    Private Sub fillgrid()
        Try
            strQuery = "select CustomerNo,Name,Age,Address,City1,Nationality,ContactNo,Identityy,IdNo from tblCusId  order by CustomerNo"

            mytable = getSQLResult(strQuery, False)
            gridView.DataSource = mytable

            If mytable.Rows.Count > 0 Then

                Dim colwidths() As Integer = {100, 200, 60, 200, 100, 100, 100, 100, 100, 100}
                SetGridColWidth(mytable, gridView, colwidths, "Ralridex")
                gridView.ReadOnly = True

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Hard delete: after a Yes answer it removes the row for txtCusNo, then moves the form to the
    ''' new highest customer number through MaxCode and loads that row. If the table is now empty,
    ''' MaxCode leaves txtCusNo blank and loadindividual is not called.
    ''' </summary>
    Private Sub delete()
        Try
            Dim dntodelete As DialogResult
            dntodelete = MessageBox.Show("Do you want to delete the record ?", "Soft", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If dntodelete = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            dbSqlCommand = New OleDbCommand("Delete * from tblCusId where CustomerNo=?", conSoft)
            dbSqlCommand.Parameters.AddWithValue("@CustomerNo", txtCusNo.Text)
            dbSqlCommand.ExecuteNonQuery()
            MaxCode()

            MaxCode()
            If txtCusNo.Text <> "" Then Call loadindividual("select * from tblCusId where CustomerNo=?", New Object() {txtCusNo.Text})
            lblMsg.Text = "Delete successfully." : cmdDelete.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Overload for queries without ? marks; it passes an empty value array.
    ''' </summary>
    Private Sub loadindividual(ByVal strsql As String)
        loadindividual(strsql, New Object() {})
    End Sub

    ''' <summary>
    ''' Fills the text boxes from the first row the query returns and ignores any extra rows. values
    ''' are bound in order to the ? marks, so their order must match the SQL. When no row matches,
    ''' every field including txtCusNo is cleared. Errors are shown through Err.Description rather
    ''' than rethrown.
    ''' </summary>
    Private Sub loadindividual(ByVal strsql As String, ByVal values() As Object)
        Try
            Dim ds As New DataSet
            Dim da As OleDbDataAdapter
            Dim row As DataRow
            ds.Clear()
            da = New OleDbDataAdapter(strsql, conSoft)
            For Each value As Object In values
                da.SelectCommand.Parameters.AddWithValue("?", value)
            Next

            da.Fill(ds, "tblCusId")

            If ds.Tables("tblCusId").Rows.Count > 0 Then
                row = ds.Tables("tblCusId").Rows(0)

                ' ToString turns DBNull columns into empty strings, so null fields show as blank
                ' boxes.
                txtCusNo.Text = row("CustomerNo").ToString
                txtName.Text = row("Name").ToString
                txtAge.Text = row("Age").ToString
                txtAddress.Text = row("Address").ToString
                txtCity.Text = row("City1").ToString
                txtNationality.Text = row("Nationality").ToString
                txtContact.Text = row("ContactNo").ToString
                txtICardNo.Text = row("IdNo").ToString
                cboICardType.Text = row("Identityy").ToString

                da.Dispose()
                ds.Dispose()
            Else
                txtCusNo.Text = ""
                txtName.Text = ""
                txtAge.Text = ""
                txtAddress.Text = ""
                txtCity.Text = ""
                txtNationality.Text = ""
                txtContact.Text = ""
                txtICardNo.Text = ""
                cboICardType.Text = ""
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Enters insert state: it disables the browse buttons, clears every field, pre-fills the next
    ''' number from AutoCode and sets flagInsert so Submit will INSERT. The number is only shown on
    ''' screen, not reserved; Submit checks it against the table again.
    ''' </summary>
    Private Sub CmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click

        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        cmdGrid.Enabled = False
        cmdSubmit.Enabled = True

        txtCusNo.Text = ""
        txtName.Text = ""
        txtAge.Text = ""
        txtAddress.Text = ""
        txtCity.Text = ""
        txtNationality.Text = ""
        txtContact.Text = ""
        txtICardNo.Text = ""
        cboICardType.Text = ""

        txtCusNo.Text = AutoCode()  'Done for auto incrementing of code

        flagInsert = True
        lblMsg.Text = ""
        txtName.Focus()

    End Sub

    Private Sub CmdSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSubmit.Click
        Submit()
    End Sub

    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub CmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        delete()
    End Sub

    ''' <summary>
    ''' Enters edit state for the record already shown. Unlike New, it keeps the fields and clears
    ''' flagInsert, so Submit issues an UPDATE keyed on the current txtCusNo.
    ''' </summary>
    Private Sub CmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        flagInsert = False

        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        cmdGrid.Enabled = False
        cmdSubmit.Enabled = True

        lblMsg.Text = ""
        txtName.Focus()
    End Sub

    ''' <summary>
    ''' Shows the grid panel and makes cmdClose the form's CancelButton, so Esc hides the grid.
    ''' cmdClose_Click hands Esc back to cmdExit. fillgrid reloads the rows each time the grid
    ''' opens.
    ''' </summary>
    Private Sub cmdGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGrid.Click

        gridView.Visible = True : cmdClose.Visible = True
        GroupBox2.Visible = True
        lblMsg.Text = "" : Me.CancelButton = cmdClose
        Call fillgrid() : gridView.Focus()
    End Sub

    Private Sub gridView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.Click
        Call GridClick()

    End Sub

    ''' <summary>
    ''' Arrow-key moves change the current cell, so the record follows keyboard navigation as well
    ''' as clicks.
    ''' </summary>
    Private Sub gridView_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.CurrentCellChanged
        Call GridClick()

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Hides the grid panel and restores cmdExit as the form's CancelButton.
        cboUpdate.Enabled = False : gridView.Visible = False : cmdClose.Visible = False
        GroupBox2.Visible = False : Me.CancelButton = cmdExit : cboUpdate.Enabled = True
    End Sub

    ''' <summary>
    ''' Leaves insert or edit state without saving: if Submit is enabled, the browse buttons return.
    ''' The fields and flagInsert stay as they are.
    ''' </summary>
    Private Sub cmdOut2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOut2.Click
        If cmdSubmit.Enabled = True Then
            cmdNew.Enabled = True : cmdUpdate.Enabled = True : cmdDelete.Enabled = True : cmdGrid.Enabled = True
            cmdSubmit.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Reloads the number list, highest first, each time the combo gets focus, then opens the list.
    ''' </summary>
    Private Sub cboUpdate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUpdate.GotFocus
        FillCombo(cboUpdate, conSoft, "select CustomerNo from tblCusId  order by CustomerNo desc", "CustomerNo", "")
        cboUpdate.DroppedDown = True
    End Sub

    Private Sub cboUpdate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboUpdate.SelectedIndexChanged
        ' Loads the chosen number only when the text is numeric. The DataRowView test skips the
        ' type name a data-bound combo can report while its list is being rebound.
        If cboUpdate.Text <> "" And cboUpdate.Text <> "System.Data.DataRowView" And IsNumeric(cboUpdate.Text) Then Call loadindividual("Select * from tblCusId where CustomerNo=?", New Object() {cboUpdate.Text})
    End Sub

    Private Sub txtCusNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCusNo.KeyDown
        If e.KeyCode = Keys.Enter Then txtName.Focus()
    End Sub

    ''' <summary>
    ''' Enter moves down the field chain and Up moves back. Name, address, nationality and city are
    ''' turned to proper case on Enter; for example "main road" becomes "Main Road".
    ''' </summary>
    Private Sub txtName_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtName.Text = StrConv(txtName.Text, VbStrConv.ProperCase, 3)
            txtAge.Focus()
        End If
    End Sub

    Private Sub txtAge_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAge.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtAddress.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtName.Focus()
        End If
    End Sub

    Private Sub txtAddress_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtAddress.Text = StrConv(txtAddress.Text, VbStrConv.ProperCase, 3)
            ' Enter goes from address to nationality and then to city, and the Up keys follow the
            ' same chain backwards.
            txtNationality.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtAge.Focus()
        End If
    End Sub

    Private Sub txtNationality_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNationality.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtNationality.Text = StrConv(txtNationality.Text, VbStrConv.ProperCase, 3)
            txtCity.Focus()

        ElseIf e.KeyCode = Keys.Up Then
            txtAddress.Focus()
        End If
    End Sub

    Private Sub txtCity_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCity.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCity.Text = StrConv(txtCity.Text, VbStrConv.ProperCase, 3)
            txtContact.Focus()

        ElseIf e.KeyCode = Keys.Up Then
            txtNationality.Focus()
        End If
    End Sub

    Private Sub txtContact_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtContact.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtICardNo.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtCity.Focus()
        End If
    End Sub

    Private Sub txtICardNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtICardNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' ID numbers are converted to upper case before moving on.
            txtICardNo.Text = StrConv(txtICardNo.Text, VbStrConv.Uppercase, 3)
            cboICardType.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtContact.Focus()
        End If
    End Sub

    Private Sub cboICardType_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboICardType.GotFocus
        cboICardType.DroppedDown = True
    End Sub

    Private Sub cboICardType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboICardType.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter on the last field submits by reusing the Submit button's handler.
            CmdSubmit_Click(Me, e)
        ElseIf e.KeyCode = Keys.Left Then
            txtICardNo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Shows the Id1 image for the current customer in PictureBox1. Nothing happens when the row is
    ''' missing or Id1 is NULL.
    ''' </summary>
    Private Sub cmdDisplay1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDisplay1.Click

        dbSqlCommand = New OleDbCommand()
        dbSqlCommand.CommandText = "SELECT Id1 " & _
                                   "FROM tblCusId " & _
                                   "WHERE CustomerNo = ?"
        dbSqlCommand.Connection = conSoft
        dbSqlCommand.Parameters.AddWithValue("@CustomerNo", txtCusNo.Text)
        Dim dbDataReader As OleDbDataReader = dbSqlCommand.ExecuteReader()

        If Not dbDataReader.Read() OrElse dbDataReader.IsDBNull(0) Then
            dbDataReader.Close()
            Exit Sub
        End If
        Dim MyByte() As Byte
        ' GetBytes with a Nothing buffer returns the field's length in bytes. The second call
        ' copies that many bytes, starting at offset 0, into MyByte.
        Dim MyBLOB As Long = dbDataReader.GetBytes(0, 0, Nothing, 0, 0)
        ReDim MyByte(CInt(MyBLOB))
        dbDataReader.GetBytes(0, 0, MyByte, 0, CInt(MyBLOB))
        dbDataReader.Close()

        Dim Mystream As New MemoryStream(MyByte)
        ' The MemoryStream is left open because a Bitmap needs its source stream for as long as
        ' the image is used.
        Dim Mybit As New Bitmap(Mystream)

        PictureBox1.BackgroundImageLayout = ImageLayout.Stretch
        PictureBox1.Image = Mybit

    End Sub


    ''' <summary>
    ''' Works like cmdDisplay1_Click but reads Id2 and shows it in PictureBox11.
    ''' </summary>
    Private Sub cmdDisplay2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDisplay2.Click

        dbSqlCommand = New OleDbCommand()
        dbSqlCommand.CommandText = "SELECT Id2 " & _
                                   "FROM tblCusId " & _
                                   "WHERE CustomerNo = ?"
        dbSqlCommand.Connection = conSoft
        dbSqlCommand.Parameters.AddWithValue("@CustomerNo", txtCusNo.Text)

        Dim dbDataReader As OleDbDataReader = dbSqlCommand.ExecuteReader()
        If Not dbDataReader.Read() OrElse dbDataReader.IsDBNull(0) Then
            dbDataReader.Close()
            Exit Sub
        End If

        Dim MyByte() As Byte
        Dim MyBLOB As Long = dbDataReader.GetBytes(0, 0, Nothing, 0, 0)
        ReDim MyByte(CInt(MyBLOB))
        dbDataReader.GetBytes(0, 0, MyByte, 0, CInt(MyBLOB))
        dbDataReader.Close()

        Dim Mystream As New MemoryStream(MyByte)
        Dim Mybit As New Bitmap(Mystream)

        PictureBox11.BackgroundImageLayout = ImageLayout.Stretch
        PictureBox11.Image = Mybit

    End Sub

    Private Sub cmdIdProff1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIdProff1.Click
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            strQuery = "Update tblCusId  set Id1= @Logo  where CustomerNo=@CustomerNo"

            dbSqlCommand = New OleDbCommand
            dbSqlCommand.CommandText = strQuery
            dbSqlCommand.Connection = conSoft

            dbSqlCommand.Parameters.Add(New OleDbParameter("@Logo", OleDbType.VarBinary, Integer.MaxValue, "Logo"))
            dbSqlCommand.Parameters.AddWithValue("@CustomerNo", txtCusNo.Text)
            Dim fileinfo As New FileInfo(OpenFileDialog1.FileName)
            Dim filestream As New FileStream(OpenFileDialog1.FileName, FileMode.Open)
            ' An upper bound of Length - 1 gives exactly Length bytes; for example, a 2048-byte
            ' file fills indexes 0 to 2047.
            Dim b(fileinfo.Length - 1) As Byte

            filestream.Read(b, 0, fileinfo.Length)
            filestream.Close()
            dbSqlCommand.Parameters("@Logo").Value = b
            If dbSqlCommand.ExecuteNonQuery() = 0 Then
                MsgBox("Submit the record before adding an image.")
            Else
                MsgBox("Update Successfully.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same upload as cmdIdProff1_Click, but into Id2.
    ''' </summary>
    Private Sub cmdIdProff2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIdProff2.Click
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            strQuery = "Update tblCusId  set Id2= @Logo  where CustomerNo=@CustomerNo"

            dbSqlCommand = New OleDbCommand
            dbSqlCommand.CommandText = strQuery
            dbSqlCommand.Connection = conSoft

            dbSqlCommand.Parameters.Add(New OleDbParameter("@Logo", OleDbType.VarBinary, Integer.MaxValue, "Logo"))
            dbSqlCommand.Parameters.AddWithValue("@CustomerNo", txtCusNo.Text)
            Dim fileinfo As New FileInfo(OpenFileDialog1.FileName)
            Dim filestream As New FileStream(OpenFileDialog1.FileName, FileMode.Open)
            Dim b(fileinfo.Length - 1) As Byte

            filestream.Read(b, 0, fileinfo.Length)
            filestream.Close()
            dbSqlCommand.Parameters("@Logo").Value = b
            If dbSqlCommand.ExecuteNonQuery() = 0 Then
                MsgBox("Submit the record before adding an image.")
            Else
                MsgBox("Update Successfully.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same upload as cmdIdProff1_Click, but into IdPhoto.
    ''' </summary>
    Private Sub cmdPhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPhoto.Click
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            strQuery = "Update tblCusId  set IdPhoto= @Logo  where CustomerNo=@CustomerNo"

            dbSqlCommand = New OleDbCommand
            dbSqlCommand.CommandText = strQuery
            dbSqlCommand.Connection = conSoft

            dbSqlCommand.Parameters.Add(New OleDbParameter("@Logo", OleDbType.VarBinary, Integer.MaxValue, "Logo"))
            dbSqlCommand.Parameters.AddWithValue("@CustomerNo", txtCusNo.Text)
            Dim fileinfo As New FileInfo(OpenFileDialog1.FileName)
            Dim filestream As New FileStream(OpenFileDialog1.FileName, FileMode.Open)
            Dim b(fileinfo.Length - 1) As Byte

            filestream.Read(b, 0, fileinfo.Length)
            filestream.Close()
            dbSqlCommand.Parameters("@Logo").Value = b
            If dbSqlCommand.ExecuteNonQuery() = 0 Then
                MsgBox("Submit the record before adding an image.")
            Else
                MsgBox("Update Successfully.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows IdPhoto in PictureBox1, the same box that cmdDisplay1_Click uses, so whichever button
    ''' was clicked last decides the image shown.
    ''' </summary>
    Private Sub cmdDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDisplay.Click

        dbSqlCommand = New OleDbCommand()
        dbSqlCommand.CommandText = "SELECT IdPhoto " & _
                                   "FROM tblCusId " & _
                                   "WHERE CustomerNo = ?"
        dbSqlCommand.Connection = conSoft
        dbSqlCommand.Parameters.AddWithValue("@CustomerNo", txtCusNo.Text)

        Dim dbDataReader As OleDbDataReader = dbSqlCommand.ExecuteReader()
        If Not dbDataReader.Read() OrElse dbDataReader.IsDBNull(0) Then
            dbDataReader.Close()
            Exit Sub
        End If

        Dim MyByte() As Byte
        Dim MyBLOB As Long = dbDataReader.GetBytes(0, 0, Nothing, 0, 0)
        ReDim MyByte(CInt(MyBLOB))
        dbDataReader.GetBytes(0, 0, MyByte, 0, CInt(MyBLOB))
        dbDataReader.Close()

        Dim Mystream As New MemoryStream(MyByte)
        Dim Mybit As New Bitmap(Mystream)

        PictureBox1.BackgroundImageLayout = ImageLayout.Stretch
        PictureBox1.Image = Mybit

    End Sub

End Class
End Namespace
