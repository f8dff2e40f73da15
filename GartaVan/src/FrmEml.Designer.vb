<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEml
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEml))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtServer = New System.Windows.Forms.TextBox()
        Me.txtPort = New System.Windows.Forms.TextBox()
        Me.txtUser = New System.Windows.Forms.TextBox()
        Me.txtPass = New System.Windows.Forms.TextBox()
        Me.txtReply = New System.Windows.Forms.TextBox()
        Me.chkAuth = New System.Windows.Forms.CheckBox()
        Me.tspSaveClose = New System.Windows.Forms.ToolStripButton()
        Me.tspExit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tspSaveClose, Me.tspExit})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(521, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label1.Location = New System.Drawing.Point(19, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 18)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "SMTP Server"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label2.Location = New System.Drawing.Point(19, 108)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 18)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "SMTP Port"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label3.Location = New System.Drawing.Point(19, 140)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 18)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "SMTP Username"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label4.Location = New System.Drawing.Point(19, 172)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(126, 18)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "SMTP Password"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label6.Location = New System.Drawing.Point(19, 204)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 18)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Reply From Address"
        '
        'txtServer
        '
        Me.txtServer.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtServer.Location = New System.Drawing.Point(127, 36)
        Me.txtServer.Name = "txtServer"
        Me.txtServer.Size = New System.Drawing.Size(374, 26)
        Me.txtServer.TabIndex = 1
        Me.txtServer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPort
        '
        Me.txtPort.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtPort.Location = New System.Drawing.Point(175, 104)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Size = New System.Drawing.Size(77, 26)
        Me.txtPort.TabIndex = 3
        Me.txtPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUser
        '
        Me.txtUser.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtUser.Location = New System.Drawing.Point(175, 136)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(268, 26)
        Me.txtUser.TabIndex = 4
        Me.txtUser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPass
        '
        Me.txtPass.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtPass.Location = New System.Drawing.Point(175, 168)
        Me.txtPass.Name = "txtPass"
        Me.txtPass.Size = New System.Drawing.Size(176, 26)
        Me.txtPass.TabIndex = 5
        Me.txtPass.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPass.UseSystemPasswordChar = True
        '
        'txtReply
        '
        Me.txtReply.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtReply.Location = New System.Drawing.Point(175, 200)
        Me.txtReply.Name = "txtReply"
        Me.txtReply.Size = New System.Drawing.Size(268, 26)
        Me.txtReply.TabIndex = 6
        Me.txtReply.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkAuth
        '
        Me.chkAuth.AutoSize = True
        Me.chkAuth.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.chkAuth.Location = New System.Drawing.Point(22, 72)
        Me.chkAuth.Name = "chkAuth"
        Me.chkAuth.Size = New System.Drawing.Size(254, 22)
        Me.chkAuth.TabIndex = 2
        Me.chkAuth.Text = "Sending Authentication Required"
        Me.chkAuth.UseVisualStyleBackColor = True
        '
        'tspSaveClose
        '
        Me.tspSaveClose.ForeColor = System.Drawing.Color.White
        Me.tspSaveClose.Image = CType(resources.GetObject("tspSaveClose.Image"), System.Drawing.Image)
        Me.tspSaveClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspSaveClose.Name = "tspSaveClose"
        Me.tspSaveClose.Size = New System.Drawing.Size(96, 22)
        Me.tspSaveClose.Text = "Save && Close"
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
        'FrmEml
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(521, 241)
        Me.Controls.Add(Me.chkAuth)
        Me.Controls.Add(Me.txtReply)
        Me.Controls.Add(Me.txtPass)
        Me.Controls.Add(Me.txtUser)
        Me.Controls.Add(Me.txtPort)
        Me.Controls.Add(Me.txtServer)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "FrmEml"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Email Configuration"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tspExit As System.Windows.Forms.ToolStripButton
    Public WithEvents tspSaveClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtServer As System.Windows.Forms.TextBox
    Friend WithEvents txtPort As System.Windows.Forms.TextBox
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents txtPass As System.Windows.Forms.TextBox
    Friend WithEvents txtReply As System.Windows.Forms.TextBox
    Friend WithEvents chkAuth As System.Windows.Forms.CheckBox
End Class
