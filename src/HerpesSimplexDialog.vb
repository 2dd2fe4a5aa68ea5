''' <summary>
''' Closes on either of two buttons, storing 1 or 2 in a public field for the caller to read
''' afterward.
''' </summary>
Public Class HerpesSimplexDialog

    ''' <summary>
    ''' This stays unchanged, and 0 on a new instance, if the form closes any other way.
    ''' </summary>
    Public HerpesSimplexOKButton As Short

    Private Sub OK_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button1.Click
        HerpesSimplexOKButton = 1
        Me.Close()
    End Sub

    Private Sub OK_Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button2.Click
        HerpesSimplexOKButton = 2
        Me.Close()
    End Sub
End Class
