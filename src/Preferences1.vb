Imports System.Xml

''' <summary>
''' Preferences window. It shows the settings that B02_Read holds; Save writes them into the
''' settings file and reads them back, so the program uses them at once.
''' </summary>
Public Class Preferences1

    Private Sub Preferences1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Marks this window as open in Form1. FormClosed sets it back to "0".
        Form1.FormPBox1.Text = "1"
        WebCheckBox1.Checked = (B02_Read.set001 = "1")
        OpenFolderBox1.Text = B02_Read.set002
        SaveFolderBox1.Text = B02_Read.set003
        SizeCheckBox1.Checked = (B02_Read.set005 = "1")
        BlankCheckBox1.Checked = (B02_Read.set006 = "1")
        HtmlCheckBox1.Checked = (B02_Read.set007 = "1")
        RgbCheckBox1.Checked = (B02_Read.set008 = "1")
        HsvCheckBox1.Checked = (B02_Read.set009 = "1")
        LanguageCombo1.SelectedIndex = Val(B02_Read.set011)
    End Sub

    Private Sub SaveButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton1.Click
        Try
            Dim xmlDoc As New XmlDocument
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(Form1.settingsxml0)
            xmlDoc.SelectSingleNode("Data/set001").InnerText = If(WebCheckBox1.Checked, "1", "0")
            xmlDoc.SelectSingleNode("Data/set002").InnerText = OpenFolderBox1.Text
            xmlDoc.SelectSingleNode("Data/set003").InnerText = SaveFolderBox1.Text
            xmlDoc.SelectSingleNode("Data/set005").InnerText = If(SizeCheckBox1.Checked, "1", "0")
            xmlDoc.SelectSingleNode("Data/set006").InnerText = If(BlankCheckBox1.Checked, "1", "0")
            xmlDoc.SelectSingleNode("Data/set007").InnerText = If(HtmlCheckBox1.Checked, "1", "0")
            xmlDoc.SelectSingleNode("Data/set008").InnerText = If(RgbCheckBox1.Checked, "1", "0")
            xmlDoc.SelectSingleNode("Data/set009").InnerText = If(HsvCheckBox1.Checked, "1", "0")
            xmlDoc.SelectSingleNode("Data/set011").InnerText = LanguageCombo1.SelectedIndex
            xmlDoc.Save(Form1.settingsxml0)
            B02_Read.ReadSettings()
            ' The Special menu's check mark follows the saved language, as Form1_Load sets it.
            Form1.DateLanguage0ToolStripMenuItem.Checked = (B02_Read.set011 = "0")
            Form1.DateLanguage1ToolStripMenuItem.Checked = (B02_Read.set011 = "1")
            Form1.DateLanguage2ToolStripMenuItem.Checked = (B02_Read.set011 = "2")
            Form1.DateLanguage3ToolStripMenuItem.Checked = (B02_Read.set011 = "3")
        Catch ex As Exception
            MsgBox("An error has occurred reading application's file")
        End Try
    End Sub

    ''' <summary>
    ''' Like Form2 and Form3, the geometry goes back to Form1 as text; Form1, disabled while this
    ''' window is open, is enabled again.
    ''' </summary>
    Private Sub Preferences1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Form1.FormPBox1.Text = "0"
        Form1.FormPLBox1.Text = Me.Left
        Form1.FormPTBox1.Text = Me.Top
        Form1.FormPWBox1.Text = Me.Width
        Form1.FormPHBox1.Text = Me.Height
        Form1.Enabled = True
    End Sub

End Class
