Imports RFIDVerification
Imports System.Runtime.CompilerServices
Imports NorthernApex.Logger

Namespace Global.App.Singletons

    Friend NotInheritable Class WinFormsAppHost
        Inherits Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase

        Private Shared _instance As WinFormsAppHost

        ''' <summary>
        ''' Several copies may run at once. My.Settings are saved at exit, and the application ends
        ''' when the main form closes.
        ''' </summary>
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        ''' <summary>
        ''' Application entry point. Creates the application instance and runs it.
        ''' </summary>
        ''' <param name="args">Command line arguments</param>
        ''' <remarks></remarks>
        <MethodImpl(MethodImplOptions.NoInlining Or MethodImplOptions.NoOptimization)>
        Public Shared Sub Main(ByVal args As String())
            ' Stored before Run so that Instance and ShowMainForm work during the startup
            ' callbacks.
            _instance = New WinFormsAppHost()
            _instance.Run(args)
        End Sub

        ''' <summary>
        ''' The running application instance.
        ''' </summary>
        Public Shared ReadOnly Property Instance As WinFormsAppHost
            Get
                Return _instance
            End Get
        End Property

        ''' <summary>
        ''' Shows the main form, switching to its thread when needed.
        ''' </summary>
        ''' <remarks></remarks>
        Public Shared Sub ShowMainForm()
            ' Requires Main to have run. Does nothing until the main form exists.
            If _instance.MainForm IsNot Nothing Then
                If _instance.MainForm.InvokeRequired Then
                    ' Invoke waits while ShowMainForm runs again on the form's thread, so Show is
                    ' only called from that thread.
                    _instance.MainForm.Invoke(New MethodInvoker(AddressOf ShowMainForm))
                    Return
                End If
                _instance.MainForm.Show()
            End If
        End Sub

        ''' <summary>
        ''' Applies the default window settings to a form.
        ''' </summary>
        ''' <param name="pForm">Form to initialize</param>
        ''' <remarks></remarks>
        Public Shared Sub ApplyFormDefaults(ByVal pForm As Form)
            'Set defaults
            pForm.AutoScaleMode = Windows.Forms.AutoScaleMode.Font
            pForm.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
            pForm.MaximizeBox = True
            pForm.MinimizeBox = True
            pForm.ShowIcon = True
            pForm.StartPosition = FormStartPosition.CenterScreen
            pForm.WindowState = FormWindowState.Normal
        End Sub


        ''' <summary>
        ''' Creates the main form class.
        ''' </summary>
        ''' <remarks></remarks>
        Protected Overrides Sub OnCreateMainForm()
            ' The main form is the shared frmRFIDVerification instance.
            Me.MainForm = frmRFIDVerification.Instance
        End Sub

        ''' <summary>
        ''' Creates the splash screen form.
        ''' </summary>
        ''' <remarks></remarks>
        Protected Overrides Sub OnCreateSplashScreen()
            If NSMain.ShowSplash Then
                ' Keeps the splash screen up for at least 2000 ms (2 seconds), even if startup
                ' finishes sooner.
                Me.MinimumSplashScreenDisplayTime = 2000
                Me.SplashScreen =
                    frmSplashScreen.Instance
            End If
        End Sub

        ''' <summary>
        ''' During application initialization.
        ''' </summary>
        ''' <param name="commandLineArgs"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Protected Overrides Function OnInitialize(ByVal commandLineArgs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)) As Boolean
            'Set the module name
            Application.MODULE_NAME = Global.RFIDVerification.My.Resources.RS_MODULE_NAME
            Application.Revit.RevitHandle = IntPtr.Zero
            ' The base call must still run, because it applies visual styles and shows the splash
            ' screen.
            Return MyBase.OnInitialize(commandLineArgs)
        End Function

        ''' <summary>
        ''' After initialization but before the main form has been created.
        ''' </summary>
        ''' <param name="eventArgs"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Protected Overrides Function OnStartup(eventArgs As Global.Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) As Boolean
            'Initialize the logger
            If Not Logger.Initialized Then
                ' Only initializes the logger once. Logging is only turned on here when this call
                ' did the initializing.
                Logger.Initialize()
                Logger.EnableLogging = True
            End If

            ' The base call raises the Startup event. A False result stops the application from
            ' starting.
            Return MyBase.OnStartup(eventArgs)
        End Function

        ''' <summary>
        ''' Handle any unhandled exceptions.
        ''' </summary>
        ''' <param name="e"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Protected Overrides Function OnUnhandledException(e As Global.Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) As Boolean
            MessageBox.Show(Logger.LogMessage("Unhandled Exception.", e.Exception.ToString), "RFID Verification", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
            ' The base call raises the UnhandledException event, and its result is returned
            ' unchanged.
            Return MyBase.OnUnhandledException(e)
        End Function

        ''' <summary>
        ''' Names the program publishes while it runs: its module name and the handle of the CAD
        ''' host window (Revit) it may run inside; standing alone, that handle stays zero.
        ''' </summary>
        Friend NotInheritable Class Application
            Private Sub New()
            End Sub

            Public Shared MODULE_NAME As String = String.Empty
            Public Shared ReadOnly Revit As New RevitHost()
        End Class
    End Class

End Namespace
