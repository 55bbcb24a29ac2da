Namespace My

    Partial Friend Class MyApplication

        ' Form2 and Form3 reach the main window through the default instance, so that instance runs.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.TextZilla.Form1
        End Sub

    End Class

End Namespace
