' SEED (from the member list): bodies to be written.
Imports FTRLibrary.PCBank.FBWCommon.DB
Public Module cdz_post
    Public vgo_DB_BOX As Database
    Public cgs_Post_ID As Object
    Public Function pffs_OpenPostMDB(ByVal kind As Integer, ByVal p As Object) As Boolean
        Return True
    End Function
    Public Function pffs_Post_HTBL(ByVal kind As Integer, ByVal fileNo As Object, ByVal c As Integer) As Boolean
        Return True
    End Function
    Public Function pffs_Post_Version_Check(ByVal kind As Integer) As Boolean
        Return True
    End Function
End Module
