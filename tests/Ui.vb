Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs every test body on one STA thread, where the program's default form instances live, with
''' the settings under a fresh folder. Start gives a new main window set up the way Form1_Load sets
''' it up behind its trial-date check, without showing it. Answer closes the next modal dialog from
''' inside its own loop.
''' </summary>
Module Ui
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private UiThread As Thread
    Friend ReadOnly Home As String = Path.Combine(Path.GetTempPath(), "tz-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Answers As New Queue(Of Action(Of Form))
    Private ReadOnly Answered As New HashSet(Of Form)
    Private WithEvents AnswerTimer As Windows.Forms.Timer
    ''' <summary>The text of each message box answered, in order.</summary>
    Friend ReadOnly Messages As New List(Of String)

    ' The program's own windows reach each other through these default instances.
    ReadOnly Property Form2 As TextZilla.Form2
        Get
            Return TextZilla.My.MyProject.Forms.Form2
        End Get
    End Property

    ReadOnly Property Form3 As TextZilla.Form3
        Get
            Return TextZilla.My.MyProject.Forms.Form3
        End Get
    End Property

    ReadOnly Property Preferences1 As TextZilla.Preferences1
        Get
            Return TextZilla.My.MyProject.Forms.Preferences1
        End Get
    End Property

    ReadOnly Property Startup1 As TextZilla.Startup1
        Get
            Return TextZilla.My.MyProject.Forms.Startup1
        End Get
    End Property

    Sub Run(body As Action)
        SyncLock Work
            If UiThread Is Nothing Then
                Directory.CreateDirectory(Home)
                Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(Home, "config"))
                UiThread = New Thread(Sub()
                                          For Each item In Work.GetConsumingEnumerable()
                                              item()
                                          Next
                                      End Sub)
                UiThread.SetApartmentState(ApartmentState.STA)
                UiThread.IsBackground = True
                UiThread.Start()
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            Work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ex
                         End Try
                         done.Set()
                     End Sub)
            If Not done.Wait(TimeSpan.FromSeconds(90)) Then Throw New TimeoutException("The test did not finish: a dialog was left open.")
        End Using
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' A fresh Form1 with default settings: the folders, CreateSettings and ReadSettings as in
    ''' Form1_Load. Windows left open by an earlier test are closed first.
    ''' </summary>
    Function Start() As Form1
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            open.Close()
        Next
        Answers.Clear()
        Messages.Clear()
        Clipboard.Clear()
        TextZilla.My.MyProject.Forms.Form1 = Nothing
        Dim f As Form1 = TextZilla.My.MyProject.Forms.Form1
        Dim appData As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        If Directory.Exists(Path.Combine(appData, f.CompanyFolder)) Then Directory.Delete(Path.Combine(appData, f.CompanyFolder), True)
        Directory.CreateDirectory(Path.Combine(appData, f.CompanyFolder, f.AppFolder))
        B01_Settings.CreateSettings()
        B02_Read.ReadSettings()
        Return f
    End Function

    ''' <summary>A new tab holding the text, focused as the user's caret would be.</summary>
    Function NewDoc(f As Form1, text As String) As RichTextBox
        f.NewToolStripMenuItem.PerformClick()
        Dim box As RichTextBox = f.TabControl1.SelectedTab.Controls(0)
        box.Text = text
        f.ActiveControl = box
        Return box
    End Function

    ''' <summary>Clicks a menu item or button that the polling timers, which do not tick here, left disabled.</summary>
    Sub Click(item As ToolStripItem)
        item.Enabled = True
        item.PerformClick()
    End Sub

    ''' <summary>A file in this run's folder holding the text.</summary>
    Function TempFile(name As String, Optional text As String = Nothing) As String
        Dim file As String = Path.Combine(Home, name)
        If text IsNot Nothing Then IO.File.WriteAllText(file, text)
        Return file
    End Function

    ''' <summary>Calls a handler or member that the form keeps private.</summary>
    Function Fire(target As Object, name As String, ParamArray args() As Object) As Object
        Dim member As MethodInfo = target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        If args.Length = 0 AndAlso member.GetParameters().Length = 2 Then args = {target, EventArgs.Empty}
        Return member.Invoke(target, args)
    End Function

    Sub Answer(result As DialogResult)
        Enqueue(Sub(dialog) dialog.DialogResult = result)
    End Sub

    ''' <summary>
    ''' Types the path (or several quoted names) into a file dialog and presses its button; then runs
    ''' after, before the program reads the answer.
    ''' </summary>
    Sub AnswerFile(fileName As String, Optional after As Action = Nothing)
        Enqueue(Sub(dialog)
                    dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                    dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
                    If after IsNot Nothing Then after()
                End Sub)
    End Sub

    ''' <summary>Picks a basic colour in a colour dialog and presses OK.</summary>
    Sub AnswerColour(colour As Color)
        Enqueue(Sub(dialog)
                    Dim basic As Control = dialog.Controls.Cast(Of Control)().First(Function(c) c.GetType().Name = "BaseColorControl")
                    Dim cell As Control = basic.Controls.Cast(Of Control)().First(Function(c) CType(c.GetType().GetProperty("InternalColor", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(c), Color).ToArgb() = colour.ToArgb())
                    Fire(cell, "OnClick", EventArgs.Empty)
                    dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                End Sub)
    End Sub

    Sub Enqueue(act As Action(Of Form))
        Answers.Enqueue(act)
        If AnswerTimer Is Nothing Then AnswerTimer = New Windows.Forms.Timer With {.Interval = 100}
        AnswerTimer.Start()
    End Sub

    Private Sub AnswerTimer_Tick(sender As Object, e As EventArgs) Handles AnswerTimer.Tick
        Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal AndAlso Not Answered.Contains(x))
        If dialog Is Nothing OrElse Answers.Count = 0 Then Return
        Answered.Add(dialog)
        Dim text As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        If text IsNot Nothing Then Messages.Add(text.GetValue(dialog))
        Answers.Dequeue()(dialog)
        If Answers.Count = 0 Then AnswerTimer.Stop()
    End Sub
End Module
