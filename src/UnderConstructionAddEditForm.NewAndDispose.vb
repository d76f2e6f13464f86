Partial Public Class UnderConstructionAddEditForm
    Inherits System.Windows.Forms.Form

    'Является обязательной для конструктора форм Windows Forms

    Public BCostUpdate As Decimal = 0.0
    Public DCostUpdate As Decimal = 0.0
    Public ParamCount As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only on explicit disposal; components stays Nothing when the designer created none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both cases so the base form still releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
