' Reads and updates orders in a MySQL database through stored procedures: update methods send an
' order's AutoID or order number with new values, and query methods return either a filled DataSet
' or, in GetSingleItem, a ClsOrders whose public fields hold one row. Most methods build a fresh
' DataLayer.DataAccess from the connection string saved by the constructor, so those calls share
' no state. GetSalesOrdersOpen and GetOrdersByPhoneNumber instead reuse this instance's own
' command, connection, adapter and DataSet fields. Each query and update method passes any
' exception on to its caller.
Imports MySql.Data.MySqlClient
Imports DataLayer

Public Class ClsOrders

#Region " Class Member Declarations "
    ''' <summary>
    ''' Command, connection, adapter and DataSet used only by GetSalesOrdersOpen and
    ''' GetOrdersByPhoneNumber; because both methods reconfigure the same command, calls on one
    ''' instance must not overlap.
    ''' </summary>
    Private cmd As New MySql.Data.MySqlClient.MySqlCommand
    Private conn As New MySql.Data.MySqlClient.MySqlConnection
    Private da As New MySql.Data.MySqlClient.MySqlDataAdapter
    Private ds As New System.Data.DataSet
    Private connString As String

    ''' <summary>
    ''' Order data filled by GetSingleItem on the object it returns; the update methods take their
    ''' values as arguments and do not read these fields.
    ''' </summary>
    Public AutoID As Integer
    Public OrderNo As Integer
    Public OrderType As String
    Public OrderDate As String
    Public DateReceived As String
    Public DateAcknowledged As String
    Public StoreID As String
    Public FriendlyName As String
    Public CompanyName As String
    Public FirstName As String
    Public LastName As String
    Public A1 As String
    Public A2 As String
    Public City As String
    Public Sector As String
    Public PC As String
    Public Phone As String
    Public PONo As String
    Public Amount As Decimal
    Public DeliveryFee As Decimal
    Public Settled As Decimal
    Public OrderNote As String
    Public SReadNo As Integer
    Public Conditions As String
    Public OrdStatus As String
    Public Driver As String
    Public Notes As String
    Public LastEdited As String
    Public Ack As Boolean
    Public IP As String
    Public DBPort As Integer
    Public DB As String
    Public DateClosed As String
    Public Flagged As Boolean

#End Region

#Region " Constructor "
    ''' <summary>
    ''' Keeps the connection string twice: on conn for the two methods that use the field adapter,
    ''' and in connString for building a DataAccess per call.
    ''' </summary>
    Sub New(ByVal myConnString As String)
        Me.conn.ConnectionString = myConnString
        Me.connString = myConnString

    End Sub
#End Region

#Region " Class Method Implementations "
    ''' <summary>
    ''' The parameter names given here are what the procedure's arguments are matched against, so
    ''' renaming one on either side breaks the call. Dim params(1) declares an upper bound, giving
    ''' two slots, 0 and 1.
    ''' </summary>
    Public Sub UpdateOrderStatus(ByVal iAutoID As Integer, ByVal iStatus As String)
        Try
            ' This local da hides the field adapter of the same name for the rest of the method,
            ' as it does in the other methods that declare one.
            Dim da As New DataLayer.DataAccess(Me.connString)
            Dim params(1) As MySql.Data.MySqlClient.MySqlParameter
            params(0) = New MySql.Data.MySqlClient.MySqlParameter("iAutoID", iAutoID)
            params(1) = New MySql.Data.MySqlClient.MySqlParameter("iStatus", iStatus)
            da.PerformCommand("usp_UpdateOrderStatus", CommandType.StoredProcedure, params)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    Public Sub UpdateOrderCancel(ByVal iAutoID As Integer)
        Try
            Dim da As New DataLayer.DataAccess(Me.connString)
            Dim params(0) As MySql.Data.MySqlClient.MySqlParameter
            params(0) = New MySql.Data.MySqlClient.MySqlParameter("iAutoID", iAutoID)
            da.PerformCommand("usp_UpdateOrderCancel", CommandType.StoredProcedure, params)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Public Sub UpdateOrderAged(ByVal iAutoID As Integer)
        Try
            Dim da As New DataLayer.DataAccess(Me.connString)
            Dim params(0) As MySql.Data.MySqlClient.MySqlParameter
            params(0) = New MySql.Data.MySqlClient.MySqlParameter("iAutoID", iAutoID)
            da.PerformCommand("usp_UpdateOrderAged", CommandType.StoredProcedure, params)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Sends driver, notes and flag to usp_UpdateDelivery in one call; params(3) gives four slots
    ''' for the four values.
    ''' </summary>
    Public Sub UpdateOrderByAutoID(ByVal iAutoID As Integer, ByVal iDriver As String, ByVal iNotes As String, ByVal iFlag As Boolean)
        Try
            Dim da As New DataLayer.DataAccess(Me.connString)
            Dim params(3) As MySql.Data.MySqlClient.MySqlParameter
            params(0) = New MySql.Data.MySqlClient.MySqlParameter("iAutoID", iAutoID)
            params(1) = New MySql.Data.MySqlClient.MySqlParameter("iDriver", iDriver)
            params(2) = New MySql.Data.MySqlClient.MySqlParameter("iNotes", iNotes)
            params(3) = New MySql.Data.MySqlClient.MySqlParameter("iFlag", iFlag)
            da.PerformCommand("usp_UpdateDelivery", CommandType.StoredProcedure, params)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    Public Sub UpdateOrderDateReceived(ByVal iAutoID As Integer)
        Try
            Dim params(0) As MySql.Data.MySqlClient.MySqlParameter
            params(0) = New MySql.Data.MySqlClient.MySqlParameter("iAutoID", iAutoID)
            Dim da As New DataLayer.DataAccess(Me.connString)
            da.PerformCommand("usp_UpdateDateRec", CommandType.StoredProcedure, params)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Keyed by order number rather than AutoID, as is UpdateOrderDNSCancel3P.
    ''' </summary>
    Public Sub UpdateOrderDNS(ByVal iOrderNo As Integer)
        Try
            Dim da As New DataLayer.DataAccess(Me.connString)
            Dim params(0) As MySql.Data.MySqlClient.MySqlParameter
            params(0) = New MySql.Data.MySqlClient.MySqlParameter("iOrderNo", iOrderNo)
            da.PerformCommand("usp_UpdateOrderDNS", CommandType.StoredProcedure, params)

        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    Public Sub UpdateOrderDNSCancel3P(ByVal iOrderNo As Integer)
        Try
            Dim da As New DataLayer.DataAccess(Me.connString)
            Dim params(0) As MySql.Data.MySqlClient.MySqlParameter
            params(0) = New MySql.Data.MySqlClient.MySqlParameter("iOrderNo", iOrderNo)
            da.PerformCommand("usp_UpdateOrderDNSCancel3P", CommandType.StoredProcedure, params)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Copies the rows from usp_SelectOrderByAutoID into a new ClsOrders that carries the same
    ''' connection string. When no row comes back, the returned object keeps its defaults (0,
    ''' Nothing, False); when several come back, the last one's values are kept.
    ''' </summary>
    Public Function GetSingleItem(ByVal id As Integer) As ClsOrders
        Try
            Dim da As New DataLayer.DataAccess(Me.connString)
            Dim oItem As New ClsOrders(Me.connString)
            Dim nh As New ClsNullRowHelper
            Dim params(0) As MySql.Data.MySqlClient.MySqlParameter
            params(0) = New MySql.Data.MySqlClient.MySqlParameter("iAutoID", id)
            For Each row As DataRow In da.GetDataSet("usp_SelectOrderByAutoID", System.Data.CommandType.StoredProcedure, params).Tables(0).Rows
                oItem.AutoID = nh.Int(row, "AutoID")
                oItem.OrderNo = nh.Int(row, "OrderNo")
                ' ToString turns a DBNull column into an empty string, so text fields are never
                ' Nothing once a row is read.
                oItem.OrderType = row("OrderType").ToString
                oItem.OrderDate = row("OrderDate").ToString
                oItem.DateReceived = row("DateReceived").ToString
                oItem.DateAcknowledged = row("DateAcknowledged").ToString
                oItem.StoreID = row("StoreID").ToString
                oItem.FriendlyName = row("FriendlyName").ToString
                oItem.CompanyName = row("CompanyName").ToString
                ' Column lookup by name is case-insensitive when no exact match exists, so the
                ' Firstname column fills FirstName.
                oItem.FirstName = row("Firstname").ToString
                oItem.LastName = row("Lastname").ToString
                oItem.A1 = row("A1").ToString
                oItem.A2 = row("A2").ToString
                oItem.City = row("City").ToString
                oItem.Sector = row("Sector").ToString
                oItem.PC = row("PC").ToString
                oItem.Phone = row("Phone").ToString
                oItem.Amount = nh.Dec(row, "Amount")
                oItem.DeliveryFee = nh.Dec(row, "DeliveryFee")
                oItem.Settled = nh.Dec(row, "Settled")
                oItem.SReadNo = nh.Int(row, "SReadNo")
                oItem.PONo = row("PONo").ToString
                oItem.OrderNote = row("Ordernote").ToString
                oItem.Conditions = row("Conditions").ToString
                oItem.OrdStatus = row("OrdStatus").ToString
                oItem.Driver = row("Driver").ToString
                oItem.Notes = row("Notes").ToString
                oItem.LastEdited = row("LastEdited").ToString
                ' The Integer from nh.Int converts implicitly to Boolean: zero gives False, any
                ' other value True. Flagged below works the same way, from the Flag column.
                oItem.Ack = nh.Int(row, "Ack")
                oItem.IP = row("IP").ToString
                oItem.DBPort = nh.Int(row, "DBPort")
                oItem.DB = row("DB").ToString
                oItem.DateClosed = row("DateClosed").ToString
                oItem.Flagged = nh.Int(row, "Flag")
            Next
            Return oItem
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function GetOpenOrdersForGridView() As DataSet
        Try
            Dim da As New DataLayer.DataAccess(Me.connString)
            ' The procedure is called with no parameters; Nothing stands for the empty parameter
            ' list.
            Return da.GetDataSet("usp_SelectOrdersForGridView", System.Data.CommandType.StoredProcedure, Nothing)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function GetOpenOrdersForGridViewAck() As DataSet
        Try
            Dim da As New DataLayer.DataAccess(Me.connString)
            Return da.GetDataSet("usp_SelectOrdersForGridViewAck", System.Data.CommandType.StoredProcedure, Nothing)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function GetOrderByCustomer(custNo As Integer) As DataSet
        Try
            Dim params(0) As MySql.Data.MySqlClient.MySqlParameter
            params(0) = New MySql.Data.MySqlClient.MySqlParameter("iCustNo", custNo)
            Dim da As New DataLayer.DataAccess(Me.connString)
            Return da.GetDataSet("usp_SelectOrdersByCust", System.Data.CommandType.StoredProcedure, params)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' iMethod is passed straight through to usp_SelectOrders; this method gives it no meaning of
    ''' its own.
    ''' </summary>
    Public Function GetDataSet(ByVal iMethod As Integer) As DataSet
        Try
            Dim params(0) As MySql.Data.MySqlClient.MySqlParameter
            params(0) = New MySql.Data.MySqlClient.MySqlParameter("iMethod", iMethod)
            Dim da As New DataLayer.DataAccess(Me.connString)
            Return da.GetDataSet("usp_SelectOrders", System.Data.CommandType.StoredProcedure, params)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function GetSalesOrdersOpen() As DataSet
        Try
            ' Unlike most methods here, this one works on the instance's command and field adapter
            ' rather than a new DataAccess.
            Me.cmd.CommandType = CommandType.StoredProcedure
            Me.cmd.CommandText = "usp_SelectDshSalesOrdOpen"
            Me.cmd.Connection = Me.conn
            ' Clear drops any parameter left on the shared command by GetOrdersByPhoneNumber,
            ' which would otherwise be sent along with this call.
            Me.cmd.Parameters.Clear()
            Me.da.SelectCommand = Me.cmd
            ' Fill opens the connection if it is closed and closes it again afterwards. A new
            ' DataSet keeps the rows of earlier queries out.
            Me.ds = New DataSet
            da.Fill(ds)
            Return Me.ds

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function GetClosed24() As DataSet
        Try
            Dim da As New DataLayer.DataAccess(Me.connString)
            Return da.GetDataSet("usp_SelectClosedOrders24", System.Data.CommandType.StoredProcedure, Nothing)

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function GetOrdersByPhoneNumber(ByVal pn As String) As DataSet
        Try
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "usp_SelectOrdersByPhoneNumber"
            ' Clear removes the pn parameter from an earlier call; otherwise a second pn would be
            ' added beside the first.
            cmd.Parameters.Clear()
            cmd.Parameters.Add("pn", MySqlDbType.VarChar, 12).Value = pn
            cmd.Connection = conn
            da.SelectCommand = cmd
            ds = New DataSet
            da.Fill(ds)
            Return ds
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function GetOrdersByDate(ByVal iOrdDate As String) As DataSet
        Try
            Dim params(0) As MySql.Data.MySqlClient.MySqlParameter
            params(0) = New MySql.Data.MySqlClient.MySqlParameter("iOrderDate", MySqlDbType.Date)
            ' CDate parses the text with the current culture's date rules; text it cannot read
            ' throws before the database is reached, and that exception goes to the caller.
            Dim dtValue As Date = CDate(iOrdDate)
            params(0).Value = dtValue
            Dim da As New DataLayer.DataAccess(Me.connString)
            Return da.GetDataSet("usp_SelectOrdersByDate", System.Data.CommandType.StoredProcedure, params)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

End Class
