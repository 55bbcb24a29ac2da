' Declares, as one part of the main form's partial class, the components and working fields the
' rest of the class uses. These include print, page setup, print preview and font dialogs, menu
' items, toolbar buttons and separators, text and list boxes, combo boxes, a button and a timer.
' Every control field is WithEvents, so methods elsewhere in the class can attach to their events
' with Handles clauses, while the last four fields hold font, rich text and print data.
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because this field is WithEvents, assigning a new dialog to it moves any Handles-bound
    ''' handlers from the old instance to the new one; the same holds for every WithEvents field
    ''' below.
    ''' </summary>
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    ''' <summary>
    ''' A PrintDocument raises PrintPage once per page after Print is called, and a handler sets
    ''' HasMorePages to True to ask for a further page; Handles clauses bind to that event through
    ''' this field.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FontStyleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintPrvStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ProtectTextStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UnprotectTextStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TProtextStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TBulletIndentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TBulletUnindentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextReverseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SpecialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetDateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetTimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetMonthToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetDayWeekToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetBox1 As System.Windows.Forms.TextBox
    Friend WithEvents DateLanguageStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DateLanguage0ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DateLanguage1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DateLanguage2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DateLanguage3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchGoogleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchBingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GetColor1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetColor2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetColor3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ASCIISymbolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ASCIIStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ListBoxC1 As System.Windows.Forms.ListBox
    Friend WithEvents ListBoxH1 As System.Windows.Forms.ListBox
    Friend WithEvents HTMLCodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HTMLStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents SpecialCombo1 As System.Windows.Forms.ComboBox
    Friend WithEvents DelButton1 As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread only while Enabled is True, so its
    ''' handlers may change the form's controls directly.
    ''' </summary>
    Friend WithEvents SpecialDelT1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddSpecialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Path of the settings file. It stays Nothing until B01_Settings.CreateSettings assigns it.
    ''' </summary>
    Public settingsxml0 As String
    ''' <summary>
    ''' Dim at class level makes this field Private; the array stays Nothing until code in the class
    ''' assigns it, so reads before then must allow for Nothing.
    ''' </summary>
    Dim fontfamilies() As System.Drawing.FontFamily
    ''' <summary>
    ''' Like the fields after it, this starts as Nothing because the designer does not create it.
    ''' </summary>
    Dim Font1 As Font
    ''' <summary>
    ''' Holds only a reference; a RichTextBox assigned here shows on the form only if it is also
    ''' added to a control collection.
    ''' </summary>
    Dim TxtRich As RichTextBox
    ''' <summary>
    ''' Private to this form and Nothing until assigned, so code that reads its Length must assign
    ''' it first.
    ''' </summary>
    Private StringToPrint As String

End Class
