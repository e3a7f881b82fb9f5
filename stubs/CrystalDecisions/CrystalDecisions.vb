' Stand-in for the Crystal Reports runtime and viewer (a renderer that can't be had here).
' A report keeps the DataSet it was given; the viewer shows that data, table by table, and
' PrintReport prints it as plain text on the default printer, or into <report>.txt in the temp
' folder where no printer is installed.
Namespace CrystalDecisions.Shared
    Friend Class ReportStandIn
    End Class
End Namespace

Namespace CrystalDecisions.ReportSource
    Friend Class ReportStandIn
    End Class
End Namespace

Namespace CrystalDecisions.CrystalReports.Engine
    Friend Class Table
        Private ReadOnly owner As ReportDocument
        Friend Sub New(ByVal report As ReportDocument)
            owner = report
        End Sub
        ''' <summary>
        ''' Replaces the report's whole DataSet, whichever table was asked for, whereas in Crystal
        ''' Reports a table's source belongs to that table. Sources other than a DataSet or
        ''' DataTable (a data reader, a list) leave the data empty here, though Crystal Reports
        ''' accepts them.
        ''' </summary>
        Public Sub SetDataSource(ByVal data As Object)
            owner.Data = New DataSet
            If TypeOf data Is DataSet Then
                owner.Data = CType(data, DataSet).Copy()
            ElseIf TypeOf data Is DataTable Then
                owner.Data.Tables.Add(CType(data, DataTable).Copy())
            End If
        End Sub
    End Class

    Friend Class Tables
        Private ReadOnly owner As ReportDocument
        Friend Sub New(ByVal report As ReportDocument)
            owner = report
        End Sub
        ''' <summary>
        ''' Any index, even one past the report's tables, gives a Table bound to the whole report;
        ''' Crystal Reports picks the table at that index.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Table
            Get
                Return New Table(owner)
            End Get
        End Property
    End Class

    Friend Class Database
        Public ReadOnly Tables As Tables
        Friend Sub New(ByVal report As ReportDocument)
            Tables = New Tables(report)
        End Sub
    End Class

    Friend Class ReportDocument
        Public ReadOnly Database As Database
        Public Data As New DataSet
        Public Sub New()
            Database = New Database(Me)
        End Sub

        ' The report as plain text: each table's name, its columns and its rows.
        Public Function ToText() As String
            Dim text As New System.Text.StringBuilder(Me.GetType().Name & vbCrLf)
            For Each table As DataTable In Data.Tables
                text.AppendLine().AppendLine(table.TableName)
                Dim names As New List(Of String)
                For Each column As DataColumn In table.Columns
                    names.Add(column.ColumnName)
                Next
                text.AppendLine(String.Join(vbTab, names.ToArray()))
                For Each row As DataRow In table.Rows
                    text.AppendLine(String.Join(vbTab, Array.ConvertAll(row.ItemArray, Function(value) value.ToString())))
                Next
            Next
            Return text.ToString()
        End Function
    End Class

    Friend Class ReportClass
        Inherits ReportDocument
    End Class
End Namespace

Namespace CrystalDecisions.Windows.Forms
    Friend Class CrystalReportViewer
        Inherits System.Windows.Forms.UserControl
        Private ReadOnly grid As New System.Windows.Forms.DataGrid
        Public ReportSource As Object

        Public Sub New()
            grid.Dock = System.Windows.Forms.DockStyle.Fill
            grid.ReadOnly = True
            Controls.Add(grid)
        End Sub

        Public Sub RefreshReport()
            Dim report = TryCast(ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
            If report Is Nothing Then Exit Sub
            grid.CaptionText = report.GetType().Name
            grid.DataSource = report.Data
        End Sub

        Public Sub PrintReport()
            Dim report = TryCast(ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
            If report Is Nothing Then Exit Sub
            Dim lines() As String = report.ToText().Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None)
            If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
                System.IO.File.WriteAllLines(System.IO.Path.Combine(System.IO.Path.GetTempPath(), report.GetType().Name & ".txt"), lines)
                Exit Sub
            End If
            Dim line As Integer = 0
            Using document As New System.Drawing.Printing.PrintDocument
                AddHandler document.PrintPage, Sub(sender, e)
                                                   Dim y As Single = e.MarginBounds.Top
                                                   While line < lines.Length AndAlso y < e.MarginBounds.Bottom
                                                       e.Graphics.DrawString(lines(line), Font, System.Drawing.Brushes.Black, e.MarginBounds.Left, y)
                                                       y += Font.GetHeight(e.Graphics)
                                                       line += 1
                                                   End While
                                                   e.HasMorePages = line < lines.Length
                                               End Sub
                document.Print()
            End Using
        End Sub
    End Class
End Namespace
