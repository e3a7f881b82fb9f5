' Loads, saves, updates and deletes hotel room bookings for this form over an OLE DB connection,
' keeping each room's Status in tblRoomMaster in step with its booking in tblRoomBooking. Submit
' picks an insert or an update from flagInsert. It builds SQL from the form's controls and from
' form-level string fields such as Commission, Tax, GSTPer, the IGST/CGST/SGST set, Total and
' Total2. The load, loadRoomNo and txtFormat methods read or normalise those same fields. A room
' is set to CheckIn when a booking takes it and to Ready when its booking is deleted or moves
' away. All queries run on the shared connection conSoft, directly or through getSQLResult.
Imports System.Data.OleDb
Namespace PATH
Partial Public Class frmRoomBooking1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles every single quote so a value can sit inside a '...' SQL literal, so O'Neil becomes
    ''' O''Neil. Submit, Delete and the room updates wrap every text value with this before
    ''' concatenating it.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Writes the current form as one booking row, then locks the form for viewing. The flagInsert
    ''' field decides between INSERT and UPDATE, and both branches run the final statement through
    ''' getSQLResult below.
    ''' </summary>
    Private Sub Submit()

        Try

            If flagInsert = True Then
                ' BookingNo goes in unquoted through Val, so an empty box gives 0 and "12a" gives
                ' 12. Each checkbox becomes the bare word True or False through CStr. The amount
                ' fields are written as quoted text, so they should already be formatted and
                ' non-empty.
                strQuery = "Insert into tblRoomBooking(BookingNo,Dated,Arrival,Departure,StayHrs,GuestNo,GuestName,Company,Address,City,Sex,Nationality,MobileNo,IdType,IdNo,From1,To1 ,NoofPerson,Male,Female,Children,Relation,Purpose,Plan,Complementary,Bedsheet,Blanket,Towel,Pillow,Sleeper,Remote,AllOut,BookedBy,Commission,Tax,NetReceivable,RoomCategory,RoomNo,RoomCharges,Total,Disc,DiscAmt,GST,GSTOn,GSTAmt,IGST,IGSTOn,IGSTAmt,CGST,CGSTOn,CGSTAmt,SGST,SGSTOn,SGSTAmt,ExtraBed,ExtraPerson,Laundry,OtherCharges,ExtraBillingCharges,Total2,Advance,NetAmount,InWords) values(" & Val(txtBookingNo.Text) & ",'" & SqlText(dtpDated.Text) & "','" & SqlText(dtpArrival.Text) & "','" & SqlText(dtpDeparture.Text) & "','" & SqlText(txtStayHrs.Text) & "','" & SqlText(txtGuestNo.Text) & "','" & SqlText(txtGuestName.Text) & "','" & SqlText(txtCompany.Text) & "','" & SqlText(txtAddress.Text) & "','" & SqlText(txtCity.Text) & "','" & SqlText(cboSex.Text) & "','" & SqlText(cboNationality.Text) & "','" & SqlText(txtMobileNo.Text) & "','" & SqlText(cboIDType.Text) & "','" & SqlText(txtIdNo.Text) & "','" & SqlText(txtFrom.Text) & "','" & SqlText(txtTo.Text) & "','" & SqlText(NoofPerson) & "','" & SqlText(txtMale.Text) & "','" & SqlText(txtFemale.Text) & "','" & SqlText(txtChildren.Text) & "','" & SqlText(cboRelation.Text) & "','" & SqlText(txtPurpose.Text) & "','" & SqlText(cboPlan.Text) & "'," & CStr(chkComplemantary.Checked) & "," & CStr(chkBedsheet.Checked) & "," & CStr(chkBlanket.Checked) & "," & CStr(chkTowel.Checked) & "," & CStr(chkPillow.Checked) & "," & CStr(chkSleeper.Checked) & "," & CStr(chkRemote.Checked) & "," & CStr(chkAllOut.Checked) & ",'" & SqlText(cboBookedBy.Text) & "','" & SqlText(Commission) & "','" & SqlText(Tax) & "','" & SqlText(NetReceivable) & "','" & SqlText(txtCategory.Text) & "','" & SqlText(CboRoomNo.Text) & "','" & SqlText(txtRoomCharges.Text) & "','" & SqlText(Total) & "','" & SqlText(txtDisc.Text) & "','" & SqlText(txtDiscAmt.Text) & "','" & SqlText(GSTPer) & "','" & SqlText(GSTOn) & "','" & SqlText(txtGSTAmt.Text) & "','" & SqlText(IGST) & "','" & SqlText(IGSTOn) & "','" & SqlText(IGSTAmt) & "','" & SqlText(CGST) & "','" & SqlText(CGSTOn) & "','" & SqlText(CGSTAmt) & "','" & SqlText(SGST) & "','" & SqlText(SGSTOn) & "','" & SqlText(SGSTAmt) & "','" & SqlText(txtExtraBed.Text) & "','" & SqlText(txtExtraPerson.Text) & "','" & SqlText(txtLaundry.Text) & "','" & SqlText(txtOtherCharges.Text) & "','" & SqlText(txtExtraBillingCharges.Text) & "','" & SqlText(Total2) & "','" & SqlText(txtAdvance.Text) & "','" & SqlText(txtNetAmount.Text) & "','" & SqlText(InWords) & "')"
                ' This marks the room as CheckIn before the booking row itself is inserted at the
                ' getSQLResult call further down. The room number is taken from the combo box as
                ' typed.
                getSQLResult("Update tblRoomMaster set Status='CheckIn' where RoomNo='" & SqlText(CboRoomNo.Text) & "'", False)
            Else
                ' BookingNo is not in this list, so an update keeps the number first saved. A
                ' booking moved to another room frees the room it had and checks in the new one,
                ' before RoomNo is rewritten.
                Dim moveRoom As New OleDbCommand("Update tblRoomMaster set Status=IIf(RoomNo=?,'CheckIn','Ready') where RoomNo in (?,(select RoomNo from tblRoomBooking where BookingNo=?)) and ?<>(select RoomNo from tblRoomBooking where BookingNo=?)", conSoft)
                ' OleDb parameters are matched by position, not by name, so these five values must
                ' follow the order of the five ? marks: new room, new room, booking number, new
                ' room, booking number. For example, booking 12 stored in room 101 and moved to
                ' 105 gives RoomNo in ('105','101') and '105'<>'101', so 105 becomes CheckIn and
                ' 101 becomes Ready. If the form still says 101, the comparison is false and no
                ' room changes. If no stored booking matches, the subquery yields Null and again
                ' nothing is updated.
                For Each value As Object In New Object() {CboRoomNo.Text, CboRoomNo.Text, Val(txtBookingNo.Text), CboRoomNo.Text, Val(txtBookingNo.Text)}
                    moveRoom.Parameters.AddWithValue("?", value)
                Next
                ' ExecuteNonQuery does not open the connection itself, so conSoft has to be open
                ' here. Unlike the other statements, this one bypasses getSQLResult.
                moveRoom.ExecuteNonQuery()
                ' The WHERE uses the same Val conversion as the insert, so the row found is the
                ' one whose number the box parses to.
                strQuery = "Update tblRoomBooking set Dated='" & SqlText(dtpDated.Text) & "',Arrival='" & SqlText(dtpArrival.Text) & "',Departure='" & SqlText(dtpDeparture.Text) & "',StayHrs='" & SqlText(txtStayHrs.Text) & "',GuestNo='" & SqlText(txtGuestNo.Text) & "',GuestName='" & SqlText(txtGuestName.Text) & "',Company='" & SqlText(txtCompany.Text) & "',Address='" & SqlText(txtAddress.Text) & "',City='" & SqlText(txtCity.Text) & "',Sex='" & SqlText(cboSex.Text) & "',Nationality='" & SqlText(cboNationality.Text) & "',MobileNo='" & SqlText(txtMobileNo.Text) & "',IDType='" & SqlText(cboIDType.Text) & "',IdNo='" & SqlText(txtIdNo.Text) & "',From1='" & SqlText(txtFrom.Text) & "',To1='" & SqlText(txtTo.Text) & "',NoofPerson='" & SqlText(NoofPerson) & "',Male='" & SqlText(txtMale.Text) & "',Female='" & SqlText(txtFemale.Text) & "',Children='" & SqlText(txtChildren.Text) & "',Relation='" & SqlText(cboRelation.Text) & "',Purpose='" & SqlText(txtPurpose.Text) & "',Plan='" & SqlText(cboPlan.Text) & "',Complementary=" & CStr(chkComplemantary.Checked) & ",BedSheet=" & CStr(chkBedsheet.Checked) & ",Blanket=" & CStr(chkBlanket.Checked) & ",Towel=" & CStr(chkTowel.Checked) & ",Pillow=" & CStr(chkPillow.Checked) & ",Sleeper=" & CStr(chkSleeper.Checked) & ",Remote=" & CStr(chkRemote.Checked) & ",AllOut=" & CStr(chkAllOut.Checked) & ",BookedBy='" & SqlText(cboBookedBy.Text) & "',Commission='" & SqlText(Commission) & "',Tax='" & SqlText(Tax) & "',NetReceivable='" & SqlText(NetReceivable) & "',RoomCategory='" & SqlText(txtCategory.Text) & "',RoomNo='" & SqlText(CboRoomNo.Text) & "',RoomCharges='" & SqlText(txtRoomCharges.Text) & "',Total='" & SqlText(Total) & "',Disc='" & SqlText(txtDisc.Text) & "',DiscAmt='" & SqlText(txtDiscAmt.Text) & "',GST='" & SqlText(GSTPer) & "',GSTOn='" & SqlText(GSTOn) & "',GSTAmt='" & SqlText(txtGSTAmt.Text) & "',IGST='" & SqlText(IGST) & "',IGSTOn='" & SqlText(IGSTOn) & "',IGSTAmt='" & SqlText(IGSTAmt) & "',CGST='" & SqlText(CGST) & "',CGSTOn='" & SqlText(CGSTOn) & "',CGSTAmt='" & SqlText(CGSTAmt) & "',SGST='" & SqlText(SGST) & "',SGSTOn='" & SqlText(SGSTOn) & "',SGSTAmt='" & SqlText(SGSTAmt) & "',ExtraBed='" & SqlText(txtExtraBed.Text) & "',ExtraPerson='" & SqlText(txtExtraPerson.Text) & "',Laundry='" & SqlText(txtLaundry.Text) & "',OtherCharges='" & SqlText(txtOtherCharges.Text) & "',ExtraBillingCharges='" & SqlText(txtExtraBillingCharges.Text) & "',Total2='" & SqlText(Total2) & "',Advance='" & SqlText(txtAdvance.Text) & "',NetAmount='" & SqlText(txtNetAmount.Text) & "',Inwords='" & SqlText(InWords) & "' where BookingNo=" & Val(txtBookingNo.Text) & "  "
            End If
            ' Runs whichever statement the branch built. Any exception from here or from the
            ' earlier room update jumps to the Catch and skips the button and lock changes below,
            ' so the form stays editable.
            getSQLResult(strQuery, False)
            If flagInsert = True Then
                lblMsg.Text = "Save successfully."
            Else
                lblMsg.Text = "Update successfully."
            End If
            ' After a successful save the form moves into browse mode. New, Update and Delete
            ' become available, and Save is disabled until something re-enables it.
            cmdNew.Enabled = True
            cmdUpdate.Enabled = True
            cmdDelete.Enabled = True
            cmdSave.Enabled = False
            OnlyRead(True)
            EnabledTruePanel1(False)
            cmdNew.Focus()
        Catch ex As Exception
            ' Only the exception message is shown. Statements that ran before the failure are not
            ' rolled back.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets ReadOnly on the guest, stay and charge text boxes in one call, with True locking them.
    ''' Boxes not listed here, such as txtBookingNo, txtRoomCharges, txtAdvance and txtNetAmount,
    ''' keep whatever ReadOnly state they already had.
    ''' </summary>
    Private Sub OnlyRead(ByVal status As Boolean)
        txtStayHrs.ReadOnly = status
        txtGuestNo.ReadOnly = status
        txtGuestName.ReadOnly = status
        txtCompany.ReadOnly = status
        txtAddress.ReadOnly = status
        txtCity.ReadOnly = status
        txtMobileNo.ReadOnly = status
        txtIdNo.ReadOnly = status
        txtFrom.ReadOnly = status
        txtTo.ReadOnly = status
        txtMale.ReadOnly = status
        txtFemale.ReadOnly = status
        txtChildren.ReadOnly = status
        txtPurpose.ReadOnly = status
        txtDisc.ReadOnly = status
        txtExtraBed.ReadOnly = status
        txtExtraPerson.ReadOnly = status
        txtLaundry.ReadOnly = status
        txtOtherCharges.ReadOnly = status
        txtExtraBillingCharges.ReadOnly = status
    End Sub

    ''' <summary>
    ''' Enables or disables the date pickers and combo boxes, which cannot be made read-only the way
    ''' text boxes are. Submit calls it with False together with OnlyRead(True).
    ''' </summary>
    Private Sub EnabledTruePanel1(ByVal status As Boolean)
        dtpDated.Enabled = status
        cboBookedBy.Enabled = status
        dtpArrival.Enabled = status
        dtpDeparture.Enabled = status
        cboNationality.Enabled = status
        cboSex.Enabled = status
        cboIDType.Enabled = status
        cboRelation.Enabled = status
        cboPlan.Enabled = status
        CboRoomNo.Enabled = status
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then frees the room and removes the booking. Nothing happens when the
    ''' user answers No or when the booking number box is empty.
    ''' </summary>
    Private Sub Delete()
        Dim iAnswer As DialogResult
        Try
            iAnswer = MessageBox.Show("Do you want to delete the record ?", "PATH", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If iAnswer = DialogResult.No Then Exit Sub
            If txtBookingNo.Text <> "" Then

                ' The room freed is the one currently in CboRoomNo, not a value read back from the
                ' stored booking. That matches the stored room only when the combo box still shows
                ' it.
                getSQLResult("Update tblRoomMaster set Status='Ready' where RoomNo='" & SqlText(CboRoomNo.Text) & "' ", False)
                ' "Delete *" is the Access form of DELETE. As in Submit, Val turns the box text
                ' into the numeric key.
                getSQLResult("Delete * from tblRoomBooking where BookingNo=" & Val(txtBookingNo.Text) & "  ", False)
                Call ClearText()
                lblMsg.Text = "Delete successfully."
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the form from the first row of the given query, so a query matching several bookings
    ''' shows only one. When no row comes back, ClearText runs instead.
    ''' </summary>
    Private Sub load(ByVal strsql As String)
        Try
            Dim dsDetails As New DataSet
            Dim sdaDetails As OleDbDataAdapter
            Dim drRow As DataRow
            dsDetails.Clear()
            sdaDetails = New OleDbDataAdapter(strsql, conSoft)
            sdaDetails.Fill(dsDetails, "tblRoomBooking")
            ' Only the first row is used. Columns not read here, such as Total, Total2, InWords,
            ' NoofPerson and the IGST/CGST/SGST fields, keep the values they had before this call.
            If dsDetails.Tables("tblRoomBooking").Rows.Count > 0 Then
                drRow = dsDetails.Tables("tblRoomBooking").Rows(0)
                txtBookingNo.Text = drRow.Item("BookingNo").ToString
                ' The stored date is formatted with the picker's own CustomFormat, so the text
                ' assigned is in the pattern the picker expects. With a format of dd/MM/yyyy, for
                ' example, the string is built as {0:dd/MM/yyyy}.
                dtpDated.Text = String.Format("{0:" & dtpDated.CustomFormat & "}", drRow.Item("Dated"))
                dtpArrival.Text = String.Format("{0:" & dtpArrival.CustomFormat & "}", drRow.Item("Arrival"))
                dtpDeparture.Text = String.Format("{0:" & dtpDeparture.CustomFormat & "}", drRow.Item("Departure"))
                txtStayHrs.Text = drRow.Item("StayHrs").ToString
                txtGuestNo.Text = drRow.Item("GuestNo").ToString
                txtGuestName.Text = drRow.Item("GuestName").ToString
                txtCompany.Text = drRow.Item("Company").ToString
                txtAddress.Text = drRow.Item("Address").ToString
                txtCity.Text = drRow.Item("City").ToString
                cboSex.Text = drRow.Item("Sex").ToString
                cboNationality.Text = drRow.Item("Nationality").ToString
                txtMobileNo.Text = drRow.Item("MobileNo").ToString
                cboIDType.Text = drRow.Item("IdType").ToString
                txtIdNo.Text = drRow.Item("IdNo").ToString
                txtFrom.Text = drRow.Item("From1").ToString
                txtTo.Text = drRow.Item("To1").ToString
                txtMale.Text = drRow.Item("Male").ToString
                txtFemale.Text = drRow.Item("Female").ToString
                txtChildren.Text = drRow.Item("Children").ToString
                cboRelation.Text = drRow.Item("Relation").ToString
                txtPurpose.Text = drRow.Item("Purpose").ToString
                cboPlan.Text = drRow.Item("Plan").ToString
                ' CBool parses the text "True" or "False". A Null column gives "", which CBool
                ' rejects, so the Catch shows the error and the fields after this one are left
                ' unchanged.
                chkComplemantary.Checked = CBool(drRow.Item("Complementary").ToString)
                chkBedsheet.Checked = CBool(drRow.Item("Bedsheet").ToString)
                chkBlanket.Checked = CBool(drRow.Item("Blanket").ToString)
                chkTowel.Checked = CBool(drRow.Item("Towel").ToString)
                chkPillow.Checked = CBool(drRow.Item("Pillow").ToString)

                chkSleeper.Checked = CBool(drRow.Item("Sleeper").ToString)
                chkRemote.Checked = CBool(drRow.Item("Remote").ToString)
                chkAllOut.Checked = CBool(drRow.Item("AllOut").ToString)

                cboBookedBy.Text = drRow.Item("BookedBy").ToString
                ' These values go into form-level strings rather than controls, because Submit
                ' writes them back from the same fields.
                Commission = drRow.Item("Commission").ToString
                Tax = drRow.Item("Tax").ToString
                NetReceivable = drRow.Item("NetReceivable").ToString
                txtCategory.Text = drRow.Item("RoomCategory").ToString
                CboRoomNo.Text = drRow.Item("RoomNo").ToString
                txtRoomCharges.Text = drRow.Item("RoomCharges").ToString

                txtDisc.Text = drRow.Item("Disc").ToString
                txtDiscAmt.Text = drRow.Item("DiscAmt").ToString
                GSTPer = drRow.Item("GST").ToString
                GSTOn = drRow.Item("GSTOn").ToString
                txtGSTAmt.Text = drRow.Item("GSTAmt").ToString

                txtExtraBed.Text = drRow.Item("ExtraBed").ToString
                txtExtraPerson.Text = drRow.Item("ExtraPerson").ToString
                txtLaundry.Text = drRow.Item("Laundry").ToString
                txtOtherCharges.Text = drRow.Item("OtherCharges").ToString
                txtExtraBillingCharges.Text = drRow.Item("ExtraBillingCharges").ToString
                txtAdvance.Text = drRow.Item("Advance").ToString
                txtNetAmount.Text = drRow.Item("NetAmount").ToString

                sdaDetails.Dispose()
                dsDetails.Dispose()
            Else
                Call ClearText()
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up a room's master row and copies its category, rate and GST percentage onto the form.
    ''' When nothing is found, it blanks the first two and sets GSTPer to "0".
    ''' </summary>
    Private Sub loadRoomNo(ByVal strsql As String)
        Try
            Dim dsDetails As New DataSet
            Dim sdaDetails As OleDbDataAdapter
            Dim drRow As DataRow
            dsDetails.Clear()
            sdaDetails = New OleDbDataAdapter(strsql, conSoft)
            sdaDetails.Fill(dsDetails, "tblRoomMaster")
            If dsDetails.Tables("tblRoomMaster").Rows.Count > 0 Then
                drRow = dsDetails.Tables("tblRoomMaster").Rows(0)
                txtCategory.Text = drRow.Item("Category").ToString
                txtRoomCharges.Text = drRow.Item("RoomCharges").ToString
                ' GSTPer is the same field Submit writes to the GST column. Choosing a room
                ' therefore changes the GST rate that will be saved with the booking.
                GSTPer = drRow.Item("GST").ToString


                sdaDetails.Dispose()
                dsDetails.Dispose()
            Else
                ' These empty values are later turned into "0.00" by txtFormat.
                txtCategory.Text = ""
                txtRoomCharges.Text = ""
                GSTPer = "0"
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Normalises every amount used by Submit to a two-decimal string: an empty value becomes
    ''' "0.00", and any other value is parsed with CDec and reformatted. For example, "1500" becomes
    ''' "1500.00" and "7.5" becomes "7.50". Text that CDec cannot parse throws to the caller, since
    ''' there is no Try here.
    ''' </summary>
    Private Sub txtFormat()
        If txtRoomCharges.Text = "" Then
            txtRoomCharges.Text = "0.00"
        Else
            ' CDec and Format follow the current culture, so the decimal separator accepted and
            ' produced depends on the machine's regional settings.
            txtRoomCharges.Text = Format(CDec(txtRoomCharges.Text), "0.00")
        End If

        ' The form-level strings get the same treatment as the text boxes, because Submit quotes
        ' them directly into SQL.
        If Commission = "" Then
            Commission = "0.00"
        Else
            Commission = Format(CDec(Commission), "0.00")
        End If

        If Tax = "" Then
            Tax = "0.00"
        Else
            Tax = Format(CDec(Tax), "0.00")
        End If

        If NetReceivable = "" Then
            NetReceivable = "0.00"
        Else
            NetReceivable = Format(CDec(NetReceivable), "0.00")
        End If

        If txtAdvance.Text = "" Then
            txtAdvance.Text = "0.00"
        Else
            txtAdvance.Text = Format(CDec(txtAdvance.Text), "0.00")
        End If

        If txtNetAmount.Text = "" Then
            txtNetAmount.Text = "0.00"
        Else
            txtNetAmount.Text = Format(CDec(txtNetAmount.Text), "0.00")
        End If

        If Total = "" Then
            Total = "0.00"
        Else
            Total = Format(CDec(Total), "0.00")
        End If

        If txtDisc.Text = "" Then
            txtDisc.Text = "0.00"
        Else
            txtDisc.Text = Format(CDec(txtDisc.Text), "0.00")
        End If

        If txtDiscAmt.Text = "" Then
            txtDiscAmt.Text = "0.00"
        Else
            txtDiscAmt.Text = Format(CDec(txtDiscAmt.Text), "0.00")
        End If
        ' After this pass, a GSTPer set to "0" by loadRoomNo becomes "0.00".
        If GSTPer = "" Then
            GSTPer = "0.00"
        Else
            GSTPer = Format(CDec(GSTPer), "0.00")
        End If
        If GSTOn = "" Then
            GSTOn = "0.00"
        Else
            GSTOn = Format(CDec(GSTOn), "0.00")
        End If
        If txtGSTAmt.Text = "" Then
            txtGSTAmt.Text = "0.00"
        Else
            txtGSTAmt.Text = Format(CDec(txtGSTAmt.Text), "0.00")
        End If

        If IGST = "" Then
            IGST = "0.00"
        Else
            IGST = Format(CDec(IGST), "0.00")
        End If
        If IGSTOn = "" Then
            IGSTOn = "0.00"
        Else
            IGSTOn = Format(CDec(IGSTOn), "0.00")
        End If
        If IGSTAmt = "" Then
            IGSTAmt = "0.00"
        Else
            IGSTAmt = Format(CDec(IGSTAmt), "0.00")
        End If

        If CGST = "" Then
            CGST = "0.00"
        Else
            CGST = Format(CDec(CGST), "0.00")
        End If
        If CGSTOn = "" Then
            CGSTOn = "0.00"
        Else
            CGSTOn = Format(CDec(CGSTOn), "0.00")
        End If
        If CGSTAmt = "" Then
            CGSTAmt = "0.00"
        Else
            CGSTAmt = Format(CDec(CGSTAmt), "0.00")
        End If
        If SGST = "" Then
            SGST = "0.00"
        Else
            SGST = Format(CDec(SGST), "0.00")
        End If
        If SGSTOn = "" Then
            SGSTOn = "0.00"
        Else
            SGSTOn = Format(CDec(SGSTOn), "0.00")
        End If
        If SGSTAmt = "" Then
            SGSTAmt = "0.00"
        Else
            SGSTAmt = Format(CDec(SGSTAmt), "0.00")
        End If
        If txtExtraBed.Text = "" Then
            txtExtraBed.Text = "0.00"
        Else
            txtExtraBed.Text = Format(CDec(txtExtraBed.Text), "0.00")
        End If
        If txtExtraPerson.Text = "" Then
            txtExtraPerson.Text = "0.00"
        Else
            txtExtraPerson.Text = Format(CDec(txtExtraPerson.Text), "0.00")
        End If

        If txtLaundry.Text = "" Then
            txtLaundry.Text = "0.00"
        Else
            txtLaundry.Text = Format(CDec(txtLaundry.Text), "0.00")
        End If
        If txtOtherCharges.Text = "" Then
            txtOtherCharges.Text = "0.00"
        Else
            txtOtherCharges.Text = Format(CDec(txtOtherCharges.Text), "0.00")
        End If
        If txtExtraBillingCharges.Text = "" Then
            txtExtraBillingCharges.Text = "0.00"
        Else
            txtExtraBillingCharges.Text = Format(CDec(txtExtraBillingCharges.Text), "0.00")
        End If
        ' Total2 is the last field normalised, and its result is stored as text in the Total2
        ' column by both the insert and the update.
        If Total2 = "" Then
            Total2 = "0.00"
        Else
            Total2 = Format(CDec(Total2), "0.00")
        End If
    End Sub

End Class
End Namespace
