Namespace PATH
''' <summary>
''' Opened by the retail sale's Reports button after Calculate: tblReports, one row per customer
''' and product with pending sales (T1 account, T2 product, T3 salesman, C1 quantity, C2 returned,
''' C3 payment, given once per account).
''' </summary>
Public Class frmRetailSaleReport

    Private Sub frmRetailSaleReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        mytable = getSQLResultReports("select T1 as [Account],T2 as [Product],T3 as [Sales Man],C1 as [Qty],C2 as [Returned],C3 as [Payment] from tblReports order by T1,T2", False)
        gridView.DataSource = mytable
        SetGridColWidth(mytable, gridView, New Integer() {200, 150, 100, 70, 70, 80}, "Ralridex")
        gridView.ReadOnly = True
    End Sub
End Class
End Namespace
