''' <summary>
''' Holds summary figures for a set of values (sum, maximum, minimum, average and row count) and the
''' value of the current cell. All are kept as strings so callers can store already formatted text.
''' Each property only reads and writes its own private field, with no conversion or check, so
''' nothing keeps the figures consistent with one another. A value stays Nothing until it is set.
''' </summary>
Public Class ResumeData

    Private _sum As String
    Private _max As String
    Private _min As String
    Private _avg As String
    Private _count As String
    Private _currentCell As String

    Public Property Sum() As String
        Get
            Return Me._sum
        End Get
        Set(ByVal value As String)
            Me._sum = value
        End Set
    End Property

    Public Property MaxValue() As String
        Get
            Return Me._max
        End Get
        Set(ByVal value As String)
            Me._max = value
        End Set
    End Property

    Public Property MinValue() As String
        Get
            Return Me._min
        End Get
        Set(ByVal value As String)
            Me._min = value
        End Set
    End Property

    Public Property Average() As String
        Get
            Return Me._avg
        End Get
        Set(ByVal value As String)
            Me._avg = value
        End Set
    End Property

    Public Property RowCount() As String
        Get
            Return Me._count
        End Get
        Set(ByVal value As String)
            Me._count = value
        End Set
    End Property


    Public Property CellValue() As String
        Get
            Return Me._currentCell
        End Get
        Set(ByVal value As String)
            Me._currentCell = value
        End Set
    End Property
End Class
