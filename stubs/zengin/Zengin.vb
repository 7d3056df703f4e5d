' Stand-in for zengin.exe, the Zengin file-transfer client that FileSend runs from the program folder
' (vgs_Path), together with the bank's host behind it. It never dials or connects anywhere: the host is a
' folder, named by the environment variable FBW_HOST_DIR, by default HOST beside zengin.exe.
'
' It reads the control file F020 beside itself (written by cdz_Common.pffs_ShireiFile, one record of fixed
' positions; see pnfs_ReadF020) and does the host's part of what it asks:
'   通信タイプ 2, a send service (211, 215): the send file named in F020 (FSEND) is kept in the host folder
'     as SENT\<制御ファイル名>_<年月日>.
'   通信タイプ 1, a receive service (212, 213, 214, 217): the host's answer file for that service, the file
'     <制御ファイル名> in the host folder, is copied to the receive file named in F020 (FRECEIVE).
' The 制御ファイル名 is the one the program takes from ファイル制御ファイル名TBL for the service.
' Last it writes the status file bsc.sts beside itself: 8 characters, error level (4) and error code (4),
' 00000000 for success, which pffs_STSCHECK2 reads and maps through CSステータス. (The program names it
' BSC.STS and bsc.sts; Windows ignores the case, here it is written as it is read.) The host answers with
' the status in the file STATUS of the host folder when there is one and it is not 00000000; nothing is
' then sent or received. Statuses of this stand-in's own: 00200001 F020 missing or short, 00200002 no answer
' file for the service at the host, 00200003 the send file is missing.
Option Strict Off
Option Explicit On

Module Zengin

    Const cgs_StatusOK As String = "00000000"
    Const cgs_StatusNoF020 As String = "00200001"
    Const cgs_StatusNoAnswer As String = "00200002"
    Const cgs_StatusNoSend As String = "00200003"

    ''' <summary>The F020 fields the host needs.</summary>
    Structure F020Joho
        Dim 通信タイプ As String
        Dim 相手確認コード As String
        Dim 当方確認コード As String
        Dim 年月日 As String
        Dim 制御ファイル名 As String
        Dim レコード長 As String
        Dim 受信ファイル名 As String
        Dim 送信ファイル名 As String
    End Structure

    Function Main() As Integer
        Dim vls_Dir As String = AppDomain.CurrentDomain.BaseDirectory
        Dim vls_Host As String = Environment.GetEnvironmentVariable("FBW_HOST_DIR")
        If String.IsNullOrEmpty(vls_Host) Then vls_Host = Path.Combine(vls_Dir, "HOST")
        Dim vls_Sts As String = Path.Combine(vls_Dir, "bsc.sts")

        For Each vls_Old As String In {vls_Sts, Path.Combine(vls_Dir, "BSC.STS")}
            If File.Exists(vls_Old) Then File.Delete(vls_Old)
        Next

        Dim vls_Status As String = pnfs_Transfer(Path.Combine(vls_Dir, "F020"), vls_Host)
        File.WriteAllText(vls_Sts, vls_Status)
        Return If(vls_Status = cgs_StatusOK, 0, 1)
    End Function

    ''' <summary>Does what F020 asks and returns the status for bsc.sts.</summary>
    Function pnfs_Transfer(ByVal vls_F020 As String, ByVal vls_Host As String) As String
        Dim wF020 As F020Joho
        If Not pnfs_ReadF020(vls_F020, wF020) Then Return cgs_StatusNoF020

        Dim vls_HostSts As String = Path.Combine(vls_Host, "STATUS")
        If File.Exists(vls_HostSts) Then
            Dim vls_Answer As String = Left(File.ReadAllText(vls_HostSts).Trim(), 8)
            If vls_Answer <> "" AndAlso vls_Answer <> cgs_StatusOK Then Return vls_Answer
        End If

        If wF020.通信タイプ = "2" Then
            Dim vls_Send As String = pnfs_LocalPath(wF020.送信ファイル名)
            If Not File.Exists(vls_Send) Then Return cgs_StatusNoSend
            Directory.CreateDirectory(Path.Combine(vls_Host, "SENT"))
            File.Copy(vls_Send, Path.Combine(vls_Host, "SENT", wF020.制御ファイル名 & "_" & wF020.年月日), True)
        Else
            Dim vls_Answer As String = Path.Combine(vls_Host, wF020.制御ファイル名)
            If wF020.制御ファイル名 = "" OrElse Not File.Exists(vls_Answer) Then Return cgs_StatusNoAnswer
            File.Copy(vls_Answer, pnfs_LocalPath(wF020.受信ファイル名), True)
        End If
        Return cgs_StatusOK
    End Function

    ''' <summary>
    ''' Reads the F020 record as pffs_ShireiFile writes it (positions from 1): 通信タイプ 1, 相手確認コード 2-15,
    ''' 当方確認コード 16-29, 年月日 30-41, 通信暗証 42-47, アプリID 48, モード 49, zeros 50-83, 制御ファイル名
    ''' 84-95, 送信暗証 96-101, レコード長 102-105, 補助情報 106-139, zeros 140-167, 受信ファイル名 168-207,
    ''' 送信ファイル名 208-247, then the line: 相手機器区分, 電話番号 (20), 使用機種, ダイアル, 圧縮, 変換, IP address (15),
    ''' user ID (32), password (32), ON/OFF, 連続受信可能回数 (2), ブロッキングサイズ (4), version (20), area (48).
    ''' The line part is not needed here: nothing is dialled.
    ''' </summary>
    Function pnfs_ReadF020(ByVal vls_F020 As String, ByRef wF020 As F020Joho) As Boolean
        If Not File.Exists(vls_F020) Then Return False
        Dim vls_Rec As String = File.ReadAllText(vls_F020)
        If Len(vls_Rec) < 247 Then Return False
        wF020.通信タイプ = Mid(vls_Rec, 1, 1)
        wF020.相手確認コード = Mid(vls_Rec, 2, 14)
        wF020.当方確認コード = Mid(vls_Rec, 16, 14)
        wF020.年月日 = Mid(vls_Rec, 30, 12)
        wF020.制御ファイル名 = Trim(Mid(vls_Rec, 84, 12))
        wF020.レコード長 = Mid(vls_Rec, 102, 4)
        wF020.受信ファイル名 = Trim(Mid(vls_Rec, 168, 40))
        wF020.送信ファイル名 = Trim(Mid(vls_Rec, 208, 40))
        Return True
    End Function

    ''' <summary>A path as the program wrote it (with backslashes) in the form this system takes.</summary>
    Function pnfs_LocalPath(ByVal vls_Name As String) As String
        If Path.DirectorySeparatorChar = "/"c Then Return vls_Name.Replace("\", "/")
        Return vls_Name
    End Function

End Module
