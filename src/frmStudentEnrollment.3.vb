' Loads, lists, blanks and deletes student admission rows from tblAdmission on this form, and
' steers keyboard entry between its fields. A record reaches the controls when a cboUpdate
' selection or delete() builds an Id query and loadindividual copies the first returned row into
' the boxes, or calls ClearText when nothing matches. CmdNew_Click and CmdUpdate_Click set
' flagInsert and leave only cmdSubmit enabled until cmdOut2_Click restores the other buttons.
' cmdGrid_Click and cmdClose_Click show and hide the grid that fillgrid fills. The KeyDown
' handlers form a chain in which Enter moves forward and Up or Left moves back.
Imports System.Data.OleDb
Namespace PATH
Partial Public Class frmStudentEnrollment
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Binds gridView to every tblAdmission row, ordered by ID, through the shared mytable field.
    ''' Column sizing and the read-only lock run only when at least one row came back, so an empty
    ''' result is still bound but skips both steps.
    ''' </summary>
    Private Sub fillgrid()
        Try
            ' The select list names 70 columns in a fixed order. The widths array below also has
            ' 70 entries, so adding or removing a column here needs a matching change at the same
            ' position there.
            strQuery = "select UserIdNew,Id,SLNo,Batch,RollNo,RegnNo,Dated,Name,Father,Mother,Dob,AgeOn,Religion,State,Nationality,Sex,CRollNo,AIRollNo,AIFormNo,AIRank,Category,BranchA,BranchB,BranchC,BranchD,MBoard,MPYear,MMarks,MAttempts,MSubject,IBoard,IPYear,IMarks,IAttempts,ISubject,Qualification,School,Email,DDNo,DDDate,DDBank,DDCity,CAddress,CCity,CPin,CTelephone,CMobile,PAddress,PCity,PPin,PTelephone,PMobile,LAddress,LCity,LPin,LTelephone,LMobile,Programme,Course,Level1,AdmittedTo,Caste,Reserve,Handicapped,Backward,Home,InstituteFee,HostelFacility,TransportFacility,Session1 from tblAdmission ORDER BY ID"
            mytable = getSQLResult(strQuery, False)
            gridView.DataSource = mytable
            If mytable.Rows.Count > 0 Then
                ' Counted against the select list, every width is 100 except 120 at positions 58
                ' and 64 (Programme, Handicapped), 110 at 61 (AdmittedTo), 150 at 69
                ' (TransportFacility) and 120 at 70 (Session1).
                Dim gridcolwidth() As Integer = New Integer() {100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, _
                100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, _
                100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, _
                100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, _
                100, 100, 100, 100, 100, 100, 100, 100, 100, 120, 100, 100, _
                110, 100, 100, 120, 100, 100, 100, 100, 150, 120}
                SetGridColWidth(mytable, gridView, gridcolwidth, "Ralridex")
                gridView.ReadOnly = True
            End If
        Catch ex As Exception
            ' A failure in the query or the binding is shown in a message box and swallowed, so
            ' cmdGrid_Click still goes on to set CancelButton and focus the grid.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills cboSex with the Groupp values of tblGroupMaster, sorted by Groupp.
    ''' </summary>
    Private Sub FillComboGroup()
        Try
            FillCombo(cboSex, conSoft, "select Groupp from tblGroupMaster order by Groupp ", "Groupp", "")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the admission whose Id is in txtId after a Yes/No confirmation, and refuses when
    ''' either fee book table still holds rows for that admission number. Both guards run before any
    ''' delete, so a refused request changes no table. The admission row is deleted first and its
    ''' tblFeeStatus rows second, so an error between the two leaves the status rows in place.
    ''' </summary>
    Private Sub delete()
        Try

            Dim res As DialogResult = MessageBox.Show("Do you want to delete the record ?", "Soft", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If res = DialogResult.No Then Exit Sub
            ' Replace doubles each single quote, so ab'c becomes ab''c and stays inside the SQL
            ' literal. Every query built from control text in this form quotes values the same
            ' way.
            If isidexist("select count(AdmNo) from tblFeeBook where  AdmNo = '" & Replace(txtId.Text, "'", "''") & "' ") = True Then
                MsgBox("Sorry! This Admission No has some records in Cash Book.")
                Exit Sub
            End If
            If isidexist("select count(AdmNo) from tblFeeBook2 where  AdmNo = '" & Replace(txtId.Text, "'", "''") & "' ") = True Then
                MsgBox("Sorry! This Admission No has some records in Cash Book.")
                Exit Sub
            End If
            ' Both deletes key on the same txtId text: Id in tblAdmission and AdmNo in
            ' tblFeeStatus, the same AdmNo column that the fee book checks test.
            getSQLResult("Delete * from tblAdmission where Id='" & Replace(txtId.Text, "'", "''") & "'  ", False)
            getSQLResult("Delete * from tblFeeStatus where AdmNo='" & Replace(txtId.Text, "'", "''") & "'  ", False)
            ' MaxId runs before the reload, which then reads txtId. When no tblAdmission row
            ' matches that Id, loadindividual blanks the form through ClearText.
            MaxId()
            loadindividual("SELECT * FROM tblAdmission where Id='" & Replace(txtId.Text, "'", "''") & "' ")
            lblMsg.Text = "Delete successfully."
            cmdDelete.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs strsql on conSoft into a fresh DataSet table named tblAdmission and copies only the
    ''' first row into the controls, so a query that matches several rows shows the first of them.
    ''' It needs SELECT * style results, because it reads columns such as Tittle, FirstName, Middle
    ''' and Surname that fillgrid's list omits. A missing column throws, the catch shows the
    ''' message, and any controls already set keep their new values.
    ''' </summary>
    Private Sub loadindividual(ByVal strsql As String)
        Try
            Dim dsTemp As DataSet = New DataSet
            Dim row As DataRow
            dsTemp.Clear()
            Dim da As OleDbDataAdapter = New OleDbDataAdapter(strsql, conSoft)
            da.Fill(dsTemp, "tblAdmission")
            If dsTemp.Tables("tblAdmission").Rows.Count > 0 Then
                row = dsTemp.Tables("tblAdmission").Rows(0)
                txtId.Text = row("Id").ToString
                ' Name lookups on a DataRow fall back to a case-insensitive match, so SLNO here
                ' and SLNo in fillgrid's query reach the same column.
                txtSlNo.Text = row("SLNO").ToString
                txtRollNo.Text = row("RollNo").ToString
                txtRegnNo.Text = row("RegnNo").ToString
                ' The picker's own CustomFormat is spliced into a composite format string, so a
                ' CustomFormat of dd/MM/yyyy gives "{0:dd/MM/yyyy}". The stored date is then
                ' rendered in the pattern the picker displays, and the Text assignment can parse
                ' it back.
                dtpDated.Text = String.Format("{0:" & dtpDated.CustomFormat & "}", row("Dated"))
                cboTittle.Text = row("Tittle").ToString
                txtFirst.Text = row("FirstName").ToString
                txtMiddle.Text = row("Middle").ToString
                txtSurname.Text = row("Surname").ToString
                txtFather.Text = row("Father").ToString
                txtMother.Text = row("Mother").ToString
                dtpDOB.Text = String.Format("{0:" & dtpDOB.CustomFormat & "}", row("DOB"))
                dtpAgeOn.Text = String.Format("{0:" & dtpAgeOn.CustomFormat & "}", row("AgeOn"))
                txtReligion.Text = row("Religion").ToString
                txtState.Text = row("State").ToString
                txtNationality.Text = row("Nationality").ToString
                cboSex.Text = row("Sex").ToString
                txtAIRollNo.Text = row("AIRollNo").ToString
                txtAIFormNo.Text = row("AIFormNo").ToString
                txtAIRank.Text = row("AIRank").ToString
                cboCategory.Text = row("Category").ToString
                cboBranchA.Text = row("BranchA").ToString
                cboBranchB.Text = row("BranchB").ToString
                cboBranchC.Text = row("BranchC").ToString
                cboBranchD.Text = row("BranchD").ToString
                txtMBoard.Text = row("MBoard").ToString
                txtMPYear.Text = row("MPYear").ToString
                txtMMarks.Text = row("MMarks").ToString
                txtMAttempts.Text = row("MAttempts").ToString
                txtMSubject.Text = row("MSubject").ToString
                txtIBoard.Text = row("IBoard").ToString
                txtIPYear.Text = row("IPYear").ToString
                txtIMarks.Text = row("IMarks").ToString
                txtIAttempts.Text = row("IAttempts").ToString
                txtISubject.Text = row("ISubject").ToString
                txtQualification.Text = row("Qualification").ToString
                txtSchool.Text = row("School").ToString
                txtEmail.Text = row("Email").ToString
                txtDDNo.Text = row("DDNo").ToString
                dtpDDDate.Text = String.Format("{0:" & dtpDDDate.CustomFormat & "}", row("DDDate"))
                txtDDBank.Text = row("DDBank").ToString
                txtDDCity.Text = row("DDCity").ToString
                txtCAddress.Text = row("CAddress").ToString
                txtCCity.Text = row("CCity").ToString
                txtCPin.Text = row("CPin").ToString
                txtCTelephone.Text = row("CTelephone").ToString
                txtCMobile.Text = row("CMobile").ToString
                txtPAddress.Text = row("PAddress").ToString
                txtPCity.Text = row("PCity").ToString
                txtPPin.Text = row("PPin").ToString
                txtPTelephone.Text = row("PTelephone").ToString
                txtPMobile.Text = row("PMobile").ToString
                txtLAddress.Text = row("LAddress").ToString
                txtLCity.Text = row("LCity").ToString
                txtLPin.Text = row("LPin").ToString
                txtLTelephone.Text = row("LTelephone").ToString
                txtLMobile.Text = row("LMobile").ToString
                txtProgramme.Text = row("Programme").ToString
                txtCourse.Text = row("Course").ToString
                txtLevel.Text = row("Level1").ToString
                txtAdmittedTo.Text = row("AdmittedTo").ToString
                txtCaste.Text = row("Caste").ToString
                txtReserve.Text = row("Reserve").ToString
                txtHandicapped.Text = row("Handicapped").ToString
                txtBackward.Text = row("Backward").ToString
                txtHome.Text = row("Home").ToString
                txtInstituteFee.Text = row("InstituteFee").ToString
                txtHostelFacility.Text = row("HostelFacility").ToString
                txtTransportFacility.Text = row("TransportFacility").ToString
                cboSession.Text = row("Session1").ToString
                txtCRoll.Text = row("CRollNo").ToString
                cboBatch.Text = row("Batch").ToString
            Else
                ' When no row matches, for example just after the record was deleted, every text
                ' box and combo box is blanked.
                ClearText()
            End If
            da.Dispose()
            dsTemp.Dispose()
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Blanks the text boxes and combo boxes that loadindividual fills, plus txtName. The date
    ''' pickers keep their values, which is why CmdNew_Click sets dtpDated itself after calling
    ''' this.
    ''' </summary>
    Private Sub ClearText()
        txtId.Text = ""
        txtSlNo.Text = ""
        txtRollNo.Text = ""
        txtRegnNo.Text = ""
        txtName.Text = ""
        cboTittle.Text = ""
        txtFirst.Text = ""
        txtMiddle.Text = ""
        txtSurname.Text = ""
        txtFather.Text = ""
        txtMother.Text = ""
        txtReligion.Text = ""
        txtState.Text = ""
        txtNationality.Text = ""
        cboSex.Text = ""
        txtAIRollNo.Text = ""
        txtAIFormNo.Text = ""
        txtAIRank.Text = ""
        cboCategory.Text = ""
        cboBranchA.Text = ""
        cboBranchB.Text = ""
        cboBranchC.Text = ""
        cboBranchD.Text = ""
        txtMBoard.Text = ""
        txtMPYear.Text = ""
        txtMMarks.Text = ""
        txtMAttempts.Text = ""
        txtMSubject.Text = ""
        txtIBoard.Text = ""
        txtIPYear.Text = ""
        txtIMarks.Text = ""
        txtIAttempts.Text = ""
        txtISubject.Text = ""
        txtQualification.Text = ""
        txtSchool.Text = ""
        txtEmail.Text = ""
        txtDDNo.Text = ""
        txtDDBank.Text = ""
        txtDDCity.Text = ""
        txtCAddress.Text = ""
        txtCCity.Text = ""
        txtCPin.Text = ""
        txtCTelephone.Text = ""
        txtCMobile.Text = ""
        txtPAddress.Text = ""
        txtPCity.Text = ""
        txtPPin.Text = ""
        txtPTelephone.Text = ""
        txtPMobile.Text = ""
        txtLAddress.Text = ""
        txtLCity.Text = ""
        txtLPin.Text = ""
        txtLTelephone.Text = ""
        txtLMobile.Text = ""
        txtProgramme.Text = ""
        txtCourse.Text = ""
        txtLevel.Text = ""
        txtAdmittedTo.Text = ""
        txtCaste.Text = ""
        txtReserve.Text = ""
        txtHandicapped.Text = ""
        txtBackward.Text = ""
        txtHome.Text = ""
        txtInstituteFee.Text = ""
        txtHostelFacility.Text = ""
        txtTransportFacility.Text = ""
        cboSession.Text = ""
        txtCRoll.Text = ""
        cboBatch.Text = ""

    End Sub

    ''' <summary>
    ''' Builds a tblGroupMaster lookup on the text currently in cboSex and hands it to loadGroup.
    ''' </summary>
    Private Sub SearchGroup()
        Try
            strQuery = "select * from tblGroupMaster where Groupp='" & Replace(cboSex.Text, "'", "''") & "' "
            loadGroup(strQuery)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Copies GroupId from the first matching tblGroupMaster row into the shared GroupId field and
    ''' rewrites cboSex with the stored Groupp spelling. With no match, both are set to empty
    ''' strings.
    ''' </summary>
    Private Sub loadGroup(ByVal strsql As String)
        Try
            Dim dsTemp As DataSet = New DataSet
            Dim row As DataRow
            dsTemp.Clear()
            Dim da As OleDbDataAdapter = New OleDbDataAdapter(strsql, conSoft)
            da.Fill(dsTemp, "tblGroupMaster")
            If dsTemp.Tables("tblGroupMaster").Rows.Count > 0 Then
                row = dsTemp.Tables("tblGroupMaster").Rows(0)
                GroupId = row("GroupId").ToString
                cboSex.Text = row("Groupp").ToString
                da.Dispose()
                dsTemp.Dispose()
            Else
                GroupId = ""
                cboSex.Text = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Starts a new record by disabling every button except cmdSubmit, blanking the form and
    ''' setting flagInsert to True. ClearText must run before AutoCode's value is written to txtId,
    ''' or it would wipe the new Id. The entry date then defaults to today, and MaxSession runs
    ''' before focus lands on cboBatch.
    ''' </summary>
    Private Sub CmdNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        cmdGrid.Enabled = False
        cmdSubmit.Enabled = True
        ClearText()
        flagInsert = True
        txtId.Text = AutoCode()
        dtpDated.Value = Today
        MaxSession()
        cboBatch.Focus()
    End Sub

    Private Sub CmdSubmit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSubmit.Click
        Submit()
    End Sub
    Private Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub CmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        delete()
    End Sub

    ''' <summary>
    ''' Switches to editing the loaded record. flagInsert is False here, against True in
    ''' CmdNew_Click, and the same buttons are locked, so only cmdSubmit stays usable until
    ''' cmdOut2_Click. Nothing is reloaded, so the edit works on whatever loadindividual last put in
    ''' the controls.
    ''' </summary>
    Private Sub CmdUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        flagInsert = False
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        cmdGrid.Enabled = False
        cmdSubmit.Enabled = True
        lblMsg.Text = ""
        txtSlNo.Focus()
    End Sub

    ''' <summary>
    ''' Shows the grid with its close and print buttons and GroupBox2, then refreshes it from the
    ''' database. cmdClose becomes the form's CancelButton, so Esc hides the grid, and
    ''' cmdClose_Click hands Esc back to cmdExit.
    ''' </summary>
    Private Sub cmdGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGrid.Click
        gridView.Visible = True
        cmdClose.Visible = True
        cmdPrint.Visible = True
        GroupBox2.Visible = True
        lblMsg.Text = ""
        fillgrid()
        CancelButton = cmdClose
        gridView.Focus()
    End Sub
    ''' <summary>
    ''' A click and any change of the current cell, including arrow-key moves, both go to GridClick,
    ''' so moving through the grid with the keyboard acts like clicking.
    ''' </summary>
    Private Sub gridView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.Click
        GridClick()
    End Sub
    Private Sub gridView_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.CurrentCellChanged
        GridClick()
    End Sub
    ''' <summary>
    ''' Refills cboSex from tblGroupMaster on every focus before opening its list.
    ''' </summary>
    Private Sub cboNature_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        FillComboGroup()
        cboSex.DroppedDown = True
    End Sub
    Private Sub cboNature_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            txtSlNo.Focus()
        End If
    End Sub
    Private Sub cboNature_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Hides the grid and its buttons and gives Esc back to cmdExit. cboUpdate is disabled and
    ''' re-enabled within the same call, so it ends up enabled.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        cboUpdate.Enabled = False
        gridView.Visible = False
        cmdPrint.Visible = False
        cmdClose.Visible = False
        GroupBox2.Visible = False
        cboUpdate.Enabled = True
        CancelButton = cmdExit
    End Sub
    ''' <summary>
    ''' Although named for txtName, this handles txtSlNo. Enter proper-cases the text, turning "abc
    ''' def" into "Abc Def", then calls CmdSubmit_Click with the key event as its EventArgs, so
    ''' pressing Enter here submits the record. Up proper-cases the text and moves back to cboSex.
    ''' </summary>
    Private Sub txtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSlNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSlNo.Text = StrConv(txtSlNo.Text, VbStrConv.ProperCase)
            Call CmdSubmit_Click(Me, e)
        End If
        If e.KeyCode = Keys.Up Then
            txtSlNo.Text = StrConv(txtSlNo.Text, VbStrConv.ProperCase)
            cboSex.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Undoes the lock set by CmdNew_Click or CmdUpdate_Click. When cmdSubmit is enabled, the other
    ''' four buttons come back and cmdSubmit is disabled; otherwise nothing changes. flagInsert and
    ''' the fields stay as they are.
    ''' </summary>
    Private Sub cmdOut2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOut2.Click
        If cmdSubmit.Enabled = True Then
            cmdNew.Enabled = True
            cmdUpdate.Enabled = True
            cmdDelete.Enabled = True
            cmdGrid.Enabled = True
            cmdSubmit.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Reloads the list with every admission Id, sorted descending, each time the box gets focus,
    ''' then opens it.
    ''' </summary>
    Private Sub cboUpdate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUpdate.GotFocus
        FillCombo(cboUpdate, conSoft, "select Id from tblAdmission order by Id desc", "Id", "")
        cboUpdate.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Choosing an Id loads that admission into the form; an Id with no row blanks the form through
    ''' ClearText.
    ''' </summary>
    Private Sub cboUpdate_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUpdate.SelectedIndexChanged
        loadindividual("Select * from tblAdmission where Id='" & Replace(cboUpdate.Text, "'", "''") & "' ")
    End Sub

    ''' <summary>
    ''' Enter proper-cases the father's name and moves to txtMother; Up goes back to txtSurname.
    ''' </summary>
    Private Sub txtFather_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFather.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtFather.Text = StrConv(txtFather.Text, VbStrConv.ProperCase)
            txtMother.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtSurname.Focus()
        End If
    End Sub

    Private Sub txtMother_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMother.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMother.Text = StrConv(txtMother.Text, VbStrConv.ProperCase)
            dtpDOB.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            txtFather.Focus()
        End If
    End Sub

    Private Sub dtpDOB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpDOB.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtpAgeOn.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            txtMother.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Only opens the list. Unlike the category and branch boxes, this handler does not refill it.
    ''' </summary>
    Private Sub cboSex_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSex.GotFocus
        cboSex.DroppedDown = True
    End Sub

    Private Sub txtName_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtName.Text = StrConv(txtName.Text, VbStrConv.ProperCase)
            txtFather.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            dtpDated.Focus()
        End If
    End Sub

    ''' <summary>
    ''' From this picker, Left moves back to dtpDOB rather than Up.
    ''' </summary>
    Private Sub dtpAgeOn_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpAgeOn.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtReligion.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            dtpDOB.Focus()
        End If
    End Sub

    Private Sub txtReligion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtReligion.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtState.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            dtpAgeOn.Focus()
        End If
    End Sub

    Private Sub txtState_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtState.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtNationality.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtReligion.Focus()
        End If
    End Sub

    Private Sub txtNationality_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNationality.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboSex.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtState.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The combo boxes in this chain go back with Left rather than Up.
    ''' </summary>
    Private Sub cboSex_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSex.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtAIRollNo.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            txtNationality.Focus()
        End If
    End Sub

    Private Sub txtAIRollNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAIRollNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtAIFormNo.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            cboSex.Focus()
        End If
    End Sub

    Private Sub txtAIFormNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAIFormNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtAIRank.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtAIRollNo.Focus()
        End If
    End Sub

    Private Sub txtAIRank_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAIRank.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboCategory.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtAIFormNo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' FillCombobox runs on every focus, here and in the four branch boxes, before the list opens,
    ''' so each visit shows freshly loaded items.
    ''' </summary>
    Private Sub cboCategory_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory.GotFocus
        FillCombobox()
        cboCategory.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter jumps from the category to txtCRoll, and Left from cboBranchA returns there, so
    ''' txtCRoll sits between the category and the branch boxes in the entry order.
    ''' </summary>
    Private Sub cboCategory_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCategory.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCRoll.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            txtAIRank.Focus()
        End If
    End Sub

    Private Sub cboBranchA_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBranchA.GotFocus
        FillCombobox()
        cboBranchA.DroppedDown = True
    End Sub

    Private Sub cboBranchA_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBranchA.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboBranchB.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            txtCRoll.Focus()
        End If
    End Sub

    Private Sub cboBranchB_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBranchB.GotFocus
        FillCombobox()
        cboBranchB.DroppedDown = True
    End Sub

    Private Sub cboBranchB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBranchB.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboBranchC.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboBranchA.Focus()
        End If
    End Sub

    Private Sub cboBranchC_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBranchC.GotFocus
        FillCombobox()
        cboBranchC.DroppedDown = True
    End Sub

    Private Sub cboBranchC_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBranchC.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboBranchD.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboBranchB.Focus()
        End If
    End Sub

    Private Sub cboBranchD_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBranchD.GotFocus
        FillCombobox()
        cboBranchD.DroppedDown = True
    End Sub

    Private Sub cboBranchD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBranchD.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMBoard.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboBranchC.Focus()
        End If
    End Sub

    Private Sub txtMBoard_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMBoard.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMPYear.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            cboBranchD.Focus()
        End If
    End Sub

    Private Sub txtMPYear_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMPYear.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMMarks.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtMBoard.Focus()
        End If
    End Sub

    Private Sub txtMMarks_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMMarks.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMAttempts.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtMPYear.Focus()
        End If
    End Sub

    Private Sub txtMAttempts_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMAttempts.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMSubject.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtMMarks.Focus()
        End If
    End Sub

    Private Sub txtMSubject_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMSubject.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtIBoard.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtMAttempts.Focus()
        End If
    End Sub

    Private Sub txtIBoard_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIBoard.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtIPYear.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtMSubject.Focus()
        End If
    End Sub

    Private Sub txtIPYear_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIPYear.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtIMarks.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtIBoard.Focus()
        End If
    End Sub

    Private Sub txtIMarks_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIMarks.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtIAttempts.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtIPYear.Focus()
        End If
    End Sub

    Private Sub txtIAttempts_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIAttempts.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtISubject.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtIMarks.Focus()
        End If
    End Sub

    Private Sub txtISubject_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtISubject.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtQualification.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtIAttempts.Focus()
        End If
    End Sub

    Private Sub txtQualification_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQualification.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSchool.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtISubject.Focus()
        End If
    End Sub

    ''' <summary>
    ''' PanelAddress is made visible before txtCAddress is focused, because a control inside a
    ''' hidden container cannot take focus.
    ''' </summary>
    Private Sub txtSchool_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSchool.KeyDown
        If e.KeyCode = Keys.Enter Then
            PanelAddress.Visible = True
            txtCAddress.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtQualification.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter proper-cases the address and moves to txtCCity. Up hides PanelAddress again and
    ''' returns to txtSchool, reversing what Enter in txtSchool did.
    ''' </summary>
    Private Sub txtCAddress_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCAddress.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCAddress.Text = StrConv(txtCAddress.Text, VbStrConv.ProperCase)
            txtCCity.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            PanelAddress.Visible = False
            txtSchool.Focus()
        End If
    End Sub

End Class
End Namespace
