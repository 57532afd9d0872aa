Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.dbgViewer_Access.frmDebugViewer
        End Sub
    End Class
End Namespace
