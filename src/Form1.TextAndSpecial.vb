' Turns the rich text box on the selected tab into toolbar state, status text and small text or
' value actions. Each handler reaches the text through the first control of
' TabControl1.SelectedTab, cast to RichTextBox. The Get... handlers add one string to
' SpecialCombo1 and select it. That string is a date, time, localized month or weekday name, or
' the selection's color as hex, RGB or HSV. The language of those names comes from set011, which
' the DateLanguage handlers set and GetMonth and GetDayWeek read. The set001, set007, set008 and
' set009 flags pick between prompting or not, and between bracketed or bare output formats.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Brings the formatting toolbar in line with the caret or selection: a "...b" image shows a
    ''' style or alignment that is on, and the plain image shows it is off. Every
    ''' HorizontalAlignment value (Left, Center, Right) has a case, so exactly one alignment button
    ''' shows its "b" image after a full pass.
    ''' </summary>
    Private Sub RichText_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' If the selection mixes fonts, SelectionFont is Nothing, so the first access to it
            ' throws into the empty Catch and the buttons after that point keep their previous
            ' images.
            Dim rich As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
            TColorStripLabel1.ForeColor = rich.SelectionColor()
            Showing1 = True
            FontToolStripCombo1.Text = rich.SelectionFont.Name
            ' The Single font size is converted to text implicitly, and TSizeBox1 copies that text
            ' rather than the number.
            TSizeToolStripCombo1.Text = rich.SelectionFont.Size
            TSizeBox1.Text = TSizeToolStripCombo1.Text
            If rich.SelectionFont.Bold = True Then
                BoldStripButton1.Image = My.Resources.text_bold_16b
            Else
                BoldStripButton1.Image = My.Resources.text_bold_16
            End If
            If rich.SelectionFont.Italic = True Then
                ItalicStripButton1.Image = My.Resources.text_italic_16b
            Else
                ItalicStripButton1.Image = My.Resources.text_italic_16
            End If
            If rich.SelectionFont.Underline = True Then
                UnderStripButton1.Image = My.Resources.text_underline_16b
            Else
                UnderStripButton1.Image = My.Resources.text_underline_16
            End If
            If rich.SelectionFont.Strikeout = True Then
                StrikeStripButton1.Image = My.Resources.text_strike_16b
            Else
                StrikeStripButton1.Image = My.Resources.text_strike_16
            End If
            If rich.SelectionProtected = True Then
                TProtextStripButton1.Image = My.Resources.text_lock_16
            Else
                TProtextStripButton1.Image = My.Resources.text_unlock_16
            End If
            Select Case (rich.SelectionAlignment)
                Case HorizontalAlignment.Left
                    LeftStripButton1.Image = My.Resources.textalign_left16b
                    CenterStripButton1.Image = My.Resources.textalign_center16
                    RightStripButton1.Image = My.Resources.textalign_right16
                Case HorizontalAlignment.Center
                    LeftStripButton1.Image = My.Resources.textalign_left16
                    CenterStripButton1.Image = My.Resources.textalign_center16b
                    RightStripButton1.Image = My.Resources.textalign_right16
                Case HorizontalAlignment.Right
                    LeftStripButton1.Image = My.Resources.textalign_left16
                    CenterStripButton1.Image = My.Resources.textalign_center16
                    RightStripButton1.Image = My.Resources.textalign_right16b
            End Select
        Catch ex As Exception
        End Try
        ' Reset outside the Try so that an exception above cannot leave Showing1 stuck at True.
        Showing1 = False
        Try
            ' With no tab pages, SelectedTab is Nothing and this cast throws, so the Catch below
            ' also blanks the label in that case.
            Dim rich As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
            If TabControl1.TabPages.Count >= 1 Then
                If rich.Text <> "" Then
                    ' GetLineFromCharIndex is zero-based, and + binds tighter than &, so a caret
                    ' on the third line gives 2 + 1 and the label reads "L:3".
                    ToolStripStatusLabel2.Text = "L:" & rich.GetLineFromCharIndex(rich.SelectionStart) + 1
                Else
                    ToolStripStatusLabel2.Text = ""
                End If
            Else
                ToolStripStatusLabel2.Text = ""
            End If
        Catch ex As Exception
            ToolStripStatusLabel2.Text = ""
        End Try
    End Sub

    ''' <summary>
    ''' The row index and the tab index are assumed to line up one to one, so ListView1 must keep
    ''' one row per tab in tab order.
    ''' </summary>
    Private Sub RichText_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim iRich As Integer = TabControl1.SelectedIndex
        ' Writes "1" into column 1 of the ListView1 row whose index matches the selected tab, once
        ' that row exists: DocOpen adds it only after the text has loaded.
        For b As Integer = 0 To ListView1.Items.Count - 1
            ' Nothing is written when the selected index is -1 or has no matching row, because b
            ' never equals it.
            If b = iRich Then ListView1.Items.Item(iRich).SubItems(1).Text = "1"
        Next
    End Sub

    ''' <summary>
    ''' Sends a formatting-free copy of the whole document to Form3. It selects all the text, copies
    ''' it to the clipboard and pastes it into Form3.TextBox1, which drops the rich formatting.
    ''' Form3's ListView3 then gets one row carrying column 2 of this tab's ListView1 row.
    ''' </summary>
    Private Sub MakePlainTextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MakePlainTextToolStripMenuItem.Click
        Try
            ' When Form3Box1 holds "1", nothing is copied and Form3 is left as it is.
            If Form3Box1.Text = "1" Then Exit Sub

            Dim rich As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
            If My.Computer.Clipboard.ContainsText Then
                ' Cleared first so that only the copy made below is on the clipboard for the paste
                ' into Form3.
                My.Computer.Clipboard.Clear()
            End If
            rich.SelectAll()
            rich.Copy()
            Form3.Show()
            ' Without both stored coordinates, Form3 is placed 100 pixels below this form's top
            ' and centered on it horizontally. For example, Me.Left 100, Me.Width 800 and
            ' Form3.Width 400 give Form3.Left = 100 + 200 = 300.
            If Form3LBox1.Text = "" Or Form3TBox1.Text = "" Then
                Form3.Top = Me.Top + 100
                If Me.Width >= Form3.Width Then
                    Form3.Left = Me.Left + ((Me.Width - Form3.Width) / 2)
                Else
                    ' With Form3 wider than this form, it hangs out evenly on both sides: Me.Width
                    ' 300 and Form3.Width 500 put it 100 pixels left of Me.Left.
                    Form3.Left = Me.Left - ((Form3.Width - Me.Width) / 2)
                End If
            Else
                ' The stored left and top positions are text and are converted implicitly, so text
                ' that is not numeric throws into the silent Catch.
                Form3.Left = Form3LBox1.Text
                Form3.Top = Form3TBox1.Text
            End If
            Form3.ListView3.Items.Clear()
            Dim iTextZ As Integer = TabControl1.SelectedIndex
            With Form3.ListView3.Items.Add("0")
                .SubItems.Add("0")
                .SubItems.Add(ListView1.Items(iTextZ).SubItems(2).Text)
            End With
            Form3.TextBox1.Text = ""
            Form3.TextBox1.Focus()
            Form3.TextBox1.Paste()
            ' Cleared again after the paste so the full document text does not stay on the
            ' clipboard.
            If My.Computer.Clipboard.ContainsText Then
                My.Computer.Clipboard.Clear()
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Setting TopMost to True and then straight back to False raises Form3 above other windows
    ''' without pinning it there.
    ''' </summary>
    Private Sub WindowTextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowTextToolStripMenuItem.Click
        If Form3Box1.Text = "1" Then
            Form3.TopMost = True
            Form3.TopMost = False
        End If
    End Sub

    Private Sub TBulletIndentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBulletIndentToolStripMenuItem.Click
        ' The check is on the focused control, but the bullet is applied to the selected tab's
        ' text box, so focus in a toolbar box makes this a no-op.
        If TypeOf Me.ActiveControl Is RichTextBox Then
            Try
                Dim rich As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
                rich.SelectionBullet = True
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub TBulletUnindentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBulletUnindentToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            Try
                Dim rich As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
                rich.SelectionBullet = False
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Reverses the selected text in place by appending characters from the last to the first. For
    ''' example, "abc" is read as c, b, a and becomes "cba". An empty selection runs the loop zero
    ''' times and leaves the text unchanged.
    ''' </summary>
    Private Sub TextReverseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextReverseToolStripMenuItem.Click
        Try
            Dim rich As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
            Dim Msg As String = rich.SelectedText
            Dim MsgLen As Integer = Len(Msg)
            Dim NewMsg As String = ""
            For i As Integer = MsgLen To 1 Step -1
                NewMsg = NewMsg & Mid(Msg, i, 1)
            Next i
            rich.SelectedText = NewMsg
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the month name for i = 1 (January) through 12 in the language picked by set011: "0"
    ''' English, "1" Spanish, "2" French, "3" Japanese. Any other i or set011 value returns "".
    ''' </summary>
    Function GetMonth(ByVal i As Integer) As String
        GetMonth = ""
        Select Case (set011)
            Case "0"
                Select Case (i)
                    Case 1 : GetMonth = "January"
                    Case 2 : GetMonth = "February"
                    Case 3 : GetMonth = "March"
                    Case 4 : GetMonth = "April"
                    Case 5 : GetMonth = "May"
                    Case 6 : GetMonth = "June"
                    Case 7 : GetMonth = "July"
                    Case 8 : GetMonth = "August"
                    Case 9 : GetMonth = "September"
                    Case 10 : GetMonth = "October"
                    Case 11 : GetMonth = "November"
                    Case 12 : GetMonth = "December"
                End Select
            Case "1"
                Select Case (i)
                    Case 1 : GetMonth = "enero"
                    Case 2 : GetMonth = "febrero"
                    Case 3 : GetMonth = "marzo"
                    Case 4 : GetMonth = "abril"
                    Case 5 : GetMonth = "mayo"
                    Case 6 : GetMonth = "junio"
                    Case 7 : GetMonth = "julio"
                    Case 8 : GetMonth = "agosto"
                    Case 9 : GetMonth = "septiembre"
                    Case 10 : GetMonth = "octubre"
                    Case 11 : GetMonth = "noviembre"
                    Case 12 : GetMonth = "diciembre"
                End Select
            Case "2"
                Select Case (i)
                    Case 1 : GetMonth = "janvier"
                    Case 2 : GetMonth = "février"
                    Case 3 : GetMonth = "mars"
                    Case 4 : GetMonth = "avril"
                    Case 5 : GetMonth = "mai"
                    Case 6 : GetMonth = "juin"
                    Case 7 : GetMonth = "juillet"
                    Case 8 : GetMonth = "août"
                    Case 9 : GetMonth = "septembre"
                    Case 10 : GetMonth = "octobre"
                    Case 11 : GetMonth = "novembre"
                    Case 12 : GetMonth = "décembre"
                End Select
            Case "3"
                Select Case (i)
                    Case 1 : GetMonth = "1月"
                    Case 2 : GetMonth = "2月"
                    Case 3 : GetMonth = "3月"
                    Case 4 : GetMonth = "4月"
                    Case 5 : GetMonth = "5月"
                    Case 6 : GetMonth = "6月"
                    Case 7 : GetMonth = "7月"
                    Case 8 : GetMonth = "8月"
                    Case 9 : GetMonth = "9月"
                    Case 10 : GetMonth = "10月"
                    Case 11 : GetMonth = "11月"
                    Case 12 : GetMonth = "12月"
                End Select
        End Select
    End Function

    ''' <summary>
    ''' Returns the weekday name for i = 1 (Sunday) through 7 (Saturday) in the set011 language, or
    ''' "" when i or set011 is out of range. The 1-based numbering is why the caller adds one to
    ''' DayOfWeek.
    ''' </summary>
    Function GetDayWeek(ByVal i As Integer) As String
        GetDayWeek = ""
        Select Case (set011)
            Case "0"
                Select Case (i)
                    Case 1 : GetDayWeek = "Sunday"
                    Case 2 : GetDayWeek = "Monday"
                    Case 3 : GetDayWeek = "Tuesday"
                    Case 4 : GetDayWeek = "Wednesday"
                    Case 5 : GetDayWeek = "Thursday"
                    Case 6 : GetDayWeek = "Friday"
                    Case 7 : GetDayWeek = "Saturday"
                End Select
            Case "1"
                Select Case (i)
                    Case 1 : GetDayWeek = "domingo"
                    Case 2 : GetDayWeek = "lunes"
                    Case 3 : GetDayWeek = "martes"
                    Case 4 : GetDayWeek = "miércoles"
                    Case 5 : GetDayWeek = "jueves"
                    Case 6 : GetDayWeek = "viernes"
                    Case 7 : GetDayWeek = "sábado"
                End Select
            Case "2"
                Select Case (i)
                    Case 1 : GetDayWeek = "dimanche"
                    Case 2 : GetDayWeek = "lundi"
                    Case 3 : GetDayWeek = "mardi"
                    Case 4 : GetDayWeek = "mercredi"
                    Case 5 : GetDayWeek = "jeudi"
                    Case 6 : GetDayWeek = "vendredi"
                    Case 7 : GetDayWeek = "samedi"
                End Select
            Case "3"
                Select Case (i)
                    Case 1 : GetDayWeek = "日曜日"
                    Case 2 : GetDayWeek = "月曜日"
                    Case 3 : GetDayWeek = "火曜日"
                    Case 4 : GetDayWeek = "水曜日"
                    Case 5 : GetDayWeek = "木曜日"
                    Case 6 : GetDayWeek = "金曜日"
                    Case 7 : GetDayWeek = "土曜日"
                End Select
        End Select
    End Function

    Private Sub SearchGoogleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchGoogleToolStripMenuItem.Click
        Try
            Dim rich As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
            ' EscapeDataString percent-encodes the selection so it can sit in the q parameter; for
            ' example, "a b&c" becomes "a%20b%26c".
            Dim iSrchSel As String = Uri.EscapeDataString(rich.SelectedText)
            ' When set001 is "1", the browser opens straight away; any other value asks for
            ' confirmation first.
            If set001 = "1" Then
                System.Diagnostics.Process.Start("http://www.google.com/search?q=" & iSrchSel)
            Else
                Dim result As Integer _
                 = MessageBox.Show("Access Google to search for the text selection?", "Accessing the web", _
                 MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result = DialogResult.Yes Then
                    System.Diagnostics.Process.Start("http://www.google.com/search?q=" & iSrchSel)
                End If
            End If
        Catch ex As Exception
            ' A failed cast or a failed browser launch is reported rather than swallowed.
            MsgBox("An error has occured: " & ex.Message)
        End Try
    End Sub

    Private Sub SearchBingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchBingToolStripMenuItem.Click
        Try
            Dim rich As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
            ' Same path as the Google handler: the escaped selection goes into the q parameter,
            ' and the set001 flag decides whether to prompt first.
            Dim iSrchSel As String = Uri.EscapeDataString(rich.SelectedText)
            If set001 = "1" Then
                System.Diagnostics.Process.Start("http://www.bing.com/search?q=" & iSrchSel)
            Else
                Dim result As Integer _
                 = MessageBox.Show("Access Bing to search for the text selection?", "Accessing the web", _
                 MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result = DialogResult.Yes Then
                    System.Diagnostics.Process.Start("http://www.bing.com/search?q=" & iSrchSel)
                End If
            End If
        Catch ex As Exception
            MsgBox("An error has occured: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The four DateLanguage handlers each set set011 to their own digit and tick only their own
    ''' item, so the menu always shows one language checked. The choice only affects later calls to
    ''' GetMonth and GetDayWeek; values already in SpecialCombo1 stay as they are.
    ''' </summary>
    Private Sub DateLanguage0ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateLanguage0ToolStripMenuItem.Click
        set011 = "0"
        DateLanguage0ToolStripMenuItem.Checked = True
        DateLanguage1ToolStripMenuItem.Checked = False
        DateLanguage2ToolStripMenuItem.Checked = False
        DateLanguage3ToolStripMenuItem.Checked = False
    End Sub

    Private Sub DateLanguage1ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateLanguage1ToolStripMenuItem.Click
        set011 = "1"
        DateLanguage0ToolStripMenuItem.Checked = False
        DateLanguage1ToolStripMenuItem.Checked = True
        DateLanguage2ToolStripMenuItem.Checked = False
        DateLanguage3ToolStripMenuItem.Checked = False
    End Sub

    Private Sub DateLanguage2ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateLanguage2ToolStripMenuItem.Click
        set011 = "2"
        DateLanguage0ToolStripMenuItem.Checked = False
        DateLanguage1ToolStripMenuItem.Checked = False
        DateLanguage2ToolStripMenuItem.Checked = True
        DateLanguage3ToolStripMenuItem.Checked = False
    End Sub

    Private Sub DateLanguage3ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateLanguage3ToolStripMenuItem.Click
        set011 = "3"
        DateLanguage0ToolStripMenuItem.Checked = False
        DateLanguage1ToolStripMenuItem.Checked = False
        DateLanguage2ToolStripMenuItem.Checked = False
        DateLanguage3ToolStripMenuItem.Checked = True
    End Sub

    Private Sub InsertDateToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetDateToolStripMenuItem.Click
        Try
            Dim datum As DateTime = DateTime.Now
            ' The short date follows the current culture's format and not set011. Each click adds
            ' a new item, even if an identical one is already in the list.
            SpecialCombo1.Items.Add(datum.ToShortDateString)
            SpecialCombo1.SelectedIndex = (SpecialCombo1.Items.Count - 1)
        Catch ex As Exception
            MsgBox("An error has occured: " & ex.Message)
        End Try
    End Sub

    Private Sub InsertTimeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetTimeToolStripMenuItem.Click
        Try
            Dim datum As DateTime = DateTime.Now
            SpecialCombo1.Items.Add(datum.ToShortTimeString)
            SpecialCombo1.SelectedIndex = (SpecialCombo1.Items.Count - 1)
        Catch ex As Exception
            MsgBox("An error has occured: " & ex.Message)
        End Try
    End Sub

    Private Sub InsertMonthToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetMonthToolStripMenuItem.Click
        Try
            Dim datum As DateTime = DateTime.Now
            ' If set011 holds none of "0" to "3", GetMonth returns "" and an empty item is added
            ' and selected.
            SpecialCombo1.Items.Add(GetMonth(datum.Month))
            SpecialCombo1.SelectedIndex = (SpecialCombo1.Items.Count - 1)
        Catch ex As Exception
            MsgBox("An error has occured: " & ex.Message)
        End Try
    End Sub

    Private Sub InsertDayWeekToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetDayWeekToolStripMenuItem.Click
        Try
            Dim datum As DateTime = DateTime.Now
            ' DayOfWeek counts Sunday as 0, and GetDayWeek counts it as 1. For example, Wednesday
            ' is 3 and becomes 4, which gives "Wednesday" under set011 "0".
            SpecialCombo1.Items.Add(GetDayWeek(datum.DayOfWeek + 1))
            SpecialCombo1.SelectedIndex = (SpecialCombo1.Items.Count - 1)
        Catch ex As Exception
            MsgBox("An error has occured: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' GetRGBr, GetRGBg and GetRGBb give the 0 to 255 channel values as decimal text; pure red
    ''' yields "255", "0" and "0".
    ''' </summary>
    Private Function GetRGBr(ByVal myColor As Color) As String
        GetRGBr = myColor.R.ToString
    End Function

    Private Function GetRGBg(ByVal myColor As Color) As String
        GetRGBg = myColor.G.ToString
    End Function

    Private Function GetRGBb(ByVal myColor As Color) As String
        GetRGBb = myColor.B.ToString
    End Function

    ''' <summary>
    ''' The GetHSB functions use the Color methods: hue is in degrees from 0 to 360, while
    ''' saturation and brightness are fractions from 0 to 1 on the HSL model. Their scale differs
    ''' from the 0 to 100 percentages that xGetHSV returns.
    ''' </summary>
    Private Function GetHSBh(ByVal myColor As Color) As String
        GetHSBh = myColor.GetHue.ToString
    End Function

    Private Function GetHSBs(ByVal myColor As Color) As String
        GetHSBs = myColor.GetSaturation.ToString
    End Function

    Private Function GetHSBb(ByVal myColor As Color) As String
        GetHSBb = myColor.GetBrightness.ToString
    End Function

    ''' <summary>
    ''' Computes HSV and returns an array of hue in degrees (0 to 360), saturation (0 to 100) and
    ''' value (0 to 100). With max and min being the largest and smallest channel, hue depends on
    ''' which channel is largest, saturation is (max - min) * 100 / max, and value is max * 100 /
    ''' 255.
    ''' </summary>
    Private Function xGetHSV(ByVal myColor As Color) As Double()
        Dim red As Integer = myColor.R
        Dim green As Integer = myColor.G
        Dim blue As Integer = myColor.B
        Dim colorsList As New List(Of Integer)
        colorsList.Add(red)
        colorsList.Add(green)
        colorsList.Add(blue)
        Dim maxValue As Integer = colorsList.Max
        Dim minValue As Integer = colorsList.Min
        Dim H As Double
        ' Ties go to the first test, so a color with red equal to green takes the red branch. For
        ' example, (255, 255, 0) gives H = 60 * 255 / 255 = 60. Orange (255, 128, 0) gives H = 60
        ' * 128 / 255 ≈ 30.12.
        If maxValue = red Then
            H = 60 * (green - blue) / (maxValue - minValue)
        ElseIf maxValue = green Then
            ' Blue (0, 0, 255) fails the red and green tests and lands in the last branch with H =
            ' 0 + 240 = 240.
            H = 60 * (blue - red) / (maxValue - minValue) + 120
        ElseIf maxValue = blue Then
            H = 60 * (red - green) / (maxValue - minValue) + 240
        End If
        If H < 0 Then
            ' A negative hue from the red branch is wrapped into range. For example, (255, 0, 128)
            ' gives -30.12, which becomes 329.88.
            H += 360
        ElseIf H >= 0 Then
            H = H
        Else
            H = 0
        End If
        ' Both operands are Integer, but / returns Double, so no precision is lost. Orange (255,
        ' 128, 0) gives S = 255 * 100 / 255 = 100 and V = 100.
        Dim S As Double = (maxValue - minValue) * 100 / maxValue
        If S >= 0 Then
            S = S
        Else
            S = 0
        End If
        Dim V As Double = maxValue * 100 / 255
        If V >= 0 Then
            V = V
        Else
            V = 0
        End If
        Dim HSB(2) As Double
        HSB(0) = H
        HSB(1) = S
        HSB(2) = V
        xGetHSV = HSB
    End Function

    Private Sub GetColor1ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetColor1ToolStripMenuItem.Click
        Try
            Dim rich As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox) 'Test RichTextBox Color
            Dim tColor As System.Drawing.Color = rich.SelectionColor
            Dim htmColor As String
            ' set007 "1" only adds the leading "#"; the hex digits are the same in both branches.
            If set007 = "1" Then
                Dim cARGB As Int32 = tColor.ToArgb()
                ' Hex of the signed ARGB value keeps the last six digits, which are RRGGBB. An
                ' opaque red has ARGB FFFF0000, so the result is "FF0000". The alpha byte is
                ' dropped.
                htmColor = Microsoft.VisualBasic.Right(Hex(cARGB), 6)
                ' A mixed-color selection gives an empty color whose ARGB is 0, so Hex returns
                ' "0". That is shorter than six digits, so it is reported and nothing is added.
                If Len(htmColor) < 6 Then
                    MsgBox("An error has occured: The text selection may contain more than 1 color.")
                    Exit Sub
                End If
                SpecialCombo1.Items.Add("#" & htmColor)
                SpecialCombo1.SelectedIndex = (SpecialCombo1.Items.Count - 1)
            Else
                Dim cARGB As Int32 = tColor.ToArgb()
                htmColor = Microsoft.VisualBasic.Right(Hex(cARGB), 6)
                If Len(htmColor) < 6 Then
                    MsgBox("An error has occured: The text selection may contain more than 1 color.")
                    Exit Sub
                End If
                SpecialCombo1.Items.Add(htmColor)
                SpecialCombo1.SelectedIndex = (SpecialCombo1.Items.Count - 1)
            End If
        Catch ex As Exception
            MsgBox("An error has occured: " & ex.Message)
        End Try
    End Sub

    Private Sub GetColor2ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetColor2ToolStripMenuItem.Click
        Try
            Dim rich As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
            Dim tColor As System.Drawing.Color = rich.SelectionColor
            If set008 = "1" Then
                ' set008 "1" puts brackets around the triple, for example "(255, 0, 0)"; otherwise
                ' the item reads "255, 0, 0".
                SpecialCombo1.Items.Add("(" & GetRGBr(tColor) & ", " & _
                GetRGBg(tColor) & ", " & GetRGBb(tColor) & ")")
                SpecialCombo1.SelectedIndex = (SpecialCombo1.Items.Count - 1)
            Else
                SpecialCombo1.Items.Add(GetRGBr(tColor) & ", " & _
                GetRGBg(tColor) & ", " & GetRGBb(tColor))
                SpecialCombo1.SelectedIndex = (SpecialCombo1.Items.Count - 1)
            End If
        Catch ex As Exception
            MsgBox("An error has occured: " & ex.Message)
        End Try
    End Sub

    Private Sub GetColor3ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetColor3ToolStripMenuItem.Click
        Try
            Dim rich As RichTextBox = CType(TabControl1.SelectedTab.Controls(0), RichTextBox)
            Dim tColor As System.Drawing.Color = rich.SelectionColor
            ' The values come from xGetHSV, not from the GetHSB helpers. Each is formatted to two
            ' decimals, so orange reads "30.12, 100.00, 100.00", with brackets when set009 is "1".
            Dim hsv As Double() = xGetHSV(tColor)
            If set009 = "1" Then
                SpecialCombo1.Items.Add("(" & hsv(0).ToString("0.00") & ", " & _
                hsv(1).ToString("0.00") & ", " & hsv(2).ToString("0.00") & ")")
                SpecialCombo1.SelectedIndex = (SpecialCombo1.Items.Count - 1)
            Else
                SpecialCombo1.Items.Add(hsv(0).ToString("0.00") & ", " & _
                hsv(1).ToString("0.00") & ", " & hsv(2).ToString("0.00"))
                SpecialCombo1.SelectedIndex = (SpecialCombo1.Items.Count - 1)
            End If
        Catch ex As Exception
            MsgBox("An error has occured: " & ex.Message)
        End Try
    End Sub

End Class
