' Defines the window used to enter student enrollment records: text boxes, combo boxes and date
' pickers for the record's fields, plus a DataGrid and a row of command buttons. Each control is a
' WithEvents field, so any method with a Handles clause naming it is wired to that control's
' events. Form-level fields hold state that lasts between events, including an OleDb command, an
' insert flag and several fee values kept as strings. The constructor must build the controls
' before anything touches them, and Dispose frees the designer's component container before the
' base Form cleans up.
Namespace PATH
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmStudentEnrollment
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one of them moves its
    ''' Handles-wired handlers to the new instance and detaches them from the old one.
    ''' </summary>
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSlNo As System.Windows.Forms.TextBox
    Friend WithEvents cmdGrid As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdSubmit As System.Windows.Forms.Button
    Friend WithEvents cmdUpdate As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    ''' <summary>
    ''' gridView is the older DataGrid rather than DataGridView, so binding and styling go through
    ''' DataGrid's own members, such as DataSource, DataMember and TableStyles.
    ''' </summary>
    Friend WithEvents gridView As System.Windows.Forms.DataGrid
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents cmdOut2 As System.Windows.Forms.Button
    Friend WithEvents cboUpdate As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtId As System.Windows.Forms.TextBox
    Friend WithEvents dtpDated As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtMother As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtFather As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtRegnNo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtRollNo As System.Windows.Forms.TextBox
    Friend WithEvents dtpDOB As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cboSex As System.Windows.Forms.ComboBox
    Friend WithEvents txtMBoard As System.Windows.Forms.TextBox
    Friend WithEvents dtpAgeOn As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtNationality As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtReligion As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cboBranchA As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtAIRank As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtAIFormNo As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lblPhoto As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents txtCRoll As System.Windows.Forms.TextBox
    Friend WithEvents cboBatch As System.Windows.Forms.ComboBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents cboSession As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' A Dim at class level is Private and belongs to one form instance, so these values persist
    ''' across events until that form is disposed.
    ''' </summary>
    Dim rowcounter As Integer
    Dim var As String
    Dim dbSqlCommand As OleDb.OleDbCommand
    ''' <summary>
    ''' flagInsert starts False on every newly created form and changes only when code assigns it.
    ''' </summary>
    Dim flagInsert As Boolean = False
    Dim FullPaid As String
    ''' <summary>
    ''' DuplicateValue is a Decimal, so it starts at 0 rather than Nothing.
    ''' </summary>
    Dim DuplicateValue As Decimal
    ''' <summary>
    ''' These String fields are Nothing until assigned. In Visual Basic, comparing Nothing with ""
    ''' using = gives True, so such tests cannot tell an unset field from an empty one.
    ''' </summary>
    Dim Id As String
    Dim GroupId As String
    Dim SemFee As String
    Dim ExamFee As String
    Dim TransportFee As String
    Dim HostelFee As String
    Dim Caution As String
    Dim DevFee As String
    Dim Others As String
    Dim Misc As String

    ''' <summary>
    ''' nonNumberEntered starts False on each new form.
    ''' </summary>
    Dim nonNumberEntered As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run before any control field above is read, since each stays
    ''' Nothing until then and would raise a NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call; on the finalizer path it is False
        ' and managed objects must not be touched. components can be Nothing, which is why it is
        ' checked.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the Form always releases its own handle and child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
