''' <summary>
''' Lets the user edit the query: the box starts with frmDebugViewer.f_strSQL of the default
''' instance, OK writes the text back and closes, Cancel closes without writing.
''' </summary>
Public Class frmSQLEditor

    Private Sub frmSQLEditor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.txtSQL.Text = frmDebugViewer.f_strSQL
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        frmDebugViewer.f_strSQL = Me.txtSQL.Text

        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
