' Turns the contents of a transfer file, plus a few connection details, into rows of the
' communication history table (通信履歴TBL). WriteCOMM_LogDB1 picks a reader by Service_Code and calls
' it repeatedly. Readers 01 to 04 read the whole file into a byte buffer and walk it record by
' record. Each call stops at a trailer ('8') record, so the caller can log that group and call
' again to continue from the saved offset (wTotalLen). Readers 05 and 06 read only the first
' record. SetCOMM_LogInfo writes one row from the shared COMM_JOHO, which callers pass ByRef and
' which keeps its values from one group to the next.
Option Strict Off
Option Explicit On

Imports PCBank.FBWCommon
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports FBWCOMMN
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6


Module CommLog

    ''' <summary>
    ''' 1-based position in Densou_JOHO used for branch name, deposit type and account number.
    ''' WriteCOMM_LogDB1 resets it to 1 and adds 1 after each loop pass, so the nth header/trailer
    ''' group in a file reads entry n.
    ''' </summary>
    Private vms_Index As Integer

    '****************************************************************************************
    '* 通信ログの設定     NAME: VB.vbs - SetCOMM_F020Joho
    '*                     PATH: \RK2\Common\CommLog.vb
    '****************************************************************************************
    Public Sub SetCOMM_F020Joho(ByRef wComm As COMM_JOHO, ByRef wF020_2 As F020)

        ' Fills the connection fields that the file readers need before they run. Fsend_Path must
        ' be set here, or some other way, before WriteCOMM_LogDB1 is called.
        TraceLog.DebugLog(vgs_UserID, "開始")

        With wComm
            .Center_Code2 = wF020_2.相手確認コード
            .Center_Code1 = wF020_2.当方確認コード
            ' The cycle code is the two characters at positions 9 and 10 of the control file name.
            ' For example, "ABCDEFGH12xyz" gives "12".
            .Cycle_Code = Mid(wF020_2.制御ファイル名, 9, 2)
            ' Trailing blanks are removed so the path can be passed directly to FileOpen.
            .Fsend_Path = RTrim(wF020_2.送信ファイル名)
            .Operater = vgs_UserID
        End With

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub
    '****************************************************************************************
    '* 通信ログの設定：口座振替  NAME: VB.vbs - SetCOMM_FSENDJoho
    '*                             PATH: \RK2\Common\CommLog.vb
    '****************************************************************************************
    Public Function SetCOMM_FSENDJoho01(ByRef wFlag As Integer, ByRef wFileNo As Integer _
                                            , ByRef bFileData() As Byte _
                                            , ByRef wTotalLen As Integer _
                                            , ByRef wFileSize As Int64 _
                                            , ByRef wComm As COMM_JOHO _
                                            , Optional ByRef wForm As Form = Nothing) As Boolean
        ' Reader for services 211, 221, 231, 241 and 281, using records of length
        ' cgs_FILE_120CRLF. The caller passes wFlag = 99 on the first call and 98 on each later
        ' call. All other ByRef arguments carry the open file number, the buffer and the read
        ' offset between calls. It returns False after logging and closing the file if anything
        ' raises.
        Dim sWk As String = Nothing

        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim wBuff As String
        Dim SvRecSyu As Byte
        Dim rs1 As New Recordset

        SetCOMM_FSENDJoho01 = True
        Try

            ' ---- ファイルをオープンする ----
            If wFlag = 99 Then
                ' The file is opened in Input mode and closed at once, so a missing file raises
                ' here and goes to Catch. Only then is it reopened in Binary mode and read into
                ' memory in one pass. FileGetBytes also fills wFileSize.
                wFileNo = FreeFile()
                FileOpen(wFileNo, wComm.Fsend_Path, OpenMode.Input)
                FileClose(wFileNo)
                FileOpen(wFileNo, wComm.Fsend_Path, OpenMode.Binary, OpenAccess.Read)
                bFileData = FileUtils.FileGetBytes(wFileNo, wComm.Fsend_Path, wFileSize)
            End If
            ' The loop runs only while wFlag is 99 or 98. The trailer sets it to 1 and the end
            ' record sets it to 97, and either one ends this call.
            Do Until wFlag <> 99 And wFlag <> 98

                ' Reads the next record starting just after the bytes already consumed. Adding the
                ' returned length to wTotalLen is what lets a later call continue where this one
                ' stopped.
                Dim wReadLen As Integer = FileUtils.AnsiInputBytes(wFileSize, bFileData, wTotalLen + 1, cgs_FILE_120CRLF, sWk)
                wBuff = sWk
                wTotalLen = wTotalLen + wReadLen

                ' ---- レコード種別のスイッチ ----
                SvRecSyu = CByte(Mid$(wBuff, 1, 1))
                ' The record type is the first character. A non-digit makes CByte raise, which
                ' goes to Catch. A digit other than 1, 2, 8 or 9 is treated like the end record.
                Select Case SvRecSyu

                    Case CByte("1") ' ---- ヘッダーレコード '----
                        wComm.Company_Code = AnsiMidB(wBuff, 5, 10)
                        ' Service 281 takes a 6-character date at position 110, which
                        ' SetCOMM_LogInfo formats as year/month/day. The other services take 4
                        ' characters at 55, which are formatted as month/day.
                        If wComm.Service_Code <> 281 Then
                            wComm.Entry_Date = AnsiMidB(wBuff, 55, 4)
                        Else
                            wComm.Entry_Date = AnsiMidB(wBuff, 110, 6)
                        End If
                        ' 店コード名・預金種目・口座番号追記
                        If wComm.Service_Code = 211 Or wComm.Service_Code = 221 Or wComm.Service_Code = 231 Then
                            ' Branch details are read only for these three services. For 241 and
                            ' 281, any values left in wComm from an earlier call stay as they
                            ' were.
                            wComm.Shiten_Code = AnsiMidB(wBuff, 78, 3)
                            ' For any form other than these three, the branch name comes from
                            ' Densou_JOHO at the current group index. For these three forms, it is
                            ' read from the header at position 81, length 15.
                            If Not wForm.Name = "FM_HOM02" And Not wForm.Name = "FM_GAM05" And Not wForm.Name = "FM_JIM05" Then
                                wComm.Shiten_Name = Densou_JOHO(vms_Index).Shiten_Name
                            Else
                                wComm.Shiten_Name = AnsiMidB(wBuff, 81, 15)
                            End If
                            Dim wsYokin_Syumoku As String = AnsiMidB(wBuff, 96, 1)
                            ' A non-numeric deposit type, such as a blank, is stored as 0.
                            If IsNumeric(wsYokin_Syumoku) Then
                                wComm.Yokin_Syumoku = AnsiMidB(wBuff, 96, 1)
                            Else
                                wComm.Yokin_Syumoku = 0
                            End If
                            wComm.Kouza_Num = AnsiMidB(wBuff, 97, 7)
                            ' 認識番号追記
                            Dim SQL As String = ""
                            SQL = "SELECT センター識別 From 通信情報TBL "
                            ' Single quotes in the center confirmation code are doubled before it
                            ' is placed in the SQL literal.
                            SQL &= "Where 銀行センター確認コード = '" & Replace(New String(wComm.Center_Code2), "'", "''") & "'"
                            rs1 = vgo_DB.Execute(SQL)
                            ' Takes the first matching row. The code does not check for an empty
                            ' result before reading the field.
                            wComm.Shikibetsu_Num = rs1.Fields("センター識別").Value
                            rs1.Close()
                        End If

                    ' Data records carry nothing needed for the log. They are skipped and the loop
                    ' reads the next record.
                    Case CByte("2") ' ---- データレコード '----
                    Case CByte("8")  ' ---- トレーラレコード '----
                        wComm.Total_Kensu = CInt(AnsiMidB(wBuff, 2, 6))
                        wComm.Total_Money = CDec(AnsiMidB(wBuff, 8, 12))
                        ' wFlag = 1 returns with the file still open and wTotalLen pointing past
                        ' the trailer. The caller turns this into 98 to resume.
                        wFlag = 1
                    Case CByte("9") ' ---- エンドレコード '----
                        ' The end record closes the file below. The caller then leaves its loop
                        ' without writing another row.
                        wFlag = 97
                    Case Else
                        wFlag = 97
                End Select
            Loop
            ' With wFlag = 1 the file is deliberately left open for the next call. Only 97 closes
            ' it.
            If wFlag = 97 Then
                FileClose(wFileNo)
            End If

            TraceLog.DebugLog(vgs_UserID, "終了")
            ' The DebugLog after End Try runs only when the Catch path was taken.
            Exit Function

        Catch ex As Exception

            TraceLog.ErrorLog(vgs_UserID, ex)
            SetCOMM_FSENDJoho01 = False
            ' Closing here keeps the file number from staying open. The caller goes straight to
            ' its error exit and does not close it.
            FileClose(wFileNo)                      ' ---- ファイルｸﾛｰｽﾞ

        End Try

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Function
    ''' <summary>
    ''' Reader for services 251 and 257. It has the same call protocol and flag values as
    ''' SetCOMM_FSENDJoho01, with 120-length records. The header layout depends on vgs_SIM_Center,
    ''' and both layouts share one trailer layout.
    ''' </summary>
    Public Function SetCOMM_FSENDJoho02(ByRef wFlag As Integer, ByRef wFileNo As Integer _
                                            , ByRef bFileData() As Byte _
                                            , ByRef wTotalLen As Integer _
                                            , ByRef wFileSize As Int64 _
                                            , ByRef wComm As COMM_JOHO _
                                            , ByRef wForm As Form) As Boolean
        Dim sWk As String = Nothing

        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim wBuff As String
        Dim SvRecSyu As Byte
        Dim rs1 As New Recordset
        Dim rs2 As New Recordset
        Dim rs3 As New Recordset

        SetCOMM_FSENDJoho02 = True
        Try

            ' ---- ファイルをオープンする ----
            If wFlag = 99 Then
                wFileNo = FreeFile()
                FileOpen(wFileNo, wComm.Fsend_Path, OpenMode.Input)
                FileClose(wFileNo)
                FileOpen(wFileNo, wComm.Fsend_Path, OpenMode.Binary, OpenAccess.Read)
                bFileData = FileUtils.FileGetBytes(wFileNo, wComm.Fsend_Path, wFileSize)
            End If
            Do Until wFlag <> 99 And wFlag <> 98

                Dim wReadLen As Integer = FileUtils.AnsiInputBytes(wFileSize, bFileData, wTotalLen + 1, cgs_FILE_120CRLF, sWk)
                wBuff = sWk
                wTotalLen = wTotalLen + wReadLen

                ' When vgs_SIM_Center is 5, the header holds the company code at position 9 and a
                ' 6-character date at 19. No branch fields are filled, so any left in wComm from
                ' an earlier call remain.
                If vgs_SIM_Center = 5 Then
                    ' ---- レコード種別のスイッチ ----
                    SvRecSyu = CByte(Mid$(wBuff, 1, 1))
                    Select Case SvRecSyu

                        Case CByte("1") ' ---- ヘッダーレコード '----
                            wComm.Company_Code = AnsiMidB(wBuff, 9, 10)
                            wComm.Entry_Date = AnsiMidB(wBuff, 19, 6)
                            '相手先情報の設定は
                            '振替結果データにより行う

                            Dim SQL As String = ""
                            SQL = "SELECT センター識別 From 通信情報TBL "
                            SQL &= "Where 銀行センター確認コード = '" & Replace(New String(wComm.Center_Code2), "'", "''") & "'"
                            rs1 = vgo_DB.Execute(SQL)
                            wComm.Shikibetsu_Num = rs1.Fields("センター識別").Value
                            rs1.Close()

                        Case CByte("2") ' ---- データレコード '----
                        Case CByte("8")  ' ---- トレーラレコード '----
                            ' Count is 7 characters at position 38 and amount is 11 characters at
                            ' 45. This differs from the layout read by SetCOMM_FSENDJoho01.
                            wComm.Total_Kensu = CInt(AnsiMidB(wBuff, 38, 7))
                            wComm.Total_Money = CDec(AnsiMidB(wBuff, 45, 11))
                            wFlag = 1
                        Case CByte("9") ' ---- エンドレコード '----
                            wFlag = 97
                        Case Else
                            wFlag = 97
                    End Select
                Else
                    ' ---- レコード種別のスイッチ ----
                    SvRecSyu = CByte(Mid$(wBuff, 1, 1))
                    Select Case SvRecSyu
                        Case CByte("1") ' ---- ヘッダーレコード '----
                            wComm.Company_Code = AnsiMidB(wBuff, 5, 10)
                            wComm.Entry_Date = AnsiMidB(wBuff, 18, 6)
                            ' In this layout the branch code sits between the company code (5,
                            ' length 10) and the 6-character date at 18.
                            wComm.Shiten_Code = AnsiMidB(wBuff, 15, 3)
                            ' Except on FM_HOM04, branch name, deposit type and account come from
                            ' Densou_JOHO at the current index. Both branches run the same
                            ' center-ID lookup.
                            If Not wForm.Name = "FM_HOM04" Then
                                wComm.Shiten_Name = Densou_JOHO(vms_Index).Shiten_Name
                                wComm.Yokin_Syumoku = Densou_JOHO(vms_Index).Yokin_Name
                                wComm.Kouza_Num = Densou_JOHO(vms_Index).Kouza_No
                                Dim SQL As String = ""
                                SQL = "SELECT センター識別 From 通信情報TBL "
                                SQL &= "Where 銀行センター確認コード = '" & Replace(New String(wComm.Center_Code2), "'", "''") & "'"
                                rs1 = vgo_DB.Execute(SQL)
                                wComm.Shikibetsu_Num = rs1.Fields("センター識別").Value
                                rs1.Close()
                            Else
                                Dim SQL As String = ""
                                SQL = "SELECT センター識別 From 通信情報TBL "
                                SQL &= "Where 銀行センター確認コード = '" & Replace(New String(wComm.Center_Code2), "'", "''") & "'"
                                rs1 = vgo_DB.Execute(SQL)
                                wComm.Shikibetsu_Num = rs1.Fields("センター識別").Value
                                rs1.Close()
                            End If

                        Case CByte("2") ' ---- データレコード '----
                        Case CByte("8")  ' ---- トレーラレコード '----
                            wComm.Total_Kensu = CInt(AnsiMidB(wBuff, 38, 7))
                            wComm.Total_Money = CDec(AnsiMidB(wBuff, 45, 11))
                            wFlag = 1
                        Case CByte("9") ' ---- エンドレコード '----
                            wFlag = 97
                        Case Else
                            wFlag = 97
                    End Select
                End If
            Loop
            If wFlag = 97 Then
                FileClose(wFileNo)
            End If
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function

        Catch ex As Exception

            TraceLog.ErrorLog(vgs_UserID, ex)
            SetCOMM_FSENDJoho02 = False
            FileClose(wFileNo)                      ' ---- ファイルｸﾛｰｽﾞ

        End Try

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Function

    ''' <summary>
    ''' Reader for service 261, using cgs_FILE_250CRLF records. The header's two-character type
    ''' (Shumoku) and one-character method (Houhou) decide which trailer position holds the amount.
    ''' Shumoku and Houhou are locals, so they start empty on each call and are set only by a header
    ''' read in that same call.
    ''' </summary>
    Public Function SetCOMM_FSENDJoho03(ByRef wFlag As Integer, ByRef wFileNo As Integer _
                                                        , ByRef bFileData() As Byte _
                                                        , ByRef wTotalLen As Integer _
                                                        , ByRef wFileSize As Int64 _
                                                        , ByRef wComm As COMM_JOHO) As Boolean
        Dim sWk As String = Nothing
        Dim wBuff As String
        Dim SvRecSyu As Byte
        Dim Shumoku As String
        Dim Houhou As String

        TraceLog.DebugLog(vgs_UserID, "開始")
        ' When Houhou is "2", Service_Code becomes 271. On its next pass WriteCOMM_LogDB1 then
        ' dispatches to SetCOMM_FSENDJoho04 and carries on from the same wTotalLen.
        SetCOMM_FSENDJoho03 = True
        Try

            ' ---- ファイルをオープンする ----
            If wFlag = 99 Then
                wFileNo = FreeFile()
                FileOpen(wFileNo, wComm.Fsend_Path, OpenMode.Input)
                FileClose(wFileNo)
                FileOpen(wFileNo, wComm.Fsend_Path, OpenMode.Binary, OpenAccess.Read)
                bFileData = FileUtils.FileGetBytes(wFileNo, wComm.Fsend_Path, wFileSize)
            End If

            Do Until wFlag <> 99 And wFlag <> 98
                ' Same resumable read as the other readers, but with this reader's own record
                ' length.
                Dim wReadLen As Integer = FileUtils.AnsiInputBytes(wFileSize, bFileData, wTotalLen + 1, cgs_FILE_250CRLF, sWk)
                wBuff = sWk
                wTotalLen = wTotalLen + wReadLen
                ' ---- レコード種別のスイッチ ----
                SvRecSyu = CByte(Mid$(wBuff, 1, 1))
                Select Case SvRecSyu

                    Case CByte("1") ' ---- ヘッダーレコード '----
                        Shumoku = AnsiMidB(wBuff, 2, 2)
                        Houhou = AnsiMidB(wBuff, 5, 1)
                        ' Any other Houhou value leaves Service_Code unchanged.
                        If Houhou = "2" Then
                            wComm.Service_Code = 271
                        End If
                        wComm.Company_Code = AnsiMidB(wBuff, 11, 10)
                        wComm.Entry_Date = AnsiMidB(wBuff, 21, 6)

                    Case CByte("2") ' ---- データレコード '----
                    Case CByte("8")  ' ---- トレーラレコード '----
                        ' For method "1", the amount is 12 characters at 164 when Shumoku is "77",
                        ' otherwise at 188. For any other method it is at 56. The count is always
                        ' 6 characters at position 2.
                        If Houhou = "1" Then
                            If Shumoku = "77" Then
                                wComm.Total_Kensu = CInt(AnsiMidB(wBuff, 2, 6))
                                wComm.Total_Money = CDec(AnsiMidB(wBuff, 164, 12))
                            Else
                                wComm.Total_Kensu = CInt(AnsiMidB(wBuff, 2, 6))
                                wComm.Total_Money = CDec(AnsiMidB(wBuff, 188, 12))
                            End If
                        Else
                            wComm.Total_Kensu = CInt(AnsiMidB(wBuff, 2, 6))
                            wComm.Total_Money = CDec(AnsiMidB(wBuff, 56, 12))
                        End If
                        wFlag = 1
                    Case CByte("9") ' ---- エンドレコード '----
                        wFlag = 97
                    Case Else
                        wFlag = 97
                End Select
            Loop
            If wFlag = 97 Then
                FileClose(wFileNo)
            End If
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function

        Catch ex As Exception

            TraceLog.ErrorLog(vgs_UserID, ex)
            SetCOMM_FSENDJoho03 = False
            FileClose(wFileNo)                      ' ---- ファイルｸﾛｰｽﾞ

        End Try

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Function
    ''' <summary>
    ''' Reader for service 271, using cgs_FILE_200CRLF records. It mirrors SetCOMM_FSENDJoho03, with
    ''' the roles of the two service codes swapped and different amount positions.
    ''' </summary>
    Public Function SetCOMM_FSENDJoho04(ByRef wFlag As Integer, ByRef wFileNo As Integer _
                                                        , ByRef bFileData() As Byte _
                                                        , ByRef wTotalLen As Integer _
                                                        , ByRef wFileSize As Int64 _
                                                        , ByRef wComm As COMM_JOHO) As Boolean
        Dim sWk As String = Nothing
        Dim wBuff As String
        Dim SvRecSyu As Byte
        Dim Shumoku As String
        Dim Houhou As String

        TraceLog.DebugLog(vgs_UserID, "開始")
        SetCOMM_FSENDJoho04 = True
        Try

            ' ---- ファイルをオープンする ----
            If wFlag = 99 Then
                wFileNo = FreeFile()
                FileOpen(wFileNo, wComm.Fsend_Path, OpenMode.Input)
                FileClose(wFileNo)
                FileOpen(wFileNo, wComm.Fsend_Path, OpenMode.Binary, OpenAccess.Read)
                bFileData = FileUtils.FileGetBytes(wFileNo, wComm.Fsend_Path, wFileSize)
            End If
            Do Until wFlag <> 99 And wFlag <> 98
                ' Offsets into the shared buffer continue from wTotalLen, even when the previous
                ' group was read by SetCOMM_FSENDJoho03.
                Dim wReadLen As Integer = FileUtils.AnsiInputBytes(wFileSize, bFileData, wTotalLen + 1, cgs_FILE_200CRLF, sWk)
                wBuff = sWk
                wTotalLen = wTotalLen + wReadLen
                ' ---- レコード種別のスイッチ ----
                SvRecSyu = CByte(Mid$(wBuff, 1, 1))
                Select Case SvRecSyu

                    Case CByte("1") ' ---- ヘッダーレコード '----
                        wComm.Company_Code = AnsiMidB(wBuff, 11, 10)
                        wComm.Entry_Date = AnsiMidB(wBuff, 21, 6)
                        Shumoku = AnsiMidB(wBuff, 2, 2)
                        Houhou = AnsiMidB(wBuff, 5, 1)
                        ' Method "1" switches Service_Code to 261, so the caller's next pass uses
                        ' SetCOMM_FSENDJoho03.
                        If Houhou = "1" Then
                            wComm.Service_Code = 261
                        End If

                    Case CByte("2") ' ---- データレコード '----

                    Case CByte("8")  ' ---- トレーラレコード '----
                        ' For method "1", the amount is at 128 when Shumoku is "76", otherwise at
                        ' 164. For any other method it is at 56, with the count at 2 in every
                        ' case.
                        If Houhou = "1" Then
                            If Shumoku = "76" Then
                                wComm.Total_Kensu = CInt(AnsiMidB(wBuff, 2, 6))
                                wComm.Total_Money = CDec(AnsiMidB(wBuff, 128, 12))
                            Else
                                wComm.Total_Kensu = CInt(AnsiMidB(wBuff, 2, 6))
                                wComm.Total_Money = CDec(AnsiMidB(wBuff, 164, 12))
                            End If
                        Else
                            wComm.Total_Kensu = CInt(AnsiMidB(wBuff, 2, 6))
                            wComm.Total_Money = CDec(AnsiMidB(wBuff, 56, 12))
                        End If
                        wFlag = 1
                    Case CByte("9") ' ---- エンドレコード '----
                        wFlag = 97
                    Case Else
                        wFlag = 97

                End Select
            Loop
            If wFlag = 97 Then
                FileClose(wFileNo)
            End If
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function

        Catch ex As Exception

            TraceLog.ErrorLog(vgs_UserID, ex)
            SetCOMM_FSENDJoho04 = False
            FileClose(wFileNo)                      ' ---- ファイルｸﾛｰｽﾞ

        End Try

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Function
    '****************************************************************************************
    '*    通信ログの設定（L単位）  NAME: VB.vbs - SetCOMM_FSENDJoho2
    '*                             PATH: \RK2\Common\CommLog.vb
    '****************************************************************************************
    Public Function SetCOMM_FSENDJoho05(ByRef wComm As COMM_JOHO) As Boolean

        ' One-shot reader for services 215, 225 and 235. It opens the file, reads only the first
        ' 200-length record, fills wComm and closes the file. The caller sets wFlag = 0 itself
        ' afterward, so only one row is logged.
        Dim wFileNo As Integer
        Dim bFileData() As Byte
        Dim wFileSize As Int64
        Dim sWk As String = Nothing

        TraceLog.DebugLog(vgs_UserID, "開始")
        SetCOMM_FSENDJoho05 = True
        Try

            ' ---- ファイルをオープンする ----
            wFileNo = FreeFile()
            FileOpen(wFileNo, wComm.Fsend_Path, OpenMode.Input)
            FileClose(wFileNo)
            FileOpen(wFileNo, wComm.Fsend_Path, OpenMode.Binary, OpenAccess.Read)
            bFileData = FileUtils.FileGetBytes(wFileNo, wComm.Fsend_Path, wFileSize)

            Dim wBuff As String
            ' Start position 1 means only the first record is read. Its returned length is not
            ' needed.
            FileUtils.AnsiInputBytes(wFileSize, bFileData, 1, cgs_FILE_200CRLF, sWk)
            wBuff = sWk

            ' ---- レコード種別のスイッチ ----
            With wComm
                .Company_Code = AnsiMidB(wBuff, 5, 10)
                ' A 4-character date, which SetCOMM_LogInfo formats as month/day because these
                ' services are not in its year list.
                .Entry_Date = AnsiMidB(wBuff, 19, 4)
                ' Count is 7 characters at 118 and amount is 15 characters at 125. Count goes
                ' through CInt and amount through CDec, so non-numeric text raises and goes to
                ' Catch.
                .Total_Kensu = CInt(AnsiMidB(wBuff, 118, 7))
                .Total_Money = CDec(AnsiMidB(wBuff, 125, 15))
            End With
            FileClose(wFileNo)                      ' ---- ファイルｸﾛｰｽﾞ

            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function

        Catch ex As Exception

            TraceLog.ErrorLog(vgs_UserID, ex)
            SetCOMM_FSENDJoho05 = False
            FileClose(wFileNo)                      ' ---- ファイルｸﾛｰｽﾞ

        End Try

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Function
    ''' <summary>
    ''' One-shot reader for service 255. It is the same as SetCOMM_FSENDJoho05 except that the date
    ''' is 6 characters at position 15.
    ''' </summary>
    Public Function SetCOMM_FSENDJoho06(ByRef wComm As COMM_JOHO) As Boolean
        Dim wFileNo As Integer
        Dim bFileData() As Byte
        Dim wFileSize As Int64
        Dim sWk As String = Nothing

        TraceLog.DebugLog(vgs_UserID, "開始")
        SetCOMM_FSENDJoho06 = True
        Try

            ' ---- ファイルをオープンする ----
            wFileNo = FreeFile()
            FileOpen(wFileNo, wComm.Fsend_Path, OpenMode.Input)
            FileClose(wFileNo)
            FileOpen(wFileNo, wComm.Fsend_Path, OpenMode.Binary, OpenAccess.Read)
            bFileData = FileUtils.FileGetBytes(wFileNo, wComm.Fsend_Path, wFileSize)

            Dim wBuff As String
            FileUtils.AnsiInputBytes(wFileSize, bFileData, 1, cgs_FILE_200CRLF, sWk)
            wBuff = sWk

            ' ---- レコード種別のスイッチ ----
            With wComm
                .Company_Code = AnsiMidB(wBuff, 5, 10)
                ' Six characters here match SetCOMM_LogInfo, which formats service 255 dates as
                ' year/month/day.
                .Entry_Date = AnsiMidB(wBuff, 15, 6)
                .Total_Kensu = CInt(AnsiMidB(wBuff, 118, 7))
                .Total_Money = CDec(AnsiMidB(wBuff, 125, 15))
            End With

            FileClose(wFileNo)                      ' ---- ファイルｸﾛｰｽﾞ

            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function

        Catch ex As Exception

            TraceLog.ErrorLog(vgs_UserID, ex)
            SetCOMM_FSENDJoho06 = False
            FileClose(wFileNo)                      ' ---- ファイルｸﾛｰｽﾞ

        End Try

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Function
    '****************************************************************************************
    '* 交換情報の設定    NAME: VB.vbs - SetCOMM_LogInfo
    '*                    PATH: \RK2\Common\CommLog.vb
    '****************************************************************************************
    Public Function SetCOMM_LogInfo(ByVal wKind As Integer, _
                                             ByRef Joho As COMM_JOHO, _
                                Optional ByRef wMsgCode As Object = Nothing) As Boolean

        ' Appends one row to 通信履歴TBL. wKind 0 writes the file details gathered in Joho. Any other
        ' wKind writes placeholder values. A non-Nothing wMsgCode marks the row as failed and
        ' includes the code.
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim rs As New Recordset

        Try
            SetCOMM_LogInfo = True
            ' The table name is passed as the command, and AddNew/Update on the returned recordset
            ' inserts the new row.
            rs = vgo_DB.Execute("通信履歴TBL")
            rs.AddNew(True)
            ' Only 0 selects the detailed row. WriteCOMM_LogDB2 always passes 1.
            If wKind = 0 Then
                rs.Fields("通信日付").Value = Joho.Comm_Date
                ' A trailing non-digit is removed from the call number. For example, "0312345678#"
                ' is stored as "0312345678". An all-blank number takes the Else branch, where Mid
                ' gets a length of -1 and raises, so the function returns False.
                Select Case Right(RTrim(New String(Joho.Call_Num)), 1)
                    Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                        rs.Fields("コール先").Value = RTrim(New String(Joho.Call_Num))
                    Case Else
                        rs.Fields("コール先").Value = Mid(RTrim(New String(Joho.Call_Num)), 1, Len(RTrim(New String(Joho.Call_Num))) - 1)
                End Select
                rs.Fields("開始時間").Value = Joho.Start_Time
                rs.Fields("終了時間").Value = Joho.End_Time
                rs.Fields("当方確認").Value = New String(Joho.Center_Code1)
                rs.Fields("銀行確認").Value = New String(Joho.Center_Code2)
                rs.Fields("サービス名").Value = Joho.Service_Code
                ' The one-shot services have no cycle, so "--" is stored in its place.
                If Joho.Service_Code = 215 Or Joho.Service_Code = 225 Or Joho.Service_Code = 235 Or Joho.Service_Code = 255 Then
                    rs.Fields("サイクル").Value = "--"
                Else
                    rs.Fields("サイクル").Value = New String(Joho.Cycle_Code)
                End If
                rs.Fields("会社コード").Value = New String(Joho.Company_Code)
                ' These services carry a 6-character date, read as three pairs with 年, 月 and 日.
                ' All others carry 4 characters, read as two pairs with 月 and 日.
                Select Case Joho.Service_Code
                    Case 251, 255, 257, 261, 271, 281
                        ' Val turns each pair into a number, dropping a leading zero. "@@" then
                        ' right-aligns it in two characters, so "05" is stored as " 5".
                        rs.Fields("指定日").Value = VB6.Format(Val(Mid(New String(Joho.Entry_Date), 1, 2)), "@@") & "年" _
                                                    & VB6.Format(Val(Mid(New String(Joho.Entry_Date), 3, 2)), "@@") & "月" _
                                                    & VB6.Format(Val(Mid(New String(Joho.Entry_Date), 5, 2)), "@@") & "日"
                    Case Else
                        rs.Fields("指定日").Value = VB6.Format(Val(Mid(New String(Joho.Entry_Date), 1, 2)), "@@") & "月" _
                                                    & VB6.Format(Val(Mid(New String(Joho.Entry_Date), 3, 2)), "@@") & "日"
                End Select
                rs.Fields("合計件数").Value = Joho.Total_Kensu
                rs.Fields("合計金額").Value = Joho.Total_Money
                ' Nothing means success. Otherwise the code is embedded, for example "通信異常(123)".
                If IsNothing(wMsgCode) Then
                    rs.Fields("通信結果").Value = "通信正常"
                Else
                    rs.Fields("通信結果").Value = "通信異常(" & wMsgCode & ")"
                End If
                rs.Fields("操作者").Value = RTrim(New String(Joho.Operater))
                ' Branch, deposit type, account and center ID are written only for these services.
                ' For the rest those columns are left unset.
                Select Case Joho.Service_Code
                    Case 211, 221, 231, 251, 257
                        ' Comparing with Nothing treats it as "", so an empty branch code leaves
                        ' the column unset.
                        If New String(Joho.Shiten_Code) <> Nothing Then
                            rs.Fields("支店コード").Value = New String(Joho.Shiten_Code)
                        End If
                        ' A blank name is stored as Nothing rather than spaces.
                        If Trim(New String(Joho.Shiten_Name)) = "" Then
                            rs.Fields("支店名").Value = Nothing
                        Else
                            rs.Fields("支店名").Value = Trim(New String(Joho.Shiten_Name))
                        End If

                        rs.Fields("科目").Value = Joho.Yokin_Syumoku
                        ' A Kouza_Num that is Nothing is stored as DBNull, because New String
                        ' would otherwise turn it into an empty string.
                        If Joho.Kouza_Num Is Nothing Then
                            rs.Fields("口座番号").Value = DBNull.Value
                        Else
                            rs.Fields("口座番号").Value = New String(Joho.Kouza_Num)
                        End If
                        rs.Fields("センター識別").Value = Joho.Shikibetsu_Num
                End Select
            Else
                ' The summary row keeps the connection fields and fills the file-related columns
                ' with fixed placeholders and zero totals.
                rs.Fields("通信日付").Value = Joho.Comm_Date
                Select Case Right(RTrim(New String(Joho.Call_Num)), 1)
                    Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                        rs.Fields("コール先").Value = RTrim(New String(Joho.Call_Num))
                    Case Else
                        rs.Fields("コール先").Value = Mid(RTrim(New String(Joho.Call_Num)), 1, Len(RTrim(New String(Joho.Call_Num))) - 1)
                End Select
                rs.Fields("開始時間").Value = Joho.Start_Time
                rs.Fields("終了時間").Value = Joho.End_Time
                rs.Fields("当方確認").Value = New String(Joho.Center_Code1)
                rs.Fields("銀行確認").Value = New String(Joho.Center_Code2)
                rs.Fields("サービス名").Value = Joho.Service_Code
                rs.Fields("サイクル").Value = "--"
                rs.Fields("会社コード").Value = "----------"
                rs.Fields("指定日").Value = "----"
                rs.Fields("合計件数").Value = 0
                rs.Fields("合計金額").Value = 0
                If IsNothing(wMsgCode) Then
                    rs.Fields("通信結果").Value = "通信正常"
                Else
                    rs.Fields("通信結果").Value = "通信異常(" & wMsgCode & ")"
                End If
                rs.Fields("操作者").Value = RTrim(New String(Joho.Operater))

            End If

            ' The row is saved only here. Any exception before this point discards it and returns
            ' False.
            rs.Update()
            rs.Close()
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function

        Catch ex As Exception

            ' The inner Try keeps a failure in Close from hiding the original error and the False
            ' result.
            TraceLog.ErrorLog(vgs_UserID, ex)
            SetCOMM_LogInfo = False
            Try
                rs.Close()
            Catch
            End Try

        End Try

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Function
    '****************************************************************************************
    '* 通信ログの登録    NAME: VB.vbs - WriteCOMM_LogDB1
    '*                    PATH: \RK2\Common\CommLog.vb
    '****************************************************************************************
    Public Function WriteCOMM_LogDB1(ByRef wComm As COMM_JOHO, ByRef wForm As Form _
                                , Optional ByRef wMsgCode As Object = Nothing) As Boolean

        ' Writes the history rows for one transfer. It dispatches on Service_Code each pass and
        ' logs once per header/trailer group. It stops on wFlag 0 (single row done) or 97 (end
        ' record reached). wFileNo, bFileData, wTotalLen and wFileSize are held here between
        ' reader calls.
        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim Login As Boolean
        WriteCOMM_LogDB1 = True
        Dim wFlag As Integer = 99
        Dim wFileNo As Integer
        Dim bFileData() As Byte
        Dim wTotalLen As Integer
        Dim wFileSize As Int64
        Dim wKind As Integer = 0
        ' Densou_JOHO is read from index 1 for the first group.
        vms_Index = 1

        ' 99 (first call) and 98 (resume) keep the loop going, and readers 01 to 04 use them to
        ' decide whether to open the file.
        Do While Not (wFlag = 0 Or wFlag = 97)
            ' Service_Code is read again on every pass. Readers 03 and 04 may change it, which
            ' sends the next group to the other reader.
            Select Case wComm.Service_Code
                Case 211
                    ' On failure the reader has already logged and closed the file, so control
                    ' goes straight to the error exit.
                    If Not SetCOMM_FSENDJoho01(wFlag, wFileNo, bFileData, wTotalLen, wFileSize, wComm, wForm) Then
                        GoTo ErrorHandle1
                    End If
                Case 221
                    If Not SetCOMM_FSENDJoho01(wFlag, wFileNo, bFileData, wTotalLen, wFileSize, wComm, wForm) Then
                        GoTo ErrorHandle1
                    End If
                Case 231
                    If Not SetCOMM_FSENDJoho01(wFlag, wFileNo, bFileData, wTotalLen, wFileSize, wComm, wForm) Then
                        GoTo ErrorHandle1
                    End If
                Case 241
                    If Not SetCOMM_FSENDJoho01(wFlag, wFileNo, bFileData, wTotalLen, wFileSize, wComm, wForm) Then
                        GoTo ErrorHandle1
                    End If
                Case 251, 257
                    If Not SetCOMM_FSENDJoho02(wFlag, wFileNo, bFileData, wTotalLen, wFileSize, wComm, wForm) Then
                        GoTo ErrorHandle1
                    End If
                Case 261
                    ' Service 261 may become 271 inside this call, and the reverse happens in the
                    ' 271 branch below.
                    If Not SetCOMM_FSENDJoho03(wFlag, wFileNo, bFileData, wTotalLen, wFileSize, wComm) Then
                        GoTo ErrorHandle1
                    End If
                Case 271
                    If Not SetCOMM_FSENDJoho04(wFlag, wFileNo, bFileData, wTotalLen, wFileSize, wComm) Then
                        GoTo ErrorHandle1
                    End If
                Case 281
                    If Not SetCOMM_FSENDJoho01(wFlag, wFileNo, bFileData, wTotalLen, wFileSize, wComm, wForm) Then
                        GoTo ErrorHandle1
                    End If
                ' One-shot services log one detailed row and stop, with wKind still 0.
                Case 215
                    If Not SetCOMM_FSENDJoho05(wComm) Then
                        GoTo ErrorHandle1
                    End If
                    wFlag = 0
                Case 225
                    If Not SetCOMM_FSENDJoho05(wComm) Then
                        GoTo ErrorHandle1
                    End If
                    wFlag = 0
                Case 235
                    If Not SetCOMM_FSENDJoho05(wComm) Then
                        GoTo ErrorHandle1
                    End If
                    wFlag = 0
                Case 255
                    If Not SetCOMM_FSENDJoho06(wComm) Then
                        GoTo ErrorHandle1
                    End If
                    wFlag = 0
                ' All of these codes, and any unlisted code, write a single placeholder row (wKind
                ' 1) without touching the file.
                Case 212, 213, 217
                    wKind = 1
                    wFlag = 0
                Case 222, 223, 227
                    wKind = 1
                    wFlag = 0
                Case 232, 233
                    wKind = 1
                    wFlag = 0
                Case 242, 243, 244
                    wKind = 1
                    wFlag = 0
                Case 252, 253
                    wKind = 1
                    wFlag = 0
                Case 262, 263
                    wKind = 1
                    wFlag = 0
                Case 272, 273
                    wKind = 1
                    wFlag = 0
                Case 214, 224, 234, 254
                    wKind = 1
                    wFlag = 0
                Case 216, 226, 236, 256, 291, 292, 293, 294, 295, 296, 297, 298
                    wKind = 1
                    wFlag = 0
                Case Else
                    wKind = 1
                    wFlag = 0
            End Select
            ' A trailer was reached with the file still open. 98 makes the next reader call skip
            ' reopening and continue after the trailer.
            If wFlag = 1 Then
                wFlag = 98
            End If
            ' 97 means the end record was reached. No row is written for it, because the last
            ' group was already logged on the previous pass.
            If wFlag <> 97 Then
                If IsNothing(wMsgCode) Then
                    Login = SetCOMM_LogInfo(wKind, wComm)
                Else
                    Login = SetCOMM_LogInfo(wKind, wComm, wMsgCode)
                End If
                If Login = False Then
                    ' Only in the 98 case does the file remain open, so it is closed here before
                    ' leaving.
                    If wFlag = 98 Then
                        FileClose(wFileNo)
                    End If
                    GoTo ErrorHandle1
                End If
            End If
            ' Moves to the Densou_JOHO entry for the next group in the same file.
            vms_Index += 1
        Loop

        TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function

' Shared exit for reader or logging failures. The function returns False after logging.
ErrorHandle1:
        WriteCOMM_LogDB1 = False
        TraceLog.ErrorLog(vgs_UserID, Err.Description)
        TraceLog.DebugLog(vgs_UserID, "終了")

    End Function
    '****************************************************************************************
    '* 通信ログの登録    NAME: VB.vbs - WriteCOMM_LogDB2
    '*                    PATH: \RK2\Common\CommLog.vb
    '****************************************************************************************
    Public Function WriteCOMM_LogDB2(ByRef wComm As COMM_JOHO _
                                , Optional ByRef wMsgCode As Object = Nothing) As Boolean

        ' Writes a single placeholder row (wKind 1) without reading any file. Success or failure
        ' depends only on whether wMsgCode is supplied and whether the insert succeeds.
        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim login As Boolean
        WriteCOMM_LogDB2 = True

        ' Passing an explicit Nothing would have the same effect, but a row marked as failed is
        ' written only when wMsgCode is supplied.
        If IsNothing(wMsgCode) Then
            login = SetCOMM_LogInfo(1, wComm)
        Else
            login = SetCOMM_LogInfo(1, wComm, wMsgCode)
        End If
        If login = False Then
            GoTo ErrorHandle1
        End If
        TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function
ErrorHandle1:
        WriteCOMM_LogDB2 = False
        TraceLog.ErrorLog(vgs_UserID, Err.Description)
        TraceLog.DebugLog(vgs_UserID, "終了")

    End Function
End Module
