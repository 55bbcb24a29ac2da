' Manages the main window's lifecycle and its edit commands. On load it checks the clock against a
' fixed span, creates the settings folders, places and sizes the window from saved settings, and
' fills the font, text-size, date-language and character combo boxes. Moving the window or
' finishing a resize writes its position or size back into the XML file named by settingsxml0, and
' the next load reads those values back through B02_Read. Closing asks for confirmation when any
' ListView1 row is marked changed, and the Quit item runs that same check itself before fading out
' and ending. The Edit items in both menus act on whichever TextBox or RichTextBox has focus, and
' Timer1 keeps their enabled states in line with that control and the clipboard.
Imports System.IO
Imports System.Xml
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once before the window is shown, and its steps depend on each other. The folders must
    ''' exist before CreateSettings runs, and ReadSettings must run before the set fields are used
    ''' for placement and menu state. Each combo box is filled and set to index 0 before Start1 or
    ''' Start2 is raised.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Check for date -
        Dim Solar2055 As New DateTime(1980, 1, 1, 0, 0, 0)
        ' The time since the start of 1980 is taken in whole seconds, because TotalSeconds is
        ' converted to ULong. End stops the application at once when that count is at or above the
        ' upper bound or below the lower bound, so startup only continues inside that span.
        Dim Astro2055 As DateTime = DateTime.Now
        Dim Increment2055 As System.TimeSpan = Astro2055.Subtract(Solar2055)
        Dim SecondsFrom2055 As ULong = Increment2055.TotalSeconds
        If SecondsFrom2055 >= 1028258401 Then
            End
        ElseIf SecondsFrom2055 < 1017717601 Then
            End
        End If
        Dim MyFolder2 As String
        ' The company folder under the roaming application-data folder is created first, and the
        ' application folder inside it is created next. GetFullPath normalises each joined path
        ' before the existence check.
        MyFolder2 = Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & CompanyFolder)
        If Not Directory.Exists(MyFolder2) Then
            My.Computer.FileSystem.CreateDirectory(MyFolder2)
        End If
        ' ---
        Dim MyFolder As String
        MyFolder = Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & CompanyFolder & "\" & AppFolder)
        If Not Directory.Exists(MyFolder) Then
            My.Computer.FileSystem.CreateDirectory(MyFolder)
        End If
        ' ---
        B01_Settings.CreateSettings()
        Text = AppTitle
        ' ReadSettings fills the set fields used below. The saved position is always applied, but
        ' the saved size only when set005 is "1".
        B02_Read.ReadSettings()
        Left = B02_Read.set0a
        Top = B02_Read.set0b
        If B02_Read.set005 = "1" Then
            Width = B02_Read.set0c
            Height = B02_Read.set0d
            ' These are the same offsets Form1_Resize uses. For example, an 800 by 600 window
            ' gives a 784 by 471 tab control.
            TabControl1.Width = Me.Width - 16
            TabControl1.Height = Me.Height - 129
        End If
        ' Item 0 is the "- Font -" placeholder, so family names start at index 1. A family's index
        ' in fontfamilies is therefore one less than its index in the combo.
        Dim MyFonts As New Drawing.Text.InstalledFontCollection
        fontfamilies = MyFonts.Families
        FontToolStripCombo1.Items.Add("- Font -")
        For Each family As FontFamily In fontfamilies
            FontToolStripCombo1.Items.Add(family.Name)
        Next
        FontToolStripCombo1.SelectedIndex = 0
        ' The size list follows the same pattern: a placeholder at index 0, then fixed point sizes
        ' from 8 to 72, stored as strings.
        TSizeToolStripCombo1.Items.Add("- Text size -")
        TSizeToolStripCombo1.Items.Add("8")
        TSizeToolStripCombo1.Items.Add("9")
        TSizeToolStripCombo1.Items.Add("10")
        TSizeToolStripCombo1.Items.Add("11")
        TSizeToolStripCombo1.Items.Add("12")
        TSizeToolStripCombo1.Items.Add("14")
        TSizeToolStripCombo1.Items.Add("16")
        TSizeToolStripCombo1.Items.Add("18")
        TSizeToolStripCombo1.Items.Add("20")
        TSizeToolStripCombo1.Items.Add("22")
        TSizeToolStripCombo1.Items.Add("24")
        TSizeToolStripCombo1.Items.Add("26")
        TSizeToolStripCombo1.Items.Add("28")
        TSizeToolStripCombo1.Items.Add("36")
        TSizeToolStripCombo1.Items.Add("48")
        TSizeToolStripCombo1.Items.Add("72")
        TSizeToolStripCombo1.SelectedIndex = 0
        ' When set006 is "1", DocNew opens a document tab during startup.
        If B02_Read.set006 = "1" Then
            DocNew()
        End If
        ' An empty set011 is normalised to "0", so the first date-language item is checked by
        ' default. A value outside "0" to "3" matches no case and leaves every item unchecked.
        If B02_Read.set011 = "" Or B02_Read.set011 = "0" Then
            B02_Read.set011 = "0"
        End If
        Select Case B02_Read.set011
            Case Is = "0"
                DateLanguage0ToolStripMenuItem.Checked = True
            Case Is = "1"
                DateLanguage1ToolStripMenuItem.Checked = True
            Case Is = "2"
                DateLanguage2ToolStripMenuItem.Checked = True
            Case Is = "3"
                DateLanguage3ToolStripMenuItem.Checked = True
        End Select
        ' Both character combo boxes are filled from ListBoxC1 in the same order, so an index
        ' refers to the same entry in either. If ListBoxC1 is empty, setting SelectedIndex to 0
        ' raises an ArgumentOutOfRangeException.
        For FillComboBox = 0 To ListBoxC1.Items.Count - 1
            ASCIIStripComboBox1.Items.Add(ListBoxC1.Items(FillComboBox))
        Next
        ASCIIStripComboBox1.SelectedIndex = 0
        Start1 = True
        For FillComboBox = 0 To ListBoxC1.Items.Count - 1
            HTMLStripComboBox1.Items.Add(ListBoxC1.Items(FillComboBox))
        Next
        HTMLStripComboBox1.SelectedIndex = 0
        Start2 = True
    End Sub

    ''' <summary>
    ''' Fades the window from full opacity down to 20% in steps of 5, which is 17 frames of about 5
    ''' ms each, and then ends the process. TimerO is stopped first so its tick cannot raise the
    ''' opacity again during the fade.
    ''' </summary>
    Private Sub Form1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        TimerO.Enabled = False
        For o = 100 To 20 Step -5
            Opacity = o / 100
            Refresh()
            Thread.Sleep(5)
        Next
        End
    End Sub

    ''' <summary>
    ''' Counts the ListView1 rows whose second column holds "1", which is the mark for a changed
    ''' document. One or more such rows bring up a Yes/No prompt, and No cancels the close. With no
    ''' tab pages the check is skipped entirely. The Quit handler calls this method directly with
    ''' its own event args and reads Cancel afterwards.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If TabControl1.TabPages.Count >= 1 Then
            Dim ChangedCount As Integer = 0
            For iCount = 0 To ListView1.Items.Count - 1
                ' Each row needs a second column here, or SubItems(1) throws.
                If ListView1.Items(iCount).SubItems(1).Text = "1" Then
                    ChangedCount = ChangedCount + 1
                End If
            Next
            If ChangedCount >= 1 Then
                Dim MyAnswer As MsgBoxResult
                MyAnswer = MsgBox("There is one or more document tabs with some changes being made.  Close all document tabs and quit the application?", MsgBoxStyle.YesNo)
                If MyAnswer = MsgBoxResult.No Then
                    e.Cancel = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps TabControl1 16 pixels narrower and 129 pixels shorter than the window on every size
    ''' change.
    ''' </summary>
    Private Sub Form1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        TabControl1.Width = Me.Width - 16
        TabControl1.Height = Me.Height - 129
    End Sub

    ''' <summary>
    ''' Saves the size only when the user finishes a resize, not on every Resize event. It loads the
    ''' settings XML, overwrites the text of Data/WinWidth and Data/WinHeight, and saves the file
    ''' back. With XmlResolver set to Nothing, no external resources are resolved during the load. A
    ''' missing file shows a message. Any other error is swallowed, including a missing node, where
    ''' SelectSingleNode returns Nothing and the InnerText access fails.
    ''' </summary>
    Private Sub Form1_ResizeEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Dim xmlDoc As New XmlDocument
        Try
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(settingsxml0)
            Dim WinWidth As XmlNode = xmlDoc.SelectSingleNode("Data/WinWidth")
            Dim WinHeight As XmlNode = xmlDoc.SelectSingleNode("Data/WinHeight")
            ' The Integer width and height are converted to their string form for InnerText.
            WinWidth.InnerText = Me.Width
            WinHeight.InnerText = Me.Height
            xmlDoc.Save(settingsxml0)
        Catch ex As FileNotFoundException
            MsgBox("Application has encountered an error in reading its file")
        Catch ex As Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every Move event, so the settings file is rewritten repeatedly while the window is
    ''' dragged. A negative Left or Top is replaced by a fallback of 360 and 240. So is a Left above
    ''' 2560 or a Top above 1920, which are 2.5 times 1024 and 768. Otherwise the real position is
    ''' stored, and the next load restores it through set0a and set0b.
    ''' </summary>
    Private Sub Form1_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Move
        Dim xmlDoc As New XmlDocument
        Try
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(settingsxml0)
            Dim WinLeft As XmlNode = xmlDoc.SelectSingleNode("Data/WinLeft")
            Dim WinTop As XmlNode = xmlDoc.SelectSingleNode("Data/WinTop")
            If Me.Left < 0 Or Me.Top < 0 Then
                WinLeft.InnerText = 360
                ' 768 * 0.3125 is the Double 240, which is stored as "240".
                WinTop.InnerText = 768 * 0.3125
            ElseIf Me.Left > (1024 * 2.5) Or Me.Top > (768 * 2.5) Then
                WinLeft.InnerText = 360
                WinTop.InnerText = 768 * 0.3125
            Else
                WinLeft.InnerText = Me.Left
                WinTop.InnerText = Me.Top
            End If
            xmlDoc.Save(settingsxml0)
        Catch ex As FileNotFoundException
            MsgBox("Application has encountered an error in reading its file")
        Catch ex As Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Raises opacity by a quarter on each tick. From 0 the window reaches full opacity on the
    ''' fourth tick, where the timer stops itself.
    ''' </summary>
    Private Sub TimerO_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerO.Tick
        Opacity = Opacity + 0.25
        If Opacity >= 1 Then
            TimerO.Enabled = False
        End If
    End Sub

    Private Sub QuitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' End skips FormClosing, so its changed-tab question is asked here first; No keeps the
        ' window.
        Dim closing As New FormClosingEventArgs(CloseReason.UserClosing, False)
        Form1_FormClosing(Me, closing)
        If closing.Cancel Then Exit Sub
        TimerO.Enabled = False
        ' This fade goes all the way to 0 in 101 steps. Sleep(0) only yields the thread, so each
        ' frame is shorter than in the close fade.
        For o = 100 To 0 Step -1
            Opacity = o / 100
            Refresh()
            Thread.Sleep(0)
        Next
        End
    End Sub

    ''' <summary>
    ''' When set001 is "1", the page opens at once in the default handler for web addresses.
    ''' Otherwise the user must answer Yes first. The three handlers below follow the same pattern,
    ''' each with its own page.
    ''' </summary>
    Private Sub MyAppsWebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyAppsWebsiteToolStripMenuItem.Click
        If B02_Read.set001 = "1" Then
            Dim AppGotoWebsite As String = "http://www.apps-author.example/eng/textzilla.php"
            System.Diagnostics.Process.Start(AppGotoWebsite)
        Else
            If MessageBox.Show("Access developer's web site?", _
                           "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim AppGotoWebsite As String = "http://www.apps-author.example/eng/textzilla.php"
                System.Diagnostics.Process.Start(AppGotoWebsite)
            End If
        End If
    End Sub

    Private Sub UsersGuideToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsersGuideToolStripMenuItem.Click
        If B02_Read.set001 = "1" Then
            Dim AppGotoWebsite As String = "http://www.apps-author.example/eng/textzilla/usersguide.php"
            System.Diagnostics.Process.Start(AppGotoWebsite)
        Else
            If MessageBox.Show("Access developer's web site?", _
                           "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim AppGotoWebsite As String = "http://www.apps-author.example/eng/textzilla/usersguide.php"
                System.Diagnostics.Process.Start(AppGotoWebsite)
            End If
        End If
    End Sub

    Private Sub VersionHistoryToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VersionHistoryToolStripMenuItem.Click
        If B02_Read.set001 = "1" Then
            Dim AppGotoWebsite As String = "http://www.apps-author.example/eng/textzilla.php#history"
            System.Diagnostics.Process.Start(AppGotoWebsite)
        Else
            If MessageBox.Show("Access developer's web site?", _
                           "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim AppGotoWebsite As String = "http://www.apps-author.example/eng/textzilla.php#history"
                System.Diagnostics.Process.Start(AppGotoWebsite)
            End If
        End If
    End Sub

    Private Sub SupportToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupportToolStripMenuItem.Click
        If B02_Read.set001 = "1" Then
            Dim AppGotoWebsite As String = "http://blog.apps-author.example/?p=2522"
            System.Diagnostics.Process.Start(AppGotoWebsite)
        Else
            If MessageBox.Show("Access developer's web site?", _
                           "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim AppGotoWebsite As String = "http://blog.apps-author.example/?p=2522"
                System.Diagnostics.Process.Start(AppGotoWebsite)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the settings XML before showing Preferences1. A load failure shows the error message
    ''' and skips everything after it. Preferences1 is shown without blocking, and disabling the
    ''' main form afterwards leaves Preferences1 as the only window taking input. Because Me.Enabled
    ''' = False comes last, any failure above leaves the main window enabled.
    ''' </summary>
    Private Sub PreferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreferencesToolStripMenuItem.Click
        Try
            Dim xmlDoc As New XmlDocument
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(settingsxml0)
            Preferences1.Show()
            ' When either position box is empty, Preferences is aligned to the main window's top
            ' and centred horizontally on it. Both branches give Left + (Width -
            ' Preferences.Width) / 2. For example, an 800-wide window at Left 100 with a 400-wide
            ' Preferences gives 100 + 200 = 300.
            If FormPLBox1.Text = "" Or FormPTBox1.Text = "" Then
                Preferences1.Top = Me.Top
                If Me.Width >= Preferences1.Width Then
                    Preferences1.Left = Me.Left + ((Me.Width - Preferences1.Width) / 2)
                Else
                    Preferences1.Left = Me.Left - ((Preferences1.Width - Me.Width) / 2)
                End If
            Else
                ' Otherwise the last position is taken from the two boxes. Text that is not
                ' numeric fails the conversion and lands in the catch below.
                Preferences1.Left = FormPLBox1.Text
                Preferences1.Top = FormPTBox1.Text
            End If
            Me.Enabled = False
        Catch ex As FileNotFoundException
            MsgBox("An error has occurred reading application's file")
        Catch ex As Exception
            MsgBox("An error has occurred reading application's file")
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Shows Startup1 as a modal dialog, 100 pixels below the main window's top and centred
    ''' horizontally on it.
    ''' </summary>
    Private Sub AboutMyAppToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutMyAppToolStripMenuItem.Click
        Startup1.Top = Me.Top + 100
        Startup1.Left = Me.Left + ((Me.Width - Startup1.Width) / 2)
        Startup1.ShowDialog()
    End Sub

    ''' <summary>
    ''' ActiveControl is tested for RichTextBox and then for TextBox. These are separate classes, so
    ''' at most one branch runs, and any other focused control is left untouched. The Copy, Paste,
    ''' Select All and Undo handlers below use the same shape.
    ''' </summary>
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            Dim rtb As RichTextBox = Me.ActiveControl
            rtb.Cut()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            Dim rtb As TextBox = Me.ActiveControl
            rtb.Cut()
        End If
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            Dim rtb As RichTextBox = Me.ActiveControl
            rtb.Copy()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            Dim rtb As TextBox = Me.ActiveControl
            rtb.Copy()
        End If
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            Dim rtb As RichTextBox = Me.ActiveControl
            rtb.Paste()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            Dim rtb As TextBox = Me.ActiveControl
            rtb.Paste()
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            Dim rtb As RichTextBox = Me.ActiveControl
            rtb.SelectAll()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            Dim rtb As TextBox = Me.ActiveControl
            rtb.SelectAll()
        End If
    End Sub

    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            Dim rtb As RichTextBox = Me.ActiveControl
            rtb.Undo()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            Dim rtb As TextBox = Me.ActiveControl
            rtb.Undo()
        End If
    End Sub

    ''' <summary>
    ''' Only RichTextBox offers Redo, so this item does nothing while a plain TextBox has focus.
    ''' </summary>
    Private Sub RedoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            Dim rtb As RichTextBox = Me.ActiveControl
            rtb.Redo()
        End If
    End Sub

    ' ---
    Private Sub CutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem1.Click
        ' The second set of Edit items, the names ending in 1, repeats the first set's actions
        ' exactly. Timer1 enables and disables both sets together, so the two sets always show the
        ' same state.
        If TypeOf Me.ActiveControl Is RichTextBox Then
            Dim rtb As RichTextBox = Me.ActiveControl
            rtb.Cut()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            Dim rtb As TextBox = Me.ActiveControl
            rtb.Cut()
        End If
    End Sub

    Private Sub CopyToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            Dim rtb As RichTextBox = Me.ActiveControl
            rtb.Copy()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            Dim rtb As TextBox = Me.ActiveControl
            rtb.Copy()
        End If
    End Sub

    Private Sub PasteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            Dim rtb As RichTextBox = Me.ActiveControl
            rtb.Paste()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            Dim rtb As TextBox = Me.ActiveControl
            rtb.Paste()
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            Dim rtb As RichTextBox = Me.ActiveControl
            rtb.SelectAll()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            Dim rtb As TextBox = Me.ActiveControl
            rtb.SelectAll()
        End If
    End Sub

    Private Sub UndoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            Dim rtb As RichTextBox = Me.ActiveControl
            rtb.Undo()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            Dim rtb As TextBox = Me.ActiveControl
            rtb.Undo()
        End If
    End Sub

    Private Sub RedoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            Dim rtb As RichTextBox = Me.ActiveControl
            rtb.Redo()
        End If
    End Sub

    ''' <summary>
    ''' Polls the focused control on every tick rather than reacting to its events, and updates both
    ''' menu sets together. For a TextBox, Cut and Copy need a selection, Paste needs text on the
    ''' clipboard, Select All needs any text, and Undo needs CanUndo. Redo is not changed in that
    ''' branch.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If TypeOf Me.ActiveControl Is TextBox Then
            With Me.ActiveControl
                Dim fixedbox As TextBox = Me.ActiveControl
                If fixedbox.SelectionLength >= 1 Then
                    CutToolStripMenuItem.Enabled = True
                    CopyToolStripMenuItem.Enabled = True
                    CutToolStripMenuItem1.Enabled = True
                    CopyToolStripMenuItem1.Enabled = True
                Else
                    CutToolStripMenuItem.Enabled = False
                    CopyToolStripMenuItem.Enabled = False
                    CutToolStripMenuItem1.Enabled = False
                    CopyToolStripMenuItem1.Enabled = False
                End If
                ' ContainsText is queried on every tick, so Paste also follows clipboard changes
                ' made in other applications.
                If Clipboard.ContainsText = True Then
                    PasteToolStripMenuItem.Enabled = True
                    PasteToolStripMenuItem1.Enabled = True
                Else
                    PasteToolStripMenuItem.Enabled = False
                    PasteToolStripMenuItem1.Enabled = False
                End If
                If fixedbox.TextLength >= 1 Then
                    SelectAllToolStripMenuItem.Enabled = True
                    SelectAllToolStripMenuItem1.Enabled = True
                Else
                    SelectAllToolStripMenuItem.Enabled = False
                    SelectAllToolStripMenuItem1.Enabled = False
                End If
                If fixedbox.CanUndo() = True Then
                    UndoToolStripMenuItem.Enabled = True
                    UndoToolStripMenuItem1.Enabled = True
                Else
                    UndoToolStripMenuItem.Enabled = False
                    UndoToolStripMenuItem1.Enabled = False
                End If
            End With
        ElseIf TypeOf Me.ActiveControl Is RichTextBox Then
            With Me.ActiveControl
                ' The RichTextBox branch applies the same rules and also handles Redo. Undo and
                ' Redo are forced off whenever TabControl1 has no pages, whatever the box reports.
                Dim rtb As RichTextBox = Me.ActiveControl
                If rtb.SelectionLength >= 1 Then
                    CutToolStripMenuItem.Enabled = True
                    CopyToolStripMenuItem.Enabled = True
                    CutToolStripMenuItem1.Enabled = True
                    CopyToolStripMenuItem1.Enabled = True
                Else
                    CutToolStripMenuItem.Enabled = False
                    CopyToolStripMenuItem.Enabled = False
                    CutToolStripMenuItem1.Enabled = False
                    CopyToolStripMenuItem1.Enabled = False
                End If
                If Clipboard.ContainsText = True Then
                    PasteToolStripMenuItem.Enabled = True
                    PasteToolStripMenuItem1.Enabled = True
                Else
                    PasteToolStripMenuItem.Enabled = False
                    PasteToolStripMenuItem1.Enabled = False
                End If
                If rtb.TextLength >= 1 Then
                    SelectAllToolStripMenuItem.Enabled = True
                    SelectAllToolStripMenuItem1.Enabled = True
                Else
                    SelectAllToolStripMenuItem.Enabled = False
                    SelectAllToolStripMenuItem1.Enabled = False
                End If
                Dim TabCount As Integer = TabControl1.TabPages.Count
                If TabCount >= 1 Then
                    If rtb.CanUndo() = True Then
                        UndoToolStripMenuItem.Enabled = True
                        UndoToolStripMenuItem1.Enabled = True
                    Else
                        UndoToolStripMenuItem.Enabled = False
                        UndoToolStripMenuItem1.Enabled = False
                    End If
                Else
                    UndoToolStripMenuItem.Enabled = False
                    UndoToolStripMenuItem1.Enabled = False
                End If
                If TabCount >= 1 Then
                    If rtb.CanRedo = True Then
                        RedoToolStripMenuItem.Enabled = True
                        RedoToolStripMenuItem1.Enabled = True
                    Else
                        RedoToolStripMenuItem.Enabled = False
                        RedoToolStripMenuItem1.Enabled = False
                    End If
                Else
                    RedoToolStripMenuItem.Enabled = False
                    RedoToolStripMenuItem1.Enabled = False
                End If
            End With
        Else
            ' With any other control focused, Cut, Copy, Paste and Select All are disabled in both
            ' menus. Undo and Redo keep whatever state the last matching tick left them in.
            CopyToolStripMenuItem.Enabled = False
            CutToolStripMenuItem.Enabled = False
            PasteToolStripMenuItem.Enabled = False
            SelectAllToolStripMenuItem.Enabled = False
            CutToolStripMenuItem1.Enabled = False
            CopyToolStripMenuItem1.Enabled = False
            PasteToolStripMenuItem1.Enabled = False
            SelectAllToolStripMenuItem1.Enabled = False
        End If
    End Sub

End Class
