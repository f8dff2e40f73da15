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
    ''' Writes a dump of the database (tables, rows and stored procedures) to fileName with
    ''' MariaDB's dump client; the password goes through MYSQL_PWD. A failure throws.
    ''' </summary>
    Public Sub BackUP(fileName As String)
        Dim cs As New MySqlConnectionStringBuilder(connString)
        Dim psi As New Diagnostics.ProcessStartInfo("mariadb-dump",
            String.Format("--protocol=tcp -h ""{0}"" -P {1} -u ""{2}"" --routines --single-transaction ""{3}""", cs.Server, cs.Port, cs.UserID, cs.Database))
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        psi.RedirectStandardError = True
        psi.EnvironmentVariables("MYSQL_PWD") = cs.Password
        Using p As Diagnostics.Process = Diagnostics.Process.Start(psi), file As IO.Stream = IO.File.Create(fileName)
            Dim errText = p.StandardError.ReadToEndAsync()
            p.StandardOutput.BaseStream.CopyTo(file)
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New InvalidOperationException("Backup failed: " & errText.Result)
        End Using
    End Sub
End Class
