' Reads and maintains rows of an event log through stored procedures, plus one inline UPDATE for
' acknowledgement. Most methods share one connection, command and adapter held in fields. Each
' call opens the connection only if it is closed, sets the procedure name, clears and re-adds
' parameters, executes, and closes the connection in Finally. The error queries and the
' acknowledgement go through DataAccess, built from the stored connection string, instead. Because
' cmd and conn are shared, calls on one instance are expected to run one after another, never
' overlapping.
Imports MySql.Data.MySqlClient
Imports DataLayer

Public Class ClsEvent
    ''' <summary>
    ''' One command object serves every procedure call here; each method overwrites CommandText and
    ''' clears Parameters first, so no parameter from a previous call is sent again.
    ''' </summary>
    Dim cmd As New MySqlCommand
    Dim conn As New MySqlConnection
    Dim da As New MySqlDataAdapter
    ''' <summary>
    ''' Each query fills a new DataSet here, so no rows or columns of an earlier query on the same
    ''' instance are returned again.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Kept alongside conn.ConnectionString so that methods using DataAccess can build their own
    ''' connection from the same source.
    ''' </summary>
    Dim connString As String

    Public TransDate As Date
    Public EventType As String
    Public Modules As String
    Public Events As String
    Public DeliveryNo As Integer
    ''' <summary>
    ''' Defaults to the name of the computer running the code; the six-argument constructor
    ''' overwrites it, and InsertLocalEvent sends whichever value is current.
    ''' </summary>
    Public Machine As String = Environment.MachineName

    Public Sub New(ByVal myConnString As String)
        conn.ConnectionString = myConnString
        connString = myConnString
    End Sub

    ''' <summary>
    ''' Sets the connection and every event field except TransDate in one call; TransDate keeps its
    ''' default value.
    ''' </summary>
    Public Sub New(ByVal myConnString As String, ByVal iEventType As String, ByVal iModule As String, ByVal iEvent As String, ByVal iDeliveryNo As Integer, ByVal iMachine As String)
        conn.ConnectionString = myConnString
        connString = myConnString
        EventType = iEventType
        Modules = iModule
        Events = iEvent
        DeliveryNo = iDeliveryNo
        Machine = iMachine
    End Sub

    ''' <summary>
    ''' Writes one event row; the delivery number is always sent as 0 and the machine name comes
    ''' from the Machine field, not from a parameter.
    ''' </summary>
    Public Sub InsertLocalEvent(ByVal iEventType As String, ByVal iModule As String, ByVal iEvent As String)
        Try
            ' Opening only when closed avoids calling Open on a connection that is already open,
            ' which ADO.NET rejects.
            If conn.State = ConnectionState.Closed Then
                conn.Open()
            End If

            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "usp_InsertEvent"
            cmd.Connection = conn
            cmd.Parameters.Clear()
            cmd.Parameters.Add("iEventType", MySqlDbType.VarChar, 20).Value = iEventType
            cmd.Parameters.Add("iModule", MySqlDbType.VarChar, 20).Value = iModule
            cmd.Parameters.Add("iEvent", MySqlDbType.LongText).Value = iEvent
            cmd.Parameters.Add("iDeliveryNo", MySqlDbType.Int24).Value = 0
            cmd.Parameters.Add("iMachine", MySqlDbType.VarChar, 30).Value = Machine
            ' ExecuteScalar is used only to run the procedure; its return value is discarded.
            cmd.ExecuteScalar()

        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on success and failure alike, so the connection is closed whenever this method
            ' ends.
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Uses a separate DataAccess object, leaving conn and cmd untouched; no parameters are passed
    ''' to the procedure.
    ''' </summary>
    Public Function GetOnlineErrors() As DataSet
        Try
            Dim da1 As New DataAccess(connString)
            Return da1.GetDataSet("usp_SelectEventsOnlineErrors", CommandType.StoredProcedure, Nothing)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function GetSPErrors() As DataSet
        Try
            Dim da1 As New DataAccess(connString)
            Return da1.GetDataSet("usp_SelectEventsSPErr", CommandType.StoredProcedure, Nothing)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' iIDs is a comma-separated list of AutoID values; each matching row gets the server's current
    ''' time from now() and the given user name.
    ''' </summary>
    Public Sub UpdateAcknowledged(ByVal iIDs As String, ByVal iAcknowledgedBy As String)
        Try
            Dim idList As New List(Of String)
            ' A Nothing argument is treated as an empty string. Each part is trimmed and kept only
            ' if it parses as a Long, then written back from the parsed value, so only digits and
            ' a sign reach the SQL text: "12, x, 007" becomes "12,7".
            For Each idPart As String In If(iIDs, "").Split(","c)
                Dim idValue As Long
                If Long.TryParse(idPart.Trim, idValue) Then
                    idList.Add(idValue.ToString)
                End If
            Next
            ' The ID list is spliced into the text because an IN list cannot take a single
            ' parameter; the user name still goes through @AcknowledgedBy.
            Dim iCmd As String = String.Format("UPDATE tblevents SET Acknowledged = now(), AcknowledgedBy = @AcknowledgedBy WHERE `AutoID` IN ({0});", String.Join(",", idList))
            Dim da1 As New DataAccess(connString)
            da1.PerformCommand(iCmd, CommandType.Text, New MySqlParameter() {New MySqlParameter("@AcknowledgedBy", iAcknowledgedBy)})
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Deletes each ID in order inside one transaction, so either every delete is committed or, on
    ''' the first failure, the transaction is rolled back and the exception is rethrown.
    ''' </summary>
    Public Sub Delete(ByVal ids() As Integer)
        ' This runs outside the Try, so a failure to open propagates before any transaction exists
        ' and the Finally block is not entered.
        If conn.State = ConnectionState.Closed Then
            conn.Open()
        End If

        Dim trn As MySqlTransaction
        trn = conn.BeginTransaction

        Try
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "usp_DeleteEvent"
            cmd.Connection = conn

            ' An empty array runs no deletes and commits an empty transaction.
            For Each l In ids
                cmd.Parameters.Clear()
                cmd.Parameters.Add("id", MySqlDbType.Int24).Value = l
                cmd.ExecuteScalar()
            Next

            trn.Commit()
        Catch ex As Exception
            trn.Rollback()
            Throw ex
        Finally
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Runs the procedure with no parameters; which rows it removes is decided by the procedure.
    ''' </summary>
    Public Sub DeleteAll()
        Try
            If conn.State = ConnectionState.Closed Then
                conn.Open()
            End If

            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "usp_DeleteEvents"
            cmd.Connection = conn

            cmd.Parameters.Clear()
            cmd.ExecuteScalar()

        Catch ex As Exception
            Throw ex
        Finally
            conn.Close()
        End Try
    End Sub

    Public Function GetDataSet() As DataSet
        Try
            If conn.State = ConnectionState.Closed Then
                conn.Open()
            End If

            cmd.Connection = conn
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "usp_SelectEvents"
            cmd.Parameters.Clear()
            da.SelectCommand = cmd
            ' The returned object is also what the ds field refers to until another query on this
            ' instance replaces it.
            ds = New DataSet
            da.Fill(ds)

            Return ds
        Catch ex As Exception
            Throw ex
        Finally
            conn.Close()
        End Try
    End Function

    Public Function GetDataSetPartial() As DataSet
        Try
            If conn.State = ConnectionState.Closed Then
                conn.Open()
            End If

            cmd.Connection = conn
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "usp_SelectEventsPartial"
            cmd.Parameters.Clear()
            da.SelectCommand = cmd
            ds = New DataSet
            da.Fill(ds)

            Return ds
        Catch ex As Exception
            Throw ex
        Finally
            conn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Passes the module name as imod, declared VarChar(20); any filtering is done by the
    ''' procedure.
    ''' </summary>
    Public Function GetEventsByModule(ByVal imod As String) As DataSet
        Try
            If conn.State = ConnectionState.Closed Then
                conn.Open()
            End If

            cmd.Connection = conn
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "usp_SelectEventsByModule"
            cmd.Parameters.Clear()
            cmd.Parameters.Add("imod", MySqlDbType.VarChar, 20).Value = imod
            da.SelectCommand = cmd
            ds = New DataSet
            da.Fill(ds)

            Return ds
        Catch ex As Exception
            Throw ex
        Finally
            conn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as GetEventsByModule, with the event type sent as evtType.
    ''' </summary>
    Public Function GetEventsByEventType(ByVal evtType As String) As DataSet
        Try
            If conn.State = ConnectionState.Closed Then
                conn.Open()
            End If

            cmd.Connection = conn
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "usp_SelectEventsByEventType"
            cmd.Parameters.Clear()
            cmd.Parameters.Add("evtType", MySqlDbType.VarChar, 20).Value = evtType
            da.SelectCommand = cmd
            ds = New DataSet
            da.Fill(ds)

            Return ds
        Catch ex As Exception
            Throw ex
        Finally
            conn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Fills a new DataSet through the shared adapter from the procedure that takes a module name.
    ''' </summary>
    Public Function GetDistinctEventTypesByModule(ByVal imod As String) As DataSet
        Try
            If conn.State = ConnectionState.Closed Then
                conn.Open()
            End If

            cmd.Connection = conn
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "usp_SelectEventTypesByModule"
            cmd.Parameters.Clear()
            cmd.Parameters.Add("imod", MySqlDbType.VarChar, 20).Value = imod
            da.SelectCommand = cmd
            ds = New DataSet
            da.Fill(ds)

            Return ds
        Catch ex As Exception
            Throw ex
        Finally
            conn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Mirror of GetDistinctEventTypesByModule: takes an event type and returns the procedure's
    ''' result for it.
    ''' </summary>
    Public Function GetDistinctModulesByEventType(ByVal evtType As String) As DataSet
        Try
            If conn.State = ConnectionState.Closed Then
                conn.Open()
            End If

            cmd.Connection = conn
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "usp_SelectModulesByEventType"
            cmd.Parameters.Clear()
            cmd.Parameters.Add("evtType", MySqlDbType.VarChar, 20).Value = evtType
            da.SelectCommand = cmd
            ds = New DataSet
            da.Fill(ds)

            Return ds
        Catch ex As Exception
            Throw ex
        Finally
            conn.Close()
        End Try
    End Function

End Class
