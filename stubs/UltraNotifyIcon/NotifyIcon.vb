' Stand-in for the UltraNotifyIcon tray-icon component, written from this project's callers.
' Namespace UltraNotifyIcon: a component over System.Windows.Forms.NotifyIcon.

Namespace UltraNotifyIcon

    ''' <summary>
    ''' A tray icon: Icon, Text (the tooltip; cut to the 63 characters WinForms allows), Visible,
    ''' ContextMenu, ShowBalloon. BalloonClick has a single sender parameter; Click and DoubleClick
    ''' are the usual EventHandler events.
    ''' </summary>
    Public Class NotifyIcon
        Inherits Component

        Public Enum EBalloonIcon
            None
            Info
            Warning
            [Error]
        End Enum

        Public Delegate Sub BalloonClickEventHandler(sender As Object)

        Private ReadOnly _icon As New System.Windows.Forms.NotifyIcon()

        Public Event BalloonClick As BalloonClickEventHandler
        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler

        Public Sub New()
            AddHandler _icon.BalloonTipClicked, Sub(s, e) RaiseEvent BalloonClick(Me)
            AddHandler _icon.Click, Sub(s, e) RaiseEvent Click(Me, e)
            AddHandler _icon.DoubleClick, Sub(s, e) RaiseEvent DoubleClick(Me, e)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Icon As Icon
            Get
                Return _icon.Icon
            End Get
            Set(value As Icon)
                _icon.Icon = value
            End Set
        End Property

        Public Property Text As String
            Get
                Return _icon.Text
            End Get
            Set(value As String)
                If value IsNot Nothing AndAlso value.Length > 63 Then value = value.Substring(0, 63)
                _icon.Text = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _icon.Visible
            End Get
            Set(value As Boolean)
                _icon.Visible = value
            End Set
        End Property

        Public Property ContextMenu As ContextMenu
            Get
                Return _icon.ContextMenu
            End Get
            Set(value As ContextMenu)
                _icon.ContextMenu = value
            End Set
        End Property

        Public Sub ShowBalloon(icon As EBalloonIcon, text As String, title As String, timeout As Integer)
            Dim tip As ToolTipIcon = ToolTipIcon.None
            Select Case icon
                Case EBalloonIcon.Info : tip = ToolTipIcon.Info
                Case EBalloonIcon.Warning : tip = ToolTipIcon.Warning
                Case EBalloonIcon.Error : tip = ToolTipIcon.Error
            End Select
            _icon.ShowBalloonTip(timeout, title, text, tip)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _icon.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
