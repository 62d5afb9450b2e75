' Stand-in for the .NET Framework chart control (System.Windows.Forms.DataVisualization.Charting):
' the chart elements, their named collections and the enumerations the program uses. Mono ships
' only a non-working shell of that assembly (adding a series throws NotImplementedException), so
' the program builds against this small own version instead. Written from the program's callers:
' only the members they use; styling properties are plain properties the drawing reads or ignores.
Imports System.Collections.ObjectModel

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' Holds only seven chart types, numbered from 0, whereas the framework enum has many more
    ''' members and gives Column and the others different numbers, so an integer cast to this enum
    ''' does not match the framework's numbering.
    ''' </summary>
    Public Enum SeriesChartType
        Column
        Bar
        Line
        Area
        Pie
        Funnel
        Pyramid
    End Enum

    Public Enum ChartColorPalette
        None
        Berry
        Bright
        Chocolate
        EarthTones
        Excel
        Fire
        Grayscale
        Light
        SeaGreen
        SemiTransparent
    End Enum

    Public Enum ChartValueType
        [Double]
    End Enum

    Public Enum ChartDashStyle
        NotSet
        Dot
        Solid
    End Enum

    Public Enum BorderSkinStyle
        None
        Emboss
    End Enum

    <Flags>
    Public Enum AreaAlignmentOrientations
        None = 0
        All = 3
    End Enum

    Public Enum LightStyle
        None
    End Enum

    <Flags>
    Public Enum LabelAutoFitStyles
        None = 0
        IncreaseFont = 1
        WordWrap = 32
    End Enum

    Public Enum GradientStyle
        None
        HorizontalCenter
    End Enum

    Public Enum TextAntiAliasingQuality
        Normal
    End Enum

    ''' <summary>Base of the elements kept in named collections.</summary>
    Public MustInherit Class ChartNamedElement
        Public Property Name As String
    End Class

    ''' <summary>
    ''' Elements reachable by index and by name. An element added without a name gets a free
    ''' one (Prefix + number); a second element with a name already there is refused.
    ''' </summary>
    Public Class ChartNamedElementCollection(Of T As {ChartNamedElement, New})
        Inherits Collection(Of T)
        Private ReadOnly prefix As String

        Friend Sub New(prefix As String)
            Me.prefix = prefix
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                For Each el In Me
                    If el.Name = name Then Return el
                Next
                Throw New ArgumentException("A chart element with the name '" & name & "' could not be found.")
            End Get
        End Property

        Public Overloads Function Add(name As String) As T
            Dim el As New T With {.Name = name}
            Add(el)
            Return el
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            If String.IsNullOrEmpty(item.Name) Then
                Dim n = Count + 1
                While Me.Any(Function(e) e.Name = prefix & n) : n += 1 : End While
                item.Name = prefix & n
            End If
            If Me.Any(Function(e) e.Name = item.Name) Then
                Throw New ArgumentException("A chart element with the name '" & item.Name & "' already exists.")
            End If
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class TitleCollection
        Inherits ChartNamedElementCollection(Of Title)
        Friend Sub New()
            MyBase.New("Title")
        End Sub

        ''' <summary>As in the framework, Titles.Add(text) adds a title showing that text.</summary>
        Public Overloads Function Add(text As String) As Title
            Dim t As New Title With {.Text = text}
            MyBase.Add(t)
            Return t
        End Function
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double() = {0}
        Public Property AxisLabel As String = ""
    End Class

    Public Class Series
        Inherits ChartNamedElement
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property ChartArea As String = ""
        Public Property Palette As ChartColorPalette = ChartColorPalette.None
        Public Property XValueMember As String = ""
        Public Property YValueMembers As String = ""
        ''' <summary>
        ''' Defaults to Double, the only member here; in the framework the enum starts with Auto,
        ''' and that is the default.
        ''' </summary>
        Public Property YValueType As ChartValueType
        Public Property Font As New Font("Microsoft Sans Serif", 8)
        Public Property IsValueShownAsLabel As Boolean
        Public Property LabelForeColor As Color = Color.Black
        Public Property LabelFormat As String = ""
        Public ReadOnly Property Points As New Collection(Of DataPoint)
    End Class

    Public Class Title
        Inherits ChartNamedElement
        Public Property Text As String = ""
        Public Property Font As New Font("Microsoft Sans Serif", 8)
        Public Property ForeColor As Color = Color.Black
        Public Property BackColor As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderDashStyle As ChartDashStyle = ChartDashStyle.Solid
    End Class

    Public Class Legend
        Inherits ChartNamedElement
        Public Property Title As String = ""
        Public Property Font As New Font("Microsoft Sans Serif", 8)
        Public Property ForeColor As Color = Color.Black
        Public Property BackColor As Color = Color.Empty
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public Property BackColor As Color = Color.Empty
        Public Property ShadowColor As Color
        Public Property BackGradientStyle As GradientStyle
        Public Property BorderDashStyle As ChartDashStyle = ChartDashStyle.NotSet
        Public Property AlignmentOrientation As AreaAlignmentOrientations
        Public ReadOnly Property Area3DStyle As New ChartArea3DStyle
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    ''' <summary>3D settings are kept; the stand-in draws every chart flat.</summary>
    Public Class ChartArea3DStyle
        Public Property Enable3D As Boolean
        Public Property Inclination As Integer = 30
        Public Property IsClustered As Boolean
        Public Property LightStyle As LightStyle
    End Class

    Public Class Axis
        Public Property Title As String = ""
        Public Property TitleFont As New Font("Microsoft Sans Serif", 8)
        Public Property Interval As Double
        Public Property LabelAutoFitStyle As LabelAutoFitStyles
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property StripLines As New Collection(Of StripLine)
        Public ReadOnly Property CustomLabels As New Collection(Of CustomLabel)
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
    End Class

    Public Class LabelStyle
        Public Property Font As New Font("Microsoft Sans Serif", 8)
    End Class

    ''' <summary>Strip line settings are kept; the stand-in does not draw strip lines.</summary>
    Public Class StripLine
        Public Property BackColor As Color
        Public Property StripWidth As Double
        Public Property Interval As Double
        Public Property IntervalOffset As Double
    End Class

    ''' <summary>
    ''' Has no members here, unlike the framework class, which carries the label text and the axis
    ''' range it spans.
    ''' </summary>
    Public Class CustomLabel
    End Class

    Public Class BorderSkin
        Public Property SkinStyle As BorderSkinStyle
    End Class

End Namespace
