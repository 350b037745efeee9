' Stand-in for the Infragistics WinForms controls, written from this project's callers.
' Namespace Infragistics.Win.UltraWinProgressBar: a painted progress bar whose state lives in fields.

Namespace Infragistics.Win.UltraWinProgressBar

    ''' <summary>
    ''' Value is clamped to Minimum..Maximum. Value, Minimum, Maximum, Text and Visible are fields, so
    ''' worker threads can read and write them; repaints and visibility changes are posted to the
    ''' control's thread. The bar shows Text over the fill; the text "[Formatted]" shows the percentage.
    ''' </summary>
    Public Class UltraProgressBar
        Inherits Control

        Private _min As Integer = 0
        Private _max As Integer = 100
        Private _value As Integer = 0
        Private _text As String = ""
        Private _visible As Boolean = True

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            Size = New Size(200, 23)
        End Sub

        Public Property Minimum As Integer
            Get
                Return _min
            End Get
            Set(value As Integer)
                _min = value
                If _max < _min Then _max = _min
                _value = Math.Min(Math.Max(_value, _min), _max)
                Repaint()
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return _max
            End Get
            Set(value As Integer)
                _max = value
                If _min > _max Then _min = _max
                _value = Math.Min(Math.Max(_value, _min), _max)
                Repaint()
            End Set
        End Property

        Public Property Value As Integer
            Get
                Return _value
            End Get
            Set(value As Integer)
                _value = Math.Min(Math.Max(value, _min), _max)
                Repaint()
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                Repaint()
            End Set
        End Property

        Public Shadows Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If InvokeRequired AndAlso IsHandleCreated Then
                    BeginInvoke(New Action(Sub() MyBase.Visible = _visible))
                Else
                    MyBase.Visible = value
                End If
            End Set
        End Property

        Private Sub Repaint()
            If InvokeRequired Then
                If IsHandleCreated Then BeginInvoke(New Action(AddressOf Invalidate))
            Else
                Invalidate()
            End If
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim r As Rectangle = ClientRectangle
            g.Clear(SystemColors.Window)
            Dim span As Integer = _max - _min
            Dim fillWidth As Integer = If(span <= 0, 0, CInt(CLng(r.Width - 2) * (_value - _min) \ span))
            Using b As New SolidBrush(Color.FromArgb(120, 180, 90))
                g.FillRectangle(b, 1, 1, fillWidth, r.Height - 2)
            End Using
            g.DrawRectangle(SystemPens.ControlDark, 0, 0, r.Width - 1, r.Height - 1)
            Dim shown As String = _text
            If shown.Contains("[Formatted]") Then
                Dim pct As Integer = If(span <= 0, 0, CInt(CLng(_value - _min) * 100 \ span))
                shown = shown.Replace("[Formatted]", pct & "%")
            End If
            TextRenderer.DrawText(g, shown, Font, r, SystemColors.ControlText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class

End Namespace
