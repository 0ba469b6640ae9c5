Imports System.Reflection

''' <summary>What the window tests share: the open windows and a key press posted under Mono.</summary>
Friend Module WindowHelpers

    ''' <summary>The open windows, read from any thread while the program's thread runs.</summary>
    Friend Function OpenForms() As List(Of Form)
        Try
            Return Application.OpenForms.Cast(Of Form)().ToList()
        Catch ex As InvalidOperationException
            Return New List(Of Form)
        End Try
    End Function

    ''' <summary>Posts a key press (WM_KEYDOWN) to the control through Mono's window system.</summary>
    Friend Sub Press(target As Control, key As Keys)
        Dim xplat = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI")
        Dim msgType = GetType(Form).Assembly.GetType("System.Windows.Forms.Msg")
        Dim postMessage = xplat.GetMethod("PostMessage", BindingFlags.NonPublic Or BindingFlags.Static, Nothing, {GetType(IntPtr), msgType, GetType(IntPtr), GetType(IntPtr)}, Nothing)
        target.Invoke(New MethodInvoker(Sub() postMessage.Invoke(Nothing, {target.Handle, [Enum].ToObject(msgType, &H100), New IntPtr(CInt(key)), IntPtr.Zero})))
    End Sub
End Module
