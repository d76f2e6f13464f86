' Stand-in for Microsoft.Reporting.WinForms (the Report Viewer control), which the package registries
' here do not serve. It renders no page: RefreshReport shows the parameters it was given and, for each
' table of the report's layout, its header captions and a line per row of the table's data set with the
' fields its detail cells name, as plain text; a column whose Hidden expression holds is left out. It reads
' only what the layout of Report1.rdlc uses: cells of text or =Fields!X.Value, and Hidden of true/false or
' =Parameters!X.Value <> "text".
Imports System.Collections.ObjectModel
Imports System.Collections.Specialized
Imports System.Drawing
Imports System.Text
Imports System.Text.RegularExpressions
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
        ''' <summary>
        ''' Stored only: this stub always renders the layout at ReportPath, unlike the real control,
        ''' which in Remote mode fetches the report from a report server.
        ''' </summary>
        Public Property ProcessingMode As ProcessingMode
        ''' <summary>
        ''' These flags are only stored; there is no toolbar or prompt here for them to change,
        ''' whereas the real control shows or hides those parts.
        ''' </summary>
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
            Dim dataSets = Elements("DataSet")
            For Each tablix In Elements("Tablix")
                Dim name = Named(tablix, "DataSetName").Single().Value
                text.AppendLine().AppendLine(name)
                Dim dataSet = dataSets.FirstOrDefault(Function(d) d.@Name = name)
                If dataSet Is Nothing Then
                    Throw New ArgumentException("The tablix '" & tablix.@Name & "' refers to the dataset '" & name & "', which is not defined in this report.")
                End If
                For Each cell In Named(tablix, "Value")
                    Evaluate(cell.Value, dataSet, Nothing)
                Next
                Dim source = DataSources.FirstOrDefault(Function(s) s.Name = name)
                If source Is Nothing Then
                    ' The real viewer stops and shows this error in place of the whole report;
                    ' this stub writes it as one line and goes on to the next table.
                    text.AppendLine("A data source instance has not been supplied for the data source '" & name & "'.")
                    Continue For
                End If
                Dim shown = Named(Named(tablix, "TablixColumnHierarchy").Single(), "TablixMember").Select(Function(m) Not IsHidden(m)).ToList()
                Dim members = Named(Named(tablix, "TablixRowHierarchy").Single(), "TablixMember").ToList()
                Dim rows = Named(tablix, "TablixRow").ToList()
                Dim table As New List(Of String())
                For r = 0 To rows.Count - 1
                    ' The detail row (its member has a group) repeats for each row of the data source.
                    Dim records = If(Named(members(r), "Group").Any(), CType(source.Value, IEnumerable).Cast(Of Object)(), {Nothing})
                    Dim cells = Named(rows(r), "Value").Where(Function(c, i) shown(i)).ToList()
                    For Each record In records
                        table.Add(cells.Select(Function(c) Evaluate(c.Value, dataSet, record)).ToArray())
                    Next
                Next
                Dim widths = shown.Where(Function(v) v).Select(Function(v, i) table.Max(Function(row) Len(row(i)))).ToList()
                For Each row In table
                    text.AppendLine(String.Join(" | ", row.Select(Function(v, i) If(v, "").PadRight(widths(i)))))
                Next
            Next
            Return text.ToString()
        End Function

        ' A cell's value: its text, or the field that =Fields!X.Value names, bound by its DataField to the row's property.
        Private Function Evaluate(value As String, dataSet As XElement, record As Object) As String
            Dim field = Regex.Match(value, "^=Fields!(\w+)\.Value$")
            If Not field.Success Then Return value
            Dim declared = Named(dataSet, "Field").FirstOrDefault(Function(f) f.@Name = field.Groups(1).Value)
            If declared Is Nothing Then
                Throw New ArgumentException("The Value expression refers to the field '" & field.Groups(1).Value & "', which the dataset '" & dataSet.@Name & "' does not define.")
            End If
            If record Is Nothing Then Return ""
            Return CStr(CallByName(record, Named(declared, "DataField").Single().Value, CallType.Get))
        End Function

        Private Function IsHidden(member As XElement) As Boolean
            Dim hidden = Named(member, "Hidden").FirstOrDefault()
            If hidden Is Nothing Then Return False
            Dim test = Regex.Match(hidden.Value, "^=Parameters!(\w+)\.Value\s*<>\s*""(.*)""$")
            If Not test.Success Then Return CBool(hidden.Value)
            If Not Parameters.ContainsKey(test.Groups(1).Value) Then
                Throw New ArgumentException("The report parameter '" & test.Groups(1).Value & "' has no value.")
            End If
            Return String.Join(", ", Parameters(test.Groups(1).Value).Values.Cast(Of String)) <> test.Groups(2).Value
        End Function

        Private Shared Function Named(parent As XElement, localName As String) As IEnumerable(Of XElement)
            Return parent.Descendants().Where(Function(e) e.Name.LocalName = localName)
        End Function

        Private Function Elements(localName As String) As IEnumerable(Of XElement)
            ' Only ReportPath is read, and it is read again on each call; a layout given through
            ' ReportEmbeddedResource, which the real LocalReport loads from the assembly, is
            ' ignored here.
            Using file = IO.File.OpenRead(ReportPath)
                Return Named(XDocument.Load(file).Root, localName).ToList()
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
