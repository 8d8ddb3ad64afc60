' Stand-in for the AMS.Profile settings library, which can't be had: entries kept in sections of
' an XML file, <profile><section name=".."><entry name="..">value</entry></section></profile>.
Namespace AMS.Profile
    Public Class Xml
        Public Property Name As String

        Public Function GetValue(ByVal section As String, ByVal entry As String, ByVal defaultValue As Object) As Object
            If Not IO.File.Exists(Name) Then Return defaultValue
            Dim doc As New Global.System.Xml.XmlDocument
            doc.Load(Name)
            Dim node As Global.System.Xml.XmlNode = doc.SelectSingleNode(EntryPath(section, entry))
            If node Is Nothing Then Return defaultValue
            Return node.InnerText
        End Function

        Public Sub SetValue(ByVal section As String, ByVal entry As String, ByVal value As Object)
            Dim doc As New Global.System.Xml.XmlDocument
            If IO.File.Exists(Name) Then
                doc.Load(Name)
            Else
                doc.AppendChild(doc.CreateElement("profile"))
            End If
            Dim sectionNode As Global.System.Xml.XmlNode = doc.SelectSingleNode(SectionPath(section))
            If sectionNode Is Nothing Then
                sectionNode = doc.DocumentElement.AppendChild(NamedElement(doc, "section", section))
            End If
            Dim entryNode As Global.System.Xml.XmlNode = doc.SelectSingleNode(EntryPath(section, entry))
            If entryNode Is Nothing Then entryNode = sectionNode.AppendChild(NamedElement(doc, "entry", entry))
            ' A value of Nothing is stored here as empty text, because CStr(Nothing) gives an
            ' empty string; the AMS.Profile library removes the entry instead when the value is
            ' null.
            entryNode.InnerText = CStr(value)
            doc.Save(Name)
        End Sub

        Private Shared Function NamedElement(ByVal doc As Global.System.Xml.XmlDocument, ByVal tag As String, ByVal elementName As String) As Global.System.Xml.XmlElement
            Dim element As Global.System.Xml.XmlElement = doc.CreateElement(tag)
            element.SetAttribute("name", elementName)
            Return element
        End Function

        Private Shared Function SectionPath(ByVal section As String) As String
            Return "/profile/section[@name='" & section & "']"
        End Function

        Private Shared Function EntryPath(ByVal section As String, ByVal entry As String) As String
            Return SectionPath(section) & "/entry[@name='" & entry & "']"
        End Function
    End Class
End Namespace
