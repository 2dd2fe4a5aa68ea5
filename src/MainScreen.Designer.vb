<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainScreen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainScreen))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmployeeGroupBox1 = New System.Windows.Forms.GroupBox
        Me.EmployeeListBox1 = New System.Windows.Forms.ListBox
        Me.PoliciesGroupBox1 = New System.Windows.Forms.GroupBox
        Me.DiseaseBox3 = New System.Windows.Forms.ComboBox
        Me.DiseaseBox2 = New System.Windows.Forms.ComboBox
        Me.DiseaseBox1 = New System.Windows.Forms.ComboBox
        Me.SaveButton1 = New System.Windows.Forms.Button
        Me.ResultTextBox1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.DateTimeReturn = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.DateTimeExclude = New System.Windows.Forms.DateTimePicker
        Me.PrintDialogResultText1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocumentResultText1 = New System.Drawing.Printing.PrintDocument
        Me.MenuStrip1.SuspendLayout()
        Me.EmployeeGroupBox1.SuspendLayout()
        Me.PoliciesGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Menu
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(627, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem, Me.ToolStripSeparator1, Me.PrintToolStripMenuItem, Me.PrintPreviewToolStripMenuItem, Me.toolStripSeparator2, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(140, 6)
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Image = CType(resources.GetObject("PrintToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.PrintToolStripMenuItem.Text = "&Print"
        '
        'PrintPreviewToolStripMenuItem
        '
        Me.PrintPreviewToolStripMenuItem.Image = CType(resources.GetObject("PrintPreviewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintPreviewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
        Me.PrintPreviewToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.PrintPreviewToolStripMenuItem.Text = "Print Pre&view"
        '
        'toolStripSeparator2
        '
        Me.toolStripSeparator2.Name = "toolStripSeparator2"
        Me.toolStripSeparator2.Size = New System.Drawing.Size(140, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.toolStripSeparator4, Me.SelectAllToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.EditToolStripMenuItem.Text = "&Edit"
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Image = CType(resources.GetObject("CutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CutToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.CutToolStripMenuItem.Text = "Cu&t"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = CType(resources.GetObject("CopyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.CopyToolStripMenuItem.Text = "&Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = CType(resources.GetObject("PasteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PasteToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.PasteToolStripMenuItem.Text = "&Paste"
        '
        'toolStripSeparator4
        '
        Me.toolStripSeparator4.Name = "toolStripSeparator4"
        Me.toolStripSeparator4.Size = New System.Drawing.Size(141, 6)
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select &All"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CustomizeToolStripMenuItem, Me.OptionsToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.ToolsToolStripMenuItem.Text = "&Tools"
        '
        'CustomizeToolStripMenuItem
        '
        Me.CustomizeToolStripMenuItem.Name = "CustomizeToolStripMenuItem"
        Me.CustomizeToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.CustomizeToolStripMenuItem.Text = "&Customize"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.OptionsToolStripMenuItem.Text = "&Options"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.toolStripSeparator5, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.ContentsToolStripMenuItem.Text = "&Contents"
        '
        'toolStripSeparator5
        '
        Me.toolStripSeparator5.Name = "toolStripSeparator5"
        Me.toolStripSeparator5.Size = New System.Drawing.Size(119, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.AboutToolStripMenuItem.Text = "&About..."
        '
        'EmployeeGroupBox1
        '
        Me.EmployeeGroupBox1.Controls.Add(Me.EmployeeListBox1)
        Me.EmployeeGroupBox1.Location = New System.Drawing.Point(13, 28)
        Me.EmployeeGroupBox1.Name = "EmployeeGroupBox1"
        Me.EmployeeGroupBox1.Size = New System.Drawing.Size(200, 410)
        Me.EmployeeGroupBox1.TabIndex = 1
        Me.EmployeeGroupBox1.TabStop = False
        Me.EmployeeGroupBox1.Text = "Employee"
        '
        'EmployeeListBox1
        '
        Me.EmployeeListBox1.FormattingEnabled = True
        Me.EmployeeListBox1.Location = New System.Drawing.Point(7, 20)
        Me.EmployeeListBox1.Name = "EmployeeListBox1"
        Me.EmployeeListBox1.ScrollAlwaysVisible = True
        Me.EmployeeListBox1.Size = New System.Drawing.Size(187, 381)
        Me.EmployeeListBox1.TabIndex = 0
        '
        'PoliciesGroupBox1
        '
        Me.PoliciesGroupBox1.Controls.Add(Me.DiseaseBox3)
        Me.PoliciesGroupBox1.Controls.Add(Me.DiseaseBox2)
        Me.PoliciesGroupBox1.Controls.Add(Me.DiseaseBox1)
        Me.PoliciesGroupBox1.Location = New System.Drawing.Point(220, 28)
        Me.PoliciesGroupBox1.Name = "PoliciesGroupBox1"
        Me.PoliciesGroupBox1.Size = New System.Drawing.Size(283, 103)
        Me.PoliciesGroupBox1.TabIndex = 2
        Me.PoliciesGroupBox1.TabStop = False
        Me.PoliciesGroupBox1.Text = "Diseases and Problems"
        '
        'DiseaseBox3
        '
        Me.DiseaseBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DiseaseBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseaseBox3.Items.AddRange(New Object() {"Conjunctivitis", "Diphtheria", "Enteroviral infections", "Hepatitis A", "Hepatitis B", "Herpes simplex", "Human immunodeficiency virus", "Measles", "Meningococcal infections", "Mumps", "Pediculosis", "Pertussis", "Rubella", "Scabies", "Streptococcal infection, group A", "Tuberculosis", "Varicella", "Zoster"})
        Me.DiseaseBox3.Location = New System.Drawing.Point(6, 73)
        Me.DiseaseBox3.Name = "DiseaseBox3"
        Me.DiseaseBox3.Size = New System.Drawing.Size(271, 23)
        Me.DiseaseBox3.TabIndex = 27
        '
        'DiseaseBox2
        '
        Me.DiseaseBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DiseaseBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseaseBox2.FormattingEnabled = True
        Me.DiseaseBox2.Items.AddRange(New Object() {"Conjunctivitis", "Diphtheria", "Enteroviral infections", "Hepatitis A", "Hepatitis B", "Herpes simplex", "Human immunodeficiency virus", "Measles", "Meningococcal infections", "Mumps", "Pediculosis", "Pertussis", "Rubella", "Scabies", "Streptococcal infection, group A", "Tuberculosis", "Varicella", "Zoster"})
        Me.DiseaseBox2.Location = New System.Drawing.Point(6, 46)
        Me.DiseaseBox2.Name = "DiseaseBox2"
        Me.DiseaseBox2.Size = New System.Drawing.Size(271, 23)
        Me.DiseaseBox2.TabIndex = 26
        '
        'DiseaseBox1
        '
        Me.DiseaseBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DiseaseBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseaseBox1.FormattingEnabled = True
        Me.DiseaseBox1.Items.AddRange(New Object() {"Conjunctivitis", "Diphtheria", "Enteroviral infections", "Hepatitis A", "Hepatitis B", "Herpes simplex", "Human immunodeficiency virus", "Measles", "Meningococcal infections", "Mumps", "Pediculosis", "Pertussis", "Rubella", "Scabies", "Streptococcal infection, group A", "Tuberculosis", "Varicella", "Zoster"})
        Me.DiseaseBox1.Location = New System.Drawing.Point(6, 19)
        Me.DiseaseBox1.Name = "DiseaseBox1"
        Me.DiseaseBox1.Size = New System.Drawing.Size(271, 23)
        Me.DiseaseBox1.TabIndex = 25
        '
        'SaveButton1
        '
        Me.SaveButton1.Location = New System.Drawing.Point(540, 415)
        Me.SaveButton1.Name = "SaveButton1"
        Me.SaveButton1.Size = New System.Drawing.Size(75, 23)
        Me.SaveButton1.TabIndex = 1
        Me.SaveButton1.Text = "Save"
        Me.SaveButton1.UseVisualStyleBackColor = True
        '
        'ResultTextBox1
        '
        Me.ResultTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResultTextBox1.Location = New System.Drawing.Point(219, 137)
        Me.ResultTextBox1.Multiline = True
        Me.ResultTextBox1.Name = "ResultTextBox1"
        Me.ResultTextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ResultTextBox1.Size = New System.Drawing.Size(396, 272)
        Me.ResultTextBox1.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(506, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "Date of return"
        '
        'DateTimeReturn
        '
        Me.DateTimeReturn.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimeReturn.Location = New System.Drawing.Point(509, 90)
        Me.DateTimeReturn.MaxDate = New Date(2050, 12, 31, 0, 0, 0, 0)
        Me.DateTimeReturn.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.DateTimeReturn.Name = "DateTimeReturn"
        Me.DateTimeReturn.Size = New System.Drawing.Size(106, 20)
        Me.DateTimeReturn.TabIndex = 27
        Me.DateTimeReturn.Value = New Date(2009, 4, 7, 8, 39, 45, 0)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(506, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 13)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Date of exclusion"
        '
        'DateTimeExclude
        '
        Me.DateTimeExclude.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimeExclude.Location = New System.Drawing.Point(509, 44)
        Me.DateTimeExclude.MaxDate = New Date(2050, 12, 31, 0, 0, 0, 0)
        Me.DateTimeExclude.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.DateTimeExclude.Name = "DateTimeExclude"
        Me.DateTimeExclude.Size = New System.Drawing.Size(106, 20)
        Me.DateTimeExclude.TabIndex = 25
        '
        'PrintDialogResultText1
        '
        Me.PrintDialogResultText1.AllowCurrentPage = True
        Me.PrintDialogResultText1.AllowSelection = True
        Me.PrintDialogResultText1.Document = Me.PrintDocumentResultText1
        Me.PrintDialogResultText1.UseEXDialog = True
        '
        'PrintDocumentResultText1
        '
        Me.PrintDocumentResultText1.DocumentName = "Diseases and Problems"
        '
        'MainScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(627, 450)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DateTimeReturn)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DateTimeExclude)
        Me.Controls.Add(Me.ResultTextBox1)
        Me.Controls.Add(Me.SaveButton1)
        Me.Controls.Add(Me.PoliciesGroupBox1)
        Me.Controls.Add(Me.EmployeeGroupBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "MainScreen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Infection Control Monitor"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.EmployeeGroupBox1.ResumeLayout(False)
        Me.PoliciesGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintPreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeeGroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents EmployeeListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents PoliciesGroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents SaveButton1 As System.Windows.Forms.Button
    Friend WithEvents ResultTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents DiseaseBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents DiseaseBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents DiseaseBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DateTimeReturn As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateTimeExclude As System.Windows.Forms.DateTimePicker
    Friend WithEvents PrintDialogResultText1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocumentResultText1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator

End Class
