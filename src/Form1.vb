' Declares part of the main form: grid column and menu item fields, a helper class that hands out
' the form's object lists, a record for per-group totals, and a pair of cost values. FillGet reads
' every list through My.Forms.MainForm, so the lists must be set on that default form instance
' before any getter is called. StatObject carries a name, a count and two decimal totals. Cost
' keeps two doubles and prints them joined by a slash.
Imports System.Runtime.Serialization.Formatters.Binary
Imports EstateCard.ApplicationCovers

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Data"

#Region "Last Data"

    ''' <summary>
    ''' Lot grid columns. Because they are declared WithEvents, methods elsewhere in the partial
    ''' class can attach to their events with Handles clauses.
    ''' </summary>
    Friend WithEvents cLotsRegNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cLotsDeclSpace As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cLotsPreciseSpace As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cLotsCadCost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cLotsCostDate As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Generated column fields whose numbers carry no order; which grid each column belongs to is
    ''' set where the columns are built.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn80 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn41 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn43 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn46 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn47 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn48 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn49 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn81 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn44 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn51 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn52 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn53 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn54 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn55 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn56 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn57 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn82 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn58 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn59 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' A second block of generated columns, kept apart from the block above by the blank line.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn62 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn63 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn64 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn65 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn66 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn67 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn68 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn69 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn83 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn60 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn61 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn70 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn71 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn72 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn73 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn74 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn84 As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region
#End Region
    ''' <summary>
    ''' Declared WithEvents so a click handler can bind to it by name.
    ''' </summary>
    Friend WithEvents tsSupportMenuItem As ToolStripMenuItem

    ''' <summary>
    ''' Each getter returns what the matching member of the default MainForm instance holds. If the
    ''' program shows some other MainForm instance, these getters still read the default one, which
    ''' My.Forms creates on first access if none exists.
    ''' </summary>
    Public Class FillGet
        ''' <summary>
        ''' Nothing is filtered or wrapped. A caller that changes the returned list changes the
        ''' form's data, unless that member hands out a copy.
        ''' </summary>
        Public Function GetBuilding() As List(Of DataBuilding)
            Return My.Forms.MainForm.f_Building
        End Function

        Public Function GetApartment() As List(Of DataApartment)
            Return My.Forms.MainForm.f_Apartment
        End Function

        Public Function GetBarn() As List(Of DataBarn)
            Return My.Forms.MainForm.f_Barn
        End Function

        Public Function GetCommunication() As List(Of DataCommunication)
            Return My.Forms.MainForm.f_Communication
        End Function

        Public Function GetTransport() As List(Of DataTransport)
            Return My.Forms.MainForm.f_Transport
        End Function

        Public Function GetStuff() As List(Of DataStuff)
            Return My.Forms.MainForm.f_Stuff
        End Function

        Public Function GetUnderConstruction() As List(Of DataUnderConstruction)
            Return My.Forms.MainForm.f_UnderConstruction
        End Function

        Public Function GetLot() As List(Of DataLot)
            Return My.Forms.MainForm.f_Lot
        End Function

        Public Function GetLotPart() As List(Of DataLotPart)
            Return My.Forms.MainForm.f_LotPart
        End Function

        Public Function GetIntellectualPropertyItem() As List(Of DataIntellectualPropertyItem)
            Return My.Forms.MainForm.f_IntellectualPropertyItem
        End Function

        ''' <summary>
        ''' Same pattern as the other getters, applied to the motor road list.
        ''' </summary>
        Public Function GetMotorRoad() As List(Of DataMotorRoad)
            Return My.Forms.MainForm.f_MotorRoad
        End Function
    End Class

    ''' <summary>
    ''' A plain holder with public fields and no logic. A new instance starts with Name as Nothing
    ''' and Count, BCost and DCost at zero until the caller fills them.
    ''' </summary>
    Public Class StatObject
        Public Name As String
        Public Count As Integer
        ''' <summary>
        ''' Decimal rather than Double, unlike the Cost structure below, so totals kept here add up
        ''' without binary rounding drift.
        ''' </summary>
        Public BCost As Decimal
        Public DCost As Decimal
    End Class

End Class

''' <summary>
''' A value type, so assigning a Cost copies both numbers; changing the copy leaves the original
''' untouched.
''' </summary>
Friend Structure Cost
    Dim BalanceCost As Double
    Dim RemCost As Double

    ''' <summary>
    ''' The parameters share names with the fields, apart from case, so the Me qualifier is needed
    ''' to reach the fields.
    ''' </summary>
    Public Sub New(balanceCost As Double, remCost As Double)
        Me.BalanceCost = balanceCost
        Me.RemCost = remCost
    End Sub

    ''' <summary>
    ''' The &amp; operator turns each Double into text using the current culture. For example, New
    ''' Cost(1500.5, 300) gives "1500.5/300", or "1500,5/300" where the decimal separator is a
    ''' comma, so this text is not a stable format to parse back.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Me.BalanceCost & "/" & Me.RemCost
    End Function
End Structure
