''' <summary>
''' Keeps the main form disabled until a serial number passes serialNumber.verify, then saves that
''' text under the machine-wide PriteVo registry key and enables frmMain again. Cancelling, or
''' pressing Cancel on a failed-entry prompt, ends the whole process with End rather than just
''' closing this form.
''' </summary>
Public Class frmSerialNumber
    Private Sub btnCanncel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCanncel.Click
        Dim result As DialogResult
        ' Hides this form before prompting; Retry shows it again with frmMain as its owner.
        Me.Hide()
        result = MessageBox.Show("The program will be exited. If you want to try it again, please click ""Retry"" button.", _
         "TORRINEX VSP", MessageBoxButtons.RetryCancel, _
         MessageBoxIcon.Information)
        If result = DialogResult.Retry Then
            Me.Show(frmMain)
        Else
            End
        End If
    End Sub

    Private Sub btnConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirm.Click
        Dim result As DialogResult


        Dim isCorrectSN As Boolean
        isCorrectSN = serialNumber.verify(txtSerialNumber.Text)
        If isCorrectSN = True Then
            ' Save Serial Number
            Dim regKey As Microsoft.Win32.RegistryKey
            regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\PriteVo", True)
            regKey.SetValue("SerialNumber", txtSerialNumber.Text)

            ' Enable to main form and refresh
            frmMain.Enabled = True
            ' Minimizing then restoring makes the re-enabled main window redraw and return to
            ' normal size.
            frmMain.WindowState = FormWindowState.Minimized
            frmMain.WindowState = FormWindowState.Normal

            Me.Close()
        Else
            result = MessageBox.Show("Incorrect serial number!" & vbCrLf & " If you want to try it again, please click ""Retry"" button.", _
             "TORRINEX VSP", MessageBoxButtons.RetryCancel, _
             MessageBoxIcon.Information)
            ' Retry leaves this form open for another attempt without closing anything.
            If result = DialogResult.Cancel Then
                End
            End If
        End If

    End Sub

    Private Sub frmSerialNumber_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmMain.Enabled = False
    End Sub

End Class
