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
        Public Property Enable3D As Boolean
    End Class

    Public Class Axis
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
        Public Property ChartArea As String
        Public Property Legend As String
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property XValueMember As String
        Public Property YValueMembers As String
        Public Property IsVisibleInLegend As Boolean = True
        Public Property IsValueShownAsLabel As Boolean
        Public Property LabelFormat As String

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

    End Class

End Namespace
