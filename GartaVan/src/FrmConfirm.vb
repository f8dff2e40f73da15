' Asks the user to confirm an action on one delivery order. Yes either closes it as aged or
' cancels it, depending on aged, then refreshes the main form's open and acknowledged order lists
' and closes. On any failure a prompt is shown and the dialog stays open, and No closes without
' changes.
Imports BusinessObjects
Imports Microsoft.VisualBasic
Imports System
Public Class FrmConfirm
    Public MainForm As New FrmOrders
    ''' <summary>
    ''' Order key passed to the update. It stays 0 unless set before the dialog is shown.
    ''' </summary>
    Public iAutoID As Integer = 0
    ''' <summary>
    ''' True closes an aged order; False cancels the order.
    ''' </summary>
    Public aged As Boolean = False
    Private Sub CmdYes_Click(sender As Object, e As EventArgs) Handles cmdyes.Click

        Try
            da.TestConnection()
            Try
                Me.Cursor = Cursors.WaitCursor

                Dim ord As New ClsOrders(myConnString)
                If aged = True Then
                    ord.UpdateOrderAged(Me.iAutoID)
                Else
                    ord.UpdateOrderCancel(Me.iAutoID)
                End If

                MainForm.LoadOpenOrders()
                MainForm.LoadACKOrders()
                Me.Cursor = Cursors.Default
                Me.Close()
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                ShowTouchPrompt("Unable To Update Delivery Order" + vbCrLf + vbCrLf + "Technical Description: " + ex.Message, "ElroNix", False, "OK", "", False, 0, True)
            End Try
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ShowTouchPrompt("Unable To Establish A Database Connection" + vbCrLf + vbCrLf + "Technical Description: " + ex.Message, "ElroNix", False, "OK", "", False, 0, True)
        End Try
    End Sub

    Private Sub CmdNo_Click(sender As Object, e As EventArgs) Handles cmdNo.Click
        Me.Close()
    End Sub
End Class
