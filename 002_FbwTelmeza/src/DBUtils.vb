''' <summary>
''' Holds shared constants: the ACE OLEDB provider name, the system database connection property,
''' and two password strings.
''' </summary>
Module DBUtils

    Public Const cms_Provider As String = "Microsoft.ACE.OLEDB.12.0" 'ACEエンジンに変更
    Public Const cms_SysDBProp As String = "ACE OLEDB:System database"
    Public Const cms_loginPassword As String = "<LOGIN_PASSWORD>"
    Public Const cgs_secondStepPassword As String = "<SECOND_STEP_PASSWORD>"

End Module
