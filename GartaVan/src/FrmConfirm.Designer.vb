<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConfirm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmConfirm))
        Me.lbl = New System.Windows.Forms.Label()
        Me.cmdyes = New System.Windows.Forms.Button()
        Me.cmdNo = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl
        '
        Me.lbl.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.lbl.Location = New System.Drawing.Point(5, 9)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(319, 38)
        Me.lbl.TabIndex = 0
        Me.lbl.Text = "Are You Sure You Want to Close This Delivery Order"
        Me.lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdyes
        '
        Me.cmdyes.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.cmdyes.Location = New System.Drawing.Point(66, 58)
        Me.cmdyes.Name = "cmdyes"
        Me.cmdyes.Size = New System.Drawing.Size(95, 65)
        Me.cmdyes.TabIndex = 1
        Me.cmdyes.Text = "Yes"
        Me.cmdyes.UseVisualStyleBackColor = True
        '
        'cmdNo
        '
        Me.cmdNo.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.cmdNo.Location = New System.Drawing.Point(167, 58)
        Me.cmdNo.Name = "cmdNo"
        Me.cmdNo.Size = New System.Drawing.Size(95, 65)
        Me.cmdNo.TabIndex = 2
        Me.cmdNo.Text = "No"
        Me.cmdNo.UseVisualStyleBackColor = True
        '
        'FrmConfirm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(329, 134)
        Me.Controls.Add(Me.cmdNo)
        Me.Controls.Add(Me.cmdyes)
        Me.Controls.Add(Me.lbl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmConfirm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Close Delivery Order Confirmation"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cmdyes As Windows.Forms.Button
    Friend WithEvents cmdNo As Windows.Forms.Button
    Public WithEvents lbl As Windows.Forms.Label
End Class
