''' -----------------------------------------------------------------------------
''' <summary>
''' DBアクセス用定数
''' </summary>
''' -----------------------------------------------------------------------------
Module DBUtils
#Region "public定数"
    ''' <summary>
    ''' OLE DB provider name of the Access database engine, used to build connection strings.
    ''' </summary>
    Public Const cms_Provider As String = "Microsoft.ACE.OLEDB.12.0"            '    : プロパイダ
    ''' <summary>
    ''' Connection-string property name that points the engine at a system database file.
    ''' </summary>
    Public Const cms_SysDBProp As String = "ACE OLEDB:System database"          '    : DB属性(データベースパスワード使用の場合)
    ''' <summary>ログインパスワードユニークキー</summary>
    Public Const cms_loginPassword As String = "LOGIN_PASSWORD_KEY_PLACEHOLDER"
    ''' <summary>所属コードパスワードユニークキー</summary>
    Public Const cgs_secondStepPassword As String = "SECOND_STEP_PASSWORD_KEY_PLACEHOLDER"    '二段階認証パスワードユニークキー
#End Region

End Module
