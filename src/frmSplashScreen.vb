''' <summary>
''' The splash screen shown while the program starts: the product name and its version.
''' </summary>
Public Class frmSplashScreen
    Inherits Form

    ''' <summary>
    ''' Shared by every caller through Instance; it keeps pointing at a closed, disposed form until
    ''' Instance next replaces it.
    ''' </summary>
    Private Shared _instance As frmSplashScreen

    Friend WithEvents lblProduct As Label
    Friend WithEvents lblVersion As Label
    Friend WithEvents lblStarting As Label

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>The one splash screen; a new one is made when the last has been closed.</summary>
    Public Shared ReadOnly Property Instance As frmSplashScreen
        Get
            ' A disposed form cannot be shown again, so a fresh one is built here; otherwise every
            ' call returns the same form.
            If _instance Is Nothing OrElse _instance.IsDisposed Then
                _instance = New frmSplashScreen()
            End If
            Return _instance
        End Get
    End Property

    Private Sub InitializeComponent()
        Me.lblProduct = New Label()
        Me.lblVersion = New Label()
        Me.lblStarting = New Label()
        Me.SuspendLayout()
        '
        'lblProduct
        '
        Me.lblProduct.Font = New Font("Microsoft Sans Serif", 20.0!, FontStyle.Bold)
        Me.lblProduct.Location = New Point(12, 30)
        Me.lblProduct.Name = "lblProduct"
        Me.lblProduct.Size = New Size(396, 40)
        Me.lblProduct.Text = AppConfig.ApplicationName
        Me.lblProduct.TextAlign = ContentAlignment.MiddleCenter
        '
        'lblVersion
        '
        Me.lblVersion.Location = New Point(12, 80)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New Size(396, 24)
        Me.lblVersion.Text = "Version " & My.Application.Info.Version.ToString()
        Me.lblVersion.TextAlign = ContentAlignment.MiddleCenter
        '
        'lblStarting
        '
        Me.lblStarting.Location = New Point(12, 130)
        Me.lblStarting.Name = "lblStarting"
        Me.lblStarting.Size = New Size(396, 24)
        Me.lblStarting.Text = "Starting..."
        Me.lblStarting.TextAlign = ContentAlignment.MiddleCenter
        '
        'frmSplashScreen
        '
        Me.BackColor = Color.SteelBlue
        Me.ForeColor = Color.White
        Me.ClientSize = New Size(420, 180)
        Me.Controls.Add(Me.lblProduct)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblStarting)
        Me.FormBorderStyle = FormBorderStyle.None
        Me.Name = "frmSplashScreen"
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = AppConfig.ApplicationName
        Me.ResumeLayout(False)
    End Sub

End Class
