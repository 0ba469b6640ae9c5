' Copies the values of this options form's controls into App.Configuration, runs the tab
' navigation, keeps a date control within bounds and sets up validator limits when the form loads.
' Each save statement reads one control's value through accessor delegates, converts it and hands
' it to a writer together with App.Configuration. Tab buttons and tab pages are paired by name: a
' page is found from a button, and a button from a page, by a recursive case-insensitive name
' search. _activeTabPage records the page last shown, so a page that is already active is not
' shown again.
Imports App.Singletons
Imports NorthernApex.CabineTRACK.AWC.Core
Imports NorthernApex.FTDI.Configuration

Partial Public Class frmOptions
    Inherits Form

#Region "Views"

#End Region

#Region "Functions"

    ''' <summary>
    ''' Most statements share one shape: a control accessor, then a conversion such as
    ''' InstanceHolder042 or DahliaSlot, then a writer that takes App.Configuration. The writes run
    ''' one after another, and the last call runs only after all of them.
    ''' </summary>
    Private Sub SaveSettings()

        DeltaHolder.Invoke(App.Configuration, InstanceHolder042.Invoke(SingletonHolder073.Invoke(Me)))

        FathomHolder.Invoke(App.Configuration, InstanceHolder042.Invoke(SingletonHolder1082.Invoke(Me)))

        SettingWriterA.Invoke(App.Configuration, SingletonHolder36.Invoke(InstanceHolder0412.Invoke(DefaultInstanceHolder129.Invoke(Me))))

        SingletonHolder0962.Invoke(App.Configuration, InstanceHolder74.Execute(InstanceHolder042.Invoke(InstanceHolder1193.Invoke(Me))))

        ' This reads the same boolean that OnToggleChanged tests on the same control.
        SingletonHolder032.Invoke(App.Configuration, DahliaSlot.Invoke(InstanceHolderNineteen.Invoke(Me)))

        Dim Config As AppConfig = App.Configuration
        ' This is the same control and value accessor that both date-change handlers use, so the
        ' saved value is the one those handlers leave in range.
        Dim StartValue As DateTime = DefaultInstanceHolder018.Invoke(InstanceHolder082.Invoke(Me))
        SettingWriterB.Invoke(Config, SingletonHolder0312.Execute(StartValue))

        FathomHolder.Invoke(App.Configuration, InstanceHolder042.Invoke(SingletonHolder1082.Invoke(Me)))

        InstanceHolder98.Invoke(App.Configuration, InstanceHolder28.Invoke(ControlAccessorNine.Invoke(Me)))

        ShoalSlot.Invoke(App.Configuration, SharedInstanceHolder132.Execute(InstanceHolder042.Invoke(SingletonHolder1343.Invoke(Me))))

        SingletonHolder076.Invoke(App.Configuration, SingletonHolder51.Invoke(InstanceHolder042.Invoke(ControlAccessorThree.Invoke(Me))))

        InstanceHolder062.Invoke(App.Configuration, SingletonHolder51.Invoke(InstanceHolder042.Invoke(KryptonHolder.Invoke(Me))))

        InstanceHolder1082.Invoke(App.Configuration, SingletonHolder51.Invoke(InstanceHolder042.Invoke(SingletonHolder134.Invoke(Me))))

        DualInstanceHolder050.Invoke(App.Configuration, SingletonHolder51.Invoke(InstanceHolder042.Invoke(SingletonHolder039.Invoke(Me))))

        SingletonHolder1323.Invoke(App.Configuration, DahliaSlot.Invoke(ControlAccessorSeven.Invoke(Me)))

        SingletonHolder077.Invoke(App.Configuration, SingletonHolder51.Invoke(InstanceHolder042.Invoke(InstanceHolder56.Invoke(Me))))

        SettingWriterC.Invoke(App.Configuration, SingletonHolder51.Invoke(InstanceHolder042.Invoke(PrairieHolder.Invoke(Me))))

        InstanceHolder71.Invoke(App.Configuration, SingletonHolder51.Invoke(InstanceHolder042.Invoke(DefaultInstanceHolder097.Invoke(Me))))

        InstanceHolder066.Invoke(App.Configuration, SingletonHolder51.Invoke(InstanceHolder042.Invoke(SingletonHolder1203.Invoke(Me))))

        ' This saves the checkbox that OnFormLoad tests first.
        SavorySlot.Invoke(App.Configuration, DahliaSlot.Invoke(InstanceHolder1253.Invoke(Me)))

        SingletonHolder124.Invoke(InstanceHolder0442.Execute())

    End Sub

    ''' <summary>
    ''' The tab page name comes from a string table entry combined with a value taken from the
    ''' button. If no control has that name, or the match is not a TabPage, View is Nothing and the
    ''' overload does nothing.
    ''' </summary>
    Private Sub SelectTab(ByVal Button As Button)

        If Button IsNot Nothing Then

            Dim View As TabPage = TryCast(FindControlByName(ErrorTargetLocator.Invoke(Me), PlateauHolder.Execute(CompressedStringTable.ReadString(43381), AlderSlot.Invoke(SingletonHolder0522.Invoke(Button), EmbeddedResourceReader.ReadInt32(18224)))), TabPage)

            SelectTab(View, Button)

        End If

    End Sub

    ''' <summary>
    ''' The work happens only when View differs from _activeTabPage under the SingletonHolder093
    ''' comparison. _activeTabPage is updated right after the page is shown, so a later call for the
    ''' same page is skipped.
    ''' </summary>
    Private Sub SelectTab(ByVal View As TabPage, ByVal Button As Button)

        If View IsNot Nothing Then

            If Not SingletonHolder093.Invoke(View, _activeTabPage) Then

                InstanceHolderFiftyThree.Invoke(ErrorTargetLocator.Invoke(Me), View)
                _activeTabPage = View

                ' When called without a button, the button is looked up in the layout by the name
                ' GetTabText builds from the page.
                If Button Is Nothing Then Button = FindButton(SingletonHolder0582.Invoke(Me), GetTabText(View))

                If Button IsNot Nothing Then

                    ' The text set here is built from the button. Exit Sub skips the fallback text
                    ' below.
                    InstanceHolder17.Invoke(InstanceHolder135.Invoke(Me), PlateauHolder.Execute(InstanceHolder122.Invoke(Button), CompressedStringTable.ReadString(43388)))
                    Exit Sub

                End If

                InstanceHolder17.Invoke(InstanceHolder135.Invoke(Me), CompressedStringTable.ReadString(43405))

            End If

        End If

    End Sub

    ''' <summary>
    ''' This returns Nothing for a missing layout, and also when the named control exists but is not
    ''' a Button.
    ''' </summary>
    Private Function FindButton(ByVal Layout As TableLayoutPanel, ByVal Name As String) As Button

        If Layout Is Nothing Then Return Nothing

        Return TryCast(FindControlByName(Layout, Name), Button)

    End Function

    ''' <summary>
    ''' Direct children are checked before any child is searched. So a match at this level wins over
    ''' a deeper one, and nested matches are found depth-first in Controls order. The comparison
    ''' uses the invariant culture and ignores case, so "btnGeneral" matches "BTNGENERAL". Container
    ''' must not be Nothing.
    ''' </summary>
    Private Function FindControlByName(ByVal Container As Control, ByVal Name As String) As Control

        For Each Control As Control In Container.Controls

            If Control.Name.Equals(Name, StringComparison.InvariantCultureIgnoreCase) Then

                Return Control

            End If

        Next

        For Each Control As Control In Container.Controls

            Dim ChildControl = FindControlByName(Control, Name)

            If ChildControl IsNot Nothing Then Return ChildControl

        Next

        Return Nothing

    End Function

    Private Function GetTabText(ByVal View As TabPage) As String

        ' This follows the same pattern as SelectTab(Button), but with its own string table entry
        ' and stored number, giving the button name that belongs to a page.
        Return PlateauHolder.Execute(CompressedStringTable.ReadString(43418), AlderSlot.Invoke(SingletonHolder0522.Invoke(View), EmbeddedResourceReader.ReadInt32(18232)))

    End Function

    ''' <summary>
    ''' This handles six buttons. A sender that is not a Button gives Nothing, so every button is
    ''' reset and no tab changes.
    ''' </summary>
    Private Sub OnTabButtonClick(sender As Object, e As EventArgs) Handles btnGeneral.Click, btnDatabase.Click, btnSecurity.Click, btnRG900RFID.Click, btnShifts.Click, btnTagData.Click

        Dim Button = TryCast(sender, Button)

        HighlightSelectedButton(Button)

    End Sub

    Private Sub HighlightSelectedButton(Button As Button)

        ' Every button in the layout gets the normal style first, so only the one styled below
        ' stays highlighted.
        For Each Control As Button In InstanceHolder137.Invoke(SingletonHolder0582.Invoke(Me))

            InstanceHolder0112.Invoke(Control, SharedInstanceHolder059.Execute())

        Next

        If Button IsNot Nothing Then

            InstanceHolder0112.Invoke(Button, GypsumHolder.Execute())
            SelectTab(Button)

        End If

    End Sub

    ''' <summary>
    ''' The three-argument TimeSpan constructor takes hours, minutes and seconds. The first two come
    ''' from Value and the seconds from a stored constant.
    ''' </summary>
    Private Shared Function TrimToMinutes(ByVal Value As TimeSpan) As TimeSpan

        Return New TimeSpan(SingletonHolder125.Execute(Value), InstanceHolder0932.Execute(Value), EmbeddedResourceReader.ReadInt32(18236))

    End Function

    Private Sub OnStartDateChanged(sender As Object, e As EventArgs)

        Dim NewValue As DateTime
        Dim CurrentValue As DateTime = DefaultInstanceHolder018.Invoke(InstanceHolder082.Invoke(Me))
        ' The current value is shifted by a stored amount before it is checked against the other
        ' bound.
        NewValue = SharedInstanceHolder046.Execute(CurrentValue, EmbeddedResourceReader.ReadDouble(18240))

        ' If the comparison with the DateBoundReader bound is above the stored threshold, the
        ' control takes its InstanceHolder016 bound instead and the shifted value is dropped.
        If BegoniaSlot.Execute(NewValue, DateBoundReader.Invoke(InstanceHolder082.Invoke(Me))) > EmbeddedResourceReader.ReadInt32(18248) Then

            DefaultInstanceHolder069.Invoke(InstanceHolder082.Invoke(Me), InstanceHolder016.Invoke(InstanceHolder082.Invoke(Me)))
            Exit Sub

        End If

        DefaultInstanceHolder069.Invoke(InstanceHolder082.Invoke(Me), NewValue)

    End Sub

    Private Sub OnEndDateChanged(sender As Object, e As EventArgs)

        Dim NewValue As DateTime
        Dim CurrentValue As DateTime = DefaultInstanceHolder018.Invoke(InstanceHolder082.Invoke(Me))
        ' This mirrors OnStartDateChanged with the bounds swapped: the shifted value is compared
        ' with the InstanceHolder016 bound.
        NewValue = SharedInstanceHolder046.Execute(CurrentValue, EmbeddedResourceReader.ReadDouble(18252))

        ' If the comparison is below the stored threshold, the control takes the DateBoundReader
        ' bound instead.
        If BegoniaSlot.Execute(NewValue, InstanceHolder016.Invoke(InstanceHolder082.Invoke(Me))) < EmbeddedResourceReader.ReadInt32(18260) Then

            DefaultInstanceHolder069.Invoke(InstanceHolder082.Invoke(Me), DateBoundReader.Invoke(InstanceHolder082.Invoke(Me)))
            Exit Sub

        End If

        DefaultInstanceHolder069.Invoke(InstanceHolder082.Invoke(Me), NewValue)

    End Sub

    Private Sub OnToggleChanged(sender As Object, e As EventArgs)

        ' The control's own checked state picks which of two stored integers is written back to
        ' it, on every change.
        If DahliaSlot.Invoke(InstanceHolderNineteen.Invoke(Me)) Then

            GingerSlot.Invoke(InstanceHolderNineteen.Invoke(Me), EmbeddedResourceReader.ReadInt32(18264))

        Else

            GingerSlot.Invoke(InstanceHolderNineteen.Invoke(Me), EmbeddedResourceReader.ReadInt32(18268))

        End If

    End Sub

    Private Sub OnFormLoad(sender As Object, e As EventArgs)

        ' UpdateCheckboxStates runs before both checkbox tests below, so they see the state it
        ' leaves.
        UpdateCheckboxStates()

        ' Limits from the configuration apply to these two fields only while the checkbox is
        ' clear. Otherwise both go to the other validator call. This checkbox and the two fields
        ' are among the values SaveSettings saves.
        If Not DahliaSlot.Invoke(InstanceHolder1253.Invoke(Me)) Then

            DefaultInstanceHolder075.Invoke(_formValidator, DefaultInstanceHolder097.Invoke(Me), InstanceHolder081.Invoke(App.Configuration))
            DefaultInstanceHolder075.Invoke(_formValidator, SingletonHolder1203.Invoke(Me), InstanceHolder70.Invoke(App.Configuration))

        Else

            InstanceHolder1412.Invoke(_formValidator, DefaultInstanceHolder097.Invoke(Me))
            InstanceHolder1412.Invoke(_formValidator, SingletonHolder1203.Invoke(Me))

        End If

        ' The second checkbox and its two fields follow the same rule. SaveSettings saves all
        ' three of them.
        If Not DahliaSlot.Invoke(ControlAccessorSeven.Invoke(Me)) Then

            DefaultInstanceHolder075.Invoke(_formValidator, SingletonHolder134.Invoke(Me), HollowHolder.Invoke(App.Configuration))
            DefaultInstanceHolder075.Invoke(_formValidator, SingletonHolder039.Invoke(Me), SettingReaderA.Invoke(App.Configuration))

        Else

            InstanceHolder1412.Invoke(_formValidator, SingletonHolder134.Invoke(Me))
            InstanceHolder1412.Invoke(_formValidator, SingletonHolder039.Invoke(Me))

        End If

    End Sub

#End Region

End Class
