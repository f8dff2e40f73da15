''' <summary>Support email (FrmTS), email configuration (FrmEml) and audio alert configuration (FrmAudioCfg).</summary>
<TestFixture>
Public Class ConfigTests
    <SetUp>
    Public Sub SetUp()
        UseTestDatabase()
        ' Each test starts from SMTP on localhost port 2525 without authentication and no alert
        ' sound, so saved values are compared against a known state.
        Exec("UPDATE tblcr SET SmtpServer = 'localhost', SmtpAuth = 0, SmtpPort = 2525, Audio = ''")
    End Sub

    <Test>
    Public Sub SupportEmailReachesMailServerAndEmptyMessagePrompts()
        Dim log = Environment.GetEnvironmentVariable("GARTAVAN_SMTP_LOG")
        ' GARTAVAN_SMTP_LOG names the file the local mail server appends to; its length now marks
        ' where this test's mail begins.
        Dim before = New IO.FileInfo(log).Length
        Using answers As New DialogAnswerer, f As New FrmTS
            f.Show() : Pump()
            f.cmdCreate.PerformClick()
            f.txtPrimaryContact.Text = "Ann Lee"
            f.cmdOK.PerformClick()
            Assert.That(answers.Seen, [Is].EqualTo({"Please Provide Technical Support Message"}))
            ' An unchanged log length shows the empty message sent nothing.
            Assert.That(New IO.FileInfo(log).Length, [Is].EqualTo(before))
            f.txtMessage.Text = "Ticket printer jams"
            f.cmdOK.PerformClick()
            Assert.That(answers.Seen.Last(), Does.StartWith("Your Email Has Been Sent"))
        End Using
        ' Reading from the old length keeps only what this send appended; CInt limits the log to
        ' Integer range.
        Dim mail = IO.File.ReadAllText(log).Substring(CInt(before))
        Assert.That(mail, Does.Contain("Primary Contact: Ann Lee").And.Contain("Ticket printer jams").And.Contain("To: support@helpdesk.example"))
        Assert.That(Exec("SELECT COUNT(*) FROM tblevents WHERE Event = 'Support Email Sent: Ann Lee'"), [Is].EqualTo(1))
    End Sub

    <Test>
    Public Sub EmailSettingsSavedAreReadBackAndTextPortSavesNothing()
        Using f As New FrmEml
            f.Show() : Pump()
            Assert.That(f.txtPort.Text, [Is].EqualTo("2525"))
            f.txtServer.Text = "mail.example.com" : f.chkAuth.Checked = True : f.txtPort.Text = "587"
            f.tspSaveClose.PerformClick()
        End Using
        Using answers As New DialogAnswerer, f As New FrmEml
            f.Show() : Pump()
            Assert.That({f.txtServer.Text, f.chkAuth.Checked, f.txtPort.Text}, [Is].EqualTo({"mail.example.com", True, "587"}))
            ' A non-numeric port is expected to fail the save with a prompt; the server left in
            ' tblcr is still the first save's value, so nothing of this save is written.
            f.txtServer.Text = "other.example.com" : f.txtPort.Text = "abc"
            f.tspSaveClose.PerformClick()
            Assert.That(answers.Seen, Has.Some.StartsWith("Unable To Save Email Configuration"))
        End Using
        Assert.That(Exec("SELECT SmtpServer FROM tblcr"), [Is].EqualTo("mail.example.com"))
    End Sub

    <Test>
    Public Sub AudioPathSavedIsReadBackAndTestWritesSound()
        ' 8000 samples at 8 kHz is one second of silence.
        Dim wav = WriteWav("gartavan-test.wav", 8000)
        Using f As New FrmAudioCfg
            f.Show() : Pump()
            f.txtAudioPath.Text = wav
            f.tspSaveClose.PerformClick()
        End Using
        Dim sound = New IO.FileInfo(Environment.GetEnvironmentVariable("GARTAVAN_SOUND"))
        ' A missing sound output file counts as length 0, so any written sound shows as growth.
        Dim before = If(sound.Exists, sound.Length, 0)
        Using answers As New DialogAnswerer, f As New FrmAudioCfg
            f.Show() : Pump()
            Assert.That(f.txtAudioPath.Text, [Is].EqualTo(wav))
            ' The browse dialog is the one modal the answerer closes, which acts as Cancel.
            f.cmdBrowse.PerformClick()
            Assert.That({answers.Seen.Count, f.txtAudioPath.Text}, [Is].EqualTo({1, wav}), "Cancel keeps the path")
            f.cmdTest.PerformClick()
            ' 200 pumps of at least 10 ms each give the test sound about two seconds to be
            ' written.
            Pump(200)
        End Using
        ' FileInfo caches its length, so Refresh is needed before reading it again.
        sound.Refresh()
        Assert.That(sound.Length, [Is].GreaterThan(before))
    End Sub
End Class
