' Stand-in for the SLX OLE DB provider's commands (System.Data.OleDb.OleDbCommand as Form1 calls it).
' slx_dbids('<table>', <n>) reserves n new keys for the table from the counter that the stand-in
' SLX server keeps (table slx_keys) and answers the first; every other text goes to PostgreSQL as it is.

Namespace System.Data.OleDb

    Public Class OleDbCommand
        Implements IDisposable

        Private Shared ReadOnly KeyCall As New Regex("^\s*slx_dbids\s*\(\s*'((?:[^']|'')*)'\s*,\s*(\d+)\s*\)\s*$", RegexOptions.IgnoreCase)
        Private Const SiteCode As String = "STUB"

        Private ReadOnly Connection As OleDbConnection
        Public Property CommandText As String

        Public Sub New(ByVal text As String, ByVal connection As OleDbConnection)
            CommandText = text
            Me.Connection = connection
        End Sub

        Public Function ExecuteScalar() As Object
            Dim keyRequest As Match = KeyCall.Match(CommandText)
            If Not keyRequest.Success Then
                Using cmd As New NpgsqlCommand(CommandText, Connection.Connection)
                    Return cmd.ExecuteScalar()
                End Using
            End If
            Dim count As Integer = Integer.Parse(keyRequest.Groups(2).Value)
            Using cmd As New NpgsqlCommand("INSERT INTO slx_keys (tablename, lastid) VALUES (@table, @count) " &
                                           "ON CONFLICT (tablename) DO UPDATE SET lastid = slx_keys.lastid + @count RETURNING lastid", Connection.Connection)
                cmd.Parameters.AddWithValue("table", keyRequest.Groups(1).Value.Replace("''", "'").ToUpperInvariant())
                cmd.Parameters.AddWithValue("count", count)
                Dim first As Long = CLng(cmd.ExecuteScalar()) - count + 1
                Return SiteCode & first.ToString("D8")
            End Using
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As New NpgsqlCommand(CommandText, Connection.Connection)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
