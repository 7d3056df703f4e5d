' Lets the user pick an output format and then starts the matching save path. Load puts the two
' radio buttons into an array and centres the form, and the confirm and cancel buttons both route
' through one handler with index 0 or 1. On confirm, a checked first button opens FM_IRS04
' modally; otherwise the shared send number is reset and a new fm_irs15 starts its CSV export.
' Clicking either label checks its radio button.
Option Strict Off
Option Explicit On
Imports PCBank.FBWCommon
Friend Class FM_IRS03
	Inherits PCBank.FBWCommon.BaseForm
	''' <summary>
	''' Load fills slots 0 and 1 from the designer buttons, and the confirm handler and label clicks
	''' read this array, so Load must have run first.
	''' </summary>
	Dim oopt_Keisiki(2) As RadioButton
	
	Private Sub FM_IRS03_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		'********************************************************************************
		'*　機能：初期処理
		'********************************************************************************
		
		TraceLog.InfoLog(vgs_UserID,"開始")
		
		'配列にセット
		oopt_Keisiki(0) = oopt_Keisiki_0
		oopt_Keisiki(1) = oopt_Keisiki_1
		
		'共通関数(画面を常に中央に表示する)
		pfss_Centering(Me)
		
		TraceLog.InfoLog(vgs_UserID,"終了")
		
	End Sub
	
	Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
		'********************************************************************************
		'* 　機能：確定ボタンクリック
		'********************************************************************************
		
		TraceLog.InfoLog(vgs_UserID,"開始")
		
		ocsc_ToolButton_Click(0)
		
		TraceLog.InfoLog(vgs_UserID,"終了")
		
	End Sub
	
	Private Sub ocsc_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click
		'********************************************************************************
		'* 　機能：キャンセルボタンクリック
		'********************************************************************************
		
		TraceLog.InfoLog(vgs_UserID,"開始")
		
		ocsc_ToolButton_Click(1)
		
		TraceLog.InfoLog(vgs_UserID,"終了")
		
	End Sub
	
	''' <summary>
	''' vms_i selects the action: 0 confirms and 1 cancels; any other value only logs.
	''' </summary>
	Private Sub ocsc_ToolButton_Click(ByRef vms_i As Integer)
		'********************************************************************************
		'* 　機能：ボタンクリック
		'********************************************************************************
		
		TraceLog.DebugLog(vgs_UserID,"開始")
		
		Dim vlps_irs15 As New fm_irs15
		
		Select Case vms_i
			Case 0 '確定
				' If neither button is checked, the CSV branch runs, because only slot 0 is
				' tested.
				If oopt_Keisiki(0).Checked Then
					'ＴＥＸＴ形式
					FM_IRS04.ShowDialog()
				Else
					'ＣＳＶ形式（独自フォーマット）
					'送信通番初期化
					vgs_SousinNO = -1
					
					'外部保存（ＣＳＶ形式（独自フォーマット）)処理開始
					vlps_irs15.fm_IRS15_Start()
				End If
				
			Case 1 'キャンセル
				' The form is closed and disposed here, so it cannot be shown again afterwards.
				Me.Close()
				Me.Dispose()
		End Select
		
		TraceLog.DebugLog(vgs_UserID,"終了")
		
	End Sub
	
	Private Sub olbl_txt1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles olbl_txt1.Click
		'********************************************************************************
		'* 　機能：TEXT形式クリック
		'********************************************************************************
		
		TraceLog.InfoLog(vgs_UserID,"開始")
		
		' This lets the label text act as a click target for its radio button.
		oopt_Keisiki(0).Checked = True
		
		TraceLog.InfoLog(vgs_UserID,"終了")
		
	End Sub
	
	Private Sub olbl_txt2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles olbl_txt2.Click
		'********************************************************************************
		'* 　機能：ＣＳＶ形式クリック
		'********************************************************************************
		
		TraceLog.InfoLog(vgs_UserID,"開始")
		
		oopt_Keisiki(1).Checked = True
		
		TraceLog.InfoLog(vgs_UserID,"終了")
		
	End Sub
	
End Class
