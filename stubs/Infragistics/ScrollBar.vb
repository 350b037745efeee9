' Stand-in for the Infragistics WinForms controls, written from this project's callers.
' Namespace Infragistics.Win.UltraWinScrollBar: scroll bar look settings (visual only).

Namespace Infragistics.Win.UltraWinScrollBar

    Public Enum ScrollBarViewStyle
        [Default]
        Standard
        Office2003
        Office2007
        VisualStudio2005
    End Enum

    ''' <summary>Scroll bar appearance; stored and ignored.</summary>
    Public Class ScrollBarLook
        Public Sub New()
        End Sub
        Public Property ViewStyle As ScrollBarViewStyle
    End Class

End Namespace
