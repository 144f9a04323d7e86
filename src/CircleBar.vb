Imports System.Drawing.Drawing2D

''' <summary>
''' Round progress indicator: a thin full ring (LineColor, LineWidth) under a thick arc for the share
''' Value/Maximum done (BarColor1 to BarColor2, BarWidth), starting at the top and going clockwise,
''' with the share or the value as text in the middle (Font, ForeColor). A Value over Maximum draws
''' the full ring.
''' </summary>
Public Class CircleBar
    Inherits Control

    Public Enum _ProgressShape
        Round
        Flat
    End Enum

    Public Enum _TextMode
        None
        Value
        Percentage
    End Enum

    Private _value As Long
    Private _maximum As Long = 100
    Private şekil As _ProgressShape = _ProgressShape.Round
    Private yazıTürü As _TextMode = _TextMode.Percentage

    Public Sub New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
    End Sub

    Public Property Value As Long
        Get
            Return _value
        End Get
        Set(v As Long)
            _value = v
            Invalidate()
        End Set
    End Property

    Public Property Maximum As Long
        Get
            Return _maximum
        End Get
        Set(v As Long)
            _maximum = v
            Invalidate()
        End Set
    End Property

    Public Property BarColor1 As Color = Color.Orange
    Public Property BarColor2 As Color = Color.Orange
    Public Property BarWidth As Single = 6
    Public Property GradientMode As LinearGradientMode = LinearGradientMode.ForwardDiagonal
    Public Property LineColor As Color = Color.LightGray
    Public Property LineWidth As Integer = 1

    ''' <summary>Round or flat ends of the arc.</summary>
    Public Property ProgressShape As _ProgressShape
        Get
            Return şekil
        End Get
        Set(v As _ProgressShape)
            şekil = v
        End Set
    End Property

    ''' <summary>What the middle shows: nothing, the value, or the share done in percent.</summary>
    Public Property TextMode As _TextMode
        Get
            Return yazıTürü
        End Get
        Set(v As _TextMode)
            yazıTürü = v
        End Set
    End Property

    ''' <summary>Pixels by which a dark shadow of the text is drawn down and right; 0 draws none.</summary>
    Public Property ShadowOffset As Integer

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.Clear(BackColor)
        Dim pay As Single = If(_maximum > 0, CSng(Math.Max(0, Math.Min(1, _value / _maximum))), 0)
        Dim kenar As Single = Math.Max(BarWidth, LineWidth) / 2 + 1
        Dim halka As New RectangleF(kenar, kenar, Math.Min(Width, Height) - 2 * kenar, Math.Min(Width, Height) - 2 * kenar)
        If halka.Width <= 0 Then Return
        Using çizgi As New Pen(LineColor, LineWidth)
            g.DrawEllipse(çizgi, halka)
        End Using
        If pay > 0 Then
            Using fırça As New LinearGradientBrush(halka, BarColor1, BarColor2, GradientMode), kalem As New Pen(fırça, BarWidth)
                If ProgressShape = _ProgressShape.Round Then kalem.StartCap = LineCap.Round : kalem.EndCap = LineCap.Round
                g.DrawArc(kalem, halka, -90, pay * 360)
            End Using
        End If
        Dim yazı As String = If(TextMode = _TextMode.Percentage, CInt(pay * 100) & "%", If(TextMode = _TextMode.Value, _value.ToString(), ""))
        Dim yer As New RectangleF(0, 0, halka.Right + kenar, halka.Bottom + kenar)
        Using biçim As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
            If ShadowOffset > 0 Then
                Using gölge As New SolidBrush(Color.FromArgb(120, Color.Black))
                    g.DrawString(yazı, Font, gölge, New RectangleF(yer.X + ShadowOffset, yer.Y + ShadowOffset, yer.Width, yer.Height), biçim)
                End Using
            End If
            Using renk As New SolidBrush(ForeColor)
                g.DrawString(yazı, Font, renk, yer, biçim)
            End Using
        End Using
    End Sub
End Class
