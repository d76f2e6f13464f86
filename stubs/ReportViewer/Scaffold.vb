' SCAFFOLD: replaced under issue 9
Namespace Microsoft.Reporting.WinForms
    Public Enum ProcessingMode
        Local
        Remote
    End Enum
    Public Class ReportViewer
        Inherits System.Windows.Forms.UserControl
        Public ReadOnly Property LocalReport As New LocalReport
        Public Property ProcessingMode As ProcessingMode
        Public Property ShowCredentialPrompts As Boolean
        Public Property ShowDocumentMapButton As Boolean
        Public Property ShowRefreshButton As Boolean
        Public Sub RefreshReport()
        End Sub
    End Class
    Public Class LocalReport
        Public Property ReportPath As String
        Public Property ReportEmbeddedResource As String
        Public ReadOnly Property DataSources As New System.Collections.ObjectModel.Collection(Of ReportDataSource)
        Public Sub SetParameters(parameters As System.Collections.Generic.IEnumerable(Of ReportParameter))
        End Sub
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
        Public Property Values As New System.Collections.Specialized.StringCollection
        Public Sub New(name As String, value As String)
            Me.Name = name : Values.Add(value)
        End Sub
    End Class
End Namespace
