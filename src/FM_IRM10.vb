' Declares the fields of a form built on the common base form: a data grid with its binding source
' and text columns, a binding collection, three recordsets, a counter, an SQL string, history
' information, counts and totals, two flags and an array of buttons. With Option Strict Off, late
' binding and implicit narrowing conversions compile, so type errors in code using these fields
' can surface only at run time.
Option Strict Off
Option Explicit On
Imports PCBank.FBWCommon.RirekiLog
Imports PCBank.FBWCommon.RirekiLog.RirekiDB
Imports PCBank.FBWCommon.Fget.FgetDB
Imports PCBank.FBWCommon.FSet.FSetDB
Imports PCBank.FBWCommon.FtoB.FtoBCmnDB
Imports FTRLibrary.PCBank.FBWCommon.ProcessMessage
Imports FTRLibrary.PCBank.FBWCommon.String

imports PCBank.FBWCommon
imports PCBank.FBWCommon.DataUtil
imports PCBank.FBWCommon.DB
imports PCBank.FBWCommon.MSG
imports PCBank.FBWCommon.ProcessMessage
imports PCBank.FBWCommon.Printer
imports PCBank.FBWCommon.String
Imports System.Runtime.InteropServices.Marshal

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
partial Friend Class FM_IRM10
    Inherits PCBank.FBWCommon.BaseForm
    ''' <summary>
    ''' Container for designer-created components; stays Nothing unless the designer adds one.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip

    ''' <summary>
    ''' A VB6 compatibility binding collection, kept apart from the WinForms BindingSource declared
    ''' below.
    ''' </summary>
    Private ADOBind_odat_TmpDB As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection

    ''-------------------------------------------------------------------------------
    ''メニューイベント
    ''-------------------------------------------------------------------------------
    '呼出元（FM_IRM00）フォームにあるコントロールと同一の命名・動作・内容とする

    '　注意　メニュー定義は自動作成されるため記述不要

    '呼出元（FM_IRM00）フォームにあるコントロールと同一の命名・動作・内容とする
    '呼出元（FM_IRM00）フォームにあるコントロールと同一の命名・動作・内容とする
    Friend WithEvents Label4 As PCBank.FBWCommon.Controls.ftrLabel
    ''' <summary>
    ''' Grid whose columns are the text columns declared below; WithEvents lets handlers attach
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents odbg_Meisai As System.Windows.Forms.DataGridView
    Friend WithEvents odat_TmpDB As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' Each column is a separate WithEvents field, so a column can be addressed by its own name
    ''' instead of by index.
    ''' </summary>
    Friend WithEvents 番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 合計口数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 合計金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 承認状況 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込指定月日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 送信月日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 印刷時刻 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 会社コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 銀行コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 銀行名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 口座番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 口座番号2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支店コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支店名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 照会内容 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込依頼人名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込口数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込指定日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込指定年 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 送信日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 送信年 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 納付期限 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 預金種目 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Class-level Dim is Private, so these recordsets are visible only inside this form.
    ''' </summary>
    Dim vmo_rsGouMei As FTRLibrary.PCBank.FBWCommon.DB.Recordset
    Dim vmo_rsHokoku As FTRLibrary.PCBank.FBWCommon.DB.Recordset

    Private cnt As Integer
    Private SqlStr As String

    Private RirekiInfo As strRirekiInfo '履歴情報

    Private vmo_Meisai As FTRLibrary.PCBank.FBWCommon.DB.Recordset

    ''' <summary>
    ''' The counts are Integer and the totals Decimal, which keeps base-10 sums exact where Double
    ''' would round; all start at zero.
    ''' </summary>
    Dim vms_SumiKen As Integer
    Dim vms_MisumiKen As Integer
    Dim vms_SumiKin As Decimal
    Dim vms_MisumiKin As Decimal
    ''' <summary>
    ''' Booleans default to False until set.
    ''' </summary>
    Dim vms_acflg As Boolean

    Dim visibleEvent As Boolean

    ''' <summary>
    ''' Declared without bounds, the array is Nothing until it is assigned or ReDim'd, and indexing
    ''' it before then throws a NullReferenceException.
    ''' </summary>
    Private ossc_ToIchiran() As Button

End Class
