' Stands in for SQL Server, which does not run here: an ADO.NET provider that App.config registers
' under SQL Server's invariant name. It hands the program's SQL on to PostgreSQL through Npgsql,
' turning the T-SQL forms that the program uses into PostgreSQL's.
Imports System.Data
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Npgsql

Namespace SqlServerStandIn
    Public NotInheritable Class StandInFactory
        Inherits DbProviderFactory
        Public Shared ReadOnly Instance As New StandInFactory
        Public Overrides Function CreateConnection() As DbConnection
            Return New NpgsqlConnection
        End Function
        Public Overrides Function CreateCommand() As DbCommand
            Return New StandInCommand
        End Function
        Public Overrides Function CreateParameter() As DbParameter
            Return New NpgsqlParameter
        End Function
        Public Overrides Function CreateDataAdapter() As DbDataAdapter
            Return New StandInDataAdapter
        End Function
    End Class

    Public Class StandInDataAdapter
        Inherits DbDataAdapter
    End Class

    ''' <summary>An Npgsql command whose text is turned from T-SQL into PostgreSQL's when it runs.</summary>
    Public Class StandInCommand
        Inherits DbCommand
        Private ReadOnly mInner As New NpgsqlCommand

        ''' <summary>ISNULL becomes COALESCE, CONVERT(bit, n) a cast to boolean, N'..' a plain literal,
        ''' and a stored procedure a SELECT from the function of that name with the @ parameters.</summary>
        Public Shared Function Translate(sql As String, type As CommandType, names As IEnumerable(Of String)) As String
            If type = CommandType.StoredProcedure Then Return "SELECT * FROM " & sql & "(" & String.Join(", ", names) & ")"
            sql = Regex.Replace(sql, "\bISNULL\s*\(", "COALESCE(", RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "\bCONVERT\s*\(\s*bit\s*,\s*([^()]+?)\s*\)", "CAST($1 AS boolean)", RegexOptions.IgnoreCase)
            Return Regex.Replace(sql, "(?<![\w'])N'", "'")
        End Function

        Private Sub Prepare_Text()
            mInner.CommandText = Translate(CommandText, CommandType, mInner.Parameters.Cast(Of NpgsqlParameter).Select(Function(p) "@" & p.ParameterName.TrimStart("@"c)))
            mInner.CommandType = CommandType.Text
        End Sub
        Public Overrides Property CommandText As String
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property CommandTimeout As Integer
            Get
                Return mInner.CommandTimeout
            End Get
            Set(value As Integer)
                mInner.CommandTimeout = value
            End Set
        End Property
        Public Overrides Property UpdatedRowSource As UpdateRowSource
        Public Overrides Property DesignTimeVisible As Boolean
        Protected Overrides Property DbConnection As DbConnection
            Get
                Return mInner.Connection
            End Get
            Set(value As DbConnection)
                mInner.Connection = CType(value, NpgsqlConnection)
            End Set
        End Property
        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return mInner.Parameters
            End Get
        End Property
        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return mInner.Transaction
            End Get
            Set(value As DbTransaction)
                mInner.Transaction = CType(value, NpgsqlTransaction)
            End Set
        End Property
        Public Overrides Sub Cancel()
            mInner.Cancel()
        End Sub
        Public Overrides Sub Prepare()
        End Sub
        Protected Overrides Function CreateDbParameter() As DbParameter
            Return mInner.CreateParameter()
        End Function
        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Prepare_Text()
            Return mInner.ExecuteReader(behavior)
        End Function
        Public Overrides Function ExecuteNonQuery() As Integer
            Prepare_Text()
            Return mInner.ExecuteNonQuery()
        End Function
        Public Overrides Function ExecuteScalar() As Object
            Prepare_Text()
            Return mInner.ExecuteScalar()
        End Function
    End Class
End Namespace
