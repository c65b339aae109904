Imports System.IO.Ports
Imports Microsoft.Win32

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents chkLocalPort As System.Windows.Forms.CheckBox
    Friend WithEvents txtLocalPort As System.Windows.Forms.TextBox
    Friend WithEvents txtLocalPort2 As System.Windows.Forms.TextBox
    Friend WithEvents chkLocalPort2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents numNoAct As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkNoAct As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents numNoAct2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkNoAct2 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' This array stays Nothing until it is assigned. Reading its Length or looping over it with
    ''' For Each before then raises a NullReferenceException.
    ''' </summary>
    Private comsInSys() As String
    ''' <summary>
    ''' This field is Nothing until a node is assigned, so code that reads it must allow for that. A
    ''' TreeNode also belongs to at most one tree at a time, and adding it to a second tree without
    ''' removing it first throws.
    ''' </summary>
    Private rNode As TreeNode

    ''' <summary>
    ''' UInt16 holds 0 to 65535, the same range as a TCP or UDP port number, and defaults to 0 until
    ''' assigned. With Visual Basic's default integer overflow checks, converting a larger value
    ''' such as 70000 into it throws an OverflowException rather than wrapping.
    ''' </summary>
    Private mPort As UInt16
#Region "    Form"
    ''' <summary>
    ''' Name of the pipe that the background service listens on.
    ''' </summary>
    Private Const SERVICE_PIPE As String = "VSPService"
    ''' <summary>
    ''' Registry key that holds the serial number and one subkey a connection.
    ''' </summary>
    Private Const REG_MAIN_KEY As String = "SOFTWARE\PriteVo"

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        rNode = tv.Nodes.Add(My.Computer.Name)
        comsInSys = SerialPort.GetPortNames()
        ' A real port is one of the system's ports, a virtual port takes a free COM name.
        For Each cbo As ComboBox In New ComboBox() {cboCom, cboCom2}
            cbo.Items.AddRange(comsInSys)
            For i = 1 To 32
                If Not isComIn("COM" & i, comsInSys) Then cbo.Items.Add("COM" & i)
            Next
        Next
        ' Signal line set 0 starts OFF, sets 1 and 2 start ON and Allow, as in clsCom.
        For Each cbo As ComboBox In New ComboBox() {cboCom, cboParity, cboStopBit, cboFlow, cboRead, cboWrite, _
         cboUdpCon, cboProxyType, cboDsr0, cboCts0, cboCd0, cboCom2, cboParity2, cboStopBit2, cboFlow2, _
         cboRead2, cboWrite2, cboUdpCon2, cboProxyType2, cboDsr02, cboCts02, cboCd02}
            cbo.SelectedIndex = 0
        Next
        For Each cbo As ComboBox In New ComboBox() {cboDsr1, cboCts1, cboCd1, cboDsr2, cboCts2, cboCd2, _
         cboDsr12, cboCts12, cboCd12, cboDsr22, cboCts22, cboCd22}
            cbo.SelectedIndex = 1
        Next
        cboBaud.SelectedItem = "9600"
        cboBaud2.SelectedItem = "9600"
        cboDataBit.SelectedItem = "8"
        cboDataBit2.SelectedItem = "8"
        rbServer.Checked = True
        rbRaw.Checked = True
        ' The options' rules hold from the start.
        For Each chk As CheckBox In New CheckBox() {chkVsp, chkKa, chkSend, chkProxy, chkEnProxyAu, _
         chkVsp2, chkKa2, chkSend2, chkProxy2, chkEnProxyAu2}
            Options_CheckedChanged(chk, EventArgs.Empty)
        Next
        chkLocalPort2_CheckedChanged(chkLocalPort2, EventArgs.Empty)
        ' Every saved connection; the next TCP port follows the highest one they use.
        Using regKey As RegistryKey = Registry.LocalMachine.OpenSubKey(REG_MAIN_KEY)
            If regKey IsNot Nothing Then
                For Each strName As String In regKey.GetSubKeyNames()
                    AddTvNode(rNode, GetRegCom(strName))
                Next
            End If
        End Using
        If mPort > 0 Then txtRemotePort.Text = (mPort + 1).ToString
        ' Licence check: the main window stays disabled behind the dialog until a valid serial is
        ' saved.
        If Not serialNumber.verify(CStr(Registry.GetValue("HKEY_LOCAL_MACHINE\" & REG_MAIN_KEY, "SerialNumber", ""))) Then
            frmSerialNumber.Show(Me)
        End If
    End Sub

    ''' <summary>
    ''' The connection name is the port name and the type, as "COM3 [Server]". A port changed on
    ''' the Edit tab renames the connection, as btnUpdate expects.
    ''' </summary>
    Private Sub ConnName_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCom.SelectedIndexChanged, _
     rbServer.CheckedChanged, rbClient.CheckedChanged, rbUdp.CheckedChanged, cboCom2.SelectedIndexChanged
        If sender Is cboCom2 Then
            txtUpdate.Text = cboCom2.Text & " [" & IIf(rbServer2.Checked, "Server", IIf(rbClient2.Checked, "Client", "UDP")) & "]"
        Else
            txtCreate.Text = cboCom.Text & " [" & IIf(rbServer.Checked, "Server", IIf(rbClient.Checked, "Client", "UDP")) & "]"
        End If
    End Sub

    Private Function xorCipher(ByVal text As String, ByVal key As Integer) As String
        Dim result As New System.Text.StringBuilder
        For Each c As Char In text
            result.Append(ChrW(AscW(c) Xor key))
        Next
        Return result.ToString
    End Function

    Private Function isComIn(ByVal name As String, ByVal list() As String) As Boolean
        Return list IsNot Nothing AndAlso Array.IndexOf(list, name) >= 0
    End Function

    ''' <summary>
    ''' Whether a connection in the tree already uses the port; its port node keeps the name in Tag.
    ''' </summary>
    Private Function isComExist(ByVal name As String) As Boolean
        For Each conn As TreeNode In rNode.Nodes
            If conn.Nodes.Count > 0 AndAlso CStr(conn.Nodes(0).Tag) = name Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Sends one command line to the service and returns its reply line, "OK!" or "ERROR!".
    ''' </summary>
    Private Function SendCommand(ByVal cmd As String) As String
        Try
            Using pipe As New NamedPipeClientStream(".", SERVICE_PIPE, PipeDirection.InOut)
                pipe.Connect(2000)
                Dim writer As New StreamWriter(pipe)
                writer.WriteLine(cmd)
                writer.Flush()
                Return New StreamReader(pipe).ReadLine()
            End Using
        Catch ex As Exception
            Return "The VSP service cannot be reached: " & ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Saves one connection as a subkey named by the connection, one value a field of vCom.
    ''' </summary>
    Private Sub SetReg(ByVal name As String, ByVal connType As String, ByVal netSettings As String, ByVal portSettings As String, _
     ByVal protocolSettings As String, ByVal proxySettings As String, ByVal securitySettings As String, ByVal signLines As String)
        Using regKey As RegistryKey = Registry.LocalMachine.CreateSubKey(RegConnKey(name))
            regKey.SetValue("connType", connType)
            regKey.SetValue("netSettings", netSettings)
            regKey.SetValue("portSettings", portSettings)
            regKey.SetValue("protocolSettings", protocolSettings)
            regKey.SetValue("proxySettings", proxySettings)
            regKey.SetValue("securitySettings", securitySettings)
            regKey.SetValue("signLines", signLines)
        End Using
    End Sub

    ''' <summary>
    ''' Reads one connection saved by SetReg.
    ''' </summary>
    Private Function GetRegCom(ByVal name As String) As vCom
        Dim com As New vCom
        com.regMainKey = name
        Using regKey As RegistryKey = Registry.LocalMachine.OpenSubKey(RegConnKey(name))
            com.connType = regKey.GetValue("connType", "")
            com.netSettings = regKey.GetValue("netSettings", "")
            com.portSettings = regKey.GetValue("portSettings", "")
            com.protocolSettings = regKey.GetValue("protocolSettings", "")
            com.proxySettings = regKey.GetValue("proxySettings", "")
            com.securitySettings = regKey.GetValue("securitySettings", "")
            com.signLines = regKey.GetValue("signLines", "")
        End Using
        Return com
    End Function

    Private Sub RemoveRegMainKey(ByVal name As String)
        Registry.LocalMachine.DeleteSubKey(RegConnKey(name), False)
    End Sub

    ''' <summary>
    ''' The registry key that keeps a connection. Under Mono a "/" in a key name, as in
    ''' "/dev/ttyS0 [Server]", makes nested keys, so it is saved as "_"; COM names keep theirs.
    ''' </summary>
    Private Function RegConnKey(ByVal name As String) As String
        Return REG_MAIN_KEY & "\" & name.Replace("/", "_")
    End Function
#End Region
End Class
