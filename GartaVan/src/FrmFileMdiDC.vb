''' <summary>
''' Closes the form from its exit item or from the F12 key.
''' </summary>
Public Class FrmFileMdiDC
    Private Sub TspExit_Click(sender As Object, e As EventArgs) Handles tspExit.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        Select Case keyData
            Case Keys.F12
                Me.Close()
                ' Returning True marks F12 as handled, so the key is not processed further.
                Return True
            Case Else

        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
