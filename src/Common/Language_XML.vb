Imports System.Xml

Namespace Common
''' <summary>
''' The program's texts in the current language, read from Language.xml beside the program: one
''' element per language (the culture name), holding the panel captions by key and, under each
''' form's name, the texts of that form's controls by control name (the form's own title under
''' the form's name).
''' </summary>
Module Language_XML
    Public LanguageDocument As XmlDocument

    Public Function LanguageNode() As XmlNode
        If LanguageDocument Is Nothing Then
            LanguageDocument = New XmlDocument
            LanguageDocument.Load(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Language.xml"))
        End If
        ' A language the file does not hold falls back to the first one.
        For Each Node As XmlNode In LanguageDocument.DocumentElement.ChildNodes
            If Node.Name = System.Threading.Thread.CurrentThread.CurrentUICulture.Name Then Return Node
        Next
        Return LanguageDocument.DocumentElement.SelectSingleNode("*")
    End Function

    Public Sub checklanguage(ByVal f As System.Windows.Forms.Form)
        Dim FormNode As XmlNode = LanguageNode().SelectSingleNode(f.Name)
        If FormNode Is Nothing Then Exit Sub
        For Each Node As XmlNode In FormNode.ChildNodes
            If Node.Name = f.Name Then f.Text = Node.InnerText
            For Each c As System.Windows.Forms.Control In f.Controls.Find(Node.Name, True)
                c.Text = Node.InnerText
            Next
        Next
    End Sub
End Module
End Namespace
