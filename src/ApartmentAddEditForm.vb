<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ApartmentAddEditForm
    Inherits System.Windows.Forms.Form

    'Требуется конструктору форм Windows Forms

    Friend WithEvents cbRegion As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Every control field here is declared WithEvents, so assigning a new instance to a field
    ''' moves any Handles-bound event handlers from the old control to the new one. While a field is
    ''' Nothing, none of its handlers can run.
    ''' </summary>
    Friend WithEvents cbLocality As System.Windows.Forms.ComboBox
    Friend WithEvents cbProvince As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cbStreet As System.Windows.Forms.ComboBox
    Friend WithEvents cbCountry As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' A MaskedTextBox returns its Text according to its TextMaskFormat setting, so literals and
    ''' prompt characters may or may not appear in the value read back. MaskCompleted tells whether
    ''' every required position has been filled.
    ''' </summary>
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
    ''' <summary>
    ''' A ComboBox reports SelectedIndex as -1 and SelectedItem as Nothing when nothing is chosen.
    ''' Code that reads a selection must handle that case before using the value.
    ''' </summary>
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents MaskedTextBox6 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' A TabPage appears only after it has been added to this control's TabPages collection.
    ''' Declaring a TabPage field does not place the page on the form.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A Handles clause refers to a control by its field name. Renaming any button field, including
    ''' these numbered ones, breaks every Handles clause that names it until those clauses are
    ''' updated to match.
    ''' </summary>
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents tpLaw As System.Windows.Forms.TabPage
    Friend WithEvents btnRemoveLaw As System.Windows.Forms.Button
    Friend WithEvents btnEditLaw As System.Windows.Forms.Button
    Friend WithEvents btnAddLaw As System.Windows.Forms.Button
    Friend WithEvents tpTechPassport As System.Windows.Forms.TabPage
    Friend WithEvents btnDeleteTechPassport As System.Windows.Forms.Button
    Friend WithEvents btnEditTechPassport As System.Windows.Forms.Button
    Friend WithEvents btnAddTechPassport As System.Windows.Forms.Button
    Friend WithEvents tpCadPassport As System.Windows.Forms.TabPage
    Friend WithEvents btnDeleteCadPassport As System.Windows.Forms.Button
    Friend WithEvents btnEditCadPassport As System.Windows.Forms.Button
    Friend WithEvents btnAddCadPassport As System.Windows.Forms.Button
    Friend WithEvents btnOnBalanceDate As System.Windows.Forms.Button
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    ''' <summary>
    ''' DateTimePicker.Value always holds a DateTime and is never empty. Setting a value outside
    ''' MinDate through MaxDate throws ArgumentOutOfRangeException, so any date assigned from stored
    ''' data must fall in that range.
    ''' </summary>
    Friend WithEvents dtpOnBalanceDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    ''' <summary>
    ''' Controls placed inside a GroupBox are its children. Disabling or hiding the group disables
    ''' or hides all of them at once.
    ''' </summary>
    Friend WithEvents gbDestination As GroupBox
    Friend WithEvents Label73 As Label
    ''' <summary>
    ''' A year entered through a MaskedTextBox is still text. It must be parsed, and an empty or
    ''' partly filled mask must be checked for before conversion.
    ''' </summary>
    Friend WithEvents mtbPlanProgramYear As MaskedTextBox
    Friend WithEvents Label74 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents cbPlanProgram As ComboBox
    Friend WithEvents Label72 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents cbFactProgram As ComboBox
    Friend WithEvents Label59 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents cbDestination As ComboBox
    Friend WithEvents Label52 As Label
    Friend WithEvents cbSubHousingStockKind As ComboBox
    Friend WithEvents cbHousingStockKind As ComboBox
    Friend WithEvents tpAttachments As TabPage
    Friend WithEvents btnEditAttachment As Button
    Friend WithEvents btnRemoveAttachment As Button
    Friend WithEvents btnAddAttachment As Button
    Friend WithEvents Label76 As Label
    Friend WithEvents Label75 As Label
    Friend WithEvents cbFloorPos As ComboBox

    ''' <summary>
    ''' Public fields pass state into and out of the form with no property logic in between, so any
    ''' caller can read or overwrite them at any time. This field and copyOID stay Nothing until a
    ''' caller assigns them.
    ''' </summary>
    Public aOID As String
    Public copyOID As String
    ''' <summary>
    ''' This field defaults to False. Like the other public fields, any caller can read or set it
    ''' directly, and no code in this class changes it.
    ''' </summary>
    Public IsRefreshStats As Boolean
    ''' <summary>
    ''' These grids are declared without WithEvents and without New. Each one stays Nothing until
    ''' something assigns it, so any use before that fails with a null reference. Because they lack
    ''' WithEvents, their events can only be wired with AddHandler; a Handles clause cannot name
    ''' them.
    ''' </summary>
    Public dgvCosts, dgvLaws, dgvTechPassports, dgvCadPassports, dgvConstrElems, dgvAttachments As DataGridView
End Class
