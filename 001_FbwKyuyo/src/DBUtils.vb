''' <summary>
''' Holds shared constants for opening the database file: the ACE OLE DB provider name, the
''' system-database connection property key, a login password and a second-step password.
''' </summary>
Module DBUtils

    '-----------------------------------------------
    ' ファイル接続用
    '-----------------------------------------------
    Public Const cms_Provider As String = "Microsoft.ACE.OLEDB.12.0"
    Public Const cms_SysDBProp As String = "ACE OLEDB:System database"
    Public Const cms_loginPassword As String = "<LOGIN_PASSWORD>"

    ' 二次パスワード
    Public Const cgs_secondStepPassword As String = "<SECOND_STEP_PASSWORD>"

End Module
