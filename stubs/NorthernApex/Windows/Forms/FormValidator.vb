' Stand-in for the NorthernApex company library's form validator
' (NorthernApex.Windows.Forms.FormValidator), which no registry serves. It keeps rules per control
' (added by NorthernApex.Serialization.DataBind), checks them and moves the focus to the first
' control that fails.
Imports System.Windows.Forms

Namespace NorthernApex.Windows.Forms

    Public Class FormValidator

        Private ReadOnly _rules As New Dictionary(Of Control, List(Of Func(Of Control, String)))
        Private _movingFocus As Action(Of Control)

        ''' <summary>The message of the last rule that failed; empty after a Validate that passed.</summary>
        Public Property ErrorMessage As String = String.Empty

        ''' <summary>Called with the failing control before the focus moves to it.</summary>
        Public Sub SetMovingFocusAttr(Callback As Action(Of Control))
            _movingFocus = Callback
        End Sub

        ''' <summary>A rule answers the error text for the control, or Nothing/empty when it passes.</summary>
        Public Sub AddRule(Ctrl As Control, Rule As Func(Of Control, String))
            If Not _rules.ContainsKey(Ctrl) Then _rules(Ctrl) = New List(Of Func(Of Control, String))
            _rules(Ctrl).Add(Rule)
        End Sub

        ''' <summary>Checks the control and every control inside it; stops at the first failure.</summary>
        Public Function Validate(Ctrl As Control) As Boolean
            ErrorMessage = String.Empty
            Dim failed = FirstFailure(Ctrl)
            If failed Is Nothing Then Return True
            If _movingFocus IsNot Nothing Then _movingFocus(failed)
            failed.Focus()
            Return False
        End Function

        Private Function FirstFailure(Ctrl As Control) As Control
            If Ctrl Is Nothing Then Return Nothing
            Dim rules As List(Of Func(Of Control, String)) = Nothing
            If _rules.TryGetValue(Ctrl, rules) Then
                For Each rule In rules
                    Dim message = rule(Ctrl)
                    If Not String.IsNullOrEmpty(message) Then
                        ErrorMessage = message
                        Return Ctrl
                    End If
                Next
            End If
            For Each child As Control In Ctrl.Controls
                Dim failed = FirstFailure(child)
                If failed IsNot Nothing Then Return failed
            Next
            Return Nothing
        End Function

    End Class

End Namespace
