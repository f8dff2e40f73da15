''' <summary>J1 start and login, J2 activation banner, J15 settings.</summary>
<TestFixture>
Public Class MainTests
    <SetUp>
    Public Sub SetUp()
        UseTestDatabase()
    End Sub

    <Test>
    Public Sub LoginOpensAnalyticsInsideAndShowsActivationBanner()
        Using answers As New DialogAnswerer, f As New FrmMain
            f.Show() : Pump()
            Assert.That(f.MdiChildren.Select(Function(c) c.Name), Has.Member("FrmAnalyticsSnapIn"))
            Assert.That(f.RegMessage.Caption, [Is].EqualTo("PRODUCT ACTIVATION REQUIRED"))
            Assert.That(f.RegMessage.Visibility, [Is].EqualTo(DevExpress.XtraBars.BarItemVisibility.Always))
            Assert.That(answers.Seen, Has.None.Contains("Connection to Database"))
        End Using
    End Sub

    <Test>
    Public Sub UnreachableDatabaseRaisesConnectionPrompt()
        UseTestDatabase("3399")
        Using answers As New DialogAnswerer, f As New FrmMain
            f.Show() : Pump()
            Assert.That(answers.Seen, Has.Some.StartsWith("Unable To Establish Connection to Database"))
            Assert.That(f.MdiChildren, [Is].Empty)
        End Using
    End Sub

    <Test>
    Public Sub SettingsFormSavesWhatFrmMainReads()
        Using f As New FrmSettings
            f.Show() : Pump()
            Assert.That(f.txtPort.Text, [Is].EqualTo("3306"))
            f.txtPort.Text = "3310"
            f.tspSaveClose.PerformClick()
        End Using
        GartaVan.My.MySettings.Default.Reload()
        Assert.That(GartaVan.My.MySettings.Default.Port, [Is].EqualTo("3310"))
    End Sub
End Class
