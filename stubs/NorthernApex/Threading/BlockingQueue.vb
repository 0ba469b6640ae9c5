' Stand-in for the NorthernApex company library's blocking queue
' (NorthernApex.Threading.BlockingQueue), which no registry serves.
Imports System.Threading

Namespace NorthernApex.Threading

    ''' <summary>
    ''' A thread-safe first-in first-out queue. dequeue waits while the queue is empty;
    ''' NotEmptyEvent is signalled exactly while it holds items, so a worker can wait on it.
    ''' </summary>
    Public Class BlockingQueue(Of T)
        Private ReadOnly _items As New Queue(Of T)
        Private ReadOnly _notEmpty As New ManualResetEvent(False)

        Public ReadOnly Property NotEmptyEvent As WaitHandle
            Get
                Return _notEmpty
            End Get
        End Property

        Public Sub enqueue(Item As T)
            SyncLock _items
                _items.Enqueue(Item)
                _notEmpty.Set()
            End SyncLock
        End Sub

        Public Function dequeue() As T
            Do
                SyncLock _items
                    If _items.Count > 0 Then
                        Dim item = _items.Dequeue()
                        If _items.Count = 0 Then _notEmpty.Reset()
                        Return item
                    End If
                End SyncLock
                _notEmpty.WaitOne()
            Loop
        End Function

        Public Function IsEmpty() As Boolean
            SyncLock _items
                Return _items.Count = 0
            End SyncLock
        End Function
    End Class
End Namespace
