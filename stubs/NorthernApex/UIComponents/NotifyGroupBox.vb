' Stand-in for the NorthernApex company library's group box control
' (NorthernApex.UIComponents.NotifyGroupBox), which no registry serves. The main window uses it
' only as a group box that holds other controls.
Imports System.Windows.Forms

Namespace NorthernApex.UIComponents

    Public Class NotifyGroupBox
        Inherits GroupBox
    End Class

End Namespace
