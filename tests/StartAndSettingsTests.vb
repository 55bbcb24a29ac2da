Imports System.Diagnostics
Imports System.Xml

''' <summary>
''' Covers the start-up check, the settings file's defaults and read-back, window placement and the
''' size picker.
''' </summary>
Public Class StartAndSettingsTests

    <Fact>
    Sub Start_OutsideTheTrialDates_EndsAtOnceAndMakesNoSettingsFolder()
        ' An empty HOME lets any settings folder the program makes be found afterwards.
        Dim freshHome As String = Path.Combine(Ui.Home, "start-home")
        Directory.CreateDirectory(freshHome)
        ' The program runs as a separate Mono process, so the start-up check in Form1_Load really
        ' runs.
        Dim run As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TextZilla.exe") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        run.EnvironmentVariables("HOME") = freshHome
        ' The child inherits this process's environment, which Ui.Run pointed at its own config
        ' folder; removing it makes the child's config location fall under the fresh home.
        run.EnvironmentVariables.Remove("XDG_CONFIG_HOME")
        run.EnvironmentVariables("MONO_IOMAP") = "all"
        Using program As Process = Process.Start(run)
            Assert.True(program.WaitForExit(60000), "TextZilla kept running outside its trial dates")
            ' The redirected error stream is read through to its end before the process object is
            ' disposed.
            program.StandardError.ReadToEnd()
        End Using
        ' No entry with the program's company folder name may exist anywhere under the fresh home.
        Assert.Empty(Directory.GetFileSystemEntries(freshHome, "BelteZo", SearchOption.AllDirectories))
    End Sub

    <Fact>
    Sub Settings_FirstStartWritesDefaultsThatAreReadBack()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim appFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "BelteZo", "TextZilla")
                   Assert.Equal(appFolder, Path.GetDirectoryName(f.settingsxml0))
                   Assert.True(File.Exists(f.settingsxml0))
                   Dim docs As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
                   ' The left and top default to 360 and 240, and the stored size is the form's
                   ' own size.
                   Assert.Equal({"360", "240", CStr(f.Width), CStr(f.Height)}, {B02_Read.set0a, B02_Read.set0b, B02_Read.set0c, B02_Read.set0d})
                   Assert.Equal({"0", docs, docs, "1", "1", "1", "1", "1", "0"},
                                {B02_Read.set001, B02_Read.set002, B02_Read.set003, B02_Read.set005, B02_Read.set006, B02_Read.set007, B02_Read.set008, B02_Read.set009, B02_Read.set011})
               End Sub)
    End Sub

    <Fact>
    Sub Settings_AValueChangedInTheFileIsKeptReadBackAndActedOn()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim xmlDoc As New XmlDocument
                   xmlDoc.Load(f.settingsxml0)
                   xmlDoc.SelectSingleNode("Data/set007").InnerText = "0"
                   xmlDoc.Save(f.settingsxml0)
                   ' CreateSettings runs again over the edited file and must leave it as it is,
                   ' which is why set007 reads back as "0".
                   B01_Settings.CreateSettings()
                   B02_Read.ReadSettings()
                   Assert.Equal("0", B02_Read.set007)
                   Dim box As RichTextBox = Ui.NewDoc(f, "red")
                   box.SelectAll()
                   box.SelectionColor = Color.Red
                   Click(f.GetColor1ToolStripMenuItem)
                   ' With set007 at "0" the HTML colour is added without the "#" prefix that the
                   ' default adds.
                   Assert.Equal("FF0000", f.SpecialCombo1.Text)
               End Sub)
    End Sub

    <Fact>
    Sub WindowPlacement_MovingAndResizingWriteTheSettingsFile()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   f.Location = New Point(120, 80)
                   f.Size = New Size(800, 600)
                   ' No drag ends here, so the resize-end handler is invoked by reflection to
                   ' store the new place and size.
                   Fire(f, "OnResizeEnd", EventArgs.Empty)
                   B02_Read.ReadSettings()
                   Assert.Equal({"120", "80", "800", "600"}, {B02_Read.set0a, B02_Read.set0b, B02_Read.set0c, B02_Read.set0d})
                   ' Setting Location alone writes the file; an X off the left, or far past the
                   ' right at 3000, is stored as the default 360, 240.
                   f.Location = New Point(-50, 80)
                   B02_Read.ReadSettings()
                   Assert.Equal({"360", "240"}, {B02_Read.set0a, B02_Read.set0b})
                   f.Location = New Point(3000, 80)
                   B02_Read.ReadSettings()
                   Assert.Equal({"360", "240"}, {B02_Read.set0a, B02_Read.set0b})
               End Sub)
    End Sub

    <Fact>
    Sub SizePicker_TypedSizeMustBeAWholeNumberOfOneOrMore()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim box As RichTextBox = Ui.NewDoc(f, "size")
                   box.SelectAll()
                   ' Only "12" is accepted; "12.5", "abc", "" and "0" must each leave the
                   ' selection at 12 points.
                   For Each typed As String In {"12", "12.5", "abc", "", "0"}
                       f.TSizeToolStripCombo1.Text = typed
                       Fire(f, "TSizeToolStripCombo1_KeyDown", f.TSizeToolStripCombo1, New KeyEventArgs(Keys.Enter))
                       Assert.Equal(12.0F, box.SelectionFont.Size)
                   Next
               End Sub)
    End Sub

End Class
