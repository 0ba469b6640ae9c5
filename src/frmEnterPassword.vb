''' <summary>
''' Asks for a password. OK closes the dialog with DialogResult.OK and the text in txtPassword;
''' Cancel closes it with DialogResult.Cancel.
''' </summary>
Public Class frmEnterPassword
    Inherits Form

    Friend WithEvents lblPassword As Label
    ''' <summary>
    ''' Masked with asterisks on screen; callers read the entered password from its Text.
    ''' </summary>
    Friend WithEvents txtPassword As TextBox
    Friend WithEvents btnOK As Button
    Friend WithEvents btnCancel As Button

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.lblPassword = New Label()
        Me.txtPassword = New TextBox()
        Me.btnOK = New Button()
        Me.btnCancel = New Button()
        Me.SuspendLayout()
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New Point(12, 15)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Text = "Password:"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New Point(90, 12)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = "*"c
        Me.txtPassword.Size = New Size(200, 20)
        Me.txtPassword.TabIndex = 0
        '
        'btnOK
        '
        Me.btnOK.DialogResult = DialogResult.OK
        Me.btnOK.Location = New Point(134, 46)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New Size(75, 25)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = DialogResult.Cancel
        Me.btnCancel.Location = New Point(215, 46)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New Size(75, 25)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        '
        'frmEnterPassword
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New Size(304, 83)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEnterPassword"
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Text = "Enter Password"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
