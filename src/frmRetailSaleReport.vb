Namespace PATH
Public Class frmRetailSaleReport
    Inherits System.Windows.Forms.Form
End Class
End Namespace
