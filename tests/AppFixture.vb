''' <summary>
''' Starts the stand-in service once for all tests, with the registry in a temporary folder, and
''' runs every test's window work on one thread, as the program's own UI thread: My.Forms keeps its
''' default instances per thread.
''' </summary>
Public Class AppFixture
    Implements IDisposable

    Private ReadOnly registryPath As String = Path.Combine(Path.GetTempPath(), "vsp-tests-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly service As Process
    Private Shared ReadOnly serviceLines As New ConcurrentQueue(Of String)
    Private Shared ReadOnly work As New BlockingCollection(Of Action)
    Private Shared ReadOnly messageBoxes As New List(Of String)
    Private Shared fileToChoose As String

    Public Sub New()
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", registryPath)
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "VspService.exe") & """")
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        service = Process.Start(info)
        AddHandler service.OutputDataReceived, Sub(s, e) If e.Data IsNot Nothing Then serviceLines.Enqueue(e.Data)
        service.BeginOutputReadLine()
        Dim ui As New Threading.Thread(Sub()
                                           ' Closes each message box that opens and keeps its title; answers a file dialog with fileToChoose.
                                           Dim closer As New Timer With {.Interval = 100}
                                           AddHandler closer.Tick, Sub()
                                                                       For Each form As Form In Application.OpenForms
                                                                           If TypeOf form Is frmMain OrElse TypeOf form Is frmSerialNumber Then Continue For
                                                                           If fileToChoose IsNot Nothing AndAlso form.AcceptButton IsNot Nothing Then
                                                                               ' A file dialog: type the file name and accept.
                                                                               For Each box As ComboBox In form.Controls.OfType(Of ComboBox)()
                                                                                   If box.DropDownStyle <> ComboBoxStyle.DropDownList Then box.Text = fileToChoose
                                                                               Next
                                                                               form.AcceptButton.PerformClick()
                                                                           Else
                                                                               messageBoxes.Add(form.Text)
                                                                               form.Close()
                                                                           End If
                                                                           Exit For
                                                                       Next
                                                                   End Sub
                                           closer.Start()
                                           For Each item As Action In work.GetConsumingEnumerable()
                                               item()
                                           Next
                                       End Sub)
        ui.IsBackground = True
        ui.SetApartmentState(Threading.ApartmentState.STA)
        ui.Start()
        WaitForService("listening")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        service.Kill()
        If Directory.Exists(registryPath) Then Directory.Delete(registryPath, True)
    End Sub

    ''' <summary>
    ''' Runs a test body on the UI thread and rethrows what it throws; a message box that the test
    ''' did not expect fails it.
    ''' </summary>
    Public Shared Sub OnUi(ByVal body As Action)
        Dim failure As Exception = Nothing
        Using done As New Threading.ManualResetEventSlim
            work.Add(Sub()
                         Try
                             messageBoxes.Clear()
                             body()
                             If messageBoxes.Count > 0 Then Throw New Xunit.Sdk.XunitException("Unexpected message box: " & messageBoxes(0))
                         Catch ex As Exception
                             failure = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' Waits up to five seconds for a line of the service's output that contains the text.
    ''' </summary>
    Public Shared Function WaitForService(ByVal text As String) As String
        Dim until As Date = Now.AddSeconds(5)
        Do
            For Each line As String In serviceLines
                If line.Contains(text) Then Return line
            Next
            Threading.Thread.Sleep(20)
        Loop While Now < until
        Throw New Xunit.Sdk.XunitException("The service printed no line with: " & text)
    End Function

    Public Shared Function ServiceLinesWith(ByVal text As String) As Integer
        Return serviceLines.Where(Function(line) line.Contains(text)).Count()
    End Function

    ''' <summary>
    ''' Opens a new main window as the program does, through My.Forms, and returns it with the
    ''' licence dialog still over it.
    ''' </summary>
    Public Shared Function OpenMainWindow() As frmMain
        Global.VSP.My.MyProject.Forms.frmSerialNumber = Nothing
        Global.VSP.My.MyProject.Forms.frmMain = Nothing
        Dim main As frmMain = Global.VSP.My.MyProject.Forms.frmMain
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>
    ''' Opens the main window and enables it, as a valid serial would.
    ''' </summary>
    Public Shared Function OpenEnabledMainWindow() As frmMain
        Dim main As frmMain = OpenMainWindow()
        Global.VSP.My.MyProject.Forms.frmSerialNumber.Hide()
        main.Enabled = True
        Return main
    End Function

    ''' <summary>
    ''' Runs the action and returns the title of the first message box that it opened.
    ''' </summary>
    Public Shared Function CloseMessageBox(ByVal action As Action) As String
        messageBoxes.Clear()
        action()
        Dim title As String = messageBoxes.FirstOrDefault()
        messageBoxes.Clear()
        Return title
    End Function

    ''' <summary>
    ''' Runs the action and answers the file dialog that it opens with the file.
    ''' </summary>
    Public Shared Sub ChooseFile(ByVal file As String, ByVal action As Action)
        fileToChoose = file
        action()
        fileToChoose = Nothing
    End Sub

    Public Shared Function SavedValue(ByVal connection As String, ByVal name As String) As Object
        Using key As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\PriteVo\" & connection)
            If key Is Nothing Then Return Nothing
            Return key.GetValue(name)
        End Using
    End Function

    ''' <summary>
    ''' The connection node of that name; Mono's registry gives saved names back in lower case.
    ''' </summary>
    Public Shared Function ConnectionNode(ByVal main As frmMain, ByVal name As String) As TreeNode
        Return main.tv.Nodes(0).Nodes.Cast(Of TreeNode).FirstOrDefault(Function(n) String.Equals(n.Text, name, StringComparison.OrdinalIgnoreCase))
    End Function
End Class

<CollectionDefinition("App")>
Public Class AppCollection
    Implements ICollectionFixture(Of AppFixture)
End Class
