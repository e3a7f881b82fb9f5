Namespace PATH.DataSet5TableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.Diagnostics.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class QryReportsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "QryReports"
            tableMapping.ColumnMappings.Add("FirmId", "FirmId")
            tableMapping.ColumnMappings.Add("SL", "SL")
            tableMapping.ColumnMappings.Add("T1", "T1")
            tableMapping.ColumnMappings.Add("T2", "T2")
            tableMapping.ColumnMappings.Add("T3", "T3")
            tableMapping.ColumnMappings.Add("T4", "T4")
            tableMapping.ColumnMappings.Add("T5", "T5")
            tableMapping.ColumnMappings.Add("T6", "T6")
            tableMapping.ColumnMappings.Add("T7", "T7")
            tableMapping.ColumnMappings.Add("T8", "T8")
            tableMapping.ColumnMappings.Add("T9", "T9")
            tableMapping.ColumnMappings.Add("D1", "D1")
            tableMapping.ColumnMappings.Add("D2", "D2")
            tableMapping.ColumnMappings.Add("D3", "D3")
            tableMapping.ColumnMappings.Add("D4", "D4")
            tableMapping.ColumnMappings.Add("D5", "D5")
            tableMapping.ColumnMappings.Add("C1", "C1")
            tableMapping.ColumnMappings.Add("C2", "C2")
            tableMapping.ColumnMappings.Add("C3", "C3")
            tableMapping.ColumnMappings.Add("C4", "C4")
            tableMapping.ColumnMappings.Add("C5", "C5")
            tableMapping.ColumnMappings.Add("C6", "C6")
            tableMapping.ColumnMappings.Add("C7", "C7")
            tableMapping.ColumnMappings.Add("C8", "C8")
            tableMapping.ColumnMappings.Add("C9", "C9")
            tableMapping.ColumnMappings.Add("N1", "N1")
            tableMapping.ColumnMappings.Add("N2", "N2")
            tableMapping.ColumnMappings.Add("N3", "N3")
            tableMapping.ColumnMappings.Add("N4", "N4")
            tableMapping.ColumnMappings.Add("N5", "N5")
            tableMapping.ColumnMappings.Add("P1", "P1")
            tableMapping.ColumnMappings.Add("P2", "P2")
            tableMapping.ColumnMappings.Add("P3", "P3")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = Global.My.MySettings.Default.ConnectionString11
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT `FirmId`, `SL`, `T1`, `T2`, `T3`, `T4`, `T5`, `T6`, `T7`, `T8`, `T9`, `D1`" & _ 
                ", `D2`, `D3`, `D4`, `D5`, `C1`, `C2`, `C3`, `C4`, `C5`, `C6`, `C7`, `C8`, `C9`, `N1`, `N2`, `N3`, `N4`, `N5`, `P1`, `P2`, `P3`" & _ 
                " FROM `QryReports`"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet5.QryReportsDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As DataSet5.QryReportsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet5.QryReportsDataTable = New DataSet5.QryReportsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.Diagnostics.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class QrySalesMasterTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "QrySalesMaster"
            tableMapping.ColumnMappings.Add("FirmId", "FirmId")
            tableMapping.ColumnMappings.Add("Series", "Series")
            tableMapping.ColumnMappings.Add("PackSlipNo", "PackSlipNo")
            tableMapping.ColumnMappings.Add("InvNo", "InvNo")
            tableMapping.ColumnMappings.Add("InvNo2", "InvNo2")
            tableMapping.ColumnMappings.Add("Dated", "Dated")
            tableMapping.ColumnMappings.Add("DueDate", "DueDate")
            tableMapping.ColumnMappings.Add("InvMode", "InvMode")
            tableMapping.ColumnMappings.Add("PermitNo", "PermitNo")
            tableMapping.ColumnMappings.Add("LrNo", "LrNo")
            tableMapping.ColumnMappings.Add("LrDate", "LrDate")
            tableMapping.ColumnMappings.Add("Transport", "Transport")
            tableMapping.ColumnMappings.Add("Cases", "Cases")
            tableMapping.ColumnMappings.Add("Station", "Station")
            tableMapping.ColumnMappings.Add("SalesMan", "SalesMan")
            tableMapping.ColumnMappings.Add("A1", "A1")
            tableMapping.ColumnMappings.Add("A2", "A2")
            tableMapping.ColumnMappings.Add("A3", "A3")
            tableMapping.ColumnMappings.Add("A4", "A4")
            tableMapping.ColumnMappings.Add("A5", "A5")
            tableMapping.ColumnMappings.Add("AccountNo", "AccountNo")
            tableMapping.ColumnMappings.Add("AccountName", "AccountName")
            tableMapping.ColumnMappings.Add("Address", "Address")
            tableMapping.ColumnMappings.Add("City", "City")
            tableMapping.ColumnMappings.Add("DL", "DL")
            tableMapping.ColumnMappings.Add("TIN", "TIN")
            tableMapping.ColumnMappings.Add("Items", "Items")
            tableMapping.ColumnMappings.Add("Remarks", "Remarks")
            tableMapping.ColumnMappings.Add("Total", "Total")
            tableMapping.ColumnMappings.Add("CstOnAmt", "CstOnAmt")
            tableMapping.ColumnMappings.Add("CstAmt", "CstAmt")
            tableMapping.ColumnMappings.Add("SurchargeOnAmt", "SurchargeOnAmt")
            tableMapping.ColumnMappings.Add("SurchargeAmt", "SurchargeAmt")
            tableMapping.ColumnMappings.Add("ExiceOnAmt", "ExiceOnAmt")
            tableMapping.ColumnMappings.Add("ExiceAmt", "ExiceAmt")
            tableMapping.ColumnMappings.Add("VatOnAmt", "VatOnAmt")
            tableMapping.ColumnMappings.Add("VatAmt", "VatAmt")
            tableMapping.ColumnMappings.Add("CustomerDisc", "CustomerDisc")
            tableMapping.ColumnMappings.Add("DiscOnAmt", "DiscOnAmt")
            tableMapping.ColumnMappings.Add("DiscAmt", "DiscAmt")
            tableMapping.ColumnMappings.Add("SplDiscOnAmt", "SplDiscOnAmt")
            tableMapping.ColumnMappings.Add("SplDiscAmt", "SplDiscAmt")
            tableMapping.ColumnMappings.Add("LessAny", "LessAny")
            tableMapping.ColumnMappings.Add("LessAmt", "LessAmt")
            tableMapping.ColumnMappings.Add("AddAny", "AddAny")
            tableMapping.ColumnMappings.Add("AddAmt", "AddAmt")
            tableMapping.ColumnMappings.Add("RoundOff", "RoundOff")
            tableMapping.ColumnMappings.Add("ProfitAmount", "ProfitAmount")
            tableMapping.ColumnMappings.Add("PayableAmount", "PayableAmount")
            tableMapping.ColumnMappings.Add("InWords", "InWords")
            tableMapping.ColumnMappings.Add("Type", "Type")
            tableMapping.ColumnMappings.Add("CurrBal", "CurrBal")
            tableMapping.ColumnMappings.Add("VATDescription", "VATDescription")
            tableMapping.ColumnMappings.Add("VatOnAmt1", "VatOnAmt1")
            tableMapping.ColumnMappings.Add("VatAmt1", "VatAmt1")
            tableMapping.ColumnMappings.Add("VatOnAmt2", "VatOnAmt2")
            tableMapping.ColumnMappings.Add("VatAmt2", "VatAmt2")
            tableMapping.ColumnMappings.Add("VatOnAmt3", "VatOnAmt3")
            tableMapping.ColumnMappings.Add("VatAmt3", "VatAmt3")
            tableMapping.ColumnMappings.Add("VatOnAmt4", "VatOnAmt4")
            tableMapping.ColumnMappings.Add("VatAmt4", "VatAmt4")
            tableMapping.ColumnMappings.Add("VatOnAmt5", "VatOnAmt5")
            tableMapping.ColumnMappings.Add("VatAmt5", "VatAmt5")
            tableMapping.ColumnMappings.Add("CessOnAmt", "CessOnAmt")
            tableMapping.ColumnMappings.Add("CessAmt", "CessAmt")
            tableMapping.ColumnMappings.Add("InvCategory", "InvCategory")
            tableMapping.ColumnMappings.Add("InvType", "InvType")
            tableMapping.ColumnMappings.Add("InvStatus", "InvStatus")
            tableMapping.ColumnMappings.Add("DealerType", "DealerType")
            tableMapping.ColumnMappings.Add("State", "State")
            tableMapping.ColumnMappings.Add("StateCode", "StateCode")
            tableMapping.ColumnMappings.Add("SchemeAmt", "SchemeAmt")
            tableMapping.ColumnMappings.Add("Cess2OnAmt", "Cess2OnAmt")
            tableMapping.ColumnMappings.Add("Cess2Amt", "Cess2Amt")
            tableMapping.ColumnMappings.Add("TotalCB", "TotalCB")
            tableMapping.ColumnMappings.Add("TotalQty", "TotalQty")
            tableMapping.ColumnMappings.Add("GST1", "GST1")
            tableMapping.ColumnMappings.Add("GST2", "GST2")
            tableMapping.ColumnMappings.Add("GST3", "GST3")
            tableMapping.ColumnMappings.Add("GST4", "GST4")
            tableMapping.ColumnMappings.Add("GST5", "GST5")
            tableMapping.ColumnMappings.Add("GST6", "GST6")
            tableMapping.ColumnMappings.Add("IGST1", "IGST1")
            tableMapping.ColumnMappings.Add("IGST2", "IGST2")
            tableMapping.ColumnMappings.Add("IGST3", "IGST3")
            tableMapping.ColumnMappings.Add("IGST4", "IGST4")
            tableMapping.ColumnMappings.Add("IGST5", "IGST5")
            tableMapping.ColumnMappings.Add("IGST6", "IGST6")
            tableMapping.ColumnMappings.Add("IGSTTotal", "IGSTTotal")
            tableMapping.ColumnMappings.Add("CGST1", "CGST1")
            tableMapping.ColumnMappings.Add("CGST2", "CGST2")
            tableMapping.ColumnMappings.Add("CGST3", "CGST3")
            tableMapping.ColumnMappings.Add("CGST4", "CGST4")
            tableMapping.ColumnMappings.Add("CGST5", "CGST5")
            tableMapping.ColumnMappings.Add("CGST6", "CGST6")
            tableMapping.ColumnMappings.Add("CGSTTotal", "CGSTTotal")
            tableMapping.ColumnMappings.Add("SGST1", "SGST1")
            tableMapping.ColumnMappings.Add("SGST2", "SGST2")
            tableMapping.ColumnMappings.Add("SGST3", "SGST3")
            tableMapping.ColumnMappings.Add("SGST4", "SGST4")
            tableMapping.ColumnMappings.Add("SGST5", "SGST5")
            tableMapping.ColumnMappings.Add("SGST6", "SGST6")
            tableMapping.ColumnMappings.Add("SGSTTotal", "SGSTTotal")
            tableMapping.ColumnMappings.Add("GSTTotal1", "GSTTotal1")
            tableMapping.ColumnMappings.Add("GSTTotal2", "GSTTotal2")
            tableMapping.ColumnMappings.Add("GSTTotal3", "GSTTotal3")
            tableMapping.ColumnMappings.Add("GSTTotal4", "GSTTotal4")
            tableMapping.ColumnMappings.Add("GSTTotal5", "GSTTotal5")
            tableMapping.ColumnMappings.Add("GSTTotal6", "GSTTotal6")
            tableMapping.ColumnMappings.Add("GSTTotal", "GSTTotal")
            tableMapping.ColumnMappings.Add("Branch", "Branch")
            tableMapping.ColumnMappings.Add("TCS", "TCS")
            tableMapping.ColumnMappings.Add("RSA", "RSA")
            tableMapping.ColumnMappings.Add("Registration", "Registration")
            tableMapping.ColumnMappings.Add("Loyalti", "Loyalti")
            tableMapping.ColumnMappings.Add("Exchange", "Exchange")
            tableMapping.ColumnMappings.Add("Shield", "Shield")
            tableMapping.ColumnMappings.Add("Taflon", "Taflon")
            tableMapping.ColumnMappings.Add("Remodling", "Remodling")
            tableMapping.ColumnMappings.Add("PaidAccessories", "PaidAccessories")
            tableMapping.ColumnMappings.Add("FreeAccessories", "FreeAccessories")
            tableMapping.ColumnMappings.Add("DONo", "DONo")
            tableMapping.ColumnMappings.Add("DODate", "DODate")
            tableMapping.ColumnMappings.Add("ReceivedOn", "ReceivedOn")
            tableMapping.ColumnMappings.Add("NoofDays", "NoofDays")
            tableMapping.ColumnMappings.Add("DOStatus", "DOStatus")
            tableMapping.ColumnMappings.Add("Hypothecation", "Hypothecation")
            tableMapping.ColumnMappings.Add("FinanceAmount", "FinanceAmount")
            tableMapping.ColumnMappings.Add("DOAmount", "DOAmount")
            tableMapping.ColumnMappings.Add("DOPercentage", "DOPercentage")
            tableMapping.ColumnMappings.Add("DOCommission", "DOCommission")
            tableMapping.ColumnMappings.Add("DOPayout", "DOPayout")
            tableMapping.ColumnMappings.Add("PolicyNo", "PolicyNo")
            tableMapping.ColumnMappings.Add("PolicyDate", "PolicyDate")
            tableMapping.ColumnMappings.Add("ValidOn", "ValidOn")
            tableMapping.ColumnMappings.Add("Insurance", "Insurance")
            tableMapping.ColumnMappings.Add("Premium", "Premium")
            tableMapping.ColumnMappings.Add("OD", "OD")
            tableMapping.ColumnMappings.Add("InsuranceCommission", "InsuranceCommission")
            tableMapping.ColumnMappings.Add("V1", "V1")
            tableMapping.ColumnMappings.Add("V2", "V2")
            tableMapping.ColumnMappings.Add("V3", "V3")
            tableMapping.ColumnMappings.Add("V4", "V4")
            tableMapping.ColumnMappings.Add("V5", "V5")
            tableMapping.ColumnMappings.Add("V6", "V6")
            tableMapping.ColumnMappings.Add("V7", "V7")
            tableMapping.ColumnMappings.Add("V8", "V8")
            tableMapping.ColumnMappings.Add("V9", "V9")
            tableMapping.ColumnMappings.Add("V10", "V10")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = Global.My.MySettings.Default.ConnectionString11
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT `FirmId`, `Series`, `PackSlipNo`, `InvNo`, `InvNo2`, `Dated`, `DueDate`, `" & _ 
                "InvMode`, `PermitNo`, `LrNo`, `LrDate`, `Transport`, `Cases`, `Station`, `Sales" & _ 
                "Man`, `A1`, `A2`, `A3`, `A4`, `A5`, `AccountNo`, `AccountName`, `Address`, `City" & _ 
                "`, `DL`, `TIN`, `Items`, `Remarks`, `Total`, `CstOnAmt`, `CstAmt`, `SurchargeOnA" & _ 
                "mt`, `SurchargeAmt`, `ExiceOnAmt`, `ExiceAmt`, `VatOnAmt`, `VatAmt`, `CustomerD" & _ 
                "isc`, `DiscOnAmt`, `DiscAmt`, `SplDiscOnAmt`, `SplDiscAmt`, `LessAny`, `LessAmt" & _ 
                "`, `AddAny`, `AddAmt`, `RoundOff`, `ProfitAmount`, `PayableAmount`, `InWords`, " & _ 
                "`Type`, `CurrBal`, `VATDescription`, `VatOnAmt1`, `VatAmt1`, `VatOnAmt2`, `VatAm" & _ 
                "t2`, `VatOnAmt3`, `VatAmt3`, `VatOnAmt4`, `VatAmt4`, `VatOnAmt5`, `VatAmt5`, `Ce" & _ 
                "ssOnAmt`, `CessAmt`, `InvCategory`, `InvType`, `InvStatus`, `DealerType`, `Stat" & _ 
                "e`, `StateCode`, `SchemeAmt`, `Cess2OnAmt`, `Cess2Amt`, `TotalCB`, `TotalQty`, " & _ 
                "`GST1`, `GST2`, `GST3`, `GST4`, `GST5`, `GST6`, `IGST1`, `IGST2`, `IGST3`, `IGST" & _ 
                "4`, `IGST5`, `IGST6`, `IGSTTotal`, `CGST1`, `CGST2`, `CGST3`, `CGST4`, `CGST5`, " & _ 
                "`CGST6`, `CGSTTotal`, `SGST1`, `SGST2`, `SGST3`, `SGST4`, `SGST5`, `SGST6`, `SGS" & _ 
                "TTotal`, `GSTTotal1`, `GSTTotal2`, `GSTTotal3`, `GSTTotal4`, `GSTTotal5`, `GSTTo" & _ 
                "tal6`, `GSTTotal`, `Branch`, `TCS`, `RSA`, `Registration`, `Loyalti`, `Exchange" & _ 
                "`, `Shield`, `Taflon`, `Remodling`, `PaidAccessories`, `FreeAccessories`, `DONo`" & _ 
                ", `DODate`, `ReceivedOn`, `NoofDays`, `DOStatus`, `Hypothecation`, `FinanceAmoun" & _ 
                "t`, `DOAmount`, `DOPercentage`, `DOCommission`, `DOPayout`, `PolicyNo`, `PolicyD" & _ 
                "ate`, `ValidOn`, `Insurance`, `Premium`, `OD`, `InsuranceCommission`, `V1`, `V2" & _ 
                "`, `V3`, `V4`, `V5`, `V6`, `V7`, `V8`, `V9`, `V10` FROM `QrySalesMaster`"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet5.QrySalesMasterDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As DataSet5.QrySalesMasterDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet5.QrySalesMasterDataTable = New DataSet5.QrySalesMasterDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
