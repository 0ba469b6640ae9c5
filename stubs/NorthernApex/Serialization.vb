' Stand-in for the NorthernApex company library's form binder (NorthernApex.Serialization), which
' no registry serves. A control names the setting it shows in its Tag (the name of a public
' property of the settings object); DataBind fills such controls from the settings and can give
' the validator a rule for each.
Imports System.Globalization
Imports System.Reflection
Imports System.Windows.Forms
Imports NorthernApex.Windows.Forms

Namespace NorthernApex

    Public Module Serialization

        ''' <summary>
        ''' With a settings object, fills the control and every control inside it whose Tag names one
        ''' of its properties. With a plain value (Boolean, String, number, DateTime, TimeSpan),
        ''' shows that value in the control. Nothing leaves the control as it is.
        ''' </summary>
        Public Sub DataBind(Ctrl As Control, Source As Object)
            If Ctrl Is Nothing OrElse Source Is Nothing Then Return
            If IsPlainValue(Source) Then
                ShowValue(Ctrl, Source)
                Return
            End If
            For Each bound In BoundControls(Ctrl, Source)
                ShowValue(bound.Key, bound.Value.GetValue(Source, Nothing))
            Next
        End Sub

        ''' <summary>Fills as DataBind(Control, Object) and makes a numeric setting's field take numbers only.</summary>
        Public Sub DataBind(Validator As FormValidator, Ctrl As Control, Settings As Object)
            DataBind(Ctrl, Settings)
            If Validator Is Nothing OrElse Ctrl Is Nothing OrElse Settings Is Nothing Then Return
            For Each bound In BoundControls(Ctrl, Settings)
                If IsNumber(bound.Value.PropertyType) AndAlso Not TypeOf bound.Key Is CheckBox Then
                    Dim name = bound.Value.Name
                    Validator.AddRule(bound.Key, Function(c) If(Double.TryParse(c.Text.Trim(), NumberStyles.Float, CultureInfo.CurrentCulture, Nothing), Nothing, String.Format("{0} must be a number.", name)))
                End If
            Next
        End Sub

        ''' <summary>
        ''' Fills as above; each bound field must then hold MinLength to MaxLength characters (no
        ''' upper limit when MaxLength is 0 or less), a required one must not be blank, and Trim
        ''' drops outer spaces before the check.
        ''' </summary>
        Public Sub DataBind(Validator As FormValidator, Ctrl As Control, Settings As Object, MinLength As Integer, MaxLength As Integer, Required As Boolean, Trim As Boolean)
            DataBind(Validator, Ctrl, Settings)
            If Validator Is Nothing OrElse Ctrl Is Nothing OrElse Settings Is Nothing Then Return
            For Each bound In BoundControls(Ctrl, Settings)
                If TypeOf bound.Key Is CheckBox OrElse TypeOf bound.Key Is DateTimePicker Then Continue For
                Dim name = bound.Value.Name
                Validator.AddRule(bound.Key, Function(c)
                                                 Dim text = If(Trim, c.Text.Trim(), c.Text)
                                                 If text.Length = 0 Then Return If(Required, String.Format("{0} is required.", name), Nothing)
                                                 If text.Length < MinLength OrElse (MaxLength > 0 AndAlso text.Length > MaxLength) Then Return String.Format("{0} must have {1} to {2} characters.", name, MinLength, MaxLength)
                                                 Return Nothing
                                             End Function)
            Next
        End Sub

        ''' <summary>
        ''' Fills as above; each bound numeric field must then hold a number from Minimum to Maximum
        ''' with at most Decimals decimal places; a required one must not be blank, and Trim drops
        ''' outer spaces before the check.
        ''' </summary>
        Public Sub DataBind(Validator As FormValidator, Ctrl As Control, Settings As Object, Minimum As Double, Maximum As Double, Decimals As Integer, Required As Boolean, Trim As Boolean)
            DataBind(Validator, Ctrl, Settings)
            If Validator Is Nothing OrElse Ctrl Is Nothing OrElse Settings Is Nothing Then Return
            For Each bound In BoundControls(Ctrl, Settings)
                If Not IsNumber(bound.Value.PropertyType) OrElse TypeOf bound.Key Is CheckBox Then Continue For
                Dim name = bound.Value.Name
                Validator.AddRule(bound.Key, Function(c)
                                                 Dim text = If(Trim, c.Text.Trim(), c.Text)
                                                 If text.Length = 0 Then Return If(Required, String.Format("{0} is required.", name), Nothing)
                                                 Dim number As Double
                                                 If Not Double.TryParse(text, NumberStyles.Float, CultureInfo.CurrentCulture, number) Then Return String.Format("{0} must be a number.", name)
                                                 If number < Minimum OrElse number > Maximum Then Return String.Format("{0} must be from {1} to {2}.", name, Minimum, Maximum)
                                                 If Math.Round(number, Math.Max(0, Math.Min(15, Decimals))) <> number Then Return String.Format("{0} may have at most {1} decimal places.", name, Decimals)
                                                 Return Nothing
                                             End Function)
            Next
        End Sub

        ''' <summary>The value of the setting the control's Tag names, or Nothing when it names none.</summary>
        Public Function GetConfigValue(Ctrl As Control, Settings As Object) As Object
            Dim prop = SettingOf(Ctrl, Settings)
            Return If(prop Is Nothing, Nothing, prop.GetValue(Settings, Nothing))
        End Function

        Private Function SettingOf(Ctrl As Control, Settings As Object) As PropertyInfo
            If Ctrl Is Nothing OrElse Settings Is Nothing Then Return Nothing
            Dim name = TryCast(Ctrl.Tag, String)
            If String.IsNullOrEmpty(name) Then Return Nothing
            Dim prop = Settings.GetType().GetProperty(name, BindingFlags.Public Or BindingFlags.Instance)
            If prop Is Nothing OrElse Not prop.CanRead OrElse prop.GetIndexParameters().Length > 0 Then Return Nothing
            Return prop
        End Function

        Private Function BoundControls(Ctrl As Control, Settings As Object) As List(Of KeyValuePair(Of Control, PropertyInfo))
            Dim found As New List(Of KeyValuePair(Of Control, PropertyInfo))
            Dim prop = SettingOf(Ctrl, Settings)
            If prop IsNot Nothing Then found.Add(New KeyValuePair(Of Control, PropertyInfo)(Ctrl, prop))
            For Each child As Control In Ctrl.Controls
                found.AddRange(BoundControls(child, Settings))
            Next
            Return found
        End Function

        Private Function IsPlainValue(Value As Object) As Boolean
            Return TypeOf Value Is String OrElse TypeOf Value Is DateTime OrElse TypeOf Value Is TimeSpan OrElse Value.GetType().IsPrimitive OrElse TypeOf Value Is Decimal OrElse TypeOf Value Is [Enum]
        End Function

        Private Function IsNumber(Kind As Type) As Boolean
            Select Case Type.GetTypeCode(Kind)
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32, TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                    Return Not Kind.IsEnum
            End Select
            Return False
        End Function

        Private Sub ShowValue(Ctrl As Control, Value As Object)
            If Value Is Nothing Then Return
            If TypeOf Ctrl Is CheckBox Then
                DirectCast(Ctrl, CheckBox).Checked = Convert.ToBoolean(Value, CultureInfo.CurrentCulture)
            ElseIf TypeOf Ctrl Is DateTimePicker Then
                Dim picker = DirectCast(Ctrl, DateTimePicker)
                Dim shown = If(TypeOf Value Is TimeSpan, DateTime.Today.Add(DirectCast(Value, TimeSpan)), Convert.ToDateTime(Value, CultureInfo.CurrentCulture))
                If shown >= picker.MinDate AndAlso shown <= picker.MaxDate Then picker.Value = shown
            ElseIf TypeOf Ctrl Is ComboBox AndAlso DirectCast(Ctrl, ComboBox).DropDownStyle = ComboBoxStyle.DropDownList Then
                Dim combo = DirectCast(Ctrl, ComboBox)
                combo.SelectedIndex = combo.FindStringExact(Convert.ToString(Value, CultureInfo.CurrentCulture))
            ElseIf TypeOf Ctrl Is TextBoxBase OrElse TypeOf Ctrl Is ComboBox OrElse TypeOf Ctrl Is Label Then
                Ctrl.Text = Convert.ToString(Value, CultureInfo.CurrentCulture)
            End If
        End Sub

    End Module

End Namespace
