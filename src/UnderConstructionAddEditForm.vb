' A partial Windows Forms class declaring, as Friend WithEvents fields, controls for dates, power,
' object kind, a change reason and attachment buttons, plus public fields any caller can set: two
' OID strings, a refresh flag and six grids.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UnderConstructionAddEditForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events with Handles clauses, and assigning
    ''' a different control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents btnSelectStartConstructionDate As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents dtpStartConstructionDate As DateTimePicker
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents mtbPower As MaskedTextBox
    Friend WithEvents cbObjectKind As ComboBox
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents dtbPetitionDate As DateTimePicker
    Friend WithEvents Label43 As Label
    Friend WithEvents rtbChangeReason As RichTextBox
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents btnOnBalanceDate As Button
    Friend WithEvents Label44 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents dtpOnBalanceDate As DateTimePicker
    Friend WithEvents tpAttachments As TabPage
    Friend WithEvents btnEditAttachment As Button
    Friend WithEvents btnRemoveAttachment As Button
    Friend WithEvents btnAddAttachment As Button

    Public aOID As String
    Public copyOID As String

    ''' <summary>
    ''' A Boolean field starts as False.
    ''' </summary>
    Public IsRefreshStats As Boolean

    ''' <summary>
    ''' These grids lack WithEvents, so Handles clauses cannot target them, and each stays Nothing
    ''' until assigned.
    ''' </summary>
    Public dgvCosts As DataGridView
    Public dgvLaws As DataGridView
    Public dgvTechPassports As DataGridView
    Public dgvCadPassports As DataGridView
    Public dgvConstrElems As DataGridView
    Public dgvAttachments As DataGridView

End Class
