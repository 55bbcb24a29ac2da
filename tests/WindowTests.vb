Imports System.Xml

''' <summary>
''' Works the plain-text window and the preferences and about dialogs through the program's default
''' form instances.
''' </summary>
Public Class WindowTests

    ''' <summary>
    ''' Form3Box1 on the main form reads "1" once the plain-text window is open, and the window's
    ''' TextBox1 is reached through the default Form3 instance.
    ''' </summary>
    Private Shared Function OpenTextWindow(f As Form1, text As String) As TextBox
        Ui.NewDoc(f, text)
        Click(f.MakePlainTextToolStripMenuItem)
        Assert.Equal("1", f.Form3Box1.Text)
        Return Form3.TextBox1
    End Function

    <Fact>
    Sub MakePlainText_ShowsTheDocumentAsPlainTextWithItsLineIndicator()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim box As TextBox = OpenTextWindow(f, "one" & vbLf & "two" & vbLf & "three")
                   ' Trailing spaces and empty lines are dropped, so only the three lines' text is
                   ' compared.
                   Assert.Equal({"one", "two", "three"}, box.Lines.Select(Function(l) l.TrimEnd()).Where(Function(l) l <> "").ToArray())
                   box.SelectionStart = box.Text.IndexOf("two")
                   ' The line indicator timer does not tick here, so its handler is fired after
                   ' moving the caret to the start of "two".
                   Fire(Form3, "LineT1_Tick")
                   Assert.StartsWith("L:2/", Form3.ToolStripStatusLabel2.Text)
                   Click(f.WindowTextToolStripMenuItem)
                   Assert.True(Form3.Visible)
                   ' A second request reuses the open plain-text window rather than opening
                   ' another.
                   Click(f.MakePlainTextToolStripMenuItem)
                   Assert.Equal(1, Application.OpenForms.OfType(Of TextZilla.Form3)().Count())
               End Sub)
    End Sub

    <Fact>
    Sub TextWindow_OpensTextAndSavesOnlyToAnExistingTxtFile()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim box As TextBox = OpenTextWindow(f, "plain")
                   Dim txt As String = Ui.TempFile("window.txt", "from a file")
                   ' The file dialog's answer is queued before the click, because the click blocks
                   ' inside the dialog.
                   Ui.AnswerFile(txt)
                   Click(Form3.OpenToolStripMenuItem1)
                   Assert.Equal("from a file", box.Text)
                   Dim saved As String = Ui.TempFile("window-saved.txt")
                   Ui.AnswerFile(saved)
                   Click(Form3.SaveAsToolStripMenuItem)
                   Assert.Equal("from a file", File.ReadAllText(saved))
                   box.Text = "changed"
                   ' Save writes to the path chosen by the last Save As.
                   Click(Form3.SaveToolStripMenuItem)
                   Assert.Equal("changed", File.ReadAllText(saved))
                   Ui.AnswerFile(txt)
                   Click(Form3.OpenToolStripMenuItem1)
                   box.Text &= ", edited"
                   ' After another open, Save goes to the opened file and the earlier saved file
                   ' keeps "changed".
                   Click(Form3.SaveToolStripMenuItem)
                   Assert.Equal({"from a file, edited", "changed"}, {File.ReadAllText(txt), File.ReadAllText(saved)})
                   Dim rtf As String = Ui.TempFile("window.rtf", "{\rtf1 kept}")
                   ' Subitem 2 of the first ListView3 row holds the path TextSave writes to;
                   ' pointing it at an .rtf file makes TextSave show a message and leave that file
                   ' as it was.
                   Form3.ListView3.Items(0).SubItems(2).Text = rtf
                   box.Text = "not here"
                   Ui.Answer(DialogResult.OK)
                   Form3.TextSave()
                   Assert.Equal({"The file does not appear to be a plain text file."}, Ui.Messages)
                   Assert.Equal("{\rtf1 kept}", File.ReadAllText(rtf))
                   ' With the target file deleted, TextSave shows the access error and does not
                   ' create the file again.
                   File.Delete(saved)
                   Form3.ListView3.Items(0).SubItems(2).Text = saved
                   Ui.Answer(DialogResult.OK)
                   Form3.TextSave()
                   Assert.Equal("An error occured while TextZilla tried to access the original file path", Ui.Messages.Last())
                   Assert.False(File.Exists(saved))
               End Sub)
    End Sub

    <Fact>
    Sub TextWindow_HasUndoRedoAndClipboardCommands()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim box As TextBox = OpenTextWindow(f, "first")
                   box.Text = "second"
                   box.Focus()
                   ' DoEvents lets the focus change be processed before the undo command runs.
                   Application.DoEvents()
                   Click(Form3.UndoToolStripMenuItem)
                   Assert.Equal("first", box.Text.TrimEnd())
                   Click(Form3.RedoToolStripMenuItem1)
                   Assert.Equal("second", box.Text)
                   ' The clipboard commands act on the window's active control, so the box is made
                   ' active first.
                   Form3.ActiveControl = box
                   Click(Form3.SelectAllToolStripMenuItem1)
                   Click(Form3.CutToolStripMenuItem)
                   Assert.Equal("", box.Text)
                   Click(Form3.PasteToolStripMenuItem)
                   ' Both paste items paste the cut "second", giving it twice.
                   Click(Form3.PasteToolStripMenuItem1)
                   Assert.Equal("secondsecond", box.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Web_AsksFirstUnlessSet001IsOne()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim box As RichTextBox = Ui.NewDoc(f, "search me")
                   box.SelectAll()
                   ' Each item first asks before going to the web; answering No keeps any page
                   ' from opening, and every question is recorded in order.
                   For Each item As ToolStripItem In {f.MyAppsWebsiteToolStripMenuItem, f.UsersGuideToolStripMenuItem, f.VersionHistoryToolStripMenuItem, f.SupportToolStripMenuItem, f.SearchGoogleToolStripMenuItem, f.SearchBingToolStripMenuItem}
                       Ui.Answer(DialogResult.No)
                       Click(item)
                   Next
                   Assert.Equal({"Access developer's web site?", "Access developer's web site?", "Access developer's web site?", "Access developer's web site?",
                                 "Access Google to search for the text selection?", "Access Bing to search for the text selection?"}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Sub Preferences_SaveWritesTheFileAndTheProgramUsesItAtOnce()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   ' The preferences window is not modal, so PerformClick returns while the main
                   ' form stays disabled and FormPBox1 reads "1".
                   f.PreferencesToolStripMenuItem.PerformClick()
                   Assert.False(f.Enabled)
                   Assert.Equal("1", f.FormPBox1.Text)
                   Assert.True(Preferences1.HtmlCheckBox1.Checked)
                   Assert.Equal(0, Preferences1.LanguageCombo1.SelectedIndex)
                   Click(f.DateLanguage0ToolStripMenuItem)
                   Preferences1.HtmlCheckBox1.Checked = False
                   Preferences1.LanguageCombo1.SelectedIndex = 2
                   Preferences1.SaveButton1.PerformClick()
                   ' Saving with language index 2 moves the main menu's check from the first
                   ' language item to the third.
                   Assert.Equal({False, False, True, False}, f.DateLanguageStripMenuItem1.DropDownItems.Cast(Of ToolStripMenuItem)().Select(Function(item) item.Checked).ToArray())
                   ' The web box is changed after saving, and closing without saving keeps set001
                   ' at "0".
                   Preferences1.WebCheckBox1.Checked = True
                   Preferences1.Location = New Point(40, 30)
                   Preferences1.Close()
                   ' set007, set011 and set001 are read back from the file rather than from the
                   ' form.
                   Assert.Equal({"0", "2", "0"}, {B02_Read.set007, B02_Read.set011, B02_Read.set001})
                   Dim xmlDoc As New XmlDocument
                   xmlDoc.Load(f.settingsxml0)
                   Assert.Equal({"0", "2", "0"}, {"set007", "set011", "set001"}.Select(Function(n) xmlDoc.SelectSingleNode("Data/" & n).InnerText).ToArray())
                   ' Closing stores the window's left and top in FormPLBox1 and FormPTBox1, and
                   ' FormPBox1 goes back to "0".
                   Assert.Equal({"0", "40", "30"}, {f.FormPBox1.Text, f.FormPLBox1.Text, f.FormPTBox1.Text})
                   Assert.True(f.Enabled)
                   f.PreferencesToolStripMenuItem.PerformClick()
                   ' Reopening uses the stored position and the saved HTML choice.
                   Assert.Equal(New Point(40, 30), Preferences1.Location)
                   Assert.False(Preferences1.HtmlCheckBox1.Checked)
                   Preferences1.Close()
               End Sub)
    End Sub

    <Fact>
    Sub About_ShowsTheAppsTitleVersionCopyrightAndDescriptionAndItsButtonCloses()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim shown As String() = Nothing
                   ' The about window is modal, so its labels are read and its button pressed from
                   ' the queued answer while it is open.
                   Ui.Enqueue(Sub(about)
                                  shown = {Startup1.TitleLabel1.Text, Startup1.VersionLabel1.Text, Startup1.CopyrightLabel1.Text, Startup1.DescriptionLabel1.Text}
                                  Startup1.OKButton1.PerformClick()
                              End Sub)
                   f.AboutMyAppToolStripMenuItem.PerformClick()
                   Assert.Equal({"TextZilla", "Version 1.0.0b", "2012 © BelteZo", f.AppDescription}, shown)
                   Assert.False(Startup1.Visible)
               End Sub)
    End Sub

End Class
