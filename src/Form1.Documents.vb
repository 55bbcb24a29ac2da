' Keeps the main form's document tabs in step with ListView1, which holds one row per tab at the
' same index: column 1 is a flag that saving sets to "0", and column 2 is the file path, or "0"
' for a document with no file. New, Open, Save, Save As and Close add, fill, update and remove tab
' and row together, and DocNum goes up for each tab added and down for each tab closed. Each tab
' created here holds a docked RichTextBox as its only control, and every cast of Controls(0)
' relies on that. A timer tick works out the enabled state of menu items and buttons from the tab
' count, the selected tab's text and the focused control. The file also holds the options-dialog
' launcher, two image helpers (a faded reflection and a fit-to-box rescale) and the text colour
' picker.
Imports System.Environment
Imports System.IO
Imports System.Xml

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "MenuItem Options [MenuItems1_Tick]"
    ''' <summary>
    ''' Each tick works out every enabled state again from the current tabs, text and focus, so no
    ''' other code has to switch these items back when something changes.
    ''' </summary>
    Private Sub MenuItems1_Tick(sender As System.Object, e As System.EventArgs) Handles MenuItems1.Tick
        'CLOSE dropdown
        Dim TabCount = TabControl1.TabPages.Count
        If TabCount >= 1 Then
            ' Close needs a tab, because xCloseTab uses SelectedIndex to index ListView1 and would
            ' fail with -1.
            CloseToolStripMenuItem.Enabled = True
        Else
            CloseToolStripMenuItem.Enabled = False
        End If
        'FORMATTER dropdown
        If Me.ActiveControl IsNot Nothing AndAlso TypeOf Me.ActiveControl Is RichTextBox Then
            ' The formatting items follow the focused control rather than the tab count, so they
            ' are on only while a RichTextBox has focus.
            TextApplyBackColorToolStripMenuItem.Enabled = True
            TextApplyBackAllToolStripMenuItem.Enabled = True
            TextApplyForeColorToolStripMenuItem.Enabled = True
            TextAlignLeftToolStripMenuItem.Enabled = True
            TextAlignCenterToolStripMenuItem.Enabled = True
            TextAlignRightToolStripMenuItem.Enabled = True
        Else
            TextApplyBackColorToolStripMenuItem.Enabled = False
            TextApplyBackAllToolStripMenuItem.Enabled = False
            TextApplyForeColorToolStripMenuItem.Enabled = False
            TextAlignLeftToolStripMenuItem.Enabled = False
            TextAlignCenterToolStripMenuItem.Enabled = False
            TextAlignRightToolStripMenuItem.Enabled = False
        End If
        'TEXT dropdown
        If TabControl1.TabPages.Count >= 1 Then
            ' When Form3Box1 holds "1", Make plain text stays off whatever the text is; the same
            ' value turns the Window menu's text item on further down.
            If Form3Box1.Text <> "1" Then
                Dim MRTB As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
                If MRTB.Text <> "" Then
                    MakePlainTextToolStripMenuItem.Enabled = True
                Else
                    MakePlainTextToolStripMenuItem.Enabled = False
                End If
            Else
                MakePlainTextToolStripMenuItem.Enabled = False
            End If
        Else
            MakePlainTextToolStripMenuItem.Enabled = False
        End If
        'FILE dropdown and toolstrip
        If TabControl1.TabPages.Count >= 1 Then
            ' Save As needs only non-empty text. Save also needs the row's flag column at "1" and
            ' a path column other than "0", the value DocNew writes, so a new tab with typed text
            ' gets Save As but not Save.
            Dim RTB As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
            Dim tIndex = TabControl1.SelectedIndex
            If RTB.Text <> "" Then
                SaveAsToolStripMenuItem.Enabled = True
                If Me.ListView1.Items(tIndex).SubItems(1).Text = "1" Then
                    If Me.ListView1.Items(tIndex).SubItems(2).Text <> "0" Then
                        SaveToolStripMenuItem.Enabled = True
                        SaveToolStripButton.Enabled = True
                    Else
                        SaveToolStripMenuItem.Enabled = False
                        SaveToolStripButton.Enabled = False
                    End If
                Else
                    SaveToolStripMenuItem.Enabled = False
                    SaveToolStripButton.Enabled = False
                End If
            Else
                SaveToolStripMenuItem.Enabled = False
                SaveToolStripButton.Enabled = False
                SaveAsToolStripMenuItem.Enabled = False
            End If
        Else
            SaveToolStripMenuItem.Enabled = False
            SaveToolStripButton.Enabled = False
            SaveAsToolStripMenuItem.Enabled = False
        End If
        'FORMAT BUTTONS
        If TabControl1.TabPages.Count = 0 Then
            ' The style and alignment buttons get their default icons back only once the last tab
            ' is gone; while tabs are open their images are left alone.
            BoldStripButton1.Image = My.Resources.text_bold_16
            ItalicStripButton1.Image = My.Resources.text_italic_16
            UnderStripButton1.Image = My.Resources.text_underline_16
            StrikeStripButton1.Image = My.Resources.text_strike_16
            LeftStripButton1.Image = My.Resources.textalign_left16
            CenterStripButton1.Image = My.Resources.textalign_center16
            RightStripButton1.Image = My.Resources.textalign_right16
            JustifyStripButton1.Image = My.Resources.textalign_justity16
        End If
        'FIND toolstrip and dropdown
        If TabControl1.TabPages.Count >= 1 Then
            ' SelectedTab is checked before the cast to Controls(0), so Find stays off when no tab
            ' is selected.
            If Not TabControl1.SelectedTab Is Nothing Then
                Dim FTRB As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
                If FTRB.Text <> "" Then
                    FindToolStripMenuItem.Enabled = True
                    FindStripButton1.Enabled = True
                Else
                    FindToolStripMenuItem.Enabled = False
                    FindStripButton1.Enabled = False
                End If
            Else
                FindToolStripMenuItem.Enabled = False
                FindStripButton1.Enabled = False
            End If
        Else
            FindToolStripMenuItem.Enabled = False
            FindStripButton1.Enabled = False
        End If
        'WINDOW dropdown
        If Form2Box1.Text = "1" Then WindowFindToolStripMenuItem.Enabled = True Else WindowFindToolStripMenuItem.Enabled = False
        ' Each Window item is on only while its text box holds exactly "1".
        If Form3Box1.Text = "1" Then WindowTextToolStripMenuItem.Enabled = True Else WindowTextToolStripMenuItem.Enabled = False
        'Print summary
        If TabCount >= 1 Then
            ' Page setup, preview and print all need text in the selected tab, so an empty
            ' document can't be sent to print.
            Dim MRTB As RichTextBox = CType(Me.TabControl1.SelectedTab.Controls(0), RichTextBox)
            If MRTB.Text <> "" Then
                PageSetupToolStripMenuItem.Enabled = True
                PrintPreviewToolStripMenuItem.Enabled = True
                PrintToolStripMenuItem.Enabled = True
                PrintToolStripButton.Enabled = True
                PrintPrvStripButton1.Enabled = True
            Else
                PageSetupToolStripMenuItem.Enabled = False
                PrintPreviewToolStripMenuItem.Enabled = False
                PrintToolStripMenuItem.Enabled = False
                PrintToolStripButton.Enabled = False
                PrintPrvStripButton1.Enabled = False
            End If
        Else
            PageSetupToolStripMenuItem.Enabled = False
            PrintPreviewToolStripMenuItem.Enabled = False
            PrintToolStripMenuItem.Enabled = False
            PrintToolStripButton.Enabled = False
            PrintPrvStripButton1.Enabled = False
        End If
        'STYLES
        If Me.ActiveControl IsNot Nothing AndAlso TypeOf Me.ActiveControl Is RichTextBox Then
            ' Styles, like the formatting items above, depend only on a RichTextBox having focus.
            FontStyleToolStripMenuItem.Enabled = True
        Else
            FontStyleToolStripMenuItem.Enabled = False
        End If
        'GENERAL actions
        If Me.ActiveControl IsNot Nothing AndAlso TypeOf Me.ActiveControl Is RichTextBox Then
            ProtectTextStripMenuItem.Enabled = True
            UnprotectTextStripMenuItem.Enabled = True
            TBulletIndentToolStripMenuItem.Enabled = True
            TBulletUnindentToolStripMenuItem.Enabled = True
        Else
            ProtectTextStripMenuItem.Enabled = False
            UnprotectTextStripMenuItem.Enabled = False
            TBulletIndentToolStripMenuItem.Enabled = False
            TBulletUnindentToolStripMenuItem.Enabled = False
        End If
        'SELECTION
        If Me.ActiveControl IsNot Nothing AndAlso TypeOf Me.ActiveControl Is RichTextBox Then
            ' The focused control's type is tested, but the selection is read from the selected
            ' tab's box; one selected character is enough to turn these items on.
            Dim SRTB As RichTextBox = CType(Me.TabControl1.SelectedTab.Controls(0), RichTextBox)
            If SRTB.SelectionLength >= 1 Then
                TextReverseToolStripMenuItem.Enabled = True
                SearchGoogleToolStripMenuItem.Enabled = True
                SearchBingToolStripMenuItem.Enabled = True
                GetColor1ToolStripMenuItem.Enabled = True
                GetColor2ToolStripMenuItem.Enabled = True
                GetColor3ToolStripMenuItem.Enabled = True
                AddSpecialToolStripMenuItem.Enabled = True
            Else
                TextReverseToolStripMenuItem.Enabled = False
                SearchGoogleToolStripMenuItem.Enabled = False
                SearchBingToolStripMenuItem.Enabled = False
                GetColor1ToolStripMenuItem.Enabled = False
                GetColor2ToolStripMenuItem.Enabled = False
                GetColor3ToolStripMenuItem.Enabled = False
                AddSpecialToolStripMenuItem.Enabled = False
            End If
        Else
            TextReverseToolStripMenuItem.Enabled = False
            SearchGoogleToolStripMenuItem.Enabled = False
            SearchBingToolStripMenuItem.Enabled = False
            GetColor1ToolStripMenuItem.Enabled = False
            GetColor2ToolStripMenuItem.Enabled = False
            GetColor3ToolStripMenuItem.Enabled = False
            AddSpecialToolStripMenuItem.Enabled = False
        End If
    End Sub
#End Region

#Region "OPTIONS Dialog Form [ToolButton1_Click]"
    ''' <summary>
    ''' Opens Preferences1 only if the settings file can be loaded, disables the main form and
    ''' places the dialog either from the stored position boxes or centred over the form.
    ''' </summary>
    Private Sub ToolButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            'Read the XML settings file
            Dim settingsxmlhandle As New XmlDocument()
            ' The XmlDocument is loaded only to prove the file can be read; if Load throws, the
            ' dialog is never shown.
            settingsxmlhandle.Load(settingsxml0)
            'File is read successfully, continue.

            Me.Enabled = False
            ' With the main form disabled it takes no input while Preferences1 is up, even though
            ' Show returns at once.
            Preferences1.Show()

            ' With either position box empty, the dialog lines up with the form's top and is
            ' centred across it; both branches come to Me.Left + (Me.Width - Preferences1.Width) /
            ' 2. Example: form Left 100, width 800, dialog 400 gives 300; a dialog 1000 wide gives
            ' 100 - 100 = 0.
            If FormPLBox1.Text = "" Or FormPTBox1.Text = "" Then
                Preferences1.Top = Me.Top
                If Me.Width >= Preferences1.Width Then
                    Preferences1.Left = Me.Left + ((Me.Width - Preferences1.Width) / 2)
                Else
                    Preferences1.Left = Me.Left - ((Preferences1.Width - Me.Width) / 2)
                End If
            Else
                ' The box texts are turned into integers on assignment, and text that is not a
                ' number throws into the generic catch.
                Preferences1.Left = FormPLBox1.Text
                Preferences1.Top = FormPTBox1.Text
            End If
        Catch ex As FileNotFoundException
            ' Both catches show the same message, so a missing file, a bad XML file and a bad
            ' position value all look alike to the user.
            MsgBox("An error has occurred reading application's file")
        Catch ex As Exception
            MsgBox("An error has occurred reading application's file")
        Finally
        End Try
    End Sub
#End Region

#Region "IMAGE MANIPULATION"
    ''' <summary>
    ''' Returns a new bitmap Source.Width wide and Source.Height + xHeight tall, with the source at
    ''' the top and, beneath it, a flipped copy squeezed into xHeight rows and its alpha scaled by
    ''' xOpacity percent. Example: a 200×100 image with xHeight 50 and xOpacity 40 gives 200×150,
    ''' the 100 flipped rows drawn into rows 100–149 at 40% of their alpha. Source is left as it is,
    ''' Nothing raises NullReferenceException, and the caller owns the result.
    ''' </summary>
    Private Function Reflection(ByVal Source As System.Drawing.Image, ByVal xHeight As Integer, ByVal xOpacity As Integer, Optional ByVal Quality As System.Drawing.Drawing2D.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic) As System.Drawing.Image
        If IsNothing(Source) Then Throw New System.NullReferenceException("Error: Source not defined...")
        'DrawImage
        Dim gSource As Bitmap, gReflect As Bitmap
        Dim cMatrix As System.Drawing.Imaging.ColorMatrix
        Dim gReturn As Bitmap
        Dim gCanvas As Graphics
        Dim gAttributes As System.Drawing.Imaging.ImageAttributes
        'Canvas
        Dim rSource As Rectangle = Nothing
        Dim rReflect As Rectangle
        Dim rAdd As Rectangle
        'Create Canvas
        rSource.Width = Source.Width
        rSource.Height = Source.Height + xHeight
        ' Bitmap needs a positive height, so xHeight must be greater than -Source.Height.
        gReturn = New Bitmap(rSource.Width, Source.Height + xHeight)
        'Copy the Image Source
        gSource = New Bitmap(Source.Width, Source.Height)
        'Create Reflection Effect
        gReflect = New Bitmap(Source)
        ' The vertical flip puts the source's bottom row at the top of the reflection, right
        ' against the image's lower edge.
        gReflect.RotateFlip(RotateFlipType.RotateNoneFlipY)
        'Create Rectangles With the specified Dimensions
        rAdd = New Rectangle(0, 0, Source.Width, Source.Height)
        rReflect = New Rectangle(0, 0, Source.Width, Source.Height)
        gCanvas = Graphics.FromImage(gReturn)
        'Create a Second Canvas on which to draw the source image section
        Dim rCanvas As New Rectangle(0, Source.Height, Source.Width, xHeight)
        gCanvas.InterpolationMode = Quality
        gCanvas.DrawImage(Source, rAdd)
        'Add Mask on the Original Image
        cMatrix = New System.Drawing.Imaging.ColorMatrix
        cMatrix.Matrix00 = 1.0F
        cMatrix.Matrix11 = 1.0F
        cMatrix.Matrix22 = 1.0F
        ' Only the alpha entry is scaled and the colour diagonal stays 1, so 100 keeps the
        ' source's own alpha and 0 hides the reflection.
        cMatrix.Matrix33 = xOpacity * (1.0 / 100)
        cMatrix.Matrix44 = 1.0F
        gAttributes = New System.Drawing.Imaging.ImageAttributes
        gAttributes.SetColorMatrix(cMatrix)
        'Draw the Reflection on the Image
        gCanvas.DrawImage(gReflect, rCanvas, 0, 0, Source.Width, Source.Height, GraphicsUnit.Pixel, gAttributes)
        ' Everything made here is released except gReturn, which goes back open to the caller.
        gCanvas.Dispose()
        gReflect.Dispose()
        gSource.Dispose()
        gAttributes.Dispose()

        'Return the Blended DrawImage Bitmap
        Return gReturn
    End Function

    ''' <summary>
    ''' Fits Source inside SizeW×SizeH while keeping its aspect ratio: the side needing the larger
    ''' reduction is set to the box and the other is scaled by the same factor. Example: 400×200
    ''' into 100×100 compares 4 with 2, so width wins, the factor is 0.25 and the result is 100×50;
    ''' equal ratios give exactly SizeW×SizeH. The caller owns the returned bitmap.
    ''' </summary>
    Private Function Rescale(ByVal Source As System.Drawing.Image, ByVal SizeW As Integer, ByVal SizeH As Integer) As System.Drawing.Image
        If IsNothing(Source) Then Throw New System.NullReferenceException("Error: Source not defined...")

        Dim gReturn As System.Drawing.Bitmap
        Dim gCanvas As System.Drawing.Graphics
        Dim rCanvas As System.Drawing.Rectangle
        Dim ResizePercent, ReducedSize As Double
        rCanvas = New System.Drawing.Rectangle

        'calculate the higher reduction
        If ((Source.Size.Width / SizeW) > (Source.Size.Height / SizeH)) Then

            ResizePercent = SizeW / Source.Size.Width
            ReducedSize = Source.Size.Height * ResizePercent
            rCanvas.Width = SizeW
            ' CType rounds to the nearest integer: 300×200 into 100×100 gives a height of 66.67,
            ' so 67. A result of 0 would make the Bitmap constructor throw.
            rCanvas.Height = CType(ReducedSize, Integer)

        ElseIf ((Source.Size.Width / SizeW) < (Source.Size.Height / SizeH)) Then
            ResizePercent = SizeH / Source.Size.Height
            ReducedSize = Source.Size.Width * ResizePercent
            rCanvas.Width = CType(ReducedSize, Integer)
            rCanvas.Height = SizeH
        Else
            rCanvas.Width = SizeW
            rCanvas.Height = SizeH
        End If

        gReturn = New Bitmap(rCanvas.Width, rCanvas.Height)
        gCanvas = System.Drawing.Graphics.FromImage(gReturn)
        gCanvas.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic

        'this is the shrinking
        gCanvas.InterpolationMode = Drawing2D.InterpolationMode.NearestNeighbor
        ' The NearestNeighbor mode set last replaces the bicubic one, so pixels are picked without
        ' smoothing.
        gCanvas.DrawImage(Source, rCanvas)
        gCanvas.Dispose()
        Return gReturn
    End Function
#End Region

#Region "FILE Operations [NEW DocNew]"
    Private Sub NewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripButton.Click
        DocNew()
        ToolStripStatusLabel2.Text = ""
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        DocNew()
        ToolStripStatusLabel2.Text = ""
    End Sub

    ''' <summary>
    ''' Adds an empty tab named "Untitled n" with the smallest free n, gives it a docked RichTextBox
    ''' as its only control and appends a matching ListView1 row.
    ''' </summary>
    Sub DocNew()
        Dim i As Integer = 1

        Try
            ' Walks the tabs and, at each "Untitled n" whose number is the one expected, takes the
            ' next number and walks them again from the first tab, so the new name fills the first
            ' gap in whatever order the tabs stand. Example: tabs "Untitled 2", "Untitled 1",
            ' "Untitled 4" give i = 3. Tabs with other names are skipped.
            For x = 0 To TabControl1.TabPages.Count - 1
                Dim docu As String = TabControl1.TabPages(x).Text
                If docu.Contains("Untitled ") = True Then
                    Dim number As String = Replace(docu, "Untitled ", "")
                    ' Only the prefix is stripped, so "Untitled 2 copy" leaves "2 copy", which
                    ' never matches. An opened file named "Untitled 1.txt" has the caption
                    ' "Untitled 1" and still takes number 1.
                    If number = CStr(i) Then
                        i += 1
                        x = -1
                    End If
                End If
            Next
        Catch ex As Exception
        End Try

        Dim rtb As New RichTextBox
        Dim cname As String = "Untitled " & i
        ' DocNum is both the new tab's key and the value handed to SelectTab; it goes up once the
        ' box is added and down wherever a tab is closed.
        TabControl1.TabPages.Add(DocNum, cname)
        TabControl1.SelectTab(DocNum)
        ' The name is built from the count after the add, so the first tab's box is "RichTxtBox
        ' 1"; after closes, two boxes can share a name.
        rtb.Name = "RichTxtBox " & TabControl1.TabPages.Count
        rtb.EnableAutoDragDrop = True
        rtb.ContextMenuStrip = ContextMenuStrip1
        rtb.HideSelection = False

        ' Both handlers hang on SelectionChanged, so RichText_TextChanged runs on every selection
        ' change and is not tied to TextChanged.
        AddHandler rtb.SelectionChanged, AddressOf RichText_SelectionChanged
        AddHandler rtb.SelectionChanged, AddressOf Me.RichText_TextChanged

        rtb.Multiline = True
        rtb.Dock = DockStyle.Fill
        TabControl1.SelectedTab.Controls.Add(rtb)
        DocNum += 1

        ' The row is appended after the tab, which keeps row index equal to tab index. Flag "0"
        ' lets xCloseTab close the tab without asking, and path "0" keeps Save off and sends a Yes
        ' on close to Save As.
        With ListView1.Items.Add(TabControl1.SelectedTab.Name)
            .SubItems.Add("0")
            .SubItems.Add("0")
        End With

        ' Focus moves to the new box only if a RichTextBox already had it; otherwise focus stays
        ' where it was.
        If Not Me.ActiveControl Is Nothing AndAlso TypeOf Me.ActiveControl Is RichTextBox Then
            Dim MRTB As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
            MRTB.Focus()
        End If
    End Sub
#End Region

#Region "FILE Close [CloseTab]"
    Private Sub CloseToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem1.Click
        xCloseTab()
        ToolStripStatusLabel2.Text = ""
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        xCloseTab()
        ToolStripStatusLabel2.Text = ""
    End Sub

    ''' <summary>
    ''' Closes the selected tab along with its ListView1 row. A flag of "0" closes at once; any
    ''' other value asks Yes/No/Cancel. Yes saves through DocSave when a real path is stored, or
    ''' through Save As, and leaves the tab open; No closes without saving; Cancel does nothing.
    ''' </summary>
    Sub xCloseTab()
        Dim src As Boolean = False
        Dim i = TabControl1.SelectedIndex
        If ListView1.Items(i).SubItems(1).Text = "0" Then
            src = True
        Else
            src = False
        End If
        If src = True Then
            ListView1.Items.RemoveAt(i)
            ' Every remaining row's first column is rewritten with its new index, so closing the
            ' middle of three tabs turns the last row's 2 into 1.
            For x As Integer = 0 To ListView1.Items.Count - 1
                ListView1.Items(x).SubItems(0).Text = x
            Next
            ' Disposing the TabPage takes it, and its RichTextBox, out of TabControl1; DocNum is
            ' lowered to match.
            TabControl1.TabPages(i).Dispose()
            DocNum -= 1
            ' Undo is switched off on every close, whichever tab was closed.
            UndoToolStripMenuItem.Enabled = False
            UndoToolStripMenuItem1.Enabled = False
        ElseIf src = False Then
            Dim tPage = TabControl1.TabPages(i).Text
            Dim Message As String = "Do you want to save changes before closing '" & tPage & "'?"
            Dim Caption As String = "Closing a document tab..."
            Dim Buttons As MessageBoxButtons = MessageBoxButtons.YesNoCancel
            Dim result As DialogResult = MessageBox.Show(Message, Caption, Buttons)
            If (result = System.Windows.Forms.DialogResult.Yes) Then
                ' A path of "" or "0" means no file yet, so Save As picks one instead.
                If ListView1.Items(i).SubItems(2).Text <> "" And ListView1.Items(i).SubItems(2).Text <> "0" Then
                    DocSave()
                Else
                    SaveAsToolStripMenuItem.PerformClick()
                End If
            ElseIf (result = System.Windows.Forms.DialogResult.No) Then
                ListView1.Items.RemoveAt(i)
                For x As Integer = 0 To ListView1.Items.Count - 1
                    ListView1.Items(x).SubItems(0).Text = x
                Next
                TabControl1.TabPages(i).Dispose()
                DocNum -= 1
                UndoToolStripMenuItem.Enabled = False
                UndoToolStripMenuItem1.Enabled = False
            ElseIf (result = System.Windows.Forms.DialogResult.Cancel) Then
                Return
            End If
        End If
    End Sub
#End Region

#Region "FILE Open [DocOpen]"
    Private Sub OpenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click
        DocOpen()
        ToolStripStatusLabel2.Text = ""
    End Sub

    Private Sub OpenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem1.Click
        DocOpen()
        ToolStripStatusLabel2.Text = ""
    End Sub

    ''' <summary>
    ''' Shows a multi-select open dialog. For each chosen file it adds a tab named after the file,
    ''' loads the file into a new RichTextBox and appends a ListView1 row with flag "0" and the full
    ''' path.
    ''' </summary>
    Sub DocOpen()
        Dim ILoc As String
        Dim OFD As New OpenFileDialog()
        With OFD
            .Filter = "Text files (rtf, txt)|*.rtf; *.txt"
            .Multiselect = True
        End With

        ILoc = B02_Read.set002 : If Not IO.Directory.Exists(ILoc) Then OFD.InitialDirectory = B02_Read.set002 Else OFD.InitialDirectory = ILoc

        If OFD.ShowDialog = DialogResult.OK Then
            Try
                For Each filepath As String In OFD.FileNames
                    ' Paths are compared as exact strings. A match ends the whole open: files
                    ' before it in the selection stay open, and it and the rest are skipped.
                    For x As Integer = 0 To ListView1.Items.Count - 1
                        If ListView1.Items(x).SubItems(2).Text = filepath Then
                            MsgBox("The file is already open.")
                            Return
                        End If
                    Next

                    Dim rtb As New RichTextBox
                    ' The caption is the file name without its extension, so "C:\docs\report.rtf"
                    ' gives "report".
                    Dim cname As String = xGetFName2(filepath)
                    TabControl1.TabPages.Add(DocNum, cname)
                    TabControl1.SelectTab(DocNum)
                    rtb.Name = "RichTextBox1"
                    rtb.EnableAutoDragDrop = True
                    rtb.ContextMenuStrip = ContextMenuStrip1
                    rtb.HideSelection = False

                    AddHandler rtb.SelectionChanged, AddressOf RichText_SelectionChanged
                    AddHandler rtb.SelectionChanged, AddressOf Me.RichText_TextChanged

                    rtb.Multiline = True
                    rtb.Dock = DockStyle.Fill
                    TabControl1.SelectedTab.Controls.Add(rtb)
                    DocNum += 1

                    ' Any path containing ".txt", in any letter case, is read as plain text.
                    ' Everything else goes to LoadFile, which expects RTF and raises on other
                    ' content. A file that can't be read takes its tab away again before the
                    ' message, so every tab keeps its ListView1 row.
                    Try
                        If LCase(filepath).Contains(".txt") Then
                            Dim TXTread As StreamReader = New StreamReader(filepath)
                            rtb.Text = TXTread.ReadToEnd
                            TXTread.Close()
                        Else
                            rtb.LoadFile(filepath)
                        End If
                    Catch
                        TabControl1.TabPages(DocNum - 1).Dispose()
                        DocNum -= 1
                        Throw
                    End Try

                    ' The row is appended only after a successful load, so the new tab and its row
                    ' again share an index.
                    With ListView1.Items.Add(TabControl1.SelectedTab.Name)
                        .SubItems.Add("0")
                        .SubItems.Add(filepath)
                    End With

                    If Not Me.ActiveControl Is Nothing AndAlso TypeOf Me.ActiveControl Is RichTextBox Then
                        Dim MRTB As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
                        MRTB.Focus()
                    End If
                Next
            Catch ex As FileNotFoundException
                ' Any exception leaves the For Each, so the files after the failing one are not
                ' opened, while those already opened keep their tabs.
                MsgBox(AppTitle & " cannot locate the selected file.")
            Catch ex As FileLoadException
                MsgBox(AppTitle & " cannot load the selected file.")
            Catch ex As Exception
                MsgBox(AppTitle & " cannot read the selected file.")
            End Try
        End If
    End Sub

    Function xGetFName2(ByVal f As String) As String
        Return IO.Path.GetFileNameWithoutExtension(f)
    End Function
#End Region

#Region "FILE Save [DocSave]"
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        DocSave()
    End Sub

    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        DocSave()
    End Sub

    ''' <summary>
    ''' Writes the selected tab back to its stored path, but only when the box has text, the flag is
    ''' "1" and the path is neither "" nor "0"; otherwise it returns without a word. A file that no
    ''' longer exists gets a message and nothing is written.
    ''' </summary>
    Sub DocSave()
        Dim MRTB As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
        Dim tIndex = TabControl1.SelectedIndex

        If MRTB.Text <> "" AndAlso Me.ListView1.Items(tIndex).SubItems(1).Text = "1" AndAlso (Me.ListView1.Items(tIndex).SubItems(2).Text <> "" And Me.ListView1.Items(tIndex).SubItems(2).Text <> "0") Then
            Try
                Dim doc = Me.ListView1.Items(tIndex).SubItems(2).Text
                If Not File.Exists(doc) Then
                    MsgBox("An error occured while " & AppTitle & " tried to access the original file path")
                    Exit Sub
                Else
                    Using writer As New StreamWriter(doc)
                        ' The extension test ignores letter case, so "notes.RTF" is written as RTF.
                        ' StreamWriter overwrites the existing file and writes UTF-8.
                        If LCase(Microsoft.VisualBasic.Right(doc, 3)) = "rtf" Then
                            writer.Write(MRTB.Rtf)
                        Else
                            writer.Write(MRTB.Text)
                        End If
                        writer.Close()
                        ' With the flag back at "0", the tick turns Save off and xCloseTab closes
                        ' this tab without asking; the path column is written back unchanged.
                        Me.ListView1.Items(tIndex).SubItems(1).Text = "0"
                        Me.ListView1.Items(tIndex).SubItems(2).Text = doc
                        ' The status label turns SkyBlue and SaveT1 starts; its next tick greys
                        ' the label and stops the timer, so the colour lasts one timer interval.
                        ToolStripStatusLabel1.Visible = True
                        ToolStripStatusLabel1.ForeColor = Color.SkyBlue
                        SaveT1.Enabled = True
                        ' Leaving with Exit Sub inside Using still disposes the writer.
                        Exit Sub
                    End Using
                End If
            Catch ex As Exception
                MsgBox("An error has occured.")
            Finally
            End Try
        End If
    End Sub
#End Region

#Region "FILE Save All, Save As"
    Private Sub SaveT1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveT1.Tick
        ToolStripStatusLabel1.ForeColor = Color.LightGray
        ' The timer turns itself off, so each save gives exactly one colour reset.
        SaveT1.Enabled = False
    End Sub

    ''' <summary>
    ''' Asks for a file name, writes the selected tab there, then points its row at the new path
    ''' with flag "0", so later Save calls write to that file. The tab caption keeps its old text.
    ''' </summary>
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Dim ILoc As String = B02_Read.set003
        ' If the stored folder no longer exists, the dialog starts in the user's application-data
        ' folder.
        If Not IO.Directory.Exists(ILoc) Then ILoc = Path.GetFullPath(GetFolderPath(SpecialFolder.ApplicationData))

        Dim SFD As New SaveFileDialog()
        With SFD
            .Filter = "Text file|*.txt|Rich text file|*.rtf"
            .InitialDirectory = ILoc
            .Title = "Saving a document..."
        End With

        If (SFD.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            Dim FileLoc As String = SFD.FileName()
            Dim MRTB As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
            ' This is the same "rtf" test as in DocSave, in any letter case. Other names, including
            ' a .txt choice, are saved as plain text by SaveFile. A file that can't be written
            ' ends in the message below, and the row keeps its old path.
            Try
                If LCase(Microsoft.VisualBasic.Right(FileLoc, 3)) = "rtf" Then
                    Using writer As New StreamWriter(FileLoc)
                        writer.Write(MRTB.Rtf)
                        writer.Close()
                    End Using
                Else
                    ' SaveFile with PlainText writes only the characters, so formatting is dropped
                    ' for every name that doesn't end in "rtf".
                    MRTB.SaveFile(FileLoc, System.Windows.Forms.RichTextBoxStreamType.PlainText)
                End If

                Dim tIndex = TabControl1.SelectedIndex
                Me.ListView1.Items(tIndex).SubItems(1).Text = "0"
                Me.ListView1.Items(tIndex).SubItems(2).Text = FileLoc
                ToolStripStatusLabel1.Visible = True
                ToolStripStatusLabel1.ForeColor = Color.SkyBlue
                SaveT1.Enabled = True
                Exit Sub

            Catch ex As Exception
                MsgBox("An error has occured.")
            Finally
            End Try
        End If
    End Sub
#End Region

#Region "TEXT Color Picker"
    ''' <summary>
    ''' The dialog opens on the current tColor. OK stores the choice in tColor and shows it on the
    ''' button and the menu item; Cancel changes nothing. The menu item's handler below does the
    ''' same.
    ''' </summary>
    Private Sub PickColorStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PickColorStripButton1.Click
        Dim uColor As New ColorDialog
        uColor.Color = tColor
        If uColor.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PickColorStripButton1.BackColor = uColor.Color
            TextSetForeColorToolStripMenuItem.ForeColor = uColor.Color
            tColor = uColor.Color
        End If
    End Sub

    Private Sub TextSetForeColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextSetForeColorToolStripMenuItem.Click
        Dim uColor As New ColorDialog
        uColor.Color = tColor
        If uColor.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PickColorStripButton1.BackColor = uColor.Color
            TextSetForeColorToolStripMenuItem.ForeColor = uColor.Color
            tColor = uColor.Color
        End If
    End Sub
#End Region

#Region "FIND [DocFind]"
    ''' <summary>
    ''' The tick enables this button and the menu item only while the selected tab's box has text,
    ''' so DocFind is reached with a tab selected.
    ''' </summary>
    Private Sub FindStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindStripButton1.Click
        DocFind()
    End Sub

    Private Sub FindToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindToolStripMenuItem.Click
        DocFind()
    End Sub
#End Region


End Class
