' Holds the form's state as fields: two VB6-style binding collections, integer flags, search
' strings, two recordsets and event booleans; Option Strict Off allows late-bound use of the
' Object-typed combo value.
Option Strict Off
Option Explicit On

Imports FBWCOMMN.BASCOM
Imports FBWCOMMN.COMMON
Imports FBWCOMMN.DATCOM
Imports FBWCOMMN.DBCLS
Imports FBWCOMMN.VB6Helper
Imports FBWCOMMN.ERRCOM
Imports FBWCOMMN.CHKCOM
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports FBWCommon = PCBank.FBWCommon
Imports GrapeCity.ActiveReports

Partial Class FM_IRM03
    Inherits FBWCommon.BaseForm

#Region "プロパティ"

    ''' <summary>
    ''' Both binding collections start as Nothing, so each needs an assigned instance before use.
    ''' </summary>
    Private ADOBind_odat_Joho_M21 As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
    Private ADOBind_odat_Meisai_M21 As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection

    'コンボボックスの値
    Private vms_CompareWork As Object
    'エラーフラグ
    Private vms_ErrorFLG As Integer
    '内部関数リターン値用
    Private vms_RetCD As Integer
    '銀行の宛名自動セット用
    Private vms_BankFLG As Integer
    '銀行検索画面情報
    Private vms_SearchFLG As Integer
    ''' <summary>
    ''' Like the other Integer flags, these start at 0 until set.
    ''' </summary>
    Private vms_UnloadFLG As Integer
    Private vms_CalendarFLG As Integer
    '支店検索画面情報
    Private vms_KozaFLG As Integer
    ''' <summary>
    ''' These search strings start as Nothing, not as an empty string.
    ''' </summary>
    Private vms_BankSearch As String
    Private vms_BranchSearch1 As String
    Private vms_BranchSearch2 As String
    Private vms_BranchSearch3 As String

    '追加機能&新元号対応-------------------------------
    Private vms_Year As Integer
    '--------------------------------------------------

    'ボタン
    'ラベル
    Dim rec_JOHO As FTRLibrary.PCBank.FBWCommon.DB.Recordset
    ''' <summary>
    ''' Public, so code outside the class can reach this recordset, while rec_JOHO, declared with
    ''' Dim, stays private.
    ''' </summary>
    Public rec_Meisai As FTRLibrary.PCBank.FBWCommon.DB.Recordset

    'イベントハンドリングがあるかどうか（TRUEで発生）
    Private visibleEvent As Boolean
    ''' <summary>
    ''' Starts False, as does visibleEvent.
    ''' </summary>
    Private closeBtn As Boolean

    '銀行検索フォーム

    Private RirekiInfo As FBWCommon.RirekiLog.strRirekiInfo

#End Region

End Class
