Imports System.Diagnostics
Imports System.Drawing.Printing
Imports System.Reflection

''' <summary>
''' Drives page setup, preview and printing on a hidden main window, each body run through Ui.Run on
''' the shared STA thread.
''' </summary>
Public Class PrintTests

    ''' <summary>
    ''' 600 copies of a 22-character phrase joined by single spaces make 600 × 22 + 599 = 13799
    ''' characters, enough to need at least two preview pages.
    ''' </summary>
    Private Shared ReadOnly Words As String = String.Join(" ", Enumerable.Repeat("alpha beta gamma delta", 600))

    <Fact>
    Sub PageSetup_TheChoiceIsKeptForPreviewAndPrint()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Ui.NewDoc(f, "page")
                   ' The action is queued before the click because PerformClick blocks inside the
                   ' modal page setup dialog until the answer timer closes it.
                   Ui.Enqueue(Sub(setup)
                                  CType(setup.Controls.Find("radio_landscape", True)(0), RadioButton).Checked = True
                                  CType(setup.Controls.Find("button_ok", True)(0), Button).PerformClick()
                              End Sub)
                   Click(f.PageSetupToolStripMenuItem)
                   Assert.Empty(Ui.Messages)
                   Assert.True(f.PageSetupDialog1.PageSettings.Landscape)
                   ' The print dialog is cancelled, so the landscape check that follows can only
                   ' pass if the page setup choice reached the document's default page settings
                   ' before any print run.
                   Ui.Answer(DialogResult.Cancel)
                   Click(f.PrintToolStripMenuItem)
                   Assert.True(f.PrintDocument1.DefaultPageSettings.Landscape)
               End Sub)
    End Sub

    <Fact>
    Sub PrintPreview_LaysTheTextOutPageByPageBreakingBetweenWords()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Ui.NewDoc(f, Words)
                   ' The private StringToPrint field holds the text still to be laid out, so
                   ' reading it as each page is queried gives that page's starting text.
                   Dim left As FieldInfo = GetType(Form1).GetField("StringToPrint", BindingFlags.Instance Or BindingFlags.NonPublic)
                   Dim pages As New List(Of String)
                   AddHandler f.PrintDocument1.QueryPageSettings, Sub() pages.Add(left.GetValue(f))
                   Ui.Enqueue(Sub(preview)
                                  Dim waited As Stopwatch = Stopwatch.StartNew()
                                  ' The preview renders while DoEvents pumps, and the wait ends
                                  ' once at least one page was recorded and the field holds the
                                  ' whole text again, or after 30 seconds.
                                  While pages.Count = 0 OrElse CStr(left.GetValue(f)) <> Words
                                      If waited.Elapsed.TotalSeconds > 30 Then Exit While
                                      Application.DoEvents()
                                  End While
                                  preview.Close()
                              End Sub)
                   Click(f.PrintPrvStripButton1)
                   Assert.Empty(Ui.Messages)
                   Assert.True(pages.Count >= 2, "pages: " & pages.Count)
                   Assert.Equal(Words, pages(0))
                   For i As Integer = 1 To pages.Count - 1
                       ' Each recorded text is a suffix of the one before, so the length
                       ' difference is what the earlier page used; for example 13799 then 11000
                       ' gives a cut of 2799, and the character at 2798 must be a space or the
                       ' next page must begin with one.
                       Dim cut As Integer = pages(i - 1).Length - pages(i).Length
                       Assert.True(cut > 0 AndAlso (pages(i - 1)(cut - 1) = " "c OrElse pages(i)(0) = " "c), "page " & i & " starts inside a word")
                   Next
               End Sub)
    End Sub

    <Fact>
    Sub Print_SendsTheDocumentToThePrinter()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   ' The PDF file produced by the default printer is looked for in a PDF folder
                   ' under the user's home.
                   Dim outbox As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
                   ' One second earlier, so a file stamped in the same second as the click still
                   ' counts as new.
                   Dim sent As DateTime = DateTime.Now.AddSeconds(-1)
                   Ui.NewDoc(f, "Printed by TextZilla " & Words)
                   Ui.Answer(DialogResult.OK)
                   Click(f.PrintToolStripButton)
                   Assert.Empty(Ui.Messages)
                   Dim printed As String = Nothing
                   Dim waited As Stopwatch = Stopwatch.StartNew()
                   ' Polls every half second for up to 60 seconds for any PDF written after the
                   ' click.
                   While printed Is Nothing AndAlso waited.Elapsed.TotalSeconds < 60
                       Threading.Thread.Sleep(500)
                       If Directory.Exists(outbox) Then printed = Directory.GetFiles(outbox, "*.pdf").FirstOrDefault(Function(p) File.GetLastWriteTime(p) > sent)
                   End While
                   Assert.NotNull(printed)
                   ' Gives the printer time to finish writing the file before it is read.
                   Threading.Thread.Sleep(1000)
                   ' The "-" argument makes the external text extractor write the PDF's text to
                   ' standard output, which is read back here.
                   Dim reader As Process = Process.Start(New ProcessStartInfo("pdftotext", """" & printed & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                   Dim text As String = reader.StandardOutput.ReadToEnd()
                   reader.WaitForExit()
                   Assert.Contains("Printed by TextZilla", text)
               End Sub)
    End Sub

End Class
