<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Preferences1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.WebCheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.OpenFolderBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SaveFolderBox1 = New System.Windows.Forms.TextBox()
        Me.SizeCheckBox1 = New System.Windows.Forms.CheckBox()
        Me.BlankCheckBox1 = New System.Windows.Forms.CheckBox()
        Me.HtmlCheckBox1 = New System.Windows.Forms.CheckBox()
        Me.RgbCheckBox1 = New System.Windows.Forms.CheckBox()
        Me.HsvCheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LanguageCombo1 = New System.Windows.Forms.ComboBox()
        Me.SaveButton1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'WebCheckBox1
        '
        Me.WebCheckBox1.Location = New System.Drawing.Point(12, 12)
        Me.WebCheckBox1.Name = "WebCheckBox1"
        Me.WebCheckBox1.Size = New System.Drawing.Size(360, 20)
        Me.WebCheckBox1.TabIndex = 0
        Me.WebCheckBox1.Text = "Open web pages without asking"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.Text = "Open folder: "
        '
        'OpenFolderBox1
        '
        Me.OpenFolderBox1.Location = New System.Drawing.Point(112, 40)
        Me.OpenFolderBox1.Name = "OpenFolderBox1"
        Me.OpenFolderBox1.Size = New System.Drawing.Size(260, 20)
        Me.OpenFolderBox1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.Text = "Save As folder: "
        '
        'SaveFolderBox1
        '
        Me.SaveFolderBox1.Location = New System.Drawing.Point(112, 68)
        Me.SaveFolderBox1.Name = "SaveFolderBox1"
        Me.SaveFolderBox1.Size = New System.Drawing.Size(260, 20)
        Me.SaveFolderBox1.TabIndex = 2
        '
        'SizeCheckBox1
        '
        Me.SizeCheckBox1.Location = New System.Drawing.Point(12, 96)
        Me.SizeCheckBox1.Name = "SizeCheckBox1"
        Me.SizeCheckBox1.Size = New System.Drawing.Size(360, 20)
        Me.SizeCheckBox1.TabIndex = 3
        Me.SizeCheckBox1.Text = "Start with the saved window size"
        '
        'BlankCheckBox1
        '
        Me.BlankCheckBox1.Location = New System.Drawing.Point(12, 120)
        Me.BlankCheckBox1.Name = "BlankCheckBox1"
        Me.BlankCheckBox1.Size = New System.Drawing.Size(360, 20)
        Me.BlankCheckBox1.TabIndex = 4
        Me.BlankCheckBox1.Text = "Open a blank document at start"
        '
        'HtmlCheckBox1
        '
        Me.HtmlCheckBox1.Location = New System.Drawing.Point(12, 144)
        Me.HtmlCheckBox1.Name = "HtmlCheckBox1"
        Me.HtmlCheckBox1.Size = New System.Drawing.Size(360, 20)
        Me.HtmlCheckBox1.TabIndex = 5
        Me.HtmlCheckBox1.Text = "HTML color with ""#"""
        '
        'RgbCheckBox1
        '
        Me.RgbCheckBox1.Location = New System.Drawing.Point(12, 168)
        Me.RgbCheckBox1.Name = "RgbCheckBox1"
        Me.RgbCheckBox1.Size = New System.Drawing.Size(360, 20)
        Me.RgbCheckBox1.TabIndex = 6
        Me.RgbCheckBox1.Text = "RGB color in parentheses"
        '
        'HsvCheckBox1
        '
        Me.HsvCheckBox1.Location = New System.Drawing.Point(12, 192)
        Me.HsvCheckBox1.Name = "HsvCheckBox1"
        Me.HsvCheckBox1.Size = New System.Drawing.Size(360, 20)
        Me.HsvCheckBox1.TabIndex = 7
        Me.HsvCheckBox1.Text = "HSV color in parentheses"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 220)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.Text = "Date language: "
        '
        'LanguageCombo1
        '
        Me.LanguageCombo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LanguageCombo1.Items.AddRange(New Object() {"English", "Spanish", "French", "Japanese"})
        Me.LanguageCombo1.Location = New System.Drawing.Point(112, 220)
        Me.LanguageCombo1.Name = "LanguageCombo1"
        Me.LanguageCombo1.Size = New System.Drawing.Size(140, 21)
        Me.LanguageCombo1.TabIndex = 8
        '
        'SaveButton1
        '
        Me.SaveButton1.Location = New System.Drawing.Point(282, 252)
        Me.SaveButton1.Name = "SaveButton1"
        Me.SaveButton1.Size = New System.Drawing.Size(90, 23)
        Me.SaveButton1.TabIndex = 9
        Me.SaveButton1.Text = "Save"
        Me.SaveButton1.UseVisualStyleBackColor = True
        '
        'Preferences1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(384, 287)
        Me.Controls.Add(Me.WebCheckBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.OpenFolderBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.SaveFolderBox1)
        Me.Controls.Add(Me.SizeCheckBox1)
        Me.Controls.Add(Me.BlankCheckBox1)
        Me.Controls.Add(Me.HtmlCheckBox1)
        Me.Controls.Add(Me.RgbCheckBox1)
        Me.Controls.Add(Me.HsvCheckBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LanguageCombo1)
        Me.Controls.Add(Me.SaveButton1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Preferences1"
        Me.ShowInTaskbar = False
        Me.Text = "Preferences"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents WebCheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OpenFolderBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SaveFolderBox1 As System.Windows.Forms.TextBox
    Friend WithEvents SizeCheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents BlankCheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents HtmlCheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents RgbCheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents HsvCheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LanguageCombo1 As System.Windows.Forms.ComboBox
    Friend WithEvents SaveButton1 As System.Windows.Forms.Button

End Class
