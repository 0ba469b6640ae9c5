''' <summary>
''' Small value checks used around the data adapters.
''' </summary>
Friend NotInheritable Class DataAdapterFunctions

    Private Sub New()
    End Sub

    ''' <summary>True for Nothing, "" or a value of only white space.</summary>
    Public Shared Function IsBlank(ByVal value As String) As Boolean
        Return String.IsNullOrWhiteSpace(value)
    End Function

End Class
