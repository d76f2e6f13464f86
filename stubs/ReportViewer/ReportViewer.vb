' Stand-in for Microsoft.Reporting.WinForms (the Report Viewer control), which the package registries
' here do not serve. It lays out no report: RefreshReport shows the parameters it was given and, for each
' data set the report file declares, the rows of its data source as plain text.
Imports System.Collections.ObjectModel
Imports System.Collections.Specialized
Imports System.Drawing
Imports System.Text
Imports System.Windows.Forms

Namespace Microsoft.Reporting.WinForms
    Public Enum ProcessingMode
        Local
        Remote
    End Enum

    Public Class ReportViewer
        Inherits UserControl

        Private ReadOnly Output As New TextBox With {.Multiline = True, .ReadOnly = True, .WordWrap = False,
            .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 9)}

        Public Sub New()
            Controls.Add(Output)
        End Sub

        Public ReadOnly Property LocalReport As New LocalReport
        Public Property ProcessingMode As ProcessingMode
        Public Property ShowCredentialPrompts As Boolean
        Public Property ShowDocumentMapButton As Boolean
        Public Property ShowRefreshButton As Boolean

        Public Sub RefreshReport()
            Output.Text = LocalReport.Render()
            Output.Select(0, 0)
        End Sub
    End Class

    Public Class LocalReport
        Private ReadOnly Parameters As New Dictionary(Of String, ReportParameter)

        Public Property ReportPath As String
        Public Property ReportEmbeddedResource As String
        Public ReadOnly Property DataSources As New Collection(Of ReportDataSource)

        ''' <summary>Sets the values of parameters that the report file declares; any other name is refused.</summary>
        Public Sub SetParameters(parameters As IEnumerable(Of ReportParameter))
            Dim declared = Elements("ReportParameter").Select(Function(e) e.@Name).ToList()
            For Each p In parameters
                If Not declared.Contains(p.Name) Then
                    Throw New ArgumentException("An attempt was made to set a report parameter '" & p.Name & "' that is not defined in this report.")
                End If
            Next
            For Each p In parameters
                Me.Parameters(p.Name) = p
            Next
        End Sub

        Friend Function Render() As String
            Dim text As New StringBuilder
            For Each p In Parameters.Values
                text.AppendLine(p.Name & ": " & String.Join(", ", p.Values.Cast(Of String)))
            Next
            For Each dataSet In Elements("DataSet")
                Dim name As String = dataSet.@Name
                text.AppendLine().AppendLine(name)
                Dim source = DataSources.FirstOrDefault(Function(s) s.Name = name)
                If source Is Nothing Then
                    text.AppendLine("A data source instance has not been supplied for the data source '" & name & "'.")
                    Continue For
                End If
                ' Fields bind to the public properties of the rows by their DataField names.
                Dim fields = dataSet.Descendants().Where(Function(e) e.Name.LocalName = "DataField").Select(Function(e) e.Value).ToList()
                Dim table As New List(Of String()) From {fields.ToArray()}
                For Each row In CType(source.Value, IEnumerable)
                    table.Add(fields.Select(Function(f) CStr(CallByName(row, f, CallType.Get))).ToArray())
                Next
                Dim widths = fields.Select(Function(f, i) table.Max(Function(r) Len(r(i)))).ToList()
                For Each r In table
                    text.AppendLine(String.Join(" | ", r.Select(Function(v, i) If(v, "").PadRight(widths(i)))))
                Next
            Next
            Return text.ToString()
        End Function

        Private Function Elements(localName As String) As IEnumerable(Of XElement)
            Using file = IO.File.OpenRead(ReportPath)
                Return XDocument.Load(file).Descendants().Where(Function(e) e.Name.LocalName = localName).ToList()
            End Using
        End Function
    End Class

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object

        Public Sub New()
        End Sub

        Public Sub New(name As String, value As Object)
            Me.Name = name : Me.Value = value
        End Sub
    End Class

    Public Class ReportParameter
        Public Property Name As String
        Public Property Values As New StringCollection

        Public Sub New(name As String, value As String)
            Me.Name = name : Values.Add(value)
        End Sub
    End Class
End Namespace
