Option Strict Off
Option Explicit On
Partial Friend Class FM_IRM02
    'SCAFFOLD: to be written
    Public Sub GridRequery()
        Throw New NotImplementedException()
    End Sub
    Private Sub pnss_M2_Delete()
        Throw New NotImplementedException()
    End Sub
End Class
