' On load, fills the grid from the change-history XML document held by MainForm, one row per child
' of its "meta" element. Each row shows date-time, action, object kind, and before and after
' values. Translate turns the English action and element names into Russian labels.
Imports System.Xml

Public Class Form11

    ''' <summary>
    ''' Отображает историю изменений текущего сеанса работы с программой в виде таблицы.
    ''' </summary>
    Private Sub Form11_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Five-cell buffer, one per grid column in display order, refilled for every history
        ' entry.
        Dim Buf() As String = New String(4) {}

        DGV_History.Rows.Clear()
        ' Without a "meta" element the grid is left empty.
        If MainForm.XMLHistory.SelectSingleNode("meta") IsNot Nothing Then
            Dim Nodes As XmlNodeList = MainForm.XMLHistory.SelectSingleNode("meta").ChildNodes
            For i As Integer = 0 To Nodes.Count - 1
                ' Each entry must contain datetime, type, before and after children, or reading
                ' InnerText fails.
                Buf(0) = Nodes.Item(i).SelectSingleNode("datetime").InnerText
                Buf(1) = Translate(Nodes.Item(i).SelectSingleNode("type").InnerText)
                ' The entry's element name, such as "Building", is the object kind.
                Buf(2) = Translate(Nodes.Item(i).LocalName)
                Buf(3) = Nodes.Item(i).SelectSingleNode("before").InnerText
                Buf(4) = Nodes.Item(i).SelectSingleNode("after").InnerText
                ' An added object has no previous value and a deleted one has no new value, so
                ' that cell is blanked.
                If Nodes.Item(i).SelectSingleNode("type").InnerText = "append" Then
                    Buf(3) = ""
                End If
                If Nodes.Item(i).SelectSingleNode("type").InnerText = "delete" Then
                    Buf(4) = ""
                End If
                DGV_History.Rows.Add(Buf)
                ' Keeps the form responsive while long histories load.
                Application.DoEvents()
            Next
        End If
    End Sub

    ''' <summary>
    ''' Exact, case-sensitive match; any unlisted code yields an empty string.
    ''' </summary>
    Private Function Translate(aSource As String) As String
        Translate = ""
        If aSource = "append" Then
            Translate = "добавление"
        End If
        If aSource = "modify" Then
            Translate = "изменение"
        End If
        If aSource = "delete" Then
            Translate = "удаление"
        End If
        If aSource = "Building" Then
            Translate = "Здание"
        End If
        If aSource = "Apartment" Then
            Translate = "Помещение"
        End If
        If aSource = "Transport" Then
            Translate = "Транспорт"
        End If
        If aSource = "Barn" Then
            Translate = "Сооружение"
        End If
        If aSource = "Stuff" Then
            Translate = "Прочее им."
        End If
        If aSource = "Communication" Then
            Translate = "Коммуникация"
        End If
        If aSource = "UnderConstruction" Then
            Translate = "Пр. и стр. объект"
        End If
    End Function

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub
End Class
