''' <summary>
''' Holds the settings of one UDP port on top of clsCom: the remote host and port, an optional local
''' port, and three small numbers for the pause and access settings. GetUdpCOM fills them from the
''' saved network and protocol text.
''' </summary>
Public Class clsUdpCom
    Inherits clsCom
    Private _remoteHost As String
    Private _remotePort As String
    ''' <summary>
    ''' Stored as a number, so LocalPort text must convert to 0 through 65535. It reads back as
    ''' decimal text and is 0 until it is set.
    ''' </summary>
    Private _localPort As UShort
    Private _isDisableNagle As Boolean
    ''' <summary>
    ''' GetUdpCOM fills this from the second protocol field, _access from the third and _pauseType
    ''' from the fourth.
    ''' </summary>
    Private _pause As Short
    Private _pauseType As Short
    Private _access As Short

    Public Property RemoteHost() As String
        Get
            Return _remoteHost
        End Get
        Set(ByVal value As String)
            _remoteHost = value
        End Set
    End Property

    Public Property RemotePort() As String
        Get
            Return _remotePort
        End Get
        Set(ByVal value As String)
            _remotePort = value
        End Set
    End Property

    Public Property LocalPort() As String
        Get
            Return _localPort
        End Get
        Set(ByVal value As String)
            _localPort = value
        End Set
    End Property

    Public Property DisableNagle() As Boolean
        Get
            Return _isDisableNagle
        End Get
        Set(ByVal value As Boolean)
            _isDisableNagle = value
        End Set
    End Property

    Public Property Pause() As Short
        Get
            Return _pause
        End Get
        Set(ByVal value As Short)
            _pause = value
        End Set
    End Property

    Public Property PauseType() As Short
        Get
            Return _pauseType
        End Get
        Set(ByVal value As Short)
            _pauseType = value
        End Set
    End Property

    Public Property AccessRight() As Short
        Get
            Return _access
        End Get
        Set(ByVal value As Short)
            _access = value
        End Set
    End Property


End Class
