' SEED (from the member list): bodies to be written.
Imports FTRLibrary.PCBank.FBWCommon.DB
Public Module FileSend
    Public Structure Send_Global
        Public ServiceNum As String
        Public CenterCode1 As String
        Public CenterCode2 As String
        Public PassWord1 As String
        Public PassWord2 As String
        Public CycleCode As String
        Public SendProc As String
        Public ItakuCode As String
        Public date1 As String
        Public date2 As String
        Public date3 As String
    End Structure
    Public Function pffs_FileSend(ByVal owner As Form, ByRef req As Send_Global) As Integer
        Return 0
    End Function
End Module
