' Maintains the room master table through one form: browsing, adding, editing and deleting rooms,
' each with group, category, floor, room number, bed count and four charge amounts. On load it
' shows the room with the highest Id, and records can then be picked from a grid or from a
' drop-down of Ids, both of which end in loadindividual. New and Update switch the form into edit
' mode; Save validates, formats the charges and hands off to Submit, which chooses between INSERT
' and UPDATE using flagInsert. The four charge text boxes share one flag, set in KeyDown and read
' in KeyPress, to filter out non-numeric keys.
Imports System.Data.OleDb

Namespace PATH
''' <summary>
''' Button state is the mode: in browse mode New, Update, Delete and Grid are enabled and Save is
''' not; New and Update reverse that until Submit succeeds or cmdOut2 cancels.
''' </summary>
Public Class frmRoomMaster
  
    Dim rowcounter As Integer
    Dim var As String
    Dim FlagCombo As Boolean = False
    Dim dbSqlCommand As OleDb.OleDbCommand
    ''' <summary>
    ''' True only between New and a successful save; Submit reads it to build an INSERT instead of
    ''' an UPDATE, and Update resets it to False.
    ''' </summary>
    Dim flagInsert As Boolean = False
    Dim FullPaid As String
    Dim DuplicateValue As Decimal
    Dim Id As String
    Dim GroupId As String
    ''' <summary>
    ''' Shared by all four charge boxes; each KeyDown handler writes it and the same box's KeyPress
    ''' reads it, which relies on KeyDown firing before KeyPress for the same key.
    ''' </summary>
    Dim nonNumberEntered As Boolean = False
    ''' <summary>
    ''' Stays False until the Id drop-down has been filled once, so any selection change before that
    ''' loads nothing.
    ''' </summary>
    Dim flagfill As Boolean = False

    Private Sub frmFoodMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' MaxCode puts the highest existing Id in txtId; if that maximum comes back empty, the
        ' load below is skipped and the fields stay blank.
        MaxCode()
        If txtId.Text <> "" Then
            loadindividual("select * from tblRoomMaster where Id=" & txtId.Text & "")
        End If
        cmdSave.Enabled = False
        flagInsert = False
        gridView.Visible = False
        cmdClose.Visible = False
        lblMsg.Text = ""
        FlagCombo = False
    End Sub

    Private Function SqlText(ByVal value As String) As String
        ' Doubles each single quote so text can sit inside a quoted SQL literal, for example
        ' O'Hara becomes O''Hara.
        Return Replace(value, "'", "''")
    End Function

    Private Sub OnlyRead(ByVal status As Boolean)
        txtRoomNo.ReadOnly = status
        txtNoofBed.ReadOnly = status
        txtRoomCharges.ReadOnly = status
        txtGST.ReadOnly = status
        txtExtraPersonCharges.ReadOnly = status
        txtExtraBedCharges.ReadOnly = status
    End Sub
    Private Sub EnabledTruePanel1(ByVal status As Boolean)
        cboGroupp.Enabled = status
        cboCategory.Enabled = status
        cboFloor.Enabled = status
    End Sub

    Private Sub AutoCode()
        mytable = getSQLResult("Select max(Id) from tblRoomMaster ", False)
        ' Val turns the maximum into a number before adding one, so a maximum of 41 gives 42, and
        ' an empty maximum gives Val("") = 0, so the first Id is 1.
        txtId.Text = Val(mytable.Rows(0)(0).ToString) + 1
    End Sub
    Private Sub MaxCode()
        mytable = getSQLResult("Select max(Id) from tblRoomMaster ", False)
        ' No increment here, unlike AutoCode: this is the Id of the newest existing row, used to
        ' show it rather than to create one.
        txtId.Text = (mytable.Rows(0)(0).ToString)
    End Sub
    Private Sub Submit()
        Try
            ' The room number is upper-cased before both the duplicate check and the write, so the
            ' check and the stored value use the same text.
            txtRoomNo.Text = UCase(txtRoomNo.Text)
            If flagInsert = True Then

                ' Runs only on insert; on update the room number can be changed without this
                ' duplicate check.
                If isidexist("select count(RoomNo) from tblRoomMaster where RoomNo = '" & SqlText(txtRoomNo.Text) & "' ") = True Then
                    MsgBox("Room No is already exists.")
                    txtRoomNo.Focus()
                    Exit Sub
                End If

                ' The Id is taken again just before inserting, after the duplicate check, so the
                ' inserted Id follows the current maximum rather than the one shown when New was
                ' pressed.
                AutoCode()

                ' Every value, the numeric charges included, is written as a quoted string passed
                ' through SqlText; only Id is unquoted.
                strQuery = "insert into tblRoomMaster(Id,Groupp,Category,Floor,RoomNo,NoofBed,RoomCharges,GST,ExtraPersonCharges,ExtraBedCharges) values(" & txtId.Text & ",'" & SqlText(cboGroupp.Text) & "','" & SqlText(cboCategory.Text) & "','" & SqlText(cboFloor.Text) & "','" & SqlText(txtRoomNo.Text) & "','" & SqlText(txtNoofBed.Text) & "','" & SqlText(txtRoomCharges.Text) & "','" & SqlText(txtGST.Text) & "','" & SqlText(txtExtraPersonCharges.Text) & "','" & SqlText(txtExtraBedCharges.Text) & "')"
            Else
                ' Updates the row whose Id is in txtId, which is whatever loadindividual last put
                ' there.
                strQuery = "update tblRoomMaster set Groupp='" & SqlText(cboGroupp.Text) & "',Category='" & SqlText(cboCategory.Text) & "',Floor='" & SqlText(cboFloor.Text) & "',RoomNo='" & SqlText(txtRoomNo.Text) & "',NoofBed='" & SqlText(txtNoofBed.Text) & "',RoomCharges='" & SqlText(txtRoomCharges.Text) & "',GST='" & SqlText(txtGST.Text) & "',ExtraPersonCharges='" & SqlText(txtExtraPersonCharges.Text) & "',ExtraBedCharges='" & SqlText(txtExtraBedCharges.Text) & "' where Id=" & txtId.Text & "  "
            End If
            Call getSQLResult(strQuery, False)

            ' These state changes run only after the write returns; if it throws, the Catch shows
            ' the message and the form stays in edit mode so the user can retry.
            cmdNew.Enabled = True
            cmdUpdate.Enabled = True
            cmdDelete.Enabled = True
            cmdExit.Enabled = True
            cmdGrid.Enabled = True
            cmdSave.Enabled = False
            gridView.Visible = False
            cmdClose.Visible = False

            If flagInsert = True Then
                lblMsg.Text = "Save Successfully."
                cmdNew.Focus()
            Else
                lblMsg.Text = "Update Successfully."
                cmdNew.Focus()
            End If
            OnlyRead(True)
            EnabledTruePanel1(False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub GridClick()

        ' Guards against an empty grid, where there is no current row to read.
        If (gridView.VisibleRowCount > 0) Then
            Dim currentRow As Integer = gridView.CurrentRowIndex
            rowcounter = currentRow
            ' Column 0 holds Id because fillgrid selects Id first.
            strQuery = "select * from tblRoomMaster where Id =" & gridView.Item(currentRow, 0) & " "
            Call loadindividual(strQuery)
            ' Picking a row always leaves the form ready to update rather than insert.
            flagInsert = False

        End If
    End Sub


    Private Sub fillgrid()
        Try
            Dim Col_widths() As Integer
            strQuery = "select Id,Groupp,Category,Floor,RoomNo,NoofBed,RoomCharges,GST,ExtraPersonCharges,ExtraBedCharges from tblRoomMaster  Order by Id"
            mytable = getSQLResult(strQuery, False)
            gridView.DataSource = mytable
            ' Ten widths, one for each selected column in the same order, Id first.
            Col_widths = New Integer() {60, 100, 200, 100, 100, 100, 100, 100, 150, 150}
            SetGridColWidth(mytable, gridView, Col_widths, "Ralridex")
            gridView.ReadOnly = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub delete()
        Dim result As System.Windows.Forms.DialogResult

        Try
            result = MessageBox.Show("Do you want to delete the record ?", "Soft", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ' Answering No leaves the table and the form untouched.
            If result = DialogResult.No Then Exit Sub
            Call getSQLResult("Delete * from tblRoomMaster where Id=" & txtId.Text & "  ", False)
            ' After deleting, the form moves to the row that now has the highest Id, loaded the
            ' same way as on startup.
            MaxCode()
            If txtId.Text <> "" Then
                loadindividual("select * from tblRoomMaster where Id=" & txtId.Text & "")
            End If
            lblMsg.Text = "Delete successfully."
            cmdDelete.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Normalises the four charge boxes: blank becomes 0.00 and anything else is converted with
    ''' CDec and shown to two places, so 12.5 becomes 12.50; text CDec cannot convert raises an
    ''' exception.
    ''' </summary>
    Private Sub txtFormat()
        If txtRoomCharges.Text = "" Then
            txtRoomCharges.Text = "0.00"
        Else
            Me.txtRoomCharges.Text = Format(CDec(Me.txtRoomCharges.Text), "0.00")
        End If
        If txtGST.Text = "" Then
            txtGST.Text = "0.00"
        Else
            Me.txtGST.Text = Format(CDec(Me.txtGST.Text), "0.00")
        End If
        If txtExtraPersonCharges.Text = "" Then
            txtExtraPersonCharges.Text = "0.00"
        Else
            Me.txtExtraPersonCharges.Text = Format(CDec(Me.txtExtraPersonCharges.Text), "0.00")
        End If
        If txtExtraBedCharges.Text = "" Then
            txtExtraBedCharges.Text = "0.00"
        Else
            Me.txtExtraBedCharges.Text = Format(CDec(Me.txtExtraBedCharges.Text), "0.00")
        End If
    End Sub
    ''' <summary>
    ''' Copies the first row returned by strsql into the fields, then formats the charges; an empty
    ''' result clears every field instead, and any error is shown in a message box.
    ''' </summary>
    Private Sub loadindividual(ByVal strsql As String)
        Try
            Dim ADSfood As OleDbDataAdapter
            Dim DSfood As New DataSet
            Dim DRfood As DataRow

            DSfood.Clear()

            ADSfood = New OleDbDataAdapter(strsql, conSoft)
            ADSfood.Fill(DSfood, "tblRoomMaster")

            If DSfood.Tables("tblRoomMaster").Rows.Count > 0 Then
                DRfood = DSfood.Tables("tblRoomMaster").Rows(0)
                txtId.Text = DRfood("Id").ToString
                cboGroupp.Text = DRfood("Groupp").ToString
                cboCategory.Text = DRfood("Category").ToString
                cboFloor.Text = DRfood("Floor").ToString
                txtRoomNo.Text = DRfood("RoomNo").ToString
                txtNoofBed.Text = DRfood("NoofBed").ToString
                txtRoomCharges.Text = DRfood("RoomCharges").ToString
                txtGST.Text = DRfood("GST").ToString
                txtExtraPersonCharges.Text = DRfood("ExtraPersonCharges").ToString
                txtExtraBedCharges.Text = DRfood("ExtraBedCharges").ToString


                ' Formatting comes after the copy so the stored values are shown as 0.00-style
                ' amounts; a stored value that cannot be converted lands in the Catch.
                txtFormat()

                ADSfood.Dispose()
                DSfood.Dispose()
            Else
                ClearText()
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Blanks the Id as well, so a following AutoCode or load decides the Id.
    ''' </summary>
    Private Sub ClearText()
        txtId.Text = ""
        cboGroupp.Text = ""
        cboCategory.Text = ""
        cboFloor.Text = ""
        txtRoomNo.Text = ""
        txtNoofBed.Text = ""
        txtRoomCharges.Text = ""
        txtGST.Text = ""
        txtExtraPersonCharges.Text = ""
        txtExtraBedCharges.Text = ""
    End Sub

    ''' <summary>
    ''' Enters insert mode: fields become editable, are cleared, and AutoCode shows the proposed
    ''' next Id.
    ''' </summary>
    Private Sub CmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        cmdGrid.Enabled = False

        cmdSave.Enabled = True
        flagInsert = True
        OnlyRead(False)
        EnabledTruePanel1(True)
        ClearText()
        AutoCode()
        lblMsg.Text = ""
        cboGroupp.Focus()
    End Sub

    Private Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Formatting first means a blank room charge becomes 0.00 before the zero check below.
        Call txtFormat()

        If cboCategory.Text = "" Then
            MsgBox("Please select category.")
            cboCategory.Focus()
            Exit Sub
        ElseIf txtRoomNo.Text = "" Then
            MsgBox("Please enter Room No.")
            txtRoomNo.Focus()
            Exit Sub
        ElseIf Val(txtRoomCharges.Text) = "0" Then
            MsgBox("Please enter Room Charges.")
            txtRoomCharges.Focus()
            Exit Sub
        End If
        ' The category has to match a Name in tblGeneralMaster; this query does not filter on
        ' Groupp, so a name from any group passes.
        If isidexist("select count(Name) from tblGeneralMaster where  Name = '" & SqlText(cboCategory.Text) & "'  ") = False Then
            MsgBox("Invalid Room Category")
            cboCategory.Focus()
            Exit Sub
        ElseIf isidexist("select count(Name) from tblGeneralMaster where  Name = '" & SqlText(cboFloor.Text) & "'  ") = False And cboFloor.Text <> "" Then
            MsgBox("Invalid Floor")
            cboFloor.Focus()
            Exit Sub
        ElseIf cboGroupp.Text = "" Then
            cboGroupp.Text = "Room"
        End If

        Call Submit()
    End Sub

    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub CmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click

        Call delete()

    End Sub

    Private Sub CmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        ' Clearing the flag makes Submit update the row whose Id is in txtId.
        flagInsert = False
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        cmdGrid.Enabled = False
        cmdSave.Enabled = True
        lblMsg.Text = ""
        OnlyRead(False)
        EnabledTruePanel1(True)
    End Sub


    Private Sub cmdGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGrid.Click
        gridView.Visible = True
        cmdClose.Visible = True
        lblMsg.Text = ""
        ' Makes Esc act as cmdClose while the grid is open; cmdClose puts cmdExit back.
        Me.CancelButton = Me.cmdClose

        Call fillgrid()
        gridView.Focus()
    End Sub


    Private Sub gridView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.Click
        GridClick()
    End Sub


    ''' <summary>
    ''' Moving the current cell with the keyboard loads the record just as a click does.
    ''' </summary>
    Private Sub gridView_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.CurrentCellChanged

        GridClick()
    End Sub
    ''' <summary>
    ''' Hides the grid and gives Esc back to cmdExit.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        cboUpdate.Enabled = False
        gridView.Visible = False
        cmdClose.Visible = False
        Me.CancelButton = cmdExit
        cboUpdate.Enabled = True
    End Sub

    ''' <summary>
    ''' Enter and arrow keys move focus through the fields in entry order: Group, Category, Floor,
    ''' Room No, No of Bed, Room Charges, GST, Extra Person, Extra Bed.
    ''' </summary>
    Private Sub txtRoomNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRoomNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtNoofBed.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            cboCategory.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Leaves edit mode without saving: the browse buttons come back and the fields lock, but their
    ''' text is not reloaded.
    ''' </summary>
    Private Sub cmdOut2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOut2.Click
        cmdNew.Enabled = True
        cmdUpdate.Enabled = True
        cmdDelete.Enabled = True
        cmdGrid.Enabled = True
        cmdSave.Enabled = False
        OnlyRead(True)
        EnabledTruePanel1(False)
    End Sub

    Private Sub cboUpdate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUpdate.GotFocus
        ' Refilled with Ids, newest first, each time the box gets focus, so rows added since the
        ' last fill appear.
        FillCombo(cboUpdate, conSoft, "select Id from tblRoomMaster order by Id desc", "Id", "")
        cboUpdate.DroppedDown = True
        flagfill = True

    End Sub

    Private Sub cboUpdate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboUpdate.SelectedIndexChanged
        ' Choosing an Id first drops any edit in progress, so the record about to be loaded is
        ' shown in browse mode.
        cmdOut2_Click(Me, e)
        If flagfill = True Then
            Dim selectedId As Long
            ' Text that is not a whole number is ignored; for example "17" parses to 17 and loads
            ' that row.
            If Long.TryParse(cboUpdate.Text, System.Globalization.NumberStyles.Integer, System.Globalization.CultureInfo.InvariantCulture, selectedId) Then
                loadindividual("Select * from tblRoomMaster where Id=" & selectedId.ToString(System.Globalization.CultureInfo.InvariantCulture) & " ")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter and Up also land in the flag branch, so their characters are dropped by KeyPress as
    ''' well; both reformat the box before moving focus.
    ''' </summary>
    Private Sub txtRate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRoomCharges.KeyDown
        ' Cleared on every key. Digits, keypad digits, Backspace, the keypad decimal and the period
        ' pass.
        ' Any other key sets the flag, and the matching KeyPress handler then drops the character.
        nonNumberEntered = False
        If Not ((e.KeyCode >= Keys.D0 AndAlso e.KeyCode <= Keys.D9) OrElse _
        (e.KeyCode >= Keys.NumPad0 AndAlso e.KeyCode <= Keys.NumPad9)) Then

            If e.KeyCode <> Keys.Back Then
                If e.KeyCode <> Keys.Decimal AndAlso e.KeyCode <> Keys.OemPeriod Then
                    nonNumberEntered = True

                End If
            End If
        End If

        If e.KeyCode = Keys.Enter Then
            If txtRoomCharges.Text <> "" Then
                txtRoomCharges.Text = Format(CDec(txtRoomCharges.Text), "0.00")
            Else
                txtRoomCharges.Text = "0.00"
            End If
            txtGST.Focus()

        ElseIf e.KeyCode = Keys.Up Then
            If txtRoomCharges.Text <> "" Then
                txtRoomCharges.Text = Format(CDec(txtRoomCharges.Text), "0.00")
            Else
                txtRoomCharges.Text = "0.00"
            End If
            txtRoomNo.Focus()
        End If
    End Sub

    Private Sub txtRoomCharges_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRoomCharges.KeyPress
        ' Cancels the character when KeyDown for this key marked it non-numeric.
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same key filter as the room charges box; Enter moves on to Extra Bed charges and Up goes
    ''' back to GST.
    ''' </summary>
    Private Sub txtExtraPersonCharges_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtExtraPersonCharges.KeyDown
        nonNumberEntered = False
        If Not ((e.KeyCode >= Keys.D0 AndAlso e.KeyCode <= Keys.D9) OrElse _
        (e.KeyCode >= Keys.NumPad0 AndAlso e.KeyCode <= Keys.NumPad9)) Then

            If e.KeyCode <> Keys.Back Then
                If e.KeyCode <> Keys.Decimal AndAlso e.KeyCode <> Keys.OemPeriod Then
                    nonNumberEntered = True

                End If
            End If
        End If

        If e.KeyCode = Keys.Enter Then
            If txtExtraPersonCharges.Text <> "" Then
                txtExtraPersonCharges.Text = Format(CDec(txtExtraPersonCharges.Text), "0.00")
            Else
                txtExtraPersonCharges.Text = "0.00"
            End If
            txtExtraBedCharges.Focus()

        ElseIf e.KeyCode = Keys.Up Then
            If txtExtraPersonCharges.Text <> "" Then
                txtExtraPersonCharges.Text = Format(CDec(txtExtraPersonCharges.Text), "0.00")
            Else
                txtExtraPersonCharges.Text = "0.00"
            End If
            txtGST.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Drops the character when the preceding KeyDown set the shared flag.
    ''' </summary>
    Private Sub txtExtraPersonCharges_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtExtraPersonCharges.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    Private Sub cboCategory_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory.GotFocus
        ' Category choices are only names grouped as Room Category, while the save check accepts a
        ' name from any group.
        FillCombo(cboCategory, conSoft, "select Name from tblGeneralMaster where Groupp='Room Category' order by Name", "Name", "")
        cboCategory.DroppedDown = True

    End Sub

    ''' <summary>
    ''' Left arrow moves back to Group instead of Up, since Up and Down are used inside a drop-down
    ''' list.
    ''' </summary>
    Private Sub cboCategory_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCategory.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboFloor.Focus()

        ElseIf e.KeyCode = Keys.Left Then
            cboGroupp.Focus()
        End If
    End Sub

    Private Sub txtRoomNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRoomNo.KeyPress

    End Sub

    Private Sub cboFloor_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFloor.GotFocus
        ' Floor choices are only names grouped as Floor, while the save check also accepts names
        ' from other groups.
        FillCombo(cboFloor, conSoft, "select Name from tblGeneralMaster where Groupp='Floor' order by Name", "Name", "")
        cboFloor.DroppedDown = True
    End Sub

    Private Sub cboFloor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboFloor.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtRoomNo.Focus()

        ElseIf e.KeyCode = Keys.Left Then
            cboCategory.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same key filter as the room charges box; Enter goes to Extra Person charges and Up goes back
    ''' to Room Charges.
    ''' </summary>
    Private Sub txtGST_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGST.KeyDown
        nonNumberEntered = False
        If Not ((e.KeyCode >= Keys.D0 AndAlso e.KeyCode <= Keys.D9) OrElse _
        (e.KeyCode >= Keys.NumPad0 AndAlso e.KeyCode <= Keys.NumPad9)) Then

            If e.KeyCode <> Keys.Back Then
                If e.KeyCode <> Keys.Decimal AndAlso e.KeyCode <> Keys.OemPeriod Then
                    nonNumberEntered = True

                End If
            End If
        End If

        If e.KeyCode = Keys.Enter Then
            If txtGST.Text <> "" Then
                txtGST.Text = Format(CDec(txtGST.Text), "0.00")
            Else
                txtGST.Text = "0.00"
            End If
            txtExtraPersonCharges.Focus()

        ElseIf e.KeyCode = Keys.Up Then
            If txtGST.Text <> "" Then
                txtGST.Text = Format(CDec(txtGST.Text), "0.00")
            Else
                txtGST.Text = "0.00"
            End If
            txtRoomCharges.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Drops the character when the preceding KeyDown set the shared flag.
    ''' </summary>
    Private Sub txtGST_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGST.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' No key filter here, so the bed count accepts any character.
    ''' </summary>
    Private Sub txtNoofBed_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNoofBed.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtRoomCharges.Focus()

        ElseIf e.KeyCode = Keys.Up Then
            txtRoomNo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same key filter as the room charges box; Enter on this last field formats it and then saves,
    ''' but only in New or Update mode, when Save is enabled.
    ''' </summary>
    Private Sub txtExtraBedCharges_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtExtraBedCharges.KeyDown
        nonNumberEntered = False
        If Not ((e.KeyCode >= Keys.D0 AndAlso e.KeyCode <= Keys.D9) OrElse _
        (e.KeyCode >= Keys.NumPad0 AndAlso e.KeyCode <= Keys.NumPad9)) Then

            If e.KeyCode <> Keys.Back Then
                If e.KeyCode <> Keys.Decimal AndAlso e.KeyCode <> Keys.OemPeriod Then
                    nonNumberEntered = True

                End If
            End If
        End If

        If e.KeyCode = Keys.Enter Then
            If txtExtraBedCharges.Text <> "" Then
                txtExtraBedCharges.Text = Format(CDec(txtExtraBedCharges.Text), "0.00")
            Else
                txtExtraBedCharges.Text = "0.00"
            End If
            ' CmdSave_Click runs its own txtFormat and checks, so pressing Enter here works the
            ' same as clicking Save.
            If cmdSave.Enabled Then CmdSave_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            If txtExtraBedCharges.Text <> "" Then
                txtExtraBedCharges.Text = Format(CDec(txtExtraBedCharges.Text), "0.00")
            Else
                txtExtraBedCharges.Text = "0.00"
            End If
            txtExtraPersonCharges.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Drops the character when the preceding KeyDown set the shared flag.
    ''' </summary>
    Private Sub txtExtraBedCharges_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtExtraBedCharges.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    Private Sub cboGroupp_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroupp.GotFocus
        ' Only opens the list; unlike Category and Floor, its items are not refilled from the
        ' database here.
        cboGroupp.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Group is the first field, so only Enter is handled, moving on to Category.
    ''' </summary>
    Private Sub cboGroupp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGroupp.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboCategory.Focus()
        End If
    End Sub
End Class
End Namespace
