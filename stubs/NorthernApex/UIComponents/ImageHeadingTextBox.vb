' Stand-in for the NorthernApex company library's heading control, which no registry serves. The
' main window writes its heading through TextContent.
Imports System.Windows.Forms

Namespace NorthernApex.UIComponents

    Public Class ImageHeadingTextBox
        Inherits Label

        ''' <summary>The heading text shown by the control.</summary>
        Public Property TextContent As String
            Get
                Return Me.Text
            End Get
            Set(value As String)
                Me.Text = value
            End Set
        End Property
    End Class

End Namespace
