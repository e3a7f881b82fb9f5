' Drives keyboard data entry on the enrollment form. Each field's KeyDown handler moves focus
' forward on Enter and back on Up, or on Left for combo boxes and the date picker, so the fields
' form one chain: batch, session, title, names, three address blocks, programme details, Y/N
' flags, fees, e-mail and draft details, ending in a direct call to CmdSubmit_Click. Some fields
' rewrite their text on the way out: names are upper-cased, addresses and cities are title-cased
' and fees are formatted. The Y/N boxes share the nonNumberEntered field, which KeyDown sets and
' the KeyPress that follows reads to block unwanted characters. The lookup combo boxes are filled
' once, when batch or session first gets focus, and the photo buttons load a chosen file's bytes
' into the current tblAdmission row.
Imports System.IO
Imports Microsoft.Win32
Imports System.Security
Imports System.Text
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Namespace PATH
Partial Public Class frmStudentEnrollment
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter title-cases the correspondence city before moving on, and Up goes back to the address.
    ''' The C, P and L blocks each run address, city, pin, telephone, mobile in both directions.
    ''' Pin, telephone and mobile text is left as typed.
    ''' </summary>
    Private Sub txtCCity_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCCity.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' ProperCase capitalizes the first letter of each word and lowers the rest, so "nEW
            ' delhi" and "NEW DELHI" both become "New Delhi". The third argument is passed through
            ' to StrConv as its locale id.
            txtCCity.Text = StrConv(txtCCity.Text, VbStrConv.ProperCase, 3)
            txtCPin.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtCAddress.Focus()
        End If
    End Sub
    Private Sub txtCPin_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCPin.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCTelephone.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtCCity.Focus()
        End If

    End Sub
    Private Sub txtCTelephone_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCTelephone.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCMobile.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtCPin.Focus()
        End If
    End Sub
    Private Sub txtCMobile_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCMobile.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The last C field leads to the first P field, so the three address blocks make one
            ' continuous chain.
            txtPAddress.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtCTelephone.Focus()
        End If

    End Sub
    Private Sub txtPAddress_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPAddress.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' In the P and L blocks both the address and the city are title-cased, unlike pin,
            ' telephone and mobile.
            txtPAddress.Text = StrConv(txtPAddress.Text, VbStrConv.ProperCase, 3)
            txtPCity.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtCMobile.Focus()
        End If

    End Sub
    Private Sub txtPCity_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPCity.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPCity.Text = StrConv(txtPCity.Text, VbStrConv.ProperCase, 3)
            txtPPin.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtPAddress.Focus()
        End If
    End Sub
    Private Sub txtPPin_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPPin.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPTelephone.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtPCity.Focus()
        End If
    End Sub
    Private Sub txtPTelephone_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPTelephone.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPMobile.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtPPin.Focus()
        End If
    End Sub
    Private Sub txtPMobile_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPMobile.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The last P field leads to the first L field, and txtLAddress's Up returns here.
            txtLAddress.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtPTelephone.Focus()
        End If
    End Sub
    Private Sub txtLAddress_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLAddress.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtLAddress.Text = StrConv(txtLAddress.Text, VbStrConv.ProperCase, 3)
            txtLCity.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtPMobile.Focus()
        End If

    End Sub
    Private Sub txtLCity_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLCity.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtLCity.Text = StrConv(txtLCity.Text, VbStrConv.ProperCase, 3)
            txtLPin.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtLAddress.Focus()
        End If

    End Sub
    Private Sub txtLPin_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLPin.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtLTelephone.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtLCity.Focus()
        End If

    End Sub
    Private Sub txtLTelephone_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLTelephone.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtLMobile.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtLPin.Focus()
        End If

    End Sub
    Private Sub txtLMobile_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLMobile.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Leaves the address blocks for the programme details. txtProgramme's Up comes back
            ' here.
            txtProgramme.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtLTelephone.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Up undoes the hop made by the transport-facility Enter handler, which hides PanelAddress and
    ''' jumps here. PanelAddress is shown again before focus returns to txtLMobile.
    ''' </summary>
    Private Sub txtEmail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEmail.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtDDNo.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            PanelAddress.Visible = True
            txtLMobile.Focus()
        End If
    End Sub
    Private Sub txtDDNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDDNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtpDDDate.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtEmail.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Going back from the date picker uses Left rather than Up. txtDDBank's Up handler returns
    ''' focus here.
    ''' </summary>
    Private Sub dtpDDDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpDDDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtDDBank.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            txtDDNo.Focus()
        End If

    End Sub
    Private Sub txtDDBank_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDDBank.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtDDCity.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            dtpDDDate.Focus()
        End If

    End Sub
    Private Sub txtDDCity_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDDCity.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Enter on the last draft field calls CmdSubmit_Click directly, passing this form and
            ' the KeyEventArgs (a kind of EventArgs). The keyboard chain therefore ends in that
            ' handler, with no button press.
            CmdSubmit_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            txtDDBank.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Fills seven combo boxes from tblGeneralMaster over conSoft, guarded by GeneralOpen so that
    ''' later focus events do not query again. The four branch boxes get the same GroupId 1 list and
    ''' category gets GroupId 2. Batch and session filter on the Groupp column instead. GeneralOpen
    ''' is set only after all seven calls return, so if one throws, the next focus runs the whole
    ''' block again.
    ''' </summary>
    Private Sub FillCombobox()
        If GeneralOpen = False Then
            FillCombo(cboBranchA, conSoft, "select Name from tblGeneralMaster where GroupId = '1' order by Name ", "Name", "")
            FillCombo(cboBranchB, conSoft, "select Name from tblGeneralMaster where GroupId = '1' order by Name ", "Name", "")
            FillCombo(cboBranchC, conSoft, "select Name from tblGeneralMaster where GroupId = '1' order by Name ", "Name", "")
            FillCombo(cboBranchD, conSoft, "select Name from tblGeneralMaster where GroupId = '1' order by Name ", "Name", "")
            FillCombo(cboCategory, conSoft, "select Name from tblGeneralMaster where GroupId = '2' order by Name ", "Name", "")
            FillCombo(cboBatch, conSoft, "select Name from tblGeneralMaster where Groupp = 'Batch' order by Name ", "Name", "")
            ' Session names are sorted descending, so the name that sorts highest appears first in
            ' the list.
            FillCombo(cboSession, conSoft, "select Name from tblGeneralMaster where Groupp = 'Session' order by Name desc", "Name", "")
            GeneralOpen = True
        End If
    End Sub
    Private Sub cboTittle_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTittle.GotFocus
        ' Dropping the list on focus lets the user pick a title with the arrow keys and Enter,
        ' without a mouse click.
        cboTittle.DroppedDown = True
    End Sub

    Private Sub cboTittle_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTittle.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtFirst.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            ' Left, not Up, goes back to cboSession, because arrow keys move the selection inside
            ' the dropped list.
            cboSession.Focus()
        End If
    End Sub
    Private Sub txtFirst_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFirst.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Name parts are upper-cased on Enter, so "abc" becomes "ABC". Addresses are
            ' title-cased instead.
            txtFirst.Text = UCase(txtFirst.Text)
            txtMiddle.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            cboTittle.Focus()
        End If

    End Sub
    Private Sub txtMiddle_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMiddle.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMiddle.Text = UCase(txtMiddle.Text)
            txtSurname.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtFirst.Focus()
        End If

    End Sub
    Private Sub txtSurname_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSurname.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSurname.Text = UCase(txtSurname.Text)
            ' Enter on the surname leaves the name block for txtFather.
            txtFather.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtMiddle.Focus()
        End If

    End Sub
    Private Sub txtProgramme_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtProgramme.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCourse.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtLMobile.Focus()
        End If
    End Sub
    Private Sub txtCourse_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCourse.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtLevel.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtProgramme.Focus()
        End If
    End Sub
    Private Sub txtLevel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLevel.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtAdmittedTo.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtCourse.Focus()
        End If
    End Sub
    Private Sub txtAdmittedTo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAdmittedTo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCaste.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtLevel.Focus()
        End If
    End Sub
    Private Sub txtCaste_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCaste.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtReserve.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtAdmittedTo.Focus()
        End If
    End Sub
    Private Sub txtReserve_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtReserve.KeyDown
        ' Each keystroke raises KeyDown before KeyPress. This sets the shared nonNumberEntered
        ' flag, and txtReserve_KeyPress reads it to swallow the character. Y, N and Backspace
        ' clear the flag. Every other key sets it, including Enter, whose carriage-return
        ' character is therefore swallowed too.
        nonNumberEntered = False
        If e.KeyCode <> Keys.N Then
            If e.KeyCode <> Keys.Y Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        ' The empty branches list the keys that pass silently. Any other key, such as a digit,
        ' shows the message before its character is blocked. Keys.Y matches the key with or
        ' without Shift, so a lowercase "y" is accepted here.
        If e.KeyCode = Keys.Back Then
        ElseIf e.KeyCode = Keys.Y Then
        ElseIf e.KeyCode = Keys.N Then
        ElseIf e.KeyCode = Keys.Up Then
        ElseIf e.KeyCode = Keys.Enter Then
        Else
            MsgBox("Only enter Y/N")
        End If
        If e.KeyCode = Keys.Enter Then
            ' Both ways out upper-case the text, so a typed "y" is kept as "Y".
            txtReserve.Text = UCase(txtReserve.Text)
            txtHandicapped.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtReserve.Text = UCase(txtReserve.Text)
            txtCaste.Focus()
        End If
    End Sub
    Private Sub txtHandicapped_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHandicapped.KeyDown
        ' Uses the same Y/N filter and shared flag as txtReserve. Enter moves on to txtBackward
        ' and Up goes back to txtReserve.
        nonNumberEntered = False
        If e.KeyCode <> Keys.N Then
            If e.KeyCode <> Keys.Y Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.Back Then
        ElseIf e.KeyCode = Keys.Y Then
        ElseIf e.KeyCode = Keys.N Then
        ElseIf e.KeyCode = Keys.Up Then
        ElseIf e.KeyCode = Keys.Enter Then
        Else
            MsgBox("Only enter Y/N")
        End If
        If e.KeyCode = Keys.Enter Then
            txtHandicapped.Text = UCase(txtHandicapped.Text)
            txtBackward.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtHandicapped.Text = UCase(txtHandicapped.Text)
            txtReserve.Focus()
        End If
    End Sub
    Private Sub txtBackward_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBackward.KeyDown
        ' Uses the same Y/N filter. Enter moves on to txtHome and Up goes back to txtHandicapped.
        nonNumberEntered = False
        If e.KeyCode <> Keys.N Then
            If e.KeyCode <> Keys.Y Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.Back Then
        ElseIf e.KeyCode = Keys.Y Then
        ElseIf e.KeyCode = Keys.N Then
        ElseIf e.KeyCode = Keys.Up Then
        ElseIf e.KeyCode = Keys.Enter Then
        Else
            MsgBox("Only enter Y/N")
        End If
        If e.KeyCode = Keys.Enter Then
            txtBackward.Text = UCase(txtBackward.Text)
            txtHome.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtBackward.Text = UCase(txtBackward.Text)
            txtHandicapped.Focus()
        End If
    End Sub
    Private Sub txtHome_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHome.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' No check is made on the home field. Formatting starts with the fee box.
            txtInstituteFee.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtBackward.Focus()
        End If

    End Sub
    Private Sub txtInstituteFee_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInstituteFee.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' An empty fee is left empty rather than formatted. Any other text goes through CDec;
            ' text that is not a number in the current culture shows a message and keeps focus
            ' here. For example "1500" becomes "1500.00" and "7.5" becomes "7.50".
            If txtInstituteFee.Text <> "" Then
                Try
                    txtInstituteFee.Text = Format(CDec(txtInstituteFee.Text), "0.00")
                Catch ex As InvalidCastException
                    MsgBox("Enter a valid fee")
                    Exit Sub
                Catch ex As OverflowException
                    MsgBox("Enter a valid fee")
                    Exit Sub
                End Try
            End If
            ' Focus only moves on when the fee is empty or was formatted. A failed conversion
            ' exits above and leaves focus in the fee box.
            txtHostelFacility.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            ' Up goes back without formatting the fee, so text left by Up keeps whatever the user
            ' typed.
            txtHome.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Bound to txtTransportFacility's KeyDown, and paired with txtTransportFacility_KeyPress
    ''' below. It uses the same Y/N filter, but unlike the other Y/N boxes it does not upper-case
    ''' the text on Enter or Up.
    ''' </summary>
    Private Sub txtHostelFee_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTransportFacility.KeyDown
        nonNumberEntered = False
        If e.KeyCode <> Keys.N Then
            If e.KeyCode <> Keys.Y Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.Back Then
        ElseIf e.KeyCode = Keys.Y Then
        ElseIf e.KeyCode = Keys.N Then
        ElseIf e.KeyCode = Keys.Up Then
        ElseIf e.KeyCode = Keys.Enter Then
        Else
            MsgBox("Only enter Y/N")
        End If
        If e.KeyCode = Keys.Enter Then
            ' Hides PanelAddress before jumping to the e-mail field. txtEmail's Up handler shows
            ' it again.
            PanelAddress.Visible = False
            txtEmail.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtHostelFacility.Focus()
        End If
    End Sub
    Private Sub txtReserve_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtReserve.KeyPress
        ' Runs right after the matching KeyDown for the same keystroke, so the flag reflects the
        ' key just pressed. All five Y/N boxes share this one field, so only that
        ' KeyDown-then-KeyPress order keeps the result per keystroke.
        If nonNumberEntered = True Then
            'Stop the character from being entered into the control since it is not Y or N
            e.Handled = True
        End If
    End Sub
    Private Sub txtHandicapped_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHandicapped.KeyPress
        If nonNumberEntered = True Then
            'Stop the character from being entered into the control since it is not Y or N
            e.Handled = True
        End If
    End Sub
    Private Sub txtBackward_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBackward.KeyPress
        If nonNumberEntered = True Then
            'Stop the character from being entered into the control since it is not Y or N
            e.Handled = True
        End If
    End Sub
    Private Sub txtHostelFacility_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHostelFacility.KeyDown
        ' Uses the same Y/N filter. Enter moves on to txtTransportFacility and Up goes back to the
        ' institute fee.
        nonNumberEntered = False
        If e.KeyCode <> Keys.N Then
            If e.KeyCode <> Keys.Y Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.Back Then
        ElseIf e.KeyCode = Keys.Y Then
        ElseIf e.KeyCode = Keys.N Then
        ElseIf e.KeyCode = Keys.Up Then
        ElseIf e.KeyCode = Keys.Enter Then
        Else
            MsgBox("Only enter Y/N")
        End If
        If e.KeyCode = Keys.Enter Then
            txtHostelFacility.Text = UCase(txtHostelFacility.Text)
            txtTransportFacility.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtHostelFacility.Text = UCase(txtHostelFacility.Text)
            txtInstituteFee.Focus()
        End If


    End Sub
    Private Sub txtHostelFacility_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHostelFacility.KeyPress
        If nonNumberEntered = True Then
            'Stop the character from being entered into the control since it is not Y or N
            e.Handled = True
        End If
    End Sub
    Private Sub txtTransportFacility_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTransportFacility.KeyPress
        ' Reads the flag set by txtHostelFee_KeyDown, which is the handler bound to this box's
        ' KeyDown.
        If nonNumberEntered = True Then
            'Stop the character from being entered into the control since it is not Y or N
            e.Handled = True
        End If
    End Sub
    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        ' Only records the chosen path in lblPhoto's text, and nothing is read from disk yet.
        ' Cancelling the dialog leaves the previous text unchanged.
        With Me.OpenFileDialog1
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.lblPhoto.Text = .FileName
            End If
        End With
    End Sub
    ''' <summary>
    ''' Stores the selected file's bytes in the Photo column of the tblAdmission row whose Id
    ''' matches txtId. The command runs on conSoft, which must already be open, because
    ''' ExecuteNonQuery fails on a closed connection.
    ''' </summary>
    Private Sub cmdPhotoUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPhotoUpdate.Click    'Uploding a dataset
        ' This check also stops the update when the label holds a status message rather than a
        ' file path.
        If Not IO.File.Exists(Me.lblPhoto.Text) Then
            MsgBox("Browse for a photo first")
            Exit Sub
        End If
        'set the Query text or sql text
        strQuery = "Update tblAdmission  set Photo= @Logo  where Id= @Id"

        'create new instance for OleDbComamnd
        dbSqlCommand = New OleDb.OleDbCommand
        'bind sql text in object of Oelbcommand
        dbSqlCommand.CommandText = strQuery
        'bind connection to command object
        dbSqlCommand.Connection = conSoft
        'set field names of the table that to update
        dbSqlCommand.Parameters.Add(New OleDb.OleDbParameter("@Logo", OleDb.OleDbType.VarBinary, Integer.MaxValue, "Logo"))
        ' OleDb matches parameters by their position rather than their name. @Logo must therefore
        ' be added before @Id, matching the order of the placeholders in the SQL text.
        dbSqlCommand.Parameters.AddWithValue("@Id", txtId.Text)
        'DEclare object of FileInfo to pass the selected file
        Dim FInfo As IO.FileInfo
        'get the info of selected file
        FInfo = New IO.FileInfo(Me.lblPhoto.Text)
        Dim FStream As IO.FileStream
        'open the selected file
        FStream = New IO.FileStream(Me.lblPhoto.Text, IO.FileMode.Open)
        Dim x() As Byte                                         'declare one dimension array for FStream
        ' An upper bound of Length - 1 gives exactly Length bytes: a 2048-byte file yields x(0) to
        ' x(2047). A zero-length file gives an empty array.
        ReDim x(FInfo.Length - 1)
        ' A single Read call from offset 0 asks for the whole file length into x.
        FStream.Read(x, 0, FInfo.Length)                        'fill byte array with binary data
        FStream.Close()                                         'close stream
        'set Parameter value
        dbSqlCommand.Parameters("@Logo").Value = x
        ' If no row has this Id, the update changes zero rows and raises no error.
        dbSqlCommand.ExecuteNonQuery()                          'execute update statement
        ' Overwrites the path. Pressing update again without browsing shows a message instead of
        ' opening this text as a file.
        Me.lblPhoto.Text = "Insert Successfully."
    End Sub
    Private Sub txtCRoll_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCRoll.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter goes on to the first branch combo. Left, not Up, goes back to cboCategory.
            cboBranchA.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboCategory.Focus()
        End If
    End Sub
    Private Sub cboBatch_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBatch.GotFocus
        ' The first focus on batch or session fills every combo before the list drops, so it opens
        ' already populated. Later focus events skip the queries because GeneralOpen is set.
        FillCombobox()
        cboBatch.DroppedDown = True
    End Sub
    Private Sub cboBatch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBatch.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Batch has no back key: it only moves forward to session.
            cboSession.Focus()
        End If
    End Sub
    Private Sub cboSession_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSession.GotFocus
        FillCombobox()
        cboSession.DroppedDown = True
    End Sub
    Private Sub cboSession_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSession.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Session leads to the title combo, which begins the name fields. Left goes back to
            ' batch.
            cboTittle.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboBatch.Focus()
        End If
    End Sub

End Class
End Namespace
