Imports System.Runtime.InteropServices
Imports PCBank.FBWCommon

Module cdz_FLCm
    '******************************************************************************
    '**  機能    Ｃｓｖファイル１レコードの分解処理
    '**  引数    vrs_OneRecord : Ｃｓｖファイル１レコード（IN）
    '**          vrs_Koumoku() : 項目欄（OUT)
    '**          vrs_maxIndex  : 配列のサイズ（OUT)
    '**          vrs_ErrMsg    : エラーメッセージ
    '**  戻り値  0: 正常
    '**          1以上:ｴﾗｰ
    '**  備考    分割した登録項目は可変長長レコードの状態
    '******************************************************************************
    Public Function pnfs_Conv1Record(ByRef vrs_OneRecord As String, ByRef vrs_Koumoku() As String, ByRef vrs_maxIndex As Integer, ByRef vrs_ErrMsg As String) As Integer

        Dim pwks_Koumoku As String
        Dim pwki_Size As Integer
        Dim pnfi_RetCD As Integer
        Dim pwki_D As Integer

        Const cnfw_ThisProcName As String = "Conv1Record"

        '----------------------------------------------------------------------------
        '  トレースログ出力
        '----------------------------------------------------------------------------
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        '----------------------------------------------------------------------◆
        Try

            pnfs_Conv1Record = 0    '戻り値

            '  作業域の初期化
            vrs_maxIndex = 0

            '  先頭からのレコード長(可変)で検索する
            pwki_D = 1
            ' An empty record gives no fields and returns 0. A trailing comma moves the position
            ' past the end, so "a,b," gives two fields, not three.
            Do While pwki_D <= Len(vrs_OneRecord)

                ' 登録項目サイズ取得
                pnfi_RetCD = pnfs_Get1KoumokuR(vrs_OneRecord, pwki_D, pwks_Koumoku, pwki_Size)

                ' 項目欄検索
                vrs_maxIndex = vrs_maxIndex + 1
                ' A 21st field returns 5103 and leaves vrs_maxIndex at 21 with nothing stored
                ' there, so callers should check the code before trusting vrs_maxIndex.
                If vrs_maxIndex > 20 Then
                    pnfs_Conv1Record = 5103
                    Exit Do
                End If

                '  配列に項目の値を格納する
                vrs_Koumoku(vrs_maxIndex) = pwks_Koumoku

            Loop

            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

            ' Leaving here means the closing trace line is written only once on the normal path.
            Exit Function

        Catch ex As Exception
            '----------------------------------------------------------------------◆
            '  エラー処理
            '----------------------------------------------------------------------◆
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            ' Inside Catch, Err holds the caught exception's number and text. They are added to
            ' the caller's message, not written over it.
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    (エラー番号=" & CStr(Err.Number) & ") " & Err.Description
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    " & cnfw_ThisProcName & " : システムエラー"

            pnfs_Conv1Record = 5999    '戻り値
        End Try

        '----------------------------------------------------------------------◆
        '  終了処理
        '----------------------------------------------------------------------◆
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Function

    '******************************************************************************
    '**  機能    １レコードから１項目サイズを取り出す
    '**  引数    vrs_OneRecord : １レコード（IN）
    '**          vrs_LinePos   : 行位置（INOUT）
    '**          vrs_WorkStr   : 項目の値（OUT）
    '**          vrs_Size      : 項目のサイズ（OUT)
    '**  戻り値  0: 正常
    '**          1以上:ｴﾗｰ
    '**  備考
    '******************************************************************************
    Private Function pnfs_Get1KoumokuR(ByRef vrs_OneRecord As String, _
                                       ByRef vrs_LinePos As Integer, _
                                       ByRef vrs_WorkStr As String, _
                                       ByRef vrs_Size As Integer) As Integer

        Dim pwki_Quote As Integer
        Dim pwki_K As Integer

        '----------------------------------------------------------------------------
        '  トレースログ出力
        '----------------------------------------------------------------------------
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        '----------------------------------------------------------------------◆
        vrs_Size = 0

        '  先頭項目のレコードを検索する

        ' 項目("はじまり)の場合
        If Mid(vrs_OneRecord, vrs_LinePos, 1) = Chr(34) Then   ' 34 ⇒ "

            ' 項目の終わりを暫定で設定する
            pwki_K = vrs_LinePos + 1
            vrs_WorkStr = ""

            ' If no quote-comma pair is found, the rest of the record becomes this field.
            Do While pwki_K <= Len(vrs_OneRecord)

                '文字が"の場合

                If Mid(vrs_OneRecord, pwki_K, 1) = Chr(34) Then   ' 34 ⇒ "
                    ' A quote only marks a possible closing quote. The field ends only on a comma
                    ' that comes straight after a quote, so commas inside the quotes are kept.
                    ' A doubled quote stands for one quote character in the value; other quote
                    ' characters are not counted in vrs_Size.
                    If pwki_Quote = -1 Then
                        vrs_WorkStr = vrs_WorkStr & Chr(34)
                        vrs_Size = vrs_Size + 1
                        pwki_Quote = 0
                    Else
                        pwki_Quote = -1
                    End If

                Else
                    '文字が"以外の場合

                    '前の文字が"で現在の文字が,の場合
                    If Mid(vrs_OneRecord, pwki_K, 1) = Chr(44) And pwki_Quote = -1 Then   ' 44 ⇒ ,

                        Exit Do

                    End If

                    pwki_Quote = 0
                    vrs_WorkStr = vrs_WorkStr & Mid(vrs_OneRecord, pwki_K, 1)
                    vrs_Size = vrs_Size + 1

                End If

                pwki_K = pwki_K + 1

            Loop

            ' The value is built in the loop above.
            ' The +1 skips the comma. For "ab",12 the value is "ab", the size is 2 and the next
            ' start is 6.
            vrs_LinePos = pwki_K + 1

        Else
            ' 項目（数値項目）の場合

            pwki_K = vrs_LinePos
            Do While pwki_K <= Len(vrs_OneRecord)

                ' この項目は，終わり
                If Mid(vrs_OneRecord, pwki_K, 1) = Chr(44) Then      ' 44 ⇒ ,
                    Exit Do
                End If

                vrs_Size = vrs_Size + 1
                pwki_K = pwki_K + 1

            Loop

            ' 項目の値を取り出し
            vrs_WorkStr = Mid(vrs_OneRecord, vrs_LinePos, vrs_Size)
            ' At the end of the record this goes past Len, which stops the caller's loop.
            vrs_LinePos = pwki_K + 1

        End If

        ' This function always returns 0.
        pnfs_Get1KoumokuR = 0    '戻り値

        '----------------------------------------------------------------------------
        '  トレースログ出力
        '----------------------------------------------------------------------------
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Function


End Module
