<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAnalyticsSnapIn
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
        Dim TileItemElement1 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAnalyticsSnapIn))
        Dim TileItemElement2 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement3 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement4 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement5 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement6 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement7 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement8 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement9 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement10 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement11 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement12 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement13 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement14 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement15 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement16 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement17 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement18 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement19 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement20 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement21 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement22 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement23 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement24 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement25 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement26 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement27 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement28 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement29 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement30 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Me.TileControlStats = New DevExpress.XtraEditors.TileControl()
        Me.TileGroupStats1 = New DevExpress.XtraEditors.TileGroup()
        Me.tiVersion = New DevExpress.XtraEditors.TileItem()
        Me.tiBusyLoc24 = New DevExpress.XtraEditors.TileItem()
        Me.tiBusyLocMonth = New DevExpress.XtraEditors.TileItem()
        Me.tiDeliveries24 = New DevExpress.XtraEditors.TileItem()
        Me.tiDeliveriesMonth = New DevExpress.XtraEditors.TileItem()
        Me.tiAppVersion = New DevExpress.XtraEditors.TileItem()
        Me.tiDelLast48 = New DevExpress.XtraEditors.TileItem()
        Me.tiDelLast72 = New DevExpress.XtraEditors.TileItem()
        Me.tiDel7Day = New DevExpress.XtraEditors.TileItem()
        Me.tiDel90Day = New DevExpress.XtraEditors.TileItem()
        Me.tiNoDelOpen = New DevExpress.XtraEditors.TileItem()
        Me.tiNoDelLast24 = New DevExpress.XtraEditors.TileItem()
        Me.tiNoDelLast48 = New DevExpress.XtraEditors.TileItem()
        Me.tiNoDelMonth = New DevExpress.XtraEditors.TileItem()
        Me.TileGroupStats2 = New DevExpress.XtraEditors.TileGroup()
        Me.tiBusyDriver24 = New DevExpress.XtraEditors.TileItem()
        Me.tiBusyDriver48 = New DevExpress.XtraEditors.TileItem()
        Me.tiBusyDriver72 = New DevExpress.XtraEditors.TileItem()
        Me.tiBusyDriver7 = New DevExpress.XtraEditors.TileItem()
        Me.tiBusyDriverMo = New DevExpress.XtraEditors.TileItem()
        Me.tiFlagged24 = New DevExpress.XtraEditors.TileItem()
        Me.tiFlaggedMonth = New DevExpress.XtraEditors.TileItem()
        Me.tiCancel24 = New DevExpress.XtraEditors.TileItem()
        Me.tiCancelMonth = New DevExpress.XtraEditors.TileItem()
        Me.tiBusyCity = New DevExpress.XtraEditors.TileItem()
        Me.tiBusySector = New DevExpress.XtraEditors.TileItem()
        Me.tiAvgSale = New DevExpress.XtraEditors.TileItem()
        Me.tiWeather24 = New DevExpress.XtraEditors.TileItem()
        Me.tiWeather7Day = New DevExpress.XtraEditors.TileItem()
        Me.TileItem1 = New DevExpress.XtraEditors.TileItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tspRefresh = New System.Windows.Forms.ToolStripButton()
        Me.TileItem2 = New DevExpress.XtraEditors.TileItem()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TileControlStats
        '
        Me.TileControlStats.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TileControlStats.ColumnCount = 9
        Me.TileControlStats.Groups.Add(Me.TileGroupStats1)
        Me.TileControlStats.Groups.Add(Me.TileGroupStats2)
        Me.TileControlStats.Location = New System.Drawing.Point(7, 35)
        Me.TileControlStats.MaxId = 38
        Me.TileControlStats.MaximumSize = New System.Drawing.Size(1176, 580)
        Me.TileControlStats.Name = "TileControlStats"
        Me.TileControlStats.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TileControlStats.Position = 16
        Me.TileControlStats.RowCount = 6
        Me.TileControlStats.Size = New System.Drawing.Size(1176, 580)
        Me.TileControlStats.TabIndex = 3
        Me.TileControlStats.Text = "Analytics"
        Me.TileControlStats.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Center
        '
        'TileGroupStats1
        '
        Me.TileGroupStats1.Items.Add(Me.tiVersion)
        Me.TileGroupStats1.Items.Add(Me.tiBusyLoc24)
        Me.TileGroupStats1.Items.Add(Me.tiBusyLocMonth)
        Me.TileGroupStats1.Items.Add(Me.tiDeliveries24)
        Me.TileGroupStats1.Items.Add(Me.tiDeliveriesMonth)
        Me.TileGroupStats1.Items.Add(Me.tiAppVersion)
        Me.TileGroupStats1.Items.Add(Me.tiDelLast48)
        Me.TileGroupStats1.Items.Add(Me.tiDelLast72)
        Me.TileGroupStats1.Items.Add(Me.tiDel7Day)
        Me.TileGroupStats1.Items.Add(Me.tiDel90Day)
        Me.TileGroupStats1.Items.Add(Me.tiNoDelOpen)
        Me.TileGroupStats1.Items.Add(Me.tiNoDelLast24)
        Me.TileGroupStats1.Items.Add(Me.tiNoDelLast48)
        Me.TileGroupStats1.Items.Add(Me.tiNoDelMonth)
        Me.TileGroupStats1.Name = "TileGroupStats1"
        '
        'tiVersion
        '
        Me.tiVersion.AppearanceItem.Normal.BackColor = System.Drawing.Color.Red
        Me.tiVersion.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tiVersion.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiVersion.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement1.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        TileItemElement1.Text = "Version: Dataset"
        Me.tiVersion.Elements.Add(TileItemElement1)
        Me.tiVersion.Id = 1
        Me.tiVersion.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.tiVersion.Name = "tiVersion"
        '
        'tiBusyLoc24
        '
        Me.tiBusyLoc24.AppearanceItem.Normal.BackColor = System.Drawing.Color.DarkRed
        Me.tiBusyLoc24.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tiBusyLoc24.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiBusyLoc24.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement2.Text = "Busiest Location Last 24 Hrs"
        Me.tiBusyLoc24.Elements.Add(TileItemElement2)
        Me.tiBusyLoc24.Id = 3
        Me.tiBusyLoc24.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.tiBusyLoc24.Name = "tiBusyLoc24"
        '
        'tiBusyLocMonth
        '
        Me.tiBusyLocMonth.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tiBusyLocMonth.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.tiBusyLocMonth.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiBusyLocMonth.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement3.Text = "Busiest Location This Month"
        Me.tiBusyLocMonth.Elements.Add(TileItemElement3)
        Me.tiBusyLocMonth.Id = 5
        Me.tiBusyLocMonth.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.tiBusyLocMonth.Name = "tiBusyLocMonth"
        '
        'tiDeliveries24
        '
        Me.tiDeliveries24.AppearanceItem.Normal.BackColor = System.Drawing.Color.DarkGreen
        Me.tiDeliveries24.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tiDeliveries24.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiDeliveries24.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement4.Text = "Deliveries Last 24 Hrs"
        Me.tiDeliveries24.Elements.Add(TileItemElement4)
        Me.tiDeliveries24.Id = 2
        Me.tiDeliveries24.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.tiDeliveries24.Name = "tiDeliveries24"
        '
        'tiDeliveriesMonth
        '
        Me.tiDeliveriesMonth.AppearanceItem.Normal.BackColor = System.Drawing.Color.DarkGreen
        Me.tiDeliveriesMonth.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tiDeliveriesMonth.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiDeliveriesMonth.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement5.Text = "Deliveries This Month"
        Me.tiDeliveriesMonth.Elements.Add(TileItemElement5)
        Me.tiDeliveriesMonth.Id = 7
        Me.tiDeliveriesMonth.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.tiDeliveriesMonth.Name = "tiDeliveriesMonth"
        '
        'tiAppVersion
        '
        Me.tiAppVersion.AppearanceItem.Normal.BackColor = System.Drawing.Color.Red
        Me.tiAppVersion.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tiAppVersion.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiAppVersion.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement6.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        TileItemElement6.Text = "Version: Application"
        Me.tiAppVersion.Elements.Add(TileItemElement6)
        Me.tiAppVersion.Id = 8
        Me.tiAppVersion.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.tiAppVersion.Name = "tiAppVersion"
        '
        'tiDelLast48
        '
        Me.tiDelLast48.AppearanceItem.Normal.BackColor = System.Drawing.Color.Blue
        Me.tiDelLast48.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.tiDelLast48.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiDelLast48.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement7.Text = "Deliveries Last 48 Hrs"
        Me.tiDelLast48.Elements.Add(TileItemElement7)
        Me.tiDelLast48.Id = 10
        Me.tiDelLast48.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.tiDelLast48.Name = "tiDelLast48"
        '
        'tiDelLast72
        '
        Me.tiDelLast72.AppearanceItem.Normal.BackColor = System.Drawing.Color.Blue
        Me.tiDelLast72.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.tiDelLast72.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiDelLast72.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement8.Text = "Deliveries Last 72 Hrs"
        Me.tiDelLast72.Elements.Add(TileItemElement8)
        Me.tiDelLast72.Id = 11
        Me.tiDelLast72.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.tiDelLast72.Name = "tiDelLast72"
        '
        'tiDel7Day
        '
        Me.tiDel7Day.AppearanceItem.Normal.BackColor = System.Drawing.Color.Blue
        Me.tiDel7Day.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.tiDel7Day.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiDel7Day.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement9.Text = "Deliveries Last 7 Days"
        Me.tiDel7Day.Elements.Add(TileItemElement9)
        Me.tiDel7Day.Id = 12
        Me.tiDel7Day.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.tiDel7Day.Name = "tiDel7Day"
        '
        'tiDel90Day
        '
        Me.tiDel90Day.AppearanceItem.Normal.BackColor = System.Drawing.Color.Blue
        Me.tiDel90Day.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.tiDel90Day.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiDel90Day.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement10.Text = "Deliveries 90 Days"
        Me.tiDel90Day.Elements.Add(TileItemElement10)
        Me.tiDel90Day.Id = 9
        Me.tiDel90Day.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.tiDel90Day.Name = "tiDel90Day"
        '
        'tiNoDelOpen
        '
        Me.tiNoDelOpen.AppearanceItem.Normal.BackColor = System.Drawing.Color.Gray
        Me.tiNoDelOpen.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tiNoDelOpen.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiNoDelOpen.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement11.Text = "No. of Open Deliveries"
        Me.tiNoDelOpen.Elements.Add(TileItemElement11)
        Me.tiNoDelOpen.Id = 13
        Me.tiNoDelOpen.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.tiNoDelOpen.Name = "tiNoDelOpen"
        '
        'tiNoDelLast24
        '
        Me.tiNoDelLast24.AppearanceItem.Normal.BackColor = System.Drawing.Color.Gray
        Me.tiNoDelLast24.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tiNoDelLast24.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiNoDelLast24.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement12.Text = "Deliveries Last 24 Hrs"
        Me.tiNoDelLast24.Elements.Add(TileItemElement12)
        Me.tiNoDelLast24.Id = 14
        Me.tiNoDelLast24.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.tiNoDelLast24.Name = "tiNoDelLast24"
        '
        'tiNoDelLast48
        '
        Me.tiNoDelLast48.AppearanceItem.Normal.BackColor = System.Drawing.Color.Gray
        Me.tiNoDelLast48.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.tiNoDelLast48.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiNoDelLast48.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement13.Text = "Del;iveries Last 48 Hrs"
        Me.tiNoDelLast48.Elements.Add(TileItemElement13)
        Me.tiNoDelLast48.Id = 15
        Me.tiNoDelLast48.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.tiNoDelLast48.Name = "tiNoDelLast48"
        '
        'tiNoDelMonth
        '
        Me.tiNoDelMonth.AppearanceItem.Normal.BackColor = System.Drawing.Color.Gray
        Me.tiNoDelMonth.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.tiNoDelMonth.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiNoDelMonth.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement14.Text = "Deliveries This Month"
        Me.tiNoDelMonth.Elements.Add(TileItemElement14)
        Me.tiNoDelMonth.Id = 30
        Me.tiNoDelMonth.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.tiNoDelMonth.Name = "tiNoDelMonth"
        '
        'TileGroupStats2
        '
        Me.TileGroupStats2.Items.Add(Me.tiBusyDriver24)
        Me.TileGroupStats2.Items.Add(Me.tiBusyDriver48)
        Me.TileGroupStats2.Items.Add(Me.tiBusyDriver72)
        Me.TileGroupStats2.Items.Add(Me.tiBusyDriver7)
        Me.TileGroupStats2.Items.Add(Me.tiBusyDriverMo)
        Me.TileGroupStats2.Items.Add(Me.tiFlagged24)
        Me.TileGroupStats2.Items.Add(Me.tiFlaggedMonth)
        Me.TileGroupStats2.Items.Add(Me.tiCancel24)
        Me.TileGroupStats2.Items.Add(Me.tiCancelMonth)
        Me.TileGroupStats2.Items.Add(Me.tiBusyCity)
        Me.TileGroupStats2.Items.Add(Me.tiBusySector)
        Me.TileGroupStats2.Items.Add(Me.tiAvgSale)
        Me.TileGroupStats2.Items.Add(Me.tiWeather24)
        Me.TileGroupStats2.Items.Add(Me.tiWeather7Day)
        Me.TileGroupStats2.Name = "TileGroupStats2"
        '
        'tiBusyDriver24
        '
        Me.tiBusyDriver24.AppearanceItem.Normal.BackColor = System.Drawing.Color.MediumVioletRed
        Me.tiBusyDriver24.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tiBusyDriver24.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiBusyDriver24.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement15.Text = "Busiest Driver Last 24Hrs"
        Me.tiBusyDriver24.Elements.Add(TileItemElement15)
        Me.tiBusyDriver24.Id = 16
        Me.tiBusyDriver24.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.tiBusyDriver24.Name = "tiBusyDriver24"
        '
        'tiBusyDriver48
        '
        Me.tiBusyDriver48.AppearanceItem.Normal.BackColor = System.Drawing.Color.MediumVioletRed
        Me.tiBusyDriver48.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tiBusyDriver48.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiBusyDriver48.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement16.Text = "Busiest Driver Last 48Hrs"
        Me.tiBusyDriver48.Elements.Add(TileItemElement16)
        Me.tiBusyDriver48.Id = 17
        Me.tiBusyDriver48.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.tiBusyDriver48.Name = "tiBusyDriver48"
        '
        'tiBusyDriver72
        '
        Me.tiBusyDriver72.AppearanceItem.Normal.BackColor = System.Drawing.Color.MediumVioletRed
        Me.tiBusyDriver72.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.tiBusyDriver72.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiBusyDriver72.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement17.Text = "Busiest Driver Last 72Hrs"
        Me.tiBusyDriver72.Elements.Add(TileItemElement17)
        Me.tiBusyDriver72.Id = 18
        Me.tiBusyDriver72.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.tiBusyDriver72.Name = "tiBusyDriver72"
        '
        'tiBusyDriver7
        '
        Me.tiBusyDriver7.AppearanceItem.Normal.BackColor = System.Drawing.Color.MediumVioletRed
        Me.tiBusyDriver7.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tiBusyDriver7.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiBusyDriver7.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement18.Text = "Busiest Driver Last 7 Days"
        Me.tiBusyDriver7.Elements.Add(TileItemElement18)
        Me.tiBusyDriver7.Id = 19
        Me.tiBusyDriver7.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.tiBusyDriver7.Name = "tiBusyDriver7"
        '
        'tiBusyDriverMo
        '
        Me.tiBusyDriverMo.AppearanceItem.Normal.BackColor = System.Drawing.Color.MediumVioletRed
        Me.tiBusyDriverMo.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tiBusyDriverMo.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiBusyDriverMo.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement19.Text = "Busiest Driver This Month"
        Me.tiBusyDriverMo.Elements.Add(TileItemElement19)
        Me.tiBusyDriverMo.Id = 20
        Me.tiBusyDriverMo.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.tiBusyDriverMo.Name = "tiBusyDriverMo"
        '
        'tiFlagged24
        '
        Me.tiFlagged24.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tiFlagged24.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tiFlagged24.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiFlagged24.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement20.Text = "Flagged Deliveries Last 24Hrs"
        Me.tiFlagged24.Elements.Add(TileItemElement20)
        Me.tiFlagged24.Id = 22
        Me.tiFlagged24.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.tiFlagged24.Name = "tiFlagged24"
        '
        'tiFlaggedMonth
        '
        Me.tiFlaggedMonth.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tiFlaggedMonth.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tiFlaggedMonth.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiFlaggedMonth.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement21.Text = "Flagged Deliveries This Month"
        Me.tiFlaggedMonth.Elements.Add(TileItemElement21)
        Me.tiFlaggedMonth.Id = 23
        Me.tiFlaggedMonth.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.tiFlaggedMonth.Name = "tiFlaggedMonth"
        '
        'tiCancel24
        '
        Me.tiCancel24.AppearanceItem.Normal.BackColor = System.Drawing.Color.MediumBlue
        Me.tiCancel24.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.tiCancel24.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiCancel24.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement22.Text = "Cancelled Deliveries Last 24 Hrs"
        Me.tiCancel24.Elements.Add(TileItemElement22)
        Me.tiCancel24.Id = 32
        Me.tiCancel24.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.tiCancel24.Name = "tiCancel24"
        '
        'tiCancelMonth
        '
        Me.tiCancelMonth.AppearanceItem.Normal.BackColor = System.Drawing.Color.MediumBlue
        Me.tiCancelMonth.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.tiCancelMonth.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiCancelMonth.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement23.Text = "Cancelled Deliveries This Month"
        Me.tiCancelMonth.Elements.Add(TileItemElement23)
        Me.tiCancelMonth.Id = 21
        Me.tiCancelMonth.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.tiCancelMonth.Name = "tiCancelMonth"
        '
        'tiBusyCity
        '
        Me.tiBusyCity.AppearanceItem.Normal.BackColor = System.Drawing.Color.Navy
        Me.tiBusyCity.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tiBusyCity.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiBusyCity.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement24.Text = "Busiest City This Month"
        Me.tiBusyCity.Elements.Add(TileItemElement24)
        Me.tiBusyCity.Id = 24
        Me.tiBusyCity.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.tiBusyCity.Name = "tiBusyCity"
        '
        'tiBusySector
        '
        Me.tiBusySector.AppearanceItem.Normal.BackColor = System.Drawing.Color.Navy
        Me.tiBusySector.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tiBusySector.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiBusySector.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement25.Text = "Busiest Sector Within Busiest City This Month"
        Me.tiBusySector.Elements.Add(TileItemElement25)
        Me.tiBusySector.Id = 25
        Me.tiBusySector.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.tiBusySector.Name = "tiBusySector"
        '
        'tiAvgSale
        '
        Me.tiAvgSale.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tiAvgSale.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tiAvgSale.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiAvgSale.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement26.Text = "Average Delivery This Month"
        Me.tiAvgSale.Elements.Add(TileItemElement26)
        Me.tiAvgSale.Id = 26
        Me.tiAvgSale.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.tiAvgSale.Name = "tiAvgSale"
        '
        'tiWeather24
        '
        Me.tiWeather24.AppearanceItem.Normal.BackColor = System.Drawing.Color.Yellow
        Me.tiWeather24.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tiWeather24.AppearanceItem.Normal.ForeColor = System.Drawing.Color.Black
        Me.tiWeather24.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiWeather24.AppearanceItem.Normal.Options.UseFont = True
        Me.tiWeather24.AppearanceItem.Normal.Options.UseForeColor = True
        TileItemElement27.Text = "Weather Trend Last 24Hrs"
        Me.tiWeather24.Elements.Add(TileItemElement27)
        Me.tiWeather24.Id = 27
        Me.tiWeather24.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.tiWeather24.Name = "tiWeather24"
        '
        'tiWeather7Day
        '
        Me.tiWeather7Day.AppearanceItem.Normal.BackColor = System.Drawing.Color.Yellow
        Me.tiWeather7Day.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tiWeather7Day.AppearanceItem.Normal.ForeColor = System.Drawing.Color.Black
        Me.tiWeather7Day.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiWeather7Day.AppearanceItem.Normal.Options.UseFont = True
        Me.tiWeather7Day.AppearanceItem.Normal.Options.UseForeColor = True
        TileItemElement28.Text = "Weather Trend Last 7 Days"
        Me.tiWeather7Day.Elements.Add(TileItemElement28)
        Me.tiWeather7Day.Id = 28
        Me.tiWeather7Day.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.tiWeather7Day.Name = "tiWeather7Day"
        '
        'TileItem1
        '
        Me.TileItem1.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TileItem1.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement29.Text = "New Inventory Items Added (24 Hrs)"
        Me.TileItem1.Elements.Add(TileItemElement29)
        Me.TileItem1.Id = 4
        Me.TileItem1.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.TileItem1.Name = "TileItem1"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tspRefresh})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1195, 25)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tspRefresh
        '
        Me.tspRefresh.ForeColor = System.Drawing.Color.White
        Me.tspRefresh.Image = CType(resources.GetObject("tspRefresh.Image"), System.Drawing.Image)
        Me.tspRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspRefresh.Name = "tspRefresh"
        Me.tspRefresh.Size = New System.Drawing.Size(66, 22)
        Me.tspRefresh.Text = "Refresh"
        '
        'TileItem2
        '
        Me.TileItem2.AppearanceItem.Normal.BackColor = System.Drawing.Color.Sienna
        Me.TileItem2.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TileItem2.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem2.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement30.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        TileItemElement30.Text = "Data Connection"
        Me.TileItem2.Elements.Add(TileItemElement30)
        Me.TileItem2.Id = 15
        Me.TileItem2.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.TileItem2.Name = "TileItem2"
        '
        'FrmAnalyticsSnapIn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1195, 622)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.TileControlStats)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmAnalyticsSnapIn"
        Me.Text = "ElroNix Analytics"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TileControlStats As DevExpress.XtraEditors.TileControl
    Friend WithEvents TileGroupStats1 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents tiVersion As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiDeliveries24 As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiNoDelLast24 As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiDel90Day As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiBusyLocMonth As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiDelLast48 As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiDel7Day As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiDelLast72 As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiNoDelOpen As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiWeather24 As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiNoDelLast48 As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiDeliveriesMonth As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileGroupStats2 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents tiBusyDriver24 As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiBusyDriver48 As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiBusyDriver72 As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiBusyDriverMo As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiCancelMonth As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiFlaggedMonth As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiAvgSale As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiFlagged24 As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiBusyDriver7 As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiBusyCity As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiBusySector As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiBusyLoc24 As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiAppVersion As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem1 As DevExpress.XtraEditors.TileItem
    Friend WithEvents ToolStrip1 As ToolStrip
    Public WithEvents tiWeather7Day As DevExpress.XtraEditors.TileItem
    Public WithEvents tspRefresh As ToolStripButton
    Friend WithEvents tiNoDelMonth As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem2 As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiCancel24 As DevExpress.XtraEditors.TileItem
End Class
