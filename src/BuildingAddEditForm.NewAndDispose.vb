' Builds the form and, when it is disposed explicitly, frees its components container; three
' public numeric fields start at zero.
Imports System.ComponentModel
Imports System.Data.SqlClient

Partial Public Class BuildingAddEditForm
    Inherits System.Windows.Forms.Form

    Public BCostUpdate As Decimal = 0D
    Public DCostUpdate As Decimal = 0D
    Public ParamCount As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' This is skipped on the finalizer path (disposing False), where other managed objects
        ' must not be touched.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
