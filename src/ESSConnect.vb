' Runs SQL on the database that the "ESS" connection string of the configuration names, through
' the provider that it names. New SQL passes its values as @p0, @p1 ... parameters.
Imports System.Configuration
Imports System.Data.Common
Imports System.Data.SqlClient

Namespace Global.ESSConnect
    Public Class Connect
        ''' <summary>
        ''' Read once, when Connect is first used; with no "ESS" entry this is Nothing and the next
        ''' field's initializer throws, which any Connect call then reports as a
        ''' TypeInitializationException.
        ''' </summary>
        Private Shared ReadOnly mSetting As ConnectionStringSettings = ConfigurationManager.ConnectionStrings("ESS")
        Private Shared ReadOnly mFactory As DbProviderFactory = DbProviderFactories.GetFactory(mSetting.ProviderName)

        Private Shared Function NewCommand(sql As String, values() As Object) As DbCommand
            Dim cmd As DbCommand = mFactory.CreateCommand()
            ' Each command gets a new connection of its own, which Fill or Execute disposes after
            ' the single call.
            cmd.Connection = mFactory.CreateConnection()
            cmd.Connection.ConnectionString = mSetting.ConnectionString
            cmd.CommandText = sql
            For i As Integer = 0 To values.Length - 1
                Dim p As DbParameter = cmd.CreateParameter()
                p.ParameterName = "@p" & i
                ' A Nothing value is sent as DBNull, so it reaches the database as NULL.
                p.Value = If(values(i), DBNull.Value)
                cmd.Parameters.Add(p)
            Next
            Return cmd
        End Function

        Private Shared Function Fill(cmd As DbCommand) As DataTable
            Dim dt As New DataTable
            ' DataAdapter.Fill opens a closed connection itself and closes it again, so no Open is
            ' needed; the Using then disposes the connection.
            Using cmd.Connection
                Dim da As DbDataAdapter = mFactory.CreateDataAdapter()
                da.SelectCommand = cmd
                da.Fill(dt)
            End Using
            Return dt
        End Function

        Public Shared Function SelectTable(sql As String, ParamArray values() As Object) As DataTable
            Return Fill(NewCommand(sql, values))
        End Function

        Public Shared Function SelectTableSP(name As String, ParamArray params() As SqlParameter) As DataTable
            ' An empty value array adds no @p parameters; each SqlParameter is copied by name and
            ' value only, so its type, size and direction are not carried over.
            Dim cmd As DbCommand = NewCommand(name, {})
            cmd.CommandType = CommandType.StoredProcedure
            For Each sp As SqlParameter In params
                Dim p As DbParameter = cmd.CreateParameter()
                p.ParameterName = sp.ParameterName
                p.Value = sp.Value
                cmd.Parameters.Add(p)
            Next
            Return Fill(cmd)
        End Function

        Public Shared Function Execute(sql As String, ParamArray values() As Object) As Integer
            Dim cmd As DbCommand = NewCommand(sql, values)
            ' Unlike Fill, ExecuteNonQuery needs an open connection, hence the explicit Open; the
            ' Using closes it even when the statement throws.
            Using cmd.Connection
                cmd.Connection.Open()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function
    End Class
End Namespace
