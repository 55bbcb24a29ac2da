Imports System.Xml

''' <summary>
''' The settings the program reads, loaded from Form1.settingsxml0 by ReadSettings.
''' </summary>
Module B02_Read

    ' set0a to set0d: window left, top, width, height.
    Public set0a, set0b, set0c, set0d As String
    ' set001 "1": web pages open without asking. set002: folder the Open dialogs start in.
    ' set003: folder Save As starts in. set005 "1": start with the saved size.
    ' set006 "1": a blank document at start. set007 "1": "#" before an HTML colour.
    ' set008 "1": RGB in parentheses. set009 "1": HSV in parentheses.
    ' set011: date language, "0" English, "1" Spanish, "2" French, "3" Japanese.
    Public set001, set002, set003, set005, set006, set007, set008, set009, set011 As String

    Sub ReadSettings()
        Dim xmlDoc As New XmlDocument
        xmlDoc.XmlResolver = Nothing
        xmlDoc.Load(Form1.settingsxml0)
        set0a = xmlDoc.SelectSingleNode("Data/WinLeft").InnerText
        set0b = xmlDoc.SelectSingleNode("Data/WinTop").InnerText
        set0c = xmlDoc.SelectSingleNode("Data/WinWidth").InnerText
        set0d = xmlDoc.SelectSingleNode("Data/WinHeight").InnerText
        set001 = xmlDoc.SelectSingleNode("Data/set001").InnerText
        set002 = xmlDoc.SelectSingleNode("Data/set002").InnerText
        set003 = xmlDoc.SelectSingleNode("Data/set003").InnerText
        set005 = xmlDoc.SelectSingleNode("Data/set005").InnerText
        set006 = xmlDoc.SelectSingleNode("Data/set006").InnerText
        set007 = xmlDoc.SelectSingleNode("Data/set007").InnerText
        set008 = xmlDoc.SelectSingleNode("Data/set008").InnerText
        set009 = xmlDoc.SelectSingleNode("Data/set009").InnerText
        set011 = xmlDoc.SelectSingleNode("Data/set011").InnerText
    End Sub

End Module
