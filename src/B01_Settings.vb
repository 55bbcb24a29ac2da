Imports System.IO
Imports System.Xml

''' <summary>
''' Creates the settings file in the app folder that Form1_Load makes, with defaults when missing.
''' </summary>
Module B01_Settings

    Sub CreateSettings()
        Form1.settingsxml0 = Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & Form1.CompanyFolder & "\" & Form1.AppFolder & "\Settings.xml")
        If File.Exists(Form1.settingsxml0) Then Exit Sub
        Dim docs As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        Dim xmlDoc As New XmlDocument
        Dim data As XmlNode = xmlDoc.AppendChild(xmlDoc.CreateElement("Data"))
        ' Position 360, 240 is the fallback Form1_Move saves; the size is the designer's.
        Dim defaults(,) As String = {{"WinLeft", "360"}, {"WinTop", "240"}, {"WinWidth", Form1.Width}, {"WinHeight", Form1.Height},
            {"set001", "0"}, {"set002", docs}, {"set003", docs}, {"set005", "1"}, {"set006", "1"},
            {"set007", "1"}, {"set008", "1"}, {"set009", "1"}, {"set011", "0"}}
        For i As Integer = 0 To defaults.GetUpperBound(0)
            data.AppendChild(xmlDoc.CreateElement(defaults(i, 0))).InnerText = defaults(i, 1)
        Next
        xmlDoc.Save(Form1.settingsxml0)
    End Sub

End Module
