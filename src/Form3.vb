Imports System.IO
Public Class Form3
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Text window"
        ' Marks the window as open on Form1; FormClosed sets the same box back to "0".
        Form1.Form3Box1.Text = "1"
        ' The text box fills the form minus fixed margins of 16 pixels across and 106 down, e.g. a
        ' 600 by 400 form gives a 584 by 294 box; Resize repeats the same arithmetic.
        TextBox1.Width = Me.Width - 16
        TextBox1.Height = Me.Height - 106
    End Sub
    Private Sub Form3_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        TextBox1.Width = Me.Width - 16
        TextBox1.Height = Me.Height - 106
    End Sub
    Private Sub Form3_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Clears the open flag and records the final left, top, width and height into Form1's
        ' boxes as text.
        Form1.Form3Box1.Text = "0"
        Form1.Form3LBox1.Text = Me.Left
        Form1.Form3TBox1.Text = Me.Top
        Form1.Form3WBox1.Text = Me.Width
        Form1.Form3HBox1.Text = Me.Height
        ' Stops the fade-in timer so its tick cannot raise the opacity while the loop below lowers
        ' it.
        TimerO.Enabled = False
        Dim i As Integer
        ' Fades out in ten steps from 100% to 10% opacity, about 5 ms apart; Refresh repaints each
        ' step because the loop and Sleep block the UI thread, so no normal paint happens in
        ' between.
        For i = 100 To 10 Step -10
            Me.Opacity = i / 100
            Me.Refresh()
            System.Threading.Thread.Sleep(5)
        Next
    End Sub
    Private Sub TimerO_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerO.Tick
        ' Fade-in: each tick adds a quarter, so starting from 0 the form is fully opaque after
        ' four ticks, at which point the timer stops itself.
        Me.Opacity += 0.25
        If Me.Opacity >= 1 Then TimerO.Enabled = False
    End Sub
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        ' Acts on whichever control has focus; at most one of the two checks can match, since a
        ' RichTextBox is not a TextBox.
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Cut()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).Cut()
    End Sub
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Copy()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).Copy()
    End Sub
    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Paste()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).Paste()
    End Sub
    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).SelectAll()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).SelectAll()
    End Sub
    ''' <summary>
    ''' The handlers ending in 1 duplicate the first set for the second group of menu items, which
    ''' Timer0 enables and disables in step with the first.
    ''' </summary>
    Private Sub CutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Cut()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).Cut()
    End Sub
    Private Sub CopyToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Copy()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).Copy()
    End Sub
    Private Sub PasteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Paste()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).Paste()
    End Sub
    Private Sub SelectAllToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).SelectAll()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).SelectAll()
    End Sub
    ''' <summary>
    ''' Polls the focused control to keep both sets of Cut, Copy, Paste and Select All items in step
    ''' with it: Copy needs a selection, Cut a selection in an editable box, Paste clipboard text
    ''' and an editable box, Select All any text; any other control disables all eight.
    ''' </summary>
    Private Sub Timer0_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer0.Tick
        If TypeOf Me.ActiveControl Is TextBox Then
            If CType(Me.ActiveControl, TextBox).SelectionLength >= 1 Then
                Me.CopyToolStripMenuItem.Enabled = True
                Me.CopyToolStripMenuItem1.Enabled = True
                If CType(Me.ActiveControl, TextBox).ReadOnly = False Then
                    Me.CutToolStripMenuItem.Enabled = True
                    Me.CutToolStripMenuItem1.Enabled = True
                Else
                    ' A read-only TextBox with a selection may be copied from but not cut.
                    Me.CutToolStripMenuItem.Enabled = False
                    Me.CutToolStripMenuItem1.Enabled = False
                End If
            Else
                Me.CopyToolStripMenuItem.Enabled = False
                Me.CopyToolStripMenuItem1.Enabled = False
                Me.CutToolStripMenuItem.Enabled = False
                Me.CutToolStripMenuItem1.Enabled = False
            End If
            If Clipboard.ContainsText = True Then
                If CType(Me.ActiveControl, TextBox).ReadOnly = False Then
                    Me.PasteToolStripMenuItem.Enabled = True
                    Me.PasteToolStripMenuItem1.Enabled = True
                Else
                    Me.PasteToolStripMenuItem.Enabled = False
                    Me.PasteToolStripMenuItem1.Enabled = False
                End If
            Else
                Me.PasteToolStripMenuItem.Enabled = False
                Me.PasteToolStripMenuItem1.Enabled = False
            End If
            If CType(Me.ActiveControl, TextBox).TextLength >= 1 Then
                Me.SelectAllToolStripMenuItem.Enabled = True
                Me.SelectAllToolStripMenuItem1.Enabled = True
            Else
                Me.SelectAllToolStripMenuItem.Enabled = False
                Me.SelectAllToolStripMenuItem1.Enabled = False
            End If
        ElseIf TypeOf Me.ActiveControl Is RichTextBox Then
            ' For a RichTextBox, Cut follows the selection alone; ReadOnly is checked only for
            ' Paste.
            If CType(Me.ActiveControl, RichTextBox).SelectionLength >= 1 Then
                Me.CopyToolStripMenuItem.Enabled = True
                Me.CopyToolStripMenuItem1.Enabled = True
                Me.CutToolStripMenuItem.Enabled = True
                Me.CutToolStripMenuItem1.Enabled = True
            Else
                Me.CopyToolStripMenuItem.Enabled = False
                Me.CopyToolStripMenuItem1.Enabled = False
                Me.CutToolStripMenuItem.Enabled = False
                Me.CutToolStripMenuItem1.Enabled = False
            End If
            If Clipboard.ContainsText = True Then
                If CType(Me.ActiveControl, RichTextBox).ReadOnly = False Then
                    Me.PasteToolStripMenuItem.Enabled = True
                    Me.PasteToolStripMenuItem1.Enabled = True
                Else
                    Me.PasteToolStripMenuItem.Enabled = False
                    Me.PasteToolStripMenuItem1.Enabled = False
                End If
            Else
                Me.PasteToolStripMenuItem.Enabled = False
                Me.PasteToolStripMenuItem1.Enabled = False
            End If
            If CType(Me.ActiveControl, RichTextBox).TextLength >= 1 Then
                Me.SelectAllToolStripMenuItem.Enabled = True
                Me.SelectAllToolStripMenuItem1.Enabled = True
            Else
                Me.SelectAllToolStripMenuItem.Enabled = False
                Me.SelectAllToolStripMenuItem1.Enabled = False
            End If
        Else
            Me.CopyToolStripMenuItem.Enabled = False
            Me.CutToolStripMenuItem.Enabled = False
            Me.PasteToolStripMenuItem.Enabled = False
            Me.SelectAllToolStripMenuItem.Enabled = False
            Me.CutToolStripMenuItem1.Enabled = False
            Me.CopyToolStripMenuItem1.Enabled = False
            Me.PasteToolStripMenuItem1.Enabled = False
            Me.SelectAllToolStripMenuItem1.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Save As needs only non-empty text; Save also needs the modified flag "1" and a stored path
    ''' other than "0" whose last three characters are exactly "txt". That test is case-sensitive,
    ''' so a path ending "NOTES.TXT" leaves Save disabled.
    ''' </summary>
    Private Sub MenuItems1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItems1.Tick
        If TextBox1.Text <> "" Then
            Me.SaveAsToolStripMenuItem.Enabled = True
            If ListView3.Items(0).SubItems(1).Text = "1" Then
                Dim filePath As String = ListView3.Items(0).SubItems(2).Text
                If filePath <> "0" Then
                    If Microsoft.VisualBasic.Right(filePath, 3) = "txt" Then
                        Me.SaveToolStripButton.Enabled = True
                        Me.SaveToolStripMenuItem.Enabled = True
                    Else
                        Me.SaveToolStripButton.Enabled = False
                        Me.SaveToolStripMenuItem.Enabled = False
                    End If
                Else
                    Me.SaveToolStripButton.Enabled = False
                    Me.SaveToolStripMenuItem.Enabled = False
                End If
            Else
                Me.SaveToolStripButton.Enabled = False
                Me.SaveToolStripMenuItem.Enabled = False
            End If
        Else
            Me.SaveToolStripButton.Enabled = False
            Me.SaveToolStripMenuItem.Enabled = False
            Me.SaveAsToolStripMenuItem.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Returns the file name without its directory and last extension, e.g. "C:\docs\a.b.txt" gives
    ''' "a.b".
    ''' </summary>
    Function xGetFName2(ByVal f As String) As String
        Return Path.GetFileNameWithoutExtension(f)
    End Function
    Private Sub OpenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click
        OpenText()
    End Sub
    Private Sub OpenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem1.Click
        OpenText()
    End Sub
    Public Sub OpenText()
        ' Multiselect is on, but only FileName, the first selected file, is read below.
        Dim openDialog As New OpenFileDialog
        With openDialog
            .Filter = "Text files (*.txt)|*.txt"
            .Multiselect = True
        End With
        ' Both branches set the initial folder to the same B02_Read.set002 value, whether or not
        ' that folder exists.
        Dim openFolder As String = B02_Read.set002
        If (Not Directory.Exists(openFolder)) Then
            openDialog.InitialDirectory = B02_Read.set002
        Else
            openDialog.InitialDirectory = openFolder
        End If
        If openDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                Dim newFilePath As String = openDialog.FileName
                ' This test is case-insensitive and matches ".txt" anywhere in the path, unlike
                ' the case-sensitive ending test used by Save.
                If LCase(newFilePath).Contains(".txt") Then
                    Dim reader As StreamReader = New StreamReader(newFilePath)
                    ' Assigning Text raises both TextChanged handlers, so an opened file is
                    ' flagged modified and recorded as an undo snapshot; once the path below is
                    ' stored, Save is available at once.
                    TextBox1.Text = reader.ReadToEnd
                    reader.Close()
                    ' Save writes back to the opened file, as after Save As.
                    ListView3.Items(0).SubItems(2).Text = newFilePath
                End If
            Catch ex As FileNotFoundException
                ' The specific exception types are caught first; anything else falls to the
                ' general message.
                MsgBox(Form1.AppTitle & " cannot locate the selected file.")
            Catch ex As FileLoadException
                MsgBox(Form1.AppTitle & " cannot load the selected file.")
            Catch ex As Exception
                MsgBox(Form1.AppTitle & " cannot read the selected file.")
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Any text change, including one made by opening a file or by undo and redo, sets the modified
    ''' flag.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ListView3.Items(0).SubItems(1).Text = "1"
    End Sub
    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        TextSave()
    End Sub
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        TextSave()
    End Sub
    ''' <summary>
    ''' Writes only when the text is non-empty, the modified flag is "1" and a real path is stored;
    ''' the file must already exist and end in "txt", so Save never creates a file, unlike Save As.
    ''' </summary>
    Public Sub TextSave()
        If TextBox1.Text <> "" Then
            If ListView3.Items(0).SubItems(1).Text = "1" Then
                If ListView3.Items(0).SubItems(2).Text <> "" And ListView3.Items(0).SubItems(2).Text <> "0" Then
                    Try
                        Dim filePath As String = ListView3.Items(0).SubItems(2).Text
                        If File.Exists(filePath) = False Then
                            MsgBox("An error occured while " & Form1.AppTitle & " tried to access the original file path")
                            Exit Sub
                        Else
                            If Microsoft.VisualBasic.Right(filePath, 3) <> "txt" Then
                                MsgBox("The file does not appear to be a plain text file.")
                                Exit Sub
                            End If
                        End If
                        ' StreamWriter overwrites the file; on success the flag returns to "0" and
                        ' the status label turns SkyBlue until SaveT1's first tick greys it.
                        Using writer As StreamWriter = New StreamWriter(filePath)
                            writer.Write(TextBox1.Text)
                            writer.Close()
                            ListView3.Items(0).SubItems(1).Text = "0"
                            ListView3.Items(0).SubItems(2).Text = filePath
                            ToolStripStatusLabel1.Visible = True
                            ToolStripStatusLabel1.ForeColor = Color.SkyBlue
                            SaveT1.Enabled = True
                        End Using
                    Catch ex As Exception
                        MsgBox("An error has occured.")
                    Finally
                    End Try
                End If
            End If
        End If
    End Sub
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        ' Starts in the B02_Read.set003 folder, falling back to the user's application data folder
        ' when that does not exist.
        Dim saveFolder As String = B02_Read.set003
        If (Not Directory.Exists(saveFolder)) Then
            saveFolder = Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData))
        End If
        Dim saveDialog As New SaveFileDialog
        saveDialog.Filter = "Text file|*.txt"
        saveDialog.InitialDirectory = saveFolder
        saveDialog.Title = "Saving a document..."
        If saveDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim filePath As String = saveDialog.FileName
            Try
                ' Unlike Save, this ignores the modified flag and creates the file if needed, then
                ' stores the new path so later Saves write to it.
                Using writer As StreamWriter = New StreamWriter(filePath)
                    writer.Write(TextBox1.Text)
                    writer.Close()
                    ListView3.Items(0).SubItems(1).Text = "0"
                    ListView3.Items(0).SubItems(2).Text = filePath
                    ToolStripStatusLabel1.Visible = True
                    ToolStripStatusLabel1.ForeColor = Color.SkyBlue
                    SaveT1.Enabled = True
                End Using
            Catch ex As Exception
                MsgBox("An error has occured.")
            Finally
            End Try
        End If
    End Sub
    ''' <summary>
    ''' One-shot: greys the save indicator and stops itself, ending the highlight that TextSave and
    ''' Save As start.
    ''' </summary>
    Private Sub SaveT1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveT1.Tick
        ToolStripStatusLabel1.ForeColor = Color.LightGray
        SaveT1.Enabled = False
    End Sub
    ''' <summary>
    ''' Counts line feeds before the caret and adds 1. For "ab", CR LF, "cd" with the caret at 5,
    ''' the feed at 3 is counted, the next search finds none, and the label shows "L:2/2". Any
    ''' exception is ignored and the label keeps its previous text.
    ''' </summary>
    Private Sub LineT1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LineT1.Tick
        Try
            Dim cTextR1 As String = TextBox1.Text
            Dim cChar1 As Integer = TextBox1.SelectionStart
            Dim cLast1 As Integer = 1
            Dim cFound1 As Integer = 0
            Dim cPos1 As Integer = 0
            While True
                cPos1 = cTextR1.IndexOf(vbLf, cFound1)
                ' A feed at the caret position itself is not counted, since the caret still sits
                ' before it on the same line.
                If (cPos1 < 0) Or (cPos1 >= cChar1) Then Exit While
                cFound1 = cPos1 + 1
                cLast1 += 1
            End While
            ToolStripStatusLabel2.Text = "L:" & cLast1 & "/" & TextBox1.Lines.Length & Space(5)
        Catch ex As Exception
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' One undo snapshot: the full text plus the selection start and length.
    ''' </summary>
    Private Structure UnDnZ1
        Public uTextZ1 As String
        Public uSelstartZ1 As Long
        Public uSellengthZ1 As Long
    End Structure
    ''' <summary>
    ''' Snapshots are stored from index 1; slot 0 is never written and keeps default values (Nothing
    ''' text, zero selection).
    ''' </summary>
    Dim UndoTableZ1() As UnDnZ1
    ''' <summary>
    ''' Highest index redo may reach; it equals TextPossitionZ1 right after a fresh edit.
    ''' </summary>
    Dim UndoPossitionZ1 As Long
    ''' <summary>
    ''' Index of the snapshot currently shown in TextBox1.
    ''' </summary>
    Dim TextPossitionZ1 As Long
    ''' <summary>
    ''' Set by UndoZ1 and RedoZ1 so that the TextChanged their assignment causes is not recorded as
    ''' a new snapshot.
    ''' </summary>
    Dim TextchangeFlagZ1 As Boolean
    Private Sub UndoZ1()
        ' Stepping down to slot 0 restores its unset defaults, e.g. after a single edit undo moves
        ' from 1 to 0.
        If TextPossitionZ1 <> 0 Then
            TextchangeFlagZ1 = True
            TextPossitionZ1 -= 1
            ' The flag is set before this assignment because the assignment raises TextChanged
            ' synchronously.
            TextBox1.Text = UndoTableZ1(TextPossitionZ1).uTextZ1
            TextBox1.SelectionStart = UndoTableZ1(TextPossitionZ1).uSelstartZ1
            TextBox1.SelectionLength = UndoTableZ1(TextPossitionZ1).uSellengthZ1
            TextBox1.ScrollToCaret()
        End If
    End Sub
    Private Sub RedoZ1()
        ' Moves forward only up to the limit left by the last recorded edit.
        If TextPossitionZ1 < UndoPossitionZ1 Then
            TextchangeFlagZ1 = True
            TextPossitionZ1 += 1
            TextBox1.Text = UndoTableZ1(TextPossitionZ1).uTextZ1
            TextBox1.SelectionStart = UndoTableZ1(TextPossitionZ1).uSelstartZ1
            TextBox1.SelectionLength = UndoTableZ1(TextPossitionZ1).uSellengthZ1
            TextBox1.ScrollToCaret()
        End If
    End Sub
    Private Sub TextBox1b_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If TextchangeFlagZ1 = False Then 'So we store the text
            TextPossitionZ1 += 1
            ' Resizing to the new index also drops any snapshots beyond it. With entries 1 to 5,
            ' two undos leave position 3; a new edit writes slot 4, cuts the array to 0..4 and
            ' sets the redo limit to 4, so redo is no longer possible.
            ReDim Preserve UndoTableZ1(TextPossitionZ1)
            UndoPossitionZ1 = TextPossitionZ1
            UndoTableZ1(TextPossitionZ1).uSellengthZ1 = TextBox1.SelectionLength
            UndoTableZ1(TextPossitionZ1).uSelstartZ1 = TextBox1.SelectionStart
            UndoTableZ1(TextPossitionZ1).uTextZ1 = TextBox1.Text
        Else
            ' Consumes the flag after one suppressed change, so the next user edit is recorded
            ' again.
            TextchangeFlagZ1 = False
        End If
    End Sub
    ''' <summary>
    ''' Undo is enabled only when TextBox1 is focused and non-empty and the table has an entry;
    ''' before the first edit the table is Nothing, Count throws, and the Catch disables undo.
    ''' </summary>
    Private Sub TUndoT1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TUndoT1.Tick
        Dim EnableRedoCount As Integer
        Try
            Dim EnableUndoCount As Integer = 0
            If TextBox1.Focused = True Then
                If TextBox1.Text <> "" Then
                    Dim UndoCount As Integer = UndoTableZ1.Count
                    ' Count includes slot 0, so Undo can be enabled at position 0; UndoZ1 then
                    ' does nothing.
                    If UndoCount >= 1 Then
                        UndoToolStripMenuItem.Enabled = True
                        UndoToolStripMenuItem1.Enabled = True
                        EnableUndoCount += 1
                    End If
                End If
            End If
            If EnableUndoCount = 0 Then
                UndoToolStripMenuItem.Enabled = False
                UndoToolStripMenuItem1.Enabled = False
            End If
        Catch ex As Exception
            UndoToolStripMenuItem.Enabled = False
            UndoToolStripMenuItem1.Enabled = False
        Finally
        End Try
        EnableRedoCount = 0
        If TextBox1.Focused = True Then
            ' Redo is enabled only while undone snapshots remain above the current position.
            If TextPossitionZ1 < UndoPossitionZ1 Then
                RedoToolStripMenuItem.Enabled = True
                RedoToolStripMenuItem1.Enabled = True
                EnableRedoCount += 1
            End If
        End If
        If EnableRedoCount = 0 Then
            RedoToolStripMenuItem.Enabled = False
            RedoToolStripMenuItem1.Enabled = False
        End If
    End Sub
    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        ' Undo and redo run only while TextBox1 has focus, the same condition the timer uses to
        ' enable these items.
        If TextBox1.Focused = True Then UndoZ1()
    End Sub
    Private Sub RedoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem.Click
        If TextBox1.Focused = True Then RedoZ1()
    End Sub
    Private Sub UndoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem1.Click
        If TextBox1.Focused = True Then UndoZ1()
    End Sub
    Private Sub RedoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem1.Click
        If TextBox1.Focused = True Then RedoZ1()
    End Sub
    Private Sub TUndoT1_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TUndoT1.Tick
    End Sub
End Class
