Imports MySql.Data.MySqlClient
Imports System.Math
Imports System.Security.Cryptography
Imports System.Configuration
Public Class frmLogin
    ''' <summary>
    ''' Reassigned on each OK click and disposed at the end of that handler, so no connection stays
    ''' open between attempts.
    ''' </summary>
    Dim db_conn As MySqlConnection
    Dim db_com As MySqlCommand
    Dim db_read As MySqlDataReader
    Dim db_query As String

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.Close()
    End Sub

    Private Sub btn_sign_up_Click(sender As Object, e As EventArgs) Handles btn_sign_up.Click
        Me.Hide()
        Sign_up.Show()
    End Sub

    ''' <summary>
    ''' Fetches the stored password for the typed email, decrypts it with that email as the second
    ''' argument, and compares the result with the typed password.
    ''' </summary>
    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        Dim dec As Encryptor = New Encryptor()
        Dim password As String
        Dim pass As String

        Try
            Me.db_conn = New MySqlConnection(ConfigurationManager.ConnectionStrings("accounts").ConnectionString)
            ' The email is bound as a parameter rather than spliced into the SQL text.
            Dim adapter As New MySqlDataAdapter("SELECT password FROM security_part.accounts WHERE email = @email", Me.db_conn)
            adapter.SelectCommand.Parameters.AddWithValue("@email", tb_mail.Text)
            Dim dt As New DataTable()
            adapter.Fill(dt)
            ' When no row matches, indexing row 0 throws IndexOutOfRangeException, which the first
            ' Catch reports as "No Account Found". If several rows match, only the first is used.
            pass = dt.Rows(0)(0).ToString
            password = dec.Decrypt(pass, tb_mail.Text)

            ' A plain string equality check; any other result counts as a wrong password.
            If password = tb_pass.Text Then
                Me.Hide()
                Dashboard.Show()
            Else
                MessageBox.Show("Password Incorrect")
            End If
        Catch ex As IndexOutOfRangeException
            MessageBox.Show("No Account Found")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Both Catch blocks swallow their errors, so these lines run after success and after
        ' failure alike, leaving the password box empty for the next attempt.
        db_conn.Dispose()
        tb_pass.Clear()
    End Sub

    Private Sub btn_forgot_pass_Click(sender As Object, e As EventArgs) Handles btn_forgot_pass.Click
        Me.Hide()
        OTP.Show()
    End Sub

    Private Sub pb_open_Click(sender As Object, e As EventArgs) Handles pb_open.Click
        ' The two picture boxes act as one toggle: only one is visible at a time, and clicking it
        ' swaps the mask state.
        tb_pass.PasswordChar = "*"
        pb_open.Visible = False
        pb_close.Visible = True
    End Sub

    Private Sub pb_close_Click(sender As Object, e As EventArgs) Handles pb_close.Click
        tb_pass.PasswordChar = ""
        pb_open.Visible = True
        pb_close.Visible = False
    End Sub

    Private Sub tb_mail_Enter(sender As Object, e As EventArgs) Handles tb_mail.Enter
        ' The gray hint is cleared on focus only while it is still the exact hint text, so
        ' anything typed survives later focus changes.
        If tb_mail.Text = "Input Email Address" Then
            tb_mail.Clear()
            tb_mail.ForeColor = Color.Black
        End If
    End Sub

    Private Sub tb_mail_Leave(sender As Object, e As EventArgs) Handles tb_mail.Leave
        ' An empty box gets the gray hint back when focus leaves.
        If tb_mail.Text = "" Then
            tb_mail.ForeColor = Color.Gray
            tb_mail.Text = "Input Email Address"
        End If
    End Sub

    Private Sub tb_pass_Enter(sender As Object, e As EventArgs) Handles tb_pass.Enter
        If tb_pass.Text = "Input Password" Then
            tb_pass.Clear()
            tb_pass.ForeColor = Color.Black
        End If
    End Sub

    Private Sub tb_pass_Leave(sender As Object, e As EventArgs) Handles tb_pass.Leave
        If tb_pass.Text = "" Then
            tb_pass.ForeColor = Color.Gray
            tb_pass.Text = "Input Password"
        End If
    End Sub

    Private Sub frmLogin_Load(sender As Object, e As EventArgs) Handles Me.Load
        tb_mail.Text = "Input Email Address"
        tb_pass.Text = "Input Password"
    End Sub
End Class
