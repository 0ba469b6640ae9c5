' Stand-in for the program's hidden values. The source reads many of its strings, numbers and
' small operations through EmbeddedResourceReader, CompressedStringTable and proxy objects named
' ...Holder..., ...Slot, ParameterAccessor, ClearBeforeFillFlag, RowsUpdater, SettingReaderA/
' SettingWriterA..C, ControlAccessor..., ErrorTargetLocator, DateBoundReader and the like. The values
' and operations they stand for are hidden from this source and are not part of it. This file holds
' no data and decodes nothing: every call answers the empty value of its type (0, "", False,
' Nothing; an empty list or a control with no children where the caller walks through the answer)
' or does nothing, so the code around each call compiles and runs.
' It is compiled into the program (linked from src/RFIDVerification.vbproj), in the namespace the
' callers import: App.Singletons.

Namespace Global.App.Singletons

    ''' <summary>Hidden numbers. Every read answers 0.</summary>
    Friend NotInheritable Class EmbeddedResourceReader
        Private Sub New()
        End Sub

        Public Shared Function ReadInt32(ByVal index As Integer) As Integer
            Return 0
        End Function

        Public Shared Function ReadInt64(ByVal index As Integer) As Long
            Return 0
        End Function

        Public Shared Function ReadDouble(ByVal index As Integer) As Double
            Return 0
        End Function
    End Class

    ''' <summary>Hidden strings. Every read answers "".</summary>
    Friend NotInheritable Class CompressedStringTable
        Private Sub New()
        End Sub

        Public Shared Function ReadString(ByVal index As Integer) As String
            Return ""
        End Function
    End Class

    ''' <summary>
    ''' One hidden operation. Each proxy name below is one of these; whichever way it is called
    ''' (Invoke, Resolve, Execute, ..., or like a function), it does nothing and answers the empty
    ''' value of T (Nothing for Object, which Option Strict Off callers read as 0, False, "" or an
    ''' empty date), or the empty value of the member's own type.
    ''' </summary>
    Friend NotInheritable Class HiddenOperation(Of T)
        Public Function Invoke(ByVal ParamArray args() As Object) As T
            Return Nothing
        End Function

        Public Function Resolve(ByVal ParamArray args() As Object) As T
            Return Nothing
        End Function

        Public Function Execute(ByVal ParamArray args() As Object) As T
            Return Nothing
        End Function

        Public Function GetSettings(ByVal ParamArray args() As Object) As T
            Return Nothing
        End Function

        Public Function GetConnectionString(ByVal ParamArray args() As Object) As String
            Return ""
        End Function

        Public Function IsConnected(ByVal ParamArray args() As Object) As Boolean
            Return False
        End Function

        ''' <summary>A call written like a function, X(a, b).</summary>
        Default Public ReadOnly Property Item(ByVal arg As Object, ByVal ParamArray args() As Object) As T
            Get
                Return Nothing
            End Get
        End Property
    End Class

    ''' <summary>
    ''' One hidden operation whose answer the caller walks through (For Each, .Controls): it does
    ''' nothing and answers an empty T, a list with no items or a control with no children, so the
    ''' walk finds nothing.
    ''' </summary>
    Friend NotInheritable Class HiddenEmpty(Of T As New)
        Public Function Invoke(ByVal ParamArray args() As Object) As T
            Return New T()
        End Function
    End Class

    ''' <summary>The hidden proxy names the source uses, each an empty operation.</summary>
    Friend Module HiddenProxies
        Friend ReadOnly AlderSlot As New HiddenOperation(Of Object)()
        Friend ReadOnly BegoniaSlot As New HiddenOperation(Of Object)()
        Friend ReadOnly ClearBeforeFillFlag As New HiddenOperation(Of Object)()
        Friend ReadOnly ControlAccessorNine As New HiddenOperation(Of Object)()
        Friend ReadOnly ControlAccessorSeven As New HiddenOperation(Of Object)()
        Friend ReadOnly ControlAccessorThree As New HiddenOperation(Of Object)()
        Friend ReadOnly DahliaSlot As New HiddenOperation(Of Object)()
        Friend ReadOnly DateBoundReader As New HiddenOperation(Of Object)()
        Friend ReadOnly DefaultInstanceHolder013 As New HiddenOperation(Of Object)()
        Friend ReadOnly DefaultInstanceHolder018 As New HiddenOperation(Of Object)()
        Friend ReadOnly DefaultInstanceHolder069 As New HiddenOperation(Of Object)()
        Friend ReadOnly DefaultInstanceHolder075 As New HiddenOperation(Of Object)()
        Friend ReadOnly DefaultInstanceHolder097 As New HiddenOperation(Of Object)()
        Friend ReadOnly DefaultInstanceHolder129 As New HiddenOperation(Of Object)()
        Friend ReadOnly DefaultInstanceHolder134 As New HiddenOperation(Of Object)()
        Friend ReadOnly DeltaHolder As New HiddenOperation(Of Object)()
        Friend ReadOnly DualInstanceHolder050 As New HiddenOperation(Of Object)()
        Friend ReadOnly ErrorTargetLocator As New HiddenEmpty(Of System.Windows.Forms.Control)()
        Friend ReadOnly FathomHolder As New HiddenOperation(Of Object)()
        Friend ReadOnly FlintSlot As New HiddenOperation(Of Object)()
        Friend ReadOnly GingerSlot As New HiddenOperation(Of Object)()
        Friend ReadOnly GypsumHolder As New HiddenOperation(Of Object)()
        Friend ReadOnly HollowHolder As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder0112 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder016 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder039 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder0412 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder042 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder0442 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder0512 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder062 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder066 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder0702 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder081 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder082 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder0872 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder0932 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder1072 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder1082 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder1193 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder122 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder1253 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder135 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder137 As New HiddenEmpty(Of List(Of System.Windows.Forms.Button))()
        Friend ReadOnly InstanceHolder1412 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder1422 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder17 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder28 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder56 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder7 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder70 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder71 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder74 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder94 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolder98 As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolderFiftyThree As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolderNineteen As New HiddenOperation(Of Object)()
        Friend ReadOnly InstanceHolderTwo As New HiddenOperation(Of Object)()
        Friend ReadOnly KryptonHolder As New HiddenOperation(Of Object)()
        Friend ReadOnly ParameterAccessor As New HiddenOperation(Of Object)()
        Friend ReadOnly PlateauHolder As New HiddenOperation(Of Object)()
        Friend ReadOnly PrairieHolder As New HiddenOperation(Of Object)()
        Friend ReadOnly RowsUpdater As New HiddenOperation(Of Object)()
        Friend ReadOnly SashSlot As New HiddenOperation(Of Object)()
        Friend ReadOnly SavorySlot As New HiddenOperation(Of Object)()
        Friend ReadOnly SettingReaderA As New HiddenOperation(Of Object)()
        Friend ReadOnly SettingWriterA As New HiddenOperation(Of Object)()
        Friend ReadOnly SettingWriterB As New HiddenOperation(Of Object)()
        Friend ReadOnly SettingWriterC As New HiddenOperation(Of Object)()
        Friend ReadOnly SharedInstanceHolder046 As New HiddenOperation(Of Object)()
        Friend ReadOnly SharedInstanceHolder059 As New HiddenOperation(Of Object)()
        Friend ReadOnly SharedInstanceHolder132 As New HiddenOperation(Of Object)()
        Friend ReadOnly ShoalSlot As New HiddenOperation(Of Object)()
        Friend ReadOnly SingletonHolder0092 As New HiddenOperation(Of Exception)() ' thrown by its callers
        Friend ReadOnly SingletonHolder0312 As New HiddenOperation(Of Object)()
        Friend ReadOnly SingletonHolder032 As New HiddenOperation(Of Object)()
        Friend ReadOnly SingletonHolder0382 As New HiddenOperation(Of Object)()
        Friend ReadOnly SingletonHolder039 As New HiddenOperation(Of Object)()
        Friend ReadOnly SingletonHolder0492 As New HiddenOperation(Of Object)()
        Friend ReadOnly SingletonHolder0522 As New HiddenOperation(Of Object)()
        Friend ReadOnly SingletonHolder0582 As New HiddenOperation(Of Object)()
        Friend ReadOnly SingletonHolder073 As New HiddenOperation(Of Object)()
        Friend ReadOnly SingletonHolder076 As New HiddenOperation(Of Object)()
        Friend ReadOnly SingletonHolder077 As New HiddenOperation(Of Object)()
        Friend ReadOnly SingletonHolder093 As New HiddenOperation(Of Object)()
        Friend ReadOnly SingletonHolder096 As New HiddenOperation(Of Object)()
        Friend ReadOnly SingletonHolder0962 As New HiddenOperation(Of Object)()
        Friend ReadOnly SingletonHolder098 As New HiddenOperation(Of Object)()
        Friend ReadOnly SingletonHolder099 As New HiddenOperation(Of Object)()
        Friend ReadOnly SingletonHolder101 As New HiddenOperation(Of Object)()
        Friend ReadOnly SingletonHolder1082 As New HiddenOperation(Of Object)()
        Friend ReadOnly SingletonHolder1203 As New HiddenOperation(Of Object)()
        Friend ReadOnly SingletonHolder124 As New HiddenOperation(Of Object)()
        Friend ReadOnly SingletonHolder125 As New HiddenOperation(Of Object)()
        Friend ReadOnly SingletonHolder1323 As New HiddenOperation(Of Object)()
        Friend ReadOnly SingletonHolder134 As New HiddenOperation(Of Object)()
        Friend ReadOnly SingletonHolder1343 As New HiddenOperation(Of Object)()
        Friend ReadOnly SingletonHolder1352 As New HiddenOperation(Of Object)()
        Friend ReadOnly SingletonHolder136 As New HiddenOperation(Of Object)()
        Friend ReadOnly SingletonHolder1382 As New HiddenOperation(Of Object)()
        Friend ReadOnly SingletonHolder36 As New HiddenOperation(Of Object)()
        Friend ReadOnly SingletonHolder51 As New HiddenOperation(Of Object)()
    End Module

End Namespace
