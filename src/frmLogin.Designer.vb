<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin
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

    Friend WithEvents UsernameLabel As System.Windows.Forms.Label
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents tb_mail As System.Windows.Forms.TextBox
    Friend WithEvents tb_pass As System.Windows.Forms.TextBox
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogin))
        Me.UsernameLabel = New System.Windows.Forms.Label()
        Me.PasswordLabel = New System.Windows.Forms.Label()
        Me.tb_mail = New System.Windows.Forms.TextBox()
        Me.tb_pass = New System.Windows.Forms.TextBox()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btn_sign_up = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btn_forgot_pass = New System.Windows.Forms.Button()
        Me.pb_close = New System.Windows.Forms.PictureBox()
        Me.pb_open = New System.Windows.Forms.PictureBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        CType(Me.pb_close, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_open, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UsernameLabel
        '
        Me.UsernameLabel.AutoSize = True
        Me.UsernameLabel.BackColor = System.Drawing.Color.Transparent
        Me.UsernameLabel.ForeColor = System.Drawing.Color.White
        Me.UsernameLabel.Location = New System.Drawing.Point(238, 41)
        Me.UsernameLabel.Name = "UsernameLabel"
        Me.UsernameLabel.Size = New System.Drawing.Size(32, 13)
        Me.UsernameLabel.TabIndex = 0
        Me.UsernameLabel.Text = "Email"
        Me.UsernameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PasswordLabel
        '
        Me.PasswordLabel.AutoSize = True
        Me.PasswordLabel.BackColor = System.Drawing.Color.Transparent
        Me.PasswordLabel.ForeColor = System.Drawing.Color.White
        Me.PasswordLabel.Location = New System.Drawing.Point(238, 85)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(53, 13)
        Me.PasswordLabel.TabIndex = 2
        Me.PasswordLabel.Text = "Password"
        Me.PasswordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tb_mail
        '
        Me.tb_mail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_mail.ForeColor = System.Drawing.Color.DarkGray
        Me.tb_mail.Location = New System.Drawing.Point(239, 60)
        Me.tb_mail.Name = "tb_mail"
        Me.tb_mail.Size = New System.Drawing.Size(221, 20)
        Me.tb_mail.TabIndex = 1
        '
        'tb_pass
        '
        Me.tb_pass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_pass.ForeColor = System.Drawing.Color.DarkGray
        Me.tb_pass.Location = New System.Drawing.Point(240, 104)
        Me.tb_pass.MaxLength = 16
        Me.tb_pass.Name = "tb_pass"
        Me.tb_pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tb_pass.Size = New System.Drawing.Size(221, 20)
        Me.tb_pass.TabIndex = 2
        '
        'btn_ok
        '
        Me.btn_ok.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(36, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.btn_ok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_ok.FlatAppearance.BorderSize = 0
        Me.btn_ok.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btn_ok.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btn_ok.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.btn_ok.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_ok.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btn_ok.ForeColor = System.Drawing.Color.White
        Me.btn_ok.Location = New System.Drawing.Point(241, 164)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(99, 23)
        Me.btn_ok.TabIndex = 3
        Me.btn_ok.Text = "&OK"
        Me.btn_ok.UseVisualStyleBackColor = False
        '
        'btn_cancel
        '
        Me.btn_cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(36, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.btn_cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_cancel.FlatAppearance.BorderSize = 0
        Me.btn_cancel.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btn_cancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btn_cancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.btn_cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_cancel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btn_cancel.ForeColor = System.Drawing.Color.White
        Me.btn_cancel.Location = New System.Drawing.Point(356, 164)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(99, 23)
        Me.btn_cancel.TabIndex = 5
        Me.btn_cancel.Text = "&Cancel"
        Me.btn_cancel.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel1.Location = New System.Drawing.Point(54, 45)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(139, 148)
        Me.Panel1.TabIndex = 6
        '
        'btn_sign_up
        '
        Me.btn_sign_up.BackColor = System.Drawing.Color.Transparent
        Me.btn_sign_up.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_sign_up.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btn_sign_up.FlatAppearance.BorderSize = 0
        Me.btn_sign_up.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_sign_up.Font = New System.Drawing.Font("Georgia", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_sign_up.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btn_sign_up.Location = New System.Drawing.Point(372, 209)
        Me.btn_sign_up.Name = "btn_sign_up"
        Me.btn_sign_up.Size = New System.Drawing.Size(51, 21)
        Me.btn_sign_up.TabIndex = 4
        Me.btn_sign_up.Text = "Sign Up"
        Me.btn_sign_up.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(267, 213)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 12)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Don't have an Account?"
        '
        'btn_forgot_pass
        '
        Me.btn_forgot_pass.BackColor = System.Drawing.Color.Transparent
        Me.btn_forgot_pass.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_forgot_pass.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btn_forgot_pass.FlatAppearance.BorderSize = 0
        Me.btn_forgot_pass.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_forgot_pass.Font = New System.Drawing.Font("Georgia", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_forgot_pass.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btn_forgot_pass.Location = New System.Drawing.Point(235, 128)
        Me.btn_forgot_pass.Name = "btn_forgot_pass"
        Me.btn_forgot_pass.Size = New System.Drawing.Size(100, 21)
        Me.btn_forgot_pass.TabIndex = 17
        Me.btn_forgot_pass.Text = "Forgot Password?"
        Me.btn_forgot_pass.UseVisualStyleBackColor = False
        '
        'pb_close
        '
        Me.pb_close.BackColor = System.Drawing.Color.White
        Me.pb_close.ErrorImage = Nothing
        Me.pb_close.Image = CType(resources.GetObject("pb_close.Image"), System.Drawing.Image)
        Me.pb_close.InitialImage = Nothing
        Me.pb_close.Location = New System.Drawing.Point(431, 108)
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
        Me.pb_open.Location = New System.Drawing.Point(431, 108)
        Me.pb_open.Name = "pb_open"
        Me.pb_open.Size = New System.Drawing.Size(23, 13)
        Me.pb_open.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_open.TabIndex = 24
        Me.pb_open.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(233, -29)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(221, 26)
        Me.TextBox1.TabIndex = 0
        '
        'frmLogin
        '
        Me.AcceptButton = Me.btn_ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CancelButton = Me.btn_cancel
        Me.ClientSize = New System.Drawing.Size(485, 247)
        Me.Controls.Add(Me.pb_close)
        Me.Controls.Add(Me.pb_open)
        Me.Controls.Add(Me.btn_forgot_pass)
        Me.Controls.Add(Me.btn_sign_up)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.tb_pass)
        Me.Controls.Add(Me.tb_mail)
        Me.Controls.Add(Me.PasswordLabel)
        Me.Controls.Add(Me.UsernameLabel)
        Me.Controls.Add(Me.TextBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLogin"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login"
        CType(Me.pb_close, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_open, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btn_sign_up As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents btn_forgot_pass As Button
    Friend WithEvents pb_close As PictureBox
    Friend WithEvents pb_open As PictureBox
    Friend WithEvents TextBox1 As TextBox

End Class
