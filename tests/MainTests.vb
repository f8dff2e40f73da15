''' <summary>Start and login, activation banner, settings, exit.</summary>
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
            ' The analytics snap-in is expected among the MDI children right after the form shows.
            Assert.That(f.MdiChildren.Select(Function(c) c.Name), Has.Member("FrmAnalyticsSnapIn"))
            ' The banner is the one visible, non-empty label inside the status bar's first
            ' control; Single fails if there are none or several.
            Dim banner = AllControls(f).OfType(Of DevExpress.XtraBars.Ribbon.RibbonStatusBar).Single().Controls(0).Controls.OfType(Of Label).Single(Function(l) l.Visible AndAlso l.Text <> "")
            Assert.That(banner.Text, [Is].EqualTo("PRODUCT ACTIVATION REQUIRED"))
            Assert.That(banner.ForeColor, [Is].EqualTo(Color.DarkRed))
            ' No connection prompt appears on a reachable database.
            Assert.That(answers.Seen, Has.None.Contains("Connection to Database"))
        End Using
    End Sub

    <Test>
    Public Sub UnreachableDatabaseRaisesConnectionPrompt()
        ' Settings point at port 3399, where no server is expected.
        UseTestDatabase("3399")
        Using answers As New DialogAnswerer, f As New FrmMain
            f.Show() : Pump()
            Assert.That(answers.Seen, Has.Some.StartsWith("Unable To Establish Connection to Database"))
            Assert.That(f.MdiChildren, [Is].Empty)
        End Using
    End Sub

    <Test>
    Public Sub SettingsSavedFromTheRibbonAreReadBackAndExitCloses()
        Using answers As New DialogAnswerer, f As New FrmMain
            f.Show() : Pump()
            ClickRibbon(f, "Settings")
            Dim s = f.MdiChildren.OfType(Of FrmSettings).Single()
            ' 3306 comes from UseTestDatabase.
            Assert.That(s.txtPort.Text, [Is].EqualTo("3306"))
            s.txtPort.Text = "3310"
            s.tspSaveClose.PerformClick()
            ' Reload re-reads the stored settings, so the check sees what was saved, not only the
            ' value in memory.
            GartaVan.My.MySettings.Default.Reload()
            Assert.That(GartaVan.My.MySettings.Default.Port, [Is].EqualTo("3310"))
            ClickRibbon(f, "Exit ElroNix")
            ' Exit hides the main window.
            Assert.That(f.Visible, [Is].False)
        End Using
    End Sub
End Class
