''' <summary>
''' Drives Form1's document commands through menu items, toolbar buttons and the public Doc methods,
''' then checks the tabs, the ListView1 rows and the messages shown. Each test runs in Ui.Run on a
''' form from Ui.Start, and hands dialog answers to Ui.AnswerFile or Ui.Answer before the click that
''' asks for them; Ui.Messages gathers what was shown. Fire raises a private handler by name, as
''' RichText_TextChanged does for an edit.
''' </summary>
Public Class DocumentTests

    ''' <summary>
    ''' Skips the item's own text, leaving the changed flag and the path; a new Untitled tab gives
    ''' {"0", "0"}, with "0" in the path place while the document has no file.
    ''' </summary>
    Private Shared Function Row(f As Form1, index As Integer) As String()
        Return f.ListView1.Items(index).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text).Skip(1).ToArray()
    End Function

    <Fact>
    Sub NewDocument_AddsUntitledTabWithItsRow()
        ' The menu item and the toolbar button share one numbering, giving Untitled 1 and Untitled
        ' 2 with a row each.
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   f.NewToolStripMenuItem.PerformClick()
                   f.NewToolStripButton.PerformClick()
                   Assert.Equal({"Untitled 1", "Untitled 2"}, f.TabControl1.TabPages.Cast(Of TabPage)().Select(Function(t) t.Text).ToArray())
                   Assert.Equal(2, f.ListView1.Items.Count)
                   Assert.Equal({"0", "0"}, Row(f, 1))
               End Sub)
    End Sub

    <Fact>
    Sub NewDocument_FillsTheFirstGapInTheNumbers()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   ' Closing Untitled 2 of three leaves 1 and 3, so the next DocNew takes the
                   ' lowest free number, 2, not 4.
                   For i As Integer = 1 To 3
                       f.DocNew()
                   Next
                   f.TabControl1.SelectTab(1)
                   f.CloseToolStripMenuItem.PerformClick()
                   f.DocNew()
                   Assert.Equal("Untitled 2", f.TabControl1.SelectedTab.Text)
                   Assert.Equal(3, f.ListView1.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Sub OpenDocuments_TextAsPlainAndRtfAsRichBesideAnOpenTab()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim source As New RichTextBox With {.Text = "rich words"}
                   source.SelectAll()
                   source.SelectionFont = New Font(source.Font, FontStyle.Bold)
                   Dim rtf As String = Ui.TempFile("open-b.rtf")
                   source.SaveFile(rtf)
                   ' This .txt text begins like RTF yet must show literally, so the extension, not
                   ' the content, picks plain loading.
                   Dim txt As String = Ui.TempFile("open-a.txt", "{\rtf plain words")
                   f.DocNew()
                   ' The answer names two bare files, quoted as a multi-select dialog gives them,
                   ' so set002, the open folder, is pointed at Ui.Home first.
                   B02_Read.set002 = Ui.Home
                   Ui.AnswerFile("""open-a.txt"" ""open-b.rtf""")
                   f.OpenToolStripMenuItem1.PerformClick()
                   Assert.Empty(Ui.Messages)
                   ' Opened files follow the tab already open, in the order named, each titled
                   ' without its extension.
                   Assert.Equal({"Untitled 1", "open-a", "open-b"}, f.TabControl1.TabPages.Cast(Of TabPage)().Select(Function(t) t.Text).ToArray())
                   Assert.Equal("{\rtf plain words", CType(f.TabControl1.TabPages(1).Controls(0), RichTextBox).Text)
                   Dim rich As RichTextBox = f.TabControl1.TabPages(2).Controls(0)
                   Assert.Equal("rich words", rich.Text.TrimEnd())
                   ' The bold set on the source file survives the rich load.
                   rich.Select(0, 4)
                   Assert.True(rich.SelectionFont.Bold)
                   Assert.Equal(3, f.ListView1.Items.Count)
                   Assert.Equal({"0", txt}, Row(f, 1))
                   Assert.Equal({"0", rtf}, Row(f, 2))
               End Sub)
    End Sub

    <Fact>
    Sub SelectionChanged_WritesOnlyARowThatExists()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   f.DocNew()
                   ' DocOpen adds the tab and loads its text before it adds the tab's row.
                   f.TabControl1.TabPages.Add("loading")
                   ' Tab 1 has no row yet, because row 0 is the only one, so the change handler
                   ' there must write nothing; on tab 0 the same handler sets the flag to "1".
                   f.TabControl1.SelectTab(1)
                   Fire(f, "RichText_TextChanged")
                   Assert.Equal({"0", "0"}, Row(f, 0))
                   f.TabControl1.SelectTab(0)
                   Fire(f, "RichText_TextChanged")
                   Assert.Equal({"1", "0"}, Row(f, 0))
               End Sub)
    End Sub

    <Fact>
    Sub OpenDocuments_AFileAlreadyOpenOrGoneGivesAMessage()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim txt As String = Ui.TempFile("again.txt", "once")
                   Ui.AnswerFile(txt)
                   f.OpenToolStripButton.PerformClick()
                   ' Picking the same path again is refused with a message, which Answer(OK)
                   ' dismisses, and no second tab opens.
                   Ui.AnswerFile(txt)
                   Ui.Answer(DialogResult.OK)
                   f.OpenToolStripButton.PerformClick()
                   Assert.Equal({"The file is already open."}, Ui.Messages)
                   Assert.Equal(1, f.TabControl1.TabPages.Count)
                   Dim gone As String = Ui.TempFile("gone-before-read.txt", "gone")
                   ' The lambda passed with the answer deletes the file, so the open finds the
                   ' picked path gone, reports it and adds no tab.
                   Ui.AnswerFile(gone, Sub() File.Delete(gone))
                   Ui.Answer(DialogResult.OK)
                   f.OpenToolStripButton.PerformClick()
                   Assert.Equal("TextZilla cannot locate the selected file.", Ui.Messages.Last())
                   Assert.Equal(1, f.TabControl1.TabPages.Count)
               End Sub)
    End Sub

    <Fact>
    Sub Save_WritesAChangedDocumentBackToItsFile()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim txt As String = Ui.TempFile("save.txt", "before")
                   Ui.AnswerFile(txt)
                   f.OpenToolStripMenuItem1.PerformClick()
                   Dim box As RichTextBox = f.TabControl1.SelectedTab.Controls(0)
                   ' The row is marked changed first; after Save the file holds the new text, the
                   ' flag is "0" again and the status label is SkyBlue.
                   box.Text = "after"
                   Fire(f, "RichText_TextChanged")
                   Click(f.SaveToolStripMenuItem)
                   Assert.Equal("after", File.ReadAllText(txt))
                   Assert.Equal({"0", txt}, Row(f, 0))
                   Assert.Equal(Color.SkyBlue, f.ToolStripStatusLabel1.ForeColor)
                   ' An upper-case .RTF extension still counts as rich, so the toolbar save keeps
                   ' the file in RTF form.
                   Dim rtf As String = Ui.TempFile("save.RTF")
                   box.SaveFile(rtf)
                   Ui.AnswerFile(rtf)
                   f.OpenToolStripMenuItem1.PerformClick()
                   Fire(f, "RichText_TextChanged")
                   Click(f.SaveToolStripButton)
                   Assert.StartsWith("{\rtf", File.ReadAllText(rtf))
               End Sub)
    End Sub

    <Fact>
    Sub Save_LeavesAGoneFileOrAMissingPathAlone()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim gone As String = Ui.TempFile("gone.txt", "here")
                   Ui.AnswerFile(gone)
                   f.OpenToolStripMenuItem1.PerformClick()
                   Fire(f, "RichText_TextChanged")
                   ' Deleting the opened file makes DocSave show its access error, and the file is
                   ' not created again.
                   File.Delete(gone)
                   Ui.Answer(DialogResult.OK)
                   f.DocSave()
                   Assert.Equal({"An error occured while TextZilla tried to access the original file path"}, Ui.Messages)
                   Assert.False(File.Exists(gone))
                   ' With no path, DocSave writes nothing: the row stays changed with path "0" and
                   ' no second message appears.
                   Ui.NewDoc(f, "never saved")
                   Fire(f, "RichText_TextChanged")
                   f.DocSave()
                   Assert.Equal({"1", "0"}, Row(f, 1))
                   Assert.Single(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Sub SaveAs_WritesPlainOrRichTextAndLaterSavesGoThere()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim box As RichTextBox = Ui.NewDoc(f, "first")
                   Dim txt As String = Ui.TempFile("saveas.txt")
                   ' A .txt target gets plain text and an .RTF target gets rich text; the row then
                   ' holds the new path, so the later DocSave writes there.
                   Ui.AnswerFile(txt)
                   f.SaveAsToolStripMenuItem.PerformClick()
                   Assert.Equal("first", File.ReadAllText(txt).TrimEnd())
                   Dim rtf As String = Ui.TempFile("saveas.RTF")
                   Ui.AnswerFile(rtf)
                   f.SaveAsToolStripMenuItem.PerformClick()
                   Assert.StartsWith("{\rtf", File.ReadAllText(rtf))
                   Assert.Equal({"0", rtf}, Row(f, 0))
                   box.Text = "second"
                   Fire(f, "RichText_TextChanged")
                   f.DocSave()
                   Assert.Contains("second", File.ReadAllText(rtf))
               End Sub)
    End Sub

    <Fact>
    Sub CloseDocument_UnchangedClosesChangedAsksFirst()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   ' An unchanged tab closes without a question.
                   f.DocNew()
                   f.CloseToolStripMenuItem.PerformClick()
                   Assert.Equal(0, f.TabControl1.TabPages.Count)
                   Assert.Empty(Ui.Messages)
                   Dim txt As String = Ui.TempFile("close.txt", "kept")
                   Ui.AnswerFile(txt)
                   f.DocOpen()
                   CType(f.TabControl1.SelectedTab.Controls(0), RichTextBox).Text = "changed"
                   Fire(f, "RichText_TextChanged")
                   ' Once the tab is changed, Cancel keeps it; Yes saves the text to its file, and
                   ' one tab is still counted afterwards.
                   Ui.Answer(DialogResult.Cancel)
                   f.CloseToolStripMenuItem1.PerformClick()
                   Assert.Equal(1, f.TabControl1.TabPages.Count)
                   Ui.Answer(DialogResult.Yes)
                   f.CloseToolStripMenuItem1.PerformClick()
                   Assert.Equal("changed", File.ReadAllText(txt))
                   Assert.Equal(1, f.TabControl1.TabPages.Count)
                   ' Answering No closes the tab and drops its row without saving; the three
                   ' answers mean three questions were shown.
                   Fire(f, "RichText_TextChanged")
                   Ui.Answer(DialogResult.No)
                   f.CloseToolStripMenuItem.PerformClick()
                   Assert.Equal(0, f.TabControl1.TabPages.Count)
                   Assert.Equal(0, f.ListView1.Items.Count)
                   Assert.Equal(3, Ui.Messages.Count)
               End Sub)
    End Sub

    <Fact>
    Sub Quit_WithAChangedTabAsksAndNoKeepsTheWindow()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   f.DocNew()
                   ' With only an unchanged tab, closing goes ahead without a question; after a
                   ' change, answering No sets Cancel on the same arguments.
                   Dim closing As New FormClosingEventArgs(CloseReason.UserClosing, False)
                   Fire(f, "Form1_FormClosing", f, closing)
                   Assert.False(closing.Cancel)
                   Fire(f, "RichText_TextChanged")
                   Ui.Answer(DialogResult.No)
                   Fire(f, "Form1_FormClosing", f, closing)
                   Assert.True(closing.Cancel)
                   ' Exit asks the same question, which makes two messages in all.
                   Ui.Answer(DialogResult.No)
                   Click(f.ExitToolStripMenuItem)
                   Assert.Equal(2, Ui.Messages.Count)
               End Sub)
    End Sub

End Class
