''' <summary>Delivery grid views (Dash and Monitoring > Grid View, FrmOrderGridView) and the event log (FrmEvents).</summary>
<TestFixture>
Public Class GridViewTests
    Private main As FrmMain
    ''' <summary>
    ''' Both are created in SetUp and disposed in TearDown for every test.
    ''' </summary>
    Private answers As DialogAnswerer

    <SetUp>
    Public Sub SetUp()
        UseTestDatabase()
        ' Empty tables, so the grids and the event count hold only what each test inserts.
        Exec("DELETE FROM tblorders") : Exec("DELETE FROM tblevents")
        answers = New DialogAnswerer
        main = New FrmMain
        main.Show() : Pump()
    End Sub

    <TearDown>
    Public Sub TearDown()
        ' Tickets opened by double-click are separate forms; ToList copies OpenForms because
        ' disposing a form changes that collection.
        For Each f In Application.OpenForms.OfType(Of FrmOrdAck).ToList()
            f.Dispose()
        Next
        answers.Dispose()
        main.Dispose()
    End Sub

    ''' <summary>Right-clicks the cell as a person would and picks the menu item (0 filter by this value, 1 clear).</summary>
    Private Sub FilterMenu(grid As DevExpress.XtraGrid.GridControl, column As String, row As Integer, item As Integer)
        ' The grid control is expected to wrap exactly one DataGridView; making the named column's
        ' cell at this row current gives the context menu its value.
        Dim t = AllControls(grid).OfType(Of DataGridView).Single()
        t.CurrentCell = t(t.Columns.Cast(Of DataGridViewColumn).Single(Function(c) c.HeaderText = column).Index, row)
        t.ContextMenuStrip.Items(item).PerformClick() : Pump()
    End Sub

    <Test>
    Public Sub EachGridListsItsOrdersFiltersAndOpensTheTicket()
        ' Four orders chosen so each view's list differs: 1 open with phone and amount, 2 open,
        ' flagged and an hour older, 3 cancelled and closed, 4 flagged but closed.
        Exec("INSERT INTO tblorders (AutoID, OrderDate, OrdStatus, Flag, DateClosed, FriendlyName, Phone, Driver, Amount) VALUES " &
             "(1, NOW(), 'Open', 0, NULL, 'Nova', '4165550123', 'Sam', 12.5), (2, NOW() - INTERVAL 1 HOUR, 'Open', 1, NULL, 'Nova', '', 'Ria', 0)," &
             "(3, NOW(), 'Cancelled', 0, NOW(), 'Nova', '', 'Sam', 0), (4, NOW(), 'Open', 1, NOW(), 'Nova', '', 'Sam', 0)")
        ' Each entry is a ribbon caption, a colon, then the expected AutoIDs in display order;
        ' "Flagged orders:4,2" expects closed order 4 before 2, and txtCnt must equal the row
        ' count.
        For Each c In {"Grid View:1,2", "Cancelled Orders:3", "Closed Orders:4", "Flagged orders:4,2", "Open Orders:1,2"}
            ClickRibbon(main, c.Split(":")(0))
            Dim g = DirectCast(main.ActiveMdiChild, FrmOrderGridView)
            Dim ids = Enumerable.Range(0, g.dgv.RowCount).Select(Function(i) g.dgv.GetDataRow(i)("AutoID").ToString())
            Assert.That(String.Join(",", ids) & "/" & g.txtCnt.Text, [Is].EqualTo(c.Split(":")(1) & "/" & ids.Count), c)
            ' The loop stops on Open Orders, leaving that grid active for the steps after it.
            If c.StartsWith("Open") Then Exit For
            g.tspExit.PerformClick() : Pump()
        Next

        Dim o = DirectCast(main.ActiveMdiChild, FrmOrderGridView)
        Assert.That({o.dgv.GetRowCellDisplayText(0, o.dgv.Columns("Phone")), o.dgv.GetRowCellDisplayText(0, o.dgv.Columns("Amount"))},
                    [Is].EqualTo({"(416) 555-0123", "12.50"}))
        ' Filtering on the driver of row 1 (order 2) leaves one row, with record 2 current.
        FilterMenu(o.grid, "Assigned to Driver", 1, 0)
        Assert.That({o.txtCnt.Text, o.txtRecord.Text}, [Is].EqualTo({"1", "2"}))
        Dim t = AllControls(o.grid).OfType(Of DataGridView).Single()
        ' OnDoubleClick is protected, so reflection raises the grid's DoubleClick without a mouse;
        ' it is expected to open order 2's ticket.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(t, {EventArgs.Empty})
        Pump()
        Assert.That(Application.OpenForms.OfType(Of FrmOrdAck).Single().txtAutoID.Text, [Is].EqualTo("2"))
        ' Menu item 1 clears the filter; both rows return and row 0 (order 1) is current.
        FilterMenu(o.grid, "Assigned to Driver", 0, 1)
        Assert.That({o.txtCnt.Text, o.txtRecord.Text}, [Is].EqualTo({"2", "1"}))
        ' Clicking twice must still leave exactly one closed-deliveries window.
        ClickRibbon(main, "Closed Orders") : ClickRibbon(main, "Closed Orders")
        Assert.That(main.MdiChildren.Count(Function(f) f.Text.EndsWith("Closed Deliveries")), [Is].EqualTo(1), "the open grid does not hide the closed one")
    End Sub

    <Test>
    Public Sub EventLogListsLoggedEventsWithTheirCount()
        Dim log As New BusinessObjects.ClsEvent(ConnString)
        log.InsertLocalEvent("Info", "Backup", "Backup done")
        log.InsertLocalEvent("Error", "Email", "Mail failed")
        ClickRibbon(main, "Events")
        Dim ev = main.MdiChildren.OfType(Of FrmEvents).Single()
        Assert.That(ev.txtCnt.Text, [Is].EqualTo("2"))
        ' Row 1 holds the earlier event, so the later one is listed first.
        Assert.That(ev.dgv.GetDataRow(1)("Event"), [Is].EqualTo("Backup done"))
        log.InsertLocalEvent("Info", "Backup", "Backup again")
        ev.tspRefresh.PerformClick() : Pump()
        ' Row 0 is now the newest event, from module Backup; filtering on it keeps the two Backup
        ' events.
        FilterMenu(ev.grid, "Module", 0, 0)
        Assert.That(ev.txtCnt.Text, [Is].EqualTo("2"))
    End Sub
End Class
