<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTS))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tspUpdates = New System.Windows.Forms.ToolStripButton()
        Me.tspExit = New System.Windows.Forms.ToolStripButton()
        Me.GBDownload = New System.Windows.Forms.GroupBox()
        Me.cmdGoWorkstationNew = New System.Windows.Forms.Button()
        Me.cmdToggle = New System.Windows.Forms.Button()
        Me.lblNewVersion = New System.Windows.Forms.Label()
        Me.cmdBrowseDownload = New System.Windows.Forms.Button()
        Me.lblAvailable = New System.Windows.Forms.Label()
        Me.cmdGoServerNew = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblDownloadMsg = New System.Windows.Forms.Label()
        Me.txtDownPath = New System.Windows.Forms.TextBox()
        Me.lblDownloadMsg2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbExe = New System.Windows.Forms.RadioButton()
        Me.rbZip = New System.Windows.Forms.RadioButton()
        Me.GBCheck = New System.Windows.Forms.GroupBox()
        Me.cmdCheck = New System.Windows.Forms.Button()
        Me.GBLocal = New System.Windows.Forms.GroupBox()
        Me.cmdInstallWrk = New System.Windows.Forms.Button()
        Me.cmdBrowseWrk = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPathSrv = New System.Windows.Forms.TextBox()
        Me.txtPathWrk = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmdInstallSrv = New System.Windows.Forms.Button()
        Me.cmdBrowseSrv = New System.Windows.Forms.Button()
        Me.lblproduct = New System.Windows.Forms.Label()
        Me.lblheader = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.chkcc = New System.Windows.Forms.CheckBox()
        Me.lblSup = New System.Windows.Forms.Label()
        Me.cmdCreate = New System.Windows.Forms.Button()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.logo = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.lblContact = New System.Windows.Forms.Label()
        Me.lblPhone = New System.Windows.Forms.Label()
        Me.txtPhone = New System.Windows.Forms.MaskedTextBox()
        Me.txtPrimaryContact = New System.Windows.Forms.TextBox()
        Me.ToolStrip1.SuspendLayout()
        Me.GBDownload.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GBCheck.SuspendLayout()
        Me.GBLocal.SuspendLayout()
        CType(Me.logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tspUpdates, Me.tspExit})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1172, 25)
        Me.ToolStrip1.TabIndex = 35
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tspUpdates
        '
        Me.tspUpdates.ForeColor = System.Drawing.Color.White
        Me.tspUpdates.Image = CType(resources.GetObject("tspUpdates.Image"), System.Drawing.Image)
        Me.tspUpdates.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspUpdates.Name = "tspUpdates"
        Me.tspUpdates.Size = New System.Drawing.Size(124, 22)
        Me.tspUpdates.Text = "Check for Updates"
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
        'GBDownload
        '
        Me.GBDownload.Controls.Add(Me.cmdGoWorkstationNew)
        Me.GBDownload.Controls.Add(Me.cmdToggle)
        Me.GBDownload.Controls.Add(Me.lblNewVersion)
        Me.GBDownload.Controls.Add(Me.cmdBrowseDownload)
        Me.GBDownload.Controls.Add(Me.lblAvailable)
        Me.GBDownload.Controls.Add(Me.cmdGoServerNew)
        Me.GBDownload.Controls.Add(Me.Label2)
        Me.GBDownload.Controls.Add(Me.lblDownloadMsg)
        Me.GBDownload.Controls.Add(Me.txtDownPath)
        Me.GBDownload.Controls.Add(Me.lblDownloadMsg2)
        Me.GBDownload.Controls.Add(Me.GroupBox1)
        Me.GBDownload.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GBDownload.Location = New System.Drawing.Point(789, 47)
        Me.GBDownload.Name = "GBDownload"
        Me.GBDownload.Size = New System.Drawing.Size(369, 472)
        Me.GBDownload.TabIndex = 9
        Me.GBDownload.TabStop = False
        Me.GBDownload.Text = "Updates Available for Download"
        Me.GBDownload.Visible = False
        '
        'cmdGoWorkstationNew
        '
        Me.cmdGoWorkstationNew.BackColor = System.Drawing.Color.Crimson
        Me.cmdGoWorkstationNew.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGoWorkstationNew.ForeColor = System.Drawing.Color.White
        Me.cmdGoWorkstationNew.Location = New System.Drawing.Point(55, 362)
        Me.cmdGoWorkstationNew.Name = "cmdGoWorkstationNew"
        Me.cmdGoWorkstationNew.Size = New System.Drawing.Size(258, 54)
        Me.cmdGoWorkstationNew.TabIndex = 12
        Me.cmdGoWorkstationNew.Text = "Download ElroNix Workstation Update"
        Me.cmdGoWorkstationNew.UseVisualStyleBackColor = False
        Me.cmdGoWorkstationNew.Visible = False
        '
        'cmdToggle
        '
        Me.cmdToggle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cmdToggle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdToggle.Location = New System.Drawing.Point(13, 179)
        Me.cmdToggle.Name = "cmdToggle"
        Me.cmdToggle.Size = New System.Drawing.Size(260, 28)
        Me.cmdToggle.TabIndex = 4
        Me.cmdToggle.Tag = ""
        Me.cmdToggle.Text = "Set Path Based on Recent Download Path"
        Me.cmdToggle.UseVisualStyleBackColor = True
        '
        'lblNewVersion
        '
        Me.lblNewVersion.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewVersion.ForeColor = System.Drawing.Color.Red
        Me.lblNewVersion.Location = New System.Drawing.Point(9, 48)
        Me.lblNewVersion.Name = "lblNewVersion"
        Me.lblNewVersion.Size = New System.Drawing.Size(350, 25)
        Me.lblNewVersion.TabIndex = 5
        Me.lblNewVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdBrowseDownload
        '
        Me.cmdBrowseDownload.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdBrowseDownload.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowseDownload.Location = New System.Drawing.Point(294, 179)
        Me.cmdBrowseDownload.Name = "cmdBrowseDownload"
        Me.cmdBrowseDownload.Size = New System.Drawing.Size(62, 28)
        Me.cmdBrowseDownload.TabIndex = 5
        Me.cmdBrowseDownload.Text = "Browse"
        Me.cmdBrowseDownload.UseVisualStyleBackColor = True
        '
        'lblAvailable
        '
        Me.lblAvailable.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvailable.Location = New System.Drawing.Point(9, 17)
        Me.lblAvailable.Name = "lblAvailable"
        Me.lblAvailable.Size = New System.Drawing.Size(350, 25)
        Me.lblAvailable.TabIndex = 4
        Me.lblAvailable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdGoServerNew
        '
        Me.cmdGoServerNew.BackColor = System.Drawing.Color.Crimson
        Me.cmdGoServerNew.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGoServerNew.ForeColor = System.Drawing.Color.White
        Me.cmdGoServerNew.Location = New System.Drawing.Point(55, 301)
        Me.cmdGoServerNew.Name = "cmdGoServerNew"
        Me.cmdGoServerNew.Size = New System.Drawing.Size(258, 54)
        Me.cmdGoServerNew.TabIndex = 11
        Me.cmdGoServerNew.Text = "Download ElroNixSQL Server Update"
        Me.cmdGoServerNew.UseVisualStyleBackColor = False
        Me.cmdGoServerNew.Visible = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 149)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(186, 23)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Choose a Download Path"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDownloadMsg
        '
        Me.lblDownloadMsg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDownloadMsg.ForeColor = System.Drawing.Color.Green
        Me.lblDownloadMsg.Location = New System.Drawing.Point(13, 254)
        Me.lblDownloadMsg.Name = "lblDownloadMsg"
        Me.lblDownloadMsg.Size = New System.Drawing.Size(343, 36)
        Me.lblDownloadMsg.TabIndex = 7
        Me.lblDownloadMsg.Text = "If you do not choose a path, successful downloads will go to: C:\ElroNixDownloads"
        Me.lblDownloadMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtDownPath
        '
        Me.txtDownPath.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDownPath.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDownPath.ForeColor = System.Drawing.Color.Navy
        Me.txtDownPath.Location = New System.Drawing.Point(13, 209)
        Me.txtDownPath.MaxLength = 255
        Me.txtDownPath.Multiline = True
        Me.txtDownPath.Name = "txtDownPath"
        Me.txtDownPath.ReadOnly = True
        Me.txtDownPath.Size = New System.Drawing.Size(343, 42)
        Me.txtDownPath.TabIndex = 6
        Me.txtDownPath.TabStop = False
        Me.txtDownPath.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDownloadMsg2
        '
        Me.lblDownloadMsg2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDownloadMsg2.ForeColor = System.Drawing.Color.Green
        Me.lblDownloadMsg2.Location = New System.Drawing.Point(3, 427)
        Me.lblDownloadMsg2.Name = "lblDownloadMsg2"
        Me.lblDownloadMsg2.Size = New System.Drawing.Size(363, 37)
        Me.lblDownloadMsg2.TabIndex = 10
        Me.lblDownloadMsg2.Text = "You Can Use ElroNix While Downloading but Will Need to Exit to Install Updates"
        Me.lblDownloadMsg2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbExe)
        Me.GroupBox1.Controls.Add(Me.rbZip)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 80)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(343, 61)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Choose a File Format to Download"
        '
        'rbExe
        '
        Me.rbExe.AutoSize = True
        Me.rbExe.Checked = True
        Me.rbExe.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.rbExe.Location = New System.Drawing.Point(33, 28)
        Me.rbExe.Name = "rbExe"
        Me.rbExe.Size = New System.Drawing.Size(130, 19)
        Me.rbExe.TabIndex = 1
        Me.rbExe.TabStop = True
        Me.rbExe.Text = "Download .Exe File"
        Me.rbExe.UseVisualStyleBackColor = True
        '
        'rbZip
        '
        Me.rbZip.AutoSize = True
        Me.rbZip.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.rbZip.Location = New System.Drawing.Point(185, 28)
        Me.rbZip.Name = "rbZip"
        Me.rbZip.Size = New System.Drawing.Size(124, 19)
        Me.rbZip.TabIndex = 2
        Me.rbZip.TabStop = True
        Me.rbZip.Text = "Download .ZIP file"
        Me.rbZip.UseVisualStyleBackColor = True
        '
        'GBCheck
        '
        Me.GBCheck.Controls.Add(Me.cmdCheck)
        Me.GBCheck.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GBCheck.Location = New System.Drawing.Point(407, 434)
        Me.GBCheck.Name = "GBCheck"
        Me.GBCheck.Size = New System.Drawing.Size(369, 85)
        Me.GBCheck.TabIndex = 7
        Me.GBCheck.TabStop = False
        Me.GBCheck.Text = "Check for Available Updates Online"
        Me.GBCheck.Visible = False
        '
        'cmdCheck
        '
        Me.cmdCheck.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCheck.Location = New System.Drawing.Point(89, 34)
        Me.cmdCheck.Name = "cmdCheck"
        Me.cmdCheck.Size = New System.Drawing.Size(190, 28)
        Me.cmdCheck.TabIndex = 1
        Me.cmdCheck.Text = "Check for New ElroNix Updates"
        Me.cmdCheck.UseVisualStyleBackColor = True
        '
        'GBLocal
        '
        Me.GBLocal.Controls.Add(Me.cmdInstallWrk)
        Me.GBLocal.Controls.Add(Me.cmdBrowseWrk)
        Me.GBLocal.Controls.Add(Me.Label3)
        Me.GBLocal.Controls.Add(Me.txtPathSrv)
        Me.GBLocal.Controls.Add(Me.txtPathWrk)
        Me.GBLocal.Controls.Add(Me.Label4)
        Me.GBLocal.Controls.Add(Me.cmdInstallSrv)
        Me.GBLocal.Controls.Add(Me.cmdBrowseSrv)
        Me.GBLocal.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GBLocal.Location = New System.Drawing.Point(407, 145)
        Me.GBLocal.Name = "GBLocal"
        Me.GBLocal.Size = New System.Drawing.Size(369, 265)
        Me.GBLocal.TabIndex = 6
        Me.GBLocal.TabStop = False
        Me.GBLocal.Text = "Most Recent Downloads: ElroNix Updates"
        Me.GBLocal.Visible = False
        '
        'cmdInstallWrk
        '
        Me.cmdInstallWrk.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInstallWrk.Location = New System.Drawing.Point(48, 228)
        Me.cmdInstallWrk.Name = "cmdInstallWrk"
        Me.cmdInstallWrk.Size = New System.Drawing.Size(272, 28)
        Me.cmdInstallWrk.TabIndex = 8
        Me.cmdInstallWrk.Text = "Close ElroNix && Run Selected Workstation File"
        Me.cmdInstallWrk.UseVisualStyleBackColor = True
        '
        'cmdBrowseWrk
        '
        Me.cmdBrowseWrk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdBrowseWrk.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowseWrk.Location = New System.Drawing.Point(296, 111)
        Me.cmdBrowseWrk.Name = "cmdBrowseWrk"
        Me.cmdBrowseWrk.Size = New System.Drawing.Size(62, 28)
        Me.cmdBrowseWrk.TabIndex = 5
        Me.cmdBrowseWrk.Text = "Browse"
        Me.cmdBrowseWrk.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(227, 23)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "ElroNixSQL Server Update Path"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPathSrv
        '
        Me.txtPathSrv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPathSrv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathSrv.ForeColor = System.Drawing.Color.Navy
        Me.txtPathSrv.Location = New System.Drawing.Point(10, 59)
        Me.txtPathSrv.MaxLength = 255
        Me.txtPathSrv.Multiline = True
        Me.txtPathSrv.Name = "txtPathSrv"
        Me.txtPathSrv.ReadOnly = True
        Me.txtPathSrv.Size = New System.Drawing.Size(348, 42)
        Me.txtPathSrv.TabIndex = 3
        Me.txtPathSrv.TabStop = False
        Me.txtPathSrv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPathWrk
        '
        Me.txtPathWrk.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPathWrk.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathWrk.ForeColor = System.Drawing.Color.Navy
        Me.txtPathWrk.Location = New System.Drawing.Point(10, 140)
        Me.txtPathWrk.MaxLength = 255
        Me.txtPathWrk.Multiline = True
        Me.txtPathWrk.Name = "txtPathWrk"
        Me.txtPathWrk.ReadOnly = True
        Me.txtPathWrk.Size = New System.Drawing.Size(348, 42)
        Me.txtPathWrk.TabIndex = 6
        Me.txtPathWrk.TabStop = False
        Me.txtPathWrk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(227, 23)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "ElroNix Workstation Update Path"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdInstallSrv
        '
        Me.cmdInstallSrv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInstallSrv.Location = New System.Drawing.Point(48, 194)
        Me.cmdInstallSrv.Name = "cmdInstallSrv"
        Me.cmdInstallSrv.Size = New System.Drawing.Size(272, 28)
        Me.cmdInstallSrv.TabIndex = 7
        Me.cmdInstallSrv.Text = "Close ElroNix && Run Selected Server File"
        Me.cmdInstallSrv.UseVisualStyleBackColor = True
        '
        'cmdBrowseSrv
        '
        Me.cmdBrowseSrv.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdBrowseSrv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowseSrv.Location = New System.Drawing.Point(296, 30)
        Me.cmdBrowseSrv.Name = "cmdBrowseSrv"
        Me.cmdBrowseSrv.Size = New System.Drawing.Size(62, 28)
        Me.cmdBrowseSrv.TabIndex = 2
        Me.cmdBrowseSrv.Text = "Browse"
        Me.cmdBrowseSrv.UseVisualStyleBackColor = True
        '
        'lblproduct
        '
        Me.lblproduct.Font = New System.Drawing.Font("Arial", 11.25!)
        Me.lblproduct.Location = New System.Drawing.Point(487, 82)
        Me.lblproduct.Name = "lblproduct"
        Me.lblproduct.Size = New System.Drawing.Size(205, 15)
        Me.lblproduct.TabIndex = 55
        Me.lblproduct.Text = "ElroNix"
        Me.lblproduct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblproduct.Visible = False
        '
        'lblheader
        '
        Me.lblheader.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblheader.Location = New System.Drawing.Point(497, 56)
        Me.lblheader.Name = "lblheader"
        Me.lblheader.Size = New System.Drawing.Size(184, 23)
        Me.lblheader.TabIndex = 53
        Me.lblheader.Text = "You are Currently Running"
        Me.lblheader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblheader.Visible = False
        '
        'lblVersion
        '
        Me.lblVersion.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.Location = New System.Drawing.Point(442, 107)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(294, 25)
        Me.lblVersion.TabIndex = 56
        Me.lblVersion.Text = "ElroNix"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblVersion.Visible = False
        '
        'chkcc
        '
        Me.chkcc.AutoSize = True
        Me.chkcc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkcc.Location = New System.Drawing.Point(78, 575)
        Me.chkcc.Name = "chkcc"
        Me.chkcc.Size = New System.Drawing.Size(224, 19)
        Me.chkcc.TabIndex = 9
        Me.chkcc.Text = "Send a Copy of This Email To Myself"
        Me.chkcc.UseVisualStyleBackColor = True
        Me.chkcc.Visible = False
        '
        'lblSup
        '
        Me.lblSup.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSup.Location = New System.Drawing.Point(19, 395)
        Me.lblSup.Name = "lblSup"
        Me.lblSup.Size = New System.Drawing.Size(350, 16)
        Me.lblSup.TabIndex = 7
        Me.lblSup.Text = "Record Your Message and Include Any Relevant Details"
        Me.lblSup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSup.Visible = False
        '
        'cmdCreate
        '
        Me.cmdCreate.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCreate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCreate.Location = New System.Drawing.Point(106, 247)
        Me.cmdCreate.Name = "cmdCreate"
        Me.cmdCreate.Size = New System.Drawing.Size(168, 28)
        Me.cmdCreate.TabIndex = 2
        Me.cmdCreate.Text = "Contact ElroNix Support"
        Me.cmdCreate.UseVisualStyleBackColor = True
        '
        'txtMessage
        '
        Me.txtMessage.AcceptsTab = True
        Me.txtMessage.AllowDrop = True
        Me.txtMessage.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(18, 414)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtMessage.Size = New System.Drawing.Size(346, 156)
        Me.txtMessage.TabIndex = 8
        Me.txtMessage.Visible = False
        '
        'logo
        '
        Me.logo.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.logo.Image = CType(resources.GetObject("logo.Image"), System.Drawing.Image)
        Me.logo.Location = New System.Drawing.Point(38, 39)
        Me.logo.Name = "logo"
        Me.logo.Size = New System.Drawing.Size(304, 54)
        Me.logo.TabIndex = 48
        Me.logo.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 100)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(350, 141)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'cmdOK
        '
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdOK.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.Location = New System.Drawing.Point(148, 599)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(85, 28)
        Me.cmdOK.TabIndex = 10
        Me.cmdOK.Text = "Send"
        Me.cmdOK.UseVisualStyleBackColor = True
        Me.cmdOK.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'lblContact
        '
        Me.lblContact.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContact.Location = New System.Drawing.Point(19, 283)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(350, 16)
        Me.lblContact.TabIndex = 3
        Me.lblContact.Text = "Record Primary Contact For This Ticket" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.lblContact.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblContact.Visible = False
        '
        'lblPhone
        '
        Me.lblPhone.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhone.Location = New System.Drawing.Point(19, 341)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(350, 16)
        Me.lblPhone.TabIndex = 5
        Me.lblPhone.Text = "Provide Contact Phone Number For This Particular Ticket"
        Me.lblPhone.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPhone.Visible = False
        '
        'txtPhone
        '
        Me.txtPhone.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtPhone.Location = New System.Drawing.Point(133, 360)
        Me.txtPhone.Mask = "(999) 000-0000"
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(100, 21)
        Me.txtPhone.TabIndex = 6
        Me.txtPhone.Visible = False
        '
        'txtPrimaryContact
        '
        Me.txtPrimaryContact.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.txtPrimaryContact.Location = New System.Drawing.Point(15, 304)
        Me.txtPrimaryContact.MaxLength = 75
        Me.txtPrimaryContact.Name = "txtPrimaryContact"
        Me.txtPrimaryContact.Size = New System.Drawing.Size(350, 24)
        Me.txtPrimaryContact.TabIndex = 4
        Me.txtPrimaryContact.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPrimaryContact.Visible = False
        '
        'FrmTS
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1172, 638)
        Me.Controls.Add(Me.txtPrimaryContact)
        Me.Controls.Add(Me.txtPhone)
        Me.Controls.Add(Me.lblPhone)
        Me.Controls.Add(Me.lblContact)
        Me.Controls.Add(Me.GBDownload)
        Me.Controls.Add(Me.GBCheck)
        Me.Controls.Add(Me.GBLocal)
        Me.Controls.Add(Me.lblproduct)
        Me.Controls.Add(Me.lblheader)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.chkcc)
        Me.Controls.Add(Me.lblSup)
        Me.Controls.Add(Me.cmdCreate)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.logo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmTS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Technical Support"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GBDownload.ResumeLayout(False)
        Me.GBDownload.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GBCheck.ResumeLayout(False)
        Me.GBLocal.ResumeLayout(False)
        Me.GBLocal.PerformLayout()
        CType(Me.logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents tspUpdates As ToolStripButton
    Friend WithEvents GBDownload As GroupBox
    Friend WithEvents cmdGoWorkstationNew As Button
    Friend WithEvents cmdToggle As Button
    Friend WithEvents lblNewVersion As Label
    Friend WithEvents cmdBrowseDownload As Button
    Friend WithEvents lblAvailable As Label
    Friend WithEvents cmdGoServerNew As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents lblDownloadMsg As Label
    Friend WithEvents txtDownPath As TextBox
    Friend WithEvents lblDownloadMsg2 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents rbExe As RadioButton
    Friend WithEvents rbZip As RadioButton
    Friend WithEvents GBCheck As GroupBox
    Friend WithEvents cmdCheck As Button
    Friend WithEvents GBLocal As GroupBox
    Friend WithEvents cmdInstallWrk As Button
    Friend WithEvents cmdBrowseWrk As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents txtPathSrv As TextBox
    Friend WithEvents txtPathWrk As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents cmdInstallSrv As Button
    Friend WithEvents cmdBrowseSrv As Button
    Friend WithEvents lblproduct As Label
    Friend WithEvents lblheader As Label
    Friend WithEvents lblVersion As Label
    Friend WithEvents chkcc As CheckBox
    Friend WithEvents lblSup As Label
    Friend WithEvents cmdCreate As Button
    Friend WithEvents txtMessage As TextBox
    Friend WithEvents logo As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents cmdOK As Button
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents tspExit As ToolStripButton
    Friend WithEvents lblContact As Label
    Friend WithEvents lblPhone As Label
    Friend WithEvents txtPhone As MaskedTextBox
    Friend WithEvents txtPrimaryContact As TextBox
End Class
