' Handles printing, print preview, page setup, text protection, and character and paragraph
' formatting for the rich text box that is the first control on the selected tab. Every handler
' reaches that box through TabControl1.SelectedTab.Controls(0), so each one needs a selected tab
' whose first control is a RichTextBox. Printing goes from DocPrint or DocPrintPrv, which copy the
' box's text into the shared StringToPrint field, to the PrintPage handler, which uses up that
' string page by page and refills it at the end. The formatting handlers share the size field
' tSize1, the colours tColor and bColor, and the toolbar's font and size combos, and they rebuild
' each new Font from these. The bold, italic, underline and strikeout buttons all pass through
' RichTextChange, which turns four flags into one FontStyle.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '--------------------print------------
    '--------------------print------------

    Public Sub DocFind()
        ' When Form2Box1 holds "1", nothing happens here. Any other text shows Form2 and then
        ' places it.
        If Form2Box1.Text = "1" Then
        Else
            ' Form2 is shown before it is moved, so the Left and Top set below apply to the
            ' visible window.
            Form2.Show()
            ' If either saved coordinate box is empty, Form2 is centred horizontally over this
            ' form, 100 pixels below its top edge. Otherwise the saved left and top are reused.
            If Form2LBox1.Text = "" Or Form2TBox1.Text = "" Then
                Form2.Top = Me.Top + 100
                ' Both branches work out the same centred left edge. For example, with Me.Left
                ' 100, Me.Width 800 and Form2.Width 400 the result is 100 + 200 = 300. With
                ' Me.Width 300 and Form2.Width 500 it is 100 - 100 = 0.
                If Me.Width >= Form2.Width Then
                    ' The division gives a Double, and that value is converted to an Integer when
                    ' it is assigned to Left.
                    Form2.Left = Me.Left + (Me.Width - Form2.Width) / 2
                Else
                    Form2.Left = Me.Left - (Form2.Width - Me.Width) / 2
                End If
            Else
                ' The saved coordinates are stored as text and must hold whole numbers. CInt
                ' throws on anything else, and nothing here catches it.
                Form2.Left = CInt(Form2LBox1.Text)
                Form2.Top = CInt(Form2TBox1.Text)
            End If
        End If
    End Sub
    Private Sub WindowFindToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowFindToolStripMenuItem.Click
        ' This only acts when the "1" flag is set.
        If Form2Box1.Text = "1" Then
            ' Turning TopMost on and then straight off brings Form2 in front of other windows
            ' without leaving it pinned above them.
            Form2.TopMost = True
            Form2.TopMost = False
        End If

    End Sub
    Private Sub PageSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageSetupToolStripMenuItem.Click
        Try
            ' The dialog edits the same PrintPageSettings object that DocPrint and DocPrintPrv
            ' later assign to PrintDocument1, so the choices made here apply to the next print or
            ' preview.
            PageSetupDialog1.PageSettings = PrintPageSettings
            PageSetupDialog1.ShowDialog()
        Catch ex As Exception
            ' A failure, such as no printer being available, is shown to the user and not
            ' rethrown.
            MsgBox("An error has occured: " & ex.Message)
        End Try
    End Sub

    Private Sub PrintPreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewToolStripMenuItem.Click
        DocPrintPrv()
    End Sub

    Private Sub PrintPrvStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPrvStripButton1.Click
        DocPrintPrv()
    End Sub
    ''' <summary>
    ''' Loads the selected box's text into StringToPrint and opens the preview. The preview then
    ''' renders the pages by raising PrintDocument1.PrintPage.
    ''' </summary>
    Public Sub DocPrintPrv()
        Try
            ' Copies the page setup first so the preview uses the margins and paper chosen in the
            ' page setup dialog.
            PrintDocument1.DefaultPageSettings = PrintPageSettings
            Dim myCtl As RichTextBox

            'The StringToPrint variable contains the string to print.
            'First, the program sets it to all of the current text in the text box.
            myCtl = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
            ' StringToPrint must be filled before ShowDialog, because the PrintPage handler reads
            ' it and cuts it down as it renders each page.
            StringToPrint = myCtl.Text
            PrintPreviewDialog1.Document = PrintDocument1

            ' If no tab is selected, SelectedTab is Nothing and the cast above throws. The Catch
            ' below reports that as a message box.
            PrintPreviewDialog1.ShowDialog()

        Catch ex As Exception
            MsgBox("An error has occured: " & ex.Message)
        End Try
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        DocPrint()
    End Sub
    Private Sub PrintToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripButton.Click
        DocPrint()
    End Sub
    ''' <summary>
    ''' Same preparation as DocPrintPrv, but the text goes to a printer chosen in the print dialog.
    ''' The pages themselves are produced by PrintDocument1_PrintPage.
    ''' </summary>
    Public Sub DocPrint()
        Try
            ' Applies the shared page settings before the print dialog opens, so that dialog
            ' starts from them.
            PrintDocument1.DefaultPageSettings = PrintPageSettings
            Dim myCtl As RichTextBox

            'The StringToPrint variable contains the string to print.
            'First, the program sets it to all of the current text in the text box.
            myCtl = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
            StringToPrint = myCtl.Text

            'The dialog's document is set to our PrintDocument control.
            'This allows the choice of a printer/options for printing in the Print Dialog.
            PrintDialog1.Document = PrintDocument1

            'Also, the dialog is shown to the user.
            Dim result As DialogResult = PrintDialog1.ShowDialog()

            'An If statement is used to see if OK is clicked.
            'If yes, then the text is printed.
            If result = Windows.Forms.DialogResult.OK Then
                ' Print runs synchronously and raises PrintPage once for each page until that
                ' handler sets HasMorePages to False.
                PrintDocument1.Print()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Draws one page of StringToPrint with PrintFont in plain black. It then either keeps the rest
    ''' of the text for the next call or, on the last page, reloads the full text so a later print
    ''' or preview starts from the beginning.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim CharsFit As Integer
        Dim LinesFilled As Integer
        Dim RectanglePrintArea As RectangleF
        Dim PrintAreaSize As SizeF
        Dim MeasuredString As String
        Dim sFormat As New StringFormat
        Dim myCtl As RichTextBox

        'Page Margin Settings (Printing Area).
        RectanglePrintArea = New RectangleF(e.MarginBounds.Left, e.MarginBounds.Top, e.MarginBounds.Width, e.MarginBounds.Height)
        ' The measuring area is one PrintFont line shorter than the drawing rectangle. This stops
        ' MeasureString from counting a final line that would be clipped at the bottom margin.
        PrintAreaSize = New SizeF(e.MarginBounds.Width, e.MarginBounds.Height - PrintFont.GetHeight(e.Graphics))
        ' Word trimming makes the measured fit end on a word boundary, so a page break does not
        ' split a word.
        sFormat.Trimming = StringTrimming.Word
        ' CharsFit receives how many characters of StringToPrint fit in the reduced area.
        ' LinesFilled receives how many lines they take.
        e.Graphics.MeasureString(StringToPrint, PrintFont, PrintAreaSize, sFormat, CharsFit, LinesFilled)

        ' For example, with 1,200 characters of text of which 500 fit, the first 500 are drawn on
        ' this page.
        MeasuredString = StringToPrint.Substring(0, CharsFit)
        e.Graphics.DrawString(MeasuredString, PrintFont, Brushes.Black, RectanglePrintArea, sFormat)

        ' In the example, 500 < 1,200, so the remaining 700 characters become StringToPrint for
        ' the next call. When a page takes all that is left, this is the last page.
        If CharsFit < StringToPrint.Length Then
            'If there's more text that doesn't fit on the page, there are more pages.
            StringToPrint = StringToPrint.Substring(CharsFit)
            ' Setting HasMorePages to True makes the print system call this handler again for
            ' another page.
            e.HasMorePages = True
        Else
            'If all text has been printed, there are no more pages.
            e.HasMorePages = False

            'When all of the text is printed, the program repopulates StringToPrint to the text of your text box.
            'This allows you to reprint your document again. We set e.HasMorePages to false so the print job will stop after this is run.

            myCtl = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
            ' The text is reloaded from the box that is selected now. After a preview, the print
            ' button in the preview window can then print the whole text again.
            StringToPrint = myCtl.Text
        End If
    End Sub

    ''' <summary>
    ''' Applies the font chosen in the font dialog to the current selection, or to the caret
    ''' position when nothing is selected. Cancelling changes nothing.
    ''' </summary>
    Private Sub FontStyleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontStyleToolStripMenuItem.Click
        If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim rTxtBox As RichTextBox
            rTxtBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
            rTxtBox.SelectionFont = FontDialog1.Font
        End If
    End Sub

    ''' <summary>
    ''' Marks the selected text as protected, so edits to it raise the Protected event instead of
    ''' changing the text.
    ''' </summary>
    Private Sub ProtectTextStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProtectTextStripMenuItem.Click
        ' is there at least 1 tabpage?
        If TabControl1.SelectedTab IsNot Nothing Then
            ' Any failure, such as a first control that is not a RichTextBox, is ignored without a
            ' message.
            Try
                Dim rTxtBox As RichTextBox
                ' assign it to the first controls 
                rTxtBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
                ' set the selection to protected
                rTxtBox.SelectionProtected = True
                ' you need to add this eventhandler to make sure it sends a messagebox when you try to change it.
                RemoveHandler rTxtBox.Protected, AddressOf rTxtBox_Protected
                ' Removing the handler before adding it means repeated clicks subscribe it only
                ' once, so each blocked edit shows a single message box.
                AddHandler rTxtBox.Protected, AddressOf rTxtBox_Protected
            Catch ex As Exception
                'dont write anything if theres a error
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Clears protection on the selected text. The Protected handler stays attached, but it only
    ''' fires for text that is still protected.
    ''' </summary>
    Private Sub UnprotectTextStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnprotectTextStripMenuItem.Click
        ' is there at least 1 tabpage?
        If TabControl1.SelectedTab IsNot Nothing Then
            Try
                Dim rTxtBox As RichTextBox
                ' assign it to the first controls 
                rTxtBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
                ' set the selection to unprotected
                rTxtBox.SelectionProtected = False
            Catch ex As Exception
                'dont write anything if theres a error
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Shared handler attached to a box by ProtectTextStripMenuItem_Click. It runs when the user
    ''' tries to change protected text.
    ''' </summary>
    Private Sub rTxtBox_Protected(ByVal sender As Object, ByVal e As EventArgs)
        ' Tell the user that something is protected
        MessageBox.Show("Part of this text selection is protected.")
    End Sub

    ''' <summary>
    ''' The flags are untyped Objects that default to Nothing. A flag left as Nothing leaves its
    ''' style out of the change, True turns the style on unless it is already on, and False turns it
    ''' off.
    ''' </summary>
    Public Sub ModifyFontStyle(Optional ByVal Plain = Nothing, Optional ByVal Bold = Nothing, Optional ByVal Italics = Nothing, Optional ByVal Underlined = Nothing)
        ' Copies the size combo's text into TSizeBox1, which is where the size is read from below.
        TSizeBox1.Text = TSizeToolStripCombo1.Text
        Dim style As System.Drawing.FontStyle

        Dim fsize As String = TSizeBox1.Text
        ' tSize1 only changes when the size text is non-empty and not "0". Otherwise the last size
        ' is kept. Non-numeric text makes CInt throw.
        If fsize <> "" And fsize <> "0" Then tSize1 = CInt(fsize)
        Dim fnt As String
        If FontToolStripCombo1.Text = "" Then
            ' With no font name in the combo, this fixed fallback font name is used.
            fnt = "Microsoft Sans Serif"
        Else
            fnt = FontToolStripCombo1.Text
        End If

        Dim myTxt As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
        'No Font Style. Plain.
        If Plain Then
            style = FontStyle.Regular
            myTxt.SelectionFont = New Font(fnt, tSize1, style)
            Exit Sub
        End If
        ' 1. Bold
        If Bold IsNot Nothing Then
            ' If the selection has mixed fonts, SelectionFont is Nothing, and reading Bold from it
            ' throws.
            If Bold And Not (myTxt.SelectionFont.Bold) Then
                ' Adding the Bold flag is the same as Or-ing it in here, because the branch is
                ' only taken when Bold is not already set.
                style = myTxt.SelectionFont.Style + FontStyle.Bold

            Else
                ' This branch runs when Bold is False, and also when Bold is True but the
                ' selection is already bold. In both cases Bold is cleared and the other style
                ' bits are kept.
                style = myTxt.SelectionFont.Style And Not FontStyle.Bold
            End If
        End If

        ' 2. Italic
        If Italics IsNot Nothing Then
            If Italics And Not (myTxt.SelectionFont.Italic) Then
                ' Each block starts from the selection's current style, not from the style
                ' variable. When several flags are passed, the last block that runs decides the
                ' result.
                style = myTxt.SelectionFont.Style + FontStyle.Italic

            Else
                style = myTxt.SelectionFont.Style And Not FontStyle.Italic
            End If

        End If
        ' 3. Underline
        If Underlined IsNot Nothing Then
            If Underlined And Not (myTxt.SelectionFont.Underline) Then
                style = myTxt.SelectionFont.Style + FontStyle.Underline
            Else
                ' If no flag is passed at all, style keeps its default of zero, which is
                ' FontStyle.Regular.
                style = myTxt.SelectionFont.Style And Not FontStyle.Underline
            End If
        End If
        ' The new font takes its family from the font combo and its size from tSize1, so both
        ' toolbar values are applied along with the style.
        myTxt.SelectionFont = New Font(fnt, tSize1, style)
    End Sub
    ''' <summary>
    ''' Applies the chosen font family at the current tSize1 to the selection.
    ''' </summary>
    Private Sub FontToolStripCombo1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontToolStripCombo1.SelectedIndexChanged
        ' is there at least 1 tabpage?
        If TabControl1.SelectedTab IsNot Nothing Then
            ' Index 0 is skipped, so choosing the first list entry does not change the selection's
            ' font.
            If FontToolStripCombo1.SelectedIndex <> 0 Then
                TSizeBox1.Text = TSizeToolStripCombo1.Text
                Dim fnt As String
                If FontToolStripCombo1.Text = "" Then
                    fnt = "Microsoft Sans Serif"
                Else
                    fnt = FontToolStripCombo1.Text
                End If
                Dim myTxt As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
                ' While the Showing1 flag is set, the combo can change without reformatting the
                ' text. The size comes from tSize1 as it stands, and is not parsed again from
                ' TSizeBox1.
                If Not Showing1 Then myTxt.SelectionFont = New Font(fnt, tSize1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter applies a font name typed into the combo, at the current tSize1.
    ''' </summary>
    Private Sub FontToolStripCombo1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FontToolStripCombo1.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                TSizeBox1.Text = TSizeToolStripCombo1.Text
                Dim fnt As String
                If FontToolStripCombo1.Text = "" Then
                    fnt = "Microsoft Sans Serif"
                Else
                    fnt = FontToolStripCombo1.Text
                End If
                Dim myTxt As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
                ' An unknown family name or a missing tab makes this throw, and the empty Catch
                ' ignores the failure.
                myTxt.SelectionFont = New Font(fnt, tSize1)
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Parses the chosen size into tSize1 and applies it, with the current font family, to the
    ''' selection.
    ''' </summary>
    Private Sub TSizeToolStripCombo1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSizeToolStripCombo1.SelectedIndexChanged
        ' is there at least 1 tabpage?
        If TabControl1.SelectedTab IsNot Nothing Then
            If TSizeToolStripCombo1.SelectedIndex <> 0 Then 'When a tab is clicked on, the selectindex goes to Nothing
                TSizeBox1.Text = TSizeToolStripCombo1.Text
                Dim fsize As String = TSizeBox1.Text
                ' Empty or "0" size text leaves tSize1 as it was. For example, choosing "14" sets
                ' tSize1 to 14 and the selection is redrawn at 14.
                If fsize <> "" And fsize <> "0" Then tSize1 = CInt(fsize)
                Dim fnt As String
                If FontToolStripCombo1.Text = "" Then
                    fnt = "Microsoft Sans Serif"
                Else
                    fnt = FontToolStripCombo1.Text
                End If
                Dim myTxt As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
                ' Like the font combo, this skips reformatting while Showing1 is set.
                If Not Showing1 Then myTxt.SelectionFont = New Font(fnt, tSize1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Pressing Enter applies a size typed into the combo. The text must pass IsInteger and the
    ''' value must be at least 1. Anything else is ignored.
    ''' </summary>
    Private Sub TSizeToolStripCombo1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TSizeToolStripCombo1.KeyDown
        If e.KeyCode = Keys.Enter Then

            Try
                Dim x As String = TSizeToolStripCombo1.Text
                If IsInteger(x) Then
                    Dim y As Integer = CInt(x)
                    If y >= 1 Then
                        ' tSize1 and TSizeBox1 are only updated after the checks pass, so a
                        ' rejected entry leaves the previous size in place.
                        tSize1 = y
                        TSizeBox1.Text = x
                        Dim fnt As String
                        If FontToolStripCombo1.Text = "" Then
                            fnt = "Microsoft Sans Serif"
                        Else
                            fnt = FontToolStripCombo1.Text
                        End If
                        Dim myTxt As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
                        myTxt.SelectionFont = New Font(fnt, tSize1)
                    End If
                End If
            Catch ex As Exception
                ' On any failure while applying the size, the combo text is cleared.
                TSizeToolStripCombo1.Text = ""
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Applies the shared text colour tColor to the selection, but only when a tab exists.
    ''' </summary>
    Private Sub TextColorStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextColorStripButton1.Click
        ' is there at least 1 tabpage?
        If TabControl1.SelectedTab IsNot Nothing Then
            Dim rTxtBox As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
            rTxtBox.SelectionColor = tColor
        End If
    End Sub
    Private Sub TextApplyForeColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextApplyForeColorToolStripMenuItem.Click
        ' is there at least 1 tabpage?
        If TabControl1.SelectedTab IsNot Nothing Then
            Dim rTxtBox As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
            rTxtBox.SelectionColor = tColor
        End If
    End Sub
    ''' <summary>
    ''' Toggles bold on the selection and keeps its italic, underline and strikeout as they are. The
    ''' font is rebuilt from the font combo and the saved size.
    ''' </summary>
    Private Sub BoldStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoldStripButton1.Click
        ' Formatting only happens when the focused control is a rich text box.
        If TypeOf ActiveControl Is RichTextBox Then
            Try
                Dim b As Boolean 'BOLD
                Dim i As Boolean 'ITALIC
                Dim u As Boolean 'UNDERLINE
                Dim s As Boolean 'STRIKE
                Dim rTxtBox1 As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
                Dim fnt As String
                If FontToolStripCombo1.Text = "" Then
                    fnt = "Microsoft Sans Serif"
                Else
                    fnt = FontToolStripCombo1.Text
                End If

                Dim fsize As String = TSizeBox1.Text
                ' The size comes from TSizeBox1 here, not from the size combo. An empty box or "0"
                ' keeps tSize1 unchanged.
                If fsize <> "" And fsize <> "0" Then tSize1 = CInt(fsize)

                ' Bold is inverted from the selection's current state. The button image switches
                ' to the "b" resource while bold is being turned on, and back to the plain image
                ' while it is being turned off.
                If rTxtBox1.SelectionFont.Bold Then
                    b = False
                    BoldStripButton1.Image = My.Resources.text_bold_16
                Else
                    b = True
                    BoldStripButton1.Image = My.Resources.text_bold_16b
                End If
                ' With a mixed-font selection, SelectionFont is Nothing. The resulting exception
                ' is swallowed by the empty Catch, so nothing changes.
                If rTxtBox1.SelectionFont.Italic Then i = True Else i = False
                If rTxtBox1.SelectionFont.Underline Then u = True Else u = False
                If rTxtBox1.SelectionFont.Strikeout Then s = True Else s = False

                ' tColor is passed through along with the size, family and four style flags.
                RichTextChange(tSize1, fnt, b, i, u, s, tColor) 'this will modify the richtextbox
                '-----------------------end change in richtextbox--------
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub ItalicStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItalicStripButton1.Click
        If TypeOf ActiveControl Is RichTextBox Then
            Try
                Dim b As Boolean 'BOLD
                Dim i As Boolean 'ITALIC
                Dim u As Boolean 'UNDERLINE
                Dim s As Boolean 'STRIKE
                Dim rTxtBox1 As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
                Dim fnt As String
                If FontToolStripCombo1.Text = "" Then
                    fnt = "Microsoft Sans Serif"
                Else
                    fnt = FontToolStripCombo1.Text
                End If
                Dim fsize As String = TSizeBox1.Text
                If fsize <> "" And fsize <> "0" Then tSize1 = CInt(fsize)
                '----------------------THIS OPERATION MODIFIES THE RICHTEXTBOX---
                If rTxtBox1.SelectionFont.Bold Then b = True Else b = False
                ' Only italic is inverted here. The other three flags copy the selection's current
                ' state, as in the bold handler.
                If rTxtBox1.SelectionFont.Italic Then
                    i = False
                    ItalicStripButton1.Image = My.Resources.text_italic_16
                Else
                    i = True
                    ItalicStripButton1.Image = My.Resources.text_italic_16b
                End If
                If rTxtBox1.SelectionFont.Underline Then u = True Else u = False
                If rTxtBox1.SelectionFont.Strikeout Then s = True Else s = False
                '-------------------------------------------------------------
                RichTextChange(tSize1, fnt, b, i, u, s, tColor) 'this will modify the richtextbox
                '-----------------------end change in richtextbox--------
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub UnderStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnderStripButton1.Click
        If TypeOf ActiveControl Is RichTextBox Then
            Try
                Dim b As Boolean 'BOLD
                Dim i As Boolean 'ITALIC
                Dim u As Boolean 'UNDERLINE
                Dim s As Boolean 'STRIKE
                Dim rTxtBox1 As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
                Dim fnt As String
                If FontToolStripCombo1.Text = "" Then
                    fnt = "Microsoft Sans Serif"
                Else
                    fnt = FontToolStripCombo1.Text
                End If
                Dim fsize As String = TSizeBox1.Text
                If fsize <> "" And fsize <> "0" Then tSize1 = CInt(fsize)
                '----------------------THIS OPERATION MODIFIES THE RICHTEXTBOX---
                If rTxtBox1.SelectionFont.Bold Then b = True Else b = False
                If rTxtBox1.SelectionFont.Italic Then i = True Else i = False
                ' Only underline is inverted. The image swap follows the same normal and "b"
                ' pairing as the other style buttons.
                If rTxtBox1.SelectionFont.Underline Then
                    u = False
                    UnderStripButton1.Image = My.Resources.text_underline_16
                Else
                    u = True
                    UnderStripButton1.Image = My.Resources.text_underline_16b
                End If
                If rTxtBox1.SelectionFont.Strikeout Then s = True Else s = False
                '-------------------------------------------------------------
                RichTextChange(tSize1, fnt, b, i, u, s, tColor) 'this will modify the richtextbox
                '-----------------------end change in richtextbox--------
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub StrikeStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StrikeStripButton1.Click
        If TypeOf ActiveControl Is RichTextBox Then
            Try
                Dim b As Boolean 'BOLD
                Dim i As Boolean 'ITALIC
                Dim u As Boolean 'UNDERLINE
                Dim s As Boolean 'STRIKE
                Dim rTxtBox1 As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
                Dim fnt As String
                If FontToolStripCombo1.Text = "" Then
                    fnt = "Microsoft Sans Serif"
                Else
                    fnt = FontToolStripCombo1.Text
                End If
                Dim fsize As String = TSizeBox1.Text
                If fsize <> "" And fsize <> "0" Then tSize1 = CInt(fsize)
                '----------------------THIS OPERATION MODIFIES THE RICHTEXTBOX---
                If rTxtBox1.SelectionFont.Bold Then b = True Else b = False
                If rTxtBox1.SelectionFont.Italic Then i = True Else i = False
                If rTxtBox1.SelectionFont.Underline Then u = True Else u = False
                ' Only strikeout is inverted. The other flags are kept from the selection.
                If rTxtBox1.SelectionFont.Strikeout Then
                    s = False
                    StrikeStripButton1.Image = My.Resources.text_strike_16
                Else
                    s = True
                    StrikeStripButton1.Image = My.Resources.text_strike_16b
                End If
                '-------------------------------------------------------------
                RichTextChange(tSize1, fnt, b, i, u, s, tColor) 'this will modify the richtextbox
                '-----------------------end change in richtextbox--------
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Builds a font from size z, family f and four style flags, then sets it as the selected tab's
    ''' selection font. Each of the 16 flag combinations has its own branch, which Ors together
    ''' exactly the styles whose flags are True.
    ''' </summary>
    Public Sub RichTextChange(ByVal z As Integer, ByVal f As String, ByVal b As Boolean, ByVal i As Boolean, ByVal u As Boolean, ByVal s As Boolean, ByVal c As Color)
        Dim myFont As System.Drawing.Font
        ' For example, b = True, i = False, u = True and s = False takes the bold-under branch,
        ' which gives Bold Or Underline.
        If b And i And u And s Then
            myFont = New System.Drawing.Font(f, z, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Strikeout Or FontStyle.Underline) 'bold,italic,under,strike
        ElseIf b And i And u And Not s Then
            myFont = New System.Drawing.Font(f, z, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline) 'bold,italic,under
        ElseIf b And i And Not u And s Then
            myFont = New System.Drawing.Font(f, z, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Strikeout) 'bold,italic,strike 
        ElseIf b And i And Not u And Not s Then
            myFont = New System.Drawing.Font(f, z, FontStyle.Bold Or FontStyle.Italic) 'bold,italic
        ElseIf b And Not i And u And s Then
            myFont = New System.Drawing.Font(f, z, FontStyle.Bold Or FontStyle.Underline Or FontStyle.Strikeout) 'bold,under,strike
        ElseIf b And Not i And u And Not s Then
            myFont = New System.Drawing.Font(f, z, FontStyle.Bold Or FontStyle.Underline) 'bold,under
        ElseIf b And Not i And Not u And s Then
            myFont = New System.Drawing.Font(f, z, FontStyle.Bold Or FontStyle.Strikeout) 'bold,strike
        ElseIf b And Not i And Not u And Not s Then
            myFont = New System.Drawing.Font(f, z, FontStyle.Bold) 'bold
        ElseIf Not b And i And u And s Then
            myFont = New System.Drawing.Font(f, z, FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout) 'italic,under,strike
        ElseIf Not b And i And u And Not s Then
            myFont = New System.Drawing.Font(f, z, FontStyle.Italic Or FontStyle.Underline) 'italic,under
        ElseIf Not b And i And Not u And s Then
            myFont = New System.Drawing.Font(f, z, FontStyle.Italic Or FontStyle.Strikeout) 'italic,strike
        ElseIf Not b And i And Not u And Not s Then
            myFont = New System.Drawing.Font(f, z, FontStyle.Italic) 'italic
        ElseIf Not b And Not i And u And s Then
            myFont = New System.Drawing.Font(f, z, FontStyle.Underline Or FontStyle.Strikeout) 'under,strike
        ElseIf Not b And Not i And u And Not s Then
            myFont = New System.Drawing.Font(f, z, FontStyle.Underline) 'under
        ElseIf Not b And Not i And Not u And s Then
            myFont = New System.Drawing.Font(f, z, FontStyle.Strikeout) 'Strikeout 
        ElseIf Not b And Not i And Not u And Not s Then
            ' All four flags False gives the Regular style.
            myFont = New System.Drawing.Font(f, z, FontStyle.Regular) 'regular
        Else
            myFont = New System.Drawing.Font(f, z, FontStyle.Regular) 'none 
        End If
        '---------------------------------------------------------
        Dim myTxt As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
        ' The font goes to the selected tab's box, not to the box that raised the click. The two
        ' are the same as long as the focused box is on the selected tab.
        myTxt.SelectionFont = myFont
        '---------------------------------------------------------
    End Sub
    ''' <summary>
    ''' Left-aligns the paragraphs in the selection and switches the button to its "b" image. The
    ''' other alignment buttons' images are left as they are.
    ''' </summary>
    Private Sub LeftStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LeftStripButton1.Click
        If TypeOf ActiveControl Is RichTextBox Then
            Dim rTxtBox As RichTextBox
            rTxtBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
            rTxtBox.SelectionAlignment = HorizontalAlignment.Left
            LeftStripButton1.Image = My.Resources.textalign_left16b
        End If
    End Sub
    ''' <summary>
    ''' Centres the paragraphs in the selection and shows the "b" image on this button.
    ''' </summary>
    Private Sub CenterStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CenterStripButton1.Click
        If TypeOf ActiveControl Is RichTextBox Then
            Dim rTxtBox As RichTextBox
            rTxtBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
            rTxtBox.SelectionAlignment = HorizontalAlignment.Center
            CenterStripButton1.Image = My.Resources.textalign_center16b
        End If
    End Sub
    ''' <summary>
    ''' Right-aligns the paragraphs in the selection and shows the "b" image on this button.
    ''' </summary>
    Private Sub RightStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RightStripButton1.Click
        If TypeOf ActiveControl Is RichTextBox Then
            Dim rTxtBox As RichTextBox
            rTxtBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
            rTxtBox.SelectionAlignment = HorizontalAlignment.Right
            RightStripButton1.Image = My.Resources.textalign_right16b
        End If
    End Sub
    Private Sub JustifyStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JustifyStripButton1.Click
        If TypeOf ActiveControl Is RichTextBox Then
            Dim rTxtBox As RichTextBox
            rTxtBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)

        End If
    End Sub
    ''' <summary>
    ''' Menu version of left alignment. It changes the text only, not any toolbar image.
    ''' </summary>
    Private Sub TextAlignLeftToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextAlignLeftToolStripMenuItem.Click
        If TypeOf ActiveControl Is RichTextBox Then
            Dim rTxtBox As RichTextBox
            rTxtBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
            rTxtBox.SelectionAlignment = HorizontalAlignment.Left

        End If
    End Sub
    ''' <summary>
    ''' Menu version of centre alignment. No button image changes.
    ''' </summary>
    Private Sub TextAlignCenterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextAlignCenterToolStripMenuItem.Click
        If TypeOf ActiveControl Is RichTextBox Then
            Dim rTxtBox As RichTextBox
            rTxtBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
            rTxtBox.SelectionAlignment = HorizontalAlignment.Center

        End If
    End Sub
    ''' <summary>
    ''' Menu version of right alignment. No button image changes.
    ''' </summary>
    Private Sub TextAlignRightToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextAlignRightToolStripMenuItem.Click
        If TypeOf ActiveControl Is RichTextBox Then
            Dim rTxtBox As RichTextBox
            rTxtBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
            rTxtBox.SelectionAlignment = HorizontalAlignment.Right

        End If
    End Sub
    ''' <summary>
    ''' Picks the highlight colour. The dialog opens at the current bColor, and cancelling keeps
    ''' that colour.
    ''' </summary>
    Private Sub TextSetBackColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextSetBackColorToolStripMenuItem.Click
        Dim ColorDialog1 As New System.Windows.Forms.ColorDialog
        ColorDialog1.Color = bColor
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            ' The menu item's text is drawn in the chosen colour to show the current choice.
            TextSetBackColorToolStripMenuItem.ForeColor = ColorDialog1.Color
            bColor = ColorDialog1.Color
        End If
    End Sub
    ''' <summary>
    ''' Paints the selection's background with bColor. Errors are ignored.
    ''' </summary>
    Private Sub TextApplyBackColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextApplyBackColorToolStripMenuItem.Click
        Try
            If TypeOf ActiveControl Is RichTextBox Then
                Dim rTxtBox As RichTextBox
                rTxtBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
                rTxtBox.SelectionBackColor = bColor
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sets the whole box's background colour, not just the selection's, to bColor.
    ''' </summary>
    Private Sub TextApplyBackAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextApplyBackAllToolStripMenuItem.Click
        If TypeOf ActiveControl Is RichTextBox Then
            Dim rTxtBox As RichTextBox
            rTxtBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
            rTxtBox.BackColor = bColor
        End If
    End Sub


End Class
