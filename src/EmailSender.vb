''' <summary>
''' Sends a MailMessage over SMTP, then tries to store a copy of it in the Sent folder of an IMAP
''' mailbox. Both server settings come in through the constructor. The IMAP copy runs only when
''' those settings are present and complete. Any failure in the IMAP step is caught and discarded,
''' so Send returns normally whenever the SMTP delivery succeeded.
''' </summary>
Friend Class EmailSender

    Private _smtpSettings As SmtpSettings
    Private _imapSettings As ImapSettings
    ''' <summary>
    ''' Наиболее распространенные названия папок для отправленных сообщений почтового ящика.
    ''' По мере необходимости можно расширять этот список.
    ''' </summary>
    Private CommonSentFolderNames As String() = New String() {
        "Sent Items",
        "Sent Mail",
        "Sent Messages",
        "Отправленные",
        "Sent"
    }

    ''' <summary>
    ''' imapSettings may be Nothing; Send then does only the SMTP delivery.
    ''' </summary>
    Friend Sub New(smtpSettings As SmtpSettings, imapSettings As ImapSettings)
        _smtpSettings = smtpSettings
        _imapSettings = imapSettings
    End Sub

    ''' <summary>
    ''' Отправляет сообщение на сервер, и, при наличии почтовых настроек, также добавляет сообщение в папку "Отправленные" на IMAP-сервере.
    ''' </summary>
    ''' <param name="message">Сообщение для отправки.</param>
    Friend Sub Send(message As System.Net.Mail.MailMessage)

        ' The null check runs before any connection is opened.
        If message Is Nothing Then
            Throw New ArgumentNullException("message", "Отсутствует сообщение для отправки.")
        End If

        ' SMTP runs first and outside the Try, so an SMTP failure propagates to the caller and no
        ' IMAP copy is attempted.
        Using client As New System.Net.Mail.SmtpClient(_smtpSettings.Server, _smtpSettings.Port)
        client.EnableSsl = _smtpSettings.UseSsl
        client.Credentials = New System.Net.NetworkCredential(_smtpSettings.Login, _smtpSettings.Password)
        client.Send(message)
        End Using

        ' Часть, отвечающая за добавление в папку "Отправленные" почтового ящика на IMAP-сервере

        If _imapSettings Is Nothing Then
            Exit Sub
        End If

        ' Together with the checks around it, this skips the IMAP copy when the settings are
        ' Nothing, the server or login is empty, or the port is zero or negative; the password is
        ' not checked.
        If String.IsNullOrEmpty(_imapSettings.Server) Then
            Exit Sub
        End If

        If _imapSettings.Port <= 0 Then
            Exit Sub
        End If

        If String.IsNullOrEmpty(_imapSettings.Login) Then
            Exit Sub
        End If

        ' Every exception raised from here on, including the ones thrown deliberately below, ends
        ' in the empty Catch.
        Try
            Dim ssl As Boolean = False
            ' SSL is chosen from the port alone: 993 turns it on, and any other port, such as 143,
            ' connects without it.
            If _imapSettings.Port = 993 Then
                ssl = True
            End If

            Using im As New ImapX.ImapClient(
                _imapSettings.Server,
                _imapSettings.Port,
                ssl,
                True)

                Dim isConnected As Boolean = im.Connect()

                If Not isConnected Then
                    Throw New Exception("Not connected to imap server.")
                End If

                Dim isLogined As Boolean = im.Login(_imapSettings.Login, _imapSettings.Password)

                If Not isLogined Then
                    Throw New Exception("Not logined on imap server.")
                End If

                ' The library's own detected Sent folder is used first; the name list is only a
                ' fallback.
                Dim sentFolder As ImapX.Folder = im.Folders.Sent

                If sentFolder Is Nothing Then
                    ' Names are tried in list order, each against every folder case-insensitively,
                    ' so with both "Sent Items" and "Sent" present the first wins; the inner Exit
                    ' For leaves only the folder loop, hence the check that follows it.
                    For Each folderName As String In CommonSentFolderNames
                        For Each folder As ImapX.Folder In im.Folders
                            If String.Equals(folder.Name, folderName, StringComparison.OrdinalIgnoreCase) Then
                                sentFolder = folder
                                Exit For
                            End If
                        Next
                        If sentFolder IsNot Nothing Then Exit For
                    Next
                End If

                If sentFolder Is Nothing Then
                    Throw New Exception("Folder ""Sent"" not found.")
                End If

                Dim isAppended As Boolean = sentFolder.AppendMessage(message)

                If Not isAppended Then
                    Throw New Exception("Message not append to ""Sent"" folder.")
                End If

                ' Disconnect is reached only on success; on an exception the Using block still
                ' disposes the client.
                im.Disconnect()
            End Using
        Catch ex As Exception

        End Try

    End Sub

End Class
