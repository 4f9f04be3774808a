' SEED (from the member list): bodies to be written.
Imports FTRLibrary.PCBank.FBWCommon.DB
Public Module cdz_Common2
    Public Sub pfss_GetObvatroCenterInfo(ByVal a As Integer, ByRef b As String, ByRef c As String, ByRef d As String)
    End Sub
    Public Sub pfss_GetSmbcCenterInfo(ByVal a As Integer, ByRef b As String, ByRef c As String, ByRef d As String)
    End Sub
    Public Sub pfss_SetCompanyCodeList(ByVal cb As ComboBox, ByVal s As String)
    End Sub
    Public Sub pfss_SetObvatroCenterList(ByVal cb As ComboBox)
    End Sub
    Public Sub pfss_SetObvatroCenterList2(ByVal cb As ComboBox)
    End Sub
    Public Sub pfss_SetSmbcCenterList(ByVal cb As ComboBox)
    End Sub
End Module
