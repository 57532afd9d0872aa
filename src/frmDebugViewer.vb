' Shows the result of an SQL query against a chosen .mdb database file in a grid, as a small
' debugging viewer. On load the last database path is read back from the registry under the
' program ID, and choosing a new file writes it back there. The query text and file path are
' Friend fields that msub_getData reads; it reruns the query after the SQL editor dialog closes
' and when Refresh is clicked. The remaining menu items change the window icon or title, or open
' help, feedback and About.
Imports ZenvaVex.Database
Imports ZenvaVex

Public Class frmDebugViewer
#Region " 定数宣言 "
    Private Const mcst_strProgramName As String = "デバッグビューワ for Access"       'プログラム名称
    Private Const mcst_strProgramID As String = "dbgViewer_Access"              'プログラムID

    Private Const mcst_strHelp As String = ""         'ヘルプURL
    Private Const mcst_strDemand As String = ""       '要望・ご意見

#End Region

#Region " クラス変数"
    ''' <summary>
    ''' Path of the selected database file, kept in the registry value DataBaseFile; Friend so other
    ''' code in the assembly can read or set it.
    ''' </summary>
    Friend f_strDataBaseFile As String
    ''' <summary>
    ''' Query text run by msub_getData; it is never assigned in this class, so the grid stays empty
    ''' until other code in the assembly sets it.
    ''' </summary>
    Friend f_strSQL As String

    Private m_objRegistry As edtRegistryD
#End Region

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        msub_getData()
    End Sub

    Private Sub mnuSelectDataBase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectDataBase.Click
        ' The wildcard name makes the dialog show only .mdb files when no path is known; a
        ' remembered path replaces it just below.
        OpenFileDialog1.FileName = "*.mdb"
        OpenFileDialog1.Filter = "Access データファイル (*.mdb)|*.mdb"
        OpenFileDialog1.Multiselect = False


        If Me.f_strDataBaseFile.Trim.Length > 0 Then
            OpenFileDialog1.FileName = Me.f_strDataBaseFile
        End If

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim lobjRegistry As New edtRegistryD

            Me.f_strDataBaseFile = OpenFileDialog1.FileName

            ' Stored under the program ID so frmDebugViewer_Load restores it next start; the grid
            ' is not reloaded here, so the new file is first queried on the next refresh or editor
            ' close.
            lobjRegistry.gfnc_blnSetRegistry(mcst_strProgramID, "DataBaseFile", Me.f_strDataBaseFile, False)

            lblDataBaseFileName.Text = Me.f_strDataBaseFile
        End If
    End Sub

    Private Sub mnuSqlEditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSqlEditor.Click
        ' The editor opens only once a database path is set, and since ShowDialog blocks,
        ' msub_getData runs after it closes so any query change appears at once.
        If Me.f_strDataBaseFile IsNot Nothing AndAlso Me.f_strDataBaseFile.Trim.Length > 0 Then
            frmSQLEditor.ShowDialog()

			msub_getData()

        Else
            MsgBox("データベースへの接続情報が指定されていません", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, mcst_strProgramName)
        End If
    End Sub

    Private Sub msub_getData()
		' Runs only with a non-null, nonblank query and a non-empty path; otherwise the grid keeps
		' its previous data source.
		If Not Me.f_strSQL Is Nothing AndAlso (Me.f_strDataBaseFile.Length > 0 And Me.f_strSQL.Trim.Length > 0) Then
			' A new connection object is made on each refresh, and the returned DataTable replaces
			' the grid's source, so the columns follow whatever the query selects.
			Dim lcls_ACCESS As New conAccess(Me.f_strDataBaseFile, True)

			Me.DataGridView1.DataSource = lcls_ACCESS.gfnc_getDataTable(Me.f_strSQL)
        End If
	End Sub

    Private Sub frmDebugViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim lobjRegistry As ZenvaVex.edtRegistryD

        lobjRegistry = New ZenvaVex.edtRegistryD


        Me.Text = mcst_strProgramName

        'データベースファイル
        Me.f_strDataBaseFile = lobjRegistry.gfnc_strRegistry(mcst_strProgramID, "DataBaseFile", False)

        ' Read with the same program ID and value name that mnuSelectDataBase_Click writes, so the
        ' last chosen file is shown at startup.
        lblDataBaseFileName.Text = Me.f_strDataBaseFile


		' //バージョンチェック
		Call msub_CheckVersion()

		' Only the grid's font is changed; the rest of the form keeps its designer font.
		Me.DataGridView1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))


    End Sub

	Private Sub mnuQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuQuit.Click
		Me.Close()
	End Sub

    Private Sub mnuIconBlue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIconBlue.Click, mnuIconRed.Click, mnuIconYellow.Click, mnuIconGreen.Click, _
     mnuIconWhite.Click, mnuIconBlack.Click
        Dim lobjAssembly As System.Reflection.Assembly
        Dim lobjICON As Icon = Nothing

		lobjAssembly = System.Reflection.Assembly.GetExecutingAssembly()

		' One handler serves all six colour items and picks by the sender's Name, so each Case
		' string must match a menu item name exactly; each loads an embedded icon by its manifest
		' resource name.
		Select Case sender.name
			Case "mnuIconBlue"
				lobjICON = New Icon(lobjAssembly.GetManifestResourceStream("dbgViewer_Access.DARUMA_B.ico"))
			Case "mnuIconBlack"
				lobjICON = New Icon(lobjAssembly.GetManifestResourceStream("dbgViewer_Access.DARUMA_BK.ico"))
			Case "mnuIconGreen"
				lobjICON = New Icon(lobjAssembly.GetManifestResourceStream("dbgViewer_Access.DARUMA_G.ico"))
			Case "mnuIconRed"
				lobjICON = New Icon(lobjAssembly.GetManifestResourceStream("dbgViewer_Access.DARUMA_R.ico"))
			Case "mnuIconWhite"
				lobjICON = New Icon(lobjAssembly.GetManifestResourceStream("dbgViewer_Access.DARUMA_W.ico"))
			Case "mnuIconYellow"
				lobjICON = New Icon(lobjAssembly.GetManifestResourceStream("dbgViewer_Access.DARUMA_Y.ico"))

		End Select

        Me.Icon = lobjICON
	End Sub

	Private Sub mnuChangeTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChangeTitle.Click
		Dim lstrTitle As String

        ' InputBox returns an empty string when cancelled, so a cancel or blank entry keeps the
        ' current title.
        lstrTitle = InputBox("任意のタイトルを指定してください", mcst_strProgramName)

		If lstrTitle.Trim.Length > 0 Then
            Me.Text = lstrTitle
		End If
	End Sub

#Region " バージョンアップ処理"
	''' <summary>
	''' バージョンチェック
	''' </summary>
	''' <remarks></remarks>
	Private Sub msub_CheckVersion()
	End Sub
#End Region

	Private Sub mnuContents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuContents.Click


        ' Process.Start("") throws, so an unset address opens nothing.
        If mcst_strHelp.Length > 0 Then
            Process.Start(mcst_strHelp)
        End If

	End Sub

	Private Sub mnuDemand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDemand.Click
        ' Same guard as the help item: Process.Start is only called when an address is set.
        If mcst_strDemand.Length > 0 Then
            Process.Start(mcst_strDemand)
        End If
    End Sub

	Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
		msub_setAbout()
	End Sub

	Private Sub msub_setAbout()
		Dim lobjAssembly As System.Reflection.Assembly
		Dim lfrmAbout As frmAbout


		lobjAssembly = System.Reflection.Assembly.GetExecutingAssembly()

		lfrmAbout = New frmAbout

		' The About dialog always uses the red icon, whichever colour the main window has.
		lfrmAbout.Icon = New Icon(lobjAssembly.GetManifestResourceStream("dbgViewer_Access.DARUMA_R.ico"))

		lfrmAbout.ProgramName = mcst_strProgramName

		lfrmAbout.Version = "1.0.0"
		lfrmAbout.Copyright = "ZENVAVEX 2009-2011"
		lfrmAbout.VersionLink = ""
		lfrmAbout.StartPosition = FormStartPosition.CenterParent

		lfrmAbout.ShowDialog()

	End Sub
End Class
