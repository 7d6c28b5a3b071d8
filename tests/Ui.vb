Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports MySql.Data.MySqlClient
Imports System.Text.RegularExpressions

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs a test's forms on a UI thread of their own, as the program runs them, answers their message boxes
' and reads the accounts table
Module Ui
    Function Forms() As Enrollment.My.MyProject.MyForms
        Return Enrollment.My.MyProject.Forms
    End Function

    Sub OnUiThread(action As Action)
        Dim failure As Exception = Nothing
        Dim ui As New Thread(Sub()
                                 Try
                                     action()
                                 Catch ex As Exception
                                     failure = ex
                                 Finally
                                     For Each form In Application.OpenForms.Cast(Of Form).ToList()
                                         form.Dispose()
                                     Next
                                 End Try
                             End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        ui.Join()
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ' Clicks the button and returns the texts of the message boxes that the click showed, closing each
    Function MessagesOf(button As Button) As List(Of String)
        Dim texts As New List(Of String)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                       texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                                       box.Close()
                                   Next
                               End Sub
        timer.Start()
        button.PerformClick()
        timer.Dispose()
        Return texts
    End Function

    ' Types the email and password into the login window and clicks OK
    Function LogInAs(email As String, password As String) As List(Of String)
        Forms.frmLogin.tb_mail.Text = email
        Forms.frmLogin.tb_pass.Text = password
        Return MessagesOf(Forms.frmLogin.btn_ok)
    End Function

    Function NewEmail() As String
        Return Guid.NewGuid().ToString("N") & "@gmail.com"
    End Function

    Function Sql(query As String, email As String, Optional password As String = Nothing) As Object
        Using conn As New MySqlConnection(Configuration.ConfigurationManager.ConnectionStrings("accounts").ConnectionString)
            Dim cmd As New MySqlCommand(query, conn)
            cmd.Parameters.AddWithValue("@email", email)
            cmd.Parameters.AddWithValue("@password", password)
            conn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Function StoredPassword(email As String) As String
        Return CStr(Sql("SELECT password FROM security_part.accounts WHERE email = @email", email))
    End Function

    ' Empties the mail server of stubs/, so that the next mail is the only one there
    Sub ClearMail()
        Using web As New Net.WebClient()
            web.UploadString("http://127.0.0.1:1080/email/all", "DELETE", "")
        End Using
    End Sub

    ' The JSON of the messages that the mail server of stubs/ has received
    Function Mail() As String
        Using web As New Net.WebClient()
            Return web.DownloadString("http://127.0.0.1:1080/email")
        End Using
    End Function

    ' Sends the OTP form's code to the email and returns the code that the mail server of stubs/ received
    Function SendCode(form As Enrollment.OTP, email As String) As String
        ClearMail()
        form.tb_mail.Text = email
        Assert.Equal({"Your OTP will be sent to your email"}, MessagesOf(form.btn_OTP))
        Assert.True(form.Panel2.Visible)
        Dim sent = Mail()
        Assert.Contains(email, sent)
        Return Regex.Match(sent, "Your OTP code is (\d{6})\b").Groups(1).Value
    End Function

    Sub AddAccount(email As String, password As String)
        Sql("INSERT INTO security_part.accounts (name, email, password) VALUES ('Test', @email, @password)", email, New Enrollment.Encryptor().Encrypt(password, email))
    End Sub
End Module
