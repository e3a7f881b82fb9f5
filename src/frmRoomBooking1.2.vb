' Implements the room booking form's load, lookup, billing, printing and numbering logic, working
' through form controls and shared variables that it does not declare. On load, the arrival date
' is limited to the range of the MDI form's year pickers. If RoomNoForBooking is set, the form
' either starts a new check-in for that room or queries that room's checked-in booking.
' TotalCalculation turns the charge, stay, discount, GST and advance inputs into the displayed
' amounts and shared tax figures. Print builds a report dataset for the current booking number,
' and AutoCode proposes the next booking number.
Option Explicit On
Option Strict Off
Imports CrystalDecisions.CrystalReports.Engine


Imports System.Data.OleDb
Imports System.Data.SqlClient

Namespace PATH
Partial Public Class frmRoomBooking1
    Inherits System.Windows.Forms.Form

    Private Sub frmRoomBooking_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMsg.Text = ""

        flagCombo = False
        dtpArrival.MinDate = MDIForm.dtpFYear1.Value
        dtpArrival.MaxDate = MDIForm.dtpFYear2.Value

        dtpNow.Value = Now
        cmdNew.Focus()
        ' An empty RoomNoForBooking skips both paths, leaving a blank form focused on cmdNew.
        If RoomNoForBooking <> "" Then

            If RoomRequest = "CheckIn" Then
                ' The new entry is started before the room number is set, and RoomNoForBooking is
                ' cleared afterwards so the request is used only once. Doubling single quotes
                ' keeps the room number inside its SQL literal.
                CmdNew_Click(Me, e)
                CboRoomNo.Text = RoomNoForBooking
                loadRoomNo("Select * from tblRoomMaster where RoomNo='" & Replace(CboRoomNo.Text, "'", "''") & "'")
                RoomNoForBooking = ""
            Else
                load("Select * from tblRoomBooking where RoomNo='" & Replace(RoomNoForBooking, "'", "''") & "' and Status='CheckIn'")

            End If
        End If
    End Sub
    Private Sub loadGuest(ByVal strsql As String)
        Try
            Dim myadapter As OleDbDataAdapter

            Dim mydataset As New DataSet
            Dim myrow As DataRow
            mydataset.Clear()
            myadapter = New OleDb.OleDbDataAdapter(strsql, conSoft)
            myadapter.Fill(mydataset, "tblGuestMaster")

            ' Only the first matching row is used. With no match every guest field is cleared, so
            ' details from an earlier guest do not remain.
            If mydataset.Tables("tblGuestMaster").Rows.Count > 0 Then
                myrow = mydataset.Tables("tblGuestMaster").Rows(0)
                txtGuestNo.Text = myrow.Item("GuestNo").ToString
                txtGuestName.Text = myrow.Item("GuestName").ToString
                txtCompany.Text = myrow.Item("Company").ToString
                txtAddress.Text = myrow.Item("Address").ToString
                txtCity.Text = myrow.Item("City").ToString
                cboSex.Text = myrow.Item("Sex").ToString
                cboNationality.Text = myrow.Item("Nationality").ToString
                txtMobileNo.Text = myrow.Item("MobileNo").ToString
                cboIDType.Text = myrow.Item("IdType").ToString
                txtIdNo.Text = myrow.Item("IdNo").ToString

                myadapter.Dispose()
                mydataset.Dispose()
            Else
                txtGuestNo.Text = ""
                txtGuestName.Text = ""
                txtCompany.Text = ""
                txtAddress.Text = ""
                txtCity.Text = ""
                cboSex.Text = ""
                cboNationality.Text = ""
                txtMobileNo.Text = ""
                cboIDType.Text = ""
                txtIdNo.Text = ""

            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub Print()
        Try
            Dim rptDoc As New CryRoomBooking001

            Dim frmReport As New frmReport

            ' Val turns a blank or non-numeric booking number into 0. tblCompany is listed without
            ' a join condition, so each company row is paired with the booking row.
            strQuery = "SELECT * FROM tblCompany, tblRoomBooking where BookingNo=" & Val(txtBookingNo.Text) & ""
            strQuery2 = "SELECT * FROM tblCompany"
            Dim reportds As New DataSet
            Dim mydataadapter As OleDb.OleDbDataAdapter
            reportdastudent = New OleDb.OleDbDataAdapter(strQuery, conSoft)
            reportdastudent.Fill(reportds, "QryRoomBooking")
            reportdastudent.Dispose()
            mydataadapter = New OleDb.OleDbDataAdapter(strQuery2, conSoft)
            mydataadapter.Fill(reportds, "QryCompany")
            mydataadapter.Dispose()
            reportds.Dispose()
            rptDoc.Database.Tables(0).SetDataSource(reportds)


            frmReport.CRV1.ReportSource = rptDoc
            frmReport.CRV1.RefreshReport()
            frmReport.Show()
            frmReport.CRV1.PrintReport()

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub


    Private Sub TotalCalculation()
        ' A departure on the arrival day gives 0 days, which is raised to 1 so at least one day is
        ' charged.
        StayDays = DateDiff(DateInterval.Day, dtpArrival.Value, dtpDeparture.Value)
        If Val(StayDays) = "0" Then
            StayDays = "1"
        End If
        NoofPerson = Val(txtMale.Text) + Val(txtFemale.Text) + Val(txtChildren.Text)
        ' Example with charges 1000, 3 days, 10% discount and GSTPer 12: Total is 3000.00, the
        ' discount is 300.00, GSTOn is 2700.00 and GST is 324.00.
        Total = Format(CDec(Val(txtRoomCharges.Text) * Val(StayDays)), "0.00")
        txtDiscAmt.Text = Format(CDec(Val(Total) * Val(txtDisc.Text) / 100), "0.00")
        GSTOn = Format(CDec(Val(Total) - Val(txtDiscAmt.Text)), "0.00")
        txtGSTAmt.Text = Format(CDec(Val(GSTOn) * Val(GSTPer) / 100), "0.00")
        IGST = Val(GSTPer)
        IGSTOn = Val(GSTOn)
        IGSTAmt = Val(txtGSTAmt.Text)
        ' The GST rate and amount are split evenly between CGST and SGST, so the example gives 6%
        ' and 162 each, while IGST keeps the full figures.
        CGST = Val(GSTPer) / 2
        CGSTOn = Val(GSTOn)
        CGSTAmt = Val(txtGSTAmt.Text) / 2
        SGST = Val(GSTPer) / 2
        SGSTOn = Val(GSTOn)
        SGSTAmt = Val(txtGSTAmt.Text) / 2
        Total2 = Val(Total) + Val(txtGSTAmt.Text) - Val(txtDiscAmt.Text)
        ' Unlike Total2, the net amount also subtracts the advance. With an advance of 500 the
        ' example gives 3000 + 324 - (300 + 500) = 2524.00.
        txtNetAmount.Text = Format(CDec(Val(Val(Total) + Val(txtGSTAmt.Text)) - Val((Val(txtDiscAmt.Text)) + Val(txtAdvance.Text))), "0.00")
        PayAmount = Val(txtNetAmount.Text)
        NumToWord()
    End Sub
    Private Sub AutoCode()
        mytable = GetSQLResult("Select max(BookingNo) from tblRoomBooking  ", False)
        ' An empty or null maximum gives Val 0, so numbering then starts at 1.
        txtBookingNo.Text = Val(mytable.Rows(0).Item(0).ToString) + 1
    End Sub


End Class
End Namespace
