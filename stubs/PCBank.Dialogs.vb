' Stand-in for PCBank.FBWCommon (the maker's common library), its dialog forms, written from the callers:
' FMZ_0001 splash, FMZ_0002 calendar, FMZ_0003 account picker (口座名義TBL in MSWIN.accdb), FMZ_0005 sort order,
' FMZ_0007 bank/branch search (銀行TBL/支店TBL in 金融機関.accdb), FMZ_0012 administrator-key input.
' Each is a plain WinForms layout: singleton Instance (where the callers use one), ShowXxx() shown modally,
' ButtonResult (DialogResult: OK = 1 when something was chosen, else None/Cancel) and the result properties.
' The dialogs that read a database find the file as the program does, from SMBCPBSF.ini beside the program.
Option Strict Off
Option Explicit On

Imports DB = FTRLibrary.PCBank.FBWCommon.DB

Namespace Global.PCBank.FBWCommon

    ''' <summary>ダイアログの共通部品</summary>
    Friend Module DialogParts
        Friend ReadOnly FontNormal As New Font("ＭＳ ゴシック", 11.25!)

        Friend Sub pfss_Setup(ByVal vro_Form As Form, ByVal vvs_Title As String, ByVal vvi_Width As Integer, ByVal vvi_Height As Integer)
            vro_Form.Text = vvs_Title
            vro_Form.Font = FontNormal
            vro_Form.FormBorderStyle = FormBorderStyle.FixedDialog
            vro_Form.MaximizeBox = False
            vro_Form.MinimizeBox = False
            vro_Form.ShowInTaskbar = False
            vro_Form.StartPosition = FormStartPosition.CenterScreen
            vro_Form.ClientSize = New Size(vvi_Width, vvi_Height)
        End Sub

        Friend Function pffs_Button(ByVal vro_Form As Form, ByVal vvs_Text As String, ByVal vvi_X As Integer, ByVal vvi_Y As Integer) As Button
            Dim lvo_Button As New Button With {.Text = vvs_Text, .Location = New Point(vvi_X, vvi_Y), .Size = New Size(100, 30)}
            vro_Form.Controls.Add(lvo_Button)
            Return lvo_Button
        End Function

        Friend Function pffs_Label(ByVal vro_Form As Control, ByVal vvs_Text As String, ByVal vvi_X As Integer, ByVal vvi_Y As Integer) As Label
            Dim lvo_Label As New Label With {.Text = vvs_Text, .Location = New Point(vvi_X, vvi_Y), .AutoSize = True}
            vro_Form.Controls.Add(lvo_Label)
            Return lvo_Label
        End Function

        Friend Function pffs_Grid(ByVal vro_Form As Form, ByVal vvi_X As Integer, ByVal vvi_Y As Integer, ByVal vvi_Width As Integer, ByVal vvi_Height As Integer, _
                                  ByVal ParamArray vvs_Columns() As String) As DataGridView
            ' vvs_Columns: "列名:見出し:幅" の並び
            Dim lvo_Grid As New DataGridView With {.Location = New Point(vvi_X, vvi_Y), .Size = New Size(vvi_Width, vvi_Height), _
                .AutoGenerateColumns = False, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, _
                .AllowUserToResizeRows = False, .MultiSelect = False, .RowHeadersVisible = False, _
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
            For Each lvs_Column As String In vvs_Columns
                Dim lvs_Part() As String = lvs_Column.Split(":"c)
                lvo_Grid.Columns.Add(New DataGridViewTextBoxColumn With {.Name = lvs_Part(0), .DataPropertyName = lvs_Part(0), _
                                                                        .HeaderText = lvs_Part(1), .Width = CInt(lvs_Part(2))})
            Next
            vro_Form.Controls.Add(lvo_Grid)
            Return lvo_Grid
        End Function

        ''' <summary>DB ラッパーで SQL を実行し、結果を DataTable で返す</summary>
        Friend Function pffs_Read(ByVal vvs_DBFile As String, ByVal vvs_SQL As String) As DataTable
            Dim lvo_DB As New DB.Database("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vvs_DBFile & ";")
            Try
                Dim lvo_RS As DB.Recordset = lvo_DB.Execute(vvs_SQL)
                Dim lvo_Table As DataTable = CType(lvo_RS.DataSource, DataTable)
                lvo_RS.Close()
                Return lvo_Table
            Finally
                lvo_DB.Dispose()
            End Try
        End Function

        ''' <summary>DataView.RowFilter の LIKE に入れる文字列（前方一致用に特殊文字をくくる）</summary>
        Friend Function pffs_LikeText(ByVal vvs_Text As String) As String
            Dim lvo_Out As New System.Text.StringBuilder
            For Each lvc_Char As Char In vvs_Text
                Select Case lvc_Char
                    Case "'"c
                        lvo_Out.Append("''")
                    Case "["c, "]"c, "*"c, "%"c
                        lvo_Out.Append("[").Append(lvc_Char).Append("]")
                    Case Else
                        lvo_Out.Append(lvc_Char)
                End Select
            Next
            Return lvo_Out.ToString()
        End Function

        Friend Function pffs_Text(ByVal vvo_Value As Object) As String
            If vvo_Value Is Nothing OrElse IsDBNull(vvo_Value) Then Return ""
            Return CStr(vvo_Value)
        End Function
    End Module

    ''' <summary>起動中の画面（スプラッシュ）</summary>
    Public Class FMZ_0001
        Inherits System.Windows.Forms.Form

        Public Sub New()
            Me.FormBorderStyle = FormBorderStyle.FixedSingle
            Me.ControlBox = False
            Me.Text = ""
            Me.ShowInTaskbar = False
            Me.StartPosition = FormStartPosition.CenterScreen
            Me.ClientSize = New Size(440, 150)
            Me.BackColor = Color.White
            Me.Controls.Add(New Label With {.Text = "パソコンバンクサービス（国内版）", .Font = New Font("ＭＳ ゴシック", 15.75!), _
                                            .Location = New Point(20, 35), .AutoSize = True})
            Me.Controls.Add(New Label With {.Text = "起動しています。しばらくお待ちください。", .Font = DialogParts.FontNormal, _
                                            .Location = New Point(20, 90), .AutoSize = True})
        End Sub

        Public Sub ShowOpeningScreen()
            Me.Show()
            Me.Refresh()
        End Sub

        Public Sub HideOpeningScreen()
            Me.Close()
        End Sub
    End Class

    ''' <summary>カレンダー入力: 選んだ日を SelectedDate に返す（ButtonResult = OK）</summary>
    Public Class FMZ_0002
        Inherits System.Windows.Forms.Form

        Private Shared mo_Instance As FMZ_0002
        Private ReadOnly oclr_Calendar As MonthCalendar

        Public Shared ReadOnly Property Instance As FMZ_0002
            Get
                If mo_Instance Is Nothing OrElse mo_Instance.IsDisposed Then mo_Instance = New FMZ_0002
                Return mo_Instance
            End Get
        End Property

        Public Property ButtonResult As DialogResult = DialogResult.None
        Public Property SelectedDate As Date = Today

        Public Sub New()
            DialogParts.pfss_Setup(Me, "カレンダー", 260, 250)
            oclr_Calendar = New MonthCalendar With {.Location = New Point(15, 10), .MaxSelectionCount = 1}
            Me.Controls.Add(oclr_Calendar)
            Dim lvo_OK As Button = DialogParts.pffs_Button(Me, "決定", 20, 205)
            Dim lvo_Cancel As Button = DialogParts.pffs_Button(Me, "取消", 140, 205)
            AddHandler lvo_OK.Click, Sub() pnss_Close(DialogResult.OK)
            AddHandler lvo_Cancel.Click, Sub() pnss_Close(DialogResult.Cancel)
            Me.AcceptButton = lvo_OK
            Me.CancelButton = lvo_Cancel
        End Sub

        Public Sub ShowCalendarInput()
            ButtonResult = DialogResult.Cancel
            oclr_Calendar.SetDate(Today)
            Me.ShowDialog()
        End Sub

        Private Sub pnss_Close(ByVal vvi_Result As DialogResult)
            ButtonResult = vvi_Result
            If vvi_Result = DialogResult.OK Then SelectedDate = oclr_Calendar.SelectionStart.Date
            Me.DialogResult = vvi_Result
        End Sub
    End Class

    ''' <summary>口座選択: 口座名義TBL の口座を一覧し、選んだ口座を KouzaTbl に返す（ButtonResult = OK）</summary>
    Public Class FMZ_0003
        Inherits System.Windows.Forms.Form

        ''' <summary>口座名義TBL の 1 行。KouzaNo は 10 桁（前 0 埋め）、KamokuCode は預金種目コード。</summary>
        Public Structure strKouzaTbl
            Public BankCode As String
            Public BankNameKana As String
            Public SitenCode As String
            Public SitenNameKana As String
            Public KamokuCode As Integer
            Public KouzaNo As String
            Public KouzaNameKana As String
        End Structure

        Private Const cms_SQL As String = "SELECT 銀行コード, 銀行名カナ, 支店コード, 支店名カナ, 預金種目, 口座番号, 口座名義カナ " & _
                                          "FROM 口座名義TBL ORDER BY 銀行コード, 支店コード, 預金種目, 口座番号"
        Private Shared mo_Instance As FMZ_0003
        Private ReadOnly odbg_Kouza As DataGridView

        Public Shared ReadOnly Property Instance As FMZ_0003
            Get
                If mo_Instance Is Nothing OrElse mo_Instance.IsDisposed Then mo_Instance = New FMZ_0003
                Return mo_Instance
            End Get
        End Property

        Public Property ButtonResult As DialogResult = DialogResult.None
        Public Property KouzaTbl As strKouzaTbl

        Public Sub New()
            DialogParts.pfss_Setup(Me, "口座選択", 640, 360)
            odbg_Kouza = DialogParts.pffs_Grid(Me, 10, 10, 620, 295, "銀行コード:銀行:50", "銀行名カナ:銀行名:110", "支店コード:支店:45", _
                                               "支店名カナ:支店名:110", "預金種目:科目:40", "口座番号:口座番号:80", "口座名義カナ:口座名義:165")
            Dim lvo_OK As Button = DialogParts.pffs_Button(Me, "選択", 410, 318)
            Dim lvo_Cancel As Button = DialogParts.pffs_Button(Me, "取消", 520, 318)
            AddHandler lvo_OK.Click, Sub() pnss_Select()
            AddHandler odbg_Kouza.CellDoubleClick, Sub() pnss_Select()
            AddHandler lvo_Cancel.Click, Sub() Me.DialogResult = DialogResult.Cancel
            Me.AcceptButton = lvo_OK
            Me.CancelButton = lvo_Cancel
        End Sub

        Public Sub ShowKozaSelect()
            ButtonResult = DialogResult.Cancel
            Try
                odbg_Kouza.DataSource = DialogParts.pffs_Read(PCBankIni.pfss_DBFile("DBFileName", "MSWIN.accdb"), cms_SQL)
            Catch ex As Exception
                TraceLog.ErrorLog(CommonUtil.LoginUserId, ex)
                MessageService.DispMsg("口座名義を読み込めませんでした。", MsgBoxStyle.Exclamation)
                Return
            End Try
            Me.ShowDialog()
        End Sub

        Private Sub pnss_Select()
            If odbg_Kouza.CurrentRow Is Nothing Then Return
            Dim lvo_Row As DataRowView = CType(odbg_Kouza.CurrentRow.DataBoundItem, DataRowView)
            Dim lvu_Kouza As New strKouzaTbl
            lvu_Kouza.BankCode = DialogParts.pffs_Text(lvo_Row("銀行コード"))
            lvu_Kouza.BankNameKana = DialogParts.pffs_Text(lvo_Row("銀行名カナ"))
            lvu_Kouza.SitenCode = DialogParts.pffs_Text(lvo_Row("支店コード"))
            lvu_Kouza.SitenNameKana = DialogParts.pffs_Text(lvo_Row("支店名カナ"))
            lvu_Kouza.KamokuCode = CInt(Val(DialogParts.pffs_Text(lvo_Row("預金種目"))))
            lvu_Kouza.KouzaNo = Strings.Right(New String("0"c, 10) & DialogParts.pffs_Text(lvo_Row("口座番号")).Trim(), 10)
            lvu_Kouza.KouzaNameKana = DialogParts.pffs_Text(lvo_Row("口座名義カナ"))
            KouzaTbl = lvu_Kouza
            ButtonResult = DialogResult.OK
            Me.DialogResult = DialogResult.OK
        End Sub
    End Class

    ''' <summary>ソート順の選択: 選んだ順の番号を SortIndex に返す（取消なら SortIndex はそのまま）</summary>
    Public Class FMZ_0005
        Inherits System.Windows.Forms.Form

        ''' <summary>業務 6 = 総合振込らくらく訂正の明細。番号は FM_IRM02/FM_IRM03/cdz_IRM のソート順Ｄ 0～8。</summary>
        Private Shared ReadOnly cms_SORT_6() As String = { _
            "作成順", "銀行・支店＋受取人名カナ", "銀行・支店＋受取人番号１", "銀行・支店＋受取人番号２", _
            "受取人名カナのみ", "受取人番号１のみ", "受取人番号２のみ", "訂正方法", "当初会社コード"}

        Private ReadOnly olst_Sort As ListBox

        Public Property ButtonResult As DialogResult = DialogResult.None
        ''' <summary>ソート順の番号（-1 = 未選択）</summary>
        Public Property SortIndex As Integer = -1

        Public Sub New(ByVal vvi_Gyoumu As Integer)
            Dim lvs_Items() As String
            Select Case vvi_Gyoumu
                Case 6
                    lvs_Items = cms_SORT_6
                Case Else
                    Throw New NotSupportedException("FMZ_0005: 業務 " & CStr(vvi_Gyoumu))
            End Select
            DialogParts.pfss_Setup(Me, "ソート順", 330, 300)
            DialogParts.pffs_Label(Me, "明細の並び順を選んでください。", 15, 12)
            olst_Sort = New ListBox With {.Location = New Point(15, 40), .Size = New Size(300, 210), .IntegralHeight = False}
            olst_Sort.Items.AddRange(lvs_Items)
            Me.Controls.Add(olst_Sort)
            Dim lvo_OK As Button = DialogParts.pffs_Button(Me, "決定", 100, 260)
            Dim lvo_Cancel As Button = DialogParts.pffs_Button(Me, "取消", 215, 260)
            AddHandler lvo_OK.Click, Sub() pnss_Select()
            AddHandler olst_Sort.DoubleClick, Sub() pnss_Select()
            AddHandler lvo_Cancel.Click, Sub() Me.DialogResult = DialogResult.Cancel
            Me.AcceptButton = lvo_OK
            Me.CancelButton = lvo_Cancel
        End Sub

        Public Sub ShowSort()
            ButtonResult = DialogResult.Cancel
            olst_Sort.SelectedIndex = If(SortIndex >= 0 AndAlso SortIndex < olst_Sort.Items.Count, SortIndex, 0)
            Me.ShowDialog()
        End Sub

        Private Sub pnss_Select()
            If olst_Sort.SelectedIndex < 0 Then Return
            SortIndex = olst_Sort.SelectedIndex
            ButtonResult = DialogResult.OK
            Me.DialogResult = DialogResult.OK
        End Sub
    End Class

    ''' <summary>
    ''' 銀行・支店検索（金融機関.accdb の 銀行TBL: 銀行コード, 銀行名カナ / 支店TBL: 銀行コード, 支店コード, 支店名カナ）。
    ''' コードかカナの先頭で絞り込み、選んだ銀行・支店を返す（ButtonResult = OK、終了なら None）。
    ''' </summary>
    Public Class FMZ_0007
        Inherits System.Windows.Forms.Form

        Private Shared mo_Instance As FMZ_0007
        Private ReadOnly ms_UserID As String
        Private ReadOnly otxt_Bank As TextBox
        Private ReadOnly otxt_Branch As TextBox
        Private ReadOnly odbg_Bank As DataGridView
        Private ReadOnly odbg_Branch As DataGridView
        Private mo_Banks As DataView
        Private mo_Branches As DataView

        ''' <summary>最後に作られた検索画面（FM_IRM03 が New(1, 0, ユーザーID) で作る）</summary>
        Public Shared ReadOnly Property Instance As FMZ_0007
            Get
                If mo_Instance Is Nothing OrElse mo_Instance.IsDisposed Then mo_Instance = New FMZ_0007(1, 0, CommonUtil.LoginUserId)
                Return mo_Instance
            End Get
        End Property

        Public Property ButtonResult As DialogResult = DialogResult.None
        Public Property BankCode As String = ""
        Public Property BankNameKana As String = ""
        Public Property BranchCode As String = ""
        Public Property BranchNameKana As String = ""

        ''' <param name="vvi_Kind">検索の種類。プログラムは 1（銀行と支店を選ぶ）だけを渡す。</param>
        ''' <param name="vvi_Option">プログラムは 0 だけを渡す。呼出元から意味が読めないので使わない。</param>
        ''' <param name="vvs_UserID">トレースログのユーザーID</param>
        Public Sub New(ByVal vvi_Kind As Integer, ByVal vvi_Option As Integer, ByVal vvs_UserID As String)
            If vvi_Kind <> 1 Then Throw New NotSupportedException("FMZ_0007: 種類 " & CStr(vvi_Kind))
            ms_UserID = vvs_UserID
            DialogParts.pfss_Setup(Me, "銀行・支店検索", 620, 430)
            DialogParts.pffs_Label(Me, "銀行（コードまたはカナ）", 10, 12)
            otxt_Bank = New TextBox With {.Location = New Point(10, 35), .Size = New Size(290, 25)}
            DialogParts.pffs_Label(Me, "支店（コードまたはカナ）", 315, 12)
            otxt_Branch = New TextBox With {.Location = New Point(315, 35), .Size = New Size(295, 25)}
            Me.Controls.Add(otxt_Bank)
            Me.Controls.Add(otxt_Branch)
            odbg_Bank = DialogParts.pffs_Grid(Me, 10, 65, 290, 310, "銀行コード:コード:60", "銀行名カナ:銀行名:205")
            odbg_Branch = DialogParts.pffs_Grid(Me, 315, 65, 295, 310, "支店コード:コード:60", "支店名カナ:支店名:210")
            Dim lvo_OK As Button = DialogParts.pffs_Button(Me, "決定", 400, 388)
            Dim lvo_End As Button = DialogParts.pffs_Button(Me, "終了", 510, 388)
            AddHandler otxt_Bank.TextChanged, Sub() pnss_FilterBank()
            AddHandler otxt_Branch.TextChanged, Sub() pnss_FilterBranch()
            AddHandler odbg_Bank.SelectionChanged, Sub() pnss_FilterBranch()
            AddHandler odbg_Branch.CellDoubleClick, Sub() pnss_Select()
            AddHandler lvo_OK.Click, Sub() pnss_Select()
            AddHandler lvo_End.Click, Sub() pnss_End()
            Me.CancelButton = lvo_End
            mo_Instance = Me
        End Sub

        Public Sub ShowSelectBankBranch()
            TraceLog.DebugLog(ms_UserID, "開始")
            ButtonResult = DialogResult.None
            Try
                Dim lvs_File As String = PCBankIni.pfss_DBFile("DBFFFileName", "金融機関.accdb")
                mo_Banks = New DataView(DialogParts.pffs_Read(lvs_File, "SELECT 銀行コード, 銀行名カナ FROM 銀行TBL ORDER BY 銀行コード"))
                mo_Branches = New DataView(DialogParts.pffs_Read(lvs_File, "SELECT 銀行コード, 支店コード, 支店名カナ FROM 支店TBL ORDER BY 銀行コード, 支店コード"))
            Catch ex As Exception
                TraceLog.ErrorLog(ms_UserID, ex)
                MessageService.DispMsg("金融機関の情報を読み込めませんでした。", MsgBoxStyle.Exclamation)
                TraceLog.DebugLog(ms_UserID, "終了")
                Return
            End Try
            otxt_Bank.Text = ""
            otxt_Branch.Text = ""
            odbg_Bank.DataSource = mo_Banks
            pnss_FilterBank()
            Me.ActiveControl = otxt_Bank
            Me.ShowDialog()
            TraceLog.DebugLog(ms_UserID, "終了")
        End Sub

        Private Shared Function pnfs_Filter(ByVal vvs_Key As String, ByVal vvs_CodeColumn As String, ByVal vvs_KanaColumn As String) As String
            If vvs_Key.Trim() = "" Then Return ""
            Dim lvs_Like As String = DialogParts.pffs_LikeText(vvs_Key.Trim())
            Return "([" & vvs_CodeColumn & "] LIKE '" & lvs_Like & "%' OR [" & vvs_KanaColumn & "] LIKE '" & lvs_Like & "%')"
        End Function

        Private Sub pnss_FilterBank()
            If mo_Banks Is Nothing Then Return
            mo_Banks.RowFilter = pnfs_Filter(otxt_Bank.Text, "銀行コード", "銀行名カナ")
            pnss_FilterBranch()
        End Sub

        Private Sub pnss_FilterBranch()
            If mo_Branches Is Nothing Then Return
            Dim lvs_Bank As String = pnfs_CurrentBank()
            Dim lvs_Filter As String = "[銀行コード] = '" & lvs_Bank.Replace("'", "''") & "'"
            Dim lvs_Key As String = pnfs_Filter(otxt_Branch.Text, "支店コード", "支店名カナ")
            If lvs_Key <> "" Then lvs_Filter &= " AND " & lvs_Key
            mo_Branches.RowFilter = lvs_Filter
            If odbg_Branch.DataSource Is Nothing Then odbg_Branch.DataSource = mo_Branches
        End Sub

        Private Function pnfs_CurrentBank() As String
            If odbg_Bank.CurrentRow Is Nothing OrElse odbg_Bank.CurrentRow.DataBoundItem Is Nothing Then Return ""
            Return DialogParts.pffs_Text(CType(odbg_Bank.CurrentRow.DataBoundItem, DataRowView)("銀行コード"))
        End Function

        Private Sub pnss_Select()
            If odbg_Bank.CurrentRow Is Nothing OrElse odbg_Branch.CurrentRow Is Nothing Then Return
            Dim lvo_Bank As DataRowView = CType(odbg_Bank.CurrentRow.DataBoundItem, DataRowView)
            Dim lvo_Branch As DataRowView = CType(odbg_Branch.CurrentRow.DataBoundItem, DataRowView)
            If lvo_Bank Is Nothing OrElse lvo_Branch Is Nothing Then Return
            BankCode = DialogParts.pffs_Text(lvo_Bank("銀行コード"))
            BankNameKana = DialogParts.pffs_Text(lvo_Bank("銀行名カナ"))
            BranchCode = DialogParts.pffs_Text(lvo_Branch("支店コード"))
            BranchNameKana = DialogParts.pffs_Text(lvo_Branch("支店名カナ"))
            ButtonResult = DialogResult.OK
            Me.DialogResult = DialogResult.OK
        End Sub

        Private Sub pnss_End()
            ButtonResult = DialogResult.None
            Me.DialogResult = DialogResult.Cancel
        End Sub
    End Class

    ''' <summary>
    ''' 管理者キー入力: 入力を KanriKey と比べ、一致したときだけ ButtonResult = OK。
    ''' 違うキーは画面に知らせて入力し直させる。取消なら Cancel。KanriKey が未設定なら一致しない。
    ''' </summary>
    Public Class FMZ_0012
        Inherits System.Windows.Forms.Form

        Private Shared mo_Instance As FMZ_0012
        Private ReadOnly otxt_Key As TextBox
        Private ReadOnly olbl_Error As Label

        Public Shared ReadOnly Property Instance As FMZ_0012
            Get
                If mo_Instance Is Nothing OrElse mo_Instance.IsDisposed Then mo_Instance = New FMZ_0012
                Return mo_Instance
            End Get
        End Property

        Public Property ButtonResult As DialogResult = DialogResult.None
        ''' <summary>保存されている管理者キー（cdz_IRM.pfss_IR_Syoki が復号して設定する）</summary>
        Public Property KanriKey As String

        Public Sub New()
            DialogParts.pfss_Setup(Me, "管理者キー入力", 360, 160)
            DialogParts.pffs_Label(Me, "管理者キーを入力してください。", 15, 15)
            otxt_Key = New TextBox With {.Location = New Point(15, 45), .Size = New Size(330, 25), .PasswordChar = "*"c}
            Me.Controls.Add(otxt_Key)
            olbl_Error = DialogParts.pffs_Label(Me, "", 15, 80)
            olbl_Error.ForeColor = Color.Red
            Dim lvo_OK As Button = DialogParts.pffs_Button(Me, "OK", 135, 115)
            Dim lvo_Cancel As Button = DialogParts.pffs_Button(Me, "取消", 245, 115)
            AddHandler lvo_OK.Click, Sub() pnss_Check()
            AddHandler lvo_Cancel.Click, Sub() Me.DialogResult = DialogResult.Cancel
            Me.AcceptButton = lvo_OK
            Me.CancelButton = lvo_Cancel
        End Sub

        Public Sub ShowKanriKeyInput()
            ButtonResult = DialogResult.Cancel
            otxt_Key.Text = ""
            olbl_Error.Text = ""
            Me.ActiveControl = otxt_Key
            Me.ShowDialog()
        End Sub

        Private Sub pnss_Check()
            If KanriKey IsNot Nothing AndAlso String.Equals(otxt_Key.Text, KanriKey, StringComparison.Ordinal) Then
                ButtonResult = DialogResult.OK
                Me.DialogResult = DialogResult.OK
            Else
                TraceLog.InfoLog(CommonUtil.LoginUserId, "管理者キー不一致")
                olbl_Error.Text = "管理者キーが正しくありません。"
                otxt_Key.Text = ""
                otxt_Key.Focus()
            End If
        End Sub
    End Class
End Namespace
