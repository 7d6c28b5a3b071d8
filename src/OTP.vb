Option Explicit On
Imports System.Net.Mail
Imports MySql.Data.MySqlClient
Imports System.Text.RegularExpressions
Imports System.Configuration

''' <summary>
''' Runs a password reset on three panels: Panel1 takes the email, Panel2 takes the emailed code,
''' and Panel3 takes the new password. The fields below carry state between the click handlers, so
''' the handlers must run in that order.
''' </summary>
Public Class OTP
    Dim db_conn As MySqlConnection
    Dim db_com As MySqlCommand
    Dim db_read As MySqlDataReader
    Dim db_query As String
    ''' <summary>
    ''' Holds the current one-time code. It is Nothing before any send and after three wrong tries,
    ''' and a non-empty entry never equals Nothing in VB string comparison.
    ''' </summary>
    Dim code As String
    ''' <summary>
    ''' Captured when the code is sent. The update uses this address, not whatever tb_mail holds
    ''' later.
    ''' </summary>
    Dim mail As String
    ''' <summary>
    ''' Written only by tb_pass_TextChanged and read by btn_update_Click.
    ''' </summary>
    Dim passcor As Boolean = False
    ''' <summary>
    ''' Counts wrong entries since the last gen_code, which resets it.
    ''' </summary>
    Dim tries As Integer

    Private Sub btn_OTP_Click(sender As Object, e As EventArgs) Handles btn_OTP.Click

        If (tb_mail.Text = "") Then
            MessageBox.Show("Please fill-up first")
            Exit Sub
        End If
        mail = tb_mail.Text
        'OTP code(6-digit) generator
        gen_code()
        'to send email
        Try
            ' A bad address, an SMTP failure or a setting that can't be converted throws here, and
            ' the user stays on Panel1. gen_code has already replaced the code by then.
            emails()
        Catch ex As Exception
            MessageBox.Show("Something went wrong", "Send OTP", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        Panel1.Visible = False
        Panel2.Visible = True
        Panel3.Visible = False

    End Sub

    Public Sub emails()
        Dim message As New MailMessage
        ' Host, port and SSL come from app settings, while sender and credentials are fixed in
        ' code.
        Dim smtp As New SmtpClient(ConfigurationManager.AppSettings("SmtpHost"))
        message.From = New MailAddress("otp.sender@mailer.example")
        message.To.Add(mail)
        message.Subject = "Your OTP code"
        message.Body = "Your OTP code is " + code
        smtp.Port = CInt(ConfigurationManager.AppSettings("SmtpPort"))
        smtp.Credentials = New System.Net.NetworkCredential("otp.sender@mailer.example", "YOUR_SMTP_PASSWORD")
        smtp.EnableSsl = CBool(ConfigurationManager.AppSettings("SmtpSsl"))
        smtp.Send(message)
        ' Shown only after Send returns without throwing.
        MessageBox.Show("Your OTP will be sent to your email", "Code Sent", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Public Sub gen_code()
        Using rng As New System.Security.Cryptography.RNGCryptoServiceProvider
            Dim bytes(3) As Byte
            rng.GetBytes(bytes)
            ' Four random bytes are read as a UInt32 and reduced Mod 899999 to 0..899998, and
            ' adding 100000 always gives six digits. For example, 1000000 Mod 899999 = 100001,
            ' which becomes 200001.
            code = Convert.ToString(100000 + CInt(BitConverter.ToUInt32(bytes, 0) Mod 899999UI))
        End Using
        ' Each new code gets a fresh allowance of three wrong tries.
        tries = 0
    End Sub

    Private Sub btn_verify_Click(sender As Object, e As EventArgs) Handles btn_verify.Click

        If (tb_vercode.Text = "") Then
            MessageBox.Show("Please input your code!")
            Exit Sub
        End If

        ' An exact string match moves to the password panel.
        If tb_vercode.Text = code Then
            Panel1.Visible = False
            Panel2.Visible = False
            Panel3.Visible = True
        Else
            'three wrong tries drop the code: a new one must be sent
            tries += 1
            ' Only the third miss clears the code. After that every entry fails until Panel1 sends
            ' a new one.
            If tries = 3 Then code = Nothing
            MessageBox.Show("Invalid OTP!")
            Exit Sub
        End If
    End Sub

    Private Sub btn_update_Click(sender As Object, e As EventArgs) Handles btn_update.Click
        db_conn = New MySqlConnection
        db_conn.ConnectionString = ConfigurationManager.ConnectionStrings("accounts").ConnectionString
        Dim encrypt As New Encryptor
        ' Encrypts with the captured mail as the second argument, before either input check runs.
        Dim pass As String = encrypt.Encrypt(tb_pass.Text, mail)

        ' passcor reflects the latest tb_pass text, so a weak password is refused even when both
        ' boxes match.
        If passcor = False Then
            MessageBox.Show("Invalid Input:" + vbCrLf + "Password is weak", "Sign up", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If tb_pass.Text = tb_retpass.Text Then
            Try
                db_conn.Open()
                db_query = "UPDATE security_part.accounts SET Password = @pass WHERE email = @mail"

                db_com = New MySqlCommand(db_query, db_conn)
                db_com.Parameters.AddWithValue("@pass", pass)
                db_com.Parameters.AddWithValue("@mail", mail)

                ' The UPDATE runs through ExecuteReader so that RecordsAffected can be read. Zero
                ' means no row was reported for that email, and Finally still closes the
                ' connection on that early exit.
                db_read = db_com.ExecuteReader
                If db_read.RecordsAffected = 0 Then
                    MessageBox.Show("No Account Found")
                    Exit Sub
                End If

                MessageBox.Show("Successfully Saved")

                db_conn.Close()

                ' Resets both this form and the login fields, and returns this form to Panel1 for
                ' its next use.
                Me.Hide()
                frmLogin.tb_mail.Clear()
                frmLogin.tb_pass.Clear()
                tb_mail.Clear()
                tb_pass.Clear()
                tb_retpass.Clear()
                tb_vercode.Clear()
                Panel1.Visible = True
                Panel2.Visible = False
                Panel3.Visible = False
                frmLogin.Show()
            Catch ex As Exception
                MessageBox.Show("Something went wrong", "New Password", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Finally
                db_conn.Close()
            End Try
        Else
            MessageBox.Show("Password Not Match!")
        End If
    End Sub

    Private Sub OTP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' These placeholder strings must match the ones tested in the Enter, Leave and TextChanged
        ' handlers. Setting tb_pass here raises TextChanged, which exits early on the placeholder.
        tb_pass.Text = "Input New Password"
        tb_retpass.Text = "Retype New Password"
        txt_pass.Hide()
        Panel2.Visible = False
        Panel3.Visible = False
    End Sub

    Private Sub btn_back_Click(sender As Object, e As EventArgs) Handles btn_back.Click
        Panel1.Visible = True
        Panel2.Visible = False
        Panel3.Visible = False
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Hide()
        frmLogin.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Panel1.Visible = False
        Panel2.Visible = True
        Panel3.Visible = False
    End Sub

    Private Sub tb_pass_TextChanged(sender As Object, e As EventArgs) Handles tb_pass.TextChanged
        Dim hasNumber As New Regex("[0-9]")
        ' The commas inside the class are literal, so a comma also counts as a special character.
        Dim hasSpecial As New Regex("[_,@,&,\-,*,#,%]")
        Dim hasUpper As New Regex("[A-Z]")
        Dim hasnum, hasupp, hassc As Boolean
        ' Cleared first so that every early exit below leaves the password rejected unless a
        ' branch sets it.
        passcor = False

        hasupp = hasUpper.IsMatch(tb_pass.Text)
        hasnum = hasNumber.IsMatch(tb_pass.Text)
        hassc = hasSpecial.IsMatch(tb_pass.Text)

        ' An empty box or the placeholder hides the hint, and the password stays rejected.
        If tb_pass.Text = "" Or tb_pass.Text = "Input New Password" Then
            txt_pass.Visible = False
            Exit Sub
        End If

        If tb_pass.Text.Length < 8 Then
            txt_pass.Text = "Password to short" + vbCrLf + "Must contain 8 Characters (Weak)"
            txt_pass.ForeColor = Color.OrangeRed
            txt_pass.Visible = True
            Exit Sub
        ElseIf hasupp = False Or hasnum = False Then
            txt_pass.Text = "Password must contain atleast " + vbCrLf + "one uppercase or a number (Weak)"
            txt_pass.ForeColor = Color.OrangeRed
            txt_pass.Visible = True
            Exit Sub
        ElseIf hassc = False Then
            txt_pass.Text = "Password must contain atleast " + vbCrLf + "one special character (_,*,-,&) (Moderate)"
            txt_pass.ForeColor = Color.Gold
            txt_pass.Visible = True
            passcor = True
            Exit Sub
        Else
            txt_pass.Visible = True
            txt_pass.Text = " " + vbCrLf + "Strong"
            txt_pass.ForeColor = Color.Green
            passcor = True
        End If
    End Sub

    ''' <summary>
    ''' Enter and Leave swap the gray placeholder for real input and put it back when the box is
    ''' left empty.
    ''' </summary>
    Private Sub tb_pass_Enter(sender As Object, e As EventArgs) Handles tb_pass.Enter
        If tb_pass.Text = "Input New Password" Then
            tb_pass.Clear()
            tb_pass.ForeColor = Color.Black
        End If
    End Sub

    Private Sub tb_pass_Leave(sender As Object, e As EventArgs) Handles tb_pass.Leave
        If tb_pass.Text = "" Then
            tb_pass.ForeColor = Color.Gray
            tb_pass.Text = "Input New Password"
        End If
    End Sub

    Private Sub tb_retpass_Enter(sender As Object, e As EventArgs) Handles tb_retpass.Enter
        If tb_retpass.Text = "Retype New Password" Then
            tb_retpass.Clear()
            tb_retpass.ForeColor = Color.Black
        End If
    End Sub

    Private Sub tb_retpass_Leave(sender As Object, e As EventArgs) Handles tb_retpass.Leave
        If tb_retpass.Text = "" Then
            tb_retpass.ForeColor = Color.Gray
            tb_retpass.Text = "Retype New Password"
        End If
    End Sub

    ''' <summary>
    ''' Clicking the closed-eye icon shows the typed characters, and pb_open_Click masks them again.
    ''' </summary>
    Private Sub pb_close_Click(sender As Object, e As EventArgs) Handles pb_close.Click
        tb_pass.PasswordChar = Nothing
        pb_open.Visible = True
        pb_close.Visible = False
    End Sub

    Private Sub pb_open_Click(sender As Object, e As EventArgs) Handles pb_open.Click
        tb_pass.PasswordChar = "*"
        pb_open.Visible = False
        pb_close.Visible = True
    End Sub

    ''' <summary>
    ''' Same toggle for the retype box.
    ''' </summary>
    Private Sub pb2_close_Click(sender As Object, e As EventArgs) Handles pb2_close.Click
        tb_retpass.PasswordChar = Nothing
        pb2_open.Visible = True
        pb2_close.Visible = False
    End Sub

    Private Sub pb2_open_Click(sender As Object, e As EventArgs) Handles pb2_open.Click
        tb_retpass.PasswordChar = "*"
        pb2_open.Visible = False
        pb2_close.Visible = True
    End Sub
End Class
