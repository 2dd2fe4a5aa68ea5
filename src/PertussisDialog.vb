''' <summary>
''' Records which of two buttons closed the dialog, storing 1 or 2 in PertussisOKButton before
''' closing; closing it any other way leaves that field unchanged.
''' </summary>
Public Class PertussisDialog

    Public PertussisOKButton As Short

    Private Sub OK_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button1.Click
        PertussisOKButton = 1
        Me.Close()
    End Sub

    Private Sub OK_Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button2.Click
        PertussisOKButton = 2
        Me.Close()
    End Sub

End Class
