''' <summary>
''' Closes on either of two buttons, storing 1 or 2 in a public field for the caller to read
''' afterward.
''' </summary>
Public Class HepatitisBDialog

    ''' <summary>
    ''' This stays unchanged, and 0 on a new instance, if the form closes any other way.
    ''' </summary>
    Public HepatitisBOKButton As Short

    Public Sub OK_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button1.Click
        HepatitisBOKButton = 1
        Me.Close()
    End Sub

    Public Sub OK_Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button2.Click
        HepatitisBOKButton = 2
        Me.Close()
    End Sub
End Class
