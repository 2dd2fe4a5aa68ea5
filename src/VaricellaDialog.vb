Public Class VaricellaDialog
    ''' <summary>
    ''' 1 means Active and 2 means Postexposure. It stays 0 if the title bar closes the form. Enter
    ''' records 1 and Escape records 2.
    ''' </summary>
    Public VaricellaOKButton As Short 'THIS variable allows the main form to find out which button is clicked.


    Private Sub OK_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button1.Click
        VaricellaOKButton = 1
        Me.Close()
    End Sub

    Private Sub OK_Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button2.Click
        VaricellaOKButton = 2
        Me.Close()
    End Sub
End Class
