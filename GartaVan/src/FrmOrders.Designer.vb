<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmOrders
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOrders))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.txtRecord = New System.Windows.Forms.ToolStripTextBox()
        Me.tspHelp = New System.Windows.Forms.ToolStripButton()
        Me.tspExit = New System.Windows.Forms.ToolStripButton()
        Me.tspRefresh = New System.Windows.Forms.ToolStripButton()
        Me.tspUpdate = New System.Windows.Forms.ToolStripButton()
        Me.tspClose = New System.Windows.Forms.ToolStripButton()
        Me.tspAck = New System.Windows.Forms.ToolStripButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCnt = New System.Windows.Forms.TextBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.statusbarlbl = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.grid = New DevExpress.XtraGrid.GridControl()
        Me.dgv = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCntAck = New System.Windows.Forms.TextBox()
        Me.gridack = New DevExpress.XtraGrid.GridControl()
        Me.dgvack = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.txtRecord, Me.tspHelp, Me.tspExit, Me.tspRefresh, Me.tspUpdate, Me.tspClose, Me.tspAck})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1278, 37)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.White
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(129, 34)
        Me.ToolStripLabel1.Text = "Selected Delivery"
        '
        'txtRecord
        '
        Me.txtRecord.BackColor = System.Drawing.Color.Ivory
        Me.txtRecord.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRecord.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecord.Name = "txtRecord"
        Me.txtRecord.ReadOnly = True
        Me.txtRecord.Size = New System.Drawing.Size(135, 37)
        Me.txtRecord.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tspHelp
        '
        Me.tspHelp.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tspHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tspHelp.Image = CType(resources.GetObject("tspHelp.Image"), System.Drawing.Image)
        Me.tspHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspHelp.Name = "tspHelp"
        Me.tspHelp.Size = New System.Drawing.Size(23, 34)
        Me.tspHelp.Text = "ToolStripButton1"
        '
        'tspExit
        '
        Me.tspExit.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tspExit.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tspExit.ForeColor = System.Drawing.Color.White
        Me.tspExit.Image = CType(resources.GetObject("tspExit.Image"), System.Drawing.Image)
        Me.tspExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspExit.Name = "tspExit"
        Me.tspExit.Size = New System.Drawing.Size(192, 34)
        Me.tspExit.Text = "Close Monitoring"
        '
        'tspRefresh
        '
        Me.tspRefresh.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tspRefresh.Font = New System.Drawing.Font("Segoe UI", 16.0!)
        Me.tspRefresh.ForeColor = System.Drawing.Color.White
        Me.tspRefresh.Image = CType(resources.GetObject("tspRefresh.Image"), System.Drawing.Image)
        Me.tspRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspRefresh.Name = "tspRefresh"
        Me.tspRefresh.Size = New System.Drawing.Size(105, 34)
        Me.tspRefresh.Text = "Refresh"
        '
        'tspUpdate
        '
        Me.tspUpdate.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tspUpdate.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tspUpdate.ForeColor = System.Drawing.Color.White
        Me.tspUpdate.Image = CType(resources.GetObject("tspUpdate.Image"), System.Drawing.Image)
        Me.tspUpdate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspUpdate.Name = "tspUpdate"
        Me.tspUpdate.Size = New System.Drawing.Size(180, 34)
        Me.tspUpdate.Text = "Update Delivery"
        '
        'tspClose
        '
        Me.tspClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tspClose.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tspClose.ForeColor = System.Drawing.Color.White
        Me.tspClose.Image = CType(resources.GetObject("tspClose.Image"), System.Drawing.Image)
        Me.tspClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspClose.Name = "tspClose"
        Me.tspClose.Size = New System.Drawing.Size(163, 34)
        Me.tspClose.Text = "Close Delivery"
        '
        'tspAck
        '
        Me.tspAck.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tspAck.Enabled = False
        Me.tspAck.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tspAck.ForeColor = System.Drawing.Color.White
        Me.tspAck.Image = CType(resources.GetObject("tspAck.Image"), System.Drawing.Image)
        Me.tspAck.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspAck.Name = "tspAck"
        Me.tspAck.Size = New System.Drawing.Size(237, 34)
        Me.tspAck.Text = "Acknowledge Delivery"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 665)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 22)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Open Deliveries"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCnt
        '
        Me.txtCnt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtCnt.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtCnt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCnt.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCnt.ForeColor = System.Drawing.Color.Black
        Me.txtCnt.Location = New System.Drawing.Point(146, 665)
        Me.txtCnt.Name = "txtCnt"
        Me.txtCnt.ReadOnly = True
        Me.txtCnt.Size = New System.Drawing.Size(94, 22)
        Me.txtCnt.TabIndex = 4
        Me.txtCnt.TabStop = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.statusbarlbl})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 690)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1278, 22)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'statusbarlbl
        '
        Me.statusbarlbl.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.statusbarlbl.Name = "statusbarlbl"
        Me.statusbarlbl.Size = New System.Drawing.Size(75, 17)
        Me.statusbarlbl.Text = "Order status"
        '
        'Timer1
        '
        Me.Timer1.Interval = 120000
        '
        'Timer2
        '
        Me.Timer2.Interval = 10000
        '
        'grid
        '
        Me.grid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grid.Cursor = System.Windows.Forms.Cursors.Default
        Me.grid.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.grid.Location = New System.Drawing.Point(11, 49)
        Me.grid.MainView = Me.dgv
        Me.grid.Name = "grid"
        Me.grid.Size = New System.Drawing.Size(825, 610)
        Me.grid.TabIndex = 5
        Me.grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.dgv})
        '
        'dgv
        '
        Me.dgv.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgv.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgv.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.dgv.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.dgv.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.dgv.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.dgv.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgv.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.dgv.Appearance.DetailTip.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgv.Appearance.DetailTip.Options.UseFont = True
        Me.dgv.Appearance.Empty.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.dgv.Appearance.Empty.Options.UseFont = True
        Me.dgv.Appearance.EvenRow.BackColor = System.Drawing.Color.Lavender
        Me.dgv.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.dgv.Appearance.EvenRow.Options.UseBackColor = True
        Me.dgv.Appearance.EvenRow.Options.UseFont = True
        Me.dgv.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgv.Appearance.FilterCloseButton.Options.UseFont = True
        Me.dgv.Appearance.FilterPanel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgv.Appearance.FilterPanel.Options.UseFont = True
        Me.dgv.Appearance.FixedLine.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgv.Appearance.FixedLine.Options.UseFont = True
        Me.dgv.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.dgv.Appearance.FocusedCell.Options.UseFont = True
        Me.dgv.Appearance.FocusedRow.BackColor = System.Drawing.Color.RoyalBlue
        Me.dgv.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.dgv.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.dgv.Appearance.FocusedRow.Options.UseBackColor = True
        Me.dgv.Appearance.FocusedRow.Options.UseFont = True
        Me.dgv.Appearance.FocusedRow.Options.UseForeColor = True
        Me.dgv.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgv.Appearance.FooterPanel.Options.UseFont = True
        Me.dgv.Appearance.GroupButton.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgv.Appearance.GroupButton.Options.UseFont = True
        Me.dgv.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgv.Appearance.GroupFooter.Options.UseFont = True
        Me.dgv.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgv.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black
        Me.dgv.Appearance.GroupPanel.Options.UseFont = True
        Me.dgv.Appearance.GroupPanel.Options.UseForeColor = True
        Me.dgv.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgv.Appearance.GroupRow.Options.UseFont = True
        Me.dgv.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgv.Appearance.HeaderPanel.Options.UseFont = True
        Me.dgv.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.RoyalBlue
        Me.dgv.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgv.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.White
        Me.dgv.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.dgv.Appearance.HideSelectionRow.Options.UseFont = True
        Me.dgv.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.dgv.Appearance.HorzLine.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgv.Appearance.HorzLine.Options.UseFont = True
        Me.dgv.Appearance.OddRow.BackColor = System.Drawing.Color.Lavender
        Me.dgv.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.dgv.Appearance.OddRow.Options.UseBackColor = True
        Me.dgv.Appearance.OddRow.Options.UseFont = True
        Me.dgv.Appearance.Preview.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgv.Appearance.Preview.Options.UseFont = True
        Me.dgv.Appearance.Row.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.dgv.Appearance.Row.Options.UseFont = True
        Me.dgv.Appearance.RowSeparator.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgv.Appearance.RowSeparator.Options.UseFont = True
        Me.dgv.Appearance.SelectedRow.BackColor = System.Drawing.Color.RoyalBlue
        Me.dgv.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.dgv.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.dgv.Appearance.SelectedRow.Options.UseBackColor = True
        Me.dgv.Appearance.SelectedRow.Options.UseFont = True
        Me.dgv.Appearance.SelectedRow.Options.UseForeColor = True
        Me.dgv.Appearance.TopNewRow.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.dgv.Appearance.TopNewRow.Options.UseFont = True
        Me.dgv.Appearance.VertLine.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgv.Appearance.VertLine.Options.UseFont = True
        Me.dgv.Appearance.ViewCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv.Appearance.ViewCaption.BorderColor = System.Drawing.Color.Black
        Me.dgv.Appearance.ViewCaption.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgv.Appearance.ViewCaption.ForeColor = System.Drawing.Color.Black
        Me.dgv.Appearance.ViewCaption.Options.UseBackColor = True
        Me.dgv.Appearance.ViewCaption.Options.UseBorderColor = True
        Me.dgv.Appearance.ViewCaption.Options.UseFont = True
        Me.dgv.Appearance.ViewCaption.Options.UseForeColor = True
        Me.dgv.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgv.AppearancePrint.EvenRow.Options.UseFont = True
        Me.dgv.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgv.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.dgv.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgv.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.dgv.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgv.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.dgv.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgv.AppearancePrint.GroupRow.Options.UseFont = True
        Me.dgv.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgv.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.dgv.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgv.AppearancePrint.Lines.Options.UseFont = True
        Me.dgv.AppearancePrint.OddRow.BackColor = System.Drawing.Color.Lavender
        Me.dgv.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgv.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.dgv.AppearancePrint.OddRow.Options.UseFont = True
        Me.dgv.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgv.AppearancePrint.Preview.Options.UseFont = True
        Me.dgv.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgv.AppearancePrint.Row.Options.UseFont = True
        Me.dgv.GridControl = Me.grid
        Me.dgv.GroupPanelText = "Open Deliveries Awaiting Dispatch Acknowledgement"
        Me.dgv.Name = "dgv"
        Me.dgv.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.dgv.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.dgv.OptionsBehavior.Editable = False
        Me.dgv.OptionsBehavior.ReadOnly = True
        Me.dgv.OptionsView.ColumnAutoWidth = False
        Me.dgv.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.dgv.OptionsView.EnableAppearanceEvenRow = True
        Me.dgv.OptionsView.EnableAppearanceOddRow = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(842, 665)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(205, 22)
        Me.Label2.TabIndex = 135
        Me.Label2.Text = "Acknowledged Deliveries"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCntAck
        '
        Me.txtCntAck.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtCntAck.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtCntAck.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCntAck.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCntAck.ForeColor = System.Drawing.Color.Black
        Me.txtCntAck.Location = New System.Drawing.Point(1056, 665)
        Me.txtCntAck.Name = "txtCntAck"
        Me.txtCntAck.ReadOnly = True
        Me.txtCntAck.Size = New System.Drawing.Size(94, 22)
        Me.txtCntAck.TabIndex = 136
        Me.txtCntAck.TabStop = False
        '
        'gridack
        '
        Me.gridack.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridack.Cursor = System.Windows.Forms.Cursors.Default
        Me.gridack.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.gridack.Location = New System.Drawing.Point(842, 49)
        Me.gridack.MainView = Me.dgvack
        Me.gridack.Name = "gridack"
        Me.gridack.Size = New System.Drawing.Size(426, 610)
        Me.gridack.TabIndex = 137
        Me.gridack.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.dgvack})
        '
        'dgvack
        '
        Me.dgvack.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.dgvack.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.dgvack.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.dgvack.Appearance.DetailTip.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.Appearance.DetailTip.Options.UseFont = True
        Me.dgvack.Appearance.Empty.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.Appearance.Empty.Options.UseFont = True
        Me.dgvack.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.Appearance.EvenRow.Options.UseFont = True
        Me.dgvack.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.Appearance.FilterCloseButton.Options.UseFont = True
        Me.dgvack.Appearance.FilterPanel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.Appearance.FilterPanel.Options.UseFont = True
        Me.dgvack.Appearance.FixedLine.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.Appearance.FixedLine.Options.UseFont = True
        Me.dgvack.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.Appearance.FocusedCell.Options.UseFont = True
        Me.dgvack.Appearance.FocusedRow.BackColor = System.Drawing.Color.RoyalBlue
        Me.dgvack.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.dgvack.Appearance.FocusedRow.Options.UseBackColor = True
        Me.dgvack.Appearance.FocusedRow.Options.UseFont = True
        Me.dgvack.Appearance.FocusedRow.Options.UseForeColor = True
        Me.dgvack.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.Appearance.FooterPanel.Options.UseFont = True
        Me.dgvack.Appearance.GroupButton.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.Appearance.GroupButton.Options.UseFont = True
        Me.dgvack.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.Appearance.GroupFooter.Options.UseFont = True
        Me.dgvack.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvack.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black
        Me.dgvack.Appearance.GroupPanel.Options.UseFont = True
        Me.dgvack.Appearance.GroupPanel.Options.UseForeColor = True
        Me.dgvack.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.Appearance.GroupRow.Options.UseFont = True
        Me.dgvack.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvack.Appearance.HeaderPanel.Options.UseFont = True
        Me.dgvack.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.RoyalBlue
        Me.dgvack.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.White
        Me.dgvack.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.dgvack.Appearance.HideSelectionRow.Options.UseFont = True
        Me.dgvack.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.dgvack.Appearance.HorzLine.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.Appearance.HorzLine.Options.UseFont = True
        Me.dgvack.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.dgvack.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.Appearance.OddRow.Options.UseBackColor = True
        Me.dgvack.Appearance.OddRow.Options.UseFont = True
        Me.dgvack.Appearance.Preview.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.Appearance.Preview.Options.UseFont = True
        Me.dgvack.Appearance.Row.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.Appearance.Row.Options.UseFont = True
        Me.dgvack.Appearance.RowSeparator.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.Appearance.RowSeparator.Options.UseFont = True
        Me.dgvack.Appearance.SelectedRow.BackColor = System.Drawing.Color.RoyalBlue
        Me.dgvack.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvack.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.dgvack.Appearance.SelectedRow.Options.UseBackColor = True
        Me.dgvack.Appearance.SelectedRow.Options.UseFont = True
        Me.dgvack.Appearance.SelectedRow.Options.UseForeColor = True
        Me.dgvack.Appearance.TopNewRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.Appearance.TopNewRow.Options.UseFont = True
        Me.dgvack.Appearance.VertLine.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.Appearance.VertLine.Options.UseFont = True
        Me.dgvack.Appearance.ViewCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgvack.Appearance.ViewCaption.BorderColor = System.Drawing.Color.Black
        Me.dgvack.Appearance.ViewCaption.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvack.Appearance.ViewCaption.ForeColor = System.Drawing.Color.Black
        Me.dgvack.Appearance.ViewCaption.Options.UseBackColor = True
        Me.dgvack.Appearance.ViewCaption.Options.UseBorderColor = True
        Me.dgvack.Appearance.ViewCaption.Options.UseFont = True
        Me.dgvack.Appearance.ViewCaption.Options.UseForeColor = True
        Me.dgvack.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.AppearancePrint.EvenRow.Options.UseFont = True
        Me.dgvack.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.dgvack.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.dgvack.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.dgvack.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.AppearancePrint.GroupRow.Options.UseFont = True
        Me.dgvack.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.dgvack.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.AppearancePrint.Lines.Options.UseFont = True
        Me.dgvack.AppearancePrint.OddRow.BackColor = System.Drawing.Color.Lavender
        Me.dgvack.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.dgvack.AppearancePrint.OddRow.Options.UseFont = True
        Me.dgvack.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.AppearancePrint.Preview.Options.UseFont = True
        Me.dgvack.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgvack.AppearancePrint.Row.Options.UseFont = True
        Me.dgvack.GridControl = Me.gridack
        Me.dgvack.GroupPanelText = "Acknowledged Deliveries Awaiting Driver Pickup"
        Me.dgvack.Name = "dgvack"
        Me.dgvack.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.dgvack.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.dgvack.OptionsBehavior.Editable = False
        Me.dgvack.OptionsBehavior.ReadOnly = True
        Me.dgvack.OptionsView.ColumnAutoWidth = False
        Me.dgvack.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.dgvack.OptionsView.EnableAppearanceEvenRow = True
        Me.dgvack.OptionsView.EnableAppearanceOddRow = True
        '
        'FrmOrders
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1278, 712)
        Me.Controls.Add(Me.gridack)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtCntAck)
        Me.Controls.Add(Me.grid)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCnt)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmOrders"
        Me.Text = "Delivery Monitoring: Open Orders"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents tspExit As ToolStripButton
    Friend WithEvents Label1 As Label
    Friend WithEvents txtCnt As TextBox
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents statusbarlbl As ToolStripStatusLabel
    Friend WithEvents tspRefresh As ToolStripButton
    Friend WithEvents ToolStripLabel1 As ToolStripLabel
    Friend WithEvents txtRecord As ToolStripTextBox
    Friend WithEvents tspAck As ToolStripButton
    Friend WithEvents tspUpdate As ToolStripButton
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Timer2 As Timer
    Friend WithEvents tspClose As ToolStripButton
    Friend WithEvents grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents dgv As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Label2 As Label
    Friend WithEvents txtCntAck As TextBox
    Friend WithEvents gridack As DevExpress.XtraGrid.GridControl
    Friend WithEvents dgvack As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents tspHelp As ToolStripButton
End Class
