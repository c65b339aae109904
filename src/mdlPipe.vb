' Declares kernel32 functions and constants for named pipes and raw file handles, using the ANSI
' entry points of CreateNamedPipe, CallNamedPipe and CreateFile. Handles travel as Integer, and
' each buffer is a single Byte passed by reference, so the native call receives that byte's
' address and takes its length from the count argument. Option Strict Off lets the Short and
' Integer flag constants be combined implicitly.
Option Strict Off
Option Explicit On

Module mdlPipe

    ''' <summary>
    ''' A null IntPtr for the security attributes gives the pipe the default descriptor.
    ''' </summary>
    Public Declare Function CreateNamedPipe Lib "kernel32" Alias "CreateNamedPipeA" (ByVal lpName As String, ByVal dwOpenMode As Integer, ByVal dwPipeMode As Integer, ByVal nMaxInstances As Integer, ByVal nOutBufferSize As Integer, ByVal nInBufferSize As Integer, ByVal nDefaultTimeOut As Integer, ByVal lpSecurityAttributes As IntPtr) As Integer
    ''' <summary>
    ''' Passing 0 for lpOverlapped makes the call synchronous, so it blocks until a client connects.
    ''' </summary>
    Public Declare Function ConnectNamedPipe Lib "kernel32" (ByVal hNamedPipe As Integer, ByVal lpOverlapped As Integer) As Integer
    Public Declare Function DisconnectNamedPipe Lib "kernel32" (ByVal hNamedPipe As Integer) As Integer
    Public Declare Function WriteFile Lib "kernel32" (ByVal hFile As Integer, ByRef lpBuffer As Byte, ByVal nNumberOfBytesToWrite As Integer, ByRef lpNumberOfBytesWritten As Integer, ByVal lpOverlapped As Integer) As Integer
    ''' <summary>
    ''' The number of bytes actually read comes back in lpNumberOfBytesRead, which can be fewer than
    ''' requested.
    ''' </summary>
    Public Declare Function ReadFile Lib "kernel32" (ByVal hFile As Integer, ByRef lpBuffer As Byte, ByVal nNumberOfBytesToRead As Integer, ByRef lpNumberOfBytesRead As Integer, ByVal lpOverlapped As Integer) As Integer
    Public Declare Function FlushFileBuffers Lib "kernel32" (ByVal hFile As Integer) As Integer
    Public Declare Function CloseHandle Lib "kernel32" (ByVal hObject As Integer) As Integer
    ''' <summary>
    ''' A client-side shortcut that connects, writes the request, reads one reply and closes;
    ''' nTimeOut is in milliseconds.
    ''' </summary>
    Public Declare Function CallNamedPipe Lib "kernel32" Alias "CallNamedPipeA" (ByVal lpNamedPipeName As String, ByRef lpInBuffer As Byte, ByVal nInBufferSize As Integer, ByRef lpOutBuffer As Byte, ByVal nOutBufferSize As Integer, ByRef lpBytesRead As Integer, ByVal nTimeOut As Integer) As Integer
    Public Declare Function GetLastError Lib "kernel32" () As Integer
    Public Const FILE_ATTRIBUTE_NORMAL As Short = &H80s
    Public Const FILE_FLAG_NO_BUFFERING As Integer = &H20000000 ' file is being opened with no system caching
    ''' <summary>
    ''' As an Integer literal &amp;H80000000 is -2147483648, so only the top bit is set.
    ''' </summary>
    Public Const FILE_FLAG_WRITE_THROUGH As Integer = &H80000000 ' write operations will not go through any intermediate cache
    Public Const PIPE_ACCESS_DUPLEX As Short = &H3s
    ''' <summary>
    ''' Flags are combined with Or for dwPipeMode; for example PIPE_TYPE_MESSAGE Or
    ''' PIPE_READMODE_MESSAGE Or PIPE_WAIT gives &amp;H6.
    ''' </summary>
    Public Const PIPE_READMODE_MESSAGE As Short = &H2s
    Public Const PIPE_TYPE_MESSAGE As Short = &H4s
    Public Const PIPE_WAIT As Short = &H0s
    ''' <summary>
    ''' The Short -1 widens to Integer -1, so it can be compared with handles returned as Integer.
    ''' </summary>
    Public Const INVALID_HANDLE_VALUE As Short = -1
    Public Const GENERIC_ALL As Integer = &H10000000 ' all possible access rights
    Public Const GENERIC_WRITE As Integer = &H40000000 ' write access
    Public Const GENERIC_READ As Integer = &H80000000 ' read access to the object
    Public Const OPEN_EXISTING As Integer = 3 ' opens file; fails if the file isn't there
    Public Const FILE_SHARE_WRITE As Integer = &H2 ' can be opened for writing
    Public Const FILE_SHARE_READ As Integer = &H1 ' can be opened for reading
    Public Const FILE_SHARE_DELETE As Integer = &H4 ' file can be deleted
    Public Declare Function CreateFile Lib "kernel32" _
    Alias "CreateFileA" (ByVal lpFileName As String, _
ByVal dwDesiredAccess As Integer, ByVal dwShareMode As _
Integer, ByRef lpSecurityAttributes As SECURITY_ATTRIBUTES, _
ByVal dwCreationDisposition As Integer, ByVal _
dwFlagsAndAttributes As Integer, ByVal hTemplateFile _
 As Integer) As Integer
    ''' <summary>
    ''' Field order mirrors the native structure: byte length, then descriptor pointer, then inherit
    ''' flag.
    ''' </summary>
    Public Structure SECURITY_ATTRIBUTES
        Private nLength As Integer
        Private lpSecurityDescriptor As Integer
        Private bInheritHandle As Integer
    End Structure
End Module
