<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomizeScreen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CustomizeScreen))
        Me.EmployeeGroupBox2 = New System.Windows.Forms.GroupBox()
        Me.EmployeeAddTextBox1 = New System.Windows.Forms.TextBox()
        Me.EmployeeRemoveButton1 = New System.Windows.Forms.Button()
        Me.EmployeeAddButton1 = New System.Windows.Forms.Button()
        Me.EmployeeListBox2 = New System.Windows.Forms.ListBox()
        Me.EmployeeGroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'EmployeeGroupBox2
        '
        Me.EmployeeGroupBox2.Controls.Add(Me.EmployeeAddTextBox1)
        Me.EmployeeGroupBox2.Controls.Add(Me.EmployeeRemoveButton1)
        Me.EmployeeGroupBox2.Controls.Add(Me.EmployeeAddButton1)
        Me.EmployeeGroupBox2.Controls.Add(Me.EmployeeListBox2)
        resources.ApplyResources(Me.EmployeeGroupBox2, "EmployeeGroupBox2")
        Me.EmployeeGroupBox2.Name = "EmployeeGroupBox2"
        Me.EmployeeGroupBox2.TabStop = False
        '
        'EmployeeAddTextBox1
        '
        resources.ApplyResources(Me.EmployeeAddTextBox1, "EmployeeAddTextBox1")
        Me.EmployeeAddTextBox1.Name = "EmployeeAddTextBox1"
        '
        'EmployeeRemoveButton1
        '
        resources.ApplyResources(Me.EmployeeRemoveButton1, "EmployeeRemoveButton1")
        Me.EmployeeRemoveButton1.Name = "EmployeeRemoveButton1"
        Me.EmployeeRemoveButton1.UseVisualStyleBackColor = True
        '
        'EmployeeAddButton1
        '
        resources.ApplyResources(Me.EmployeeAddButton1, "EmployeeAddButton1")
        Me.EmployeeAddButton1.Name = "EmployeeAddButton1"
        Me.EmployeeAddButton1.UseVisualStyleBackColor = True
        '
        'EmployeeListBox2
        '
        Me.EmployeeListBox2.FormattingEnabled = True
        resources.ApplyResources(Me.EmployeeListBox2, "EmployeeListBox2")
        Me.EmployeeListBox2.Name = "EmployeeListBox2"
        '
        'CustomizeScreen
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.EmployeeGroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CustomizeScreen"
        Me.EmployeeGroupBox2.ResumeLayout(False)
        Me.EmployeeGroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EmployeeGroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents EmployeeListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents EmployeeRemoveButton1 As System.Windows.Forms.Button
    Friend WithEvents EmployeeAddButton1 As System.Windows.Forms.Button
    Friend WithEvents EmployeeAddTextBox1 As System.Windows.Forms.TextBox
End Class
