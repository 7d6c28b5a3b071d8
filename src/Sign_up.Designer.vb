<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sign_up
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Sign_up))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txt_pass = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pb2_close = New System.Windows.Forms.PictureBox()
        Me.pb_close = New System.Windows.Forms.PictureBox()
        Me.pb2_open = New System.Windows.Forms.PictureBox()
        Me.pb_open = New System.Windows.Forms.PictureBox()
        Me.btn_account = New System.Windows.Forms.Button()
        Me.btn_sign_up = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tb_retpass = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tb_pass = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tb_email = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.UsernameLabel = New System.Windows.Forms.Label()
        Me.tb_name = New System.Windows.Forms.TextBox()
        Me.welcome_label = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Panel1.SuspendLayout()
        CType(Me.pb2_close, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_close, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb2_open, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_open, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.txt_pass)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.pb2_close)
        Me.Panel1.Controls.Add(Me.pb_close)
        Me.Panel1.Controls.Add(Me.pb2_open)
        Me.Panel1.Controls.Add(Me.pb_open)
        Me.Panel1.Controls.Add(Me.btn_account)
        Me.Panel1.Controls.Add(Me.btn_sign_up)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.tb_retpass)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.tb_pass)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.tb_email)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.UsernameLabel)
        Me.Panel1.Controls.Add(Me.tb_name)
        Me.Panel1.Controls.Add(Me.welcome_label)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Location = New System.Drawing.Point(256, -7)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(450, 402)
        Me.Panel1.TabIndex = 0
        '
        'txt_pass
        '
        Me.txt_pass.AutoSize = True
        Me.txt_pass.BackColor = System.Drawing.Color.Transparent
        Me.txt_pass.ForeColor = System.Drawing.Color.Red
        Me.txt_pass.Location = New System.Drawing.Point(185, 194)
        Me.txt_pass.Name = "txt_pass"
        Me.txt_pass.Size = New System.Drawing.Size(33, 13)
        Me.txt_pass.TabIndex = 28
        Me.txt_pass.Text = "week"
        Me.txt_pass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(214, 250)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(11, 13)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "*"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(176, 203)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(11, 13)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "*"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(155, 158)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(11, 13)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "*"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pb2_close
        '
        Me.pb2_close.BackColor = System.Drawing.Color.White
        Me.pb2_close.ErrorImage = Nothing
        Me.pb2_close.Image = CType(resources.GetObject("pb2_close.Image"), System.Drawing.Image)
        Me.pb2_close.InitialImage = Nothing
        Me.pb2_close.Location = New System.Drawing.Point(318, 270)
        Me.pb2_close.Name = "pb2_close"
        Me.pb2_close.Size = New System.Drawing.Size(23, 13)
        Me.pb2_close.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb2_close.TabIndex = 24
        Me.pb2_close.TabStop = False
        '
        'pb_close
        '
        Me.pb_close.BackColor = System.Drawing.Color.White
        Me.pb_close.ErrorImage = Nothing
        Me.pb_close.Image = CType(resources.GetObject("pb_close.Image"), System.Drawing.Image)
        Me.pb_close.InitialImage = Nothing
        Me.pb_close.Location = New System.Drawing.Point(318, 224)
        Me.pb_close.Name = "pb_close"
        Me.pb_close.Size = New System.Drawing.Size(23, 13)
        Me.pb_close.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_close.TabIndex = 23
        Me.pb_close.TabStop = False
        '
        'pb2_open
        '
        Me.pb2_open.BackColor = System.Drawing.Color.White
        Me.pb2_open.ErrorImage = Nothing
        Me.pb2_open.Image = CType(resources.GetObject("pb2_open.Image"), System.Drawing.Image)
        Me.pb2_open.InitialImage = Nothing
        Me.pb2_open.Location = New System.Drawing.Point(318, 270)
        Me.pb2_open.Name = "pb2_open"
        Me.pb2_open.Size = New System.Drawing.Size(23, 13)
        Me.pb2_open.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb2_open.TabIndex = 22
        Me.pb2_open.TabStop = False
        '
        'pb_open
        '
        Me.pb_open.BackColor = System.Drawing.Color.White
        Me.pb_open.ErrorImage = Nothing
        Me.pb_open.Image = CType(resources.GetObject("pb_open.Image"), System.Drawing.Image)
        Me.pb_open.InitialImage = Nothing
        Me.pb_open.Location = New System.Drawing.Point(318, 224)
        Me.pb_open.Name = "pb_open"
        Me.pb_open.Size = New System.Drawing.Size(23, 13)
        Me.pb_open.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_open.TabIndex = 21
        Me.pb_open.TabStop = False
        '
        'btn_account
        '
        Me.btn_account.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(36, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.btn_account.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_account.FlatAppearance.BorderSize = 0
        Me.btn_account.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btn_account.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btn_account.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.btn_account.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_account.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btn_account.ForeColor = System.Drawing.Color.White
        Me.btn_account.Location = New System.Drawing.Point(182, 309)
        Me.btn_account.Name = "btn_account"
        Me.btn_account.Size = New System.Drawing.Size(112, 32)
        Me.btn_account.TabIndex = 5
        Me.btn_account.Text = "Create Account"
        Me.btn_account.UseVisualStyleBackColor = False
        '
        'btn_sign_up
        '
        Me.btn_sign_up.BackColor = System.Drawing.Color.Transparent
        Me.btn_sign_up.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_sign_up.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btn_sign_up.FlatAppearance.BorderSize = 0
        Me.btn_sign_up.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_sign_up.Font = New System.Drawing.Font("Georgia", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_sign_up.ForeColor = System.Drawing.Color.Black
        Me.btn_sign_up.Location = New System.Drawing.Point(273, 364)
        Me.btn_sign_up.Name = "btn_sign_up"
        Me.btn_sign_up.Size = New System.Drawing.Size(51, 21)
        Me.btn_sign_up.TabIndex = 6
        Me.btn_sign_up.Text = "Sign In"
        Me.btn_sign_up.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(156, 367)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 12)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Already have an Account?"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(123, 250)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Confirm Password:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tb_retpass
        '
        Me.tb_retpass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_retpass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_retpass.ForeColor = System.Drawing.Color.DarkGray
        Me.tb_retpass.Location = New System.Drawing.Point(126, 266)
        Me.tb_retpass.Name = "tb_retpass"
        Me.tb_retpass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tb_retpass.Size = New System.Drawing.Size(221, 20)
        Me.tb_retpass.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(123, 204)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Password:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tb_pass
        '
        Me.tb_pass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_pass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_pass.ForeColor = System.Drawing.Color.DarkGray
        Me.tb_pass.Location = New System.Drawing.Point(126, 220)
        Me.tb_pass.Name = "tb_pass"
        Me.tb_pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tb_pass.Size = New System.Drawing.Size(221, 20)
        Me.tb_pass.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(123, 158)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Email:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tb_email
        '
        Me.tb_email.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_email.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_email.ForeColor = System.Drawing.Color.DarkGray
        Me.tb_email.Location = New System.Drawing.Point(126, 174)
        Me.tb_email.Name = "tb_email"
        Me.tb_email.Size = New System.Drawing.Size(221, 20)
        Me.tb_email.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(155, 113)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(11, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "*"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UsernameLabel
        '
        Me.UsernameLabel.AutoSize = True
        Me.UsernameLabel.BackColor = System.Drawing.Color.Transparent
        Me.UsernameLabel.ForeColor = System.Drawing.Color.Black
        Me.UsernameLabel.Location = New System.Drawing.Point(123, 113)
        Me.UsernameLabel.Name = "UsernameLabel"
        Me.UsernameLabel.Size = New System.Drawing.Size(38, 13)
        Me.UsernameLabel.TabIndex = 3
        Me.UsernameLabel.Text = "Name:"
        Me.UsernameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tb_name
        '
        Me.tb_name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_name.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_name.ForeColor = System.Drawing.Color.DarkGray
        Me.tb_name.Location = New System.Drawing.Point(126, 129)
        Me.tb_name.Multiline = True
        Me.tb_name.Name = "tb_name"
        Me.tb_name.Size = New System.Drawing.Size(221, 20)
        Me.tb_name.TabIndex = 1
        Me.tb_name.WordWrap = False
        '
        'welcome_label
        '
        Me.welcome_label.AutoSize = True
        Me.welcome_label.BackColor = System.Drawing.Color.Transparent
        Me.welcome_label.Font = New System.Drawing.Font("Wide Latin", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.welcome_label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.welcome_label.Location = New System.Drawing.Point(163, 51)
        Me.welcome_label.Name = "welcome_label"
        Me.welcome_label.Size = New System.Drawing.Size(147, 23)
        Me.welcome_label.TabIndex = 1
        Me.welcome_label.Text = "Register"
        Me.welcome_label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(-4, -13)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox1.Size = New System.Drawing.Size(221, 20)
        Me.TextBox1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel2.Location = New System.Drawing.Point(0, -4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(250, 402)
        Me.Panel2.TabIndex = 1
        '
        'Sign_up
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(705, 394)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Sign_up"
        Me.ShowIcon = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sign_up"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.pb2_close, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_close, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb2_open, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_open, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents welcome_label As Label
    Friend WithEvents tb_name As TextBox
    Friend WithEvents UsernameLabel As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents tb_email As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents tb_pass As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents tb_retpass As TextBox
    Friend WithEvents btn_sign_up As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents btn_account As Button
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents pb_open As PictureBox
    Friend WithEvents pb2_close As PictureBox
    Friend WithEvents pb_close As PictureBox
    Friend WithEvents pb2_open As PictureBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents txt_pass As Label
End Class
