<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAudioCfg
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAudioCfg))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tspSaveClose = New System.Windows.Forms.ToolStripButton()
        Me.tspExit = New System.Windows.Forms.ToolStripButton()
        Me.txtAudioPath = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdBrowse = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.cmdTest = New System.Windows.Forms.Button()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tspSaveClose, Me.tspExit})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(881, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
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
        'txtAudioPath
        '
        Me.txtAudioPath.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.txtAudioPath.Location = New System.Drawing.Point(12, 69)
        Me.txtAudioPath.Name = "txtAudioPath"
        Me.txtAudioPath.Size = New System.Drawing.Size(695, 24)
        Me.txtAudioPath.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label1.Location = New System.Drawing.Point(276, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(269, 18)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Folder Path & Filename For Audio Alert"
        '
        'cmdBrowse
        '
        Me.cmdBrowse.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.cmdBrowse.Location = New System.Drawing.Point(713, 67)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.Size = New System.Drawing.Size(75, 28)
        Me.cmdBrowse.TabIndex = 2
        Me.cmdBrowse.Text = "Browse"
        Me.cmdBrowse.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'cmdTest
        '
        Me.cmdTest.BackgroundImage = CType(resources.GetObject("cmdTest.BackgroundImage"), System.Drawing.Image)
        Me.cmdTest.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdTest.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.cmdTest.Location = New System.Drawing.Point(806, 35)
        Me.cmdTest.Name = "cmdTest"
        Me.cmdTest.Size = New System.Drawing.Size(63, 60)
        Me.cmdTest.TabIndex = 3
        Me.cmdTest.UseVisualStyleBackColor = True
        '
        'FrmAudioCfg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(881, 111)
        Me.Controls.Add(Me.cmdTest)
        Me.Controls.Add(Me.cmdBrowse)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtAudioPath)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "FrmAudioCfg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Audio Alert Configuration"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ToolStrip1 As Windows.Forms.ToolStrip
    Public WithEvents tspSaveClose As Windows.Forms.ToolStripButton
    Friend WithEvents tspExit As Windows.Forms.ToolStripButton
    Friend WithEvents txtAudioPath As Windows.Forms.TextBox
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents cmdBrowse As Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As Windows.Forms.OpenFileDialog
    Friend WithEvents cmdTest As Windows.Forms.Button
End Class
