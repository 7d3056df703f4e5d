' Declares the controls and state fields of a form class that inherits BaseForm and is marked as
' designer-generated. Its centre is a DataGridView with named text columns, paired with two
' BindingSource fields and two VB6-compatibility binding collections whose names match them.
' Alongside these are recordsets, integer flags, button and label arrays, and Boolean flags about
' loading and closing. Option Strict Off lets late binding and implicit narrowing compile, which
' matters for the Object-typed field below.
Option Strict Off
Option Explicit On

Imports FBWCommon.clsFBWin.WindowStyle
Imports FTRLibrary.PCBank.FBWCommon
Imports FTRLibrary.PCBank.FBWCommon.DB.clsDB
Imports FTRLibrary.PCBank.FBWCommon.clsDate
Imports FTRLibrary.PCBank.FBWCommon.clsValueProvider
Imports FTRLibrary.PCBank.FBWCommon.clsFBWin
Imports FTRLibrary.PCBank.FBWCommon.Common

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class FM_IRM02
    Inherits PCBank.FBWCommon.BaseForm
#Region "Windows フォーム デザイナによって生成されたコード "
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Public, so code outside this class can set tip text on the form's controls through it.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Binding collection from the VB6 compatibility library; its name pairs it with the
    ''' odat_Joho_M2 BindingSource, and it is Nothing until assigned.
    ''' </summary>
    Private ADOBind_odat_Joho_M2 As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
    Private ADOBind_odat_Meisai_M2 As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
    ''' <summary>
    ''' WithEvents lets methods attach to this grid's events with Handles clauses; being Friend, the
    ''' grid and the column fields below can be reached from other code in the same assembly.
    ''' </summary>
    Friend WithEvents odbg_Meisai_M2 As System.Windows.Forms.DataGridView
    Friend WithEvents odat_Meisai_M2 As System.Windows.Forms.BindingSource
    Friend WithEvents odat_Joho_M2 As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' Each column field is a DataGridViewTextBoxColumn, so its cells show and edit values as text
    ''' whatever the underlying data type.
    ''' </summary>
    Friend WithEvents 訂正 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 状態 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 取消 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込不能 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 受取人名カナ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込金 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 受取１ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 受取人番号２ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 当初会社コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 前振込 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 入金 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 被仕向銀行コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 被仕向銀行名カナ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 被仕向支店コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 被仕向支店名カナ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 科目 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 出金口座番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 受信 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DATA_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HEAD_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 送信HEAD_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込不能事由 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 当初受取人名カナ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 当初被仕向銀行コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 当初被仕向銀行名カナ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 当初被仕向支店コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 当初被仕向支店名カナ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 当初預金種目 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 当初口座番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 受取人名ソートカナ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 受取人番号１ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 送信状態 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 訂正方法 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込日 As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region

    ''' <summary>
    ''' Public, so other classes can read or replace this recordset; rec_JOHO below is a separate,
    ''' private recordset field.
    ''' </summary>
    Public vmo_RS_Origin As DB.Recordset
    ''' <summary>
    ''' Dim at class level makes these fields Private; the Integer flags all start at 0.
    ''' </summary>
    Dim vms_RetCD As Integer
    Dim rec_JOHO As DB.Recordset
    ''' <summary>
    ''' Typed Object, so with Option Strict Off it can hold any value and be compared or used
    ''' through late binding.
    ''' </summary>
    Dim vms_CompareWork As Object
    Dim vms_SortFLG As Integer
    Dim vms_SearchFLG As Integer
    Dim vms_HelpFLG As Integer
    Dim vms_IRS22FLG As Integer
    Dim vms_IRS24FLG As Integer
    ''' <summary>
    ''' These arrays are declared without bounds and stay Nothing until they are allocated or
    ''' assigned.
    ''' </summary>
    Dim ocmd_GamenStatus() As System.Windows.Forms.Button
    Dim ocsc_ToolButton() As System.Windows.Forms.Button
    Dim olbl_Futotu() As PCBank.FBWCommon.Controls.ftrLabel

    Dim visibleEvent As Boolean '「表示」イベントで画面をクローズする為の判定用変数
    Dim closeBtn As Boolean '「閉じる」ボタンを押下時の日付設定判定用変数
    ''' <summary>
    ''' Starts False, like the other Boolean fields here.
    ''' </summary>
    Dim hideFlg As Boolean

    Dim loadEvent As Boolean '初期処理が正常に終了したかを判定する為の変数

    ''' <summary>
    ''' Kept as a field so its value lasts across method calls for as long as the form instance
    ''' lives.
    ''' </summary>
    Dim RirekiInfo As PCBank.FBWCommon.RirekiLog.strRirekiInfo
End Class
