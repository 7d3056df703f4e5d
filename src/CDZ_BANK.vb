Option Strict Off
Option Explicit On

Imports PCBank.FBWCommon

''' <summary>
''' 金融機関（銀行・支店）の検索。金融機関.accdb（vgo_KinyuDB）の保存クエリで引く
''' </summary>
Module CDZ_BANK

    ''' <summary>
    ''' 銀行コードから銀行を検索する
    ''' </summary>
    ''' <param name="vrs_BankCD">銀行コード</param>
    ''' <param name="vrs_BankKN">（戻り）銀行名カナ：該当が１件の時のみ</param>
    ''' <param name="vrs_BankKJ">（戻り）銀行名漢字：該当が１件の時のみ</param>
    ''' <returns>0:該当なし 1:一意に特定 2:該当複数あり</returns>
    Public Function pffs_BankFind(ByVal vrs_BankCD As String, ByRef vrs_BankKN As String, ByRef vrs_BankKJ As String) As Integer
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim vlo_QD As FTRLibrary.PCBank.FBWCommon.DB.Command
        Dim vlo_RS As FTRLibrary.PCBank.FBWCommon.DB.Recordset

        ' Runs the saved query with the trimmed bank code, so leading or trailing spaces in the
        ' input do not affect the match.
        vlo_QD = vgo_KinyuDB.ViewsCommand("Q_CDZ_S銀行")
        vlo_QD.set_Parameters("PARAM1", Trim(vrs_BankCD))
        vlo_RS = vlo_QD.Execute

        ' pnfs_Kekka reads the names from the open recordset, so it must run before Close; the
        ' kana and kanji outputs are written only on exactly one match and otherwise keep the
        ' caller's values.
        pffs_BankFind = pnfs_Kekka(vlo_RS, "銀行名カナ", "銀行名漢字", vrs_BankKN, vrs_BankKJ)
        vlo_RS.Close()

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Function

    ''' <summary>
    ''' 支店コードから支店を検索する。銀行は銀行コードで、銀行コードが未入力なら銀行名カナで特定する
    ''' </summary>
    ''' <param name="vrs_BankCD">銀行コード</param>
    ''' <param name="vrs_BankKN">銀行名カナ（銀行コード未入力の時に使う）</param>
    ''' <param name="vrs_BranchCD">支店コード</param>
    ''' <param name="vrs_BranchKN">（戻り）支店名カナ：該当が１件の時のみ</param>
    ''' <param name="vrs_BranchKJ">（戻り）支店名漢字：該当が１件の時のみ</param>
    ''' <returns>0:該当なし 1:一意に特定 2:該当複数あり</returns>
    Public Function pffs_BranchFind(ByVal vrs_BankCD As String, ByVal vrs_BankKN As String, ByVal vrs_BranchCD As String, ByRef vrs_BranchKN As String, ByRef vrs_BranchKJ As String) As Integer
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim vlo_QD As FTRLibrary.PCBank.FBWCommon.DB.Command
        Dim vlo_RS As FTRLibrary.PCBank.FBWCommon.DB.Recordset

        ' All three parameters are passed trimmed, and which of them identifies the bank is left
        ' to the saved query.
        vlo_QD = vgo_KinyuDB.ViewsCommand("Q_CDZ_S支店")
        vlo_QD.set_Parameters("PARAM1", Trim(vrs_BankCD))
        vlo_QD.set_Parameters("PARAM2", Trim(vrs_BankKN))
        vlo_QD.set_Parameters("PARAM3", Trim(vrs_BranchCD))
        vlo_RS = vlo_QD.Execute

        ' The same count rule as pffs_BankFind applies: 0 for no branch, 1 with both names set,
        ' and 2 for several branches with the names untouched.
        pffs_BranchFind = pnfs_Kekka(vlo_RS, "支店名カナ", "支店名漢字", vrs_BranchKN, vrs_BranchKJ)
        vlo_RS.Close()

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Function

    ''' <summary>
    ''' 検索結果の件数から戻り値を決め、１件の時は名称を返す
    ''' </summary>
    Private Function pnfs_Kekka(ByVal vlo_RS As FTRLibrary.PCBank.FBWCommon.DB.Recordset, _
                                ByVal vls_KanaName As String, ByVal vls_KanjiName As String, _
                                ByRef vrs_Kana As String, ByRef vrs_Kanji As String) As Integer
        ' The record count alone chooses the return value, and the fields are read only when it is
        ' exactly one.
        Select Case vlo_RS.RecordCount
            Case 0              ' 該当入力なし
                pnfs_Kekka = 0
            Case 1              ' 一意に特定
                ' IIf evaluates both branches, so the field value is read even when it is null; a
                ' null name becomes an empty string.
                vrs_Kana = IIf(IsDBNull(vlo_RS.Fields(vls_KanaName).Value), "", vlo_RS.Fields(vls_KanaName).Value)
                vrs_Kanji = IIf(IsDBNull(vlo_RS.Fields(vls_KanjiName).Value), "", vlo_RS.Fields(vls_KanjiName).Value)
                pnfs_Kekka = 1
            ' Any other count returns 2 and leaves both output names as they were, so callers must
            ' check the return value before using them.
            Case Else           ' 該当複数あり
                pnfs_Kekka = 2
        End Select
    End Function

End Module
