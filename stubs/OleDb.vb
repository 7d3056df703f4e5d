' Stand-in for System.Data.OleDb.OleDbCommand and OleDbDataReader as the program uses them (FM_IRM06 writes
' OleDb.OleDbCommand, reached through the System.Data import): the maker's Database.Command was an OLE DB
' command on the wrapper's connection. OLE DB does not work on Mono; this one runs on the SQLite connection of
' the FTRLibrary Database stand-in, in its open transaction, with the same Jet SQL rewriting.
Option Strict Off
Option Explicit On

Imports Mono.Data.Sqlite
Imports FTRLibrary.PCBank.FBWCommon.DB

Namespace Global.OleDb

    Public Class OleDbCommand
        Private ReadOnly mo_DB As Database

        Friend Sub New(ByVal db As Database)
            mo_DB = db
        End Sub

        Public Property CommandText As String

        Public Function ExecuteReader() As OleDbDataReader
            Dim table As New DataTable()
            Using cmd As SqliteCommand = mo_DB.NewCommand(mo_DB.Rewrite(CommandText))
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    Recordset.Fill(table, r)
                End Using
            End Using
            Return New OleDbDataReader(table)
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly mo_Table As DataTable
        Private mi_Row As Integer = -1

        Friend Sub New(ByVal table As DataTable)
            mo_Table = table
        End Sub

        Public Function Read() As Boolean
            mi_Row += 1
            Return mi_Row < mo_Table.Rows.Count
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return mo_Table.Rows(mi_Row)(name)
            End Get
        End Property

        Public Sub Close()
        End Sub
    End Class
End Namespace
