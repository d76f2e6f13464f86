''' <summary>
''' The four imports of the Сервис menu. The leave and change-cost menus pass ModeLeave and
''' ModeChangeCost, and ImportCardFromExcel tests Leave and ChangeCost, so the pairs share a value.
''' </summary>
Public Enum ImportCardType
    Main
    Purchase
    Leave
    ChangeCost
    ModeLeave = Leave
    ModeChangeCost = ChangeCost
End Enum
