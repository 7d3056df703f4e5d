' Stand-in for the kernel32 entry points that cdz_Common declared (Windows only): managed replacements
' with the same names, taking the callers' arguments. Output buffers come back through the ByRef argument.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Text
Imports System.Runtime.InteropServices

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
        Return pnfs_ToBuffer(value, lpReturnedString, nSize)
    End Function

    ''' <summary>
    ''' An "A" entry point's output: value cut to nSize - 1 ANSI bytes, written into the caller's buffer and
    ''' ended with Chr(0) (the rest of a preallocated buffer too). Returns the number of bytes copied.
    ''' </summary>
    Private Function pnfs_ToBuffer(ByVal value As String, ByRef buffer As String, ByVal nSize As Integer) As Integer
        Dim sjis As Encoding = Encoding.GetEncoding("shift_jis")
        Dim bytes As Byte() = sjis.GetBytes(value)
        Dim count As Integer = Math.Min(bytes.Length, Math.Max(nSize - 1, 0))
        Dim copied As String = sjis.GetString(bytes, 0, count)
        buffer = copied & New String(Chr(0), Math.Max(If(buffer, "").Length - copied.Length, 1))
        Return count
    End Function

    ''' <summary>
    ''' Processes started by CreateProcess, by the handle numbers handed back in PROCESS_INFORMATION. The
    ''' process handle and the thread handle both map to the process; CloseHandle drops one of them.
    ''' </summary>
    Private ReadOnly vms_Handles As New Dictionary(Of Integer, Process)
    Private vms_NextHandle As Integer = &H100

    ''' <summary>
    ''' GetModuleFileNameA: the full path of this program, cut to nSize - 1 ANSI bytes and written into
    ''' lpFileName. Returns the number of bytes copied.
    ''' </summary>
    Public Function GetModuleFileName(ByVal hModule As Integer, ByRef lpFileName As String, ByVal nSize As Integer) As Integer
        Return pnfs_ToBuffer(Reflection.Assembly.GetEntryAssembly().Location, lpFileName, nSize)
    End Function

    ''' <summary>
    ''' GetDriveTypeA: the kind of drive that holds the root nDrive (DRIVE_FIXED, DRIVE_REMOTE, ...); 1 when
    ''' there is no such root, 0 when it cannot be told.
    ''' </summary>
    Public Function GetDriveType(ByVal nDrive As String) As Integer
        Try
            Select Case New DriveInfo(nDrive).DriveType
                Case DriveType.Removable : Return DRIVE_REMOVABLE
                Case DriveType.Fixed : Return DRIVE_FIXED
                Case DriveType.Network : Return DRIVE_REMOTE
                Case DriveType.CDRom : Return DRIVE_CDROM
                Case DriveType.Ram : Return DRIVE_RAMDISK
                Case DriveType.NoRootDirectory : Return 1
                Case Else : Return 0
            End Select
        Catch ex As Exception
            Return 1
        End Try
    End Function

    ''' <summary>
    ''' GetStartupInfoA: the start-up settings of this process. Only the structure size is known here; the
    ''' window and handle fields stay 0.
    ''' </summary>
    Public Sub GetStartupInfo(ByRef lpStartupInfo As STARTUPINFO)
        lpStartupInfo = New STARTUPINFO
        lpStartupInfo.cb = Marshal.SizeOf(GetType(STARTUPINFO))
    End Sub

    ''' <summary>
    ''' CreateProcessA: starts lpApplicationName (or, without it, the first word of lpCommandLine) with the
    ''' rest of the command line as its arguments, in lpCurrentDirectory or else the current folder. Under
    ''' Mono a .exe is run through the mono runtime. Fills lpProcessInformation with handles for
    ''' WaitForSingleObject and CloseHandle. Returns 0 when the program does not exist or cannot be started,
    ''' else 1. Security attributes, inheritance, creation flags, environment and start-up info are not used.
    ''' </summary>
    Public Function CreateProcess(ByVal lpApplicationName As String, ByVal lpCommandLine As String, ByVal lpProcessAttributes As Integer, ByVal lpThreadAttributes As Integer, ByVal bInheritHandles As Integer, ByVal dwCreationFlags As Integer, ByVal lpEnvironment As Integer, ByVal lpCurrentDirectory As String, ByRef lpStartupInfo As STARTUPINFO, ByRef lpProcessInformation As PROCESS_INFORMATION) As Integer
        Dim program As String = lpApplicationName
        Dim args As String = If(lpCommandLine, "").Trim()
        ' The command line starts with the program, quoted or not; with no application name that is the program.
        Dim first As String = args.Split(" "c)(0)
        If args.StartsWith("""") AndAlso args.IndexOf(""""c, 1) > 0 Then first = args.Substring(0, args.IndexOf(""""c, 1) + 1)
        If String.IsNullOrEmpty(program) Then program = first.Trim(""""c)
        args = args.Substring(first.Length).Trim()

        Dim onMono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing
        If onMono Then program = program.Replace("\", "/")
        If program = "" OrElse Not File.Exists(program) Then Return 0

        Dim psi As New ProcessStartInfo
        psi.UseShellExecute = False
        If onMono AndAlso program.EndsWith(".exe", StringComparison.OrdinalIgnoreCase) Then
            psi.FileName = Process.GetCurrentProcess().MainModule.FileName
            psi.Arguments = """" & Path.GetFullPath(program) & """ " & args
        Else
            psi.FileName = program
            psi.Arguments = args
        End If
        If Not String.IsNullOrEmpty(lpCurrentDirectory) Then psi.WorkingDirectory = If(onMono, lpCurrentDirectory.Replace("\", "/"), lpCurrentDirectory)
        Dim proc As Process
        Try
            proc = Process.Start(psi)
        Catch ex As Exception
            Return 0
        End Try
        SyncLock vms_Handles
            lpProcessInformation.hProcess = vms_NextHandle
            lpProcessInformation.hThread = vms_NextHandle + 1
            vms_NextHandle += 2
            vms_Handles(lpProcessInformation.hProcess) = proc
            vms_Handles(lpProcessInformation.hThread) = proc
        End SyncLock
        lpProcessInformation.dwProcessID = proc.Id
        lpProcessInformation.dwThreadID = 0
        Return 1
    End Function

    ''' <summary>
    ''' WaitForSingleObject on a handle from CreateProcess: WAIT_OBJECT_0 once the process has ended,
    ''' WAIT_TIMEOUT (&amp;H102) while it still runs after dwMilliseconds, WAIT_FAILED for an unknown handle.
    ''' </summary>
    Public Function WaitForSingleObject(ByVal hHandle As Integer, ByVal dwMilliseconds As Integer) As Integer
        Dim proc As Process = Nothing
        SyncLock vms_Handles
            If Not vms_Handles.TryGetValue(hHandle, proc) Then Return WAIT_FAILED
        End SyncLock
        If proc.WaitForExit(If(dwMilliseconds < 0, -1, dwMilliseconds)) Then Return WAIT_OBJECT_0
        Return &H102
    End Function

    ''' <summary>
    ''' CloseHandle on a handle from CreateProcess: forgets the handle; the process itself is not ended.
    ''' Returns 0 for an unknown handle, else 1.
    ''' </summary>
    Public Function CloseHandle(ByVal hObject As Integer) As Integer
        Dim proc As Process = Nothing
        SyncLock vms_Handles
            If Not vms_Handles.TryGetValue(hObject, proc) Then Return 0
            vms_Handles.Remove(hObject)
            If Not vms_Handles.ContainsValue(proc) Then proc.Dispose()
        End SyncLock
        Return 1
    End Function

End Module
