''' <summary>
''' Holds the settings of one TCP client port on top of the fields it inherits from clsCom. It keeps
''' the remote host list, the TCP options, the telnet options, the reconnect interval and the proxy
''' settings. GetClientCOM and GetTcpSettings fill it, both working on saved text, and every
''' property simply stores or returns its field. The constructor's defaults remain for any option
''' that the saved text does not carry.
''' </summary>
Public Class clsClientCom
    Inherits clsCom

    ''' <summary>
    ''' One "host:port:nagle:ka:kaMs:repMs:noActMs" line for each host, taken as split from the
    ''' saved network text; blank lines stay in as entries.
    ''' </summary>
    Private _RemoteList() As String
    Private _isOpen As Boolean
    Private _disableNagle As Boolean
    ''' <summary>
    ''' Kept as the saved text, so it stays in milliseconds and is never converted to seconds.
    ''' </summary>
    Private _reconnInterval As String
    Private _telnetNotify As Boolean
    ''' <summary>
    ''' Holds seconds as text: GetTcpSettings divides the saved milliseconds by 1000, so "1500"
    ''' becomes "1.5" and "4000" becomes "4".
    ''' </summary>
    Private _pingInterval As String
    Private _isKA As Boolean
    ''' <summary>
    ''' Holds seconds on a Short, so a fraction is rounded on assignment: 2500 ms gives 2.5, which
    ''' rounds to 2, and 7500 ms rounds to 8.
    ''' </summary>
    Private _KaInterval As Short
    ''' <summary>
    ''' Holds seconds, filled from the repeat milliseconds in the same way as _KaInterval.
    ''' </summary>
    Private _reInterval As Short

    Private _isProxy As Boolean
    ''' <summary>
    ''' Stays "" unless the saved proxy type is something other than "NONE".
    ''' </summary>
    Private _proxyType As String
    Private _proxyServer As String
    Private _proxyPort As String
    ''' <summary>
    ''' GetClientCOM sets this whenever a proxy user name is present; no separate saved flag feeds
    ''' it.
    ''' </summary>
    Private _EnProxyAu As Boolean
    Private _proxyUser As String
    Private _proxyPwd As String
    Private _isRedirect As Boolean
    ''' <summary>
    ''' Holds seconds converted from saved milliseconds; a UShort cannot hold a negative value.
    ''' </summary>
    Private _noActInterval As UShort

    ''' <summary>
    ''' These defaults are what a host line or protocol text with too few fields leaves in place.
    ''' For example, keep-alive is off, its interval is 7 seconds and its repeat is 1 second.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' True means the connection opens at once. GetTcpSettings sets it to False when the second
        ' protocol field is "1".
        _isOpen = True
        _disableNagle = False
        _isKA = False
        _KaInterval = 7
        _reInterval = 1
        _isProxy = False
        _proxyType = ""
        _EnProxyAu = False
        _noActInterval = 0
    End Sub

    Public Property RemoteList() As String()
        Get
            Return _RemoteList
        End Get
        Set(ByVal value() As String)
            _RemoteList = value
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

    Public Property isDisableNagle() As Boolean
        Get
            Return _disableNagle
        End Get
        Set(ByVal value As Boolean)
            _disableNagle = value
        End Set
    End Property

    Public Property ReconnectionInterval() As String
        Get
            Return _reconnInterval
        End Get
        Set(ByVal value As String)
            _reconnInterval = value
        End Set
    End Property

    Public Property TelnetNotify() As Boolean
        Get
            Return _telnetNotify
        End Get
        Set(ByVal value As Boolean)
            _telnetNotify = value
        End Set
    End Property

    Public Property TelnetPingInterval() As String
        Get
            Return _pingInterval
        End Get
        Set(ByVal value As String)
            _pingInterval = value
        End Set
    End Property

    Public Property isKeepAlive() As Boolean
        Get
            Return _isKA
        End Get
        Set(ByVal value As Boolean)
            _isKA = value
        End Set
    End Property

    Public Property KaInterval() As Short
        Get
            Return _KaInterval
        End Get
        Set(ByVal value As Short)
            _KaInterval = value
        End Set
    End Property

    Public Property KaReInterval() As Short
        Get
            Return _reInterval
        End Get
        Set(ByVal value As Short)
            _reInterval = value
        End Set
    End Property

    Public Property isProxy() As Boolean
        Get
            Return _isProxy
        End Get
        Set(ByVal value As Boolean)
            _isProxy = value
        End Set
    End Property

    Public Property ProxyType() As String
        Get
            Return _proxyType
        End Get
        Set(ByVal value As String)
            _proxyType = value
        End Set
    End Property

    Public Property ProxyServer() As String
        Get
            Return _proxyServer
        End Get
        Set(ByVal value As String)
            _proxyServer = value
        End Set
    End Property

    Public Property ProxyPort() As String
        Get
            Return _proxyPort
        End Get
        Set(ByVal value As String)
            _proxyPort = value
        End Set
    End Property

    Public Property isEnableProxyAuthorization() As Boolean
        Get
            Return _EnProxyAu
        End Get
        Set(ByVal value As Boolean)
            _EnProxyAu = value
        End Set
    End Property

    Public Property ProxyUser() As String
        Get
            Return _proxyUser
        End Get
        Set(ByVal value As String)
            _proxyUser = value
        End Set
    End Property

    Public Property ProxyPassword() As String
        Get
            Return _proxyPwd
        End Get
        Set(ByVal value As String)
            _proxyPwd = value
        End Set
    End Property

    Public Property isRedirect() As Boolean
        Get
            Return _isRedirect
        End Get
        Set(ByVal value As Boolean)
            _isRedirect = value
        End Set
    End Property

    Public Property NoActivityInterval() As UShort
        Get
            Return _noActInterval
        End Get
        Set(ByVal value As UShort)
            _noActInterval = value
        End Set
    End Property
End Class
