Namespace PATH
Partial Class frmRetailSale
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtQty1 As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents cmdGrid As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdUpdate As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents gridView As System.Windows.Forms.DataGrid
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdOut2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtEntryNo As System.Windows.Forms.TextBox
    Friend WithEvents cboSalesMan As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtpDated As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtPayment As System.Windows.Forms.TextBox
    Friend WithEvents txtReturnQty1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtRemarks As System.Windows.Forms.TextBox
    Friend WithEvents cboTransfer As System.Windows.Forms.Button
    Friend WithEvents cboAccountName As System.Windows.Forms.ComboBox
    Friend WithEvents lblPending As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents ChkParty As System.Windows.Forms.CheckBox
    Friend WithEvents cmdReports As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cboProduct1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboBatch1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents cboBatch5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboProduct5 As System.Windows.Forms.ComboBox
    Friend WithEvents txtReturnQty5 As System.Windows.Forms.TextBox
    Friend WithEvents txtQty5 As System.Windows.Forms.TextBox
    Friend WithEvents cboBatch4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboProduct4 As System.Windows.Forms.ComboBox
    Friend WithEvents txtReturnQty4 As System.Windows.Forms.TextBox
    Friend WithEvents txtQty4 As System.Windows.Forms.TextBox
    Friend WithEvents cboBatch3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboProduct3 As System.Windows.Forms.ComboBox
End Class
End Namespace
