Imports System.Xml
Public Class XML_wrapper
    Public Shared Sub Save_xml_data(settings As Settings)
        ' ladda xml filen

        Dim doc As New XmlDocument()
        ' The file must already exist beside the program and hold a Settings element, or this
        ' throws.
        doc.Load(AppDomain.CurrentDomain.BaseDirectory & "datacards.xml")
        Dim settingNode As XmlElement = doc.CreateElement("Setting")
        settingNode.SetAttribute("ID", settings.namn)
        settingNode.AppendChild(doc.CreateElement("Columns")).InnerText = settings.columns.ToString
        settingNode.AppendChild(doc.CreateElement("Stopp")).InnerText = settings.stopp.ToString
        settingNode.AppendChild(doc.CreateElement("Turn")).InnerText = settings.turn.ToString
        settingNode.AppendChild(doc.CreateElement("Turndir")).InnerText = settings.turndir.ToString
        settingNode.AppendChild(doc.CreateElement("Sortcr")).InnerText = settings.sortcr.ToString

        Dim elem2 As XmlElement
        elem2 = doc.CreateElement("Tags")

        ' The loop includes stopp, so stopp 3 gives T elements 0 to 3. T elements past the end of
        ' the tags list stay empty.
        For i = 0 To settings.stopp
            Dim elem As XmlElement
            elem = doc.CreateElement("T")
            elem.SetAttribute("ID", i.ToString)
            If i < settings.tags.Count Then
                elem.InnerText = settings.tags(i)
            End If
            elem2.AppendChild(elem)
        Next
        settingNode.AppendChild(elem2)
        ' A Setting with the same ID is not replaced, so a name can occur twice; lookups by ID
        ' take the first.
        doc.GetElementsByTagName("Settings")(0).AppendChild(settingNode)
        doc.Save(AppDomain.CurrentDomain.BaseDirectory & "datacards.xml")
    End Sub

    Public Shared Function Get_xml_data() As List(Of Settings)
        ' gör en lista över inlästa inställningar
        Dim settingscol As New List(Of Settings)
        ' ladda xml filen
        Dim doc As New XmlDocument()
        doc.Load(AppDomain.CurrentDomain.BaseDirectory & "datacards.xml")
        ' loopa igenom xml filen och fyll i alla radvärden
        For Each settingNode As XmlNode In doc.GetElementsByTagName("Settings")(0).ChildNodes
            ' Lagra alla värden i Settings klassen
            Dim settings As New Settings(settingNode.Attributes("ID").Value, Convert.ToInt32(settingNode.Item("Columns").InnerText), Convert.ToInt32(settingNode.Item("Turn").InnerText), settingNode.Item("Turndir").InnerText, Convert.ToInt32(settingNode.Item("Stopp").InnerText), Convert.ToInt32(settingNode.Item("Sortcr").InnerText))
            ' Lagra alla taggar i en lista
            For Each tagNode As XmlNode In settingNode.Item("Tags").ChildNodes

                settings.tags.Add(tagNode.InnerText)
            Next

            settingscol.Add(settings)

        Next
        Return settingscol
    End Function

    Public Shared Sub write_xml_values(settings As Settings, list As List(Of String))

        ' uppdatera cellerna i xml filen alltid när man trycker på Save
        Dim xml As New XmlDocument
        ' ladda xml filen
        xml.Load(AppDomain.CurrentDomain.BaseDirectory & "datacards.xml")
        ' loopa igenom listan och hämta ut alla tagnamn
        For i = 0 To list.Count - 1
            ' If no T has ID i, (0) is Nothing and this throws before saving, leaving the file
            ' unchanged.
            xml.SelectNodes("//Settings/Setting[@ID=" & XPathLiteral(settings.namn) & "]/Tags/T[@ID='" & i & "']")(0).InnerText = list.Item(i)
        Next
        'spara xml filen
        xml.Save(AppDomain.CurrentDomain.BaseDirectory & "datacards.xml")
    End Sub

    ''' <summary>
    ''' Removes only the first matching Setting; with no match the file is saved unchanged.
    ''' </summary>
    Public Shared Sub Delete_xml_data(settings As Settings)
        'ladda xml objektet
        Dim xmllista As New XmlDocument()
        ' ladda xml filen
        xmllista.Load(AppDomain.CurrentDomain.BaseDirectory & "datacards.xml")
        'hitta noden med rubriken
        Dim noder As XmlNodeList = xmllista.SelectNodes("//Settings/Setting[@ID=" & XPathLiteral(settings.namn) & "]")
        ' leta efter objektet som ska tas bort
        If noder.Count > 0 Then
            ' ta bort noden med rubriken
            noder(0).ParentNode.RemoveChild(noder(0))
        End If
        'spara xml filen
        xmllista.Save(AppDomain.CurrentDomain.BaseDirectory & "datacards.xml")
    End Sub

    ' bygg en säker XPath-sträng av ett värde
    Private Shared Function XPathLiteral(value As String) As String
        ' An XPath 1.0 literal has no escapes, so quote with the mark the value lacks. With both,
        ' a'b"c becomes concat('a',"'",'b"c').
        If value Is Nothing Then value = ""
        If Not value.Contains("'") Then Return "'" & value & "'"
        If Not value.Contains("""") Then Return """" & value & """"
        Return "concat('" & value.Replace("'", "',""'"",'") & "')"
    End Function
End Class
