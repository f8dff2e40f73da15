' Support form that emails a technical support request and launches downloaded installers. The
' contact, phone and message boxes stay hidden until the create button reveals them together with
' the send button, so a request can only be sent after that click. Sending reads the mail server
' settings and store details from the single record returned by ClsCR, mails them with the typed
' text, and logs an event only after the send succeeds. The server and workstation installer path
' boxes feed both the install buttons and the folder toggle, which cycles through them using the
' tog counter.
Imports BusinessObjects
Imports System.Net.Mail
Imports System.Net

Public Class FrmTS

    Dim newWkVersion As String = ""
    Dim lblmsg As String = ""
    ''' <summary>
    ''' Position in the three-step download folder cycle used by CmdToggle_Click; it starts at 1 so
    ''' the first click picks the server file's folder.
    ''' </summary>
    Dim tog As Integer = 1

    Private Sub CmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Both required fields are checked before any database or network work, so an empty
            ' field costs nothing.
            If txtPrimaryContact.Text = "" Then
                Call ShowTouchPrompt("Please Provide Primary Contact", "ElroNix Support", True, "OK", "", False, 0, False)
                Exit Sub
            End If

            If txtMessage.Text = "" Then
                Call ShowTouchPrompt("Please Provide Technical Support Message", "ElroNix Support", True, "OK", "", False, 0, False)
                Exit Sub
            End If
            Dim ourCR As New ClsCR(myConnString)
            ' The settings object is replaced by the one record that GetSingleItem returns, and
            ' every mail setting below comes from that record.
            ourCR = ourCR.GetSingleItem()
            Dim SmtpServer As New SmtpClient
            Dim mail As New MailMessage()
            SmtpServer.Host = ourCR.crSmtpServer
            ' A port value that is not numeric makes CInt throw, and the Catch below shows the
            ' message as a send error.
            SmtpServer.Port = CInt(ourCR.crSmtpPort)
            ' Credentials are attached only when the stored auth flag is true; otherwise the
            ' client sends without logging in.
            If CBool(ourCR.crSmtpAuth) Then
                SmtpServer.Credentials = New Net.NetworkCredential(ourCR.crSmtpUser, ourCR.crSmtpPass)
            End If
            mail.From = New MailAddress(ourCR.crEml)
            mail.To.Clear()
            mail.To.Add("support@helpdesk.example")
            mail.Subject = "Request for Technical Support from " & ourCR.crNameEdit & " for ElroNix " & My.Application.Info.Version.ToString
            ' Besides the typed text, the body carries the store's name, city, module, store ID
            ' and last check value so support can identify the site.
            mail.Body = "Primary Contact: " & txtPrimaryContact.Text & vbNewLine & vbNewLine & txtPhone.Text & vbNewLine & vbNewLine & txtMessage.Text _
                    & vbNewLine & vbNewLine & ourCR.crNameEdit _
                    & vbNewLine & ourCR.crCity & vbCrLf & "Module: " & ourCR.crModule & "Store ID: " & ourCR.crStoreID & vbNewLine & "Last OCheck: " & ourCR.crLastOCheck
            ' Send throws on any SMTP failure, which skips the event log and the closing steps and
            ' goes straight to the Catch.
            SmtpServer.Send(mail)
            mail.Dispose()
            SmtpServer.Dispose()

            Dim ourEvent As New ClsEvent(myConnString)
            Call ourEvent.InsertLocalEvent("Email", "Application", "Support Email Sent: " & txtPrimaryContact.Text)

            Me.Cursor = Cursors.Default
            ' The form closes before the confirmation appears, so the prompt is shown after the
            ' support screen is gone.
            Me.Close()

            Call ShowTouchPrompt("Your Email Has Been Sent To Our Technical Support Team and Will Be Reviewed Within 24 Hours and in Accordance to Service Agreements", "ElroNix", True, "OK", "", False, 0, True)
        Catch ex As Exception

            Me.Cursor = Cursors.Default
            Call ShowTouchPrompt("Error sending email" & Environment.NewLine & Environment.NewLine & "Technical Description: " & ex.Message, "ElroNix", True, "OK", "", False, 0, True)
        End Try
    End Sub

    Private Sub CmdCreate_Click(sender As Object, e As EventArgs) Handles cmdCreate.Click
        ' The request fields start hidden; this click shows them and moves focus to the first one.
        lblContact.Visible = True
        txtPrimaryContact.Visible = True
        lblPhone.Visible = True
        txtPhone.Visible = True
        lblSup.Visible = True
        txtMessage.Visible = True
        cmdOK.Visible = True
        txtPrimaryContact.Focus()
        ' Disabling the button lets the fields be revealed only once per opening of the form.
        cmdCreate.Enabled = False
    End Sub

    Private Sub CmdInstallSrv_Click(sender As Object, e As EventArgs) Handles cmdInstallSrv.Click
        Try
            ' Process.Start opens the file with its associated program, and the application exits
            ' only if that start succeeded. A moved or deleted file throws instead, which leads to
            ' the prompt.
            System.Diagnostics.Process.Start(txtPathSrv.Text)
            Application.Exit()
        Catch ex As Exception
            Call ShowTouchPrompt("Downloaded File Has Been Moved or Deleted" & vbCrLf & vbCrLf & "Browse to New Folder or Redownload", "ElroNix", True, "OK", "", False, 0, True)
        End Try

    End Sub

    Private Sub CmdInstallWrk_Click(sender As Object, e As EventArgs) Handles cmdInstallWrk.Click
        Try
            System.Diagnostics.Process.Start(txtPathWrk.Text)
            Application.Exit()
        Catch ex As Exception
            Call ShowTouchPrompt("Downloaded File Has Been Moved or Deleted" & vbCrLf & vbCrLf & "Browse to New Folder or Redownload", "ElroNix", True, "OK", "", False, 0, True)
        End Try
    End Sub


    ''' <summary>
    ''' Each click moves to the next path source in a cycle: 1 is the server file's folder, 2 is the
    ''' workstation file's folder, 3 is the default folder. The counter advances even when the
    ''' source path is empty, which leaves the text unchanged. For example, a server path of
    ''' C:\ElroNixDownloads\srv.exe gives C:\ElroNixDownloads.
    ''' </summary>
    Private Sub CmdToggle_Click(sender As Object, e As EventArgs) Handles cmdToggle.Click
        ' IO.Path.GetDirectoryName can throw on a path with invalid characters. Resume Next skips
        ' that line, leaves the text unchanged and still advances the counter.
        On Error Resume Next
        If tog = 1 Then
            If txtPathSrv.Text <> "" Then

                txtDownPath.Text = IO.Path.GetDirectoryName(txtPathSrv.Text)
            End If
            tog = 2
        Else
            If tog = 2 Then
                If txtPathWrk.Text <> "" Then

                    txtDownPath.Text = IO.Path.GetDirectoryName(txtPathWrk.Text)
                End If
                tog = 3
            Else
                If tog = 3 Then
                    txtDownPath.Text = "C:\ElroNixDownloads"
                    tog = 1
                End If
            End If
        End If
    End Sub


    Private Sub CmdBrowseDownload_Click(sender As Object, e As EventArgs) Handles cmdBrowseDownload.Click
        Try
            ' The path changes only on OK; a cancelled dialog leaves the current folder in place.
            If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then txtDownPath.Text = FolderBrowserDialog1.SelectedPath
        Catch ex As Exception
            Call ShowTouchPrompt("ElroNix has Encountered a Problem" & Environment.NewLine & Environment.NewLine & "Technical Description: " & ex.Message, "ElroNix", True, "OK", "", False, 0, True)
        End Try
    End Sub

    Public Sub LogEvent(iMod As String, desc As String)
        Try
            ' The outer Try catches only a failed connection test, so a database that cannot be
            ' reached gets its own message. Errors in building or inserting the event fall to the
            ' inner Catch.
            da.TestConnection()
            Try
                Me.Cursor = Cursors.WaitCursor
                ' CInt throws when iMod is not numeric, and the inner Catch reports that as a
                ' failure to log.
                Dim ourEvent As New ClsEvent(myConnString, Usr, "", "Security", CInt(iMod), desc)
                Call ourEvent.InsertLocalEvent("Support", "Application", "Technical Support Requested")
                Me.Cursor = Cursors.Default
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                Call ShowTouchPrompt("Unable To Log Event" & Environment.NewLine & Environment.NewLine & "Technical Description: " & ex.Message, "ElroNix", True, "OK", "", False, 0, True)
            End Try
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Call ShowTouchPrompt("Unable To Establish Connection to Database" & Environment.NewLine & Environment.NewLine & "Technical Description: " & ex.Message, "ElroNix", True, "OK", "", False, 0, True)
        End Try
    End Sub

    Function IsConnectionAvailable() As Boolean
        Dim objUrl As New System.Uri("http://www.google.com/")
        ' Setup WebRequest
        Dim objWebReq As System.Net.WebRequest
        ' Reachability is tested with a plain request to a fixed public web address.
        objWebReq = System.Net.WebRequest.Create(objUrl)
        Dim objResp As System.Net.WebResponse = Nothing
        Try
            ' Attempt to get response and return True
            objResp = objWebReq.GetResponse
            objResp.Close()
            objWebReq = Nothing
            Return True
        Catch ex As Exception
            ' Error, exit and return False
            objWebReq = Nothing
            Return False
        End Try
    End Function

    Private Sub RbExe_Click(sender As Object, e As EventArgs) Handles rbExe.Click
        ' Clearing the other button on click makes the two radio buttons act as a one-of-two
        ' choice.
        rbZip.Checked = False
    End Sub

    Private Sub RbZip_Click(sender As Object, e As EventArgs) Handles rbZip.Click
        rbExe.Checked = False
    End Sub

    Private Sub CmdGoServerNew_MouseHover(sender As Object, e As EventArgs) Handles cmdGoServerNew.MouseHover
        ' The hand cursor marks these buttons as link-like while the pointer is over them.
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub CmdGoServerNew_MouseLeave(sender As Object, e As EventArgs) Handles cmdGoServerNew.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub CmdGoWorkstationNew_MouseHover(sender As Object, e As EventArgs) Handles cmdGoWorkstationNew.MouseHover
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub CmdGoWorkstationNew_MouseLeave(sender As Object, e As EventArgs) Handles cmdGoWorkstationNew.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub TspExit_Click(sender As Object, e As EventArgs) Handles tspExit.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        ' Returning True means the key was handled. F12 closes the form, and Escape is swallowed
        ' with no action. Every other key goes to the base handler.
        Select Case keyData
            Case Keys.F12 : Me.Close()
            Case Keys.Escape
            Case Else : Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
        Return True
    End Function


End Class
