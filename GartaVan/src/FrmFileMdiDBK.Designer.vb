<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFileMdiDBK
    Inherits DevExpress.XtraEditors.XtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFileMdiDBK))
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.PanelBackup = New System.Windows.Forms.Panel()
        Me.PanelRestoreStep2 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmdBrowseRestore = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtRPath = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmdRestoreNow = New System.Windows.Forms.Button()
        Me.PanelBackupStep2 = New System.Windows.Forms.Panel()
        Me.PanelBK = New System.Windows.Forms.Panel()
        Me.bklbl = New System.Windows.Forms.Label()
        Me.txtBPath = New System.Windows.Forms.TextBox()
        Me.cmdBrowseBackup = New System.Windows.Forms.Button()
        Me.txtBFilename = New System.Windows.Forms.TextBox()
        Me.lblfilename = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdBackupNow = New System.Windows.Forms.Button()
        Me.PanelBackupStep1 = New System.Windows.Forms.Panel()
        Me.cmdStartBackup = New System.Windows.Forms.Button()
        Me.lblMainBK = New System.Windows.Forms.Label()
        Me.txtLSB = New System.Windows.Forms.TextBox()
        Me.lbllbk = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.progresslbl = New System.Windows.Forms.Label()
        Me.PanelRestoreStep1 = New System.Windows.Forms.Panel()
        Me.cmdStartRestore = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtLSR = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tspReset = New System.Windows.Forms.ToolStripButton()
        Me.tspHelp = New System.Windows.Forms.ToolStripButton()
        Me.tspExit = New System.Windows.Forms.ToolStripButton()
        Me.lblhelp = New System.Windows.Forms.Label()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.PanelBackup.SuspendLayout()
        Me.PanelRestoreStep2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelBackupStep2.SuspendLayout()
        Me.PanelBK.SuspendLayout()
        Me.PanelBackupStep1.SuspendLayout()
        Me.PanelRestoreStep1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BackgroundWorker1
        '
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'PanelBackup
        '
        Me.PanelBackup.Controls.Add(Me.PanelBackupStep1)
        Me.PanelBackup.Controls.Add(Me.ProgressBar1)
        Me.PanelBackup.Controls.Add(Me.progresslbl)
        Me.PanelBackup.Controls.Add(Me.PanelRestoreStep1)
        Me.PanelBackup.Controls.Add(Me.PanelBackupStep2)
        Me.PanelBackup.Controls.Add(Me.PanelRestoreStep2)
        Me.PanelBackup.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.PanelBackup.Location = New System.Drawing.Point(12, 32)
        Me.PanelBackup.Name = "PanelBackup"
        Me.PanelBackup.Size = New System.Drawing.Size(538, 593)
        Me.PanelBackup.TabIndex = 0
        '
        'PanelRestoreStep2
        '
        Me.PanelRestoreStep2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelRestoreStep2.Controls.Add(Me.Panel2)
        Me.PanelRestoreStep2.Controls.Add(Me.cmdRestoreNow)
        Me.PanelRestoreStep2.Controls.Add(Me.Label6)
        Me.PanelRestoreStep2.Location = New System.Drawing.Point(3, 188)
        Me.PanelRestoreStep2.Name = "PanelRestoreStep2"
        Me.PanelRestoreStep2.Size = New System.Drawing.Size(530, 215)
        Me.PanelRestoreStep2.TabIndex = 4
        Me.PanelRestoreStep2.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.cmdBrowseRestore)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.txtRPath)
        Me.Panel2.Location = New System.Drawing.Point(9, 31)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(512, 72)
        Me.Panel2.TabIndex = 2
        '
        'cmdBrowseRestore
        '
        Me.cmdBrowseRestore.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmdBrowseRestore.Location = New System.Drawing.Point(395, 9)
        Me.cmdBrowseRestore.Name = "cmdBrowseRestore"
        Me.cmdBrowseRestore.Size = New System.Drawing.Size(110, 50)
        Me.cmdBrowseRestore.TabIndex = 3
        Me.cmdBrowseRestore.Text = "Choose a File To Restore"
        Me.cmdBrowseRestore.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(7, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(298, 22)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "ElroNix Data Restore Path and Filename"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtRPath
        '
        Me.txtRPath.BackColor = System.Drawing.Color.White
        Me.txtRPath.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRPath.ForeColor = System.Drawing.Color.Navy
        Me.txtRPath.Location = New System.Drawing.Point(7, 36)
        Me.txtRPath.Name = "txtRPath"
        Me.txtRPath.ReadOnly = True
        Me.txtRPath.Size = New System.Drawing.Size(385, 21)
        Me.txtRPath.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Arial", 11.25!)
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(8, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(513, 21)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Choose a Data Path for the Restore"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdRestoreNow
        '
        Me.cmdRestoreNow.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmdRestoreNow.Location = New System.Drawing.Point(215, 132)
        Me.cmdRestoreNow.Name = "cmdRestoreNow"
        Me.cmdRestoreNow.Size = New System.Drawing.Size(100, 55)
        Me.cmdRestoreNow.TabIndex = 8
        Me.cmdRestoreNow.Text = "Restore Now"
        Me.cmdRestoreNow.UseVisualStyleBackColor = True
        '
        'PanelBackupStep2
        '
        Me.PanelBackupStep2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelBackupStep2.Controls.Add(Me.PanelBK)
        Me.PanelBackupStep2.Controls.Add(Me.Label1)
        Me.PanelBackupStep2.Controls.Add(Me.cmdBackupNow)
        Me.PanelBackupStep2.Location = New System.Drawing.Point(3, 188)
        Me.PanelBackupStep2.Name = "PanelBackupStep2"
        Me.PanelBackupStep2.Size = New System.Drawing.Size(530, 215)
        Me.PanelBackupStep2.TabIndex = 2
        Me.PanelBackupStep2.Visible = False
        '
        'PanelBK
        '
        Me.PanelBK.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PanelBK.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelBK.Controls.Add(Me.bklbl)
        Me.PanelBK.Controls.Add(Me.txtBPath)
        Me.PanelBK.Controls.Add(Me.cmdBrowseBackup)
        Me.PanelBK.Controls.Add(Me.txtBFilename)
        Me.PanelBK.Controls.Add(Me.lblfilename)
        Me.PanelBK.Location = New System.Drawing.Point(6, 30)
        Me.PanelBK.Name = "PanelBK"
        Me.PanelBK.Size = New System.Drawing.Size(512, 120)
        Me.PanelBK.TabIndex = 2
        '
        'bklbl
        '
        Me.bklbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.bklbl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bklbl.Location = New System.Drawing.Point(7, 11)
        Me.bklbl.Name = "bklbl"
        Me.bklbl.Size = New System.Drawing.Size(298, 22)
        Me.bklbl.TabIndex = 1
        Me.bklbl.Text = "ElroNix Data Backup Path"
        Me.bklbl.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtBPath
        '
        Me.txtBPath.BackColor = System.Drawing.Color.White
        Me.txtBPath.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBPath.ForeColor = System.Drawing.Color.Navy
        Me.txtBPath.Location = New System.Drawing.Point(7, 36)
        Me.txtBPath.Name = "txtBPath"
        Me.txtBPath.ReadOnly = True
        Me.txtBPath.Size = New System.Drawing.Size(385, 21)
        Me.txtBPath.TabIndex = 2
        '
        'cmdBrowseBackup
        '
        Me.cmdBrowseBackup.Location = New System.Drawing.Point(396, 21)
        Me.cmdBrowseBackup.Name = "cmdBrowseBackup"
        Me.cmdBrowseBackup.Size = New System.Drawing.Size(110, 50)
        Me.cmdBrowseBackup.TabIndex = 3
        Me.cmdBrowseBackup.Text = "Choose a Backup Folder"
        Me.cmdBrowseBackup.UseVisualStyleBackColor = True
        '
        'txtBFilename
        '
        Me.txtBFilename.BackColor = System.Drawing.Color.White
        Me.txtBFilename.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBFilename.ForeColor = System.Drawing.Color.Navy
        Me.txtBFilename.Location = New System.Drawing.Point(7, 85)
        Me.txtBFilename.Name = "txtBFilename"
        Me.txtBFilename.Size = New System.Drawing.Size(219, 21)
        Me.txtBFilename.TabIndex = 6
        '
        'lblfilename
        '
        Me.lblfilename.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblfilename.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblfilename.ForeColor = System.Drawing.Color.Black
        Me.lblfilename.Location = New System.Drawing.Point(7, 60)
        Me.lblfilename.Name = "lblfilename"
        Me.lblfilename.Size = New System.Drawing.Size(115, 22)
        Me.lblfilename.TabIndex = 5
        Me.lblfilename.Text = "Backup Filename"
        Me.lblfilename.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Arial", 11.25!)
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(8, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(513, 21)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Choose a Data Path for the Backup"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdBackupNow
        '
        Me.cmdBackupNow.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmdBackupNow.Enabled = False
        Me.cmdBackupNow.Location = New System.Drawing.Point(215, 155)
        Me.cmdBackupNow.Name = "cmdBackupNow"
        Me.cmdBackupNow.Size = New System.Drawing.Size(100, 55)
        Me.cmdBackupNow.TabIndex = 3
        Me.cmdBackupNow.Text = "Backup Now"
        Me.cmdBackupNow.UseVisualStyleBackColor = True
        '
        'PanelBackupStep1
        '
        Me.PanelBackupStep1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelBackupStep1.Controls.Add(Me.cmdStartBackup)
        Me.PanelBackupStep1.Controls.Add(Me.lblMainBK)
        Me.PanelBackupStep1.Controls.Add(Me.txtLSB)
        Me.PanelBackupStep1.Controls.Add(Me.lbllbk)
        Me.PanelBackupStep1.Location = New System.Drawing.Point(3, 3)
        Me.PanelBackupStep1.Name = "PanelBackupStep1"
        Me.PanelBackupStep1.Size = New System.Drawing.Size(530, 179)
        Me.PanelBackupStep1.TabIndex = 1
        Me.PanelBackupStep1.Visible = False
        '
        'cmdStartBackup
        '
        Me.cmdStartBackup.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmdStartBackup.Location = New System.Drawing.Point(215, 118)
        Me.cmdStartBackup.Name = "cmdStartBackup"
        Me.cmdStartBackup.Size = New System.Drawing.Size(100, 55)
        Me.cmdStartBackup.TabIndex = 4
        Me.cmdStartBackup.Text = "Yes"
        Me.cmdStartBackup.UseVisualStyleBackColor = True
        '
        'lblMainBK
        '
        Me.lblMainBK.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblMainBK.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblMainBK.Font = New System.Drawing.Font("Arial", 11.25!)
        Me.lblMainBK.ForeColor = System.Drawing.Color.Blue
        Me.lblMainBK.Location = New System.Drawing.Point(8, 38)
        Me.lblMainBK.Name = "lblMainBK"
        Me.lblMainBK.Size = New System.Drawing.Size(513, 78)
        Me.lblMainBK.TabIndex = 3
        Me.lblMainBK.Text = "ElroNix Backup enables you to perform complete backups and restores of your data." &
    " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Do Yo" &
    "u Want to Continue With the Backup Procedure?"
        Me.lblMainBK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtLSB
        '
        Me.txtLSB.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtLSB.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtLSB.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSB.ForeColor = System.Drawing.Color.Navy
        Me.txtLSB.Location = New System.Drawing.Point(155, 6)
        Me.txtLSB.Name = "txtLSB"
        Me.txtLSB.ReadOnly = True
        Me.txtLSB.Size = New System.Drawing.Size(146, 21)
        Me.txtLSB.TabIndex = 2
        Me.txtLSB.TabStop = False
        Me.txtLSB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbllbk
        '
        Me.lbllbk.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbllbk.AutoSize = True
        Me.lbllbk.BackColor = System.Drawing.SystemColors.Control
        Me.lbllbk.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllbk.Location = New System.Drawing.Point(7, 9)
        Me.lbllbk.Name = "lbllbk"
        Me.lbllbk.Size = New System.Drawing.Size(145, 15)
        Me.lbllbk.TabIndex = 1
        Me.lbllbk.Text = "Last Successful Backup"
        Me.lbllbk.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ProgressBar1.Location = New System.Drawing.Point(17, 412)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(503, 23)
        Me.ProgressBar1.TabIndex = 13
        Me.ProgressBar1.Visible = False
        '
        'progresslbl
        '
        Me.progresslbl.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.progresslbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.progresslbl.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.progresslbl.ForeColor = System.Drawing.Color.Maroon
        Me.progresslbl.Location = New System.Drawing.Point(17, 438)
        Me.progresslbl.Name = "progresslbl"
        Me.progresslbl.Size = New System.Drawing.Size(503, 20)
        Me.progresslbl.TabIndex = 14
        Me.progresslbl.Text = "Progress..."
        Me.progresslbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.progresslbl.Visible = False
        '
        'PanelRestoreStep1
        '
        Me.PanelRestoreStep1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelRestoreStep1.Controls.Add(Me.cmdStartRestore)
        Me.PanelRestoreStep1.Controls.Add(Me.Label2)
        Me.PanelRestoreStep1.Controls.Add(Me.txtLSR)
        Me.PanelRestoreStep1.Controls.Add(Me.Label3)
        Me.PanelRestoreStep1.Location = New System.Drawing.Point(3, 3)
        Me.PanelRestoreStep1.Name = "PanelRestoreStep1"
        Me.PanelRestoreStep1.Size = New System.Drawing.Size(530, 179)
        Me.PanelRestoreStep1.TabIndex = 3
        Me.PanelRestoreStep1.Visible = False
        '
        'cmdStartRestore
        '
        Me.cmdStartRestore.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmdStartRestore.Location = New System.Drawing.Point(215, 118)
        Me.cmdStartRestore.Name = "cmdStartRestore"
        Me.cmdStartRestore.Size = New System.Drawing.Size(100, 55)
        Me.cmdStartRestore.TabIndex = 4
        Me.cmdStartRestore.Text = "Yes"
        Me.cmdStartRestore.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Arial", 11.25!)
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(8, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(513, 78)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "ElroNix Backup enables you to perform complete backups and restores of your data." &
    " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Do Yo" &
    "u Want to Continue With the Restore Procedure?"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtLSR
        '
        Me.txtLSR.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtLSR.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtLSR.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSR.ForeColor = System.Drawing.Color.Navy
        Me.txtLSR.Location = New System.Drawing.Point(164, 6)
        Me.txtLSR.Name = "txtLSR"
        Me.txtLSR.ReadOnly = True
        Me.txtLSR.Size = New System.Drawing.Size(146, 21)
        Me.txtLSR.TabIndex = 2
        Me.txtLSR.TabStop = False
        Me.txtLSR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(147, 15)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Last Successful Restore"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tspReset, Me.tspHelp, Me.tspExit})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1245, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tspReset
        '
        Me.tspReset.ForeColor = System.Drawing.Color.White
        Me.tspReset.Image = CType(resources.GetObject("tspReset.Image"), System.Drawing.Image)
        Me.tspReset.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspReset.Name = "tspReset"
        Me.tspReset.Size = New System.Drawing.Size(86, 22)
        Me.tspReset.Text = "Reset <F1>"
        '
        'tspHelp
        '
        Me.tspHelp.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tspHelp.ForeColor = System.Drawing.Color.White
        Me.tspHelp.Image = CType(resources.GetObject("tspHelp.Image"), System.Drawing.Image)
        Me.tspHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspHelp.Name = "tspHelp"
        Me.tspHelp.Size = New System.Drawing.Size(84, 22)
        Me.tspHelp.Text = "Show Help"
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
        'lblhelp
        '
        Me.lblhelp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblhelp.Location = New System.Drawing.Point(556, 32)
        Me.lblhelp.Name = "lblhelp"
        Me.lblhelp.Size = New System.Drawing.Size(684, 593)
        Me.lblhelp.TabIndex = 2
        Me.lblhelp.Text = resources.GetString("lblhelp.Text")
        Me.lblhelp.Visible = False
        '
        'BackgroundWorker2
        '
        '
        'FrmFileMdiDBK
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1245, 637)
        Me.Controls.Add(Me.lblhelp)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.PanelBackup)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmFileMdiDBK"
        Me.Text = "ElroNix Data Backup"
        Me.PanelBackup.ResumeLayout(False)
        Me.PanelRestoreStep2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PanelBackupStep2.ResumeLayout(False)
        Me.PanelBK.ResumeLayout(False)
        Me.PanelBK.PerformLayout()
        Me.PanelBackupStep1.ResumeLayout(False)
        Me.PanelBackupStep1.PerformLayout()
        Me.PanelRestoreStep1.ResumeLayout(False)
        Me.PanelRestoreStep1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PanelBackup As System.Windows.Forms.Panel
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents progresslbl As System.Windows.Forms.Label
    Friend WithEvents PanelBK As System.Windows.Forms.Panel
    Friend WithEvents bklbl As System.Windows.Forms.Label
    Friend WithEvents txtBPath As System.Windows.Forms.TextBox
    Friend WithEvents cmdBrowseBackup As System.Windows.Forms.Button
    Friend WithEvents txtBFilename As System.Windows.Forms.TextBox
    Friend WithEvents lblfilename As System.Windows.Forms.Label
    Friend WithEvents lblMainBK As System.Windows.Forms.Label
    Friend WithEvents cmdRestoreNow As System.Windows.Forms.Button
    Friend WithEvents cmdBackupNow As System.Windows.Forms.Button
    Friend WithEvents txtLSB As System.Windows.Forms.TextBox
    Friend WithEvents lbllbk As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tspReset As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblhelp As System.Windows.Forms.Label
    Friend WithEvents tspHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents tspExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents PanelBackupStep2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelBackupStep1 As System.Windows.Forms.Panel
    Friend WithEvents cmdStartBackup As System.Windows.Forms.Button
    Friend WithEvents PanelRestoreStep1 As System.Windows.Forms.Panel
    Friend WithEvents cmdStartRestore As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtLSR As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PanelRestoreStep2 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmdBrowseRestore As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtRPath As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
End Class
