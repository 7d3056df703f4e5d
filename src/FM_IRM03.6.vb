Option Strict Off
Option Explicit On
Partial Class FM_IRM03
    'SCAFFOLD: to be written
    Public Sub pfss_DataSet()
        Throw New NotImplementedException()
    End Sub
    Private Function pnfs_RecordSave() As Integer
        Throw New NotImplementedException()
    End Function
    Private Sub pnss_HeadUpdate()
        Throw New NotImplementedException()
    End Sub
    Private Sub pnss_合計情報取得()
        Throw New NotImplementedException()
    End Sub
    Private Function pnfs_Check_UketoriKN() As Integer
        Throw New NotImplementedException()
    End Function
    Private Function pnfs_Check_BankCD() As Integer
        Throw New NotImplementedException()
    End Function
    Private Function pnfs_Check_BranchCD() As Integer
        Throw New NotImplementedException()
    End Function
    Private Function pnfs_KeyPress(ByVal KeyAscii As Integer) As Integer
        Throw New NotImplementedException()
    End Function
End Class
