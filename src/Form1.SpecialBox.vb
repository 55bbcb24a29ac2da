' Builds a list of entries in SpecialCombo1. Choosing an item in the ASCII or HTML strip combo
' adds the item at the same index in ListBoxC1 or ListBoxH1, except that ASCII index 0 adds a
' single space. The menu item adds the current tab's selected text. Each new entry becomes the
' selection. The delete button removes the selected entry, and a timer enables that button only
' while entries exist.
Imports System.Windows
Imports System.Windows.Forms
Imports System.Windows.Forms.RichTextBoxFinds
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub ASCIIStripComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ASCIIStripComboBox1.SelectedIndexChanged
        Try
            ' While Start1 is false, selection changes add nothing.
            If Start1 Then
                Dim i1 As Integer = ASCIIStripComboBox1.SelectedIndex
                If i1 = 0 Then
                    SpecialCombo1.Items.Add(Space(1))
                    SpecialCombo1.SelectedIndex = SpecialCombo1.Items.Count - 1
                Else
                    ' The combo index is used directly in ListBoxC1, so index 3 takes ListBoxC1's
                    ' item 3; both lists must share one order.
                    SpecialCombo1.Items.Add(ListBoxC1.Items.Item(i1))
                    SpecialCombo1.SelectedIndex = SpecialCombo1.Items.Count - 1
                End If
            End If
        Catch ex As Exception
            MsgBox("An error has occured: " + ex.Message)
        End Try
    End Sub

    Private Sub HTMLStripComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles HTMLStripComboBox1.SelectedIndexChanged
        Try
            If Start2 Then
                Dim h1 As Integer = HTMLStripComboBox1.SelectedIndex
                SpecialCombo1.Items.Add(ListBoxH1.Items.Item(h1))
                SpecialCombo1.SelectedIndex = SpecialCombo1.Items.Count - 1
            End If
        Catch ex As Exception
            MsgBox("An error has occured: " + ex.Message)
        End Try
    End Sub

    Private Sub SpecialDelT1_Tick(sender As Object, e As EventArgs) Handles SpecialDelT1.Tick
        ' The button state is polled, so it can lag an add or delete by up to one tick.
        If SpecialCombo1.Items.Count >= 1 Then
            DelButton1.Enabled = True
        Else
            DelButton1.Enabled = False
        End If
    End Sub

    Private Sub DelButton1_Click(sender As Object, e As EventArgs) Handles DelButton1.Click
        Try
            ' With nothing chosen, SelectedIndex is -1 and RemoveAt throws, which ends in the message
            ' box.
            SpecialCombo1.Items.RemoveAt(SpecialCombo1.SelectedIndex)
            SpecialCombo1.Text = ""
        Catch ex As Exception
            MsgBox("An error has occured: " + ex.Message)
        End Try
    End Sub

    Private Sub AddSpecialToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddSpecialToolStripMenuItem.Click
        Try
            ' This assumes the tab's first control is a RichTextBox; otherwise the cast throws and
            ' the message box shows. An empty selection adds an empty entry.
            Dim textBox As RichTextBox = DirectCast(Me.TabControl1.SelectedTab.Controls.Item(0), RichTextBox)
            SpecialCombo1.Items.Add(textBox.SelectedText)
            SpecialCombo1.SelectedIndex = SpecialCombo1.Items.Count - 1
        Catch ex As Exception
            MsgBox("An error has occured: " + ex.Message)
        End Try
    End Sub

End Class
