' Builds connection definitions for COM ports from the form's controls, sends them to a service
' through SendCommand, and keeps a tree of the defined connections in step with the service's
' replies. Create and Update each read one set of controls and build colon-separated fields for
' port, protocol, network, proxy, security and signal lines. They join those fields with '#' into
' an ADD or MODIFY command that ends in '!', and they call SetReg only when the reply is 'OK!'.
' Edit works the other way: it loads a stored connection, looked up by its tree text, into the
' edit controls that Update later reads back. Each connection is a level-1 node whose Tag holds
' its type word and whose first child's Tag holds the port name. Delete and the command keys
' rebuild 'port [Type]' from these two values, so both must stay as Create sets them.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region "Button Click"
    'Create event
    Private Sub btnCreate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCreate.Click, btnUpdate.Click
        ' Both buttons share this handler, and the sender's Name picks the branch. A button whose
        ' Name matches neither Case falls through the Select and does nothing.
        Dim btn As Button
        ' Each of these strings holds one '#'-separated field of the command. A field that the
        ' chosen connection type doesn't set stays empty and is sent as an empty field.
        Dim strConnName As String = ""
        Dim strConnType As String = ""
        Dim strPortSettings As String = ""
        Dim strNetSettings As String = ""
        Dim strProxySettings As String = ""
        Dim strConnKey As String = ""
        Dim strSignLines As String = ""
        Dim strSecuritySettings As String = ""
        Dim strProtocolSettings As String = ""
        ' strNetLines is the client host list with its line breaks turned into '|', and it is used
        ' only in the client command. strNetSettings keeps the line breaks for SetReg.
        Dim strNetLines As String = ""
        'Get object
        btn = sender
        ' The port name from cboCom becomes part of the service key, which is why a port that is
        ' already in use is refused before any tree or command work.
        Select Case btn.Name
            Case "btnCreate"
                'Add port
                Dim strResult As String
                'First check whether the port exists.
                If isComExist(cboCom.Text) = True Then
                    MessageBox.Show("The port (" & cboCom.Text & ") already exists in system. Please select a different port name.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' This exit happens before tmrState is stopped, so no timer restart is needed
                    ' on this path.
                    Exit Sub
                End If
                'State changing timer
                tmrState.Stop()
                'Treeview item initialization.
                Dim tnRootNode As TreeNode
                Dim tnComNode As TreeNode
                Dim i As Integer
                'Get the string of node name, port setting, network setting and proxy setting, create node.
                tnRootNode = rNode.Nodes.Add(txtCreate.Text.Trim)
                ' The trimmed name is both the tree text and the name that SetReg stores the
                ' definition under.
                strConnName = txtCreate.Text.Trim
                If chkVsp.Checked = False Then
                    'Not use VSP, it's real connection.
                    tnComNode = tnRootNode.Nodes.Add("Local " & cboCom.Text & " [Real: " & cboBaud.Text & "," & _
                    cboParity.Text.Substring(0, 1) & "," & cboDataBit.Text & "," & cboStopBit.Text)
                    ' Real port string is "Real:port:baud,parity,data,stop[,X|,P]:emulation", for
                    ' example "Real:COM3:9600,N,8,1:0". Parity must have non-empty text for
                    ' Substring.
                    strPortSettings = "Real:" & cboCom.Text & ":" & cboBaud.Text & "," & cboParity.Text.Substring(0, 1) & "," & _
                    cboDataBit.Text & "," & cboStopBit.Text
                    ' Flow index 0 adds nothing, 1 adds ',X' and 2 adds ',P'. Each of these three
                    ' cases closes the node's bracket, e.g. 'Local COM3 [Real: 9600,N,8,1,X]'.
                    If cboFlow.SelectedIndex > 0 Then 'with flow control.
                        If cboFlow.SelectedIndex = 1 Then 'Xon/Xoff
                            tnComNode.Text &= ",X]"
                            strPortSettings &= ",X"
                        ElseIf cboFlow.SelectedIndex = 2 Then 'RTS/CTS
                            tnComNode.Text &= ",P]"
                            strPortSettings &= ",P"
                        End If
                    Else
                        tnComNode.Text &= "]"
                    End If
                    ' The baud-emulation digit is the last field. With Xon/Xoff and emulation on,
                    ' the port field reads 'Real:COM3:9600,N,8,1,X:1'.
                    strPortSettings += ":" & IIf(chkBaudEmulation.Checked = True, "1", "0")
                Else
                    'Use VSP.
                    tnComNode = tnRootNode.Nodes.Add("Local " & cboCom.Text & " [Virtual]")
                    ' A virtual port carries only its name and the emulation digit, e.g.
                    ' 'Virtual:COM5:0', and none of the serial parameters.
                    strPortSettings = "Virtual:" & cboCom.Text & ":" & IIf(chkBaudEmulation.Checked = True, "1", "0")
                End If
                ' DeleteConnection reads this Tag as the port half of the service key, so it must
                ' hold the bare port name.
                tnComNode.Tag = cboCom.Text
                tnComNode.Nodes.Add("Port status: Created")
                'Server
                If rbServer.Checked = True Then
                    ' Server children are added in a fixed order: port node, TCP port, net status,
                    ' protocol, max clients, active connections, encryption, authorization, sent,
                    ' received. Update rewrites children 6 and 7 by index, so it depends on this
                    ' order.
                    tnRootNode.Nodes.Add("Local TCP port: " & txtRemotePort.Text)
                    ' A checked chkConn shows Disconnected here and writes '1' as the first
                    ' protocol field below. Unchecked, it shows Listening and writes '0'.
                    tnRootNode.Nodes.Add("Net status: " & IIf(chkConn.Checked = True, "Disconnected", "Listening"))
                    tnRootNode.Nodes.Add("Protocol: " & IIf(rbRaw.Checked = True, "RAW", "TELNET"))
                    tnRootNode.Nodes.Add("Maximum client connection: " & txtMaxConn.Text)
                    tnRootNode.Nodes.Add("Active connections: 0")
                    tnRootNode.Nodes.Add("Encryption: " & IIf(chkEnEnc.Checked = True, "Enabled", "Disabled"))
                    tnRootNode.Nodes.Add("Authorization: " & IIf(chkReqPwd.Checked = True, "Enabled", "Disabled"))
                    tnRootNode.Nodes.Add("Sent: 0 Bytes")
                    tnRootNode.Nodes.Add("Received: 0 Bytes")
                    strConnType = "SERVER"
                    strConnKey = "Server"
                    ' Edit, Update and DeleteConnection all branch on or rebuild keys from this
                    ' type word, so it must be exactly "Server", "Client" or "UDP".
                    tnRootNode.Tag = "Server"
                    ' The server network field starts with an empty host, then port, Nagle digit
                    ' (checked writes "0"), keep-alive digit, and three intervals multiplied by
                    ' 1000. For example, port 4000, Nagle checked, keep-alive on, 10 and 1 in the
                    ' spinners and no-activity off give ':4000:0:1:10000:1000:0'.
                    strNetSettings = ":" & txtRemotePort.Text & ":" _
                    & IIf(chkNagle.Checked = True, "0", "1") & ":" _
                    & IIf(chkKa.Checked = True, "1", "0") & ":" _
                    & (numKa.Value * 1000) & ":" _
                    & (numRep.Value * 1000).ToString _
                    & IIf(chkNoAct.Checked, ":" & (numNoAct.Value * 1000).ToString, ":0")
                    If rbRaw.Checked = True Then 'Raw
                        ' The server RAW field is RAW:connect digit:max clients:read index:write
                        ' index. For example, chkConn off, 5 clients, read 0 and write 1 give
                        ' 'RAW:0:5:0:1'.
                        strProtocolSettings = "RAW:" & IIf(chkConn.Checked = True, "1", "0") & ":" _
                        & txtMaxConn.Text & ":" & cboRead.SelectedIndex.ToString & ":" & cboWrite.SelectedIndex.ToString
                    Else 'Telnet
                        ' The TELNET field always carries a fixed "1" third field. Then come the
                        ' notify digit, the ping interval times 1000 (or 0 when sending is off)
                        ' and the three server-side signal indexes.
                        strProtocolSettings = "TELNET:" & IIf(chkConn.Checked = True, "1", "0") & ":" _
                        & "1" & ":" _
                        & IIf(chkNotify.Checked = True, "1", "0") & ":" _
                        & IIf(chkSend.Checked = True, (numSend.Value * 1000).ToString, "0") & ":" _
                        & cboDsr2.SelectedIndex.ToString & ":" _
                        & cboCts2.SelectedIndex.ToString & ":" _
                        & cboCd2.SelectedIndex.ToString
                    End If
                    ' A server takes no proxy, so a fixed NONE field with empty address and user,
                    ' port 0 and redirect 0 is sent.
                    strProxySettings = "NONE::0:0::1:"
                ElseIf rbClient.Checked = True Then 'Client
                    strConnType = "CLIENT"
                    strConnKey = "Client"
                    tnRootNode.Tag = "Client"
                    strNetSettings = ""
                    Dim tnClientNode As TreeNode
                    'Get the 'idlist' items
                    If lvIpList.Items.Count > 0 Then
                        ' With a host list, each host gets a child that starts as Disconnected,
                        ' and the header counts 0 connected out of the list size.
                        tnClientNode = tnRootNode.Nodes.Add("Connected to 0 from " & lvIpList.Items.Count)
                        For i = 0 To lvIpList.Items.Count - 1
                            tnClientNode.Nodes.Add(lvIpList.Items(i).SubItems(0).Text & ":" & lvIpList.Items(i).SubItems(1).Text & " - Disconnected")
                            ' Each host adds one CRLF-terminated line,
                            ' 'host:port:nagle:keepalive:kaMs:repMs:noActMs'. The two branches
                            ' differ only in the last field, which is 0 when no-activity is off.
                            If chkNoAct.Checked = True Then
                                strNetSettings += (lvIpList.Items(i).SubItems(0).Text & ":" & lvIpList.Items(i).SubItems(1).Text) & _
                                ":" & IIf(chkNagle.Checked = True, "0", "1") & ":" & _
                                IIf(chkKa.Checked = True, "1", "0") & ":" & _
                                (numKa.Value * 1000) & ":" & (numRep.Value * 1000).ToString & ":" & (numNoAct.Value * 1000).ToString & vbCrLf
                            Else
                                strNetSettings += (lvIpList.Items(i).SubItems(0).Text & ":" & lvIpList.Items(i).SubItems(1).Text) & _
                                ":" & IIf(chkNagle.Checked = True, "0", "1") & ":" & _
                                IIf(chkKa.Checked = True, "1", "0") & ":" & _
                                (numKa.Value * 1000) & ":" & (numRep.Value * 1000).ToString & ":0" & vbCrLf
                            End If
                        Next
                    Else
                        ' Without a list, the host and port text boxes form a single line, and the
                        ' header reads 0 of 1.
                        tnClientNode = tnRootNode.Nodes.Add("Connected to 0 from 1")
                        tnClientNode.Nodes.Add(txtRemoteIP.Text.Trim & ":" & _
                        txtRemotePort.Text & " - Disconnected")
                        strNetSettings = (txtRemoteIP.Text.Trim & ":" & _
                        txtRemotePort.Text) & _
                        ":" & IIf(chkNagle.Checked = True, "0", "1") & ":" & _
                        IIf(chkKa.Checked = True, "1", "0") & ":" & _
                        (numKa.Value * 1000) & ":" & (numRep.Value * 1000).ToString & _
                        IIf(chkNoAct.Checked, ":" & (numNoAct.Value * 1000).ToString, ":0")
                    End If
                    ' Trim drops the CRLF after the last host line, so the '|' join that follows
                    ' has no trailing separator. Two hosts give 'a:4000:...|b:4001:...'.
                    strNetSettings = strNetSettings.Trim
                    strNetLines = strNetSettings.Replace(vbCrLf, "|")
                    ' Client children are port node, host list, protocol, encryption,
                    ' authorization, sent and received. Update writes children 3 and 4 by index
                    ' and relies on this order.
                    tnRootNode.Nodes.Add("Protocol: " & IIf(rbRaw.Checked = True, "RAW", "TELNET"))
                    If rbRaw.Checked = True Then 'Raw
                        ' Client RAW puts the reconnect text where the server puts the client
                        ' limit. The other fields match the server form.
                        strProtocolSettings = "RAW:" & IIf(chkConn.Checked = True, "1", "0") & ":" & txtRecon.Text & ":" & _
                        cboRead.SelectedIndex.ToString & ":" & cboWrite.SelectedIndex.ToString
                    Else 'Telnet
                        strProtocolSettings = "TELNET:" & IIf(chkConn.Checked = True, "1", "0") & ":" & _
                        "1" & ":" & _
                        IIf(chkNotify.Checked = True, "1", "0") & ":" & _
                        IIf(chkSend.Checked = True, (numSend.Value * 1000).ToString, "0") & ":" & _
                        cboDsr2.SelectedIndex.ToString & ":" & _
                        cboCts2.SelectedIndex.ToString & ":" & _
                        cboCd2.SelectedIndex.ToString
                    End If
                    'Get the proxy
                    If chkProxy.Checked = False Then
                        ' The proxy field is type:address:port:redirect:user:1:password. With the
                        ' proxy box unchecked the address and user are still sent, but under the
                        ' type NONE. A blank port becomes "0", and the password is ciphered only
                        ' when it is non-blank after trimming; otherwise the field is empty.
                        strProxySettings = "NONE:" & txtProxyAddr.Text.Trim & ":" & _
                        IIf(txtProxyPort.Text.Trim.Length > 0, txtProxyPort.Text.Trim, "0") & ":" & _
                        IIf(chkProxyRedirect.Checked = True, "1", "0") & ":" & _
                        txtProxyUser.Text.Trim & ":" & "1:" & _
                        IIf(txtProxyPwd.Text.Trim.Length > 0, xorCipher(txtProxyPwd.Text, 255), "")
                    Else
                        ' The checked case sends the combo's text as the proxy type, and every
                        ' other part is built exactly as in the NONE case.
                        strProxySettings = cboProxyType.Text & ":" & txtProxyAddr.Text.Trim & ":" & _
                        IIf(txtProxyPort.Text.Trim.Length > 0, txtProxyPort.Text.Trim, "0") & ":" & _
                        IIf(chkProxyRedirect.Checked = True, "1", "0") & ":" & _
                        txtProxyUser.Text.Trim & ":" & "1:" & _
                        IIf(txtProxyPwd.Text.Trim.Length > 0, xorCipher(txtProxyPwd.Text, 255), "")
                    End If
                    tnRootNode.Nodes.Add("Encryption: " & IIf(chkEnEnc.Checked = True, "Enabled", "Disabled"))
                    tnRootNode.Nodes.Add("Authorization: " & IIf(chkReqPwd.Checked = True, "Enabled", "Disabled"))
                    tnRootNode.Nodes.Add("Sent: 0 Bytes")
                    tnRootNode.Nodes.Add("Received: 0 Bytes")
                ElseIf rbUdp.Checked = True Then 'UDP
                    strConnType = "UDP"
                    strConnKey = "UDP"
                    tnRootNode.Tag = "UDP"
                    ' The UDP network field is remote host:remote port:local port, and the local
                    ' port falls back to the remote one when its box is unchecked, e.g.
                    ' 'host:4000:4000'.
                    strNetSettings = txtRemoteIP.Text.Trim & ":" & _
                        txtRemotePort.Text & ":" & _
                    IIf(chkLocalPort.Checked = True, txtLocalPort.Text, txtRemotePort.Text)
                    tnRootNode.Nodes.Add("Server address: " & txtRemoteIP.Text & ":" & _
                    txtRemotePort.Text)
                    tnRootNode.Nodes.Add("Listening port: " & _
                    IIf(chkLocalPort.Checked = True, txtLocalPort.Text, txtRemotePort.Text))
                    tnRootNode.Nodes.Add("Net status: Connected")
                    tnRootNode.Nodes.Add("Protocol: " & IIf(rbRaw.Checked = True, "RAW", "TELNET"))
                    'Write raw/read
                    Dim strWR As String = ""
                    ' strWR folds the two combos into one digit. Read 0/write 0 gives "0", read
                    ' 0/write other gives "1", read other/write 0 gives "2", and both non-zero
                    ' give "3". Any non-zero index counts the same as 1.
                    If cboRead.SelectedIndex = 0 Then 'onNewConnection.write
                        If cboWrite.SelectedIndex = 0 Then 'onRead
                            strWR = "0"
                        Else
                            strWR = "1"
                        End If
                    Else
                        If cboWrite.SelectedIndex = 0 Then 'onRead
                            strWR = "2"
                        Else
                            strWR = "3"
                        End If
                    End If
                    ' The UDP protocol field is always RAW: pause text, the strWR digit and the
                    ' pause-type index, e.g. 'RAW:100:2:0'.
                    strProtocolSettings = "RAW:" & txtUdpCon.Text & ":" & strWR & ":" & cboUdpCon.SelectedIndex
                    ' UDP sends a fixed NONE proxy field, like the server.
                    strProxySettings = "NONE::0:0::1"
                    tnRootNode.Nodes.Add("Encryption: " & IIf(chkEnEnc.Checked = True, "Enabled", "Disabled"))
                    tnRootNode.Nodes.Add("Authorization: " & IIf(chkReqPwd.Checked = True, "Enabled", "Disabled"))
                    tnRootNode.Nodes.Add("Sent: 0 Bytes")
                    tnRootNode.Nodes.Add("Received: 0 Bytes")
                End If
                ' Security is encryption part:authorization part. With only a password it reads
                ' ':auth.dll^<ciphered>'. With both boxes off only ':' is left, and the next check
                ' turns that into NONE.
                strSecuritySettings = IIf(chkEnEnc.Checked = True, "crypt.dll", "") & ":" & IIf(chkReqPwd.Checked = True, "auth.dll^" & xorCipher(txtReqPwd.Text, 255), "")
                If strSecuritySettings.Trim = ":" Then
                    strSecuritySettings = "NONE"
                End If
                ' Signal lines are the six DSR/CTS/CD indexes for the two local sets, joined by
                ' colons, e.g. '0:1:0:0:0:0'. A combo with no selection writes -1.
                strSignLines = cboDsr0.SelectedIndex.ToString & ":" & _
                cboCts0.SelectedIndex.ToString & ":" & _
                cboCd0.SelectedIndex.ToString & ":" & _
                cboDsr1.SelectedIndex.ToString & ":" & _
                cboCts1.SelectedIndex.ToString & ":" & _
                cboCd1.SelectedIndex.ToString
                ' The key is 'port [Type]', e.g. 'COM3 [Server]'. It is the same form that
                ' DeleteConnection rebuilds from the node Tags.
                strConnKey = cboCom.Text & " [" & strConnKey & "]"
                Dim strCmd As String = ""
                ' The client command carries the '|'-joined host lines so the command holds no
                ' line breaks. Every other type sends strNetSettings, which has none.
                If rbClient.Checked = True Then
                    'combine the commands
                    strCmd = "ADD " & strConnKey & "#" & _
                    strConnType & "#" & _
                    strPortSettings & "#" & _
                    strProtocolSettings & "#" & _
                    strNetLines & "#" & _
                    strProxySettings & "#" & _
                    strSecuritySettings & "#" & _
                    strSignLines & "!"
                Else
                    'combine the commands
                    strCmd = "ADD " & strConnKey & "#" & _
                    strConnType & "#" & _
                    strPortSettings & "#" & _
                    strProtocolSettings & "#" & _
                    strNetSettings & "#" & _
                    strProxySettings & "#" & _
                    strSecuritySettings & "#" & _
                    strSignLines & "!"
                End If
                ' SendCommand's reply is compared as exact text. "OK!" and "ERROR!" each get their
                ' own branch, and any other reply is shown to the user.
                strResult = SendCommand(strCmd)
                ' On OK!, SetReg stores the definition under the tree name with the CRLF form of
                ' the host list, the new node becomes selected, and the event is logged.
                If strResult = "OK!" Then
                    'make the current selected node
                    SetReg(strConnName, strConnType, strNetSettings, strPortSettings, strProtocolSettings, strProxySettings, strSecuritySettings, strSignLines)
                    tv.SelectedNode = tnRootNode
                    ' The port box moves on by one so the next Create suggests a fresh port, e.g.
                    ' 4000 becomes "4001". This assumes the text is a whole number.
                    txtRemotePort.Text = (CInt(txtRemotePort.Text) + 1).ToString
                    WriteLog("Add " & strConnName & " successfully.")
                ElseIf strResult = "ERROR!" Then
                    'remove from treeview
                    rNode.Nodes.Remove(tnRootNode)
                    WriteLog("Cannot add the defined connection: " & strConnName & ".")
                    MessageBox.Show("Cannot add the defined connection.", "Add connection error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    ' Any other reply also drops the node and is shown with the reply text, but it
                    ' is not logged.
                    rNode.Nodes.Remove(tnRootNode)
                    MessageBox.Show("Add connection error occurs." & vbCrLf & strResult, "Add connection error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                ' The state timer is restarted whatever the reply, matching the stop made before
                ' the tree was touched.
                tmrState.Start()
            Case "btnUpdate"
                'Modify port
                tmrState.Stop()
                ' The button stays disabled while the command runs. It is re-enabled once the
                ' reply is back, or straight away when the selection is the root.
                btnUpdate.Enabled = False
                strConnName = txtUpdate.Text.Trim
                ' The root node is level 0. Any deeper selection is resolved to its connection
                ' node by SelectedConnection.
                Dim intLevel As Int16 = tv.SelectedNode.Level
                Dim tnSelectedNode As TreeNode
                Dim strOldConnKey As String = ""
                Dim strOldPort As String = ""
                Dim strResult As String
                Dim strCmd As String
                Dim intIndex As Integer
                If intLevel > 0 Then
                    tnSelectedNode = SelectedConnection()
                    ' The first child's text is 'Local <port> [...]', so the second
                    ' space-separated word is the old port name. 'Local COM3 [Virtual]' gives
                    ' 'COM3'.
                    strOldPort = Split(tnSelectedNode.Nodes(0).Text, " ")(1).Trim
                    'Create exact connection form.
                    If chkVsp2.Checked = False Then
                        'Not use VSP, it's real connection.
                        strPortSettings = "Real:" & cboCom2.Text & ":" & cboBaud2.Text & "," & _
                        cboParity2.Text.Substring(0, 1) & "," & _
                        cboDataBit2.Text & "," & cboStopBit2.Text & Choose(cboFlow2.SelectedIndex + 1, "", ",X", ",P")
                        ' Choose is 1-based, so flow index 0, 1 and 2 add "", ",X" and ",P". An
                        ' index of -1 makes Choose return Nothing, which adds nothing.
                        strPortSettings += ":" & IIf(chkBaudEmulation2.Checked = True, "1", "0")
                    Else
                        'Use VSP.
                        strPortSettings = "Virtual:" & cboCom2.Text & ":" & IIf(chkBaudEmulation2.Checked = True, "1", "0")
                    End If
                    If rbServer2.Checked = True Then
                        ' Children 6 and 7 are the server's encryption and authorization lines in
                        ' Create's order. Their text changes here before the service replies.
                        tnSelectedNode.Nodes(6).Text = "Encryption: " & IIf(chkEnEnc2.Checked = True, "Enabled", "Disabled")
                        tnSelectedNode.Nodes(7).Text = "Authorization: " & IIf(chkReqPwd2.Checked = True, "Enabled", "Disabled")
                        strConnType = "SERVER"
                        strConnKey = "Server"
                        ' The old key pairs the port read from the tree with the type word of the
                        ' radio now checked.
                        strOldConnKey = strOldPort & " [Server]"
                        strNetSettings = ":" & txtRemotePort2.Text & ":" _
                        & IIf(chkNagle2.Checked = True, "0", "1") & ":" _
                        & IIf(chkKa2.Checked = True, "1", "0") & ":" _
                        & (numKa2.Value * 1000) & ":" _
                        & (numRep2.Value * 1000).ToString & _
                        IIf(chkNoAct2.Checked, ":" & (numNoAct2.Value * 1000).ToString, ":0")
                        If rbRaw2.Checked = True Then 'Raw
                            strProtocolSettings = "RAW:" & IIf(chkConn2.Checked = True, "1", "0") & ":" & _
                            txtMaxConn2.Text & ":" & _
                            cboRead2.SelectedIndex.ToString & ":" & _
                            cboWrite2.SelectedIndex.ToString
                        Else 'Telnet
                            strProtocolSettings = "TELNET:" & IIf(chkConn2.Checked = True, "1", "0") & ":" _
                            & "1" & ":" _
                            & IIf(chkNotify2.Checked = True, "1", "0") & ":" _
                            & IIf(chkSend2.Checked = True, (numSend2.Value * 1000).ToString, "0") & ":" _
                            & cboDsr22.SelectedIndex.ToString & ":" _
                            & cboCts22.SelectedIndex.ToString & ":" _
                            & cboCd22.SelectedIndex.ToString
                        End If
                        ' As in Create, a server sends the fixed NONE proxy field.
                        strProxySettings = "NONE::0:0::1:"
                    ElseIf rbClient2.Checked = True Then 'Client
                        strConnType = "CLIENT"
                        strConnKey = "Client"
                        strOldConnKey = strOldPort & " [Client]"
                        strNetSettings = ""
                        If lvIpList2.Items.Count > 0 Then
                            For intIndex = 0 To lvIpList2.Items.Count - 1
                                ' Every host line ends in CRLF, and the Trim below removes the
                                ' last one. Unlike Create, no tree children are rebuilt for the
                                ' hosts.
                                strNetSettings += (lvIpList2.Items(intIndex).SubItems(0).Text & ":" & lvIpList2.Items(intIndex).SubItems(1).Text) & _
                                ":" & IIf(chkNagle2.Checked = True, "0", "1") & ":" & _
                                IIf(chkKa2.Checked = True, "1", "0") & ":" & _
                                (numKa2.Value * 1000) & ":" & _
                                (numRep2.Value * 1000).ToString & _
                                IIf(chkNoAct2.Checked, ":" & (numNoAct2.Value * 1000).ToString, ":0") & vbCrLf
                            Next
                        Else
                            strNetSettings = (txtRemoteIp2.Text.Trim & ":" & txtRemotePort2.Text) & _
                            ":" & IIf(chkNagle2.Checked = True, "0", "1") & ":" & _
                            IIf(chkKa2.Checked = True, "1", "0") & ":" & (numKa2.Value * 1000) & ":" & _
                            (numRep2.Value * 1000).ToString & _
                            IIf(chkNoAct2.Checked, ":" & (numNoAct2.Value * 1000).ToString, ":0")
                        End If
                        strNetSettings = strNetSettings.Trim
                        ' Line breaks become '|' for the command, while strNetSettings keeps them
                        ' for SetReg and the settings object.
                        strNetLines = strNetSettings.Replace(vbCrLf, "|")
                        If rbRaw2.Checked = True Then 'Raw
                            strProtocolSettings = "RAW:" & IIf(chkConn2.Checked = True, "1", "0") & ":" & txtRecon2.Text & ":" & _
                            cboRead2.SelectedIndex.ToString & ":" & _
                            cboWrite2.SelectedIndex.ToString
                        Else 'Telnet
                            strProtocolSettings = "TELNET:" & IIf(chkConn2.Checked = True, "1", "0") & ":" & _
                            "1" & ":" & _
                            IIf(chkNotify2.Checked = True, "1", "0") & ":" & _
                            IIf(chkSend2.Checked = True, (numSend2.Value * 1000).ToString, "0") & ":" & _
                            cboDsr22.SelectedIndex.ToString & ":" & _
                            cboCts22.SelectedIndex.ToString & ":" & _
                            cboCd22.SelectedIndex.ToString
                        End If
                        If chkProxy2.Checked = True Then
                            ' Here the password is trimmed before ciphering, and the other proxy
                            ' parts follow Create's field order.
                            strProxySettings = cboProxyType2.Text & ":" & txtProxyAddr2.Text.Trim & ":" & _
                            IIf(txtProxyPort2.Text.Trim.Length > 0, txtProxyPort2.Text.Trim, "0") & ":" & _
                            IIf(chkProxyRedirect2.Checked = True, "1", "0") & ":" & _
                            txtProxyUser2.Text.Trim & ":" & "1:" & _
                            IIf(txtProxyPwd2.Text.Trim.Length > 0, xorCipher(txtProxyPwd2.Text.Trim, 255), "")
                        Else
                            strProxySettings = "NONE:" & txtProxyAddr2.Text.Trim & ":" & _
                            IIf(txtProxyPort2.Text.Trim.Length > 0, txtProxyPort2.Text.Trim, "0") & ":" & _
                            IIf(chkProxyRedirect2.Checked = True, "1", "0") & ":" & _
                            txtProxyUser2.Text.Trim & ":" & "1:" & _
                            IIf(txtProxyPwd2.Text.Trim.Length > 0, xorCipher(txtProxyPwd2.Text.Trim, 255), "")
                        End If
                        ' Children 3 and 4 are the client's encryption and authorization lines in
                        ' Create's order.
                        tnSelectedNode.Nodes(3).Text = "Encryption: " & IIf(chkEnEnc2.Checked = True, "Enabled", "Disabled")
                        tnSelectedNode.Nodes(4).Text = "Authorization: " & IIf(chkReqPwd2.Checked = True, "Enabled", "Disabled")
                    ElseIf rbUdp2.Checked = True Then 'UDP
                        strConnType = "UDP"
                        strConnKey = "UDP"
                        strOldConnKey = strOldPort & " [UDP]"
                        strNetSettings = txtRemoteIp2.Text.Trim & ":" & _
                        txtRemotePort2.Text & ":" & _
                        IIf(chkLocalPort2.Checked = True, txtLocalPort2.Text, txtRemotePort2.Text)
                        'Write raw/read
                        Dim strWR As String = ""
                        If cboRead2.SelectedIndex = 0 Then 'onNewConnection.write
                            If cboWrite2.SelectedIndex = 0 Then 'onRead
                                strWR = "0"
                            Else
                                strWR = "1"
                            End If
                        Else
                            If cboWrite2.SelectedIndex = 0 Then 'onRead
                                strWR = "2"
                            Else
                                strWR = "3"
                            End If
                        End If
                        ' Same field layout as Create's UDP protocol field, with the same strWR
                        ' digit.
                        strProtocolSettings = "RAW:" & txtUdpCon2.Text & ":" & strWR & ":" & cboUdpCon2.SelectedIndex
                        strProxySettings = "NONE::0:0::1"
                        ' Children 1 and 2 are the UDP server address and listening port. The net
                        ' status, protocol and counters are left as they are.
                        tnSelectedNode.Nodes(1).Text = "Server address: " & txtRemoteIp2.Text & ":" & _
                        txtRemotePort2.Text
                        tnSelectedNode.Nodes(2).Text = "Listening port: " & _
                        IIf(chkLocalPort2.Checked = True, txtLocalPort2.Text, txtRemotePort2.Text)
                    End If
                    ' The security string is built as in Create. An all-off result becomes NONE
                    ' just below.
                    strSecuritySettings = IIf(chkEnEnc2.Checked = True, "crypt.dll", "") & ":" & IIf(chkReqPwd2.Checked = True, "auth.dll^" & xorCipher(txtReqPwd2.Text, 255), "")
                    strSignLines = cboDsr02.SelectedIndex.ToString & ":" & _
                    cboCts02.SelectedIndex.ToString & ":" & _
                    cboCd02.SelectedIndex.ToString & ":" & _
                    cboDsr12.SelectedIndex.ToString & ":" & _
                    cboCts12.SelectedIndex.ToString & ":" & _
                    cboCd12.SelectedIndex.ToString
                    If strSecuritySettings.Trim = ":" Then
                        strSecuritySettings = "NONE"
                    End If
                    'get new connection name
                    strConnKey = cboCom2.Text & " [" & strConnKey & "]"
                    strCmd = ""
                    'combine the commands
                    'for CLIENT, the net settings are built from the lvIpList2 items.
                    If rbClient2.Checked = True Then
                        ' MODIFY sends the old key first and the new key second, so the service
                        ' can find the existing connection even when the port or type changed.
                        strCmd = "MODIFY " & strOldConnKey & "#" & _
                        strConnKey & "#" & _
                        strConnType & "#" & _
                        strPortSettings & "#" & _
                        strProtocolSettings & "#" & _
                        strNetLines & "#" & _
                        strProxySettings & "#" & _
                        strSecuritySettings & "#" & _
                        strSignLines & "!"
                    Else
                        strCmd = "MODIFY " & strOldConnKey & "#" & _
                        strConnKey & "#" & _
                        strConnType & "#" & _
                        strPortSettings & "#" & _
                        strProtocolSettings & "#" & _
                        strNetSettings & "#" & _
                        strProxySettings & "#" & _
                        strSecuritySettings & "#" & _
                        strSignLines & "!"
                    End If
                    strResult = SendCommand(strCmd)
                    ' The button is re-enabled as soon as the reply is in, whatever its text.
                    btnUpdate.Enabled = True
                    If strResult = "OK!" Then
                        'Title is changed.
                        If strOldConnKey.ToUpper <> strConnKey.ToUpper Then
                            'if real port is changed, we shall change reg
                            RemoveRegMainKey(strOldConnKey)
                        End If
                        'modify the name of the item
                        Dim udt As New vCom
                        ' txtUpdate holds the tree text that Edit copied in, unless the user
                        ' changed it.
                        udt.regMainKey = txtUpdate.Text.Trim
                        ' The node keeps its type word as Create wrote it, "Server", "Client" or "UDP".
                        udt.connType = tnSelectedNode.Tag
                        udt.netSettings = strNetSettings
                        udt.portSettings = strPortSettings
                        udt.protocolSettings = strProtocolSettings
                        udt.proxySettings = strProxySettings
                        udt.securitySettings = strSecuritySettings
                        udt.signLines = strSignLines
                        ' ModifyTvNode receives the selected node and the settings just accepted
                        ' by the service.
                        ModifyTvNode(tnSelectedNode, udt)
                        'Register
                        SetReg(strConnName, strConnType, strNetSettings, strPortSettings, _
                        strProtocolSettings, strProxySettings, strSecuritySettings, strSignLines)
                        ' SetReg stores the settings under the name from txtUpdate, the same name
                        ' Create used.
                        WriteLog("Update " & strConnName & " over.")
                    ElseIf strResult = "ERROR!" Then
                        WriteLog("Modify the defined connection: " & strConnName & " error occurs.")
                        ' On ERROR! the event is logged and shown. Any other reply is only shown,
                        ' with its text.
                        MessageBox.Show("Modify the defined connection error occurs.", "Modification error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Unknown error occurs." & vbCrLf & strResult, "Modification error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    ' A root-level selection sends nothing and only re-enables the button.
                    btnUpdate.Enabled = True
                End If
                ' The timer restarts for both the selected and the root-level paths.
                tmrState.Start()
        End Select
    End Sub
#End Region
#Region "Toolbar and Menu Click"
    ''' <summary>
    ''' The connection node of the selection: levels 1 to 3 resolve to it; Nothing for the root or
    ''' no selection.
    ''' </summary>
    Private Function SelectedConnection() As TreeNode
        ' With nothing selected, Nothing is returned, so every caller checks for Nothing before
        ' use.
        If tv.SelectedNode Is Nothing Then Return Nothing
        Select Case tv.SelectedNode.Level
            Case 1
                Return tv.SelectedNode
            Case 2
                Return tv.SelectedNode.Parent
            Case 3
                Return tv.SelectedNode.Parent.Parent
        End Select
        ' Level 0, the root, falls through to here.
        Return Nothing
    End Function

    'Edit event
    Private Sub tbtnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbtnEdit.Click, cmEdit.Click
        ' Edit, Delete and the context menu all work on the resolved connection node, so a child
        ' row selects its whole connection.
        Dim tnConn As TreeNode = SelectedConnection()
        If tnConn Is Nothing Then Exit Sub
        ' The stored settings are looked up by the tree text, the same name SetReg stored them
        ' under.
        Dim cPort As vCom = GetRegCom(tnConn.Text)
        Dim thisCom As clsCom
        ' The type word in the node Tag picks the loader. Every tag other than Server or Client is
        ' loaded as UDP.
        Select Case tnConn.Tag
            Case "Server"
                thisCom = GetServerCOM(cPort)
            Case "Client"
                thisCom = GetClientCOM(cPort)
            Case Else
                thisCom = GetUdpCOM(cPort)
        End Select
        ' The edit tab comes to the front before its controls are filled.
        tabMain.SelectedTab = tpEditMain
        rbServer2.Checked = (tnConn.Tag = "Server")
        rbClient2.Checked = (tnConn.Tag = "Client")
        rbUdp2.Checked = (tnConn.Tag = "UDP")
        'Port
        If Not cboCom2.Items.Contains(thisCom.Name) Then cboCom2.Items.Add(thisCom.Name)
        cboCom2.SelectedItem = thisCom.Name
        chkVsp2.Checked = thisCom.isVirtual
        chkBaudEmulation2.Checked = thisCom.isBaudEmulation
        ' Baud, parity, data bits, stop bits and flow are loaded only for a real port. For a
        ' virtual port the combos keep their earlier values.
        If Not thisCom.isVirtual Then
            cboBaud2.SelectedItem = thisCom.BaudRate
            cboParity2.SelectedItem = thisCom.Parity
            cboDataBit2.SelectedItem = thisCom.DataBits
            cboStopBit2.SelectedItem = thisCom.StopBits
            cboFlow2.SelectedItem = thisCom.FlowControl
        End If
        ' Any protocol other than TELNET selects Raw.
        rbRaw2.Checked = (thisCom.Protocol <> "TELNET")
        rbTelnet2.Checked = (thisCom.Protocol = "TELNET")
        'Signal lines
        cboDsr02.SelectedIndex = thisCom.DSR0
        cboCts02.SelectedIndex = thisCom.CTS0
        cboCd02.SelectedIndex = thisCom.CD0
        cboDsr12.SelectedIndex = thisCom.DSR1
        cboCts12.SelectedIndex = thisCom.CTS1
        cboCd12.SelectedIndex = thisCom.CD1
        cboDsr22.SelectedIndex = thisCom.DSR2
        cboCts22.SelectedIndex = thisCom.CTS2
        cboCd22.SelectedIndex = thisCom.CD2
        'Security
        chkEnEnc2.Checked = (thisCom.CryptDLL.Length > 0)
        chkReqPwd2.Checked = (thisCom.AuthDLL.Length > 0)
        txtReqPwd2.Text = thisCom.AuthPwd
        If TypeOf thisCom Is clsUdpCom Then
            Dim udpCom As clsUdpCom = thisCom
            txtRemoteIp2.Text = udpCom.RemoteHost
            txtRemotePort2.Text = udpCom.RemotePort
            chkLocalPort2.Checked = (udpCom.LocalPort <> udpCom.RemotePort)
            txtLocalPort2.Text = udpCom.LocalPort
            txtUdpCon2.Text = udpCom.Pause
            ' The access digit is 2*(read<>0) + (write<>0).
            cboRead2.SelectedIndex = udpCom.AccessRight \ 2
            cboWrite2.SelectedIndex = udpCom.AccessRight Mod 2
            cboUdpCon2.SelectedIndex = udpCom.PauseType
        Else
            ' Server and client share these TCP and protocol settings under the same names.
            Dim tcpCom As Object = thisCom
            chkNagle2.Checked = tcpCom.isDisableNagle
            chkKa2.Checked = tcpCom.isKeepAlive
            numKa2.Value = tcpCom.KaInterval
            numRep2.Value = tcpCom.KaReInterval
            ' A no-activity interval of 0 leaves the box unchecked, and the spinner keeps its
            ' previous value.
            chkNoAct2.Checked = (tcpCom.NoActivityInterval > 0)
            If chkNoAct2.Checked Then numNoAct2.Value = tcpCom.NoActivityInterval
            ' The connect box is checked when isOpen is false.
            chkConn2.Checked = Not tcpCom.isOpen
            cboRead2.SelectedIndex = thisCom.PortReadRightIndex
            cboWrite2.SelectedIndex = thisCom.PortWriteRightIndex
            chkNotify2.Checked = tcpCom.TelnetNotify
            ' A ping interval of 0 leaves the send box unchecked and the spinner unchanged.
            chkSend2.Checked = (tcpCom.TelnetPingInterval > 0)
            If chkSend2.Checked Then numSend2.Value = tcpCom.TelnetPingInterval
        End If
        If TypeOf thisCom Is clsServerCom Then
            Dim serverCom As clsServerCom = thisCom
            ' A server's TCP port goes into the same port box that the server branch of Update
            ' reads.
            txtRemotePort2.Text = serverCom.TcpPort
            txtMaxConn2.Text = serverCom.MaxConnections
        ElseIf TypeOf thisCom Is clsClientCom Then
            Dim clientCom As clsClientCom = thisCom
            lvIpList2.Items.Clear()
            ' Each entry is split at ':' into host and port, and these become the two columns that
            ' Update reads as SubItems(0) and (1).
            For Each strHost As String In clientCom.RemoteList
                lvIpList2.Items.Add(Split(strHost, ":")(0)).SubItems.Add(Split(strHost, ":")(1))
            Next
            txtRecon2.Text = clientCom.ReconnectionInterval
            chkProxy2.Checked = clientCom.isProxy
            ' The proxy type combo is set only when a proxy is in use, while the other proxy boxes
            ' are always filled.
            If clientCom.isProxy Then cboProxyType2.SelectedItem = clientCom.ProxyType
            txtProxyAddr2.Text = clientCom.ProxyServer
            txtProxyPort2.Text = clientCom.ProxyPort
            chkProxyRedirect2.Checked = clientCom.isRedirect
            chkEnProxyAu2.Checked = clientCom.isEnableProxyAuthorization
            txtProxyUser2.Text = clientCom.ProxyUser
            txtProxyPwd2.Text = clientCom.ProxyPassword
        End If
        ' CheckTelnet runs after the protocol radios are set.
        CheckTelnet(rbTelnet2)
        ' Update reads the connection name from this box, so it must be filled last with the node
        ' text.
        txtUpdate.Text = tnConn.Text
    End Sub

    'Delete event
    Private Sub tbtnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbtnDelete.Click, cmDelete.Click
        Dim tnConn As TreeNode = SelectedConnection()
        If tnConn IsNot Nothing Then DeleteConnection(tnConn)
    End Sub

    'Delete all event
    Private Sub tbtnDeleteAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbtnDeleteAll.Click, cmDelAll.Click
        ' The nodes are copied out first because each successful delete removes a node from
        ' rNode.Nodes during the loop. With no connections the array is empty and nothing is sent.
        Dim tnConns(rNode.Nodes.Count - 1) As TreeNode
        rNode.Nodes.CopyTo(tnConns, 0)
        For Each tnConn As TreeNode In tnConns
            ' Each connection is deleted on its own, so a refused delete leaves only that node and
            ' the loop goes on.
            DeleteConnection(tnConn)
        Next
    End Sub

    ''' <summary>
    ''' Sends the service a DELETE for the connection's key, its port name and type as ADD sent it,
    ''' as "COM3 [Server]". Only on OK! the node and the registry key go.
    ''' </summary>
    Private Sub DeleteConnection(ByVal tnConn As TreeNode)
        Dim strConnName As String = tnConn.Text
        ' The key joins the port name from the first child's Tag with the type word from the
        ' node's Tag, e.g. 'DELETE COM3 [Server]!'.
        Dim strResult As String = SendCommand("DELETE " & tnConn.Nodes(0).Tag & " [" & tnConn.Tag & "]!")
        If strResult = "OK!" Then
            rNode.Nodes.Remove(tnConn)
            ' The registry key removed is the tree text, which is the name Create stored it under.
            RemoveRegMainKey(strConnName)
            WriteLog("Delete " & strConnName & " successfully.")
        ElseIf strResult = "ERROR!" Then
            WriteLog("Cannot delete the defined connection: " & strConnName & ".")
            MessageBox.Show("Cannot delete the defined connection.", "Delete connection error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' A reply that is neither OK! nor ERROR! is shown with its text but not logged, and
            ' the node stays.
            MessageBox.Show("Delete connection error occurs." & vbCrLf & strResult, "Delete connection error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    'Help event: no help file ships with the program.
    Private Sub tbtnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbtnHelp.Click
        ' The help is a fixed message box that uses the form's title as its caption.
        MessageBox.Show("Create: choose the connection type, the serial port and the settings on the Create Connection tab, then click ""Create connection""." & vbCrLf & vbCrLf & _
         "Edit: select a connection in the tree and click ""Edit"", change its settings on the Edit Connection tab, then click ""Update""." & vbCrLf & vbCrLf & _
         "Delete: select a connection and click ""Delete"", or click ""Delete all"" to remove every connection." & vbCrLf & vbCrLf & _
         "The tree's context menu does the same and expands or collapses the tree.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    'Exit event
    Private Sub tbtnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbtnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The expand and collapse commands work on the whole tree, not only the selected connection.
    ''' </summary>
    Private Sub cmExpand_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmExpand.Click
        tv.ExpandAll()
    End Sub

    Private Sub cmCollapse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmCollapse.Click
        tv.CollapseAll()
    End Sub
#End Region
End Class
