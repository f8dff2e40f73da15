' Shows and edits the outgoing mail (SMTP) settings kept in the company registration record. On
' load, the form tests the database connection, reads the single registration item and copies its
' server, authentication, port, user, password and reply address into the editors. Save and Close
' sends the edited values back through the same record class and closes the form. Exit closes it
' without saving.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports System
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports BusinessObjects

Public Class FrmEml

    ''' <summary>
    ''' The connection test runs first so that a database failure and a failure reading the record
    ''' get different messages. Every path resets the cursor.
    ''' </summary>
    Private Sub FrmEml_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            da.TestConnection()
            Try
                Cursor = Cursors.WaitCursor

                Dim cr As New ClsCR(myConnString)
                ' The item returned replaces the instance that was built from the connection
                ' string, and its fields fill the editors.
                cr = cr.GetSingleItem

                txtServer.Text = cr.crSmtpServer
                chkAuth.Checked = CBool(cr.crSmtpAuth)
                txtPort.Text = cr.crSmtpPort
                txtUser.Text = cr.crSmtpUser
                txtPass.Text = cr.crSmtpPass
                txtReply.Text = cr.crSmtpReply

                Cursor = Cursors.Default
            Catch ex As Exception
                Cursor = Cursors.Default
                ShowTouchPrompt("Unable To Load Company Registration Information" & Environment.NewLine & Environment.NewLine & _
                            "Technical Description: " & ex.Message, _
                            "RedTail", True, "OK", "", False, 0, True)
            End Try
        Catch ex As Exception
            Cursor = Cursors.Default
            ShowTouchPrompt("Unable To Establish Connection to Database" & Environment.NewLine & Environment.NewLine & _
                            "Technical Description: " & ex.Message, _
                            "RedTail", True, "OK", "", False, 0, True)
        End Try
    End Sub

    Private Sub TspExit_Click(sender As Object, e As EventArgs) Handles tspExit.Click
        ' Closing here discards any edits.
        Me.Close()
    End Sub

    Private Sub TspSaveClose_Click(sender As Object, e As EventArgs) Handles tspSaveClose.Click
        Try
            da.TestConnection()
            Try
                Cursor = Cursors.WaitCursor

                Dim cr As New ClsCR(myConnString)
                ' CInt throws if the port text is not a whole number. The inner catch then shows
                ' the save error and the form stays open for correction.
                cr.UpdateEml(txtServer.Text, chkAuth.Checked, CInt(txtPort.Text), txtUser.Text, txtPass.Text, txtReply.Text)

                Cursor = Cursors.Default
                ' The form closes only if UpdateEml returned without an exception.
                Me.Close()
            Catch ex As Exception
                Cursor = Cursors.Default
                ShowTouchPrompt("Unable To Save Email Configuration" & Environment.NewLine & Environment.NewLine & _
                            "Technical Description: " & ex.Message, _
                            "RedTail POS", True, "OK", "", False, 0, True)
            End Try
        Catch ex As Exception
            Cursor = Cursors.Default
            ShowTouchPrompt("Unable To Establish Connection to Database" & Environment.NewLine & Environment.NewLine & _
                            "Technical Description: " & ex.Message, _
                            "RedTail", True, "OK", "", False, 0, True)
        End Try
    End Sub
End Class
