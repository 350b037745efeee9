' Stand-in for the Infragistics WinForms controls, written from this project's callers.
' Namespaces Infragistics.Win.UltraWinSchedule(.CalendarCombo): a date combo on a DateTimePicker,
' with the calendar info component that holds its minimum date.

Namespace Infragistics.Win.UltraWinSchedule.CalendarCombo

    ''' <summary>A button under the drop-down calendar; stored and ignored.</summary>
    Public Class DateButton
        Public Sub New()
        End Sub
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinSchedule

    Public Enum ViewStyle
        [Default]
        Standard
        Office2003
        Office2007
    End Enum

    Public Class BindingsHolder
        Public Property BindingContextControl As Control
    End Class

    ''' <summary>Calendar settings; MinDate limits the combos that use it.</summary>
    Public Class UltraCalendarInfo
        Inherits Component

        Private _minDate As Date = DateTimePicker.MinimumDateTime
        Friend Event MinDateChanged As EventHandler

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property MinDate As Date
            Get
                Return _minDate
            End Get
            Set(value As Date)
                _minDate = value
                RaiseEvent MinDateChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public ReadOnly Property DataBindingsForAppointments As New BindingsHolder()
        Public ReadOnly Property DataBindingsForOwners As New BindingsHolder()
    End Class

    ''' <summary>Calendar look; stored and ignored.</summary>
    Public Class UltraCalendarLook
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property ViewStyle As ViewStyle
    End Class

    Public Class DateButtonsCollection
        Private ReadOnly _list As New List(Of CalendarCombo.DateButton)()
        Public Sub Add(button As CalendarCombo.DateButton)
            _list.Add(button)
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A date picker. Value takes a Date or anything CDate reads (DBNull and Nothing are ignored)
    ''' and is kept at or after CalendarInfo.MinDate; Text is the short date, readable by CDate.
    ''' ValueChanged follows every change.
    ''' </summary>
    Public Class UltraCalendarCombo
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _picker As New DateTimePicker()
        Private _info As UltraCalendarInfo
        Private _value As Date = Date.Today

        Public Event ValueChanged As EventHandler

        Public Sub New()
            _picker.Format = DateTimePickerFormat.Short
            _picker.Dock = DockStyle.Fill
            _picker.Value = _value
            Controls.Add(_picker)
            AddHandler _picker.ValueChanged, AddressOf PickerChanged
            Size = New Size(120, 23)
        End Sub

        Public Property Appearance As New Appearance()
        Public Property CalendarLook As UltraCalendarLook
        Public Property NonAutoSizeHeight As Integer

        Public ReadOnly Property DateButtons As New DateButtonsCollection()

        Public Property CalendarInfo As UltraCalendarInfo
            Get
                Return _info
            End Get
            Set(value As UltraCalendarInfo)
                If _info IsNot Nothing Then RemoveHandler _info.MinDateChanged, AddressOf ApplyMinDate
                _info = value
                If _info IsNot Nothing Then AddHandler _info.MinDateChanged, AddressOf ApplyMinDate
                ApplyMinDate(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub ApplyMinDate(sender As Object, e As EventArgs)
            Dim min As Date = If(_info Is Nothing, DateTimePicker.MinimumDateTime, _info.MinDate)
            If min < DateTimePicker.MinimumDateTime Then min = DateTimePicker.MinimumDateTime
            If _value < min Then SetValue(min)
            _picker.MinDate = min
        End Sub

        Private Sub SetValue(d As Date)
            If d = _value Then Return
            _value = d
            If _picker.Value <> d Then _picker.Value = d
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
            OnTextChanged(EventArgs.Empty)
        End Sub

        Private Sub PickerChanged(sender As Object, e As EventArgs)
            SetValue(_picker.Value)
        End Sub

        Public Property Value As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                If value Is Nothing OrElse TypeOf value Is DBNull Then Return
                Dim d As Date = CDate(value)
                If _info IsNot Nothing AndAlso d < _info.MinDate Then d = _info.MinDate
                SetValue(d)
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return _value.ToShortDateString()
            End Get
            Set(value As String)
                If Not String.IsNullOrEmpty(value) Then Me.Value = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
