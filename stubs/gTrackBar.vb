' Stand-in for the outside gTrackBar slider control library (not served by any registry).
' A Windows Forms TrackBar with the members TSViewer's designer sets; the appearance members are
' plain settings.
Imports System.Drawing
Imports System.Windows.Forms

Namespace gTrackBar

    Public Class ColorPack
        Public Property Border As Color
        Public Property Face As Color
        Public Property Highlight As Color
    End Class

    Public Class ColorLinearGradient
        Public Property ColorA As Color
        Public Property ColorB As Color
    End Class

    Public Class gTrackBar
        Inherits TrackBar

        Public Enum eTickType
            None
            Top
            Bottom
            Middle
        End Enum

        Public Enum eValueDivisor
            e1 = 1
        End Enum

        Public Sub New()
            AutoSize = False
            TickStyle = TickStyle.None
        End Sub

        Public Property MinValue As Integer
            Get
                Return Minimum
            End Get
            Set(value As Integer)
                Minimum = value
            End Set
        End Property

        Public Property MaxValue As Integer
            Get
                Return Maximum
            End Get
            Set(value As Integer)
                Maximum = value
            End Set
        End Property

        ''' <summary>
        ''' These appearance settings only store their values here and never change how the control
        ''' looks, since the TrackBar base draws itself, unlike the real gTrackBar, which paints its
        ''' own colors and sizes.
        ''' </summary>
        Public Property BorderColor As Color
        Public Property ColorUp As ColorPack
        Public Property ColorDown As ColorPack
        Public Property SliderColorHigh As ColorLinearGradient
        Public Property SliderColorLow As ColorLinearGradient
        Public Property SliderSize As Size
        Public Property SliderWidthHigh As Single
        Public Property SliderWidthLow As Single
        Public Property TickThickness As Single
        Public Property TickType As eTickType
        Public Property ShowFocus As Boolean
        Public Property FloatValue As Boolean
        Public Property Label As String
        Public Property UpDownShow As Boolean
        Public Property UpDownAutoWidth As Boolean
        Public Property UpDownWidth As Integer
        Public Property ValueAdjusted As Single
        Public Property ValueDivisor As eValueDivisor
        Public Property ValueStrFormat As String

    End Class

End Namespace
