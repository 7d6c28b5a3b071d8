''' <summary>
''' Drives the sign-up and login windows through the shared default form instances on a UI thread of
''' their own. Each test types into text boxes, clicks buttons, and then checks the message box
''' texts, which windows are visible and the row in the accounts table. Every test takes a fresh
''' random email from NewEmail, and AddAccount seeds an encrypted password straight into the table
''' so that login can be tested without signing up. Stored passwords are checked by decrypting them
''' with the email as the key, the same key that AddAccount uses.
''' </summary>
Public Class AccountTests
    <Fact>
    Sub SignUpSavesTheAccountAndReturnsToLogin()
        OnUiThread(Sub()
                       Dim email = NewEmail()
                       Forms.frmLogin.Show()
                       Forms.frmLogin.btn_sign_up.PerformClick()
                       Dim form = Forms.Sign_up
                       Assert.True(form.Visible)
                       Assert.False(Forms.frmLogin.Visible)
                       form.tb_name.Text = "Cruz, Juan, D"
                       form.tb_email.Text = email
                       form.tb_pass.Text = "Secret_123"
                       form.tb_retpass.Text = "Secret_123"
                       ' Secret_123 has upper case, lower case, a digit and a symbol, and is
                       ' expected to rate Strong; the label text starts with a space and a
                       ' newline.
                       Assert.Equal(" " & vbNewLine & "Strong", form.txt_pass.Text)
                       ' MessagesOf clicks the button and collects every message box the click
                       ' raised, so exactly one box is expected here.
                       Assert.Equal({"Successfully Saved"}, MessagesOf(form.btn_account))
                       ' The email is the encryption key, so decrypting the stored value with it
                       ' must give back the typed password.
                       Assert.Equal("Secret_123", New Enrollment.Encryptor().Decrypt(StoredPassword(email), email))
                       Assert.False(form.Visible)
                       Assert.True(Forms.frmLogin.Visible)
                       ' After a sign-up the login window is expected to hide Label3 and its own
                       ' sign-up button.
                       Assert.False(Forms.frmLogin.Label3.Visible)
                       Assert.False(Forms.frmLogin.btn_sign_up.Visible)
                   End Sub)
    End Sub

    <Theory>
    <InlineData("Cruz, Juan, D", "", "Secret_123", "Secret_123", "Please fill all fields or check your inputs")>
    <InlineData("Surname, Given Name, Middle Initial", "@gmail.com", "Secret_123", "Secret_123", "Please fill all fields or check your inputs")>
    <InlineData("Cruz, Juan, D", "juan@yahoo.com", "Secret_123", "Secret_123", "Please input a valid email address")>
    <InlineData("Cruz, Juan, D", "@gmail.com", "secret_123", "secret_123", "Password is weak")>
    <InlineData("Cruz, Juan, D", "@gmail.com", "Secret_123", "Secret_124", "Password Don't Match")>
    Sub SignUpRefusesBadInputAndSavesNothing(name As String, email As String, password As String, retyped As String, message As String)
        ' An email starting with @ is swapped for a unique address, so that only the fault the row
        ' carries can cause the refusal.
        If email.StartsWith("@") Then email = NewEmail()
        OnUiThread(Sub()
                       Dim form = Forms.Sign_up
                       form.Show()
                       form.tb_name.Text = name
                       form.tb_email.Text = email
                       form.tb_pass.Text = password
                       form.tb_retpass.Text = retyped
                       Dim messages = MessagesOf(form.btn_account)
                       Assert.Single(messages)
                       ' Only the end of the text is compared, so any leading part of the message
                       ' is left free.
                       Assert.EndsWith(message, messages(0))
                       Assert.True(form.btn_account.Enabled)
                       ' Null means that no row exists for the email.
                       Assert.Null(StoredPassword(email))
                   End Sub)
    End Sub

    <Fact>
    Sub SignUpWithAnEmailAlreadyUsedCanBeTriedAgain()
        Dim email = NewEmail()
        ' The account exists before the sign-up, so inserting the same email again is expected to
        ' be refused.
        AddAccount(email, "Secret_123")
        OnUiThread(Sub()
                       Forms.frmLogin.Show()
                       Forms.frmLogin.btn_sign_up.PerformClick()
                       Dim form = Forms.Sign_up
                       form.tb_name.Text = "Cruz, Juan, D"
                       form.tb_email.Text = email
                       form.tb_pass.Text = "Better_456"
                       form.tb_retpass.Text = "Better_456"
                       Assert.Equal({"Something went wrong"}, MessagesOf(form.btn_account))
                       Assert.True(form.Visible)
                       ' The form stays usable after the failure, so the user can try again.
                       Assert.True(form.tb_email.Enabled And form.tb_pass.Enabled And form.btn_account.Enabled)
                       ' The first password is still stored, so the refused sign-up did not
                       ' overwrite it.
                       Assert.Equal("Secret_123", New Enrollment.Encryptor().Decrypt(StoredPassword(email), email))
                       ' On the sign-up form this button leads back to login, where the sign-up
                       ' button shows again.
                       form.btn_sign_up.PerformClick()
                       Assert.True(Forms.frmLogin.btn_sign_up.Visible)
                   End Sub)
    End Sub

    <Fact>
    Sub PasswordStrengthShowsUnderThePassword()
        OnUiThread(Sub()
                       Dim form = Forms.Sign_up
                       form.Show()
                       ' Six characters are expected to be rated too short, and the label becomes
                       ' visible.
                       form.tb_pass.Text = "Sec_12"
                       Assert.StartsWith("Password to short", form.txt_pass.Text)
                       Assert.True(form.txt_pass.Visible)
                       ' Without an uppercase letter the rating drops to Weak.
                       form.tb_pass.Text = "secret_123"
                       Assert.EndsWith("one uppercase or a number (Weak)", form.txt_pass.Text)
                       ' Without a symbol the rating is Moderate, shown in gold.
                       form.tb_pass.Text = "Secret123"
                       Assert.EndsWith("(Moderate)", form.txt_pass.Text)
                       Assert.Equal(Color.Gold, form.txt_pass.ForeColor)
                   End Sub)
    End Sub

    <Fact>
    Sub SignInGoesBackToTheLoginWindow()
        OnUiThread(Sub()
                       Forms.Sign_up.Show()
                       ' On the sign-up form this button hides the form and shows the login
                       ' window.
                       Forms.Sign_up.btn_sign_up.PerformClick()
                       Assert.False(Forms.Sign_up.Visible)
                       Assert.True(Forms.frmLogin.Visible)
                   End Sub)
    End Sub

    <Fact>
    Sub LogInWithTheRightPasswordOpensTheDashboard()
        Dim email = NewEmail()
        ' The account is seeded directly, so the login is tested without the sign-up form.
        AddAccount(email, "Secret_123")
        OnUiThread(Sub()
                       Dim login = Forms.frmLogin
                       login.Show()
                       ' An empty list means that a successful login shows no message box.
                       Assert.Empty(LogInAs(email, "Secret_123"))
                       Dim dashboard = Forms.Dashboard
                       Assert.True(dashboard.Visible)
                       Assert.False(login.Visible)
                       ' Dashboard's FormClosed handler closes the login form, which is why login
                       ' is disposed afterwards.
                       dashboard.Close()
                       Assert.True(login.IsDisposed)
                   End Sub)
    End Sub

    ''' <summary>
    ''' One row uses a known email with the wrong password, the other an unknown email with the
    ''' right password.
    ''' </summary>
    <Theory>
    <InlineData("Secret_124", True, "Password Incorrect")>
    <InlineData("Secret_123", False, "No Account Found")>
    Sub LogInRefusesAWrongPasswordOrAnUnknownEmail(password As String, known As Boolean, message As String)
        Dim email = NewEmail()
        If known Then AddAccount(email, "Secret_123")
        OnUiThread(Sub()
                       Dim login = Forms.frmLogin
                       login.Show()
                       Assert.Equal({message}, LogInAs(email, password))
                       Assert.True(login.Visible)
                       ' The password box is expected to be cleared after a refused login.
                       Assert.Equal("", login.tb_pass.Text)
                   End Sub)
    End Sub
End Class
