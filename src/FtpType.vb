''' <summary>
''' Тип подключения к FTP-серверу
''' </summary>
Friend Enum FtpType
    ''' <summary>
    ''' Simple is zero, so an unset FtpType defaults to it.
    ''' </summary>
    Simple
    Proxy
End Enum
