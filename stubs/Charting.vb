' Stand-in for the chart control System.Windows.Forms.DataVisualization.Charting (Mono's
' throws NotImplementedException): the members the program and its designers use. When
' painted, each series takes its points from the DataSource rows by XValueMember and
' YValueMembers and is drawn plainly with GDI+ (Column/Bar, Line, Pie), with value labels
' and a legend where the program asks for them.
Imports System.ComponentModel

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Column
        Bar
        Line
        Pie
    End Enum

    Public Class Area3DStyle
        ''' <summary>
        ''' Here Enable3D only tilts pies and gives them a darker rim, while column, bar and line
        ''' series stay flat; the library draws those in 3D as well.
        ''' </summary>
        Public Property Enable3D As Boolean
    End Class

    Public Class Axis
        ''' <summary>
        ''' Painting reads only the first chart area's AxisX.Interval, as the step between drawn X
        ''' labels, and 0 shows every label in this stub, whereas the library treats 0 as an
        ''' automatic interval.
        ''' </summary>
        Public Property Interval As Double
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public ReadOnly Property Area3DStyle As New Area3DStyle
        Public ReadOnly Property AxisX As New Axis
    End Class

    Public Class Legend
        Public Property Name As String
    End Class

    ''' <summary>
    ''' Titles are kept in the collection but this stub never paints them, unlike the library, which
    ''' draws each title on the chart.
    ''' </summary>
    Public Class Title
        Public Property Name As String
        Public Property Text As String
    End Class

    Public Class Series
        Private ReadOnly custom As New Dictionary(Of String, String)

        Public Sub New()
        End Sub

        Public Sub New(name As String)
            Me.Name = name
        End Sub

        Public Property Name As String
        ''' <summary>
        ''' This name is filled in but painting ignores it: every series is drawn in the first chart
        ''' area's single plot, unlike the library, which lays out each chart area separately.
        ''' </summary>
        Public Property ChartArea As String
        Public Property Legend As String
        Friend Owner As Chart
        Private _chartType As SeriesChartType = SeriesChartType.Column

        ' The chart-type buttons only set this, so the chart is redrawn here.
        Public Property ChartType As SeriesChartType
            Get
                Return _chartType
            End Get
            Set(value As SeriesChartType)
                _chartType = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property
        ''' <summary>
        ''' Only the first series' XValueMember supplies the X labels for all series in this stub,
        ''' while in the library each series binds its own X values.
        ''' </summary>
        Public Property XValueMember As String
        Public Property YValueMembers As String
        Public Property IsVisibleInLegend As Boolean = True
        Public Property IsValueShownAsLabel As Boolean
        Public Property LabelFormat As String

        ''' <summary>
        ''' Custom properties are only stored here and nothing in painting reads them, whereas the
        ''' library uses names such as PieLabelStyle to change how a series is drawn.
        ''' </summary>
        Default Public Property Item(name As String) As String
            Get
                Dim v As String = Nothing
                custom.TryGetValue(name, v)
                Return v
            End Get
            Set(value As String)
                custom(name) = value
            End Set
        End Property
    End Class

    Public Class NamedCollection(Of T)
        Inherits ObjectModel.Collection(Of T)
        Private ReadOnly nameGetter As Func(Of T, String)

        Friend Sub New(getName As Func(Of T, String))
            nameGetter = getName
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                For Each x As T In Me
                    If nameGetter(x) = name Then Return x
                Next
                Throw New ArgumentException("No item named '" & name & "'.")
            End Get
        End Property
    End Class

    Public Class SeriesCollection
        Inherits NamedCollection(Of Series)
        Private ReadOnly owner As Chart

        Friend Sub New(chart As Chart)
            MyBase.New(Function(s) s.Name)
            owner = chart
        End Sub

        Public Overloads Function Add(name As String) As Series
            Dim s As New Series(name)
            Add(s)
            Return s
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            If item.ChartArea Is Nothing AndAlso owner.ChartAreas.Count > 0 Then item.ChartArea = owner.ChartAreas(0).Name
            If item.Legend Is Nothing AndAlso owner.Legends.Count > 0 Then item.Legend = owner.Legends(0).Name
            item.Owner = owner
            MyBase.InsertItem(index, item)
            owner.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            owner.Invalidate()
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New NamedCollection(Of ChartArea)(Function(a) a.Name)
        Public ReadOnly Property Legends As New NamedCollection(Of Legend)(Function(l) l.Name)
        Public ReadOnly Property Titles As New NamedCollection(Of Title)(Function(t) t.Name)
        Public ReadOnly Property Series As SeriesCollection

        Private _dataSource As Object

        Public Sub New()
            Series = New SeriesCollection(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            BackColor = Color.White
        End Sub

        ''' <summary>
        ''' Only a DataTable or DataView yields points in this stub and any other source draws
        ''' nothing, while the library also binds other enumerable sources.
        ''' </summary>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Invalidate()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private Shared ReadOnly Paleta As Color() = {Color.FromArgb(65, 140, 240), Color.FromArgb(252, 180, 65), Color.FromArgb(224, 64, 10), Color.FromArgb(5, 100, 146), Color.FromArgb(191, 191, 191), Color.FromArgb(26, 59, 105), Color.FromArgb(255, 227, 130), Color.FromArgb(18, 156, 221), Color.FromArgb(202, 107, 75), Color.FromArgb(0, 92, 219)}

        Private Shared Function Kolor(i As Integer) As Color
            Return Paleta(i Mod Paleta.Length)
        End Function

        ' A value label: LabelFormat comes as "{format}", the braces are dropped.
        Private Shared Function Etykieta(s As Series, v As Double) As String
            If String.IsNullOrEmpty(s.LabelFormat) Then Return Math.Round(v, 2).ToString()
            Return v.ToString(s.LabelFormat.Trim("{"c, "}"c))
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim view As DataView = TryCast(_dataSource, DataView)
            If TypeOf _dataSource Is DataTable Then view = CType(_dataSource, DataTable).DefaultView
            If view Is Nothing OrElse view.Count = 0 OrElse Series.Count = 0 Then Return
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

            ' The points: one X label per row (from the first series' XValueMember), and per series
            ' one Y value per row, Nothing where the cell is DBNull.
            Dim n As Integer = view.Count
            Dim labels(n - 1) As String
            Dim ys As New List(Of Double?())
            For r As Integer = 0 To n - 1
                Dim x As Object = If(String.IsNullOrEmpty(Series(0).XValueMember), r + 1, view(r)(Series(0).XValueMember))
                labels(r) = If(TypeOf x Is DateTime, CDate(x).ToShortDateString(), x.ToString())
            Next
            For Each s As Series In Series
                Dim v(n - 1) As Double?
                For r As Integer = 0 To n - 1
                    If Not String.IsNullOrEmpty(s.YValueMembers) AndAlso Not IsDBNull(view(r)(s.YValueMembers)) Then v(r) = Convert.ToDouble(view(r)(s.YValueMembers))
                Next
                ys.Add(v)
            Next
            Dim pies As List(Of Integer) = Enumerable.Range(0, Series.Count).Where(Function(i) Series(i).ChartType = SeriesChartType.Pie).ToList()

            ' The legend, on the right: the series names, or a pie's slice labels.
            Dim plot As Rectangle = ClientRectangle
            plot.Inflate(-8, -8)
            Dim legenda As New List(Of KeyValuePair(Of String, Color))
            For i As Integer = 0 To Series.Count - 1
                If Legends.Count = 0 OrElse Series(i).Legend Is Nothing OrElse Not Series(i).IsVisibleInLegend Then Continue For
                If pies.Count > 0 Then
                    If i = pies(0) Then legenda.AddRange(labels.Select(Function(t, r) New KeyValuePair(Of String, Color)(t, Kolor(r))))
                ElseIf Series(i).ChartType <> SeriesChartType.Pie Then
                    legenda.Add(New KeyValuePair(Of String, Color)(Series(i).Name, Kolor(i)))
                End If
            Next
            Dim fh As Integer = Font.Height
            If legenda.Count > 0 Then
                Dim lw As Integer = CInt(legenda.Max(Function(l) g.MeasureString(l.Key, Font).Width)) + fh + 4
                For i As Integer = 0 To legenda.Count - 1
                    Dim ly As Integer = plot.Top + i * (fh + 2)
                    Using b As New SolidBrush(legenda(i).Value)
                        g.FillRectangle(b, plot.Right - lw, ly + 2, fh - 4, fh - 4)
                    End Using
                    g.DrawString(legenda(i).Key, Font, Brushes.Black, plot.Right - lw + fh, ly)
                Next
                plot.Width -= lw + 8
            End If
            If plot.Width < 20 OrElse plot.Height < 20 Then Return
            Dim is3D As Boolean = ChartAreas.Count > 0 AndAlso ChartAreas(0).Area3DStyle.Enable3D

            If pies.Count > 0 Then
                ' One pie per Pie series, side by side; a 3D pie is tilted and given a darker rim.
                Dim cw As Integer = plot.Width \ pies.Count
                Dim d As Integer = Math.Min(cw, plot.Height) - 10
                Dim h As Integer = If(is3D, CInt(d * 0.6), d)
                Dim depth As Integer = If(is3D, d \ 10, 0)
                For k As Integer = 0 To pies.Count - 1
                    Dim v As Double?() = ys(pies(k))
                    Dim total As Double = v.Sum(Function(a) Math.Max(0, a.GetValueOrDefault()))
                    If total <= 0 OrElse d < 10 Then Continue For
                    Dim rc As New Rectangle(plot.Left + k * cw + (cw - d) \ 2, plot.Top + (plot.Height - h - depth) \ 2, d, h)
                    For pass As Integer = If(is3D, 0, 1) To 2
                        Dim a As Single = -90
                        For r As Integer = 0 To n - 1
                            If v(r).GetValueOrDefault() <= 0 Then Continue For
                            Dim sweep As Single = CSng(v(r).Value / total * 360)
                            If pass = 0 Then
                                Using b As New SolidBrush(ControlPaint.Dark(Kolor(r)))
                                    For dy As Integer = depth To 1 Step -1
                                        g.FillPie(b, rc.X, rc.Y + dy, rc.Width, rc.Height, a, sweep)
                                    Next
                                End Using
                            ElseIf pass = 1 Then
                                Using b As New SolidBrush(Kolor(r))
                                    g.FillPie(b, rc, a, sweep)
                                End Using
                                g.DrawPie(Pens.White, rc, a, sweep)
                            ElseIf Series(pies(k)).IsValueShownAsLabel Then
                                Dim m As Double = (a + sweep / 2) * Math.PI / 180
                                Dim t As String = Etykieta(Series(pies(k)), v(r).Value)
                                Dim sz As SizeF = g.MeasureString(t, Font)
                                g.DrawString(t, Font, If(Kolor(r).GetBrightness() < 0.4, Brushes.White, Brushes.Black), CSng(rc.X + rc.Width / 2 * (1 + 0.65 * Math.Cos(m)) - sz.Width / 2), CSng(rc.Y + rc.Height / 2 * (1 + 0.65 * Math.Sin(m)) - sz.Height / 2))
                            End If
                            a += sweep
                        Next
                    Next
                Next
                Return
            End If

            ' Column/Bar and Line: a Y axis from a rounded step, with gridlines and labels.
            Dim all As Double() = ys.SelectMany(Function(a) a).Where(Function(a) a.HasValue).Select(Function(a) a.Value).ToArray()
            Dim lo As Double = Math.Min(0, If(all.Length > 0, all.Min(), 0))
            Dim hi As Double = Math.Max(0, If(all.Length > 0, all.Max(), 0))
            If hi = lo Then hi = lo + 1
            Dim krok As Double = Math.Pow(10, Math.Floor(Math.Log10((hi - lo) / 5)))
            krok *= If((hi - lo) / 5 / krok > 5, 10, If((hi - lo) / 5 / krok > 2, 5, If((hi - lo) / 5 / krok > 1, 2, 1)))
            lo = Math.Floor(lo / krok) * krok
            hi = Math.Ceiling(hi / krok) * krok
            Dim yLab As New List(Of Double)
            For i As Integer = 0 To CInt((hi - lo) / krok)
                yLab.Add(lo + i * krok)
            Next
            Dim yw As Integer = CInt(yLab.Max(Function(a) g.MeasureString(a.ToString(), Font).Width))
            Dim co As Integer = If(ChartAreas.Count > 0, Math.Max(1, CInt(ChartAreas(0).AxisX.Interval)), 1)
            Dim xw As Integer = CInt(labels.Max(Function(t) g.MeasureString(t, Font).Width))
            Dim pion As Boolean = xw > (plot.Width - yw) / n * co
            Dim area As New Rectangle(plot.Left + yw + 4, plot.Top + fh, plot.Width - yw - 4, plot.Height - fh - 4 - If(pion, xw, fh))
            If area.Width < 10 OrElse area.Height < 10 Then Return
            Dim Y As Func(Of Double, Single) = Function(a) CSng(area.Bottom - (a - lo) / (hi - lo) * area.Height)
            For Each a As Double In yLab
                g.DrawLine(Pens.LightGray, area.Left, Y(a), area.Right, Y(a))
                Dim sz As SizeF = g.MeasureString(a.ToString(), Font)
                g.DrawString(a.ToString(), Font, Brushes.Black, area.Left - 2 - sz.Width, Y(a) - sz.Height / 2)
            Next
            g.DrawLine(Pens.Black, area.Left, area.Top, area.Left, area.Bottom)
            g.DrawLine(Pens.Black, area.Left, Y(0), area.Right, Y(0))
            Dim w As Single = CSng(area.Width / n)
            Using sf As New StringFormat With {.Alignment = StringAlignment.Center}
                ' X labels: every co-th one, turned a quarter where they would not fit side by side.
                For r As Integer = 0 To n - 1 Step co
                    If pion Then
                        g.TranslateTransform(area.Left + w * (r + 0.5F) + fh / 2, area.Bottom + 2)
                        g.RotateTransform(90)
                        g.DrawString(labels(r), Font, Brushes.Black, 0, 0)
                        g.ResetTransform()
                    Else
                        g.DrawString(labels(r), Font, Brushes.Black, area.Left + w * (r + 0.5F), area.Bottom + 2, sf)
                    End If
                Next
                Dim bars As List(Of Integer) = Enumerable.Range(0, Series.Count).Where(Function(i) Series(i).ChartType <> SeriesChartType.Line).ToList()
                For i As Integer = 0 To Series.Count - 1
                    Dim s As Series = Series(i)
                    Dim pts As New List(Of PointF)
                    For r As Integer = 0 To n - 1
                        If Not ys(i)(r).HasValue Then Continue For
                        Dim v As Double = ys(i)(r).Value
                        Dim p As New PointF(area.Left + w * (r + 0.5F), Y(v))
                        If s.ChartType <> SeriesChartType.Line Then
                            Dim bw As Single = w * 0.8F / bars.Count
                            p.X = area.Left + w * (r + 0.1F) + bw * (bars.IndexOf(i) + 0.5F)
                            Using b As New SolidBrush(Kolor(i))
                                g.FillRectangle(b, p.X - bw / 2, Math.Min(p.Y, Y(0)), bw, Math.Abs(Y(0) - p.Y))
                            End Using
                        End If
                        pts.Add(p)
                        If s.IsValueShownAsLabel Then g.DrawString(Etykieta(s, v), Font, Brushes.Black, p.X, If(v < 0, p.Y + 2, p.Y - fh), sf)
                    Next
                    If s.ChartType = SeriesChartType.Line Then
                        Using pen As New Pen(Kolor(i), 2)
                            If pts.Count > 1 Then g.DrawLines(pen, pts.ToArray())
                            For Each p As PointF In pts
                                g.DrawEllipse(pen, p.X - 2, p.Y - 2, 4, 4)
                            Next
                        End Using
                    End If
                Next
            End Using
        End Sub

    End Class

End Namespace
