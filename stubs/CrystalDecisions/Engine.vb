' Stand-in for the Crystal Reports runtime: CrystalDecisions.CrystalReports.Engine.
' ReportDocument.Load only checks that the .rpt file exists (throws LoadSaveReportException
' otherwise, like the real engine); SetDataSource keeps the data; PrintToPrinter writes the
' report file name, the printer name and the rows of the data as plain text to standard output.
' ReportClass is the base of the generated typed reports; its definition has five sections.

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class LoadSaveReportException
        Inherits Exception
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class PrintOptions
        Public Property PrinterName As String = ""
    End Class

    Public Class Section
        Public Sub New(name As String)
            Me.Name = name
        End Sub
        Public ReadOnly Property Name As String
    End Class

    Public Class Sections
        Private ReadOnly items As New List(Of Section)
        Friend Sub New(names As IEnumerable(Of String))
            For Each n In names
                items.Add(New Section(n))
            Next
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As Section
            Get
                Return items(index)
            End Get
        End Property
        Default Public ReadOnly Property Item(name As String) As Section
            Get
                Dim s = items.Find(Function(x) String.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase))
                If s Is Nothing Then Throw New ArgumentException("Invalid section name: " & name)
                Return s
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return items.Count
            End Get
        End Property
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New Sections(
            {"Section1", "Section2", "Section3", "Section4", "Section5"})
    End Class

    Public Class ReportDocument
        Inherits Component

        Private data As Object
        Public ReadOnly Property PrintOptions As New PrintOptions
        Public ReadOnly Property ReportDefinition As New ReportDefinition
        Public ReadOnly Property FileName As String = ""

        ''' <summary>Fails when the file is missing. Backslashes are accepted as separators.</summary>
        Public Overridable Sub Load(filename As String)
            Dim p = filename
            If Not File.Exists(p) Then p = filename.Replace("\"c, Path.DirectorySeparatorChar)
            If Not File.Exists(p) Then
                Throw New LoadSaveReportException("Load report failed." & Environment.NewLine &
                                                  "Invalid report file path: " & filename)
            End If
            _FileName = p
        End Sub

        ''' <summary>Releases the loaded report: the stand-in forgets its data.</summary>
        Public Sub Close()
            data = Nothing
        End Sub

        Public Sub SetDataSource(dataTable As DataTable)
            data = dataTable
        End Sub
        Public Sub SetDataSource(dataSet As DataSet)
            data = dataSet
        End Sub
        Public Sub SetDataSource(enumerable As IEnumerable)
            data = enumerable
        End Sub

        ''' <summary>What the viewer binds to: a DataTable, or the first table of a DataSet, or a list.</summary>
        Friend Function BindableData() As Object
            Dim ds = TryCast(data, DataSet)
            If ds IsNot Nothing Then Return If(ds.Tables.Count > 0, ds.Tables(0), Nothing)
            If TypeOf data Is DataTable OrElse TypeOf data Is IList OrElse data Is Nothing Then Return data
            Dim list As New ArrayList
            For Each item In CType(data, IEnumerable)
                list.Add(item)
            Next
            Return list
        End Function

        Public Sub PrintToPrinter(nCopies As Integer, collated As Boolean, startPageN As Integer, endPageN As Integer)
            Dim sb As New StringBuilder
            sb.AppendLine("=== Report: " & ReportName())
            sb.AppendLine("=== Printer: " & PrintOptions.PrinterName & "  (copies " & nCopies & ")")
            Dim tables As New List(Of DataTable)
            If TypeOf data Is DataSet Then
                tables.AddRange(CType(data, DataSet).Tables.Cast(Of DataTable)())
            ElseIf TypeOf data Is DataTable Then
                tables.Add(CType(data, DataTable))
            ElseIf TypeOf data Is IEnumerable Then
                For Each item In CType(data, IEnumerable)
                    Dim parts As New List(Of String)
                    If item IsNot Nothing AndAlso Type.GetTypeCode(item.GetType()) = TypeCode.Object Then
                        For Each p As PropertyDescriptor In TypeDescriptor.GetProperties(item)
                            parts.Add(p.Name & "=" & Convert.ToString(p.GetValue(item)))
                        Next
                    End If
                    sb.AppendLine(If(parts.Count > 0, String.Join(vbTab, parts), Convert.ToString(item)))
                Next
            End If
            For Each t In tables
                sb.AppendLine(String.Join(vbTab, t.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName)))
                For Each r As DataRow In t.Rows
                    sb.AppendLine(String.Join(vbTab, r.ItemArray.Select(Function(v) Convert.ToString(v))))
                Next
            Next
            sb.AppendLine("=== End of report")
            Console.Out.Write(sb.ToString())
            Console.Out.Flush()
        End Sub

        Protected Overridable Function ReportName() As String
            Return FileName
        End Function
    End Class

    ''' <summary>Base of the generated typed reports (they override these three properties).</summary>
    Public Class ReportClass
        Inherits ReportDocument
        Public Overridable Property ResourceName As String
        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String

        Protected Overrides Function ReportName() As String
            Return If(FileName <> "", FileName, FullResourceName)
        End Function
    End Class
End Namespace
