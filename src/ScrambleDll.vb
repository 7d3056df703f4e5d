' Stand-in for the maker's scrambling libraries for the host (Windows only): SCRAMBLE.DLL scramble
' (declared in FileSend), pffd_jr1.dll pffd_Ansyo and pffd_jr2.dll pffd_Mask (declared in cdz_Common).
' Managed functions with the same names, taking the callers' arguments. No scrambling is done: the file is
' left as it is, and success (non-zero) is reported when it exists. zengin.exe's stand-in reads the files
' as they are.
Option Strict Off
Option Explicit On

Imports System.IO

Module ScrambleDll

    ''' <summary>
    ''' SCRAMBLE.DLL scramble: would scramble pFileName from byte usOffset (usKubun 1 the heading, 2 the
    ''' data). Returns 1 when the file exists, else 0.
    ''' </summary>
    Public Function scramble(ByVal pFileName As String, ByVal usOffset As Integer, ByVal usKubun As Integer) As Integer
        Return If(File.Exists(Trim(pFileName)), 1, 0)
    End Function

    ''' <summary>
    ''' pffd_jr1.dll pffd_Ansyo: would encrypt the PIN fields of the control file pFileName with the
    ''' timestamp and own center code (usKubun 1 or 2). Returns 1 when the file exists, else 0 (failure).
    ''' </summary>
    Public Function pffd_Ansyo(ByVal pDateTime As String, ByVal pTohoCode As String, ByVal pFileName As String, ByVal usKubun As Integer) As Integer
        Return If(File.Exists(Trim(pFileName)), 1, 0)
    End Function

    ''' <summary>
    ''' pffd_jr2.dll pffd_Mask: would mask the records (usByte bytes each) of pFileName with the timestamp
    ''' and own center code. Returns 1 when the file exists, else 0 (failure).
    ''' </summary>
    Public Function pffd_Mask(ByVal pDateTime As String, ByVal pTohoCode As String, ByVal pFileName As String, ByVal usByte As Integer) As Integer
        Return If(File.Exists(Trim(pFileName)), 1, 0)
    End Function

End Module
