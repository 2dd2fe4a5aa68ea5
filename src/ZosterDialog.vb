Public Class ZosterDialog
    ''' <summary>
    ''' 1 means localized in a healthy person, 2 generalized or immunosuppressed, 3 postexposure. It
    ''' stays 0 if the title bar closes the form.
    ''' </summary>
    Public ZosterOKButton As Short 'THIS variable allows the main form to find out which button is clicked.

    Private Sub OK_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button1.Click
        ZosterOKButton = 1
        Me.Close()
    End Sub

    ''' <summary>
    ''' This button is the form's CancelButton, so Escape also records 2.
    ''' </summary>
    Private Sub OK_Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button2.Click
        ZosterOKButton = 2
        Me.Close()
    End Sub

    Private Sub OK_Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button3.Click
        ZosterOKButton = 3
        Me.Close()
    End Sub

End Class
