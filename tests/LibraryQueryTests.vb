''' <summary>Event queries and upkeep (ClsEvent), order queries and updates (ClsOrders).</summary>
<TestFixture>
Public Class LibraryQueryTests
    <SetUp>
    Public Sub SetUp()
        ' No UseTestDatabase here: the classes take ConnString directly, and both deletes run in
        ' one Exec.
        Exec("DELETE FROM tblevents; DELETE FROM tblorders;")
        Dim ev As New ClsEvent(ConnString)
        ' Five events chosen so each query has a distinct answer: two errors from modules Online
        ' and SP, plus two Delivery events and one Backup event from Application.
        ev.InsertLocalEvent("Error", "Online", "web order rejected")
        ev.InsertLocalEvent("Error", "SP", "procedure failed")
        ev.InsertLocalEvent("Delivery", "Application", "Opened Delivery Monitoring")
        ev.InsertLocalEvent("Delivery", "Application", "Closed Delivery Monitoring")
        ev.InsertLocalEvent("Backup", "Application", "Manual Data Backup Performed")
    End Sub

    ''' <summary>
    ''' Reads one column of the first table as strings; DBNull becomes an empty string.
    ''' </summary>
    Private Shared Function Col(ds As DataSet, name As String) As List(Of String)
        Return ds.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r(name).ToString).ToList()
    End Function

    Private Shared Function EventIDs() As List(Of Integer)
        ' AutoIDs in the order GetDataSetPartial returns them, which the tests below index into.
        Return Col(New ClsEvent(ConnString).GetDataSetPartial(), "AutoID").Select(Function(s) CInt(s)).ToList()
    End Function

    ''' <summary>
    ''' A Nothing close date is bound as DBNull so DateClosed stays NULL; LAST_INSERT_ID runs on the
    ''' same connection and returns the new AutoID.
    ''' </summary>
    Private Shared Function AddOrder(orderNo As Integer, custNo As Integer, phone As String, orderDate As Date, Optional closed As Object = Nothing) As Integer
        Return CInt(Exec("INSERT INTO tblorders (OrderNo, CustNo, Phone, OrderDate, DateClosed) VALUES (@p0, @p1, @p2, @p3, @p4); SELECT LAST_INSERT_ID();",
                         values:={orderNo, custNo, phone, orderDate, If(closed, DBNull.Value)}))
    End Function

    <Test>
    Public Sub EventQueriesFilterByModuleTypeAndListDistinctValues()
        ' EquivalentTo ignores order, but the distinct queries use EqualTo, so their values must
        ' come sorted, Backup before Delivery.
        Assert.That(Col(New ClsEvent(ConnString).GetEventsByModule("Application"), "EventType"), [Is].EquivalentTo({"Delivery", "Delivery", "Backup"}))
        Assert.That(Col(New ClsEvent(ConnString).GetEventsByEventType("Error"), "Module"), [Is].EquivalentTo({"Online", "SP"}))
        Assert.That(Col(New ClsEvent(ConnString).GetDistinctEventTypesByModule("Application"), "EventType"), [Is].EqualTo({"Backup", "Delivery"}))
        Assert.That(Col(New ClsEvent(ConnString).GetDistinctModulesByEventType("Delivery"), "Module"), [Is].EqualTo({"Application"}))
        ' Only the error from module Online counts as an online error, and only the SP one as a
        ' procedure error.
        Assert.That(Col(New ClsEvent(ConnString).GetOnlineErrors(), "Event"), [Is].EqualTo({"web order rejected"}))
        Assert.That(Col(New ClsEvent(ConnString).GetSPErrors(), "Event"), [Is].EqualTo({"procedure failed"}))
    End Sub

    <Test>
    Public Sub OneEventInstanceAnswersEachQueryAfterAnother()
        ' One instance answers four different queries in turn; each result holds only its own
        ' rows, e.g. GetDataSet gives 5, not 5 plus the 1 from before.
        Dim ev As New ClsEvent(ConnString)
        Assert.That(ev.GetEventsByModule("SP").Tables(0).Rows.Count, [Is].EqualTo(1))
        Assert.That(ev.GetDataSet().Tables(0).Rows.Count, [Is].EqualTo(5))
        Assert.That(ev.GetDistinctModulesByEventType("Error").Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString), [Is].EqualTo({"Online", "SP"}))
        Assert.That(ev.GetDataSetPartial().Tables(0).Rows.Count, [Is].EqualTo(5))
    End Sub

    <Test>
    Public Sub UpdateAcknowledgedMarksListedEventsOnly()
        Dim ids = EventIDs()
        ' The IDs go in as one comma-separated string, here the first and third events by
        ' position.
        Call New ClsEvent(ConnString).UpdateAcknowledged(ids(0) & "," & ids(2), "Dispatcher")
        ' Both sides are sorted, so the check does not depend on the order of ids.
        Assert.That(Exec("SELECT GROUP_CONCAT(AutoID ORDER BY AutoID) FROM tblevents WHERE AcknowledgedBy = 'Dispatcher' AND Acknowledged IS NOT NULL"),
                    [Is].EqualTo(String.Join(",", {ids(0), ids(2)}.OrderBy(Function(i) i))))
    End Sub

    <Test>
    Public Sub UpdateAcknowledgedDropsNonNumbersAndThrowsWithNoneLeft()
        Dim ids = EventIDs()
        ' The " x " piece and the empty piece after the trailing comma are dropped; only the one
        ' numeric ID is marked.
        Call New ClsEvent(ConnString).UpdateAcknowledged(" x ," & ids(1) & ",", "Dispatcher")
        Assert.That(Exec("SELECT GROUP_CONCAT(AutoID) FROM tblevents WHERE AcknowledgedBy = 'Dispatcher'"), [Is].EqualTo(ids(1).ToString))
        ' With no numeric ID left ("2a" is not one), a MySqlException is expected.
        Assert.Throws(Of MySql.Data.MySqlClient.MySqlException)(Sub() Call New ClsEvent(ConnString).UpdateAcknowledged("x, 2a", "Dispatcher"))
    End Sub

    <Test>
    Public Sub DeleteRemovesSomeThenDeleteAllTheRest()
        Dim ids = EventIDs()
        Dim ev As New ClsEvent(ConnString)
        ev.Delete({ids(0), ids(1)})
        ' Skip(2) is the other three IDs, in any order.
        Assert.That(EventIDs(), [Is].EquivalentTo(ids.Skip(2)))
        ' DeleteAll then empties the table.
        ev.DeleteAll()
        Assert.That(EventIDs(), [Is].Empty)
    End Sub

    <Test>
    Public Sub OrderQueriesByPhoneDateCustomerClosedAndOpen()
        ' Orders 101 and 102 share customer 7 and the same day, and 102 closed two hours ago; 103
        ' shares 101's phone, was placed ten minutes past the next midnight and closed two days
        ' ago.
        Dim a = AddOrder(101, 7, "4165550101", #3/5/2024 10:00#)
        Dim b = AddOrder(102, 7, "4165550102", #3/5/2024 23:30#, Now.AddHours(-2))
        AddOrder(103, 8, "4165550101", #3/6/2024 00:10#, Now.AddDays(-2))
        Assert.That(Col(New ClsOrders(ConnString).GetOrdersByPhoneNumber("4165550101"), "OrderNo"), [Is].EquivalentTo({"101", "103"}))
        ' Order 103 is left out though it is only 40 minutes after 102; EqualTo expects insertion
        ' order a, b.
        Assert.That(Col(New ClsOrders(ConnString).GetOrdersByDate("2024-03-05"), "AutoID"), [Is].EqualTo({a.ToString, b.ToString}))
        Assert.That(Col(New ClsOrders(ConnString).GetOrderByCustomer(7), "OrderNo"), [Is].EquivalentTo({"101", "102"}))
        ' Only 102 closed within the last 24 hours; 103 closed two days ago.
        Assert.That(Col(New ClsOrders(ConnString).GetClosed24(), "OrderNo"), [Is].EqualTo({"102"}))
        ' Only 101 has no close date.
        Assert.That(Col(New ClsOrders(ConnString).GetSalesOrdersOpen(), "OrderNo"), [Is].EqualTo({"101"}))
        Dim one As New ClsOrders(ConnString)
        ' The first phone query on this instance must not carry over into the next results.
        one.GetOrdersByPhoneNumber("4165550101")
        Assert.That(Col(one.GetOrdersByPhoneNumber("4165550102"), "OrderNo"), [Is].EqualTo({"102"}))
        Assert.That(Col(one.GetSalesOrdersOpen(), "OrderNo"), [Is].EqualTo({"101"}))
    End Sub

    <Test>
    Public Sub OrderStatusAndDateReceivedUpdates()
        Dim a = AddOrder(201, 1, "", Now)
        Dim orders As New ClsOrders(ConnString)
        orders.UpdateOrderStatus(a, "Delivered")
        orders.UpdateOrderDateReceived(a)
        ' CONCAT renders the non-null test as 1, giving "Delivered1".
        Assert.That(Exec("SELECT CONCAT(OrdStatus, DateReceived IS NOT NULL) FROM tblorders WHERE AutoID = @p0", values:={a}), [Is].EqualTo("Delivered1"))
    End Sub

    <Test>
    Public Sub ThirdPartyCancelMarksTheOrderByNumber()
        AddOrder(301, 1, "", Now)
        AddOrder(302, 1, "", Now)
        ' The order is matched by OrderNo 301, not AutoID; 302 keeps its default Open status and
        ' Ack 0.
        Call New ClsOrders(ConnString).UpdateOrderDNSCancel3P(301)
        Assert.That(Exec("SELECT GROUP_CONCAT(OrderNo, OrdStatus, Ack ORDER BY OrderNo) FROM tblorders"), [Is].EqualTo("301Cancelled1,302Open0"))
    End Sub
End Class
