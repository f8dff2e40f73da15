' Shows the orders returned by ClsOrders in a DevExpress grid and lets the user open one as a
' delivery ticket. Load and Refresh both rebuild the grid through LoadGrid, which checks the
' connection, binds a fresh table, then renames, aligns and formats the columns. The focus and
' filter handlers keep txtRecord holding the AutoID of the current row, and txtCnt holding the
' number of visible rows. Double-click reads txtRecord to decide which ticket FrmOrdAck opens, so
' those handlers must keep it current or empty.
Imports BusinessObjects
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Public Class FrmOrderGridView

    Private Sub FrmOrderGridView_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' LoadGrid catches its own exceptions, so this mainly stops any error in the load event
        ' from reaching the user.
        On Error Resume Next
        LoadGrid()
    End Sub
    Private Sub LoadGrid()
        Try
            ' A failure here goes to the outer catch, which reports a connection problem and
            ' leaves the grid untouched.
            da.TestConnection()
            Try
                Me.Cursor = Cursors.WaitCursor

                Dim ords = New ClsOrders(myConnString)
                ' The data source and columns are cleared before rebinding so the view builds its
                ' columns from the new table; every name used below must be a field of that table.
                grid.DataSource = Nothing
                dgv.Columns.Clear()

                ' iMethod is passed unchanged, so callers must set it before the form loads or
                ' before Refresh for it to take effect.
                Dim ds = ords.GetDataSet(iMethod)
                grid.DataSource = ds.Tables(0)

                ' Identifier and status columns are centred and given readable captions; columns
                ' not named keep their field name as the heading.
                dgv.Columns("AutoID").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                dgv.Columns("AutoID").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
                dgv.Columns("AutoID").Caption = "Delivery Ticket No."

                dgv.Columns("OrderNo").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                dgv.Columns("OrderNo").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
                dgv.Columns("OrderNo").Caption = "Order No."

                dgv.Columns("OrderType").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                dgv.Columns("OrderType").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
                dgv.Columns("OrderType").Caption = "Order Type"

                dgv.Columns("OrderDate").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                dgv.Columns("OrderDate").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
                dgv.Columns("OrderDate").Caption = "Ready For"
                ' All date columns share one pattern: day, abbreviated month, four-digit year and
                ' a 12-hour clock with AM/PM.
                dgv.Columns("OrderDate").DisplayFormat.FormatType = FormatType.DateTime
                dgv.Columns("OrderDate").DisplayFormat.FormatString = "dd-MMM-yyyy hh:mm tt"

                dgv.Columns("DateReceived").Caption = "Order Received At"
                dgv.Columns("DateReceived").DisplayFormat.FormatType = FormatType.DateTime
                dgv.Columns("DateReceived").DisplayFormat.FormatString = "dd-MMM-yyyy hh:mm tt"

                dgv.Columns("DateAcknowledged").Caption = "Order Acknowledged At"
                dgv.Columns("DateAcknowledged").DisplayFormat.FormatType = FormatType.DateTime
                dgv.Columns("DateAcknowledged").DisplayFormat.FormatString = "dd-MMM-yyyy hh:mm tt"


                dgv.Columns("OrdStatus").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                dgv.Columns("OrdStatus").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
                dgv.Columns("OrdStatus").Caption = "Status"

                dgv.Columns("StoreID").Caption = "Store ID"
                dgv.Columns("StoreID").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                dgv.Columns("StoreID").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center

                dgv.Columns("FriendlyName").Caption = "Delivery Request From"
                dgv.Columns("CompanyName").Caption = "Business"

                dgv.Columns("Firstname").Caption = "First Name"
                dgv.Columns("Lastname").Caption = "Last Name"

                dgv.Columns("A1").Caption = "Address 1"
                dgv.Columns("A2").Caption = "Address 2"

                ' The shared mask editor is attached to Phone and its mask is set again on every
                ' reload; UseMaskAsDisplayFormat makes stored digits display in the mask's shape,
                ' such as ten digits shown as (###) ###-####.
                dgv.Columns("Phone").ColumnEdit = repositoryItemTextEdit1
                repositoryItemTextEdit1.Mask.EditMask = "(000) 000-0000"
                repositoryItemTextEdit1.Mask.MaskType = MaskType.Simple
                repositoryItemTextEdit1.Mask.UseMaskAsDisplayFormat = True
                repositoryItemTextEdit1.Name = "repositoryItemTextEdit1"


                ' Money columns are right-aligned with two decimals, so 12.5 displays as 12.50.
                dgv.Columns("Amount").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Far
                dgv.Columns("Amount").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
                dgv.Columns("Amount").DisplayFormat.FormatType = FormatType.Numeric
                dgv.Columns("Amount").DisplayFormat.FormatString = "0.00"

                dgv.Columns("DeliveryFee").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Far
                dgv.Columns("DeliveryFee").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
                dgv.Columns("DeliveryFee").DisplayFormat.FormatType = FormatType.Numeric
                dgv.Columns("DeliveryFee").DisplayFormat.FormatString = "0.00"

                dgv.Columns("Settled").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Far
                dgv.Columns("Settled").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
                dgv.Columns("Settled").DisplayFormat.FormatType = FormatType.Numeric
                dgv.Columns("Settled").DisplayFormat.FormatString = "0.00"

                dgv.Columns("Conditions").Caption = "Weather Conditions"

                dgv.Columns("Driver").Caption = "Assigned to Driver"
                dgv.Columns("Driver").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                dgv.Columns("Driver").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center

                dgv.Columns("Notes").Caption = "Notes"

                dgv.Columns("PC").Caption = "Postal Code"
                dgv.Columns("PC").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                dgv.Columns("PC").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center

                ' SReadNo gets only centring, so its heading stays the raw field name.
                dgv.Columns("SReadNo").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                dgv.Columns("SReadNo").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center

                dgv.Columns("LastEdited").Caption = "Last Edited"
                dgv.Columns("LastEdited").DisplayFormat.FormatType = FormatType.DateTime
                dgv.Columns("LastEdited").DisplayFormat.FormatString = "dd-MMM-yyyy hh:mm tt"


                ' Best-fit runs after all captions are set, so widths account for the new header
                ' text.
                dgv.BestFitColumns()
                ' The n0 format adds digit grouping with no decimals, so 1234 shows as 1,234 under
                ' a culture that groups with commas.
                txtCnt.Text = dgv.RowCount.ToString("n0")

                Me.Cursor = Cursors.Default
            Catch ex As Exception
                ' There is no Finally, so each catch path resets the cursor itself.
                Me.Cursor = Cursors.Default
                ShowTouchPrompt("Unable To Load Supplier Information" & Environment.NewLine & Environment.NewLine & "Technical Description: " & ex.Message, "ElroNix", True, "OK", "", False, 0, True)
            End Try
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ShowTouchPrompt("Unable To Establish Connection to Database" & Environment.NewLine & Environment.NewLine & "Technical Description: " & ex.Message, "ElroNix", True, "OK", "", False, 0, True)
        End Try

    End Sub

    Private Sub TspExit_Click(sender As Object, e As EventArgs) Handles tspExit.Click
        On Error Resume Next
        Me.Close()
    End Sub

    Private Sub TspRefresh_Click(sender As Object, e As EventArgs) Handles tspRefresh.Click
        On Error Resume Next
        LoadGrid()
    End Sub

    Private Sub Dgv_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles dgv.FocusedRowChanged
        Try
            ' When the focused handle has no data row, the lookup throws and the ticket is
            ' cleared, so a double-click then opens nothing.
            txtRecord.Text = dgv.GetDataRow(e.FocusedRowHandle)("AutoID").ToString
        Catch ex As Exception
            txtRecord.Text = ""
        End Try
    End Sub

    Private Sub Grid_DoubleClick(sender As Object, e As EventArgs) Handles grid.DoubleClick
        On Error Resume Next
        'Open ticket
        If txtRecord.Text = "" Then Exit Sub
        ' The new form receives this grid form and the selected ticket number, and it opens
        ' without blocking, so several tickets can be open at once.
        Dim r As New FrmOrdAck
        r.GridForm = Me
        r.iAutoID = CInt(txtRecord.Text)

        r.Show()
    End Sub

    ''' <summary>
    ''' After a filter change, the count is refreshed and the selected ticket moves to the row at
    ''' handle 0. If no rows remain, the ticket is cleared so a double-click does nothing.
    ''' </summary>
    Public Sub ColumnFilterChanged(sender As Object, e As EventArgs) Handles dgv.ColumnFilterChanged
        Try
            txtCnt.Text = dgv.RowCount.ToString("n0")
            If dgv.RowCount = 0 Then
                txtRecord.Text = ""
            End If
            If dgv.RowCount > 0 Then
                txtRecord.Text = dgv.GetDataRow(0)("AutoID").ToString
            End If
        Catch ex As Exception
            'Do nothing error
        End Try
    End Sub

    ''' <summary>
    ''' A single editor instance is kept for the form's lifetime and is reattached to the Phone
    ''' column each time the grid is rebuilt.
    ''' </summary>
    Dim repositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
    ''' <summary>
    ''' Defaults to 1; it is public so the opener can pick which data set GetDataSet returns before
    ''' showing the form.
    ''' </summary>
    Public iMethod As Integer = 1

End Class
