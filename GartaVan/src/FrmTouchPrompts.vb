''' <summary>
''' The message box of ModGlobals.ShowTouchPrompt: OK and Cancel close it with their DialogResult.
''' </summary>
Public Class FrmTouchPrompts
    ''' <summary>
    ''' The id the caller passed; the prompt only carries it.
    ''' </summary>
    Public pID As Integer = 0

    Private Sub CmdOK_Click(sender As Object, e As EventArgs) Handles CmdOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub CmdCancel_Click(sender As Object, e As EventArgs) Handles CmdCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
