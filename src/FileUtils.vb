' Reads a whole file opened by number into memory, then cuts fixed-length fields from it by byte
' position. FileGetB and FileGetBytes size a buffer from the file's length on disk, fill it from
' the open file number, and return Shift_JIS text or raw bytes, passing the length back by
' reference. AnsiInputB and AnsiInputBytes take that length with a 1-based start and a wanted
' length, shorten the length at end of file and return the count used, so the caller can advance
' its position.
Imports System.IO
Imports System.Text

Public Module FileUtils

    ''' <summary>
    ''' ファイル取得処理
    ''' </summary>
    ''' <param name="wFileNo">ファイル番号</param>
    ''' <param name="wFileName">ファイル名</param>
    ''' <param name="wFileSize">ファイルサイズ</param>
    ''' <remarks>ファイル取得処理</remarks>
    Public Function FileGetB(ByRef wFileNo As Integer, ByVal wFilename As String, ByRef wFilesize As Long) As String

        'ファイルサイズ取得
        Dim ofi As New FileInfo(wFilename)
        ' The size comes from the path but the read below uses wFileNo, so the caller must already
        ' have opened this same file under that number for binary access.
        wFilesize = ofi.Length

        ' Bounds 0 To wFilesize - 1 hold exactly wFilesize bytes; an empty file gives 0 To -1,
        ' which is an empty array.
        Dim bytData(0 To wFilesize - 1) As Byte
        Dim aEncord As Encoding
        aEncord = Encoding.GetEncoding("SHIFT_JIS")
        FileGet(wFileNo, bytData)

        FileGetB = aEncord.GetString(bytData)

    End Function

    ''' <summary>
    ''' INPUT処理
    ''' </summary>
    ''' <param name="wFilesize">ファイルサイズ</param>
    ''' <param name="wInStr">入力文字列</param>
    ''' <param name="wPos">取り出し開始位置</param>
    ''' <param name="wLen">文字数</param>
    ''' <param name="wOutStr">失出力文字列</param>
    ''' <remarks>INPUT処理</remarks>
    Public Function AnsiInputB(ByVal wFilesize As Long, ByVal wInStr As String, ByVal wPos As Integer, _
                                  ByVal wLen As Integer, ByRef wOutStr As String) As Integer

        Dim wPos2 As Integer

        wPos2 = 0
        '    ＥＯＦチェック
        If wFilesize - wPos < wLen Then
            ' Near the end the count becomes the bytes left from wPos inclusive: with size 10,
            ' start 8 and length 5, 10 - 8 = 2 is less than 5, so the count is 3 (bytes 8, 9 and
            ' 10).
            wPos2 = wFilesize - wPos + 1
        Else
            wPos2 = wLen
        End If
        '    行データ抽出
        wOutStr = PCBank.FBWCommon.AnsiUtils.AnsiMidB(wInStr, wPos, wPos2)

        AnsiInputB = wPos2
    End Function

    '/*--------------------------------------------------------------------
    ' *--------------------------------------------------------------------
    ' * Method   : FileGetBytes
    ' * Purpose : ファイル取得処理（バイト型）
    ' *--------------------------------------------------------------------
    ' *--------------------------------------------------------------------*/
    Public Function FileGetBytes(ByRef wFileNo As Integer, ByVal wFilename As String, ByRef wFilesize As Long) As Byte()


        'ファイルサイズ取得
        Dim ofi As New FileInfo(wFilename)
        wFilesize = ofi.Length

        Dim bytData(0 To wFilesize - 1) As Byte
        Dim aEncord As Encoding
        aEncord = Encoding.GetEncoding("SHIFT_JIS")
        FileGet(wFileNo, bytData)

        Return bytData

    End Function

    '/*--------------------------------------------------------------------
    ' *--------------------------------------------------------------------
    ' * Method   : AnsiInputBytes
    ' * Purpose : INPUT処理(CSV固定長出力処理用)
    ' *--------------------------------------------------------------------
    ' *--------------------------------------------------------------------*/
    Public Function AnsiInputBytes(ByVal wFilesize As Long, ByRef wInStr As Byte(), ByVal wPos As Integer, _
                                  ByVal wLen As Integer, ByRef wOutStr As String) As Integer


        Dim aEncord As Encoding
        aEncord = Encoding.GetEncoding("SHIFT_JIS")

        Dim wPos2 As Integer
        '    ＥＯＦチェック
        If wFilesize - wPos < wLen Then
            wPos2 = wFilesize - wPos + 1
        Else
            wPos2 = wLen
        End If
        '    行データ抽出
        wOutStr = aEncord.GetString(wInStr, wPos - 1, wPos2)

        AnsiInputBytes = wPos2
    End Function

End Module
