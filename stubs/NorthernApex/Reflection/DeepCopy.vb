' Stand-in for the NorthernApex company library's object copier (NorthernApex.Reflection.DeepCopy),
' which no registry serves.
Imports System.Reflection

Namespace NorthernApex.Reflection

    Public Module ObjectCopier

        ''' <summary>
        ''' Copies Value so the copy shares no mutable state the caller could change later:
        ''' Nothing, strings and value types are returned as they are; arrays are cloned element by
        ''' element; an object with a public copy constructor New(itself) is copied through it;
        ''' ICloneable objects are cloned; anything else is returned as the same reference.
        ''' </summary>
        Public Function DeepCopy(Of T)(Value As T) As T
            Return DirectCast(CopyObject(Value), T)
        End Function

        Private Function CopyObject(Value As Object) As Object
            If Value Is Nothing Then Return Nothing
            Dim type = Value.GetType()
            If type.IsValueType OrElse TypeOf Value Is String Then Return Value

            If type.IsArray Then
                Dim copy = DirectCast(DirectCast(Value, Array).Clone(), Array)
                If Not type.GetElementType().IsValueType AndAlso copy.Rank = 1 Then
                    For i = copy.GetLowerBound(0) To copy.GetUpperBound(0)
                        copy.SetValue(CopyObject(copy.GetValue(i)), i)
                    Next
                End If
                Return copy
            End If

            Dim copyConstructor = type.GetConstructor(BindingFlags.Public Or BindingFlags.Instance, Nothing, {type}, Nothing)
            If copyConstructor IsNot Nothing Then Return copyConstructor.Invoke({Value})

            Dim cloneable = TryCast(Value, ICloneable)
            If cloneable IsNot Nothing Then Return cloneable.Clone()

            Return Value
        End Function
    End Module
End Namespace
