' Stand-in for the NorthernApex company library's BOC helpers, which no registry serves. Only
' GetLogPrefix, the prefix the main window puts before its log lines, is called.
Imports System.Diagnostics
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms

Namespace NorthernApex

    Public NotInheritable Class BOC

        Private Sub New()
        End Sub

        ''' <summary>
        ''' "FormName.Method" for the form and the method that called this, for example
        ''' "frmRFIDVerification.ShowReaderState".
        ''' </summary>
        <MethodImpl(MethodImplOptions.NoInlining)>
        Public Shared Function GetLogPrefix(Owner As Form) As String
            Dim caller = New StackFrame(1).GetMethod()
            Dim ownerName = If(Owner Is Nothing, String.Empty, If(String.IsNullOrEmpty(Owner.Name), Owner.GetType().Name, Owner.Name))
            If caller Is Nothing Then Return ownerName
            Return ownerName & "." & caller.Name
        End Function
    End Class

End Namespace
