''' <summary>
''' Результат выгрузки запроса
''' </summary>
Friend Enum UploadingType
    ''' <summary>
    ''' None is zero, so an unset result reads as None.
    ''' </summary>
    None
    Sucess
    Exception
End Enum
