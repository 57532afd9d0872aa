Imports dbgViewer_Access

' Drives the main window as the program joins it: its default instance, its menus and toolbar.
' Modal dialogs are answered from Application.Idle, which their own message loop raises.
' Needs tests/fruit.mdb (see README) and mdbtools.
Public Class frmDebugViewerTests
    Implements IDisposable

    ' The runner starts in tests/bin/Debug/net48.
    Private ReadOnly m_strDataBase As String = IO.Path.GetFullPath("../../../fruit.mdb")
    ''' <summary>
    ''' The default instance, the same window that frmSQLEditor reads and writes through
    ''' frmDebugViewer.f_strSQL; a window made with New would not see the editor's text.
    ''' </summary>
    Private m_frmViewer As frmDebugViewer
    ''' <summary>
    ''' Kept in a field so the Idle handler can remove itself, and so Dispose can remove a handler
    ''' whose dialog never came.
    ''' </summary>
    Private m_objIdle As EventHandler

    Public Sub New()
        ' xUnit builds a new test object for each test, and My.Forms creates a new default window
        ' once the previous test's one is disposed, so each test starts from a fresh window.
        m_frmViewer = dbgViewer_Access.My.MyProject.Forms.frmDebugViewer
        m_frmViewer.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Without this, a handler still waiting would answer a dialog from a later test.
        RemoveHandler Application.Idle, m_objIdle
        ' Skipped when the Quit test has already closed and disposed the window.
        If Not m_frmViewer.IsDisposed Then m_frmViewer.Close()
    End Sub

    ' Runs pobjAction on the next dialog that opens over the main window.
    Private Sub msub_onDialog(ByVal pobjAction As Action(Of Form))
        ' ShowDialog blocks the caller, so the dialog is answered from Application.Idle, which its
        ' modal loop raises; this must be registered before the click that opens it. The handler
        ' removes whatever m_objIdle holds at that moment, so this method must not be called again
        ' while a handler is still waiting.
        m_objIdle = Sub(sender As Object, e As EventArgs)
                        For Each lfrmOpen As Form In Application.OpenForms
                            ' Hidden forms are passed over, so the handler keeps waiting until the
                            ' dialog is actually shown.
                            If lfrmOpen IsNot m_frmViewer AndAlso lfrmOpen.Visible Then
                                ' Removed before acting, so later Idle events, including those
                                ' from any dialog the action opens, do not run it a second time.
                                RemoveHandler Application.Idle, m_objIdle
                                pobjAction(lfrmOpen)
                                ' Stops at the first match, since the action may have closed the
                                ' form and so changed OpenForms during the loop.
                                Exit For
                            End If
                        Next
                    End Sub
        AddHandler Application.Idle, m_objIdle
    End Sub

    ' The first control of type T inside pobjParent whose text is pstrText (any text when Nothing).
    Private Shared Function mfnc_findControl(Of T As Control)(ByVal pobjParent As Control, Optional ByVal pstrText As String = Nothing) As T
        ' Searches depth first in Controls order; a control of type T whose text does not match is
        ' still searched inside, and Nothing comes back when no control matches.
        For Each lobjChild As Control In pobjParent.Controls
            Dim lobjFound As T = TryCast(lobjChild, T)
            If lobjFound Is Nothing OrElse (pstrText IsNot Nothing AndAlso lobjFound.Text <> pstrText) Then
                lobjFound = mfnc_findControl(Of T)(lobjChild, pstrText)
            End If
            If lobjFound IsNot Nothing Then Return lobjFound
        Next
        Return Nothing
    End Function

    Private Shared Function mfnc_centreColour(ByVal pobjIcon As Icon) As Integer
        ' Reads the pixel at the icon's centre, for example (16, 16) for a 32 by 32 icon, as an
        ' ARGB integer so that it compares directly with Color.ToArgb().
        Return pobjIcon.ToBitmap().GetPixel(pobjIcon.Width \ 2, pobjIcon.Height \ 2).ToArgb()
    End Function

    <Fact>
    Public Sub StartShowsTitleAndIconMenuChangesIcon()
        Assert.Equal("デバッグビューワ for Access", m_frmViewer.Text)

        m_frmViewer.mnuIconBlue.PerformClick()

        Assert.Equal(Color.Blue.ToArgb(), mfnc_centreColour(m_frmViewer.Icon))
    End Sub

    <Fact>
    Public Sub ChangeTitleTakesTypedTextAndKeepsItOnBlank()
        ' The blank entry is typed second, so the assertion shows that blank input keeps the title
        ' set by the first entry; a handler is registered before each click because each one
        ' removes itself after one use.
        For Each lstrTyped As String In New String() {"My viewer", "  "}
            msub_onDialog(Sub(pfrmInput)
                              mfnc_findControl(Of TextBox)(pfrmInput).Text = lstrTyped
                              pfrmInput.AcceptButton.PerformClick()
                          End Sub)
            m_frmViewer.mnuChangeTitle.PerformClick()
        Next

        Assert.Equal("My viewer", m_frmViewer.Text)
    End Sub

    <Fact>
    Public Sub QuitClosesTheWindow()
        m_frmViewer.mnuQuit.PerformClick()

        ' Close on a window opened with Show disposes it, so IsDisposed shows that the window
        ' really closed.
        Assert.True(m_frmViewer.IsDisposed)
    End Sub

    <Fact>
    Public Sub ChosenDataBaseIsShownAgainAtNextStart()
        msub_onDialog(Sub(pfrmFile)
                          ' Finds the combo box whose text is the dialog's current FileName, types
                          ' the test database's full path there, then accepts.
                          mfnc_findControl(Of ComboBox)(pfrmFile, m_frmViewer.OpenFileDialog1.FileName).Text = m_strDataBase
                          pfrmFile.AcceptButton.PerformClick()
                      End Sub)
        m_frmViewer.mnuSelectDataBase.PerformClick()
        Assert.Equal(m_strDataBase, m_frmViewer.lblDataBaseFileName.Text)

        ' A second window made with New stands for the next start; it shows the path only if the
        ' choice was stored outside the first window.
        Using lfrmNext As New frmDebugViewer
            lfrmNext.Show()
            Assert.Equal(m_strDataBase, lfrmNext.lblDataBaseFileName.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RefreshFillsGridAndBlankSqlKeepsIt()
        m_frmViewer.f_strDataBaseFile = m_strDataBase
        m_frmViewer.f_strSQL = "SELECT Fruit, Sugar FROM Fruit"
        m_frmViewer.cmdRefresh.PerformClick()

        Dim lobjGrid As DataGridView = m_frmViewer.DataGridView1
        ' The Fruit table holds 37 rows; cells are compared as text because the table built from
        ' mdb-sql output has string columns.
        Assert.Equal(37, CType(lobjGrid.DataSource, DataTable).Rows.Count)
        Assert.Equal("Fruit", lobjGrid.Columns(0).HeaderText)
        Assert.Equal("Sugar", lobjGrid.Columns(1).HeaderText)
        Assert.Equal("Apple", lobjGrid.Rows(0).Cells(0).Value)
        Assert.Equal("12", lobjGrid.Rows(0).Cells(1).Value)

        ' Kept so the check below can show that a blank query leaves the grid bound to the very
        ' same table, not rerun or cleared.
        Dim lobjRows As Object = lobjGrid.DataSource
        m_frmViewer.f_strSQL = "  "
        m_frmViewer.cmdRefresh.PerformClick()
        Assert.Same(lobjRows, lobjGrid.DataSource)
    End Sub

    <Fact>
    Public Sub BadQueryThrowsMdbToolsMessage()
        m_frmViewer.f_strDataBaseFile = m_strDataBase
        m_frmViewer.f_strSQL = "SELECT * FROM Nope"

        ' The Refresh handler's error passes out through PerformClick; ThrowsAny accepts any
        ' exception type, since only the message from mdb-sql's error output is checked.
        Dim lobjError As Exception = Assert.ThrowsAny(Of Exception)(Sub() m_frmViewer.cmdRefresh.PerformClick())

        Assert.Contains("Nope is not a table", lobjError.Message)
    End Sub

    <Fact>
    Public Sub SqlEditorOkLoadsGridAndCancelKeepsSql()
        m_frmViewer.f_strDataBaseFile = m_strDataBase
        ' OK must put the text into f_strSQL and load the grid; the [Fruit Salad] table has 18
        ' rows.
        msub_onDialog(Sub(pfrmEditor)
                          CType(pfrmEditor, frmSQLEditor).txtSQL.Text = "SELECT * FROM [Fruit Salad]"
                          CType(pfrmEditor, frmSQLEditor).cmdOK.PerformClick()
                      End Sub)
        m_frmViewer.mnuSqlEditor.PerformClick()
        Assert.Equal(18, CType(m_frmViewer.DataGridView1.DataSource, DataTable).Rows.Count)

        Dim lstrShown As String = Nothing
        ' Records what the editor shows on opening, which its Load takes from f_strSQL, then types
        ' other SQL and cancels; f_strSQL must still hold the first query.
        msub_onDialog(Sub(pfrmEditor)
                          lstrShown = CType(pfrmEditor, frmSQLEditor).txtSQL.Text
                          CType(pfrmEditor, frmSQLEditor).txtSQL.Text = "SELECT Fruit, Fat FROM Fruit"
                          CType(pfrmEditor, frmSQLEditor).cmdCancel.PerformClick()
                      End Sub)
        m_frmViewer.mnuSqlEditor.PerformClick()
        Assert.Equal("SELECT * FROM [Fruit Salad]", lstrShown)
        Assert.Equal("SELECT * FROM [Fruit Salad]", m_frmViewer.f_strSQL)
    End Sub

    <Fact>
    Public Sub SqlEditorWithoutDataBaseWarnsInstead()
        ' With no database file chosen, the editor menu shows a message box titled with the
        ' program name instead; the handler closes it so that the click returns.
        m_frmViewer.f_strDataBaseFile = ""
        Dim lfrmShown As Form = Nothing
        msub_onDialog(Sub(pfrmWarning)
                          lfrmShown = pfrmWarning
                          pfrmWarning.Close()
                      End Sub)
        m_frmViewer.mnuSqlEditor.PerformClick()

        Assert.IsNotType(Of frmSQLEditor)(lfrmShown)
        Assert.Equal("デバッグビューワ for Access", lfrmShown.Text)
    End Sub

    <Fact>
    Public Sub HelpMenuShowsAboutAndUnsetPagesOpenNothing()
        ' Clicked with no handler waiting, so the test only goes on if neither item opens a modal
        ' window while its page is unset.
        m_frmViewer.mnuContents.PerformClick()
        m_frmViewer.mnuDemand.PerformClick()

        Dim lfrmAbout As ZenvaVex.frmAbout = Nothing
        msub_onDialog(Sub(pfrmDialog)
                          lfrmAbout = CType(pfrmDialog, ZenvaVex.frmAbout)
                          pfrmDialog.AcceptButton.PerformClick()
                      End Sub)
        m_frmViewer.mnuAbout.PerformClick()

        Assert.Equal("デバッグビューワ for Access", lfrmAbout.ProgramName)
        Assert.Equal("1.0.0", lfrmAbout.Version)
        Assert.Equal("ZENVAVEX 2009-2011", lfrmAbout.Copyright)
        ' The stub's constructor sets no icon, so the program must set this red one when it opens
        ' the About box.
        Assert.Equal(Color.Red.ToArgb(), mfnc_centreColour(lfrmAbout.Icon))
    End Sub
End Class
