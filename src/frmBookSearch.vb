' A search form that looks up books in tblBookMaster by title, accession number, author or
' publisher, depending on which radio button is checked, and shows the matches in a read-only
' grid. Each time the combo box gets focus it is refilled with candidate values for the chosen
' criterion and opened. The search runs either from the button or when Enter is pressed in the
' combo box.
Option Explicit On
Namespace PATH
Public Class frmBookSearch
    Dim rowcounter As Integer
    Dim var As String
    Dim dbSqlCommand As System.Data.OleDb.OleDbCommand
    Dim flagInsert As Boolean = False
    Dim FullPaid As String
    Dim DuplicateValue As Decimal
    Dim Id As String
    Dim GroupId As String
    Dim nonNumberEntered As Boolean = False
    Dim where As String = " and Received ='N' "
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub Fillgrid()
        Dim Width() As Integer
        Try
            ' Single quotes are doubled so that a value such as O'Brien becomes O''Brien and the
            ' SQL literal stays closed.
            Dim searchText As String = cboSelect.Text.Replace("'", "''")
            ' Every branch matches the text exactly, not as a pattern, and returns only rows with
            ' Available='Y' and Status='Continue'.
            If rdoTittle.Checked = True Then
                strQuery = "Select AccessionNo,Tittle,Author1,Author2,Author3,Society,Editor,Translator,Publisher,Class,Subject from tblBookMaster where Tittle='" & searchText & "' and Available='Y' and Status ='Continue' "
            ElseIf rdoAccessionNo.Checked = True Then
                strQuery = "Select AccessionNo,Tittle,Author1,Author2,Author3,Society,Editor,Translator,Publisher,Class,Subject from tblBookMaster where AccessionNo='" & searchText & "' and Available='Y' and Status ='Continue' "
            ElseIf rdoAuthor.Checked = True Then
                ' An author match on any one of the three author columns is enough for the row to
                ' be returned.
                strQuery = "Select AccessionNo,Tittle,Author1,Author2,Author3,Society,Editor,Translator,Publisher,Class,Subject from tblBookMaster where (Author1='" & searchText & "' or Author2='" & searchText & "' or Author3='" & searchText & "') and Available='Y' and Status ='Continue' "
            ElseIf rdoPublisher.Checked = True Then
                strQuery = "Select AccessionNo,Tittle,Author1,Author2,Author3,Society,Editor,Translator,Publisher,Class,Subject from tblBookMaster where Publisher='" & searchText & "' and Available='Y' and Status ='Continue' "
            Else
                ' With no criterion checked, no query runs and the grid keeps its previous
                ' contents.
                MsgBox("Please select search by")
                Exit Sub
            End If


            mytable = getSQLResult(strQuery, False)
            gridRegister.DataSource = mytable
            ' The eleven widths apply in order to the eleven selected columns, so the title column
            ' gets 200 and the rest get 100.
            Width = New Integer() {100, 200, 100, 100, 100, 100, 100, 100, 100, 100, 100}
            SetGridColWidth(mytable, gridRegister, Width, "Alex")
            gridRegister.ReadOnly = True

        Catch ex As Exception
            ' Failures in the query or in binding the grid are shown in a message box instead of
            ' being raised.
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub frmBookSearch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Items.Text = ""
        ' Title is checked at start so that the first combo list and the first search both use the
        ' title criterion.
        rdoTittle.Checked = True
    End Sub

    Private Sub cmdSure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSure.Click
        Fillgrid()
    End Sub

    Private Sub rdoIssue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoTittle.CheckedChanged
        where = ""
    End Sub
    Private Sub rdoReceived_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoAccessionNo.CheckedChanged
        where = " and Received = 'Y'"
    End Sub
    Private Sub rdoPending_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoAuthor.CheckedChanged
        where = " and Received = 'N'"
    End Sub
    ''' <summary>
    ''' The list is rebuilt on every focus, so after the criterion changes, the next entry into the
    ''' combo box shows values for the new criterion.
    ''' </summary>
    Private Sub cboSelect_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSelect.GotFocus
        If rdoTittle.Checked = True Then
            ' Title, author and publisher lists each come from a different GroupId in
            ' tblGeneralMaster, while accession numbers come from tblBookMaster itself.
            FillCombo(cboSelect, conSoft, "select Name from tblGeneralMaster Where  GroupId= '13'  order by Name ", "Name", "")
        ElseIf rdoAccessionNo.Checked = True Then
            FillCombo(cboSelect, conSoft, "select AccessionNo from tblBookMaster  order by AccessionNo ", "AccessionNo", "")
        ElseIf rdoAuthor.Checked = True Then
            FillCombo(cboSelect, conSoft, "select Name from tblGeneralMaster Where  GroupId= '4'  order by Name ", "Name", "")
        ElseIf rdoPublisher.Checked = True Then
            FillCombo(cboSelect, conSoft, "select Name from tblGeneralMaster Where  GroupId= '8'  order by Name ", "Name", "")
        Else
            MsgBox("Please select search by")
            Exit Sub
        End If
        cboSelect.DroppedDown = True

    End Sub

    Private Sub cboSelect_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSelect.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter runs the same search as the button.
            cmdSure_Click(Me, e)
        End If
    End Sub
End Class
End Namespace
