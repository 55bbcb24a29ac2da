Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Public CompanyFolder As String = "BelteZo"
    Public AppFolder As String = "TextZilla"
    Public AppTitle As String = "TextZilla"
    Public AppVersion As String = "1.0.0b"
    Public AppCopyright As String = "2012 © BelteZo"
    ''' <summary>
    ''' Field initializers run in declaration order, so AppTitle must stay above this line;
    ''' otherwise it is still Nothing here and the title drops out.
    ''' </summary>
    Public AppDescription As String = AppTitle + " is a rich-text editor that can open one or more text documents.  Edit styled text, and you can save it as RTF or plain text."

    Dim DocNum As Integer = 0
    Dim tColor As Color = Color.Black
    Dim bColor As Color = Color.White
    Dim tSize1 As Integer = 10
    Dim PrintPageSettings As New System.Drawing.Printing.PageSettings
    Dim PrintFont As Font = New Font("Arial", 10)

    Dim Start1 As Boolean = False
    Dim Start2 As Boolean = False
    ' True while RichText_SelectionChanged shows the selection's font in the pickers, so their
    ' SelectedIndexChanged handlers apply no font then.
    Dim Showing1 As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so the base form is disposed even if disposing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
