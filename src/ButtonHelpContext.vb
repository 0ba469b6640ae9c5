Imports System.Runtime.CompilerServices

''' <summary>
''' VB6 buttons carried a HelpContextID number that WinForms buttons lack; here the number is kept
''' in the button's Tag (0 when the Tag holds no number).
''' </summary>
Friend Module ButtonHelpContext
    <Extension()>
    Friend Function HelpContextID(ByVal Button As Button) As Integer
        Dim value As Integer
        Return If(Integer.TryParse(Convert.ToString(Button.Tag), value), value, 0)
    End Function
End Module
