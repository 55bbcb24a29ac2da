' Runs a find-and-replace dialog against the RichTextBox that is the first control on Form1's
' selected tab, using FindBox1 as a regular expression that is case-sensitive when CheckBox1 is
' checked. CountBox1 holds, as text, the index of the next match: Find next selects that match and
' advances it, Replace and Replace all read it, and any edit to the pattern clears it. Every
' action rescans the whole editor text, so the index always refers to a fresh match list. Polling
' timers enable the clipboard and undo/redo menu items from focus, selection and clipboard state.
' FindBox1 and ReplaceBox1 each keep their own snapshot undo history, filled by their TextChanged
' handlers.
Imports System.Text.RegularExpressions

Public Class Form2

    ''' <summary>
    ''' Writes "1" into Form1.Form2Box1 as the dialog opens; FormClosed writes "0" back, so the pair
    ''' marks the span while this window exists.
    ''' </summary>
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Find window open
        QuitToolStripMenuItem.Enabled = False
        Me.Text = "Find/Replace text..."
        Form1.Form2Box1.Text = "1"
    End Sub

    Private Sub Form2_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'Find window Close
        Form1.Form2Box1.Text = "0"
        ' Bounds are saved as text in Form1's boxes after the open flag is cleared; each Integer
        ' is turned into its string form when assigned to Text.
        Form1.Form2LBox1.Text = Me.Left
        Form1.Form2TBox1.Text = Me.Top
        Form1.Form2WBox1.Text = Me.Width
        Form1.Form2HBox1.Text = Me.Height

        ' Stops the fade-in timer so it cannot raise the opacity while the fade-out loop lowers
        ' it.
        TimerO.Enabled = False
        ' Fades out in ten steps of 0.1, from 1.0 down to 0.1, sleeping about 5 ms per step.
        ' Refresh forces each step to paint, because Sleep blocks the UI thread and no paint
        ' message would run in between.
        For op As Integer = 100 To 10 Step -10
            Me.Opacity = op / 100
            Me.Refresh()
            System.Threading.Thread.Sleep(5)
        Next
    End Sub

#Region "....Feel-good effects....."

    ''' <summary>
    ''' Fade-in: each tick adds 0.25 until opacity reaches 1, and then the timer turns itself off.
    ''' From 0 that is 0.25, 0.5, 0.75 and 1.0, or four ticks.
    ''' </summary>
    Private Sub TimerO_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerO.Tick
        Me.Opacity = Me.Opacity + 0.25
        If Me.Opacity >= 1 Then TimerO.Enabled = False
    End Sub

#End Region

#Region "....RightClick context menue functions....."

    ''' <summary>
    ''' Acts on whichever TextBox or RichTextBox has focus and ignores any other control. The two
    ''' checks are separate Ifs, but a control matches at most one of them, because neither box type
    ''' derives from the other.
    ''' </summary>
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then DirectCast(Me.ActiveControl, RichTextBox).Cut()
        If TypeOf (Me.ActiveControl) Is TextBox Then DirectCast(Me.ActiveControl, TextBox).Cut()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then DirectCast(Me.ActiveControl, RichTextBox).Copy()
        If TypeOf (Me.ActiveControl) Is TextBox Then DirectCast(Me.ActiveControl, TextBox).Copy()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then DirectCast(Me.ActiveControl, RichTextBox).Paste()
        If TypeOf (Me.ActiveControl) Is TextBox Then DirectCast(Me.ActiveControl, TextBox).Paste()
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then DirectCast(Me.ActiveControl, RichTextBox).SelectAll()
        If TypeOf (Me.ActiveControl) Is TextBox Then DirectCast(Me.ActiveControl, TextBox).SelectAll()
    End Sub

    ''' <summary>
    ''' Same four actions for the second set of menu items (the ones with the 1 suffix); both sets
    ''' are enabled together by Timer0_Tick.
    ''' </summary>
    Private Sub CutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem1.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then DirectCast(Me.ActiveControl, RichTextBox).Cut()
        If TypeOf (Me.ActiveControl) Is TextBox Then DirectCast(Me.ActiveControl, TextBox).Cut()
    End Sub
    Private Sub CopyToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem1.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then DirectCast(Me.ActiveControl, RichTextBox).Copy()
        If TypeOf (Me.ActiveControl) Is TextBox Then DirectCast(Me.ActiveControl, TextBox).Copy()
    End Sub
    Private Sub PasteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem1.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then DirectCast(Me.ActiveControl, RichTextBox).Paste()
        If TypeOf (Me.ActiveControl) Is TextBox Then DirectCast(Me.ActiveControl, TextBox).Paste()
    End Sub
    Private Sub SelectAllToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then DirectCast(Me.ActiveControl, RichTextBox).SelectAll()
        If TypeOf (Me.ActiveControl) Is TextBox Then DirectCast(Me.ActiveControl, TextBox).SelectAll()
    End Sub
#End Region

    ''' <summary>
    ''' Polls the focused control and sets both item sets alike: Copy needs a selection, Cut also
    ''' needs an editable TextBox, Paste needs clipboard text and an editable box, and Select All
    ''' needs any text. Any other control disables all eight items.
    ''' </summary>
    Private Sub Timer0_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer0.Tick

        If TypeOf (Me.ActiveControl) Is TextBox Then
            ' Copy and Cut need at least one selected character.
            If DirectCast(Me.ActiveControl, TextBox).SelectionLength >= 1 Then
                CopyToolStripMenuItem.Enabled = True
                CopyToolStripMenuItem1.Enabled = True
                ' A ReadOnly TextBox can still be copied from but not cut.
                If DirectCast(Me.ActiveControl, TextBox).ReadOnly = False Then
                    CutToolStripMenuItem.Enabled = True
                    CutToolStripMenuItem1.Enabled = True
                Else
                    CutToolStripMenuItem.Enabled = False
                    CutToolStripMenuItem1.Enabled = False
                End If
            Else
                CopyToolStripMenuItem.Enabled = False
                CopyToolStripMenuItem1.Enabled = False
                CutToolStripMenuItem.Enabled = False
                CutToolStripMenuItem1.Enabled = False
            End If
            If Clipboard.ContainsText Then
                If DirectCast(Me.ActiveControl, TextBox).ReadOnly = False Then
                    PasteToolStripMenuItem.Enabled = True
                    PasteToolStripMenuItem1.Enabled = True
                Else
                    PasteToolStripMenuItem.Enabled = False
                    PasteToolStripMenuItem1.Enabled = False
                End If
            Else
                PasteToolStripMenuItem.Enabled = False
                PasteToolStripMenuItem1.Enabled = False
            End If
            If DirectCast(Me.ActiveControl, TextBox).TextLength >= 1 Then
                SelectAllToolStripMenuItem.Enabled = True
                SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
                SelectAllToolStripMenuItem1.Enabled = False
            End If

        ElseIf TypeOf (Me.ActiveControl) Is RichTextBox Then
            ' In the RichTextBox branch Cut follows the selection alone; only Paste checks
            ' ReadOnly.
            If DirectCast(Me.ActiveControl, RichTextBox).SelectionLength >= 1 Then
                CopyToolStripMenuItem.Enabled = True
                CopyToolStripMenuItem1.Enabled = True
                CutToolStripMenuItem.Enabled = True
                CutToolStripMenuItem1.Enabled = True
            Else
                CopyToolStripMenuItem.Enabled = False
                CopyToolStripMenuItem1.Enabled = False
                CutToolStripMenuItem.Enabled = False
                CutToolStripMenuItem1.Enabled = False
            End If
            If Clipboard.ContainsText() Then
                If DirectCast(Me.ActiveControl, RichTextBox).ReadOnly = False Then
                    PasteToolStripMenuItem.Enabled = True
                    PasteToolStripMenuItem1.Enabled = True
                Else
                    PasteToolStripMenuItem.Enabled = False
                    PasteToolStripMenuItem1.Enabled = False
                End If
            Else
                PasteToolStripMenuItem.Enabled = False
                PasteToolStripMenuItem1.Enabled = False
            End If
            If DirectCast(Me.ActiveControl, RichTextBox).TextLength >= 1 Then
                SelectAllToolStripMenuItem.Enabled = True
                SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
                SelectAllToolStripMenuItem1.Enabled = False
            End If

        Else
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

    Private Sub MenuItems1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItems1.Tick

    End Sub

#Region "....FIND/REPLACE....."


    ''' <summary>
    ''' Replaces up to count occurrences of oldValue from left to right, and matches do not overlap.
    ''' Null or empty input, a null or empty oldValue, or a count of 0 returns input unchanged. A
    ''' negative count never equals patternCount, which starts at 1, so every occurrence is
    ''' replaced. Example: "aaaa", "aa" to "b" gives "baa" with count 1 and "bb" with count -1.
    ''' </summary>
    Public Shared Function StringReplace(ByVal input As System.String, ByVal oldValue As String, _
    ByVal newValue As String, ByVal count As Int32, ByVal compInfo As System.Globalization.CompareInfo, _
    ByVal compOptions As System.Globalization.CompareOptions) As System.String

        If (input Is Nothing) OrElse (input.Length = 0) OrElse (oldValue Is Nothing) OrElse _
        (oldValue.Length = 0) OrElse (count = 0) Then
            ' If input is null, empty string or old is null or empty string or 
            ' count is 0 then the output is just the input.
            Return (input)
        End If
        ' A missing CompareInfo falls back to an ordinal comparison with the invariant culture,
        ' and it overrides whatever compOptions were passed.
        If compInfo Is Nothing Then
            compInfo = System.Globalization.CultureInfo.InvariantCulture.CompareInfo()
            compOptions = System.Globalization.CompareOptions.Ordinal
        End If
        Dim sb As System.Text.StringBuilder
        Dim patternCount As Int32, inputIndex As Int32, matchIndex As Int32
        Dim inputLength As Int32 = input.Length(), oldValueLength As Int32 = oldValue.Length()
        sb = New System.Text.StringBuilder(inputLength)
        inputIndex = 0
        matchIndex = (-1)
        patternCount = 0
        ' If the last match ends exactly at the end of input, the While test stops the loop, and
        ' there is no remainder left to append.
        Do
            matchIndex = compInfo.IndexOf(input, oldValue, inputIndex, compOptions)
            If matchIndex < 0 Then
                sb.Append(input.Substring(inputIndex))
                Exit Do
            End If
            ' Copies the text between the end of the previous match and this one, then appends the
            ' replacement.
            sb.Append(input.Substring(inputIndex, (matchIndex - inputIndex)))
            sb.Append(newValue)
            ' Resumes after oldValue's length. For "aaaa" with "aa" the second search starts at
            ' index 2, so the overlapping match at index 1 is never seen.
            inputIndex = matchIndex + oldValueLength
            patternCount += 1
            ' Once count replacements are done, the rest of the input is copied unchanged.
            If patternCount = count Then
                sb.Append(input.Substring(inputIndex))
                Exit Do
            End If
        Loop While inputIndex < inputLength
        Return (sb.ToString())

    End Function

    ''' <summary>
    ''' Case-insensitive or case-sensitive ordinal replace, using the invariant culture's
    ''' CompareInfo.
    ''' </summary>
    Public Shared Function StringReplace(ByVal input As System.String, ByVal oldValue As String, _
                                         ByVal newValue As String, ByVal count As Int32, _
                                         ByVal ignoreCase As Boolean) As System.String

        Return (StringReplace(input, oldValue, newValue, count, _
        System.Globalization.CultureInfo.InvariantCulture.CompareInfo(), _
        If(ignoreCase, System.Globalization.CompareOptions.OrdinalIgnoreCase, _
        System.Globalization.CompareOptions.Ordinal)))

    End Function

    ''' <summary>
    ''' Case-sensitive ordinal replace of up to count occurrences.
    ''' </summary>
    Public Shared Function StringReplace(ByVal input As System.String, ByVal oldValue As String, _
    ByVal newValue As String, ByVal count As Int32) As System.String

        Return (StringReplace(input, oldValue, newValue, count, _
        System.Globalization.CultureInfo.InvariantCulture.CompareInfo(), _
        System.Globalization.CompareOptions.Ordinal))

    End Function

    ''' <summary>
    ''' An empty CountBox1 means start at match 0. Example with three matches: clicks select matches
    ''' 0, 1 and 2; the fourth click shows ToolStripStatusLabel1 and clears the index; the fifth
    ''' selects match 0 again.
    ''' </summary>
    Private Sub FindButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindButton1.Click
        If CountBox1.Text = "" Then CountBox1.Text = "0"
        Try
            ToolStripStatusLabel2.Visible = False
            Dim mT2 As MatchCollection
            Dim rEx2 As Regex
            ' Expects the first control of the selected tab to be a RichTextBox. An invalid
            ' pattern, a non-numeric CountBox1 or a failed cast throws, and the empty Catch ends
            ' the click with nothing selected.
            Dim sText2 As RichTextBox = CType(Form1.TabControl1.SelectedTab.Controls.Item(0), RichTextBox)
            'searches selected richtextbox starting from postcount = 0
            If CheckBox1.Checked = True Then rEx2 = New Regex(FindBox1.Text) _
                                   Else rEx2 = New Regex(FindBox1.Text, RegexOptions.IgnoreCase)
            ' Collects every match in the whole text on each click, so edits made since the last
            ' click are seen.
            mT2 = rEx2.Matches(sText2.Text)

            If mT2.Count >= 1 Then
                If CType(CountBox1.Text, Integer) <= (mT2.Count - 1) Then 'found matches not over bondary
                    sText2.Select(mT2.Item(CType(CountBox1.Text, Integer)).Index, mT2.Item(CType(CountBox1.Text, Integer)).Length)
                    ' The Integer is stored back as text, and the next click parses it again.
                    CountBox1.Text = CType(CountBox1.Text, Integer) + 1
                    ToolStripStatusLabel1.Visible = False
                Else
                    ToolStripStatusLabel1.Visible = True
                    ' Clearing the index makes the next click start again at 0.
                    CountBox1.Text = ""
                End If
            Else
                ' ToolStripStatusLabel2 stays visible until the next click hides it at the start
                ' of the handler.
                ToolStripStatusLabel2.Visible = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs for the same event as FindBox1b_TextChanged, so restoring the pattern with undo or redo
    ''' also restarts the search at the first match.
    ''' </summary>
    Private Sub FindBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindBox1.TextChanged
        CountBox1.Text = ""
    End Sub

    ''' <summary>
    ''' Replaces the match at the stored index in a fresh match list, and the index is not advanced.
    ''' Find next leaves the index one past the match it highlights, so while that match is still
    ''' highlighted the index steps back onto it first. Edits are made through SelectedText on the
    ''' editor's RichTextBox.
    ''' </summary>
    Private Sub ReplaceButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReplaceButton1.Click

        If CountBox1.Text = "" Then CountBox1.Text = "0"
        Try
            ToolStripStatusLabel2.Visible = False
            Dim mT2 As MatchCollection
            Dim rEx2 As Regex
            Dim sText2 As RichTextBox = CType(Form1.TabControl1.SelectedTab.Controls.Item(0), RichTextBox)
            'searches selected richtextbox starting from postcount = 0
            If CheckBox1.Checked = True Then rEx2 = New Regex(FindBox1.Text) _
                                   Else rEx2 = New Regex(FindBox1.Text, RegexOptions.IgnoreCase)
            mT2 = rEx2.Matches(sText2.Text)

            If mT2.Count >= 1 Then
                Dim shown As Integer = CType(CountBox1.Text, Integer) - 1
                ' Example: Find next selected match 2 and left CountBox1 at "3". If the selection
                ' still starts at match 2's index, CountBox1 drops back to 2 and that match is
                ' replaced. If the caret has moved, match 3 is replaced instead.
                If shown >= 0 AndAlso shown < mT2.Count AndAlso sText2.SelectionStart = mT2.Item(shown).Index Then CountBox1.Text = shown
                If CType(CountBox1.Text, Integer) <= (mT2.Count - 1) Then 'found matches not over bondary
                    sText2.Select(mT2.Item(CType(CountBox1.Text, Integer)).Index, mT2.Item(CType(CountBox1.Text, Integer)).Length)
                    ' Assigning SelectedText swaps the selected match for ReplaceBox1's text.
                    ' Because CountBox1 is left as is, the next click replaces whatever match now
                    ' holds that index in the rescanned text.
                    sText2.SelectedText = ReplaceBox1.Text
                Else
                    ' An index past the last match is cleared so the next click starts at 0;
                    ' unlike Find next, no status label is shown.
                    CountBox1.Text = ""
                End If
            Else
                ToolStripStatusLabel2.Visible = True
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the single match at CountBox1's index within a fresh scan. It never steps the index
    ''' back and never shows the not-found label; ReplaceButton2_Click sets the index before each
    ''' call.
    ''' </summary>
    Public Sub ReplaceAll()

        If CountBox1.Text = "" Then CountBox1.Text = "0"
        Try
            Dim mT2 As MatchCollection
            Dim rEx2 As Regex
            Dim sText2 As RichTextBox = CType(Form1.TabControl1.SelectedTab.Controls.Item(0), RichTextBox)
            'searches selected richtextbox starting from postcount = 0
            If CheckBox1.Checked = True Then rEx2 = New Regex(FindBox1.Text) _
                                   Else rEx2 = New Regex(FindBox1.Text, RegexOptions.IgnoreCase)
            mT2 = rEx2.Matches(sText2.Text)
            If mT2.Count >= 1 Then
                ' If earlier replacements left fewer matches than the index needs, CountBox1 is
                ' cleared and nothing is replaced.
                If CType(CountBox1.Text, Integer) <= (mT2.Count - 1) Then 'found matches not over bondary
                    sText2.Select(mT2.Item(CType(CountBox1.Text, Integer)).Index, mT2.Item(CType(CountBox1.Text, Integer)).Length)
                    sText2.SelectedText = ReplaceBox1.Text
                Else
                    CountBox1.Text = ""
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The number of ReplaceAll calls is fixed by this first scan. CountBox1 counts down from its
    ''' last match, so each call replaces one match of that scan, the last first, whatever Find next
    ''' had moved it to, and a replacement that matches again is not rewritten.
    ''' </summary>
    Private Sub ReplaceButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReplaceButton2.Click
        Try
            Dim mT2 As MatchCollection
            Dim rEx2 As Regex
            Dim sText2 As RichTextBox = CType(Form1.TabControl1.SelectedTab.Controls.Item(0), RichTextBox)
            'searches selected richtextbox starting from postcount = 0
            If CheckBox1.Checked = True Then rEx2 = New Regex(FindBox1.Text) _
                                   Else rEx2 = New Regex(FindBox1.Text, RegexOptions.IgnoreCase)
            mT2 = rEx2.Matches(sText2.Text)
            If mT2.Count >= 1 Then
                ' Example with three matches: the calls use indices 2, 1 and 0. Working from the
                ' end leaves the text before each replaced match unchanged, so the earlier matches
                ' keep their positions in each rescan.
                For cv As Integer = 0 To (mT2.Count - 1)
                    CountBox1.Text = mT2.Count - 1 - cv
                    Call ReplaceAll()
                Next
                ' The count reported comes from the first scan, taken before any replacement.
                ' After the loop CountBox1 holds "0", so a following Find next starts at the first
                ' match.
                ToolStripStatusLabel3.Text = mT2.Count & " matches replaced"
                ToolStripStatusLabel3.Visible = True
            Else
                ToolStripStatusLabel3.Text = ""
                ToolStripStatusLabel3.Visible = False
            End If
        Catch ex As Exception
            ToolStripStatusLabel3.Text = ""
            ToolStripStatusLabel3.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' Polled by ValidT1. An empty pattern disables Find next, Replace and Replace all.
    ''' </summary>
    Private Sub Valid_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ValidT1.Tick
        If FindBox1.Text = "" Then
            FindButton1.Enabled = False
            ReplaceButton1.Enabled = False
            ReplaceButton2.Enabled = False
        Else
            FindButton1.Enabled = True
            ReplaceButton1.Enabled = True
            ReplaceButton2.Enabled = True
        End If

    End Sub
#End Region

#Region "....UNDO - REDO onTimer....."

    ''' <summary>
    ''' Undo history for FindBox1. The table holds text and selection snapshots. TextPossitionZ1 is
    ''' the entry now shown, and UndoPossitionZ1 is the newest entry redo may reach.
    ''' TextchangeFlagZ1 skips recording for the TextChanged that an undo or redo causes by setting
    ''' Text.
    ''' </summary>
    Dim UndoTableZ1() As UnDnZ1
    Dim UndoPossitionZ1 As Long
    Dim TextPossitionZ1 As Long
    Dim TextchangeFlagZ1 As Boolean

    ''' <summary>
    ''' Selection fields are Long but are filled from Integer properties and narrowed back
    ''' implicitly when restored.
    ''' </summary>
    Private Structure UnDnZ1
        Public uTextZ1 As String
        Public uSelstartZ1 As Long
        Public uSellengthZ1 As Long
    End Structure

    ''' <summary>
    ''' Entry 0 is never filled, so its text is Nothing and undoing down to it leaves FindBox1
    ''' empty. The flag must be set before Text changes, because the assignment raises TextChanged
    ''' right away.
    ''' </summary>
    Private Sub UndoZ1()
        If TextPossitionZ1 <> 0 Then
            TextchangeFlagZ1 = True 'Set flag to ignore FindBox1b_TextChanged
            TextPossitionZ1 = TextPossitionZ1 - 1
            FindBox1.Text = UndoTableZ1(TextPossitionZ1).uTextZ1
            FindBox1.SelectionStart = UndoTableZ1(TextPossitionZ1).uSelstartZ1
            FindBox1.SelectionLength = UndoTableZ1(TextPossitionZ1).uSellengthZ1
            FindBox1.ScrollToCaret()
        End If
    End Sub

    ''' <summary>
    ''' Redo can only move up to UndoPossitionZ1, which the most recent recorded edit set.
    ''' </summary>
    Private Sub RedoZ1()
        If TextPossitionZ1 < UndoPossitionZ1 Then
            TextchangeFlagZ1 = True 'Set flag to ignore FindBox1b_TextChanged
            TextPossitionZ1 = TextPossitionZ1 + 1
            FindBox1.Text = UndoTableZ1(TextPossitionZ1).uTextZ1
            FindBox1.SelectionStart = UndoTableZ1(TextPossitionZ1).uSelstartZ1
            FindBox1.SelectionLength = UndoTableZ1(TextPossitionZ1).uSellengthZ1
            FindBox1.ScrollToCaret()
        End If
    End Sub

    ''' <summary>
    ''' Each recorded edit becomes the entry after the current one and the newest reachable entry.
    ''' Example: entries 1 to 5, undo twice to 3, then type: the position becomes 4, the array is
    ''' cut to slots 0 to 4, and the old entry 5 is gone.
    ''' </summary>
    Private Sub FindBox1b_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindBox1.TextChanged

        If TextchangeFlagZ1 = False Then

            TextPossitionZ1 = TextPossitionZ1 + 1 'Increment UndoArray Counter
            ' ReDim Preserve sizes the array to exactly TextPossitionZ1 + 1 slots. It grows by one
            ' on a normal edit and shrinks after an undo, copying the kept entries each time.
            ReDim Preserve UndoTableZ1(TextPossitionZ1) 'Increment UndoTableZ1 array
            UndoPossitionZ1 = TextPossitionZ1 'Increment Variable(Undoable possitions)
            'Now fill UndoTableZ1 array with data
            UndoTableZ1(TextPossitionZ1).uSellengthZ1 = FindBox1.SelectionLength
            UndoTableZ1(TextPossitionZ1).uSelstartZ1 = FindBox1.SelectionStart
            UndoTableZ1(TextPossitionZ1).uTextZ1 = FindBox1.Text
        Else
            TextchangeFlagZ1 = False ' flag resets
        End If

    End Sub

    ''' <summary>
    ''' Same history scheme for ReplaceBox1, with its own table, positions and flag.
    ''' </summary>
    Dim UndoTableZ2() As UnDnZ2
    Dim UndoPossitionZ2 As Long
    Dim TextPossitionZ2 As Long
    Dim TextchangeFlagZ2 As Boolean

    Private Structure UnDnZ2
        Public uTextZ2 As String
        Public uSelstartZ2 As Long
        Public uSellengthZ2 As Long
    End Structure

    Private Sub UndoZ2()
        If TextPossitionZ2 <> 0 Then
            TextchangeFlagZ2 = True 'Set flag to ignore ReplaceBox1_TextChanged
            TextPossitionZ2 = TextPossitionZ2 - 1
            ReplaceBox1.Text = UndoTableZ2(TextPossitionZ2).uTextZ2
            ReplaceBox1.SelectionStart = UndoTableZ2(TextPossitionZ2).uSelstartZ2
            ReplaceBox1.SelectionLength = UndoTableZ2(TextPossitionZ2).uSellengthZ2
            ReplaceBox1.ScrollToCaret()
        End If
    End Sub

    Private Sub RedoZ2()
        If TextPossitionZ2 < UndoPossitionZ2 Then
            TextchangeFlagZ2 = True 'Set flag to ignore ReplaceBox1_TextChanged
            TextPossitionZ2 = TextPossitionZ2 + 1
            ReplaceBox1.Text = UndoTableZ2(TextPossitionZ2).uTextZ2
            ReplaceBox1.SelectionStart = UndoTableZ2(TextPossitionZ2).uSelstartZ2
            ReplaceBox1.SelectionLength = UndoTableZ2(TextPossitionZ2).uSellengthZ2
            ReplaceBox1.ScrollToCaret()
        End If
    End Sub

    ''' <summary>
    ''' Records ReplaceBox1 edits exactly as FindBox1b_TextChanged does for FindBox1, including
    ''' dropping redo entries when typing after an undo.
    ''' </summary>
    Private Sub ReplaceBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReplaceBox1.TextChanged

        If TextchangeFlagZ2 = False Then

            TextPossitionZ2 = TextPossitionZ2 + 1 'Increment UndoArray Counter
            ReDim Preserve UndoTableZ2(TextPossitionZ2) 'Increment UndoTableZ2 array
            UndoPossitionZ2 = TextPossitionZ2 'Increment Variable(Undoable possitions)
            'Now fill UndoTableZ2 array with data
            UndoTableZ2(TextPossitionZ2).uSellengthZ2 = ReplaceBox1.SelectionLength
            UndoTableZ2(TextPossitionZ2).uSelstartZ2 = ReplaceBox1.SelectionStart
            UndoTableZ2(TextPossitionZ2).uTextZ2 = ReplaceBox1.Text
        Else
            TextchangeFlagZ2 = False ' flag resets
        End If

    End Sub

    ''' <summary>
    ''' Undo is enabled only for the focused box when that box is not empty and its table has
    ''' entries. An empty box disables Undo even when history exists.
    ''' </summary>
    Private Sub TUndoT1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TUndoT1.Tick
        ' Functions :  1. If active control not textbox disables undo/redo actions on toolbar & mainmenu
        '              2. If activecontrol textbox1 shows undo/redo actions if undo/unredo list = true
        '              3. If activecontrol textbox2 shows undo/redo actions if undo/unredo list = true

        Try
            Dim EnableUndoCountZ As Integer = 0
            If FindBox1.Focused = True Then 'and focus in FindBox1
                If FindBox1.Text <> "" Then 'check if content string
                    ' Before the first recorded edit the table is Nothing, and Count throws; the
                    ' Catch below then disables both Undo items.
                    Dim UndoCount As Integer = UndoTableZ1.Count ' Must contain a text stroke not just - string length
                    If UndoCount >= 1 Then
                        UndoToolStripMenuItem.Enabled = True
                        UndoToolStripMenuItem1.Enabled = True
                        EnableUndoCountZ = EnableUndoCountZ + 1
                    End If
                End If
            ElseIf ReplaceBox1.Focused = True Then ' if focus in Replaceboox1
                If ReplaceBox1.Text <> "" Then 'check if content string
                    Dim UndoCount As Integer = UndoTableZ2.Count ' Must contain a text stroke not just - string length
                    If UndoCount >= 1 Then
                        UndoToolStripMenuItem.Enabled = True
                        UndoToolStripMenuItem1.Enabled = True
                        EnableUndoCountZ = EnableUndoCountZ + 1
                    End If
                End If
            End If
            If EnableUndoCountZ = 0 Then
                UndoToolStripMenuItem.Enabled = False
                UndoToolStripMenuItem1.Enabled = False

            End If
        Catch ex As Exception
            UndoToolStripMenuItem.Enabled = False
            UndoToolStripMenuItem1.Enabled = False
        End Try

        ' Disable or enable Findbox1.redo actions
        Dim EnableRedoCountZ As Integer = 0
        ' Redo depends only on the two positions, not on the table, so it is decided outside the
        ' Try.
        If FindBox1.Focused = True Then
            If TextPossitionZ1 < UndoPossitionZ1 Then
                RedoToolStripMenuItem.Enabled = True
                RedoToolStripMenuItem1.Enabled = True
                EnableRedoCountZ = EnableRedoCountZ + 1
            End If
        ElseIf ReplaceBox1.Focused = True Then
            If TextPossitionZ2 < UndoPossitionZ2 Then
                RedoToolStripMenuItem.Enabled = True
                RedoToolStripMenuItem1.Enabled = True
                EnableRedoCountZ = EnableRedoCountZ + 1
            End If
        End If
        If EnableRedoCountZ = 0 Then
            RedoToolStripMenuItem.Enabled = False
            RedoToolStripMenuItem1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Sends the action to whichever of the two boxes has focus; with neither focused, nothing
    ''' happens.
    ''' </summary>
    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        If FindBox1.Focused = True Then
            UndoZ1()
        ElseIf ReplaceBox1.Focused = True Then
            UndoZ2()
        End If
    End Sub

    Private Sub RedoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem.Click
        If FindBox1.Focused = True Then
            RedoZ1()
        ElseIf ReplaceBox1.Focused = True Then
            RedoZ2()
        End If
    End Sub

    ''' <summary>
    ''' Same dispatch for the second Undo and Redo items, so both menus act on the same history.
    ''' </summary>
    Private Sub UndoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem1.Click
        If FindBox1.Focused = True Then
            UndoZ1()
        ElseIf ReplaceBox1.Focused = True Then
            UndoZ2()
        End If
    End Sub
    Private Sub RedoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem1.Click
        If FindBox1.Focused = True Then
            RedoZ1()
        ElseIf ReplaceBox1.Focused = True Then
            RedoZ2()
        End If
    End Sub

#End Region  '....UNDO - REDO onTimer.....

    Private Sub TUndoT1_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TUndoT1.Tick

    End Sub
End Class
