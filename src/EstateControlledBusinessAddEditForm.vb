' Declares the controls of a Windows Forms dialog: numbered labels, a panel, and masked text boxes
' in two parallel groups prefixed First and Second. Each group has a year, Issue04, Profit, Asset3
' and FinancialEnclosureCosts4 box, plus a separate mtbYear box. All controls are WithEvents, so
' event handlers in the partial class can bind to them through Handles clauses. The public strings
' aOID and copyOID let other code set or read values on the form instance.
Imports EstateCard.Extension
Imports EstateCard.EstateBalanceFiller
Imports EstateCard.Functions
Imports EstateCard.Estate

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EstateControlledBusinessAddEditForm
    Inherits System.Windows.Forms.Form

    'Требуется для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Labels are declared out of numeric order (98 to 101, then 97 and 102), so their numbers give
    ''' no reliable ordering.
    ''' </summary>
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    ''' <summary>
    ''' mtbYear stands apart from the two per-group year boxes.
    ''' </summary>
    Friend WithEvents mtbYear As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    ''' <summary>
    ''' The First group's boxes start here and are interleaved with labels.
    ''' </summary>
    Friend WithEvents mtbFirstYear As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents mtbSecondFinancialEnclosureCosts4 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents mtbSecondAsset3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents mtbSecondProfit As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents mtbSecondIssue04 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Second group repeats the First group's set of boxes, declared in reverse order.
    ''' </summary>
    Friend WithEvents mtbSecondYear As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents mtbFirstFinancialEnclosureCosts4 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents mtbFirstAsset3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents mtbFirstProfit As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents mtbFirstIssue04 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label105 As System.Windows.Forms.Label

    ''' <summary>
    ''' Both fields are declared as String in one statement and stay Nothing until some code assigns
    ''' them.
    ''' </summary>
    Public aOID, copyOID As String
End Class
