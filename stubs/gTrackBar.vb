' Stand-in for the outside gTrackBar slider control, which can't be had here: a small working
' replacement written from its callers in src/RenteVan/vrghostbox*.vb. It keeps Value within
' MinValue..MaxValue, paints a track with the slider at its value, and keeps the appearance
' properties as they are set.
Namespace gTrackBar

    Public Class ColorPack
        Public Property Border As Color = Color.DimGray
        Public Property Face As Color = Color.Silver
        Public Property Highlight As Color = Color.White
    End Class

    Public Class ColorLinearGradient
        Public Property ColorA As Color = Color.DodgerBlue
        Public Property ColorB As Color = Color.LightSteelBlue
    End Class

    Public Class gTrackBar
        Inherits Control

        Public Enum eValueDivisor
            e1 = 1
            e10 = 10
            e100 = 100
            e1000 = 1000
        End Enum

        Public Enum eTickType
            None = 0
            Top = 1
            Bottom = 2
            Both = 3
            Middle = 4
        End Enum

        Private m_Value As Integer
        Private m_MinValue As Integer
        Private m_MaxValue As Integer = 10

        Public Property BorderColor As Color = Color.DimGray
        Public Property ColorUp As New ColorPack
        Public Property ColorDown As New ColorPack
        Public Property ColorHover As New ColorPack
        Public Property AButColor As New ColorPack
        Public Property ArrowColorHover As Color = Color.White
        Public Property SliderColorLow As New ColorLinearGradient
        Public Property SliderSize As New Size(10, 10)
        Public Property SliderWidthHigh As Single = 1
        Public Property SliderWidthLow As Single = 1
        Public Property TickThickness As Single = 1
        Public Property TickInterval As Integer = 1
        Public Property TickType As eTickType = eTickType.None
        Public Property FloatValue As Boolean = True
        Public Property FloatValueFontColor As Color = Color.Black
        Public Property Label As String
        Public Property ShowFocus As Boolean = True
        Public Property ValueAdjusted As Single
        Public Property ValueDivisor As eValueDivisor = eValueDivisor.e1
        Public Property ValueStrFormat As String

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property MinValue As Integer
            Get
                Return m_MinValue
            End Get
            Set(value As Integer)
                m_MinValue = value
                If m_MaxValue < value Then m_MaxValue = value
                Me.Value = m_Value
            End Set
        End Property

        Public Property MaxValue As Integer
            Get
                Return m_MaxValue
            End Get
            Set(value As Integer)
                m_MaxValue = value
                If m_MinValue > value Then m_MinValue = value
                Me.Value = m_Value
            End Set
        End Property

        Public Property Value As Integer
            Get
                Return m_Value
            End Get
            Set(value As Integer)
                m_Value = Math.Max(m_MinValue, Math.Min(m_MaxValue, value))
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Where the slider's centre lies across the width for value v.
        ''' </summary>
        Private Function PositionOf(v As Integer) As Integer
            Dim half As Integer = SliderSize.Width \ 2
            Dim span As Integer = Math.Max(m_MaxValue - m_MinValue, 1)
            Return half + CInt((Width - 2 * half - 1) * (v - m_MinValue) / span)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim middle As Integer = Height \ 2
            Dim x As Integer = PositionOf(m_Value)
            Using low As New Pen(SliderColorLow.ColorA, Math.Max(SliderWidthLow, 2)), high As New Pen(BorderColor, Math.Max(SliderWidthHigh, 2))
                g.DrawLine(low, SliderSize.Width \ 2, middle, x, middle)
                g.DrawLine(high, x, middle, Width - SliderSize.Width \ 2, middle)
            End Using
            If TickType <> eTickType.None AndAlso TickInterval > 0 Then
                Using tick As New Pen(ColorUp.Border, Math.Max(TickThickness, 1))
                    For v As Integer = m_MinValue To m_MaxValue Step TickInterval
                        Dim tx As Integer = PositionOf(v)
                        g.DrawLine(tick, tx, middle - SliderSize.Height \ 2 - 3, tx, middle - SliderSize.Height \ 2)
                    Next
                End Using
            End If
            Dim knob As New Rectangle(x - SliderSize.Width \ 2, middle - SliderSize.Height \ 2, SliderSize.Width - 1, SliderSize.Height - 1)
            Using face As New SolidBrush(ColorUp.Face), border As New Pen(ColorUp.Border)
                g.FillEllipse(face, knob)
                g.DrawEllipse(border, knob)
            End Using
        End Sub
    End Class

End Namespace
