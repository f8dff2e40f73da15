''' <summary>Analytics tiles (Dash > Analytics, FrmAnalyticsSnapIn), the busiest sector among them.</summary>
<TestFixture>
Public Class AnalyticsTests
    <SetUp>
    Public Sub SetUp()
        UseTestDatabase()
        ' Empties tblorders so each test counts only the orders it inserts; the first test relies
        ' on this to see the no-deliveries text before its insert.
        Exec("DELETE FROM tblorders")
    End Sub

    Private Function OpenAnalytics(f As FrmMain) As FrmAnalyticsSnapIn
        f.Show() : Pump()
        ' Single fails the test unless exactly one FrmAnalyticsSnapIn is among the MDI children
        ' once the main form is shown.
        Return f.MdiChildren.OfType(Of FrmAnalyticsSnapIn).Single()
    End Function

    <Test>
    Public Sub TilesShowTheFiguresOfTheOrdersAfterRefresh()
        Using answers As New DialogAnswerer, f As New FrmMain
            Dim a = OpenAnalytics(f)
            Assert.That(a.tiBusyLoc24.Text, [Is].EqualTo("Busiest Location Last 24 Hrs" & vbCrLf & vbCrLf & "No Deliveries From Any Location"))
            ' Three orders fall in the last 24 hours: 10.50 + 4.25 + 5.25 = 20.00, and North has
            ' two. Ann is the only named driver among them, so the blank drivers are expected not
            ' to count. The three-day-old order is left out.
            Exec("INSERT INTO tblorders (OrderDate, FriendlyName, Driver, Amount) VALUES " &
                 "(NOW() - INTERVAL 1 HOUR, 'North', 'Ann', 10.50), (NOW() - INTERVAL 2 HOUR, 'North', '', 4.25), " &
                 "(NOW() - INTERVAL 3 HOUR, 'South', '', 5.25), (NOW() - INTERVAL 3 DAY, 'South', 'Bob', 100)")
            a.tspRefresh.PerformClick() : Pump()
            Assert.That(a.tiNoDelLast24.Text, [Is].EqualTo("Deliveries Last 24 Hrs" & vbCrLf & vbCrLf & "3"))
            Assert.That(a.tiDeliveries24.Text, [Is].EqualTo("Deliveries last 24 Hrs" & vbCrLf & vbCrLf & "$20.00"))
            Assert.That(a.tiBusyLoc24.Text, Does.EndWith(vbCrLf & "North" & vbCrLf & "2 Deliveries"))
            Assert.That(a.tiBusyDriver24.Text, Does.EndWith(vbCrLf & "Ann" & vbCrLf & "1 Delivery"))
            Assert.That(answers.Seen, [Is].Empty)
        End Using
    End Sub

    <Test>
    Public Sub SectorTileShowsBusiestSectorOfBusiestCityThisMonth()
        ' This month Aton has 4 orders and Bly 3. With its two 40-day-old orders Bly would lead
        ' with 5, so Aton wins only if older orders are left out. Its sector Y (2) then beats W
        ' and X, though Bly's Z has 3.
        Exec("INSERT INTO tblorders (OrderDate, City, Sector) VALUES (NOW(), 'Aton', 'W'), (NOW(), 'Aton', 'X'), " &
             "(NOW(), 'Aton', 'Y'), (NOW(), 'Aton', 'Y'), (NOW(), 'Bly', 'Z'), (NOW(), 'Bly', 'Z'), (NOW(), 'Bly', 'Z'), " &
             "(NOW() - INTERVAL 40 DAY, 'Bly', 'Z'), (NOW() - INTERVAL 40 DAY, 'Bly', 'Z')")
        Using answers As New DialogAnswerer, f As New FrmMain
            Dim a = OpenAnalytics(f)
            Assert.That(a.tiBusyCity.Text, Does.EndWith(vbCrLf & "Aton" & vbCrLf & "4 Deliveries"))
            Assert.That(a.tiBusySector.Text, Does.EndWith(vbCrLf & "Y" & vbCrLf & "2 Deliveries"))
        End Using
    End Sub
End Class
