' Holds the main window's shared state and its control references, and contains no methods. It
' keeps six XmlDocument fields, a path string, a node list, filter settings, and paired Double
' accumulators for cost and area or other measures per property category. It also declares the
' menu, status strip, tab pages, masked inputs, combo boxes and buttons as WithEvents fields. All
' of these are fields of one form instance, so every member of MainForm sees the same values.
Imports System.Xml
Imports EstateCard.ReportClasses
Imports NLog
Imports System.Collections.Generic

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each XmlDocument field is Nothing until assigned. Any member that reads one before it is
    ''' assigned gets a NullReferenceException. Because the fields are Public, code outside the form
    ''' can replace a document, and every later reader then sees the new instance.
    ''' </summary>
    Public XMLOrg As XmlDocument
    Public XMLStats As XmlDocument
    Public XMLDictionaries As XmlDocument
    Public XMLAddress As XmlDocument
    Public XMLHistory As XmlDocument
    Public XMLLocal As XmlDocument

    ''' <summary>
    ''' This starts as Nothing, not as an empty string, so string calls on it fail until it is
    ''' assigned.
    ''' </summary>
    Public aPath As String

    ' "реестры" объектов ОИ
    ' для получения статистической информации, выбранной в таблицах
    Public XMLStatsOkofList As XmlNodeList

    ''' <summary>
    ''' This is Private and starts as False, so only members of this form can raise or clear it.
    ''' </summary>
    Private IsLoading As Boolean
    ''' <summary>
    ''' This Private Integer starts at 0.
    ''' </summary>
    Private LocInd As Integer

    ''' <summary>
    ''' This is Public, so other classes holding the form can read or replace these settings.
    ''' </summary>
    Public filterSettings As FilterSettings

    ''' <summary>
    ''' Each category has its own pair of Double totals, and all of them start at 0.0. Summing many
    ''' Double values can drift by rounding: adding 0.1 and 0.2 gives 0.30000000000000004, not 0.3.
    ''' Round these totals before display or comparison, or compare them with a tolerance.
    ''' </summary>
    Public TotalAreaBuild As Double
    Public TotalCostBuild As Double

    ''' <summary>
    ''' The cost field is declared before the area field here, the reverse of the building pair.
    ''' Match pairs by name, never by order of declaration.
    ''' </summary>
    Public TotalCostApart As Double
    Public TotalAreaApart As Double

    Public TotalCostBarn As Double
    Public TotalAreaBarn As Double

    Public TotalCostComm As Double
    Public TotalAreaComm As Double

    Public TotalCostStuff As Double
    Public TotalAreaStuff As Double

    Public TotalCostTrans As Double
    Public TotalAreaTrans As Double

    Public TotalCostLot As Double
    Public TotalAreaLot As Double

    Public TotalCostLotPart As Double
    Public TotalAreaLotPart As Double


    ''' <summary>
    ''' This overall total is a separate field with no area counterpart. Nothing in these
    ''' declarations links it to the category totals, so it holds only what is assigned to it
    ''' directly.
    ''' </summary>
    Public TotalCost As Double

    'Объекты незавершенного строительства
    Public TotalCostUnderConstruction As Double
    ''' <summary>
    ''' Unfinished construction is measured by power rather than area, so this value is not in the
    ''' same unit as the area totals and must not be summed with them.
    ''' </summary>
    Public TotalPowerUnderConstruction As Double

    'Автомобильные дороги
    Public TotalBalanceCostMotorRoad As Double
    ''' <summary>
    ''' Road totals use three values instead of a cost and area pair. The depreciated cost is kept
    ''' separately from the balance cost, so the two can differ for the same set of roads.
    ''' </summary>
    Public TotalDepreciatedCostMotorRoad As Double
    ''' <summary>
    ''' This holds a length, not an area, so it must not be added to the area totals of other
    ''' categories.
    ''' </summary>
    Public TotalTotalLengthMotorRoad As Double

    'Объекты интеллектуальной собственности
    Public TotalCostIntellectualPropertyItem As Double

    'настройки при выгрузке данных в отчетную таблицу
    Public ShowMoveColumnInReport As Boolean

    'Required by the Windows Form Designer

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    ''' <summary>
    ''' With WithEvents, any Handles clause on a method binds to whichever control the field
    ''' currently holds. Assigning a new control to the field detaches those handlers from the old
    ''' instance and attaches them to the new one. Friend access lets any code in the same assembly
    ''' reach these controls.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents СоздатьToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ОткрытьToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents СохранитьToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ВыгрузитьКартуУчетаToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ПечатьToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ВыходToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents СервисToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents СправочникиToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ПротоколИзмененийToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents СправкаToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ОПрограммеToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ПомощьToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A MaskedTextBox limits typed characters to its Mask. Whether its Text includes literals and
    ''' prompt characters depends on TextMaskFormat, so check that property before parsing the
    ''' value.
    ''' </summary>
    Friend WithEvents mtbOgrn As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MaskedTextBox4 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox5 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox6 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' From here, each classifier has a combo box declared next to a masked text box; the same
    ''' pattern repeats for Okved, Okonh, Okopf and Okfs. The masked box for Okopf is named without
    ''' the Value suffix, so search for it by its exact name.
    ''' </summary>
    Friend WithEvents cbOkato As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents mtbOkatoValue As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents cbOkved As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents mtbOkvedValue As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents cbOkonh As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents mtbOkonhValue As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents cbOkopf As System.Windows.Forms.ComboBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents mtbOkopf As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents cbOkfs As System.Windows.Forms.ComboBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents mtbOkfsValue As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    ''' <summary>
    ''' These two masked boxes sit next to the classifier pairs but have no combo box of their own.
    ''' </summary>
    Friend WithEvents mtbInn As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mtbKpp As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    ''' <summary>
    ''' The executor's phone and name both use MaskedTextBox, so their accepted input is set by each
    ''' box's Mask rather than by free text.
    ''' </summary>
    Friend WithEvents mtbExecutorPhone As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mtbExecutorName As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox32 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker's Value is always a DateTime between its MinDate and MaxDate. Setting a
    ''' Value outside that range throws an ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' The edit, add and delete buttons are separate fields. Each one's Click behaviour comes only
    ''' from handlers bound to that field through WithEvents.
    ''' </summary>
    Friend WithEvents btnBuildingEdit As System.Windows.Forms.Button
    Friend WithEvents btnBuildingAdd As System.Windows.Forms.Button
    Friend WithEvents btnBuildingDelete As System.Windows.Forms.Button
    ''' <summary>
    ''' Button6 is declared before Button5; declaration order has no effect on tab order or layout,
    ''' which are set by control properties.
    ''' </summary>
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button

End Class
