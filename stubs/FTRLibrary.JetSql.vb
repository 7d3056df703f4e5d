' Stand-in for the maker's DB wrapper (FTRLibrary.PCBank.FBWCommon.DB), part 3 of 4: the Jet SQL the program
' sends, rewritten for SQLite, and the schema (tables, views, linked files) it is checked against.
Option Strict Off
Option Explicit On

Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Globalization
Imports Mono.Data.Sqlite

Namespace Global.FTRLibrary.PCBank.FBWCommon.DB

    ''' <summary>One column of a table or view.</summary>
    Friend Class ColumnInfo
        Public Name As String
        Public DeclType As String
        Public Pk As Integer
    End Class

    ''' <summary>One table or view, in the main file or in an attached (linked) one.</summary>
    Friend Class TableInfo
        Public Name As String
        Public Schema As String
        Public IsView As Boolean
        Public Columns As New List(Of ColumnInfo)

        ''' <summary>The column whose name matches width-, kana- and case-insensitively; Nothing if none.</summary>
        Public Function FindColumn(ByVal name As String) As ColumnInfo
            For Each c As ColumnInfo In Columns
                If String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Dim key As String = SchemaInfo.Key(name)
            For Each c As ColumnInfo In Columns
                If SchemaInfo.Key(c.Name) = key Then Return c
            Next
            Return Nothing
        End Function
    End Class

    ''' <summary>
    ''' The names an SQLite connection can see: tables and views of main, temp and every attached file.
    ''' Jet treats full-width and half-width spellings (ＩＤ/ID, ｻｲｸﾙ/サイクル) as one name; Key gives that
    ''' comparison.
    ''' </summary>
    Friend Class SchemaInfo
        Public Tables As New List(Of TableInfo)

        Public Shared Function Key(ByVal name As String) As String
            If name Is Nothing Then Return ""
            Dim s As String = name.Normalize(NormalizationForm.FormKC).ToUpperInvariant()
            ' ひらがな → カタカナ (Jet ignores the kana type as well)
            Dim sb As New StringBuilder(s.Length)
            For Each ch As Char In s
                If ch >= ChrW(&H3041) AndAlso ch <= ChrW(&H3096) Then
                    sb.Append(ChrW(AscW(ch) + &H60))
                Else
                    sb.Append(ch)
                End If
            Next
            Return sb.ToString()
        End Function

        Public Shared Function Load(ByVal conn As SqliteConnection) As SchemaInfo
            Dim info As New SchemaInfo
            Dim schemas As New List(Of String)
            Using cmd As SqliteCommand = conn.CreateCommand()
                cmd.CommandText = "PRAGMA database_list"
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    While r.Read()
                        schemas.Add(CStr(r.GetValue(1)))
                    End While
                End Using
            End Using
            For Each sch As String In schemas
                Dim found As New List(Of TableInfo)
                Using cmd As SqliteCommand = conn.CreateCommand()
                    cmd.CommandText = "SELECT name, type FROM """ & sch & """.sqlite_master WHERE type IN ('table','view') AND name NOT LIKE 'sqlite_%'"
                    Using r As SqliteDataReader = cmd.ExecuteReader()
                        While r.Read()
                            found.Add(New TableInfo With {.Name = CStr(r.GetValue(0)), .Schema = sch, .IsView = (CStr(r.GetValue(1)) = "view")})
                        End While
                    End Using
                End Using
                For Each t As TableInfo In found
                    Try
                        Using cmd As SqliteCommand = conn.CreateCommand()
                            cmd.CommandText = "PRAGMA """ & sch & """.table_info(""" & t.Name.Replace("""", """""") & """)"
                            Using r As SqliteDataReader = cmd.ExecuteReader()
                                While r.Read()
                                    t.Columns.Add(New ColumnInfo With {.Name = CStr(r.GetValue(1)), .DeclType = If(IsDBNull(r.GetValue(2)), "", CStr(r.GetValue(2))), .Pk = CInt(r.GetValue(5))})
                                End While
                            End Using
                        End Using
                    Catch ex As SqliteException
                        ' A saved query over a table of another file cannot be described on its own.
                    End Try
                    info.Tables.Add(t)
                Next
            Next
            Return info
        End Function

        ''' <summary>The table or view of that name (exact spelling first, then Jet's width-insensitive match).</summary>
        Public Function FindTable(ByVal name As String) As TableInfo
            For Each t As TableInfo In Tables
                If String.Equals(t.Name, name, StringComparison.OrdinalIgnoreCase) Then Return t
            Next
            Dim k As String = Key(name)
            For Each t As TableInfo In Tables
                If Key(t.Name) = k Then Return t
            Next
            Return Nothing
        End Function
    End Class

    Friend Enum TokKind
        Word
        Ident
        Str
        Num
        Op
    End Enum

    Friend Class Tok
        Public Kind As TokKind
        Public Text As String
        ''' <summary>For Word and Ident: the name as written, without brackets.</summary>
        Public Name As String
        ''' <summary>An alias: emitted as written, never matched against the schema.</summary>
        Public Fixed As Boolean

        Public Sub New(ByVal kind As TokKind, ByVal text As String, Optional ByVal name As String = Nothing)
            Me.Kind = kind
            Me.Text = text
            Me.Name = name
        End Sub

        Public Function Is_(ByVal s As String) As Boolean
            Return (Kind = TokKind.Op OrElse Kind = TokKind.Word) AndAlso String.Equals(Text, s, StringComparison.OrdinalIgnoreCase)
        End Function

        Public ReadOnly Property IsName As Boolean
            Get
                Return Kind = TokKind.Ident OrElse (Kind = TokKind.Word AndAlso Not JetSql.IsKeyword(Text))
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Jet SQL → SQLite. What the program's SQL uses and SQLite reads otherwise (or not at all):
    ''' a bare table name or "Table WHERE ..." (ADO table command), DISTINCTROW, DELETE *, "strings",
    ''' #dates#, &amp; concatenation (Null as ""), IsNull(x), Left/Mid/Right, numbers glued to keywords
    ''' (12and), UPDATE T SET T.col, @@IDENTITY, width-insensitive names, Jet's result column names
    ''' (as written; Table.column for duplicates), ORDER BY on a column hidden by an alias, and Jet's
    ''' conversion of text values written to number and date columns. Format, Val and First are user
    ''' functions (JetFunctions).
    ''' </summary>
    Friend Class JetSql
        Public Sql As String
        ''' <summary>The one table a SELECT reads, for Recordset write-back; Nothing for joins and aggregates.</summary>
        Public SourceTable As TableInfo
        Public IsSelect As Boolean
        Public Bindings As New List(Of KeyValuePair(Of String, Object))

        ''' <summary>
        ''' TOP is only listed as a keyword and no pass rewrites it, so SELECT TOP n goes to SQLite
        ''' unchanged, and SQLite does not accept it; Jet returns the first n rows.
        ''' </summary>
        Private Shared ReadOnly Keywords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
            "SELECT", "FROM", "WHERE", "AND", "OR", "NOT", "AS", "ON", "JOIN", "INNER", "LEFT", "RIGHT", "OUTER",
            "FULL", "CROSS", "ORDER", "BY", "GROUP", "HAVING", "ASC", "DESC", "INSERT", "INTO", "VALUES", "UPDATE",
            "SET", "DELETE", "NULL", "IS", "IN", "LIKE", "BETWEEN", "DISTINCT", "DISTINCTROW", "ALL", "UNION",
            "CASE", "WHEN", "THEN", "ELSE", "END", "EXISTS", "LIMIT", "TOP", "CREATE", "DROP", "TABLE", "VIEW",
            "INDEX", "ALTER", "PRAGMA", "WITH", "ESCAPE", "COLLATE", "PRIMARY", "KEY", "DEFAULT"}

        Private Shared ReadOnly StatementWords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
            "SELECT", "INSERT", "UPDATE", "DELETE", "CREATE", "DROP", "ALTER", "PRAGMA", "WITH", "REPLACE",
            "BEGIN", "COMMIT", "ROLLBACK", "ATTACH", "DETACH", "VACUUM", "ANALYZE", "REINDEX", "SAVEPOINT", "RELEASE"}

        Public Shared Function IsKeyword(ByVal word As String) As Boolean
            Return Keywords.Contains(word)
        End Function

        Private toks As List(Of Tok)
        Private schema As SchemaInfo
        Private stmtTables As New List(Of TableInfo)

        ''' <summary>Rewrites one statement. parameters: a saved query's parameters by name (Jet: a name that is no column).</summary>
        Public Shared Function Rewrite(ByVal jet As String, ByVal schema As SchemaInfo, Optional ByVal parameters As IDictionary(Of String, Object) = Nothing) As JetSql
            Dim r As New JetSql
            r.schema = schema
            r.toks = Tokenize(jet)
            r.Run(parameters)
            Return r
        End Function

        '------------------------------------------------------------------ tokens
        Private Shared Function IsWordChar(ByVal c As Char) As Boolean
            Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "$"c OrElse (AscW(c) >= &H80 AndAlso Not Char.IsWhiteSpace(c))
        End Function

        Friend Shared Function Tokenize(ByVal s As String) As List(Of Tok)
            Dim list As New List(Of Tok)
            Dim i As Integer = 0
            Dim n As Integer = s.Length
            Do While i < n
                Dim c As Char = s(i)
                If Char.IsWhiteSpace(c) Then
                    i += 1
                ElseIf c = "'"c OrElse c = """"c Then
                    ' Jet takes both quotes for strings; a doubled quote stands for itself.
                    Dim sb As New StringBuilder()
                    ' An unclosed quote takes the rest of the text as the string here, and an
                    ' unclosed [ below likewise runs to the end, where Jet rejects the statement.
                    Dim j As Integer = i + 1
                    Do While j < n
                        If s(j) = c Then
                            If j + 1 < n AndAlso s(j + 1) = c Then
                                sb.Append(c)
                                j += 2
                                Continue Do
                            End If
                            Exit Do
                        End If
                        sb.Append(s(j))
                        j += 1
                    Loop
                    list.Add(New Tok(TokKind.Str, Quote(sb.ToString()), sb.ToString()))
                    i = j + 1
                ElseIf c = "["c Then
                    Dim j As Integer = s.IndexOf("]"c, i + 1)
                    If j < 0 Then j = n
                    Dim name As String = s.Substring(i + 1, j - i - 1)
                    list.Add(New Tok(TokKind.Ident, "[" & name & "]", name))
                    i = j + 1
                ElseIf c = "#"c AndAlso s.IndexOf("#"c, i + 1) > 0 Then
                    Dim j As Integer = s.IndexOf("#"c, i + 1)
                    Dim d As DateTime
                    If ParseJetDate(s.Substring(i + 1, j - i - 1), d) Then
                        list.Add(New Tok(TokKind.Str, Quote(DateText(d)), DateText(d)))
                        i = j + 1
                    Else
                        list.Add(New Tok(TokKind.Op, "#"))
                        i += 1
                    End If
                ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(s(i + 1))) Then
                    Dim j As Integer = i
                    Do While j < n AndAlso (Char.IsDigit(s(j)) OrElse s(j) = "."c)
                        j += 1
                    Loop
                    If j < n AndAlso (s(j) = "e"c OrElse s(j) = "E"c) AndAlso j + 1 < n AndAlso (Char.IsDigit(s(j + 1)) OrElse ((s(j + 1) = "+"c OrElse s(j + 1) = "-"c) AndAlso j + 2 < n AndAlso Char.IsDigit(s(j + 2)))) Then
                        j += 2
                        Do While j < n AndAlso Char.IsDigit(s(j))
                            j += 1
                        Loop
                    End If
                    ' "12and": the number ends here and the word is a token of its own.
                    list.Add(New Tok(TokKind.Num, s.Substring(i, j - i)))
                    i = j
                ElseIf c = "@"c AndAlso i + 1 < n AndAlso s(i + 1) = "@"c Then
                    Dim j As Integer = i + 2
                    Do While j < n AndAlso IsWordChar(s(j))
                        j += 1
                    Loop
                    list.Add(New Tok(TokKind.Word, s.Substring(i, j - i), s.Substring(i, j - i)))
                    i = j
                ElseIf IsWordChar(c) Then
                    Dim j As Integer = i
                    Do While j < n AndAlso IsWordChar(s(j))
                        j += 1
                    Loop
                    Dim w As String = s.Substring(i, j - i)
                    list.Add(New Tok(TokKind.Word, w, w))
                    i = j
                Else
                    Dim two As String = If(i + 1 < n, s.Substring(i, 2), "")
                    If two = "<>" OrElse two = "<=" OrElse two = ">=" OrElse two = "||" OrElse two = "!=" OrElse two = "==" Then
                        list.Add(New Tok(TokKind.Op, two))
                        i += 2
                    Else
                        list.Add(New Tok(TokKind.Op, c.ToString()))
                        i += 1
                    End If
                End If
            Loop
            Return list
        End Function

        Friend Shared Function Quote(ByVal value As String) As String
            Return "'" & value.Replace("'", "''") & "'"
        End Function

        Friend Shared Function QuoteIdent(ByVal name As String) As String
            Return """" & name.Replace("""", """""") & """"
        End Function

        ''' <summary>The one text form every date is stored in.</summary>
        Friend Shared Function DateText(ByVal d As DateTime) As String
            Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        End Function

        ''' <summary>A date as Jet gives it as text (the Japanese short date, with the time when it has one).</summary>
        Friend Shared Function DisplayDate(ByVal d As DateTime) As String
            Return If(d.TimeOfDay = TimeSpan.Zero, d.ToString("yyyy/MM/dd", CultureInfo.InvariantCulture), d.ToString("yyyy/MM/dd H:mm:ss", CultureInfo.InvariantCulture))
        End Function

        Private Shared ReadOnly DateRx As New Regex("^\s*(\d{1,4})[/\-.](\d{1,2})[/\-.](\d{1,4})(?:\s+(\d{1,2}):(\d{1,2})(?::(\d{1,2}))?\s*(AM|PM|午前|午後)?)?\s*$", RegexOptions.IgnoreCase)
        Private Shared ReadOnly TimeRx As New Regex("^\s*(\d{1,2}):(\d{1,2})(?::(\d{1,2}))?\s*$")

        ''' <summary>A Jet date literal or date text: y/m/d when the first part has four digits, else m/d/y (Jet).</summary>
        Friend Shared Function ParseJetDate(ByVal text As String, ByRef d As DateTime) As Boolean
            Dim m As Match = DateRx.Match(text)
            If Not m.Success Then
                Dim t As Match = TimeRx.Match(text)
                If Not t.Success Then Return False
                d = New DateTime(1899, 12, 30, CInt(t.Groups(1).Value), CInt(t.Groups(2).Value), If(t.Groups(3).Success, CInt(t.Groups(3).Value), 0))
                Return True
            End If
            Dim a As Integer = CInt(m.Groups(1).Value), b As Integer = CInt(m.Groups(2).Value), c As Integer = CInt(m.Groups(3).Value)
            Dim y, mo, dd As Integer
            If m.Groups(1).Value.Length >= 3 Then
                y = a : mo = b : dd = c
            Else
                mo = a : dd = b : y = c
                If m.Groups(3).Value.Length <= 2 Then y += If(y < 30, 2000, 1900)
            End If
            Dim h As Integer = 0, mi As Integer = 0, sec As Integer = 0
            If m.Groups(4).Success Then
                h = CInt(m.Groups(4).Value) : mi = CInt(m.Groups(5).Value)
                If m.Groups(6).Success Then sec = CInt(m.Groups(6).Value)
                Dim ap As String = m.Groups(7).Value.ToUpperInvariant()
                If (ap = "PM" OrElse ap = "午後") AndAlso h < 12 Then h += 12
                If (ap = "AM" OrElse ap = "午前") AndAlso h = 12 Then h = 0
            End If
            Try
                d = New DateTime(y, mo, dd, h, mi, sec)
                Return True
            Catch ex As ArgumentOutOfRangeException
                Return False
            End Try
        End Function

        '------------------------------------------------------------------ helpers on the token list
        Private Function T(ByVal i As Integer) As Tok
            If i < 0 OrElse i >= toks.Count Then Return Nothing
            Return toks(i)
        End Function

        Private Function TIs(ByVal i As Integer, ByVal s As String) As Boolean
            Dim k As Tok = T(i)
            Return k IsNot Nothing AndAlso k.Is_(s)
        End Function

        ''' <summary>Index of the bracket that closes the one at i (either direction).</summary>
        Private Function Match(ByVal i As Integer) As Integer
            Dim depth As Integer = 0
            If TIs(i, "(") Then
                For j As Integer = i To toks.Count - 1
                    If TIs(j, "(") Then depth += 1
                    If TIs(j, ")") Then depth -= 1
                    If depth = 0 Then Return j
                Next
                Return toks.Count - 1
            Else
                For j As Integer = i To 0 Step -1
                    If TIs(j, ")") Then depth += 1
                    If TIs(j, "(") Then depth -= 1
                    If depth = 0 Then Return j
                Next
                Return 0
            End If
        End Function

        ''' <summary>The arguments of a call whose "(" is at open, as token ranges.</summary>
        Private Function Args(ByVal open As Integer) As List(Of List(Of Tok))
            Dim close As Integer = Match(open)
            Dim result As New List(Of List(Of Tok))
            Dim cur As New List(Of Tok)
            Dim depth As Integer = 0
            For j As Integer = open + 1 To close - 1
                Dim k As Tok = toks(j)
                If k.Is_("(") Then depth += 1
                If k.Is_(")") Then depth -= 1
                If depth = 0 AndAlso k.Is_(",") Then
                    result.Add(cur)
                    cur = New List(Of Tok)
                Else
                    cur.Add(k)
                End If
            Next
            If cur.Count > 0 OrElse result.Count > 0 Then result.Add(cur)
            Return result
        End Function

        ''' <summary>A function name: a word before "(" (INSERT INTO T (...) names a table).</summary>
        Private Function IsCall(ByVal i As Integer) As Boolean
            Return toks(i).Kind = TokKind.Word AndAlso TIs(i + 1, "(") AndAlso Not TIs(i - 1, "INTO")
        End Function

        Private Shared Function Op(ByVal s As String) As Tok
            Return New Tok(TokKind.Op, s)
        End Function

        Private Shared Function Wd(ByVal s As String) As Tok
            Return New Tok(TokKind.Word, s, s)
        End Function

        '------------------------------------------------------------------ the passes
        Private Sub Run(ByVal parameters As IDictionary(Of String, Object))
            If toks.Count = 0 Then
                Sql = ""
                Return
            End If
            ' ADO's table command: "Table" or "Table WHERE ..."
            If toks(0).Kind = TokKind.Ident OrElse (toks(0).Kind = TokKind.Word AndAlso Not StatementWords.Contains(toks(0).Text)) Then
                toks.InsertRange(0, {Wd("SELECT"), Op("*"), Wd("FROM")})
            End If
            IsSelect = toks(0).Is_("SELECT") OrElse toks(0).Is_("WITH") OrElse toks(0).Is_("(") OrElse toks(0).Is_("PRAGMA")

            For i As Integer = toks.Count - 1 To 0 Step -1
                If toks(i).Is_("DISTINCTROW") Then toks.RemoveAt(i)
            Next
            If toks(0).Is_("DELETE") AndAlso TIs(1, "*") Then toks.RemoveAt(1)
            If toks(0).Is_("DELETE") AndAlso T(1) IsNot Nothing AndAlso T(1).IsName AndAlso TIs(2, ".") AndAlso TIs(3, "*") Then toks.RemoveRange(1, 3)

            ' Jet functions SQLite lacks or reads otherwise; innermost last-first so nesting works.
            For i As Integer = toks.Count - 2 To 0 Step -1
                If toks(i).Kind = TokKind.Word AndAlso TIs(i + 1, "(") Then RewriteCall(i)
            Next
            For i As Integer = 0 To toks.Count - 1
                If toks(i).Kind = TokKind.Word AndAlso toks(i).Text.ToUpperInvariant() = "@@IDENTITY" Then
                    toks(i) = Wd("last_insert_rowid")
                    toks.InsertRange(i + 1, {Op("("), Op(")")})
                End If
            Next
            RewriteConcat()
            If toks(0).Is_("UPDATE") Then UnqualifySetTargets()

            CollectTables()
            Dim selects As New List(Of Integer)
            For i As Integer = 0 To toks.Count - 1
                If toks(i).Is_("SELECT") Then selects.Add(i)
            Next
            ' Aliases are added last-first so the indexes of earlier SELECTs stay valid.
            For s As Integer = selects.Count - 1 To 0 Step -1
                NameResultColumns(selects(s))
            Next
            CanonicalNames(parameters)
            If toks(0).Is_("INSERT") Then ConvertInsertValues()
            If toks(0).Is_("UPDATE") Then ConvertSetValues()
            If IsSelect Then FindSourceTable()
            Sql = Emit(toks)
        End Sub

        Private Sub RewriteCall(ByVal i As Integer)
            Dim name As String = toks(i).Text.ToUpperInvariant()
            Dim open As Integer = i + 1
            Dim close As Integer = Match(open)
            Dim a As List(Of List(Of Tok)) = Args(open)
            Dim repl As New List(Of Tok)
            Select Case name
                ' The rewritten IsNull becomes (x IS NULL), which SQLite gives as 1 or 0, whereas
                ' Jet's IsNull gives True as -1, so SQL that compares the result with -1 behaves
                ' differently in this stub.
                Case "ISNULL"
                    If a.Count <> 1 Then Return
                    repl.Add(Op("(")) : repl.Add(Op("(")) : repl.AddRange(a(0)) : repl.Add(Op(")"))
                    repl.Add(Wd("IS")) : repl.Add(Wd("NULL")) : repl.Add(Op(")"))
                Case "LEFT"
                    If a.Count <> 2 Then Return
                    repl.Add(Wd("substr")) : repl.Add(Op("(")) : repl.AddRange(a(0)) : repl.Add(Op(","))
                    repl.Add(New Tok(TokKind.Num, "1")) : repl.Add(Op(",")) : repl.AddRange(a(1)) : repl.Add(Op(")"))
                Case "RIGHT"
                    If a.Count <> 2 Then Return
                    repl.Add(Wd("substr")) : repl.Add(Op("(")) : repl.AddRange(a(0)) : repl.Add(Op(","))
                    repl.Add(Op("-")) : repl.Add(Op("(")) : repl.AddRange(a(1)) : repl.Add(Op(")")) : repl.Add(Op(")"))
                Case "MID"
                    toks(i) = Wd("substr")
                    Return
                Case "NZ"
                    If a.Count = 1 Then
                        toks.Insert(close, Op(","))
                        toks.Insert(close + 1, New Tok(TokKind.Str, "''", ""))
                    End If
                    toks(i) = Wd("ifnull")
                    Return
                Case Else
                    Return
            End Select
            toks.RemoveRange(i, close - i + 1)
            toks.InsertRange(i, repl)
        End Sub

        ''' <summary>Jet's &amp; joins text and takes Null as ""; SQLite's || gives Null, its &amp; is a bit AND.</summary>
        Private Sub RewriteConcat()
            Dim k As Integer = toks.FindIndex(Function(x) x.Is_("&"))
            Do While k > 0
                ' left operand
                Dim ls As Integer = k - 1
                If TIs(ls, ")") Then
                    ls = Match(ls)
                    If T(ls - 1) IsNot Nothing AndAlso T(ls - 1).Kind = TokKind.Word AndAlso Not IsKeyword(T(ls - 1).Text) Then ls -= 1
                Else
                    Do While TIs(ls - 1, ".") AndAlso T(ls - 2) IsNot Nothing AndAlso T(ls - 2).IsName
                        ls -= 2
                    Loop
                End If
                ' right operand
                Dim re As Integer = k + 1
                If TIs(re, "(") Then
                    re = Match(re)
                ElseIf T(re) IsNot Nothing AndAlso T(re).Kind = TokKind.Word AndAlso TIs(re + 1, "(") Then
                    re = Match(re + 1)
                Else
                    Do While TIs(re + 1, ".") AndAlso T(re + 2) IsNot Nothing AndAlso T(re + 2).IsName
                        re += 2
                    Loop
                End If
                If re >= toks.Count Then re = toks.Count - 1
                Dim left As List(Of Tok) = toks.GetRange(ls, k - ls)
                Dim right As List(Of Tok) = toks.GetRange(k + 1, re - k)
                Dim repl As New List(Of Tok)
                ' Both operands are wrapped in ifnull, so Null & Null gives '' here, while Jet
                ' gives Null; with only one side Null, both give the other side's text.
                repl.Add(Wd("ifnull")) : repl.Add(Op("(")) : repl.AddRange(left) : repl.Add(Op(",")) : repl.Add(New Tok(TokKind.Str, "''", "")) : repl.Add(Op(")"))
                repl.Add(Op("||"))
                repl.Add(Wd("ifnull")) : repl.Add(Op("(")) : repl.AddRange(right) : repl.Add(Op(",")) : repl.Add(New Tok(TokKind.Str, "''", "")) : repl.Add(Op(")"))
                toks.RemoveRange(ls, re - ls + 1)
                toks.InsertRange(ls, repl)
                k = toks.FindIndex(Function(x) x.Is_("&"))
            Loop
        End Sub

        ''' <summary>UPDATE T SET T.col = ...: SQLite takes no qualifier on a SET target.</summary>
        Private Sub UnqualifySetTargets()
            Dim i As Integer = toks.FindIndex(Function(x) x.Is_("SET"))
            If i < 0 Then Return
            Dim depth As Integer = 0
            Dim atTarget As Boolean = True
            Dim j As Integer = i + 1
            Do While j < toks.Count
                Dim k As Tok = toks(j)
                If depth = 0 AndAlso k.Is_("WHERE") Then Exit Do
                If atTarget AndAlso k.IsName AndAlso TIs(j + 1, ".") AndAlso T(j + 2) IsNot Nothing AndAlso T(j + 2).IsName Then
                    toks.RemoveRange(j, 2)
                End If
                atTarget = False
                If k.Is_("(") Then depth += 1
                If k.Is_(")") Then depth -= 1
                If depth = 0 AndAlso k.Is_(",") Then atTarget = True
                j += 1
            Loop
        End Sub

        ''' <summary>The tables and views the statement names, so that its column names are looked up there first.</summary>
        Private Sub CollectTables()
            For i As Integer = 0 To toks.Count - 1
                Dim k As Tok = toks(i)
                If Not k.IsName OrElse TIs(i - 1, ".") OrElse IsCall(i) Then Continue For
                Dim t As TableInfo = schema.FindTable(k.Name)
                If t IsNot Nothing AndAlso Not stmtTables.Contains(t) Then stmtTables.Add(t)
            Next
        End Sub

        ''' <summary>
        ''' Jet names a result column as the query writes it (ソート順D, not the stored ソート順Ｄ) and a
        ''' column that comes twice as Table.column (CS預金種目_1.内容); grids and reports bind by these names.
        ''' Also: ORDER BY means the table's column where an alias of the same name hides it (Jet has no
        ''' aliases in ORDER BY).
        ''' </summary>
        Private Sub NameResultColumns(ByVal sel As Integer)
            Dim depth As Integer = 0
            Dim i As Integer = sel + 1
            If TIs(i, "DISTINCT") OrElse TIs(i, "ALL") Then i += 1
            Dim items As New List(Of Integer())
            Dim start As Integer = i
            Dim listEnd As Integer = toks.Count
            Do While i < toks.Count
                Dim k As Tok = toks(i)
                If k.Is_("(") Then depth += 1
                If k.Is_(")") Then
                    If depth = 0 Then
                        listEnd = i
                        Exit Do
                    End If
                    depth -= 1
                End If
                If depth = 0 AndAlso (k.Is_("FROM") OrElse k.Is_("UNION") OrElse k.Is_(";")) Then
                    listEnd = i
                    Exit Do
                End If
                If depth = 0 AndAlso k.Is_(",") Then
                    items.Add({start, i - 1})
                    start = i + 1
                End If
                i += 1
            Loop
            If start <= listEnd - 1 Then items.Add({start, listEnd - 1})

            Dim names(items.Count - 1) As String
            Dim quals(items.Count - 1) As String
            Dim isRef(items.Count - 1) As Boolean
            Dim aliases As New Dictionary(Of String, Integer)
            For n As Integer = 0 To items.Count - 1
                Dim a As Integer = items(n)(0), b As Integer = items(n)(1)
                Dim asAt As Integer = -1
                Dim d As Integer = 0
                For j As Integer = a To b
                    If TIs(j, "(") Then d += 1
                    If TIs(j, ")") Then d -= 1
                    If d = 0 AndAlso TIs(j, "AS") Then asAt = j
                Next
                If asAt >= 0 AndAlso asAt < b Then
                    For j As Integer = asAt + 1 To b
                        toks(j).Fixed = True
                    Next
                    names(n) = If(toks(b).Name, toks(b).Text)
                    aliases(SchemaInfo.Key(names(n))) = n
                ElseIf a = b AndAlso toks(a).IsName Then
                    names(n) = toks(a).Name
                    isRef(n) = True
                ElseIf b = a + 2 AndAlso toks(a).IsName AndAlso TIs(a + 1, ".") AndAlso toks(b).IsName Then
                    names(n) = toks(b).Name
                    quals(n) = toks(a).Name
                    isRef(n) = True
                End If
            Next
            ' Columns that come more than once are named Table.column.
            Dim counts As New Dictionary(Of String, Integer)
            For n As Integer = 0 To items.Count - 1
                If names(n) Is Nothing Then Continue For
                Dim k As String = SchemaInfo.Key(names(n))
                counts(k) = If(counts.ContainsKey(k), counts(k), 0) + 1
            Next
            For n As Integer = 0 To items.Count - 1
                If isRef(n) AndAlso quals(n) IsNot Nothing AndAlso counts(SchemaInfo.Key(names(n))) > 1 Then names(n) = quals(n) & "." & names(n)
            Next

            ' ORDER BY at this level: a bare name that an alias hides is the table's column.
            Dim ob As Integer = -1
            depth = 0
            For j As Integer = listEnd To toks.Count - 1
                If TIs(j, "(") Then depth += 1
                If TIs(j, ")") Then
                    If depth = 0 Then Exit For
                    depth -= 1
                End If
                If depth = 0 AndAlso TIs(j, "ORDER") AndAlso TIs(j + 1, "BY") Then ob = j + 2
            Next
            If ob > 0 Then
                For j As Integer = toks.Count - 1 To ob Step -1
                    Dim k As Tok = toks(j)
                    If Not k.IsName OrElse TIs(j - 1, ".") OrElse TIs(j + 1, ".") OrElse TIs(j + 1, "(") Then Continue For
                    Dim n As Integer
                    If Not aliases.TryGetValue(SchemaInfo.Key(k.Name), n) Then Continue For
                    For Each t As TableInfo In stmtTables
                        If t.FindColumn(k.Name) IsNot Nothing Then
                            toks.InsertRange(j, {New Tok(TokKind.Ident, "[" & t.Name & "]", t.Name), Op(".")})
                            Exit For
                        End If
                    Next
                Next
            End If

            For n As Integer = items.Count - 1 To 0 Step -1
                If isRef(n) Then
                    Dim aliasTok As New Tok(TokKind.Ident, QuoteIdent(names(n)), names(n))
                    aliasTok.Fixed = True
                    toks.InsertRange(items(n)(1) + 1, {Wd("AS"), aliasTok})
                End If
            Next
        End Sub

        ''' <summary>
        ''' Each name is written as stored when the query spells it in another width (ＰＣ件数/PC件数,
        ''' ﾌｧｲﾙ制御ﾌｧｲﾙ名TBL); a name that is no table or column and is a parameter of a saved query
        ''' becomes a bound parameter.
        ''' </summary>
        Private Sub CanonicalNames(ByVal parameters As IDictionary(Of String, Object))
            For i As Integer = 0 To toks.Count - 1
                Dim k As Tok = toks(i)
                If Not k.IsName OrElse k.Fixed OrElse IsCall(i) Then Continue For
                If k.Kind = TokKind.Word AndAlso k.Text.StartsWith("@") Then Continue For
                Dim canon As String = Nothing
                Dim qualified As Boolean = TIs(i - 1, ".")
                If qualified Then
                    Dim q As Tok = T(i - 2)
                    Dim qt As TableInfo = If(q IsNot Nothing, schema.FindTable(q.Name), Nothing)
                    If qt IsNot Nothing Then
                        Dim c As ColumnInfo = qt.FindColumn(k.Name)
                        If c IsNot Nothing Then canon = c.Name
                    Else
                        canon = FindColumnName(k.Name)
                    End If
                Else
                    Dim tbl As TableInfo = If(TIs(i + 1, "."), schema.FindTable(k.Name), Nothing)
                    If tbl IsNot Nothing Then
                        canon = tbl.Name
                    Else
                        canon = FindColumnName(k.Name)
                        If canon Is Nothing Then
                            tbl = schema.FindTable(k.Name)
                            If tbl IsNot Nothing Then canon = tbl.Name
                        End If
                    End If
                End If
                If canon Is Nothing Then
                    If parameters IsNot Nothing AndAlso Not qualified Then
                        For Each p As KeyValuePair(Of String, Object) In parameters
                            If String.Equals(p.Key, k.Name, StringComparison.OrdinalIgnoreCase) Then
                                Dim pn As String = "@p" & Bindings.Count
                                Bindings.Add(New KeyValuePair(Of String, Object)(pn, p.Value))
                                toks(i) = New Tok(TokKind.Word, pn, pn)
                                Exit For
                            End If
                        Next
                    End If
                ElseIf canon <> k.Name Then
                    toks(i) = New Tok(TokKind.Ident, "[" & canon & "]", canon)
                End If
            Next
        End Sub

        Private Function FindColumnName(ByVal name As String) As String
            For Each t As TableInfo In stmtTables
                For Each c As ColumnInfo In t.Columns
                    If String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase) Then Return c.Name
                Next
            Next
            For Each t As TableInfo In stmtTables
                Dim c As ColumnInfo = t.FindColumn(name)
                If c IsNot Nothing Then Return c.Name
            Next
            Return Nothing
        End Function

        ''' <summary>The declared type of a column of the statement's table, for Jet's conversions on write.</summary>
        Private Shared Function TypeClass(ByVal c As ColumnInfo) As String
            If c Is Nothing Then Return "TEXT"
            Dim d As String = c.DeclType.ToUpperInvariant()
            If d.Contains("DATE") OrElse d.Contains("TIME") Then Return "DATE"
            If d.Contains("INT") OrElse d.Contains("CURRENCY") OrElse d.Contains("DEC") OrElse d.Contains("NUM") OrElse d.Contains("REAL") OrElse d.Contains("DOUB") OrElse d.Contains("FLOA") OrElse d.Contains("MONEY") Then Return "NUMBER"
            Return "TEXT"
        End Function

        ''' <summary>
        ''' Jet converts a text value written to a number or date column: "" becomes Null, "2024/3/5" a date.
        ''' SQLite would keep the text as it is.
        ''' </summary>
        Private Function ConvertLiteral(ByVal k As Tok, ByVal c As ColumnInfo) As Tok
            If k.Kind <> TokKind.Str Then Return k
            Dim tc As String = TypeClass(c)
            If tc = "TEXT" Then Return k
            If k.Name.Trim() = "" Then Return Wd("NULL")
            If tc = "DATE" Then
                Dim d As DateTime
                If ParseJetDate(k.Name, d) Then Return New Tok(TokKind.Str, Quote(DateText(d)), DateText(d))
            End If
            Return k
        End Function

        Private Sub ConvertInsertValues()
            If stmtTables.Count = 0 Then Return
            Dim tbl As TableInfo = schema.FindTable(If(T(2) IsNot Nothing, T(2).Name, ""))
            If tbl Is Nothing OrElse Not TIs(3, "(") Then Return
            Dim cols As List(Of List(Of Tok)) = Args(3)
            Dim v As Integer = Match(3) + 1
            If Not TIs(v, "VALUES") OrElse Not TIs(v + 1, "(") Then Return
            Dim close As Integer = Match(v + 1)
            Dim n As Integer = 0
            Dim depth As Integer = 0
            Dim first As Integer = v + 2
            For j As Integer = v + 2 To close
                If TIs(j, "(") Then depth += 1
                If TIs(j, ")") Then depth -= 1
                If (depth = 0 AndAlso TIs(j, ",")) OrElse j = close Then
                    If j - first = 1 AndAlso n < cols.Count AndAlso cols(n).Count = 1 Then
                        toks(first) = ConvertLiteral(toks(first), tbl.FindColumn(cols(n)(0).Name))
                    End If
                    n += 1
                    first = j + 1
                End If
            Next
        End Sub

        Private Sub ConvertSetValues()
            Dim tbl As TableInfo = schema.FindTable(If(T(1) IsNot Nothing, T(1).Name, ""))
            Dim i As Integer = toks.FindIndex(Function(x) x.Is_("SET"))
            If tbl Is Nothing OrElse i < 0 Then Return
            For j As Integer = i + 1 To toks.Count - 3
                If toks(j).Is_("WHERE") Then Exit For
                If toks(j).IsName AndAlso TIs(j + 1, "=") AndAlso toks(j + 2).Kind = TokKind.Str AndAlso (TIs(j + 3, ",") OrElse TIs(j + 3, "WHERE") OrElse j + 3 >= toks.Count) AndAlso (TIs(j - 1, "SET") OrElse TIs(j - 1, ",")) Then
                    toks(j + 2) = ConvertLiteral(toks(j + 2), tbl.FindColumn(toks(j).Name))
                End If
            Next
        End Sub

        ''' <summary>SELECT ... FROM one table (no join, group or union): the table Recordset.Update writes to.</summary>
        Private Sub FindSourceTable()
            If Not toks(0).Is_("SELECT") Then Return
            Dim f As Integer = -1
            Dim depth As Integer = 0
            For j As Integer = 0 To toks.Count - 1
                If TIs(j, "(") Then depth += 1
                If TIs(j, ")") Then depth -= 1
                If depth = 0 AndAlso (TIs(j, "GROUP") OrElse TIs(j, "UNION") OrElse TIs(j, "DISTINCT")) Then Return
                If depth = 0 AndAlso TIs(j, "FROM") AndAlso f < 0 Then f = j
            Next
            If f < 0 OrElse T(f + 1) Is Nothing OrElse Not T(f + 1).IsName Then Return
            Dim nxt As Tok = T(f + 2)
            If nxt Is Nothing OrElse nxt.Is_("WHERE") OrElse nxt.Is_("ORDER") OrElse nxt.Is_(";") Then
                Dim tbl As TableInfo = schema.FindTable(T(f + 1).Name)
                If tbl IsNot Nothing AndAlso Not tbl.IsView Then SourceTable = tbl
            End If
        End Sub

        Friend Shared Function Emit(ByVal list As List(Of Tok)) As String
            Dim sb As New StringBuilder()
            For i As Integer = 0 To list.Count - 1
                Dim k As Tok = list(i)
                If i > 0 Then
                    Dim p As Tok = list(i - 1)
                    If Not (k.Is_(".") OrElse p.Is_(".") OrElse p.Is_("(") OrElse k.Is_(")") OrElse k.Is_(",")) Then sb.Append(" "c)
                End If
                sb.Append(k.Text)
            Next
            Return sb.ToString()
        End Function
    End Class
End Namespace
