' Stand-in for the SLX OLE DB provider (SLXOLEDB.1) and the part of System.Data.OleDb that Form1 calls.
' It reads Form1's connection string and hands the connection on to the stand-in SLX server
' (stubs/slx-server), a PostgreSQL database reached through Npgsql.

Namespace System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly Connection As NpgsqlConnection

        Public Sub New(ByVal connectionString As String)
            Dim parts As New DbConnectionStringBuilder With {.ConnectionString = connectionString}
            If Not String.Equals(parts("Provider"), "SLXOLEDB.1") Then
                Throw New ArgumentException("Provider is not SLXOLEDB.1")
            End If
            Dim target As New NpgsqlConnectionStringBuilder With {
                .Host = parts("Data Source"), .Database = parts("Initial Catalog"),
                .Username = parts("User ID"), .Password = parts("Password")}
            Connection = New NpgsqlConnection(target.ConnectionString)
        End Sub

        Public Sub Open()
            Connection.Open()
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Connection.Dispose()
        End Sub
    End Class

End Namespace
