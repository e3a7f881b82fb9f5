' Holds the control fields and form-level state of a Windows Forms room booking screen. The
' constructor runs InitializeComponent so the controls exist before any handler touches them.
' Dispose tears down the designer component container before handing off to the base Form. The
' fields below carry booking, billing and tax values between the form's methods.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Namespace PATH
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRoomBooking1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class attach to these controls' events with Handles clauses,
    ''' and Friend makes the controls reachable from elsewhere in the same assembly.
    ''' </summary>
    Friend WithEvents chkAllOut As System.Windows.Forms.CheckBox
    Friend WithEvents chkRemote As System.Windows.Forms.CheckBox
    Friend WithEvents chkSleeper As System.Windows.Forms.CheckBox
    Friend WithEvents chkPillow As System.Windows.Forms.CheckBox
    Friend WithEvents chkTowel As System.Windows.Forms.CheckBox
    Friend WithEvents chkBlanket As System.Windows.Forms.CheckBox
    Friend WithEvents chkBedsheet As System.Windows.Forms.CheckBox
    Friend WithEvents cmdUpdateAc As System.Windows.Forms.Button
    Friend WithEvents chkComplemantary As System.Windows.Forms.CheckBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents cboRelation As System.Windows.Forms.ComboBox
    Friend WithEvents cboBookedBy As System.Windows.Forms.ComboBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents cboNationality As System.Windows.Forms.ComboBox
    Friend WithEvents txtDiscAmt As System.Windows.Forms.TextBox
    Friend WithEvents txtDisc As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtGSTAmt As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' Declared as a TextBox despite its label-style name, so it behaves like any text box.
    ''' </summary>
    Friend WithEvents lblMsg As System.Windows.Forms.TextBox
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtFoodAmt As System.Windows.Forms.TextBox
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtExtraPerson As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtExtraBed As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtLaundry As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtExtraBillingCharges As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtOtherCharges As System.Windows.Forms.TextBox
    Friend WithEvents dtpCheckOutDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboSex As System.Windows.Forms.ComboBox
    Friend WithEvents City As System.Windows.Forms.Label
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents cmdIDProff As System.Windows.Forms.Button
    ''' <summary>
    ''' Lets the user pick a file from disk; ShowDialog returns OK only when a file was chosen.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cboPlan As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label

    ''' <summary>
    ''' Dim at class level makes these fields Private to the form, and each keeps its value for the
    ''' life of the form instance.
    ''' </summary>
    Dim UseExDialog As Boolean
    Dim rowcounter As Integer
    Dim var, SL, where, DuesId As String
    Dim FoodTotal As String
    ''' <summary>
    ''' Every name here, including the tax and total figures, is a String, so numeric work with them
    ''' needs an explicit conversion, and each is Nothing until assigned.
    ''' </summary>
    Dim Total, Total2, GSTOn, GSTPer, IGST, IGSTOn, IGSTAmt, CGST, CGSTOn, CGSTAmt, SGST, SGSTOn, SGSTAmt, NoofPerson, Commission, Tax, NetReceivable As String
    Dim dbSqlCommand As OleDb.OleDbCommand
    ''' <summary>
    ''' Both flags start False on each new form instance.
    ''' </summary>
    Dim flagInsert As Boolean = False
    Dim flagSave As Boolean = False
    Dim FullPaid, BookingNo As String
    ''' <summary>
    ''' Decimal avoids binary rounding for money-like values and starts at zero.
    ''' </summary>
    Dim DuplicateValue As Decimal
    Dim flagcombo As Boolean = False
    Dim Id, GroupId, ServiceTax, Floor, StayDays As String
    Dim nonNumberEntered As Boolean = False
    Dim reportdaStudent As OleDb.OleDbDataAdapter

    ''' <summary>
    ''' InitializeComponent must run first, because until it does the control fields above are
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components may be Nothing when no container-owned parts exist, and disposing is False on
        ' the finalizer path, where managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on every path, so the base Form still releases its window handle and child controls
        ' when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
