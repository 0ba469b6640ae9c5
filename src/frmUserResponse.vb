' Shows a prompt whose colours, visible buttons and button captions are chosen at load from three
' properties the caller sets beforehand, then records which button or shortcut key the user
' picked. Each button handler stores a MsgBoxResult and closes the form, and the closing handler
' casts that value to the form's DialogResult, so the caller can read either UserResponse or the
' dialog result. Load reads the settings only once, so changing ScreenType, MessageLevel or
' Message after the form has loaded does not change what is shown.
Imports NorthernApex
Imports App.Singletons

Public Class frmUserResponse


    ''' <summary>
    ''' Stays at its default of 0 until a button or key handler sets it; 0 is no MsgBoxResult member
    ''' and casts to DialogResult.None when the form closes.
    ''' </summary>
    Private mResponse As MsgBoxResult
    Private mScreenType As ResponseType = ResponseType.YesNo
    Private mMessage As String = String.Empty
    Private mLevel As MessageType = MessageType.Information


    Public Enum MessageType
        Information
        Warning
        Critical
    End Enum


    Public Enum ResponseType
        YesNo
        ''' <summary>
        ''' Reuses the Yes/No buttons with other captions: HOLD answers Yes and SHIP answers No.
        ''' </summary>
        ShipHold
        Cancel
        OKOnly
    End Enum

    Public Property ScreenType() As ResponseType
        Get
            Return mScreenType
        End Get
        Set(ByVal value As ResponseType)
            mScreenType = value
        End Set
    End Property


    Public Property MessageLevel() As MessageType
        Get
            Return mLevel
        End Get
        Set(ByVal value As MessageType)
            mLevel = value
        End Set
    End Property

    Public Property Message() As String
        Get
            Return mMessage
        End Get
        Set(ByVal value As String)
            mMessage = value
        End Set
    End Property


    ''' <summary>
    ''' Read after the form closes; a value set here before showing survives only if no button is
    ''' pressed.
    ''' </summary>
    Public Property UserResponse() As MsgBoxResult
        Get
            Return mResponse
        End Get
        Set(ByVal value As MsgBoxResult)
            mResponse = value
        End Set
    End Property

    Private Sub frmUserResponse_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' A blank or whitespace message leaves the label's designer text in place.
            If Not String.IsNullOrWhiteSpace(mMessage) Then
                lblMessage.Text = mMessage
            End If

            If mLevel = MessageType.Information Then
                Me.BackColor = Color.Green
                lblMessage.BackColor = AwcSettings.GoodColor
            ElseIf mLevel = MessageType.Critical Or mLevel = MessageType.Warning Then
                Me.BackColor = Color.Red
                lblMessage.BackColor = AwcSettings.BadColor
            End If


            If mScreenType = ResponseType.OKOnly Then
                btnHoldYes.Visible = False
                btnShipNo.Visible = False
                btnCancel.Visible = False
                btnOKOnly.Visible = True
            ElseIf mScreenType = ResponseType.Cancel Then
                btnCancel.Visible = True
                btnHoldYes.Visible = False
                btnShipNo.Visible = False
                btnOKOnly.Visible = False
            Else
                btnHoldYes.Visible = True
                btnShipNo.Visible = True
                btnCancel.Visible = False
                btnOKOnly.Visible = False

                If mScreenType = ResponseType.YesNo Then
                    btnHoldYes.Text = "YES" : btnShipNo.Text = "NO"
                Else
                    btnHoldYes.Text = "HOLD" : btnShipNo.Text = "SHIP"
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmUserResponse_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' MsgBoxResult and DialogResult share numeric values (Ok=1, Cancel=2, Yes=6, No=7), so the
        ' cast maps each button's answer to the matching dialog result.
        Me.DialogResult = CType(mResponse, DialogResult)
    End Sub

    Private Sub btnHoldYes_Click(sender As Object, e As EventArgs) Handles btnHoldYes.Click
        mResponse = MsgBoxResult.Yes
        Me.Close()
    End Sub

    Private Sub btnShipNo_Click(sender As Object, e As EventArgs) Handles btnShipNo.Click
        mResponse = MsgBoxResult.No
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        mResponse = MsgBoxResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOKOnly_Click(sender As Object, e As EventArgs) Handles btnOKOnly.Click
        mResponse = MsgBoxResult.Ok
        Me.Close()
    End Sub

    Private Sub frmUserResponse_Click(sender As Object, e As EventArgs) Handles Me.Click
        ' The cursor is reset to default both before and after ShowStatus is called with an empty
        ' string.
        Cursor.Current = Cursors.Default
        ShowStatus("")
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub frmUserResponse_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Shortcuts depend on the screen type: Y/N for YesNo, C for Cancel, O for OKOnly, and S
        ' (SHIP, answers No) or H (HOLD, answers Yes) for ShipHold; letters belonging to other
        ' screen types are ignored. The click handlers never read their arguments, so passing
        ' Nothing is enough.
        If mScreenType = ResponseType.YesNo Then
            If e.KeyCode = Keys.Y Then
                btnHoldYes_Click(Nothing, Nothing)
            ElseIf e.KeyCode = Keys.N Then
                btnShipNo_Click(Nothing, Nothing)
            End If
        ElseIf mScreenType = ResponseType.Cancel Then
            If e.KeyCode = Keys.C Then
                btnCancel_Click(Nothing, Nothing)
            End If
        ElseIf mScreenType = ResponseType.OKOnly Then
            If e.KeyCode = Keys.O Then
                btnOKOnly_Click(Nothing, Nothing)
            End If
        ElseIf mScreenType = ResponseType.ShipHold Then
            If e.KeyCode = Keys.S Then
                btnShipNo_Click(Nothing, Nothing)
            ElseIf e.KeyCode = Keys.H Then
                btnHoldYes_Click(Nothing, Nothing)
            End If
        End If
    End Sub
End Class
