' Stand-in for the NorthernApex company library's small helpers (NorthernApex.Utility), which no
' registry serves. The log* subs write through NorthernApex.Logger.
Imports System.Runtime.CompilerServices

Namespace NorthernApex.Utility

    Public Module UtilityFunctions

        ''' <summary>Value followed by Format filled with Args (never throws on a bad format).</summary>
        <Extension>
        Public Function catFormat(Value As String, Format As String, ParamArray Args() As Object) As String
            Return Value & Logger.FormatText(Format, Args)
        End Function

        ''' <summary>The exception's message followed by those of its inner exceptions.</summary>
        <Extension>
        Public Function getExceptionMsg(Ex As Exception) As String
            Dim parts As New List(Of String)
            While Ex IsNot Nothing
                parts.Add(Ex.Message)
                Ex = Ex.InnerException
            End While
            Return String.Join(" -> ", parts)
        End Function

        Public Sub logDebug(Format As String, ParamArray Args() As Object)
            Logger.Log(Logger.LogLevel.Debug, Format, Args)
        End Sub

        Public Sub logWarning(Format As String, ParamArray Args() As Object)
            Logger.Log(Logger.LogLevel.Warning, Format, Args)
        End Sub

        Public Sub logError(Format As String, ParamArray Args() As Object)
            Logger.Log(Logger.LogLevel.Error, Format, Args)
        End Sub

        Public Sub logCritical(Format As String, ParamArray Args() As Object)
            Logger.Log(Logger.LogLevel.Critical, Format, Args)
        End Sub
        ''' <summary>
        ''' Clears the provider's errors, then shows Message (when not empty) at the control that has
        ''' the focus in the provider's form, where a failed validation leaves it.
        ''' </summary>
        Public Sub UpdateErrorProvider(Provider As System.Windows.Forms.ErrorProvider, Message As String)
            Provider.Clear()
            If String.IsNullOrEmpty(Message) OrElse Provider.ContainerControl Is Nothing Then Return
            Dim target = Provider.ContainerControl.ActiveControl
            If target IsNot Nothing Then Provider.SetError(target, Message)
        End Sub

    End Module
End Namespace
