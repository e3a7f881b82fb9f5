Imports CrystalDecisions.CrystalReports.Engine
Namespace PATH
    ' The program's report definitions. Their .rpt layouts are missing: each report shows the
    ' tables that its caller hands to Database.Tables(0).SetDataSource.

    ''' <summary>Library circulation: QryCompany and QryIssue.</summary>
    Friend Class CryCirculation
        Inherits ReportClass
    End Class

    ''' <summary>Sales register: QrySalesMaster and QryCompany.</summary>
    Friend Class CrySRegister001
        Inherits ReportClass
    End Class

    ''' <summary>Sales register, second format (PrintNo1 "2").</summary>
    Friend Class CrySRegister002
        Inherits ReportClass
    End Class

    ''' <summary>Purchase register: QryPurchaseMaster and QryCompany.</summary>
    Friend Class CryPRegister001
        Inherits ReportClass
    End Class

    ''' <summary>Room booking bill: QryRoomBooking and QryCompany.</summary>
    Friend Class CryRoomBooking001
        Inherits ReportClass
    End Class
End Namespace
