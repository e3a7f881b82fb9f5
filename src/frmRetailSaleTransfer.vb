Namespace PATH
Public Class frmRetailSaleTransfer
    Inherits System.Windows.Forms.Form
End Class
End Namespace
