Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            ' Startup shows the My.Forms default instance of frmMain as its main form.
            Me.MainForm = Global.VSP.My.Forms.frmMain
        End Sub
    End Class
End Namespace
