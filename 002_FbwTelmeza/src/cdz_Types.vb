' SEED (from the member list): bodies to be written.
Public Class JString1
    Public Shared Function IsZenkaku(ByVal s As String) As Boolean
        Return True
    End Function
End Class
Public Class AR_IK008
    Inherits GrapeCity.ActiveReports.SectionReport
End Class
Public Enum Syubetu
    KYU_TRANS
    SYO_TRANS
    SOU_TRANS
    KOF_TRANS
    KOJ_TRANS
    HOU_TRANS
    TOK_TRANS
    HOU_TODOFUKEN
    HOU_SITYOU
    HOU_SOUHU
End Enum
Public Class FTRConstWrite
    Public Const cns_SYUBETUCODE_ADHOC As String = ""
    Public Const cns_SYUBETUCODE_JYUGORUEI_ALL As String = ""
    Public Const cns_SYUBETUCODE_KOKKO_CHI_CR As String = ""
    Public Const cns_SYUBETUCODE_KOKKO_CHI_DR As String = ""
    Public Const cns_SYUBETUCODE_SOHURI_CR As String = ""
    Public Const cns_SYUBETUCODE_SOKIN_CHI As String = ""
End Class
Public Structure MemoInfo
    Public 宛先 As String
    Public 転送者 As String
    Public コメント As String
    Public 転送日 As String
End Structure
Public Enum PostStatus
    SS_Send
End Enum
Public Structure DensouInfo
    Public Kouza_No As String
    Public Shiten_Name As String
    Public Yokin_Name As String
End Structure
