''' <summary>
''' Drives the main window through its controls to check that the host list adds, deletes, clears,
''' saves and reloads rows, that picking a connection type shows and enables only the matching
''' controls, that each option checkbox enables the fields it governs, and that help and exit work.
''' Every test runs its steps inside AppFixture.OnUi and starts from a window returned by
''' AppFixture.OpenEnabledMainWindow. The xUnit Collection attribute places the class in the "App"
''' collection, so its tests run one at a time with the other tests in that collection.
''' </summary>
<Collection("App")>
Public Class TabControlTests

    ''' <summary>
    ''' Renders each row as its first sub-item, a colon, then its second, so lists compare as
    ''' "host:port" strings; a row with fewer than two sub-items would throw here.
    ''' </summary>
    Private Shared Function Hosts(ByVal list As ListView) As String()
        Return list.Items.Cast(Of ListViewItem).Select(Function(item) item.SubItems(0).Text & ":" & item.SubItems(1).Text).ToArray()
    End Function

    <Fact>
    Public Sub HostListAddsRemovesClearsSavesAndLoads()
        AppFixture.OnUi(Sub()
                            Dim main As frmMain = AppFixture.OpenEnabledMainWindow()
                            ' A GUID in "N" form gives 32 hex digits with no dashes, so repeated
                            ' runs never share a list file; it is deleted further down only if
                            ' every assertion before that point passes.
                            Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".lst")
                            ' Client and Telnet are chosen before adding so the test can show the
                            ' side effect: once two hosts are listed, Telnet is disabled and Raw
                            ' becomes checked.
                            main.rbClient.Checked = True
                            main.rbTelnet.Checked = True
                            ' Each entry is split at the colon, so "hostA:4100" fills the IP box
                            ' with "hostA" and the port box with "4100".
                            For Each host As String In New String() {"hostA:4100", "hostB:4101"}
                                main.txtRemoteIP.Text = host.Split(":"c)(0)
                                main.txtRemotePort.Text = host.Split(":"c)(1)
                                main.btnAdd.PerformClick()
                            Next
                            Assert.Equal(New String() {"hostA:4100", "hostB:4101"}, Hosts(main.lvIpList))
                            Assert.False(main.rbTelnet.Enabled)
                            Assert.True(main.rbRaw.Checked)

                            ' Deleting the selected first row leaves only hostB, and the assertion
                            ' shows that Telnet is enabled again once one host remains.
                            main.lvIpList.Items(0).Selected = True
                            main.btnDelOne.PerformClick()
                            Assert.Equal(New String() {"hostB:4101"}, Hosts(main.lvIpList))
                            Assert.True(main.rbTelnet.Enabled)

                            ' The boxes still hold hostB and 4101 from the last loop pass, so this
                            ' adds a duplicate row; the saved file then shows that duplicates are
                            ' kept and that each row is written as one "host:port" line.
                            main.btnAdd.PerformClick()
                            AppFixture.ChooseFile(file, Sub() main.btnSaveList.PerformClick())
                            Assert.Equal(New String() {"hostB:4101", "hostB:4101"}, IO.File.ReadAllLines(file))
                            ' Clearing before loading proves the reloaded rows come from the file
                            ' and not from leftover list state; with two rows, Telnet is disabled
                            ' once more.
                            main.btnDelAll.PerformClick()
                            Assert.Empty(main.lvIpList.Items)
                            AppFixture.ChooseFile(file, Sub() main.btnLoadList.PerformClick())
                            Assert.Equal(New String() {"hostB:4101", "hostB:4101"}, Hosts(main.lvIpList))
                            Assert.False(main.rbTelnet.Enabled)
                            IO.File.Delete(file)

                            ' The Edit tab's list takes its own host boxes.
                            main.tabMain.SelectedTab = main.tpEditMain
                            ' The Edit tab's controls end in 2, and the assertion shows its list
                            ' fills from its own host boxes.
                            main.rbClient2.Checked = True
                            main.txtRemoteIp2.Text = "hostE"
                            main.txtRemotePort2.Text = "4200"
                            main.btnAdd2.PerformClick()
                            Assert.Equal(New String() {"hostE:4200"}, Hosts(main.lvIpList2))
                        End Sub)
    End Sub

    <Fact>
    Public Sub TypeSwitchShowsWhatTheTypeUsesAndHidesTheRest()
        AppFixture.OnUi(Sub()
                            Dim main As frmMain = AppFixture.OpenEnabledMainWindow()
                            main.rbClient.Checked = True
                            Assert.True(main.gbClient.Visible)
                            Assert.False(main.lblServerInfo.Visible)
                            Assert.True(main.txtRemoteIP.Enabled)
                            Assert.False(main.chkLocalPort.Enabled)
                            Assert.True(main.chkProxy.Enabled)
                            ' WinForms reports Visible as false for a control on a tab page that
                            ' isn't shown, so this page is selected before the panels are checked.
                            main.tabCreate.SelectedTab = main.TabPage4
                            Assert.True(main.pnClient.Visible)
                            Assert.False(main.pnServer.Visible)

                            main.rbTelnet.Checked = True
                            Assert.True(main.pnTelnet.Visible)
                            Assert.False(main.pnRaw.Visible)
                            ' Choosing UDP forces Raw and disables Telnet, as the asserts below
                            ' show.
                            main.rbUdp.Checked = True
                            Assert.True(main.pnUdp.Visible)
                            Assert.True(main.rbRaw.Checked)
                            Assert.True(main.pnRaw.Visible)
                            Assert.False(main.rbTelnet.Enabled)
                            ' Going back to TabPage3 makes the group box and label visibility
                            ' depend on the type rather than on a hidden page.
                            main.tabCreate.SelectedTab = main.TabPage3
                            Assert.True(main.lblUdpInfo.Visible)
                            Assert.False(main.gbClient.Visible)
                            Assert.True(main.chkLocalPort.Enabled)
                            Assert.False(main.chkProxy.Enabled)

                            ' Server disables the remote IP box and the local-port option, even
                            ' though the option was enabled under UDP.
                            main.rbServer.Checked = True
                            Assert.True(main.lblServerInfo.Visible)
                            Assert.False(main.txtRemoteIP.Enabled)
                            Assert.False(main.chkLocalPort.Enabled)
                            Assert.True(main.rbTelnet.Enabled)

                            main.tabMain.SelectedTab = main.tpEditMain
                            main.rbUdp2.Checked = True
                            Assert.True(main.lblUdpInfo2.Visible)
                            Assert.False(main.lblServerInfo2.Visible)
                        End Sub)
    End Sub

    <Fact>
    Public Sub EachOptionEnablesWhatItGoverns()
        AppFixture.OnUi(Sub()
                            Dim main As frmMain = AppFixture.OpenEnabledMainWindow()
                            Assert.True(main.cboBaud.Enabled)
                            ' The VSP option disables the baud rate and flow controls on its own
                            ' tab only; the Edit tab's baud box stays enabled until chkVsp2 is
                            ' checked.
                            main.chkVsp.Checked = True
                            Assert.False(main.cboBaud.Enabled)
                            Assert.False(main.lblFlow.Enabled)
                            Assert.True(main.cboBaud2.Enabled)
                            main.chkVsp2.Checked = True
                            Assert.False(main.cboBaud2.Enabled)

                            main.chkKa.Checked = True
                            Assert.True(main.numKa.Enabled)
                            Assert.True(main.numRep.Enabled)
                            main.chkSend.Checked = True
                            Assert.True(main.numSend.Enabled)
                            main.chkNoAct.Checked = True
                            Assert.True(main.numNoAct.Enabled)

                            main.rbClient.Checked = True
                            Assert.False(main.txtProxyAddr.Enabled)
                            ' The user box stays disabled until proxy authentication is also
                            ' checked, and unchecking the proxy disables the password box even
                            ' with authentication still checked.
                            main.chkProxy.Checked = True
                            Assert.True(main.txtProxyAddr.Enabled)
                            Assert.False(main.txtProxyUser.Enabled)
                            main.chkEnProxyAu.Checked = True
                            Assert.True(main.txtProxyPwd.Enabled)
                            main.chkProxy.Checked = False
                            Assert.False(main.txtProxyPwd.Enabled)

                            main.rbUdp.Checked = True
                            main.chkLocalPort.Checked = True
                            Assert.True(main.txtLocalPort.Enabled)
                            ' Server disables the local port box even though its checkbox is still
                            ' checked.
                            main.rbServer.Checked = True
                            Assert.False(main.txtLocalPort.Enabled)
                        End Sub)
    End Sub

    <Fact>
    Public Sub HelpShowsHowToUseTheWindowAndExitClosesIt()
        AppFixture.OnUi(Sub()
                            Dim main As frmMain = AppFixture.OpenEnabledMainWindow()
                            ' The value CloseMessageBox returns for the help box must equal the
                            ' main window's title.
                            Assert.Equal(main.Text, AppFixture.CloseMessageBox(Sub() main.tbtnHelp.PerformClick()))
                            ' Exit must dispose the form, not merely hide it.
                            main.tbtnExit.PerformClick()
                            Assert.True(main.IsDisposed)
                        End Sub)
    End Sub
End Class
