''' <summary>
''' Closing this window also closes the shared login form instance.
''' </summary>
Public Class Dashboard
    Private Sub Dashboard_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        frmLogin.Close()
    End Sub
End Class
