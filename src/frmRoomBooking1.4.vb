Imports System.Data.OleDb
Imports System.IO
Imports System.Text
Imports CrystalDecisions.CrystalReports.Engine


Namespace PATH
Partial Public Class frmRoomBooking1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the booking form to its blank state: every text box, combo and check box is emptied
    ''' except stay hours, which gets "24", and nationality, which gets "INDIAN". Commission, Tax,
    ''' NetReceivable, GSTPer and GSTOn are form fields rather than controls, and are also reset to
    ''' "". The "24" matches the one-day gap CmdNew_Click puts between arrival and departure.
    ''' </summary>
    Private Sub ClearText()
        txtBookingNo.Text = ""
        txtStayHrs.Text = "24"
        txtGuestNo.Text = ""
        txtGuestName.Text = ""
        txtCompany.Text = ""
        txtAddress.Text = ""
        txtCity.Text = ""
        cboSex.Text = ""
        cboNationality.Text = "INDIAN"
        txtMobileNo.Text = ""
        cboIDType.Text = ""
        txtIdNo.Text = ""
        txtFrom.Text = ""
        txtTo.Text = ""
        txtMale.Text = ""
        txtFemale.Text = ""
        txtChildren.Text = ""
        cboRelation.Text = ""
        txtPurpose.Text = ""
        cboPlan.Text = ""
        cboBookedBy.Text = ""
        ' These three are plain string fields, so clearing them here keeps values from the
        ' previously loaded booking from carrying into a new one.
        Commission = ""
        Tax = ""
        NetReceivable = ""

        txtCategory.Text = ""
        CboRoomNo.Text = ""
        txtRoomCharges.Text = ""
        txtDisc.Text = ""
        txtDiscAmt.Text = ""
        GSTPer = ""
        GSTOn = ""
        txtGSTAmt.Text = ""
        txtExtraBed.Text = ""
        txtExtraPerson.Text = ""
        txtLaundry.Text = ""
        txtOtherCharges.Text = ""
        txtExtraBillingCharges.Text = ""
        txtAdvance.Text = ""
        txtNetAmount.Text = ""


        chkComplemantary.Checked = False
        chkBedsheet.Checked = False
        chkBlanket.Checked = False
        chkTowel.Checked = False
        chkPillow.Checked = False
        chkSleeper.Checked = False
        chkRemote.Checked = False
        chkAllOut.Checked = False

    End Sub

    
    ''' <summary>
    ''' Puts the form into entry mode for a new booking. Only Save is left enabled, and flagInsert
    ''' is set True so the later Save path runs as an insert.
    ''' </summary>
    Private Sub CmdNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNew.Click
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        cmdSave.Enabled = True
        dtpDated.Value = Today
        dtpNow.Value = Now
        ' These calls take the opposite arguments to the ones in cmdOut2_Click, which is how that
        ' handler undoes this state.
        OnlyRead(False)
        EnabledTruePanel1(True)
        ' ClearText blanks txtBookingNo among the other fields, so it must run before AutoCode
        ' rather than after it.
        Call ClearText()
        Call AutoCode()
        ' Arrival is set to the current time only when today lies inside the MDI form's
        ' financial-year range. Outside that range the picker keeps whatever value it already had.
        If MDIForm.dtpFYear1.Value > dtpToday.Value Or MDIForm.dtpFYear2.Value < dtpToday.Value Then
        Else
            dtpArrival.Value = Now
        End If
        ' Departure defaults to arrival plus one day. For example, an arrival of 14:00 on the 5th
        ' gives a departure of 14:00 on the 6th, matching the default stay of 24 hours.
        dtpDeparture.Value = DateAdd(DateInterval.Day, 1, dtpArrival.Value)
        flagSave = True
        flagInsert = True
        lblMsg.Text = ""
        ' cboBookedBy is the first field in the Enter-key chain for a new booking.
        txtFormat()
        cboBookedBy.Focus()
    End Sub


    ''' <summary>
    ''' The form is closed and then disposed, so it cannot be shown again after exit.
    ''' </summary>
    Private Sub CmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub


    Private Sub CmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        Call Delete()
    End Sub


    ''' <summary>
    ''' Enters edit mode on the booking already shown. flagInsert is cleared so that a later Save
    ''' runs with it False, while the other button and read-only changes are the same as for New.
    ''' </summary>
    Private Sub CmdUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUpdate.Click
        flagInsert = False
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        cmdSave.Enabled = True
        OnlyRead(False)
        EnabledTruePanel1(True)
        lblMsg.Text = ""
    End Sub


    ''' <summary>
    ''' Returns to browse mode without saving or reloading anything: New, Update and Delete are
    ''' re-enabled and Save is disabled.
    ''' </summary>
    Private Sub cmdOut2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOut.Click
        cmdNew.Enabled = True
        cmdUpdate.Enabled = True
        cmdDelete.Enabled = True
        cmdSave.Enabled = False
        OnlyRead(True)
        EnabledTruePanel1(False)
    End Sub
    ''' <summary>
    ''' Does two jobs for the stay-hours box. It flags non-numeric keys for the KeyPress handler,
    ''' and on Enter it recomputes departure from arrival.
    ''' </summary>
    Private Sub txtBHrs_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStayHrs.KeyDown

        'integer value input by user 
        Dim keyCode As System.Windows.Forms.Keys = eventArgs.KeyCode
        Dim hrs As Integer
        Dim VarToDate As Date
        ' nonNumberEntered is shared with txtRate_KeyPress, and with the room-charge handlers, and
        ' it is reset on every key. Only the allowed keys pass: top-row digits, keypad digits,
        ' Backspace and the keypad decimal key. The top-row period, for example, sets the flag.
        nonNumberEntered = False

        ' Determine whether the keystroke is a number from the top of the keyboard.
        If keyCode < System.Windows.Forms.Keys.D0 OrElse keyCode > System.Windows.Forms.Keys.D9 Then

            ' Determine whether the keystroke is a number from the keypad.
            If keyCode < System.Windows.Forms.Keys.NumPad0 OrElse keyCode > System.Windows.Forms.Keys.NumPad9 Then

                ' Determine whether the keystroke is a backspace.
                If keyCode <> System.Windows.Forms.Keys.Back Then

                    ' A key other than 0-9 or backspace was pressed, 
                    ' so ignore it.
                    If keyCode <> System.Windows.Forms.Keys.Decimal Then
                        nonNumberEntered = True
                    End If

                End If
            End If
        End If

        ' Key code 13 is Enter.
        If keyCode = 13 Then
            If txtStayHrs.Text <> "" Then
                ' CInt rounds fractional text half to even, so "2.5" gives 2 hours. With arrival
                ' at 22:00 and "5" entered, departure becomes 03:00 the next day.
                hrs = CInt(txtStayHrs.Text)
                VarToDate = dtpArrival.Value
                dtpDeparture.Value = DateAdd(DateInterval.Hour, hrs, VarToDate)
            End If
            ' Focus moves on to the guest number whether or not the box held a value.
            txtGuestNo.Focus()

        End If
    End Sub
    
    Private Sub txtRate_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtStayHrs.KeyPress

        ' KeyPress fires after KeyDown for the same keystroke, so the flag set a moment earlier
        ' decides whether the character is kept. Setting Handled drops the character.
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            eventArgs.Handled = True
        End If

    End Sub
    Private Sub txtSearchInvNo_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        Dim keyCode As System.Windows.Forms.Keys = eventArgs.KeyCode
        If keyCode = 13 Then
            ' Val reads only the leading number, so "12A" searches for booking 12, and empty or
            ' non-numeric text searches for booking 0.
            load("Select * from tblRoomBooking where BookingNo=" & Val(txtSearch.Text) & "")

        End If
    End Sub
    ''' <summary>
    ''' On Enter, a non-empty guest number loads that guest from tblGuestMaster, and focus then
    ''' moves to the name. Up moves back to stay hours.
    ''' </summary>
    Private Sub txtGuestNo_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtGuestNo.KeyDown
        Dim keyCode As System.Windows.Forms.Keys = eventArgs.KeyCode
        If keyCode = 13 Then
            If txtGuestNo.Text <> "" Then
                Call loadGuest("Select * from tblGuestMaster where GuestNo=" & Val(txtGuestNo.Text) & " ")
            End If
            txtGuestName.Focus()
            Exit Sub
        End If
        If keyCode = System.Windows.Forms.Keys.Up Then
            txtStayHrs.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Enter applies proper case before moving on: "MAIN STREET" becomes "Main Street". The same
    ''' pattern is used for company, address, city, from, to and purpose.
    ''' </summary>
    Private Sub txtGuestName_KeyDown1(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtGuestName.KeyDown
        Dim keyCode As System.Windows.Forms.Keys = eventArgs.KeyCode
        If keyCode = 13 Then
            txtGuestName.Text = StrConv(txtGuestName.Text, vbProperCase)
            txtCompany.Focus()
            Exit Sub
        End If
        If keyCode = System.Windows.Forms.Keys.Up Then
            txtGuestNo.Focus()
        End If

    End Sub
    Private Sub txtCompany_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtCompany.KeyDown
        Dim keyCode As System.Windows.Forms.Keys = eventArgs.KeyCode
        If keyCode = 13 Then
            txtCompany.Text = StrConv(txtCompany.Text, vbProperCase)
            txtAddress.Focus()
            Exit Sub
        End If
        If keyCode = System.Windows.Forms.Keys.Up Then
            txtGuestName.Focus()
        End If
    End Sub
    Private Sub txtAddress_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtAddress.KeyDown
        Dim keyCode As System.Windows.Forms.Keys = eventArgs.KeyCode
        If keyCode = 13 Then
            txtAddress.Text = StrConv(txtAddress.Text, vbProperCase)
            txtCity.Focus()
            Exit Sub
        End If
        If keyCode = System.Windows.Forms.Keys.Up Then
            txtCompany.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The nationality list is re-queried from tblGeneralMaster every time the combo gains focus,
    ''' and it is then dropped open so the user can pick at once.
    ''' </summary>
    Private Sub cboNationality_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboNationality.GotFocus
        FillCombo(cboNationality, conSoft, "select Name from tblGeneralMaster where Groupp='Nationality' order by Name", "Name", "")
        cboNationality.DroppedDown = True
    End Sub
    ''' <summary>
    ''' The combos step back with Left rather than Up, because Up and Down already move through a
    ''' combo's items. Nationality is upper-cased on Enter instead of proper-cased.
    ''' </summary>
    Private Sub cboNationality_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cboNationality.KeyDown
        Dim keyCode As System.Windows.Forms.Keys = eventArgs.KeyCode
        If keyCode = 13 Then
            cboNationality.Text = StrConv(cboNationality.Text, vbUpperCase)
            cboSex.Focus()
            Exit Sub
        End If
        If keyCode = System.Windows.Forms.Keys.Left Then
            txtCity.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Mobile number gets no case change. Enter goes to the ID type and Up returns to sex.
    ''' </summary>
    Private Sub txtMobileNo_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtMobileNo.KeyDown
        Dim keyCode As System.Windows.Forms.Keys = eventArgs.KeyCode
        If keyCode = System.Windows.Forms.Keys.Enter Then
            cboIDType.Focus()
            Exit Sub
        End If
        If keyCode = System.Windows.Forms.Keys.Up Then
            cboSex.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The ID number is upper-cased on Enter, so "ab12" is stored as "AB12".
    ''' </summary>
    Private Sub txtIdNo_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtIdNo.KeyDown
        Dim keyCode As System.Windows.Forms.Keys = eventArgs.KeyCode
        If keyCode = System.Windows.Forms.Keys.Enter Then
            txtIdNo.Text = StrConv(txtIdNo.Text, vbUpperCase)
            txtFrom.Focus()
            Exit Sub
        End If
        If keyCode = System.Windows.Forms.Keys.Up Then
            cboIDType.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The ID types come from the 'ID Type' group of tblGeneralMaster and are re-read on each
    ''' focus.
    ''' </summary>
    Private Sub cboIdType_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboIDType.GotFocus
        FillCombo(cboIDType, conSoft, "select Name from tblGeneralMaster where Groupp='ID Type' order by Name", "Name", "")
        cboIDType.DroppedDown = True
    End Sub
    Private Sub cboIdType_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cboIDType.KeyDown
        Dim keyCode As System.Windows.Forms.Keys = eventArgs.KeyCode
        If keyCode = 13 Then
            txtIdNo.Focus()
            Exit Sub
        End If
        If keyCode = System.Windows.Forms.Keys.Left Then
            txtMobileNo.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The From and To places are proper-cased and chained so that Enter moves From, then To, then
    ''' the male count.
    ''' </summary>
    Private Sub txtFrom_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtFrom.KeyDown
        Dim keyCode As System.Windows.Forms.Keys = eventArgs.KeyCode
        If keyCode = 13 Then
            txtFrom.Text = StrConv(txtFrom.Text, vbProperCase)
            txtTo.Focus()
            Exit Sub
        End If
        If keyCode = System.Windows.Forms.Keys.Up Then
            txtIdNo.Focus()
        End If
    End Sub
    Private Sub txtTo_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTo.KeyDown
        Dim keyCode As System.Windows.Forms.Keys = eventArgs.KeyCode
        If keyCode = 13 Then
            txtTo.Text = StrConv(txtTo.Text, vbProperCase)
            txtMale.Focus()
            Exit Sub
        End If
        If keyCode = System.Windows.Forms.Keys.Up Then
            txtFrom.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Only rooms whose Status is 'Ready' in group 'Room' are offered. A room that
    ''' cmdCheckOut_Click marks 'CheckOut' therefore drops out of this list while that status
    ''' stands.
    ''' </summary>
    Private Sub CboRoomNo_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboRoomNo.GotFocus
        FillCombo(CboRoomNo, conSoft, "select RoomNo from tblRoomMaster where Status='Ready' and Groupp='Room' order by RoomNo", "RoomNo", "")
        CboRoomNo.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Enter skips txtRoomCharges and goes straight to the extra bed, while Left returns to the
    ''' plan.
    ''' </summary>
    Private Sub CboRoomNo_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles CboRoomNo.KeyDown
        Dim keyCode As System.Windows.Forms.Keys = eventArgs.KeyCode
        If keyCode = 13 Then
            txtExtraBed.Focus()
            Exit Sub
        End If
        If keyCode = System.Windows.Forms.Keys.Left Then
            cboPlan.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Loading on LostFocus covers a room number that was typed rather than picked from the list.
    ''' Single quotes are doubled for the SQL literal, so A'1 becomes 'A''1'.
    ''' </summary>
    Private Sub CboRoomNo_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboRoomNo.LostFocus
        loadRoomNo("Select * from tblRoomMaster where RoomNo='" & Replace(CboRoomNo.Text, "'", "''") & "'")

    End Sub
    ''' <summary>
    ''' Picking from the list loads the room at once, so a pick followed by leaving the combo runs
    ''' the same query twice.
    ''' </summary>
    Private Sub CboRoomNo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboRoomNo.SelectedIndexChanged
        loadRoomNo("Select * from tblRoomMaster where RoomNo='" & Replace(CboRoomNo.Text, "'", "''") & "'")
    End Sub
    Private Sub cmdCheckOut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdCheckOut.Click

        ' The second assignment replaces the first, so the picker ends up holding the current date
        ' and time. Its Text, in whatever format the picker displays, is what goes into the SQL.
        dtpCheckOutDate.Value = Today
        dtpCheckOutDate.Value = Now

        ' The booking is closed before the room row is changed, and both updates run before Print
        ' is called. Departure is also rewritten from the picker, which keeps any change made to
        ' it by hand.
        getSQLResult(("Update tblRoomBooking set Status='CheckOut',CheckOutDate='" & dtpCheckOutDate.Text & "',Departure='" & dtpDeparture.Text & "' where BookingNo=" & Val(txtBookingNo.Text) & " "), False)
        getSQLResult(("Update tblRoomMaster set Status='CheckOut' where RoomNo='" & Replace(CboRoomNo.Text, "'", "''") & "' "), False)
        Call Print()
    End Sub
    ''' <summary>
    ''' Builds a report data set from two queries and marks the booking's food sales as checked out.
    ''' The first query pairs every tblCompany row with each tblFoodSaleSummary row for this
    ''' booking.
    ''' </summary>
    Private Sub PrintFood()
        Try
            Dim cryRpt As New CryRoomBooking001
            Dim report As New frmReport
            Dim reportdaCompany As OleDbDataAdapter
            Dim reportCompanyDs As System.Data.DataSet
            ' Val(txtBookingNo.Text) is 0 for an empty box, so with no booking loaded the queries
            ' look for BNo 0.
            strQuery = "SELECT * FROM tblCompany, tblFoodSaleSummary where BNo=" & Val(txtBookingNo.Text) & ""
            strQuery2 = "SELECT * FROM tblCompany"
            reportCompanyDs = New DataSet
            ' reportdaStudent is a form-level field rather than a local, and it is shared with
            ' PrintBooking.
            reportdaStudent = New OleDb.OleDbDataAdapter(strQuery, conSoft)
            ' The table names given to Fill become the DataSet table names, QryFoodSalesSummary
            ' and QryCompany.
            reportdaStudent.Fill(reportCompanyDs, "QryFoodSalesSummary")
            reportdaStudent.Dispose()

            reportdaCompany = New OleDb.OleDbDataAdapter(strQuery2, conSoft)
            reportdaCompany.Fill(reportCompanyDs, "QryCompany")
            reportdaCompany.Dispose()

            reportCompanyDs.Dispose()
            cryRpt.Database.Tables(0).SetDataSource(reportCompanyDs)
            report.CRV1.ReportSource = cryRpt
            report.CRV1.RefreshReport()

            ' The flag is written after the data set has been filled, so the printed report still
            ' lists these rows. If Show or PrintReport then throws, the rows stay marked and the
            ' error only appears in the message box.
            getSQLResult(("Update tblFoodSaleSummary set CheckOut='Y' where BNo=" & Val(txtBookingNo.Text) & ""), False)
            report.Show()
            report.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Works like PrintFood, but loads three tables for one booking: the booking itself, its detail
    ''' lines and the company. Both booking tables are then stamped as checked out with today's
    ''' date.
    ''' </summary>
    Private Sub PrintBooking()
        Try
            Dim cryRpt As New CryRoomBooking001
            Dim report As New frmReport
            Dim reportdaCompany, reportdaBookingDetails As OleDbDataAdapter
            Dim reportCompanyDs As DataSet
            ' The first two queries are cross joins, so each row for this BNo is repeated once per
            ' tblCompany row.
            strQuery1 = "SELECT *  FROM tblCompany, tblRoomBooking where BNo=" & Val(txtBookingNo.Text) & ""
            strQuery2 = "SELECT * FROM tblCompany, tblBookingDetails where BNo=" & Val(txtBookingNo.Text) & ""
            strQuery3 = "SELECT * FROM tblCompany"
            reportCompanyDs = New DataSet
            reportdaStudent = New OleDb.OleDbDataAdapter(strQuery1, conSoft)
            reportdaStudent.Fill(reportCompanyDs, "QryBookingMaster")
            reportdaStudent.Dispose()

            reportdaBookingDetails = New OleDb.OleDbDataAdapter(strQuery2, conSoft)
            reportdaBookingDetails.Fill(reportCompanyDs, "QryBookingDetails")
            reportdaBookingDetails.Dispose()

            reportdaCompany = New OleDb.OleDbDataAdapter(strQuery3, conSoft)
            reportdaCompany.Fill(reportCompanyDs, "QryCompany")
            reportdaCompany.Dispose()
            reportCompanyDs.Dispose()
            cryRpt.Database.Tables(0).SetDataSource(reportCompanyDs)
            report.CRV1.ReportSource = cryRpt
            report.CRV1.RefreshReport()
            ' Mono's picker parses Text only in its own format, so the date goes in as a value.
            dtpDated.Value = Today
            ' Both updates use the same dtpDated text, so the booking and its detail rows get
            ' identical Dated values.
            getSQLResult(("Update tblRoomBooking set CheckOut='Y',Dated='" & dtpDated.Text & "' where BNo=" & Val(txtBookingNo.Text) & ""), False)
            getSQLResult(("Update tblBookingDetails set CheckOut='Y',Dated='" & dtpDated.Text & "' where BNo=" & Val(txtBookingNo.Text) & ""), False)

            report.Show()
            report.CRV1.PrintReport()


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same numeric key filter as the stay-hours box, sharing nonNumberEntered. Enter
    ''' moves to the extra bed and Up moves back to the room number.
    ''' </summary>
    Private Sub txtRoomCharges_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtRoomCharges.KeyDown
        Dim keyCode As System.Windows.Forms.Keys = eventArgs.KeyCode

        nonNumberEntered = False

        ' Determine whether the keystroke is a number from the top of the keyboard.
        If keyCode < System.Windows.Forms.Keys.D0 OrElse keyCode > System.Windows.Forms.Keys.D9 Then

            ' Determine whether the keystroke is a number from the keypad.
            If keyCode < System.Windows.Forms.Keys.NumPad0 OrElse keyCode > System.Windows.Forms.Keys.NumPad9 Then

                ' Determine whether the keystroke is a backspace.
                If keyCode <> System.Windows.Forms.Keys.Back Then

                    ' A key other than 0-9 or backspace was pressed, 
                    ' so ignore it.
                    If keyCode <> System.Windows.Forms.Keys.Decimal Then
                        nonNumberEntered = True
                    End If
                End If
            End If
        End If
        If keyCode = 13 Then
            txtExtraBed.Focus()
            Exit Sub
        End If
        If keyCode = System.Windows.Forms.Keys.Up Then
            CboRoomNo.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Drops the character when the KeyDown just before it flagged a non-numeric key.
    ''' </summary>
    Private Sub txtRoomCharges_KeyPress1(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtRoomCharges.KeyPress

        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            eventArgs.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' The guest-count boxes (male, female, children) form a plain Enter/Up chain. They have no
    ''' numeric filter and no case change.
    ''' </summary>
    Private Sub txtMale_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtMale.KeyDown
        Dim keyCode As System.Windows.Forms.Keys = eventArgs.KeyCode
        If keyCode = System.Windows.Forms.Keys.Enter Then
            txtFemale.Focus()
            Exit Sub
        End If
        If keyCode = System.Windows.Forms.Keys.Up Then
            txtTo.Focus()
        End If
    End Sub
    Private Sub txtFemale_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtFemale.KeyDown
        Dim keyCode As System.Windows.Forms.Keys = eventArgs.KeyCode
        If keyCode = System.Windows.Forms.Keys.Enter Then
            txtChildren.Focus()
            Exit Sub
        End If
        If keyCode = System.Windows.Forms.Keys.Up Then
            txtMale.Focus()
        End If
    End Sub
    Private Sub txtChildren_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtChildren.KeyDown
        Dim keyCode As System.Windows.Forms.Keys = eventArgs.KeyCode
        If keyCode = System.Windows.Forms.Keys.Enter Then
            cboRelation.Focus()
            Exit Sub
        End If
        If keyCode = System.Windows.Forms.Keys.Up Then
            txtFemale.Focus()
        End If
    End Sub
    Private Sub txtPurpose_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtPurpose.KeyDown
        Dim keyCode As System.Windows.Forms.Keys = eventArgs.KeyCode
        If keyCode = System.Windows.Forms.Keys.Enter Then
            txtPurpose.Text = StrConv(txtPurpose.Text, vbProperCase)
            cboPlan.Focus()
            Exit Sub
        End If
        If keyCode = System.Windows.Forms.Keys.Up Then
            cboRelation.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Forces flagInsert to False, whatever mode the form is in, and then runs the same sequence as
    ''' Save. The message is shown once Submit returns.
    ''' </summary>
    Private Sub cmdUpdateAc_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUpdateAc.Click
        flagInsert = False
        txtFormat()
        Call TotalCalculation()
        Call Submit()
        MsgBox("Update successfully.")
    End Sub

    ''' <summary>
    ''' Relation choices are read from the 'Relation' group of tblGeneralMaster each time the combo
    ''' gains focus.
    ''' </summary>
    Private Sub cboRelation_GotFocus1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboRelation.GotFocus
        FillCombo(cboRelation, conSoft, "select Name from tblGeneralMaster where Groupp='Relation' order by Name", "Name", "")
        cboRelation.DroppedDown = True
    End Sub
    Private Sub cboRelation_KeyDown1(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cboRelation.KeyDown
        Dim keyCode As System.Windows.Forms.Keys = eventArgs.KeyCode
        If keyCode = System.Windows.Forms.Keys.Enter Then
            txtPurpose.Focus()
            Exit Sub
        End If
        If keyCode = System.Windows.Forms.Keys.Left Then
            txtChildren.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Runs txtFormat, then TotalCalculation, then Submit, the same order as cmdUpdateAc_Click.
    ''' Unlike that handler, it leaves flagInsert as New (True) or Update (False) set it.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click
        txtFormat()

        Call TotalCalculation()
        Call Submit()
    End Sub
    Private Sub txtCity_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtCity.KeyDown
        Dim keyCode As System.Windows.Forms.Keys = eventArgs.KeyCode
        If keyCode = 13 Then
            txtCity.Text = StrConv(txtCity.Text, vbProperCase)
            cboNationality.Focus()
            Exit Sub
        End If
        If keyCode = System.Windows.Forms.Keys.Up Then
            txtAddress.Focus()
        End If
    End Sub
    ''' <summary>
    ''' No list is queried for sex. The combo only drops down when it gains focus.
    ''' </summary>
    Private Sub cboSex_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboSex.GotFocus
        cboSex.DroppedDown = True
    End Sub
    Private Sub cboSex_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cboSex.KeyDown
        Dim keyCode As System.Windows.Forms.Keys = eventArgs.KeyCode
        If keyCode = 13 Then
            txtMobileNo.Focus()
            Exit Sub
        End If
        If keyCode = System.Windows.Forms.Keys.Left Then
            cboNationality.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Booked By is refreshed from the 'Booked By' group on each focus. It is the field
    ''' CmdNew_Click focuses first.
    ''' </summary>
    Private Sub cboBookedBy_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboBookedBy.GotFocus
        FillCombo(cboBookedBy, conSoft, "select Name from tblGeneralMaster where Groupp='Booked By' order by Name", "Name", "")
        cboBookedBy.DroppedDown = True

    End Sub

    ''' <summary>
    ''' The photo is stored with an UPDATE on an existing row, so the booking must already be in
    ''' tblRoomBooking. A count of zero stops the upload with a prompt.
    ''' </summary>
    Private Sub cmdIDProff_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdIDProff.Click

        If isidexist("select count(BookingNo) from tblRoomBooking where BookingNo = " & Val(txtBookingNo.Text) & "") = False Then
            MsgBox("Please save Booking first.")
        Else
            If OpenFileDialog1.ShowDialog = DialogResult.OK Then
                ' Var1 is a form-level field. It carries the chosen path into IDProff, which reads
                ' it instead of taking a parameter.
                Var1 = OpenFileDialog1.FileName

                Call IDProff()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the whole file at Var1 into memory and writes it into the IDPhoto column of the
    ''' current booking, using the shared connection conSoft.
    ''' </summary>
    Private Sub IDProff()
        strQuery = "Update tblRoomBooking set IDPhoto= @Logo  where BookingNo=" & Val(txtBookingNo.Text) & ""
        Dim oPictureContent As Byte()
        dbSqlCommand = New OleDbCommand
        dbSqlCommand.CommandText = strQuery
        dbSqlCommand.Connection = conSoft

        ' OleDb binds parameters by position, so this single parameter fills the one @Logo
        ' placeholder in the UPDATE text.
        Dim myAddParameter As OleDbParameter = New OleDbParameter("@Logo", OleDbType.VarBinary, Int32.MaxValue, "Logo")
        dbSqlCommand.Parameters.Add(myAddParameter)

        Dim fInfo As New FileInfo(Var1)
        Dim numBytes As Long = fInfo.Length
        Dim r As New FileStream(Var1, FileMode.Open)

        ' The upper bound is the length minus one, so a 2048-byte file gives a 2048-element array,
        ' indexed 0 to 2047.
        oPictureContent = New Byte(numBytes - 1) {}
        r.Read(oPictureContent, 0, numBytes)
        r.Close()

        dbSqlCommand.Parameters("@Logo").Value = oPictureContent
        dbSqlCommand.ExecuteNonQuery()

        MsgBox("Id Proff Image Insert successfully.")
    End Sub

    ''' <summary>
    ''' Plan choices are not queried here. Focus only opens the drop-down, and Enter moves to the
    ''' room number.
    ''' </summary>
    Private Sub cboPlan_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboPlan.GotFocus
        cboPlan.DroppedDown = True
    End Sub
    Private Sub cboPlan_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cboPlan.KeyDown
        Dim keyCode As System.Windows.Forms.Keys = eventArgs.KeyCode
        If keyCode = 13 Then
            CboRoomNo.Focus()
            Exit Sub
        End If
        If keyCode = System.Windows.Forms.Keys.Left Then
            txtPurpose.Focus()
        End If
    End Sub

End Class
End Namespace
