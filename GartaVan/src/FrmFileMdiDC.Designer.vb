<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFileMdiDC
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFileMdiDC))
        Me.PanelVerify = New System.Windows.Forms.Panel()
        Me.lblCo = New System.Windows.Forms.Label()
        Me.RTImage = New DevExpress.XtraEditors.PictureEdit()
        Me.lblServer = New System.Windows.Forms.Label()
        Me.lblDatabase = New System.Windows.Forms.Label()
        Me.lblVerify = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tspExit = New System.Windows.Forms.ToolStripButton()
        Me.PanelVerify.SuspendLayout()
        CType(Me.RTImage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelVerify
        '
        Me.PanelVerify.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PanelVerify.BackColor = System.Drawing.Color.White
        Me.PanelVerify.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelVerify.Controls.Add(Me.lblCo)
        Me.PanelVerify.Controls.Add(Me.RTImage)
        Me.PanelVerify.Controls.Add(Me.lblServer)
        Me.PanelVerify.Controls.Add(Me.lblDatabase)
        Me.PanelVerify.Controls.Add(Me.lblVerify)
        Me.PanelVerify.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.PanelVerify.Location = New System.Drawing.Point(12, 33)
        Me.PanelVerify.Name = "PanelVerify"
        Me.PanelVerify.Size = New System.Drawing.Size(499, 226)
        Me.PanelVerify.TabIndex = 0
        Me.PanelVerify.Visible = False
        '
        'lblCo
        '
        Me.lblCo.Font = New System.Drawing.Font("Arial", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCo.ForeColor = System.Drawing.Color.Blue
        Me.lblCo.Location = New System.Drawing.Point(5, 92)
        Me.lblCo.Name = "lblCo"
        Me.lblCo.Size = New System.Drawing.Size(485, 24)
        Me.lblCo.TabIndex = 2
        Me.lblCo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RTImage
        '
        Me.RTImage.EditValue = resources.GetObject("RTImage.EditValue")
        Me.RTImage.Location = New System.Drawing.Point(139, 12)
        Me.RTImage.Name = "RTImage"
        Me.RTImage.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.RTImage.Properties.Appearance.Options.UseBackColor = True
        Me.RTImage.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RTImage.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.[Auto]
        Me.RTImage.Size = New System.Drawing.Size(216, 41)
        Me.RTImage.TabIndex = 10
        '
        'lblServer
        '
        Me.lblServer.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.lblServer.ForeColor = System.Drawing.Color.Black
        Me.lblServer.Location = New System.Drawing.Point(5, 142)
        Me.lblServer.Name = "lblServer"
        Me.lblServer.Size = New System.Drawing.Size(485, 24)
        Me.lblServer.TabIndex = 4
        Me.lblServer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDatabase
        '
        Me.lblDatabase.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.lblDatabase.ForeColor = System.Drawing.Color.Black
        Me.lblDatabase.Location = New System.Drawing.Point(5, 117)
        Me.lblDatabase.Name = "lblDatabase"
        Me.lblDatabase.Size = New System.Drawing.Size(485, 24)
        Me.lblDatabase.TabIndex = 3
        Me.lblDatabase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVerify
        '
        Me.lblVerify.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerify.ForeColor = System.Drawing.Color.Black
        Me.lblVerify.Location = New System.Drawing.Point(5, 67)
        Me.lblVerify.Name = "lblVerify"
        Me.lblVerify.Size = New System.Drawing.Size(485, 24)
        Me.lblVerify.TabIndex = 1
        Me.lblVerify.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tspExit})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(522, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tspExit
        '
        Me.tspExit.ForeColor = System.Drawing.Color.White
        Me.tspExit.Image = CType(resources.GetObject("tspExit.Image"), System.Drawing.Image)
        Me.tspExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspExit.Name = "tspExit"
        Me.tspExit.Size = New System.Drawing.Size(83, 22)
        Me.tspExit.Text = "Exit <F12>"
        '
        'FrmFileMdiDC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(522, 269)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.PanelVerify)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmFileMdiDC"
        Me.Text = "ElroNix Data Connection"
        Me.PanelVerify.ResumeLayout(False)
        CType(Me.RTImage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lblDatabase As Label
    Public WithEvents lblVerify As Label
    Public WithEvents lblServer As Label
    Public WithEvents PanelVerify As Panel
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents RTImage As DevExpress.XtraEditors.PictureEdit
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents ToolStrip1 As ToolStrip
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents tspExit As ToolStripButton
#Enable Warning IDE1006 ' Naming Styles
    Public WithEvents lblCo As Label
End Class
