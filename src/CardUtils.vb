Imports System.Xml

Friend Class CardUtils
    ''' <summary>
    ''' Получение настроек карты
    ''' </summary>
    ''' <param name="xmlCardSettings">настройки</param>
    Friend Shared Function GetCurrentCardSettings(xmlCardSettings As XmlNode) As CardSettings
        If xmlCardSettings Is Nothing Then Throw New ArgumentNullException("cardSettings", "В карте отсутствует информация о настройках.")

        ' Relative names select direct child elements of the given node, and the first match wins.
        Dim node As XmlNode = xmlCardSettings.SelectSingleNode("MemberID")
        Dim name As XmlNode = xmlCardSettings.SelectSingleNode("MemberName")
        Dim key As XmlNode = xmlCardSettings.SelectSingleNode("EncryptionKey")

        ' MemberID and EncryptionKey are required, but a missing MemberName is allowed and leaves
        ' that field Nothing.
        If node Is Nothing Then Throw New InvalidOperationException("В настройках карты отсутствует информация об участнике.")
        If key Is Nothing Then Throw New InvalidOperationException("В настройках карты отсутствует информация о ключе шифрования.")

        Dim settings As New CardSettings
        With settings
            .MemberID = node.InnerText
            ' InnerText has already decoded one level of entities, and these replaces decode a
            ' second level, so InnerText "a&gt;b" becomes "a>b". &amp; is replaced last so that
            ' "&amp;gt;" yields "&gt;" and is not decoded twice.
            .EncryptionKey = key.InnerText.Replace("&gt;", ">").Replace("&lt;", "<").Replace("&amp;", "&")
            If Not name Is Nothing Then .MemberName = name.InnerText

        End With

        Return settings
    End Function
End Class
