Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.imglst = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tbtnEdit = New System.Windows.Forms.ToolStripButton
        Me.tbtnDelete = New System.Windows.Forms.ToolStripButton
        Me.tbtnDeleteAll = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tbtnHelp = New System.Windows.Forms.ToolStripButton
        Me.tbtnExit = New System.Windows.Forms.ToolStripButton
        Me.sFd = New System.Windows.Forms.SaveFileDialog
        Me.oFd = New System.Windows.Forms.OpenFileDialog
        Me.tmrState = New System.Windows.Forms.Timer(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.tabMain = New System.Windows.Forms.TabControl
        Me.tpCreateMain = New System.Windows.Forms.TabPage
        Me.tabCreate = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtLocalPort = New System.Windows.Forms.TextBox
        Me.chkLocalPort = New System.Windows.Forms.CheckBox
        Me.btnAdd = New System.Windows.Forms.Button
        Me.txtRemotePort = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtRemoteIP = New System.Windows.Forms.TextBox
        Me.chkBaudEmulation = New System.Windows.Forms.CheckBox
        Me.chkVsp = New System.Windows.Forms.CheckBox
        Me.lblRemoteIp = New System.Windows.Forms.Label
        Me.cboCom = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbUdp = New System.Windows.Forms.RadioButton
        Me.rbClient = New System.Windows.Forms.RadioButton
        Me.rbServer = New System.Windows.Forms.RadioButton
        Me.gbClient = New System.Windows.Forms.GroupBox
        Me.btnSaveList = New System.Windows.Forms.Button
        Me.btnLoadList = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnDelAll = New System.Windows.Forms.Button
        Me.btnDelOne = New System.Windows.Forms.Button
        Me.lvIpList = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.lblUdpInfo = New System.Windows.Forms.Label
        Me.lblServerInfo = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.pnKa = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.numNoAct = New System.Windows.Forms.NumericUpDown
        Me.chkNoAct = New System.Windows.Forms.CheckBox
        Me.lblKaIf = New System.Windows.Forms.Label
        Me.lblKaIfSec = New System.Windows.Forms.Label
        Me.lblKaSec = New System.Windows.Forms.Label
        Me.numRep = New System.Windows.Forms.NumericUpDown
        Me.numKa = New System.Windows.Forms.NumericUpDown
        Me.chkKa = New System.Windows.Forms.CheckBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.rbRaw = New System.Windows.Forms.RadioButton
        Me.rbTelnet = New System.Windows.Forms.RadioButton
        Me.pnTelnet = New System.Windows.Forms.Panel
        Me.Label19 = New System.Windows.Forms.Label
        Me.numSend = New System.Windows.Forms.NumericUpDown
        Me.chkSend = New System.Windows.Forms.CheckBox
        Me.chkAllow = New System.Windows.Forms.CheckBox
        Me.chkNotify = New System.Windows.Forms.CheckBox
        Me.pnRaw = New System.Windows.Forms.Panel
        Me.cboWrite = New System.Windows.Forms.ComboBox
        Me.cboRead = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cboStopBit = New System.Windows.Forms.ComboBox
        Me.cboParity = New System.Windows.Forms.ComboBox
        Me.cboFlow = New System.Windows.Forms.ComboBox
        Me.lblStopBit = New System.Windows.Forms.Label
        Me.lblParity = New System.Windows.Forms.Label
        Me.lblFlow = New System.Windows.Forms.Label
        Me.cboDataBit = New System.Windows.Forms.ComboBox
        Me.lblDataBit = New System.Windows.Forms.Label
        Me.cboBaud = New System.Windows.Forms.ComboBox
        Me.lblBaud = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.chkNagle = New System.Windows.Forms.CheckBox
        Me.chkConn = New System.Windows.Forms.CheckBox
        Me.pnServer = New System.Windows.Forms.Panel
        Me.txtMaxConn = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.pnClient = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtRecon = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.pnUdp = New System.Windows.Forms.Panel
        Me.lblConUnit = New System.Windows.Forms.Label
        Me.txtUdpCon = New System.Windows.Forms.TextBox
        Me.cboUdpCon = New System.Windows.Forms.ComboBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.cboCts1 = New System.Windows.Forms.ComboBox
        Me.cboCd1 = New System.Windows.Forms.ComboBox
        Me.cboDsr1 = New System.Windows.Forms.ComboBox
        Me.lblCts1 = New System.Windows.Forms.Label
        Me.lblCd1 = New System.Windows.Forms.Label
        Me.lblDsr1 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.cboCts2 = New System.Windows.Forms.ComboBox
        Me.cboCd2 = New System.Windows.Forms.ComboBox
        Me.cboDsr2 = New System.Windows.Forms.ComboBox
        Me.lblCts2 = New System.Windows.Forms.Label
        Me.lblCd2 = New System.Windows.Forms.Label
        Me.lblDsr2 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.cboCts0 = New System.Windows.Forms.ComboBox
        Me.cboCd0 = New System.Windows.Forms.ComboBox
        Me.cboDsr0 = New System.Windows.Forms.ComboBox
        Me.lblCts0 = New System.Windows.Forms.Label
        Me.lblCd0 = New System.Windows.Forms.Label
        Me.lblDsr0 = New System.Windows.Forms.Label
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.txtReqPwd = New System.Windows.Forms.TextBox
        Me.chkReqPwd = New System.Windows.Forms.CheckBox
        Me.chkEnEnc = New System.Windows.Forms.CheckBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.chkProxyRedirect = New System.Windows.Forms.CheckBox
        Me.lblProxyPwd = New System.Windows.Forms.Label
        Me.txtProxyPwd = New System.Windows.Forms.TextBox
        Me.txtProxyUser = New System.Windows.Forms.TextBox
        Me.lblProxyUser = New System.Windows.Forms.Label
        Me.chkEnProxyAu = New System.Windows.Forms.CheckBox
        Me.lblProxyPort = New System.Windows.Forms.Label
        Me.txtProxyPort = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtProxyAddr = New System.Windows.Forms.TextBox
        Me.cboProxyType = New System.Windows.Forms.ComboBox
        Me.lblProxyAddr = New System.Windows.Forms.Label
        Me.lblProxyType = New System.Windows.Forms.Label
        Me.chkProxy = New System.Windows.Forms.CheckBox
        Me.btnCreate = New System.Windows.Forms.Button
        Me.txtCreate = New System.Windows.Forms.TextBox
        Me.tpEditMain = New System.Windows.Forms.TabPage
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.txtUpdate = New System.Windows.Forms.TextBox
        Me.tabEdit = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.lblServerInfo2 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.gbClient2 = New System.Windows.Forms.GroupBox
        Me.btnSaveList2 = New System.Windows.Forms.Button
        Me.btnLoadList2 = New System.Windows.Forms.Button
        Me.Label36 = New System.Windows.Forms.Label
        Me.btnDelAll2 = New System.Windows.Forms.Button
        Me.btnDelOne2 = New System.Windows.Forms.Button
        Me.lvIpList2 = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.txtLocalPort2 = New System.Windows.Forms.TextBox
        Me.chkLocalPort2 = New System.Windows.Forms.CheckBox
        Me.btnAdd2 = New System.Windows.Forms.Button
        Me.txtRemotePort2 = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtRemoteIp2 = New System.Windows.Forms.TextBox
        Me.chkBaudEmulation2 = New System.Windows.Forms.CheckBox
        Me.chkVsp2 = New System.Windows.Forms.CheckBox
        Me.lblRemoteIp2 = New System.Windows.Forms.Label
        Me.cboCom2 = New System.Windows.Forms.ComboBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.gbEdConnType = New System.Windows.Forms.GroupBox
        Me.rbUdp2 = New System.Windows.Forms.RadioButton
        Me.rbClient2 = New System.Windows.Forms.RadioButton
        Me.rbServer2 = New System.Windows.Forms.RadioButton
        Me.lblUdpInfo2 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.pnKa2 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.numNoAct2 = New System.Windows.Forms.NumericUpDown
        Me.chkNoAct2 = New System.Windows.Forms.CheckBox
        Me.lblKaIf2 = New System.Windows.Forms.Label
        Me.lblKaIfSec2 = New System.Windows.Forms.Label
        Me.lblKaSec2 = New System.Windows.Forms.Label
        Me.numRep2 = New System.Windows.Forms.NumericUpDown
        Me.numKa2 = New System.Windows.Forms.NumericUpDown
        Me.chkKa2 = New System.Windows.Forms.CheckBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.rbRaw2 = New System.Windows.Forms.RadioButton
        Me.rbTelnet2 = New System.Windows.Forms.RadioButton
        Me.pnRaw2 = New System.Windows.Forms.Panel
        Me.cboWrite2 = New System.Windows.Forms.ComboBox
        Me.cboRead2 = New System.Windows.Forms.ComboBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.pnTelnet2 = New System.Windows.Forms.Panel
        Me.Label44 = New System.Windows.Forms.Label
        Me.numSend2 = New System.Windows.Forms.NumericUpDown
        Me.chkSend2 = New System.Windows.Forms.CheckBox
        Me.chkAllow2 = New System.Windows.Forms.CheckBox
        Me.chkNotify2 = New System.Windows.Forms.CheckBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.cboStopBit2 = New System.Windows.Forms.ComboBox
        Me.cboParity2 = New System.Windows.Forms.ComboBox
        Me.cboFlow2 = New System.Windows.Forms.ComboBox
        Me.lblStopBit2 = New System.Windows.Forms.Label
        Me.lblParity2 = New System.Windows.Forms.Label
        Me.lblFlow2 = New System.Windows.Forms.Label
        Me.cboDataBit2 = New System.Windows.Forms.ComboBox
        Me.lblDataBit2 = New System.Windows.Forms.Label
        Me.cboBaud2 = New System.Windows.Forms.ComboBox
        Me.lblBaud2 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.chkNagle2 = New System.Windows.Forms.CheckBox
        Me.chkConn2 = New System.Windows.Forms.CheckBox
        Me.pnUdp2 = New System.Windows.Forms.Panel
        Me.lblConUnit2 = New System.Windows.Forms.Label
        Me.txtUdpCon2 = New System.Windows.Forms.TextBox
        Me.cboUdpCon2 = New System.Windows.Forms.ComboBox
        Me.pnClient2 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtRecon2 = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.pnServer2 = New System.Windows.Forms.Panel
        Me.txtMaxConn2 = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.cboCts12 = New System.Windows.Forms.ComboBox
        Me.cboCd12 = New System.Windows.Forms.ComboBox
        Me.cboDsr12 = New System.Windows.Forms.ComboBox
        Me.lblCts12 = New System.Windows.Forms.Label
        Me.lblCd12 = New System.Windows.Forms.Label
        Me.lblDsr12 = New System.Windows.Forms.Label
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.cboCts22 = New System.Windows.Forms.ComboBox
        Me.cboCd22 = New System.Windows.Forms.ComboBox
        Me.cboDsr22 = New System.Windows.Forms.ComboBox
        Me.lblCts22 = New System.Windows.Forms.Label
        Me.lblCd22 = New System.Windows.Forms.Label
        Me.lblDsr22 = New System.Windows.Forms.Label
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.cboCts02 = New System.Windows.Forms.ComboBox
        Me.cboCd02 = New System.Windows.Forms.ComboBox
        Me.cboDsr02 = New System.Windows.Forms.ComboBox
        Me.lblCts02 = New System.Windows.Forms.Label
        Me.lblCd02 = New System.Windows.Forms.Label
        Me.lblDsr02 = New System.Windows.Forms.Label
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.chkProxyRedirect2 = New System.Windows.Forms.CheckBox
        Me.lblProxyPwd2 = New System.Windows.Forms.Label
        Me.txtProxyPwd2 = New System.Windows.Forms.TextBox
        Me.txtProxyUser2 = New System.Windows.Forms.TextBox
        Me.lblProxyUser2 = New System.Windows.Forms.Label
        Me.chkEnProxyAu2 = New System.Windows.Forms.CheckBox
        Me.lblProxyPort2 = New System.Windows.Forms.Label
        Me.txtProxyPort2 = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.txtProxyAddr2 = New System.Windows.Forms.TextBox
        Me.cboProxyType2 = New System.Windows.Forms.ComboBox
        Me.lblProxyAddr2 = New System.Windows.Forms.Label
        Me.lblProxyType2 = New System.Windows.Forms.Label
        Me.chkProxy2 = New System.Windows.Forms.CheckBox
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.txtReqPwd2 = New System.Windows.Forms.TextBox
        Me.chkReqPwd2 = New System.Windows.Forms.CheckBox
        Me.chkEnEnc2 = New System.Windows.Forms.CheckBox
        Me.tv = New System.Windows.Forms.TreeView
        Me.cMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.cmDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.cmDelAll = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.cmExpand = New System.Windows.Forms.ToolStripMenuItem
        Me.cmCollapse = New System.Windows.Forms.ToolStripMenuItem
        Me.rtbLog = New System.Windows.Forms.RichTextBox
        Me.ToolStrip1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.tabMain.SuspendLayout()
        Me.tpCreateMain.SuspendLayout()
        Me.tabCreate.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbClient.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.pnKa.SuspendLayout()
        CType(Me.numNoAct, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numKa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTelnet.SuspendLayout()
        CType(Me.numSend, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnRaw.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.pnServer.SuspendLayout()
        Me.pnClient.SuspendLayout()
        Me.pnUdp.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.tpEditMain.SuspendLayout()
        Me.tabEdit.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.gbClient2.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.gbEdConnType.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.pnKa2.SuspendLayout()
        CType(Me.numNoAct2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRep2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numKa2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnRaw2.SuspendLayout()
        Me.pnTelnet2.SuspendLayout()
        CType(Me.numSend2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox11.SuspendLayout()
        Me.pnUdp2.SuspendLayout()
        Me.pnClient2.SuspendLayout()
        Me.pnServer2.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.cMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'imglst
        '
        Me.imglst.ImageStream = CType(resources.GetObject("imglst.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglst.TransparentColor = System.Drawing.Color.Transparent
        Me.imglst.Images.SetKeyName(0, "delete16.png")
        Me.imglst.Images.SetKeyName(1, "accept16.png")
        Me.imglst.Images.SetKeyName(2, "add16.png")
        Me.imglst.Images.SetKeyName(3, "edit16.png")
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbtnEdit, Me.tbtnDelete, Me.tbtnDeleteAll, Me.ToolStripSeparator1, Me.tbtnHelp, Me.tbtnExit})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(708, 40)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tbtnEdit
        '
        Me.tbtnEdit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbtnEdit.Image = CType(resources.GetObject("tbtnEdit.Image"), System.Drawing.Image)
        Me.tbtnEdit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tbtnEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnEdit.Margin = New System.Windows.Forms.Padding(2)
        Me.tbtnEdit.Name = "tbtnEdit"
        Me.tbtnEdit.Size = New System.Drawing.Size(64, 36)
        Me.tbtnEdit.Text = "Edit"
        '
        'tbtnDelete
        '
        Me.tbtnDelete.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbtnDelete.Image = CType(resources.GetObject("tbtnDelete.Image"), System.Drawing.Image)
        Me.tbtnDelete.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tbtnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnDelete.Margin = New System.Windows.Forms.Padding(2)
        Me.tbtnDelete.Name = "tbtnDelete"
        Me.tbtnDelete.Size = New System.Drawing.Size(79, 36)
        Me.tbtnDelete.Text = "Delete"
        '
        'tbtnDeleteAll
        '
        Me.tbtnDeleteAll.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbtnDeleteAll.Image = CType(resources.GetObject("tbtnDeleteAll.Image"), System.Drawing.Image)
        Me.tbtnDeleteAll.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tbtnDeleteAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnDeleteAll.Name = "tbtnDeleteAll"
        Me.tbtnDeleteAll.Size = New System.Drawing.Size(95, 37)
        Me.tbtnDeleteAll.Text = "Delete all"
        Me.tbtnDeleteAll.ToolTipText = "Delete All"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 40)
        '
        'tbtnHelp
        '
        Me.tbtnHelp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbtnHelp.Image = CType(resources.GetObject("tbtnHelp.Image"), System.Drawing.Image)
        Me.tbtnHelp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tbtnHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnHelp.Margin = New System.Windows.Forms.Padding(2)
        Me.tbtnHelp.Name = "tbtnHelp"
        Me.tbtnHelp.Size = New System.Drawing.Size(69, 36)
        Me.tbtnHelp.Text = "Help"
        Me.tbtnHelp.ToolTipText = "help"
        '
        'tbtnExit
        '
        Me.tbtnExit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbtnExit.Image = CType(resources.GetObject("tbtnExit.Image"), System.Drawing.Image)
        Me.tbtnExit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tbtnExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnExit.Name = "tbtnExit"
        Me.tbtnExit.Size = New System.Drawing.Size(62, 37)
        Me.tbtnExit.Text = "Exit"
        '
        'sFd
        '
        Me.sFd.Filter = "IP list (*.lst)|*.lst|All files|*.*"
        '
        'oFd
        '
        Me.oFd.Filter = "IP list (*.lst)|*.lst|All files|*.*"
        '
        'tmrState
        '
        Me.tmrState.Interval = 200
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Location = New System.Drawing.Point(6, 41)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.tabMain)
        Me.SplitContainer1.Panel1.Controls.Add(Me.tv)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.rtbLog)
        Me.SplitContainer1.Panel2.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.SplitContainer1.Panel2MinSize = 1
        Me.SplitContainer1.Size = New System.Drawing.Size(699, 555)
        Me.SplitContainer1.SplitterDistance = 456
        Me.SplitContainer1.SplitterWidth = 6
        Me.SplitContainer1.TabIndex = 3
        '
        'tabMain
        '
        Me.tabMain.Controls.Add(Me.tpCreateMain)
        Me.tabMain.Controls.Add(Me.tpEditMain)
        Me.tabMain.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabMain.ImageList = Me.imglst
        Me.tabMain.Location = New System.Drawing.Point(224, 4)
        Me.tabMain.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(474, 448)
        Me.tabMain.TabIndex = 3
        '
        'tpCreateMain
        '
        Me.tpCreateMain.Controls.Add(Me.tabCreate)
        Me.tpCreateMain.Controls.Add(Me.btnCreate)
        Me.tpCreateMain.Controls.Add(Me.txtCreate)
        Me.tpCreateMain.ImageIndex = 2
        Me.tpCreateMain.Location = New System.Drawing.Point(4, 24)
        Me.tpCreateMain.Margin = New System.Windows.Forms.Padding(1)
        Me.tpCreateMain.Name = "tpCreateMain"
        Me.tpCreateMain.Padding = New System.Windows.Forms.Padding(1)
        Me.tpCreateMain.Size = New System.Drawing.Size(466, 420)
        Me.tpCreateMain.TabIndex = 0
        Me.tpCreateMain.Text = "Create Connection"
        Me.tpCreateMain.UseVisualStyleBackColor = True
        '
        'tabCreate
        '
        Me.tabCreate.Controls.Add(Me.TabPage3)
        Me.tabCreate.Controls.Add(Me.TabPage4)
        Me.tabCreate.Controls.Add(Me.TabPage5)
        Me.tabCreate.Controls.Add(Me.TabPage6)
        Me.tabCreate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabCreate.Location = New System.Drawing.Point(9, 41)
        Me.tabCreate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabCreate.Name = "tabCreate"
        Me.tabCreate.SelectedIndex = 0
        Me.tabCreate.Size = New System.Drawing.Size(448, 370)
        Me.tabCreate.TabIndex = 2
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Controls.Add(Me.GroupBox1)
        Me.TabPage3.Controls.Add(Me.lblServerInfo)
        Me.TabPage3.Controls.Add(Me.gbClient)
        Me.TabPage3.Controls.Add(Me.lblUdpInfo)
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(1)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPage3.Size = New System.Drawing.Size(440, 342)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Type"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Image)
        Me.Label4.Location = New System.Drawing.Point(6, 213)
        Me.Label4.Margin = New System.Windows.Forms.Padding(1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(429, 14)
        Me.Label4.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtLocalPort)
        Me.GroupBox2.Controls.Add(Me.chkLocalPort)
        Me.GroupBox2.Controls.Add(Me.btnAdd)
        Me.GroupBox2.Controls.Add(Me.txtRemotePort)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtRemoteIP)
        Me.GroupBox2.Controls.Add(Me.chkBaudEmulation)
        Me.GroupBox2.Controls.Add(Me.chkVsp)
        Me.GroupBox2.Controls.Add(Me.lblRemoteIp)
        Me.GroupBox2.Controls.Add(Me.cboCom)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 93)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(1)
        Me.GroupBox2.Size = New System.Drawing.Size(428, 117)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Select port type you want to create"
        '
        'txtLocalPort
        '
        Me.txtLocalPort.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLocalPort.Location = New System.Drawing.Point(239, 89)
        Me.txtLocalPort.Margin = New System.Windows.Forms.Padding(1)
        Me.txtLocalPort.MaxLength = 5
        Me.txtLocalPort.Name = "txtLocalPort"
        Me.txtLocalPort.Size = New System.Drawing.Size(68, 21)
        Me.txtLocalPort.TabIndex = 10
        Me.txtLocalPort.Text = "5000"
        '
        'chkLocalPort
        '
        Me.chkLocalPort.AutoSize = True
        Me.chkLocalPort.Location = New System.Drawing.Point(16, 89)
        Me.chkLocalPort.Margin = New System.Windows.Forms.Padding(1)
        Me.chkLocalPort.Name = "chkLocalPort"
        Me.chkLocalPort.Size = New System.Drawing.Size(215, 19)
        Me.chkLocalPort.TabIndex = 9
        Me.chkLocalPort.Text = "Use a different port to receive data:"
        Me.chkLocalPort.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(373, 58)
        Me.btnAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(44, 26)
        Me.btnAdd.TabIndex = 8
        Me.btnAdd.Text = "Add"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'txtRemotePort
        '
        Me.txtRemotePort.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemotePort.Location = New System.Drawing.Point(299, 61)
        Me.txtRemotePort.Margin = New System.Windows.Forms.Padding(1)
        Me.txtRemotePort.MaxLength = 5
        Me.txtRemotePort.Name = "txtRemotePort"
        Me.txtRemotePort.Size = New System.Drawing.Size(68, 21)
        Me.txtRemotePort.TabIndex = 7
        Me.txtRemotePort.Text = "5000"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(282, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(10, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = ":"
        '
        'txtRemoteIP
        '
        Me.txtRemoteIP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemoteIP.Location = New System.Drawing.Point(155, 61)
        Me.txtRemoteIP.Margin = New System.Windows.Forms.Padding(1)
        Me.txtRemoteIP.Name = "txtRemoteIP"
        Me.txtRemoteIP.Size = New System.Drawing.Size(123, 21)
        Me.txtRemoteIP.TabIndex = 5
        Me.txtRemoteIP.Text = "localhost"
        '
        'chkBaudEmulation
        '
        Me.chkBaudEmulation.AutoSize = True
        Me.chkBaudEmulation.Location = New System.Drawing.Point(228, 37)
        Me.chkBaudEmulation.Margin = New System.Windows.Forms.Padding(1)
        Me.chkBaudEmulation.Name = "chkBaudEmulation"
        Me.chkBaudEmulation.Size = New System.Drawing.Size(163, 19)
        Me.chkBaudEmulation.TabIndex = 4
        Me.chkBaudEmulation.Text = "Strict baudrate emulation"
        Me.chkBaudEmulation.UseVisualStyleBackColor = True
        '
        'chkVsp
        '
        Me.chkVsp.AutoSize = True
        Me.chkVsp.Location = New System.Drawing.Point(228, 16)
        Me.chkVsp.Margin = New System.Windows.Forms.Padding(1)
        Me.chkVsp.Name = "chkVsp"
        Me.chkVsp.Size = New System.Drawing.Size(173, 19)
        Me.chkVsp.TabIndex = 3
        Me.chkVsp.Text = "Create as virtual serial port"
        Me.chkVsp.UseVisualStyleBackColor = True
        '
        'lblRemoteIp
        '
        Me.lblRemoteIp.AutoSize = True
        Me.lblRemoteIp.Location = New System.Drawing.Point(13, 64)
        Me.lblRemoteIp.Name = "lblRemoteIp"
        Me.lblRemoteIp.Size = New System.Drawing.Size(132, 15)
        Me.lblRemoteIp.TabIndex = 2
        Me.lblRemoteIp.Text = "Remote IP/Host name:"
        '
        'cboCom
        '
        Me.cboCom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCom.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCom.FormattingEnabled = True
        Me.cboCom.Location = New System.Drawing.Point(127, 25)
        Me.cboCom.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboCom.Name = "cboCom"
        Me.cboCom.Size = New System.Drawing.Size(97, 23)
        Me.cboCom.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select Serial Port:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbUdp)
        Me.GroupBox1.Controls.Add(Me.rbClient)
        Me.GroupBox1.Controls.Add(Me.rbServer)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 8)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(1)
        Me.GroupBox1.Size = New System.Drawing.Size(428, 83)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select connection type you want to create"
        '
        'rbUdp
        '
        Me.rbUdp.AutoSize = True
        Me.rbUdp.Location = New System.Drawing.Point(16, 59)
        Me.rbUdp.Margin = New System.Windows.Forms.Padding(1)
        Me.rbUdp.Name = "rbUdp"
        Me.rbUdp.Size = New System.Drawing.Size(179, 19)
        Me.rbUdp.TabIndex = 2
        Me.rbUdp.TabStop = True
        Me.rbUdp.Text = "Share serial port using UDP"
        Me.rbUdp.UseVisualStyleBackColor = True
        '
        'rbClient
        '
        Me.rbClient.AutoSize = True
        Me.rbClient.Location = New System.Drawing.Point(16, 38)
        Me.rbClient.Margin = New System.Windows.Forms.Padding(1)
        Me.rbClient.Name = "rbClient"
        Me.rbClient.Size = New System.Drawing.Size(254, 19)
        Me.rbClient.TabIndex = 1
        Me.rbClient.TabStop = True
        Me.rbClient.Text = "Connect serial port to remote host (Client)"
        Me.rbClient.UseVisualStyleBackColor = True
        '
        'rbServer
        '
        Me.rbServer.AutoSize = True
        Me.rbServer.Location = New System.Drawing.Point(16, 17)
        Me.rbServer.Margin = New System.Windows.Forms.Padding(1)
        Me.rbServer.Name = "rbServer"
        Me.rbServer.Size = New System.Drawing.Size(296, 19)
        Me.rbServer.TabIndex = 0
        Me.rbServer.TabStop = True
        Me.rbServer.Text = "Share serial port for incoming connection (Server)"
        Me.rbServer.UseVisualStyleBackColor = True
        '
        'gbClient
        '
        Me.gbClient.Controls.Add(Me.btnSaveList)
        Me.gbClient.Controls.Add(Me.btnLoadList)
        Me.gbClient.Controls.Add(Me.Label5)
        Me.gbClient.Controls.Add(Me.btnDelAll)
        Me.gbClient.Controls.Add(Me.btnDelOne)
        Me.gbClient.Controls.Add(Me.lvIpList)
        Me.gbClient.Location = New System.Drawing.Point(6, 221)
        Me.gbClient.Margin = New System.Windows.Forms.Padding(1)
        Me.gbClient.Name = "gbClient"
        Me.gbClient.Padding = New System.Windows.Forms.Padding(1)
        Me.gbClient.Size = New System.Drawing.Size(428, 117)
        Me.gbClient.TabIndex = 5
        Me.gbClient.TabStop = False
        '
        'btnSaveList
        '
        Me.btnSaveList.Location = New System.Drawing.Point(341, 82)
        Me.btnSaveList.Margin = New System.Windows.Forms.Padding(1)
        Me.btnSaveList.Name = "btnSaveList"
        Me.btnSaveList.Size = New System.Drawing.Size(75, 26)
        Me.btnSaveList.TabIndex = 5
        Me.btnSaveList.Text = "Save list"
        Me.btnSaveList.UseVisualStyleBackColor = True
        '
        'btnLoadList
        '
        Me.btnLoadList.Location = New System.Drawing.Point(247, 82)
        Me.btnLoadList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnLoadList.Name = "btnLoadList"
        Me.btnLoadList.Size = New System.Drawing.Size(75, 26)
        Me.btnLoadList.TabIndex = 4
        Me.btnLoadList.Text = "Load list"
        Me.btnLoadList.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(244, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(164, 56)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "NOTE: If you choose 2 and more IP's TELNET protocol will be unavailable!"
        '
        'btnDelAll
        '
        Me.btnDelAll.Image = CType(resources.GetObject("btnDelAll.Image"), System.Drawing.Image)
        Me.btnDelAll.Location = New System.Drawing.Point(208, 49)
        Me.btnDelAll.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnDelAll.Name = "btnDelAll"
        Me.btnDelAll.Size = New System.Drawing.Size(26, 26)
        Me.btnDelAll.TabIndex = 2
        Me.btnDelAll.UseVisualStyleBackColor = True
        '
        'btnDelOne
        '
        Me.btnDelOne.Image = CType(resources.GetObject("btnDelOne.Image"), System.Drawing.Image)
        Me.btnDelOne.Location = New System.Drawing.Point(208, 19)
        Me.btnDelOne.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnDelOne.Name = "btnDelOne"
        Me.btnDelOne.Size = New System.Drawing.Size(26, 26)
        Me.btnDelOne.TabIndex = 1
        Me.btnDelOne.UseVisualStyleBackColor = True
        '
        'lvIpList
        '
        Me.lvIpList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvIpList.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvIpList.FullRowSelect = True
        Me.lvIpList.GridLines = True
        Me.lvIpList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvIpList.HideSelection = False
        Me.lvIpList.Location = New System.Drawing.Point(10, 19)
        Me.lvIpList.Margin = New System.Windows.Forms.Padding(1)
        Me.lvIpList.MultiSelect = False
        Me.lvIpList.Name = "lvIpList"
        Me.lvIpList.Size = New System.Drawing.Size(194, 89)
        Me.lvIpList.TabIndex = 0
        Me.lvIpList.UseCompatibleStateImageBehavior = False
        Me.lvIpList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "IP address"
        Me.ColumnHeader1.Width = 112
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Port"
        '
        'lblUdpInfo
        '
        Me.lblUdpInfo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUdpInfo.Location = New System.Drawing.Point(6, 231)
        Me.lblUdpInfo.Name = "lblUdpInfo"
        Me.lblUdpInfo.Size = New System.Drawing.Size(428, 109)
        Me.lblUdpInfo.TabIndex = 4
        Me.lblUdpInfo.Text = resources.GetString("lblUdpInfo.Text")
        '
        'lblServerInfo
        '
        Me.lblServerInfo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServerInfo.Location = New System.Drawing.Point(6, 231)
        Me.lblServerInfo.Name = "lblServerInfo"
        Me.lblServerInfo.Size = New System.Drawing.Size(430, 105)
        Me.lblServerInfo.TabIndex = 3
        Me.lblServerInfo.Text = resources.GetString("lblServerInfo.Text")
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage4.Size = New System.Drawing.Size(440, 342)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Connection prefs"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.pnKa)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.rbRaw)
        Me.GroupBox4.Controls.Add(Me.rbTelnet)
        Me.GroupBox4.Controls.Add(Me.pnTelnet)
        Me.GroupBox4.Controls.Add(Me.pnRaw)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 158)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox4.Size = New System.Drawing.Size(428, 176)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Network protocol settings"
        '
        'pnKa
        '
        Me.pnKa.Controls.Add(Me.Label9)
        Me.pnKa.Controls.Add(Me.numNoAct)
        Me.pnKa.Controls.Add(Me.chkNoAct)
        Me.pnKa.Controls.Add(Me.lblKaIf)
        Me.pnKa.Controls.Add(Me.lblKaIfSec)
        Me.pnKa.Controls.Add(Me.lblKaSec)
        Me.pnKa.Controls.Add(Me.numRep)
        Me.pnKa.Controls.Add(Me.numKa)
        Me.pnKa.Controls.Add(Me.chkKa)
        Me.pnKa.Location = New System.Drawing.Point(6, 120)
        Me.pnKa.Margin = New System.Windows.Forms.Padding(1)
        Me.pnKa.Name = "pnKa"
        Me.pnKa.Size = New System.Drawing.Size(415, 53)
        Me.pnKa.TabIndex = 16
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Enabled = False
        Me.Label9.Location = New System.Drawing.Point(257, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(27, 15)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "sec"
        '
        'numNoAct
        '
        Me.numNoAct.Enabled = False
        Me.numNoAct.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numNoAct.Location = New System.Drawing.Point(212, 29)
        Me.numNoAct.Margin = New System.Windows.Forms.Padding(1)
        Me.numNoAct.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numNoAct.Name = "numNoAct"
        Me.numNoAct.Size = New System.Drawing.Size(42, 21)
        Me.numNoAct.TabIndex = 21
        Me.numNoAct.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'chkNoAct
        '
        Me.chkNoAct.AutoSize = True
        Me.chkNoAct.Location = New System.Drawing.Point(10, 31)
        Me.chkNoAct.Margin = New System.Windows.Forms.Padding(1)
        Me.chkNoAct.Name = "chkNoAct"
        Me.chkNoAct.Size = New System.Drawing.Size(205, 19)
        Me.chkNoAct.TabIndex = 20
        Me.chkNoAct.Text = "Break connection if no activity for "
        Me.chkNoAct.UseVisualStyleBackColor = True
        '
        'lblKaIf
        '
        Me.lblKaIf.AutoSize = True
        Me.lblKaIf.Enabled = False
        Me.lblKaIf.Location = New System.Drawing.Point(244, 7)
        Me.lblKaIf.Name = "lblKaIf"
        Me.lblKaIf.Size = New System.Drawing.Size(90, 15)
        Me.lblKaIf.TabIndex = 19
        Me.lblKaIf.Text = "if no reply every"
        '
        'lblKaIfSec
        '
        Me.lblKaIfSec.AutoSize = True
        Me.lblKaIfSec.Enabled = False
        Me.lblKaIfSec.Location = New System.Drawing.Point(385, 7)
        Me.lblKaIfSec.Name = "lblKaIfSec"
        Me.lblKaIfSec.Size = New System.Drawing.Size(27, 15)
        Me.lblKaIfSec.TabIndex = 18
        Me.lblKaIfSec.Text = "sec"
        '
        'lblKaSec
        '
        Me.lblKaSec.AutoSize = True
        Me.lblKaSec.Enabled = False
        Me.lblKaSec.Location = New System.Drawing.Point(211, 7)
        Me.lblKaSec.Name = "lblKaSec"
        Me.lblKaSec.Size = New System.Drawing.Size(27, 15)
        Me.lblKaSec.TabIndex = 17
        Me.lblKaSec.Text = "sec"
        '
        'numRep
        '
        Me.numRep.Enabled = False
        Me.numRep.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numRep.Location = New System.Drawing.Point(342, 5)
        Me.numRep.Margin = New System.Windows.Forms.Padding(1)
        Me.numRep.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numRep.Name = "numRep"
        Me.numRep.Size = New System.Drawing.Size(42, 21)
        Me.numRep.TabIndex = 16
        Me.numRep.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numKa
        '
        Me.numKa.Enabled = False
        Me.numKa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numKa.Location = New System.Drawing.Point(168, 5)
        Me.numKa.Margin = New System.Windows.Forms.Padding(1)
        Me.numKa.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numKa.Name = "numKa"
        Me.numKa.Size = New System.Drawing.Size(42, 21)
        Me.numKa.TabIndex = 15
        Me.numKa.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'chkKa
        '
        Me.chkKa.AutoSize = True
        Me.chkKa.Location = New System.Drawing.Point(10, 5)
        Me.chkKa.Margin = New System.Windows.Forms.Padding(1)
        Me.chkKa.Name = "chkKa"
        Me.chkKa.Size = New System.Drawing.Size(154, 19)
        Me.chkKa.TabIndex = 14
        Me.chkKa.Text = "Send ""Keep alive"" every"
        Me.chkKa.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.DarkGray
        Me.Label17.Location = New System.Drawing.Point(6, 116)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(416, 1)
        Me.Label17.TabIndex = 7
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.DarkGray
        Me.Label18.Location = New System.Drawing.Point(6, 42)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(416, 1)
        Me.Label18.TabIndex = 2
        '
        'rbRaw
        '
        Me.rbRaw.AutoSize = True
        Me.rbRaw.Location = New System.Drawing.Point(175, 19)
        Me.rbRaw.Margin = New System.Windows.Forms.Padding(1)
        Me.rbRaw.Name = "rbRaw"
        Me.rbRaw.Size = New System.Drawing.Size(236, 19)
        Me.rbRaw.TabIndex = 1
        Me.rbRaw.TabStop = True
        Me.rbRaw.Text = "Use raw data transmission algorithms"
        Me.rbRaw.UseVisualStyleBackColor = True
        '
        'rbTelnet
        '
        Me.rbTelnet.AutoSize = True
        Me.rbTelnet.Location = New System.Drawing.Point(13, 19)
        Me.rbTelnet.Margin = New System.Windows.Forms.Padding(1)
        Me.rbTelnet.Name = "rbTelnet"
        Me.rbTelnet.Size = New System.Drawing.Size(152, 19)
        Me.rbTelnet.TabIndex = 0
        Me.rbTelnet.TabStop = True
        Me.rbTelnet.Text = "Use Telnet (RFC 2217)"
        Me.rbTelnet.UseVisualStyleBackColor = True
        '
        'pnTelnet
        '
        Me.pnTelnet.Controls.Add(Me.Label19)
        Me.pnTelnet.Controls.Add(Me.numSend)
        Me.pnTelnet.Controls.Add(Me.chkSend)
        Me.pnTelnet.Controls.Add(Me.chkAllow)
        Me.pnTelnet.Controls.Add(Me.chkNotify)
        Me.pnTelnet.Location = New System.Drawing.Point(6, 48)
        Me.pnTelnet.Margin = New System.Windows.Forms.Padding(1)
        Me.pnTelnet.Name = "pnTelnet"
        Me.pnTelnet.Size = New System.Drawing.Size(416, 66)
        Me.pnTelnet.TabIndex = 15
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(348, 44)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(27, 15)
        Me.Label19.TabIndex = 13
        Me.Label19.Text = "sec"
        '
        'numSend
        '
        Me.numSend.Enabled = False
        Me.numSend.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numSend.Location = New System.Drawing.Point(291, 42)
        Me.numSend.Margin = New System.Windows.Forms.Padding(1)
        Me.numSend.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numSend.Name = "numSend"
        Me.numSend.Size = New System.Drawing.Size(53, 21)
        Me.numSend.TabIndex = 3
        Me.numSend.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chkSend
        '
        Me.chkSend.AutoSize = True
        Me.chkSend.Location = New System.Drawing.Point(10, 44)
        Me.chkSend.Margin = New System.Windows.Forms.Padding(1)
        Me.chkSend.Name = "chkSend"
        Me.chkSend.Size = New System.Drawing.Size(279, 19)
        Me.chkSend.TabIndex = 2
        Me.chkSend.Text = "Send command to keep connection alive every"
        Me.chkSend.UseVisualStyleBackColor = True
        '
        'chkAllow
        '
        Me.chkAllow.AutoSize = True
        Me.chkAllow.Checked = True
        Me.chkAllow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAllow.Location = New System.Drawing.Point(10, 24)
        Me.chkAllow.Margin = New System.Windows.Forms.Padding(1)
        Me.chkAllow.Name = "chkAllow"
        Me.chkAllow.Size = New System.Drawing.Size(290, 19)
        Me.chkAllow.TabIndex = 1
        Me.chkAllow.Text = "Allow changing local port settings (real port only)"
        Me.chkAllow.UseVisualStyleBackColor = True
        '
        'chkNotify
        '
        Me.chkNotify.AutoSize = True
        Me.chkNotify.Checked = True
        Me.chkNotify.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkNotify.Location = New System.Drawing.Point(10, 4)
        Me.chkNotify.Margin = New System.Windows.Forms.Padding(1)
        Me.chkNotify.Name = "chkNotify"
        Me.chkNotify.Size = New System.Drawing.Size(286, 19)
        Me.chkNotify.TabIndex = 0
        Me.chkNotify.Text = "Notify remote host on local port settings change"
        Me.chkNotify.UseVisualStyleBackColor = True
        '
        'pnRaw
        '
        Me.pnRaw.Controls.Add(Me.cboWrite)
        Me.pnRaw.Controls.Add(Me.cboRead)
        Me.pnRaw.Controls.Add(Me.Label20)
        Me.pnRaw.Controls.Add(Me.Label30)
        Me.pnRaw.Location = New System.Drawing.Point(6, 48)
        Me.pnRaw.Margin = New System.Windows.Forms.Padding(1)
        Me.pnRaw.Name = "pnRaw"
        Me.pnRaw.Size = New System.Drawing.Size(416, 66)
        Me.pnRaw.TabIndex = 14
        '
        'cboWrite
        '
        Me.cboWrite.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWrite.FormattingEnabled = True
        Me.cboWrite.Items.AddRange(New Object() {"None", "Only first", "All"})
        Me.cboWrite.Location = New System.Drawing.Point(155, 38)
        Me.cboWrite.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboWrite.Name = "cboWrite"
        Me.cboWrite.Size = New System.Drawing.Size(122, 23)
        Me.cboWrite.TabIndex = 5
        '
        'cboRead
        '
        Me.cboRead.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRead.FormattingEnabled = True
        Me.cboRead.Items.AddRange(New Object() {"None", "Only first", "All"})
        Me.cboRead.Location = New System.Drawing.Point(155, 5)
        Me.cboRead.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboRead.Name = "cboRead"
        Me.cboRead.Size = New System.Drawing.Size(122, 23)
        Me.cboRead.TabIndex = 4
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(8, 41)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(138, 15)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "Port write access rights:"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(8, 9)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(137, 15)
        Me.Label30.TabIndex = 2
        Me.Label30.Text = "Port read access rights:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cboStopBit)
        Me.GroupBox3.Controls.Add(Me.cboParity)
        Me.GroupBox3.Controls.Add(Me.cboFlow)
        Me.GroupBox3.Controls.Add(Me.lblStopBit)
        Me.GroupBox3.Controls.Add(Me.lblParity)
        Me.GroupBox3.Controls.Add(Me.lblFlow)
        Me.GroupBox3.Controls.Add(Me.cboDataBit)
        Me.GroupBox3.Controls.Add(Me.lblDataBit)
        Me.GroupBox3.Controls.Add(Me.cboBaud)
        Me.GroupBox3.Controls.Add(Me.lblBaud)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.chkNagle)
        Me.GroupBox3.Controls.Add(Me.chkConn)
        Me.GroupBox3.Controls.Add(Me.pnUdp)
        Me.GroupBox3.Controls.Add(Me.pnServer)
        Me.GroupBox3.Controls.Add(Me.pnClient)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 8)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox3.Size = New System.Drawing.Size(428, 148)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Connection port settings"
        '
        'cboStopBit
        '
        Me.cboStopBit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStopBit.Enabled = False
        Me.cboStopBit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStopBit.FormattingEnabled = True
        Me.cboStopBit.Items.AddRange(New Object() {"1", "1.5", "2"})
        Me.cboStopBit.Location = New System.Drawing.Point(354, 119)
        Me.cboStopBit.Margin = New System.Windows.Forms.Padding(1)
        Me.cboStopBit.Name = "cboStopBit"
        Me.cboStopBit.Size = New System.Drawing.Size(68, 23)
        Me.cboStopBit.TabIndex = 15
        '
        'cboParity
        '
        Me.cboParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboParity.Enabled = False
        Me.cboParity.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboParity.FormattingEnabled = True
        Me.cboParity.Items.AddRange(New Object() {"No parity", "Odd", "Even", "Mark", "Space"})
        Me.cboParity.Location = New System.Drawing.Point(220, 119)
        Me.cboParity.Margin = New System.Windows.Forms.Padding(1)
        Me.cboParity.Name = "cboParity"
        Me.cboParity.Size = New System.Drawing.Size(68, 23)
        Me.cboParity.TabIndex = 14
        '
        'cboFlow
        '
        Me.cboFlow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFlow.Enabled = False
        Me.cboFlow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFlow.FormattingEnabled = True
        Me.cboFlow.Items.AddRange(New Object() {"None", "Xon/Xoff", "Hardware"})
        Me.cboFlow.Location = New System.Drawing.Point(96, 119)
        Me.cboFlow.Margin = New System.Windows.Forms.Padding(1)
        Me.cboFlow.Name = "cboFlow"
        Me.cboFlow.Size = New System.Drawing.Size(68, 23)
        Me.cboFlow.TabIndex = 13
        '
        'lblStopBit
        '
        Me.lblStopBit.AutoSize = True
        Me.lblStopBit.Enabled = False
        Me.lblStopBit.Location = New System.Drawing.Point(289, 122)
        Me.lblStopBit.Name = "lblStopBit"
        Me.lblStopBit.Size = New System.Drawing.Size(58, 15)
        Me.lblStopBit.TabIndex = 12
        Me.lblStopBit.Text = "Stop bits:"
        '
        'lblParity
        '
        Me.lblParity.AutoSize = True
        Me.lblParity.Enabled = False
        Me.lblParity.Location = New System.Drawing.Point(172, 122)
        Me.lblParity.Name = "lblParity"
        Me.lblParity.Size = New System.Drawing.Size(40, 15)
        Me.lblParity.TabIndex = 11
        Me.lblParity.Text = "Parity:"
        '
        'lblFlow
        '
        Me.lblFlow.AutoSize = True
        Me.lblFlow.Location = New System.Drawing.Point(6, 122)
        Me.lblFlow.Name = "lblFlow"
        Me.lblFlow.Size = New System.Drawing.Size(76, 15)
        Me.lblFlow.TabIndex = 10
        Me.lblFlow.Text = "Flow control:"
        '
        'cboDataBit
        '
        Me.cboDataBit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDataBit.Enabled = False
        Me.cboDataBit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDataBit.FormattingEnabled = True
        Me.cboDataBit.Items.AddRange(New Object() {"5", "6", "7", "8"})
        Me.cboDataBit.Location = New System.Drawing.Point(354, 92)
        Me.cboDataBit.Margin = New System.Windows.Forms.Padding(1)
        Me.cboDataBit.Name = "cboDataBit"
        Me.cboDataBit.Size = New System.Drawing.Size(68, 23)
        Me.cboDataBit.TabIndex = 9
        '
        'lblDataBit
        '
        Me.lblDataBit.AutoSize = True
        Me.lblDataBit.Enabled = False
        Me.lblDataBit.Location = New System.Drawing.Point(289, 95)
        Me.lblDataBit.Name = "lblDataBit"
        Me.lblDataBit.Size = New System.Drawing.Size(59, 15)
        Me.lblDataBit.TabIndex = 8
        Me.lblDataBit.Text = "Data bits:"
        '
        'cboBaud
        '
        Me.cboBaud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBaud.Enabled = False
        Me.cboBaud.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBaud.FormattingEnabled = True
        Me.cboBaud.Items.AddRange(New Object() {"110", "300", "600", "1200", "4800", "2400", "9600", "14400", "19200", "38400", "56000", "57600", "115200", "128000", "256000"})
        Me.cboBaud.Location = New System.Drawing.Point(220, 92)
        Me.cboBaud.Margin = New System.Windows.Forms.Padding(1)
        Me.cboBaud.Name = "cboBaud"
        Me.cboBaud.Size = New System.Drawing.Size(68, 23)
        Me.cboBaud.TabIndex = 7
        '
        'lblBaud
        '
        Me.lblBaud.AutoSize = True
        Me.lblBaud.Enabled = False
        Me.lblBaud.Location = New System.Drawing.Point(156, 95)
        Me.lblBaud.Name = "lblBaud"
        Me.lblBaud.Size = New System.Drawing.Size(60, 15)
        Me.lblBaud.TabIndex = 6
        Me.lblBaud.Text = "Baudrate:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.Location = New System.Drawing.Point(11, 97)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(142, 12)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Default port settings:"
        '
        'chkNagle
        '
        Me.chkNagle.AutoSize = True
        Me.chkNagle.Location = New System.Drawing.Point(13, 39)
        Me.chkNagle.Margin = New System.Windows.Forms.Padding(1)
        Me.chkNagle.Name = "chkNagle"
        Me.chkNagle.Size = New System.Drawing.Size(387, 19)
        Me.chkNagle.TabIndex = 1
        Me.chkNagle.Text = "Do not buffer size data for fast response (disable Nagle algorithm)"
        Me.chkNagle.UseVisualStyleBackColor = True
        '
        'chkConn
        '
        Me.chkConn.AutoSize = True
        Me.chkConn.Location = New System.Drawing.Point(13, 18)
        Me.chkConn.Margin = New System.Windows.Forms.Padding(1)
        Me.chkConn.Name = "chkConn"
        Me.chkConn.Size = New System.Drawing.Size(341, 19)
        Me.chkConn.TabIndex = 0
        Me.chkConn.Text = "Connect to remote and only when local virtual port is open"
        Me.chkConn.UseVisualStyleBackColor = True
        '
        'pnServer
        '
        Me.pnServer.Controls.Add(Me.txtMaxConn)
        Me.pnServer.Controls.Add(Me.Label38)
        Me.pnServer.Location = New System.Drawing.Point(30, 60)
        Me.pnServer.Margin = New System.Windows.Forms.Padding(1)
        Me.pnServer.Name = "pnServer"
        Me.pnServer.Size = New System.Drawing.Size(391, 31)
        Me.pnServer.TabIndex = 17
        '
        'txtMaxConn
        '
        Me.txtMaxConn.Location = New System.Drawing.Point(255, 2)
        Me.txtMaxConn.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMaxConn.MaxLength = 7
        Me.txtMaxConn.Name = "txtMaxConn"
        Me.txtMaxConn.Size = New System.Drawing.Size(57, 21)
        Me.txtMaxConn.TabIndex = 1
        Me.txtMaxConn.Text = "4"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(3, 3)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(242, 15)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "Maximum number of connections to server:"
        '
        'pnClient
        '
        Me.pnClient.Controls.Add(Me.Label7)
        Me.pnClient.Controls.Add(Me.txtRecon)
        Me.pnClient.Controls.Add(Me.Label6)
        Me.pnClient.Location = New System.Drawing.Point(30, 60)
        Me.pnClient.Margin = New System.Windows.Forms.Padding(0)
        Me.pnClient.Name = "pnClient"
        Me.pnClient.Size = New System.Drawing.Size(391, 31)
        Me.pnClient.TabIndex = 16
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(315, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(38, 15)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "msec"
        '
        'txtRecon
        '
        Me.txtRecon.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecon.Location = New System.Drawing.Point(255, 2)
        Me.txtRecon.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtRecon.MaxLength = 7
        Me.txtRecon.Name = "txtRecon"
        Me.txtRecon.Size = New System.Drawing.Size(57, 21)
        Me.txtRecon.TabIndex = 6
        Me.txtRecon.Text = "5000"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(1, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(242, 15)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "On error retry to establish connection every "
        '
        'pnUdp
        '
        Me.pnUdp.Controls.Add(Me.lblConUnit)
        Me.pnUdp.Controls.Add(Me.txtUdpCon)
        Me.pnUdp.Controls.Add(Me.cboUdpCon)
        Me.pnUdp.Location = New System.Drawing.Point(30, 60)
        Me.pnUdp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pnUdp.Name = "pnUdp"
        Me.pnUdp.Size = New System.Drawing.Size(391, 31)
        Me.pnUdp.TabIndex = 18
        '
        'lblConUnit
        '
        Me.lblConUnit.AutoSize = True
        Me.lblConUnit.Location = New System.Drawing.Point(327, 6)
        Me.lblConUnit.Name = "lblConUnit"
        Me.lblConUnit.Size = New System.Drawing.Size(38, 15)
        Me.lblConUnit.TabIndex = 2
        Me.lblConUnit.Text = "msec"
        '
        'txtUdpCon
        '
        Me.txtUdpCon.Location = New System.Drawing.Point(264, 1)
        Me.txtUdpCon.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtUdpCon.MaxLength = 7
        Me.txtUdpCon.Name = "txtUdpCon"
        Me.txtUdpCon.Size = New System.Drawing.Size(57, 21)
        Me.txtUdpCon.TabIndex = 1
        Me.txtUdpCon.Text = "0"
        '
        'cboUdpCon
        '
        Me.cboUdpCon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUdpCon.FormattingEnabled = True
        Me.cboUdpCon.Items.AddRange(New Object() {"Before sending data wait for", "Add pause between packets", "Send data when block reached the size of", "Send data when received char with code"})
        Me.cboUdpCon.Location = New System.Drawing.Point(3, 1)
        Me.cboUdpCon.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboUdpCon.Name = "cboUdpCon"
        Me.cboUdpCon.Size = New System.Drawing.Size(254, 23)
        Me.cboUdpCon.TabIndex = 0
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox6)
        Me.TabPage5.Controls.Add(Me.GroupBox7)
        Me.TabPage5.Controls.Add(Me.GroupBox5)
        Me.TabPage5.Location = New System.Drawing.Point(4, 24)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage5.Size = New System.Drawing.Size(440, 342)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.Text = "Signal lines"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.cboCts1)
        Me.GroupBox6.Controls.Add(Me.cboCd1)
        Me.GroupBox6.Controls.Add(Me.cboDsr1)
        Me.GroupBox6.Controls.Add(Me.lblCts1)
        Me.GroupBox6.Controls.Add(Me.lblCd1)
        Me.GroupBox6.Controls.Add(Me.lblDsr1)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 108)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox6.Size = New System.Drawing.Size(428, 96)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Port signal lines states when connection is established"
        '
        'cboCts1
        '
        Me.cboCts1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCts1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCts1.FormattingEnabled = True
        Me.cboCts1.Items.AddRange(New Object() {"OFF", "ON"})
        Me.cboCts1.Location = New System.Drawing.Point(149, 60)
        Me.cboCts1.Margin = New System.Windows.Forms.Padding(1)
        Me.cboCts1.Name = "cboCts1"
        Me.cboCts1.Size = New System.Drawing.Size(60, 23)
        Me.cboCts1.TabIndex = 11
        '
        'cboCd1
        '
        Me.cboCd1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCd1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCd1.FormattingEnabled = True
        Me.cboCd1.Items.AddRange(New Object() {"OFF", "ON"})
        Me.cboCd1.Location = New System.Drawing.Point(352, 26)
        Me.cboCd1.Margin = New System.Windows.Forms.Padding(1)
        Me.cboCd1.Name = "cboCd1"
        Me.cboCd1.Size = New System.Drawing.Size(60, 23)
        Me.cboCd1.TabIndex = 10
        '
        'cboDsr1
        '
        Me.cboDsr1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDsr1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDsr1.FormattingEnabled = True
        Me.cboDsr1.Items.AddRange(New Object() {"OFF", "ON"})
        Me.cboDsr1.Location = New System.Drawing.Point(149, 26)
        Me.cboDsr1.Margin = New System.Windows.Forms.Padding(1)
        Me.cboDsr1.Name = "cboDsr1"
        Me.cboDsr1.Size = New System.Drawing.Size(60, 23)
        Me.cboDsr1.TabIndex = 9
        '
        'lblCts1
        '
        Me.lblCts1.AutoSize = True
        Me.lblCts1.Location = New System.Drawing.Point(11, 63)
        Me.lblCts1.Name = "lblCts1"
        Me.lblCts1.Size = New System.Drawing.Size(119, 15)
        Me.lblCts1.TabIndex = 8
        Me.lblCts1.Text = "Clear to send (CTS):"
        '
        'lblCd1
        '
        Me.lblCd1.AutoSize = True
        Me.lblCd1.Location = New System.Drawing.Point(227, 29)
        Me.lblCd1.Name = "lblCd1"
        Me.lblCd1.Size = New System.Drawing.Size(113, 15)
        Me.lblCd1.TabIndex = 7
        Me.lblCd1.Text = "Carrier detect (CD):"
        '
        'lblDsr1
        '
        Me.lblDsr1.AutoSize = True
        Me.lblDsr1.Location = New System.Drawing.Point(11, 29)
        Me.lblDsr1.Name = "lblDsr1"
        Me.lblDsr1.Size = New System.Drawing.Size(126, 15)
        Me.lblDsr1.TabIndex = 6
        Me.lblDsr1.Text = "Data set ready (DSR):"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.cboCts2)
        Me.GroupBox7.Controls.Add(Me.cboCd2)
        Me.GroupBox7.Controls.Add(Me.cboDsr2)
        Me.GroupBox7.Controls.Add(Me.lblCts2)
        Me.GroupBox7.Controls.Add(Me.lblCd2)
        Me.GroupBox7.Controls.Add(Me.lblDsr2)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 206)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox7.Size = New System.Drawing.Size(428, 98)
        Me.GroupBox7.TabIndex = 2
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Allow or deny changing certain signal lines states when using Telnet"
        '
        'cboCts2
        '
        Me.cboCts2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCts2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCts2.FormattingEnabled = True
        Me.cboCts2.Items.AddRange(New Object() {"Deny", "Allow"})
        Me.cboCts2.Location = New System.Drawing.Point(149, 61)
        Me.cboCts2.Margin = New System.Windows.Forms.Padding(1)
        Me.cboCts2.Name = "cboCts2"
        Me.cboCts2.Size = New System.Drawing.Size(60, 23)
        Me.cboCts2.TabIndex = 14
        '
        'cboCd2
        '
        Me.cboCd2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCd2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCd2.FormattingEnabled = True
        Me.cboCd2.Items.AddRange(New Object() {"Deny", "Allow"})
        Me.cboCd2.Location = New System.Drawing.Point(352, 26)
        Me.cboCd2.Margin = New System.Windows.Forms.Padding(1)
        Me.cboCd2.Name = "cboCd2"
        Me.cboCd2.Size = New System.Drawing.Size(60, 23)
        Me.cboCd2.TabIndex = 13
        '
        'cboDsr2
        '
        Me.cboDsr2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDsr2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDsr2.FormattingEnabled = True
        Me.cboDsr2.Items.AddRange(New Object() {"Deny", "Allow"})
        Me.cboDsr2.Location = New System.Drawing.Point(149, 26)
        Me.cboDsr2.Margin = New System.Windows.Forms.Padding(1)
        Me.cboDsr2.Name = "cboDsr2"
        Me.cboDsr2.Size = New System.Drawing.Size(60, 23)
        Me.cboDsr2.TabIndex = 12
        '
        'lblCts2
        '
        Me.lblCts2.AutoSize = True
        Me.lblCts2.Location = New System.Drawing.Point(11, 64)
        Me.lblCts2.Name = "lblCts2"
        Me.lblCts2.Size = New System.Drawing.Size(119, 15)
        Me.lblCts2.TabIndex = 11
        Me.lblCts2.Text = "Clear to send (CTS):"
        '
        'lblCd2
        '
        Me.lblCd2.AutoSize = True
        Me.lblCd2.Location = New System.Drawing.Point(227, 29)
        Me.lblCd2.Name = "lblCd2"
        Me.lblCd2.Size = New System.Drawing.Size(113, 15)
        Me.lblCd2.TabIndex = 10
        Me.lblCd2.Text = "Carrier detect (CD):"
        '
        'lblDsr2
        '
        Me.lblDsr2.AutoSize = True
        Me.lblDsr2.Location = New System.Drawing.Point(11, 29)
        Me.lblDsr2.Name = "lblDsr2"
        Me.lblDsr2.Size = New System.Drawing.Size(126, 15)
        Me.lblDsr2.TabIndex = 9
        Me.lblDsr2.Text = "Data set ready (DSR):"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cboCts0)
        Me.GroupBox5.Controls.Add(Me.cboCd0)
        Me.GroupBox5.Controls.Add(Me.cboDsr0)
        Me.GroupBox5.Controls.Add(Me.lblCts0)
        Me.GroupBox5.Controls.Add(Me.lblCd0)
        Me.GroupBox5.Controls.Add(Me.lblDsr0)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 11)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox5.Size = New System.Drawing.Size(428, 95)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Port signal lines states when connection is not established"
        '
        'cboCts0
        '
        Me.cboCts0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCts0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCts0.FormattingEnabled = True
        Me.cboCts0.Items.AddRange(New Object() {"OFF", "ON"})
        Me.cboCts0.Location = New System.Drawing.Point(149, 60)
        Me.cboCts0.Margin = New System.Windows.Forms.Padding(1)
        Me.cboCts0.Name = "cboCts0"
        Me.cboCts0.Size = New System.Drawing.Size(60, 23)
        Me.cboCts0.TabIndex = 5
        '
        'cboCd0
        '
        Me.cboCd0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCd0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCd0.FormattingEnabled = True
        Me.cboCd0.Items.AddRange(New Object() {"OFF", "ON"})
        Me.cboCd0.Location = New System.Drawing.Point(352, 25)
        Me.cboCd0.Margin = New System.Windows.Forms.Padding(1)
        Me.cboCd0.Name = "cboCd0"
        Me.cboCd0.Size = New System.Drawing.Size(60, 23)
        Me.cboCd0.TabIndex = 4
        '
        'cboDsr0
        '
        Me.cboDsr0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDsr0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDsr0.FormattingEnabled = True
        Me.cboDsr0.Items.AddRange(New Object() {"OFF", "ON"})
        Me.cboDsr0.Location = New System.Drawing.Point(149, 25)
        Me.cboDsr0.Margin = New System.Windows.Forms.Padding(1)
        Me.cboDsr0.Name = "cboDsr0"
        Me.cboDsr0.Size = New System.Drawing.Size(60, 23)
        Me.cboDsr0.TabIndex = 3
        '
        'lblCts0
        '
        Me.lblCts0.AutoSize = True
        Me.lblCts0.Location = New System.Drawing.Point(11, 63)
        Me.lblCts0.Name = "lblCts0"
        Me.lblCts0.Size = New System.Drawing.Size(119, 15)
        Me.lblCts0.TabIndex = 2
        Me.lblCts0.Text = "Clear to send (CTS):"
        '
        'lblCd0
        '
        Me.lblCd0.AutoSize = True
        Me.lblCd0.Location = New System.Drawing.Point(227, 28)
        Me.lblCd0.Name = "lblCd0"
        Me.lblCd0.Size = New System.Drawing.Size(113, 15)
        Me.lblCd0.TabIndex = 1
        Me.lblCd0.Text = "Carrier detect (CD):"
        '
        'lblDsr0
        '
        Me.lblDsr0.AutoSize = True
        Me.lblDsr0.Location = New System.Drawing.Point(11, 28)
        Me.lblDsr0.Name = "lblDsr0"
        Me.lblDsr0.Size = New System.Drawing.Size(126, 15)
        Me.lblDsr0.TabIndex = 0
        Me.lblDsr0.Text = "Data set ready (DSR):"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox9)
        Me.TabPage6.Controls.Add(Me.GroupBox8)
        Me.TabPage6.Location = New System.Drawing.Point(4, 24)
        Me.TabPage6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage6.Size = New System.Drawing.Size(440, 342)
        Me.TabPage6.TabIndex = 3
        Me.TabPage6.Text = "Proxy / Security"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.txtReqPwd)
        Me.GroupBox9.Controls.Add(Me.chkReqPwd)
        Me.GroupBox9.Controls.Add(Me.chkEnEnc)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 206)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox9.Size = New System.Drawing.Size(428, 81)
        Me.GroupBox9.TabIndex = 1
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Security settngs"
        Me.GroupBox9.Visible = False
        '
        'txtReqPwd
        '
        Me.txtReqPwd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReqPwd.Location = New System.Drawing.Point(155, 47)
        Me.txtReqPwd.Margin = New System.Windows.Forms.Padding(1)
        Me.txtReqPwd.Name = "txtReqPwd"
        Me.txtReqPwd.Size = New System.Drawing.Size(271, 21)
        Me.txtReqPwd.TabIndex = 12
        '
        'chkReqPwd
        '
        Me.chkReqPwd.AutoSize = True
        Me.chkReqPwd.Location = New System.Drawing.Point(14, 49)
        Me.chkReqPwd.Margin = New System.Windows.Forms.Padding(1)
        Me.chkReqPwd.Name = "chkReqPwd"
        Me.chkReqPwd.Size = New System.Drawing.Size(131, 19)
        Me.chkReqPwd.TabIndex = 1
        Me.chkReqPwd.Text = "Require password:"
        Me.chkReqPwd.UseVisualStyleBackColor = True
        '
        'chkEnEnc
        '
        Me.chkEnEnc.AutoSize = True
        Me.chkEnEnc.Location = New System.Drawing.Point(14, 21)
        Me.chkEnEnc.Margin = New System.Windows.Forms.Padding(1)
        Me.chkEnEnc.Name = "chkEnEnc"
        Me.chkEnEnc.Size = New System.Drawing.Size(363, 19)
        Me.chkEnEnc.TabIndex = 0
        Me.chkEnEnc.Text = "Enable traffic encryption (recommended for sercurity reasons)"
        Me.chkEnEnc.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.chkProxyRedirect)
        Me.GroupBox8.Controls.Add(Me.lblProxyPwd)
        Me.GroupBox8.Controls.Add(Me.txtProxyPwd)
        Me.GroupBox8.Controls.Add(Me.txtProxyUser)
        Me.GroupBox8.Controls.Add(Me.lblProxyUser)
        Me.GroupBox8.Controls.Add(Me.chkEnProxyAu)
        Me.GroupBox8.Controls.Add(Me.lblProxyPort)
        Me.GroupBox8.Controls.Add(Me.txtProxyPort)
        Me.GroupBox8.Controls.Add(Me.Label31)
        Me.GroupBox8.Controls.Add(Me.txtProxyAddr)
        Me.GroupBox8.Controls.Add(Me.cboProxyType)
        Me.GroupBox8.Controls.Add(Me.lblProxyAddr)
        Me.GroupBox8.Controls.Add(Me.lblProxyType)
        Me.GroupBox8.Controls.Add(Me.chkProxy)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 8)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox8.Size = New System.Drawing.Size(428, 196)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Proxy server settngs"
        '
        'chkProxyRedirect
        '
        Me.chkProxyRedirect.AutoSize = True
        Me.chkProxyRedirect.Location = New System.Drawing.Point(13, 165)
        Me.chkProxyRedirect.Margin = New System.Windows.Forms.Padding(1)
        Me.chkProxyRedirect.Name = "chkProxyRedirect"
        Me.chkProxyRedirect.Size = New System.Drawing.Size(234, 19)
        Me.chkProxyRedirect.TabIndex = 13
        Me.chkProxyRedirect.Text = "Redirect DNS requests to proxy server"
        Me.chkProxyRedirect.UseVisualStyleBackColor = True
        '
        'lblProxyPwd
        '
        Me.lblProxyPwd.AutoSize = True
        Me.lblProxyPwd.Enabled = False
        Me.lblProxyPwd.Location = New System.Drawing.Point(267, 141)
        Me.lblProxyPwd.Name = "lblProxyPwd"
        Me.lblProxyPwd.Size = New System.Drawing.Size(66, 15)
        Me.lblProxyPwd.TabIndex = 12
        Me.lblProxyPwd.Text = "Password:"
        '
        'txtProxyPwd
        '
        Me.txtProxyPwd.Enabled = False
        Me.txtProxyPwd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProxyPwd.Location = New System.Drawing.Point(338, 138)
        Me.txtProxyPwd.Margin = New System.Windows.Forms.Padding(1)
        Me.txtProxyPwd.Name = "txtProxyPwd"
        Me.txtProxyPwd.Size = New System.Drawing.Size(81, 21)
        Me.txtProxyPwd.TabIndex = 11
        '
        'txtProxyUser
        '
        Me.txtProxyUser.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProxyUser.Location = New System.Drawing.Point(155, 138)
        Me.txtProxyUser.Margin = New System.Windows.Forms.Padding(1)
        Me.txtProxyUser.Name = "txtProxyUser"
        Me.txtProxyUser.Size = New System.Drawing.Size(108, 21)
        Me.txtProxyUser.TabIndex = 10
        '
        'lblProxyUser
        '
        Me.lblProxyUser.AutoSize = True
        Me.lblProxyUser.Location = New System.Drawing.Point(9, 140)
        Me.lblProxyUser.Name = "lblProxyUser"
        Me.lblProxyUser.Size = New System.Drawing.Size(136, 15)
        Me.lblProxyUser.TabIndex = 9
        Me.lblProxyUser.Text = "Proxy server username:"
        '
        'chkEnProxyAu
        '
        Me.chkEnProxyAu.AutoSize = True
        Me.chkEnProxyAu.Enabled = False
        Me.chkEnProxyAu.Location = New System.Drawing.Point(12, 109)
        Me.chkEnProxyAu.Margin = New System.Windows.Forms.Padding(1)
        Me.chkEnProxyAu.Name = "chkEnProxyAu"
        Me.chkEnProxyAu.Size = New System.Drawing.Size(169, 19)
        Me.chkEnProxyAu.TabIndex = 8
        Me.chkEnProxyAu.Text = "Enable proxy authorization"
        Me.chkEnProxyAu.UseVisualStyleBackColor = True
        '
        'lblProxyPort
        '
        Me.lblProxyPort.AutoSize = True
        Me.lblProxyPort.Location = New System.Drawing.Point(351, 81)
        Me.lblProxyPort.Name = "lblProxyPort"
        Me.lblProxyPort.Size = New System.Drawing.Size(28, 15)
        Me.lblProxyPort.TabIndex = 7
        Me.lblProxyPort.Text = "port"
        '
        'txtProxyPort
        '
        Me.txtProxyPort.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProxyPort.Location = New System.Drawing.Point(293, 78)
        Me.txtProxyPort.Margin = New System.Windows.Forms.Padding(1)
        Me.txtProxyPort.Name = "txtProxyPort"
        Me.txtProxyPort.Size = New System.Drawing.Size(54, 21)
        Me.txtProxyPort.TabIndex = 6
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(276, 81)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(10, 15)
        Me.Label31.TabIndex = 5
        Me.Label31.Text = ":"
        '
        'txtProxyAddr
        '
        Me.txtProxyAddr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProxyAddr.Location = New System.Drawing.Point(154, 78)
        Me.txtProxyAddr.Margin = New System.Windows.Forms.Padding(1)
        Me.txtProxyAddr.Name = "txtProxyAddr"
        Me.txtProxyAddr.Size = New System.Drawing.Size(118, 21)
        Me.txtProxyAddr.TabIndex = 4
        '
        'cboProxyType
        '
        Me.cboProxyType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProxyType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProxyType.FormattingEnabled = True
        Me.cboProxyType.Items.AddRange(New Object() {"SOCKS4", "SOCKS5", "HTTPS"})
        Me.cboProxyType.Location = New System.Drawing.Point(155, 45)
        Me.cboProxyType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboProxyType.Name = "cboProxyType"
        Me.cboProxyType.Size = New System.Drawing.Size(118, 23)
        Me.cboProxyType.TabIndex = 3
        '
        'lblProxyAddr
        '
        Me.lblProxyAddr.AutoSize = True
        Me.lblProxyAddr.Location = New System.Drawing.Point(9, 81)
        Me.lblProxyAddr.Name = "lblProxyAddr"
        Me.lblProxyAddr.Size = New System.Drawing.Size(125, 15)
        Me.lblProxyAddr.TabIndex = 2
        Me.lblProxyAddr.Text = "Proxy server address:"
        '
        'lblProxyType
        '
        Me.lblProxyType.AutoSize = True
        Me.lblProxyType.Location = New System.Drawing.Point(10, 48)
        Me.lblProxyType.Name = "lblProxyType"
        Me.lblProxyType.Size = New System.Drawing.Size(64, 15)
        Me.lblProxyType.TabIndex = 1
        Me.lblProxyType.Text = "Proxy type:"
        '
        'chkProxy
        '
        Me.chkProxy.AutoSize = True
        Me.chkProxy.Location = New System.Drawing.Point(13, 21)
        Me.chkProxy.Margin = New System.Windows.Forms.Padding(1)
        Me.chkProxy.Name = "chkProxy"
        Me.chkProxy.Size = New System.Drawing.Size(213, 19)
        Me.chkProxy.TabIndex = 0
        Me.chkProxy.Text = "Connect to remote server via proxy"
        Me.chkProxy.UseVisualStyleBackColor = True
        '
        'btnCreate
        '
        Me.btnCreate.Location = New System.Drawing.Point(307, 7)
        Me.btnCreate.Margin = New System.Windows.Forms.Padding(1)
        Me.btnCreate.Name = "btnCreate"
        Me.btnCreate.Size = New System.Drawing.Size(146, 26)
        Me.btnCreate.TabIndex = 1
        Me.btnCreate.Text = "Create connection"
        Me.btnCreate.UseVisualStyleBackColor = True
        '
        'txtCreate
        '
        Me.txtCreate.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreate.Location = New System.Drawing.Point(9, 10)
        Me.txtCreate.Margin = New System.Windows.Forms.Padding(2)
        Me.txtCreate.Name = "txtCreate"
        Me.txtCreate.ReadOnly = True
        Me.txtCreate.Size = New System.Drawing.Size(289, 22)
        Me.txtCreate.TabIndex = 0
        '
        'tpEditMain
        '
        Me.tpEditMain.Controls.Add(Me.btnUpdate)
        Me.tpEditMain.Controls.Add(Me.txtUpdate)
        Me.tpEditMain.Controls.Add(Me.tabEdit)
        Me.tpEditMain.ImageIndex = 3
        Me.tpEditMain.Location = New System.Drawing.Point(4, 24)
        Me.tpEditMain.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tpEditMain.Name = "tpEditMain"
        Me.tpEditMain.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tpEditMain.Size = New System.Drawing.Size(466, 420)
        Me.tpEditMain.TabIndex = 1
        Me.tpEditMain.Text = "Edit Connection"
        Me.tpEditMain.UseVisualStyleBackColor = True
        '
        'btnUpdate
        '
        Me.btnUpdate.Location = New System.Drawing.Point(307, 7)
        Me.btnUpdate.Margin = New System.Windows.Forms.Padding(1)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(146, 26)
        Me.btnUpdate.TabIndex = 5
        Me.btnUpdate.Text = "Update"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'txtUpdate
        '
        Me.txtUpdate.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUpdate.Location = New System.Drawing.Point(9, 10)
        Me.txtUpdate.Margin = New System.Windows.Forms.Padding(1)
        Me.txtUpdate.Name = "txtUpdate"
        Me.txtUpdate.ReadOnly = True
        Me.txtUpdate.Size = New System.Drawing.Size(289, 22)
        Me.txtUpdate.TabIndex = 4
        '
        'tabEdit
        '
        Me.tabEdit.Controls.Add(Me.TabPage1)
        Me.tabEdit.Controls.Add(Me.TabPage2)
        Me.tabEdit.Controls.Add(Me.TabPage7)
        Me.tabEdit.Controls.Add(Me.TabPage8)
        Me.tabEdit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabEdit.Location = New System.Drawing.Point(9, 41)
        Me.tabEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabEdit.Name = "tabEdit"
        Me.tabEdit.SelectedIndex = 0
        Me.tabEdit.Size = New System.Drawing.Size(448, 370)
        Me.tabEdit.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.gbClient2)
        Me.TabPage1.Controls.Add(Me.lblServerInfo2)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.GroupBox10)
        Me.TabPage1.Controls.Add(Me.gbEdConnType)
        Me.TabPage1.Controls.Add(Me.lblUdpInfo2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(1)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPage1.Size = New System.Drawing.Size(440, 342)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Type"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lblServerInfo2
        '
        Me.lblServerInfo2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServerInfo2.Location = New System.Drawing.Point(6, 231)
        Me.lblServerInfo2.Name = "lblServerInfo2"
        Me.lblServerInfo2.Size = New System.Drawing.Size(430, 105)
        Me.lblServerInfo2.TabIndex = 3
        Me.lblServerInfo2.Text = resources.GetString("lblServerInfo2.Text")
        '
        'Label32
        '
        Me.Label32.Image = CType(resources.GetObject("Label32.Image"), System.Drawing.Image)
        Me.Label32.Location = New System.Drawing.Point(6, 213)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(429, 14)
        Me.Label32.TabIndex = 2
        '
        'gbClient2
        '
        Me.gbClient2.Controls.Add(Me.btnSaveList2)
        Me.gbClient2.Controls.Add(Me.btnLoadList2)
        Me.gbClient2.Controls.Add(Me.Label36)
        Me.gbClient2.Controls.Add(Me.btnDelAll2)
        Me.gbClient2.Controls.Add(Me.btnDelOne2)
        Me.gbClient2.Controls.Add(Me.lvIpList2)
        Me.gbClient2.Location = New System.Drawing.Point(6, 221)
        Me.gbClient2.Margin = New System.Windows.Forms.Padding(1)
        Me.gbClient2.Name = "gbClient2"
        Me.gbClient2.Padding = New System.Windows.Forms.Padding(0)
        Me.gbClient2.Size = New System.Drawing.Size(428, 117)
        Me.gbClient2.TabIndex = 5
        Me.gbClient2.TabStop = False
        '
        'btnSaveList2
        '
        Me.btnSaveList2.Location = New System.Drawing.Point(341, 82)
        Me.btnSaveList2.Margin = New System.Windows.Forms.Padding(1)
        Me.btnSaveList2.Name = "btnSaveList2"
        Me.btnSaveList2.Size = New System.Drawing.Size(75, 26)
        Me.btnSaveList2.TabIndex = 5
        Me.btnSaveList2.Text = "Save list"
        Me.btnSaveList2.UseVisualStyleBackColor = True
        '
        'btnLoadList2
        '
        Me.btnLoadList2.Location = New System.Drawing.Point(247, 82)
        Me.btnLoadList2.Margin = New System.Windows.Forms.Padding(1)
        Me.btnLoadList2.Name = "btnLoadList2"
        Me.btnLoadList2.Size = New System.Drawing.Size(75, 26)
        Me.btnLoadList2.TabIndex = 4
        Me.btnLoadList2.Text = "Load list"
        Me.btnLoadList2.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(244, 19)
        Me.Label36.Margin = New System.Windows.Forms.Padding(1)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(164, 56)
        Me.Label36.TabIndex = 3
        Me.Label36.Text = "NOTE: If you choose 2 and more IP's TELNET protocol will be unavailable!"
        '
        'btnDelAll2
        '
        Me.btnDelAll2.Image = CType(resources.GetObject("btnDelAll2.Image"), System.Drawing.Image)
        Me.btnDelAll2.Location = New System.Drawing.Point(208, 49)
        Me.btnDelAll2.Margin = New System.Windows.Forms.Padding(1)
        Me.btnDelAll2.Name = "btnDelAll2"
        Me.btnDelAll2.Size = New System.Drawing.Size(26, 26)
        Me.btnDelAll2.TabIndex = 2
        Me.btnDelAll2.UseVisualStyleBackColor = True
        '
        'btnDelOne2
        '
        Me.btnDelOne2.Image = CType(resources.GetObject("btnDelOne2.Image"), System.Drawing.Image)
        Me.btnDelOne2.Location = New System.Drawing.Point(208, 19)
        Me.btnDelOne2.Margin = New System.Windows.Forms.Padding(1)
        Me.btnDelOne2.Name = "btnDelOne2"
        Me.btnDelOne2.Size = New System.Drawing.Size(26, 26)
        Me.btnDelOne2.TabIndex = 1
        Me.btnDelOne2.UseVisualStyleBackColor = True
        '
        'lvIpList2
        '
        Me.lvIpList2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lvIpList2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvIpList2.FullRowSelect = True
        Me.lvIpList2.Location = New System.Drawing.Point(10, 19)
        Me.lvIpList2.Margin = New System.Windows.Forms.Padding(1)
        Me.lvIpList2.Name = "lvIpList2"
        Me.lvIpList2.Size = New System.Drawing.Size(194, 89)
        Me.lvIpList2.TabIndex = 0
        Me.lvIpList2.UseCompatibleStateImageBehavior = False
        Me.lvIpList2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "IP address"
        Me.ColumnHeader3.Width = 112
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Port"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.txtLocalPort2)
        Me.GroupBox10.Controls.Add(Me.chkLocalPort2)
        Me.GroupBox10.Controls.Add(Me.btnAdd2)
        Me.GroupBox10.Controls.Add(Me.txtRemotePort2)
        Me.GroupBox10.Controls.Add(Me.Label33)
        Me.GroupBox10.Controls.Add(Me.txtRemoteIp2)
        Me.GroupBox10.Controls.Add(Me.chkBaudEmulation2)
        Me.GroupBox10.Controls.Add(Me.chkVsp2)
        Me.GroupBox10.Controls.Add(Me.lblRemoteIp2)
        Me.GroupBox10.Controls.Add(Me.cboCom2)
        Me.GroupBox10.Controls.Add(Me.Label35)
        Me.GroupBox10.Location = New System.Drawing.Point(6, 93)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox10.Size = New System.Drawing.Size(428, 117)
        Me.GroupBox10.TabIndex = 1
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Select port type you want to create"
        '
        'txtLocalPort2
        '
        Me.txtLocalPort2.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLocalPort2.Location = New System.Drawing.Point(239, 89)
        Me.txtLocalPort2.Margin = New System.Windows.Forms.Padding(1)
        Me.txtLocalPort2.MaxLength = 5
        Me.txtLocalPort2.Name = "txtLocalPort2"
        Me.txtLocalPort2.Size = New System.Drawing.Size(68, 21)
        Me.txtLocalPort2.TabIndex = 12
        Me.txtLocalPort2.Text = "5000"
        '
        'chkLocalPort2
        '
        Me.chkLocalPort2.AutoSize = True
        Me.chkLocalPort2.Location = New System.Drawing.Point(16, 89)
        Me.chkLocalPort2.Margin = New System.Windows.Forms.Padding(1)
        Me.chkLocalPort2.Name = "chkLocalPort2"
        Me.chkLocalPort2.Size = New System.Drawing.Size(215, 19)
        Me.chkLocalPort2.TabIndex = 11
        Me.chkLocalPort2.Text = "Use a different port to receive data:"
        Me.chkLocalPort2.UseVisualStyleBackColor = True
        '
        'btnAdd2
        '
        Me.btnAdd2.Location = New System.Drawing.Point(373, 58)
        Me.btnAdd2.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAdd2.Name = "btnAdd2"
        Me.btnAdd2.Size = New System.Drawing.Size(44, 26)
        Me.btnAdd2.TabIndex = 9
        Me.btnAdd2.Text = "Add"
        Me.btnAdd2.UseVisualStyleBackColor = True
        '
        'txtRemotePort2
        '
        Me.txtRemotePort2.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemotePort2.Location = New System.Drawing.Point(299, 61)
        Me.txtRemotePort2.Margin = New System.Windows.Forms.Padding(1)
        Me.txtRemotePort2.Name = "txtRemotePort2"
        Me.txtRemotePort2.Size = New System.Drawing.Size(68, 21)
        Me.txtRemotePort2.TabIndex = 7
        Me.txtRemotePort2.Text = "5000"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(282, 62)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(10, 15)
        Me.Label33.TabIndex = 6
        Me.Label33.Text = ":"
        '
        'txtRemoteIp2
        '
        Me.txtRemoteIp2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemoteIp2.Location = New System.Drawing.Point(155, 61)
        Me.txtRemoteIp2.Margin = New System.Windows.Forms.Padding(1)
        Me.txtRemoteIp2.Name = "txtRemoteIp2"
        Me.txtRemoteIp2.Size = New System.Drawing.Size(123, 21)
        Me.txtRemoteIp2.TabIndex = 5
        Me.txtRemoteIp2.Text = "localhost"
        '
        'chkBaudEmulation2
        '
        Me.chkBaudEmulation2.AutoSize = True
        Me.chkBaudEmulation2.Location = New System.Drawing.Point(228, 37)
        Me.chkBaudEmulation2.Margin = New System.Windows.Forms.Padding(1)
        Me.chkBaudEmulation2.Name = "chkBaudEmulation2"
        Me.chkBaudEmulation2.Size = New System.Drawing.Size(163, 19)
        Me.chkBaudEmulation2.TabIndex = 4
        Me.chkBaudEmulation2.Text = "Strict baudrate emulation"
        Me.chkBaudEmulation2.UseVisualStyleBackColor = True
        '
        'chkVsp2
        '
        Me.chkVsp2.AutoSize = True
        Me.chkVsp2.Location = New System.Drawing.Point(228, 16)
        Me.chkVsp2.Margin = New System.Windows.Forms.Padding(1)
        Me.chkVsp2.Name = "chkVsp2"
        Me.chkVsp2.Size = New System.Drawing.Size(173, 19)
        Me.chkVsp2.TabIndex = 3
        Me.chkVsp2.Text = "Create as virtual serial port"
        Me.chkVsp2.UseVisualStyleBackColor = True
        '
        'lblRemoteIp2
        '
        Me.lblRemoteIp2.AutoSize = True
        Me.lblRemoteIp2.Location = New System.Drawing.Point(13, 64)
        Me.lblRemoteIp2.Name = "lblRemoteIp2"
        Me.lblRemoteIp2.Size = New System.Drawing.Size(132, 15)
        Me.lblRemoteIp2.TabIndex = 2
        Me.lblRemoteIp2.Text = "Remote IP/Host name:"
        '
        'cboCom2
        '
        Me.cboCom2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCom2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCom2.FormattingEnabled = True
        Me.cboCom2.Location = New System.Drawing.Point(127, 25)
        Me.cboCom2.Margin = New System.Windows.Forms.Padding(1)
        Me.cboCom2.Name = "cboCom2"
        Me.cboCom2.Size = New System.Drawing.Size(97, 23)
        Me.cboCom2.TabIndex = 1
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(13, 26)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(104, 15)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "Select Serial Port:"
        '
        'gbEdConnType
        '
        Me.gbEdConnType.Controls.Add(Me.rbUdp2)
        Me.gbEdConnType.Controls.Add(Me.rbClient2)
        Me.gbEdConnType.Controls.Add(Me.rbServer2)
        Me.gbEdConnType.Location = New System.Drawing.Point(6, 8)
        Me.gbEdConnType.Margin = New System.Windows.Forms.Padding(1)
        Me.gbEdConnType.Name = "gbEdConnType"
        Me.gbEdConnType.Padding = New System.Windows.Forms.Padding(0)
        Me.gbEdConnType.Size = New System.Drawing.Size(428, 83)
        Me.gbEdConnType.TabIndex = 0
        Me.gbEdConnType.TabStop = False
        Me.gbEdConnType.Text = "Select connection type you want to create"
        '
        'rbUdp2
        '
        Me.rbUdp2.AutoSize = True
        Me.rbUdp2.Enabled = False
        Me.rbUdp2.Location = New System.Drawing.Point(16, 59)
        Me.rbUdp2.Margin = New System.Windows.Forms.Padding(1)
        Me.rbUdp2.Name = "rbUdp2"
        Me.rbUdp2.Size = New System.Drawing.Size(179, 19)
        Me.rbUdp2.TabIndex = 2
        Me.rbUdp2.TabStop = True
        Me.rbUdp2.Text = "Share serial port using UDP"
        Me.rbUdp2.UseVisualStyleBackColor = True
        '
        'rbClient2
        '
        Me.rbClient2.AutoSize = True
        Me.rbClient2.Enabled = False
        Me.rbClient2.Location = New System.Drawing.Point(16, 38)
        Me.rbClient2.Margin = New System.Windows.Forms.Padding(1)
        Me.rbClient2.Name = "rbClient2"
        Me.rbClient2.Size = New System.Drawing.Size(254, 19)
        Me.rbClient2.TabIndex = 1
        Me.rbClient2.TabStop = True
        Me.rbClient2.Text = "Connect serial port to remote host (Client)"
        Me.rbClient2.UseVisualStyleBackColor = True
        '
        'rbServer2
        '
        Me.rbServer2.AutoSize = True
        Me.rbServer2.Enabled = False
        Me.rbServer2.Location = New System.Drawing.Point(16, 17)
        Me.rbServer2.Margin = New System.Windows.Forms.Padding(1)
        Me.rbServer2.Name = "rbServer2"
        Me.rbServer2.Size = New System.Drawing.Size(296, 19)
        Me.rbServer2.TabIndex = 0
        Me.rbServer2.TabStop = True
        Me.rbServer2.Text = "Share serial port for incoming connection (Server)"
        Me.rbServer2.UseVisualStyleBackColor = True
        '
        'lblUdpInfo2
        '
        Me.lblUdpInfo2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUdpInfo2.Location = New System.Drawing.Point(6, 231)
        Me.lblUdpInfo2.Name = "lblUdpInfo2"
        Me.lblUdpInfo2.Size = New System.Drawing.Size(428, 109)
        Me.lblUdpInfo2.TabIndex = 4
        Me.lblUdpInfo2.Text = resources.GetString("lblUdpInfo2.Text")
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox13)
        Me.TabPage2.Controls.Add(Me.GroupBox11)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(1)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPage2.Size = New System.Drawing.Size(440, 342)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Connection prefs"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.pnKa2)
        Me.GroupBox13.Controls.Add(Me.Label42)
        Me.GroupBox13.Controls.Add(Me.Label43)
        Me.GroupBox13.Controls.Add(Me.rbRaw2)
        Me.GroupBox13.Controls.Add(Me.rbTelnet2)
        Me.GroupBox13.Controls.Add(Me.pnTelnet2)
        Me.GroupBox13.Controls.Add(Me.pnRaw2)
        Me.GroupBox13.Location = New System.Drawing.Point(6, 158)
        Me.GroupBox13.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox13.Size = New System.Drawing.Size(428, 176)
        Me.GroupBox13.TabIndex = 2
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Network protocol settings"
        '
        'pnKa2
        '
        Me.pnKa2.Controls.Add(Me.Label10)
        Me.pnKa2.Controls.Add(Me.numNoAct2)
        Me.pnKa2.Controls.Add(Me.chkNoAct2)
        Me.pnKa2.Controls.Add(Me.lblKaIf2)
        Me.pnKa2.Controls.Add(Me.lblKaIfSec2)
        Me.pnKa2.Controls.Add(Me.lblKaSec2)
        Me.pnKa2.Controls.Add(Me.numRep2)
        Me.pnKa2.Controls.Add(Me.numKa2)
        Me.pnKa2.Controls.Add(Me.chkKa2)
        Me.pnKa2.Location = New System.Drawing.Point(6, 120)
        Me.pnKa2.Margin = New System.Windows.Forms.Padding(1)
        Me.pnKa2.Name = "pnKa2"
        Me.pnKa2.Size = New System.Drawing.Size(415, 68)
        Me.pnKa2.TabIndex = 16
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Enabled = False
        Me.Label10.Location = New System.Drawing.Point(257, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(27, 15)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "sec"
        '
        'numNoAct2
        '
        Me.numNoAct2.Enabled = False
        Me.numNoAct2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numNoAct2.Location = New System.Drawing.Point(212, 29)
        Me.numNoAct2.Margin = New System.Windows.Forms.Padding(1)
        Me.numNoAct2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numNoAct2.Name = "numNoAct2"
        Me.numNoAct2.Size = New System.Drawing.Size(42, 21)
        Me.numNoAct2.TabIndex = 24
        Me.numNoAct2.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'chkNoAct2
        '
        Me.chkNoAct2.AutoSize = True
        Me.chkNoAct2.Location = New System.Drawing.Point(10, 31)
        Me.chkNoAct2.Margin = New System.Windows.Forms.Padding(1)
        Me.chkNoAct2.Name = "chkNoAct2"
        Me.chkNoAct2.Size = New System.Drawing.Size(205, 19)
        Me.chkNoAct2.TabIndex = 23
        Me.chkNoAct2.Text = "Break connection if no activity for "
        Me.chkNoAct2.UseVisualStyleBackColor = True
        '
        'lblKaIf2
        '
        Me.lblKaIf2.AutoSize = True
        Me.lblKaIf2.Enabled = False
        Me.lblKaIf2.Location = New System.Drawing.Point(244, 7)
        Me.lblKaIf2.Name = "lblKaIf2"
        Me.lblKaIf2.Size = New System.Drawing.Size(90, 15)
        Me.lblKaIf2.TabIndex = 19
        Me.lblKaIf2.Text = "if no reply every"
        '
        'lblKaIfSec2
        '
        Me.lblKaIfSec2.AutoSize = True
        Me.lblKaIfSec2.Enabled = False
        Me.lblKaIfSec2.Location = New System.Drawing.Point(385, 7)
        Me.lblKaIfSec2.Name = "lblKaIfSec2"
        Me.lblKaIfSec2.Size = New System.Drawing.Size(27, 15)
        Me.lblKaIfSec2.TabIndex = 18
        Me.lblKaIfSec2.Text = "sec"
        '
        'lblKaSec2
        '
        Me.lblKaSec2.AutoSize = True
        Me.lblKaSec2.Enabled = False
        Me.lblKaSec2.Location = New System.Drawing.Point(211, 7)
        Me.lblKaSec2.Name = "lblKaSec2"
        Me.lblKaSec2.Size = New System.Drawing.Size(27, 15)
        Me.lblKaSec2.TabIndex = 17
        Me.lblKaSec2.Text = "sec"
        '
        'numRep2
        '
        Me.numRep2.Enabled = False
        Me.numRep2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numRep2.Location = New System.Drawing.Point(342, 5)
        Me.numRep2.Margin = New System.Windows.Forms.Padding(1)
        Me.numRep2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numRep2.Name = "numRep2"
        Me.numRep2.Size = New System.Drawing.Size(42, 21)
        Me.numRep2.TabIndex = 16
        Me.numRep2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numKa2
        '
        Me.numKa2.Enabled = False
        Me.numKa2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numKa2.Location = New System.Drawing.Point(168, 5)
        Me.numKa2.Margin = New System.Windows.Forms.Padding(1)
        Me.numKa2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numKa2.Name = "numKa2"
        Me.numKa2.Size = New System.Drawing.Size(42, 21)
        Me.numKa2.TabIndex = 15
        Me.numKa2.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'chkKa2
        '
        Me.chkKa2.AutoSize = True
        Me.chkKa2.Location = New System.Drawing.Point(10, 5)
        Me.chkKa2.Margin = New System.Windows.Forms.Padding(1)
        Me.chkKa2.Name = "chkKa2"
        Me.chkKa2.Size = New System.Drawing.Size(154, 19)
        Me.chkKa2.TabIndex = 14
        Me.chkKa2.Text = "Send ""Keep alive"" every"
        Me.chkKa2.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.DarkGray
        Me.Label42.Location = New System.Drawing.Point(6, 116)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(416, 1)
        Me.Label42.TabIndex = 7
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.DarkGray
        Me.Label43.Location = New System.Drawing.Point(6, 42)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(416, 1)
        Me.Label43.TabIndex = 2
        '
        'rbRaw2
        '
        Me.rbRaw2.AutoSize = True
        Me.rbRaw2.Location = New System.Drawing.Point(175, 19)
        Me.rbRaw2.Margin = New System.Windows.Forms.Padding(1)
        Me.rbRaw2.Name = "rbRaw2"
        Me.rbRaw2.Size = New System.Drawing.Size(236, 19)
        Me.rbRaw2.TabIndex = 1
        Me.rbRaw2.TabStop = True
        Me.rbRaw2.Text = "Use raw data transmission algorithms"
        Me.rbRaw2.UseVisualStyleBackColor = True
        '
        'rbTelnet2
        '
        Me.rbTelnet2.AutoSize = True
        Me.rbTelnet2.Location = New System.Drawing.Point(13, 19)
        Me.rbTelnet2.Margin = New System.Windows.Forms.Padding(1)
        Me.rbTelnet2.Name = "rbTelnet2"
        Me.rbTelnet2.Size = New System.Drawing.Size(152, 19)
        Me.rbTelnet2.TabIndex = 0
        Me.rbTelnet2.TabStop = True
        Me.rbTelnet2.Text = "Use Telnet (RFC 2217)"
        Me.rbTelnet2.UseVisualStyleBackColor = True
        '
        'pnRaw2
        '
        Me.pnRaw2.Controls.Add(Me.cboWrite2)
        Me.pnRaw2.Controls.Add(Me.cboRead2)
        Me.pnRaw2.Controls.Add(Me.Label45)
        Me.pnRaw2.Controls.Add(Me.Label46)
        Me.pnRaw2.Location = New System.Drawing.Point(6, 48)
        Me.pnRaw2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pnRaw2.Name = "pnRaw2"
        Me.pnRaw2.Size = New System.Drawing.Size(416, 70)
        Me.pnRaw2.TabIndex = 14
        '
        'cboWrite2
        '
        Me.cboWrite2.FormattingEnabled = True
        Me.cboWrite2.Items.AddRange(New Object() {"None", "Only first", "All"})
        Me.cboWrite2.Location = New System.Drawing.Point(155, 38)
        Me.cboWrite2.Margin = New System.Windows.Forms.Padding(1)
        Me.cboWrite2.Name = "cboWrite2"
        Me.cboWrite2.Size = New System.Drawing.Size(122, 23)
        Me.cboWrite2.TabIndex = 5
        '
        'cboRead2
        '
        Me.cboRead2.FormattingEnabled = True
        Me.cboRead2.Items.AddRange(New Object() {"None", "Only first", "All"})
        Me.cboRead2.Location = New System.Drawing.Point(155, 5)
        Me.cboRead2.Margin = New System.Windows.Forms.Padding(1)
        Me.cboRead2.Name = "cboRead2"
        Me.cboRead2.Size = New System.Drawing.Size(122, 23)
        Me.cboRead2.TabIndex = 4
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(8, 41)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(138, 15)
        Me.Label45.TabIndex = 3
        Me.Label45.Text = "Port write access rights:"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(8, 9)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(137, 15)
        Me.Label46.TabIndex = 2
        Me.Label46.Text = "Port read access rights:"
        '
        'pnTelnet2
        '
        Me.pnTelnet2.Controls.Add(Me.Label44)
        Me.pnTelnet2.Controls.Add(Me.numSend2)
        Me.pnTelnet2.Controls.Add(Me.chkSend2)
        Me.pnTelnet2.Controls.Add(Me.chkAllow2)
        Me.pnTelnet2.Controls.Add(Me.chkNotify2)
        Me.pnTelnet2.Location = New System.Drawing.Point(6, 48)
        Me.pnTelnet2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pnTelnet2.Name = "pnTelnet2"
        Me.pnTelnet2.Size = New System.Drawing.Size(416, 70)
        Me.pnTelnet2.TabIndex = 15
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(348, 44)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(27, 15)
        Me.Label44.TabIndex = 13
        Me.Label44.Text = "sec"
        '
        'numSend2
        '
        Me.numSend2.Enabled = False
        Me.numSend2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numSend2.Location = New System.Drawing.Point(291, 42)
        Me.numSend2.Margin = New System.Windows.Forms.Padding(1)
        Me.numSend2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numSend2.Name = "numSend2"
        Me.numSend2.Size = New System.Drawing.Size(53, 21)
        Me.numSend2.TabIndex = 3
        Me.numSend2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chkSend2
        '
        Me.chkSend2.AutoSize = True
        Me.chkSend2.Location = New System.Drawing.Point(10, 44)
        Me.chkSend2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkSend2.Name = "chkSend2"
        Me.chkSend2.Size = New System.Drawing.Size(279, 19)
        Me.chkSend2.TabIndex = 2
        Me.chkSend2.Text = "Send command to keep connection alive every"
        Me.chkSend2.UseVisualStyleBackColor = True
        '
        'chkAllow2
        '
        Me.chkAllow2.AutoSize = True
        Me.chkAllow2.Location = New System.Drawing.Point(10, 24)
        Me.chkAllow2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkAllow2.Name = "chkAllow2"
        Me.chkAllow2.Size = New System.Drawing.Size(290, 19)
        Me.chkAllow2.TabIndex = 1
        Me.chkAllow2.Text = "Allow changing local port settings (real port only)"
        Me.chkAllow2.UseVisualStyleBackColor = True
        '
        'chkNotify2
        '
        Me.chkNotify2.AutoSize = True
        Me.chkNotify2.Location = New System.Drawing.Point(10, 4)
        Me.chkNotify2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkNotify2.Name = "chkNotify2"
        Me.chkNotify2.Size = New System.Drawing.Size(286, 19)
        Me.chkNotify2.TabIndex = 0
        Me.chkNotify2.Text = "Notify remote host on local port settings change"
        Me.chkNotify2.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.cboStopBit2)
        Me.GroupBox11.Controls.Add(Me.cboParity2)
        Me.GroupBox11.Controls.Add(Me.cboFlow2)
        Me.GroupBox11.Controls.Add(Me.lblStopBit2)
        Me.GroupBox11.Controls.Add(Me.lblParity2)
        Me.GroupBox11.Controls.Add(Me.lblFlow2)
        Me.GroupBox11.Controls.Add(Me.cboDataBit2)
        Me.GroupBox11.Controls.Add(Me.lblDataBit2)
        Me.GroupBox11.Controls.Add(Me.cboBaud2)
        Me.GroupBox11.Controls.Add(Me.lblBaud2)
        Me.GroupBox11.Controls.Add(Me.Label52)
        Me.GroupBox11.Controls.Add(Me.chkNagle2)
        Me.GroupBox11.Controls.Add(Me.chkConn2)
        Me.GroupBox11.Controls.Add(Me.pnUdp2)
        Me.GroupBox11.Controls.Add(Me.pnClient2)
        Me.GroupBox11.Controls.Add(Me.pnServer2)
        Me.GroupBox11.Location = New System.Drawing.Point(6, 8)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox11.Size = New System.Drawing.Size(428, 148)
        Me.GroupBox11.TabIndex = 3
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Connection port settings"
        '
        'cboStopBit2
        '
        Me.cboStopBit2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStopBit2.Enabled = False
        Me.cboStopBit2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStopBit2.FormattingEnabled = True
        Me.cboStopBit2.Items.AddRange(New Object() {"1", "1.5", "2"})
        Me.cboStopBit2.Location = New System.Drawing.Point(354, 119)
        Me.cboStopBit2.Margin = New System.Windows.Forms.Padding(1)
        Me.cboStopBit2.Name = "cboStopBit2"
        Me.cboStopBit2.Size = New System.Drawing.Size(68, 23)
        Me.cboStopBit2.TabIndex = 15
        '
        'cboParity2
        '
        Me.cboParity2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboParity2.Enabled = False
        Me.cboParity2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboParity2.FormattingEnabled = True
        Me.cboParity2.Items.AddRange(New Object() {"No parity", "Odd", "Even", "Mark", "Space"})
        Me.cboParity2.Location = New System.Drawing.Point(220, 119)
        Me.cboParity2.Margin = New System.Windows.Forms.Padding(1)
        Me.cboParity2.Name = "cboParity2"
        Me.cboParity2.Size = New System.Drawing.Size(68, 23)
        Me.cboParity2.TabIndex = 14
        '
        'cboFlow2
        '
        Me.cboFlow2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFlow2.Enabled = False
        Me.cboFlow2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFlow2.FormattingEnabled = True
        Me.cboFlow2.Items.AddRange(New Object() {"None", "Xon/Xoff", "Hardware"})
        Me.cboFlow2.Location = New System.Drawing.Point(96, 119)
        Me.cboFlow2.Margin = New System.Windows.Forms.Padding(1)
        Me.cboFlow2.Name = "cboFlow2"
        Me.cboFlow2.Size = New System.Drawing.Size(68, 23)
        Me.cboFlow2.TabIndex = 13
        '
        'lblStopBit2
        '
        Me.lblStopBit2.AutoSize = True
        Me.lblStopBit2.Enabled = False
        Me.lblStopBit2.Location = New System.Drawing.Point(289, 122)
        Me.lblStopBit2.Name = "lblStopBit2"
        Me.lblStopBit2.Size = New System.Drawing.Size(58, 15)
        Me.lblStopBit2.TabIndex = 12
        Me.lblStopBit2.Text = "Stop bits:"
        '
        'lblParity2
        '
        Me.lblParity2.AutoSize = True
        Me.lblParity2.Enabled = False
        Me.lblParity2.Location = New System.Drawing.Point(172, 122)
        Me.lblParity2.Name = "lblParity2"
        Me.lblParity2.Size = New System.Drawing.Size(40, 15)
        Me.lblParity2.TabIndex = 11
        Me.lblParity2.Text = "Parity:"
        '
        'lblFlow2
        '
        Me.lblFlow2.AutoSize = True
        Me.lblFlow2.Enabled = False
        Me.lblFlow2.Location = New System.Drawing.Point(6, 122)
        Me.lblFlow2.Name = "lblFlow2"
        Me.lblFlow2.Size = New System.Drawing.Size(76, 15)
        Me.lblFlow2.TabIndex = 10
        Me.lblFlow2.Text = "Flow control:"
        '
        'cboDataBit2
        '
        Me.cboDataBit2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDataBit2.Enabled = False
        Me.cboDataBit2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDataBit2.FormattingEnabled = True
        Me.cboDataBit2.Items.AddRange(New Object() {"5", "6", "7", "8"})
        Me.cboDataBit2.Location = New System.Drawing.Point(354, 92)
        Me.cboDataBit2.Margin = New System.Windows.Forms.Padding(1)
        Me.cboDataBit2.Name = "cboDataBit2"
        Me.cboDataBit2.Size = New System.Drawing.Size(68, 23)
        Me.cboDataBit2.TabIndex = 9
        '
        'lblDataBit2
        '
        Me.lblDataBit2.AutoSize = True
        Me.lblDataBit2.Enabled = False
        Me.lblDataBit2.Location = New System.Drawing.Point(289, 95)
        Me.lblDataBit2.Name = "lblDataBit2"
        Me.lblDataBit2.Size = New System.Drawing.Size(59, 15)
        Me.lblDataBit2.TabIndex = 8
        Me.lblDataBit2.Text = "Data bits:"
        '
        'cboBaud2
        '
        Me.cboBaud2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBaud2.Enabled = False
        Me.cboBaud2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBaud2.FormattingEnabled = True
        Me.cboBaud2.Items.AddRange(New Object() {"110", "300", "600", "1200", "4800", "2400", "9600", "14400", "19200", "38400", "56000", "57600", "115200", "128000", "256000"})
        Me.cboBaud2.Location = New System.Drawing.Point(220, 92)
        Me.cboBaud2.Margin = New System.Windows.Forms.Padding(1)
        Me.cboBaud2.Name = "cboBaud2"
        Me.cboBaud2.Size = New System.Drawing.Size(68, 23)
        Me.cboBaud2.TabIndex = 7
        '
        'lblBaud2
        '
        Me.lblBaud2.AutoSize = True
        Me.lblBaud2.Enabled = False
        Me.lblBaud2.Location = New System.Drawing.Point(156, 95)
        Me.lblBaud2.Name = "lblBaud2"
        Me.lblBaud2.Size = New System.Drawing.Size(60, 15)
        Me.lblBaud2.TabIndex = 6
        Me.lblBaud2.Text = "Baudrate:"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label52.Location = New System.Drawing.Point(11, 97)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(142, 12)
        Me.Label52.TabIndex = 5
        Me.Label52.Text = "Default port settings:"
        '
        'chkNagle2
        '
        Me.chkNagle2.AutoSize = True
        Me.chkNagle2.Location = New System.Drawing.Point(13, 39)
        Me.chkNagle2.Margin = New System.Windows.Forms.Padding(1)
        Me.chkNagle2.Name = "chkNagle2"
        Me.chkNagle2.Size = New System.Drawing.Size(387, 19)
        Me.chkNagle2.TabIndex = 1
        Me.chkNagle2.Text = "Do not buffer size data for fast response (disable Nagle algorithm)"
        Me.chkNagle2.UseVisualStyleBackColor = True
        '
        'chkConn2
        '
        Me.chkConn2.AutoSize = True
        Me.chkConn2.Location = New System.Drawing.Point(13, 18)
        Me.chkConn2.Margin = New System.Windows.Forms.Padding(1)
        Me.chkConn2.Name = "chkConn2"
        Me.chkConn2.Size = New System.Drawing.Size(341, 19)
        Me.chkConn2.TabIndex = 0
        Me.chkConn2.Text = "Connect to remote and only when local virtual port is open"
        Me.chkConn2.UseVisualStyleBackColor = True
        '
        'pnUdp2
        '
        Me.pnUdp2.Controls.Add(Me.lblConUnit2)
        Me.pnUdp2.Controls.Add(Me.txtUdpCon2)
        Me.pnUdp2.Controls.Add(Me.cboUdpCon2)
        Me.pnUdp2.Location = New System.Drawing.Point(30, 60)
        Me.pnUdp2.Margin = New System.Windows.Forms.Padding(1)
        Me.pnUdp2.Name = "pnUdp2"
        Me.pnUdp2.Size = New System.Drawing.Size(391, 31)
        Me.pnUdp2.TabIndex = 19
        '
        'lblConUnit2
        '
        Me.lblConUnit2.AutoSize = True
        Me.lblConUnit2.Location = New System.Drawing.Point(327, 6)
        Me.lblConUnit2.Name = "lblConUnit2"
        Me.lblConUnit2.Size = New System.Drawing.Size(38, 15)
        Me.lblConUnit2.TabIndex = 2
        Me.lblConUnit2.Text = "msec"
        '
        'txtUdpCon2
        '
        Me.txtUdpCon2.Location = New System.Drawing.Point(264, 1)
        Me.txtUdpCon2.Margin = New System.Windows.Forms.Padding(1)
        Me.txtUdpCon2.MaxLength = 7
        Me.txtUdpCon2.Name = "txtUdpCon2"
        Me.txtUdpCon2.Size = New System.Drawing.Size(57, 21)
        Me.txtUdpCon2.TabIndex = 1
        Me.txtUdpCon2.Text = "0"
        '
        'cboUdpCon2
        '
        Me.cboUdpCon2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUdpCon2.FormattingEnabled = True
        Me.cboUdpCon2.Items.AddRange(New Object() {"Before sending data wait for", "Add pause between packets", "Send data when block reached the size of", "Send data when received char with code"})
        Me.cboUdpCon2.Location = New System.Drawing.Point(3, 1)
        Me.cboUdpCon2.Margin = New System.Windows.Forms.Padding(1)
        Me.cboUdpCon2.Name = "cboUdpCon2"
        Me.cboUdpCon2.Size = New System.Drawing.Size(254, 23)
        Me.cboUdpCon2.TabIndex = 0
        '
        'pnClient2
        '
        Me.pnClient2.Controls.Add(Me.Label2)
        Me.pnClient2.Controls.Add(Me.txtRecon2)
        Me.pnClient2.Controls.Add(Me.Label37)
        Me.pnClient2.Location = New System.Drawing.Point(30, 60)
        Me.pnClient2.Margin = New System.Windows.Forms.Padding(0)
        Me.pnClient2.Name = "pnClient2"
        Me.pnClient2.Size = New System.Drawing.Size(391, 31)
        Me.pnClient2.TabIndex = 17
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(315, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 15)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "msec"
        '
        'txtRecon2
        '
        Me.txtRecon2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecon2.Location = New System.Drawing.Point(255, 2)
        Me.txtRecon2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtRecon2.MaxLength = 7
        Me.txtRecon2.Name = "txtRecon2"
        Me.txtRecon2.Size = New System.Drawing.Size(57, 21)
        Me.txtRecon2.TabIndex = 6
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(1, 6)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(242, 15)
        Me.Label37.TabIndex = 5
        Me.Label37.Text = "On error retry to establish connection every "
        '
        'pnServer2
        '
        Me.pnServer2.Controls.Add(Me.txtMaxConn2)
        Me.pnServer2.Controls.Add(Me.Label53)
        Me.pnServer2.Location = New System.Drawing.Point(30, 60)
        Me.pnServer2.Margin = New System.Windows.Forms.Padding(1)
        Me.pnServer2.Name = "pnServer2"
        Me.pnServer2.Size = New System.Drawing.Size(391, 31)
        Me.pnServer2.TabIndex = 18
        '
        'txtMaxConn2
        '
        Me.txtMaxConn2.Location = New System.Drawing.Point(255, 2)
        Me.txtMaxConn2.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMaxConn2.MaxLength = 7
        Me.txtMaxConn2.Name = "txtMaxConn2"
        Me.txtMaxConn2.Size = New System.Drawing.Size(57, 21)
        Me.txtMaxConn2.TabIndex = 1
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(3, 3)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(242, 15)
        Me.Label53.TabIndex = 0
        Me.Label53.Text = "Maximum number of connections to server:"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.GroupBox15)
        Me.TabPage7.Controls.Add(Me.GroupBox16)
        Me.TabPage7.Controls.Add(Me.GroupBox17)
        Me.TabPage7.Location = New System.Drawing.Point(4, 24)
        Me.TabPage7.Margin = New System.Windows.Forms.Padding(1)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPage7.Size = New System.Drawing.Size(440, 342)
        Me.TabPage7.TabIndex = 2
        Me.TabPage7.Text = "Signal lines"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.cboCts12)
        Me.GroupBox15.Controls.Add(Me.cboCd12)
        Me.GroupBox15.Controls.Add(Me.cboDsr12)
        Me.GroupBox15.Controls.Add(Me.lblCts12)
        Me.GroupBox15.Controls.Add(Me.lblCd12)
        Me.GroupBox15.Controls.Add(Me.lblDsr12)
        Me.GroupBox15.Location = New System.Drawing.Point(6, 108)
        Me.GroupBox15.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox15.Size = New System.Drawing.Size(428, 96)
        Me.GroupBox15.TabIndex = 1
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Port signal lines states when connection is established"
        '
        'cboCts12
        '
        Me.cboCts12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCts12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCts12.FormattingEnabled = True
        Me.cboCts12.Items.AddRange(New Object() {"OFF", "ON"})
        Me.cboCts12.Location = New System.Drawing.Point(149, 60)
        Me.cboCts12.Margin = New System.Windows.Forms.Padding(1)
        Me.cboCts12.Name = "cboCts12"
        Me.cboCts12.Size = New System.Drawing.Size(60, 23)
        Me.cboCts12.TabIndex = 11
        '
        'cboCd12
        '
        Me.cboCd12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCd12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCd12.FormattingEnabled = True
        Me.cboCd12.Items.AddRange(New Object() {"OFF", "ON"})
        Me.cboCd12.Location = New System.Drawing.Point(352, 26)
        Me.cboCd12.Margin = New System.Windows.Forms.Padding(1)
        Me.cboCd12.Name = "cboCd12"
        Me.cboCd12.Size = New System.Drawing.Size(60, 23)
        Me.cboCd12.TabIndex = 10
        '
        'cboDsr12
        '
        Me.cboDsr12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDsr12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDsr12.FormattingEnabled = True
        Me.cboDsr12.Items.AddRange(New Object() {"OFF", "ON"})
        Me.cboDsr12.Location = New System.Drawing.Point(149, 26)
        Me.cboDsr12.Margin = New System.Windows.Forms.Padding(1)
        Me.cboDsr12.Name = "cboDsr12"
        Me.cboDsr12.Size = New System.Drawing.Size(60, 23)
        Me.cboDsr12.TabIndex = 9
        '
        'lblCts12
        '
        Me.lblCts12.AutoSize = True
        Me.lblCts12.Location = New System.Drawing.Point(11, 63)
        Me.lblCts12.Name = "lblCts12"
        Me.lblCts12.Size = New System.Drawing.Size(119, 15)
        Me.lblCts12.TabIndex = 8
        Me.lblCts12.Text = "Clear to send (CTS):"
        '
        'lblCd12
        '
        Me.lblCd12.AutoSize = True
        Me.lblCd12.Location = New System.Drawing.Point(227, 29)
        Me.lblCd12.Name = "lblCd12"
        Me.lblCd12.Size = New System.Drawing.Size(113, 15)
        Me.lblCd12.TabIndex = 7
        Me.lblCd12.Text = "Carrier detect (CD):"
        '
        'lblDsr12
        '
        Me.lblDsr12.AutoSize = True
        Me.lblDsr12.Location = New System.Drawing.Point(11, 29)
        Me.lblDsr12.Name = "lblDsr12"
        Me.lblDsr12.Size = New System.Drawing.Size(126, 15)
        Me.lblDsr12.TabIndex = 6
        Me.lblDsr12.Text = "Data set ready (DSR):"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.cboCts22)
        Me.GroupBox16.Controls.Add(Me.cboCd22)
        Me.GroupBox16.Controls.Add(Me.cboDsr22)
        Me.GroupBox16.Controls.Add(Me.lblCts22)
        Me.GroupBox16.Controls.Add(Me.lblCd22)
        Me.GroupBox16.Controls.Add(Me.lblDsr22)
        Me.GroupBox16.Location = New System.Drawing.Point(6, 206)
        Me.GroupBox16.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox16.Size = New System.Drawing.Size(428, 98)
        Me.GroupBox16.TabIndex = 2
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Allow or deny changing certain signal lines states when using Telnet"
        '
        'cboCts22
        '
        Me.cboCts22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCts22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCts22.FormattingEnabled = True
        Me.cboCts22.Items.AddRange(New Object() {"Deny", "Allow"})
        Me.cboCts22.Location = New System.Drawing.Point(149, 61)
        Me.cboCts22.Margin = New System.Windows.Forms.Padding(1)
        Me.cboCts22.Name = "cboCts22"
        Me.cboCts22.Size = New System.Drawing.Size(60, 23)
        Me.cboCts22.TabIndex = 14
        '
        'cboCd22
        '
        Me.cboCd22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCd22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCd22.FormattingEnabled = True
        Me.cboCd22.Items.AddRange(New Object() {"Deny", "Allow"})
        Me.cboCd22.Location = New System.Drawing.Point(352, 26)
        Me.cboCd22.Margin = New System.Windows.Forms.Padding(1)
        Me.cboCd22.Name = "cboCd22"
        Me.cboCd22.Size = New System.Drawing.Size(60, 23)
        Me.cboCd22.TabIndex = 13
        '
        'cboDsr22
        '
        Me.cboDsr22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDsr22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDsr22.FormattingEnabled = True
        Me.cboDsr22.Items.AddRange(New Object() {"Deny", "Allow"})
        Me.cboDsr22.Location = New System.Drawing.Point(149, 26)
        Me.cboDsr22.Margin = New System.Windows.Forms.Padding(1)
        Me.cboDsr22.Name = "cboDsr22"
        Me.cboDsr22.Size = New System.Drawing.Size(60, 23)
        Me.cboDsr22.TabIndex = 12
        '
        'lblCts22
        '
        Me.lblCts22.AutoSize = True
        Me.lblCts22.Location = New System.Drawing.Point(11, 64)
        Me.lblCts22.Name = "lblCts22"
        Me.lblCts22.Size = New System.Drawing.Size(119, 15)
        Me.lblCts22.TabIndex = 11
        Me.lblCts22.Text = "Clear to send (CTS):"
        '
        'lblCd22
        '
        Me.lblCd22.AutoSize = True
        Me.lblCd22.Location = New System.Drawing.Point(227, 29)
        Me.lblCd22.Name = "lblCd22"
        Me.lblCd22.Size = New System.Drawing.Size(113, 15)
        Me.lblCd22.TabIndex = 10
        Me.lblCd22.Text = "Carrier detect (CD):"
        '
        'lblDsr22
        '
        Me.lblDsr22.AutoSize = True
        Me.lblDsr22.Location = New System.Drawing.Point(11, 29)
        Me.lblDsr22.Name = "lblDsr22"
        Me.lblDsr22.Size = New System.Drawing.Size(126, 15)
        Me.lblDsr22.TabIndex = 9
        Me.lblDsr22.Text = "Data set ready (DSR):"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.cboCts02)
        Me.GroupBox17.Controls.Add(Me.cboCd02)
        Me.GroupBox17.Controls.Add(Me.cboDsr02)
        Me.GroupBox17.Controls.Add(Me.lblCts02)
        Me.GroupBox17.Controls.Add(Me.lblCd02)
        Me.GroupBox17.Controls.Add(Me.lblDsr02)
        Me.GroupBox17.Location = New System.Drawing.Point(6, 11)
        Me.GroupBox17.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox17.Size = New System.Drawing.Size(428, 95)
        Me.GroupBox17.TabIndex = 0
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Port signal lines states when connection is not established"
        '
        'cboCts02
        '
        Me.cboCts02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCts02.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCts02.FormattingEnabled = True
        Me.cboCts02.Items.AddRange(New Object() {"OFF", "ON"})
        Me.cboCts02.Location = New System.Drawing.Point(149, 60)
        Me.cboCts02.Margin = New System.Windows.Forms.Padding(1)
        Me.cboCts02.Name = "cboCts02"
        Me.cboCts02.Size = New System.Drawing.Size(60, 23)
        Me.cboCts02.TabIndex = 5
        '
        'cboCd02
        '
        Me.cboCd02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCd02.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCd02.FormattingEnabled = True
        Me.cboCd02.Items.AddRange(New Object() {"OFF", "ON"})
        Me.cboCd02.Location = New System.Drawing.Point(352, 25)
        Me.cboCd02.Margin = New System.Windows.Forms.Padding(1)
        Me.cboCd02.Name = "cboCd02"
        Me.cboCd02.Size = New System.Drawing.Size(60, 23)
        Me.cboCd02.TabIndex = 4
        '
        'cboDsr02
        '
        Me.cboDsr02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDsr02.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDsr02.FormattingEnabled = True
        Me.cboDsr02.Items.AddRange(New Object() {"OFF", "ON"})
        Me.cboDsr02.Location = New System.Drawing.Point(149, 25)
        Me.cboDsr02.Margin = New System.Windows.Forms.Padding(1)
        Me.cboDsr02.Name = "cboDsr02"
        Me.cboDsr02.Size = New System.Drawing.Size(60, 23)
        Me.cboDsr02.TabIndex = 3
        '
        'lblCts02
        '
        Me.lblCts02.AutoSize = True
        Me.lblCts02.Location = New System.Drawing.Point(11, 63)
        Me.lblCts02.Name = "lblCts02"
        Me.lblCts02.Size = New System.Drawing.Size(119, 15)
        Me.lblCts02.TabIndex = 2
        Me.lblCts02.Text = "Clear to send (CTS):"
        '
        'lblCd02
        '
        Me.lblCd02.AutoSize = True
        Me.lblCd02.Location = New System.Drawing.Point(227, 28)
        Me.lblCd02.Name = "lblCd02"
        Me.lblCd02.Size = New System.Drawing.Size(113, 15)
        Me.lblCd02.TabIndex = 1
        Me.lblCd02.Text = "Carrier detect (CD):"
        '
        'lblDsr02
        '
        Me.lblDsr02.AutoSize = True
        Me.lblDsr02.Location = New System.Drawing.Point(11, 28)
        Me.lblDsr02.Name = "lblDsr02"
        Me.lblDsr02.Size = New System.Drawing.Size(126, 15)
        Me.lblDsr02.TabIndex = 0
        Me.lblDsr02.Text = "Data set ready (DSR):"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.GroupBox19)
        Me.TabPage8.Controls.Add(Me.GroupBox18)
        Me.TabPage8.Location = New System.Drawing.Point(4, 24)
        Me.TabPage8.Margin = New System.Windows.Forms.Padding(1)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPage8.Size = New System.Drawing.Size(440, 342)
        Me.TabPage8.TabIndex = 3
        Me.TabPage8.Text = "Proxy / Security"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.chkProxyRedirect2)
        Me.GroupBox19.Controls.Add(Me.lblProxyPwd2)
        Me.GroupBox19.Controls.Add(Me.txtProxyPwd2)
        Me.GroupBox19.Controls.Add(Me.txtProxyUser2)
        Me.GroupBox19.Controls.Add(Me.lblProxyUser2)
        Me.GroupBox19.Controls.Add(Me.chkEnProxyAu2)
        Me.GroupBox19.Controls.Add(Me.lblProxyPort2)
        Me.GroupBox19.Controls.Add(Me.txtProxyPort2)
        Me.GroupBox19.Controls.Add(Me.Label67)
        Me.GroupBox19.Controls.Add(Me.txtProxyAddr2)
        Me.GroupBox19.Controls.Add(Me.cboProxyType2)
        Me.GroupBox19.Controls.Add(Me.lblProxyAddr2)
        Me.GroupBox19.Controls.Add(Me.lblProxyType2)
        Me.GroupBox19.Controls.Add(Me.chkProxy2)
        Me.GroupBox19.Location = New System.Drawing.Point(6, 8)
        Me.GroupBox19.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox19.Size = New System.Drawing.Size(428, 196)
        Me.GroupBox19.TabIndex = 3
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Proxy server settngs"
        '
        'chkProxyRedirect2
        '
        Me.chkProxyRedirect2.AutoSize = True
        Me.chkProxyRedirect2.Location = New System.Drawing.Point(13, 165)
        Me.chkProxyRedirect2.Margin = New System.Windows.Forms.Padding(1)
        Me.chkProxyRedirect2.Name = "chkProxyRedirect2"
        Me.chkProxyRedirect2.Size = New System.Drawing.Size(234, 19)
        Me.chkProxyRedirect2.TabIndex = 13
        Me.chkProxyRedirect2.Text = "Redirect DNS requests to proxy server"
        Me.chkProxyRedirect2.UseVisualStyleBackColor = True
        '
        'lblProxyPwd2
        '
        Me.lblProxyPwd2.AutoSize = True
        Me.lblProxyPwd2.Location = New System.Drawing.Point(267, 141)
        Me.lblProxyPwd2.Name = "lblProxyPwd2"
        Me.lblProxyPwd2.Size = New System.Drawing.Size(66, 15)
        Me.lblProxyPwd2.TabIndex = 12
        Me.lblProxyPwd2.Text = "Password:"
        '
        'txtProxyPwd2
        '
        Me.txtProxyPwd2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProxyPwd2.Location = New System.Drawing.Point(338, 138)
        Me.txtProxyPwd2.Margin = New System.Windows.Forms.Padding(1)
        Me.txtProxyPwd2.Name = "txtProxyPwd2"
        Me.txtProxyPwd2.Size = New System.Drawing.Size(81, 21)
        Me.txtProxyPwd2.TabIndex = 11
        '
        'txtProxyUser2
        '
        Me.txtProxyUser2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProxyUser2.Location = New System.Drawing.Point(155, 138)
        Me.txtProxyUser2.Margin = New System.Windows.Forms.Padding(1)
        Me.txtProxyUser2.Name = "txtProxyUser2"
        Me.txtProxyUser2.Size = New System.Drawing.Size(108, 21)
        Me.txtProxyUser2.TabIndex = 10
        '
        'lblProxyUser2
        '
        Me.lblProxyUser2.AutoSize = True
        Me.lblProxyUser2.Location = New System.Drawing.Point(9, 140)
        Me.lblProxyUser2.Name = "lblProxyUser2"
        Me.lblProxyUser2.Size = New System.Drawing.Size(136, 15)
        Me.lblProxyUser2.TabIndex = 9
        Me.lblProxyUser2.Text = "Proxy server username:"
        '
        'chkEnProxyAu2
        '
        Me.chkEnProxyAu2.AutoSize = True
        Me.chkEnProxyAu2.Location = New System.Drawing.Point(12, 109)
        Me.chkEnProxyAu2.Margin = New System.Windows.Forms.Padding(1)
        Me.chkEnProxyAu2.Name = "chkEnProxyAu2"
        Me.chkEnProxyAu2.Size = New System.Drawing.Size(169, 19)
        Me.chkEnProxyAu2.TabIndex = 8
        Me.chkEnProxyAu2.Text = "Enable proxy authorization"
        Me.chkEnProxyAu2.UseVisualStyleBackColor = True
        '
        'lblProxyPort2
        '
        Me.lblProxyPort2.AutoSize = True
        Me.lblProxyPort2.Location = New System.Drawing.Point(351, 81)
        Me.lblProxyPort2.Name = "lblProxyPort2"
        Me.lblProxyPort2.Size = New System.Drawing.Size(28, 15)
        Me.lblProxyPort2.TabIndex = 7
        Me.lblProxyPort2.Text = "port"
        '
        'txtProxyPort2
        '
        Me.txtProxyPort2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProxyPort2.Location = New System.Drawing.Point(293, 78)
        Me.txtProxyPort2.Margin = New System.Windows.Forms.Padding(1)
        Me.txtProxyPort2.Name = "txtProxyPort2"
        Me.txtProxyPort2.Size = New System.Drawing.Size(54, 21)
        Me.txtProxyPort2.TabIndex = 6
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(276, 81)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(10, 15)
        Me.Label67.TabIndex = 5
        Me.Label67.Text = ":"
        '
        'txtProxyAddr2
        '
        Me.txtProxyAddr2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProxyAddr2.Location = New System.Drawing.Point(154, 78)
        Me.txtProxyAddr2.Margin = New System.Windows.Forms.Padding(1)
        Me.txtProxyAddr2.Name = "txtProxyAddr2"
        Me.txtProxyAddr2.Size = New System.Drawing.Size(118, 21)
        Me.txtProxyAddr2.TabIndex = 4
        '
        'cboProxyType2
        '
        Me.cboProxyType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProxyType2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProxyType2.FormattingEnabled = True
        Me.cboProxyType2.Items.AddRange(New Object() {"SOCKS4", "SOCKS5", "HTTPS"})
        Me.cboProxyType2.Location = New System.Drawing.Point(155, 45)
        Me.cboProxyType2.Margin = New System.Windows.Forms.Padding(1)
        Me.cboProxyType2.Name = "cboProxyType2"
        Me.cboProxyType2.Size = New System.Drawing.Size(118, 23)
        Me.cboProxyType2.TabIndex = 3
        '
        'lblProxyAddr2
        '
        Me.lblProxyAddr2.AutoSize = True
        Me.lblProxyAddr2.Location = New System.Drawing.Point(9, 81)
        Me.lblProxyAddr2.Name = "lblProxyAddr2"
        Me.lblProxyAddr2.Size = New System.Drawing.Size(125, 15)
        Me.lblProxyAddr2.TabIndex = 2
        Me.lblProxyAddr2.Text = "Proxy server address:"
        '
        'lblProxyType2
        '
        Me.lblProxyType2.AutoSize = True
        Me.lblProxyType2.Location = New System.Drawing.Point(10, 48)
        Me.lblProxyType2.Name = "lblProxyType2"
        Me.lblProxyType2.Size = New System.Drawing.Size(64, 15)
        Me.lblProxyType2.TabIndex = 1
        Me.lblProxyType2.Text = "Proxy type:"
        '
        'chkProxy2
        '
        Me.chkProxy2.AutoSize = True
        Me.chkProxy2.Location = New System.Drawing.Point(13, 21)
        Me.chkProxy2.Margin = New System.Windows.Forms.Padding(1)
        Me.chkProxy2.Name = "chkProxy2"
        Me.chkProxy2.Size = New System.Drawing.Size(213, 19)
        Me.chkProxy2.TabIndex = 0
        Me.chkProxy2.Text = "Connect to remote server via proxy"
        Me.chkProxy2.UseVisualStyleBackColor = True
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.txtReqPwd2)
        Me.GroupBox18.Controls.Add(Me.chkReqPwd2)
        Me.GroupBox18.Controls.Add(Me.chkEnEnc2)
        Me.GroupBox18.Location = New System.Drawing.Point(6, 206)
        Me.GroupBox18.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox18.Size = New System.Drawing.Size(428, 81)
        Me.GroupBox18.TabIndex = 2
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Security settngs"
        Me.GroupBox18.Visible = False
        '
        'txtReqPwd2
        '
        Me.txtReqPwd2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReqPwd2.Location = New System.Drawing.Point(155, 47)
        Me.txtReqPwd2.Margin = New System.Windows.Forms.Padding(1)
        Me.txtReqPwd2.Name = "txtReqPwd2"
        Me.txtReqPwd2.Size = New System.Drawing.Size(271, 21)
        Me.txtReqPwd2.TabIndex = 12
        '
        'chkReqPwd2
        '
        Me.chkReqPwd2.AutoSize = True
        Me.chkReqPwd2.Location = New System.Drawing.Point(14, 49)
        Me.chkReqPwd2.Margin = New System.Windows.Forms.Padding(1)
        Me.chkReqPwd2.Name = "chkReqPwd2"
        Me.chkReqPwd2.Size = New System.Drawing.Size(131, 19)
        Me.chkReqPwd2.TabIndex = 1
        Me.chkReqPwd2.Text = "Require password:"
        Me.chkReqPwd2.UseVisualStyleBackColor = True
        '
        'chkEnEnc2
        '
        Me.chkEnEnc2.AutoSize = True
        Me.chkEnEnc2.Location = New System.Drawing.Point(14, 21)
        Me.chkEnEnc2.Margin = New System.Windows.Forms.Padding(1)
        Me.chkEnEnc2.Name = "chkEnEnc2"
        Me.chkEnEnc2.Size = New System.Drawing.Size(363, 19)
        Me.chkEnEnc2.TabIndex = 0
        Me.chkEnEnc2.Text = "Enable traffic encryption (recommended for sercurity reasons)"
        Me.chkEnEnc2.UseVisualStyleBackColor = True
        '
        'tv
        '
        Me.tv.ContextMenuStrip = Me.cMenu
        Me.tv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tv.FullRowSelect = True
        Me.tv.HideSelection = False
        Me.tv.Location = New System.Drawing.Point(0, 5)
        Me.tv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tv.Name = "tv"
        Me.tv.Size = New System.Drawing.Size(218, 445)
        Me.tv.TabIndex = 2
        '
        'cMenu
        '
        Me.cMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmEdit, Me.ToolStripSeparator2, Me.cmDelete, Me.cmDelAll, Me.ToolStripSeparator3, Me.cmExpand, Me.cmCollapse})
        Me.cMenu.Name = "cMenu"
        Me.cMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cMenu.ShowImageMargin = False
        Me.cMenu.Size = New System.Drawing.Size(139, 126)
        '
        'cmEdit
        '
        Me.cmEdit.Name = "cmEdit"
        Me.cmEdit.Size = New System.Drawing.Size(138, 22)
        Me.cmEdit.Text = "Edit connection"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(135, 6)
        '
        'cmDelete
        '
        Me.cmDelete.Name = "cmDelete"
        Me.cmDelete.Size = New System.Drawing.Size(138, 22)
        Me.cmDelete.Text = "Delete"
        '
        'cmDelAll
        '
        Me.cmDelAll.Name = "cmDelAll"
        Me.cmDelAll.Size = New System.Drawing.Size(138, 22)
        Me.cmDelAll.Text = "Delete all"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(135, 6)
        '
        'cmExpand
        '
        Me.cmExpand.Name = "cmExpand"
        Me.cmExpand.Size = New System.Drawing.Size(138, 22)
        Me.cmExpand.Text = "Expand all"
        '
        'cmCollapse
        '
        Me.cmCollapse.Name = "cmCollapse"
        Me.cmCollapse.Size = New System.Drawing.Size(138, 22)
        Me.cmCollapse.Text = "Collpase all"
        '
        'rtbLog
        '
        Me.rtbLog.BackColor = System.Drawing.Color.LightYellow
        Me.rtbLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbLog.EnableAutoDragDrop = True
        Me.rtbLog.Location = New System.Drawing.Point(0, 0)
        Me.rtbLog.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rtbLog.Name = "rtbLog"
        Me.rtbLog.ReadOnly = True
        Me.rtbLog.ShowSelectionMargin = True
        Me.rtbLog.Size = New System.Drawing.Size(696, 93)
        Me.rtbLog.TabIndex = 0
        Me.rtbLog.Text = ""
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(708, 497)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PriteVo VSP Solution"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.tabMain.ResumeLayout(False)
        Me.tpCreateMain.ResumeLayout(False)
        Me.tpCreateMain.PerformLayout()
        Me.tabCreate.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbClient.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.pnKa.ResumeLayout(False)
        Me.pnKa.PerformLayout()
        CType(Me.numNoAct, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numKa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTelnet.ResumeLayout(False)
        Me.pnTelnet.PerformLayout()
        CType(Me.numSend, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnRaw.ResumeLayout(False)
        Me.pnRaw.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.pnServer.ResumeLayout(False)
        Me.pnServer.PerformLayout()
        Me.pnClient.ResumeLayout(False)
        Me.pnClient.PerformLayout()
        Me.pnUdp.ResumeLayout(False)
        Me.pnUdp.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.tpEditMain.ResumeLayout(False)
        Me.tpEditMain.PerformLayout()
        Me.tabEdit.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.gbClient2.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.gbEdConnType.ResumeLayout(False)
        Me.gbEdConnType.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.pnKa2.ResumeLayout(False)
        Me.pnKa2.PerformLayout()
        CType(Me.numNoAct2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRep2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numKa2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnRaw2.ResumeLayout(False)
        Me.pnRaw2.PerformLayout()
        Me.pnTelnet2.ResumeLayout(False)
        Me.pnTelnet2.PerformLayout()
        CType(Me.numSend2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.pnUdp2.ResumeLayout(False)
        Me.pnUdp2.PerformLayout()
        Me.pnClient2.ResumeLayout(False)
        Me.pnClient2.PerformLayout()
        Me.pnServer2.ResumeLayout(False)
        Me.pnServer2.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.cMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
