''' <summary>
''' Turns a set of radio buttons into one integer, SelectedOptionValue, which is matched against
''' each button's Tag. The buttons come from Options or, if that is empty, from the leaf
''' RadioButtons found recursively inside the box. Checking a button parses its Tag into the value,
''' and setting the value checks the button whose Tag text matches, so binding works in both
''' directions.
''' </summary>
Public Class GroupBoxOption
    Inherits GroupBox

    Private _Options() As RadioButton = Nothing
    Private _SelectedOptionValue As Integer = 0

    <ComponentModel.Browsable(False)> _
     Public Property Options() As RadioButton()
        Get
            Return (_Options)
        End Get
        Set(value As RadioButton())
            _Options = value

            ' Removing before adding keeps a button from being subscribed twice when it is
            ' assigned again.
            If _Options IsNot Nothing AndAlso _Options.Count > 0 Then
                For Each Rb As RadioButton In _Options
                    RemoveHandler Rb.CheckedChanged, AddressOf CheckedChanged
                    AddHandler Rb.CheckedChanged, AddressOf CheckedChanged
                Next
            End If
        End Set
    End Property

    Private Sub CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Rb As RadioButton = CType(sender, RadioButton)
        If Rb.Checked Then
            Dim strValue As String = Convert.ToString(Rb.Tag)
            Dim value As Integer = Me.SelectedOptionValue
            ' TryParse writes 0 on failure, so a missing or non-numeric Tag sets the value to 0
            ' and replaces the value seeded above; only the newly checked button acts here.
            Integer.TryParse(strValue, value)
            Me.SelectedOptionValue = value
        End If
    End Sub

    <ComponentModel.Bindable(True)> _
    <ComponentModel.Browsable(False)> _
    Public Property SelectedOptionValue As Integer
        Get
            Return (_SelectedOptionValue)
        End Get
        Set(value As Integer)
            _SelectedOptionValue = value
            RaiseEvent OptionsSelectedValueChanged(Me, EventArgs.Empty)
        End Set
    End Property

    Friend Event OptionsSelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs)

    Private Sub GroupBoxOption_OptionsSelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.OptionsSelectedValueChanged
        If _Options Is Nothing OrElse _Options.Count = 0 Then
            GetCurrentOptions(Me)
        End If

        If _Options IsNot Nothing AndAlso _Options.Count > 0 Then
            For Each Rb As RadioButton In _Options
                ' The comparison is on text, so a Tag of "03" never matches 3. Checking an
                ' unchecked button fires CheckedChanged, which sets the same value and raises this
                ' event once more; on that pass the button is already checked, so no further
                ' change event occurs.
                If Convert.ToString(Rb.Tag) = Convert.ToString(_SelectedOptionValue) Then
                    Rb.Checked = True
                End If
            Next
        End If

    End Sub

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        ' When Options was never assigned, buttons are collected from the child controls once the
        ' control is created, so checking one updates SelectedOptionValue.
        If _Options Is Nothing OrElse _Options.Count = 0 Then
            GetCurrentOptions(Me)
        End If
    End Sub

    Private Sub GetCurrentOptions(ByVal pControl As Control)
        For Each Ctrl As Control In pControl.Controls
            ' A control with children is searched rather than tested, so buttons in nested panels
            ' join this box; each leaf RadioButton grows the array by one, with index 0 giving
            ' length 1.
            If (Ctrl.Controls Is Nothing OrElse Ctrl.Controls.Count <= 0) <> True Then
                GetCurrentOptions(Ctrl)
            ElseIf TypeOf Ctrl Is RadioButton Then
                Dim index As Integer = 0
                If _Options IsNot Nothing Then index = _Options.Length
                ReDim Preserve _Options(index)
                _Options(index) = CType(Ctrl, RadioButton)
                RemoveHandler _Options(index).CheckedChanged, AddressOf CheckedChanged
                AddHandler _Options(index).CheckedChanged, AddressOf CheckedChanged
            End If
        Next
    End Sub

End Class
