''' <summary>Delivery monitoring, through Monitoring > Monitor Deliveries (FrmOrders) and its dialogs.</summary>
<TestFixture>
Public Class MonitoringTests
    Private main As FrmMain
    ''' <summary>
    ''' Created by OpenMonitoring, not SetUp, so TearDown uses ?. for tests that never open the
    ''' monitor.
    ''' </summary>
    Private answers As DialogAnswerer

    <SetUp>
    Public Sub SetUp()
        UseTestDatabase()
        ' Orders are cleared on both the main server and the store server on 3307; no alert sound
        ' plays unless a test sets one.
        Exec("DELETE FROM tblorders") : Exec("DELETE FROM tblorders", StoreConnString)
        Exec("DELETE FROM tblevents") : Exec("UPDATE tblcr SET Audio = ''")
    End Sub

    <TearDown>
    Public Sub TearDown()
        answers?.Dispose()
        main?.Dispose()
    End Sub

    ''' <summary>An order placed minutesAgo minutes ago (OrderNo id + 500), its store the 3307 server.</summary>
    Private Sub AddOrder(id As Integer, minutesAgo As Integer, ack As Integer, Optional status As String = "Open", Optional conn As String = Nothing)
        ' OrderNo is id + 500 (id 1 gives 501, which is checked on the store server); the age
        ' comes from NOW() minus the minutes; IP, DBPort and DB point the order at its store copy;
        ' conn Nothing writes to the main database.
        Exec("INSERT INTO tblorders (AutoID, OrderNo, OrderType, OrderDate, FriendlyName, A1, City, Ack, OrdStatus, IP, DBPort, DB) " &
            "VALUES (@p0, @p0 + 500, 'Delivery', NOW() - INTERVAL @p1 MINUTE, 'Pizza Nova', '1 King St', 'Toronto', @p2, @p3, '127.0.0.1', 3307, @p4)",
            conn, {id, minutesAgo, ack, status, DbName})
    End Sub

    ''' <summary>Opens the monitor from the main window's ribbon; FrmConfirm and FrmCloseMonitoring get Yes.</summary>
    Private Function OpenMonitoring() As FrmOrders
        ' The answer presses Yes on FrmConfirm or FrmCloseMonitoring and closes any other modal;
        ' If takes the first button that is not Nothing.
        answers = New DialogAnswerer(Sub(f)
                                         Dim yes = If(TryCast(f, FrmConfirm)?.cmdyes, TryCast(f, FrmCloseMonitoring)?.cmdYes)
                                         If yes Is Nothing Then f.Close() Else yes.PerformClick()
                                     End Sub)
        main = New FrmMain
        main.Show() : Pump()
        ClickRibbon(main, "Monitor Deliveries")
        ' Single fails unless exactly one monitor window was opened.
        Return main.MdiChildren.OfType(Of FrmOrders).Single()
    End Function

    ''' <summary>Clicks a row of a grid as a person would: the grid gets the focus, then the row.</summary>
    Private Sub SelectRow(grid As DevExpress.XtraGrid.GridControl, row As Integer)
        Dim t = AllControls(grid).OfType(Of DataGridView).Single()
        ' The grid takes the focus and its events run before the row changes, as with a real
        ' click.
        t.Focus() : Pump(2)
        t.CurrentCell = t(0, row)
    End Sub

    ''' <summary>Clicks a row of a grid through the X server, as a mouse does (xdotool).</summary>
    Private Sub ClickRow(grid As DevExpress.XtraGrid.GridControl, row As Integer)
        Dim t = AllControls(grid).OfType(Of DataGridView).Single()
        Dim r = t.GetCellDisplayRectangle(0, row, False)
        ' Centre of the row's first cell, in screen coordinates for the X server.
        Dim p = t.PointToScreen(New Point(r.X + r.Width \ 2, r.Y + r.Height \ 2))
        ' WaitForExit, then 50 pumps, let the real mouse click arrive and be handled.
        Process.Start("xdotool", String.Format("mousemove {0} {1} click 1", p.X, p.Y)).WaitForExit()
        Pump(50)
    End Sub

    <Test>
    Public Sub MonitorShowsGridsCountsAgeColoursPlaysAlertAndLogsOpenAndClose()
        ' 12000 samples at 8 kHz is 1.5 seconds.
        Dim wav = WriteWav("gartavan-alert.wav", 12000)
        Exec("UPDATE tblcr SET Audio = @p0", values:={wav})
        ' Unacknowledged: 1 open and 2 cancelled. Acknowledged: 3 to 6 aged 5, 17, 25 and 180
        ' minutes, and 7 cancelled. Order 8 is closed, so it is expected in neither grid, giving
        ' counts 2 and 5.
        AddOrder(1, 5, 0) : AddOrder(2, 40, 0, "Cancelled")
        AddOrder(3, 5, 1) : AddOrder(4, 17, 1) : AddOrder(5, 25, 1) : AddOrder(6, 180, 1) : AddOrder(7, 5, 1, "Cancelled")
        AddOrder(8, 5, 1) : Exec("UPDATE tblorders SET DateClosed = NOW() WHERE AutoID = 8")
        Dim o = OpenMonitoring()
        Assert.That({o.txtCnt.Text, o.txtCntAck.Text}, [Is].EqualTo({"2", "5"}))
        Dim colours As New Dictionary(Of Integer, Color)
        ' Records the back colour given to each acknowledged row, keyed by AutoID, when the grid
        ' repaints; Refresh and Pump force that paint.
        AddHandler o.dgvack.RowCellStyle, Sub(s, e) colours(o.dgvack.GetRowCellValue(e.RowHandle, "AutoID")) = e.Appearance.BackColor
        o.gridack.Refresh() : Pump()
        ' IDs 3 to 7 map by age: 5 minutes Lavender, 17 Yellow, 25 Red, 180 Purple, and the
        ' cancelled one Tan.
        Assert.That(Enumerable.Range(3, 5).Select(Function(id) colours(id)), [Is].EqualTo({Color.Lavender, Color.Yellow, Color.Red, Color.Purple, Color.Tan}))

        Dim sound As New IO.FileInfo(Environment.GetEnvironmentVariable("GARTAVAN_SOUND"))
        Dim before = If(sound.Exists, sound.Length, 0)
        ' A one-second interval lets the alert fire quickly; the loop polls up to 50 times 10
        ' pumps for the sound file to grow.
        o.Timer2.Interval = 1000
        For i = 1 To 50
            Pump(10) : sound.Refresh()
            If sound.Exists AndAlso sound.Length > before Then Exit For
        Next
        Assert.That(sound.Length, [Is].GreaterThan(before))

        ' The expected event log has a second Opened entry, after this refresh.
        o.tspRefresh.PerformClick()
        o.tspHelp.PerformClick()
        Assert.That(Application.OpenForms.OfType(Of FrmHelp).Single().Label1.Text, [Is].Not.Empty)
        ' Help is closed by its own button; Seen holding only FrmCloseMonitoring shows it was not
        ' a modal prompt.
        Application.OpenForms.OfType(Of FrmHelp).Single().cmdOK.PerformClick()
        o.tspExit.PerformClick() : Pump()
        Assert.That(main.MdiChildren, Has.No.Member(o))
        Assert.That(answers.Seen, [Is].EqualTo({"FrmCloseMonitoring"}))
        Assert.That(Exec("SELECT GROUP_CONCAT(Event ORDER BY AutoID) FROM tblevents"),
                    [Is].EqualTo("Opened Delivery Monitoring,Opened Delivery Monitoring,Closed Delivery Monitoring"))
    End Sub

    <Test>
    Public Sub FailedReloadWithNoOpenOrdersLeavesTheAlertOff()
        AddOrder(1, 5, 1)
        Dim o = OpenMonitoring()
        ' Later reloads now fail against port 3399; the only order is acknowledged, so there are
        ' no open orders.
        GartaVan.ModGlobals.myConnString = ConnString.Replace("3306", "3399")
        o.LoadOpenOrders()
        ' After the failed reload the alert timer is expected to be off.
        Assert.That(o.Timer2.Enabled, [Is].False)
    End Sub

    <Test>
    Public Sub AcknowledgeMarksTheStoreOrderAndMovesTheTicketRight()
        ' Order 1 exists both here and on the store server (OrderNo 501 there); order 2 is a
        ' younger unacknowledged one.
        AddOrder(1, 10, 0) : AddOrder(1, 10, 0, conn:=StoreConnString) : AddOrder(2, 5, 0)
        Dim o = OpenMonitoring()
        SelectRow(o.grid, 0)
        o.tspAck.PerformClick() : Pump()
        Dim t = Application.OpenForms.OfType(Of FrmOrdAck).Single()
        t.txtDriver.Text = "Sam"
        t.cmdAcknowledge.PerformClick() : Pump()
        ' Acknowledging marks the store's copy by OrderNo and saves the driver locally.
        Assert.That(Exec("SELECT Ack FROM tblorders WHERE OrderNo = 501", StoreConnString), [Is].EqualTo(True))
        Assert.That(Exec("SELECT Driver FROM tblorders WHERE AutoID = 1"), [Is].EqualTo("Sam"))
        Assert.That({o.txtCnt.Text, o.txtCntAck.Text}, [Is].EqualTo({"1", "1"}))
        ' The ticket moves to the acknowledged grid, and order 2 becomes current with Ack still
        ' enabled.
        Assert.That({o.txtRecord.Text, o.tspAck.Enabled}, [Is].EqualTo({"2", True}))
    End Sub

    <Test>
    Public Sub UpdateSavesDriverAndNotes()
        AddOrder(1, 5, 1)
        Dim o = OpenMonitoring()
        SelectRow(o.gridack, 0)
        o.tspUpdate.PerformClick() : Pump()
        Dim t = Application.OpenForms.OfType(Of FrmOrdAck).Single()
        t.txtDriver.Text = "Ria" : t.txtNotes.Text = "Gate code 12"
        t.cmdOK.PerformClick() : Pump()
        ' Flag 1 is expected after an update, alongside the driver and notes.
        Assert.That(Exec("SELECT CONCAT(Driver, '/', Notes, '/', Flag) FROM tblorders"), [Is].EqualTo("Ria/Gate code 12/1"))
    End Sub

    <Test>
    Public Sub ClosingCancelledAndStaleAcknowledgedOrdersRemovesThem()
        ' Order 1 is cancelled and unacknowledged, 2 was acknowledged 180 minutes ago, and 3 is
        ' fresh and unacknowledged.
        AddOrder(1, 10, 0, "Cancelled") : AddOrder(2, 180, 1) : AddOrder(3, 5, 0)
        Dim o = OpenMonitoring()
        SelectRow(o.grid, 0)
        o.tspClose.PerformClick() : Pump()
        Assert.That({o.txtCnt.Text, o.txtCntAck.Text}, [Is].EqualTo({"1", "1"}))
        SelectRow(o.gridack, 0)
        o.tspClose.PerformClick() : Pump()
        Assert.That({o.txtCnt.Text, o.txtCntAck.Text}, [Is].EqualTo({"1", "0"}))
        ' Each close is confirmed through FrmConfirm, answered Yes.
        Assert.That(answers.Seen, [Is].EqualTo({"FrmConfirm", "FrmConfirm"}))
        ' Both closed orders keep their status: Cancelled for 1 and Open for 2.
        Assert.That(Exec("SELECT GROUP_CONCAT(OrdStatus ORDER BY AutoID) FROM tblorders WHERE DateClosed IS NOT NULL"), [Is].EqualTo("Cancelled,Open"))
    End Sub

    <Test>
    Public Sub FreshAcknowledgedOrderCanNeitherBeClosedNorAcknowledged()
        ' Acknowledged orders 1 (180 minutes) and 2 (30 minutes) are expected as rows 0 and 1 of
        ' gridack.
        AddOrder(1, 180, 1) : AddOrder(2, 30, 1) : AddOrder(3, 5, 0)
        Dim o = OpenMonitoring()
        SelectRow(o.grid, 0)
        Assert.That(o.tspAck.Enabled)
        SelectRow(o.gridack, 1)
        ' The 30-minute order can be neither closed nor acknowledged again, while the 180-minute
        ' one below can be closed.
        Assert.That({o.txtRecord.Text, o.tspClose.Enabled, o.tspAck.Enabled}, [Is].EqualTo({"2", False, False}))
        SelectRow(o.gridack, 0)
        Assert.That({o.txtRecord.Text, o.tspClose.Enabled, o.tspAck.Enabled}, [Is].EqualTo({"1", True, False}))
    End Sub

    <Test>
    Public Sub ClickAfterATicketSelectsTheOtherGridsFocusedRowSoCloseTakesIt()
        AddOrder(1, 10, 0, "Cancelled") : AddOrder(2, 20, 1) : AddOrder(3, 180, 1)
        Dim o = OpenMonitoring()
        ' Real mouse clicks: row 1 of gridack is updated through its ticket, then order 1 is
        ' picked in the other grid.
        ClickRow(o.gridack, 1)
        o.tspUpdate.PerformClick() : Pump()
        Application.OpenForms.OfType(Of FrmOrdAck).Single().cmdOK.PerformClick() : Pump()
        ClickRow(o.grid, 0)
        ' After the ticket closes, the click must make order 1 current, so Close acts on it and
        ' not on the acknowledged row picked earlier.
        Assert.That({o.txtRecord.Text, o.tspAck.Enabled}, [Is].EqualTo({"1", True}))
        o.tspClose.PerformClick() : Pump()
        ' Only order 1 is closed.
        Assert.That(Exec("SELECT GROUP_CONCAT(AutoID) FROM tblorders WHERE DateClosed IS NOT NULL"), [Is].EqualTo("1"))
    End Sub
End Class
