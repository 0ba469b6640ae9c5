Imports System.Threading
Imports NorthernApex.Logger

''' <summary>
''' Keeps one TagRecord per tag ID. UpsertTag callers and the background timer share the dictionary,
''' and both guard it with _SyncObject.
''' </summary>
Public Class RFIDTagManager

#Region "Private Member Variables"

  Private Const _MAINTENANCE_INTERVAL As Integer = 60000 ' Timer interval for Maintenance proc. (60s)
  Private _TagTimeout_ms As Integer                      ' Maximum time between tag reads before expiring tags
  Private _TagDictionary As SortedDictionary(Of String, TagRecord)
  Private _TagRemoveList As List(Of String)
  Private _Timer As Timer
  Private _SyncObject As New Object()

#End Region

#Region "Constructor / Destructor"

  ''' <summary>
  ''' Constructor to initialize the RFID Tag Manager instance
  ''' </summary>
  ''' <param name="TagTimeout_ms">Maximum time between tag reads before expiring tags</param>
  Public Sub New(TagTimeout_ms As Integer)

    ' Example: 2000 means a read more than 2 s after the last counted read is reported as
    ' TagExpired.
    Me.TagTimeout_ms = TagTimeout_ms

    _TagDictionary = New SortedDictionary(Of String, TagRecord)()
    _TagRemoveList = New List(Of String)()

    ' The first purge runs 60 s after construction and then every 60 s on a thread-pool thread.
    ' The timer is kept in a field so it stays referenced while the manager lives.
    _Timer = New Timer(
      New TimerCallback(AddressOf Maintenance), Nothing,
      _MAINTENANCE_INTERVAL, _MAINTENANCE_INTERVAL)

  End Sub

#End Region

#Region "Public Methods"

  ''' <summary>
  ''' Remove a RFID tag from our watch table.
  ''' </summary>
  ''' <param name="TagId">RFID tag to remove.</param>
  ''' <returns>True if removed, false otherwise</returns>
  Public Function Remove(TagId As String) As Boolean

    Dim IsRemoved As Boolean = False

    Try
      SyncLock _SyncObject
        IsRemoved = _TagDictionary.Remove(TagId)
      End SyncLock
    Catch ex As Exception
      LogEvent(LogLevel.Warning, "Exception removing TagId [{0}].  Exception: {1}", TagId, ex.Message)
    End Try

    Return IsRemoved

  End Function

#End Region

  Private Sub Maintenance(state As Object)

    Try

      SyncLock _SyncObject

        ' Expired keys are collected first and removed after the loop, because removing from a
        ' SortedDictionary while enumerating it throws.
        For Each KVP In _TagDictionary

          ' * Determine if Tag record has expired.  Add to list if is so.

          If (KVP.Value.IsExpired(TagTimeout_ms)) Then

            _TagRemoveList.Add(KVP.Key)

          End If

        Next

        ' * Remove the tag ID table entries.

        For Each TagId As String In _TagRemoveList

          _TagDictionary.Remove(TagId)

        Next

        ' * Clear the list for the next pass.

        _TagRemoveList.Clear()

      End SyncLock

    Catch ex As Exception
      LogEvent(LogLevel.Warning, "Exception in Tag Maintenance proc: {0}", ex.Message)
    End Try

  End Sub


  ''' <summary>
  ''' Create a new entry in the dictionary for a given RFID tag.
  ''' If a record exists, update it.
  ''' If not, create a new one for the tag and record the first and last seen values.
  ''' </summary>
  ''' <param name="TagId"></param>
  ''' <returns>Result code of the insert or update</returns>
  Public Function UpsertTag(TagId As String) As Integer
    ' Returns NewTag for an unseen ID and TagExpired for a re-read after the timeout. A repeat
    ' within the timeout returns DupOrError.
    Try
      ' * Because Thingmagic does not provide a valid last seen timestamp,
      ' * this function will process the tag in a thread-safe manner,
      ' * and either create, or update the stored tag record to support
      ' * elimination of duplicate reads of the same tag.

      Dim AddRecord As Integer = TagManagerRetCode.DupOrError

      SyncLock _SyncObject

        ' A Nothing TagId throws here and ends in the catch.
        If (_TagDictionary.ContainsKey(TagId)) Then

          ' * Case is for an existing tag record.

          If (_TagDictionary(TagId).IsExpired(Me.TagTimeout_ms)) Then
            AddRecord = TagManagerRetCode.TagExpired
            ' Only expired re-reads refresh LastSeen. A tag read without pause is therefore
            ' reported about once per timeout. If Maintenance purges the entry first, the next
            ' read returns NewTag instead.
            _TagDictionary(TagId).Update()
          Else
            AddRecord = TagManagerRetCode.DupOrError
          End If

        Else

          ' * Case is for a new tag record.
          ' * Create and populate the fields for the new tag.

          _TagDictionary.Add(TagId, New TagRecord(TagId))

          ' * Signal we enqueued a valid tag

          AddRecord = TagManagerRetCode.NewTag

        End If

      End SyncLock

      ' * Return 0 for errors, !0 for record added.

      Return AddRecord

    Catch ex As Exception
      LogEvent(LogLevel.Warning, "EnqueTag Exception: {0}", ex.Message)
      Return TagManagerRetCode.DupOrError
    End Try

  End Function

#Region "Public Properties"

  Public Property TagTimeout_ms As Integer
    Get
      Return _TagTimeout_ms
    End Get
    Set(value As Integer)
      _TagTimeout_ms = value
    End Set
  End Property

#End Region

End Class

''' <summary>
''' What UpsertTag returns: 0 for a duplicate read or an error, not 0 for a tag to count.
''' </summary>
Public Enum TagManagerRetCode
  DupOrError = 0
  NewTag
  TagExpired
End Enum
