' Fills a dashboard of tiles with delivery statistics when the form loads and again whenever the
' refresh button is clicked. Both handlers call LoadAnalytics. It first tests the database
' connection, then calls a series of getters on the single Launch instance and writes each result
' into a tile as a title, a blank line and the value. The busiest location, driver, city, sector
' and weather tiles all read the top row of a returned DataSet in the same way. Errors are shown
' in a touch prompt and are not passed to the caller.
Imports BusinessObjects

Public Class FrmAnalyticsSnapIn
    ''' <summary>
    ''' Whoever opens this form must assign main before CheckOpenStatus runs, because that method
    ''' walks main.MdiChildren.
    ''' </summary>
    Public main As FrmMain
    ''' <summary>
    ''' This instance is built with the form object, before Load runs, so every load and refresh
    ''' reuses it and the connection string it was given.
    ''' </summary>
    Dim Launch As New ClsLaunch(myConnString)


    ''' <summary>
    ''' Walks main's MDI children and returns the first whose Name equals iForm, or Nothing if none
    ''' matches. Any exception, such as one from main being Nothing, is rethrown to the caller.
    ''' </summary>
    Private Function CheckOpenStatus(iForm As String) As Form
        Try
            Dim frm As Form
            For Each frm In main.MdiChildren
                If frm.Name = iForm Then
                    ' form already open.
                    Return frm
                End If
            Next
            Return Nothing
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Sub FrmAnalyticsSnapIn_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' LoadAnalytics catches its own exceptions, so On Error Resume Next only covers anything
        ' that escapes them and keeps the form loading.
        On Error Resume Next
        LoadAnalytics()
    End Sub

    Private Sub TspRefresh_Click(sender As Object, e As EventArgs) Handles tspRefresh.Click
        ' A refresh reruns every query and overwrites every tile's text.
        On Error Resume Next
        LoadAnalytics()
    End Sub

    ''' <summary>
    ''' Two nested Try blocks separate a failed connection test from a failure while reading or
    ''' displaying data, so the user sees a different message for each case.
    ''' </summary>
    Private Sub LoadAnalytics()
        Try
            ' This runs before the cursor changes. If it throws, control jumps to the outer catch
            ' and no tile is updated.
            da.TestConnection()

            Try
                ' The cursor is reset to Default on success and in both catch blocks, so it never
                ' stays as the wait cursor after this method ends.
                Me.Cursor = Cursors.WaitCursor

                tiVersion.Text = "Version: Dataset" & vbCrLf & vbCrLf & Launch.GetVersion
                tiAppVersion.Text = "Version: Application" & vbCrLf & vbCrLf & My.Application.Info.Version.ToString

                ' For the busiest tiles, each getter's first table is read as ranked, and only row
                ' 0 is used. Item(0) is the label and Item(1) is the delivery count. For example,
                ' a top row of ("North", 3) shows the title, a blank line, "North", then "3
                ' Deliveries". An empty table shows the fallback text instead.
                Dim ds1 As DataSet = Launch.GetBusyLoc24
                If ds1.Tables(0).Rows.Count = 0 Then
                    tiBusyLoc24.Text = "Busiest Location Last 24 Hrs" & vbCrLf & vbCrLf & "No Deliveries From Any Location"
                Else
                    ' A count of exactly 1 picks the singular "Delivery"; any other count,
                    ' including 0, gets "Deliveries".
                    If ds1.Tables(0).Rows(0).Item(1) = 1 Then
                        tiBusyLoc24.Text = "Busiest Location Last 24 Hrs" & vbCrLf & vbCrLf & ds1.Tables(0).Rows(0).Item(0).ToString & vbCrLf & ds1.Tables(0).Rows(0).Item(1).ToString & " Delivery"
                    Else
                        tiBusyLoc24.Text = "Busiest Location Last 24 Hrs" & vbCrLf & vbCrLf & ds1.Tables(0).Rows(0).Item(0).ToString & vbCrLf & ds1.Tables(0).Rows(0).Item(1).ToString & " Deliveries"

                    End If
                End If

                Dim ds2 As DataSet = Launch.GetBusyLocMo
                If ds2.Tables(0).Rows.Count = 0 Then
                    tiBusyLocMonth.Text = "Busiest Location This Month" & vbCrLf & vbCrLf & "No Deliveries From Any Location"
                Else
                    If ds2.Tables(0).Rows(0).Item(1) = 1 Then
                        tiBusyLocMonth.Text = "Busiest Location This Month" & vbCrLf & vbCrLf & ds2.Tables(0).Rows(0).Item(0).ToString & vbCrLf & ds2.Tables(0).Rows(0).Item(1).ToString & " Delivery"
                    Else
                        tiBusyLocMonth.Text = "Busiest Location This Month" & vbCrLf & vbCrLf & ds2.Tables(0).Rows(0).Item(0).ToString & vbCrLf & ds2.Tables(0).Rows(0).Item(1).ToString & " Deliveries"

                    End If
                End If

                ' These sales tiles put a literal "$" before the value's own ToString, so the
                ' decimal places shown depend on what each getter returns, not on currency
                ' formatting.
                tiDeliveries24.Text = "Deliveries last 24 Hrs" & vbCrLf & vbCrLf & "$" & Launch.GetDelSlsLast24.ToString
                tiDeliveriesMonth.Text = "Deliveries This Month" & vbCrLf & vbCrLf & "$" & Launch.GetDelSlsMonth.ToString
                tiDelLast48.Text = "Deliveries Last 48 Hrs" & vbCrLf & vbCrLf & "$" & Launch.GetDelSlsLast48.ToString
                tiDelLast72.Text = "Deliveries Last 72 Hrs" & vbCrLf & vbCrLf & "$" & Launch.GetDelSlsLast72.ToString
                tiDel7Day.Text = "Deliveries Last 7 Days" & vbCrLf & vbCrLf & "$" & Launch.GetDelSlsLast7Day.ToString
                tiDel90Day.Text = "Deliveries Last 90 Days" & vbCrLf & vbCrLf & "$" & Launch.GetDelSlsLast90Day.ToString

                ' The count tiles show the getter's result as a bare number, with no prefix and no
                ' singular or plural word.
                tiNoDelOpen.Text = "No. Open Deliveries" & vbCrLf & vbCrLf & Launch.GetNoDelOpen.ToString
                tiNoDelLast24.Text = "Deliveries Last 24 Hrs" & vbCrLf & vbCrLf & Launch.GetNoDelLast24.ToString
                tiNoDelLast48.Text = "Deliveries Last 48 Hrs" & vbCrLf & vbCrLf & Launch.GetNoDelLast48.ToString
                tiNoDelMonth.Text = "Deliveries This Month" & vbCrLf & vbCrLf & Launch.GetNoDelMonth.ToString

                ' The driver tiles follow the same top-row pattern over four windows, showing "No
                ' Drivers Recorded" when the table has no rows.
                Dim ds3 As DataSet = Launch.GetBusyDriver24
                If ds3.Tables(0).Rows.Count = 0 Then
                    tiBusyDriver24.Text = "Busiest Driver Last 24 Hrs" & vbCrLf & vbCrLf & "No Drivers Recorded"
                Else
                    If ds3.Tables(0).Rows(0).Item(1) = 1 Then
                        tiBusyDriver24.Text = "Busiest Driver Last 24 Hrs" & vbCrLf & vbCrLf & ds3.Tables(0).Rows(0).Item(0).ToString & vbCrLf & ds3.Tables(0).Rows(0).Item(1).ToString & " Delivery"
                    Else
                        tiBusyDriver24.Text = "Busiest Driver Last 24 Hrs" & vbCrLf & vbCrLf & ds3.Tables(0).Rows(0).Item(0).ToString & vbCrLf & ds3.Tables(0).Rows(0).Item(1).ToString & " Deliveries"

                    End If
                End If

                Dim ds4 As DataSet = Launch.GetBusyDriver48
                If ds4.Tables(0).Rows.Count = 0 Then
                    tiBusyDriver48.Text = "Busiest Driver Last 48 Hrs" & vbCrLf & vbCrLf & "No Drivers Recorded"
                Else
                    If ds4.Tables(0).Rows(0).Item(1) = 1 Then
                        tiBusyDriver48.Text = "Busiest Driver Last 48 Hrs" & vbCrLf & vbCrLf & ds4.Tables(0).Rows(0).Item(0).ToString & vbCrLf & ds4.Tables(0).Rows(0).Item(1).ToString & " Delivery"
                    Else
                        tiBusyDriver48.Text = "Busiest Driver Last 48 Hrs" & vbCrLf & vbCrLf & ds4.Tables(0).Rows(0).Item(0).ToString & vbCrLf & ds4.Tables(0).Rows(0).Item(1).ToString & " Deliveries"

                    End If
                End If

                Dim ds5 As DataSet = Launch.GetBusyDriver72
                If ds5.Tables(0).Rows.Count = 0 Then
                    tiBusyDriver72.Text = "Busiest Driver Last 72 Hrs" & vbCrLf & vbCrLf & "No Drivers Recorded"
                Else
                    If ds5.Tables(0).Rows(0).Item(1) = 1 Then
                        tiBusyDriver72.Text = "Busiest Driver Last 72 Hrs" & vbCrLf & vbCrLf & ds5.Tables(0).Rows(0).Item(0).ToString & vbCrLf & ds5.Tables(0).Rows(0).Item(1).ToString & " Delivery"
                    Else
                        tiBusyDriver72.Text = "Busiest Driver Last 72 Hrs" & vbCrLf & vbCrLf & ds5.Tables(0).Rows(0).Item(0).ToString & vbCrLf & ds5.Tables(0).Rows(0).Item(1).ToString & " Deliveries"

                    End If
                End If

                Dim ds6 As DataSet = Launch.GetBusyDriver7
                If ds6.Tables(0).Rows.Count = 0 Then
                    tiBusyDriver7.Text = "Busiest Driver Last 7 Days" & vbCrLf & vbCrLf & "No Drivers Recorded"
                Else
                    If ds6.Tables(0).Rows(0).Item(1) = 1 Then
                        tiBusyDriver7.Text = "Busiest Driver Last 7 Days" & vbCrLf & vbCrLf & ds6.Tables(0).Rows(0).Item(0).ToString & vbCrLf & ds6.Tables(0).Rows(0).Item(1).ToString & " Delivery"
                    Else
                        tiBusyDriver7.Text = "Busiest Driver Last 7 Days" & vbCrLf & vbCrLf & ds6.Tables(0).Rows(0).Item(0).ToString & vbCrLf & ds6.Tables(0).Rows(0).Item(1).ToString & " Deliveries"

                    End If
                End If

                Dim ds7 As DataSet = Launch.GetBusyDriverMo
                If ds7.Tables(0).Rows.Count = 0 Then
                    tiBusyDriverMo.Text = "Busiest Driver This Month" & vbCrLf & vbCrLf & "No Drivers Recorded"
                Else
                    If ds7.Tables(0).Rows(0).Item(1) = 1 Then
                        tiBusyDriverMo.Text = "Busiest Driver This Month" & vbCrLf & vbCrLf & ds7.Tables(0).Rows(0).Item(0).ToString & vbCrLf & ds7.Tables(0).Rows(0).Item(1).ToString & " Delivery"
                    Else
                        tiBusyDriverMo.Text = "Busiest Driver This Month" & vbCrLf & vbCrLf & ds7.Tables(0).Rows(0).Item(0).ToString & vbCrLf & ds7.Tables(0).Rows(0).Item(1).ToString & " Deliveries"

                    End If
                End If

                tiFlagged24.Text = "Flagged Deliveries Last 24 Hrs" & vbCrLf & vbCrLf & Launch.GetNoFlag24.ToString
                tiFlaggedMonth.Text = "Flagged Deliveries This Month" & vbCrLf & vbCrLf & Launch.GetNoFlagMonth.ToString
                tiCancel24.Text = "Cancelled Deliveries Last 24 Hrs" & vbCrLf & vbCrLf & Launch.GetNoCancel24.ToString
                tiCancelMonth.Text = "Cancelled Deliveries This Month" & vbCrLf & vbCrLf & Launch.GetNoCancelMonth.ToString

                ' The city and sector tiles use the same top-row pattern, each with its own
                ' fallback text for an empty table.
                Dim ds8 As DataSet = Launch.GetBusyCityMo
                If ds8.Tables(0).Rows.Count = 0 Then
                    tiBusyCity.Text = "Busiest City This Month" & vbCrLf & vbCrLf & "No Cities Recorded"
                Else
                    If ds8.Tables(0).Rows(0).Item(1) = 1 Then
                        tiBusyCity.Text = "Busiest City This Month" & vbCrLf & vbCrLf & ds8.Tables(0).Rows(0).Item(0).ToString & vbCrLf & ds8.Tables(0).Rows(0).Item(1).ToString & " Delivery"
                    Else
                        tiBusyCity.Text = "Busiest City This Month" & vbCrLf & vbCrLf & ds8.Tables(0).Rows(0).Item(0).ToString & vbCrLf & ds8.Tables(0).Rows(0).Item(1).ToString & " Deliveries"

                    End If
                End If

                ' No city is passed to GetBusySectorMo, so any narrowing to the busiest city is
                ' left to that call.
                Dim ds9 As DataSet = Launch.GetBusySectorMo
                If ds9.Tables(0).Rows.Count = 0 Then
                    tiBusySector.Text = "Busiest Sector Within Busiest City This Month" & vbCrLf & vbCrLf & "No Sectors Recorded"
                Else
                    If ds9.Tables(0).Rows(0).Item(1) = 1 Then
                        tiBusySector.Text = "Busiest Sector Within Busiest City This Month" & vbCrLf & vbCrLf & ds9.Tables(0).Rows(0).Item(0).ToString & vbCrLf & ds9.Tables(0).Rows(0).Item(1).ToString & " Delivery"
                    Else
                        tiBusySector.Text = "Busiest Sector Within Busiest City This Month" & vbCrLf & vbCrLf & ds9.Tables(0).Rows(0).Item(0).ToString & vbCrLf & ds9.Tables(0).Rows(0).Item(1).ToString & " Deliveries"

                    End If
                End If

                Dim avgsale As Decimal = Launch.GetAvgSale
                avgsale = FormatCurrency(avgsale, 2)
                tiAvgSale.Text = "Average Delivery This Month" & vbCrLf & vbCrLf & "$" & avgsale

                ' The weather tiles reuse the pattern: Item(0) is shown as the condition and
                ' Item(1) as the number of deliveries recorded under it.
                Dim ds10 As DataSet = Launch.GetWeather24
                If ds10.Tables(0).Rows.Count = 0 Then
                    tiWeather24.Text = "Weather Trend 24 Hrs" & vbCrLf & vbCrLf & "No Conditions Recorded"
                Else
                    If ds10.Tables(0).Rows(0).Item(1) = 1 Then
                        tiWeather24.Text = "Weather Trend 24 Hrs" & vbCrLf & vbCrLf & ds10.Tables(0).Rows(0).Item(0).ToString & vbCrLf & ds10.Tables(0).Rows(0).Item(1).ToString & " Delivery"
                    Else
                        tiWeather24.Text = "Weather Trend 24 Hrs" & vbCrLf & vbCrLf & ds10.Tables(0).Rows(0).Item(0).ToString & vbCrLf & ds10.Tables(0).Rows(0).Item(1).ToString & " Deliveries"

                    End If
                End If

                Dim ds11 As DataSet = Launch.GetWeather7
                If ds11.Tables(0).Rows.Count = 0 Then
                    tiWeather7Day.Text = "Weather Trend Last 7 Days" & vbCrLf & vbCrLf & "No Conditions Recorded"
                Else
                    If ds11.Tables(0).Rows(0).Item(1) = 1 Then
                        tiWeather7Day.Text = "Weather Trend Last 7 Days" & vbCrLf & vbCrLf & ds11.Tables(0).Rows(0).Item(0).ToString & vbCrLf & ds11.Tables(0).Rows(0).Item(1).ToString & " Delivery"
                    Else
                        tiWeather7Day.Text = "Weather Trend Last 7 Days" & vbCrLf & vbCrLf & ds11.Tables(0).Rows(0).Item(0).ToString & vbCrLf & ds11.Tables(0).Rows(0).Item(1).ToString & " Deliveries"

                    End If
                End If

                ' The default cursor is restored only after every tile has been written.
                Me.Cursor = Cursors.Default
            Catch ex As Exception
                ' Tiles are written one after another, so an exception part way through, such as a
                ' DataSet with no tables, leaves the earlier tiles refreshed and the later ones
                ' showing their previous text.
                Me.Cursor = Cursors.Default
                ShowTouchPrompt("Unable To Load Analytics" & Environment.NewLine & Environment.NewLine & "Technical Description: " & ex.Message, "ElroNix", True, "OK", "", False, 0, True)

            End Try
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' The connection test failed, so every tile keeps whatever it showed before this call.
            ShowTouchPrompt("Unable To Establish Connection to Database" & Environment.NewLine & Environment.NewLine & "Technical Description: " & ex.Message, "ElroNix", True, "OK", "", False, 0, True)

            Exit Sub
        End Try
    End Sub
End Class
