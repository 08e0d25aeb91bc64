' Stand-in for XComponent.SliderBar.MACTrackBar, an outside slider control that can't be had here.
' It is a plain TrackBar that takes the designer's extra look properties and a transparent back
' colour; the slider itself works as a TrackBar does, drawn in the system's style.
Namespace XComponent.SliderBar
    Public Class MACTrackBar
        Inherits TrackBar

        Public Property BorderColor As Color
        Public Property IndentHeight As Integer
        Public Property TextTickStyle As TickStyle
        Public Property TickColor As Color
        Public Property TickHeight As Integer
        Public Property TrackerColor As Color
        Public Property TrackerSize As Size
        Public Property TrackLineColor As Color
        Public Property TrackLineHeight As Integer

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub
    End Class
End Namespace
