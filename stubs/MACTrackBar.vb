' Stand-in for EConTech.Windows.MACUI.MACTrackBar, a third-party track bar that no registry serves.
' A plain TrackBar that keeps the look properties the player's designer code sets; it does not
' draw them.
Imports System.Drawing
Imports System.Windows.Forms

Namespace EConTech.Windows.MACUI
    Public Class MACTrackBar
        Inherits TrackBar

        Public Sub New()
            ' Mono's TrackBar refuses a Transparent BackColor without this style.
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public Property BorderColor As Color
        Public Property IndentHeight As Integer
        Public Property TextTickStyle As TickStyle
        Public Property TickColor As Color
        Public Property TickHeight As Integer
        Public Property TrackerColor As Color
        Public Property TrackerSize As Size
        Public Property TrackLineColor As Color
        Public Property TrackLineHeight As Integer
    End Class
End Namespace
