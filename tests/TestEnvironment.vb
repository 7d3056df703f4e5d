Imports System.Globalization
Imports Mono.Data.Sqlite
Imports Fbw_IRKRK

''' <summary>
''' Shared by every fixture: a fresh set of the program's database files beside Tests.dll (made from the
''' shipped db/*.sql, as the start script makes them), SQL against one of those files to put rows in and
''' read them back, and the program's start as Main runs it.
''' </summary>
Public Module TestEnvironment

    ''' <summary>The folder of Tests.dll; the program's INI, db/*.sql, DATA\, SYSTEMS\ and TraceLog\ are here.</summary>
    Public ReadOnly Property Folder As String
        Get
            Return TestContext.CurrentContext.TestDirectory
        End Get
    End Property

    ''' <summary>Shift_JIS: the encoding of the host's files, FSEND and the exports (a half-width kana is one byte).</summary>
    Public ReadOnly Property ShiftJis As Text.Encoding = Text.Encoding.GetEncoding(932)

    ''' <summary>The file of a database by its name: "らくらく", "MSWIN", "MSメイン", "MSコンスタント", "金融機関".</summary>
    Public Function DbFile(ByVal name As String) As String
        Return Path.Combine(Folder, "DATA", name & ".accdb")
    End Function

    ''' <summary>
    ''' Closes the program's open databases and makes new database files from db/*.sql (empty but for the
    ''' shipped rows), with empty SYSTEMS\ and TraceLog\ folders. The current folder becomes Folder, as the
    ''' program is started in its own folder.
    ''' </summary>
    Public Sub NewDatabases()
        For Each db As FTRLibrary.PCBank.FBWCommon.DB.Database In {cdz_Common.vgo_DB, cdz_Common.vgo_RirekiDB, cdz_Common.vgo_MainDB, cdz_Common.vgo_ConstDB, cdz_Common.vgo_KinyuDB, cdz_IRM.vgo_IRDB}
            If db IsNot Nothing Then db.Dispose()
        Next
        Environment.CurrentDirectory = Folder
        For Each dir As String In {"DATA", "SYSTEMS", "TraceLog"}
            If Directory.Exists(Path.Combine(Folder, dir)) Then Directory.Delete(Path.Combine(Folder, dir), True)
            Directory.CreateDirectory(Path.Combine(Folder, dir))
        Next
        ' SYSTEMS\ (INI ProgramPath) is where the program runs zengin.exe.
        If File.Exists(Path.Combine(Folder, "zengin.exe")) Then File.Copy(Path.Combine(Folder, "zengin.exe"), Path.Combine(Folder, "SYSTEMS", "zengin.exe"))
        For Each sqlFile As String In Directory.GetFiles(Path.Combine(Folder, "db"), "*.sql")
            Using conn As New SqliteConnection("Data Source=" & DbFile(Path.GetFileNameWithoutExtension(sqlFile)))
                conn.Open()
                Using cmd As SqliteCommand = conn.CreateCommand()
                    cmd.CommandText = File.ReadAllText(sqlFile)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Next
    End Sub

    ''' <summary>
    ''' Runs sql on the database name; @p0, @p1 ... take args (a Date is stored as the program stores it).
    ''' Returns the rows a SELECT gives (Nothing for other statements).
    ''' </summary>
    Public Function Sql(ByVal name As String, ByVal text As String, ParamArray ByVal args() As Object) As DataTable
        Using conn As New SqliteConnection("Data Source=" & DbFile(name) & ";FailIfMissing=True")
            conn.Open()
            Using cmd As SqliteCommand = conn.CreateCommand()
                cmd.CommandText = "PRAGMA busy_timeout = 10000"
                cmd.ExecuteNonQuery()
                cmd.CommandText = text
                For i As Integer = 0 To args.Length - 1
                    Dim v As Object = args(i)
                    If TypeOf v Is Date Then v = CDate(v).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
                    cmd.Parameters.Add(New SqliteParameter("@p" & i, If(v, DBNull.Value)))
                Next
                If Not text.TrimStart().StartsWith("SELECT", StringComparison.OrdinalIgnoreCase) Then
                    cmd.ExecuteNonQuery()
                    Return Nothing
                End If
                Dim table As New DataTable()
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    table.Load(r)
                End Using
                Return table
            End Using
        End Using
    End Function

    ''' <summary>
    ''' The program's start as Main runs it before the first screen: culture, trace log, messages, settings
    ''' and databases (pfss_Syoki), rights and らくらく (pfss_IR_Syoki), the bank databases (pfss_OpenKinyuDB).
    ''' Call NewDatabases first.
    ''' </summary>
    Public Sub StartProgram()
        ' pfss_Syoki ends the process when the command line (here the test runner's) is shorter than 12 bytes.
        If ShiftJis.GetByteCount(Interaction.Command()) < 12 Then
            Assert.Fail("The test runner's command line is shorter than the 12 bytes the program's start asks for: " & Interaction.Command())
        End If
        Threading.Thread.CurrentThread.CurrentCulture = New NewCultureInfo("ja-JP")
        cdz_Common.LogStart()
        PCBank.FBWCommon.MessageService.MsgInit()
        cdz_Common.pfss_Syoki()
        PCBank.FBWCommon.CommonUtil.LoginUserId = cdz_Common.vgs_UserID
        cdz_IRM.pfss_IR_Syoki()
        cdz_Common3.pfss_OpenKinyuDB()
    End Sub

    Private ReadOnly mo_Timers As New List(Of Timer)
    Private mo_DialogError As Exception

    ''' <summary>
    ''' Runs act on the first visible form of type T that match accepts once the program shows it modally (its
    ''' modal loop runs the timer). An exception in act ends that dialog; CloseScreens then fails the test.
    ''' </summary>
    Public Sub WhenShown(Of T As Form)(ByVal act As Action(Of T), Optional ByVal match As Func(Of T, Boolean) = Nothing)
        Dim tm As New Timer With {.Interval = 50}
        mo_Timers.Add(tm)
        AddHandler tm.Tick, Sub()
                                Dim dlg As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible AndAlso (match Is Nothing OrElse match(x)))
                                If dlg Is Nothing Then Return
                                tm.Stop()
                                Try
                                    act(dlg)
                                Catch ex As Exception
                                    If mo_DialogError Is Nothing Then mo_DialogError = ex
                                    If Not dlg.IsDisposed Then dlg.DialogResult = DialogResult.Cancel
                                End Try
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>
    ''' After a test that shows screens: stops WhenShown's timers, drops the message answers, disposes the
    ''' program's screens (the stand-in dialogs, such as FM_IRM02's shared sort dialog, stay) and fails the test
    ''' when an act of WhenShown threw.
    ''' </summary>
    Public Sub CloseScreens()
        For Each t As Timer In mo_Timers
            t.Dispose()
        Next
        mo_Timers.Clear()
        PCBank.FBWCommon.MessageService.TestAnswer = Nothing
        For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Namespace = "Fbw_IRKRK").ToList()
            f.Dispose()
        Next
        Dim err As Exception = mo_DialogError
        mo_DialogError = Nothing
        If err IsNot Nothing Then Assert.Fail("in a dialog: " & err.ToString())
    End Sub

    ''' <summary>Clicks rows (the current cell moves to the first and they are selected), as the user does.</summary>
    Public Sub Pick(ByVal g As DataGridView, ByVal ParamArray rows() As Integer)
        g.CurrentCell = g.Rows(rows(0)).Cells(g.Columns.Cast(Of DataGridViewColumn)().First(Function(x) x.Visible).Index)
        g.ClearSelection()
        For Each r As Integer In rows
            g.Rows(r).Selected = True
        Next
    End Sub
End Module
