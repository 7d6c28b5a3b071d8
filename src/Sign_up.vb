Imports MySql.Data.MySqlClient
Imports System.Text.RegularExpressions
Imports System.Configuration
''' <summary>
''' Sign-up form that checks a name, a Gmail address and a password, then writes a new account row
''' to MySQL. The TextChanged handlers for the email and password boxes keep the emailcheck and
''' passcor flags current. The account button reads those flags and locks the inputs before calling
''' inputs(), which inserts the row, returns to frmLogin and unlocks the inputs in its Finally
''' block. Each text box shows grey placeholder text that is cleared on Enter and put back on Leave
''' when the box is empty. Validation compares the box text against those exact placeholder strings.
''' </summary>
Public Class Sign_up
    Dim db_conn As MySqlConnection
    Dim db_com As MySqlCommand
    Dim db_read As MySqlDataReader
    Dim db_query As String
    ''' <summary>
    ''' Set only by tb_pass_TextChanged: True for the "Moderate" and "Strong" results, False
    ''' otherwise.
    ''' </summary>
    Dim passcor As Boolean = False
    ''' <summary>
    ''' Set only by tb_email_TextChanged from the Gmail pattern. The account button reads it without
    ''' checking the text again.
    ''' </summary>
    Dim emailcheck As Boolean = False


    ''' <summary>
    ''' Expects the click handler to have disabled the inputs already. The Finally block turns them
    ''' back on whether the insert succeeds or fails.
    ''' </summary>
    Sub inputs()

        Dim encrypt As New Encryptor

        db_conn = New MySqlConnection
        db_conn.ConnectionString = ConfigurationManager.ConnectionStrings("accounts").ConnectionString
        Try

            ' The stored password is Encryptor.Encrypt applied to the password text, with the
            ' email text passed as the second argument. The same pair of values must be given
            ' again to reproduce it.
            Dim password As String = encrypt.Encrypt(tb_pass.Text, tb_email.Text)

            db_conn.Open()

            ' Parameters carry the user text, so quotes in a name such as O'Neil stay data and are
            ' not treated as SQL.
            db_query = "INSERT INTO security_part.accounts (name, email, Password) values (@name, @email, @password)"
            db_com = New MySqlCommand(db_query, db_conn)
            db_com.Parameters.AddWithValue("@name", tb_name.Text)
            db_com.Parameters.AddWithValue("@email", tb_email.Text)
            db_com.Parameters.AddWithValue("@password", password)

            db_read = db_com.ExecuteReader
            MessageBox.Show("Successfully Saved")

            db_conn.Close()
            ' On success the sign-up form is hidden and the login form is shown with its Label3
            ' and sign-up button hidden.
            Me.Hide()
            frmLogin.Show()
            frmLogin.Label3.Hide()
            frmLogin.btn_sign_up.Hide()

            ' Writing the placeholders fires the TextChanged handlers, which reset emailcheck and
            ' passcor to False. A new entry must therefore pass validation again.
            tb_name.Text = "Surname, Given Name, Middle Initial"
            tb_email.Text = "Input Email Address"
            tb_pass.Text = "Input Password"
            tb_retpass.Text = "Retype Password"
        Catch ex As Exception
            MessageBox.Show("Something went wrong", "Sign up", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally
            db_conn.Close()
            tb_name.Enabled = True
            tb_email.Enabled = True
            tb_pass.Enabled = True
            tb_retpass.Enabled = True
            btn_account.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Checks run in a fixed order: empty fields or the name placeholder, then the email, then
    ''' password strength, then whether the two password boxes match. Only the first failure is
    ''' reported.
    ''' </summary>
    Private Sub btn_account_Click(sender As Object, e As EventArgs) Handles btn_account.Click

        Try
            ' The email and password placeholders need no test here. "Input Email Address" fails
            ' the Gmail pattern, and "Input Password" sets passcor to False.
            If tb_name.Text = "" Or tb_name.Text = "Surname, Given Name, Middle Initial" Or tb_email.Text = "" Or tb_pass.Text = "" Or tb_retpass.Text = "" Then
                MessageBox.Show("Invalid Input:" & vbNewLine & "Please fill all fields or check your inputs", "Sign up", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else

                If emailcheck = False Then
                    MessageBox.Show("Invalid Input:" & vbNewLine & "Please input a valid email address", "Sign up", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ElseIf passcor = False Then
                    MessageBox.Show("Invalid Input:" & vbNewLine & "Password is weak", "Sign up", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ElseIf tb_pass.Text = tb_retpass.Text Then

                    ' The inputs are disabled so nothing can be edited or submitted again while
                    ' inputs() runs.
                    tb_name.Enabled = False
                    tb_email.Enabled = False
                    tb_pass.Enabled = False
                    tb_retpass.Enabled = False
                    btn_account.Enabled = False
                    inputs()
                Else
                    MessageBox.Show("Password Don't Match", "Password", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Something went wrong", "Sign up", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


    End Sub


    Private Sub btn_sign_up_Click(sender As Object, e As EventArgs) Handles btn_sign_up.Click
        Me.Hide()
        frmLogin.Show()

    End Sub
    ''' <summary>
    ''' pb_open and pb_close act as a single toggle, with only one visible at a time. pb_open masks
    ''' the password with "*" and pb_close removes the mask.
    ''' </summary>
    Private Sub pb_open_Click(sender As Object, e As EventArgs) Handles pb_open.Click
        tb_pass.PasswordChar = "*"
        pb_open.Visible = False
        pb_close.Visible = True
    End Sub

    Private Sub pb_close_Click(sender As Object, e As EventArgs) Handles pb_close.Click
        tb_pass.PasswordChar = ""
        pb_open.Visible = True
        pb_close.Visible = False
    End Sub
    ''' <summary>
    ''' Same toggle as pb_open and pb_close, applied to the retype box.
    ''' </summary>
    Private Sub pb2_open_Click(sender As Object, e As EventArgs) Handles pb2_open.Click
        tb_retpass.PasswordChar = "*"
        pb2_open.Visible = False
        pb2_close.Visible = True
    End Sub

    Private Sub pb2_close_Click(sender As Object, e As EventArgs) Handles pb2_close.Click
        tb_retpass.PasswordChar = ""
        pb2_open.Visible = True
        pb2_close.Visible = False
    End Sub
    ''' <summary>
    ''' The Enter/Leave pairs clear a box only while it still holds its exact placeholder, so text
    ''' the user has typed is never erased.
    ''' </summary>
    Private Sub tb_name_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_name.Enter
        If tb_name.Text = "Surname, Given Name, Middle Initial" Then
            tb_name.Clear()
            tb_name.ForeColor = Color.Black
        End If
    End Sub
    Private Sub tb_name_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_name.Leave
        If tb_name.Text = "" Then
            tb_name.ForeColor = Color.Gray
            tb_name.Text = "Surname, Given Name, Middle Initial"
        End If

    End Sub
    Private Sub tb_email_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_email.Enter
        If tb_email.Text = "Input Email Address" Then
            tb_email.Clear()
            tb_email.ForeColor = Color.Black
        End If
    End Sub
    Private Sub tb_email_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_email.Leave
        If tb_email.Text = "" Then
            tb_email.ForeColor = Color.Gray
            tb_email.Text = "Input Email Address"
        End If

    End Sub
    Private Sub tb_pass_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_pass.Enter
        If tb_pass.Text = "Input Password" Then
            tb_pass.Clear()
            tb_pass.ForeColor = Color.Black
        End If
    End Sub
    Private Sub tb_pass_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_pass.Leave
        If tb_pass.Text = "" Then
            tb_pass.ForeColor = Color.Gray
            tb_pass.Text = "Input Password"
        End If

    End Sub

    Private Sub tb_retpass_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_retpass.Enter
        If tb_retpass.Text = "Retype Password" Then
            tb_retpass.Clear()
            tb_retpass.ForeColor = Color.Black
        End If

    End Sub
    Private Sub tb_retpass_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_retpass.Leave
        If tb_retpass.Text = "" Then
            tb_retpass.ForeColor = Color.Gray
            tb_retpass.Text = "Retype Password"
        End If

    End Sub
    ''' <summary>
    ''' Only pb_close is visible at start-up. Setting the placeholders here also runs the
    ''' TextChanged handlers, so both flags start as False.
    ''' </summary>
    Private Sub Sign_up_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        pb_open.Hide()
        tb_name.Text = "Surname, Given Name, Middle Initial"
        tb_email.Text = "Input Email Address"
        tb_pass.Text = "Input Password"
        tb_retpass.Text = "Retype Password"
        txt_pass.Hide()

    End Sub

    Private Sub tb_email_TextChanged(sender As Object, e As EventArgs) Handles tb_email.TextChanged
        Dim pattern As New Regex("^[^@\s]+@gmail\.com$")
        Dim matched As Boolean = False
        matched = pattern.IsMatch(tb_email.Text)
        If matched = False Then

            emailcheck = False
        Else
            emailcheck = True
        End If
    End Sub

    Private Sub tb_pass_TextChanged(sender As Object, e As EventArgs) Handles tb_pass.TextChanged
        Dim pupper As New Regex("[A-Z]")
        Dim pnum As New Regex("[0-9]")
        ' Inside the brackets the commas are part of the character set, and "\-" is a literal
        ' hyphen.
        Dim pspecial As New Regex("[_,@,&,\-,*,#,%]")


        Dim matcheruppercase As Boolean = False
        Dim matchernum As Boolean = False
        Dim matcherspecial As Boolean = False

        matcheruppercase = pupper.IsMatch(tb_pass.Text)
        matchernum = pnum.IsMatch(tb_pass.Text)
        matcherspecial = pspecial.IsMatch(tb_pass.Text)

        ' The tiers are checked in order, and the first one that fails decides the message. For
        ' example, "Abcdef1" is under 8 characters and is rated too short. "Abcdefg1" is long
        ' enough and has an uppercase letter and a digit but no special character, so it is rated
        ' Moderate.
        If tb_pass.Text = "" Or tb_pass.Text = "Input Password" Then
            txt_pass.Visible = False
            passcor = False
        ElseIf tb_pass.Text.Length < 8 Then
            txt_pass.Text = "Password to short" & vbNewLine & "Must contain 8 Characters (Weak)"
            txt_pass.ForeColor = Color.OrangeRed
            txt_pass.Visible = True
            passcor = False
        ElseIf matcheruppercase = False Or matchernum = False Then
            txt_pass.Text = "Password must contain atleast " & vbNewLine & "one uppercase or a number (Weak)"
            txt_pass.ForeColor = Color.OrangeRed
            txt_pass.Visible = True
            passcor = False
        ElseIf matcherspecial = False Then
            txt_pass.Text = "Password must contain atleast " & vbNewLine & "one special character (_,*,-,&) (Moderate)"
            txt_pass.ForeColor = Color.Gold
            txt_pass.Visible = True
            passcor = True
        Else
            txt_pass.Visible = True
            txt_pass.Text = " " & vbNewLine & "Strong"
            txt_pass.ForeColor = Color.Green
            passcor = True
        End If


    End Sub
End Class
