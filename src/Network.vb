Imports System.Net.Sockets
Imports System.Net.NetworkInformation

Class Network
    ''' <summary>
    ''' Проверка наличия интернет-соединения
    ''' </summary>
    ''' <param name="host">адрес</param>
    ''' <param name="port">порт</param>
    Friend Shared Sub CheckConnection(host As String, port As Integer)
        ' Fails early without opening a socket when no network interface is reported as available.
        If Not NetworkInterface.GetIsNetworkAvailable() Then
            Throw New InvalidOperationException("Вы пытаетесь отправить файл карты учета через сеть интернет. У Вас отсутствует доступ в сеть интернет. Обратитесь к администратору Вашей организации.")
        End If

        Try
            ' Connect blocks until it connects or throws. Only a SocketException is translated
            ' below, so other exceptions, such as a bad host argument, propagate unchanged.
            Dim client As New TcpClient()
            client.Connect(host, port)
            ' On success it returns at once. A Connect that returns without reporting a connection
            ' falls through to the final throw.
            If client.Connected = True Then
                client.Close()
                Return
            Else
                client.Close()
            End If
        Catch ex As SocketException
            ' Socket failures are blamed on the user's missing internet access.
            Throw New InvalidOperationException("Вы пытаетесь отправить файл карты учета через сеть интернет. У Вас отсутствует доступ в сеть интернет. Обратитесь к администратору Вашей организации.")
        End Try

        ' This message is reached only when no exception occurred yet no connection was reported,
        ' and it points at the registrar's service settings instead.
        Throw New InvalidOperationException("Вы пытаетесь отправить файл карты учета через сеть интернет. У реестродержателя некорректны настройки сервиса обмена данными. Просьба обратиться к Вашему реестродержателю.")
    End Sub
End Class
