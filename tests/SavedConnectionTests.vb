''' <summary>
''' Checks that connections outlive the window that made them: a fresh window lists what the
''' registry holds, an Edit followed by an unchanged Update sends the same fields as the ADD did,
''' and Delete and Delete all reach the service, registry and tree. Helpers fill the creation tab
''' for each mode. SaveConnection instead writes registry values directly, to reach states the
''' window does not produce, such as short settings or a key the service never saw. Tests that write
''' such keys remove them themselves, because the registry and the service's table are shared by the
''' whole collection.
''' </summary>
<Collection("App")>
Public Class SavedConnectionTests

    ''' <summary>
    ''' Returns to the creation tab before filling it; with isVirtual False the port is created as a
    ''' real one.
    ''' </summary>
    Private Shared Sub CreateServer(ByVal main As frmMain, ByVal port As String, ByVal tcpPort As String, Optional ByVal isVirtual As Boolean = True)
        main.tabMain.SelectedTab = main.tpCreateMain
        main.chkVsp.Checked = isVirtual
        main.cboCom.SelectedItem = port
        main.rbServer.Checked = True
        main.txtRemotePort.Text = tcpPort
        main.btnCreate.PerformClick()
    End Sub

    Private Shared Sub CreateClient(ByVal main As frmMain, ByVal port As String)
        main.chkVsp.Checked = True
        main.cboCom.SelectedItem = port
        main.rbClient.Checked = True
        ' Clears the host list so that rows from an earlier create in the same window are not sent
        ' again. Each Add returns the new row, and SubItems.Add fills its port column.
        main.lvIpList.Items.Clear()
        main.lvIpList.Items.Add("hostA").SubItems.Add("4100")
        main.lvIpList.Items.Add("hostB").SubItems.Add("4101")
        main.btnCreate.PerformClick()
    End Sub

    ''' <summary>
    ''' Only the remote host and port are set here; chkLocalPort and the other UDP controls keep
    ''' whatever the window already holds.
    ''' </summary>
    Private Shared Sub CreateUdp(ByVal main As frmMain, ByVal port As String, ByVal remotePort As String)
        main.chkVsp.Checked = True
        main.cboCom.SelectedItem = port
        main.rbUdp.Checked = True
        main.txtRemoteIP.Text = "hostU"
        main.txtRemotePort.Text = remotePort
        main.btnCreate.PerformClick()
    End Sub

    ''' <summary>
    ''' Edit, then Update without changes; returns what the ADD and the MODIFY sent after the key.
    ''' </summary>
    Private Shared Function EditAndUpdate(ByVal main As frmMain, ByVal key As String) As String()
        ' Selects the connection's first child rather than the connection itself, so Edit has to
        ' find the connection from a child node.
        main.tv.SelectedNode = AppFixture.ConnectionNode(main, key).Nodes(0)
        main.tbtnEdit.PerformClick()
        main.btnUpdate.PerformClick()
        Dim added As String = AppFixture.WaitForService("ADD " & key & "#")
        ' The pattern needs the same key twice, so an Update that renamed the connection would
        ' match nothing and fail after five seconds.
        Dim modified As String = AppFixture.WaitForService("MODIFY " & key & "#" & key & "#")
        ' Take the key "COM14 [Server]". Cutting "ADD COM14 [Server]" from one line and "MODIFY
        ' COM14 [Server]#COM14 [Server]" from the other leaves "#SERVER#... -> OK!" from both, so
        ' the two strings are equal only when every field and the reply match.
        Return New String() {added.Substring(("ADD " & key).Length), modified.Substring(("MODIFY " & key & "#" & key).Length)}
    End Function

    ''' <summary>
    ''' Writes a connection straight into the registry, under the fixture's temporary path. Nothing
    ''' reaches the service, so its table lacks the key.
    ''' </summary>
    Private Shared Sub SaveConnection(ByVal name As String, ByVal connType As String, ByVal netSettings As String, ByVal portSettings As String, ByVal protocolSettings As String)
        Using key As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\PriteVo\" & name)
            key.SetValue("connType", connType)
            key.SetValue("netSettings", netSettings)
            key.SetValue("portSettings", portSettings)
            key.SetValue("protocolSettings", protocolSettings)
            key.SetValue("proxySettings", "NONE::0:0::1:")
            key.SetValue("securitySettings", "NONE")
            key.SetValue("signLines", "0:0:0:1:1:1")
        End Using
    End Sub

    <Fact>
    Public Sub RestartListsTheSavedConnections()
        AppFixture.OnUi(Sub()
                            Dim main As frmMain = AppFixture.OpenEnabledMainWindow()
                            CreateServer(main, "COM11", "5011")
                            CreateClient(main, "COM12")
                            ' The highest port that any test saves, so the next one follows it.
                            CreateUdp(main, "COM13", "9013")

                            ' A fresh window builds its tree from the registry alone, so these
                            ' checks show that what was saved is read back.
                            main = AppFixture.OpenEnabledMainWindow()
                            Assert.Equal("Local TCP Port: 5011", AppFixture.ConnectionNode(main, "COM11 [Server]").Nodes(1).Text)
                            Dim hosts As TreeNode = AppFixture.ConnectionNode(main, "COM12 [Client]").Nodes(1)
                            Assert.Equal("Connected to 0 from 2", hosts.Text)
                            Assert.Equal("hostB:4101 - Disconnected", hosts.Nodes(1).Text)
                            Assert.Equal("Server address: hostU:9013", AppFixture.ConnectionNode(main, "COM13 [UDP]").Nodes(1).Text)
                            ' The highest saved TCP port is 9013, so the proposal is 9014.
                            Assert.Equal("9014", main.txtRemotePort.Text)
                        End Sub)
    End Sub

    <Fact>
    Public Sub SavedSettingsWithoutTheirLastFieldsAreListedAndEdited()
        AppFixture.OnUi(Sub()
                            ' Both entries are shorter than what the window writes: the port field
                            ' lacks its last part, the protocol field has two parts, and the UDP
                            ' net field has no local port.
                            SaveConnection("COM19 [Server]", "SERVER", ":5019:1:0:7000:1000:0", "Virtual:COM19", "RAW:1")
                            SaveConnection("COM20 [UDP]", "UDP", "hostU:5020", "Virtual:COM20:0", "RAW:0:0:0")
                            ' The keys are removed even if an assertion fails, because the
                            ' registry is shared and every later window would list them.
                            Try
                                Dim main As frmMain = AppFixture.OpenEnabledMainWindow()
                                ' Missing parts are shown as defaults: 0 for the server's maximum
                                ' client connections, and Unknown for the UDP listening port.
                                Assert.Equal("Maximum client connections: 0", AppFixture.ConnectionNode(main, "COM19 [Server]").Nodes(4).Text)
                                Assert.Equal("Listening port: Unknown", AppFixture.ConnectionNode(main, "COM20 [UDP]").Nodes(2).Text)
                                For Each key As String In New String() {"COM19 [Server]", "COM20 [UDP]"}
                                    main.tv.SelectedNode = AppFixture.ConnectionNode(main, key)
                                    main.tbtnEdit.PerformClick()
                                    ' Edit must still select the port, the part of the key before
                                    ' the space, in cboCom2.
                                    Assert.Equal(key.Split(" "c)(0), main.cboCom2.SelectedItem)
                                Next
                            Finally
                                Registry.LocalMachine.DeleteSubKey("SOFTWARE\PriteVo\COM19 [Server]")
                                Registry.LocalMachine.DeleteSubKey("SOFTWARE\PriteVo\COM20 [UDP]")
                            End Try
                        End Sub)
    End Sub

    <Fact>
    Public Sub EditFillsTheEditTabSoThatAnUnchangedUpdateSendsWhatWasSaved()
        AppFixture.OnUi(Sub()
                            Dim main As frmMain = AppFixture.OpenEnabledMainWindow()
                            ' The controls keep their values between creates, so COM21, COM22 and
                            ' COM23 each take every option set above them, and later ones add
                            ' their own.
                            main.rbTelnet.Checked = True
                            main.chkNotify.Checked = False
                            main.chkSend.Checked = True
                            main.numSend.Value = 3
                            main.chkKa.Checked = True
                            main.numKa.Value = 9
                            main.chkNoAct.Checked = True
                            main.numNoAct.Value = 30
                            main.cboDsr0.SelectedIndex = 1
                            main.cboCd2.SelectedIndex = 0
                            main.chkEnEnc.Checked = True
                            CreateServer(main, "COM21", "5021")
                            main.rbRaw.Checked = True
                            ' With chkVsp off, COM22 becomes a real port, so the serial choices
                            ' that follow go into its port field.
                            main.chkVsp.Checked = False
                            main.cboBaud.SelectedItem = "19200"
                            main.cboParity.SelectedItem = "Even"
                            main.cboDataBit.SelectedItem = "7"
                            main.cboStopBit.SelectedItem = "2"
                            main.cboFlow.SelectedItem = "Hardware"
                            main.chkConn.Checked = True
                            main.txtRecon.Text = "3000"
                            main.cboRead.SelectedIndex = 2
                            main.chkProxy.Checked = True
                            main.cboProxyType.SelectedItem = "SOCKS5"
                            main.txtProxyAddr.Text = "proxy"
                            main.txtProxyPort.Text = "1080"
                            main.txtProxyUser.Text = "user"
                            main.txtProxyPwd.Text = "secret"
                            main.chkReqPwd.Checked = True
                            main.txtReqPwd.Text = "pw"
                            main.cboCom.SelectedItem = "COM22"
                            main.rbClient.Checked = True
                            main.lvIpList.Items.Add("hostA").SubItems.Add("4100")
                            main.lvIpList.Items.Add("hostB").SubItems.Add("4101")
                            main.btnCreate.PerformClick()
                            ' These UDP options are set after COM22 is created, so only COM23
                            ' carries them.
                            main.chkLocalPort.Checked = True
                            main.txtLocalPort.Text = "7024"
                            main.txtUdpCon.Text = "5"
                            main.cboUdpCon.SelectedIndex = 2
                            main.cboWrite.SelectedIndex = 1
                            CreateUdp(main, "COM23", "7023")

                            ' A fresh window rebuilds each connection from the registry.
                            ' EditAndUpdate then checks, for all three modes, that filling the
                            ' edit tab and updating loses no field.
                            main = AppFixture.OpenEnabledMainWindow()
                            For Each key As String In New String() {"COM21 [Server]", "COM22 [Client]", "COM23 [UDP]"}
                                Dim sent() As String = EditAndUpdate(main, key)
                                Assert.Equal(sent(0), sent(1))
                            Next
                            ' Pins the real port field built from the choices above: 19200 baud,
                            ' Even, 7 data bits, 2 stop bits and Hardware flow appear as
                            ' 19200,E,7,2,P. It also pins the raw protocol field with its
                            ' reconnect choices.
                            Assert.Contains("#Real:COM22:19200,E,7,2,P:0#RAW:1:3000:2:0#hostA:4100:", AppFixture.WaitForService("MODIFY COM22"))
                            ' With the root selected nothing is sent, and the button stays usable.
                            main.tv.SelectedNode = main.tv.Nodes(0)
                            main.btnUpdate.PerformClick()
                            Assert.True(main.btnUpdate.Enabled)
                        End Sub)
    End Sub

    <Fact>
    Public Sub DeleteAfterAnUpdateReachesTheServiceRegistryAndTree()
        AppFixture.OnUi(Sub()
                            Dim main As frmMain = AppFixture.OpenEnabledMainWindow()
                            CreateServer(main, "COM14", "5014")
                            ' The MODIFY leaves the service's entry under the same key, so the
                            ' DELETE after it still finds it. Delete is clicked with child 1
                            ' selected, so it too must find the connection from a child.
                            EditAndUpdate(main, "COM14 [Server]")
                            main.tv.SelectedNode = AppFixture.ConnectionNode(main, "COM14 [Server]").Nodes(1)
                            main.tbtnDelete.PerformClick()

                            Assert.Equal("DELETE COM14 [Server]! -> OK!", AppFixture.WaitForService("DELETE COM14"))
                            Assert.Null(AppFixture.SavedValue("COM14 [Server]", "portSettings"))
                            Assert.Null(AppFixture.ConnectionNode(main, "COM14 [Server]"))
                            Assert.Contains("Delete COM14 [Server] successfully.", main.rtbLog.Text)
                        End Sub)
    End Sub

    <Fact>
    Public Sub ARealPortWhoseNameHoldsASlashIsListedAgainAndDeleted()
        AppFixture.OnUi(Sub()
                            Dim main As frmMain = AppFixture.OpenEnabledMainWindow()
                            ' The device is added to the port list when the platform did not offer
                            ' it, so the test does not depend on the machine's serial ports.
                            If Not main.cboCom.Items.Contains("/dev/ttyS0") Then main.cboCom.Items.Add("/dev/ttyS0")
                            CreateServer(main, "/dev/ttyS0", "5031", False)
                            AppFixture.WaitForService("ADD /dev/ttyS0 [Server]#")

                            main = AppFixture.OpenEnabledMainWindow()
                            ' The connection is found by the Tag of its port node rather than by
                            ' its text, and Single also proves that it was listed exactly once.
                            Dim conn As TreeNode = main.tv.Nodes(0).Nodes.Cast(Of TreeNode).Single(Function(n) "/dev/ttyS0".Equals(n.Nodes(0).Tag))
                            Assert.StartsWith("Local /dev/ttyS0 [Real", conn.Nodes(0).Text)
                            main.tv.SelectedNode = conn
                            main.tbtnEdit.PerformClick()
                            Assert.Equal("/dev/ttyS0", main.cboCom2.SelectedItem)
                            main.tbtnDelete.PerformClick()

                            AppFixture.WaitForService("DELETE /dev/ttyS0 [Server]! -> OK!")
                            Assert.DoesNotContain(main.tv.Nodes(0).Nodes.Cast(Of TreeNode), Function(n) conn Is n)
                            ' Subkey names are compared in lower case, since saved names may come
                            ' back in another case; no name may still hold the device.
                            Assert.DoesNotContain(Registry.LocalMachine.OpenSubKey("SOFTWARE\PriteVo").GetSubKeyNames(), Function(n) n.ToLower.Contains("ttys0"))
                        End Sub)
    End Sub

    <Fact>
    Public Sub DeleteAllRemovesEveryConnection()
        AppFixture.OnUi(Sub()
                            Dim main As frmMain = AppFixture.OpenEnabledMainWindow()
                            CreateServer(main, "COM16", "5016")
                            CreateUdp(main, "COM17", "5017")
                            ' The new window lists every connection in the shared registry,
                            ' including any saved by earlier tests. Delete all must clear them all
                            ' from the tree and the registry, COM16 and COM17 included.
                            main = AppFixture.OpenEnabledMainWindow()
                            main.cmDelAll.PerformClick()

                            AppFixture.WaitForService("DELETE COM16 [Server]! -> OK!")
                            AppFixture.WaitForService("DELETE COM17 [UDP]! -> OK!")
                            Assert.Equal(0, main.tv.Nodes(0).Nodes.Count)
                            Assert.Empty(Registry.LocalMachine.OpenSubKey("SOFTWARE\PriteVo").GetSubKeyNames())
                        End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRefusedByTheServiceLeavesTheConnection()
        AppFixture.OnUi(Sub()
                            ' Saved, but unknown to the service.
                            SaveConnection("COM15 [Server]", "SERVER", ":5015:1:0:7000:1000:0", "Virtual:COM15:0", "RAW:0:4:0:0")
                            Dim main As frmMain = AppFixture.OpenEnabledMainWindow()
                            main.tv.SelectedNode = AppFixture.ConnectionNode(main, "COM15 [Server]")
                            ' The service's table lacks this key, so Execute answers ERROR! and
                            ' the window shows a box titled Delete connection error.
                            Dim shown As String = AppFixture.CloseMessageBox(Sub() main.cmDelete.PerformClick())

                            Assert.Equal("DELETE COM15 [Server]! -> ERROR!", AppFixture.WaitForService("DELETE COM15"))
                            Assert.Equal("Delete connection error", shown)
                            ' A refused DELETE must leave both the node and the saved values in
                            ' place.
                            Assert.NotNull(AppFixture.ConnectionNode(main, "COM15 [Server]"))
                            Assert.Equal("Virtual:COM15:0", AppFixture.SavedValue("COM15 [Server]", "portSettings"))
                            ' Removed by hand, since the service refuses to delete it and the
                            ' shared registry would show it to every later window.
                            Registry.LocalMachine.DeleteSubKey("SOFTWARE\PriteVo\COM15 [Server]")
                        End Sub)
    End Sub

    <Fact>
    Public Sub ExpandAllAndCollapseAllActOnTheWholeTree()
        AppFixture.OnUi(Sub()
                            Dim main As frmMain = AppFixture.OpenEnabledMainWindow()
                            CreateClient(main, "COM18")
                            Dim hosts As TreeNode = AppFixture.ConnectionNode(main, "COM18 [Client]").Nodes(1)
                            ' A client's hosts node has children, so Expand all can open it;
                            ' Collapse all must then close it and the root as well.
                            main.cmExpand.PerformClick()
                            Assert.True(hosts.IsExpanded)
                            main.cmCollapse.PerformClick()
                            Assert.False(hosts.IsExpanded)
                            Assert.False(main.tv.Nodes(0).IsExpanded)
                        End Sub)
    End Sub
End Class
