''' <summary>
''' Checks Form1's editing and formatting commands on a document from Ui.NewDoc: clipboard and undo
''' commands, the font dialog, alignment, colours, protection, bullets, reversal, the style buttons,
''' the font and size pickers, feedback on a selection, and ModifyFontStyle. Each test sets a
''' selection, clicks a command or fires a handler, then reads the box's selection properties back.
''' Colours are compared with ToArgb because Color equality also compares names, so Color.Red would
''' not equal the same colour read back from the box.
''' </summary>
Public Class FormatTests

    ''' <summary>
    ''' Returns the first installed family whose name differs from the box's base font and that has
    ''' bold, so a change of family shows and bold can be applied; asserts call it again and get the
    ''' same name while box.Font is unchanged.
    ''' </summary>
    Private Shared Function OtherFamily(box As RichTextBox) As String
        Return New Drawing.Text.InstalledFontCollection().Families.First(Function(x) x.Name <> box.Font.Name AndAlso x.IsStyleAvailable(FontStyle.Bold)).Name
    End Function

    <Fact>
    Sub Edit_CommandsActOnTheFocusedBoxWithPolledEnabling()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim box As RichTextBox = Ui.NewDoc(f, "hello world")
                   box.Select(6, 5)
                   ' Enabling is polled by Timer1_Tick, so firing it updates the items: with text
                   ' selected, Cut is on and Paste is off.
                   Fire(f, "Timer1_Tick")
                   Assert.True(f.CutToolStripMenuItem.Enabled)
                   Assert.False(f.PasteToolStripMenuItem.Enabled)
                   ' Cut moves "world" to the clipboard; Undo brings it back, with trailing
                   ' whitespace ignored, and Redo removes it again.
                   f.CutToolStripMenuItem.PerformClick()
                   Assert.Equal("hello ", box.Text)
                   Assert.Equal("world", Clipboard.GetText())
                   Click(f.UndoToolStripMenuItem)
                   Assert.Equal("hello world", box.Text.TrimEnd())
                   Click(f.RedoToolStripMenuItem1)
                   Assert.Equal("hello ", box.Text)
                   ' Both Paste items act on the focused box, so the text ends as "hello
                   ' worldworld".
                   Click(f.PasteToolStripMenuItem1)
                   Click(f.PasteToolStripMenuItem)
                   Assert.Equal("hello worldworld", box.Text.TrimEnd())
                   Click(f.SelectAllToolStripMenuItem1)
                   Assert.Equal(box.TextLength, box.SelectionLength)
                   Click(f.CopyToolStripMenuItem1)
                   Assert.Equal("hello worldworld", Clipboard.GetText().TrimEnd())
                   ' With GetBox1 active, Select All and Copy act on it instead of the document.
                   f.ActiveControl = f.GetBox1
                   f.GetBox1.Text = "special"
                   Click(f.SelectAllToolStripMenuItem)
                   Click(f.CopyToolStripMenuItem)
                   Assert.Equal("special", Clipboard.GetText())
               End Sub)
    End Sub

    <Fact>
    Sub FontStyle_AppliesTheChosenFontToTheSelection()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim box As RichTextBox = Ui.NewDoc(f, "styled text")
                   box.Select(0, 6)
                   ' The dialog's font is set in advance and Answer(OK) accepts it, so the bold
                   ' 20-point family goes to "styled" only, while "text" after it keeps the box
                   ' font.
                   f.FontDialog1.Font = New Font(OtherFamily(box), 20, FontStyle.Bold)
                   Ui.Answer(DialogResult.OK)
                   Click(f.FontStyleToolStripMenuItem)
                   Assert.Equal({OtherFamily(box), "20", "True"}, {box.SelectionFont.Name, CStr(box.SelectionFont.Size), CStr(box.SelectionFont.Bold)})
                   box.Select(7, 4)
                   Assert.Equal(box.Font.Name, box.SelectionFont.Name)
               End Sub)
    End Sub

    <Fact>
    Sub Alignment_MenuAndToolbarAlignTheParagraph()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim box As RichTextBox = Ui.NewDoc(f, "aligned")
                   ' The menu items and the toolbar button set the alignment of the paragraph that
                   ' holds the selection.
                   Click(f.TextAlignCenterToolStripMenuItem)
                   Assert.Equal(HorizontalAlignment.Center, box.SelectionAlignment)
                   f.RightStripButton1.PerformClick()
                   Assert.Equal(HorizontalAlignment.Right, box.SelectionAlignment)
                   Click(f.TextAlignLeftToolStripMenuItem)
                   Assert.Equal(HorizontalAlignment.Left, box.SelectionAlignment)
               End Sub)
    End Sub

    <Fact>
    Sub TextColour_IsPickedThenAppliedToTheSelection()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim box As RichTextBox = Ui.NewDoc(f, "red blue")
                   ' The picked colour shows as the pick button's BackColor, and the text-colour
                   ' button later applies it to the selection made then.
                   Ui.AnswerColour(Color.Red)
                   f.PickColorStripButton1.PerformClick()
                   Assert.Equal(Color.Red.ToArgb(), f.PickColorStripButton1.BackColor.ToArgb())
                   box.Select(0, 3)
                   f.TextColorStripButton1.PerformClick()
                   Assert.Equal(Color.Red.ToArgb(), box.SelectionColor.ToArgb())
                   Ui.AnswerColour(Color.Blue)
                   ' The menu pair sets blue and applies it to "blue" only; "red" keeps its
                   ' colour.
                   Click(f.TextSetForeColorToolStripMenuItem)
                   box.Select(4, 4)
                   Click(f.TextApplyForeColorToolStripMenuItem)
                   Assert.Equal(Color.Blue.ToArgb(), box.SelectionColor.ToArgb())
                   box.Select(0, 3)
                   Assert.Equal(Color.Red.ToArgb(), box.SelectionColor.ToArgb())
               End Sub)
    End Sub

    <Fact>
    Sub BackColour_IsPickedThenAppliedToTheSelectionOrTheWholeText()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim box As RichTextBox = Ui.NewDoc(f, "back colour")
                   Ui.AnswerColour(Color.Yellow)
                   ' The set item shows the picked colour as its own ForeColor; one apply item
                   ' colours behind the selection, and the other sets the whole box's BackColor.
                   Click(f.TextSetBackColorToolStripMenuItem)
                   Assert.Equal(Color.Yellow.ToArgb(), f.TextSetBackColorToolStripMenuItem.ForeColor.ToArgb())
                   box.Select(0, 4)
                   Click(f.TextApplyBackColorToolStripMenuItem)
                   Assert.Equal(Color.Yellow.ToArgb(), box.SelectionBackColor.ToArgb())
                   Click(f.TextApplyBackAllToolStripMenuItem)
                   Assert.Equal(Color.Yellow.ToArgb(), box.BackColor.ToArgb())
               End Sub)
    End Sub

    <Fact>
    Sub Protect_WarnsWhenProtectedTextIsChanged()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim box As RichTextBox = Ui.NewDoc(f, "protected")
                   box.SelectAll()
                   ' After Protect is clicked twice, raising the box's Protected event gives the
                   ' warning, which Answer(OK) dismisses; Unprotect then clears the selection's
                   ' protection.
                   Click(f.ProtectTextStripMenuItem)
                   Click(f.ProtectTextStripMenuItem)
                   Ui.Answer(DialogResult.OK)
                   Fire(box, "OnProtected", EventArgs.Empty)
                   Assert.Equal({"Part of this text selection is protected."}, Ui.Messages)
                   Click(f.UnprotectTextStripMenuItem)
                   Assert.False(box.SelectionProtected)
               End Sub)
    End Sub

    <Fact>
    Sub Bullets_IndentAndOutdentLeaveTheText()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim box As RichTextBox = Ui.NewDoc(f, "item")
                   ' Indent followed by unindent leaves no bullet and the text unchanged.
                   Click(f.TBulletIndentToolStripMenuItem)
                   Click(f.TBulletUnindentToolStripMenuItem)
                   Assert.False(box.SelectionBullet)
                   Assert.Equal("item", box.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Reverse_TurnsTheSelectionRoundOnly()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim box As RichTextBox = Ui.NewDoc(f, "say hello now")
                   box.Select(4, 5)
                   ' Only the selected "hello", five characters from index 4, is reversed.
                   Click(f.TextReverseToolStripMenuItem)
                   Assert.Equal("say olleh now", box.Text)
               End Sub)
    End Sub

    <Fact>
    Sub StyleButtons_EachFlipsItsOwnStyle()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim box As RichTextBox = Ui.NewDoc(f, "style")
                   box.SelectAll()
                   Dim styles As New Dictionary(Of ToolStripButton, FontStyle) From {
                       {f.BoldStripButton1, FontStyle.Bold}, {f.ItalicStripButton1, FontStyle.Italic},
                       {f.UnderStripButton1, FontStyle.Underline}, {f.StrikeStripButton1, FontStyle.Strikeout}}
                   ' Each button turns its style on alone with the first click and off with the
                   ' second.
                   For Each button In styles.Keys
                       button.PerformClick()
                       Assert.Equal(styles(button), box.SelectionFont.Style)
                       button.PerformClick()
                       Assert.Equal(FontStyle.Regular, box.SelectionFont.Style)
                   Next
                   ' Bold then Italic add up rather than replace each other.
                   f.BoldStripButton1.PerformClick()
                   f.ItalicStripButton1.PerformClick()
                   Assert.Equal(FontStyle.Bold Or FontStyle.Italic, box.SelectionFont.Style)
                   ' Setting a regular 20-point font directly and raising SelectionChanged lets
                   ' the form take up the new size, so Underline keeps size 20 and gives underline
                   ' alone.
                   box.SelectionFont = New Font(box.SelectionFont.FontFamily, 20)
                   Fire(f, "RichText_SelectionChanged")
                   f.UnderStripButton1.PerformClick()
                   Assert.Equal({"20", "Underline"}, {CStr(box.SelectionFont.Size), box.SelectionFont.Style.ToString()})
               End Sub)
    End Sub

    <Fact>
    Sub Pickers_FontAndSizeFromTheListOrTyped()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim box As RichTextBox = Ui.NewDoc(f, "picked")
                   box.SelectAll()
                   ' Index 0 of each picker holds a placeholder, so index 2 is "14" and index 1 is
                   ' the other family; the family change keeps the size.
                   f.FontToolStripCombo1.Items.AddRange({"- Font -", OtherFamily(box)})
                   f.TSizeToolStripCombo1.Items.AddRange({"- Text size -", "8", "14"})
                   f.TSizeToolStripCombo1.SelectedIndex = 2
                   Assert.Equal(14.0F, box.SelectionFont.Size)
                   f.FontToolStripCombo1.SelectedIndex = 1
                   Assert.Equal({OtherFamily(box), "14"}, {box.SelectionFont.Name, CStr(box.SelectionFont.Size)})
                   ' Typed values apply on Enter through the KeyDown handlers: 30 as the size,
                   ' kept when Bold is applied, then the box font's name as the family.
                   f.TSizeToolStripCombo1.Text = "30"
                   Fire(f, "TSizeToolStripCombo1_KeyDown", f.TSizeToolStripCombo1, New KeyEventArgs(Keys.Enter))
                   Assert.Equal(30.0F, box.SelectionFont.Size)
                   f.BoldStripButton1.PerformClick()
                   Assert.Equal({"30", "Bold"}, {CStr(box.SelectionFont.Size), box.SelectionFont.Style.ToString()})
                   f.FontToolStripCombo1.Text = box.Font.Name
                   Fire(f, "FontToolStripCombo1_KeyDown", f.FontToolStripCombo1, New KeyEventArgs(Keys.Enter))
                   Assert.Equal(box.Font.Name, box.SelectionFont.Name)
               End Sub)
    End Sub

    <Fact>
    Sub SelectionFeedback_ShowsTheSelectionsFormatAndLineAndMarksTheTabChanged()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim box As RichTextBox = Ui.NewDoc(f, "one" & vbLf & "two")
                   ' Index 4 is the start of "two", the second line, so the status shows "L:2"
                   ' while the pickers and colour label show the selection's family, size and red;
                   ' the text change marks row 0 changed.
                   box.Select(4, 3)
                   box.SelectionFont = New Font(OtherFamily(box), 16, FontStyle.Bold)
                   box.SelectionColor = Color.Red
                   Fire(f, "RichText_SelectionChanged")
                   Fire(f, "RichText_TextChanged")
                   Assert.Equal({OtherFamily(box), "16", "L:2"}, {f.FontToolStripCombo1.Text, f.TSizeToolStripCombo1.Text, f.ToolStripStatusLabel2.Text})
                   Assert.Equal(Color.Red.ToArgb(), f.TColorStripLabel1.ForeColor.ToArgb())
                   Assert.Equal("1", f.ListView1.Items(0).SubItems(1).Text)
               End Sub)
    End Sub

    <Fact>
    Sub SelectionFeedback_ShowingTheSelectionsFontInTheFilledPickersKeepsItsStyle()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim box As RichTextBox = Ui.NewDoc(f, "alpha beta")
                   f.FontToolStripCombo1.Items.Add("- Font -")
                   For Each family As FontFamily In New Drawing.Text.InstalledFontCollection().Families
                       f.FontToolStripCombo1.Items.Add(family.Name)
                   Next
                   f.TSizeToolStripCombo1.Items.AddRange({"- Text size -", "8", "10", "12", "20"})
                   ' Alpha gets the other family, size 20 and bold, then beta is shown and set to
                   ' 12; going back to alpha fills the pickers from its font, and that must not
                   ' apply their values to it, so alpha keeps its family, 20 and Bold.
                   box.Select(0, 5)
                   Fire(f, "RichText_SelectionChanged")
                   f.FontToolStripCombo1.SelectedItem = OtherFamily(box)
                   f.TSizeToolStripCombo1.SelectedItem = "20"
                   f.BoldStripButton1.PerformClick()
                   box.Select(6, 4)
                   Fire(f, "RichText_SelectionChanged")
                   f.TSizeToolStripCombo1.SelectedItem = "12"
                   box.Select(0, 5)
                   Fire(f, "RichText_SelectionChanged")
                   Assert.Equal({OtherFamily(box), "20", "Bold"}, {box.SelectionFont.Name, CStr(box.SelectionFont.Size), box.SelectionFont.Style.ToString()})
               End Sub)
    End Sub

    <Fact>
    Sub ModifyFontStyle_SetsPlainBoldItalicOrUnderlineWithThePickedFontAndSize()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim box As RichTextBox = Ui.NewDoc(f, "modified")
                   box.SelectAll()
                   f.FontToolStripCombo1.Text = OtherFamily(box)
                   f.TSizeToolStripCombo1.Text = "18"
                   ' ModifyFontStyle takes the family and size from the pickers' text; traced
                   ' here, Bold gives Bold, Underlined gives Bold and Underline, Bold again gives
                   ' Underline, Plain gives Regular, Italics gives Italic, and Bold:=False leaves
                   ' it Italic.
                   f.ModifyFontStyle(Bold:=True)
                   Assert.Equal({OtherFamily(box), "18", "Bold"}, {box.SelectionFont.Name, CStr(box.SelectionFont.Size), box.SelectionFont.Style.ToString()})
                   f.ModifyFontStyle(Underlined:=True)
                   Assert.Equal(FontStyle.Bold Or FontStyle.Underline, box.SelectionFont.Style)
                   f.ModifyFontStyle(Bold:=True)
                   Assert.Equal(FontStyle.Underline, box.SelectionFont.Style)
                   f.ModifyFontStyle(Plain:=True)
                   Assert.Equal(FontStyle.Regular, box.SelectionFont.Style)
                   f.ModifyFontStyle(Italics:=True)
                   f.ModifyFontStyle(Bold:=False)
                   Assert.Equal(FontStyle.Italic, box.SelectionFont.Style)
               End Sub)
    End Sub

End Class
