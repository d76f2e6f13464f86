''' <summary>
''' Decides which register of the card a workbook row belongs to.
''' </summary>
Public Interface ITypeSelector
    ''' <summary>
    ''' The element name of the register (Building, Apartment, …) for the caption in the row's
    ''' "Реестр" cell, or Nothing when the caption names no register.
    ''' </summary>
    Function SelectType(registerCaption As String) As String
End Interface

''' <summary>
''' Maps the register captions of the main window to the element names of Org.xml.
''' </summary>
Public Class EstateCardTypeSelector
    Implements ITypeSelector

    Private Shared ReadOnly Types As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
        {"Здания", "Building"},
        {"Помещения", "Apartment"},
        {"Сооружения", "Barn"},
        {"Коммуникации", "Communication"},
        {"Транспортные средства", "Transport"},
        {"Прочее имущество", "Stuff"},
        {"Земельные участки", "Lot"},
        {"Части ЗУ", "LotPart"},
        {"Объекты незавершенного строительства", "UnderConstruction"},
        {"Объекты интеллектуальной собственности", "IntellectualPropertyItem"},
        {"Автомобильные дороги", "MotorRoad"}
    }

    Public Function SelectType(registerCaption As String) As String Implements ITypeSelector.SelectType
        Dim result As String = Nothing
        If registerCaption IsNot Nothing Then Types.TryGetValue(registerCaption.Trim(), result)
        Return result
    End Function
End Class
