' Gathers database and formatting helpers that other code calls through module-level state. The
' getSQLResult and isidexist variants run caller-built SQL against separate OleDb connections,
' opening each connection on demand and leaving it open. The result-table variants share one
' command, adapter and table field, so each call replaces what the previous call set. NumToWord
' turns PayAmount into Indian-style wording in InWords, with NUMBERTOWORD spelling the part below
' one lakh, and CurrentQtyNew adds and subtracts stock movements for ProductId into CurrQty.
' StateCode and CurrentQtyNew both write the shared Var1, so calling the stock routine overwrites
' a state name set for StateCode.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.ServiceProcess
Imports System.ComponentModel.Component
Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Management
Imports System.Data.SqlClient
Namespace PATH
Partial Module ModFunction
    ''' <summary>
    ''' Runs a query on the start connection and returns a fresh DataTable; on any failure it shows
    ''' a message box and returns Nothing, so callers must check for that before touching Rows.
    ''' </summary>
    Public Function getSQLResultStart(ByVal cmdSqlText As String, Optional ByVal initFlag As Boolean = False) As DataTable
        Try
            If conSoftStart.State = ConnectionState.Closed Then conSoftStart.Open()
            ' A new table is created on every call, so a table returned earlier stays intact even
            ' though the shared dbDataTable field now points elsewhere.
            dbDataTable = Nothing
            dbSqlAdapter = New OleDbDataAdapter
            dbDataTable = New DataTable
            ' sqlCmd is shared with the other result functions, and its text and connection are
            ' reassigned here, so it must not be in use elsewhere while this runs.
            sqlCmd.CommandType = CommandType.Text
            sqlCmd.CommandText = cmdSqlText
            dbSqlAdapter.SelectCommand = sqlCmd
            dbSqlAdapter.SelectCommand.Connection = conSoftStart
            dbSqlAdapter.Fill(dbDataTable)
            Return dbDataTable
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same sequence as getSQLResultStart, but against the activation connection.
    ''' </summary>
    Public Function getSQLResultActivation(ByVal cmdSqlText As String, Optional ByVal initFlag As Boolean = False) As DataTable
        Try
            If conSoftActivation.State = ConnectionState.Closed Then conSoftActivation.Open()
            dbDataTable = Nothing
            dbSqlAdapter = New OleDbDataAdapter
            dbDataTable = New DataTable
            sqlCmd.CommandType = CommandType.Text
            sqlCmd.CommandText = cmdSqlText
            dbSqlAdapter.SelectCommand = sqlCmd
            dbSqlAdapter.SelectCommand.Connection = conSoftActivation
            dbSqlAdapter.Fill(dbDataTable)
            Return dbDataTable
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same sequence against the reports connection; failures likewise end in a message box and a
    ''' Nothing result.
    ''' </summary>
    Public Function getSQLResultReports(ByVal cmdSqlText As String, Optional ByVal initFlag As Boolean = False) As DataTable
        Try
            If conSoftReports.State = ConnectionState.Closed Then conSoftReports.Open()
            dbDataTable = Nothing
            dbSqlAdapter = New OleDbDataAdapter
            dbDataTable = New DataTable
            sqlCmd.CommandType = CommandType.Text
            sqlCmd.CommandText = cmdSqlText
            dbSqlAdapter.SelectCommand = sqlCmd
            dbSqlAdapter.SelectCommand.Connection = conSoftReports
            dbSqlAdapter.Fill(dbDataTable)
            Return dbDataTable
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Expects a query whose single scalar is a count and returns True when that count is above
    ''' zero; with no error handling, connection and SQL errors reach the caller.
    ''' </summary>
    Public Function isidexist(ByVal strquery As String) As Boolean
        If conSoft.State = ConnectionState.Closed Then conSoft.Open()
        Dim cmd As New OleDb.OleDbCommand(strquery, conSoft)
        Dim count As String = cmd.ExecuteScalar()
        cmd.Dispose()
        If CInt(count) > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Same count check, run on the activation connection.
    ''' </summary>
    Public Function isidexistActivation(ByVal strquery As String) As Boolean
        If conSoftActivation.State = ConnectionState.Closed Then conSoftActivation.Open()
        Dim cmd As New OleDb.OleDbCommand(strquery, conSoftActivation)
        Dim count As String = cmd.ExecuteScalar()
        cmd.Dispose()
        If CInt(count) > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Same count check, run on the conSoft1 connection.
    ''' </summary>
    Public Function isidexist1(ByVal strquery As String) As Boolean
        If conSoft1.State = ConnectionState.Closed Then conSoft1.Open()
        Dim cmd As New OleDb.OleDbCommand(strquery, conSoft1)
        Dim count As String = cmd.ExecuteScalar()
        cmd.Dispose()
        If CInt(count) > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Same count check, run on the start connection.
    ''' </summary>
    Public Function isidexistStart(ByVal strquery As String) As Boolean
        If conSoftStart.State = ConnectionState.Closed Then conSoftStart.Open()
        Dim cmd As New OleDb.OleDbCommand(strquery, conSoftStart)
        Dim count As String = cmd.ExecuteScalar()
        cmd.Dispose()
        If CInt(count) > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Adds a table style for dt only when the grid has none for dt.TableName, then sets column
    ''' widths from GridColWidth by position, so GridColWidth needs at least as many entries as dt
    ''' has columns.
    ''' </summary>
    Public Sub SetGridColWidth(ByRef dt As DataTable, ByRef dg As DataGrid, ByVal GridColWidth() As Integer, ByVal TableName As String)
        Dim cnt As Integer
        With dg
            If Not dg.TableStyles.Contains(dt.TableName) Then
                Dim gc As New DataGridTableStyle
                gc.MappingName = dt.TableName.ToString
                ' The TableName argument is checked separately from dt.TableName, so the style is
                ' added only when neither name is already registered.
                If Not .TableStyles.Contains(TableName) Then
                    .TableStyles.Add(gc)
                    ' Widths go to the first style in the collection, which is the new one only
                    ' when the grid had no styles before.
                    With dg.TableStyles(0).GridColumnStyles
                        For cnt = 0 To dt.Columns.Count - 1
                            ' Each column is tried on its own, so a short width array or a missing
                            ' column style shows two messages for that column and the loop moves
                            ' on.
                            Try
                                .Item(cnt).Width = GridColWidth(cnt)
                            Catch ex As Exception
                                MsgBox(ex.Message)
                                MsgBox("Problem while resizing Grid coloumn size", MsgBoxStyle.Information, "Message")
                            End Try
                        Next cnt
                    End With
                End If
                ' The colours are set after Add, but the collection holds this same style object,
                ' so the grid still picks them up.
                gc.SelectionBackColor = Color.DarkBlue
                gc.SelectionForeColor = Color.White
            End If
            ' These display settings run on every call, even when no style was added.
            .RowHeadersVisible = False
            .Refresh()
            .AllowSorting = True
        End With
    End Sub
    ''' <summary>
    ''' Maps the state name in Var1 to its code in Var2; the match is exact, and any other name
    ''' leaves Var2 empty.
    ''' </summary>
    Public Sub StateCode()
        If Var1 = "Jharkhand" Then
            Var2 = "20"
        ElseIf Var1 = "Bihar" Then
            Var2 = "10"
        ElseIf Var1 = "Uttar Pradesh" Then
            Var2 = "9"
        ElseIf Var1 = "Karnataka" Then
            Var2 = "29"
        Else
            Var2 = ""
        End If
    End Sub
    ''' <summary>
    ''' Builds InWords from PayAmount: the fraction is dropped, a leading minus is stripped, and
    ''' amounts over five digits are split into a lakh count and the last five digits.
    ''' </summary>
    Public Sub NumToWord()
        Dim lenpayamt As String
        Dim subrupe, subrupestart, rupestext As String
        Dim paysubrupe1, paymainrupe1 As Long

        ' Fix truncates toward zero, so "1234.99" becomes "1234" and paise are never spelled.
        Dim si As String = Fix(Val(PayAmount))
        lenpayamt = Mid(si, 1, 1)
        If lenpayamt = "-" Then si = Mid(si, 2, si.Length)
        ' For si = "1234567", subrupestart 3 takes "34567" as the remainder and rupestext 2 takes
        ' "12" as the lakh count, giving "Twelve Lac " in subrupe.
        If si.Length > 5 Then
            subrupestart = Val(si.Length) - 4
            rupestext = Val(si.Length) - 5
            paysubrupe1 = Mid(si, subrupestart, si.Length)
            paymainrupe1 = Mid(si, 1, rupestext)
            ' Only lakh counts 1 to 20 are named; a larger count leaves subrupe empty, so the
            ' wording then covers only the last five digits.
            If paymainrupe1 = 1 Then
                subrupe = "One Lac "
            ElseIf paymainrupe1 = 2 Then
                subrupe = "Two Lac "
            ElseIf paymainrupe1 = 3 Then
                subrupe = "Three Lac "
            ElseIf paymainrupe1 = 4 Then
                subrupe = "Four Lac "
            ElseIf paymainrupe1 = 5 Then
                subrupe = "Five Lac "
            ElseIf paymainrupe1 = 6 Then
                subrupe = "Six Lac "
            ElseIf paymainrupe1 = 7 Then
                subrupe = "Seven Lac "
            ElseIf paymainrupe1 = 8 Then
                subrupe = "Eight Lac "
            ElseIf paymainrupe1 = 9 Then
                subrupe = "Nine Lac "
            ElseIf paymainrupe1 = 10 Then
                subrupe = "Ten Lac "
            ElseIf paymainrupe1 = 11 Then
                subrupe = "Eleven Lac "
            ElseIf paymainrupe1 = 12 Then
                subrupe = "Twelve Lac "
            ElseIf paymainrupe1 = 13 Then
                subrupe = "Thirteen Lac "
            ElseIf paymainrupe1 = 14 Then
                subrupe = "Fourteen Lac "
            ElseIf paymainrupe1 = 15 Then
                subrupe = "Fifteen Lac "
            ElseIf paymainrupe1 = 16 Then
                subrupe = "Sixteen Lac "
            ElseIf paymainrupe1 = 17 Then
                subrupe = "Seventeen Lac "
            ElseIf paymainrupe1 = 18 Then
                subrupe = "Eighteen Lac "
            ElseIf paymainrupe1 = 19 Then
                subrupe = "Ninteen Lac "
            ElseIf paymainrupe1 = 20 Then
                subrupe = "Twenty Lac "
            End If
        Else
            paysubrupe1 = Val(si)
        End If
        ' Exact hundreds from 100 to 900 get fixed text ending "HUNDRED ONLY"; every other
        ' remainder, including 1000 and above, goes through NUMBERTOWORD with a " RUPEES ONLY."
        ' suffix.
        If paysubrupe1 = 100 Then
            InWords = "RS." & subrupe & "ONE HUNDRED ONLY"
        ElseIf paysubrupe1 = 200 Then
            InWords = "RS. " & subrupe & "TWO HUNDRED ONLY"
        ElseIf paysubrupe1 = 300 Then
            InWords = "RS. " & subrupe & "THREE HUNDRED ONLY"
        ElseIf paysubrupe1 = 400 Then
            InWords = "RS. " & subrupe & "FOUR HUNDRED ONLY"
        ElseIf paysubrupe1 = 500 Then
            InWords = "RS. " & subrupe & "FIVE HUNDRED ONLY"
        ElseIf paysubrupe1 = 600 Then
            InWords = "RS. " & subrupe & "SIX HUNDRED ONLY"
        ElseIf paysubrupe1 = 700 Then
            InWords = "RS. " & subrupe & "SEVEN HUNDRED ONLY"
        ElseIf paysubrupe1 = 800 Then
            InWords = "RS. " & subrupe & "EIGHT HUNDRED ONLY"
        ElseIf paysubrupe1 = 900 Then
            InWords = "RS. " & subrupe & "NINE HUNDRED ONLY"
        Else
            InWords = subrupe & NUMBERTOWORD(paysubrupe1) & " RUPEES ONLY."
        End If
        ' Folds the mixed-case lakh text to capitals so the whole phrase matches the rest.
        InWords = UCase(InWords)
    End Sub
    ''' <summary>
    ''' Spells a value of up to five digits in capitals from optional thousands, hundreds and
    ''' below-hundred parts; results under one thousand start with a space.
    ''' </summary>
    Public Function NUMBERTOWORD(ByVal STRNUM1 As Long) As String
        Dim X, x1, X2 As Double
        Dim arOnes(20), arTens(10) As String
        'INITIALIZE THE ONES ARRAY
        arOnes(0) = "ONE"
        arOnes(1) = "TWO"
        arOnes(2) = "THREE"
        arOnes(3) = "FOUR"
        arOnes(4) = "FIVE"
        arOnes(5) = "SIX"
        arOnes(6) = "SEVEN"
        arOnes(7) = "EIGHT"
        arOnes(8) = "NINE"
        arOnes(9) = "TEN"
        arOnes(10) = "ELEVEN"
        arOnes(11) = "TWELVE"
        arOnes(12) = "THIRTEEN"
        arOnes(13) = "FOURTEEN"
        arOnes(14) = "FIFTEEN"
        arOnes(15) = "SIXTEEN"
        arOnes(16) = "SEVENTEEN"
        arOnes(17) = "EIGHTEEN"
        arOnes(18) = "NINETEEN"
        arOnes(19) = "TWENTY"
        'initialize the tens array
        arTens(1) = "TEN"
        arTens(2) = "TWENTY"
        arTens(3) = "THIRTY"
        arTens(4) = "FORTY"
        arTens(5) = "FIFTY"
        arTens(6) = "SIXTY"
        arTens(7) = "SEVENTY"
        arTens(8) = "EIGHTY"
        arTens(9) = "NINETY"
        X = STRNUM1
        ' Values of up to three digits skip the thousands part; otherwise X1 starts as the
        ' thousands count, so 34567 gives 34.
        If Len(CStr(STRNUM1)) >= 1 And Len(CStr(STRNUM1)) <= 3 Then
            X1 = X
        Else
            X1 = Int(X / 1000)
            If X1 = 0 Then
                X1 = Int(X / 100)
            End If
            If X1 < 21 Then
                NUMBERTOWORD = arOnes(X1 - 1)
            Else
                ' For a thousands count of 21 or more, X2 takes its second digit and X1 its first,
                ' so 34 becomes "THIRTY FOUR"; this relies on the count having exactly two digits.
                X2 = Mid(X1, 2, 1)
                X1 = Int(X1 / 10)
                NUMBERTOWORD = arTens(X1)
                X1 = X1 Mod 10
                If X2 <> 0 Then
                    NUMBERTOWORD = NUMBERTOWORD + " " + arOnes(X2 - 1)
                End If
            End If
            NUMBERTOWORD = NUMBERTOWORD + " THOUSAND"
            ' Continues with the remainder below one thousand; for 34567 that is 567, so the next
            ' step adds "FIVE HUNDRED".
            X1 = X Mod 1000
        End If
        X1 = Int(X1 / 100)
        If X1 <> 0 Then
            NUMBERTOWORD = NUMBERTOWORD + " " + arOnes(X1 - 1) + " HUNDRED"
        End If
        ' For the last two digits, 1 to 20 come straight from arOnes, and anything else gives the
        ' tens word plus an optional units word, so 67 becomes "SIXTY SEVEN"; a zero remainder
        ' appends the unset arTens(0), leaving only a trailing space.
        X1 = X Mod 100
        If X1 < 21 And X1 <> 0 Then
            NUMBERTOWORD = Trim(NUMBERTOWORD) + " " + arOnes(X1 - 1)
        Else
            X2 = Int(X1 / 10)
            NUMBERTOWORD = NUMBERTOWORD + " " + arTens(X2)
            X1 = X1 Mod 10
            If X1 <> 0 Then
                NUMBERTOWORD = NUMBERTOWORD + " " + arOnes(X1 - 1)
            End If
        End If
    End Function
    ''' <summary>
    ''' Recomputes the quantity on hand for ProductId and writes it to CurrQty with two decimals;
    ''' the function itself returns no value.
    ''' </summary>
    Public Function CurrentQtyNew()

        Try
            ' Single quotes are doubled because ProductId is pasted into every query string below.
            Dim pid As String = Replace(ProductId, "'", "''")
            ' The opening-stock query ignores StockOnDate, while every later query appends it
            ' after its filters, so StockOnDate must be empty or a fragment that continues a WHERE
            ' clause.
            mytable = getSQLResult("select Sum(OpeningQty) from tblStockMaster where ProductId ='" & pid & "'   and DeleteMode='N'  ", False)
            Dim openingqty As String
            If mytable.Rows.Count > 0 Then
                ' A Sum over no matching rows yields one row holding a null, and Val of its empty
                ' string gives 0.
                openingqty = Val(mytable.Rows(0).Item(0).ToString)
            Else
                openingqty = "0"
            End If
            mytable = getSQLResult("select Sum(Qty) from tblAdjustment where ProductId ='" & pid & "' and Category='Sortage' " & StockOnDate, False)
            Dim adjsortage As String
            If mytable.Rows.Count > 0 Then
                adjsortage = Val(mytable.Rows(0).Item(0).ToString)
            Else
                adjsortage = "0"
            End If
            mytable = getSQLResult("select Sum(Qty) from tblAdjustment where ProductId ='" & pid & "' and Category='Damage' " & StockOnDate, False)
            Dim adjdamage As String
            If mytable.Rows.Count > 0 Then
                adjdamage = Val(mytable.Rows(0).Item(0).ToString)
            Else
                adjdamage = "0"
            End If
            mytable = getSQLResult("select Sum(Qty) from tblAdjustment where ProductId ='" & pid & "' and Category='Surplus' " & StockOnDate, False)
            Dim adjsurplus As String
            If mytable.Rows.Count > 0 Then
                adjsurplus = Val(mytable.Rows(0).Item(0).ToString)
            Else
                adjsurplus = "0"
            End If
            ' Var1 is reused here as a SQL fragment, replacing whatever the caller left in it.
            Var1 = ""
            ' The flags are compared with the text "True", so any other spelling leaves the extra
            ' sales tables out.
            If CalculateSales2Stock = "True" Then
                Var1 = " Union All Select Qty, Free from tblSalesDetails2 where ProductId ='" & pid & "' and Transfer='N' and DeleteMode='N' " & StockOnDate
            End If
            If CalculateSales3Stock = "True" Then
                Var1 = Var1 & " Union All Select Qty, Free from tblSalesDetails3 where ProductId ='" & pid & "' and Transfer='N' and DeleteMode='N' " & StockOnDate
            End If
            ' Sales, the optional sales tables and debit notes are combined with Union All, so
            ' identical rows all count, and quantity plus free units both reduce stock.
            mytable = getSQLResult("select Sum(tblSalesDetails.Qty) , Sum(tblSalesDetails.Free) from (Select Qty, Free from tblSalesDetails where ProductId ='" & pid & "' and Transfer='N' and DeleteMode='N' " & StockOnDate & Var1 & "  Union All Select Qty, Free from tblDebitNoteDetails where ProductId ='" & pid & "'  and DeleteMode='N' " & StockOnDate & ") tblSalesDetails ", False)
            Dim salesdetails As String
            If mytable.Rows.Count > 0 Then
                salesdetails = Val(mytable.Rows(0).Item(0).ToString) + Val(mytable.Rows(0).Item(1).ToString)
            Else
                salesdetails = "0"
            End If

            ' Purchases and credit notes are combined the same way, and their quantity plus free
            ' units add to stock.
            mytable = getSQLResult("select Sum(tblPurchaseDetails.Qty) , Sum(tblPurchaseDetails.Free) from (Select Qty, Free from tblPurchaseDetails where ProductId ='" & pid & "' and Transfer='N' and DeleteMode='N' " & StockOnDate & " Union All Select Qty, Free from tblCreditNoteDetails where ProductId ='" & pid & "' and DeleteMode='N' " & StockOnDate & ") tblPurchaseDetails ", False)

            Dim purchasedetails As String
            If mytable.Rows.Count > 0 Then
                purchasedetails = Val(mytable.Rows(0).Item(0).ToString) + Val(mytable.Rows(0).Item(1).ToString)
            Else
                purchasedetails = "0"
            End If
            If openingqty = "" Then openingqty = "0"
            If purchasedetails = "" Then purchasedetails = "0"
            If adjsortage = "" Then adjsortage = "0"
            If adjdamage = "" Then adjdamage = "0"
            If adjsurplus = "" Then adjsurplus = "0"
            If salesdetails = "" Then salesdetails = "0"

            ' Opening plus purchases plus surplus, minus sales, shortage and damage: 10 opening,
            ' 5+1 purchased, 2 surplus, 7+1 sold, 1 short and 0 damaged gives 18 − 9 = "9.00".
            CurrQty = Format(CDec(Val(Val(Val(openingqty) + Val(purchasedetails) + Val(adjsurplus)) - Val(Val(salesdetails) + Val(adjsortage) + Val(adjdamage)))), "0.00")

        Catch ex As Exception
            ' Any query or conversion failure shows a message and leaves CurrQty at its previous
            ' value.
            MsgBox(Err.Description)
        End Try
    End Function

End Module
End Namespace
