''' <summary>
''' Three unload choices, All, Objects and Rates, implicitly numbered 0, 1 and 2.
''' </summary>
Friend Enum UnloadCardType
    All
    Objects
    Rates
End Enum
