Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports System.Net.Mail
Imports System.Net.Sockets
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Xml
Imports EstateCard.My.Resources
Imports FluentFTP
Imports FluentFTP.Proxy
Imports ICSharpCode.SharpZipLib.Zip


''' <summary>
''' Uploads a set of local card files to an FTP directory and then emails a notification for each
''' configured address, running the whole flow synchronously from the Shown event. Shown checks the
''' caller-supplied fields, loads the member's card settings, and calls InitSettings. InitSettings
''' downloads, unpacks and decrypts a settings archive and fills the FTP, SMTP, IMAP and address
''' fields through the Init helpers. Upload and SendNotifications then run in that order. Outcomes
''' are kept in UploadingResult/UploadingException and in per-address NoteInfo entries plus an
''' override flag, which the two SendingNotes properties combine. After the local files are deleted,
''' ResendNotifications may ask the user to retry failed notes, and the form then closes itself.
''' </summary>
Public Class UploadFtpForm

    ''' <summary>
    ''' Loaded in Shown from MainForm's XML; supplies the member ID used to pick settings, the
    ''' decryption key, and the member name and ID shown in the mail body.
    ''' </summary>
    Private _cardSettings As CardSettings
    Private _ftpSettings As FtpSettings
    Private _smtpSettings As SmtpSettings
    Private _imapSettings As ImapSettings
    Private _emailsSettings As EmailsSettings
    ''' <summary>
    ''' Set only after every file has uploaded; it is the timestamp printed in each notification
    ''' body.
    ''' </summary>
    Private _uploadDate As DateTime
    ''' <summary>
    ''' Upper bound on counted send rounds; ResendNotifications stops offering retries once
    ''' _noteAttemptsCount reaches it.
    ''' </summary>
    Private Const _maxNoteAttemptsCount As Integer = 5
    ''' <summary>
    ''' Incremented once per SendNotifications call, and only after that call's setting checks pass.
    ''' </summary>
    Private _noteAttemptsCount As Integer
    ''' <summary>
    ''' One entry per notification address; entries keep their Result across retries, so addresses
    ''' that already succeeded are skipped on later rounds.
    ''' </summary>
    Private _notes As List(Of NoteInfo)

    ''' <summary>
    ''' Set by the caller before the form is shown; FilePaths must be non-empty and
    ''' BalanceHolderStorage non-empty, or Shown fails before anything is uploaded.
    ''' </summary>
    Friend UnloadType As UnloadCardType
    Friend MemberName, HolderName, HolderInn As String
    Friend FilePaths As List(Of String)
    Friend BalanceHolderStorage As String
    ''' <summary>
    ''' Read by the caller after the form closes; UploadingException is filled only through
    ''' CheckUploadError.
    ''' </summary>
    Friend UploadingResult As UploadingType
    Friend UploadingException As Exception
    ''' <summary>
    ''' Nullable override for the notification outcome; CheckSendingNotesError sets it on a general
    ''' failure, and ResendNotifications sets it back to Nothing before a retry.
    ''' </summary>
    Private _sendingNotesResult As SendingNoteType?
    ''' <summary>
    ''' Getter: the override wins if set; otherwise None when there are no notes, Exception if any
    ''' note failed, else Sucess. A note still at None does not count as a failure, so notes
    ''' {Sucess, None} give Sucess.
    ''' </summary>
    Friend Property SendingNotesResult As SendingNoteType
        Get
            If _sendingNotesResult.HasValue Then
                Return _sendingNotesResult.Value
            Else
                If _notes.Count = 0 Then
                    Return SendingNoteType.None
                End If
                For Each note As NoteInfo In _notes
                    If note.Result = SendingNoteType.Exception Then
                        Return SendingNoteType.Exception
                    End If
                Next
                Return SendingNoteType.Sucess
            End If
        End Get
        Set(value As SendingNoteType)
            _sendingNotesResult = value
        End Set
    End Property

    ''' <summary>
    ''' Holds general errors, such as missing settings or a failed connection check, as opposed to
    ''' the per-address errors stored on each NoteInfo.
    ''' </summary>
    Private _sendingNotesExceptions As List(Of Exception)
    ''' <summary>
    ''' Returns the general error list when it has entries; otherwise it builds a fresh list of the
    ''' failed notes' exceptions. While a general error is recorded, per-address errors are
    ''' therefore not returned.
    ''' </summary>
    Friend ReadOnly Property SendingNotesExceptions As List(Of Exception)
        Get
            If Not _sendingNotesExceptions Is Nothing AndAlso _sendingNotesExceptions.Count > 0 Then
                Return _sendingNotesExceptions
            Else
                Dim result As List(Of Exception) = New List(Of Exception)()
                For Each note As NoteInfo In _notes
                    If note.Result = SendingNoteType.Exception AndAlso Not note.Exception Is Nothing Then
                        result.Add(note.Exception)
                    End If
                Next
                Return result
            End If
        End Get
    End Property

    ''' <summary>
    ''' DoEvents lets the status label repaint while long synchronous work runs on the UI thread; it
    ''' also processes any other pending window messages.
    ''' </summary>
    Private Sub SetStatusText(message As String)
        tsslState.Text = message
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Load runs before Shown, so the lists exist before InitSettings, SendNotifications and the
    ''' result properties use them.
    ''' </summary>
    Private Sub UploadFtpForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        SetStatusText("Установка параметров по-умолчанию...")

        _noteAttemptsCount = 0
        _notes = New List(Of NoteInfo)()
        _sendingNotesExceptions = New List(Of Exception)()
        UploadingResult = UploadingType.None

        pbUploading.Value = 0
    End Sub

    ''' <summary>
    ''' UploadFiles signals failure by throwing, so the success flag and upload time are set only
    ''' after all files were uploaded and verified.
    ''' </summary>
    Private Sub Upload()
        SetStatusText("Подготовка загрузки файла...")

        UploadFiles()

        UploadingResult = UploadingType.Sucess
        _uploadDate = DateTime.Now

        SetStatusText("Загрузка завершена.")
    End Sub

    ''' <summary>
    ''' Rejects an empty recipient, sender or body with ArgumentNullException and builds a UTF-8
    ''' message with a fixed subject. A malformed address makes MailAddress throw, which
    ''' SendNotification catches.
    ''' </summary>
    Private Function GetMessage(toEmail As String, fromEmail As String, body As String) As MailMessage
        If String.IsNullOrEmpty(toEmail) Then
            Throw New ArgumentNullException("toEmail", "Не указан email получателя.")
        End If

        If String.IsNullOrEmpty(fromEmail) Then
            Throw New ArgumentNullException("fromEmail", "Не указан email отправителя.")
        End If

        If String.IsNullOrEmpty(body) Then
            Throw New ArgumentNullException("body", "Не указано тело сообщения.")
        End If

        Dim message = New MailMessage()

        message.[To].Add(New MailAddress(toEmail))

        message.From = New MailAddress(fromEmail)
        message.SubjectEncoding = System.Text.Encoding.[UTF8]
        message.Subject = "Выгрузка карты учета (FTP)"
        message.BodyEncoding = System.Text.Encoding.[UTF8]
        message.Body = body

        Return message
    End Function

    ''' <summary>
    ''' Sends one address's notification and records the outcome on the note itself instead of
    ''' rethrowing, so one bad address does not stop the loop in SendNotifications. Notes without an
    ''' email are left untouched.
    ''' </summary>
    Private Sub SendNotification(sender As EmailSender, note As NoteInfo)
        If note Is Nothing Then
            Return
        End If

        If String.IsNullOrEmpty(note.Email) Then
            Return
        End If

        SetStatusText("Отправка уведомления на адрес """ & note.Email & """...")

        note.Result = SendingNoteType.None

        ' This overwrites the Friend field, so the caller also sees the placeholder afterwards.
        If String.IsNullOrEmpty(HolderName) Then
            HolderName = "<Наименование юридического лица не указано>"
        End If

        ' The combined wording is kept for any UnloadType other than Objects or Rates.
        Dim unloadText As String = "(имущество и показатели ФХД)"

        Select Case UnloadType
            Case UnloadCardType.Objects
                unloadText = "(имущество)"
                Exit Select
            Case UnloadCardType.Rates
                unloadText = "(показатели ФХД)"
                Exit Select
        End Select

        ' Contact details are read straight from the text boxes of MainForm's default instance at
        ' send time.
        Dim orgPhone As String = MainForm.MaskedTextBox32.Text
        Dim orgExecutorPhone As String = MainForm.mtbExecutorPhone.Text
        Dim orgExecutorName As String = MainForm.mtbExecutorName.Text

        Dim fromEmail As String = _smtpSettings.Email
        Dim toEmail As String = note.Email

        ' Placeholders: {0} executor name, {1} holder name, {2} holder INN, {3} FTP directory, {4}
        ' and {5} member name and ID, {6} the first file's name with its extension replaced, e.g.
        ' "card.zip" becomes "card.ece", {7} upload time, {8} unload text, {9} executor phone,
        ' {10} the organisation phone field.
        Dim body As String = String.Format("Выгружен файл {6} {8} на FTP в директорию: ""{3}"" участника (Наименование={4}, ИД={5}). Составитель: {0}, тел: {9}, e-mail: {10}. Организация: ""{1}"" (ИНН: {2})). Дата/время выгрузки: {7}.",
            orgExecutorName,
            HolderName,
            HolderInn,
            _ftpSettings.RootDirectory,
            _cardSettings.MemberName,
            _cardSettings.MemberID,
            Path.GetFileNameWithoutExtension(FilePaths(0)) + ".ece",
            _uploadDate.ToString("dd.MM.yyyy HH:mm:ss"),
            unloadText,
            orgExecutorPhone,
            orgPhone
        )

        ' Any failure while building or sending marks this note as Exception and keeps the
        ' exception for SendingNotesExceptions and the retry prompt.
        Try
            Dim message As System.Net.Mail.MailMessage = GetMessage(toEmail, fromEmail, body)
            sender.Send(message)
            note.Result = SendingNoteType.Sucess
        Catch ex As Exception
            note.Result = SendingNoteType.Exception
            note.Exception = ex
        End Try

        SetStatusText("Отправка уведомления на адрес """ & note.Email & """ завершена...")

    End Sub

    ''' <summary>
    ''' Every missing SMTP or address setting throws InvalidOperationException with the same user
    ''' message. Shown and ResendNotifications catch it and pass it to CheckSendingNotesError, which
    ''' sets the override to Exception.
    ''' </summary>
    Private Sub SendNotifications()
        SetStatusText("Отправка уведомлений...")
        If _smtpSettings Is Nothing Then
            Throw New InvalidOperationException("Вы пытаетесь отправить файл карты учета через сеть интернет. У реестродержателя отсутствуют настройки сервиса обмена данными. Просьба обратиться к Вашему реестродержателю.")
        End If

        If _emailsSettings Is Nothing Then
            Throw New InvalidOperationException("Вы пытаетесь отправить файл карты учета через сеть интернет. У реестродержателя отсутствуют настройки сервиса обмена данными. Просьба обратиться к Вашему реестродержателю.")
        End If

        If _emailsSettings.Emails.Length = 0 Then
            Throw New InvalidOperationException("Вы пытаетесь отправить файл карты учета через сеть интернет. У реестродержателя отсутствует настройки сервиса обмена данными. Просьба обратиться к Вашему реестродержателю.")
        End If

        If String.IsNullOrEmpty(_smtpSettings.Email) Then
            Throw New InvalidOperationException("Вы пытаетесь отправить файл карты учета через сеть интернет. У реестродержателя отсутствуют настройки сервиса обмена данными. Просьба обратиться к Вашему реестродержателю.")
        End If

        If String.IsNullOrEmpty(_smtpSettings.Server) Then
            Throw New InvalidOperationException("Вы пытаетесь отправить файл карты учета через сеть интернет. У реестродержателя отсутствуют настройки сервиса обмена данными. Просьба обратиться к Вашему реестродержателю.")
        End If

        If _smtpSettings.Port = 0 Then
            Throw New InvalidOperationException("Вы пытаетесь отправить файл карты учета через сеть интернет. У реестродержателя отсутствуют настройки сервиса обмена данными. Просьба обратиться к Вашему реестродержателю.")
        End If

        If String.IsNullOrEmpty(_smtpSettings.Login) Then
            Throw New InvalidOperationException("Вы пытаетесь отправить файл карты учета через сеть интернет. У реестродержателя отсутствуют настройки сервиса обмена данными. Просьба обратиться к Вашему реестродержателю.")
        End If

        ' The attempt is counted before the connection check, so a round that fails on
        ' connectivity still uses up one of the allowed attempts.
        _noteAttemptsCount += 1


        ' _imapSettings stays Nothing when the IMAP section is missing or incomplete, and
        ' EmailSender receives it in that state.
        Dim sender = New EmailSender(_smtpSettings, _imapSettings)

        ' The check runs before any note is touched, so if it throws, every note keeps its
        ' previous result and the exception reaches the caller.
        Network.CheckConnection(_smtpSettings.Server, _smtpSettings.Port)

        ' Skipping delivered notes means a retry round resends only to addresses that failed or
        ' were never attempted.
        For Each note As NoteInfo In _notes
            If note.Result = SendingNoteType.Sucess Then
                Continue For
            End If

            SendNotification(sender, note)
        Next

        ' With no notes the result is None, and neither message is shown.
        If (SendingNotesResult = SendingNoteType.Sucess) Then
            SetStatusText("Все уведомления отправлены.")
        ElseIf (SendingNotesResult = SendingNoteType.Exception) Then
            SetStatusText("При отправке уведомлений произошли ошибки.")
        End If
    End Sub


    ''' <summary>
    ''' Builds an unconnected client. The Proxy type passes host, port and credentials through
    ''' ProxyInfo to FtpClientUserAtHostProxy, and any other type connects directly with the same
    ''' values.
    ''' </summary>
    Private Function GetFtpClient() As FluentFTP.FtpClient
        Dim credentials As New NetworkCredential(_ftpSettings.Login, _ftpSettings.Password)
        Dim client As FtpClient = Nothing

        Select Case _ftpSettings.FtpType
            Case FtpType.Proxy
                Dim proxy As New ProxyInfo()
                With proxy
                    .Host = _ftpSettings.Host
                    .Port = _ftpSettings.Port
                    .Credentials = credentials
                End With
                client = New FtpClientUserAtHostProxy(proxy)
                Exit Select
            Case Else
                client = New FtpClient() With {
                    .Host = _ftpSettings.Host,
                    .Port = _ftpSettings.Port,
                    .Credentials = credentials
                }
                Exit Select
        End Select

        Return client
    End Function

    ''' <summary>
    ''' Connects, ensures the target directory exists, clears it, uploads each file and checks that
    ''' it arrived. It returns True on success and throws on every failure; the Finally block
    ''' disconnects in both cases.
    ''' </summary>
    Private Function UploadFiles() As Boolean
        SetStatusText("Подключение к ftp...")

        Dim client As FtpClient = GetFtpClient()

        Try
            client.Connect()

            Dim destPath = _ftpSettings.RootDirectory

            SetStatusText("Проверка директории на ftp...")

            If Not client.DirectoryExists(destPath) Then
                SetStatusText("Создание директории на ftp...")

                ' Recursive creation (True) builds any missing parent directories; the existence
                ' check that follows turns a silent failure into an FtpException.
                client.CreateDirectory(destPath, True)

                If Not client.DirectoryExists(destPath) Then
                    Throw New FtpException("Директория " & destPath & " не была добавлена.")
                End If
            End If

            SetStatusText("Очистка директории от файлов на ftp...")
            ' очищаем файлы с тем же расширением
            Dim listing As FluentFTP.FtpListItem() = client.GetListing(destPath)
            For Each filePath As String In FilePaths
                For Each item As FluentFTP.FtpListItem In listing
                    Dim removePath As String = item.FullName
                    Select Case item.Type
                        Case FtpFileSystemObjectType.Directory
                            If client.DirectoryExists(removePath) Then
                                client.DeleteDirectory(removePath)
                            End If
                            Exit Select
                        Case FtpFileSystemObjectType.File
                            If Path.GetExtension(removePath) = Path.GetExtension(filePath) AndAlso client.FileExists(removePath) Then
                                client.DeleteFile(removePath)
                            End If
                            Exit Select
                    End Select
                Next
            Next

            SetStatusText("Загрузка файлов на ftp...")
            For Each filePath As String In FilePaths
                Dim fileName = Path.GetFileName(filePath)
                ' The remote path is built with Path.Combine, so the separator used is the local
                ' platform's.
                Dim destFilePath = Path.Combine(destPath, fileName)

                ' Overwrite replaces any same-named remote file, True creates missing remote
                ' directories, and FtpVerify.None skips the library's own check; progress reports
                ' are passed to ProgressChanged.
                Dim success As Boolean = client.UploadFile(filePath, destFilePath, FluentFTP.FtpRemoteExists.Overwrite, True, FtpVerify.None, Sub(progress)
                                                                                                                                                  ProgressChanged(progress)
                                                                                                                                              End Sub)

                If Not success Then
                    Throw New FtpException("Закачивание файла было завершено с ошибкой.")
                End If

                ' Because library verification is off, this existence check is the only
                ' confirmation that the file reached the server.
                If Not client.FileExists(destFilePath) Then
                    Throw New FtpException("Файл " & destFilePath & " не был создан.")
                End If
            Next

            Return True
        Catch ex As System.Net.Sockets.SocketException
            Throw New InvalidOperationException("Вы пытаетесь отправить файл карты учета через сеть интернет. У Вас отсутствует доступ в сеть интернет. Обратитесь к администратору Вашей организации.")
        Catch ex As Exception
            Throw ex
        Finally
            client.Disconnect()
        End Try
    End Function


    ''' <summary>
    ''' A negative progress value is treated as unknown and shows a marquee. Otherwise the
    ''' percentage is converted with CInt, which rounds to nearest even, so 42.5 shows as 42 and
    ''' 43.5 as 44.
    ''' </summary>
    Private Sub ProgressChanged(ByVal [progress] As FluentFTP.FtpProgress)
        If (progress.Progress < 0) Then
            pbUploading.Style = ProgressBarStyle.Marquee
            pbUploading.Value = 0
        Else
            pbUploading.Style = ProgressBarStyle.Blocks
            pbUploading.Value = CInt(progress.Progress)
        End If
    End Sub

    ''' <summary>
    ''' Creates one pending note per non-empty address. Duplicates are not merged, so an address
    ''' listed twice is sent two notifications.
    ''' </summary>
    Private Sub InitNotifications(emails As String())
        If emails Is Nothing Then
            Exit Sub
        End If

        For Each email As String In emails
            If String.IsNullOrEmpty(email) Then Continue For

            Dim note As New NoteInfo()
            With note
                .Email = email
                .Result = SendingNoteType.None
            End With

            _notes.Add(note)
        Next
    End Sub

    ''' <summary>
    ''' UseDefaultCredentials sends the current Windows user's credentials if the server asks for
    ''' them. Only WebException is mapped to the no-internet message; other errors propagate as they
    ''' are.
    ''' </summary>
    Private Sub DownloadFile(webLink As String, resultPath As String)
        If String.IsNullOrEmpty(resultPath) Then
            Throw New ArgumentNullException("resultPath", "Не передан путь для загрузки.")
        End If

        Try
            Using client = New WebClient()
                client.UseDefaultCredentials = True
                client.DownloadFile(webLink, resultPath)
            End Using
        Catch ex As WebException
            Throw New InvalidOperationException("Вы пытаетесь отправить файл карты учета через сеть интернет. У Вас отсутствует доступ в сеть интернет. Обратитесь к администратору Вашей организации.")
        End Try
    End Sub

    ''' <summary>
    ''' Extracts with an empty password and searches only the top level of the target directory for
    ''' CardSettings.xml. It throws when none is found, so callers can rely on at least one element.
    ''' </summary>
    Private Function UnpackedArchive(archivePath As String, unpackedDirectoryPath As String) As String()
        If String.IsNullOrEmpty(archivePath) Then
            Throw New ArgumentNullException("archivePath", "Не передан файл архива для распаковки.")
        End If

        If String.IsNullOrEmpty(unpackedDirectoryPath) Then
            Throw New ArgumentNullException("unpackedDirectoryPath", "Не передана директория для результата распаковки.")
        End If

        Utils.ExtractZip(archivePath, unpackedDirectoryPath, "")

        Dim files As String() = Directory.GetFiles(unpackedDirectoryPath, "CardSettings.xml")
        If files.Length = 0 Then
            Throw New InvalidOperationException("В архиве нет файла с настройками подключения к ftp.")
        End If

        Return files
    End Function

    ''' <summary>
    ''' A missing section, or any of its six child elements missing, returns without setting
    ''' _smtpSettings; SendNotifications then rejects the Nothing value. An empty port falls back to
    ''' 25, and an empty ssl value falls back to False.
    ''' </summary>
    Private Sub InitSmtpSettings(xmlSmtpSettings As System.Xml.XmlNode)
        SetStatusText("Получение настроек SMTP...")

        If xmlSmtpSettings Is Nothing Then
            Return
        End If

        If xmlSmtpSettings.SelectSingleNode("server") Is Nothing Or xmlSmtpSettings.SelectSingleNode("login") Is Nothing Or xmlSmtpSettings.SelectSingleNode("password") Is Nothing Or xmlSmtpSettings.SelectSingleNode("port") Is Nothing Or xmlSmtpSettings.SelectSingleNode("email") Is Nothing Or xmlSmtpSettings.SelectSingleNode("ssl") Is Nothing Then
            Return
        End If

        Dim server = xmlSmtpSettings.SelectSingleNode("server").InnerText
        Dim login = xmlSmtpSettings.SelectSingleNode("login").InnerText
        ' InnerText has already decoded one level of entities, and these replacements decode a
        ' second level. Because &amp; is replaced last, "&amp;lt;" becomes "&lt;" rather than "<".
        Dim password = xmlSmtpSettings.SelectSingleNode("password").InnerText.Replace("&lt;", "<").Replace("&gt;", ">").Replace("&amp;", "&")
        Dim email = xmlSmtpSettings.SelectSingleNode("email").InnerText
        Dim port As Integer = 25
        Dim portStr = xmlSmtpSettings.SelectSingleNode("port").InnerText
        If Not String.IsNullOrEmpty(portStr) Then
            ' A non-numeric port string makes CType throw, and the error leaves through
            ' InitSettings.
            port = CType(portStr, Integer)
        End If

        Dim useSsl As Boolean = False
        Dim sslStr = xmlSmtpSettings.SelectSingleNode("ssl").InnerText
        If Not String.IsNullOrEmpty(sslStr) Then
            useSsl = CType(sslStr, Boolean)
        End If

        _smtpSettings = New SmtpSettings()
        With _smtpSettings
            .Server = server
            .Port = port
            .UseSsl = useSsl
            .Login = login
            .Password = password
            .Email = email
        End With

    End Sub

    ''' <summary>
    ''' Same pattern as InitSmtpSettings without an ssl element. An incomplete section leaves
    ''' _imapSettings as Nothing, and an empty port defaults to 143.
    ''' </summary>
    Private Sub InitImapSettings(xmlImapSettings As System.Xml.XmlNode)
        SetStatusText("Получение настроек IMAP...")

        If xmlImapSettings Is Nothing Then
            Return
        End If

        If xmlImapSettings.SelectSingleNode("server") Is Nothing Or xmlImapSettings.SelectSingleNode("login") Is Nothing Or xmlImapSettings.SelectSingleNode("password") Is Nothing Or xmlImapSettings.SelectSingleNode("email") Is Nothing Or xmlImapSettings.SelectSingleNode("port") Is Nothing Then
            Return
        End If

        Dim server = xmlImapSettings.SelectSingleNode("server").InnerText
        Dim login = xmlImapSettings.SelectSingleNode("login").InnerText
        Dim password = xmlImapSettings.SelectSingleNode("password").InnerText.Replace("&lt;", "<").Replace("&gt;", ">").Replace("&amp;", "&")
        Dim email = xmlImapSettings.SelectSingleNode("email").InnerText

        Dim port As Integer = 143
        Dim portStr = xmlImapSettings.SelectSingleNode("port").InnerText
        If Not String.IsNullOrEmpty(portStr) Then
            port = CType(portStr, Integer)
        End If

        _imapSettings = New ImapSettings()
        With _imapSettings
            .Server = server
            .Login = login
            .Password = password
            .Email = email
            .Port = port
        End With

    End Sub

    ''' <summary>
    ''' A present section always creates _emailsSettings. The addresses are split on semicolons with
    ''' empty parts dropped, so "a@x;;b@y;" gives two entries. A missing notification_emails element
    ''' gives an empty array, which SendNotifications later rejects.
    ''' </summary>
    Private Sub InitEmailsSettings(xmlEmailsSettings As XmlNode)
        SetStatusText("Получение настроек для отправки уведомлений...")

        If xmlEmailsSettings Is Nothing Then
            Return
        End If

        _emailsSettings = New EmailsSettings()
        Dim notificationEmails As String() = New String() {}
        Dim emailsXmlNode = xmlEmailsSettings.SelectSingleNode("notification_emails")
        If Not emailsXmlNode Is Nothing Then
            notificationEmails = emailsXmlNode.InnerText.Split(";".ToCharArray(), StringSplitOptions.RemoveEmptyEntries)
        End If
        _emailsSettings.Emails = notificationEmails
    End Sub

    ''' <summary>
    ''' Unlike the SMTP and IMAP sections, a missing FTP section throws, because nothing can be
    ''' uploaded without it. Every child element read below must exist and port must be numeric.
    ''' </summary>
    Private Sub InitFtpSettings(xmlFtpSettings As XmlNode)
        SetStatusText("Получение настроек FTP...")

        If xmlFtpSettings Is Nothing Then
            Throw New InvalidOperationException("Вы пытаетесь отправить файл карты учета через сеть интернет. У реестродержателя отсутствуют настройки сервиса обмена данными. Просьба обратиться к Вашему реестродержателю.")
        End If

        Dim host As String = xmlFtpSettings.SelectSingleNode("host").InnerText
        Dim login As String = xmlFtpSettings.SelectSingleNode("login").InnerText
        Dim password As String = xmlFtpSettings.SelectSingleNode("password").InnerText.Replace("&lt;", "<").Replace("&gt;", ">").Replace("&amp;", "&")

        Dim portNode As XmlNode = xmlFtpSettings.SelectSingleNode("port")
        Dim port As Integer = CType(portNode.InnerText, Integer)
        Dim rootDir As String = xmlFtpSettings.SelectSingleNode("root_dir").InnerText

        Dim typeId As String = xmlFtpSettings.SelectSingleNode("type_id").InnerText
        Dim settingsFtpType As FtpType
        ' Only these two exact type_id strings are accepted, and any other value stops the
        ' settings load.
        Select Case typeId
            Case "0000000Proxy"
                settingsFtpType = FtpType.Proxy
                Exit Select
            Case "000000Simple"
                settingsFtpType = FtpType.Simple
                Exit Select
            Case Else
                Throw New InvalidOperationException("Тип ftp=""" & typeId & """ не поддерживается.")
        End Select

        _ftpSettings = New FtpSettings()
        With _ftpSettings
            .FtpType = settingsFtpType
            .Host = host
            .Port = port
            .RootDirectory = rootDir
            .Login = login
            .Password = password
        End With

        ' The effective remote directory is the balance holder's storage, placed under root_dir
        ' when one is given. For example, root "cards" and storage "org1" give "org1" joined under
        ' "cards" by Path.Combine.
        If String.IsNullOrEmpty(BalanceHolderStorage) Then
            Throw New InvalidOperationException("Не заполнена корневая директория балансодержателя.")
        End If

        If String.IsNullOrEmpty(_ftpSettings.RootDirectory) Then
            _ftpSettings.RootDirectory = BalanceHolderStorage
        Else
            _ftpSettings.RootDirectory = Path.Combine(_ftpSettings.RootDirectory, BalanceHolderStorage)
        End If

    End Sub

    ''' <summary>
    ''' Fetches the settings archive from the URL in app settings, unpacks it, decrypts the settings
    ''' file with the member's key, and fills every settings field from the XML. The three temp
    ''' paths start empty and are passed to the cleanup helpers in Finally on both success and
    ''' failure.
    ''' </summary>
    Private Sub InitSettings()
        Dim archivePath As String = ""
        Dim filePath As String = ""
        Dim unpackedDirectoryPath As String = ""

        Try
            SetStatusText("Получение настроек...")
            If _cardSettings Is Nothing Then
                Throw New ArgumentNullException("cardSettings", "Не заполнены настройки карты.")
            End If

            Dim reestrId As String = _cardSettings.MemberID
            Dim encryptionKey As String = _cardSettings.EncryptionKey

            If String.IsNullOrEmpty(reestrId) Then
                Throw New InvalidOperationException("Не заполнен идентификатор участника.")
            End If

            Dim cardSettingsLink As String = System.Configuration.ConfigurationManager.AppSettings("cardSettingsLink")

            If String.IsNullOrEmpty(cardSettingsLink) Then
                Throw New InvalidOperationException("В файле конфигурации отсутствует ссылка для закачки настроек FTP.")
            End If

            ' GetTempFileName creates an empty file, so a zero length afterwards means the
            ' download wrote nothing.
            archivePath = System.IO.Path.GetTempFileName()
            DownloadFile(cardSettingsLink, archivePath)
            Dim archiveFileInfo As New FileInfo(archivePath)
            If archiveFileInfo.Length = 0 Then
                Throw New InvalidOperationException("Не удалось скачать файл настроек.")
            End If

            unpackedDirectoryPath = FileUtils.GetTemporaryDirectory()
            If String.IsNullOrEmpty(unpackedDirectoryPath) Then
                Throw New InvalidOperationException("Не удалось создать временную папку для распаковки архива.")
            End If

            Dim settingsFilePaths As String() = UnpackedArchive(archivePath, unpackedDirectoryPath)
            ' The first match returned by UnpackedArchive is used; GetLowerBound(0) is 0 for this
            ' array.
            Dim encryptFilePath As String = settingsFilePaths(settingsFilePaths.GetLowerBound(0))

            filePath = System.IO.Path.GetTempFileName()
            ' The decrypted XML goes to a second temp file, and that file is the one loaded below,
            ' never the encrypted one.
            FileUtils.SimpleDecrypt(encryptionKey, encryptFilePath, filePath)

            Dim xmlDoc As XmlDocument = New XmlDocument()
            Using fs As FileStream = File.OpenRead(filePath)
                xmlDoc.Load(fs)
            End Using

            ' FTP and address settings are chosen per member by a member_id child equal to the
            ' card's member ID, while the SMTP and IMAP sections are shared by all members.
            Dim xmlFtpSettings As XmlNode = xmlDoc.SelectSingleNode("root/ftp_settings/ftp[member_id='" & reestrId & "']")
            InitFtpSettings(xmlFtpSettings)

            Dim xmlSmtpSettings As XmlNode = xmlDoc.SelectSingleNode("root/smtp_settings")
            InitSmtpSettings(xmlSmtpSettings)

            Dim xmlImapSettings As XmlNode = xmlDoc.SelectSingleNode("root/imap_settings")
            InitImapSettings(xmlImapSettings)

            Dim xmlEmailsSettings As XmlNode = xmlDoc.SelectSingleNode("root/emails_settings/emails[member_id='" & reestrId & "']")
            InitEmailsSettings(xmlEmailsSettings)

            ' The count check keeps notes that already exist, so addresses are not added twice if
            ' settings are loaded again.
            If Not _emailsSettings Is Nothing AndAlso _notes.Count = 0 Then
                InitNotifications(_emailsSettings.Emails)
            End If


        Catch ex As Exception
            Throw
        Finally
            FileUtils.CleanupDir(unpackedDirectoryPath)
            FileUtils.CleanupFile(archivePath)
            FileUtils.CleanupFile(filePath)
        End Try
    End Sub

    ''' <summary>
    ''' Offers a retry only when the upload succeeded, the notification outcome is Exception, and
    ''' fewer than _maxNoteAttemptsCount rounds were counted. With the first round counted in Shown,
    ''' this allows up to four retry prompts. On Yes it clears the general error state, resends to
    ''' undelivered addresses, records any new general error, and calls itself to decide on another
    ''' prompt.
    ''' </summary>
    Private Sub ResendNotifications()
        SetStatusText("Проверка отправки уведомлений...")

        If Me.UploadingResult <> UploadingType.Sucess Then
            Return
        End If

        If Me.SendingNotesResult = SendingNoteType.Sucess Or Me.SendingNotesResult = SendingNoteType.None Then
            Return
        End If

        If _noteAttemptsCount >= _maxNoteAttemptsCount Then
            Return
        End If

        If Me.SendingNotesResult = SendingNoteType.Exception Then
            If Me.SendingNotesExceptions.Count > 0 Then
                Dim exceptionsText As String = ""
                For Each ex As Exception In Me.SendingNotesExceptions
                    If Not String.IsNullOrEmpty(exceptionsText) Then
                        exceptionsText = exceptionsText & ", "
                    End If
                    exceptionsText = exceptionsText & ex.Message
                Next
                Dim result As MsgBoxResult = MsgBox("Ошибки отправки уведомлений: " & exceptionsText & " Отправить уведомления повторно?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
                If result = MsgBoxResult.Yes Then
                    SetStatusText("Повторная отправка уведомлений...")
                    ' Clearing the override and the general list lets the per-note results decide
                    ' the outcome again after the resend.
                    _sendingNotesResult = Nothing
                    _sendingNotesExceptions.Clear()
                    Try
                        SendNotifications()
                    Catch ex As Exception
                        CheckSendingNotesError(ex)
                    End Try
                    ResendNotifications()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Records an error only while the upload is still None, so a notification failure after a
    ''' successful upload does not mark the upload as failed.
    ''' </summary>
    Private Sub CheckUploadError(ex As Exception)
        If UploadingResult = UploadingType.None Then
            UploadingException = New InvalidOperationException("Ошибка выгрузки карты на FTP: " & ex.Message)
            UploadingResult = UploadingType.Exception
            SetStatusText("Загрузка завершилась с ошибкой.")
        End If
    End Sub

    ''' <summary>
    ''' Only the first general error is kept. The override it sets masks per-note results until
    ''' ResendNotifications clears it. When the upload itself fails, this also marks notifications
    ''' as Exception, and ResendNotifications then exits on the upload check.
    ''' </summary>
    Private Sub CheckSendingNotesError(ex As Exception)
        If _sendingNotesResult.HasValue Then
            Return
        End If

        _sendingNotesExceptions.Add(New InvalidOperationException("Ошибка отправки уведомлений: " & ex.Message))
        _sendingNotesResult = SendingNoteType.Exception
        SetStatusText("Отправка уведомлений завершилась с ошибкой.")
    End Sub

    ''' <summary>
    ''' Runs validation, settings, upload and notifications in order. Any exception is passed to
    ''' both error recorders, which decide from the current state which outcome it belongs to. The
    ''' local files are deleted whether or not the upload worked, then a retry may be offered and
    ''' the form closes.
    ''' </summary>
    Private Sub UploadFtpForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            SetStatusText("Проверка параметров...")

            If FilePaths Is Nothing Then
                Throw New InvalidOperationException("Не задан файл для выгрузки FTP.")
            End If

            If FilePaths.Count = 0 Then
                Throw New InvalidOperationException("Не задан файл для выгрузки FTP.")
            End If

            If String.IsNullOrEmpty(BalanceHolderStorage) Then
                Throw New InvalidOperationException("Не задана директория балансодержателя для выгрузки на FTP.")
            End If

            SetStatusText("Получение настроек участника...")

            ' The card settings come from the CardSettings node of MainForm's loaded organisation
            ' XML.
            _cardSettings = CardUtils.GetCurrentCardSettings(MainForm.XMLOrg.SelectSingleNode("meta/CardSettings"))

            InitSettings()

            Upload()

            SendNotifications()
        Catch ex As Exception
            CheckUploadError(ex)
            CheckSendingNotesError(ex)
        Finally
            SetStatusText("Удаление временных файлов...")

            ' Each file is deleted only if its path is non-empty and the file still exists, so a
            ' missing file does not throw here.
            If FilePaths IsNot Nothing Then
                For Each filePath As String In FilePaths
                    If Not String.IsNullOrEmpty(filePath) Then
                        If File.Exists(filePath) Then
                            File.Delete(filePath)
                        End If
                    End If
                Next
            End If
            SetStatusText("Временные файлы удалены.")
        End Try


        ResendNotifications()

        Me.Close()

    End Sub
End Class
