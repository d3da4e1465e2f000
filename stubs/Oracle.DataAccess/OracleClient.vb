'******************************************************
'Stand-in for ODP.NET (Oracle.DataAccess.Client) and the Oracle server.
'Only the members the project calls. Every call is handed on to Npgsql 7.0.7 and the
'local PostgreSQL server (db/). Bind variables are written the Oracle way (:NAME) and are
'bound by name. As on Oracle, a failed statement inside a transaction undoes only itself:
'each statement runs under a savepoint, so the transaction stays usable.
'******************************************************
Imports System.Data
Imports Npgsql

Namespace Oracle.DataAccess.Client

    Public Class OracleConnection
        Friend mcnnPg As New NpgsqlConnection()
        Friend mtrnOpen As OracleTransaction

        Public Property ConnectionString As String
            Get
                Return mcnnPg.ConnectionString
            End Get
            Set(ByVal value As String)
                mcnnPg.ConnectionString = value
            End Set
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                Return mcnnPg.State
            End Get
        End Property

        Public Sub Open()
            mcnnPg.Open()
        End Sub

        Public Sub Close()
            mtrnOpen = Nothing
            mcnnPg.Close()
        End Sub

        Public Function BeginTransaction() As OracleTransaction
            mtrnOpen = New OracleTransaction(Me, mcnnPg.BeginTransaction())
            Return mtrnOpen
        End Function
    End Class

    Public Class OracleTransaction
        Friend mtrnPg As NpgsqlTransaction
        Private mcnn As OracleConnection

        Friend Sub New(ByVal cnn As OracleConnection, ByVal trn As NpgsqlTransaction)
            mcnn = cnn
            mtrnPg = trn
        End Sub

        Public Sub Commit()
            mtrnPg.Commit()
            SubEnd()
        End Sub

        Public Sub Rollback()
            mtrnPg.Rollback()
            SubEnd()
        End Sub

        Private Sub SubEnd()
            If mcnn IsNot Nothing AndAlso mcnn.mtrnOpen Is Me Then mcnn.mtrnOpen = Nothing
        End Sub
    End Class

    Public Class OracleParameter
        Public Property ParameterName As String
        Public Property Value As Object

        Public Sub New(ByVal strName As String, ByVal objValue As Object)
            ParameterName = strName
            Value = objValue
        End Sub
    End Class

    Public Class OracleParameterCollection
        Inherits Collections.ObjectModel.Collection(Of OracleParameter)

        Public Overloads Function Add(ByVal strName As String, ByVal objValue As Object) As OracleParameter
            Dim prm As New OracleParameter(strName, objValue)
            Add(prm)
            Return prm
        End Function
    End Class

    Public Class OracleCommand
        Implements IDisposable

        Public Property CommandText As String
        Public Property Connection As OracleConnection
        Public Property Transaction As OracleTransaction
        Public ReadOnly Property Parameters As New OracleParameterCollection()

        Public Sub New(ByVal strSQL As String, ByVal cnn As OracleConnection)
            CommandText = strSQL
            Connection = cnn
        End Sub

        '■ Builds the Npgsql command: :NAME bind variables go over by name.
        Friend Function FncPgCommand() As NpgsqlCommand
            Dim cmd As New NpgsqlCommand(CommandText, Connection.mcnnPg)
            For Each prm As OracleParameter In Parameters
                cmd.Parameters.AddWithValue(prm.ParameterName.TrimStart(":"c), If(prm.Value, DBNull.Value))
            Next
            Return cmd
        End Function

        '■ Runs one statement; inside a transaction a failure rolls back to the savepoint taken
        '  before it, as Oracle's statement-level rollback does, and the error is passed on.
        Private Function FncRun(Of T)(ByVal fnc As Func(Of NpgsqlCommand, T)) As T
            Dim trn As OracleTransaction = Connection.mtrnOpen
            Using cmd As NpgsqlCommand = FncPgCommand()
                If trn Is Nothing Then Return fnc(cmd)
                trn.mtrnPg.Save("ORA_STMT")
                Try
                    Dim ret As T = fnc(cmd)
                    trn.mtrnPg.Release("ORA_STMT")
                    Return ret
                Catch
                    trn.mtrnPg.Rollback("ORA_STMT")
                    Throw
                End Try
            End Using
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return FncRun(Function(cmd) cmd.ExecuteNonQuery())
        End Function

        Public Function ExecuteScalar() As Object
            Return FncRun(Function(cmd) cmd.ExecuteScalar())
        End Function

        Public Function ExecuteReader() As OracleDataReader
            Dim tbl As New DataTable()
            FncFill(tbl)
            Return New OracleDataReader(tbl)
        End Function

        '■ Reads the rows into the table; the column names come back upper-case, as Oracle gives them.
        Friend Function FncFill(ByVal tbl As DataTable) As Integer
            Dim tblRead As New DataTable()
            Dim intRows As Integer = FncRun(Function(cmd) New NpgsqlDataAdapter(cmd).Fill(tblRead))
            For Each col As DataColumn In tblRead.Columns
                col.ColumnName = col.ColumnName.ToUpperInvariant()
            Next
            tbl.Merge(tblRead, False, MissingSchemaAction.Add)
            Return intRows
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    '■ Reads the rows of one query, read in full when the command ran.
    Public Class OracleDataReader
        Implements IDisposable

        Private mtbl As DataTable
        Private mintRow As Integer = -1

        Friend Sub New(ByVal tbl As DataTable)
            mtbl = tbl
        End Sub

        Public Function Read() As Boolean
            mintRow += 1
            Return mintRow < mtbl.Rows.Count
        End Function

        Default Public ReadOnly Property Item(ByVal strName As String) As Object
            Get
                Return mtbl.Rows(mintRow)(strName)
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OracleDataAdapter
        Public Property SelectCommand As OracleCommand

        Public Sub New(ByVal cmd As OracleCommand)
            SelectCommand = cmd
        End Sub

        Public Function Fill(ByVal tbl As DataTable) As Integer
            Return SelectCommand.FncFill(tbl)
        End Function
    End Class

End Namespace
