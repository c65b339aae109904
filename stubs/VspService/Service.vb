''' <summary>
''' Stand-in for the background service that owns the redirections, which cannot be had here. It
''' opens no serial port and no socket: it serves the pipe that frmMain.SendCommand uses, prints each
''' command and keeps a table of connections by their key, the first field of the command, as
''' "COM3 [Server]".
''' </summary>
Module Service
    Private ReadOnly connections As New Dictionary(Of String, String)

    Sub Main()
        Console.WriteLine("VSP stand-in service listening on pipe VSPService")
        Dim listener As New NamedPipeServerStream("VSPService", PipeDirection.InOut, 2)
        Do
            Using pipe As NamedPipeServerStream = listener
                pipe.WaitForConnection()
                Dim reader As New StreamReader(pipe)
                Dim writer As New StreamWriter(pipe)
                Dim cmd As String = reader.ReadLine()
                If cmd IsNot Nothing Then
                    Dim reply As String = Execute(cmd)
                    Console.WriteLine(cmd & " -> " & reply)
                    writer.WriteLine(reply)
                    writer.Flush()
                    ' Wait until the caller has read the reply and closed its end.
                    reader.ReadLine()
                End If
                ' The next instance listens before this one closes, so a command sent right after
                ' this one is not refused.
                listener = New NamedPipeServerStream("VSPService", PipeDirection.InOut, 2)
            End Using
        Loop
    End Sub

    ''' <summary>
    ''' ADD key#..., MODIFY oldKey#newKey#... and DELETE key, each ending with "!".
    ''' </summary>
    Function Execute(ByVal cmd As String) As String
        Dim space As Integer = cmd.IndexOf(" "c)
        If space < 0 Then Return "ERROR!"
        Dim args As String = cmd.Substring(space + 1).TrimEnd("!"c)
        Dim fields() As String = args.Split("#"c)
        Select Case cmd.Substring(0, space)
            Case "ADD"
                If connections.ContainsKey(fields(0)) Then Return "ERROR!"
                connections(fields(0)) = args
            Case "MODIFY"
                If fields.Length < 2 OrElse Not connections.ContainsKey(fields(0)) Then Return "ERROR!"
                connections.Remove(fields(0))
                connections(fields(1)) = args.Substring(fields(0).Length + 1)
            Case "DELETE"
                If Not connections.Remove(fields(0)) Then Return "ERROR!"
            Case Else
                Return "ERROR!"
        End Select
        Return "OK!"
    End Function
End Module
