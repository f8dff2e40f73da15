''' <summary>
''' Closes the form when its OK button is clicked.
''' </summary>
Public Class FrmHelp
    Private Sub CmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub
End Class
