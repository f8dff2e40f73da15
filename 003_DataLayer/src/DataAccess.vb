Imports MySql.Data.MySqlClient

''' <summary>
''' Runs stored procedures and SQL text against one MySQL-style database, opening a connection for
''' each call.
''' </summary>
Public Class DataAccess
    Private ReadOnly connString As String

    Public Sub New(ByVal myConnString As String)
        connString = myConnString
    End Sub

    Private Function CreateCommand(conn As MySqlConnection, text As String, type As CommandType, params As MySqlParameter()) As MySqlCommand
        Dim cmd As New MySqlCommand(text, conn)
        cmd.CommandType = type
        If params IsNot Nothing Then cmd.Parameters.AddRange(params)
        Return cmd
    End Function

    Public Function GetDataSet(text As String, type As CommandType, params As MySqlParameter()) As DataSet
        Using conn As New MySqlConnection(connString)
            Dim ds As New DataSet
            Using adapter As New MySqlDataAdapter(CreateCommand(conn, text, type, params))
                adapter.Fill(ds)
            End Using
            Return ds
        End Using
    End Function

    Public Sub PerformCommand(text As String, type As CommandType, params As MySqlParameter())
        Using conn As New MySqlConnection(connString)
            conn.Open()
            CreateCommand(conn, text, type, params).ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Opens and closes a connection; a MySqlException comes out when the server cannot be reached.
    ''' </summary>
    Public Sub TestConnection()
        Using conn As New MySqlConnection(connString)
            conn.Open()
        End Using
    End Sub

    ''' <summary>
    ''' Writes a dump of the database to fileName. Not yet implemented: the backup issue brings it.
    ''' </summary>
    Public Sub BackUP(fileName As String)
        Throw New NotImplementedException()
    End Sub
End Class
