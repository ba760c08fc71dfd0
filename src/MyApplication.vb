Namespace My
    Partial Friend Class MyApplication
        ' The main form is the default instance, which PortDlg also updates.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ZalvaTo.SerComm
            SWName = Me.MainForm.Text
        End Sub
    End Class
End Namespace
