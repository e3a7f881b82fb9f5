Namespace PATH.DataSet1TableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class QryRoomBookingTableAdapter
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
            tableMapping.DataSetTable = "QryRoomBooking"
            tableMapping.ColumnMappings.Add("FirmId", "FirmId")
            tableMapping.ColumnMappings.Add("UIDNew", "UIDNew")
            tableMapping.ColumnMappings.Add("UNameNew", "UNameNew")
            tableMapping.ColumnMappings.Add("UIdUpdate", "UIdUpdate")
            tableMapping.ColumnMappings.Add("UNameUpdate", "UNameUpdate")
            tableMapping.ColumnMappings.Add("BookingNo", "BookingNo")
            tableMapping.ColumnMappings.Add("Dated", "Dated")
            tableMapping.ColumnMappings.Add("Arrival", "Arrival")
            tableMapping.ColumnMappings.Add("Departure", "Departure")
            tableMapping.ColumnMappings.Add("StayHrs", "StayHrs")
            tableMapping.ColumnMappings.Add("StayDays", "StayDays")
            tableMapping.ColumnMappings.Add("GSTIN", "GSTIN")
            tableMapping.ColumnMappings.Add("GuestNo", "GuestNo")
            tableMapping.ColumnMappings.Add("GuestName", "GuestName")
            tableMapping.ColumnMappings.Add("Company", "Company")
            tableMapping.ColumnMappings.Add("Address", "Address")
            tableMapping.ColumnMappings.Add("City", "City")
            tableMapping.ColumnMappings.Add("Nationality", "Nationality")
            tableMapping.ColumnMappings.Add("Sex", "Sex")
            tableMapping.ColumnMappings.Add("MobileNo", "MobileNo")
            tableMapping.ColumnMappings.Add("IdType", "IdType")
            tableMapping.ColumnMappings.Add("IdNo", "IdNo")
            tableMapping.ColumnMappings.Add("IdPhoto", "IdPhoto")
            tableMapping.ColumnMappings.Add("From1", "From1")
            tableMapping.ColumnMappings.Add("To1", "To1")
            tableMapping.ColumnMappings.Add("NoofPerson", "NoofPerson")
            tableMapping.ColumnMappings.Add("Male", "Male")
            tableMapping.ColumnMappings.Add("Female", "Female")
            tableMapping.ColumnMappings.Add("Children", "Children")
            tableMapping.ColumnMappings.Add("Relation", "Relation")
            tableMapping.ColumnMappings.Add("Purpose", "Purpose")
            tableMapping.ColumnMappings.Add("Complementary", "Complementary")
            tableMapping.ColumnMappings.Add("BedSheet", "BedSheet")
            tableMapping.ColumnMappings.Add("Blanket", "Blanket")
            tableMapping.ColumnMappings.Add("Towel", "Towel")
            tableMapping.ColumnMappings.Add("Pillow", "Pillow")
            tableMapping.ColumnMappings.Add("Sleeper", "Sleeper")
            tableMapping.ColumnMappings.Add("Remote", "Remote")
            tableMapping.ColumnMappings.Add("AllOut", "AllOut")
            tableMapping.ColumnMappings.Add("BookedBy", "BookedBy")
            tableMapping.ColumnMappings.Add("Commission", "Commission")
            tableMapping.ColumnMappings.Add("Tax", "Tax")
            tableMapping.ColumnMappings.Add("NetReceivable", "NetReceivable")
            tableMapping.ColumnMappings.Add("Plan", "Plan")
            tableMapping.ColumnMappings.Add("RoomCategory", "RoomCategory")
            tableMapping.ColumnMappings.Add("RoomNo", "RoomNo")
            tableMapping.ColumnMappings.Add("RoomShiftingFrom", "RoomShiftingFrom")
            tableMapping.ColumnMappings.Add("RoomCharges", "RoomCharges")
            tableMapping.ColumnMappings.Add("Total", "Total")
            tableMapping.ColumnMappings.Add("Disc", "Disc")
            tableMapping.ColumnMappings.Add("DiscAmt", "DiscAmt")
            tableMapping.ColumnMappings.Add("GST", "GST")
            tableMapping.ColumnMappings.Add("GSTOn", "GSTOn")
            tableMapping.ColumnMappings.Add("GSTAmt", "GSTAmt")
            tableMapping.ColumnMappings.Add("IGST", "IGST")
            tableMapping.ColumnMappings.Add("IGSTOn", "IGSTOn")
            tableMapping.ColumnMappings.Add("IGSTAmt", "IGSTAmt")
            tableMapping.ColumnMappings.Add("CGST", "CGST")
            tableMapping.ColumnMappings.Add("CGSTOn", "CGSTOn")
            tableMapping.ColumnMappings.Add("CGSTAmt", "CGSTAmt")
            tableMapping.ColumnMappings.Add("SGST", "SGST")
            tableMapping.ColumnMappings.Add("SGSTOn", "SGSTOn")
            tableMapping.ColumnMappings.Add("SGSTAmt", "SGSTAmt")
            tableMapping.ColumnMappings.Add("ExtraBed", "ExtraBed")
            tableMapping.ColumnMappings.Add("ExtraPerson", "ExtraPerson")
            tableMapping.ColumnMappings.Add("Laundry", "Laundry")
            tableMapping.ColumnMappings.Add("OtherCharges", "OtherCharges")
            tableMapping.ColumnMappings.Add("ExtraBillingCharges", "ExtraBillingCharges")
            tableMapping.ColumnMappings.Add("Total2", "Total2")
            tableMapping.ColumnMappings.Add("Advance", "Advance")
            tableMapping.ColumnMappings.Add("NetAmount", "NetAmount")
            tableMapping.ColumnMappings.Add("InWords", "InWords")
            tableMapping.ColumnMappings.Add("PayMode1", "PayMode1")
            tableMapping.ColumnMappings.Add("PayAmount1", "PayAmount1")
            tableMapping.ColumnMappings.Add("PayMode2", "PayMode2")
            tableMapping.ColumnMappings.Add("PayAmount2", "PayAmount2")
            tableMapping.ColumnMappings.Add("Status", "Status")
            tableMapping.ColumnMappings.Add("CheckOutDate", "CheckOutDate")
            tableMapping.ColumnMappings.Add("T1", "T1")
            tableMapping.ColumnMappings.Add("T2", "T2")
            tableMapping.ColumnMappings.Add("T3", "T3")
            tableMapping.ColumnMappings.Add("T4", "T4")
            tableMapping.ColumnMappings.Add("T5", "T5")
            tableMapping.ColumnMappings.Add("C1", "C1")
            tableMapping.ColumnMappings.Add("C2", "C2")
            tableMapping.ColumnMappings.Add("C3", "C3")
            tableMapping.ColumnMappings.Add("C4", "C4")
            tableMapping.ColumnMappings.Add("C5", "C5")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = Global.My.MySettings.Default.ConnectionString8
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT `FirmId`, `UIDNew`, `UNameNew`, `UIdUpdate`, `UNameUpdate`, `BookingNo`, "& _ 
                "`Dated`, `Arrival`, `Departure`, `StayHrs`, `StayDays`, `GSTIN`, `GuestNo`, `Gue"& _ 
                "stName`, `Company`, `Address`, `City`, `Nationality`, `Sex`, `MobileNo`, `IdType"& _ 
                "`, `IdNo`, `IdPhoto`, `From1`, `To1`, `NoofPerson`, `Male`, `Female`, `Children`"& _ 
                ", `Relation`, `Purpose`, `Complementary`, `BedSheet`, `Blanket`, `Towel`, `Pillo"& _ 
                "w`, `Sleeper`, `Remote`, `AllOut`, `BookedBy`, `Commission`, `Tax`, `NetReceivab"& _ 
                "le`, `Plan`, `RoomCategory`, `RoomNo`, `RoomShiftingFrom`, `RoomCharges`, `Total"& _ 
                "`, `Disc`, `DiscAmt`, `GST`, `GSTOn`, `GSTAmt`, `IGST`, `IGSTOn`, `IGSTAmt`, `CG"& _ 
                "ST`, `CGSTOn`, `CGSTAmt`, `SGST`, `SGSTOn`, `SGSTAmt`, `ExtraBed`, `ExtraPerson`"& _ 
                ", `Laundry`, `OtherCharges`, `ExtraBillingCharges`, `Total2`, `Advance`, `NetAmo"& _ 
                "unt`, `InWords`, `PayMode1`, `PayAmount1`, `PayMode2`, `PayAmount2`, `Status`, `"& _ 
                "CheckOutDate`, `T1`, `T2`, `T3`, `T4`, `T5`, `C1`, `C2`, `C3`, `C4`, `C5` FROM `"& _ 
                "QryRoomBooking`"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet1.QryRoomBookingDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As DataSet1.QryRoomBookingDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet1.QryRoomBookingDataTable = New DataSet1.QryRoomBookingDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
