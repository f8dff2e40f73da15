' Lets the user view, browse for, test and save the audio alert file path kept in the ClsCR
' record. Loading fills the text box from the record returned by GetSingleItem, which replaces the
' form-level cr. Saving writes the text box back through a separate ClsCR instance and then closes
' the form. Each database action first calls da.TestConnection, so a connection failure and an
' operation failure get different prompts.
Imports BusinessObjects
Imports Microsoft.VisualBasic
Imports System
Public Class FrmAudioCfg

    ''' <summary>
    ''' Form-level record. The load handler swaps it for the stored item, and the test button reads
    ''' its audio path.
    ''' </summary>
    Private cr As New ClsCR(ModGlobals.myConnString)

    Private Sub TspExit_Click(sender As Object, e As EventArgs) Handles tspExit.Click
        Me.Close()
    End Sub

    Private Sub TspSaveClose_Click(sender As Object, e As EventArgs) Handles tspSaveClose.Click
        Try
            da.TestConnection()
            ' The inner Try keeps save errors apart from the connection failure caught by the
            ' outer one, and each catch restores the cursor so the wait cursor does not stay on.
            Try
                Me.Cursor = Cursors.WaitCursor

                ' This local shadows the form-level cr, and only the text box value is passed to
                ' UpdateAudio.
                Dim cr As New ClsCR(ModGlobals.myConnString)
                cr.UpdateAudio(txtAudioPath.Text)

                Me.Cursor = Cursors.Default

                Me.Close()

            Catch ex As Exception
                Me.Cursor = Cursors.Default
                ModGlobals.ShowTouchPrompt("Unable To Save Email Configuration" & Environment.NewLine & Environment.NewLine & "Technical Description: " & ex.Message, "ElroNix POS", True, "OK", "", False, 0, True)
            End Try

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ModGlobals.ShowTouchPrompt("Unable To Establish Connection to Database" & Environment.NewLine & Environment.NewLine & "Technical Description: " & ex.Message, "ElroNix", True, "OK", "", False, 0, True)
        End Try
    End Sub

    Private Sub FrmAudioCfg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            da.TestConnection()
            Try
                Me.Cursor = Cursors.WaitCursor

                Me.cr = Me.cr.GetSingleItem()
                Me.txtAudioPath.Text = Me.cr.crAudio

                Me.Cursor = Cursors.Default
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                ModGlobals.ShowTouchPrompt("Unable To Load Audio Alert Path " & Environment.NewLine & Environment.NewLine & "Technical Description: " & ex.Message, "ElroNix", True, "OK", "", False, 0, True)
            End Try
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ModGlobals.ShowTouchPrompt("Unable To Establish Connection to Database" & Environment.NewLine & Environment.NewLine & "Technical Description: " & ex.Message, "ElroNix", True, "OK", "", False, 0, True)
        End Try
    End Sub

    Private Sub CmdBrowse_Click(sender As Object, e As EventArgs) Handles cmdBrowse.Click
        ' Dialog errors are ignored; the text box takes the chosen file only when Open is pressed.
        On Error Resume Next
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then txtAudioPath.Text = OpenFileDialog1.FileName
    End Sub

    Private Sub CmdTest_Click(sender As Object, e As EventArgs) Handles cmdTest.Click
        On Error Resume Next
        ' Plays the path held since load rather than the text box. A browsed or edited path is
        ' heard only after it is saved and the form is reopened. Play errors are ignored.
        My.Computer.Audio.Play(Me.cr.crAudio, AudioPlayMode.Background)
    End Sub
End Class
