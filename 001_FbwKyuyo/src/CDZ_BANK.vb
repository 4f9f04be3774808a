' SEED (from the member list): bodies to be written.
Imports FTRLibrary.PCBank.FBWCommon.DB
Public Module CDZ_BANK
    Public Function pffs_BankFind(ByVal a As String, ByRef b As String, ByRef c As String) As Boolean
        Return True
    End Function
    Public Function pffs_BranchFind(ByVal a As String, ByVal b As String, ByRef c As String, ByRef d As String, ByRef e As String) As Boolean
        Return True
    End Function
    Public Sub pfss_BankTouroku(ByVal a As String, ByVal b As String, ByVal c As String)
    End Sub
    Public Sub pfss_BranchTouroku(ByVal a As String, ByVal b As String, ByVal c As String, ByVal d As String, ByVal e As String)
    End Sub
End Module
