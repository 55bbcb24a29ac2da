''' <summary>
''' Exercises Form2, the find and replace window, through its default instance over a document from
''' Ui.NewDoc, checking the box's selection and text and Form2's status labels. One test calls the
''' shared StringReplace directly. OpenFind opens the window from Form1's Find item and checks
''' Form1's open mark.
''' </summary>
Public Class FindReplaceTests

    Private Shared Function OpenFind(f As Form1, text As String) As RichTextBox
        Dim box As RichTextBox = Ui.NewDoc(f, text)
        Click(f.FindToolStripMenuItem)
        Assert.Equal("1", f.Form2Box1.Text)
        Return box
    End Function

    ''' <summary>
    ''' PerformClick raises Click only on an enabled button, so FindButton1 is enabled first.
    ''' </summary>
    Private Shared Sub FindNext()
        Form2.FindButton1.Enabled = True
        Form2.FindButton1.PerformClick()
    End Sub

    <Fact>
    Sub FindNext_SelectsEachMatchThenSaysEndOfMatchesAndWraps()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim box As RichTextBox = OpenFind(f, "cat Cat cat dog")
                   ' The find text works as a pattern and, with CheckBox1 off, ignores case: "c.t"
                   ' matches "cat", "Cat" and "cat" at 0, 4 and 8.
                   Form2.FindBox1.Text = "c.t"
                   For Each start As Integer In {0, 4, 8}
                       FindNext()
                       Assert.Equal({start, 3}, {box.SelectionStart, box.SelectionLength})
                   Next
                   ' A fourth find shows the end-of-matches label, and the next one wraps back to
                   ' 0.
                   FindNext()
                   Assert.True(Form2.ToolStripStatusLabel1.Visible)
                   FindNext()
                   Assert.Equal({0, 3}, {box.SelectionStart, box.SelectionLength})
                   ' With CheckBox1 on, case must match, so only "Cat" at 4 is found;
                   ' ToolStripStatusLabel2 shows only when nothing matches at all.
                   Form2.CheckBox1.Checked = True
                   Form2.FindBox1.Text = "Cat"
                   FindNext()
                   Assert.Equal(4, box.SelectionStart)
                   FindNext()
                   Assert.True(Form2.ToolStripStatusLabel1.Visible)
                   Assert.False(Form2.ToolStripStatusLabel2.Visible)
                   Form2.FindBox1.Text = "bird"
                   FindNext()
                   Assert.True(Form2.ToolStripStatusLabel2.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub Replace_ReplacesTheHighlightedMatchAndReplaceAllEveryMatchOnce()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim box As RichTextBox = OpenFind(f, "cat Cat cat dog cat")
                   Form2.FindBox1.Text = "cat"
                   Form2.ReplaceBox1.Text = "bird"
                   Form2.ReplaceButton1.Enabled = True
                   ' The first Replace changes the "cat" at 0; two finds then reach the "cat" at
                   ' 9, and after it is replaced the next find lands at 18.
                   Form2.ReplaceButton1.PerformClick()
                   Assert.Equal("bird Cat cat dog cat", box.Text)
                   FindNext()
                   FindNext()
                   Form2.ReplaceButton1.PerformClick()
                   Assert.Equal("bird Cat bird dog cat", box.Text)
                   FindNext()
                   Assert.Equal(18, box.SelectionStart)
                   ' Replace All ignores case here: "Cat" at 5 and "cat" at 18 become "cats", the
                   ' status counts 2, and the new "cats" isn't replaced again.
                   Form2.ReplaceBox1.Text = "cats"
                   Form2.ReplaceButton2.PerformClick()
                   Assert.Equal("bird cats bird dog cats", box.Text)
                   Assert.Equal("2 matches replaced", Form2.ToolStripStatusLabel3.Text)
                   ' After the Valid_Tick timer handler runs with an empty find text, Replace All
                   ' changes nothing.
                   Form2.FindBox1.Text = ""
                   Fire(Form2, "Valid_Tick")
                   Form2.ReplaceButton2.PerformClick()
                   Assert.Equal("bird cats bird dog cats", box.Text)
               End Sub)
    End Sub

    <Fact>
    Sub FindBoxes_KeepTheirOwnUndoRedoAndClipboardCommands()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   OpenFind(f, "text")
                   Form2.FindBox1.Text = "a"
                   Form2.FindBox1.Text = "ab"
                   Form2.ReplaceBox1.Text = "x"
                   Form2.FindBox1.Focus()
                   ' DoEvents lets the focus change take effect before the menu command acts on
                   ' the focused box.
                   Application.DoEvents()
                   Click(Form2.UndoToolStripMenuItem)
                   Assert.Equal("a", Form2.FindBox1.Text)
                   Click(Form2.RedoToolStripMenuItem)
                   Assert.Equal("ab", Form2.FindBox1.Text)
                   Form2.ReplaceBox1.Focus()
                   Application.DoEvents()
                   ' Each box has its own undo item, so undoing ReplaceBox1 clears it while
                   ' FindBox1 keeps "ab" for the cut and paste below.
                   Click(Form2.UndoToolStripMenuItem1)
                   Assert.Equal("", Form2.ReplaceBox1.Text)
                   Form2.ActiveControl = Form2.FindBox1
                   Click(Form2.SelectAllToolStripMenuItem)
                   Click(Form2.CutToolStripMenuItem)
                   Assert.Equal("", Form2.FindBox1.Text)
                   Form2.ActiveControl = Form2.ReplaceBox1
                   Click(Form2.PasteToolStripMenuItem1)
                   Assert.Equal("ab", Form2.ReplaceBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Sub FindWindow_RemembersItsPosition()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   OpenFind(f, "text")
                   Form2.Location = New Point(70, 90)
                   ' Closing writes "0" and the window's left and top into Form1's boxes, and the
                   ' toolbar button reopens the window there.
                   Form2.Close()
                   Assert.Equal({"0", "70", "90"}, {f.Form2Box1.Text, f.Form2LBox1.Text, f.Form2TBox1.Text})
                   Click(f.FindStripButton1)
                   Assert.Equal(New Point(70, 90), Form2.Location)
                   Click(f.WindowFindToolStripMenuItem)
                   Assert.True(Form2.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub StringReplace_ReplacesTheFirstCountMatchesOrAll()
        ' Count 1 replaces only the first match and -1 replaces all; True ignores case and False
        ' keeps it; matches don't overlap, so "aaa" with "aa" gives "-a".
        Assert.Equal("a-bXc", TextZilla.Form2.StringReplace("aXbXc", "X", "-", 1))
        Assert.Equal("a-b-c", TextZilla.Form2.StringReplace("aXbXc", "X", "-", -1))
        Assert.Equal("a-b-c", TextZilla.Form2.StringReplace("axbXc", "X", "-", -1, True))
        Assert.Equal("axb-c", TextZilla.Form2.StringReplace("axbXc", "X", "-", -1, False))
        Assert.Equal("-a", TextZilla.Form2.StringReplace("aaa", "aa", "-", -1))
    End Sub

End Class
