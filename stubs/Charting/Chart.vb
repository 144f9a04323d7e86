' Stand-in for System.Windows.Forms.DataVisualization.Charting (Mono's throws NotImplementedException
' at ChartAreas.Add). Only the types and members the program's designers and code use. The chart draws
' its series plainly with GDI+: bars (Bar) or columns (Column), the X values as labels, the values
' as labels where IsValueShownAsLabel, the legend with its title. Properties that only style the
' picture are kept and not drawn. SaveImage writes the same picture.
Imports System.Collections.ObjectModel
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Column
        Bar
    End Enum
    Public Enum ChartImageFormat
        Jpeg
        Png
    End Enum
    Public Enum ChartColorPalette
        None
        Excel
        Pastel
        SemiTransparent
    End Enum
    Public Enum ChartDashStyle
        NotSet
        DashDot
        DashDotDot
    End Enum
    Public Enum IntervalAutoMode
        FixedCount
        VariableCount
    End Enum
    Public Enum AxisEnabled
        Auto
        [True]
        [False]
    End Enum
    Public Enum AxisType
        Primary
        Secondary
    End Enum
    Public Enum Docking
        Top
        Right
    End Enum
    Public Enum LegendSeparatorStyle
        None
        ThickLine
    End Enum
    Public Enum LightStyle
        None
        Realistic
    End Enum
    Public Enum BreakLineStyle
        None
    End Enum
    Public Enum MarkerStyle
        None
        Diamond
    End Enum

    ''' <summary>A collection that redraws its chart when it changes.</summary>
    Public Class ChartElementCollection(Of T)
        Inherits Collection(Of T)
        Friend Sahibi As Chart

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            If TypeOf item Is Series Then CType(CObj(item), Series).Points.Sahibi = Sahibi
            Yenile()
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As T)
            MyBase.SetItem(index, item)
            Yenile()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Yenile()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Yenile()
        End Sub
        Private Sub Yenile()
            If Sahibi IsNot Nothing Then Sahibi.Invalidate()
        End Sub
    End Class

    Public Class DataPointCollection
        Inherits ChartElementCollection(Of DataPoint)

        ''' <summary>A text X becomes the point's axis label; Y may come as text ("3").</summary>
        Public Sub AddXY(xValue As Object, yValue As Object)
            Dim nokta As New DataPoint With {.YValues = {Convert.ToDouble(yValue)}}
            If TypeOf xValue Is String Then nokta.AxisLabel = xValue Else nokta.XValue = Convert.ToDouble(xValue)
            Add(nokta)
        End Sub
    End Class

    Public Class DataPointCustomProperties
        Public Property IsValueShownAsLabel As Boolean
        Public Property IsVisibleInLegend As Boolean = True
        Public Property CustomProperties As String = ""
        Public Property MarkerSize As Integer = 5
        Public Property MarkerStyle As MarkerStyle
        Public Property MarkerBorderColor As Color
        Public Property BorderColor As Color
        Public Property BorderDashStyle As ChartDashStyle
        Public Property BorderWidth As Integer = 1
        Public Property LabelBackColor As Color
        Public Property LabelBorderColor As Color
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double() = {0}
        Public Property AxisLabel As String = ""
    End Class

    Public Class Series
        Inherits DataPointCustomProperties
        Public Property Name As String = ""
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property IsXValueIndexed As Boolean
        Public Property ShadowOffset As Integer
        Public Property YAxisType As AxisType
        Public Property Font As New Font("Microsoft Sans Serif", 8)
        Public Property EmptyPointStyle As New DataPointCustomProperties
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property LineDashStyle As ChartDashStyle
    End Class
    Public Class AxisScaleBreakStyle
        Public Property BreakLineStyle As BreakLineStyle
    End Class
    Public Class AxisScaleView
        Public Property Zoomable As Boolean = True
    End Class

    Public Class Axis
        Public Property Enabled As AxisEnabled
        Public Property Interval As Double
        Public Property IntervalAutoMode As IntervalAutoMode
        Public Property IsReversed As Boolean
        Public Property IsLabelAutoFit As Boolean = True
        Public Property LabelAutoFitMinFontSize As Integer = 6
        Public Property LabelAutoFitMaxFontSize As Integer = 10
        Public Property MaximumAutoSize As Single = 75
        Public Property IsMarksNextToAxis As Boolean = True
        Public Property IsStartedFromZero As Boolean = True
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property ScaleBreakStyle As New AxisScaleBreakStyle
        Public ReadOnly Property ScaleView As New AxisScaleView
    End Class

    Public Class ChartArea3DStyle
        Public Property Rotation As Integer = 30
        Public Property LightStyle As LightStyle
    End Class

    Public Class ChartArea
        Public Property Name As String = ""
        Public Property BackColor As Color
        Public Property IsSameFontSizeForAllAxes As Boolean
        Public ReadOnly Property Area3DStyle As New ChartArea3DStyle
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisX2 As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    Public Class Legend
        Public Property Name As String = ""
        Public Property Enabled As Boolean = True
        Public Property Title As String = ""
        Public Property TitleBackColor As Color
        Public Property TitleSeparator As LegendSeparatorStyle
        Public Property BackColor As Color
        Public Property Alignment As StringAlignment
        Public Property Docking As Docking = Docking.Right
        Public Property IsDockedInsideChartArea As Boolean = True
        Public Property IsTextAutoFit As Boolean = True
        Public Property Font As New Font("Microsoft Sans Serif", 8)
    End Class

    Public Class Chart
        Inherits Control
        Implements Global.System.ComponentModel.ISupportInitialize

        Public ReadOnly Property ChartAreas As New ChartElementCollection(Of ChartArea)
        Public ReadOnly Property Legends As New ChartElementCollection(Of Legend)
        Public ReadOnly Property Series As New ChartElementCollection(Of Series)
        Public Property Palette As ChartColorPalette
        Public Property BorderlineColor As Color

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
            ChartAreas.Sahibi = Me
            Legends.Sahibi = Me
            Series.Sahibi = Me
        End Sub

        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
            Invalidate()
        End Sub

        ''' <summary>Renders the picture OnPaint draws into a bitmap of the chart's size.</summary>
        Public Sub SaveImage(imageStream As Stream, format As ChartImageFormat)
            Using resim As New Bitmap(Width, Height)
                Using g As Graphics = Graphics.FromImage(resim)
                    g.Clear(BackColor)
                    Çiz(g, New Rectangle(0, 0, Width, Height))
                End Using
                Dim biçim As ImageFormat = ImageFormat.Jpeg
                If format = ChartImageFormat.Png Then biçim = ImageFormat.Png
                resim.Save(imageStream, biçim)
            End Using
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Çiz(e.Graphics, ClientRectangle)
        End Sub

        Private Function SeriRengi(sıra As Integer) As Color
            Dim renkler As Color()
            Select Case Palette
                Case ChartColorPalette.Pastel : renkler = {Color.SkyBlue, Color.LightGreen, Color.Plum}
                Case ChartColorPalette.SemiTransparent : renkler = {Color.FromArgb(150, Color.Red), Color.FromArgb(150, Color.Green)}
                Case ChartColorPalette.Excel : renkler = {Color.FromArgb(150, 150, 255), Color.FromArgb(150, 50, 100)}
                Case Else : renkler = {Color.SteelBlue, Color.Orange, Color.SeaGreen}
            End Select
            ' Each palette here has only two or three colours, so later series repeat them; the
            ' library's palettes hold many more colours.
            Return renkler(sıra Mod renkler.Length)
        End Function

        Private Sub Çiz(g As Graphics, alan As Rectangle)
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            alan.Inflate(-5, -5)
            Dim ortada As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}

            ' Legend at the top: its title on its own line, then a coloured box and name per series.
            Dim lejantSerileri = Series.Where(Function(s) s.IsVisibleInLegend).ToList()
            ' Only the first legend is drawn, and always above the plot whatever its Docking; the
            ' library places each legend by its Docking, which defaults to Right.
            If Legends.Count > 0 AndAlso Legends(0).Enabled AndAlso (Legends(0).Title <> "" OrElse lejantSerileri.Count > 0) Then
                Dim lejant As Legend = Legends(0)
                Dim üst As Integer = alan.Top
                If lejant.Title <> "" Then
                    Using kalın As New Font(lejant.Font, FontStyle.Bold), zemin As New SolidBrush(lejant.TitleBackColor)
                        Dim başlık As New Rectangle(alan.Left, üst, alan.Width, CInt(g.MeasureString(lejant.Title, kalın, alan.Width).Height) + 4)
                        g.FillRectangle(zemin, başlık)
                        g.DrawString(lejant.Title, kalın, Brushes.Black, başlık, ortada)
                        üst = başlık.Bottom
                    End Using
                End If
                Dim satır As Integer = lejant.Font.Height + 4
                Dim x As Single = alan.Left + (alan.Width - lejantSerileri.Sum(Function(s) 22 + g.MeasureString(s.Name, lejant.Font).Width)) / 2
                For i As Integer = 0 To lejantSerileri.Count - 1
                    Using fırça As New SolidBrush(SeriRengi(Series.IndexOf(lejantSerileri(i))))
                        g.FillRectangle(fırça, x, üst + 3, 12, satır - 6)
                    End Using
                    g.DrawString(lejantSerileri(i).Name, lejant.Font, Brushes.Black, x + 14, üst + 2)
                    x += 22 + g.MeasureString(lejantSerileri(i).Name, lejant.Font).Width
                Next
                If lejantSerileri.Count > 0 Then üst += satır
                alan = New Rectangle(alan.Left, üst + 4, alan.Width, alan.Bottom - üst - 4)
            End If

            Dim adet As Integer = If(Series.Count = 0, 0, Series.Max(Function(s) s.Points.Count))
            If adet = 0 OrElse alan.Width <= 0 OrElse alan.Height <= 0 Then Return
            ' Bars scale to the largest Y value exactly, with no Y axis labels or grid lines; the
            ' library rounds the axis maximum to an interval and draws the major grid, which
            ' MajorGrid.Enabled leaves on by default.
            Dim enBüyük As Double = Math.Max(Series.SelectMany(Function(s) s.Points).Max(Function(p) p.YValues(0)), 0)
            If enBüyük = 0 Then enBüyük = 1
            ' The first series' ChartType sets the layout for every series, unlike the library,
            ' where each series is drawn by its own type.
            Dim yatay As Boolean = Series(0).ChartType = SeriesChartType.Bar
            Dim ters As Boolean = ChartAreas.Count > 0 AndAlso ChartAreas(0).AxisX.IsReversed
            ' A bar chart puts its first point at the bottom and a column chart at the left, unless reversed.
            If yatay Then ters = Not ters
            Dim değerYeri As SizeF = Series.Where(Function(s) s.IsValueShownAsLabel).SelectMany(Function(s) s.Points.Select(Function(p) g.MeasureString(p.YValues(0).ToString(), s.Font))).
                Aggregate(SizeF.Empty, Function(a, b) New SizeF(Math.Max(a.Width, b.Width), Math.Max(a.Height, b.Height)))

            ' Category axis: labels beside the bars (Bar) or under the columns (Column).
            Dim etiketPayı As Integer = CInt(If(yatay, alan.Width * 0.4, alan.Height * 0.2))
            Dim eksen As Integer = If(yatay, alan.Left + etiketPayı, alan.Bottom - etiketPayı)
            Dim uzunluk As Single = If(yatay, alan.Right - değerYeri.Width - 2 - eksen, eksen - değerYeri.Height - 2 - alan.Top)
            Dim bant As Single = If(yatay, alan.Height, alan.Width) / adet
            If yatay Then g.DrawLine(Pens.Gray, eksen, alan.Top, eksen, alan.Bottom) Else g.DrawLine(Pens.Gray, alan.Left, eksen, alan.Right, eksen)
            Dim sağa As New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisWord}
            Dim kalınlık As Single = bant * 0.7F / Series.Count

            For i As Integer = 0 To adet - 1
                Dim baş As Single = If(yatay, alan.Top, alan.Left) + If(ters, adet - 1 - i, i) * bant
                If i < Series(0).Points.Count Then
                    Dim nokta As DataPoint = Series(0).Points(i)
                    Dim etiket As String = If(nokta.AxisLabel <> "", nokta.AxisLabel, If(nokta.XValue = 0, "", nokta.XValue.ToString()))
                    If yatay Then
                        g.DrawString(etiket, Font, Brushes.Black, New RectangleF(alan.Left, baş, etiketPayı - 3, bant), sağa)
                    Else
                        g.DrawString(etiket, Font, Brushes.Black, New RectangleF(baş, eksen + 2, bant, etiketPayı - 2), New StringFormat With {.Alignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisWord})
                    End If
                End If
                For k As Integer = 0 To Series.Count - 1
                    Dim seri As Series = Series(k)
                    If i >= seri.Points.Count Then Continue For
                    Dim değer As Double = seri.Points(i).YValues(0)
                    ' A negative value gets a bar of zero length here; the library draws it from
                    ' the axis in the other direction.
                    Dim boy As Single = CSng(uzunluk * Math.Max(değer, 0) / enBüyük)
                    Dim yan As Single = baş + bant * 0.15F + k * kalınlık
                    Dim çubuk As RectangleF = If(yatay, New RectangleF(eksen, yan, boy, kalınlık), New RectangleF(yan, eksen - boy, kalınlık, boy))
                    Using fırça As New SolidBrush(SeriRengi(k))
                        g.FillRectangle(fırça, çubuk)
                    End Using
                    If seri.IsValueShownAsLabel Then
                        Dim yer As RectangleF = If(yatay, New RectangleF(çubuk.Right + 2, yan, değerYeri.Width + 2, kalınlık),
                                                          New RectangleF(yan - 20, çubuk.Top - değerYeri.Height - 2, kalınlık + 40, değerYeri.Height))
                        g.DrawString(değer.ToString(), seri.Font, Brushes.Black, yer, ortada)
                    End If
                Next
            Next
        End Sub
    End Class

End Namespace
