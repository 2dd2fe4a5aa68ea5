Public Class ScabiesDialog
    ''' <summary>
    ''' 1 means active draining lesions and 2 means carrier state. It stays 0 if the title bar
    ''' closes the form. Enter records 1 and Escape records 2.
    ''' </summary>
    Public ScabiesOKButton As Short 'THIS variable allows the main form to find out which button is clicked.

    Private Sub OK_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button1.Click
        ScabiesOKButton = 1
        Me.Close()
    End Sub

    Private Sub OK_Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button2.Click
        ScabiesOKButton = 2
        Me.Close()
    End Sub
End Class
