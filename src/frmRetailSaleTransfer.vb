Namespace PATH
''' <summary>
''' Opened by the retail sale's Transfer button: lists the sales still pending (Transfer='N') and
''' marks them all transferred, after which the retail sale's totals and Calculate leave them out.
''' </summary>
Public Class frmRetailSaleTransfer

    Private Sub frmRetailSaleTransfer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fillgrid()
    End Sub

    Private Sub cmdTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTransfer.Click
        getSQLResult("update tblRetailSale set Transfer='Y' where Transfer='N'", False)
        fillgrid()
        MsgBox("Transfer successfully.")
    End Sub

    Private Sub fillgrid()
        mytable = getSQLResult("select EntryNo,Dated,AccountName,SalesMan,ProductName1,Qty1,ReturnQty1,Payment from tblRetailSale where Transfer='N' order by EntryNo", False)
        gridView.DataSource = mytable
        SetGridColWidth(mytable, gridView, New Integer() {80, 80, 200, 100, 150, 40, 70, 70}, "Ralridex")
        gridView.ReadOnly = True
    End Sub
End Class
End Namespace
