<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScabiesDialog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ScabiesDialog))
        Me.OK_Button1 = New System.Windows.Forms.Button
        Me.OK_Button2 = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'OK_Button1
        '
        Me.OK_Button1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button1.Location = New System.Drawing.Point(12, 105)
        Me.OK_Button1.Name = "OK_Button1"
        Me.OK_Button1.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button1.TabIndex = 0
        Me.OK_Button1.Text = "OK"
        '
        'OK_Button2
        '
        Me.OK_Button2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OK_Button2.Location = New System.Drawing.Point(297, 105)
        Me.OK_Button2.Name = "OK_Button2"
        Me.OK_Button2.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button2.TabIndex = 1
        Me.OK_Button2.Text = "OK"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(12, 12)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(173, 87)
        Me.TextBox1.TabIndex = 2
        Me.TextBox1.Text = "Active, draining skin lesions."
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(191, 12)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(173, 87)
        Me.TextBox2.TabIndex = 3
        Me.TextBox2.Text = "Carrier state."
        '
        'ScabiesDialog
        '
        Me.AcceptButton = Me.OK_Button1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.OK_Button2
        Me.ClientSize = New System.Drawing.Size(374, 140)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.OK_Button2)
        Me.Controls.Add(Me.OK_Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ScabiesDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Scabies"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button1 As System.Windows.Forms.Button
    Friend WithEvents OK_Button2 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
End Class
