' Confirms closing the delivery monitor. Yes closes the main orders form, records a
' closed-monitoring event and ends the dialog with Yes, while No just closes the dialog. The event
' write tests the connection first and reports failures through touch prompts, which does not stop
' the close.
Imports BusinessObjects
Imports Microsoft.VisualBasic
Imports System
Public Class FrmCloseMonitoring
    ''' <summary>
    ''' Starts as a new, unshown FrmOrders, so it must be set to the open orders form, otherwise Yes
    ''' closes only this fresh instance.
    ''' </summary>
    Public MainForm As New FrmOrders
    Private Sub CmdYes_Click(sender As Object, e As EventArgs) Handles cmdYes.Click
        MainForm.Close()
        RecordEventClose()
        ' Mono ignores MainForm.Close() while this dialog is modal, so Yes is returned and the
        ' monitor closes itself.
        Me.DialogResult = DialogResult.Yes
    End Sub

    Private Sub CmdNo_Click(sender As Object, e As EventArgs) Handles cmdNo.Click
        Me.Close()
    End Sub

    Private Sub RecordEventClose()
        Try
            da.TestConnection()
            Try
                Me.Cursor = Cursors.WaitCursor

                Dim ev As New BusinessObjects.ClsEvent(myConnString)
                ev.InsertLocalEvent("Delivery", "Application", "Closed Delivery Monitoring")


                Me.Cursor = Cursors.Default
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                ShowTouchPrompt("Unable to Record Event" + vbCrLf + vbCrLf + "Technical Description: " + ex.Message, "ElroNix", False, "OK", "", False, 0, True)
            End Try
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ShowTouchPrompt("Unable To Establish A Database Connection" + vbCrLf + vbCrLf + "Technical Description: " + ex.Message, "ElroNix", False, "OK", "", False, 0, True)
        End Try
    End Sub
End Class
