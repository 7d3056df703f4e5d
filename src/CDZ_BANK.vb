Option Strict Off
Option Explicit On
Module CDZ_BANK
    'SCAFFOLD: to be written
    Public Function pffs_BankFind(ByVal vrs_BankCD As String, ByRef vrs_BankCDOut As String, ByRef vrs_BankKN As String) As Integer
        Throw New NotImplementedException()
    End Function
    Public Function pffs_BranchFind(ByVal vrs_BankCD As String, ByVal vrs_BankKN As String, ByVal vrs_BranchCD As String, ByRef vrs_BranchCDOut As String, ByRef vrs_BranchKN As String) As Integer
        Throw New NotImplementedException()
    End Function
End Module
