' Stand-in for one member of Visual Basic's run-time library, FileOpen (Microsoft.VisualBasic.FileSystem), which
' fails this program under Mono: Mono's run-time library reads and writes the files opened in Input, Output and
' Append mode as UTF-8 and counts their positions in UTF-8 bytes, where Windows uses the ANSI code page, Shift_JIS
' for this program (the host's files and the exports hold half-width kana as one byte each). The file is opened
' by the run-time library itself, so it keeps the file number for this assembly and its InputString, LineInput,
' Input, Seek, EOF, LOF, Print, PrintLine and FileClose go on serving it; this then gives the open file a Shift_JIS
' reader or writer and encoding. Binary and Random files already use the ANSI code page and stay as opened.
' It lives in the program's own assembly because the run-time library keeps file numbers per calling assembly;
' the program's unqualified FileOpen calls reach this module before the Microsoft.VisualBasic import.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Reflection
Imports System.Text

Module VBFileOpen

    Public Sub FileOpen(ByVal FileNumber As Integer, ByVal FileName As String, ByVal Mode As OpenMode, Optional ByVal Access As OpenAccess = OpenAccess.Default, Optional ByVal Share As OpenShare = OpenShare.Default, Optional ByVal RecordLength As Integer = -1)
        Microsoft.VisualBasic.FileSystem.FileOpen(FileNumber, FileName, Mode, Access, Share, RecordLength)
        If Mode <> OpenMode.Input AndAlso Mode <> OpenMode.Output AndAlso Mode <> OpenMode.Append Then Exit Sub

        ' The run-time library's open file (VB6InputFile / VB6OutputFile) and the members it reads and writes through.
        Const flags As BindingFlags = BindingFlags.Static Or BindingFlags.Instance Or BindingFlags.NonPublic
        Dim runtime As Type = GetType(Microsoft.VisualBasic.FileSystem)
        Dim vb6File As Object = runtime.GetMethod("GetStream", flags, Nothing, {GetType([Assembly]), GetType(Integer)}, Nothing).Invoke(Nothing, {GetType(VBFileOpen).Assembly, FileNumber})
        Dim fileType As Type = runtime.Assembly.GetType("Microsoft.VisualBasic.CompilerServices.VB6File")
        Dim stream As FileStream = fileType.GetField("m_file", flags).GetValue(vb6File)
        Dim sjis As Encoding = Encoding.GetEncoding("shift_jis")

        fileType.GetField("m_Encoding", flags).SetValue(vb6File, sjis)
        If Mode = OpenMode.Input Then
            fileType.GetField("m_sr", flags).SetValue(vb6File, New StreamReader(stream, sjis, False, 128))
        Else
            Dim writer As StreamWriter = fileType.GetField("m_sw", flags).GetValue(vb6File)
            fileType.GetField("m_sw", flags).SetValue(vb6File, New StreamWriter(stream, sjis) With {.AutoFlush = True, .NewLine = writer.NewLine})
        End If
    End Sub
End Module
