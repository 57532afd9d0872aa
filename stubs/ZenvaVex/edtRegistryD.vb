' Stand-in for ZenvaVex.edtRegistryD of the maker's shared library ZenvaVex, which can't be had.
' Keeps per-user values through VB's SaveSetting/GetSetting, so they last across starts.
Public Class edtRegistryD
    Private Const mcst_strSection As String = "Settings"

    ' pblnFlag: the program only ever passes False; this stand-in does not use it.
    Public Function gfnc_strRegistry(ByVal pstrProgramID As String, ByVal pstrKey As String, ByVal pblnFlag As Boolean) As String
        Return GetSetting(pstrProgramID, mcst_strSection, pstrKey, "")
    End Function

    Public Function gfnc_blnSetRegistry(ByVal pstrProgramID As String, ByVal pstrKey As String, ByVal pstrValue As String, ByVal pblnFlag As Boolean) As Boolean
        SaveSetting(pstrProgramID, mcst_strSection, pstrKey, pstrValue)
        Return True
    End Function
End Class
