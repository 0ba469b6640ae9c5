' Stand-in for the NorthernApex company library's list control (NorthernApex.NotificationListBox),
' which no registry serves. It is a list view whose columns are the names in PropertyList.
Imports System.Windows.Forms

Namespace NorthernApex

    Public Class NotificationListBox
        Inherits ListView

        Private _propertyList As String()

        ''' <summary>The names shown as the list's columns; Nothing leaves no columns.</summary>
        Public Property PropertyList As String()
            Get
                Return _propertyList
            End Get
            Set(value As String())
                _propertyList = value
                Columns.Clear()
                If value Is Nothing Then Return
                For Each columnName In value
                    Columns.Add(columnName, columnName)
                Next
            End Set
        End Property
    End Class

End Namespace
