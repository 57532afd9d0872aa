' Stand-in for ZenvaVex.frmAbout of the maker's shared library ZenvaVex, which can't be had:
' a plain About box showing what the caller sets.
Public Class frmAbout
    Inherits Form

    Friend lblProgramName As New Label
    Friend lblVersion As New Label
    Friend lblCopyright As New Label
    Friend WithEvents lnkVersionLink As New LinkLabel
    Friend WithEvents cmdOK As New Button

    Public Sub New()
        Me.Text = "バージョン情報"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ClientSize = New Drawing.Size(320, 150)
        Dim lintTop As Integer = 12
        For Each lobjLabel As Label In New Label() {lblProgramName, lblVersion, lblCopyright, lnkVersionLink}
            lobjLabel.SetBounds(12, lintTop, 296, 20)
            lintTop += 24
        Next
        cmdOK.Text = "OK"
        cmdOK.SetBounds(233, 115, 75, 23)
        Me.AcceptButton = cmdOK
        Me.Controls.AddRange(New Control() {lblProgramName, lblVersion, lblCopyright, lnkVersionLink, cmdOK})
    End Sub

    Public Property ProgramName() As String
        Get
            Return lblProgramName.Text
        End Get
        Set(ByVal value As String)
            lblProgramName.Text = value
        End Set
    End Property

    Public Property Version() As String
        Get
            Return lblVersion.Text
        End Get
        Set(ByVal value As String)
            lblVersion.Text = value
        End Set
    End Property

    Public Property Copyright() As String
        Get
            Return lblCopyright.Text
        End Get
        Set(ByVal value As String)
            lblCopyright.Text = value
        End Set
    End Property

    ''' <summary>The address of the version's page, shown as a link that opens it.</summary>
    Public Property VersionLink() As String
        Get
            Return lnkVersionLink.Text
        End Get
        Set(ByVal value As String)
            lnkVersionLink.Text = value
        End Set
    End Property

    Private Sub lnkVersionLink_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lnkVersionLink.LinkClicked
        Process.Start(Me.VersionLink)
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub
End Class
