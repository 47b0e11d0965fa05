Imports System.Configuration
Imports System.Data
Imports Npgsql

Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>Runs queries against the billing database named in web.config.</summary>
    Friend Module DataAccess

        ''' <summary>
        ''' Each call opens a new connection from the "Billing" connection string, and the caller
        ''' owns it: both public methods dispose it in their Using block, so no connection outlives
        ''' one query.
        ''' </summary>
        Private Function Connect() As NpgsqlConnection
            Dim connection As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("Billing").ConnectionString)
            connection.Open()
            Return connection
        End Function

        Public Function Fill(ByVal sql As String) As DataTable
            Dim table As New DataTable
            ' The adapter reads every row into the table before the Using block disposes the
            ' adapter and the connection, so the returned table is usable with no connection open.
            Using connection As NpgsqlConnection = Connect(), adapter As New NpgsqlDataAdapter(sql, connection)
                adapter.Fill(table)
            End Using
            Return table
        End Function

        ''' <summary>
        ''' Binds one named parameter. ExecuteScalar gives the first column of the first row,
        ''' Nothing when no row comes back and DBNull when that value is NULL. The Return inside
        ''' Using takes the value before the connection is disposed.
        ''' </summary>
        Public Function Scalar(ByVal sql As String, ByVal parameterName As String, ByVal value As Object) As Object
            Using connection As NpgsqlConnection = Connect(), command As New NpgsqlCommand(sql, connection)
                command.Parameters.AddWithValue(parameterName, value)
                Return command.ExecuteScalar()
            End Using
        End Function

    End Module

End Namespace
