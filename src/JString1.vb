''' <summary>
''' Returns True when any character of the string is double-byte, judged by Asc giving a negative
''' value under a double-byte ANSI code page; the first character is tested, then each character in
''' turn until the first hit.
''' </summary>
Module JString1
    Public Function IsZenkaku(ByVal String_Set As String)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim lenstr As Integer
        Dim i As Object
        Dim strtmp As Object
        lenstr = Len(String_Set)
        IsZenkaku = False
        strtmp = Asc(String_Set)
        If strtmp < 0 Then
            IsZenkaku = True
        Else
            For i = 1 To lenstr
                strtmp = Asc(Mid(String_Set, i, 1))
                If strtmp < 0 Then
                    IsZenkaku = True
                    Exit For
                End If
            Next
        End If

        PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Exit Function

    End Function
End Module
