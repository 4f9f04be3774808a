' SEED: placeholders until the total-report follow-up screens are joined.
Module cdz_Seed
    Public FM_IKM01 As Object
    Public FM_IKM05 As Object
    Public FM_IKM06 As Object
    Public FM_IKM09 As Object
    Public FM_IKM10 As Object
    Public FM_IKM11 As Object
    Public FM_IKM12 As Object
End Module
