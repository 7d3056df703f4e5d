' Opens the two Access databases through the ACE OLEDB provider and links them. Each file name is
' read from the ini file's Files section, falls back to a default name, and is prefixed with
' vgs_DBFilePath. Once both connections exist, pffs_CreateComQuery stores queries in vgo_KinyuDB
' that read CS業態呼称 and CS呼称 from the constant database file. For that reason vgs_ConstDBName and
' vgo_KinyuDB must be set before those calls.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports PCBank.FBWCommon
Imports PCBank.FBWCommon.Common
Imports PCBank.FBWCommon.Controls
Imports DB = FTRLibrary.PCBank.FBWCommon.DB
Imports PCBank.FBWCommon.Forms
Imports PCBank.FBWCommon.Receipt

Module cdz_Common3
    ''' <summary>
    ''' 各種DBオープン処理
    ''' </summary>
    ''' <remarks>ADODBオープン処理</remarks>
    Public Sub pfss_OpenKinyuDB()
        TraceLog.DebugLog(vgs_UserID, "開始")

        vgs_KinyuDBName = vgs_DBFilePath & pnfs_iniFileInfGet("Files", "DBFFFileName", _
                                                              "金融機関.accdb", "SMBCPBSF.ini")

        vgo_KinyuDB = New DB.Database("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" _
                                                & vgs_KinyuDBName & _
                                      ";" & "Jet OLEDB:Database Password=<DB_PASSWORD>;")

        vgs_ConstDBName = vgs_DBFilePath & pnfs_iniFileInfGet("Files", "DBSTFileName", _
                                                              "MSコンスタント.accdb", "SMBCPBSF.ini")

        vgo_ConstDB = New DB.Database("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" _
                                                 & vgs_ConstDBName & _
                                      ";" & "Jet OLEDB:Database Password=<DB_PASSWORD>;")

        ' Or does not short-circuit, so the second query is created even if the first fails; each
        ' failure has already shown its own dialog.
        If pffs_CreateComQuery(vgs_ConstDBName, vgo_KinyuDB, "CS業態呼称") = False _
                    Or pffs_CreateComQuery(vgs_ConstDBName, vgo_KinyuDB, "CS呼称") = False Then

        Else

        End If
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub
    ''' <summary>      
    ''' INIファイル設定内のファイル情報読み込む
    ''' </summary>
    ''' <param name="vvs_AppName">アプリケーション名</param>
    ''' <param name="vvs_KeyName">キー名</param>
    ''' <param name="vvs_DefVal">デフォルト値</param>
    ''' <param name="vvs_iniFileName">iniファイル名</param>
    ''' <param name="vrs_DefInt">数値として取得する場合は0以外　文字列の場合省略</param>
    ''' <returns>取得文字列</returns>
    ''' <remarks></remarks>
    Private Function pnfs_iniFileInfGet(ByVal vvs_AppName As String, _
                                 ByVal vvs_KeyName As String, _
                                 ByVal vvs_DefVal As String, _
                                 ByVal vvs_iniFileName As String, _
                                 Optional ByRef vrs_DefInt As Integer = 0) As String
        Dim lrs_INT As Integer
        Dim lvs_Strbuff As New VB6.FixedLengthString(256)
        pnfs_iniFileInfGet = ""
        Dim lrs_IntMem As Integer

        ' GetPrivateProfileString copies the value, or vvs_DefVal when the section or key is
        ' missing, into the 256-character buffer, writing at most 255 characters, and returns how
        ' many it copied.
        lrs_INT = GetPrivateProfileString(vvs_AppName, vvs_KeyName, _
                                          vvs_DefVal, lvs_Strbuff.Value, _
                                          255, vvs_iniFileName)
        If vrs_DefInt Then lrs_IntMem = CInt(lvs_Strbuff.Value)

        On Error GoTo 0
        ' The buffer is cut by AnsiLeftB to the count the API returned, so the fixed-length
        ' padding after the value is dropped.
        Return AnsiUtils.AnsiLeftB(lvs_Strbuff.Value, lrs_INT)


    End Function
End Module
