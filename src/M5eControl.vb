' Drives one RFID reader, attached by COM port or by FTDI USB serial number, from a single worker
' thread. Public start and stop calls only queue control events, which the worker dispatches in
' order. ThreadMain connects the reader when needed, drains the queue, then waits on a set of
' handles. The signalled index picks a one-shot write, a kill attempt, a tag poll, or, when
' nothing is signalled, a temperature check. Dispatch makes every state change: start events arm a
' handle and a one-shot process timer; result events raise the response events and queue the
' matching stop; stop or timeout events clear the handles and fall back to Idle, or to ReadingTag
' while polling stays on. The timer callback only enqueues, so reader work and event raising stay
' on the worker thread.
Imports System.ComponentModel
Imports System.Threading
Imports NorthernApex.Reflection
Imports NorthernApex.Threading
Imports NorthernApex.Utility
Imports NorthernApex.RFID.EPCglobal
Imports NorthernApex.RFID.ThingMagic
Imports NorthernApex.RFID.ThingMagic.C1G2
Imports NorthernApex.FTDI
Imports NorthernApex.CabineTRACK.AWC
Imports NorthernApex.CabineTRACK.CWS.Comm

''' <summary>
''' Callers run ThreadMain through the ThreadManager base. RaiseEvent is synchronous, so every
''' handler of the events below runs on that worker thread, and a handler that blocks stalls event
''' dispatch, tag polling and the health check.
''' </summary>
Public Class M5eControl
  Inherits ThreadManager
#Region "Event Definitions"
  Public Delegate Sub ConnectionStatusChangedDelegate(IsConnected As Boolean)
  Public Event ConnectionStatusChanged As ConnectionStatusChangedDelegate

  Public Delegate Sub FinishActivityDelegate(sender As M5eControl,
                                             FinishAct As FinishActivity)
  Public Event FinishAction As FinishActivityDelegate
#End Region

  Public Delegate Sub RFIDTagReadDelegate(sender As M5eControl, AWCTag As IAWCTag)
  Public Event RFIDTagRead As RFIDTagReadDelegate

  Public Delegate Sub RFIDTagsReadDelegate(sender As M5eControl, TagList As List(Of RFIDTag))
  Public Event RFIDTagsRead As RFIDTagsReadDelegate

  Public Delegate Sub StatusChangeDelegate(sender As M5eControl, Status As CtrlState)
  Public Event StatusChange As StatusChangeDelegate

  Public Delegate Sub WriteDataResponseDelegate(sender As M5eControl, _
                                                Status As Boolean, _
                                                DataWritten As UShort(), _
                                                FailedMsg As String)
  Public Event WriteDataResponse As WriteDataResponseDelegate
  Public Delegate Sub KillTagResponseDelegate(sender As M5eControl, _
                                              TagKilled As UShort(), _
                                              Status As Boolean, _
                                              FailedMsg As String)
  Public Event KillTagResponse As KillTagResponseDelegate

#Region "Event Definitions"
  Public Delegate Sub RFIDProcessTimeoutDelegate(sender As M5eControl)
  Public Event RFIDProcessTimeout As RFIDProcessTimeoutDelegate

  Public Delegate Sub ReaderInformationChangeDelegate(sender As M5eControl,
                                                      ReaderInfo As ReaderInformation)
  Public Event ReaderInformationChange As ReaderInformationChangeDelegate
#End Region

#Region "Protected Members"
  ''' <summary>
  ''' The worker waits this long with no handle signalled before it checks the reader temperature.
  ''' </summary>
  Protected Const MIN_WAKEUP_INTERVAL_MS As Integer = 10000
  Protected Const MAX_WAKEUP_INTERVAL_MS As Integer = 60000
  Protected Const DEFAULT_WAKEUP_INTERVAL_MS As Integer = 60000

  ''' <summary>
  ''' Used as the WaitAny timeout in ThreadMain, so it sets how often an otherwise idle connection
  ''' is health-checked.
  ''' </summary>
  Protected mWakeupInterval As Integer

  ''' <summary>
  ''' Created once in the constructor and reused across reconnects. ConnectByComPort and
  ''' ConnectBySerial close it and then reattach it.
  ''' </summary>
  Protected mMercuryComm As MercuryComm
  Protected mComPort As String
  Protected mSerialNumber As String
  Protected mAntenna As Antennas
  ''' <summary>
  ''' Filled by GetTemp on each wakeup timeout and used only to log a failed check.
  ''' </summary>
  Protected mTempDegreesC As Byte
  Protected mTxPower_dBm As Double

  ''' <summary>
  ''' Written into the tag's Reserved bank by KillTag and then passed, as the whole 32-bit value, to
  ''' the Kill command.
  ''' </summary>
  Protected Const KILL_PASSWORD As UInt32 = &HDEADC0DEUI

  ''' <summary>
  ''' Splits the 32-bit password into two 16-bit words, high word first, to suit the word-based
  ''' write. For example, 0x12345678 would give {0x1234, 0x5678}.
  ''' </summary>
  Protected Shared ReadOnly KILL_PASSWORD_ARRAY As UShort() = _
    New UShort() {CUShort((KILL_PASSWORD And &HFFFF0000UI) >> _
                      16), CUShort(KILL_PASSWORD And &HFFFFUI)}

  Protected mGen2StartingQ As Byte
  Protected mGen2Session As C1G2.Session
  Protected mGen2Target As C1G2.Target

  Protected mTagToKill As String
  Protected mTagDataToWrite As UShort()
  Protected mTagRewrite As Boolean

  Protected mFinishTagReq As FinishTagRequest

  ''' <summary>
  ''' The only path from caller threads and the timer thread to the worker thread. Events are
  ''' handled strictly in enqueue order.
  ''' </summary>
  Protected mEventQueue As BlockingQueue(Of CtrlEvent)
  ''' <summary>
  ''' Changed only through SetState, so StatusChange fires just on real transitions.
  ''' </summary>
  Protected mCurrentState As CtrlState

  ''' <summary>
  ''' Written by the worker and read by IsIdle from other threads. It turns True on connect, on stop
  ''' events and on timeout, and False when a start event is dispatched.
  ''' </summary>
  Protected mIsIdle As Boolean

  ''' <summary>
  ''' Created disarmed. Each start event arms it for one shot of mProcessTimeOut_ms, and each stop
  ''' event disarms it again.
  ''' </summary>
  Protected mProcessTimeOutTimer As System.Threading.Timer
  ''' <summary>
  ''' Shared by all the Start calls. Its value is read when the worker dispatches a start event, not
  ''' when the event is queued, so a later Start call changes the timeout of an earlier one still in
  ''' the queue.
  ''' </summary>
  Protected mProcessTimeOut_ms As Integer

  ''' <summary>
  ''' These manual-reset events stay signalled until Dispatch or ThreadMain resets them. While
  ''' signalled, WaitAny returns at once and the matching work repeats; mPollReaderEvent depends on
  ''' this for continuous reading.
  ''' </summary>
  Protected mKillTagEvent As ManualResetEvent
  Protected mRecodeTagEvent As ManualResetEvent
  Protected mFinishRecodeTagEvent As ManualResetEvent
  Protected mWriteTagEvent As ManualResetEvent
  Protected mPollReaderEvent As ManualResetEvent

  ''' <summary>
  ''' These auto-reset events are set by the worker when it dispatches a stop, and consumed by the
  ''' Stop...WithWait methods. A signal from a stop that nobody waited on stays set and satisfies
  ''' the next wait at once.
  ''' </summary>
  Protected mReadTagStopped As AutoResetEvent
  Protected mWriteTagStopped As AutoResetEvent
  Protected mKillTagStopped As AutoResetEvent

  Protected Const ThreadSleep As Integer = 250

  ''' <summary>
  ''' The order of this list is the order in which both connect methods probe baud rates.
  ''' </summary>
  Protected BaudRateList As List(Of Integer)


#End Region

  '*******************************************************************************   
#Region "Public Properties and Definitions"

  ''' <summary>
  ''' TxPower clamps to this inclusive range, and TxPowerIsValid checks against it.
  ''' InitGen2Inventory may lower the value further to the reader's own maximum.
  ''' </summary>
  Public Const MinTxPower_dBm As Double = 10.0
  Public Const MaxTxPower_dBm As Double = 27.0

  ''' <summary>
  ''' Reported through StatusChange. Faulted is set on a failed connect, a failed health check, a
  ''' read error or any exception in the loop. Stopped is set before the thread runs and after it
  ''' exits.
  ''' </summary>
  Public Enum CtrlState
    Idle
    Initializing
    ReadingTag
    WritingTag
    Gen2Inventory
    Gen2AutoInventory
    GetReaderStatus
    Gen2WriteEPC
    KillingTag
    Stopped
    Faulted
  End Enum

  ''' <summary>
  ''' Start and Stop ids come from the public methods. TagWritten, TagWriteFailed, TagKilled and
  ''' TagKillFailed are queued by ThreadMain with each attempt's result, and ProcessTimeout is
  ''' queued by the timer.
  ''' </summary>
  Public Enum CtrlEventId
    ReadTagStart
    ReadTagStop
    ReadTag
    TagRead
    WriteTagStart
    WriteTagStop
    ReWriteTagStart
    ReWriteTagStop
    RecodeTagStart
    RecodeTagStop
    FinishRecodeStart
    FinishRecodeStop
    KillTagStart
    KillTagStop
    TagWritten
    TagWriteFailed
    TagKilled
    TagKillFailed
    ProcessTimeout
    GetReaderStatus
  End Enum


  ''' <summary>
  ''' The unit passed through mEventQueue. Data holds each id's payload: a UShort timeout, a
  ''' UShort() of tag words, an EPC string, a RecodeTagRequest or an error message.
  ''' </summary>
  Public Class CtrlEvent
    Public EventId As CtrlEventId
    Public Data As Object

    Public Sub New(EventId As CtrlEventId)
      Me.New(EventId, Nothing)
    End Sub

    ''' <summary>
    ''' Data is stored as returned by DeepCopy. That is the object the worker later casts back, so
    ''' payload types must survive that call.
    ''' </summary>
    Public Sub New(EventId As CtrlEventId, Data As Object)
      Me.EventId = EventId
      Me.Data = DeepCopy(Data)
    End Sub ' New

    ''' <summary>
    ''' Gives the id name, followed by the payload text only when a payload is present.
    ''' </summary>
    Public Overrides Function ToString() As String
      Dim Value As String

      Value = EventId.ToString
      If (Data IsNot Nothing) Then
        Value = Value.catFormat(", Data = {0}", Data.ToString())
      End If ' Data

      Return Value
    End Function ' ToString

  End Class

  ''' <summary>
  ''' Holds the settings for a finishing pass over a number of tags. FinishRecodeList starts empty
  ''' and is sorted by key.
  ''' </summary>
  Public Class FinishTagRequest
    Public IsUnRecode As Boolean = False
    Public IsGlaze As Boolean = False
    Public IsSPCCHRChange As Boolean = False
    Public NumTagsToProcess As Integer
    Public ColorCode As String
    Public FinishRecodeList As SortedList(Of String, String)
    Public Sub New(NumTagsToProcess As Integer,
                   IsGlaze As Boolean,
                   IsUnRecode As Boolean,
                   IsSPCCHRChange As Boolean)
      Me.NumTagsToProcess = NumTagsToProcess
      Me.IsGlaze = IsGlaze
      Me.IsUnRecode = IsUnRecode
      Me.IsSPCCHRChange = IsSPCCHRChange

      FinishRecodeList = New SortedList(Of String, String)
    End Sub

  End Class


  ''' <summary>
  ''' Describes a recode from one item number to another. It carries a manual-reset event that a
  ''' waiting caller can block on until SetComplete is called.
  ''' </summary>
  Public Class RecodeTagRequest
    Public CurrentItemNumber As String
    Public NewItemNumber As String
    Public NewProcessCode As ProcessCodes
    Public NumberTagsToRecode As Integer = 0
    ''' <summary>
    ''' Starts unsignalled. Once set it stays set, so IsComplete and WaitForComplete keep returning
    ''' True afterwards.
    ''' </summary>
    Protected mRecodeCompleteEvent As ManualResetEvent

    Public Sub New(CurrentItemNumber As String,
                   NewItemNumber As String,
                   NewProcessCode As ProcessCodes,
                   NumberTagsToRecode As Integer)

      Me.CurrentItemNumber = CurrentItemNumber
      Me.NewItemNumber = NewItemNumber
      Me.NewProcessCode = NewProcessCode
      Me.NumberTagsToRecode = NumberTagsToRecode
      Me.mRecodeCompleteEvent = New ManualResetEvent(False)
    End Sub

    ''' <summary>
    ''' Copies the fields but shares the same completion event. SetComplete on either object
    ''' completes both, which lets a copied request still release the original waiter.
    ''' </summary>
    Public Sub New(NewValue As RecodeTagRequest)
      Me.CurrentItemNumber = NewValue.CurrentItemNumber
      Me.NewItemNumber = NewValue.NewItemNumber
      Me.NewProcessCode = NewValue.NewProcessCode
      Me.NumberTagsToRecode = NewValue.NumberTagsToRecode
      Me.mRecodeCompleteEvent = NewValue.mRecodeCompleteEvent
    End Sub

    ''' <summary>
    ''' Polls the event with a zero timeout, so this never blocks.
    ''' </summary>
    Public ReadOnly Property IsComplete() As Boolean
      Get
        Return (mRecodeCompleteEvent.WaitOne(0))
      End Get
    End Property

    Public ReadOnly Property WaitHandle As System.Threading.WaitHandle
      Get
        Return mRecodeCompleteEvent
      End Get
    End Property

    ''' <summary>
    ''' Returns False if the timeout passes first. Passing Timeout.Infinite (-1) waits without
    ''' limit.
    ''' </summary>
    Public Function WaitForComplete(Timeout_ms As Integer) As Boolean
      Return mRecodeCompleteEvent.WaitOne(Timeout_ms)
    End Function

    Public Sub SetComplete()
      mRecodeCompleteEvent.Set()
    End Sub

  End Class

  ''' <summary>
  ''' One finishing result: the tag observation, its signal strength and whether it was written.
  ''' </summary>
  Public Class FinishActivity
    Public IsWrite As Boolean = False
    Public TagObs As TagObservation
    Public RSSI As SByte

    Public Sub New()
      TagObs = New TagObservation
    End Sub

    ''' <summary>
    ''' Makes the new object use TagObs.Clone() instead of the source's TagObs reference. RSSI and
    ''' IsWrite are copied as values.
    ''' </summary>
    Public Sub New(Src As FinishActivity)
      Me.TagObs = Src.TagObs.Clone()
      Me.RSSI = Src.RSSI
      Me.IsWrite = Src.IsWrite
    End Sub

    Public Overrides Function ToString() As String
      Return String.Format("TagObs = [{0}], RSSI = {1}", TagObs.ToString(), RSSI.ToString())
    End Function

  End Class
#End Region

#Region "Public Control Functions"
  ''' <summary>
  ''' Sets up queue, handles, timer and defaults. The state starts as Stopped and no reader is
  ''' connected until the worker thread runs InitComm.
  ''' </summary>
  Public Sub New()
    mEventQueue = New BlockingQueue(Of CtrlEvent)()
    mKillTagEvent = New ManualResetEvent(False)
    mRecodeTagEvent = New ManualResetEvent(False)
    mFinishRecodeTagEvent = New ManualResetEvent(False)
    mWriteTagEvent = New ManualResetEvent(False)
    mPollReaderEvent = New ManualResetEvent(False)
    mReadTagStopped = New AutoResetEvent(False)
    mWriteTagStopped = New AutoResetEvent(False)
    mKillTagStopped = New AutoResetEvent(False)
    ' Passing Timeout.Infinite for both due time and period creates the timer disarmed. Dispatch
    ' later arms it as a one-shot.
    mProcessTimeOutTimer = New System.Threading.Timer(AddressOf ProcessTimeOutTimer_Elapsed, Nothing,
                                                      Timeout.Infinite, Timeout.Infinite)
    ' InitComm switches a reader found at any other rate to 115200, so that rate is tried first.
    BaudRateList = New List(Of Integer) From {115200, 9600, 19200, 38400, 57600, 230400, 460800, 921600}
    ' The default is the maximum, 60 seconds, so an idle reader is checked once a minute.
    mWakeupInterval = DEFAULT_WAKEUP_INTERVAL_MS
    ' InitComm reads the region through the reader object before ConnectBy* opens it.
    mMercuryComm = New MercuryComm()
    mAntenna = Antennas.Antenna1
    mTxPower_dBm = 20.0
    mProcessTimeOut_ms = 5000
    mCurrentState = CtrlState.Stopped
  End Sub

  ''' <summary>
  ''' ComPort and SerialNumber exclude each other: setting one clears the other. InitComm tries the
  ''' serial number first when both are somehow present.
  ''' </summary>
  Public Property ComPort As String
    Get
      Return mComPort
    End Get
    Set(value As String)
      mComPort = value
      mSerialNumber = Nothing
    End Set
  End Property

  Public Property SerialNumber As String
    Get
      Return mSerialNumber
    End Get
    Set(value As String)
      mSerialNumber = value
      mComPort = Nothing
    End Set
  End Property

  ''' <summary>
  ''' Reflects the live reader connection. ThreadMain reads it on every pass to choose between
  ''' servicing the reader and reconnecting.
  ''' </summary>
  Public ReadOnly Property IsConnected As Boolean
    Get
      If (mMercuryComm IsNot Nothing) Then
        Return mMercuryComm.IsConnected
      End If
      Return False
    End Get

  End Property

  ''' <summary>True also logs the reader's debug messages.</summary>
  Public Property UseDebugMode As Boolean

  ''' <summary>True starts reading tags as soon as the reader has connected.</summary>
  Public Property AutoStartAntenna As Boolean

  ''' <summary>
  ''' Changes only when the worker dispatches an event, so it can still read True just after a Start
  ''' call has been queued.
  ''' </summary>
  Public ReadOnly Property IsIdle As Boolean
    Get
      Return mIsIdle
    End Get
  End Property

  ''' <summary>
  ''' Out-of-range values are clamped instead of rejected. For example, 30.0 becomes 27.0 and 5.0
  ''' becomes 10.0.
  ''' </summary>
  Public Property TxPower As Double
    Get
      Return mTxPower_dBm
    End Get
    Set(value As Double)
      If (value < MinTxPower_dBm) Then
        value = MinTxPower_dBm
      ElseIf (value > MaxTxPower_dBm) Then
        value = MaxTxPower_dBm
      End If
      mTxPower_dBm = value
    End Set
  End Property

  Public Property Antenna As Antennas
    Get
      Return mAntenna
    End Get
    Set(value As Antennas)
      mAntenna = value
    End Set
  End Property

  Public Property Gen2Session As C1G2.Session
    Get
      Return mGen2Session
    End Get
    Set(value As C1G2.Session)
      mGen2Session = value
    End Set
  End Property

  Public Property Gen2Target As C1G2.Target
    Get
      Return mGen2Target
    End Get
    Set(value As C1G2.Target)
      mGen2Target = value
    End Set
  End Property

  ''' <summary>
  ''' A Byte cannot be negative, so only the upper bound filters. A value above 15, such as 16, is
  ''' ignored, and the previous Q is kept without any error.
  ''' </summary>
  Public Property Gen2StartingQ As Byte
    Get
      Return mGen2StartingQ
    End Get
    Set(value As Byte)
      If (value >= 0) Then
        If (value <= 15) Then
          mGen2StartingQ = value
        End If
      End If
    End Set
  End Property

  Public Overrides ReadOnly Property Name As String
    Get
      Return ""
    End Get
  End Property

  ''' <summary>
  ''' Queues a single inventory that waits up to 5000 ms for tags. It does not change state or arm
  ''' the process timer.
  ''' </summary>
  Public Sub ReadTag()
    Me.ReadTag(5000)
  End Sub

  ''' <summary>
  ''' The timeout is boxed as a UShort, and Dispatch unboxes it with DirectCast, so the payload type
  ''' must stay exactly UShort.
  ''' </summary>
  Public Sub ReadTag(Timeout_ms As UShort)
    mEventQueue.enqueue(New CtrlEvent(CtrlEventId.ReadTag, Timeout_ms))
  End Sub

  ''' <summary>
  ''' Starts continuous reading. The worker polls tags on every loop pass until ReadTagStop or the
  ''' process timeout clears the poll event.
  ''' </summary>
  Public Sub StartReadTag(TimeOut_ms As Integer)
    mProcessTimeOut_ms = TimeOut_ms
    mEventQueue.enqueue(New CtrlEvent(CtrlEventId.ReadTagStart))
  End Sub

  ''' <summary>
  ''' Returns True only if the worker dispatches the stop within Timeout_ms. A False result still
  ''' leaves the stop queued, so it can take effect later.
  ''' </summary>
  Public Function StopReadTagWithWait(Optional Timeout_ms As Integer = 1500) As Boolean
    Dim Status As Boolean = False

    StopReadTag()
    If (mReadTagStopped.WaitOne(Timeout_ms, False)) Then
      Status = True
    Else
      logWarning("Failed to respond to the ReadTagStop request")
    End If ' WaitOne

    Return Status
  End Function

  Public Sub StopReadTag()
    mEventQueue.enqueue(New CtrlEvent(CtrlEventId.ReadTagStop))
  End Sub

  ''' <summary>
  ''' TagData is the full set of EPC words to write. The worker makes one write attempt on a single
  ''' tag in the field and reports the result through WriteDataResponse.
  ''' </summary>
  Public Sub StartWriteTag(TimeOut_ms As Integer, TagData As UShort())
    mProcessTimeOut_ms = TimeOut_ms
    mEventQueue.enqueue(New CtrlEvent(CtrlEventId.WriteTagStart, TagData))
  End Sub

  ''' <summary>
  ''' Like StartWriteTag, except the tag must already hold exactly six EPC words, and words 3 to 5
  ''' are kept from the tag.
  ''' </summary>
  Public Sub StartReWriteTag(TimeOut_ms As Integer, TagData As UShort())
    mProcessTimeOut_ms = TimeOut_ms
    mEventQueue.enqueue(New CtrlEvent(CtrlEventId.ReWriteTagStart, TagData))
  End Sub

  Public Function StopWriteTagWithWait(Optional Timeout_ms As Integer = 1500) As Boolean
    Dim Status As Boolean = False

    StopWriteTag()
    If (mWriteTagStopped.WaitOne(Timeout_ms, False)) Then
      Status = True
    Else
      logWarning("Failed to respond to the WriteTagStop request")
    End If ' WaitOne

    Return Status
  End Function

  Public Sub StopWriteTag()
    mEventQueue.enqueue(New CtrlEvent(CtrlEventId.WriteTagStop))
  End Sub

  ''' <summary>
  ''' Queues a RecodeTagRequest with a fixed 5000 ms process timeout, overriding any earlier
  ''' timeout. Dispatch has no case for RecodeTagStart, so the queued event causes no state change.
  ''' </summary>
  Public Sub StartRecodeTag(CurrentItemNum As String, NewItemNum As String, NewProcCode As ProcessCodes, NumTagsToRecode As Integer)
    Dim RecodeTagInfo As New RecodeTagRequest(CurrentItemNum, NewItemNum,
                                              NewProcCode, NumTagsToRecode)
    mProcessTimeOut_ms = 5000
    mEventQueue.enqueue(New CtrlEvent(CtrlEventId.RecodeTagStart, RecodeTagInfo))
  End Sub

  ''' <summary>
  ''' TagToKill is compared case-insensitively with the EPC string of the single tag in the field.
  ''' Any other tag makes the attempt fail with "Tag not found".
  ''' </summary>
  Public Sub StartKillTag(TimeOut_ms As Integer, TagToKill As String)
    mProcessTimeOut_ms = TimeOut_ms
    mEventQueue.enqueue(New CtrlEvent(CtrlEventId.KillTagStart, TagToKill))
  End Sub


  ''' <summary>
  ''' Succeeds once the worker dispatches KillTagStop. That also happens on its own after any kill
  ''' result, because those results queue a stop.
  ''' </summary>
  Public Function StopKillTagWithWait(Optional Timeout_ms As Integer = 1500) As Boolean
    Dim Status As Boolean = False

    StopKillTag()
    If (mKillTagStopped.WaitOne(Timeout_ms, False)) Then
      Status = True
    Else
      logWarning("Failed to respond to the KillTagStop request")
    End If ' WaitOne

    Return Status
  End Function

  Public Sub StopKillTag()
    mEventQueue.enqueue(New CtrlEvent(CtrlEventId.KillTagStop))
  End Sub

#End Region

#Region "Thread Run Function"
  ''' <summary>
  ''' Runs until ThreadKillEvent is set. Any exception in a pass marks the state Faulted and the
  ''' loop continues, so one bad reader call does not end the thread.
  ''' </summary>
  Protected Overrides Sub ThreadMain()
    ' The order of this array is the index order used in the Select below. WaitAny returns the
    ' lowest signalled index, so a pending queue event (1) is handled before write (2), kill (5)
    ' or poll (6) work.
    Dim WaitHandles As WaitHandle() = {ThreadKillEvent, _
                                       mEventQueue.NotEmptyEvent, _
                                       mWriteTagEvent, _
                                       mRecodeTagEvent, _
                                       mFinishRecodeTagEvent, _
                                       mKillTagEvent, _
                                       mPollReaderEvent}
    Dim IsDone As Boolean = False
    Dim Index As Integer = 0

    Do While (Not IsDone)
      Try
        ' The kill signal is checked with a zero wait at the top of each pass. Index 0 from
        ' WaitAny only ends the wait, so the loop comes back here.
        If (ThreadKillEvent.WaitOne(0, False)) Then
          IsDone = True
          mWriteTagEvent.Reset()
          mPollReaderEvent.Reset()
        ElseIf (IsConnected) Then
          ' Every queued event is handled before the next wait. Results queued in one pass, such
          ' as TagKilled followed by its KillTagStop, are therefore both processed in the next
          ' pass.
          Do While (Not mEventQueue.IsEmpty())
            Dispatch(mEventQueue.dequeue())
          Loop

          ' Blocks for up to mWakeupInterval.
          Index = WaitHandle.WaitAny(WaitHandles, mWakeupInterval, False)
          ' Indexes 3 and 4 only wake the loop. Their events are reset by the stop and timeout
          ' cases in Dispatch.
          Select Case Index
            Case 0, 1, 3, 4
              'Do Nothing
            Case WaitHandle.WaitTimeout
              ' A failed temperature read counts as a lost reader. After the disconnect, the next
              ' pass sees IsConnected False and calls InitComm.
              If (Not mMercuryComm.GetTemp(mTempDegreesC)) Then
                logCritical("Failed to get reader temperature: {0}",
                            mTempDegreesC.ToString())
                SetState(CtrlState.Faulted)
                DisconnectComm()
              End If ' !GetTemp
            ' Makes exactly one write attempt per start. The event is reset afterwards, so a
            ' failed attempt does not retry, and the queued result event stops the write in
            ' Dispatch.
            Case 2 ' WritingTag
              Dim TagData As UShort() = Nothing
              Dim ErrorMsg As String = Nothing
              If (GetNextWriteTagData(mTagDataToWrite, TagData, ErrorMsg)) Then
                mEventQueue.enqueue(New CtrlEvent(CtrlEventId.TagWritten, TagData))
              Else
                mEventQueue.enqueue(New CtrlEvent(CtrlEventId.TagWriteFailed, ErrorMsg))
              End If
              mWriteTagEvent.Reset()

            ' The kill event is not reset here. The attempt repeats on each pass until the
            ' TagKilled or TagKillFailed result queues KillTagStop, which resets it.
            Case 5 ' KillTag
              Dim ErrorMsg As String = Nothing
              Dim KilledData As UShort() = Nothing
              If (KillTag(mTagToKill, KilledData, ErrorMsg)) Then
                mEventQueue.enqueue(New CtrlEvent(CtrlEventId.TagKilled, KilledData))
              Else
                mEventQueue.enqueue(New CtrlEvent(CtrlEventId.TagKillFailed, ErrorMsg))
              End If
            ' The poll event stays set while continuous reading is on. Because the wait returns at
            ' once, this reads tags back to back, each read lasting up to GetRFIDTags' default 500
            ' ms.
            Case 6 ' Poll the reader
              GetRFIDTags()

          End Select

        Else
          ' On failure InitComm sleeps for 4 seconds, so an absent reader is retried at about that
          ' rate.
          InitComm()
        End If

      Catch ex As Exception
        ' The state is set before logging, so listeners see Faulted even if logging itself fails.
        SetState(CtrlState.Faulted)
        logCritical("Failed with error: {0}", ex.getExceptionMsg)
      End Try
    Loop

    ' Runs once on exit. It raises ConnectionStatusChanged(False) whether or not a reader was
    ' connected.
    DisconnectComm()
    SetState(CtrlState.Stopped)
  End Sub '.ThreadMain

#End Region

#Region "Private Functions"
  ''' <summary>
  ''' Runs only on the worker thread. Ids with no case here, such as RecodeTagStart or
  ''' FinishRecodeStart, are dropped without effect.
  ''' </summary>
  Private Sub Dispatch(Evt As CtrlEvent)
    Select Case Evt.EventId
      ' The inventory settings are pushed before polling starts, so changes to TxPower, Antenna or
      ' the Gen2 settings take effect at the next start.
      Case CtrlEventId.ReadTagStart
        InitGen2Inventory()

        ' Set to process loop
        mPollReaderEvent.Set()
        mIsIdle = False
        SetState(CtrlState.ReadingTag)
        ' A due time with an infinite period is a one-shot. If no stop arrives within
        ' mProcessTimeOut_ms, ProcessTimeout ends the reading.
        mProcessTimeOutTimer.Change(mProcessTimeOut_ms, Timeout.Infinite)

      ' A one-off read, done inline during the drain. It reports through RFIDTagsRead and leaves
      ' the state and polling unchanged.
      Case CtrlEventId.ReadTag
        ' This unbox succeeds only because ReadTag(UShort) queues a boxed UShort.
        Dim Timeout_ms As UShort = DirectCast(Evt.Data, UShort)
        GetRFIDTags(Timeout_ms)

      ' Disarming the timer first keeps a late ProcessTimeout from firing after a normal stop. The
      ' timer is also shared, so this cancels the timeout of any write or kill still running.
      Case CtrlEventId.ReadTagStop
        mProcessTimeOutTimer.Change(Timeout.Infinite, Timeout.Infinite)
        mPollReaderEvent.Reset()
        SetState(CtrlState.Idle)
        mIsIdle = True
        mReadTagStopped.Set()

      ' Both ids share this case. The rewrite flag is the only difference, and GetNextWriteTagData
      ' reads it to require a six-word tag and keep words 3 to 5.
      Case CtrlEventId.WriteTagStart, CtrlEventId.ReWriteTagStart
        mTagDataToWrite = CType(Evt.Data, UShort())
        ' If a read was running, the poll event stays set, so reading continues alongside the
        ' write attempt and resumes as ReadingTag when the write stops.
        mTagRewrite = (Evt.EventId = CtrlEventId.ReWriteTagStart)
        mIsIdle = False
        SetState(CtrlState.WritingTag)

        InitGen2Inventory()

        ' Set into process loop
        mWriteTagEvent.Set()

        ' Start timer
        mProcessTimeOutTimer.Change(mProcessTimeOut_ms, Timeout.Infinite)

      ' The EPC string is stored for the repeated KillTag attempts in ThreadMain until a stop
      ' arrives.
      Case CtrlEventId.KillTagStart
        mTagToKill = DirectCast(Evt.Data, String)
        mIsIdle = False
        SetState(CtrlState.KillingTag)

        InitGen2Inventory()

        ' Begin processing in the loop.
        mKillTagEvent.Set()
        ' Start timer
        mProcessTimeOutTimer.Change(mProcessTimeOut_ms, Timeout.Infinite)

      ' StopKillTag only queues the stop, so the response event is raised while the state is still
      ' KillingTag. The stop is handled later in the same drain.
      Case CtrlEventId.TagKilled
        StopKillTag()
        RaiseEvent KillTagResponse(Me, TryCast(Evt.Data, UShort()), True, Nothing)
      Case CtrlEventId.TagKillFailed
        StopKillTag()
        RaiseEvent KillTagResponse(Me, Nothing, False, Evt.Data.ToString())
      ' On success the payload is the words actually written, including any words kept from the
      ' tag during a rewrite.
      Case CtrlEventId.TagWritten
        StopWriteTag()
        RaiseEvent WriteDataResponse(Me, True, TryCast(Evt.Data, UShort()), Nothing)
      Case CtrlEventId.TagWriteFailed
        StopWriteTag()
        RaiseEvent WriteDataResponse(Me, False, Nothing, Evt.Data.ToString())

      ' One case covers write and recode stops. It clears every write-related handle whichever
      ' operation was running.
      Case CtrlEventId.FinishRecodeStop, CtrlEventId.RecodeTagStop,
           CtrlEventId.WriteTagStop, CtrlEventId.ReWriteTagStop
        mProcessTimeOutTimer.Change(Timeout.Infinite, Timeout.Infinite)
        mWriteTagEvent.Reset()
        mRecodeTagEvent.Reset()
        mFinishRecodeTagEvent.Reset()
        ' The poll event is set only while continuous reading is active. In that case the state
        ' returns to ReadingTag; otherwise it goes idle at once.
        If (Not mPollReaderEvent.WaitOne(0, False)) Then
          mIsIdle = True
          SetState(CtrlState.Idle)
        Else
          SetState(CtrlState.ReadingTag)
        End If
        mWriteTagStopped.Set()
      ' Mirrors the write stop but clears only the kill handle. It then signals mKillTagStopped
      ' for StopKillTagWithWait.
      Case CtrlEventId.KillTagStop
        mProcessTimeOutTimer.Change(Timeout.Infinite, Timeout.Infinite)
        mKillTagEvent.Reset()
        If (Not mPollReaderEvent.WaitOne(0, False)) Then
          mIsIdle = True
          SetState(CtrlState.Idle)
        Else
          SetState(CtrlState.ReadingTag)
        End If
        mKillTagStopped.Set()

      ' Queued by the timer callback. It ends polling and write or recode work, and raises
      ' RFIDProcessTimeout to tell callers the operation did not finish in time.
      Case CtrlEventId.ProcessTimeout
        ' Timeout the process, which will drop down to the idle state
        mIsIdle = True
        mPollReaderEvent.Reset()
        mWriteTagEvent.Reset()
        mRecodeTagEvent.Reset()
        SetState(CtrlState.Idle)
        RaiseEvent RFIDProcessTimeout(Me)
    End Select
  End Sub ' Dispatch

  ''' <summary>
  ''' StatusChange is raised before mCurrentState is updated, so a handler that reads the field
  ''' still sees the old state.
  ''' </summary>
  Protected Sub SetState(NewState As CtrlState)
    If (mCurrentState <> NewState) Then
      RaiseEvent StatusChange(Me, NewState)
    End If
    mCurrentState = NewState

  End Sub ' SetState

  ''' <summary>
  ''' Called on each loop pass while disconnected. It returns early on any failure, and the next
  ''' pass retries.
  ''' </summary>
  Private Sub InitComm()
    Dim ErrorMsg As String = Nothing
    Dim BaudRate As Integer = 0
    Dim RegionCode As RegionCodes = RegionCodes.NONE

    ' The region is read before connecting and written back with Setregion during setup. It starts
    ' as NONE in case the read does not fill it.
    mMercuryComm.getRegion(RegionCode)
    SetState(CtrlState.Initializing)

    ' A serial number takes priority. With neither a serial number nor a port set, this always
    ' fails and sleeps, so the loop waits until a caller sets one.
    If Not String.IsNullOrEmpty(mSerialNumber) Then
      ErrorMsg = ConnectBySerial(mSerialNumber, BaudRate)
    ElseIf Not String.IsNullOrEmpty(mComPort) Then
      ErrorMsg = ConnectByComPort(mComPort, BaudRate)
    Else
      ErrorMsg = "No reader port or serial number is set"
    End If ' mComPort.isEmpty

    If Not String.IsNullOrEmpty(ErrorMsg) Then
      logCritical("Failed to connect to reader: {0}", ErrorMsg)
      SetState(CtrlState.Faulted)
      ' Throttles reconnect attempts while the reader is missing, at the cost of delaying thread
      ' shutdown by up to 4 seconds.
      Thread.Sleep(4000)
      Return
    End If ' !ErrorMsg

    Dim Connect As Boolean = True
    If mMercuryComm.IsConnected Then
      ' A reader found at another rate is told to switch to 115200 and closed. The next InitComm
      ' pass then finds it on the first probe. If Setuart fails, setup continues at the rate that
      ' was found.
      If BaudRate <> 115200 Then
        If mMercuryComm.Setuart(115200) Then
          mMercuryComm.Close()
          Return
        End If ' mMercuryComm.Setuart

      End If

      ' Each setup step runs only if all earlier steps succeeded. The first failure skips the rest
      ' and closes the reader.
      mMercuryComm.Open()
      Connect = mMercuryComm.bootFirmware()

      If Connect Then
        Connect = mMercuryComm.Setprotocol(CUShort(&H5))
      End If
      If Connect Then
        Connect = mMercuryComm.Setregion(RegionCode)
      End If
      If Connect Then
        Connect = mMercuryComm.paramSet(ReaderConfigCode.UniqueByAntenna, CByte(&H0))
      End If
      If Connect Then
        Connect = mMercuryComm.paramSet(ReaderConfigCode.TransmitPowerSave, CByte(&H0))
      End If
      If Connect Then
        Connect = mMercuryComm.paramSet(ReaderConfigCode.ExtendedEPC, CByte(&H0))
      End If
      If Connect Then
        Connect = mMercuryComm.paramSet(ReaderConfigCode.UniqueByData, CByte(&H0))
      End If

      ' Only a full setup announces the reader as ready and sets Idle.
      If Connect Then
        RaiseEvent ConnectionStatusChanged(True)
        RaiseEvent ReaderInformationChange(Me, mMercuryComm.ReaderInformation)
        mIsIdle = True
        SetState(CtrlState.Idle)
        ' Queues the start, so reading begins on the next drain, using the current process
        ' timeout.
        If AutoStartAntenna Then StartReadTag(mProcessTimeOut_ms)
        Return
      Else ' Connect
        ' Closing here makes IsConnected False, so the next pass runs InitComm again instead of
        ' servicing a half-configured reader.
        If mMercuryComm.IsConnected Then
          mMercuryComm.Close()
        End If
      End If ' Connect
    End If ' mMercuryComm.IsConnected
  End Sub ' InitComm

  ''' <summary>
  ''' Probes the port at each rate in BaudRateList and stops at the first rate that connects,
  ''' reporting that rate through BaudRate. BaudRate is left unchanged if none connects.
  ''' </summary>
  Private Function ConnectByComPort(ComPort As String, ByRef BaudRate As Integer) As String
    If mMercuryComm Is Nothing Then
      mMercuryComm = New MercuryComm()
    Else
      mMercuryComm.Close()
    End If ' mMercuryComm Is Nothing

    If Not String.IsNullOrEmpty(ComPort) Then
      For Each BaudRateValue As Integer In BaudRateList
        mMercuryComm.Setuart(ComPort, BaudRateValue)
        If mMercuryComm.IsConnected Then
          BaudRate = BaudRateValue
          Exit For
        End If ' mMercuryComm.IsConnected
      Next BaudRateValue
    End If ' !ComPort.isEmpty

    ' Listeners are told the probe result even on failure, before InitComm finishes setup.
    RaiseEvent ConnectionStatusChanged(mMercuryComm.IsConnected)

    If (Not mMercuryComm.IsConnected) Then
      Return "Reader Was Not Detected"

    Else
      Return Nothing
    End If
  End Function

  ''' <summary>
  ''' Like ConnectByComPort, but opens the reader through a new FTDI USB connection, 8 data bits, no
  ''' parity and 1 stop bit, for each rate tried.
  ''' </summary>
  Private Function ConnectBySerial(SerialNumber As String, ByRef BaudRate As Integer) As String
    If mMercuryComm Is Nothing Then
      mMercuryComm = New MercuryComm()
    Else
      mMercuryComm.Close()
    End If ' mMercuryComm Is Nothing

    If Not String.IsNullOrEmpty(SerialNumber) Then
      For Each BaudRateValue As Integer In BaudRateList
        Dim FTDIConn As FTDIUSBConnection
        FTDIConn = New FTDIUSBConnection(SerialNumber, BaudRateValue,
                                         FTDI.Data_Bits.FT_DATA_BITS_8,
                                         FTDI.Parity.FT_PARITY_NONE,
                                         FTDI.Stop_Bits.FT_STOP_BITS_1)
        mMercuryComm.setMercuryReader(FTDIConn)
        If mMercuryComm.IsConnected Then
          BaudRate = BaudRateValue
          Exit For
        End If ' mMercuryComm.IsConnected
      Next BaudRateValue
    End If ' !SerialNumber.isEmpty

    RaiseEvent ConnectionStatusChanged(mMercuryComm.IsConnected)

    If (Not mMercuryComm.IsConnected) Then
      Return "Reader Was Not Detected"

    Else
      Return Nothing
    End If
  End Function

  ''' <summary>
  ''' Always returns -1. The return value plays no part in this file.
  ''' </summary>
  Private Function DisconnectComm() As Integer
    If (mMercuryComm IsNot Nothing) Then
      If (mMercuryComm.IsConnected) Then
        mMercuryComm.Close()
      End If ' mMercuryComm.IsConnected
    End If ' mMercuryComm IsNot Nothing

    RaiseEvent ConnectionStatusChanged(False)
    Return -1
  End Function

  ''' <summary>
  ''' Pushes power, antenna and Gen2 inventory settings to the reader. It is called at every start,
  ''' so property changes between operations take effect.
  ''' </summary>
  Private Sub InitGen2Inventory()
    ' This lowers the stored power permanently, so later reads of TxPower return the reader's
    ' limit.
    If (mTxPower_dBm > mMercuryComm.maxTxPower_dBm) Then
      mTxPower_dBm = mMercuryComm.maxTxPower_dBm
    End If ' mTxPower_dBm > mMercuryComm.maxTxPower_dBm
    ' The reader takes power in hundredths of a dBm. For example, 20.0 dBm is sent as 2000.
    mMercuryComm.setWritePower(CUShort(mTxPower_dBm * 100))
    mMercuryComm.setReadPower(CUShort(mTxPower_dBm * 100))

    ' The same antenna is used for both arguments of setAntenna.
    mMercuryComm.setAntenna(mAntenna, mAntenna)
    mMercuryComm.paramSet(ProtocolValue.Gen2,
                          CByte(ReaderConfigCode.Gen2Session),
                          Nothing,
                          CByte(mGen2Session))
    mMercuryComm.paramSet(ProtocolValue.Gen2,
                          CByte(ReaderConfigCode.Gen2StaticQ),
                          CByte(&H0),
                          Nothing)
    mMercuryComm.paramSet(ProtocolValue.Gen2,
                          CByte(ReaderConfigCode.Gen2Target),
                          CByte(&H0),
                          CByte(mGen2Target))
    mMercuryComm.paramSet(ProtocolValue.Gen2,
                          CByte(ReaderConfigCode.Gen2DynamicStartQ),
                          Nothing,
                          CByte(&H0))
  End Sub

  ''' <summary>
  ''' Runs one inventory and raises RFIDTagsRead every time, with an empty list when no tags are
  ''' seen or an error occurs. Errors are logged and set Faulted, but do not throw.
  ''' </summary>
  Private Sub GetRFIDTags(Optional Timeout_ms As UInt16 = 500)
    Dim TagList As New List(Of RFIDTag)()
    Dim TmpTagList As List(Of RFIDTag) = New List(Of RFIDTag)()
    Dim Count As Byte
    Dim ReadStatus As Boolean = True
    Try
      mMercuryComm.tagInventory()
      ReadStatus = mMercuryComm.getTagCountImmediate(Timeout_ms, Count)
      If (ReadStatus) Then
        ' Metadata is fetched only when the count reports tags. A zero count gives an empty list,
        ' not an error.
        If (Count > 0) Then
          ReadStatus = mMercuryComm.getTagMetaData(MetaDataFlags.ALL, TagList)
        End If ' Count > 0
      End If

      ' A failed read with LastError 0 raises no fault.
      If (Not ReadStatus) Then
        If (mMercuryComm.LastError <> 0) Then
          logError("Error = {0:X8}", mMercuryComm.LastError)
          SetState(CtrlState.Faulted)
        End If ' mMercuryComm.LastError <> 0
      End If ' !ReadStatus

      ' move the TagList to TmpTagList
      TmpTagList.AddRange(TagList)

    Catch ex As Exception
      logCritical("Failed with error: {0}", ex.getExceptionMsg)
      SetState(CtrlState.Faulted)
    End Try ' Try/ Catch

    ' Generate the TagsRead Event
    RaiseEvent RFIDTagsRead(Me, TmpTagList)
  End Sub '.GetRFIDTags

  ''' <summary>
  ''' Performs one write attempt. It requires exactly one tag in the field, builds the words to
  ''' write in NewData, and writes them to the EPC bank. It returns False with a message at the
  ''' first check that fails.
  ''' </summary>
  Private Function GetNextWriteTagData(WriteData As UShort(),
                                       ByRef NewData As UShort(),
                                       ByRef ErrorMsg As String) As Boolean
    Dim Count As Byte
    Try
      ' NewData is sized to match WriteData. A Nothing WriteData throws here and is reported as
      ' the exception message.
      ReDim NewData(WriteData.Length - 1)
      ErrorMsg = Nothing

      mMercuryComm.tagInventory()
      ' The tag count comes from the reader, and the metadata list below checks it again. Both
      ' must equal exactly one tag.
      If (Not mMercuryComm.getTagCountImmediate(500, Count)) Then
        ErrorMsg = "Failed to get the TagopAntenna"
        Return False
      End If ' !mMercuryComm.getTagCountImmediate

      If (Count = 0) Then
        ErrorMsg = "TagopAntenna must be greater than zero"
        Return False

      ElseIf (Count > 1) Then
        ErrorMsg = "TagopAntenna must be 1 or 2"
        Return False
      End If ' Count = 0

      Dim TagList As List(Of RFIDTag) = Nothing
      If Not mMercuryComm.getTagMetaData(MetaDataFlags.AntennaID, TagList) Then
        ErrorMsg = "Failed to get the selected tag ... is the tag in the field? pulling off the end"
        Return False
      End If ' !mMercuryComm.getTagMetaData

      If (TagList Is Nothing OrElse TagList.Count = 0) Then
        ErrorMsg = "No tag is in the Field ... pulling off the very end"
        Return False
      End If

      If (TagList.Count > 1) Then
        ErrorMsg = "More than one tag is in the Field"
        Return False
      End If

      ' A plain write accepts any tag with EPC data. A rewrite needs exactly six EPC words, since
      ' words 3 to 5 are copied from the tag below.
      If (Not mTagRewrite) Then
        If (TagList(0).EPCData.Length = 0) Then
          ErrorMsg = "Failed to read the tag ... pulling off the end"
          Return False
        End If
      ElseIf (TagList(0).EPCData.Length <> 6) Then
        ErrorMsg = "Failed to read the rewriting tag ... pulling off the end"
        Return False
      End If ' !mTagRewrite

      ' The caller's array is not modified, because the words are copied into NewData.
      For Index As Integer = 0 To WriteData.Length - 1 Step 1
        NewData(Index) = WriteData(Index)
      Next Index

      ' For example, with WriteData {a,b,c,d,e,f} and a tag holding {p,q,r,s,t,u}, a rewrite
      ' writes {a,b,c,s,t,u}. A WriteData shorter than six words throws here and is reported as
      ' the exception message.
      If (mTagRewrite) Then
        NewData(3) = TagList(0).EPCData(3)
        NewData(4) = TagList(0).EPCData(4)
        NewData(5) = TagList(0).EPCData(5)
      End If ' mTagReWrite

      ' In Gen2 the EPC itself starts at word 2 of the EPC bank, after the CRC and PC words.
      If (Not mMercuryComm.writeData(CUInt(&H0),
                                     C1G2.MemoryBank.EPC,
                                     CUInt(&H2),
                                     NewData)) Then
        ErrorMsg = "Failed to write the data"
        Return False
      End If ' mMercuryComm.writeData

      Return True

    Catch ex As Exception
      ' The exception detail is not kept. Callers get only this fixed message.
      ErrorMsg = "Exception while writing the tag"
      Return False

    End Try ' Try/ Catch
  End Function '.GetNextWriteTagData

  ''' <summary>
  ''' Kills the single tag in the field if its EPC matches TagToKill. It first writes the kill
  ''' password into the Reserved bank, then issues the Kill command. Both steps use a filter on that
  ''' tag's EPC, so only it is affected.
  ''' </summary>
  Private Function KillTag(TagToKill As String,
                           ByRef KilledData As UShort(),
                           ByRef ErrorMsg As String) As Boolean
    Dim Count As Byte
    Try
      KilledData = Nothing
      ErrorMsg = Nothing
      mMercuryComm.tagInventory()

      ' The same one-tag checks as the write path. Zero or several tags fail before anything is
      ' written.
      If (Not mMercuryComm.getTagCountImmediate(500, Count)) Then
        ErrorMsg = "Failed to get the TagopAntenna"
        Return False

      ElseIf (Count = 0) Then
        ErrorMsg = "TagopAntenna must be greater than zero"
        Return False

      ElseIf (Count > 1) Then
        ErrorMsg = "TagopAntenna must be 1 or 2"
        Return False
      End If ' Count = 0

      Dim TagList As List(Of RFIDTag) = Nothing
      If Not mMercuryComm.getTagMetaData(MetaDataFlags.AntennaID, TagList) Then
        ErrorMsg = "Failed to get the selected tag ... is the tag in the field?"
        Return False
      End If ' !mMercuryComm.getTagMetaData

      If (TagList Is Nothing OrElse TagList.Count = 0) Then
        ErrorMsg = "No tag is in the Field"
        Return False
      End If

      If (TagList.Count > 1) Then
        ErrorMsg = "More than one tag is in the Field"
        Return False
      End If

      Dim Filter As SelectFilter = Nothing

      ' find the EPC
      Dim RFIDTagObj As RFIDTag = TagList(0)
      ' The comparison ignores case, so the EPC string can be given in upper or lower case.
      If (String.Compare(RFIDTagObj.Epc, TagToKill, True) <> 0) Then
        ErrorMsg = "Tag not found"
        Return False
      End If ' String.Compare

      ' The filter is built from the tag's own EPC bytes. It is applied to both the password write
      ' and the Kill command, and a failure in either step adds the reader's LastError to the
      ' message.
      Filter = New SelectFilter(SelectContents.Epc_Contents,
                                False,
                                False,
                                CUInt(&H20),
                                CUShort(&HE0),
                                RFIDTagObj.getEPCBytes())

      ' Write the kill password
      If (Not mMercuryComm.writeData(CUInt(&H0),
                                     C1G2.MemoryBank.Reserved,
                                     CUInt(&H0),
                                     Filter,
                                     KILL_PASSWORD_ARRAY,
                                     CUShort(0))) Then
        ErrorMsg = String.Format("Failed to write the kill password.{0}",
                                 Hex(mMercuryComm.LastError))
        Return False
      End If ' mMercuryComm.writeData

      ' Kill the tag
      If (Not mMercuryComm.Kill(KILL_PASSWORD, Filter)) Then
        ErrorMsg = String.Format("Failed to Kill tag through reader.{0}",
                                 Hex(mMercuryComm.LastError))
        Return False
      End If ' mMercuryComm.Kill

      ' The killed tag's EPC words are taken from the earlier inventory, because the tag cannot be
      ' read once it is killed.
      KilledData = RFIDTagObj.getEPCWords()
      Return True

    Catch ex As Exception
      ErrorMsg = "Exception while killing the tag"
      Return False
    End Try ' Try / Catch

  End Function '.KillTag

  ''' <summary>
  ''' Connect checks the reader's health. On failure the state becomes Faulted; on success the
  ''' current reader information is raised.
  ''' </summary>
  Private Sub GetReaderInfo()
    'connect (checks health)
    If (Not mMercuryComm.Connect()) Then
      If UseDebugMode Then logDebug("GetReaderStatus Canceled ... not connected")
      SetState(CtrlState.Faulted)
      Return
    End If

    RaiseEvent ReaderInformationChange(Me, mMercuryComm.ReaderInformation)
  End Sub '.GetReaderInfo

  ''' <summary>
  ''' Runs on a thread-pool thread. It only enqueues, so the timeout is handled on the worker thread
  ''' in order with other events.
  ''' </summary>
  Private Sub ProcessTimeOutTimer_Elapsed(state As Object)
    mEventQueue.enqueue(New CtrlEvent(CtrlEventId.ProcessTimeout))

  End Sub

#End Region

#Region "Public Shared Functions"
  ''' <summary>
  ''' Probes a port with its own temporary reader, separate from this instance's reader. The probe
  ''' runs on the caller's thread, and any exception gives False.
  ''' </summary>
  Public Shared Function DetectReader(ComPort As String) As Boolean
    Dim Status As Boolean = False
    Dim ReaderComm As MercuryComm = New MercuryComm()

    Try
      ReaderComm.setMercuryReader(ComPort)
      Status = ReaderComm.IsConnected
      ReaderComm.Close()
      ReaderComm = Nothing

    Catch ex As Exception
      Status = False
    End Try

    Return Status
  End Function
#End Region

  ''' <summary>
  ''' Both bounds are inclusive: 10.0 and 27.0 are valid, 27.1 is not.
  ''' </summary>
  Public Shared Function TxPowerIsValid(TxPower As Double) As Boolean
    Return (MinTxPower_dBm <= TxPower) And (TxPower <= MaxTxPower_dBm)
  End Function

End Class '.M5eControl
