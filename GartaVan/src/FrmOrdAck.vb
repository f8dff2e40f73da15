' Shows one delivery order for review and lets the user acknowledge it. LoadForm fetches the
' record for iAutoID through ClsOrders, fills the boxes and colours the status labels. It then
' shows either the OK button, for an order already acknowledged, or the Acknowledge button. OK
' saves the driver, notes and flag to the local record; Acknowledge first updates the order in the
' store's own database, found from the IP, port and DB boxes, then saves the local record. Both
' refresh the lists on MainForm and close, and each wraps its work in two tries: an outer one for
' TestConnection and an inner one for the work itself.
Imports BusinessObjects
Imports MySql.Data.MySqlClient

Public Class FrmOrdAck
    ''' <summary>
    ''' Holds the record on display; LoadForm replaces it with the object GetSingleItem returns,
    ''' while the buttons save through their own fresh ClsOrders instances.
    ''' </summary>
    Dim order As New ClsOrders(ModGlobals.myConnString)
    ''' <summary>
    ''' Callers should set this to the order list form on screen, because both buttons refresh its
    ''' lists; left as is, the refresh reaches a separate new instance that is never shown.
    ''' </summary>
    Public MainForm As New FrmOrders
    Public GridForm As New FrmOrderGridView
    ''' <summary>
    ''' AutoID of the order to show and save; it must be set before the form loads, because Load,
    ''' LoadForm and both buttons read it.
    ''' </summary>
    Public iAutoID As Integer = 0


    Private Sub FrmOrdAck_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadForm(iAutoID)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills every box from the record whose AutoID is in iAutoID, then chooses the acknowledged or
    ''' unacknowledged layout.
    ''' </summary>
    Public Sub LoadForm(id As Integer, Optional dr As DataRow = Nothing)
        Try
            ' If this throws, control skips to the outer catch, which shows the connection prompt
            ' instead of the load prompt.
            da.TestConnection()
            Try
                Cursor = Cursors.WaitCursor
                order = order.GetSingleItem(iAutoID)
                If order.OrdStatus = "Cancelled" Then lblLocation.BackColor = Color.Red
                lblLocation.Text = "LOCATION:" & order.FriendlyName.ToUpper
                txtAutoID.Text = order.AutoID
                txtStoreID.Text = order.StoreID
                txtOrderNo.Text = order.OrderNo
                txtOrderType.Text = order.OrderType
                ' Dates arrive as strings. An empty one leaves the box blank; any other is
                ' converted to Date and shown as two-digit day, short month name, four-digit year
                ' and 12-hour time with AM/PM. A string that won't convert throws into the
                ' load-failure catch.
                If order.OrderDate <> "" Then
                    Dim d As Date = order.OrderDate
                    txtDateOrdered.Text = d.ToString("dd-MMM-yyyy hh:mm tt")
                End If
                If order.DateReceived <> "" Then
                    Dim d As Date = order.DateReceived
                    txtDateReceived.Text = d.ToString("dd-MMM-yyyy hh:mm tt")
                End If
                txtSReadNo.Text = order.SReadNo
                txtPONo.Text = order.PONo
                txtBusiness.Text = order.CompanyName
                txtFirstname.Text = order.FirstName
                txtLastname.Text = order.LastName
                txtA1.Text = order.A1
                txtA2.Text = order.A2
                txtPhone.Text = order.Phone
                txtCity.Text = order.City
                txtPC.Text = order.PC
                txtAmount.Text = order.Amount
                txtDeliveryFee.Text = order.DeliveryFee
                txtSettled.Text = order.Settled
                txtCustomerNotes.Text = order.OrderNote
                txtNotes.Text = order.Notes
                ' An empty sector gets a plain notice instead of a heading that would end with
                ' nothing.
                If order.Sector = "" Then
                    lblSector.Text = "Delivery Sector Not Specified"
                Else
                    lblSector.Text = "GOING TO DELIVERY SECTOR " & order.Sector
                End If
                txtConditions.Text = If(order.Conditions = "", "N/A", order.Conditions)
                txtDriver.Text = order.Driver
                If order.DateClosed <> "" Then
                    Dim d As Date = order.DateClosed
                    txtDateClosed.Text = d.ToString("dd-MMM-yyyy hh:mm tt")
                End If
                txtIP.Text = order.IP
                txtPort.Text = order.DBPort
                txtDB.Text = order.DB
                If order.LastEdited <> "" Then
                    Dim d As Date = order.LastEdited
                    txtEditDate.Text = d.ToString("dd-MMM-yyyy hh:mm tt")
                End If
                ' An acknowledged order gets a blue status line and the OK button. The Acknowledge
                ' button is not made visible on this path.
                If order.Ack = True Then
                    lblstatus.Text = order.OrdStatus & " Status: Delivery Acknowledged"
                    lblstatus.BackColor = Color.Blue
                    lblstatus.ForeColor = Color.White
                    ' An acknowledged order with no stored acknowledgement date shows Unknown
                    ' rather than a blank box.
                    If order.DateAcknowledged = "" Then
                        txtDateAcknowledged.Text = "Unknown"
                    Else
                        Dim d As Date = order.DateAcknowledged
                        txtDateAcknowledged.Text = d.ToString("dd-MMM-yyyy hh:mm tt")
                    End If

                    cmdOK.Visible = True
                    cmdOK.Focus()
                Else
                    ' This path puts focus on the driver box, so a driver can be typed before
                    ' pressing Acknowledge.
                    txtDateAcknowledged.Text = "Not Acknowledged"
                    lblstatus.Text = order.OrdStatus & " Status: Delivery NOT Acknowledged"
                    lblstatus.BackColor = Color.Yellow
                    cmdAcknowledge.BackColor = Color.DarkGreen
                    cmdAcknowledge.ForeColor = Color.White
                    cmdAcknowledge.Enabled = True
                    txtDriver.Focus()
                    cmdAcknowledge.Visible = True
                End If
                chkFlagged.Checked = order.Flagged
                Cursor = Cursors.Default
            Catch ex As Exception
                ' The cursor is reset here because the exception skipped the reset at the end of
                ' the try.
                Cursor = Cursors.Default
                ModGlobals.ShowTouchPrompt("Unable To Load Delivery Ticket" & vbNewLine & vbNewLine &
                               "Technical Description: " & ex.Message, "ElroNix", False, "OK", "", False, 0, True)
            End Try
        Catch ex As Exception

            Cursor = Cursors.Default
            ModGlobals.ShowTouchPrompt("Unable To Establish A Database Connection" & vbNewLine & vbNewLine &
                               "Technical Description: " & ex.Message, "ElroNix", False, "OK", "", False, 0, True)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the driver and notes to the local record only, then refreshes the main lists and
    ''' closes.
    ''' </summary>
    Private Sub CmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Try
            da.TestConnection()
            Try
                Cursor = Cursors.WaitCursor
                Dim order As New ClsOrders(ModGlobals.myConnString)
                ' Any non-empty note flags the order, and empty notes unflag it. For example,
                ' notes of "late" give True and blank notes give False. The checkbox state is not
                ' read.
                Dim flagged As Boolean = txtNotes.Text <> ""
                order.UpdateOrderByAutoID(iAutoID, txtDriver.Text, txtNotes.Text, flagged)
                MainForm.LoadOpenOrders()
                MainForm.LoadACKOrders()
                Cursor = Cursors.Default
                Me.Close()
            Catch ex As Exception
                Cursor = Cursors.Default
                ModGlobals.ShowTouchPrompt("Unable To Update Delivery Ticket" & vbNewLine & vbNewLine &
                                   "Technical Description: " & ex.Message, "ElroNix", False, "OK", "", False, 0, True)
            End Try
        Catch ex As Exception

            Cursor = Cursors.Default
            ModGlobals.ShowTouchPrompt("Unable To Establish A Database Connection" & vbNewLine & vbNewLine &
                               "Technical Description: " & ex.Message, "ElroNix", False, "OK", "", False, 0, True)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the acknowledgement to the store database first, then saves the local copy.
    ''' </summary>
    Private Sub CmdAcknowledge_Click(sender As Object, e As EventArgs) Handles cmdAcknowledge.Click
        Try
            da.TestConnection()
            Try
                Cursor = Cursors.WaitCursor
                Dim order As New ClsOrders(ModGlobals.myConnString)
                ' This targets the store's own database, using the IP, port and DB from the Meta
                ' tab, each kept to its own key by the builder, and the store account from the
                ' settings. Convert Zero Datetime=True turns zero dates into DateTime.MinValue
                ' instead of throwing.
                Dim connString As String = (New MySqlConnectionStringBuilder With {.Server = txtIP.Text, .Port = CUInt(txtPort.Text), .UserID = settings.StoreUser,
                    .Password = settings.StorePassword, .Database = txtDB.Text, .ConvertZeroDateTime = True}).ConnectionString
                ' CUInt above throws if the port box is not a whole number in UInteger range. That
                ' lands in the send-to-store catch before either database is touched.
                Dim storeorder As New ClsOrders(connString)
                ' The store copy is keyed by order number. If this fails, the local record stays
                ' unchanged and the form stays open.
                storeorder.UpdateOrderDNS(CInt(txtOrderNo.Text))
                ' A local failure is reported but not rethrown, so the lists still refresh and the
                ' form still closes after only the store was updated.
                Try
                    'update local copy of record
                    Dim flagged As Boolean = txtNotes.Text <> ""
                    order.UpdateOrderByAutoID(iAutoID, txtDriver.Text, txtNotes.Text, flagged)
                Catch ex As Exception
                    Cursor = Cursors.Default
                    ModGlobals.ShowTouchPrompt("Unable To Acknowledge the Delivery" & vbNewLine & vbNewLine &
                               "Technical Description: " & ex.Message, "ElroNix", False, "OK", "", False, 0, True)
                End Try
                MainForm.LoadOpenOrders()
                MainForm.LoadACKOrders()
                Cursor = Cursors.Default
                Me.Close()
            Catch ex As Exception
                Cursor = Cursors.Default
                ModGlobals.ShowTouchPrompt("Unable To Send Acknowledgement to the Store" & vbNewLine & vbNewLine &
                               "Technical Description: " & ex.Message, "ElroNix", False, "OK", "", False, 0, True)
            End Try
        Catch ex As Exception

            Cursor = Cursors.Default
            ModGlobals.ShowTouchPrompt("Unable To Establish A Database Connection" & vbNewLine & vbNewLine &
                               "Technical Description: " & ex.Message, "ElroNix", False, "OK", "", False, 0, True)
        End Try
    End Sub

    ''' <summary>
    ''' Closes without saving anything.
    ''' </summary>
    Private Sub TspExit_Click(sender As Object, e As EventArgs) Handles tspExit.Click
        Me.Close()
    End Sub
End Class
