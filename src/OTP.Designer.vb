<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OTP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OTP))
        Me.tb_mail = New System.Windows.Forms.TextBox()
        Me.UsernameLabel = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btn_OTP = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btn_back = New System.Windows.Forms.Button()
        Me.btn_verify = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tb_vercode = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txt_pass = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tb_retpass = New System.Windows.Forms.TextBox()
        Me.btn_update = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tb_pass = New System.Windows.Forms.TextBox()
        Me.pb_close = New System.Windows.Forms.PictureBox()
        Me.pb_open = New System.Windows.Forms.PictureBox()
        Me.pb2_close = New System.Windows.Forms.PictureBox()
        Me.pb2_open = New System.Windows.Forms.PictureBox()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.pb_close, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_open, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb2_close, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb2_open, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tb_mail
        '
        Me.tb_mail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_mail.ForeColor = System.Drawing.Color.Black
        Me.tb_mail.Location = New System.Drawing.Point(17, 65)
        Me.tb_mail.Name = "tb_mail"
        Me.tb_mail.Size = New System.Drawing.Size(201, 20)
        Me.tb_mail.TabIndex = 3
        '
        'UsernameLabel
        '
        Me.UsernameLabel.AutoSize = True
        Me.UsernameLabel.BackColor = System.Drawing.Color.Transparent
        Me.UsernameLabel.ForeColor = System.Drawing.Color.White
        Me.UsernameLabel.Location = New System.Drawing.Point(17, 47)
        Me.UsernameLabel.Name = "UsernameLabel"
        Me.UsernameLabel.Size = New System.Drawing.Size(32, 13)
        Me.UsernameLabel.TabIndex = 2
        Me.UsernameLabel.Text = "Email"
        Me.UsernameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.btn_OTP)
        Me.Panel1.Controls.Add(Me.UsernameLabel)
        Me.Panel1.Controls.Add(Me.tb_mail)
        Me.Panel1.Location = New System.Drawing.Point(240, 39)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(233, 164)
        Me.Panel1.TabIndex = 4
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(36, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(124, 108)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(83, 23)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "Back"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'btn_OTP
        '
        Me.btn_OTP.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(36, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.btn_OTP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_OTP.FlatAppearance.BorderSize = 0
        Me.btn_OTP.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btn_OTP.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btn_OTP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.btn_OTP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_OTP.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btn_OTP.ForeColor = System.Drawing.Color.White
        Me.btn_OTP.Location = New System.Drawing.Point(27, 108)
        Me.btn_OTP.Name = "btn_OTP"
        Me.btn_OTP.Size = New System.Drawing.Size(83, 23)
        Me.btn_OTP.TabIndex = 5
        Me.btn_OTP.Text = "Send OTP"
        Me.btn_OTP.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.btn_back)
        Me.Panel2.Controls.Add(Me.btn_verify)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.tb_vercode)
        Me.Panel2.Location = New System.Drawing.Point(240, 39)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(233, 164)
        Me.Panel2.TabIndex = 6
        '
        'btn_back
        '
        Me.btn_back.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(36, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.btn_back.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_back.FlatAppearance.BorderSize = 0
        Me.btn_back.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btn_back.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btn_back.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.btn_back.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_back.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btn_back.ForeColor = System.Drawing.Color.White
        Me.btn_back.Location = New System.Drawing.Point(118, 110)
        Me.btn_back.Name = "btn_back"
        Me.btn_back.Size = New System.Drawing.Size(83, 23)
        Me.btn_back.TabIndex = 6
        Me.btn_back.Text = "Back"
        Me.btn_back.UseVisualStyleBackColor = False
        '
        'btn_verify
        '
        Me.btn_verify.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(36, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.btn_verify.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_verify.FlatAppearance.BorderSize = 0
        Me.btn_verify.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btn_verify.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btn_verify.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.btn_verify.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_verify.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btn_verify.ForeColor = System.Drawing.Color.White
        Me.btn_verify.Location = New System.Drawing.Point(29, 110)
        Me.btn_verify.Name = "btn_verify"
        Me.btn_verify.Size = New System.Drawing.Size(83, 23)
        Me.btn_verify.TabIndex = 5
        Me.btn_verify.Text = "Verify"
        Me.btn_verify.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(17, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Verification Code"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tb_vercode
        '
        Me.tb_vercode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_vercode.ForeColor = System.Drawing.Color.Black
        Me.tb_vercode.Location = New System.Drawing.Point(17, 65)
        Me.tb_vercode.MaxLength = 6
        Me.tb_vercode.Name = "tb_vercode"
        Me.tb_vercode.Size = New System.Drawing.Size(201, 20)
        Me.tb_vercode.TabIndex = 3
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.pb2_close)
        Me.Panel3.Controls.Add(Me.pb2_open)
        Me.Panel3.Controls.Add(Me.pb_close)
        Me.Panel3.Controls.Add(Me.pb_open)
        Me.Panel3.Controls.Add(Me.Button2)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.tb_retpass)
        Me.Panel3.Controls.Add(Me.btn_update)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.tb_pass)
        Me.Panel3.Location = New System.Drawing.Point(240, 39)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(233, 164)
        Me.Panel3.TabIndex = 7
        '
        'txt_pass
        '
        Me.txt_pass.AutoSize = True
        Me.txt_pass.BackColor = System.Drawing.Color.Transparent
        Me.txt_pass.ForeColor = System.Drawing.Color.Red
        Me.txt_pass.Location = New System.Drawing.Point(264, 9)
        Me.txt_pass.Name = "txt_pass"
        Me.txt_pass.Size = New System.Drawing.Size(33, 13)
        Me.txt_pass.TabIndex = 29
        Me.txt_pass.Text = "week"
        Me.txt_pass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(36, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(124, 120)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(83, 23)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "Back"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(17, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Confirm Password"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tb_retpass
        '
        Me.tb_retpass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_retpass.ForeColor = System.Drawing.Color.DarkGray
        Me.tb_retpass.Location = New System.Drawing.Point(17, 84)
        Me.tb_retpass.Name = "tb_retpass"
        Me.tb_retpass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tb_retpass.Size = New System.Drawing.Size(201, 20)
        Me.tb_retpass.TabIndex = 7
        '
        'btn_update
        '
        Me.btn_update.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(36, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.btn_update.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_update.FlatAppearance.BorderSize = 0
        Me.btn_update.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btn_update.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btn_update.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.btn_update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_update.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btn_update.ForeColor = System.Drawing.Color.White
        Me.btn_update.Location = New System.Drawing.Point(29, 120)
        Me.btn_update.Name = "btn_update"
        Me.btn_update.Size = New System.Drawing.Size(83, 23)
        Me.btn_update.TabIndex = 5
        Me.btn_update.Text = "Update"
        Me.btn_update.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(17, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "New Password"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tb_pass
        '
        Me.tb_pass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_pass.ForeColor = System.Drawing.Color.DarkGray
        Me.tb_pass.Location = New System.Drawing.Point(17, 35)
        Me.tb_pass.Name = "tb_pass"
        Me.tb_pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tb_pass.Size = New System.Drawing.Size(201, 20)
        Me.tb_pass.TabIndex = 3
        '
        'pb_close
        '
        Me.pb_close.BackColor = System.Drawing.Color.White
        Me.pb_close.ErrorImage = Nothing
        Me.pb_close.Image = CType(resources.GetObject("pb_close.Image"), System.Drawing.Image)
        Me.pb_close.InitialImage = Nothing
        Me.pb_close.Location = New System.Drawing.Point(187, 39)
        Me.pb_close.Name = "pb_close"
        Me.pb_close.Size = New System.Drawing.Size(23, 13)
        Me.pb_close.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_close.TabIndex = 25
        Me.pb_close.TabStop = False
        '
        'pb_open
        '
        Me.pb_open.BackColor = System.Drawing.Color.White
        Me.pb_open.ErrorImage = Nothing
        Me.pb_open.Image = CType(resources.GetObject("pb_open.Image"), System.Drawing.Image)
        Me.pb_open.InitialImage = Nothing
        Me.pb_open.Location = New System.Drawing.Point(187, 39)
        Me.pb_open.Name = "pb_open"
        Me.pb_open.Size = New System.Drawing.Size(23, 13)
        Me.pb_open.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_open.TabIndex = 24
        Me.pb_open.TabStop = False
        '
        'pb2_close
        '
        Me.pb2_close.BackColor = System.Drawing.Color.White
        Me.pb2_close.ErrorImage = Nothing
        Me.pb2_close.Image = CType(resources.GetObject("pb2_close.Image"), System.Drawing.Image)
        Me.pb2_close.InitialImage = Nothing
        Me.pb2_close.Location = New System.Drawing.Point(187, 88)
        Me.pb2_close.Name = "pb2_close"
        Me.pb2_close.Size = New System.Drawing.Size(23, 13)
        Me.pb2_close.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb2_close.TabIndex = 31
        Me.pb2_close.TabStop = False
        '
        'pb2_open
        '
        Me.pb2_open.BackColor = System.Drawing.Color.White
        Me.pb2_open.ErrorImage = Nothing
        Me.pb2_open.Image = CType(resources.GetObject("pb2_open.Image"), System.Drawing.Image)
        Me.pb2_open.InitialImage = Nothing
        Me.pb2_open.Location = New System.Drawing.Point(187, 88)
        Me.pb2_open.Name = "pb2_open"
        Me.pb2_open.Size = New System.Drawing.Size(23, 13)
        Me.pb2_open.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb2_open.TabIndex = 30
        Me.pb2_open.TabStop = False
        '
        'OTP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(485, 247)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.txt_pass)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OTP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OTP"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.pb_close, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_open, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb2_close, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb2_open, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tb_mail As TextBox
    Friend WithEvents UsernameLabel As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btn_OTP As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents btn_update As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents tb_pass As TextBox
    Friend WithEvents btn_verify As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents tb_vercode As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents tb_retpass As TextBox
    Friend WithEvents btn_back As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents txt_pass As Label
    Friend WithEvents pb_close As PictureBox
    Friend WithEvents pb_open As PictureBox
    Friend WithEvents pb2_close As PictureBox
    Friend WithEvents pb2_open As PictureBox
End Class
