' Turns each saved connection, held as colon-separated text in a vCom, into a port object. The
' UDP, server and client builders all share GetComSettings, and the TCP kinds also share
' GetTcpSettings. The same text feeds the tree view. AddTvNode adds a fixed sequence of child
' nodes for each connection type, and ModifyTvNode later rewrites those nodes by index, so the two
' methods must keep the same layout. The rest of the file drives the Create and Edit tabs: one
' handler serves both tabs, and TabCtl picks the right tab's control by the trailing "2" in the
' sender's name.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Saved settings"

    ''' <summary>
    ''' One saved connection in raw text form. regMainKey is the connection's name, connType picks
    ''' which builder and which node layout apply, and every other field is parsed by splitting on
    ''' ":" (client network text on line breaks).
    ''' </summary>
    Private Structure vCom
        Dim regMainKey As String
        Dim connType As String   ' Server | Client | UDP
        Dim netSettings As String
        Dim portSettings As String
        Dim protocolSettings As String
        Dim proxySettings As String
        Dim securitySettings As String
        Dim signLines As String
    End Structure
#End Region

    ''' <summary>
    ''' Network text is "host:port[:localPort]" and protocol text is
    ''' "protocol:pause:access:pauseType". For example, "hostA:4000:5000" gives RemoteHost "hostA",
    ''' RemotePort "4000" and LocalPort 5000.
    ''' </summary>
    Private Function GetUdpCOM(ByVal cPort As vCom) As clsUdpCom

        Dim thisCom As New clsUdpCom
        Dim StrTmp() As String
        thisCom.ConnectionType = "UDP"

        StrTmp = Split(cPort.netSettings, ":")
        If StrTmp.Length > 1 Then

            thisCom.RemoteHost = StrTmp(0)
            thisCom.RemotePort = StrTmp(1)
            thisCom.DisableNagle = False
            ' Without a third field, LocalPort keeps its default of 0.
            If StrTmp.Length > 2 Then thisCom.LocalPort = StrTmp(2)

        End If

        StrTmp = Split(cPort.protocolSettings, ":")
        If StrTmp.Length > 1 Then

            thisCom.Protocol = StrTmp(0)
            ' The string fields convert to Short on assignment, so they must be numeric.
            thisCom.Pause = StrTmp(1)
            thisCom.AccessRight = StrTmp(2)
            thisCom.PauseType = StrTmp(3)

        End If

        ' GetComSettings sets only the shared port, signal and security properties, so calling it
        ' last does not overwrite the UDP values set above.
        GetComSettings(thisCom, cPort)

        Return thisCom
    End Function

    ''' <summary>
    ''' Builds a TCP server port object from the raw strings written by btnCreate_Click. Network
    ''' text is ":port:nagle:ka:kaMs:repMs:noActMs"; raw protocol text is "RAW:conn:maxConn:read:write".
    ''' </summary>
    Private Function GetServerCOM(ByVal cPort As vCom) As clsServerCom

        Dim thisCom As New clsServerCom
        Dim StrTmp() As String
        thisCom.ConnectionType = "Server"
        GetComSettings(thisCom, cPort)
        ' The server reads its TCP options from the whole network text, which is a single line.
        GetTcpSettings(thisCom, cPort.netSettings, cPort.protocolSettings)

        StrTmp = Split(cPort.netSettings, ":")
        If StrTmp.Length > 1 Then
            ' Saved server text begins with ":", so RemoteHost is usually empty and field 1 is the
            ' listening port.
            thisCom.RemoteHost = StrTmp(0)
            thisCom.TcpPort = StrTmp(1)
        End If

        StrTmp = Split(cPort.protocolSettings, ":")
        ' Only raw protocol text carries a connection limit in field 2; in telnet text that field
        ' is "1". Split always returns at least one element, so StrTmp(0) exists even though And
        ' evaluates both sides.
        If StrTmp(0) = "RAW" And StrTmp.Length > 2 Then thisCom.MaxConnections = StrTmp(2)

        Return thisCom
    End Function

    ''' <summary>
    ''' Builds a TCP client port object from the raw strings written by btnCreate_Click. Network
    ''' text holds one "host:port:nagle:ka:kaMs:repMs:noActMs" line a host; raw protocol text is
    ''' "RAW:conn:reconnectMs:read:write"; proxy text is "type:server:port:redirect:user:1:password",
    ''' the password through xorCipher.
    ''' </summary>
    Private Function GetClientCOM(ByVal cPort As vCom) As clsClientCom

        Dim thisCom As New clsClientCom
        Dim StrTmp() As String
        thisCom.ConnectionType = "Client"
        GetComSettings(thisCom, cPort)

        ' Each line of the network text becomes one remote host entry.
        thisCom.RemoteList = Split(cPort.netSettings, vbNewLine)
        ' The TCP options are the same on every host line, so the first one gives them.
        GetTcpSettings(thisCom, thisCom.RemoteList(0), cPort.protocolSettings)

        StrTmp = Split(cPort.protocolSettings, ":")
        ' The reconnect interval is stored in milliseconds exactly as saved, unlike the TCP
        ' intervals that GetTcpSettings converts.
        If StrTmp(0) = "RAW" And StrTmp.Length > 2 Then thisCom.ReconnectionInterval = StrTmp(2)

        StrTmp = Split(cPort.proxySettings, ":")
        ' Proxy text with fewer than seven fields leaves every proxy property at its default.
        If StrTmp.Length > 6 Then
            thisCom.isProxy = (StrTmp(0) <> "NONE")
            ' With "NONE", ProxyType keeps the "" set by the constructor, while the server, port
            ' and other fields are still copied.
            If thisCom.isProxy Then thisCom.ProxyType = StrTmp(0)
            thisCom.ProxyServer = StrTmp(1)
            thisCom.ProxyPort = StrTmp(2)
            thisCom.isRedirect = (StrTmp(3) = "1")
            thisCom.ProxyUser = StrTmp(4)
            ' Field 5 is not read; authorization counts as on whenever a user name is present.
            thisCom.isEnableProxyAuthorization = (StrTmp(4).Length > 0)
            ' The stored password goes through xorCipher with 255, the same call GetComSettings
            ' uses for the authorization password.
            thisCom.ProxyPassword = xorCipher(StrTmp(6), 255)
        End If

        Return thisCom
    End Function

    ''' <summary>
    ''' Reads the TCP options of a network line ("...:nagle:ka:kaMs:repMs:noActMs" from the third
    ''' field) and the protocol text, "RAW:conn:x:read:write" or "TELNET:conn:1:notify:pingMs:dsr:cts:cd",
    ''' into a clsServerCom or clsClientCom, which keep them under the same names. Seconds come back
    ''' from milliseconds.
    ''' </summary>
    Private Sub GetTcpSettings(ByVal thisCom As Object, ByVal netLine As String, ByVal protocolArgs As String)

        ' thisCom is typed Object, so every property below is bound at run time. A name missing
        ' from the object raises an error when the line runs, not at compile time.
        Dim StrTmp() As String = Split(netLine, ":")
        If StrTmp.Length > 6 Then
            ' "0" in the third field disables Nagle, so any other value leaves Nagle on.
            thisCom.isDisableNagle = (StrTmp(2) = "0")
            thisCom.isKeepAlive = (StrTmp(3) = "1")
            ' Dividing milliseconds by 1000 gives a Double, which the Short property rounds:
            ' "7000" gives 7 and "2500" gives 2.
            thisCom.KaInterval = StrTmp(4) / 1000
            thisCom.KaReInterval = StrTmp(5) / 1000
            ' The no-activity interval is converted the same way, from milliseconds to whole
            ' seconds.
            thisCom.NoActivityInterval = StrTmp(6) / 1000
        End If

        StrTmp = Split(protocolArgs, ":")
        ' The protocol is set even when the text has no colon, in which case the whole text
        ' becomes the protocol.
        thisCom.Protocol = StrTmp(0)
        ' "1" in the second field keeps the connection closed until the local port is open.
        If StrTmp.Length > 1 Then thisCom.isOpen = (StrTmp(1) <> "1")
        ' Raw text needs at least five fields for the read and write rights. Any other protocol
        ' text is read as telnet only when it has at least eight fields; shorter text leaves the
        ' telnet options at their defaults.
        If StrTmp(0) = "RAW" And StrTmp.Length > 4 Then
            thisCom.PortReadRightIndex = StrTmp(3)
            thisCom.PortWriteRightIndex = StrTmp(4)
        ElseIf StrTmp.Length > 7 Then
            thisCom.TelnetNotify = (StrTmp(3) = "1")
            ' The ping interval property is text, so the quotient is stored as its string form:
            ' "1500" becomes "1.5".
            thisCom.TelnetPingInterval = StrTmp(4) / 1000
            ' These are the last three fields of the telnet text, kept apart from the DSR0/DSR1
            ' sets that GetComSettings fills.
            thisCom.DSR2 = StrTmp(5)
            thisCom.CTS2 = StrTmp(6)
            thisCom.CD2 = StrTmp(7)
        End If
    End Sub

    ''' <summary>
    ''' Reads what every port kind shares: the port text ("Real:port:baud,parity,data,stop[,X|,P]:emulation"
    ''' or "Virtual:port:emulation"), the six signal line values and the security text
    ''' ("crypt.dll:auth.dll^password", the password through xorCipher, or "NONE").
    ''' </summary>
    Private Sub GetComSettings(ByVal thisCom As clsCom, ByVal cPort As vCom)

        Dim StrTmp() As String

        StrTmp = Split(cPort.portSettings, ":")
        If StrTmp.Length > 1 Then

            ' The port kind is matched without regard to case; a kind other than real or virtual
            ' sets nothing from the port text.
            If StrTmp(0).ToLower = "real" Then
                thisCom.isVirtual = False

                thisCom.Name = StrTmp(1)

                If StrTmp.Length > 2 Then

                    ' For example, "9600,N,8,1,X" gives BaudRate 9600, Parity "No parity",
                    ' DataBits 8, StopBits 1 and FlowControl "Xon/Xoff".
                    Dim lineSettings() As String = Split(StrTmp(2), ",")
                    If lineSettings.Length > 1 Then
                        thisCom.BaudRate = lineSettings(0)
                        ' A parity letter not listed leaves Parity unchanged.
                        Select Case lineSettings(1)
                            Case "N"
                                thisCom.Parity = "No parity"
                            Case "O"
                                thisCom.Parity = "Odd"
                            Case "E"
                                thisCom.Parity = "Even"
                            Case "M"
                                thisCom.Parity = "Mark"
                            Case "S"
                                thisCom.Parity = "Space"
                        End Select
                        If lineSettings.Length > 2 Then thisCom.DataBits = lineSettings(2)
                        If lineSettings.Length > 3 Then thisCom.StopBits = lineSettings(3)
                        ' A missing fifth item or any letter other than X or P means no flow
                        ' control.
                        If lineSettings.Length > 4 Then
                            Select Case lineSettings(4)
                                Case "X"
                                    thisCom.FlowControl = "Xon/Xoff"
                                Case "P"
                                    thisCom.FlowControl = "Hardware"
                                Case Else
                                    thisCom.FlowControl = "None"
                            End Select
                        Else
                            thisCom.FlowControl = "None"
                        End If
                    End If

                End If

                ' For a real port the emulation flag is field 3; any value except "0" turns it on.
                If StrTmp.Length > 3 Then thisCom.isBaudEmulation = StrTmp(3) <> "0"

            ElseIf StrTmp(0).ToLower = "virtual" Then
                thisCom.isVirtual = True

                thisCom.Name = StrTmp(1)

                ' A virtual port has no line settings, so its emulation flag sits one field
                ' earlier.
                If StrTmp.Length > 2 Then thisCom.isBaudEmulation = StrTmp(2) <> "0"
            End If

        End If

        StrTmp = Split(cPort.signLines, ":")
        If StrTmp.Length > 1 Then

            ' The six values come in the order DSR, CTS, CD for set 0, then the same three for set
            ' 1.
            thisCom.DSR0 = StrTmp(0)
            thisCom.CTS0 = StrTmp(1)
            thisCom.CD0 = StrTmp(2)
            thisCom.DSR1 = StrTmp(3)
            thisCom.CTS1 = StrTmp(4)
            thisCom.CD1 = StrTmp(5)

        End If

        StrTmp = Split(cPort.securitySettings, ":")
        ' "NONE" has no colon and so sets none of the security properties.
        If StrTmp.Length > 1 Then
            thisCom.CryptDLL = StrTmp(0)
            ' The authorization part may carry "^password" after the DLL name; without it, AuthPwd
            ' is left untouched.
            Dim auth() As String = Split(StrTmp(1), "^")
            thisCom.AuthDLL = auth(0)
            If auth.Length > 1 Then thisCom.AuthPwd = xorCipher(auth(1), 255)
        End If
    End Sub

    ''' <summary>
    ''' Adds one connection under rootNode. The order of child nodes differs by type, and
    ''' ModifyTvNode relies on it: server nodes are local, TCP port, net status, protocol, maximum
    ''' connections and active connections. Client nodes are local, then the connected count with
    ''' one child per host, then protocol. UDP nodes are local, server address, listening port, net
    ''' status and protocol. Encryption, authorization, sent and received follow in every case.
    ''' </summary>
    Private Sub AddTvNode(ByVal rootNode As TreeNode, ByVal com As vCom)

        ' Port text without a colon cannot give a port name, so the connection is reported and no
        ' node is added.
        If InStr(com.portSettings, ":") > 0 Then
            Dim strPort As String = Split(com.portSettings, ":")(1)
            Dim StrTmp() As String
            Dim newNode As TreeNode
            Dim subNode As TreeNode

            newNode = rootNode.Nodes.Add(com.regMainKey)


            ' An empty port name is shown as "0" and always counts as created. Otherwise isComIn
            ' checks the name against comsInSys.
            If strPort.Length = 0 Then
                strPort = "0"
                ' The label removes ":name" from the port text. For example,
                ' "Real:COM3:9600,N,8,1:0" shows as "Local COM3 [Real:9600,N,8,1:0]".
                subNode = newNode.Nodes.Add("Local " + strPort + " [" + Replace(com.portSettings, ":" + strPort, "") + "]")
                subNode.Nodes.Add("Port status: Created")
            Else
                subNode = newNode.Nodes.Add("Local " + strPort + " [" + Replace(com.portSettings, ":" + strPort, "") + "]")
                If isComIn(strPort, comsInSys) Then
                    subNode.Nodes.Add("Port status: Created")
                Else
                    subNode.Nodes.Add("Port status: Not created")
                End If
            End If


            ' The local port node keeps the port name, or "0" when the name is empty.
            subNode.Tag = strPort

            ' make sub nodes
            Select Case com.connType.ToLower
                Case "server"
                    ' 5 subNodes + 2
                    ' Local [com port]
                    '       Port status : State
                    ' Local TCP Port : (0-65535)
                    ' 
                    newNode.Tag = "Server"
                    StrTmp = Split(com.netSettings, ":")
                    If StrTmp.Length > 1 Then
                        newNode.Nodes.Add("Local TCP Port: " & StrTmp(1))
                        ' mPort keeps the highest port number seen over all connections added so
                        ' far. CUShort needs numeric text from 0 to 65535.
                        If mPort < CUShort(StrTmp(1)) Then mPort = StrTmp(1)
                        newNode.Nodes.Add("Net status: Disconnected")
                        StrTmp = Split(com.protocolSettings, ":")
                        If StrTmp.Length > 1 Then
                            newNode.Nodes.Add("Protocol: " & StrTmp(0))
                        Else
                            newNode.Nodes.Add("Protocol: Unknown")
                        End If
                        ' StrTmp now holds the protocol fields, so field 2 is the connection limit
                        ' and "0" is shown when it is absent.
                        If StrTmp.Length > 2 Then
                            newNode.Nodes.Add("Maximum client connections: " & StrTmp(2))
                        Else
                            newNode.Nodes.Add("Maximum client connections: 0")
                        End If

                        newNode.Nodes.Add("Active connections: 0") ' readOnly
                    End If
                Case "client"
                    ' 4 subNodes + n
                    ' Local [com port]
                    '      Port status : State
                    ' Connectedto  n from m
                    ' host.1:port1 : state
                    ' host.n:portn : state
                    ' Protocol : protocol
                    newNode.Tag = "Client"
                    StrTmp = Split(com.netSettings, vbNewLine)

                    Dim i As Integer
                    ' The total counts every line of the network text, including lines the loop
                    ' below skips.
                    subNode = newNode.Nodes.Add("Connected to 0 from " & StrTmp.Length)
                    For i = 0 To StrTmp.Length - 1
                        ' A line is listed only when text comes before its first colon; its host
                        ' and port form the label.
                        If StrTmp(i).IndexOf(":") > 0 Then
                            Dim subst() As String = Split(StrTmp(i), ":")
                            If subst.Length > 0 Then
                                subNode.Nodes.Add(subst(0) + ":" + subst(1) + " - Disconnected")
                                If mPort < CUShort(subst(1)) Then mPort = subst(1)
                            End If
                        End If
                    Next

                    StrTmp = Split(com.protocolSettings, ":")
                    If StrTmp.Length > 1 Then
                        newNode.Nodes.Add("Protocol: " & StrTmp(0))
                    Else
                        newNode.Nodes.Add("Protocol: Unknown")
                    End If

                Case "udp"
                    ' 5 subNodes + 2
                    ' Local [com port]
                    '       Port status : State
                    ' Server : server
                    ' Listen : listen
                    ' Net status : udp
                    ' Protocol : protocol
                    newNode.Tag = "UDP"
                    StrTmp = Split(com.netSettings, ":")
                    If StrTmp.Length > 1 Then
                        newNode.Nodes.Add("Server address: " & StrTmp(0) & ":" & StrTmp(1))
                        If mPort < CUShort(StrTmp(1)) Then mPort = StrTmp(1)
                        newNode.Nodes.Add("Listening port: " & If(StrTmp.Length > 2, StrTmp(2), "Unknown"))
                    Else
                        newNode.Nodes.Add("Server address: Unknown")
                        newNode.Nodes.Add("Listening port: Unknown")
                    End If

                    ' A UDP connection is always shown as connected because it has no connection
                    ' to wait for.
                    newNode.Nodes.Add("Net status: Connected")

                    StrTmp = Split(com.protocolSettings, ":")
                    If StrTmp.Length > 1 Then
                        newNode.Nodes.Add("Protocol: " & StrTmp(0))
                    Else
                        newNode.Nodes.Add("Protocol: Unknown")
                    End If

            End Select

            ' Encryption: enc
            '    Authorization : aut
            StrTmp = Split(com.securitySettings, ":")
            ' Encryption and authorization each show as enabled when their field is non-empty.
            ' "NONE" has no colon and shows both as disabled.
            If StrTmp.Length > 1 Then
                If StrTmp(0).Length > 0 Then
                    newNode.Nodes.Add("Encryption: Enabled")
                Else
                    newNode.Nodes.Add("Encryption: Disabled")
                End If
                If StrTmp(1).Length > 0 Then
                    newNode.Nodes.Add("Authorization: Enabled")
                Else
                    newNode.Nodes.Add("Authrization: Disabled")
                End If
            Else
                newNode.Nodes.Add("Encryption: Disabled")
                newNode.Nodes.Add("Authorization: Disabled")
            End If

            ' Sent and received come last and are never rewritten by ModifyTvNode.
            newNode.Nodes.Add("Sent: 0 Bytes") ' readOnly
            newNode.Nodes.Add("Received: 0 Bytes") ' readOnly

        Else
            MessageBox.Show("Read settings of " + com.regMainKey + " error ocurrs.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Rewrites the texts of nodes that AddTvNode built for the same connection type, by index
    ''' rather than by search. j ends at the last type-specific node (5 for server, 2 for client, 4
    ''' for UDP), so the encryption and authorization nodes are j+1 and j+2.
    ''' </summary>
    Private Sub ModifyTvNode(ByVal rootNode As TreeNode, ByVal Com As vCom)

        If InStr(Com.portSettings, ":") > 0 Then

            Dim strPort As String = Split(Com.portSettings, ":")(1)
            Dim j As Short = 0
            Dim StrTmp() As String

            rootNode.Text = Com.regMainKey

            ' Local [comport] : portname
            '       Port status: Created or not

            rootNode.Tag = Com.connType

            rootNode.Nodes(0).Tag = strPort
            If strPort.Length = 0 Then
                strPort = "0"
                rootNode.Nodes(0).Text = "Local " + strPort + " [" + Replace(Com.portSettings, ":" + strPort, "") + "]"
                rootNode.Nodes(0).Nodes(0).Text = "Port status: Created"
            Else
                rootNode.Nodes(0).Text = "Local " + strPort + " [" + Replace(Com.portSettings, ":" + strPort, "") + "]"
                If isComIn(strPort, comsInSys) Then
                    rootNode.Nodes(0).Nodes(0).Text = "Port status: Created"
                Else
                    rootNode.Nodes(0).Nodes(0).Text = "Port status: Not Created"
                End If
            End If
            
            Select Case Com.connType.ToLower
                Case "server"


                    ' Local TCP Port : (0-65535)
                    ' 
                    StrTmp = Split(Com.netSettings, ":")
                    If StrTmp.Length > 1 Then
                        rootNode.Nodes(1).Text = "Local TCP Port: " & StrTmp(1)
                    End If
                    StrTmp = Split(Com.protocolSettings, ":")
                    If StrTmp.Length > 1 Then
                        rootNode.Nodes(3).Text = "Protocol: " & StrTmp(0)
                        ' "1" in the second protocol field keeps the connection closed, the same
                        ' flag that GetTcpSettings turns into isOpen.
                        rootNode.Nodes(2).Text = "Net status: " & IIf(StrTmp(1) = "1", "Disconnected", "Listening")
                    Else
                        rootNode.Nodes(3).Text = "Protocol: Unknown"
                    End If

                    If StrTmp.Length > 2 Then
                        rootNode.Nodes(4).Text = "Maximum client connections: " & StrTmp(2)
                    Else
                        rootNode.Nodes(4).Text = "Maximum client connections: 0"
                    End If

                    rootNode.Nodes(5).Text = "Active connections: 0" ' readOnly
                    j = 5
                Case "client"

                    StrTmp = Split(Com.netSettings, vbNewLine)
                    rootNode.Nodes(1).Text = "Connected to 0 from " & StrTmp.Length
                    ' Host children are cleared and rebuilt, so the edited list may have a
                    ' different length; mPort is not raised here.
                    rootNode.Nodes(1).Nodes.Clear()
                    Dim i As Integer
                    For i = 0 To StrTmp.Length - 1
                        If StrTmp(i).IndexOf(":") > 0 Then
                            Dim subst() As String = Split(StrTmp(i), ":")
                            If subst.Length > 0 Then
                                rootNode.Nodes(1).Nodes.Add(subst(0) + ":" + subst(1) + " - Disconnected")
                            End If
                        End If
                    Next

                    StrTmp = Split(Com.protocolSettings, ":")
                    If StrTmp.Length > 1 Then
                        rootNode.Nodes(2).Text = "Protocol: " & StrTmp(0)
                    Else
                        rootNode.Nodes(2).Text = "Protocol: Unknown"
                    End If
                    j = 2
                Case "udp"

                    StrTmp = Split(Com.netSettings, ":")
                    If StrTmp.Length > 1 Then
                        rootNode.Nodes(1).Text = "Server address: " & StrTmp(0) & ":" & StrTmp(1)
                    Else
                        rootNode.Nodes(1).Text = "Server address: Unknown"
                    End If
                    ' StrTmp still holds the network fields here, so a missing third field shows
                    ' "Unknown".
                    rootNode.Nodes(2).Text = "Listening port: " & If(StrTmp.Length > 2, StrTmp(2), "Unknown")
                    rootNode.Nodes(3).Text = "Net status: Connected"

                    StrTmp = Split(Com.protocolSettings, ":")
                    If StrTmp.Length > 1 Then
                        rootNode.Nodes(4).Text = "Protocol: " & StrTmp(0)
                    Else
                        rootNode.Nodes(4).Text = "Protocol: Unknown"
                    End If
                    j = 4

            End Select

            ' Encryption: enc
            '    Authorization : Enabled or Disabled
            StrTmp = Split(Com.securitySettings, ":")
            If StrTmp.Length > 1 Then
                ' Both branches advance j by two in total, landing on the same two nodes AddTvNode
                ' created.
                j += 1
                If StrTmp(0).Length > 0 Then
                    rootNode.Nodes(j).Text = "Encryption: Enabled"
                Else
                    rootNode.Nodes(j).Text = "Encryption: Disabled"
                End If
                If StrTmp(1).Length > 0 Then
                    j += 1
                    rootNode.Nodes(j).Text = "Authorization: Enabled"
                Else
                    j += 1
                    rootNode.Nodes(j).Text = "Authrization: Disabled"
                End If

            Else
                j += 1
                rootNode.Nodes(j).Text = "Encryption: Disabled"
                j += 1
                rootNode.Nodes(j).Text = "Authorization: Disabled"
            End If
        Else
            MessageBox.Show("Read settings of " + Com.regMainKey + " error ocurrs.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

    End Sub

    Private Sub WriteLog(ByVal msg As String)
        ' Each entry starts with the current time in the default format.
        rtbLog.AppendText(Now.ToString + " : " + msg + vbNewLine)
    End Sub

    Private Sub chkLocalPort_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLocalPort.CheckedChanged
        If chkLocalPort.Checked Then
            txtLocalPort.Enabled = True
        Else
            txtLocalPort.Enabled = False
        End If
    End Sub

    Private Sub chkLocalPort2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLocalPort2.CheckedChanged
        If chkLocalPort2.Checked Then
            txtLocalPort2.Enabled = True
        Else
            txtLocalPort2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Disabling a checkbox does not clear its Checked state, so the text box is disabled here to
    ''' keep it from staying usable. Enabling the checkbox again does not re-enable the box until
    ''' Checked changes.
    ''' </summary>
    Private Sub chkLocalPort_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLocalPort.EnabledChanged
        If Not chkLocalPort.Enabled Then
            txtLocalPort.Enabled = False
        End If
    End Sub

    Private Sub chkLocalPort2_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLocalPort2.EnabledChanged
        If Not chkLocalPort2.Enabled Then
            txtLocalPort2.Enabled = False
        End If
    End Sub

    Private Sub chkNoAct_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNoAct.CheckedChanged
        If chkNoAct.Checked Then
            numNoAct.Enabled = True
        Else
            numNoAct.Enabled = False
        End If
    End Sub

    Private Sub chkNoAct2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNoAct2.CheckedChanged
        If chkNoAct2.Checked Then
            numNoAct2.Enabled = True
        Else
            numNoAct2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The number box follows the same rule as the local port box when its checkbox is disabled.
    ''' </summary>
    Private Sub chkNoAct_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNoAct.EnabledChanged
        If Not chkNoAct.Enabled Then
            numNoAct.Enabled = False
        End If
    End Sub

    Private Sub chkNoAct2_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNoAct2.EnabledChanged
        If Not chkNoAct2.Enabled Then
            numNoAct2.Enabled = False
        End If
    End Sub
#Region "Create and Edit tab controls"
    ''' <summary>
    ''' The control of that name on the sender's tab: on the Edit tab the same control's name ends
    ''' in "2". Names are matched without regard to case, as txtRemoteIP and txtRemoteIp2 need.
    ''' </summary>
    Private Function TabCtl(ByVal sender As Control, ByVal name As String) As Object
        ' Controls.Find searches all nested controls, and the first match is used. The result is
        ' typed Object so callers can reach Checked, Items or Text through late binding.
        Return Controls.Find(name & IIf(sender.Name.EndsWith("2"), "2", ""), True)(0)
    End Function

    ''' <summary>
    ''' Telnet is unavailable for UDP and for a client while its host list holds two or more
    ''' hosts; raw data is sent then.
    ''' </summary>
    Private Sub CheckTelnet(ByVal sender As Control)
        TabCtl(sender, "rbTelnet").Enabled = Not TabCtl(sender, "rbUdp").Checked AndAlso _
         Not (TabCtl(sender, "rbClient").Checked AndAlso TabCtl(sender, "lvIpList").Items.Count > 1)
        ' Setting the raw option fires rbRaw_CheckedChanged, which shows the raw panel in place of
        ' the telnet panel.
        If Not TabCtl(sender, "rbTelnet").Enabled Then TabCtl(sender, "rbRaw").Checked = True
    End Sub

    'Host list: add the host and port boxes
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click, btnAdd2.Click
        ' The host goes in the first column and the port in the second, both trimmed;
        ' btnSaveList_Click reads the columns in that order.
        TabCtl(sender, "lvIpList").Items.Add(TabCtl(sender, "txtRemoteIp").Text.Trim).SubItems.Add(TabCtl(sender, "txtRemotePort").Text.Trim)
        CheckTelnet(sender)
    End Sub

    'Host list: remove the selected hosts
    Private Sub btnDelOne_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelOne.Click, btnDelOne2.Click
        Dim lv As ListView = TabCtl(sender, "lvIpList")
        ' The first selected item is removed until none are left, because removing items inside a
        ' For Each over SelectedItems would change the collection being looped over.
        Do While lv.SelectedItems.Count > 0
            lv.SelectedItems(0).Remove()
        Loop
        CheckTelnet(sender)
    End Sub

    'Host list: remove every host
    Private Sub btnDelAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelAll.Click, btnDelAll2.Click
        TabCtl(sender, "lvIpList").Items.Clear()
        CheckTelnet(sender)
    End Sub

    ''' <summary>
    ''' A host list file (.lst) holds one "host:port" line a host.
    ''' </summary>
    Private Sub btnSaveList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveList.Click, btnSaveList2.Click
        ' A cancelled dialog writes nothing; otherwise the chosen file is replaced as a whole.
        If sFd.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim lines As New List(Of String)
        For Each item As ListViewItem In TabCtl(sender, "lvIpList").Items
            lines.Add(item.SubItems(0).Text & ":" & item.SubItems(1).Text)
        Next
        File.WriteAllLines(sFd.FileName, lines.ToArray())
    End Sub

    Private Sub btnLoadList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoadList.Click, btnLoadList2.Click
        If oFd.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim lv As ListView = TabCtl(sender, "lvIpList")
        lv.Items.Clear()
        For Each strLine As String In File.ReadAllLines(oFd.FileName)
            ' Lines without text before a colon are skipped, and only the first two fields are
            ' used, so "hostA:4000:x" becomes host "hostA" with port "4000".
            If strLine.IndexOf(":") > 0 Then lv.Items.Add(Split(strLine, ":")(0).Trim).SubItems.Add(Split(strLine, ":")(1).Trim)
        Next
        CheckTelnet(sender)
    End Sub

    ''' <summary>
    ''' Shows what the connection type uses and hides the rest: the server, client and UDP panels
    ''' share one place, the client's host list and the server and UDP notes another. The remote
    ''' host box serves client and UDP, a different local port UDP, the proxy settings the client.
    ''' </summary>
    Private Sub ConnType_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbServer.CheckedChanged, _
     rbClient.CheckedChanged, rbUdp.CheckedChanged, rbServer2.CheckedChanged, rbClient2.CheckedChanged, rbUdp2.CheckedChanged
        ' Both the button losing its check and the one gaining it raise this event. Each run reads
        ' all three buttons, so the state after the second run is correct.
        Dim isServer As Boolean = TabCtl(sender, "rbServer").Checked
        Dim isClient As Boolean = TabCtl(sender, "rbClient").Checked
        Dim isUdp As Boolean = TabCtl(sender, "rbUdp").Checked
        TabCtl(sender, "pnServer").Visible = isServer
        TabCtl(sender, "lblServerInfo").Visible = isServer
        TabCtl(sender, "pnClient").Visible = isClient
        TabCtl(sender, "gbClient").Visible = isClient
        TabCtl(sender, "pnUdp").Visible = isUdp
        TabCtl(sender, "lblUdpInfo").Visible = isUdp
        TabCtl(sender, "lblRemoteIp").Enabled = Not isServer
        TabCtl(sender, "txtRemoteIp").Enabled = Not isServer
        TabCtl(sender, "btnAdd").Enabled = isClient
        TabCtl(sender, "chkLocalPort").Enabled = isUdp
        ' The whole container that holds the proxy checkbox is disabled, together with every
        ' control inside it.
        TabCtl(sender, "chkProxy").Parent.Enabled = isClient
        CheckTelnet(sender)
    End Sub

    Private Sub rbRaw_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbRaw.CheckedChanged, rbRaw2.CheckedChanged
        ' sender is late-bound here, so either tab's raw option works the same way.
        TabCtl(sender, "pnRaw").Visible = sender.Checked
        TabCtl(sender, "pnTelnet").Visible = Not sender.Checked
    End Sub

    ''' <summary>
    ''' Each option enables what it governs: the serial line settings are for a real port only.
    ''' The proxy user and password follow their checkbox while the proxy is on.
    ''' </summary>
    Private Sub Options_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkVsp.CheckedChanged, _
     chkVsp2.CheckedChanged, chkKa.CheckedChanged, chkKa2.CheckedChanged, chkSend.CheckedChanged, chkSend2.CheckedChanged, _
     chkProxy.CheckedChanged, chkProxy2.CheckedChanged, chkEnProxyAu.CheckedChanged, chkEnProxyAu2.CheckedChanged
        Dim isOn As Boolean = sender.Checked
        Dim names() As String
        ' TrimEnd maps an Edit tab name to the Create tab name, so one Select serves both tabs.
        Select Case sender.Name.TrimEnd("2"c)
            Case "chkVsp"
                ' This option works in reverse: when checked, the serial line settings are
                ' disabled.
                isOn = Not sender.Checked
                names = New String() {"lblBaud", "cboBaud", "lblDataBit", "cboDataBit", "lblParity", "cboParity", _
                 "lblStopBit", "cboStopBit", "lblFlow", "cboFlow"}
            Case "chkKa"
                names = New String() {"lblKaIf", "numKa", "lblKaIfSec", "numRep", "lblKaSec"}
            Case "chkSend"
                names = New String() {"numSend"}
            Case "chkProxy"
                names = New String() {"lblProxyType", "cboProxyType", "lblProxyAddr", "txtProxyAddr", "lblProxyPort", _
                 "txtProxyPort", "chkEnProxyAu", "chkProxyRedirect"}
            Case Else
                ' The remaining senders are the proxy authorization checkboxes, whose fields are
                ' enabled only while the proxy is on as well.
                isOn = sender.Checked AndAlso TabCtl(sender, "chkProxy").Checked
                names = New String() {"lblProxyUser", "txtProxyUser", "lblProxyPwd", "txtProxyPwd"}
        End Select
        For Each strName As String In names
            TabCtl(sender, strName).Enabled = isOn
        Next
        ' After the proxy option changes, the authorization handling runs again so the user and
        ' password fields follow both checkboxes. chkEnProxyAu does not start with "chkProxy", so
        ' this recursion stops after one call.
        If sender.Name.StartsWith("chkProxy") Then Options_CheckedChanged(TabCtl(sender, "chkEnProxyAu"), e)
    End Sub
#End Region
End Class
