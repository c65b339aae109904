<Collection("App")>
Public Class ConnectionTests

    <Fact>
    Public Sub WindowOpensBehindTheLicenceDialog()
        ' OpenMainWindow clears both My.Forms instances before showing, so the dialog read next is
        ' the one that came up with this window.
        AppFixture.OnUi(Sub()
                            Dim main As frmMain = AppFixture.OpenMainWindow()
                            Dim dialog As frmSerialNumber = Global.VSP.My.MyProject.Forms.frmSerialNumber
                            Assert.True(dialog.Visible)
                            Assert.Same(main, dialog.Owner)
                            ' The window stays disabled while the licence dialog is up, and
                            ' serialNumber.verify refuses every number, so the other tests enable
                            ' it through OpenEnabledMainWindow.
                            Assert.False(main.Enabled)
                        End Sub)
    End Sub

    <Fact>
    Public Sub CreateServerReachesServiceRegistryTreeAndLog()
        AppFixture.OnUi(Sub()
                            Dim main As frmMain = AppFixture.OpenEnabledMainWindow()
                            main.chkVsp.Checked = True
                            main.cboCom.SelectedItem = "COM5"
                            main.rbServer.Checked = True
                            main.txtRemotePort.Text = "5005"
                            main.btnCreate.PerformClick()

                            ' WaitForService returns the whole printed line, command and reply, so
                            ' this pins every '#'-separated field in order. The first field, the
                            ' port with the mode in brackets, is the key under which the service's
                            ' Execute files the connection.
                            Assert.Equal("ADD COM5 [Server]#SERVER#Virtual:COM5:0#RAW:0:4:0:0#:5005:1:0:7000:1000:0#NONE::0:0::1:#NONE#0:0:0:1:1:1! -> OK!", _
                                         AppFixture.WaitForService("ADD COM5 [Server]"))
                            ' The port field is also saved on its own as portSettings, under a
                            ' registry key named after the connection.
                            Assert.Equal("Virtual:COM5:0", AppFixture.SavedValue("COM5 [Server]", "portSettings"))
                            Dim node As TreeNode = AppFixture.ConnectionNode(main, "COM5 [Server]")
                            ' Child 0 of a connection node shows the local port, and child 1 shows
                            ' the network side.
                            Assert.Equal("Local COM5 [Virtual]", node.Nodes(0).Text)
                            Assert.Equal("Local TCP port: 5005", node.Nodes(1).Text)
                            Assert.Contains("Add COM5 [Server] successfully.", main.rtbLog.Text)
                        End Sub)
    End Sub

    <Fact>
    Public Sub CreateClientSendsBothHostsAndTheCipheredPassword()
        AppFixture.OnUi(Sub()
                            Dim main As frmMain = AppFixture.OpenEnabledMainWindow()
                            main.chkVsp.Checked = True
                            main.cboCom.SelectedItem = "COM6"
                            main.rbClient.Checked = True
                            ' Each row holds a host with its port in the second column, and both
                            ' rows reach one command field, joined with '|'.
                            main.lvIpList.Items.Add(New ListViewItem(New String() {"hostA", "4000"}))
                            main.lvIpList.Items.Add(New ListViewItem(New String() {"hostB", "4001"}))
                            main.chkReqPwd.Checked = True
                            main.txtReqPwd.Text = "ab"
                            main.btnCreate.PerformClick()

                            ' The typed password "ab" does not appear: the field carries the two
                            ' characters that the program produces for it, written as character
                            ' codes.
                            Assert.Equal("ADD COM6 [Client]#CLIENT#Virtual:COM6:0#RAW:0:5000:0:0#hostA:4000:1:0:7000:1000:0|hostB:4001:1:0:7000:1000:0#NONE::0:0::1:#:auth.dll^" & ChrW(158) & ChrW(157) & "#0:0:0:1:1:1! -> OK!", _
                                         AppFixture.WaitForService("ADD COM6 [Client]"))
                            ' The registry keeps the same hosts one per line, joined with vbCrLf
                            ' instead of '|'.
                            Assert.Equal("hostA:4000:1:0:7000:1000:0" & vbCrLf & "hostB:4001:1:0:7000:1000:0", AppFixture.SavedValue("COM6 [Client]", "netSettings"))
                            Dim hosts As TreeNode = AppFixture.ConnectionNode(main, "COM6 [Client]").Nodes(1)
                            ' The hosts node counts the rows, none connected of two, and lists
                            ' each row as a child; Nodes(1) is the second row.
                            Assert.Equal("Connected to 0 from 2", hosts.Text)
                            Assert.Equal("hostB:4001 - Disconnected", hosts.Nodes(1).Text)
                        End Sub)
    End Sub

    <Fact>
    Public Sub CreateUdpReachesServiceRegistryAndTree()
        AppFixture.OnUi(Sub()
                            Dim main As frmMain = AppFixture.OpenEnabledMainWindow()
                            main.chkVsp.Checked = True
                            main.cboCom.SelectedItem = "COM7"
                            main.rbUdp.Checked = True
                            main.txtRemoteIP.Text = "hostU"
                            main.txtRemotePort.Text = "7007"
                            main.chkLocalPort.Checked = True
                            main.txtLocalPort.Text = "7008"
                            main.btnCreate.PerformClick()

                            ' For UDP one field holds the remote host, the remote port and,
                            ' because chkLocalPort is set, the local port; the tree splits them
                            ' over children 1 and 2.
                            Assert.Equal("ADD COM7 [UDP]#UDP#Virtual:COM7:0#RAW:0:0:0#hostU:7007:7008#NONE::0:0::1#NONE#0:0:0:1:1:1! -> OK!", _
                                         AppFixture.WaitForService("ADD COM7 [UDP]"))
                            Assert.Equal("hostU:7007:7008", AppFixture.SavedValue("COM7 [UDP]", "netSettings"))
                            Dim node As TreeNode = AppFixture.ConnectionNode(main, "COM7 [UDP]")
                            Assert.Equal("Server address: hostU:7007", node.Nodes(1).Text)
                            Assert.Equal("Listening port: 7008", node.Nodes(2).Text)
                        End Sub)
    End Sub

    <Fact>
    Public Sub UpdateSendsModifyAndSavesTheNewSettings()
        AppFixture.OnUi(Sub()
                            Dim main As frmMain = AppFixture.OpenEnabledMainWindow()
                            main.chkVsp.Checked = True
                            main.cboCom.SelectedItem = "COM8"
                            main.btnCreate.PerformClick()
                            main.tv.SelectedNode = AppFixture.ConnectionNode(main, "COM8 [Server]")
                            main.tbtnEdit.PerformClick()
                            main.txtRemotePort2.Text = "6008"
                            main.btnUpdate.PerformClick()

                            ' MODIFY names the old key and then the new one. The port is not part
                            ' of the key, so both are COM8 [Server], and Execute files the fields
                            ' under the second.
                            Assert.Equal("MODIFY COM8 [Server]#COM8 [Server]#SERVER#Virtual:COM8:0#RAW:0:4:0:0#:6008:1:0:7000:1000:0#NONE::0:0::1:#NONE#0:0:0:1:1:1! -> OK!", _
                                         AppFixture.WaitForService("MODIFY COM8 [Server]"))
                            Assert.StartsWith(":6008:", CStr(AppFixture.SavedValue("COM8 [Server]", "netSettings")))
                            Assert.Equal("Local TCP Port: 6008", AppFixture.ConnectionNode(main, "COM8 [Server]").Nodes(1).Text)
                            Assert.Contains("Update COM8 [Server] over.", main.rtbLog.Text)
                        End Sub)
    End Sub

    <Fact>
    Public Sub CreateIsRefusedForAPortInUse()
        AppFixture.OnUi(Sub()
                            Dim main As frmMain = AppFixture.OpenEnabledMainWindow()
                            main.chkVsp.Checked = True
                            main.cboCom.SelectedItem = "COM9"
                            ' The first click creates COM9 as a server. The second, in UDP mode,
                            ' names the same port and is stopped in the window by a box titled
                            ' Error.
                            main.btnCreate.PerformClick()
                            main.rbUdp.Checked = True
                            Dim shown As String = AppFixture.CloseMessageBox(Sub() main.btnCreate.PerformClick())

                            Assert.Equal("Error", shown)
                            Assert.Equal(1, main.tv.Nodes(0).Nodes.Cast(Of TreeNode).Count(Function(n) n.Text.StartsWith("COM9 ")))
                            ' WaitForService cannot show an absence, so a count of zero matching
                            ' service lines proves that no ADD left the window.
                            Assert.Equal(0, AppFixture.ServiceLinesWith("ADD COM9 [UDP]"))
                        End Sub)
    End Sub

    <Fact>
    Public Sub AddRefusedByTheServiceLeavesNoConnection()
        AppFixture.OnUi(Sub()
                            Dim main As frmMain = AppFixture.OpenEnabledMainWindow()
                            main.chkVsp.Checked = True
                            main.cboCom.SelectedItem = "COM10"
                            main.btnCreate.PerformClick()
                            ' The first window's ADD leaves COM10 [Server] in the service's table.
                            ' Removing only its registry key lets a fresh window offer the port
                            ' again while the service still holds that key.
                            AppFixture.WaitForService("ADD COM10 [Server]")
                            Registry.LocalMachine.DeleteSubKey("SOFTWARE\PriteVo\COM10 [Server]")
                            ' A new window does not know the connection that the service holds.
                            main = AppFixture.OpenEnabledMainWindow()
                            main.chkVsp.Checked = True
                            main.cboCom.SelectedItem = "COM10"
                            ' Execute answers ERROR! to an ADD whose key it already holds, and the
                            ' window must then undo all of it: no node, no saved values, and a log
                            ' line saying so.
                            Dim shown As String = AppFixture.CloseMessageBox(Sub() main.btnCreate.PerformClick())

                            Assert.Equal("Add connection error", shown)
                            Assert.Null(AppFixture.ConnectionNode(main, "COM10 [Server]"))
                            Assert.Null(AppFixture.SavedValue("COM10 [Server]", "portSettings"))
                            Assert.Contains("Cannot add the defined connection: COM10 [Server].", main.rtbLog.Text)
                        End Sub)
    End Sub
End Class
