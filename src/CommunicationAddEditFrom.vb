Partial Public Class CommunicationAddEditFrom
    Inherits System.Windows.Forms.Form

    Public BCostUpdate As Decimal = 0
    Public DCostUpdate As Decimal = 0
    Public ParamCount As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, and are skipped when the designer
        ' created none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Always runs, so the base form releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

End Class
