''' <summary>
''' Tracks when one tag was first and last counted as read, in local time from DateTime.Now.
''' </summary>
Public Class TagRecord

#Region "Member Variables"

  Private _TagId As String
  Private _FirstSeen As DateTime
  Private _LastSeen As DateTime

#End Region

#Region "Constructor"

  ''' <summary>
  ''' Create a new TagRecord named with the given TagId.
  ''' </summary>
  ''' <param name="TagId">The RFID TagID string</param>
  Public Sub New(TagId As String)

    _TagId = TagId
    ' Each field takes its own DateTime.Now, so FirstSeen and LastSeen can differ by a few ticks.
    _FirstSeen = DateTime.Now
    _LastSeen = DateTime.Now

  End Sub

#End Region

#Region "Public Methods"

  ''' <summary>
  ''' Update the LastSeen DateTime value to now.
  ''' </summary>
  Public Sub Update()

    _LastSeen = DateTime.Now

  End Sub

  ''' <summary>
  ''' Tests if the record has expired.
  ''' </summary>
  ''' <param name="Timeout_ms">Time since LastSeen to declare the tag as expired.</param>
  ''' <returns>True if record is expired, else false.</returns>
  Public Function IsExpired(Timeout_ms As Integer) As Boolean

    ' The test is strictly greater. With Timeout_ms 5000, a tag last seen 5000 ms ago is still
    ' live, and at 5001 ms it has expired.
    Return (DateTime.Now - _LastSeen).TotalMilliseconds > Timeout_ms

  End Function

#End Region

#Region "Public Properties"

  Public ReadOnly Property FirstSeen As DateTime
    Get
      Return _FirstSeen
    End Get
  End Property

  Public Property LastSeen As DateTime
    Get
      Return _LastSeen
    End Get
    Set(value As DateTime)
      _LastSeen = value
    End Set
  End Property

  Public ReadOnly Property TagId As String
    Get
      Return _TagId
    End Get
  End Property

#End Region
End Class
