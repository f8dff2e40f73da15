''' <summary>
''' A form that runs a manual database backup and checks a chosen restore file, using fields on
''' settings as the store shared with the background thread. LoadForm fills the boxes from settings
''' and shows either the restore step or the backup step, depending on res. Backup Now calls
''' RunBackup, which copies the boxes into settings, creates the folder and starts
''' BackgroundWorker1. It then spins a timed loop on the UI thread until the worker finishes. DoWork
''' records failure only in brfail, and RunWorkerCompleted reads that flag to report the result,
''' stamp LastBackup and log an event.
''' </summary>
Public Class FrmFileMdiDBK

    ''' <summary>
    ''' LoadForm reads this flag on Load and on each Reset: True reveals the restore step and False
    ''' the backup step, so a change made after loading only takes effect at the next LoadForm.
    ''' </summary>
    Public res As Boolean = False
    ''' <summary>
    ''' DoWork writes this flag on the worker thread and RunWorkerCompleted reads it afterwards;
    ''' DoWork clears it at the start of each run, so a failure from an earlier run cannot carry
    ''' over.
    ''' </summary>
    Private brfail As Boolean = False
    ''' <summary>
    ''' CmdRestoreConfirm_Click lowercases the file's extension before this lookup, so "PHOTO.PNG"
    ''' is checked as ".png".
    ''' </summary>
    Private disallowedExtensions As String() = New String() {".bmp", ".gif", ".jpg", ".jpeg", ".png", ".tif", ".tiff",
                                                             ".BMP", ".GIF", ".JPG", ".JPEG", ".PNG", ".TIF", ".TIFF",
                                                             ".Bmp", ".Gif", ".Jpg", ".Jpeg", ".Png", ".Tif", ".Tiff",
                                                             ".EXE", ".Exe", ".exe", ".BAT", ".Bat", ".bat", ".DLL", ".Dll", ".dll", ".DAT", ".Dat", ".dat"}

    Private Sub FrmFileMdiDBK_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' LoadForm catches its own exceptions; this line also lets the form open if anything else
        ' fails while loading.
        On Error Resume Next
        LoadForm()
    End Sub

    ''' <summary>
    ''' LoadForm calls this before showing the one step panel chosen by res, so the progress
    ''' controls start out hidden each time.
    ''' </summary>
    Private Sub ResetForm()
        '1. reset the form
        PanelBackupStep1.Visible = False
        PanelBackupStep2.Visible = False
        PanelRestoreStep2.Visible = False
        PanelRestoreStep2.Visible = False
        ProgressBar1.Visible = False
        progresslbl.Visible = False
        cmdStartBackup.Visible = True
        cmdStartRestore.Visible = True
    End Sub

    Private Sub LoadForm()
        ' A failure in the call on da goes to the outer handler, which shows the database message
        ' and skips filling the form; errors after that reach the inner handler instead.
        Try
            da.TestConnection()
            Try
                Cursor = Cursors.WaitCursor
                '2. load the form
                txtLSB.Text = settings.LastBackup

                ' An empty text or a bare midnight or noon time is taken to mean no backup has
                ' run, so both boxes say so instead of showing a time with no date.
                If txtLSB.Text = "12:00:00 AM" Or txtLSB.Text = "12:00:00 PM" Or txtLSB.Text = "" Then
                    txtLSB.Text = "Never Performed"
                    txtLSR.Text = "Never Performed"
                Else
                    ' The last-restore box also takes LastBackup, so both boxes always show the
                    ' same time in day-month-year, 12-hour form.
                    txtLSB.Text = settings.LastBackup.ToString("dd-MMM-yyyy hh:mm tt")
                    txtLSR.Text = settings.LastBackup.ToString("dd-MMM-yyyy hh:mm tt")
                End If


                txtBPath.Text = settings.BackupPath
                txtBFilename.Text = settings.Filename

                ResetForm()

                If res = True Then
                    PanelRestoreStep1.Visible = True
                    cmdStartRestore.Enabled = True
                Else
                    PanelBackupStep1.Visible = True
                    cmdStartBackup.Enabled = True
                    cmdBrowseBackup.Enabled = True
                End If
                Cursor = Cursors.Default

            Catch ex As Exception
                Cursor = Cursors.Default
                ShowTouchPrompt("Unable To Initialize ElroNix Backup" & Environment.NewLine & Environment.NewLine &
                       "Technical Description: " & ex.Message, "ElroNix", False, "OK", "", False, 0, True)
            End Try
        Catch ex2 As Exception
            Cursor = Cursors.Default
            ShowTouchPrompt("Unable To Establish Connection to Database" & Environment.NewLine & Environment.NewLine &
                       "Technical Description: " & ex2.Message, "ElroNix", False, "OK", "", False, 0, True)

        End Try

    End Sub

    Private Sub TspReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tspReset.Click
        LoadForm()
    End Sub

    Private Sub TspExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tspExit.Click
        Me.Close()
    End Sub

    Private Sub TspHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tspHelp.Click
        If tspHelp.Text = "Show Help" Then
            tspHelp.Text = "Hide Help"
            lblhelp.Visible = True
        Else
            tspHelp.Text = "Show Help"
            lblhelp.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Backup Now is only switched on here when both path and filename are filled; otherwise it
    ''' keeps its current state.
    ''' </summary>
    Private Sub CmdStartBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStartBackup.Click
        On Error Resume Next
        If txtBPath.Text <> "" And txtBFilename.Text <> "" Then
            cmdBackupNow.Enabled = True
        End If

        cmdStartBackup.Enabled = False
        PanelBackupStep2.Visible = True

    End Sub

    Private Sub CmdBrowseBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowseBackup.Click
        On Error Resume Next
        FolderBrowserDialog1.ShowDialog()
        txtBPath.Text = FolderBrowserDialog1.SelectedPath
        ' An empty selection falls back to the saved folder, and then Backup Now is set again by
        ' the same both-boxes-filled rule.
        If txtBPath.Text = "" Then
            txtBPath.Text = settings.BackupPath
        End If

        If txtBPath.Text <> "" And txtBFilename.Text <> "" Then
            cmdBackupNow.Enabled = True
        Else
            cmdBackupNow.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' This keeps Backup Now in step with typing, using the same rule as the browse handler.
    ''' </summary>
    Private Sub TxtBFilename_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBFilename.TextChanged
        On Error Resume Next
        If txtBPath.Text <> "" And txtBFilename.Text <> "" Then
            cmdBackupNow.Enabled = True
        Else
            cmdBackupNow.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Errors raised before RunBackup's own handlers, such as a failed CreateDirectory, end up here
    ''' under the connection message.
    ''' </summary>
    Private Sub CmdBackupNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackupNow.Click
        Try
            RunBackup()
        Catch ex As Exception
            Cursor = Cursors.Default
            ShowTouchPrompt("Unable To Establish Connection to Database" & Environment.NewLine & Environment.NewLine &
                       "Technical Description: " & ex.Message, "ElroNix", False, "OK", "", False, 0, True)
        End Try

    End Sub

    Private Sub CmdBrowseRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowseRestore.Click

    End Sub

    Private Sub CmdRestoreNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRestoreNow.Click

    End Sub
    Sub RunBackup()
        Cursor = Cursors.WaitCursor
        cmdBrowseBackup.Enabled = False
        cmdBackupNow.Enabled = False
        ' The boxes are copied into settings before the worker starts, because DoWork builds the
        ' file path from settings and not from the controls.
        settings.BackupPath = txtBPath.Text
        settings.Filename = txtBFilename.Text

        ' An empty filename stops the run before any folder is created or the worker starts, but
        ' the empty name has already been written to settings in memory.
        If txtBFilename.Text = "" Then
            Cursor = Cursors.Default
            ShowTouchPrompt("You Must Specify a Backup Filename To Create", "ElroNix Backup", False, "OK", "", False, 0, False)
        Else
            'STEP 1 = Create Directory if not exists
            If Not System.IO.Directory.Exists(settings.BackupPath) Then
                System.IO.Directory.CreateDirectory(settings.BackupPath)
            End If
            settings.Save()

            'STEP 2 = create .bak file with today's database
            Try
                da.TestConnection()
                Try
                    'STEP 3 = start the backup
                    lblMainBK.Text = "BACKUP IN PROGRESS...DO NOT POWER OFF THIS SYSTEM OR THE ELRONIXSQL SERVER"
                    txtBPath.Text = settings.BackupPath
                    txtBFilename.Text = settings.Filename
                    ProgressBar1.Visible = True
                    progresslbl.Text = "Analyzing Data..."
                    progresslbl.Visible = True
                    ' cycle counts 100 ms ticks, so the label changes at about 1, 2, 3.5, 8.5 and
                    ' 9 seconds; these labels follow elapsed time, not the real progress of the
                    ' backup.
                    Dim cycle As Integer = 0
                    ProgressBar1.Value = ProgressBar1.Minimum
                    BackgroundWorker1.WorkerReportsProgress = True
                    BackgroundWorker1.RunWorkerAsync()
                    ' The click handler stays in this loop until the worker finishes.
                    ' Application.DoEvents keeps the form painting and lets the completion event,
                    ' which is raised on this thread, be handled.
                    Do While BackgroundWorker1.IsBusy
                        cycle += 1
                        ProgressBar1.Increment(1)
                        System.Threading.Thread.Sleep(100)
                        Application.DoEvents()
                        If cycle = 10 Then
                            progresslbl.Text = "Starting Data Backup..."
                        End If
                        If cycle = 20 Then
                            progresslbl.Text = "Performing Data Backup..."
                        End If
                        If cycle = 35 Then
                            progresslbl.Text = "Analyzing Data..."
                        End If
                        If cycle = 85 Then
                            progresslbl.Text = "Finishing up..."
                        End If
                        If cycle = 90 Then
                            progresslbl.Text = "Verifying Data...This May Take a Few More Minutes"
                        End If
                        ' When the bar fills while the backup is still running, it wraps back to
                        ' the minimum, so a long backup keeps the bar moving; with a 0 to 100
                        ' range this happens about every 10 seconds.
                        If ProgressBar1.Value = ProgressBar1.Maximum And BackgroundWorker1.IsBusy Then
                            ProgressBar1.Value = ProgressBar1.Minimum
                        End If
                    Loop
                Catch ex As Exception
                    Cursor = Cursors.Default
                    ' The rethrow passes the error to the outer handler, which shows it with the
                    ' connection message.
                    Throw ex
                End Try
            Catch ex As Exception
                Cursor = Cursors.Default
                ShowTouchPrompt("Unable To Establish Connection to Database" & Environment.NewLine & Environment.NewLine &
                       "Technical Description: " & ex.Message, "ElroNix", False, "OK", "", False, 0, True)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' DoWork runs on a thread-pool thread, so it reads only settings and reports back through
    ''' brfail and never through the controls.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        brfail = False
        Try

            ' Names the file as folder, backslash, the current date in MM-dd-yyyy form,
            ' underscore, then the typed name. For example, "D:\Bk" and "shop.bak" give
            ' "D:\Bk\MM-dd-yyyy_shop.bak". This runs off the UI thread, so it reads the folder and
            ' name that RunBackup saved from the boxes rather than the boxes themselves.
            da.BackUP(settings.BackupPath & "\" & DateString & "_" & settings.Filename)
        Catch ex As Exception
            ' Only the flag reaches the completion handler, so the failure prompt carries no
            ' technical detail.
            brfail = True
        End Try
    End Sub

    ''' <summary>
    ''' This handler runs on the UI thread once DoWork has returned, so it is free to update the
    ''' controls.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Cursor = Cursors.Default
        Dim strError As String = "Problem Running Procedure."
        Dim strTitle As String = "ElroNix Backup Utility"
        If brfail = True Then
            progresslbl.Text = "Procedure Failed"
            ProgressBar1.Value = ProgressBar1.Minimum
            strError = strError & vbCrLf & "ElroNix Backup Failed"
            ShowTouchPrompt(strError, strTitle, False, "OK", "", False, 0, False)
        Else

            lblMainBK.Text = "BACKUP COMPLETE" & vbCrLf & "Have a media rotation plan and store" &
                             " backups off premises. ElroNix offers cloud backup services for secure" &
                             " worry free backups."
            progresslbl.Text = "Backup Successful"
            Dim Event1 As New BusinessObjects.ClsEvent(myConnString)
            ' Now() is read at completion, so LastBackup records when the backup finished, not
            ' when it started.
            settings.LastBackup = Now()
            settings.Save()
            ' The box shows the saved value in the same format LoadForm uses.
            txtLSB.Text = settings.LastBackup.ToString("dd-MMM-yyyy hh:mm tt")
            ' The event is logged only after LastBackup has been saved, and only when brfail is
            ' False.
            Event1.InsertLocalEvent("Backup", "Application", "Manual Data Backup Performed")

            ProgressBar1.Value = ProgressBar1.Maximum
        End If
    End Sub

    Private Sub CmdRestoreConfirm_Click(sender As System.Object, e As System.EventArgs)
        ' An empty box stops the check; a path with no extension gives an empty extension, which
        ' is not in the list, so it passes.
        If txtBPath.Text = "" Then
            Cursor = Cursors.Default
            ShowTouchPrompt("You Must Choose a File To Restore", "ElroNix Restore", False, "OK", "", False, 0, False)
            cmdBrowseRestore.Focus()

        Else
            If disallowedExtensions.Contains(IO.Path.GetExtension(txtBPath.Text).ToLower) Then
                Cursor = Cursors.Default
                ShowTouchPrompt("The File You Are Trying to Restore Does Not Appear to be a Valid ElroNix Backup File", "ElroNix Restore", False, "OK", "", False, 0, False)
                cmdBrowseRestore.Focus()
            Else
                cmdRestoreNow.Enabled = True
                cmdRestoreNow.Text = "Restore Now"
                ' The button is moved to a fixed position on the form before it is shown and given
                ' focus.
                cmdRestoreNow.Location = New Point(218, 216)
                cmdRestoreNow.Visible = True
                cmdRestoreNow.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' ProcessCmdKey sees key presses before the focused control. F1 clicks Reset only while it is
    ''' enabled, and F12 closes the form. Returning True marks both keys as handled, and every other
    ''' key goes to the base handler.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean

        Select Case (keyData)
            Case Keys.F1
                If tspReset.Enabled = True Then
                    tspReset.PerformClick()
                End If
            Case Keys.F12
                Me.Close()
            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select

        Return True

    End Function

End Class
