' SEED (from the member list): bodies to be written.
Imports FTRLibrary.PCBank.FBWCommon.DB
Public Module cdz_Common
    Public Const ECI_DUMMY As Integer = 0
    Public Structure F020
        Public Dummy As Integer
    End Structure
    Public vgs_UserID As String
    Public vgo_DB As Database
    Public vgo_MainDB As Database
    Public connStr As String
    Public vgs_Path As String
    Public vgs_MainDBName As String
    Public vgs_DBName As String
    Public vgs_Box_NDBPath As String
    Public vgs_SIM_Center As String
    Public vgs_FReceiveFSendLeftFlag As String
    Public vgs_Sec_Sakusei As String
    Public vgs_Sec_Kakunin As String
    Public vgs_Sec_Soushin As String
    Public vgs_Sec_Syoukai As String
    Public vgs_Sec_Houkoku As String
    Public Function SqlRC0(ByVal v As Object) As String
        Return ""
    End Function
    Public Function SqlRC1(ByVal v As Object) As String
        Return ""
    End Function
    Public Sub pfss_ErrMsg(ByVal id As Integer)
    End Sub
    Public Sub pfss_UnloadMSG()
    End Sub
    Public Sub pfss_UnloadForm()
    End Sub
    Public Sub pfss_Syoki()
    End Sub
    Public Sub LogStart()
    End Sub
    Public Sub Application_ThreadException(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
    End Sub
    Public Function pffs_CheackTusin(ByVal a As String, ByVal b As Boolean) As Boolean
        Return True
    End Function
    Public Function pffs_CheackSosin(ByVal a As String, ByVal b As Boolean) As Boolean
        Return True
    End Function
    Public Function pffs_CheackShonin(ByVal a As String, ByVal b As Boolean) As Boolean
        Return True
    End Function
    Public Function pffs_ChkOnlyNumber(ByVal a As String) As Boolean
        Return True
    End Function
    Public Function pffs_SpaceIn(ByVal a As String, ByVal lr As String, ByVal n As Integer) As String
        Return ""
    End Function
    Public Sub pfss_MaxLenChk(ByVal a As Integer, ByVal t As Object, ByVal n As Integer)
    End Sub
    Public Function pffs_SeqGet(ByVal kind As Integer) As Object
        Return Nothing
    End Function
    Public Const C_ERR_NONE As Integer = 0
    Public Const C_ERR_GENERAL As Integer = 1
    Public Const C_ERR_GET_KAKUNIN As Integer = 2
    Public Const C_ERR_SHISAQUERY As Integer = 3
    Public Const C_ERR_WRONG_FILE As Integer = 4
    Public Const C_FBW_SHORI_JOTAI_DATA_TORIKOMI As Integer = 5
    Public Const C_NOMAL As Integer = 0
    Public Const cDBMessage_StandardCodeIsNothing As Integer = 0
    Public Const cDBMessage_WrongFile As Integer = 0
    Public Const cMessage_getShisaki As Integer = 0
    Public Const MESSAGE_2138_DATE_ERROR As Integer = 2138
    Public Const MESSAGE_2174_FORMAT_ERROR As Integer = 2174
    Public Const EMY_6060 As Integer = 6060
    Public Const ECS_KEY_CHAR As String = ""
    Public Const ECS_KEY_FILLER As String = ""
    Public Const ECI_SYORI_SIHARAI As Integer = 0
    Public Const ECY_KANRIKEY_SIYOUARI As Integer = 1
    Public cgs_Memo_Jyouhou As MemoInfo
    Public cgs_Post_Status As PostStatus
    Public Densou_JOHO() As DensouInfo
    Public vgo_RS As Recordset
    Public vgs_Box_LDBPath As String
    Public vgs_ConstDBName As String
    Public vgs_Date As String
    Public vgs_EndTime As String
    Public vgs_Kunrenflg As String
    Public vgs_LanPath As String
    Public vgs_PreviewReport As Boolean
    Public vgs_SeqKengen As String
    Public vgs_SeqUmu As String
    Public Function pffs_ChkSairiyou() As Boolean
        Return True
    End Function
    Public Function pffs_ChkTrailerNull(ByVal a As Object, ByVal b As Object, ByVal c As Boolean) As Boolean
        Return True
    End Function
    Public Function pffs_CreateComQuery(ByVal a As Object, ByVal b As Object, ByVal c As String) As Object
        Return Nothing
    End Function
    Public Function pffs_Drive_Check(ByVal d As Object) As Boolean
        Return True
    End Function
    Public Function pffs_MemoCmbErrCheck(ByVal s As String) As Boolean
        Return True
    End Function
    Public Sub pfss_DBExec(ByVal s As String)
    End Sub
    Public Sub pfss_Drive_Find(ByVal d As Object, ByVal s As String)
    End Sub
    Public Sub pfss_Drive_Syoki(ByVal d As Object)
    End Sub
    Public Sub pfss_Memo_Upd(ByVal a As Integer, ByVal b As String, ByVal d As Object)
    End Sub
    Public Sub pfss_OpenKinyuDB()
    End Sub
    Public Sub pfss_Print(ByVal f As Form, ByVal a As String, ByVal b As String)
    End Sub
End Module
