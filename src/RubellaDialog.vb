Public Class RubellaDialog
    ''' <summary>
    ''' 1 means Active and 2 means Postexposure. It stays 0 if the title bar closes the form, and
    ''' nothing resets it between showings.
    ''' </summary>
    Public RubellaOKButton As Short 'THIS variable allows the main form to find out which button is clicked.

    Private Sub OK_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button1.Click
        ' Set before Close so the value is ready when the main form reads it.
        RubellaOKButton = 1
        Me.Close()
    End Sub

    Private Sub OK_Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button2.Click
        RubellaOKButton = 2
        Me.Close()
    End Sub
End Class
