''' <summary>
''' Результат выгрузки пакета
''' </summary>
Friend Enum SendingNoteType
    ''' <summary>
    ''' None is zero, so an unset result reads as None.
    ''' </summary>
    None
    Sucess
    Exception
End Enum
