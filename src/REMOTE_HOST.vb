''' <summary>
''' Holds a hostname with sPort, sState, sSent, sRecv and sTime, all stored as strings.
''' </summary>
Public Structure REMOTE_HOST
    Public hostname As String
    Public sPort As String
    Public sState As String
    Public sSent As String
    Public sRecv As String
    Public sTime As String
End Structure
