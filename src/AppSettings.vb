''' <summary>
''' Holds six text settings (server, database, table, user, version and time zone), each behind a
''' read-write property that stores and returns its field unchanged.
''' </summary>
Public Class AppSettings
#Region "Fields"

    ''' <summary>
    ''' Every field starts as Nothing and stays so until its property is set, since no defaults are
    ''' filled in.
    ''' </summary>
    Private _servername As String
    Private _databasename As String
    Private _tablename As String
    Private _username As String
    Private _appversion As String
    Private _timeZone As String

#End Region 'Fields

#Region "Properties"

    ''' <summary>
    ''' Setters do no checking, so Nothing, empty or padded strings are kept exactly as given.
    ''' </summary>
    Public Property Table() As String
        Get
            Return _tablename
        End Get
        Set(ByVal Value As String)
            _tablename = Value
        End Set
    End Property

    Public Property Database() As String
        Get
            Return _databasename
        End Get
        Set(ByVal Value As String)
            _databasename = Value
        End Set
    End Property

    Public Property User() As String
        Get
            Return _username
        End Get
        Set(ByVal Value As String)
            _username = Value
        End Set
    End Property

    ''' <summary>
    ''' The time zone is kept only as text, and nothing here parses or checks it.
    ''' </summary>
    Public Property Time_Zone() As String
        Get
            Return _timeZone
        End Get
        Set(ByVal Value As String)
            _timeZone = Value
        End Set
    End Property

    Public Property Version() As String
        Get
            Return _appversion
        End Get
        Set(ByVal Value As String)
            _appversion = Value
        End Set
    End Property

    Public Property Server() As String
        Get
            Return _servername
        End Get
        Set(ByVal Value As String)
            _servername = Value
        End Set
    End Property

#End Region 'Properties

End Class 'AppSettings
