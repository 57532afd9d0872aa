' Stand-in for ZenvaVex.Database.conAccess of the maker's shared library ZenvaVex, which can't be had.
' The Access engine can't be had either: the query is handed on to mdb-sql of Debian's mdbtools.
Namespace Database
    Public Class conAccess
        Private m_strDataBaseFile As String

        ' pblnFlag: the program passes True; mdbtools opens the file read-only whatever it says.
        Public Sub New(ByVal pstrDataBaseFile As String, ByVal pblnFlag As Boolean)
            m_strDataBaseFile = pstrDataBaseFile
        End Sub

        ''' <summary>Runs the SQL on the database file; mdbtools' message comes back as an exception.</summary>
        Public Function gfnc_getDataTable(ByVal pstrSQL As String) As DataTable
            Dim lobjInfo As New ProcessStartInfo("mdb-sql", "-P -F """ & m_strDataBaseFile & """")
            lobjInfo.UseShellExecute = False
            lobjInfo.RedirectStandardInput = True
            lobjInfo.RedirectStandardOutput = True
            lobjInfo.RedirectStandardError = True
            lobjInfo.StandardOutputEncoding = Text.Encoding.UTF8
            lobjInfo.StandardErrorEncoding = Text.Encoding.UTF8

            Dim lstrOutput As String
            Dim lstrError As String
            Using lobjProcess As Process = Process.Start(lobjInfo)
                Dim lbytSQL() As Byte = Text.Encoding.UTF8.GetBytes(pstrSQL)
                lobjProcess.StandardInput.BaseStream.Write(lbytSQL, 0, lbytSQL.Length)
                lobjProcess.StandardInput.Close()
                lstrOutput = lobjProcess.StandardOutput.ReadToEnd()
                lstrError = lobjProcess.StandardError.ReadToEnd()
                lobjProcess.WaitForExit()
            End Using

            ' mdb-sql exits with 0 even when the query fails: its message on stderr is the error.
            If lstrError.Trim.Length > 0 Then
                Throw New DataException(lstrError.Trim)
            End If

            ' Blank lines (one per line of SQL) come first, then the header, then one row per line.
            Dim lstrLines() As String = lstrOutput.TrimStart(ControlChars.Lf).Split(ControlChars.Lf)
            Dim lobjTable As New DataTable
            For Each lstrColumn As String In lstrLines(0).Split(ControlChars.Tab)
                lobjTable.Columns.Add(lstrColumn)
            Next
            For lintRow As Integer = 1 To lstrLines.Length - 2
                lobjTable.Rows.Add(lstrLines(lintRow).Split(ControlChars.Tab))
            Next
            Return lobjTable
        End Function
    End Class
End Namespace
