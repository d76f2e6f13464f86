' Declares a Windows Forms dialog class as a Partial form carrying the designer-generated
' attribute; this declaration holds only fields and no methods. Most fields are Friend WithEvents
' control references, so any method of the class with a Handles clause on one of them is wired to
' that control's events, and assigning a new control to the field moves that wiring to the new
' control. The remaining Public fields expose two strings, a Boolean flag and six DataGridView
' references to code outside the class. Every field here starts as Nothing, or False for the flag,
' until something assigns it, so code that reads the fields must run after that assignment.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class BuildingAddEditForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Panels, tab pages and group boxes declared here are only references; which control sits
    ''' inside which container depends on the Controls collection it is added to, not on the order
    ''' of these fields.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' These three buttons are plain fields; whether one acts as the form's AcceptButton or
    ''' CancelButton, or sets DialogResult, depends on whatever assigns those properties, not on
    ''' these declarations.
    ''' </summary>
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    ''' <summary>
    ''' A tab page appears inside the TabControl only after it is added to the TabPages collection;
    ''' declaring it as a field does not do that.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each MaskedTextBox limits typed characters by its Mask property, but its Text can still be
    ''' incomplete; MaskCompleted tells whether every required position was filled.
    ''' </summary>
    Friend WithEvents MaskedTextBox8 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox7 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox6 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox3 As System.Windows.Forms.MaskedTextBox
    ''' <summary>
    ''' A combo box's Text and SelectedItem can differ: with the default DropDown style the user may
    ''' type a value that matches no item, which leaves SelectedIndex at -1.
    ''' </summary>
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents cbBuildingDest As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cbRegion As System.Windows.Forms.ComboBox
    Friend WithEvents cbLocality As System.Windows.Forms.ComboBox
    Friend WithEvents cbProvince As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cbStreet As System.Windows.Forms.ComboBox
    Friend WithEvents cbCountry As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents mtbIndex As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox22 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox15 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox16 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnOnBalanceDate As System.Windows.Forms.Button
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    ''' <summary>
    ''' The DateTimePicker's Value is a DateTime and is never Nothing, so an untouched picker still
    ''' yields a date; only ShowCheckBox with Checked can tell that no date was chosen.
    ''' </summary>
    Friend WithEvents dtpOnBalanceDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents gbDestination As System.Windows.Forms.GroupBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents mtbPlanProgramYear As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents cbPlanProgram As System.Windows.Forms.ComboBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents cbFactProgram As System.Windows.Forms.ComboBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents cbDestination As System.Windows.Forms.ComboBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents cbSubHousingStockKind As System.Windows.Forms.ComboBox
    Friend WithEvents cbHousingStockKind As System.Windows.Forms.ComboBox
    Friend WithEvents tpAttachments As System.Windows.Forms.TabPage
    Friend WithEvents btnEditAttachment As System.Windows.Forms.Button
    Friend WithEvents btnRemoveAttachment As System.Windows.Forms.Button
    Friend WithEvents btnAddAttachment As System.Windows.Forms.Button

    ''' <summary>
    ''' aOID and copyOID have no initializer, so they hold Nothing until a caller sets them; as
    ''' public fields rather than properties, outside code can write them with no check.
    ''' </summary>
    Public aOID As String
    Public copyOID As String
    ''' <summary>
    ''' IsRefreshStats starts False; as a plain field it raises no notification, so a reader sees
    ''' only the value last written.
    ''' </summary>
    Public IsRefreshStats As Boolean

    ''' <summary>
    ''' The six grid fields are Public and lack WithEvents, so no Handles clause can bind to them;
    ''' their events need AddHandler, and handlers stay on the old grid if a field is reassigned.
    ''' </summary>
    Public dgvCosts As DataGridView
    Public dgvLaws As DataGridView
    Public dgvTechPassports As DataGridView
    Public dgvCadPassports As DataGridView
    Public dgvConstrElems As DataGridView
    Public dgvAttachments As DataGridView
End Class
