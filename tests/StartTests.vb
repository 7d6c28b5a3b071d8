''' <summary>
''' Runs the program's application object on the UI thread and uses a timer, which fires once the
''' message loop is running, to record the only visible form and the texts of the login boxes before
''' clicking Cancel. Run returns only after the loop ends, so the assertions check that start-up
''' showed the login window with its hint texts and that Cancel disposed it.
''' </summary>
Public Class StartTests
    <Fact>
    Sub StartShowsTheLoginWindowAndCancelEndsTheProgram()
        OnUiThread(Sub()
                       Dim app As New Enrollment.My.MyApplication()
                       Dim shown As Form = Nothing
                       Dim login As Enrollment.frmLogin = Nothing
                       Dim texts As String() = Nothing
                       Dim timer As New Timer With {.Interval = 100}
                       AddHandler timer.Tick, Sub()
                                                  ' Stopping first makes the handler run only once.
                                                  timer.Stop()
                                                  shown = Application.OpenForms.Cast(Of Form).Single(Function(f) f.Visible)
                                                  login = Forms.frmLogin
                                                  texts = {login.tb_mail.Text, login.tb_pass.Text}
                                                  login.btn_cancel.PerformClick()
                                              End Sub
                       timer.Start()
                       app.Run(New String() {})
                       Assert.Same(login, shown)
                       Assert.Equal({"Input Email Address", "Input Password"}, texts)
                       Assert.True(login.IsDisposed)
                   End Sub)
    End Sub
End Class
