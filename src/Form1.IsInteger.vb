Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True only for whole-number text that CInt takes: "12" yes; "12.5", "abc" and "" no.
    ''' </summary>
    Function IsInteger(ByVal text As String) As Boolean
        Dim value As Integer
        Return Integer.TryParse(text, value)
    End Function

End Class
