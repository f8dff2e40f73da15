' Shows event records from the database in a grid, with a count of the rows currently visible.
' Both the form's Load and the Refresh button call LoadGrid, which tests the connection, rebinds
' the grid to the first table of ClsEvent's dataset and styles three columns by name. The filter
' handler updates the count when the user filters the grid.
Imports BusinessObjects
Imports DevExpress.Utils
Imports System.Windows.Forms
Imports DevExpress.XtraGrid

Public Class FrmEvents
    Private Sub TspExit_Click(sender As Object, e As EventArgs) Handles tspExit.Click
        Me.Close()
    End Sub

    Private Sub TspRefresh_Click(sender As Object, e As EventArgs) Handles tspRefresh.Click
        ' Any error escaping LoadGrid is ignored here, so a refresh never raises an error past
        ' this handler.
        On Error Resume Next

        LoadGrid()
    End Sub

    Private Sub LoadGrid()

        Try

            ' If the connection test throws, loading is skipped and the outer catch shows the
            ' connection message.
            da.TestConnection()

            Try
                Me.Cursor = Cursors.WaitCursor

                Dim clsEvent As New ClsEvent(myConnString)

                ' Unbinding and clearing the columns makes the grid rebuild its columns from the
                ' new table on each load.
                grid.DataSource = Nothing
                dgv.Columns.Clear()

                Dim ds As DataSet = clsEvent.GetDataSet()

                grid.DataSource = ds.Tables(0)

                ' These column names must exist in the returned table; a missing one throws into
                ' the inner catch, leaving the grid bound but only partly styled.
                dgv.Columns("AutoID").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                dgv.Columns("AutoID").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
                dgv.Columns("AutoID").Caption = "Event ID"

                dgv.Columns("TransDate").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                dgv.Columns("TransDate").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
                dgv.Columns("TransDate").Caption = "Date"
                dgv.Columns("TransDate").DisplayFormat.FormatType = FormatType.DateTime
                dgv.Columns("TransDate").DisplayFormat.FormatString = "dd-MMM-yyyy hh:mm tt"

                dgv.Columns("DeliveryNo").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                dgv.Columns("DeliveryNo").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
                dgv.Columns("DeliveryNo").Caption = "Delivery No."

                dgv.BestFitColumns()
                ' RowCount reflects any active filter, and "n0" adds group separators, so 1234
                ' rows shows as "1,234".
                txtCnt.Text = dgv.RowCount.ToString("n0")

                Me.Cursor = Cursors.Default
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                ShowTouchPrompt("Unable To Load Supplier Information" & Environment.NewLine & Environment.NewLine & "Technical Description: " & ex.Message, "ElroNix", True, "OK", "", False, 0, True)
            End Try
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ShowTouchPrompt("Unable To Establish Connection to Database" & Environment.NewLine & Environment.NewLine & "Technical Description: " & ex.Message, "ElroNix", True, "OK", "", False, 0, True)
        End Try

    End Sub

    ''' <summary>
    ''' Fires whenever a column filter is applied or cleared, so the count matches the rows left
    ''' visible.
    ''' </summary>
    Public Sub ColumnFilterChanged(sender As Object, e As EventArgs) Handles dgv.ColumnFilterChanged
        Try
            txtCnt.Text = dgv.RowCount.ToString("n0")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmEvents_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadGrid()
    End Sub
End Class
