' Shows a summary of the total-report table (合計報告TBL) and lets the user move on to other forms.
' pfss_Start5 drives the work: pnfs_MakeQuery opens a detail recordset and a per-status totals
' recordset, filtered or not depending on vgu_GouMei.QueryName. pnfs_AddMeisai then rebuilds the
' work table Ｗ合計報告表示TBL from the detail rows, and the totals fill the 未済/済 labels. vmo_Meisai
' stays open while the form is shown, and the grid events read it, so pfss_Start5 must run before
' the user works with the grid. Every navigation path calls pnss_End5 to close it before hiding
' the form.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports PCBank.FBWCommon
Imports FTRLibrary.PCBank.FBWCommon.DB

Partial Friend Class FM_IRM12
#Region "フィールド"
	'***        グローバル変数宣言                     ***
	Private vmo_rsGouMei As Recordset
	''' <summary>
	''' Totals recordset with one row per 報告状況, holding the summed counts and amounts; it is read
	''' once in pfss_Start5 and closed there.
	''' </summary>
	Private vmo_rsHokoku As Recordset
	''' <summary>
	''' Running row number used to build the two-character 番号 column while pnfs_AddMeisai copies
	''' rows.
	''' </summary>
	Private vms_Cnt As Integer
	''' <summary>
	''' Open recordset over the work table; RowEnter repositions it to follow the grid, and
	''' pnss_End5 closes it.
	''' </summary>
	Private vmo_Meisai As Recordset
	Private vms_acflg As Boolean
#End Region

#Region "ボタン配列定義"
	''' <summary>
	''' Only element 0 is filled, in Load, from the designer control of the same name, so
	''' index-based code can reach the button.
	''' </summary>
	Private ossc_ToIchiran(1) As Button
	Private ossc_TotalReport(1) As Button
#End Region

	''' <summary>
	''' Gate for VisibleChanged; it stays False while Load toggles Visible, so the handler does
	''' nothing during setup.
	''' </summary>
	Private visibleEvent As Boolean

#Region "Sub FM_IRM12_VisibleChanged"
	''' <summary>
	''' Runs on later visibility changes only. It refreshes the transfer-type label and puts focus
	''' on the total-report button.
	''' </summary>
	Private Sub FM_IRM12_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

		' 非表示時に動作しない
		If Not Visible OrElse Not visibleEvent Then
			TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
			Return
		End If

		'2006/04/20  振込種別ラベルの内容を表示
		olbl_Furikomi.Text = "［" & vgs_FuriSyu & "］"

		'***  表示後の変更（ボタンの有効・無効化等）に対しsetFocus処理を動かすこと。***
		If Visible And visibleEvent Then
			' Saves the current Enabled value, turns it off, lets pending messages run, then
			' restores the saved value, so the form's enabled state is unchanged afterward.
			Dim f As Boolean = MyBase.Enabled

			MyBase.Enabled = False
			System.Windows.Forms.Application.DoEvents()
			MyBase.Enabled = f
		End If

		Me.ossc_TotalReport(0).Focus()
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
#End Region

#Region "Sub FM_IRM12_Load"
	Private Sub FM_IRM12_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Dim Ret, Ctl As Integer

		'DataGridViewのヘッダー位置を明細の配置に合わせる
		For Ctl = 0 To Me.odbg_Meisai.ColumnCount - 1
			' Ret is an Integer holding the alignment enum; Option Strict Off lets it pass back
			' into the header style.
			Ret = Me.odbg_Meisai.Columns(Ctl).DefaultCellStyle.Alignment
			Me.odbg_Meisai.Columns(Ctl).HeaderCell.Style.Alignment = Ret
		Next Ctl

		' Cleared before hiding so the VisibleChanged raised by the next line returns early.
		visibleEvent = False
		Me.Visible = False
		' Links the array slots to the designer buttons; VisibleChanged and the print path rely on
		' ossc_TotalReport(0) being set.
		ossc_ToIchiran(0) = ossc_ToIchiran_0
		ossc_TotalReport(0) = ossc_TotalReport_0
		pfss_Magic(Me)

		'// 送信ボタン
		If vgs_Sec_Soushin = "1" Then
			Me.ocmd_Sosin.Enabled = True
		Else
			Me.ocmd_Sosin.Enabled = False
		End If

		'// 照会ボタン
		If vgs_Sec_Syoukai = "1" Then
			Me.ocmd_Syokai.Enabled = True
		Else
			Me.ocmd_Syokai.Enabled = False
		End If

		' visibleEvent is still False here, so this VisibleChanged also returns early; label and
		' focus setup happen only on later shows.
		Me.Visible = True
		visibleEvent = True
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
#End Region

#Region "Sub FM_IRM12_FormClosing"
	''' <summary>
	''' A user close (title bar or Alt+F4) is canceled after pfss_UnloadMSG unless FM_IRM08.closeBtn
	''' is set. Other close reasons, such as the Application.Exit in ocsc_End_Click, pass through.
	''' </summary>
	Private Sub FM_IRM12_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
		If Not FM_IRM08.closeBtn AndAlso UnloadMode = CloseReason.UserClosing Then
			pfss_UnloadMSG()
			Cancel = True
		End If
		eventArgs.Cancel = Cancel
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
#End Region

#Region "Sub m_Exit_Click"
	''' <summary>
	''' Sends the menu exit through the End button handler, so the backup runs on this path too.
	''' </summary>
	Public Sub m_Exit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Exit.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Call ocsc_End_Click(Me.ocsc_End, New System.EventArgs())
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
#End Region

#Region "Sub m_Print_Click"
	''' <summary>
	''' Uses the same routine as the total-report button with index 0.
	''' </summary>
	Public Sub m_Print_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Print.Click
		'***
		'***  印刷機能　入力画面（と一覧ヘッダ部）の印刷を行う
		'***
		Dim Index As Integer
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

		Index = 0
		Call ossc_TotalReport_Click(Index)
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
#End Region

#Region "Sub ocmd_Sosin_Click"
	Private Sub ocmd_Sosin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Sosin.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

		' Closes the work recordset first, because this form does not reopen it until pfss_Start5
		' runs again.
		Call pnss_End5()
		MyBase.Hide()
		Call FM_IRM08.Close()
		Call FM_IRM05.Show()

		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
#End Region

#Region "Sub ocmd_Syokai_Click"
	Private Sub ocmd_Syokai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Syokai.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Call pnss_End5()
		MyBase.Hide()
		Call FM_IRM08.Close()
		Call FM_IRM06.Show()

		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
#End Region

#Region "Sub ocmd_Syukin_Click"
	Private Sub ocmd_Syukin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Syukin.Click
		'***
		'***出金ボタンがクリックされたときの処理
		'***
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

		Call pnss_End5()
		MyBase.Hide()
		Call FM_IRM08.Close()
		' Re-enables FM_IRM01 explicitly before showing it.
		FM_IRM01.Enabled = True
		Call FM_IRM01.Show()

		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
#End Region

#Region "Sub ossc_ToIchiran_0_Click"
	Private Sub ossc_ToIchiran_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ossc_ToIchiran_0.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Dim Index As Integer = 0
		Call ossc_ToIchiran_Click(Index)
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
#End Region

#Region "Sub ossc_ToIchiran_Click"
	Private Sub ossc_ToIchiran_Click(ByRef Index As Integer)
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

		Call pnss_End5()
		'「一覧へ」を選択可能に
		MyBase.Hide()
		' Reinitializes FM_IRM09 before it is shown, so the list reflects current data.
		Call FM_IRM09.pfss_Start2()
		Call FM_IRM09.Show()
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub
#End Region

#Region "Sub ocsc_End_Click"
	Private Sub ocsc_End_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_End.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		' Runs the backup before the application exit starts closing forms.
		pfss_AutoBackUp()
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

		System.Windows.Forms.Application.Exit()
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
#End Region

#Region "Sub pfss_Start5"
	''' <summary>
	''' Order matters: the queries must open before the work table is filled, and the totals are
	''' read afterward. If filling fails, both source recordsets are closed before the exception is
	''' rethrown.
	''' </summary>
	Public Sub pfss_Start5()
		'***
		'***初期化処理
		'***
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

		Me.olbl_KaisyaCd.Text = vgu_GouMei.KaisyaCd

		'データベースオープン
		Call pnfs_MakeQuery()
		'Bindingクエリ設定
		Try
			Call pnfs_AddMeisai()
		Catch
			vmo_rsGouMei.Close()
			vmo_rsHokoku.Close()
			Throw
		End Try

		With vmo_rsHokoku
			' Resets all four labels to "0" first, so a status with no rows still shows zero. Only
			' statuses 0 (未済) and 1 (済) are displayed; other values are skipped.
			Me.olbl_MisumiKen.Text = "0"
			Me.olbl_MisumiYen.Text = "0"
			Me.olbl_SumiKen.Text = "0"
			Me.olbl_SumiYen.Text = "0"
			Do While Not .EOF
				Select Case .Fields("報告状況").Value
					Case 0
						' Formats with thousands separators; for example, a sum of 150000 shows as
						' "150,000".
						Me.olbl_MisumiKen.Text = VB6.Format(.Fields("合計報告件数の合計").Value, "#,##0")
						Me.olbl_MisumiYen.Text = VB6.Format(.Fields("合計報告金額の合計").Value, "#,##0")
					Case 1
						Me.olbl_SumiKen.Text = VB6.Format(.Fields("合計報告件数の合計").Value, "#,##0")
						Me.olbl_SumiYen.Text = VB6.Format(.Fields("合計報告金額の合計").Value, "#,##0")
				End Select
				.MoveNext()
			Loop
		End With

		vmo_rsGouMei.Close()
		vmo_rsHokoku.Close()

		'データベース再読込
		vmo_Meisai.Requery()
		vmo_Meisai.MoveFirst()
		odat_TmpDB.DataSource = vmo_Meisai.DataSource
		'ヘッダー表示
		Me.olbl_SosinTuki.Text = VB6.Format(vmo_Meisai.Fields("送信年").Value & "年" & vmo_Meisai.Fields("送信日").Value, "m")
		Me.olbl_SosinBi.Text = VB6.Format(vmo_Meisai.Fields("送信年").Value & "年" & vmo_Meisai.Fields("送信日").Value, "d")
		Me.olbl_FuriTuki.Text = VB6.Format(vmo_Meisai.Fields("振込指定年").Value & "年" & vmo_Meisai.Fields("振込指定日").Value, "m")
		Me.olbl_FuriBi.Text = VB6.Format(vmo_Meisai.Fields("振込指定年").Value & "年" & vmo_Meisai.Fields("振込指定日").Value, "d")

		'一覧ボタンの制御
		Select Case vgu_GouMei.CallForm
			Case "FM_IRM08"
				Me.ossc_ToIchiran(0).Enabled = False
				Me.m_Ichiran.Enabled = False
			Case "FM_IRM09"
				Me.ossc_ToIchiran(0).Enabled = True
				Me.m_Ichiran.Enabled = True
			Case Else
		End Select
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub
#End Region

#Region "Function pnfs_MakeQuery"
	''' <summary>
	''' Builds both SQL strings for the chosen QueryName and opens them on vgo_DB. It returns True
	''' whenever it completes, and failures surface as exceptions. An unmatched QueryName opens
	''' nothing.
	''' </summary>
	Private Function pnfs_MakeQuery() As Boolean
		' *
		' *  機能　　 : 合計報告テーブルの項目を取得し、レコードセットをオープンする
		' *  戻り値　 : TRUE  - 取得成功
		' *           : FALSE - 取得失敗
		' *
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

		Dim sqCmd1, SqCmd2 As String

		Select Case vgu_GouMei.QueryName
			Case "Q_GKM3_S明細集計1"
				With vgo_DB
					SqCmd2 = "SELECT DISTINCTROW "
					SqCmd2 = SqCmd2 & "合計報告TBL.依頼人名, "
					SqCmd2 = SqCmd2 & "合計報告TBL.仕向銀行コード, "
					SqCmd2 = SqCmd2 & "合計報告TBL.仕向銀行名, "
					SqCmd2 = SqCmd2 & "合計報告TBL.仕向支店コード, "
					SqCmd2 = SqCmd2 & "合計報告TBL.仕向支店名, "
					SqCmd2 = SqCmd2 & "合計報告TBL.預金種目, "
					SqCmd2 = SqCmd2 & "合計報告TBL.口座番号, "
					SqCmd2 = SqCmd2 & "合計報告TBL.合計報告件数, "
					SqCmd2 = SqCmd2 & "合計報告TBL.合計報告金額, "
					SqCmd2 = SqCmd2 & "合計報告TBL.報告状況, "
					SqCmd2 = SqCmd2 & "合計報告TBL.データ日付, "
					SqCmd2 = SqCmd2 & "合計報告TBL.データ伝送日, "
					SqCmd2 = SqCmd2 & "合計報告TBL.委託者コード  "
					SqCmd2 = SqCmd2 & "FROM 合計報告TBL "
					' Sorts by ID first, so rows keep their stored order; the other keys only
					' break ties.
					SqCmd2 = SqCmd2 & "ORDER BY 合計報告TBL.ID ,合計報告TBL.仕向銀行コード, "
					SqCmd2 = SqCmd2 & "合計報告TBL.仕向支店コード, "
					SqCmd2 = SqCmd2 & "合計報告TBL.口座番号, "
					SqCmd2 = SqCmd2 & "合計報告TBL.データ日付, "
					SqCmd2 = SqCmd2 & "合計報告TBL.データ伝送日, "
					SqCmd2 = SqCmd2 & "合計報告TBL.委託者コード"
					vmo_rsGouMei = vgo_DB.Execute(SqCmd2)

					sqCmd1 = "SELECT DISTINCTROW "
					sqCmd1 = sqCmd1 & "合計報告TBL.報告状況, "
					sqCmd1 = sqCmd1 & "Sum(合計報告TBL.合計報告件数) AS 合計報告件数の合計, "
					sqCmd1 = sqCmd1 & "Sum(合計報告TBL.合計報告金額) AS 合計報告金額の合計 "
					sqCmd1 = sqCmd1 & "FROM 合計報告TBL "
					' Grouping by status gives one totals row per 報告状況 value.
					sqCmd1 = sqCmd1 & "GROUP BY 合計報告TBL.報告状況 "
					sqCmd1 = sqCmd1 & "ORDER BY 合計報告TBL.報告状況;"
					vmo_rsHokoku = vgo_DB.Execute(sqCmd1)
				End With
			Case "Q_GKM3_S明細集計2"
				' *  依頼人名検索用条件式
				' *  結合条件式
				' *    合計報告TBL.委託者コード = 'vgu_GouMei.KaisyaCd'
				' *    And 合計報告TBL.データ日付   = #振込指定年# & '年' & '振込指定月日'
				' *    And 合計報告TBL.データ伝送日 = #送信年# & '年' & '送信月日'
				SqCmd2 = "SELECT DISTINCTROW "
				SqCmd2 = SqCmd2 & "合計報告TBL.依頼人名, "
				SqCmd2 = SqCmd2 & "合計報告TBL.仕向銀行コード, "
				SqCmd2 = SqCmd2 & "合計報告TBL.仕向銀行名, "
				SqCmd2 = SqCmd2 & "合計報告TBL.仕向支店コード, "
				SqCmd2 = SqCmd2 & "合計報告TBL.仕向支店名, "
				SqCmd2 = SqCmd2 & "合計報告TBL.預金種目, "
				SqCmd2 = SqCmd2 & "合計報告TBL.口座番号, "
				SqCmd2 = SqCmd2 & "合計報告TBL.報告状況, "
				SqCmd2 = SqCmd2 & "合計報告TBL.合計報告件数, "
				SqCmd2 = SqCmd2 & "合計報告TBL.合計報告金額, "
				SqCmd2 = SqCmd2 & "合計報告TBL.委託者コード, "
				SqCmd2 = SqCmd2 & "合計報告TBL.データ日付, "
				SqCmd2 = SqCmd2 & "合計報告TBL.データ伝送日 "
				SqCmd2 = SqCmd2 & "FROM 合計報告TBL  "
				' The company code sits inside a double-quoted literal, so embedded double quotes
				' are doubled to keep the string intact.
				SqCmd2 = SqCmd2 & "WHERE (((合計報告TBL.委託者コード)=""" & Replace(vgu_GouMei.KaisyaCd, """", """""") & """) "
				' DateValue parses year & "年" & month-day, then the date is written as mm/dd/yyyy
				' between # marks, the Access-style SQL date literal.
				SqCmd2 = SqCmd2 & "AND ((合計報告TBL.データ日付)=#" & VB6.Format(DateValue(vgu_GouMei.FuriSiteiNen & "年" & vgu_GouMei.FuriSiteiBi), "mm/dd/yyyy") & "#) "
				SqCmd2 = SqCmd2 & "AND ((合計報告TBL.データ伝送日)=#" & VB6.Format(DateValue(vgu_GouMei.SosinNen & "年" & vgu_GouMei.SosinBi), "mm/dd/yyyy") & "#))  "
				SqCmd2 = SqCmd2 & "ORDER BY 合計報告TBL.ID"
				vmo_rsGouMei = vgo_DB.Execute(SqCmd2)
				sqCmd1 = "SELECT DISTINCTROW "
				sqCmd1 = sqCmd1 & "合計報告TBL.報告状況, "
				sqCmd1 = sqCmd1 & "Sum(合計報告TBL.合計報告件数) AS 合計報告件数の合計, "
				sqCmd1 = sqCmd1 & "Sum(合計報告TBL.合計報告金額) AS 合計報告金額の合計 "
				sqCmd1 = sqCmd1 & "FROM 合計報告TBL "
				sqCmd1 = sqCmd1 & "WHERE (((合計報告TBL.委託者コード)='"
				' This literal is single-quoted, so single quotes are doubled here instead.
				sqCmd1 = sqCmd1 & Replace(vgu_GouMei.KaisyaCd, "'", "''")
				sqCmd1 = sqCmd1 & "') AND "
				sqCmd1 = sqCmd1 & "((合計報告TBL.データ日付)=#"
				sqCmd1 = sqCmd1 & VB6.Format(DateValue(vgu_GouMei.FuriSiteiNen & "年" & vgu_GouMei.FuriSiteiBi), "mm/dd/yyyy")
				sqCmd1 = sqCmd1 & "#) AND "
				sqCmd1 = sqCmd1 & "((合計報告TBL.データ伝送日)=#"
				sqCmd1 = sqCmd1 & VB6.Format(DateValue(vgu_GouMei.SosinNen & "年" & vgu_GouMei.SosinBi), "mm/dd/yyyy")
				sqCmd1 = sqCmd1 & "#)) "
				sqCmd1 = sqCmd1 & "GROUP BY 合計報告TBL.報告状況 "
				sqCmd1 = sqCmd1 & "ORDER BY 合計報告TBL.報告状況;"
				vmo_rsHokoku = vgo_DB.Execute(sqCmd1)
			Case Else
		End Select
		pnfs_MakeQuery = True
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Function
#End Region

#Region "Sub pnfs_AddMeisai"
	''' <summary>
	''' Clears the work table in its own transaction, then reopens it and adds one row per source
	''' row in a second transaction. On error it logs, rolls back and rethrows, so a failed copy
	''' leaves the table empty rather than half filled.
	''' </summary>
	Private Sub pnfs_AddMeisai()
		'***
		'***   リストクエリの処理
		'***
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

		Dim Wdt, Wdd As String
		Try
			vgo_DB.BeginTrans()
			''内容クリア
			Dim strSql As String = "DELETE FROM Ｗ合計報告表示TBL"
			vgo_DB.ExecuteNonQuery(strSql, True)
			vgo_DB.CommitTrans()
		Catch exp As Exception
			TraceLog.ErrorLog(cdz_Common.vgs_UserID, exp)
			vgo_DB.RollbackTrans()
			Throw exp
		End Try

		' Opens the work table by passing its name; the rows added below go through this
		' recordset.
		vmo_Meisai = vgo_DB.Execute("Ｗ合計報告表示TBL") '06.02.03追加 データ日付にて集約

		Try
			vgo_DB.BeginTrans()
			vms_Cnt = 1
			'データを書き込む
			Do Until vmo_rsGouMei.EOF
				With vmo_Meisai
					.AddNew(False)
					'**** リスト部分だけ書き込み

					.Fields("番号").Value = Strings.Right("00" & vms_Cnt, 2)
					.Fields("会社コード").Value = vmo_rsGouMei.Fields("委託者コード").Value
					.Fields("振込口数").Value = vmo_rsGouMei.Fields("合計報告件数").Value
					.Fields("振込金額").Value = vmo_rsGouMei.Fields("合計報告金額").Value
					' Stores formatted text copies with separators next to the raw numeric values
					' above.
					.Fields("合計口数").Value = VB6.Format(vmo_rsGouMei.Fields("合計報告件数").Value, "#,##0")
					.Fields("合計金額").Value = VB6.Format(vmo_rsGouMei.Fields("合計報告金額").Value, "#,##0")
					.Fields("振込指定日").Value = VB6.Format(vmo_rsGouMei.Fields("データ日付").Value, "m月d日")
					.Fields("送信日").Value = VB6.Format(vmo_rsGouMei.Fields("データ伝送日").Value, "m月d日")
					' AnsiLeftB keeps the first 4 bytes of the formatted year.
					.Fields("振込指定年").Value = AnsiUtils.AnsiLeftB(VB6.Format(vmo_rsGouMei.Fields("データ日付").Value, "yyyy"), 4)
					.Fields("送信年").Value = AnsiUtils.AnsiLeftB(VB6.Format(vmo_rsGouMei.Fields("データ伝送日").Value, "yyyy"), 4)
					'06.02.03 集約に伴い、書き込み方を修正 ===========================================
					Wdt = Strings.Right(Space(2) & VB6.Format(vmo_rsGouMei.Fields("データ日付").Value, "m"), 2)
					Wdd = Strings.Right(Space(2) & VB6.Format(vmo_rsGouMei.Fields("データ日付").Value, "d"), 2)
					.Fields("振込指定月日").Value = Wdt & "/" & Wdd
					Wdt = Strings.Right(Space(2) & VB6.Format(vmo_rsGouMei.Fields("データ伝送日").Value, "m"), 2)
					Wdd = Strings.Right(Space(2) & VB6.Format(vmo_rsGouMei.Fields("データ伝送日").Value, "d"), 2)
					.Fields("送信月日").Value = Wdt & "/" & Wdd
					'==========================================================================================

					.Fields("振込依頼人名").Value = vmo_rsGouMei.Fields("依頼人名").Value
					.Fields("銀行名").Value = vmo_rsGouMei.Fields("仕向銀行名").Value
					.Fields("支店名").Value = vmo_rsGouMei.Fields("仕向支店名").Value
					.Fields("口座番号").Value = vmo_rsGouMei.Fields("口座番号").Value
					' CInt removes leading zeros from the account number; "0001234" becomes
					' "1234". This is the value the info label shows.
					.Fields("口座番号2").Value = CStr(CInt(vmo_rsGouMei.Fields("口座番号").Value))
					.Fields("預金種目").Value = pffs_GetYokinNaiyo(vmo_rsGouMei.Fields("預金種目").Value)
					' The print time is the time the work table was built, not the time it is
					' printed.
					.Fields("印刷時刻").Value = VB6.Format(Now, "hh:nn")
					.Fields("照会内容").Value = vgs_FuriSyu
					' Status 0 maps to 未済 and 1 to 済; any other value leaves 承認状況 unset.
					Select Case vmo_rsGouMei.Fields("報告状況").Value
						Case 0
							.Fields("承認状況").Value = "未済"
						Case 1
							.Fields("承認状況").Value = "済"
						Case Else
					End Select

					.Update()
				End With
				vms_Cnt = vms_Cnt + 1
				vmo_rsGouMei.MoveNext()
			Loop
			vgo_DB.CommitTrans()
		Catch exp As Exception
			TraceLog.ErrorLog(cdz_Common.vgs_UserID, exp)
			vgo_DB.RollbackTrans()
			Throw exp
		End Try

		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub
#End Region

#Region "Sub pnss_End5"
	''' <summary>
	''' Every navigation handler calls this before hiding the form; vmo_Meisai must be reopened
	''' through pfss_Start5 before the grid events use it again.
	''' </summary>
	Private Sub pnss_End5()
		'データベースクローズ
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		vmo_Meisai.Close()
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub
#End Region

#Region "Sub odbg_Meisai_CurrentCellChanged"
	Private Sub odbg_Meisai_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles odbg_Meisai.CurrentCellChanged
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

		' CurrentRow is Nothing when the grid has no current row, for example while its data is
		' being bound or cleared.
		If (Me.odbg_Meisai.CurrentRow Is Nothing) Then
			Exit Sub
		End If

		'情報領域テキストボックス表示
		If IsDBNull(Me.odbg_Meisai.CurrentRow.Cells("会社コード").Value) = False Then
			Me.olbl_KaisyaCd.Text = Me.odbg_Meisai.CurrentRow.Cells("会社コード").Value
		Else
			Me.olbl_KaisyaCd.Text = ""
		End If
		If IsDBNull(Me.odbg_Meisai.CurrentRow.Cells("振込依頼人名").Value) = False Then
			Me.olbl_IraiNin.Text = Me.odbg_Meisai.CurrentRow.Cells("振込依頼人名").Value
		Else
			Me.olbl_IraiNin.Text = ""
		End If
		If IsDBNull(Me.odbg_Meisai.CurrentRow.Cells("銀行名").Value) = False Then
			Me.olbl_KouGin.Text = Me.odbg_Meisai.CurrentRow.Cells("銀行名").Value
		Else
			Me.olbl_KouGin.Text = ""
		End If
		If IsDBNull(Me.odbg_Meisai.CurrentRow.Cells("支店名").Value) = False Then
			Me.olbl_Siten.Text = Me.odbg_Meisai.CurrentRow.Cells("支店名").Value
		Else
			Me.olbl_Siten.Text = ""
		End If

		If IsDBNull(Me.odbg_Meisai.CurrentRow.Cells("口座番号2").Value) = False Then
			Me.olbl_KozaNo.Text = Me.odbg_Meisai.CurrentRow.Cells("口座番号2").Value
		Else
			Me.olbl_KozaNo.Text = ""
		End If

		If IsDBNull(Me.odbg_Meisai.CurrentRow.Cells("預金種目").Value) = False Then
			Me.olbl_Yokin.Text = Me.odbg_Meisai.CurrentRow.Cells("預金種目").Value
		Else
			Me.olbl_Yokin.Text = ""
		End If

		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
#End Region

#Region "Sub odbg_Meisai_RowEnter"
	Private Sub odbg_Meisai_RowEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles odbg_Meisai.RowEnter
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		' Moves the recordset to the entered grid row, on the assumption that grid row order
		' matches recordset order; the header labels below read from that position.
		vmo_Meisai.RecordPostion = e.RowIndex

		Me.olbl_SosinTuki.Text = VB6.Format(vmo_Meisai.Fields("送信年").Value & "年" & vmo_Meisai.Fields("送信日").Value, "m")
		Me.olbl_SosinBi.Text = VB6.Format(vmo_Meisai.Fields("送信年").Value & "年" & vmo_Meisai.Fields("送信日").Value, "d")
		Me.olbl_FuriTuki.Text = VB6.Format(vmo_Meisai.Fields("振込指定年").Value & "年" & vmo_Meisai.Fields("振込指定日").Value, "m")
		Me.olbl_FuriBi.Text = VB6.Format(vmo_Meisai.Fields("振込指定年").Value & "年" & vmo_Meisai.Fields("振込指定日").Value, "d")

		'行選択
		Me.odbg_Meisai.Rows(e.RowIndex).Selected = True

		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub
#End Region

#Region "Sub ossc_ToSyokai_0_Click"
	Private Sub ossc_ToSyokai_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ossc_ToSyokai_0.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Dim Index As Integer = 0
		Call ossc_ToSyokai_Click(Index)
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
#End Region

#Region "Sub ossc_ToSyokai_Click"
	Private Sub ossc_ToSyokai_Click(ByRef Index As Integer)
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		Call pnss_End5()
		MyBase.Hide()
		' Returns to FM_IRM08 by showing it, without closing it as the other navigation paths do.
		Call FM_IRM08.Show()
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub
#End Region

#Region "Sub ossc_TotalReport_0_Click"
	Private Sub ossc_TotalReport_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ossc_TotalReport_0.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Dim Index As Integer = 0
		Call ossc_TotalReport_Click(Index)
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
#End Region

#Region "Sub ossc_TotalReport_Click"
	Private Sub ossc_TotalReport_Click(ByRef Index As Integer)
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		' Lets pending window messages run before pfss_grm_Update is called with this form.
		System.Windows.Forms.Application.DoEvents()
		Call pfss_grm_Update(Me)
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub
#End Region

End Class
