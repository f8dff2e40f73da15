' Runs a delivery monitoring screen with two DevExpress grids: open orders (grid/dgv) and
' acknowledged orders (gridack/dgvack). Both grids reload from ClsOrders on load, on each Timer1
' tick and on Refresh. Focus and row-change handlers copy the selected row into shared fields and
' enable the Acknowledge and Close buttons. The toolbar and double-click handlers then act on
' those fields, opening FrmOrdAck or FrmConfirm with this form as MainForm. Timer2 repeats an
' audio alert while open orders remain, and the acknowledged grid colours each row by the order's
' age.
Imports BusinessObjects

Public Class FrmOrders
    Dim repositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' AutoID of the selected row from either grid, passed to FrmOrdAck. The string cell value is
    ''' converted to Integer by VB on assignment.
    ''' </summary>
    Dim iDeliveryID As Integer = 0
    ''' <summary>
    ''' True when the current selection came from the open grid and False when it came from the
    ''' acknowledged grid. TspAck_Click and TspClose_Click branch on it.
    ''' </summary>
    Dim viaopen As Boolean = False
    ''' <summary>
    ''' Ack flag of the selected row. In the open grid it decides whether Acknowledge is enabled;
    ''' the acknowledged grid always resets it to False.
    ''' </summary>
    Dim acknowledged As Boolean = False
    ''' <summary>
    ''' OrdStatus of the last row selected in the open grid. It is kept apart from ordstatack, so
    ''' each grid's Cancelled check reads its own value.
    ''' </summary>
    Dim ordstatopen As String = ""
    Dim ordstatack As String = ""
    ''' <summary>
    ''' OrderDate of the row selected in the acknowledged grid. Close handling compares it with Now
    ''' to find orders two or more hours old.
    ''' </summary>
    Dim agedtime As DateTime

    Private Sub FrmOrders_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The connection is checked before loading. A failure here is the only load error
            ' reported to the user; errors inside the loaders only reset the cursor.
            da.TestConnection()
            Try
                Me.Cursor = Cursors.WaitCursor
                LoadOpenOrders()
                LoadACKOrders()
                Me.Cursor = Cursors.Default
            Catch ex As Exception
                Me.Cursor = Cursors.Default
            End Try
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ShowTouchPrompt("Unable To Establish A Database Connection" _
            & vbCrLf & vbCrLf & "Technical Description: " & ex.Message, "ElroNix", False, "OK", "", False, 0, True)
        End Try
    End Sub
    ''' <summary>
    ''' Rebinds the open grid from GetOpenOrdersForGridView and restyles its columns by name. The
    ''' timers are stopped first, so no tick reloads the grid while it is half built. A missing
    ''' column name raises an error, and the Catch then restarts the timers.
    ''' </summary>
    Public Sub LoadOpenOrders()
        Try
            Me.Cursor = Cursors.WaitCursor
            Timer1.Stop()
            Timer2.Stop()
            Dim sysOrd As BusinessObjects.ClsOrders = New BusinessObjects.ClsOrders(myConnString)
            Dim dtOrds As DataTable = sysOrd.GetOpenOrdersForGridView.Tables(0)
            grid.DataSource = Nothing
            ' Columns are cleared so the grid generates them again from the new table. That is why
            ' every caption, format and font below must be reapplied on each reload.
            dgv.Columns.Clear()
            grid.DataSource = dtOrds
            dgv.RowHeight = 60
            dgv.Columns("AutoID").Caption = "Delivery Ticket No."
            dgv.Columns("AutoID").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            dgv.Columns("AutoID").AppearanceCell.Font = New Font("Arial", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))

            dgv.Columns("OrderDate").Caption = "Date/Time"
            dgv.Columns("OrderDate").DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            dgv.Columns("OrderDate").DisplayFormat.FormatString = "dd-MMM-yyyy hh:mm tt"
            dgv.Columns("OrderDate").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            dgv.Columns("OrderDate").AppearanceCell.Font = New Font("Arial", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))

            dgv.Columns("OrderType").AppearanceCell.Font = New Font("Arial", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))

            dgv.Columns("FriendlyName").Caption = "Business"
            dgv.Columns("FriendlyName").AppearanceCell.Font = New Font("Arial", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))

            dgv.Columns("A1").Caption = "Address 1"
            dgv.Columns("A1").AppearanceCell.Font = New Font("Arial", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            dgv.Columns("A2").Caption = "Address 2"
            dgv.Columns("A2").AppearanceCell.Font = New Font("Arial", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            dgv.Columns("City").AppearanceCell.Font = New Font("Arial", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))

            ' Ack and OrdStatus stay in the data source for the selection handlers but are hidden
            ' from view.
            dgv.Columns("Ack").Visible = False
            dgv.Columns("OrdStatus").Visible = False
            dgv.BestFitColumns()
            ' RowCount is converted to text implicitly. Unlike the acknowledged count, it has no
            ' thousands format.
            txtCnt.Text = dgv.RowCount
            ' Close is only switched off here when the grid is empty. With rows present, its state
            ' is left to the focus and row-change handlers.
            If dgv.RowCount = 0 Then
                tspClose.Enabled = False
            End If
            ' This writes an "Opened Delivery Monitoring" event on every reload, including each
            ' Timer1 tick and each Refresh, not only when the form first opens.
            RecordEvent()
            Timer1.Start()
            VerifyAudio()

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Timer1.Start()
            ' VerifyAudio comes last, so the alert timer runs only while open rows remain.
            Timer2.Start()
            VerifyAudio()
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Rebinds the acknowledged grid from GetOpenOrdersForGridViewAck. It checks the connection
    ''' separately, and if that fails it returns without touching Timer1, which LoadOpenOrders has
    ''' already restarted.
    ''' </summary>
    Public Sub LoadACKOrders()
        Try
            da.TestConnection()
            Try
                Timer1.Stop()
                Dim sysOrd As BusinessObjects.ClsOrders = New BusinessObjects.ClsOrders(myConnString)
                gridack.DataSource = Nothing
                dgvack.Columns.Clear()
                ' The DataSet is fetched after the old binding and columns are cleared. If the
                ' fetch throws, the grid stays empty until the next successful reload.
                Dim ds As DataSet = sysOrd.GetOpenOrdersForGridViewAck()
                gridack.DataSource = ds.Tables(0)
                dgvack.Columns("AutoID").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                dgvack.Columns("AutoID").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                dgvack.Columns("AutoID").Caption = "Delivery Ticket No."

                dgvack.Columns("OrderType").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                dgvack.Columns("OrderType").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                dgvack.Columns("OrderType").Caption = "Order Type"

                dgvack.Columns("OrderDate").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                dgvack.Columns("OrderDate").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                dgvack.Columns("OrderDate").Caption = "Order Placed @"
                dgvack.Columns("OrderDate").DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                dgvack.Columns("OrderDate").DisplayFormat.FormatString = "dd-MMM-yyyy hh:mm tt"

                dgvack.Columns("ReadyFor").Caption = "Ready For"
                dgvack.Columns("ReadyFor").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                dgvack.Columns("ReadyFor").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                dgvack.Columns("ReadyFor").DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                dgvack.Columns("ReadyFor").DisplayFormat.FormatString = "dd-MMM-yyyy hh:mm tt"

                dgvack.Columns("ExMin").Caption = "More Prep Time"
                dgvack.Columns("ExMin").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                dgvack.Columns("ExMin").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center

                dgvack.Columns("DateAcknowledged").Caption = "Order Acknowledged At"
                dgvack.Columns("DateAcknowledged").DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                dgvack.Columns("DateAcknowledged").DisplayFormat.FormatString = "dd-MMM-yyyy hh:mm tt"

                dgvack.Columns("FriendlyName").Caption = "Delivery Request From"
                dgvack.Columns("A1").Caption = "Address 1"
                dgvack.Columns("A2").Caption = "Address 2"

                dgvack.Columns("Driver").Caption = "Assigned to Driver"
                dgvack.Columns("Driver").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                dgvack.Columns("Driver").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                dgvack.Columns("OrdStatus").Visible = False
                dgvack.Columns("Ack").Visible = False
                dgvack.BestFitColumns()
                ' The "n0" format groups thousands with no decimals, for example 1234 rows shows
                ' as 1,234 in an en-US culture.
                txtCntAck.Text = dgvack.RowCount.ToString("n0")
                ' A reload moves both grids to their first row, this one last: the selection is read
                ' again when the user works in the open grid (Acknowledge stayed disabled there).
                If ActiveControl Is grid Then Dgv_GotFocus(dgv, EventArgs.Empty)
                ' Timer1 is restarted both on success and in the Catch, so one failed reload does
                ' not stop the periodic refresh.
                Timer1.Start()
            Catch ex As Exception
                Timer1.Start()
            End Try
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Periodic refresh of both grids. Each loader stops Timer1 while it runs, so a slow reload
    ''' does not let ticks stack up.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        LoadOpenOrders()
        LoadACKOrders()
    End Sub

    ''' <summary>
    ''' Plays the alert sound returned by ClsCR.GetSingleItem. The timer is stopped during the
    ''' database call and playback start, then restarted on success or failure, so the alert keeps
    ''' repeating until VerifyAudio stops it.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Try
            Timer2.Stop()
            Dim cr As New BusinessObjects.ClsCR(myConnString)
            cr = cr.GetSingleItem
            ' Background mode returns at once, so the timer is restarted while the sound may still
            ' be playing.
            My.Computer.Audio.Play(cr.crAudio, AudioPlayMode.Background)
            Timer2.Start()
        Catch ex As Exception
            Timer2.Start()
        End Try
    End Sub
    Private Sub TspHelp_Click(sender As Object, e As EventArgs) Handles tspHelp.Click
        On Error Resume Next
        Dim FrmHelp As New FrmHelp
        FrmHelp.Show()
    End Sub
    ''' <summary>
    ''' Reloads both grids and then reports success. Both loaders catch their own errors, so the
    ''' message appears even when a reload failed.
    ''' </summary>
    Private Sub TspRefresh_Click(sender As Object, e As EventArgs) Handles tspRefresh.Click
        On Error Resume Next
        LoadOpenOrders()
        LoadACKOrders()
        statusbarlbl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        statusbarlbl.ForeColor = Color.Blue
        statusbarlbl.Text = "Refresh successful"
    End Sub

    ''' <summary>
    ''' The form closes only when FrmCloseMonitoring returns Yes; any other dialog result leaves
    ''' monitoring running.
    ''' </summary>
    Private Sub TspExit_Click(sender As Object, e As EventArgs) Handles tspExit.Click
        Dim frm As New FrmCloseMonitoring
        frm.MainForm = Me
        If frm.ShowDialog() = DialogResult.Yes Then Me.Close()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Acknowledge works only for a selection made in the open grid. The txtRecord check stops it
    ''' when no row has been selected yet. FrmOrdAck is opened modeless and gets this form as
    ''' MainForm.
    ''' </summary>
    Private Sub TspAck_Click(sender As Object, e As EventArgs) Handles tspAck.Click
        On Error Resume Next
        ResetStatusBar()
        If viaopen = False Then
            Exit Sub
        End If
        If txtRecord.Text = "" Then
            Exit Sub
        End If
        Dim FrmOrdAck As New FrmOrdAck
        FrmOrdAck.iAutoID = iDeliveryID
        FrmOrdAck.MainForm = Me
        FrmOrdAck.Show()
    End Sub

    ''' <summary>
    ''' Opens FrmConfirm only for allowed closes. In the open grid, only Cancelled orders qualify.
    ''' In the acknowledged grid, an order qualifies if it is Cancelled or at least two hours old,
    ''' and only the age case sets aged.
    ''' </summary>
    Private Sub TspClose_Click(sender As Object, e As EventArgs) Handles tspClose.Click
        On Error Resume Next
        ResetStatusBar()
        If viaopen = True Then
            If ordstatopen = "Cancelled" Then
                Dim frm As New FrmConfirm
                frm.MainForm = Me
                frm.iAutoID = txtRecord.Text
                frm.ShowDialog()
            End If
        Else
            If ordstatack = "Cancelled" Then
                Dim frm As New FrmConfirm
                frm.MainForm = Me
                frm.iAutoID = txtRecord.Text
                frm.ShowDialog()
            Else
                ' Days > 0 Or Hours >= 2 is true for any span of two hours or more. For example, 1
                ' day 0 h 30 min passes on Days, 2 h 5 min passes on Hours, and 1 h 59 min fails
                ' both.
                Dim ts As TimeSpan = Now.Subtract(agedtime)
                If ts.Days > 0 Or ts.Hours >= 2 Then
                    Dim frm As New FrmConfirm
                    frm.MainForm = Me
                    frm.iAutoID = txtRecord.Text
                    frm.aged = True
                    frm.ShowDialog()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as Acknowledge but without the viaopen check, so it also opens FrmOrdAck for a row
    ''' selected in the acknowledged grid.
    ''' </summary>
    Private Sub TspUpdate_Click(sender As Object, e As EventArgs) Handles tspUpdate.Click
        On Error Resume Next
        ResetStatusBar()
        If txtRecord.Text = "" Then
            Exit Sub
        End If
        Dim FrmOrdAck As New FrmOrdAck
        FrmOrdAck.iAutoID = iDeliveryID
        FrmOrdAck.MainForm = Me
        FrmOrdAck.Show()
    End Sub

    ''' <summary>
    ''' Ties the alert to the open grid. Timer2 runs while that grid has rows; when it is empty, any
    ''' playing sound is stopped along with the timer. It is called after each open-grid reload.
    ''' </summary>
    Private Sub VerifyAudio()
        If dgv.RowCount > 0 Then
            Timer2.Start()
        Else
            My.Computer.Audio.Stop()
            Timer2.Stop()
        End If
    End Sub
    Private Sub RecordEvent()
        Try
            da.TestConnection()
            Try
                Me.Cursor = Cursors.WaitCursor
                Dim sysevent As BusinessObjects.ClsEvent = New BusinessObjects.ClsEvent(myConnString)
                sysevent.InsertLocalEvent("Delivery", "Application", "Opened Delivery Monitoring")
                Me.Cursor = Cursors.Default
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                ShowTouchPrompt("Unable to Record Event" _
                    & vbCrLf & vbCrLf & "Technical Description: " & ex.Message, "ElroNix", False, "OK", "", False, 0, True)
            End Try
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ShowTouchPrompt("Unable To Establish A Database Connection" _
            & vbCrLf & vbCrLf & "Technical Description: " & ex.Message, "ElroNix", False, "OK", "", False, 0, True)
        End Try
    End Sub
    Private Sub RecordEventClose()
        Try
            da.TestConnection()
            Try
                Me.Cursor = Cursors.WaitCursor
                Dim sysevent As BusinessObjects.ClsEvent = New BusinessObjects.ClsEvent(myConnString)
                sysevent.InsertLocalEvent("Delivery", "Application", "Closed Delivery Monitoring")
                Me.Cursor = Cursors.Default
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                ShowTouchPrompt("Unable to Record Event" _
                    & vbCrLf & vbCrLf & "Technical Description: " & ex.Message, "ElroNix", False, "OK", "", False, 0, True)
            End Try

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ShowTouchPrompt("Unable To Establish A Database Connection" _
            & vbCrLf & vbCrLf & "Technical Description: " & ex.Message, "ElroNix", False, "OK", "", False, 0, True)
        End Try
    End Sub

    ''' <summary>
    ''' Stopping both timers keeps ticks from reloading grids or playing sound while the form
    ''' closes.
    ''' </summary>
    Private Sub FrmOrders_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        On Error Resume Next
        Timer1.Stop()
        Timer2.Stop()
    End Sub

    ''' <summary>
    ''' Colours each acknowledged row by minutes since the order: under 15 is lavender, 15 to under
    ''' 20 yellow, 20 to under 31 red, and 31 or more purple. For example, an order at 10:00 painted
    ''' at 10:25 has age 25 and shows red. Cancelled rows override this with tan. The colours are
    ''' worked out when cells are painted, so they change with the clock between reloads.
    ''' </summary>
    Private Sub DgvAck_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles dgvack.RowCellStyle
        On Error Resume Next
        Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim rowage As Double
        Dim dtnow As DateTime = Now
        ' The display text is turned back into a DateTime by VB's culture-based conversion of the
        ' "dd-MMM-yyyy hh:mm tt" text.
        Dim dtOrd As DateTime = gv.GetRowCellDisplayText(e.RowHandle, gv.Columns("OrderDate"))
        Dim ordstat As String = gv.GetRowCellDisplayText(e.RowHandle, gv.Columns("OrdStatus"))
        ' The age is measured in minutes from the displayed OrderDate text, which has no seconds,
        ' so an order placed at 10:04:50 counts from 10:04.
        rowage = (dtnow - dtOrd).TotalMinutes
        If rowage < 15 Then
            e.Appearance.BackColor = Color.Lavender
            e.Appearance.ForeColor = Color.Black
        ElseIf rowage >= 15 And rowage < 20 Then
            e.Appearance.BackColor = Color.Yellow
            e.Appearance.ForeColor = Color.Black
        ElseIf rowage >= 20 And rowage < 31 Then
            e.Appearance.BackColor = Color.Red
            e.Appearance.ForeColor = Color.White
        ElseIf rowage >= 31 Then
            e.Appearance.BackColor = Color.Purple
            e.Appearance.ForeColor = Color.White
        End If
        ' This check runs after the age bands, so Cancelled always wins over the age colour.
        If ordstat = "Cancelled" Then
            e.Appearance.BackColor = Color.Tan
            e.Appearance.ForeColor = Color.White
        End If
    End Sub
    Private Sub Dgv_GotFocus(sender As Object, e As EventArgs) Handles dgv.GotFocus
        On Error Resume Next
        ' The handler is detached and then re-attached, so the subscription count stays the same.
        ' The selection is read from the focused row here: clicking the row that is already
        ' focused raises no FocusedRowChanged, and the other grid's order stayed selected.
        RemoveHandler dgv.FocusedRowChanged, AddressOf Dgv_FocusedRowChanged
        viaopen = True
        ' With no rows, only viaopen changes, and the previous selection fields are kept.
        If dgv.RowCount > 0 Then
            ' GetRowCellValue returns the values as objects. Ack's text "True" or "False" is
            ' converted back to Boolean by the assignment to acknowledged.
            txtRecord.Text = dgv.GetRowCellValue(dgv.FocusedRowHandle, "AutoID").ToString
            iDeliveryID = dgv.GetRowCellValue(dgv.FocusedRowHandle, "AutoID").ToString
            ordstatopen = dgv.GetRowCellValue(dgv.FocusedRowHandle, "OrdStatus").ToString
            acknowledged = dgv.GetRowCellValue(dgv.FocusedRowHandle, "Ack").ToString
            If ordstatopen = "Cancelled" Then
                tspClose.Enabled = True
            Else
                tspClose.Enabled = False
            End If

            If acknowledged = True Then
                tspAck.Enabled = False
            Else
                tspAck.Enabled = True
            End If
        End If
        AddHandler dgv.FocusedRowChanged, AddressOf Dgv_FocusedRowChanged
    End Sub
    ''' <summary>
    ''' Updates the selection fields for the newly focused open-grid row, using the same rules as
    ''' Dgv_GotFocus: Close is enabled only for Cancelled rows and Acknowledge only for rows not yet
    ''' acknowledged.
    ''' </summary>
    Private Sub Dgv_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles dgv.FocusedRowChanged
        On Error Resume Next
        viaopen = True
        txtRecord.Text = dgv.GetDataRow(e.FocusedRowHandle)("AutoID").ToString
        iDeliveryID = dgv.GetDataRow(e.FocusedRowHandle)("AutoID").ToString
        ordstatopen = dgv.GetDataRow(e.FocusedRowHandle)("OrdStatus").ToString
        acknowledged = dgv.GetDataRow(e.FocusedRowHandle)("Ack")
        If ordstatopen = "Cancelled" Then
            tspClose.Enabled = True
        Else
            tspClose.Enabled = False
        End If
        If acknowledged = True Then
            tspAck.Enabled = False
        Else
            tspAck.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Double-click uses the selection already stored by the focus handlers. Cancelled rows go to
    ''' Close; every other row goes to Acknowledge, which is enabled first even for a row already
    ''' acknowledged.
    ''' </summary>
    Private Sub Grid_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles grid.MouseDoubleClick
        On Error Resume Next
        If ordstatopen = "Cancelled" Then
            tspClose.Enabled = True
            tspClose.PerformClick()
        Else
            tspAck.Enabled = True
            tspAck.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' Selecting in the acknowledged grid turns off Acknowledge, since those rows are already
    ''' acknowledged. It enables Close for Cancelled orders or orders two or more hours old, using
    ''' the same span rule as TspClose_Click. The handler detach and reattach around it matches
    ''' Dgv_GotFocus.
    ''' </summary>
    Private Sub DgvAck_GotFocus(sender As Object, e As EventArgs) Handles dgvack.GotFocus
        On Error Resume Next
        RemoveHandler dgvack.FocusedRowChanged, AddressOf DgvAck_FocusedRowChanged
        viaopen = False
        If dgvack.RowCount > 0 Then
            txtRecord.Text = dgvack.GetRowCellValue(dgvack.FocusedRowHandle, "AutoID").ToString
            iDeliveryID = dgvack.GetRowCellValue(dgvack.FocusedRowHandle, "AutoID").ToString
            ordstatack = dgvack.GetRowCellValue(dgvack.FocusedRowHandle, "OrdStatus").ToString
            ' The OrderDate cell is read as the raw DateTime value, not the display text, so here
            ' the age keeps its seconds.
            agedtime = dgvack.GetRowCellValue(dgvack.FocusedRowHandle, "OrderDate")
            acknowledged = False
            tspAck.Enabled = False
            Dim ts As TimeSpan = Now.Subtract(agedtime)
            If ordstatack = "Cancelled" Then
                tspClose.Enabled = True
            Else
                If ts.Days > 0 Or ts.Hours >= 2 Then
                    tspClose.Enabled = True
                Else
                    tspClose.Enabled = False
                End If
            End If
        End If
        AddHandler dgvack.FocusedRowChanged, AddressOf DgvAck_FocusedRowChanged
    End Sub
    ''' <summary>
    ''' Row-change counterpart of DgvAck_GotFocus. It resets the Acknowledge state and applies the
    ''' same Cancelled or two-hour rule to Close.
    ''' </summary>
    Private Sub DgvAck_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles dgvack.FocusedRowChanged
        On Error Resume Next
        viaopen = False
        acknowledged = False
        tspAck.Enabled = False
        txtRecord.Text = dgvack.GetDataRow(e.FocusedRowHandle)("AutoID").ToString
        iDeliveryID = dgvack.GetDataRow(e.FocusedRowHandle)("AutoID").ToString
        ordstatack = dgvack.GetDataRow(e.FocusedRowHandle)("OrdStatus").ToString
        agedtime = dgvack.GetDataRow(e.FocusedRowHandle)("OrderDate")
        Dim ts As TimeSpan = Now.Subtract(agedtime)
        If ordstatack = "Cancelled" Then
            tspClose.Enabled = True
        Else
            If ts.Days > 0 Or ts.Hours >= 2 Then
                tspClose.Enabled = True
            Else
                tspClose.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Double-click triggers Close only when the selected acknowledged order is Cancelled or at
    ''' least two hours old. Otherwise it does nothing.
    ''' </summary>
    Private Sub GridAck_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gridack.MouseDoubleClick
        On Error Resume Next
        If ordstatack = "Cancelled" Then
            tspClose.Enabled = True
            tspClose.PerformClick()
        Else
            Dim ts As TimeSpan = Now.Subtract(agedtime)
            If ts.Days > 0 Or ts.Hours >= 2 Then
                tspClose.Enabled = True
                tspClose.PerformClick()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Restores the neutral status text and style. It runs before each action and on entering the
    ''' grids or text boxes, which clears the bold blue "Refresh successful" message.
    ''' </summary>
    Private Sub ResetStatusBar()
        On Error Resume Next
        statusbarlbl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        statusbarlbl.ForeColor = Color.Black
        statusbarlbl.Text = "Order status"
    End Sub

    Private Sub Gridack_Enter(sender As Object, e As EventArgs) Handles gridack.Enter
        On Error Resume Next
        ResetStatusBar()
    End Sub
    Private Sub Grid_Enter(sender As Object, e As EventArgs) Handles grid.Enter
        On Error Resume Next
        ResetStatusBar()
    End Sub

    Private Sub TxtRecord_Enter(sender As Object, e As EventArgs) Handles txtRecord.Enter
        On Error Resume Next
        ResetStatusBar()
    End Sub

    ''' <summary>
    ''' One handler serves both count boxes through the shared Handles clause.
    ''' </summary>
    Private Sub TxtCnt_Enter(sender As Object, e As EventArgs) Handles txtCnt.Enter, txtCntAck.Enter
        On Error Resume Next
        ResetStatusBar()
    End Sub
End Class
