Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Hosts_Block.RemoveComm
        End Sub
    End Class
End Namespace
