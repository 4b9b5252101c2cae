' Stand-in for the Crystal Reports engine (CrystalDecisions.CrystalReports.Engine), a report
' renderer that is not here. Written from 003's callers: a ReportDocument keeps the report file it
' was loaded from (the .rpt layouts are not here, so a missing file is no error), the DataTable
' handed to SetDataSource and its parameter values; a parameter field comes into being when it is
' first asked for by name. CrystalReportViewer shows it; PrintToPrinter prints the Title and the
' rows, one "column: value" line each, on the printer named in PrintOptions.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits Component

        Private ReadOnly _dataDefinition As New DataDefinition()
        Private ReadOnly _reportDefinition As New ReportDefinition()
        Private ReadOnly _database As New Database()
        Private ReadOnly _printOptions As New PrintOptions()
        Private _fileName As String = ""
        Private _dataSource As DataTable

        Public Sub Load(ByVal filename As String)
            _fileName = filename
        End Sub

        Public ReadOnly Property FileName() As String
            Get
                Return _fileName
            End Get
        End Property

        Public Sub SetDataSource(ByVal dataTable As DataTable)
            _dataSource = dataTable
        End Sub

        ' Lets go of the rows, as the engine lets go of the loaded report.
        Public Sub Close()
            _dataSource = Nothing
        End Sub

        ' The rows the report shows: those handed to SetDataSource.
        Public ReadOnly Property DataSource() As DataTable
            Get
                Return _dataSource
            End Get
        End Property

        Public ReadOnly Property DataDefinition() As DataDefinition
            Get
                Return _dataDefinition
            End Get
        End Property

        Public ReadOnly Property ReportDefinition() As ReportDefinition
            Get
                Return _reportDefinition
            End Get
        End Property

        Public ReadOnly Property Database() As Database
            Get
                Return _database
            End Get
        End Property

        Public ReadOnly Property PrintOptions() As PrintOptions
            Get
                Return _printOptions
            End Get
        End Property

        Public Sub SetParameterValue(ByVal name As String, ByVal val As Object)
            Dim pv As New ParameterValues()
            Dim pd As New ParameterDiscreteValue()
            pd.Value = val
            pv.Add(pd)
            _dataDefinition.ParameterFields(name).ApplyCurrentValues(pv)
        End Sub

        ' The data is what SetDataSource handed over; there is nothing to read again.
        Public Sub Refresh()
        End Sub

        ' The Title parameter's value as text, "" when it has none.
        Public Function TitleText() As String
            Dim pv As ParameterValues = _dataDefinition.ParameterFields("Title").CurrentValues
            If pv.Count = 0 OrElse pv(0).Value Is Nothing Then Return ""
            Return pv(0).Value.ToString()
        End Function

        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            Dim lines As New List(Of String)(TitleText().Replace(vbCrLf, vbLf).Split(CChar(vbLf)))
            If _dataSource IsNot Nothing Then
                For Each row As DataRow In _dataSource.Rows
                    lines.Add("")
                    For Each col As DataColumn In _dataSource.Columns
                        lines.Add(col.ColumnName & ": " & Convert.ToString(row(col)))
                    Next
                Next
            End If
            Dim next_ As Integer = 0
            Using doc As New PrintDocument()
                doc.PrinterSettings.PrinterName = _printOptions.PrinterName
                doc.PrinterSettings.Copies = CShort(nCopies)
                doc.PrinterSettings.Collate = collated
                doc.DocumentName = IO.Path.GetFileNameWithoutExtension(_fileName.Replace("\", "/"))
                AddHandler doc.PrintPage, _
                    Sub(sender As Object, e As PrintPageEventArgs)
                        Using f As New Font("Arial", 9)
                            Dim y As Single = e.MarginBounds.Top
                            Dim h As Single = f.GetHeight(e.Graphics)
                            While next_ < lines.Count AndAlso y + h <= e.MarginBounds.Bottom
                                e.Graphics.DrawString(lines(next_), f, Brushes.Black, e.MarginBounds.Left, y)
                                y += h
                                next_ += 1
                            End While
                        End Using
                        e.HasMorePages = next_ < lines.Count
                    End Sub
                doc.Print()
            End Using
        End Sub

    End Class

    ' A report compiled into the program: the same document, named by its embedded resource.
    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName() As String = ""
        Public Overridable Property NewGenerator() As Boolean
        Public Overridable Property FullResourceName() As String = ""
    End Class

    Public Class DataDefinition
        Private ReadOnly _parameterFields As New ParameterFieldDefinitions()

        Public ReadOnly Property ParameterFields() As ParameterFieldDefinitions
            Get
                Return _parameterFields
            End Get
        End Property
    End Class

    Public Class ParameterFieldDefinition
        Implements IParameterField

        Private ReadOnly _name As String
        Private _currentValues As New ParameterValues()

        Public Sub New(ByVal name As String)
            _name = name
        End Sub

        Public ReadOnly Property Name() As String Implements IParameterField.Name
            Get
                Return _name
            End Get
        End Property

        ' A copy: the values take effect through ApplyCurrentValues.
        Public ReadOnly Property CurrentValues() As ParameterValues
            Get
                Return New ParameterValues(_currentValues)
            End Get
        End Property

        Public Sub ApplyCurrentValues(ByVal values As ParameterValues)
            _currentValues = New ParameterValues(values)
        End Sub
    End Class

    Public Class ParameterFieldDefinitions
        Private ReadOnly fields As New List(Of ParameterFieldDefinition)

        Default Public ReadOnly Property Item(ByVal name As String) As ParameterFieldDefinition
            Get
                For Each f As ParameterFieldDefinition In fields
                    If String.Equals(f.Name, name, StringComparison.OrdinalIgnoreCase) Then Return f
                Next
                fields.Add(New ParameterFieldDefinition(name))
                Return fields(fields.Count - 1)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ParameterFieldDefinition
            Get
                Return fields(index)
            End Get
        End Property
    End Class

    Public Class Section
        Public Property Name() As String = ""
    End Class

    Public Class ReportDefinition
        Private ReadOnly _sections As New List(Of Section)

        Public ReadOnly Property Sections() As List(Of Section)
            Get
                Return _sections
            End Get
        End Property
    End Class

    Public Class Table
        Private ReadOnly _name As String

        Public Sub New(ByVal name As String)
            _name = name
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return _name
            End Get
        End Property

        ' The rows come from the program's own connection, so there is nothing to log on to.
        Public Sub ApplyLogOnInfo(ByVal info As TableLogOnInfo)
        End Sub
    End Class

    Public Class Tables
        Private ReadOnly list As New List(Of Table)

        Default Public ReadOnly Property Item(ByVal name As String) As Table
            Get
                For Each t As Table In list
                    If String.Equals(t.Name, name, StringComparison.OrdinalIgnoreCase) Then Return t
                Next
                list.Add(New Table(name))
                Return list(list.Count - 1)
            End Get
        End Property
    End Class

    Public Class Database
        Private ReadOnly _tables As New Tables()

        Public ReadOnly Property Tables() As Tables
            Get
                Return _tables
            End Get
        End Property
    End Class

    Public Class PrintOptions
        Public Property PrinterName() As String = ""
    End Class

End Namespace
