' Stand-in for the kernel32 entry points that cdz_Common declared (Windows only): managed replacements
' with the same names, taking the callers' arguments. Output buffers come back through the ByRef argument.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Text

Module Kernel32

    ''' <summary>
    ''' GetPrivateProfileStringA: the value of [lpApplicationName] lpKeyName, else lpDefault, cut to nSize - 1
    ''' ANSI bytes and written into lpReturnedString. A bare file name is looked for in the program folder.
    ''' Returns the number of bytes copied.
    ''' </summary>
    Public Function GetPrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByRef lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        Dim value As String = If(lpDefault, "")
        Dim path As String = lpFileName
        If Not path.Contains("\") AndAlso Not path.Contains("/") Then path = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, path)
        If File.Exists(path) Then
            Dim section As String = Nothing
            For Each line As String In File.ReadAllLines(path)
                Dim t As String = line.Trim()
                If t.StartsWith("[") AndAlso t.EndsWith("]") Then
                    section = t.Substring(1, t.Length - 2).Trim()
                ElseIf section IsNot Nothing AndAlso String.Equals(section, lpApplicationName, StringComparison.OrdinalIgnoreCase) AndAlso t.Contains("=") AndAlso Not t.StartsWith(";") Then
                    If String.Equals(t.Substring(0, t.IndexOf("=")).Trim(), lpKeyName, StringComparison.OrdinalIgnoreCase) Then
                        value = t.Substring(t.IndexOf("=") + 1).Trim()
                        Exit For
                    End If
                End If
            Next
        End If
        Dim sjis As Encoding = Encoding.GetEncoding("shift_jis")
        Dim bytes As Byte() = sjis.GetBytes(value)
        Dim count As Integer = Math.Min(bytes.Length, Math.Max(nSize - 1, 0))
        Dim copied As String = sjis.GetString(bytes, 0, count)
        lpReturnedString = copied & New String(Chr(0), Math.Max(If(lpReturnedString, "").Length - copied.Length, 1))
        Return count
    End Function

End Module
