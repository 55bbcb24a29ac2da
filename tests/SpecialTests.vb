Imports System.Reflection

''' <summary>
''' Each test fills SpecialCombo1 through the form's commands and checks the entry it gains.
''' </summary>
Public Class SpecialTests

    ''' <summary>
    ''' The newest entry is always the last item; on an empty list the index is -1 and the call
    ''' throws.
    ''' </summary>
    Private Shared Function Added(f As Form1) As String
        Return f.SpecialCombo1.Items(f.SpecialCombo1.Items.Count - 1)
    End Function

    <Fact>
    Sub DateAndTime_GoIntoTheSpecialBoxInTheChosenLanguage()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim now As DateTime = DateTime.Now
                   Click(f.GetDateToolStripMenuItem)
                   Assert.Equal(now.ToShortDateString(), Added(f))
                   Click(f.GetTimeToolStripMenuItem)
                   ' The added time is parsed and formatted again, so the check depends on its
                   ' short-time format and not on the minute the test runs.
                   Assert.Equal(DateTime.Parse(Added(f)).ToShortTimeString(), Added(f))
                   ' After choosing language 1 only that menu item stays checked, and the month
                   ' and weekday that follow come out as es-ES names.
                   f.DateLanguage1ToolStripMenuItem.PerformClick()
                   Assert.Equal({False, True}, {f.DateLanguage0ToolStripMenuItem.Checked, f.DateLanguage1ToolStripMenuItem.Checked})
                   Click(f.GetMonthToolStripMenuItem)
                   Assert.Equal(f.GetMonth(now.Month), Added(f))
                   Assert.Equal(New Globalization.CultureInfo("es-ES").DateTimeFormat.GetMonthName(now.Month), Added(f))
                   Click(f.GetDayWeekToolStripMenuItem)
                   Assert.Equal(New Globalization.CultureInfo("es-ES").DateTimeFormat.GetDayName(now.DayOfWeek), Added(f))
                   ' Date, time, month and weekday give four items, and the one added last is
                   ' selected.
                   Assert.Equal(4, f.SpecialCombo1.Items.Count)
                   Assert.Equal(3, f.SpecialCombo1.SelectedIndex)
               End Sub)
    End Sub

    <Fact>
    Sub MonthAndWeekdayNames_FollowEachLanguageAndNothingOutOfRange()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim names As New List(Of String)
                   ' The languages are tried in order, and "9" lies outside the known ones, so it
                   ' yields four empty strings.
                   For Each language As String In {"0", "1", "2", "3", "9"}
                       ' set011 is shared and read at each call, so changing it alters the very
                       ' next names returned.
                       B02_Read.set011 = language
                       ' GetDayWeek counts from 1 for Sunday to 7 for Saturday.
                       names.AddRange({f.GetMonth(1), f.GetMonth(12), f.GetDayWeek(1), f.GetDayWeek(7)})
                   Next
                   Assert.Equal({"January", "December", "Sunday", "Saturday", "enero", "diciembre", "domingo", "sábado",
                                 "janvier", "décembre", "dimanche", "samedi", "1月", "12月", "日曜日", "土曜日", "", "", "", ""}, names)
                   B02_Read.set011 = "0"
                   ' Month 0 and 13 and day 0 and 8 fall outside the ranges and give empty
                   ' strings, not an exception.
                   Assert.Equal({"", "", "", ""}, {f.GetMonth(0), f.GetMonth(13), f.GetDayWeek(0), f.GetDayWeek(8)})
               End Sub)
    End Sub

    <Fact>
    Sub Symbols_HtmlCodesAndSelectedTextAreAddedAndTheChosenEntryDeleted()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   ' As Form1_Load fills the pickers from ListBoxC1 and then lets them add.
                   For Each picker As ToolStripComboBox In {f.ASCIIStripComboBox1, f.HTMLStripComboBox1}
                       picker.Items.AddRange(f.ListBoxC1.Items.Cast(Of Object)().ToArray())
                       picker.SelectedIndex = 0
                   Next
                   ' Selecting index 0 before the start flags are set adds nothing to
                   ' SpecialCombo1.
                   Assert.Equal(0, f.SpecialCombo1.Items.Count)
                   For Each started As String In {"Start1", "Start2"}
                       ' Setting the private Start1 and Start2 flags is what makes later picker
                       ' selections add entries.
                       GetType(Form1).GetField(started, BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, True)
                   Next
                   ' Index 3 of the ASCII picker adds "#", while index 0 below adds a single
                   ' space.
                   f.ASCIIStripComboBox1.SelectedIndex = 3
                   Assert.Equal("#", Added(f))
                   ' The HTML picker adds the entry at the same index of ListBoxH1, not the text
                   ' shown in the picker.
                   f.HTMLStripComboBox1.SelectedIndex = 3
                   Assert.Equal(f.ListBoxH1.Items(3), Added(f))
                   f.ASCIIStripComboBox1.SelectedIndex = 0
                   Assert.Equal(" ", Added(f))
                   Dim box As RichTextBox = Ui.NewDoc(f, "keep this")
                   ' Characters 5 to 8 of "keep this" are "this".
                   box.Select(5, 4)
                   Click(f.AddSpecialToolStripMenuItem)
                   Assert.Equal("this", Added(f))
                   ' The timers do not tick here, so the tick that enables the delete button is
                   ' called directly.
                   Fire(f, "SpecialDelT1_Tick")
                   Assert.True(f.DelButton1.Enabled)
                   ' The list is now "#", the HTML code, " " and "this"; index 1 removes the HTML
                   ' code.
                   f.SpecialCombo1.SelectedIndex = 1
                   Fire(f, "DelButton1_Click")
                   Assert.Equal({"#", " ", "this"}, f.SpecialCombo1.Items.Cast(Of String)().ToArray())
               End Sub)
    End Sub

    <Fact>
    Sub Colours_OfTheSelectionAsHtmlRgbAndHsv()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.Start()
                   Dim box As RichTextBox = Ui.NewDoc(f, "orange")
                   box.SelectAll()
                   box.SelectionColor = Color.FromArgb(255, 128, 0)
                   Click(f.GetColor1ToolStripMenuItem)
                   Assert.Equal("#FF8000", Added(f))
                   Click(f.GetColor2ToolStripMenuItem)
                   Assert.Equal("(255, 128, 0)", Added(f))
                   Click(f.GetColor3ToolStripMenuItem)
                   ' Hue is 60 × (128 − 0) / (255 − 0) ≈ 30.12, saturation (255 − 0) / 255 = 100
                   ' and value 255 / 255 = 100, each written with the current culture's "0.00"
                   ' format.
                   Assert.Equal("(" & 30.12.ToString("0.00") & ", " & 100.ToString("0.00") & ", " & 100.ToString("0.00") & ")", Added(f))
               End Sub)
    End Sub

End Class
