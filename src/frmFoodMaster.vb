Imports System.Data.OleDb
Imports System.Data.Odbc
Namespace PATH
Public Class frmFoodMaster

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the grid row index most recently chosen in GridClick.
    ''' </summary>
    Dim rowcounter As Integer
    ''' <summary>
    ''' Working value for AutoCode, which returns it as the proposed next code.
    ''' </summary>
    Dim var As String
    Dim FlagCombo As Boolean = False
    Dim dbSqlCommand As OleDbCommand
    ''' <summary>
    ''' Chooses which statement Submit builds: True after CmdNew_Click gives an insert, False after
    ''' CmdUpdate_Click or a grid pick gives an update keyed by FCode.
    ''' </summary>
    Dim flagInsert As Boolean = False
    Dim FullPaid As String
    Dim DuplicateValue As Decimal
    Dim Id, GroupId As String
    ''' <summary>
    ''' Set by each rate or VAT KeyDown handler and read by the matching KeyPress handler that
    ''' follows it for the same key, so one flag serves all three text boxes.
    ''' </summary>
    Dim nonNumberEntered As Boolean = False
    ''' <summary>
    ''' Stays False until cboUpdate has been filled once, so selection changes raised before that do
    ''' not load a record.
    ''' </summary>
    Dim flagfill As Boolean = False

    ''' <summary>
    ''' On opening, the form shows the record with the highest code and leaves Submit disabled until
    ''' New or Update puts the form into an editing mode.
    ''' </summary>
    Private Sub frmFoodMaster_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MaxCode()
        ' MaxCode leaves the code blank when the table has no rows, and then nothing is loaded.
        If txtCode.Text <> "" Then
            loadindividual("select * from tblFoodMaster where FCode=" & txtCode.Text & "")
        End If
        cmdSubmit.Enabled = False
        flagInsert = False
        gridView.Visible = False
        cmdClose.Visible = False
        cmdPrint.Visible = False
        GroupBox2.Visible = False
        lblMsg.Text = ""
        FlagCombo = False

    End Sub
    ''' <summary>
    ''' Marks the row whose Id matches the Id field instead of removing it, setting DeleteMode to
    ''' 'Y' and DateTime1 to the current time, after the user confirms.
    ''' </summary>
    Private Sub DeleteMode()
        Dim stran, S As String
        Try
            Dim upresult As DialogResult = MessageBox.Show("Do you want to delete the record ?", "Soft", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If upresult = DialogResult.No Then
                Exit Sub
            End If
            stran = Now
            strQuery = "Update tblFoodMaster set DeleteMode='Y',DateTime1='" & stran & "' where Id='" & Id & "'  "

            dbSqlCommand = New OleDbCommand()
            dbSqlCommand.Connection = conSoft
            dbSqlCommand.CommandText = strQuery
            dbSqlCommand.CommandType = CommandType.Text
            dbSqlCommand.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Proposes the next food code as the current maximum FCode plus one, for example 17 becomes
    ''' 18, or "1" when the table is empty.
    ''' </summary>
    Private Function AutoCode() As String
        strQuery = "Select max(FCode) from tblFoodMaster "
        Dim da As OleDbDataAdapter
        Dim cmd As OleDbCommand
        Dim ds As New DataSet
        cmd = New OleDbCommand(strQuery, conSoft)
        da = New OleDbDataAdapter(cmd)
        da.Fill(ds)
        ' MAX over an empty table yields DBNull, which IsDBNull maps to an empty string so that
        ' case takes the "1" branch.
        Dim autocd As String = IIf(IsDBNull(cmd.ExecuteScalar), "", cmd.ExecuteScalar)
        If autocd = "" Then
            var = "1"
        Else
            var = autocd
            ' String plus Integer is evaluated numerically here, so "17" + 1 gives 18, which is
            ' stored back as "18".
            var = var + 1
        End If
        da.Dispose()
        ds.Dispose()
        cmd.Dispose()
        Return var
    End Function
    ''' <summary>
    ''' Puts the highest existing FCode into txtCode, or an empty string when there are no rows, so
    ''' callers can load the last record by that code.
    ''' </summary>
    Private Function MaxCode() As String
        strQuery = "Select max(FCode) from tblFoodMaster "
        Dim da As OleDbDataAdapter
        Dim cmd As OleDbCommand
        Dim ds As New DataSet
        cmd = New OleDbCommand(strQuery, conSoft)
        da = New OleDbDataAdapter(cmd)
        da.Fill(ds)
        txtCode.Text = IIf(IsDBNull(cmd.ExecuteScalar), "", cmd.ExecuteScalar)
        Return txtCode.Text
    End Function
    ''' <summary>
    ''' Saves the form as a new row or as changes to the row with the current code, depending on
    ''' flagInsert, then returns the buttons to browse mode.
    ''' </summary>
    Private Sub Submit()
        Try
            ' Only an empty box or the exact text "0.00" counts as a missing rate; any other text
            ' goes to CDec, and a non-numeric value throws into the Catch below.
            If txtRateFull.Text = "" Or txtRateFull.Text = "0.00" Then
                MsgBox("Please enter Rate.")
                txtRateFull.Focus()
                Exit Sub
            Else
                ' Reformatting to two decimals means the full rate is purely numeric text when it
                ' is placed in the SQL.
                txtRateFull.Text = Format(CDec(txtRateFull.Text), "0.00")
            End If

            If txtRateHalf.Text = "" Then
                txtRateHalf.Text = "0.00"
            End If
            If Not (txtVat.Text = "") Then
                txtVat.Text = Format(CDec(txtVat.Text), "0.00")
            Else
                txtVat.Text = "0.00"
            End If

            ' Single quotes are doubled so that names, categories and half rates containing an
            ' apostrophe still form valid SQL string literals.
            Dim safeName As String = Replace(txtName.Text, "'", "''")
            Dim safeCategory As String = Replace(cboCatgory.Text, "'", "''")
            Dim safeRateHalf As String = Replace(txtRateHalf.Text, "'", "''")
            If flagInsert = True Then
                ' The duplicate-name check runs only for inserts; an update may give the row any
                ' name.
                If isidexist("select count(FName) from tblFoodMaster where FName = '" & safeName & "' ") = True Then
                    MsgBox("Name is already exists.")
                    txtName.Focus()
                    Exit Sub
                End If

                strQuery = "insert into tblFoodMaster(FCode,Category,FName,RateFull,RateHalf,Vat) values(" & txtCode.Text & ",'" & safeCategory & "','" & safeName & "','" & txtRateFull.Text & "','" & safeRateHalf & "','" & txtVat.Text & "')"

            ElseIf flagInsert = False Then
                strQuery = "update tblFoodMaster set Category='" & safeCategory & "',FName='" & safeName & "' ,RateFull='" & txtRateFull.Text & "',RateHalf='" & safeRateHalf & "',Vat='" & txtVat.Text & "' where FCode=" & txtCode.Text & "  "

            End If
            ' The same call runs both the insert and the update; its return value is not used
            ' here.
            getSQLResult(strQuery, False)
            cmdNew.Enabled = True
            cmdUpdate.Enabled = True
            cmdDelete.Enabled = True
            cmdExit.Enabled = True
            cmdGrid.Enabled = True
            cmdSubmit.Enabled = False
            gridView.Visible = False
            cmdClose.Visible = False
            ' The flag is read again so the message and focus match the operation just performed.
            If flagInsert = True Then
                lblMsg.Text = "Save Successfully."
                cmdNew.Focus()
            Else
                lblMsg.Text = "Update Successfully."
                cmdUpdate.Focus()
            End If
        Catch E As Exception
            MsgBox(E.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the record under the grid's current row; it runs on both a click and a current-cell
    ''' change.
    ''' </summary>
    Private Sub GridClick()
        If gridView.VisibleRowCount > 0 Then
            Dim a As Integer = gridView.CurrentRowIndex
            rowcounter = a
            ' Column 1 is FCode because fillgrid selects Category, FCode, FName and so on in that
            ' order; row 3 with code 12 loads FCode=12.
            strQuery = "select * from tblFoodMaster where Fcode =" & gridView(a, 1) & " "
            loadindividual(strQuery)
            ' A record picked from the grid is edited by update, not inserted.
            flagInsert = False
        End If
    End Sub
    ''' <summary>
    ''' Lists every food ordered by code in the read-only grid.
    ''' </summary>
    Private Sub fillgrid()


        Try

            strQuery = "select Category,FCode,FName,RateFull,RateHalf,Vat from tblFoodMaster  Order by FCode"
            mytable = getSQLResult(strQuery, False)
            gridView.DataSource = mytable
            If mytable.Rows.Count > 0 Then
                ' One width per selected column, in the same order as the query columns: Category,
                ' FCode, FName, RateFull, RateHalf, Vat.
                Dim colsforgrid() As Integer = {100, 100, 200, 100, 100, 50}
                SetGridColWidth(mytable, gridView, colsforgrid, "Ralridex")
                gridView.ReadOnly = True
            End If
        Catch x As Exception
            MsgBox(x.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the row with the displayed code after confirmation, then shows the record that now
    ''' has the highest code.
    ''' </summary>
    Private Sub delete()
        Try
            Dim upresult As DialogResult = MessageBox.Show("Do you want to delete the record ?", "Soft", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If upresult = DialogResult.No Then
                Exit Sub
            End If
            getSQLResult("Delete * from tblFoodMaster where FCode=" & txtCode.Text & "  ", False)
            MaxCode()
            ' When the table has become empty, MaxCode blanks the code and no record is loaded, so
            ' the other fields keep their previous text.
            If txtCode.Text <> "" Then
                loadindividual("select * from tblFoodMaster where FCode=" & txtCode.Text & "")
            End If
            lblMsg.Text = "Delete successfully."
            cmdDelete.Focus()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Brings the two rates and VAT to two-decimal text, turning blanks into "0.00", for example
    ''' "12.5" becomes "12.50".
    ''' </summary>
    Private Sub txtFormat()
        If txtRateFull.Text = "" Then
            txtRateFull.Text = "0.00"
        Else
            txtRateFull.Text = Format(CDec(txtRateFull.Text), "0.00")
        End If

        If txtRateHalf.Text = "" Then
            txtRateHalf.Text = "0.00"
        Else
            txtRateHalf.Text = Format(CDec(txtRateHalf.Text), "0.00")
        End If

        If txtVat.Text = "" Then
            txtVat.Text = "0.00"
        Else
            txtVat.Text = Format(CDec(txtVat.Text), "0.00")
        End If

    End Sub
    ''' <summary>
    ''' Wraps a query string in a command on the shared connection so both overloads share one
    ''' loading path.
    ''' </summary>
    Private Sub loadindividual(ByVal strsql As String)
        loadindividual(New OleDbCommand(strsql, conSoft))
    End Sub
    ''' <summary>
    ''' Fills the edit fields from the first row the command returns and clears every field when no
    ''' row comes back.
    ''' </summary>
    Private Sub loadindividual(ByVal cmd As OleDbCommand)
        Try
            Dim ds As New DataSet
            Dim da As OleDbDataAdapter
            Dim dr As DataRow
            ds.Clear()
            da = New OleDbDataAdapter(cmd)
            da.Fill(ds, "tblFoodMaster")
            If ds.Tables("tblFoodMaster").Rows.Count > 0 Then

                dr = ds.Tables("tblFoodMaster").Rows(0)
                txtCode.Text = dr("FCode").ToString
                cboCatgory.Text = dr("Category").ToString
                txtName.Text = dr("FName").ToString
                txtRateFull.Text = dr("RateFull").ToString
                txtRateHalf.Text = dr("RateHalf").ToString
                txtVat.Text = dr("Vat").ToString
                ' Values read from the database are normalised the same way as typed ones; a
                ' non-numeric stored value throws into the Catch below.
                txtFormat()
                da.Dispose()
                ds.Dispose()
            Else
                txtCode.Text = ""
                cboCatgory.Text = ""
                txtName.Text = ""
                txtRateFull.Text = ""
                txtRateHalf.Text = ""
                txtVat.Text = ""
            End If
        Catch Ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Enters insert mode: only Submit stays available, the next code is proposed, and the other
    ''' fields are cleared for typing.
    ''' </summary>
    Private Sub CmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        cmdGrid.Enabled = False
        cmdSubmit.Enabled = True
        txtCode.Text = AutoCode()
        flagInsert = True
        txtName.Text = ""
        txtRateFull.Text = ""
        txtRateHalf.Text = ""
        txtVat.Text = ""
        lblMsg.Text = ""
        cboCatgory.Focus()
    End Sub

    Private Sub CmdSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSubmit.Click
        Submit()
    End Sub

    ''' <summary>
    ''' The form is closed and then disposed explicitly.
    ''' </summary>
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub CmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        delete()
    End Sub

    ''' <summary>
    ''' Enters update mode for whatever record is showing; Submit will then update the row with the
    ''' current txtCode.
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
    ''' Opens the grid panel and makes Escape trigger cmdClose while the grid is showing.
    ''' </summary>
    Private Sub cmdGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGrid.Click
        gridView.Visible = True
        cmdClose.Visible = True
        cmdPrint.Visible = True
        GroupBox2.Visible = True
        lblMsg.Text = ""
        CancelButton = cmdClose
        fillgrid()
        gridView.Focus()
    End Sub

    Private Sub gridView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.Click
        GridClick()
    End Sub

    Private Sub gridView_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.CurrentCellChanged
        GridClick()
    End Sub

    ''' <summary>
    ''' Hides the grid panel and hands Escape back to cmdExit.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        cboUpdate.Enabled = False
        gridView.Visible = False
        cmdPrint.Visible = False
        cmdClose.Visible = False
        GroupBox2.Visible = False
        CancelButton = cmdExit
        cboUpdate.Enabled = True
    End Sub

    Private Sub txtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter converts the name to proper case before moving on, for example "veg roll"
            ' becomes "Veg Roll".
            txtName.Text = StrConv(txtName.Text, VbStrConv.ProperCase, 3)
            txtRateFull.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            cboCatgory.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Cancels an open insert or update by restoring the browse buttons; it does nothing when
    ''' Submit is already disabled.
    ''' </summary>
    Private Sub cmdOut2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOut2.Click
        If cmdSubmit.Enabled = True Then
            cmdNew.Enabled = True
            cmdUpdate.Enabled = True
            cmdDelete.Enabled = True
            cmdGrid.Enabled = True
            cmdSubmit.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The code list is reloaded, newest first, on every focus, so codes added since the last visit
    ''' appear.
    ''' </summary>
    Private Sub cboUpdate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUpdate.GotFocus
        FillCombo(cboUpdate, conSoft, "select FCode from tblFoodMaster order by FCode desc", "FCode", "")
        cboUpdate.DroppedDown = True
        flagfill = True
    End Sub

    ''' <summary>
    ''' Loads the chosen code through a parameterised command, with the selected text bound to the
    ''' single ? placeholder.
    ''' </summary>
    Private Sub cboUpdate_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUpdate.SelectedIndexChanged
        If flagfill = True Then
            Dim cmd As New OleDbCommand("Select * from tblFoodMaster where FCode=? ", conSoft)
            cmd.Parameters.AddWithValue("?", cboUpdate.Text)
            loadindividual(cmd)
        End If
    End Sub

    ''' <summary>
    ''' The key filter works in two steps: KeyDown flags any key that is not a top-row digit, keypad
    ''' digit, Backspace or a period key, and the following KeyPress drops that character.
    ''' </summary>
    Private Sub txtRate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRateFull.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                ' Enter and Up are flagged as well, but they are also handled below, and their
                ' KeyPress characters are never needed in the box.
                If e.KeyCode <> Keys.Back AndAlso e.KeyCode <> Keys.Decimal AndAlso e.KeyCode <> Keys.OemPeriod Then
                    nonNumberEntered = True
                End If
            End If
        End If
        ' Enter and Up both normalise the value to two decimals before leaving the field, moving
        ' forward and back respectively.
        If e.KeyCode = Keys.Enter Then
            If txtRateFull.Text <> "" Then
                txtRateFull.Text = Format(CDec(txtRateFull.Text), "0.00")
            Else
                txtRateFull.Text = "0.00"
            End If
            txtRateHalf.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If txtRateFull.Text <> "" Then
                txtRateFull.Text = Format(CDec(txtRateFull.Text), "0.00")
            Else
                txtRateFull.Text = "0.00"
            End If
            txtName.Focus()
        End If
    End Sub
    Private Sub txtRate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRateFull.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Applies the same key filter and Enter/Up navigation as the full-rate box, between the
    ''' full-rate and VAT fields.
    ''' </summary>
    Private Sub txtRateHalf_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRateHalf.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back AndAlso e.KeyCode <> Keys.Decimal AndAlso e.KeyCode <> Keys.OemPeriod Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            If txtRateHalf.Text <> "" Then
                txtRateHalf.Text = Format(CDec(txtRateHalf.Text), "0.00")
            Else
                txtRateHalf.Text = "0.00"
            End If
            txtVat.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If txtRateHalf.Text <> "" Then
                txtRateHalf.Text = Format(CDec(txtRateHalf.Text), "0.00")
            Else
                txtRateHalf.Text = "0.00"
            End If
            txtRateFull.Focus()
        End If
    End Sub
    Private Sub txtRateHalf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRateHalf.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' VAT is the last field: Enter formats it and, while editing, calls Submit directly, so one
    ''' key press finishes the entry.
    ''' </summary>
    Private Sub txtVat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVat.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back AndAlso e.KeyCode <> Keys.Decimal AndAlso e.KeyCode <> Keys.OemPeriod Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            If txtVat.Text <> "" Then
                txtVat.Text = Format(CDec(txtVat.Text), "0.00")
            Else
                txtVat.Text = "0.00"
            End If
            ' Submit is enabled only in insert or update mode, so pressing Enter while browsing
            ' saves nothing.
            If cmdSubmit.Enabled = True Then
                CmdSubmit_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If txtVat.Text <> "" Then
                txtVat.Text = Format(CDec(txtVat.Text), "0.00")
            Else
                txtVat.Text = "0.00"
            End If
            txtRateHalf.Focus()
        End If
    End Sub
    Private Sub txtVat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVat.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Opening the category list on focus lets the user choose with the arrow keys and then press
    ''' Enter.
    ''' </summary>
    Private Sub cboCatgory_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCatgory.GotFocus
        cboCatgory.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter moves from the category to the name field, starting the keyboard path through the
    ''' form.
    ''' </summary>
    Private Sub cboCatgory_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCatgory.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtName.Focus()
        End If
    End Sub
End Class
End Namespace
