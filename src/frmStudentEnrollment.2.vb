Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Namespace PATH
Partial Public Class frmStudentEnrollment
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs MaxId before loadindividual because the query reads txtId, so the form opens on the
    ''' record with the largest Id. flagInsert is cleared, so a later Submit updates rather than
    ''' inserts until another path sets it.
    ''' </summary>
    Private Sub frmStudentEnrollment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MaxId()
        GeneralOpen = False
        FillCombobox()
        loadindividual("select * from tblAdmission where Id ='" & txtId.Text & "'")

        cmdSubmit.Enabled = False
        flagInsert = False

        gridView.Visible = False
        cmdClose.Visible = False
        cmdPrint.Visible = False

        GroupBox2.Visible = False
        lblMsg.Text = ""

        cmdNew.Focus()
    End Sub
    ''' <summary>
    ''' Soft delete: the row stays in tblAdmission, marked with DeleteMode='Y' and stamped with the
    ''' current time in DateTime1. Answering No leaves the table untouched. When Id is Nothing, an
    ''' empty string is bound, so no row matches.
    ''' </summary>
    Private Sub DeleteMode()
        Try
            Dim DateTime1 As String
            Dim result As DialogResult = MessageBox.Show("Do you want to delete the record ?", "Soft", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.No Then Exit Sub

            ' Now is converted to a String through implicit conversion, so the stored text follows
            ' the current culture's date format. It is concatenated into the SQL text, while Id is
            ' bound as a parameter.
            DateTime1 = Now
            strQuery = "update tblAdmission set DeleteMode='Y',DateTime1='" & DateTime1 & "' where Id=?  "
            dbSqlCommand = New OleDbCommand
            dbSqlCommand.Connection = conSoft
            dbSqlCommand.CommandText = strQuery
            dbSqlCommand.CommandType = System.Data.CommandType.Text
            dbSqlCommand.Parameters.AddWithValue("?", If(Id, ""))
            dbSqlCommand.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Takes the largest Id in tblAdmission, writes it into txtId and returns it. An empty table
    ''' gives DBNull, which becomes "". Max on the Id text orders by characters, and AutoCode
    ''' zero-pads the numeric part, so "A0000042" sorts above "A0000009". The value comes from
    ''' ExecuteScalar, not from the filled DataSet.
    ''' </summary>
    Private Function MaxId() As String
        Dim ds As DataSet = New DataSet
        strQuery = "Select max(Id) from tblAdmission "
        Dim command As OleDbCommand = New OleDbCommand(strQuery, conSoft)
        Dim dataAdp As OleDbDataAdapter = New OleDbDataAdapter(command)
        dataAdp.Fill(ds)
        txtId.Text = IIf(IsDBNull(command.ExecuteScalar), "", command.ExecuteScalar)
        dataAdp.Dispose()
        ds.Dispose()
        command.Dispose()
        Return txtId.Text
    End Function


    ''' <summary>
    ''' Uses the same pattern as MaxId: the largest Name among the Session rows of tblGeneralMaster,
    ''' by the column's text ordering, becomes the combo's text and the return value. No session
    ''' rows leaves the combo empty.
    ''' </summary>
    Private Function MaxSession() As String
        Dim ds As DataSet = New DataSet
        strQuery = "Select max(Name) from tblGeneralMaster where Groupp='Session' "
        Dim command As OleDbCommand = New OleDbCommand(strQuery, conSoft)
        Dim dataAdp As OleDbDataAdapter = New OleDbDataAdapter(command)
        dataAdp.Fill(ds)
        cboSession.Text = IIf(IsDBNull(command.ExecuteScalar), "", command.ExecuteScalar)
        dataAdp.Dispose()
        ds.Dispose()
        command.Dispose()
        Return cboSession.Text
    End Function

    ''' <summary>
    ''' Builds the next admission Id from the current maximum. Example: "A0000041" gives "0000041"
    ''' after Mid drops the first character, 42 after adding 1, "0000042" after padding, and
    ''' "A0000042" with the prefix. An empty table starts at "A0000001". The result is also left in
    ''' the shared var, which FeeEntryUpdation later uses as the tblFeeStatus Id.
    ''' </summary>
    Private Function AutoCode() As String
        Dim ds As DataSet = New DataSet
        Dim Str1 As String
        strQuery = "Select max(Id) from tblAdmission "
        Dim command As OleDbCommand = New OleDbCommand(strQuery, conSoft)
        Dim dataAdp As OleDbDataAdapter = New OleDbDataAdapter(command)
        dataAdp.Fill(ds)
        Str1 = IIf(IsDBNull(command.ExecuteScalar), "", command.ExecuteScalar)
        If Str1 = "" Then
            var = "A0000001"
        Else
            Dim Str2 As String
            Dim Str3 As String

            var = Str1
            Str2 = Mid(var, 2, var.Length)
            ' Str2 is a String and 1 is an Integer, so late-bound conversion performs numeric
            ' addition and leading zeros are dropped.
            var = Str2 + 1
            Str3 = Format(CType(var, Integer), "0000000")
            var = "A" & Str3
        End If
        dataAdp.Dispose()
        ds.Dispose()
        command.Dispose()
        Return var
    End Function

    ''' <summary>
    ''' Normalises the inputs, validates five required fields and then inserts or updates according
    ''' to flagInsert. It then adds the fee-status row and resets the buttons. The first failing
    ''' check shows a message, focuses its control and exits with nothing written. Any database
    ''' error is caught here and shown in a message box.
    ''' </summary>
    Private Sub Submit()
        Try

            ' Upper-casing matters because FeeEntryUpdation compares the hostel and transport
            ' flags with "Y", so a typed "y" still counts.
            txtReserve.Text = UCase(txtReserve.Text)
            txtHandicapped.Text = UCase(txtHandicapped.Text)
            txtBackward.Text = UCase(txtBackward.Text)
            txtHostelFacility.Text = UCase(txtHostelFacility.Text)
            txtTransportFacility.Text = UCase(txtTransportFacility.Text)

            ' A blank fee is stored as "0.00" rather than as an empty string.
            If txtInstituteFee.Text = "" Then
                txtInstituteFee.Text = "0.00"
            End If

            ' The name is rebuilt from its three parts on every submit, so the stored Name always
            ' follows the separate fields. Trim removes only the outer spaces.
            txtName.Text = Trim(txtFirst.Text & " " & txtMiddle.Text & " " & txtSurname.Text)
            txtName.Text = StrConv(txtName.Text, vbProperCase, 3)

            If txtName.Text = "" Then
                MsgBox("Please enter name.")
                txtFirst.Focus()
                Exit Sub
            End If

            If cboBatch.Text = "" Then
                MsgBox("Please select Batch.")
                cboBatch.Focus()
                Exit Sub
            End If

            If cboSession.Text = "" Then
                MsgBox("Please select Session.")
                cboSession.Focus()
                Exit Sub
            End If

            If txtCRoll.Text = "" Then
                MsgBox("Please enter Class Roll No.")
                txtCRoll.Focus()
                Exit Sub
            End If

            If cboBranchA.Text = "" Then
                MsgBox("Please select Branch.")
                cboBranchA.Focus()
                Exit Sub
            End If

            ' OLE DB binds "?" placeholders by position, not by name. The order of the values
            ' array must therefore match the column list exactly, with 74 values for the insert.
            ' UserId is written to UserIdNew on insert and to UserIdUpdate on update.
            Dim values As String() = New String() {}
            If flagInsert = True Then
                strQuery = "insert into tblAdmission(UserIdNew,Id,SLNo,RollNo,RegnNo,Dated,Tittle,FirstName,Middle,Surname,Name,Father,Mother,Dob,AgeOn,Religion,State,Nationality,Sex,AIRollNo,AIFormNo,AIRank,Category,BranchA,BranchB,BranchC,BranchD,MBoard,MPYear,MMarks,MAttempts,MSubject,IBoard,IPYear,IMarks,IAttempts,ISubject,Qualification,School,Email,DDNo,DDDate,DDBank,DDCity,CAddress,CCity,CPin,CTelephone,CMobile,PAddress,PCity,PPin,PTelephone,PMobile,LAddress,LCity,LPin,LTelephone,LMobile,Programme,Course,Level1,AdmittedTo,Caste,Reserve,Handicapped,Backward,Home,InstituteFee,HostelFacility,TransportFacility,Session1,CRollNo,Batch) values( " & _
                    "?,?,?,?,?,?,?,?,?,?," & _
                    "?,?,?,?,?,?,?,?,?,?," & _
                    "?,?,?,?,?,?,?,?,?,?," & _
                    "?,?,?,?,?,?,?,?,?,?," & _
                    "?,?,?,?,?,?,?,?,?,?," & _
                    "?,?,?,?,?,?,?,?,?,?," & _
                    "?,?,?,?,?,?,?,?,?,?," & _
                    "?,?,?,?)"
                values = New String() {"" & UserId, txtId.Text, txtSlNo.Text, txtRollNo.Text, txtRegnNo.Text, dtpDated.Text, cboTittle.Text, txtFirst.Text, txtMiddle.Text, txtSurname.Text, txtName.Text, txtFather.Text, txtMother.Text, dtpDOB.Text, dtpAgeOn.Text, txtReligion.Text, txtState.Text, txtNationality.Text, cboSex.Text, txtAIRollNo.Text, txtAIFormNo.Text, txtAIRank.Text, cboCategory.Text, cboBranchA.Text, cboBranchB.Text, cboBranchC.Text, cboBranchD.Text, txtMBoard.Text, txtMPYear.Text, txtMMarks.Text, txtMAttempts.Text, txtMSubject.Text, txtIBoard.Text, txtIPYear.Text, txtIMarks.Text, txtIAttempts.Text, txtISubject.Text, txtQualification.Text, txtSchool.Text, txtEmail.Text, txtDDNo.Text, dtpDDDate.Text, txtDDBank.Text, txtDDCity.Text, txtCAddress.Text, txtCCity.Text, txtCPin.Text, txtCTelephone.Text, txtCMobile.Text, txtPAddress.Text, txtPCity.Text, txtPPin.Text, txtPTelephone.Text, txtPMobile.Text, txtLAddress.Text, txtLCity.Text, txtLPin.Text, txtLTelephone.Text, txtLMobile.Text, txtProgramme.Text, txtCourse.Text, txtLevel.Text, txtAdmittedTo.Text, txtCaste.Text, txtReserve.Text, txtHandicapped.Text, txtBackward.Text, txtHome.Text, txtInstituteFee.Text, txtHostelFacility.Text, txtTransportFacility.Text, cboSession.Text, txtCRoll.Text, cboBatch.Text}
            ElseIf flagInsert = False Then
                ' The update binds txtId twice: once to set Id and once, last in the array, for
                ' the where clause. The row is located by whatever Id is currently in the text
                ' box.
                strQuery = "update tblAdmission set UserIdUpdate=?,Id=?,SlNo=?,RollNo=?,RegnNo=?,Dated=?,Tittle=?,FirstName=?,Middle=?,Surname=?,Name=?,Father=?,Mother=?,DOB=?,AgeOn=?,Religion=?,State=?,Nationality=?,Sex=?,AIRollNo=?,AIFormNo=?,AIRank=?,Category=?,BranchA=?,BranchB=?,BranchC=?,BranchD=?,MBoard=?,MPYear=?,MMarks=?,MAttempts=?,MSubject=?,IBoard=?,IPYear=?,IMarks=?,IAttempts=?,ISubject=?,Qualification=?,School=?,Email=?,DDNo=?,DDDate=?,DDBank=?,DDCity=?,CAddress=?,CCity=?,CPin=?,CTelephone=?,CMobile=?,PAddress=?,PCity=?,PPin=?,PTelephone=?,PMobile=?,LAddress=?,LCity=?,LPin=?,LTelephone=?,LMobile=?,Programme=?,Course=?,Level1=?,AdmittedTo=?,Caste=?,Reserve=?,Handicapped=?,Backward=?,Home=?," & _
                "InstituteFee=?,HostelFacility=?,TransportFacility=?,Session1=?,CRollNo=?,Batch=? where Id=?  "
                values = New String() {"" & UserId, txtId.Text, txtSlNo.Text, txtRollNo.Text, txtRegnNo.Text, dtpDated.Text, cboTittle.Text, txtFirst.Text, txtMiddle.Text, txtSurname.Text, txtName.Text, txtFather.Text, txtMother.Text, dtpDOB.Text, dtpAgeOn.Text, txtReligion.Text, txtState.Text, txtNationality.Text, cboSex.Text, txtAIRollNo.Text, txtAIFormNo.Text, txtAIRank.Text, cboCategory.Text, cboBranchA.Text, cboBranchB.Text, cboBranchC.Text, cboBranchD.Text, txtMBoard.Text, txtMPYear.Text, txtMMarks.Text, txtMAttempts.Text, txtMSubject.Text, txtIBoard.Text, txtIPYear.Text, txtIMarks.Text, txtIAttempts.Text, txtISubject.Text, txtQualification.Text, txtSchool.Text, txtEmail.Text, txtDDNo.Text, dtpDDDate.Text, txtDDBank.Text, txtDDCity.Text, txtCAddress.Text, txtCCity.Text, txtCPin.Text, txtCTelephone.Text, txtCMobile.Text, txtPAddress.Text, txtPCity.Text, txtPPin.Text, txtPTelephone.Text, txtPMobile.Text, txtLAddress.Text, txtLCity.Text, txtLPin.Text, txtLTelephone.Text, txtLMobile.Text, txtProgramme.Text, txtCourse.Text, txtLevel.Text, txtAdmittedTo.Text, txtCaste.Text, txtReserve.Text, txtHandicapped.Text, txtBackward.Text, txtHome.Text, txtInstituteFee.Text, txtHostelFacility.Text, txtTransportFacility.Text, cboSession.Text, txtCRoll.Text, cboBatch.Text, txtId.Text}
            End If

            ' The admission row is written before the fee-status step. If the write throws,
            ' FeeEntryUpdation is skipped and the buttons keep their current state.
            ExecuteWithValues(strQuery, values)
            FeeEntryUpdation()

            cmdNew.Enabled = True
            cmdUpdate.Enabled = True
            cmdDelete.Enabled = True
            cmdExit.Enabled = True
            cmdGrid.Enabled = True
            cmdSubmit.Enabled = False

            gridView.Visible = False
            cmdClose.Visible = False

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
    ''' Copies the first row of the query into the shared DevFee, Others, Caution, Misc, HostelFee
    ''' and TransportFee fields as strings. With no rows, all six fields become "". On an error, the
    ''' message is shown and the fields keep their earlier values.
    ''' </summary>
    Private Sub loadFee1(ByVal strsql As String)
        Try
            Dim RowFee As DataRow
            Dim dsGroup As DataSet = New DataSet
            dsGroup.Clear()

            Dim daOLE As OleDbDataAdapter = New OleDbDataAdapter(strsql, conSoft)
            daOLE.Fill(dsGroup, "tblFeeStructure")

            If dsGroup.Tables("tblFeeStructure").Rows.Count > 0 Then

                RowFee = dsGroup.Tables("tblFeeStructure").Rows(0)
                DevFee = RowFee.Item("DevelopmentFee").ToString
                Others = RowFee.Item("OtherFee").ToString
                Caution = RowFee.Item("CautionMoney").ToString
                Misc = RowFee.Item("MiscellaneousFee").ToString
                HostelFee = RowFee.Item("HostelFee").ToString
                TransportFee = RowFee.Item("TransportationFee").ToString

                daOLE.Dispose()
                dsGroup.Dispose()
            Else
                DevFee = ""
                Others = ""
                Caution = ""
                Misc = ""
                HostelFee = ""
                TransportFee = ""
            End If


        Catch
            MsgBox(Err.Description)

        End Try
    End Sub

    ''' <summary>
    ''' Works like loadFee1, but fills only SemFee and ExamFee, from the first matching row of
    ''' tblFeeStructure2.
    ''' </summary>
    Private Sub loadFee2(ByVal strsql As String)
        Try
            Dim RowFee As DataRow
            Dim dsGroup As DataSet = New DataSet
            dsGroup.Clear()

            Dim daOLE As OleDbDataAdapter = New OleDbDataAdapter(strsql, conSoft)
            daOLE.Fill(dsGroup, "tblFeeStructure2")

            If dsGroup.Tables("tblFeeStructure2").Rows.Count > 0 Then

                RowFee = dsGroup.Tables("tblFeeStructure2").Rows(0)
                SemFee = RowFee.Item("SemesterFee").ToString
                ExamFee = RowFee.Item("ExamFee").ToString

                daOLE.Dispose()
                dsGroup.Dispose()
            Else
                SemFee = ""
                ExamFee = ""
            End If

        Catch
            MsgBox(Err.Description)

        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the shared fee fields, then creates a tblFeeStatus row only when none exists for
    ''' this admission number. Because of that check, repeated submits of the same record do not add
    ''' duplicate rows.
    ''' </summary>
    Private Sub FeeEntryUpdation()
        loadFee1("Select * from tblFeeStructure")
        ' Single quotes in the session text are doubled, so a quote inside the session name stays
        ' within the SQL literal.
        loadFee2("Select * from tblFeeStructure2 where session1 = '" & Replace(cboSession.Text, "'", "''") & "'")

        If isidexist("select count(AdmNo) from tblFeeStatus where AdmNo = '" & txtId.Text & "' ") = False Then

            ' A student with hostel or transport marked "Y" gets a row with no monthly flags set.
            ' Any other student gets all twelve months from PaidApr to PaidMar pre-marked 'Y'.
            If txtHostelFacility.Text = "Y" Or txtTransportFacility.Text = "Y" Then
                strQuery = "Insert into tblFeeStatus(Id,AdmNo,Name,Branch,Session1) values(?,?,?,?,?)"
            Else
                strQuery = "Insert into tblFeeStatus(Id,AdmNo,Name,Branch,Session1,PaidApr,PaidMay,PaidJun,PaidJul,PaidAug,PaidSep,PaidOct,PaidNov,PaidDec,PaidJan,PaidFeb,PaidMar) values(?,?,?,?,?,'Y','Y','Y','Y','Y','Y','Y','Y','Y','Y','Y','Y')"
            End If

            ' The Id column takes var, the value AutoCode last produced, while AdmNo takes the
            ' admission Id from txtId.
            ExecuteWithValues(strQuery, "" & var, txtId.Text, txtName.Text, cboBranchA.Text, cboSession.Text)
        End If
    End Sub

    ''' <summary>
    ''' Adds one positional parameter per value, every one as a String, and runs the statement. The
    ''' number of values must equal the number of "?" marks. The Using block disposes the command
    ''' even when ExecuteNonQuery throws, and the exception then reaches the caller's Catch.
    ''' </summary>
    Private Sub ExecuteWithValues(ByVal query As String, ByVal ParamArray values() As String)
        Using command As New OleDbCommand(query, conSoft)
            command.CommandType = System.Data.CommandType.Text
            For Each value As String In values
                command.Parameters.AddWithValue("?", value)
            Next
            command.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Loads the admission chosen in the grid, using the Id in column 1 of the current row. The row
    ''' index is kept in rowcounter. Clearing flagInsert makes the next Submit an update of that
    ''' record. Nothing happens when the grid shows no rows.
    ''' </summary>
    Private Sub GridClick()
        If gridView.VisibleRowCount > 0 Then
            Dim rowno As Integer
            rowno = gridView.CurrentRowIndex
            rowcounter = rowno
            strQuery = "select * from tblAdmission where Id ='" & gridView.Item(rowno, 1) & "' "
            loadindividual(strQuery)
            flagInsert = False
        End If
    End Sub

End Class
End Namespace
