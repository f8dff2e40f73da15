''' <summary>
''' Edits the database host, port and name that FrmMain reads at start; they take effect at the
''' next start.
''' </summary>
Public Class FrmSettings

    Private Sub FrmSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtHostIP.Text = settings.HostIP
        txtPort.Text = settings.Port
        txtDbase.Text = settings.Dbase
    End Sub

    ''' <summary>
    ''' Closes without saving; any edits are discarded.
    ''' </summary>
    Private Sub TspExit_Click(sender As Object, e As EventArgs) Handles tspExit.Click
        Me.Close()
    End Sub

    Private Sub TspSaveClose_Click(sender As Object, e As EventArgs) Handles tspSaveClose.Click
        settings.HostIP = txtHostIP.Text
        settings.Port = txtPort.Text
        settings.Dbase = txtDbase.Text
        settings.Save()
        Me.Close()
    End Sub
End Class
