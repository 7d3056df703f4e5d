' Stand-in for the maker's DB wrapper (FTRLibrary.PCBank.FBWCommon.DB), part 2 of 4: Recordset and Field.
' A Recordset holds the whole result of a query in a DataTable (DataSource, bound to the grids); its cursor
' walks the table's DefaultView, so Sort, RecordPostion and Find agree with the grid rows. Update and Delete
' write the current row back to the one table the query read, in the Database's open transaction.
Option Strict Off
Option Explicit On

Imports System.Globalization
Imports Mono.Data.Sqlite

Namespace Global.FTRLibrary.PCBank.FBWCommon.DB

    Public Class Recordset
        Private mo_DB As Database
        Private mo_Query As JetSql
        Private mo_Source As TableInfo
        Private mo_Table As DataTable
        Private mo_Row As DataRow
        Private mi_Pos As Integer
        Private mi_NewNo As Integer

        Public Sub New()
            mo_Table = New DataTable()
        End Sub

        Friend Sub New(ByVal db As Database, ByVal q As JetSql)
            mo_DB = db
            mo_Query = q
            mo_Source = q.SourceTable
            mo_Table = New DataTable()
            Requery()
        End Sub

        ''' <summary>The rows as a DataTable; the same instance across Requery. Set: a recordset over rows made elsewhere.</summary>
        Public Property DataSource As DataTable
            Get
                Return mo_Table
            End Get
            Set(ByVal value As DataTable)
                mo_Table = value
                Position = 0
            End Set
        End Property

        Private ReadOnly Property View As DataView
            Get
                Return mo_Table.DefaultView
            End Get
        End Property

        '------------------------------------------------------------------ cursor
        Public ReadOnly Property RecordCount As Integer
            Get
                Return View.Count
            End Get
        End Property

        Public ReadOnly Property EOF As Boolean
            Get
                Return Position >= View.Count
            End Get
        End Property

        Public ReadOnly Property BOF As Boolean
            Get
                Return Position < 0
            End Get
        End Property

        ''' <summary>Index of the current row in the current sort order; the index of the grid row, too.</summary>
        Private Property Position As Integer
            Get
                Dim v As DataView = View
                If mo_Row Is Nothing Then Return mi_Pos
                If mi_Pos >= 0 AndAlso mi_Pos < v.Count AndAlso v(mi_Pos).Row Is mo_Row Then Return mi_Pos
                For i As Integer = 0 To v.Count - 1
                    If v(i).Row Is mo_Row Then
                        mi_Pos = i
                        Return i
                    End If
                Next
                ' the row has left the view (deleted): the position stays where it was
                mo_Row = Nothing
                Return mi_Pos
            End Get
            Set(ByVal value As Integer)
                Dim v As DataView = View
                If value < 0 Then value = -1
                If value > v.Count Then value = v.Count
                mi_Pos = value
                mo_Row = If(value >= 0 AndAlso value < v.Count, v(value).Row, Nothing)
            End Set
        End Property

        Public Property RecordPostion As Integer
            Get
                Return Position
            End Get
            Set(ByVal value As Integer)
                Position = value
            End Set
        End Property

        Public Sub MoveFirst()
            Position = 0
        End Sub

        Public Sub MoveLast()
            Position = View.Count - 1
            If View.Count = 0 Then Position = 0
        End Sub

        Public Sub MoveNext()
            Position = Position + 1
        End Sub

        Public Sub MovePrevious()
            Position = Position - 1
        End Sub

        ''' <summary>
        ''' Moves to the next row that meets criteria (a DataColumn expression: "HEAD_ID=12",
        ''' "データ日付=#03/05/2024# and 委託者コード='X'", "受取人名ソートカナ like 'ABC%'").
        ''' skip 0 searches from the first row (the last one backward), skip 1 from the row after (before) the current one.
        ''' Returns the row's index; nothing found leaves the cursor at EOF and returns RecordCount.
        ''' </summary>
        Public Function Find(ByVal criteria As String, Optional ByVal skip As Integer = 0, Optional ByVal direction As FTRLibrary.mdlEnum.SearchDirectionEnum = FTRLibrary.mdlEnum.SearchDirectionEnum.adSearchForward) As Integer
            Dim hits As New HashSet(Of DataRow)(mo_Table.Select(criteria))
            Dim v As DataView = View
            Dim back As Boolean = (direction = FTRLibrary.mdlEnum.SearchDirectionEnum.adSearchBackward)
            Dim i As Integer
            If skip = 0 Then
                i = If(back, v.Count - 1, 0)
            Else
                i = Position + If(back, -skip, skip)
            End If
            Do While i >= 0 AndAlso i < v.Count
                If hits.Contains(v(i).Row) Then
                    Position = i
                    Return i
                End If
                i += If(back, -1, 1)
            Loop
            Position = v.Count
            Return v.Count
        End Function

        ''' <summary>DataView sort ("[c1],[c2]"); the cursor goes to the first row.</summary>
        Public Property Sort As String
            Get
                Return View.Sort
            End Get
            Set(ByVal value As String)
                View.Sort = value
                Position = 0
            End Set
        End Property

        '------------------------------------------------------------------ fields
        Public ReadOnly Property Fields(ByVal index As Object) As Field
            Get
                Return New Field(Me, Column(index))
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Object) As Field
            Get
                Return Fields(index)
            End Get
        End Property

        Private Function Column(ByVal index As Object) As DataColumn
            Dim c As DataColumn = TryColumn(index)
            If c Is Nothing Then Throw New IndexOutOfRangeException("項目が見つかりません: " & CStr(index))
            Return c
        End Function

        Private Function TryColumn(ByVal index As Object) As DataColumn
            Dim c As DataColumn
            If TypeOf index Is String Then
                ' DataTable finds names case-, width- and kana-insensitively, as Jet does.
                c = mo_Table.Columns(CStr(index))
                If c Is Nothing Then
                    Dim k As String = SchemaInfo.Key(CStr(index))
                    For Each dc As DataColumn In mo_Table.Columns
                        If SchemaInfo.Key(dc.ColumnName) = k Then Return dc
                    Next
                End If
            Else
                Dim n As Integer = CInt(index)
                c = If(n >= 0 AndAlso n < mo_Table.Columns.Count, mo_Table.Columns(n), Nothing)
            End If
            Return c
        End Function

        Friend Function CurrentRow() As DataRow
            Dim p As Integer = Position
            If p < 0 OrElse p >= View.Count Then Throw New InvalidOperationException("BOF または EOF が True になっているか、現在のレコードが削除されています。")
            Return View(p).Row
        End Function

        '------------------------------------------------------------------ reading
        ''' <summary>Runs the query again and refills the same DataTable (Sort kept); the cursor goes to the first row.</summary>
        Public Sub Requery()
            If mo_DB Is Nothing Then Return
            Using cmd As SqliteCommand = mo_DB.NewCommand(mo_Query)
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    Fill(mo_Table, r)
                End Using
            End Using
            Position = 0
        End Sub

        ''' <summary>
        ''' Reads every row. A column's type comes from its declared type (INTEGER, CURRENCY, DATETIME, TEXT,
        ''' BLOB) or, for an expression, from its values; dates are stored as 'yyyy-MM-dd HH:mm:ss' text.
        ''' </summary>
        Friend Shared Sub Fill(ByVal table As DataTable, ByVal r As SqliteDataReader)
            Dim n As Integer = r.FieldCount
            Dim rows As New List(Of Object())
            While r.Read()
                Dim vals(n - 1) As Object
                For i As Integer = 0 To n - 1
                    vals(i) = ReadValue(r, i)
                Next
                rows.Add(vals)
            End While
            Dim types(n - 1) As Type
            Dim decls(n - 1) As String
            For i As Integer = 0 To n - 1
                decls(i) = r.GetDataTypeName(i)
                types(i) = ColumnType(decls(i), rows, i)
            Next
            table.BeginLoadData()
            table.Clear()
            If table.Columns.Count <> n Then
                table.Columns.Clear()
                For i As Integer = 0 To n - 1
                    Dim name As String = r.GetName(i)
                    Dim unique As String = name
                    Dim k As Integer = 1
                    Do While table.Columns.Contains(unique)
                        unique = name & k
                        k += 1
                    Loop
                    table.Columns.Add(unique, types(i))
                Next
            End If
            For Each vals As Object() In rows
                For i As Integer = 0 To n - 1
                    ' an expression that mixes dates with text (IIf(IsNull(d), "", d)) gives dates as Jet shows them
                    If types(i) Is GetType(String) AndAlso TypeOf vals(i) Is String AndAlso StoredDate.IsMatch(CStr(vals(i))) AndAlso String.IsNullOrEmpty(decls(i)) Then
                        vals(i) = JetSql.DisplayDate(DateTime.ParseExact(CStr(vals(i)), "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture))
                    End If
                    vals(i) = ToColumnType(vals(i), table.Columns(i).DataType)
                Next
                table.Rows.Add(vals)
            Next
            table.EndLoadData()
            table.AcceptChanges()
        End Sub

        ''' <summary>Column i of the reader's row; a value SQLite cannot hand over as its declared type is Null.</summary>
        Private Shared Function ReadValue(ByVal r As SqliteDataReader, ByVal i As Integer) As Object
            Try
                Return r.GetValue(i)
            Catch ex As Exception
                Return DBNull.Value
            End Try
        End Function

        Private Shared ReadOnly StoredDate As New Text.RegularExpressions.Regex("^\d{4}-\d{2}-\d{2} \d{2}:\d{2}:\d{2}$")

        Private Shared Function ColumnType(ByVal decl As String, ByVal rows As List(Of Object()), ByVal i As Integer) As Type
            Dim d As String = If(decl, "").ToUpperInvariant()
            If d.Contains("DATE") OrElse d.Contains("TIME") Then Return GetType(DateTime)
            If d.Contains("CURRENCY") OrElse d.Contains("MONEY") OrElse d.Contains("DEC") OrElse d.Contains("NUMERIC") Then Return GetType(Decimal)
            If d.Contains("INT") Then Return IntegerType(rows, i)
            If d.Contains("REAL") OrElse d.Contains("DOUB") OrElse d.Contains("FLOA") Then Return GetType(Double)
            If d.Contains("BLOB") OrElse d.Contains("BINARY") Then Return GetType(Byte())
            If d.Contains("CHAR") OrElse d.Contains("TEXT") OrElse d.Contains("CLOB") Then Return GetType(String)
            ' an expression: the type its values have
            Dim seen As Type = Nothing
            Dim allDates As Boolean = True
            For Each v As Object() In rows
                Dim x As Object = v(i)
                If x Is Nothing OrElse IsDBNull(x) Then Continue For
                Dim tx As Type = x.GetType()
                If TypeOf x Is String AndAlso Not StoredDate.IsMatch(CStr(x)) Then allDates = False
                If TypeOf x IsNot String Then allDates = False
                If seen Is Nothing Then
                    seen = tx
                ElseIf seen IsNot tx Then
                    If (seen Is GetType(Long) OrElse seen Is GetType(Double)) AndAlso (tx Is GetType(Long) OrElse tx Is GetType(Double)) Then
                        seen = GetType(Double)
                    Else
                        seen = GetType(String)
                    End If
                End If
            Next
            If seen Is Nothing Then Return GetType(String)
            If seen Is GetType(String) AndAlso allDates Then Return GetType(DateTime)
            If seen Is GetType(Long) Then Return IntegerType(rows, i)
            Return seen
        End Function

        ''' <summary>Integer, or Long when a value of column i is beyond Integer.</summary>
        Private Shared Function IntegerType(ByVal rows As List(Of Object()), ByVal i As Integer) As Type
            For Each v As Object() In rows
                If TypeOf v(i) Is Long AndAlso (CLng(v(i)) > Integer.MaxValue OrElse CLng(v(i)) < Integer.MinValue) Then Return GetType(Long)
            Next
            Return GetType(Integer)
        End Function

        ''' <summary>A value converted to a column's type the way Jet converts on assignment; "" to a number or date is Null.</summary>
        Friend Shared Function ToColumnType(ByVal v As Object, ByVal t As Type) As Object
            If v Is Nothing OrElse IsDBNull(v) Then Return DBNull.Value
            If t.IsInstanceOfType(v) Then Return v
            If t Is GetType(String) Then
                If TypeOf v Is DateTime Then Return JetSql.DisplayDate(CDate(v))
                If TypeOf v Is Byte() Then Return Text.Encoding.UTF8.GetString(CType(v, Byte()))
                If TypeOf v Is Char() Then Return New String(CType(v, Char()))      ' a fixed-length field, as CStr takes it
                Return Convert.ToString(v, CultureInfo.InvariantCulture)
            End If
            If TypeOf v Is String AndAlso CStr(v).Trim() = "" Then Return DBNull.Value
            Try
                If t Is GetType(DateTime) Then
                    If TypeOf v Is String Then
                        Dim d As DateTime
                        If JetSql.ParseJetDate(CStr(v), d) Then Return d
                        Return DateTime.Parse(CStr(v), CultureInfo.CurrentCulture)
                    End If
                    Return Convert.ToDateTime(v, CultureInfo.InvariantCulture)
                End If
                If t Is GetType(Byte()) Then
                    If TypeOf v Is String Then Return Text.Encoding.UTF8.GetBytes(CStr(v))
                    Return v
                End If
                If TypeOf v Is Boolean Then v = If(CBool(v), -1, 0)
                If TypeOf v Is String Then
                    If t Is GetType(Integer) OrElse t Is GetType(Long) Then Return Convert.ChangeType(Math.Round(Decimal.Parse(CStr(v), NumberStyles.Any, CultureInfo.InvariantCulture)), t)
                    Return Convert.ChangeType(Decimal.Parse(CStr(v), NumberStyles.Any, CultureInfo.InvariantCulture), t)
                End If
                Return Convert.ChangeType(v, t, CultureInfo.InvariantCulture)
            Catch ex As FormatException
                Return DBNull.Value
            Catch ex As InvalidCastException
                Return DBNull.Value
            End Try
        End Function

        '------------------------------------------------------------------ writing
        ''' <summary>Adds a row and makes it current; Update writes it. The flag is not looked at.</summary>
        Public Sub AddNew(Optional ByVal flag As Boolean = False)
            Dim row As DataRow = mo_Table.NewRow()
            mo_Table.Rows.Add(row)
            mo_Row = row
            mi_Pos = View.Count - 1
        End Sub

        ''' <summary>The AutoNumber of the row the last Update inserted.</summary>
        Public ReadOnly Property NewNo As Integer
            Get
                Return mi_NewNo
            End Get
        End Property

        Private Function Source() As TableInfo
            If mo_Source Is Nothing OrElse mo_DB Is Nothing Then Throw New InvalidOperationException("このレコードセットは更新できません: " & If(mo_Query IsNot Nothing, mo_Query.Sql, ""))
            Return mo_Source
        End Function

        ''' <summary>The WHERE that finds the current row in its table: its primary key, else every column read.</summary>
        Private Function RowCriteria(ByVal row As DataRow, ByVal cmd As SqliteCommand) As String
            Dim src As TableInfo = Source()
            Dim keys As New List(Of String)
            Dim useAll As Boolean = True
            For Each c As ColumnInfo In src.Columns
                If c.Pk > 0 AndAlso TryColumn(c.Name) IsNot Nothing Then useAll = False
            Next
            For Each dc As DataColumn In mo_Table.Columns
                Dim c As ColumnInfo = src.FindColumn(dc.ColumnName)
                If c Is Nothing OrElse (Not useAll AndAlso c.Pk = 0) Then Continue For
                Dim v As Object = If(row.HasVersion(DataRowVersion.Original), row(dc, DataRowVersion.Original), row(dc))
                If IsDBNull(v) Then
                    keys.Add(JetSql.QuoteIdent(c.Name) & " IS NULL")
                Else
                    Dim p As String = "@k" & cmd.Parameters.Count
                    cmd.Parameters.Add(New SqliteParameter(p, Database.ToDb(v)))
                    keys.Add(JetSql.QuoteIdent(c.Name) & " = " & p)
                End If
            Next
            Return String.Join(" AND ", keys.ToArray())
        End Function

        ''' <summary>Writes the current row: an INSERT after AddNew, else an UPDATE of the changed columns.</summary>
        Public Sub Update()
            Dim row As DataRow = CurrentRow()
            If row.RowState = DataRowState.Unchanged Then Return
            Dim src As TableInfo = Source()
            Using cmd As SqliteCommand = mo_DB.NewCommand(Nothing)
                If row.RowState = DataRowState.Added Then
                    Dim cols As New List(Of String), vals As New List(Of String)
                    For Each dc As DataColumn In mo_Table.Columns
                        Dim c As ColumnInfo = src.FindColumn(dc.ColumnName)
                        If c Is Nothing OrElse IsDBNull(row(dc)) Then Continue For
                        Dim p As String = "@v" & cmd.Parameters.Count
                        cmd.Parameters.Add(New SqliteParameter(p, Database.ToDb(row(dc))))
                        cols.Add(JetSql.QuoteIdent(c.Name))
                        vals.Add(p)
                    Next
                    If cols.Count = 0 Then
                        cmd.CommandText = "INSERT INTO " & JetSql.QuoteIdent(src.Name) & " DEFAULT VALUES"
                    Else
                        cmd.CommandText = "INSERT INTO " & JetSql.QuoteIdent(src.Name) & " (" & String.Join(", ", cols.ToArray()) & ") VALUES (" & String.Join(", ", vals.ToArray()) & ")"
                    End If
                    cmd.ExecuteNonQuery()
                    cmd.Parameters.Clear()
                    cmd.CommandText = "SELECT last_insert_rowid()"
                    Dim id As Long = CLng(cmd.ExecuteScalar())
                    mi_NewNo = CInt(id)
                    ' the row as stored (AutoNumber, defaults)
                    cmd.CommandText = "SELECT * FROM " & JetSql.QuoteIdent(src.Name) & " WHERE rowid = " & id
                    Using r As SqliteDataReader = cmd.ExecuteReader()
                        If r.Read() Then
                            For i As Integer = 0 To r.FieldCount - 1
                                Dim dc As DataColumn = TryColumn(r.GetName(i))
                                If dc Is Nothing Then Continue For
                                row(dc) = ToColumnType(ReadValue(r, i), dc.DataType)
                            Next
                        End If
                    End Using
                Else
                    Dim sets As New List(Of String)
                    For Each dc As DataColumn In mo_Table.Columns
                        Dim c As ColumnInfo = src.FindColumn(dc.ColumnName)
                        If c Is Nothing Then Continue For
                        If Object.Equals(row(dc, DataRowVersion.Original), row(dc, DataRowVersion.Current)) Then Continue For
                        Dim p As String = "@v" & cmd.Parameters.Count
                        cmd.Parameters.Add(New SqliteParameter(p, Database.ToDb(row(dc))))
                        sets.Add(JetSql.QuoteIdent(c.Name) & " = " & p)
                    Next
                    If sets.Count > 0 Then
                        cmd.CommandText = "UPDATE " & JetSql.QuoteIdent(src.Name) & " SET " & String.Join(", ", sets.ToArray()) & " WHERE " & RowCriteria(row, cmd)
                        cmd.ExecuteNonQuery()
                    End If
                End If
            End Using
            row.AcceptChanges()
        End Sub

        ''' <summary>Deletes the current row from its table and from the recordset.</summary>
        Public Sub Delete()
            Dim row As DataRow = CurrentRow()
            Dim src As TableInfo = Source()
            If row.RowState <> DataRowState.Added Then
                Using cmd As SqliteCommand = mo_DB.NewCommand(Nothing)
                    cmd.CommandText = "DELETE FROM " & JetSql.QuoteIdent(src.Name) & " WHERE " & RowCriteria(row, cmd)
                    cmd.ExecuteNonQuery()
                End Using
            End If
            Dim p As Integer = Position
            mo_Table.Rows.Remove(row)
            mo_Row = Nothing
            mi_Pos = p
        End Sub

        Public Sub Close()
        End Sub
    End Class

    ''' <summary>One column of the current row.</summary>
    Public Class Field
        Private ReadOnly mo_RS As Recordset
        Private ReadOnly mo_Col As DataColumn

        Friend Sub New(ByVal rs As Recordset, ByVal col As DataColumn)
            mo_RS = rs
            mo_Col = col
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return mo_Col.ColumnName
            End Get
        End Property

        ''' <summary>The value (DBNull for Null); setting Nothing stores Null, text is converted to the column's type.</summary>
        Public Property Value As Object
            Get
                Return mo_RS.CurrentRow()(mo_Col)
            End Get
            Set(ByVal v As Object)
                mo_RS.CurrentRow()(mo_Col) = Recordset.ToColumnType(v, mo_Col.DataType)
            End Set
        End Property
    End Class
End Namespace
