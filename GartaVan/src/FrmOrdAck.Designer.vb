<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOrdAck
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOrdAck))
        Me.cmdAcknowledge = New System.Windows.Forms.Button()
        Me.lblLocation = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblSector = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblstatus = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtOrderNo = New System.Windows.Forms.TextBox()
        Me.txtOrderType = New System.Windows.Forms.TextBox()
        Me.txtDateOrdered = New System.Windows.Forms.TextBox()
        Me.txtDateReceived = New System.Windows.Forms.TextBox()
        Me.txtSReadNo = New System.Windows.Forms.TextBox()
        Me.txtPONo = New System.Windows.Forms.TextBox()
        Me.txtBusiness = New System.Windows.Forms.TextBox()
        Me.txtFirstname = New System.Windows.Forms.TextBox()
        Me.txtLastname = New System.Windows.Forms.TextBox()
        Me.txtA1 = New System.Windows.Forms.TextBox()
        Me.txtA2 = New System.Windows.Forms.TextBox()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.txtPC = New System.Windows.Forms.TextBox()
        Me.txtAmount = New System.Windows.Forms.TextBox()
        Me.txtDeliveryFee = New System.Windows.Forms.TextBox()
        Me.txtSettled = New System.Windows.Forms.TextBox()
        Me.txtAutoID = New System.Windows.Forms.TextBox()
        Me.txtStoreID = New System.Windows.Forms.TextBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.txtPhone = New System.Windows.Forms.MaskedTextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtConditions = New System.Windows.Forms.TextBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.txtCustomerNotes = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.chkFlagged = New DevExpress.XtraEditors.CheckEdit()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtDateClosed = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtEditDate = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.txtDB = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtPort = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtIP = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tspExit = New System.Windows.Forms.ToolStripButton()
        Me.txtDateAcknowledged = New System.Windows.Forms.TextBox()
        Me.lblDateAcknowledged = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtDriver = New System.Windows.Forms.TextBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.chkFlagged.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdAcknowledge
        '
        Me.cmdAcknowledge.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdAcknowledge.Enabled = False
        Me.cmdAcknowledge.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.cmdAcknowledge.Location = New System.Drawing.Point(242, 651)
        Me.cmdAcknowledge.Name = "cmdAcknowledge"
        Me.cmdAcknowledge.Size = New System.Drawing.Size(150, 65)
        Me.cmdAcknowledge.TabIndex = 1
        Me.cmdAcknowledge.Text = "Acknowledge Delivery"
        Me.cmdAcknowledge.UseVisualStyleBackColor = True
        Me.cmdAcknowledge.Visible = False
        '
        'lblLocation
        '
        Me.lblLocation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLocation.BackColor = System.Drawing.Color.Blue
        Me.lblLocation.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocation.ForeColor = System.Drawing.Color.White
        Me.lblLocation.Location = New System.Drawing.Point(0, 26)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(638, 36)
        Me.lblLocation.TabIndex = 1
        Me.lblLocation.Text = "LOCATION:"
        Me.lblLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label1.Location = New System.Drawing.Point(10, 123)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 18)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Order No."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label2.Location = New System.Drawing.Point(10, 153)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 18)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Order Type"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label3.Location = New System.Drawing.Point(10, 183)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(129, 18)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Order Timestamp"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label4.Location = New System.Drawing.Point(10, 213)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(155, 18)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Received Timestamp"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label5.Location = New System.Drawing.Point(378, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 18)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Store ID"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label6.Location = New System.Drawing.Point(10, 74)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(137, 18)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Delivery Ticket No."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label7.Location = New System.Drawing.Point(10, 250)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 18)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Business"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label8.Location = New System.Drawing.Point(10, 280)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 18)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "First Name"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label9.Location = New System.Drawing.Point(10, 310)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 18)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Lastname"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label10.Location = New System.Drawing.Point(378, 250)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 18)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "City"
        '
        'lblSector
        '
        Me.lblSector.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSector.BackColor = System.Drawing.Color.Blue
        Me.lblSector.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSector.ForeColor = System.Drawing.Color.White
        Me.lblSector.Location = New System.Drawing.Point(0, 432)
        Me.lblSector.Name = "lblSector"
        Me.lblSector.Size = New System.Drawing.Size(638, 36)
        Me.lblSector.TabIndex = 12
        Me.lblSector.Text = "GOING TO DELIVERY SECTOR"
        Me.lblSector.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label12.Location = New System.Drawing.Point(10, 340)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 18)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "Address 1"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label13.Location = New System.Drawing.Point(10, 370)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 18)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "Address 2"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label14.Location = New System.Drawing.Point(378, 280)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(95, 18)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "Postal Code"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label15.Location = New System.Drawing.Point(10, 400)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(53, 18)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "Phone"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label16.Location = New System.Drawing.Point(378, 310)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(61, 18)
        Me.Label16.TabIndex = 17
        Me.Label16.Text = "Amount"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label17.Location = New System.Drawing.Point(378, 340)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(96, 18)
        Me.Label17.TabIndex = 18
        Me.Label17.Text = "Delivery Fee"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label18.Location = New System.Drawing.Point(378, 370)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(57, 18)
        Me.Label18.TabIndex = 19
        Me.Label18.Text = "Settled"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label19.Location = New System.Drawing.Point(378, 123)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(85, 18)
        Me.Label19.TabIndex = 20
        Me.Label19.Text = "SRead No."
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label20.Location = New System.Drawing.Point(378, 153)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(59, 18)
        Me.Label20.TabIndex = 21
        Me.Label20.Text = "PO No."
        '
        'lblstatus
        '
        Me.lblstatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblstatus.BackColor = System.Drawing.Color.Yellow
        Me.lblstatus.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblstatus.Location = New System.Drawing.Point(0, 468)
        Me.lblstatus.Name = "lblstatus"
        Me.lblstatus.Size = New System.Drawing.Size(638, 24)
        Me.lblstatus.TabIndex = 22
        Me.lblstatus.Text = "Order Status"
        Me.lblstatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label22.Location = New System.Drawing.Point(116, 33)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(146, 18)
        Me.Label22.TabIndex = 23
        Me.Label22.Text = "Weather Conditions"
        '
        'txtOrderNo
        '
        Me.txtOrderNo.BackColor = System.Drawing.Color.Ivory
        Me.txtOrderNo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOrderNo.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtOrderNo.Location = New System.Drawing.Point(143, 123)
        Me.txtOrderNo.Name = "txtOrderNo"
        Me.txtOrderNo.ReadOnly = True
        Me.txtOrderNo.Size = New System.Drawing.Size(152, 19)
        Me.txtOrderNo.TabIndex = 7
        Me.txtOrderNo.TabStop = False
        Me.txtOrderNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOrderType
        '
        Me.txtOrderType.BackColor = System.Drawing.Color.Ivory
        Me.txtOrderType.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOrderType.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtOrderType.Location = New System.Drawing.Point(143, 153)
        Me.txtOrderType.Name = "txtOrderType"
        Me.txtOrderType.ReadOnly = True
        Me.txtOrderType.Size = New System.Drawing.Size(152, 19)
        Me.txtOrderType.TabIndex = 28
        Me.txtOrderType.TabStop = False
        Me.txtOrderType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDateOrdered
        '
        Me.txtDateOrdered.BackColor = System.Drawing.Color.Ivory
        Me.txtDateOrdered.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDateOrdered.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtDateOrdered.Location = New System.Drawing.Point(171, 183)
        Me.txtDateOrdered.Name = "txtDateOrdered"
        Me.txtDateOrdered.ReadOnly = True
        Me.txtDateOrdered.Size = New System.Drawing.Size(188, 19)
        Me.txtDateOrdered.TabIndex = 29
        Me.txtDateOrdered.TabStop = False
        Me.txtDateOrdered.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDateReceived
        '
        Me.txtDateReceived.BackColor = System.Drawing.Color.Ivory
        Me.txtDateReceived.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDateReceived.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtDateReceived.Location = New System.Drawing.Point(171, 213)
        Me.txtDateReceived.Name = "txtDateReceived"
        Me.txtDateReceived.ReadOnly = True
        Me.txtDateReceived.Size = New System.Drawing.Size(188, 19)
        Me.txtDateReceived.TabIndex = 30
        Me.txtDateReceived.TabStop = False
        Me.txtDateReceived.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSReadNo
        '
        Me.txtSReadNo.BackColor = System.Drawing.Color.Ivory
        Me.txtSReadNo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSReadNo.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtSReadNo.Location = New System.Drawing.Point(470, 123)
        Me.txtSReadNo.Name = "txtSReadNo"
        Me.txtSReadNo.ReadOnly = True
        Me.txtSReadNo.Size = New System.Drawing.Size(149, 19)
        Me.txtSReadNo.TabIndex = 31
        Me.txtSReadNo.TabStop = False
        Me.txtSReadNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPONo
        '
        Me.txtPONo.BackColor = System.Drawing.Color.Ivory
        Me.txtPONo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPONo.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtPONo.Location = New System.Drawing.Point(470, 153)
        Me.txtPONo.Name = "txtPONo"
        Me.txtPONo.ReadOnly = True
        Me.txtPONo.Size = New System.Drawing.Size(149, 19)
        Me.txtPONo.TabIndex = 32
        Me.txtPONo.TabStop = False
        Me.txtPONo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBusiness
        '
        Me.txtBusiness.BackColor = System.Drawing.Color.Ivory
        Me.txtBusiness.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBusiness.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtBusiness.Location = New System.Drawing.Point(100, 250)
        Me.txtBusiness.Name = "txtBusiness"
        Me.txtBusiness.ReadOnly = True
        Me.txtBusiness.Size = New System.Drawing.Size(259, 19)
        Me.txtBusiness.TabIndex = 33
        Me.txtBusiness.TabStop = False
        '
        'txtFirstname
        '
        Me.txtFirstname.BackColor = System.Drawing.Color.Ivory
        Me.txtFirstname.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFirstname.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtFirstname.Location = New System.Drawing.Point(100, 280)
        Me.txtFirstname.Name = "txtFirstname"
        Me.txtFirstname.ReadOnly = True
        Me.txtFirstname.Size = New System.Drawing.Size(259, 19)
        Me.txtFirstname.TabIndex = 34
        Me.txtFirstname.TabStop = False
        '
        'txtLastname
        '
        Me.txtLastname.BackColor = System.Drawing.Color.Ivory
        Me.txtLastname.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLastname.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtLastname.Location = New System.Drawing.Point(100, 310)
        Me.txtLastname.Name = "txtLastname"
        Me.txtLastname.ReadOnly = True
        Me.txtLastname.Size = New System.Drawing.Size(259, 19)
        Me.txtLastname.TabIndex = 35
        Me.txtLastname.TabStop = False
        '
        'txtA1
        '
        Me.txtA1.BackColor = System.Drawing.Color.Ivory
        Me.txtA1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtA1.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtA1.Location = New System.Drawing.Point(100, 340)
        Me.txtA1.Name = "txtA1"
        Me.txtA1.ReadOnly = True
        Me.txtA1.Size = New System.Drawing.Size(259, 19)
        Me.txtA1.TabIndex = 36
        Me.txtA1.TabStop = False
        '
        'txtA2
        '
        Me.txtA2.BackColor = System.Drawing.Color.Ivory
        Me.txtA2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtA2.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtA2.Location = New System.Drawing.Point(100, 370)
        Me.txtA2.Name = "txtA2"
        Me.txtA2.ReadOnly = True
        Me.txtA2.Size = New System.Drawing.Size(259, 19)
        Me.txtA2.TabIndex = 37
        Me.txtA2.TabStop = False
        '
        'txtCity
        '
        Me.txtCity.BackColor = System.Drawing.Color.Ivory
        Me.txtCity.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCity.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtCity.Location = New System.Drawing.Point(439, 250)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.ReadOnly = True
        Me.txtCity.Size = New System.Drawing.Size(180, 19)
        Me.txtCity.TabIndex = 39
        Me.txtCity.TabStop = False
        '
        'txtPC
        '
        Me.txtPC.BackColor = System.Drawing.Color.Ivory
        Me.txtPC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPC.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtPC.Location = New System.Drawing.Point(481, 280)
        Me.txtPC.Name = "txtPC"
        Me.txtPC.ReadOnly = True
        Me.txtPC.Size = New System.Drawing.Size(138, 19)
        Me.txtPC.TabIndex = 40
        Me.txtPC.TabStop = False
        Me.txtPC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAmount
        '
        Me.txtAmount.BackColor = System.Drawing.Color.Ivory
        Me.txtAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAmount.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtAmount.Location = New System.Drawing.Point(481, 310)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.ReadOnly = True
        Me.txtAmount.Size = New System.Drawing.Size(138, 19)
        Me.txtAmount.TabIndex = 41
        Me.txtAmount.TabStop = False
        Me.txtAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDeliveryFee
        '
        Me.txtDeliveryFee.BackColor = System.Drawing.Color.Ivory
        Me.txtDeliveryFee.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDeliveryFee.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtDeliveryFee.Location = New System.Drawing.Point(481, 340)
        Me.txtDeliveryFee.Name = "txtDeliveryFee"
        Me.txtDeliveryFee.ReadOnly = True
        Me.txtDeliveryFee.Size = New System.Drawing.Size(138, 19)
        Me.txtDeliveryFee.TabIndex = 42
        Me.txtDeliveryFee.TabStop = False
        Me.txtDeliveryFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSettled
        '
        Me.txtSettled.BackColor = System.Drawing.Color.Ivory
        Me.txtSettled.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSettled.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtSettled.Location = New System.Drawing.Point(481, 370)
        Me.txtSettled.Name = "txtSettled"
        Me.txtSettled.ReadOnly = True
        Me.txtSettled.Size = New System.Drawing.Size(138, 19)
        Me.txtSettled.TabIndex = 43
        Me.txtSettled.TabStop = False
        Me.txtSettled.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAutoID
        '
        Me.txtAutoID.BackColor = System.Drawing.Color.Ivory
        Me.txtAutoID.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAutoID.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtAutoID.Location = New System.Drawing.Point(153, 74)
        Me.txtAutoID.Name = "txtAutoID"
        Me.txtAutoID.ReadOnly = True
        Me.txtAutoID.Size = New System.Drawing.Size(142, 19)
        Me.txtAutoID.TabIndex = 3
        Me.txtAutoID.TabStop = False
        Me.txtAutoID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStoreID
        '
        Me.txtStoreID.BackColor = System.Drawing.Color.Ivory
        Me.txtStoreID.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtStoreID.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtStoreID.Location = New System.Drawing.Point(470, 74)
        Me.txtStoreID.Name = "txtStoreID"
        Me.txtStoreID.ReadOnly = True
        Me.txtStoreID.Size = New System.Drawing.Size(149, 19)
        Me.txtStoreID.TabIndex = 5
        Me.txtStoreID.TabStop = False
        Me.txtStoreID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdOK.BackColor = System.Drawing.Color.DarkGreen
        Me.cmdOK.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.cmdOK.ForeColor = System.Drawing.Color.White
        Me.cmdOK.Location = New System.Drawing.Point(242, 651)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(150, 65)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        Me.cmdOK.Visible = False
        '
        'txtPhone
        '
        Me.txtPhone.BackColor = System.Drawing.Color.Ivory
        Me.txtPhone.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPhone.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtPhone.Location = New System.Drawing.Point(100, 400)
        Me.txtPhone.Mask = "(999) 000-0000"
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(116, 19)
        Me.txtPhone.TabIndex = 38
        Me.txtPhone.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.TabControl1.Location = New System.Drawing.Point(12, 500)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(611, 144)
        Me.TabControl1.TabIndex = 44
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.txtConditions)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.lblDateAcknowledged)
        Me.TabPage1.Controls.Add(Me.txtDateAcknowledged)
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(603, 113)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Details"
        '
        'txtConditions
        '
        Me.txtConditions.BackColor = System.Drawing.Color.Ivory
        Me.txtConditions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConditions.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtConditions.Location = New System.Drawing.Point(273, 27)
        Me.txtConditions.Name = "txtConditions"
        Me.txtConditions.ReadOnly = True
        Me.txtConditions.Size = New System.Drawing.Size(213, 26)
        Me.txtConditions.TabIndex = 2
        Me.txtConditions.Text = "N/A"
        Me.txtConditions.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TabPage5.Controls.Add(Me.Label23)
        Me.TabPage5.Controls.Add(Me.txtDriver)
        Me.TabPage5.Controls.Add(Me.txtCustomerNotes)
        Me.TabPage5.Location = New System.Drawing.Point(4, 27)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(603, 113)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Customer Notes"
        '
        'txtCustomerNotes
        '
        Me.txtCustomerNotes.BackColor = System.Drawing.Color.Ivory
        Me.txtCustomerNotes.Location = New System.Drawing.Point(8, 4)
        Me.txtCustomerNotes.Multiline = True
        Me.txtCustomerNotes.Name = "txtCustomerNotes"
        Me.txtCustomerNotes.ReadOnly = True
        Me.txtCustomerNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCustomerNotes.Size = New System.Drawing.Size(587, 73)
        Me.txtCustomerNotes.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.txtNotes)
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(603, 113)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "User Notes"
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(8, 6)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(587, 101)
        Me.txtNotes.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.chkFlagged)
        Me.TabPage3.Controls.Add(Me.Label24)
        Me.TabPage3.Controls.Add(Me.txtDateClosed)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.txtEditDate)
        Me.TabPage3.Location = New System.Drawing.Point(4, 27)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(603, 113)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Other"
        '
        'chkFlagged
        '
        Me.chkFlagged.Enabled = False
        Me.chkFlagged.Location = New System.Drawing.Point(499, 13)
        Me.chkFlagged.Name = "chkFlagged"
        Me.chkFlagged.Properties.Appearance.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.chkFlagged.Properties.Appearance.Options.UseFont = True
        Me.chkFlagged.Properties.Caption = "Flagged"
        Me.chkFlagged.ShowToolTips = False
        Me.chkFlagged.Size = New System.Drawing.Size(88, 22)
        Me.chkFlagged.TabIndex = 1
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label24.Location = New System.Drawing.Point(131, 77)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(121, 18)
        Me.Label24.TabIndex = 31
        Me.Label24.Text = "Ticket Closed At"
        '
        'txtDateClosed
        '
        Me.txtDateClosed.BackColor = System.Drawing.Color.Ivory
        Me.txtDateClosed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDateClosed.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtDateClosed.Location = New System.Drawing.Point(258, 73)
        Me.txtDateClosed.Name = "txtDateClosed"
        Me.txtDateClosed.ReadOnly = True
        Me.txtDateClosed.Size = New System.Drawing.Size(213, 26)
        Me.txtDateClosed.TabIndex = 3
        Me.txtDateClosed.TabStop = False
        Me.txtDateClosed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label11.Location = New System.Drawing.Point(131, 45)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 18)
        Me.Label11.TabIndex = 27
        Me.Label11.Text = "Last Edited"
        '
        'txtEditDate
        '
        Me.txtEditDate.BackColor = System.Drawing.Color.Ivory
        Me.txtEditDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEditDate.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtEditDate.Location = New System.Drawing.Point(258, 41)
        Me.txtEditDate.Name = "txtEditDate"
        Me.txtEditDate.ReadOnly = True
        Me.txtEditDate.Size = New System.Drawing.Size(213, 26)
        Me.txtEditDate.TabIndex = 2
        Me.txtEditDate.TabStop = False
        Me.txtEditDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TabPage4.Controls.Add(Me.txtDB)
        Me.TabPage4.Controls.Add(Me.Label26)
        Me.TabPage4.Controls.Add(Me.txtPort)
        Me.TabPage4.Controls.Add(Me.Label25)
        Me.TabPage4.Controls.Add(Me.txtIP)
        Me.TabPage4.Controls.Add(Me.Label21)
        Me.TabPage4.Location = New System.Drawing.Point(4, 27)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(603, 113)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Meta"
        '
        'txtDB
        '
        Me.txtDB.BackColor = System.Drawing.Color.Ivory
        Me.txtDB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDB.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtDB.Location = New System.Drawing.Point(179, 77)
        Me.txtDB.Name = "txtDB"
        Me.txtDB.ReadOnly = True
        Me.txtDB.Size = New System.Drawing.Size(192, 26)
        Me.txtDB.TabIndex = 3
        Me.txtDB.TabStop = False
        Me.txtDB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label26.Location = New System.Drawing.Point(88, 81)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(31, 18)
        Me.Label26.TabIndex = 33
        Me.Label26.Text = "DB"
        '
        'txtPort
        '
        Me.txtPort.BackColor = System.Drawing.Color.Ivory
        Me.txtPort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPort.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtPort.Location = New System.Drawing.Point(179, 45)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.ReadOnly = True
        Me.txtPort.Size = New System.Drawing.Size(83, 26)
        Me.txtPort.TabIndex = 2
        Me.txtPort.TabStop = False
        Me.txtPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label25.Location = New System.Drawing.Point(88, 49)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(37, 18)
        Me.Label25.TabIndex = 31
        Me.Label25.Text = "Port"
        '
        'txtIP
        '
        Me.txtIP.BackColor = System.Drawing.Color.Ivory
        Me.txtIP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIP.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtIP.Location = New System.Drawing.Point(179, 13)
        Me.txtIP.Name = "txtIP"
        Me.txtIP.ReadOnly = True
        Me.txtIP.Size = New System.Drawing.Size(335, 26)
        Me.txtIP.TabIndex = 1
        Me.txtIP.TabStop = False
        Me.txtIP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label21.Location = New System.Drawing.Point(88, 17)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(84, 18)
        Me.Label21.TabIndex = 29
        Me.Label21.Text = "IP Address"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tspExit})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(635, 25)
        Me.ToolStrip1.TabIndex = 45
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tspExit
        '
        Me.tspExit.ForeColor = System.Drawing.Color.White
        Me.tspExit.Image = CType(resources.GetObject("tspExit.Image"), System.Drawing.Image)
        Me.tspExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspExit.Name = "tspExit"
        Me.tspExit.Size = New System.Drawing.Size(46, 22)
        Me.tspExit.Text = "Exit"
        '
        'txtDateAcknowledged
        '
        Me.txtDateAcknowledged.BackColor = System.Drawing.Color.Ivory
        Me.txtDateAcknowledged.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDateAcknowledged.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtDateAcknowledged.Location = New System.Drawing.Point(273, 59)
        Me.txtDateAcknowledged.Name = "txtDateAcknowledged"
        Me.txtDateAcknowledged.ReadOnly = True
        Me.txtDateAcknowledged.Size = New System.Drawing.Size(213, 26)
        Me.txtDateAcknowledged.TabIndex = 4
        Me.txtDateAcknowledged.TabStop = False
        Me.txtDateAcknowledged.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDateAcknowledged
        '
        Me.lblDateAcknowledged.AutoSize = True
        Me.lblDateAcknowledged.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.lblDateAcknowledged.Location = New System.Drawing.Point(117, 63)
        Me.lblDateAcknowledged.Name = "lblDateAcknowledged"
        Me.lblDateAcknowledged.Size = New System.Drawing.Size(111, 18)
        Me.lblDateAcknowledged.TabIndex = 25
        Me.lblDateAcknowledged.Text = "Acknowledged"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label23.Location = New System.Drawing.Point(132, 86)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(120, 18)
        Me.Label23.TabIndex = 26
        Me.Label23.Text = "Assigned Driver"
        '
        'txtDriver
        '
        Me.txtDriver.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDriver.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtDriver.Location = New System.Drawing.Point(258, 82)
        Me.txtDriver.Name = "txtDriver"
        Me.txtDriver.Size = New System.Drawing.Size(213, 26)
        Me.txtDriver.TabIndex = 25
        Me.txtDriver.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FrmOrdAck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(635, 722)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.txtPhone)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.txtStoreID)
        Me.Controls.Add(Me.txtAutoID)
        Me.Controls.Add(Me.txtSettled)
        Me.Controls.Add(Me.txtDeliveryFee)
        Me.Controls.Add(Me.txtAmount)
        Me.Controls.Add(Me.txtPC)
        Me.Controls.Add(Me.txtCity)
        Me.Controls.Add(Me.txtA2)
        Me.Controls.Add(Me.txtA1)
        Me.Controls.Add(Me.txtLastname)
        Me.Controls.Add(Me.txtFirstname)
        Me.Controls.Add(Me.txtBusiness)
        Me.Controls.Add(Me.txtPONo)
        Me.Controls.Add(Me.txtSReadNo)
        Me.Controls.Add(Me.txtDateReceived)
        Me.Controls.Add(Me.txtDateOrdered)
        Me.Controls.Add(Me.txtOrderType)
        Me.Controls.Add(Me.txtOrderNo)
        Me.Controls.Add(Me.lblstatus)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.lblSector)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblLocation)
        Me.Controls.Add(Me.cmdAcknowledge)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmOrdAck"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Delivery Information"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.chkFlagged.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cmdAcknowledge As Button
    Friend WithEvents lblLocation As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents lblSector As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents lblstatus As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents txtOrderNo As TextBox
    Friend WithEvents txtOrderType As TextBox
    Friend WithEvents txtDateOrdered As TextBox
    Friend WithEvents txtDateReceived As TextBox
    Friend WithEvents txtSReadNo As TextBox
    Friend WithEvents txtPONo As TextBox
    Friend WithEvents txtBusiness As TextBox
    Friend WithEvents txtFirstname As TextBox
    Friend WithEvents txtLastname As TextBox
    Friend WithEvents txtA1 As TextBox
    Friend WithEvents txtA2 As TextBox
    Friend WithEvents txtCity As TextBox
    Friend WithEvents txtPC As TextBox
    Friend WithEvents txtAmount As TextBox
    Friend WithEvents txtDeliveryFee As TextBox
    Friend WithEvents txtSettled As TextBox
    Friend WithEvents txtAutoID As TextBox
    Friend WithEvents txtStoreID As TextBox
    Friend WithEvents cmdOK As Button
    Friend WithEvents txtPhone As MaskedTextBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents txtNotes As TextBox
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents Label11 As Label
    Friend WithEvents txtEditDate As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents txtIP As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents txtDateClosed As TextBox
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents txtDB As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents txtPort As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents txtCustomerNotes As TextBox
    Friend WithEvents chkFlagged As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents tspExit As ToolStripButton
    Friend WithEvents txtConditions As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents txtDriver As TextBox
    Friend WithEvents lblDateAcknowledged As Label
    Friend WithEvents txtDateAcknowledged As TextBox
End Class
