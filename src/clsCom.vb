''' <summary>
''' Settings shared by every redirected port kind. All string fields start empty rather than
''' Nothing, so callers can take Length without a null check.
''' </summary>
Public Class clsCom
    ''' <summary>
    ''' Holds the text returned by ConnectionType; the property name and the field name differ, and
    ''' the setter stores any text without checking it against a fixed set.
    ''' </summary>
    Private _type As String
    Private _comName As String
    ''' <summary>
    ''' Both flags are plain Booleans with no link between them, so a port can be virtual and
    ''' baud-emulating at the same time.
    ''' </summary>
    Private _isVirtual As Boolean
    Private _isBaudEmulation As Boolean

    ''' <summary>
    ''' Serial line values are held as the text read from settings and are not checked here. Parity
    ''' and FlowControl hold display words such as "Odd" or "Hardware" rather than letters.
    ''' </summary>
    Private _baud As String
    Private _dataBits As String
    Private _flow As String
    Private _parity As String
    Private _stopBits As String
    Private _protocol As String

    ''' <summary>
    ''' The read and write right indices start at 0 and are stored as given; no setter in this class
    ''' checks them against a range.
    ''' </summary>
    Private _portReadRightIndex As Short
    Private _portWriteRightIndex As Short

    ''' <summary>
    ''' Three sets of the same three signal lines, numbered 0 to 2, each held as a Short; setters
    ''' keep any value, so 2 or -1 would be stored unchanged.
    ''' </summary>
    Private _Dsr0 As Short
    Private _Cts0 As Short
    Private _Cd0 As Short
    Private _Dsr1 As Short
    Private _Cts1 As Short
    Private _Cd1 As Short
    Private _Dsr2 As Short
    Private _Cts2 As Short
    Private _Cd2 As Short

    ''' <summary>
    ''' The two DLL names and the password start empty, and empty is kept until a caller assigns
    ''' something else.
    ''' </summary>
    Private _cryptDll As String
    Private _authDll As String
    Private _auPwd As String

    ''' <summary>
    ''' Gives every field an explicit starting value, so an instance read before any parsing still
    ''' returns empty strings, zeros and the signal defaults; derived classes such as clsServerCom
    ''' call this through MyBase.New before applying their own defaults.
    ''' </summary>
    Public Sub New()
        _type = ""
        _comName = ""
        ' A new port counts as virtual until parsing finds "real".
        _isVirtual = True
        ' Baud emulation starts off for every new port.
        _isBaudEmulation = False

        _baud = ""
        _dataBits = ""
        _flow = ""
        _parity = ""
        _stopBits = ""
        _protocol = ""

        _portReadRightIndex = 0
        _portWriteRightIndex = 0

        ' Signal line set 0 defaults to 0, and sets 1 and 2 default to 1. GetUdpCOM overwrites
        ' only sets 0 and 1.
        _Dsr0 = 0
        _Cts0 = 0
        _Cd0 = 0

        _Dsr1 = 1
        _Cts1 = 1
        _Cd1 = 1

        _Dsr2 = 1
        _Cts2 = 1
        _Cd2 = 1

        _cryptDll = ""
        _authDll = ""
        _auPwd = ""
    End Sub
    ''' <summary>
    ''' Each property below is a plain pass-through to its field, with no validation, conversion or
    ''' change notification, so setting one never alters another.
    ''' </summary>
    Public Property ConnectionType() As String
        Get
            Return _type
        End Get
        Set(ByVal value As String)
            _type = value
        End Set
    End Property

    ''' <summary>
    ''' Name is separate from ConnectionType; a caller must set both when describing a port.
    ''' </summary>
    Public Property Name() As String
        Get
            Return _comName
        End Get
        Set(ByVal value As String)
            _comName = value
        End Set
    End Property
    Public Property isVirtual() As Boolean
        Get
            Return _isVirtual
        End Get
        Set(ByVal value As Boolean)
            _isVirtual = value
        End Set
    End Property

    Public Property isBaudEmulation() As Boolean
        Get
            Return _isBaudEmulation
        End Get
        Set(ByVal value As Boolean)
            _isBaudEmulation = value
        End Set
    End Property

    ''' <summary>
    ''' BaudRate returns exactly the stored text, so "9600" stays a string and any numeric
    ''' conversion is up to the reader.
    ''' </summary>
    Public Property BaudRate() As String
        Get
            Return _baud
        End Get
        Set(ByVal value As String)
            _baud = value
        End Set
    End Property

    Public Property DataBits() As String
        Get
            Return _dataBits
        End Get
        Set(ByVal value As String)
            _dataBits = value
        End Set
    End Property

    ''' <summary>
    ''' FlowControl and Parity return the stored display words, so a comparison must match the same
    ''' spelling that was stored.
    ''' </summary>
    Public Property FlowControl() As String
        Get
            Return _flow
        End Get
        Set(ByVal value As String)
            _flow = value
        End Set
    End Property

    Public Property Parity() As String
        Get
            Return _parity
        End Get
        Set(ByVal value As String)
            _parity = value
        End Set
    End Property

    Public Property StopBits() As String
        Get
            Return _stopBits
        End Get
        Set(ByVal value As String)
            _stopBits = value
        End Set
    End Property

    Public Property Protocol() As String
        Get
            Return _protocol
        End Get
        Set(ByVal value As String)
            _protocol = value
        End Set
    End Property

    ''' <summary>
    ''' Read and write indices are independent; setting one leaves the other as it was.
    ''' </summary>
    Public Property PortReadRightIndex() As Short
        Get
            Return _portReadRightIndex
        End Get
        Set(ByVal value As Short)
            _portReadRightIndex = value
        End Set
    End Property

    Public Property PortWriteRightIndex() As Short
        Get
            Return _portWriteRightIndex
        End Get
        Set(ByVal value As Short)
            _portWriteRightIndex = value
        End Set
    End Property

    ''' <summary>
    ''' DSR0, CTS0 and CD0 start at 0, unlike sets 1 and 2, so an unset set 0 reads differently from
    ''' the other two.
    ''' </summary>
    Public Property DSR0() As Short
        Get
            Return _Dsr0
        End Get
        Set(ByVal value As Short)
            _Dsr0 = value
        End Set
    End Property

    Public Property CTS0() As Short
        Get
            Return _Cts0
        End Get
        Set(ByVal value As Short)
            _Cts0 = value
        End Set
    End Property

    Public Property CD0() As Short
        Get
            Return _Cd0
        End Get
        Set(ByVal value As Short)
            _Cd0 = value
        End Set
    End Property

    Public Property DSR1() As Short
        Get
            Return _Dsr1
        End Get
        Set(ByVal value As Short)
            _Dsr1 = value
        End Set
    End Property

    Public Property CTS1() As Short
        Get
            Return _Cts1
        End Get
        Set(ByVal value As Short)
            _Cts1 = value
        End Set
    End Property

    Public Property CD1() As Short
        Get
            Return _Cd1
        End Get
        Set(ByVal value As Short)
            _Cd1 = value
        End Set
    End Property

    ''' <summary>
    ''' Set 2 keeps its constructor default of 1 unless a caller assigns it directly.
    ''' </summary>
    Public Property DSR2() As Short
        Get
            Return _Dsr2
        End Get
        Set(ByVal value As Short)
            _Dsr2 = value
        End Set
    End Property

    Public Property CTS2() As Short
        Get
            Return _Cts2
        End Get
        Set(ByVal value As Short)
            _Cts2 = value
        End Set
    End Property

    Public Property CD2() As Short
        Get
            Return _Cd2
        End Get
        Set(ByVal value As Short)
            _Cd2 = value
        End Set
    End Property

    ''' <summary>
    ''' The DLL name is stored as given text; this class neither loads the DLL nor checks that the
    ''' file exists.
    ''' </summary>
    Public Property CryptDLL() As String
        Get
            Return _cryptDll
        End Get
        Set(ByVal value As String)
            _cryptDll = value
        End Set
    End Property

    Public Property AuthDLL() As String
        Get
            Return _authDll
        End Get
        Set(ByVal value As String)
            _authDll = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the password text exactly as stored, with no transformation in this class; a setter
    ''' given Nothing stores Nothing, after which the empty-start rule no longer holds.
    ''' </summary>
    Public Property AuthPwd() As String
        Get
            Return _auPwd
        End Get
        Set(ByVal value As String)
            _auPwd = value
        End Set
    End Property

End Class
