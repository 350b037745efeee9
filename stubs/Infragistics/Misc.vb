' Stand-in for the Infragistics WinForms controls, written from this project's callers.
' Namespace Infragistics.Win.Misc: label, button and group box on their WinForms counterparts.

Namespace Infragistics.Win.Misc

    Public Enum GroupBoxViewStyle
        [Default]
        Office2000
        XP
        XPThemed
        Office2003
        Office2007
        VisualStudio2005
    End Enum

    Public Enum GroupBoxBorderStyle
        [Default]
        None
        Rectangular3D
        RectangularInset
        RectangularSolid
        ResizableVariableEdge
        HeaderSolid
    End Enum

    ''' <summary>A Label: Text, Tag and Click are the WinForms ones; appearance members are stored.</summary>
    Public Class UltraLabel
        Inherits Label

        Public Property Appearance As New Appearance()
        Public Property HotTrackAppearance As New Appearance()
        Public Property UseHotTracking As DefaultableBoolean
        Public Property BackColorInternal As Color
        Public Property InnerBorderPadding As Size
    End Class

    ''' <summary>A Button (so IButtonControl, Click, PerformClick and DialogResult are the WinForms ones).</summary>
    Public Class UltraButton
        Inherits Button

        ''' <summary>Standard button colours, so that captions stay readable on coloured panels.</summary>
        Public Sub New()
            BackColor = SystemColors.Control
            ForeColor = SystemColors.ControlText
        End Sub

        Public Property Appearance As New Appearance()
        Public Property ButtonStyle As UIElementButtonStyle
        Public Property BackColorInternal As Color
    End Class

    ''' <summary>A GroupBox: Controls holds only the caller's controls; Text is the caption. Without
    ''' text it has no caption band: its controls fill all but a one-pixel border.</summary>
    Public Class UltraGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Public Property HeaderAppearance As New Appearance()
        Public Property ViewStyle As GroupBoxViewStyle
        Public Property BorderStyle As GroupBoxBorderStyle

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                If Text <> "" Then Return MyBase.DisplayRectangle
                Return New Rectangle(1, 1, Math.Max(0, Width - 2), Math.Max(0, Height - 2))
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If Text <> "" Then
                MyBase.OnPaint(e)
            Else
                ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
