Imports System.Threading

<CollectionDefinition("Main window", DisableParallelization:=True)>
Public Class MainWindowCollection
End Class

''' <summary>
''' Starts the program as its entry point does (WinFormsAppHost.Main: logger, then the main
''' window; the splash screen is left out) on a thread of its own, sees the main window open with its load run and no
''' unhandled exception or error box, then closes it, which ends the program's message loop.
''' </summary>
<Collection("Main window")>
Public Class MainWindowTests

    <Fact>
    Public Sub ProgramOpensTheMainWindow()
        ' The splash screen runs a message loop on a thread of its own, which a test process shared
        ' with other windows cannot rely on; the rest of the start is the program's own.
        RFIDVerification.NSMain.ShowSplash = False
        Dim failure As Exception = Nothing
        Dim program As New Thread(Sub()
                                      Try
                                          Global.App.Singletons.WinFormsAppHost.Main(New String() {})
                                      Catch ex As Exception
                                          failure = ex
                                      End Try
                                  End Sub)
        program.SetApartmentState(ApartmentState.STA)
        program.IsBackground = True
        program.Start()

        Dim main As RFIDVerification.frmRFIDVerification = Nothing
        Dim deadline = DateTime.Now.AddSeconds(30)
        Do While DateTime.Now < deadline AndAlso failure Is Nothing AndAlso program.IsAlive
            main = OpenForms().OfType(Of RFIDVerification.frmRFIDVerification)().FirstOrDefault()
            If main IsNot Nothing AndAlso main.IsHandleCreated AndAlso main.Visible Then Exit Do
            Thread.Sleep(100)
        Loop
        Thread.Sleep(500)
        Dim errorBoxes = OpenForms().Where(Function(f) f.GetType().Name = "MessageBoxForm" OrElse TypeOf f Is ThreadExceptionDialog).Select(Function(f) f.Text).ToList()

        Assert.Null(failure)
        Assert.NotNull(main)
        Assert.True(main.Visible, "the main window is not shown")
        Assert.Empty(errorBoxes)
        ' The load has filled the Core label through its Tag format.
        Assert.StartsWith("Core: ", main.tsslHostControl.Text)

        main.Invoke(New MethodInvoker(AddressOf main.Close))
        Assert.True(program.Join(10000), "the program did not end when its main window closed")
        Assert.Null(failure)
    End Sub

End Class
