' Builds a day-by-day sales summary for a chosen date range and shows it in a grid. Go empties
' tblReports, then TotalAmt visits each day from the start date to the end date and inserts one
' row per day with its LessAmt and PayableAmount totals from both sales tables. The grid then
' shows tblReports, and Total replaces the two labels with grand totals. During the loop the
' labels hold each day's figures, so they stay hidden until Total has filled them.
Imports System.Data.OleDb
Namespace PATH
Public Class frmDayWiseSales
    Inherits System.Windows.Forms.Form
    Dim reportdaStudent As OleDbDataAdapter
    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        Try
            lblProfit.Visible = False
            lblPayble.Visible = False
            ' Rows left over from the previous run must go before TotalAmt inserts new ones, or
            ' they would reappear in the grid and in the grand totals.
            getSQLResultReports("Delete from tblReports", False)
            TotalAmt()
            strQuery = "select D1 as [Dated],C1 as [Return], C2 as [Amount] from tblReports order by D1 "
            mytable = getSQLResultReports(strQuery, False)
            gridRegister.DataSource = mytable
            SetGridColWidth(mytable, gridRegister, New Integer() {200, 200, 225}, "Ralridex")
            gridRegister.ReadOnly = True
            Total()
            lblProfit.Visible = True
            lblPayble.Visible = True
        Catch ee As Exception
            MsgBox(ee.Message)
        End Try
        
    End Sub
    Private Sub TotalAmt()
        Dim d As DateTime
        Dim d1 As DateTime
        Dim DaysT As Integer
        Dim ua As Integer
        Dim n As Integer
        Dim j As Decimal
        Try
            d1 = DtpDate1.Value
            d = dtpDate2.Value
            ' For a start date of the 1st and an end date of the 3rd, DaysT is 2, so the loop runs
            ' for n = 0, 1 and 2, covering three days.
            DaysT = DateDiff(DateInterval.Day, d1, d)
            ' The picker starts one day early because each pass adds a day before querying; the
            ' first pass lands on the start date.
            dtp1.Value = DateAdd(DateInterval.Day, -1, d1)
            For n = 0 To DaysT Step 1
                dtp1.Value = DateAdd(DateInterval.Day, 1, dtp1.Value)
                d1 = dtp1.Value
                ' The picker's display text is put inside the # date delimiters, so its format
                ' decides how the day is matched.
                strQuery = "select Sum(LessAmt) from tblSalesMaster where Dated = # " & dtp1.Text & " #  Union All select LessAmt from tblSalesMaster3 where Dated = # " & dtp1.Text & " # "
                mytable = getSQLResult(strQuery, False)
                ' Every row, the tblSalesMaster sum and the tblSalesMaster3 amounts, is added; Val
                ' turns an empty sum into 0.
                Dim lessAmt As Decimal = 0
                For k As Integer = 0 To mytable.Rows.Count - 1
                    lessAmt = lessAmt + CDec(Val(mytable.Rows(k).Item(0).ToString))
                Next
                lblProfit.Text = Format(lessAmt, "0.00")
                strQuery = "select PayableAmount from tblSalesMaster where Dated = # " & dtp1.Text & " #  Union All  select PayableAmount from tblSalesMaster3 where Dated = # " & dtp1.Text & " # "
                mytable = getSQLResult(strQuery, False)
                j = 0
                For i = 0 To mytable.Rows.Count - 1
                    ' CDec keeps each amount's fractional part, so 10.50 + 10.50 gives 21.
                    j = j + CDec(mytable.Rows(i).Item("PayableAmount").ToString)
                Next
                lblPayble.Text = j
                lblPayble.Text = Format(CDec(lblPayble.Text), "0.00")
                ' A day whose two amounts both format to 0.00 gets no row.
                If (Val(lblProfit.Text) = "0.00" And Val(lblPayble.Text) = "0.00") Then
                Else
                    getSQLResultReports("Insert into tblReports(D1,C1,C2) values('" & dtp1.Text & "','" & lblProfit.Text & "','" & lblPayble.Text & "')", False)
                End If
            Next
        Catch ee As Exception
            ' Rethrowing lets cmdGo_Click show the message and skip binding the grid.
            Throw
        End Try

    End Sub
    Private Sub Total()
        Try

            ' With no rows in tblReports the sums come back empty, and Val turns them into 0.00.
            mytable = getSQLResultReports("select Sum(C1),Sum(C2) from tblReports ", False)
            lblProfit.Text = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            lblPayble.Text = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub frmDayWiseSales_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblPayble.Text = ""
        lblProfit.Text = ""
        ' MaxDate is raised first because assigning Today to Value throws if Today is later than
        ' MaxDate.
        If DtpDate1.MaxDate < Today Then DtpDate1.MaxDate = Today
        If dtpDate2.MaxDate < Today Then dtpDate2.MaxDate = Today
        If dtp1.MaxDate < Today Then dtp1.MaxDate = Today
        DtpDate1.Value = Today
        dtpDate2.Value = Today
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub cboSeries_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSeries.GotFocus
        cboSeries.DroppedDown = True
    End Sub
End Class
End Namespace
