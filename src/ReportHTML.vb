Imports System.IO
Imports System.IO.StreamReader
Imports System.Xml
Imports System.Text


Public Class ReportHTML

    Public Shared SD, FD As Date

    ''' <summary>
    ''' Copies TemplateFinancial.htm in aPath unchanged to ReportFinancial.htm, replacing any
    ''' earlier copy, then shows it modally.
    ''' </summary>
    Public Shared Sub MakeReport(ByVal aPath As String)
        'объявляем обертку на читателя файлов
        Using sr As New StreamReader(aPath & "\TemplateFinancial.htm", Encoding.GetEncoding(1251))
        'объявляем обертку на писателя файлов
        Using sw As New StreamWriter(aPath & "\ReportFinancial.htm", False, Encoding.GetEncoding(1251))
        Dim nextline As String
        nextline = sr.ReadToEnd
        sr.Close()
        'получаем управление на узел объекта
        Dim XmlObj As XmlNode = MainForm.XMLOrg
        'пишем в новый файл результат :/
        sw.Write(nextline)
        ' Closing flushes the file before the browser loads it below.
        sw.Close()
        End Using
        End Using

        FormReport.WebBrowser1.Navigate(aPath & "\ReportFinancial.htm")
        FormReport.ShowDialog()
    End Sub
End Class
