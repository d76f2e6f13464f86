<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class EstateBalanceAddEditForm
    Inherits System.Windows.Forms.Form

    'Обязательно для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each MaskedTextBox here is declared WithEvents, so any method with a Handles clause for it
    ''' stays attached when the field is given a new control, and setting the field to Nothing
    ''' detaches those handlers.
    ''' </summary>
    Friend WithEvents MTB_Enclosure12 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    ''' <summary>
    ''' The enclosure boxes are not declared in numeric order (29 follows 12, 25 follows 10), so
    ''' find a box by its full name rather than by where it sits in this list.
    ''' </summary>
    Friend WithEvents MTB_Enclosure29 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MTB_Enclosure10 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents MTB_Enclosure25 As System.Windows.Forms.MaskedTextBox
    ''' <summary>
    ''' Suffixes below ten carry a leading zero, as in MTB_Enclosure09, so a new box under ten
    ''' matches this naming only in the two-digit form.
    ''' </summary>
    Friend WithEvents MTB_Enclosure09 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents MTB_Enclosure28 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MTB_Enclosure08 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents MTB_Enclosure27 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MTB_Enclosure07 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents MTB_Enclosure26 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MTB_Enclosure06 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents MTB_Enclosure24 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MTB_Enclosure05 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents MTB_Enclosure23 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MTB_Enclosure04 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents MTB_Enclosure21 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MTB_Enclosure03 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents MTB_Enclosure20 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MTB_Enclosure02 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    ''' <summary>
    ''' The balance boxes use the lower-case prefix mtb, while the rest use MTB_. Visual Basic
    ''' ignores case in names, so a new field that differs from an existing one only by case clashes
    ''' with it.
    ''' </summary>
    Friend WithEvents mtbBalItog As System.Windows.Forms.MaskedTextBox
    ''' <summary>
    ''' Labels named with plain numbers, from Label75 to Label109, carry nothing in their names that
    ''' ties a label to a box, so check the designer before renaming or deleting one.
    ''' </summary>
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like every field here, mtbNDS is Friend, so code anywhere in the same assembly can read or
    ''' change its text, not just this form.
    ''' </summary>
    Friend WithEvents mtbNDS As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents mtbLiabilityShort As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents mtbLiabilityLong As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    ''' <summary>
    ''' What the Text property of a MaskedTextBox returns depends on its TextMaskFormat, which can
    ''' include prompt and literal characters, so turn a box such as mtbMoney into a number only
    ''' after allowing for that setting.
    ''' </summary>
    Friend WithEvents mtbMoney As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents mtbAsset4 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents mtbAsset3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents mtbAsset2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    ''' <summary>
    ''' mtbAsset1 to mtbAsset4 are separate fields rather than an array, so code that walks all four
    ''' must name each one.
    ''' </summary>
    Friend WithEvents mtbAsset1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label93 As System.Windows.Forms.Label

    'GUID объекта редактирования
    Public aOID As String
    'GUID объекта копирования
    Public copyOID As String

End Class
