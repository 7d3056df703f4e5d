' Builds the confirmation screen for approving or rejecting summary reports, then records the
' approval and sends it. pfss_Start3 runs pnfs_MakeQuery, which opens two recordsets over 合計報告TBL:
' detail rows and per-status totals. It then runs pnfs_AddMeisai, which copies the detail rows
' into the work table Ｗ合計報告表示TBL through vmo_Meisai, shows the totals and header dates, and closes
' both recordsets. pnss_IchiUpdate reads the first vmo_Meisai row, so it must run before pnss_End3
' closes vmo_Meisai. pnss_SyoninIrai3 deletes the old files, writes the report, and sends only if
' that write succeeded.
Option Strict Off
Option Explicit On
Imports PCBank.FBWCommon
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports PCBank.FBWCommon.Logic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class FM_IRM10
	Inherits BaseForm

#Region "コンポーネント デザイナで生成されたコード "

#End Region

  '/* 依頼の２ｔｈステップ pfss_Start */
	Public Sub pfss_Start3()

    TraceLog.DebugLog(vgs_UserID, "開始")

    ' Element 0 of the control array is what the CallForm switch below enables or disables.
    ossc_ToIchiran(0) = ossc_ToIchiran_0  '一覧画面へ復帰するボタンを取得

    '承認、通信カードのパスワードをクリアする
		otxt_Syonin.Text = ""
		' pnfs_SetTusin3 reads these boxes when sending, so clearing them makes the user type both
		' passwords again on each start.
		otxt_Tusin.Text = ""
		
		'SQLを作成する
		pnfs_MakeQuery()
		
		'承認・却下明細作成
		Try
		  ' If the copy fails, both source recordsets are closed before the exception is rethrown.
		  ' pnfs_AddMeisai has already rolled back its own transaction by then.
		  pnfs_AddMeisai()
		Catch
		  vmo_rsGouMei.Close()
		  vmo_rsHokoku.Close()
		  Throw
		End Try
		
		'未承認・既承認を集計し、ラベルに表示
    With vmo_rsHokoku
      ' The labels start at "0", so a status with no rows in the totals query shows zero, not an
      ' older value.
      olbl_MisumiKen.Text = "0"
      olbl_MisumiYen.Text = "0"
      olbl_SumiKen.Text = "0"
      olbl_SumiYen.Text = "0"
      While Not .EOF
        ' Status 0 fills the pending labels and 1 fills the approved labels. Any other status is
        ' ignored. Val turns a Null sum into 0 before formatting.
        Select Case .Fields("報告状況").Value
          Case 0
            olbl_MisumiKen.Text = VB6.Format(Val(.Fields("合計報告件数の合計").Value), "#,##0")
            olbl_MisumiYen.Text = VB6.Format(Val(.Fields("合計報告金額の合計").Value), "#,##0")
          Case 1
            olbl_SumiKen.Text = VB6.Format(Val(.Fields("合計報告件数の合計").Value), "#,##0")
            olbl_SumiYen.Text = VB6.Format(Val(.Fields("合計報告金額の合計").Value), "#,##0")
        End Select
        .MoveNext()
      End While
    End With

    '明細をリフレッシュ
    vmo_rsGouMei.Close()
    vmo_rsHokoku.Close()
    ' The requery makes vmo_Meisai show the rows committed by pnfs_AddMeisai. MoveFirst puts the
    ' header on the first row, and it fails when the work table is empty.
    vmo_Meisai.Requery()
    vmo_Meisai.MoveFirst()
    odat_TmpDB.DataSource = vmo_Meisai.DataSource

    'ヘッダーの表示
    olbl_SosinTuki.Text = VB6.Format(vmo_Meisai.Fields("送信年").Value & "年" & vmo_Meisai.Fields("送信日").Value, "m")
    olbl_SosinBi.Text = VB6.Format(vmo_Meisai.Fields("送信年").Value & "年" & vmo_Meisai.Fields("送信日").Value, "d")
    olbl_FuriTuki.Text = VB6.Format(vmo_Meisai.Fields("振込指定年").Value & "年" & vmo_Meisai.Fields("振込指定日").Value, "m")
    olbl_FuriBi.Text = VB6.Format(vmo_Meisai.Fields("振込指定年").Value & "年" & vmo_Meisai.Fields("振込指定日").Value, "d")

    'メニューの場合は対象選択画面に戻るボタン、メニュー無効
    Select Case vgu_GouMei.CallForm
      ' From FM_IRM08 the return button and menu are disabled, from FM_IRM09 they are enabled, and
      ' any other caller leaves them as they are.
      Case "FM_IRM08"
        ossc_ToIchiran(0).Enabled = False
        m_M1.Enabled = False
      Case "FM_IRM09"
        ossc_ToIchiran(0).Enabled = True
        m_M1.Enabled = True
      Case Else

    End Select

    TraceLog.DebugLog(vgs_UserID, "終了")

  End Sub

  ''' <summary>
  ''' Both cases open vmo_rsGouMei and vmo_rsHokoku. An unknown query name opens neither. The
  ''' function returns True in every case and throws if a query fails.
  ''' </summary>
  Private Function pnfs_MakeQuery() As Boolean

    TraceLog.DebugLog(vgs_UserID, "開始")

    Dim Sql1 As String
    Dim Sql2 As String

    Select Case vgu_GouMei.QueryName
      ' This case reads the whole table with no filter and sorts by ID, then bank, branch,
      ' account, dates and company code.
      Case "Q_GKM3_S明細集計1"

        Sql1 = "SELECT DISTINCTROW "
        Sql1 = Sql1 & "合計報告TBL.依頼人名, "
        Sql1 = Sql1 & "合計報告TBL.仕向銀行コード, "
        Sql1 = Sql1 & "合計報告TBL.仕向銀行名, "
        Sql1 = Sql1 & "合計報告TBL.仕向支店コード, "
        Sql1 = Sql1 & "合計報告TBL.仕向支店名, "
        Sql1 = Sql1 & "合計報告TBL.預金種目, "
        Sql1 = Sql1 & "合計報告TBL.口座番号, "
        Sql1 = Sql1 & "合計報告TBL.合計報告件数, "
        Sql1 = Sql1 & "合計報告TBL.合計報告金額, "
        Sql1 = Sql1 & "合計報告TBL.報告状況, "
        Sql1 = Sql1 & "合計報告TBL.データ日付, "
        Sql1 = Sql1 & "合計報告TBL.データ伝送日, "
        Sql1 = Sql1 & "合計報告TBL.委託者コード  "
        Sql1 = Sql1 & "FROM 合計報告TBL "
        Sql1 = Sql1 & "ORDER BY 合計報告TBL.ID ,合計報告TBL.仕向銀行コード, "
        Sql1 = Sql1 & "合計報告TBL.仕向支店コード, "
        Sql1 = Sql1 & "合計報告TBL.口座番号, "
        Sql1 = Sql1 & "合計報告TBL.データ日付, "
        Sql1 = Sql1 & "合計報告TBL.データ伝送日, "
        Sql1 = Sql1 & "合計報告TBL.委託者コード"
        vmo_rsGouMei = vgo_DB.Execute(Sql1)

        ' Grouping by 報告状況 gives one row per status, and each row holds that status's summed
        ' counts and amounts.
        Sql2 = "SELECT DISTINCTROW "
        Sql2 = Sql2 & "合計報告TBL.報告状況, "
        Sql2 = Sql2 & "Sum(合計報告TBL.合計報告件数) AS 合計報告件数の合計, "
        Sql2 = Sql2 & "Sum(合計報告TBL.合計報告金額) AS 合計報告金額の合計 "
        Sql2 = Sql2 & "FROM 合計報告TBL "
        Sql2 = Sql2 & "GROUP BY 合計報告TBL.報告状況 "
        Sql2 = Sql2 & "ORDER BY 合計報告TBL.報告状況;"
        vmo_rsHokoku = vgo_DB.Execute(Sql2)

      Case "Q_GKM3_S明細集計2"

        Sql1 = "SELECT DISTINCTROW "
        Sql1 = Sql1 & "合計報告TBL.依頼人名, "
        Sql1 = Sql1 & "合計報告TBL.仕向銀行コード, "
        Sql1 = Sql1 & "合計報告TBL.仕向銀行名, "
        Sql1 = Sql1 & "合計報告TBL.仕向支店コード, "
        Sql1 = Sql1 & "合計報告TBL.仕向支店名, "
        Sql1 = Sql1 & "合計報告TBL.預金種目, "
        Sql1 = Sql1 & "合計報告TBL.口座番号, "
        Sql1 = Sql1 & "合計報告TBL.報告状況, "
        Sql1 = Sql1 & "合計報告TBL.合計報告件数, "
        Sql1 = Sql1 & "合計報告TBL.合計報告金額, "
        Sql1 = Sql1 & "合計報告TBL.委託者コード, "
        Sql1 = Sql1 & "合計報告TBL.データ日付, "
        Sql1 = Sql1 & "合計報告TBL.データ伝送日 "
        Sql1 = Sql1 & "FROM 合計報告TBL  "
        ' The company code goes inside double quotes, so each embedded double quote is doubled to
        ' keep the literal closed.
        Sql1 = Sql1 & "WHERE (((合計報告TBL.委託者コード)=" & Chr(34) & Replace(vgu_GouMei.KaisyaCd, Chr(34), Chr(34) & Chr(34)) & Chr(34) & ") "
        ' The date comes from the year, "年" and the stored day text passed through DateValue, then
        ' is written between # marks.
        Sql1 = Sql1 & "AND ((合計報告TBL.データ日付)=#" & VB6.Format(DateValue(vgu_GouMei.FuriSiteiNen & "年" & vgu_GouMei.FuriSiteiBi), "yyyy/mm/dd") & "#) "
        Sql1 = Sql1 & "AND ((合計報告TBL.データ伝送日)=#" & VB6.Format(DateValue(vgu_GouMei.SosinNen & "年" & vgu_GouMei.SosinBi), "yyyy/mm/dd") & "#))  "
        Sql1 = Sql1 & "ORDER BY 合計報告TBL.ID"
        vmo_rsGouMei = vgo_DB.Execute(Sql1)

        Sql2 = "SELECT DISTINCTROW "
        Sql2 = Sql2 & "合計報告TBL.報告状況, "
        Sql2 = Sql2 & "Sum(合計報告TBL.合計報告件数) AS 合計報告件数の合計, "
        Sql2 = Sql2 & "Sum(合計報告TBL.合計報告金額) AS 合計報告金額の合計 "
        Sql2 = Sql2 & "FROM 合計報告TBL "
        Sql2 = Sql2 & "WHERE (((合計報告TBL.委託者コード)='"
        ' This query quotes the company code with single quotes, so single quotes are doubled
        ' here.
        Sql2 = Sql2 & Replace(vgu_GouMei.KaisyaCd, "'", "''")
        Sql2 = Sql2 & "') AND "
        Sql2 = Sql2 & "((合計報告TBL.データ日付)=#"
        Sql2 = Sql2 & VB6.Format(DateValue(vgu_GouMei.FuriSiteiNen & "年" & vgu_GouMei.FuriSiteiBi), "mm/dd/yyyy")
        Sql2 = Sql2 & "#) AND "
        Sql2 = Sql2 & "((合計報告TBL.データ伝送日)=#"
        Sql2 = Sql2 & VB6.Format(DateValue(vgu_GouMei.SosinNen & "年" & vgu_GouMei.SosinBi), "mm/dd/yyyy")
        Sql2 = Sql2 & "#)) "
        Sql2 = Sql2 & "GROUP BY 合計報告TBL.報告状況 "
        Sql2 = Sql2 & "ORDER BY 合計報告TBL.報告状況;"
        vmo_rsHokoku = vgo_DB.Execute(Sql2)

      Case Else

    End Select

		pnfs_MakeQuery = True

    TraceLog.DebugLog(vgs_UserID, "終了")

  End Function

  '/* 承認確認リスト作成 */
	Private Sub pnfs_AddMeisai()
		
    TraceLog.DebugLog(vgs_UserID, "開始")

    'テーブルをクリア
    Try
      vgo_DB.BeginTrans()
      ' The delete is committed in its own transaction, so a later failure while inserting still
      ' leaves the work table empty.
      Dim SQL As String = "DELETE FROM Ｗ合計報告表示TBL"
      vgo_DB.ExecuteNonQuery(SQL, True)
      vgo_DB.CommitTrans()
    Catch ex As Exception
      '例外エラー
      TraceLog.ErrorLog(vgs_UserID, ex)
      vgo_DB.RollbackTrans()
      Throw ex
    End Try

    ' Opening the work table by its bare name gives the recordset that AddNew and Update write
    ' into below.
    vmo_Meisai = vgo_DB.Execute("Ｗ合計報告表示TBL")

    '更新開始
    Try

      ' All inserts share one transaction, so a failure on any row rolls back every row added in
      ' this run.
      vgo_DB.BeginTrans()

      'データ取得し更新
      cnt = 1
      vms_SumiKen = 0
      vms_MisumiKen = 0
      vms_SumiKin = 0
      vms_MisumiKin = 0

      While Not (vmo_rsGouMei.EOF)
        With vmo_Meisai
          .AddNew(False)
          ' 番号 is a two-digit number made from cnt. For example, cnt 1 gives "001" and then "01",
          ' cnt 12 gives "12", and cnt 123 keeps only "23".
          .Fields("番号").Value = Microsoft.VisualBasic.Right("00" & cnt, 2)
          .Fields("会社コード").Value = vmo_rsGouMei.Fields("委託者コード").Value
          ' Counts, amounts and dates are stored as formatted text, and the header and
          ' pnss_IchiUpdate later turn that text back into dates.
          .Fields("合計口数").Value = VB6.Format(vmo_rsGouMei.Fields("合計報告件数").Value, "#,##0")
          .Fields("合計金額").Value = VB6.Format(vmo_rsGouMei.Fields("合計報告金額").Value, "#,##0")
          .Fields("振込指定日").Value = VB6.Format(vmo_rsGouMei.Fields("データ日付").Value, "m月d日")
          .Fields("送信日").Value = VB6.Format(vmo_rsGouMei.Fields("データ伝送日").Value, "m月d日")
          .Fields("振込指定年").Value = AnsiUtils.AnsiLeftB(VB6.Format(vmo_rsGouMei.Fields("データ日付").Value, "yyyy"), 4)
          .Fields("送信年").Value = AnsiUtils.AnsiLeftB(VB6.Format(vmo_rsGouMei.Fields("データ伝送日").Value, "yyyy"), 4)
          .Fields("振込依頼人名").Value = vmo_rsGouMei.Fields("依頼人名").Value
          .Fields("銀行名").Value = vmo_rsGouMei.Fields("仕向銀行名").Value
          .Fields("支店名").Value = vmo_rsGouMei.Fields("仕向支店名").Value
          .Fields("銀行コード").Value = vmo_rsGouMei.Fields("仕向銀行コード").Value
          .Fields("支店コード").Value = vmo_rsGouMei.Fields("仕向支店コード").Value
          .Fields("口座番号").Value = vmo_rsGouMei.Fields("口座番号").Value
          ' CInt drops leading zeros, so "0012345" becomes "12345". Text that is not numeric
          ' throws, and the whole insert rolls back.
          .Fields("口座番号2").Value = CStr(CInt(vmo_rsGouMei.Fields("口座番号").Value))
          .Fields("預金種目").Value = pffs_GetYokinNaiyo(vmo_rsGouMei.Fields("預金種目").Value)

          ' Status 0 marks the row "未済" and adds to the pending totals, and status 1 marks it "済"
          ' and adds to the approved totals. Any other status leaves 承認状況 unset.
          Select Case vmo_rsGouMei.Fields("報告状況").Value
            Case 0
              .Fields("承認状況").Value = "未済"
              vms_MisumiKen = vms_MisumiKen + vmo_rsGouMei.Fields("合計報告件数").Value
              vms_MisumiKin = vms_MisumiKin + vmo_rsGouMei.Fields("合計報告金額").Value
            Case 1
              vms_SumiKen = vms_SumiKen + vmo_rsGouMei.Fields("合計報告件数").Value
              vms_SumiKin = vms_SumiKin + vmo_rsGouMei.Fields("合計報告金額").Value
              .Fields("承認状況").Value = "済"
          End Select

          .Update()
        End With
        cnt = cnt + 1
        vmo_rsGouMei.MoveNext()
      End While
      vgo_DB.CommitTrans()
    Catch ex As Exception
      TraceLog.ErrorLog(vgs_UserID, ex)
      vgo_DB.RollbackTrans()
      Throw ex
    End Try

    TraceLog.DebugLog(vgs_UserID, "終了")

  End Sub

  Private Sub pnss_End3()

    TraceLog.DebugLog(vgs_UserID, "開始")

    ' After this close, pnss_IchiUpdate cannot read vmo_Meisai until pfss_Start3 runs again.
    vmo_Meisai.Close()

    TraceLog.DebugLog(vgs_UserID, "終了")

  End Sub

  Private Sub pnss_IchiUpdate()

    TraceLog.DebugLog(vgs_UserID, "開始")

    Dim FuriKijyunDate As Date
    Dim SoshinKijyunDate As Date

    ' The filter uses only the first work row, so the work table needs at least one row. The
    ' stored year and day text are rebuilt here into real dates.
    vmo_Meisai.MoveFirst()
    FuriKijyunDate = DateValue(vmo_Meisai.Fields("振込指定年").Value & "年" & vmo_Meisai.Fields("振込指定日").Value)
    SoshinKijyunDate = DateValue(vmo_Meisai.Fields("送信年").Value & "年" & vmo_Meisai.Fields("送信日").Value)

    Try
      'トランザクション開始
      vgo_DB.BeginTrans()

      Dim Sql As String
      Select Case vgu_GouMei.CallForm
        ' From FM_IRM08, every pending row in the table becomes approved. From any other caller,
        ' only the pending rows that match the first row's company code and both dates are
        ' approved.
        Case "FM_IRM08"
          Sql = "UPDATE 合計報告TBL SET "
          Sql = Sql & "合計報告TBL.報告状況 = 1 "
          Sql = Sql & "WHERE (((合計報告TBL.報告状況)=0));"
          vgo_DB.ExecuteNonQuery(Sql, True)
        Case Else
          Sql = "UPDATE 合計報告TBL SET "
          Sql = Sql & "合計報告TBL.報告状況 = 1 "
          Sql = Sql & "WHERE "
          Sql = Sql & "(((合計報告TBL.報告状況)=0) AND "
          Sql = Sql & "((合計報告TBL.委託者コード)='"
          ' Appending "" turns a Null company code into an empty string before the quotes are
          ' doubled.
          Sql = Sql & Replace(vmo_Meisai.Fields("会社コード").Value & "", "'", "''")
          Sql = Sql & "') AND "
          Sql = Sql & "((合計報告TBL.データ日付)=#"
          Sql = Sql & VB6.Format(DateValue(FuriKijyunDate), "mm/dd/yyyy")
          Sql = Sql & "#) AND "
          Sql = Sql & "((合計報告TBL.データ伝送日)=#"
          Sql = Sql & VB6.Format(DateValue(SoshinKijyunDate), "mm/dd/yyyy")
          Sql = Sql & "#));"
          vgo_DB.ExecuteNonQuery(Sql, True)
      End Select

      'トランザクションをコミット
      vgo_DB.CommitTrans()
    Catch ex As Exception
      '例外エラー
      TraceLog.ErrorLog(vgs_UserID, ex)
      vgo_DB.RollbackTrans()
      Throw ex
    End Try

    TraceLog.DebugLog(vgs_UserID, "終了")

  End Sub

  '/* 承認依頼時の処理 */
  Private Function pnss_SyoninIrai3(ByRef SendCode As Integer) As Boolean

    TraceLog.DebugLog(vgs_UserID, "開始")

    '集信送信実行
    Dim RtnCode As Boolean
    ' The delete results are overwritten (a missing file gives False); the send runs only when
    ' the report file was written, so a failure of either reaches the caller. The old files
    ' are deleted before the report and send steps run.
    RtnCode = pffs_DeleteIraiFile()
    RtnCode = pffs_DeleteTusinFile()
    RtnCode = pffs_DeleteStatusFile()
    ' The report and send steps always run after all three deletes, whatever the deletes returned.
    RtnCode = pnfs_SetHokoku3()
    RtnCode = RtnCode AndAlso pnfs_SetTusin3(SendCode)

    If Not RtnCode Then
      '送信エラー
      otxt_Syonin.Focus()
    End If

    TraceLog.DebugLog(vgs_UserID, "終了")

    pnss_SyoninIrai3 = RtnCode

  End Function

  Private Function pnfs_SetTusin3(ByRef SendCode As Integer) As Boolean

    TraceLog.DebugLog(vgs_UserID, "開始")

    Dim Pass As String
    Pass = otxt_Syonin.Text

    With vgu_Tusin
      ' These two dates come from vgu_GouIch, not from vgu_GouMei as used elsewhere in this file.
      .ServiceNum = 215
      .date1 = VB6.Format(vgu_GouIch.FuriSiteiBi, "mmdd").ToCharArray
      .date2 = VB6.Format(vgu_GouIch.SosinBi, "mmdd").ToCharArray
      .PassWord1 = otxt_Tusin.Text
      ' Only the first 6 bytes of the approval password are sent.
      .PassWord2 = AnsiUtils.AnsiLeftB(Pass, 6)
      .ItakuCode = "".ToCharArray
    End With

    ' SendCode is ByRef, so the caller receives the raw code from FileSend. Activate brings this
    ' form back to the front after the send, and pffs_TusinRetCdChk turns the code into the
    ' Boolean result.
    SendCode = FileSend.pffs_FileSend(Me, vgu_Tusin)
    Me.Activate()
    pnfs_SetTusin3 = pffs_TusinRetCdChk(SendCode)

    TraceLog.DebugLog(vgs_UserID, "終了")

  End Function


End Class
