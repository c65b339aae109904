''' <summary>
''' TCP server port settings. The constructor sets its defaults after the base defaults: open, Nagle
''' enabled, up to 4 clients, keep-alive off with intervals 7 and 1, and a no-activity interval of
''' 0.
''' </summary>
Public Class clsServerCom
    Inherits clsCom

    ''' <summary>
    ''' The remote host starts empty and is stored as any text, with no name or address check here.
    ''' </summary>
    Private _remoteHost As String
    ''' <summary>
    ''' The TCP port is kept as text and not validated here.
    ''' </summary>
    Private _tcpPort As String
    ''' <summary>
    ''' isOpen starts True, so a new server port counts as open until a caller clears it.
    ''' </summary>
    Private _isOpen As Boolean
    Private _disableNagle As Boolean
    Private _maxConn As Short
    Private _notify As Boolean
    Private _pingInterval As Short
    Private _isKA As Boolean
    Private _KaInterval As Short
    Private _reInterval As Short
    ''' <summary>
    ''' Unlike the other intervals, which are Short, the no-activity interval is unsigned.
    ''' </summary>
    Private _noActInterval As UShort

    Public Sub New()
        ' The base constructor runs first, so the inherited strings and signal sets hold their
        ' defaults before the server fields below are set.
        MyBase.New()
        _remoteHost = ""
        _tcpPort = ""
        _isOpen = True
        _disableNagle = False
        _maxConn = 4
        _notify = False
        ' Telnet notification starts off, with a ping interval of 0.
        _pingInterval = 0
        _isKA = False
        _KaInterval = 7
        _reInterval = 1
        _noActInterval = 0
    End Sub

    Public Property RemoteHost() As String
        Get
            Return _remoteHost
        End Get
        Set(ByVal value As String)
            _remoteHost = value
        End Set
    End Property

    Public Property TcpPort() As String
        Get
            Return _tcpPort
        End Get
        Set(ByVal value As String)
            _tcpPort = value
        End Set
    End Property

    Public Property isOpen() As Boolean
        Get
            Return _isOpen
        End Get
        Set(ByVal value As Boolean)
            _isOpen = value
        End Set
    End Property

    ''' <summary>
    ''' The flag has an inverted sense: True turns Nagle off, and the default False leaves it on.
    ''' </summary>
    Public Property isDisableNagle() As Boolean
        Get
            Return _disableNagle
        End Get
        Set(ByVal value As Boolean)
            _disableNagle = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as a Short with no check, so 0 or a negative count would be kept as given.
    ''' </summary>
    Public Property MaxConnections() As Short
        Get
            Return _maxConn
        End Get
        Set(ByVal value As Short)
            _maxConn = value
        End Set
    End Property

    Public Property TelnetNotify() As Boolean
        Get
            Return _notify
        End Get
        Set(ByVal value As Boolean)
            _notify = value
        End Set
    End Property

    Public Property TelnetPingInterval() As Short
        Get
            Return _pingInterval
        End Get
        Set(ByVal value As Short)
            _pingInterval = value
        End Set
    End Property

    ''' <summary>
    ''' Keep-alive is only a flag; the two interval properties below keep their values whether it is
    ''' on or off.
    ''' </summary>
    Public Property isKeepAlive() As Boolean
        Get
            Return _isKA
        End Get
        Set(ByVal value As Boolean)
            _isKA = value
        End Set
    End Property

    ''' <summary>
    ''' Starts at 7 while keep-alive is off, so switching isKeepAlive on alone would reuse whatever
    ''' interval is held.
    ''' </summary>
    Public Property KaInterval() As Short
        Get
            Return _KaInterval
        End Get
        Set(ByVal value As Short)
            _KaInterval = value
        End Set
    End Property

    ''' <summary>
    ''' Starts at 1 and, like KaInterval, is stored without any check against the keep-alive flag.
    ''' </summary>
    Public Property KaReInterval() As Short
        Get
            Return _reInterval
        End Get
        Set(ByVal value As Short)
            _reInterval = value
        End Set
    End Property

    ''' <summary>
    ''' UShort, so values range from 0 to 65535. Negative or larger values cannot be stored.
    ''' </summary>
    Public Property NoActivityInterval() As UShort
        Get
            Return _noActInterval
        End Get
        Set(ByVal value As UShort)
            _noActInterval = value
        End Set
    End Property

End Class
