''' <summary>
''' Drives the OTP form's three panels: panel 1 takes the email and sends a code, panel 2 takes the
''' code, and panel 3 takes the new password. SendCode clears the local stub mail server, sends the
''' code and reads the six-digit code back from the received mail, so each test works with a real
''' code. Password changes are checked in the accounts table and by logging in.
''' </summary>
Public Class OtpTests
    <Fact>
    Sub MailedCodeResetsThePasswordAndTheNewOneLogsIn()
        Dim email = NewEmail()
        Dim other = NewEmail()
        AddAccount(email, "Secret_123")
        AddAccount(other, "Secret_123")
        OnUiThread(Sub()
                       Dim login = Forms.frmLogin
                       login.Show()
                       login.btn_forgot_pass.PerformClick()
                       Dim form = Forms.OTP
                       Assert.True(form.Visible)
                       ' Opened from the login window, the form starts with only panel 1 showing.
                       Assert.Equal({True, False, False}, {form.Panel1.Visible, form.Panel2.Visible, form.Panel3.Visible})
                       form.tb_vercode.Text = SendCode(form, email)
                       Assert.Empty(MessagesOf(form.btn_verify))
                       Assert.True(form.Panel3.Visible)
                       ' Another email typed on panel 3 is expected not to redirect the update:
                       ' only the verified email's password changes, as other's unchanged password
                       ' shows.
                       form.tb_mail.Text = other
                       form.tb_pass.Text = "Better_456"
                       form.tb_retpass.Text = "Better_456"
                       Assert.Equal({"Successfully Saved"}, MessagesOf(form.btn_update))
                       Assert.False(form.Visible)
                       Assert.True(login.Visible)
                       Assert.Equal("Secret_123", New Enrollment.Encryptor().Decrypt(StoredPassword(other), other))
                       login.btn_forgot_pass.PerformClick()
                       ' Opening the form again resets it to panel 1.
                       Assert.Equal({True, False, False}, {form.Panel1.Visible, form.Panel2.Visible, form.Panel3.Visible})
                       ' Button1 on panel 1 returns to the login window before the login attempts.
                       form.Button1.PerformClick()
                       Assert.Equal({"Password Incorrect"}, LogInAs(email, "Secret_123"))
                       Assert.Empty(LogInAs(email, "Better_456"))
                       Assert.True(Forms.Dashboard.Visible)
                   End Sub)
    End Sub

    <Fact>
    Sub MissingOrWrongInputIsRefusedAndThePasswordStays()
        Dim email = NewEmail()
        AddAccount(email, "Secret_123")
        OnUiThread(Sub()
                       Dim form = Forms.OTP
                       form.Show()
                       Assert.Equal({"Please fill-up first"}, MessagesOf(form.btn_OTP))
                       ' An address without @ is expected to fail when sending, and the form stays
                       ' on panel 1.
                       form.tb_mail.Text = email.Replace("@", ".")
                       Assert.Equal({"Something went wrong"}, MessagesOf(form.btn_OTP))
                       Assert.True(form.Panel1.Visible)
                       Dim code = SendCode(form, email)
                       Assert.Equal({"Please input your code!"}, MessagesOf(form.btn_verify))
                       ' The mailed code, entered after three wrong tries, is refused as well.
                       For Each wrong In {"12345", "12345", "12345", code}
                           form.tb_vercode.Text = wrong
                           Assert.Equal({"Invalid OTP!"}, MessagesOf(form.btn_verify))
                       Next
                       form.btn_back.PerformClick()
                       ' Going back and sending again issues a new code, and that one verifies.
                       form.tb_vercode.Text = SendCode(form, email)
                       Assert.Empty(MessagesOf(form.btn_verify))
                       form.tb_pass.Text = "better_456"
                       form.tb_retpass.Text = "better_456"
                       ' Both boxes agree here, so the only fault is the weak password.
                       Assert.Equal({"Invalid Input:" & vbCrLf & "Password is weak"}, MessagesOf(form.btn_update))
                       form.tb_pass.Text = "Better_456"
                       ' Now the password is strong but differs from the retyped box.
                       Assert.Equal({"Password Not Match!"}, MessagesOf(form.btn_update))
                       ' Neither refused update changed the stored password.
                       Assert.Equal("Secret_123", New Enrollment.Encryptor().Decrypt(StoredPassword(email), email))
                   End Sub)
    End Sub

    <Fact>
    Sub BackButtonsMoveBetweenThePanelsAndToTheLoginWindow()
        OnUiThread(Sub()
                       Dim form = Forms.OTP
                       form.Show()
                       ' The email has no account, yet the code is still sent and verified.
                       form.tb_vercode.Text = SendCode(form, NewEmail())
                       Assert.Empty(MessagesOf(form.btn_verify))
                       ' Button2 on panel 3 returns to panel 2, btn_back on panel 2 returns to
                       ' panel 1, and Button1 on panel 1 returns to login.
                       form.Button2.PerformClick()
                       Assert.Equal({False, True, False}, {form.Panel1.Visible, form.Panel2.Visible, form.Panel3.Visible})
                       form.btn_back.PerformClick()
                       Assert.Equal({True, False, False}, {form.Panel1.Visible, form.Panel2.Visible, form.Panel3.Visible})
                       form.Button1.PerformClick()
                       Assert.False(form.Visible)
                       Assert.True(Forms.frmLogin.Visible)
                   End Sub)
    End Sub
End Class
