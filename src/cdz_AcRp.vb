' Prints or previews ActiveReports section reports, and formats amounts and counts to fit a
' fixed-width field. The shared flag vgs_PrintErr connects the two print routines:
' pfss_PrintReport clears it before running the report and checks it after each run.
' pfss_PrintError sets it, so pfss_PrintReport stops early when the report has been stopped. Both
' edit functions return asterisks when the text does not fit.
Option Strict Off
Option Explicit On

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports PCBank.FBWCommon.TraceLog
Imports PCBank.FBWCommon.MessageService
Imports PCBank.FBWCommon.AnsiUtils

Module cdz_AcRp
	'処理結果
	Public vgs_PrintErr As Boolean
    '帳票起動（処理中画面のモード）
    Public cgs_Modal As VB6.FormShowConstants = VB6.FormShowConstants.Modal
    Public cgs_Modeless As VB6.FormShowConstants = VB6.FormShowConstants.Modeless


	''' <summary>
	''' The report object is late-bound, so members such as olbl_PrintDate and Run are resolved at
	''' run time.
	''' </summary>
	Public Sub pfss_PrintReport(ByRef vro_ArObj As Object, ByRef vro_RS As FTRLibrary.PCBank.FBWCommon.DB.Recordset, Optional ByRef vrs_StrAr As String = "", Optional ByRef vrs_VBModal As Integer = 0)
		
        Call DebugLog(vgs_UserID, "開始")

		vro_ArObj.DataSource = vro_RS.DataSource
		
		If vrs_StrAr <> "" Then
			vro_ArObj.Tag = vrs_StrAr
		End If 
		
		'日付時間(実行時間の記載)
		Dim Now_Datetime As Date = Now
		' "@@" pads to two characters with leading spaces, so month 3 shows as " 3". "00" pads
		' with zeros, so minute 7 shows as "07".
		vro_ArObj.olbl_PrintDate.Value = VB6.Format(Year(Now_Datetime), "0") & "/" & VB6.Format(Month(Now_Datetime), "@@") & "/" & VB6.Format(DateAndTime.Day(Now_Datetime), "@@") & " " & VB6.Format(Hour(Now_Datetime), "@@") & ":" & VB6.Format(Minute(Now_Datetime), "00")
		
		'処理状況初期化
		vgs_PrintErr = False
		
		Try
			'印刷処理
			vro_ArObj.Run(False)
			Application.DoEvents()
			
			'すぐに処理抜けた場合は抜ける
			If vgs_PrintErr = True Then
				Call DebugLog(vgs_UserID, "終了")
				Exit Sub
			End If
			
			If vgs_PreviewReport Then
				Dim FORM2 As New PreviewForm(vro_ArObj.Document)
				
				FORM2.Show()
				vro_ArObj.Run(True)
			Else 
				' The report is run a second time before printing, and the error flag is checked
				' again.
				vro_ArObj.Run(False)
				Application.DoEvents()
				
				'すぐに処理抜けた場合は抜ける
				If vgs_PrintErr = True Then
					Call DebugLog(vgs_UserID, "終了")
					Exit Sub
				End If
				
				'プリンタへの出力
				GrapeCity.ActiveReports.PrintExtension.Print(vro_ArObj.Document, False, False, False)
			End If 
		Catch ex As Exception
			Call ErrorLog(vgs_UserID, ex)
			Call DispMsg(1109)
		End Try

        Call DebugLog(vgs_UserID, "終了")

	End Sub
	
	Public Sub pfss_PrintError(ByRef vro_ArObj As GrapeCity.ActiveReports.SectionReport)
		
        Call DebugLog(vgs_UserID, "開始")
		
		Dim vrs_Msg As String
		' The message is built before On Error Resume Next, because that statement clears Err.
		vrs_Msg = "コード：" & Err.Number & vbCrLf & vbCrLf & "予期せぬエラーが発生しました。" & vbCrLf & "（" & Err.Description & "）"
		
		On Error Resume Next
		
		vro_ArObj.Stop()
		
		' The flag makes pfss_PrintReport exit after its current Run call.
		vgs_PrintErr = True
		
		Call DispMsg(vrs_Msg, vbOKOnly + vbCritical)
		
        Call DebugLog(vgs_UserID, "終了")
		
	End Sub
	
	Public Function pfss_Set_金額編集2(ByRef Wk_Moto As Decimal, ByRef Wk_Len As Integer, Optional ByRef Wk_RightFlg As Integer = 0) As String
		
        Call DebugLog(vgs_UserID, "開始")
		
		Dim img_Moto As String
		Dim img_Len As Integer
		
		' For example, 1234567 gives "1,234,567". With flag 1 and Wk_Len 8, its 9 bytes do not
		' fit, so "********" is returned.
		img_Moto = VB6.Format(Wk_Moto, "#,##0")
		
		' Flag 2 blanks zero and adds the unit otherwise. Flag 3 blanks zero but never adds the
		' unit. Any other value behaves like 1.
		Select Case Wk_RightFlg
			Case 0
				'金額に単位を追加
				img_Moto = img_Moto & "円"
			Case 1
				'金額に単位を追加しない
			Case 2
				'0円でない場合のみ単位を追加
				If Wk_Moto <> 0 Then
					img_Moto = img_Moto & "円"
				Else
					img_Moto = ""
				End If 
			Case 3
				'0円の場合は空
				If Wk_Moto = 0 Then
					img_Moto = ""
				End If 
		End Select
		
		img_Len = AnsiLenB(img_Moto)
		
		If img_Len > Wk_Len Then
			'編集領域が足りない場合、編集領域＊を返す
			pfss_Set_金額編集2 = New String("*"c, Wk_Len)
		Else 
			'元の文字列を返す
			pfss_Set_金額編集2 = img_Moto
		End If 
		
        Call DebugLog(vgs_UserID, "終了")
		
	End Function
	
	Public Function pfss_Set_件数編集2(ByRef Wk_Moto As Integer, ByRef Wk_Len As Integer, Optional ByRef Wk_RightFlg As Integer = 0) As String
		
        Call DebugLog(vgs_UserID, "開始")
		
		Dim img_Moto As String
		Dim img_Len As Integer
		
		' This works the same way as pfss_Set_金額編集2, using the unit 件 and an Integer value.
		img_Moto = VB6.Format(Wk_Moto, "#,##0")
		
		Select Case Wk_RightFlg
			Case 0
				'件に単位を追加
				img_Moto = img_Moto & "件"
			Case 1
				'件に単位を追加しない
			Case 2
				'0件でない場合のみ単位を追加
				If Wk_Moto <> 0 Then
					img_Moto = img_Moto & "件"
				Else
					img_Moto = ""
				End If 
			Case 3
				'0件の場合は空
				If Wk_Moto = 0 Then
					img_Moto = ""
				End If 
		End Select
		
		img_Len = AnsiLenB(img_Moto)
		
		If img_Len > Wk_Len Then
			'編集領域が足りない場合、編集領域＊を返す
			pfss_Set_件数編集2 = New String("*"c, Wk_Len)
		Else 
			'元の文字列を返す
			pfss_Set_件数編集2 = img_Moto
		End If 
		
        Call DebugLog(vgs_UserID, "終了")
		
	End Function
End Module
