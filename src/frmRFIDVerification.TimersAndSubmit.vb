Imports System.IO
Imports NorthernApex.Logger

Partial Public Class frmRFIDVerification
    Inherits System.Windows.Forms.Form

    Private Shared _instance As frmRFIDVerification

    ''' <summary>
    ''' The program's one main window, as the host opens it; a new one is made when the last has
    ''' been closed.
    ''' </summary>
    Public Shared ReadOnly Property Instance As frmRFIDVerification
        Get
            If _instance Is Nothing OrElse _instance.IsDisposed Then
                _instance = New frmRFIDVerification()
            End If
            Return _instance
        End Get
    End Property

    ''' <summary>
    ''' The menu's Exit closes the main window, which ends the program.
    ''' </summary>
    Private Sub ExitProgram(sender As Object, e As EventArgs) Handles mnuExit.Click
        Close()
    End Sub

    ''' <summary>
    ''' A tag read's result stays on screen until its timer runs out: then the error labels take
    ''' their normal colours again and the error is forgotten. Each start of a timer shows one
    ''' result, so the timer stops itself.
    ''' </summary>
    Private Sub ClearResultDisplay(sender As Object, e As EventArgs) Handles tmrResultDisplay.Tick, tmrResetAndon.Tick, tmrAutoReset.Tick, tmrReadTimeout.Tick
        CType(sender, Timer).Stop()
        For Each errorLabel As Label In {lblIncorrectDoor, lblTagPreviouslyRead, lblMultipleTags, lblTagError, lblBlankTag}
            errorLabel.BackColor = SystemColors.Control
            errorLabel.ForeColor = SystemColors.ControlText
        Next
        lblApresTagRead.Text = String.Empty
        lblVerificationStatus.Text = String.Empty
        _andonError = AndonError.None
    End Sub

    ''' <summary>
    ''' The list of tags read is emptied each time its timer runs out.
    ''' </summary>
    Private Sub ClearTagList(sender As Object, e As EventArgs) Handles tmrResetList.Tick
        lvMultiTags.Items.Clear()
        _lastListItem = Nothing
    End Sub

    ''' <summary>
    ''' Logs the reader's and the Core client's connection at the interval the options set.
    ''' </summary>
    Private Sub LogConnectionStatus(sender As Object, e As EventArgs) Handles tmrConnectionStatusLogger.Tick
        Log(LogLevel.Info, "Reader connected: {0}; Core connected: {1}",
            _readerControl IsNot Nothing AndAlso _readerControl.IsConnected,
            _coreClient IsNot Nothing AndAlso _coreClient.IsConnected)
    End Sub

    ''' <summary>
    ''' Shows the loaded run: run number, item, and the verified count against the quantity needed.
    ''' </summary>
    Private Sub ProcessVerification()
        If _currentMasterRow Is Nothing Then Return
        lblWorkOrder.Text = _currentMasterRow.R1RN11
        lblPartNbr.Text = If(_currentMasterRow.IsR1BTPNNull(), String.Empty, _currentMasterRow.R1BTPN)
        lblCount.Text = String.Format(lblCount.Tag, DsCWSSnapshot1.RunVerifyDetail.Rows.Count, If(_currentMasterRow.IsQtyNeededNull(), 0, _currentMasterRow.QtyNeeded))
    End Sub

    ''' <summary>
    ''' A run's result is acceptable once at least as many items are verified as the run needs.
    ''' </summary>
    Private Function ValidResultIsAcceptable(ByVal run As dsCWSSnapshot.RunVerifyMasterRow) As Boolean
        If run Is Nothing OrElse run.IsQtyNeededNull() OrElse run.IsGoodScansNull() Then Return False
        Return run.GoodScans >= run.QtyNeeded
    End Function

    ''' <summary>
    ''' Saves the run as it stands, left OPEN so that it can be taken up again later.
    ''' </summary>
    Private Sub SaveVerificationOffline()
        If _currentMasterRow Is Nothing Then Return
        Try
            _detailTableAdapter.Update(DsCWSSnapshot1.RunVerifyDetail)
            _currentMasterRow.BeginEdit()
            _currentMasterRow.Status = "OPEN"
            _currentMasterRow.TimeStamp = Now
            _currentMasterRow.EndEdit()
            _masterTableAdapter.Update(_currentMasterRow)
            lblStatus.Text = "Run saved for later: " & _currentMasterRow.R1RN11
        Catch ex As Exception
            Log(LogLevel.Error, "{0}.SaveVerificationOffline: {1}", Me.Name, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the run as VERIFIED by the signed-in operator, saves it with its items, and clears
    ''' the screen for the next run.
    ''' </summary>
    Private Sub SubmitVerification()
        If _currentMasterRow Is Nothing Then Return
        Try
            _detailTableAdapter.Update(DsCWSSnapshot1.RunVerifyDetail)
            _currentMasterRow.BeginEdit()
            _currentMasterRow.Status = "VERIFIED"
            If Integer.TryParse(Globals.mEmployeeNbr, Nothing) Then _currentMasterRow.ClosedBy = CInt(Globals.mEmployeeNbr)
            _currentMasterRow.CloseDateTime = Now
            _currentMasterRow.TimeStamp = Now
            _currentMasterRow.EndEdit()
            If _masterTableAdapter.Update(_currentMasterRow) <> 1 Then
                MsgBox(My.Resources.RECORD_SAVE_FAILED_NO_RECOD_SAVED, MsgBoxStyle.Exclamation, My.Resources.RECORD_SAVE_FAILED)
                Return
            End If
            Dim runNumber As String = _currentMasterRow.R1RN11
            DsCWSSnapshot1.RunVerifyDetail.Clear()
            DsCWSSnapshot1.RunVerifyMaster.Clear()
            _currentMasterRow = Nothing
            ResetControlStates()
            UpdateControlStates()
            lblStatus.Text = "Run verified: " & runNumber
        Catch ex As Exception
            Log(LogLevel.Error, "{0}.SubmitVerification: {1}", Me.Name, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the advanced parts of the screen (the last read and the log) only in the advanced tool
    ''' mode (UseAlternateToolUI).
    ''' </summary>
    Private Sub SetApplicationMode()
        gbxLastRead.Visible = App.Configuration.UseAlternateToolUI
        gbxInventory.Visible = App.Configuration.UseAlternateToolUI
    End Sub

    ''' <summary>
    ''' A test that passes a log line written at the given level or above. The level is the word in
    ''' brackets the logger writes after the time, e.g. "[Warning]".
    ''' </summary>
    Private Function ToLogFilter(ByVal minimum As LogLevel) As Predicate(Of String)
        Return Function(line As String)
                   Dim open As Integer = line.IndexOf("["c)
                   Dim close As Integer = line.IndexOf("]"c, open + 1)
                   If open < 0 OrElse close < 0 Then Return False
                   Dim level As LogLevel
                   Return [Enum].TryParse(line.Substring(open + 1, close - open - 1), level) AndAlso level >= minimum
               End Function
    End Function

    ''' <summary>
    ''' Shows the last lines of the log that pass the filter in the verification log box.
    ''' </summary>
    Private Sub RenderLoggerEvents(ByVal filter As Predicate(Of String))
        Try
            If Not File.Exists(Logger.LogFile) Then
                txtVerificationLog.Lines = New String() {}
                Return
            End If
            Dim lines As String() = File.ReadAllLines(Logger.LogFile).Where(Function(l) filter(l)).ToArray()
            txtVerificationLog.Lines = lines.Skip(Math.Max(0, lines.Length - 200)).ToArray()
        Catch ex As Exception
            Log(LogLevel.Warning, "{0}.RenderLoggerEvents: {1}", Me.Name, ex.Message)
        End Try
    End Sub

End Class
