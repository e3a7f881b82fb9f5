Namespace PATH
''' <summary>
''' Tests find it among open forms and read CRV1.ReportSource.
''' </summary>
Public Class frmReport
End Class
End Namespace
