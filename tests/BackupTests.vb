''' <summary>Data connection check (FrmFileMdiDC) and backup (FrmFileMdiDBK).</summary>
<TestFixture>
Public Class BackupTests
    ''' <summary>
    ''' Backup folder for this fixture, under the temp directory and named after the test database.
    ''' </summary>
    Private dir As String

    <SetUp>
    Public Sub SetUp()
        UseTestDatabase()
        dir = IO.Path.Combine(IO.Path.GetTempPath(), "bk_" & DbName)
        ' Removing any folder left by an earlier run, then pointing the BackupPath setting at it,
        ' means the dump found later can only come from this test.
        If IO.Directory.Exists(dir) Then IO.Directory.Delete(dir, True)
        GartaVan.My.MySettings.Default.BackupPath = dir
    End Sub

    ''' <summary>
    ''' Fingerprint of a schema: every table as name=rowcount in name order, then ';' and the number
    ''' of stored routines, e.g. "tblcr=1,tblevents=4;2". Equal fingerprints mean the same tables,
    ''' row counts and routine count.
    ''' </summary>
    Private Function Counts(db As String) As String
        Dim tables = Exec("SELECT GROUP_CONCAT(TABLE_NAME ORDER BY TABLE_NAME) FROM information_schema.TABLES WHERE TABLE_SCHEMA = @p0", values:={db}).ToString().Split(","c)
        ' Table names cannot be bound as parameters, so they are spliced in with backtick quoting,
        ' while the schema name in the routine query is bound as @p0 through Exec.
        Return String.Join(",", tables.Select(Function(t) t & "=" & Exec("SELECT COUNT(*) FROM `" & db & "`.`" & t & "`").ToString())) &
            ";" & Exec("SELECT COUNT(*) FROM information_schema.ROUTINES WHERE ROUTINE_SCHEMA = @p0", values:={db}).ToString()
    End Function

    <Test>
    Public Sub BackupNowWritesDumpThatRestoresIntoEmptyDatabase()
        ' A fresh event row whose count must survive the dump and the restore.
        Exec("INSERT INTO tblevents (TransDate, EventType, Module, Event) VALUES (NOW(), 'T', 'Test', 'before backup')")
        Dim before = Counts(DbName)
        Using answers As New DialogAnswerer, f As New FrmFileMdiDBK
            f.Show() : Pump()
            f.cmdStartBackup.PerformClick()
            ' The file name is typed after Start Backup; Backup Now is expected to be enabled only
            ' once a name is present.
            f.txtBFilename.Text = "shop.sql"
            Assert.That(f.cmdBackupNow.Enabled)
            f.cmdBackupNow.PerformClick() : Pump()
            ' The answerer records every modal prompt, so an empty list means the backup raised
            ' none.
            Assert.That(answers.Seen, [Is].Empty)
            Assert.That(f.progresslbl.Text, [Is].EqualTo("Backup Successful"))
            Assert.That(f.txtLSB.Text, [Is].EqualTo(GartaVan.My.MySettings.Default.LastBackup.ToString("dd-MMM-yyyy hh:mm tt")))
            f.tspReset.PerformClick()
            f.cmdStartBackup.PerformClick()
            Assert.That(f.cmdBrowseBackup.Enabled, "Reset lets another folder be chosen")
        End Using
        ' The dump is expected in the backup folder, named with the current DateString date, an
        ' underscore and the typed name.
        Dim file = IO.Path.Combine(dir, DateString & "_shop.sql")
        Assert.That(Exec("SELECT COUNT(*) FROM tblevents WHERE Event='Manual Data Backup Performed'"), [Is].EqualTo(1))
        Dim copy = DbName & "_restore"
        ' A separate empty database receives the restore; Exec runs both statements on one
        ' connection.
        Exec("DROP DATABASE IF EXISTS " & copy & "; CREATE DATABASE " & copy)
        ' Feeds the dump to the mariadb client over TCP through bash; UseShellExecute False runs
        ' bash as a direct child so its exit code can be read.
        Dim p = Process.Start(New ProcessStartInfo("bash", "-c 'MYSQL_PWD=YOUR_DB_PASSWORD mariadb --protocol=tcp -h127.0.0.1 -uroot " & copy & " < """ & file & """'") With {.UseShellExecute = False})
        p.WaitForExit()
        Assert.That(p.ExitCode, [Is].EqualTo(0))
        ' Matching fingerprints show the dump restored every table's rows and the routines.
        Assert.That(Counts(copy), [Is].EqualTo(before))
    End Sub

    <Test>
    Public Sub BackupNowStaysDisabledWithoutName()
        ' With no stored default name, the filename box starts empty after Start Backup.
        GartaVan.My.MySettings.Default.Filename = ""
        Using f As New FrmFileMdiDBK
            f.Show() : Pump()
            f.cmdStartBackup.PerformClick()
            Assert.That(f.cmdBackupNow.Enabled, [Is].False)
        End Using
    End Sub

    <Test>
    Public Sub UnreachableDatabaseGivesFailurePrompt()
        Using answers As New DialogAnswerer, f As New FrmFileMdiDBK
            f.Show() : Pump()
            f.cmdStartBackup.PerformClick()
            f.txtBFilename.Text = "shop.sql"
            ' The data layer is re-pointed at port 3399, where no server is expected, only after
            ' the form has loaded normally.
            GartaVan.ModGlobals.InitializeDataAccess(ConnString.Replace("3306", "3399"))
            f.cmdBackupNow.PerformClick() : Pump()
            Assert.That(answers.Seen, Has.Some.StartsWith("Unable To Establish Connection to Database"))
        End Using
        ' The data layer's BackUP on its own is expected to throw InvalidOperationException
        ' against the unreachable port, apart from the form.
        Assert.Throws(Of InvalidOperationException)(Sub() Call New DataLayer.DataAccess(ConnString.Replace("3306", "3399")).BackUP(IO.Path.Combine(dir, "x.sql")))
    End Sub

    <Test>
    Public Sub DataConnectionShowsCompanyDatabaseAndServer()
        Using answers As New DialogAnswerer, f As New FrmMain
            f.Show() : Pump()
            ClickRibbon(f, "Verify Local Data Connection")
            ' Single fails unless exactly one data connection child was opened.
            Dim dc = f.MdiChildren.OfType(Of FrmFileMdiDC).Single()
            Assert.That({dc.lblVerify.Text, dc.lblCo.Text, dc.lblDatabase.Text, dc.lblServer.Text}, [Is].EqualTo(
                {"Data Connection Verified", "GartaVan Deliveries", "Database: " & DbName, "Server: 127.0.0.1"}))
        End Using
    End Sub
End Class
