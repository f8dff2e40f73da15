' Opens MDI child windows from the main ribbon form's buttons for orders, the order grid,
' analytics, audio configuration, events and settings. The orders, grid, analytics, audio and
' events handlers first call da.TestConnection, and a failure there skips the window and shows a
' database connection prompt. Otherwise the handler shows a wait cursor and asks CheckOpenStatus
' for a window under a fixed name. It brings an existing window forward, or creates one with this
' form as MdiParent and that name. Errors while opening reset the cursor and go to ShowTouchPrompt
' with the exception message.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports GartaVan.ModGlobals
Imports DevExpress.XtraGrid

Partial Public Class FrmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm


    Private Sub BarButtonItemMonOrd_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemMonOrd.ItemClick

        ' The outer Try wraps TestConnection, so a failed connection jumps straight to the
        ' connection prompt before any cursor change or window creation.
        Try
            da.TestConnection()

            Try

                Cursor = Cursors.WaitCursor

                ' This third level exists only to restore the cursor before rethrowing, so the
                ' orders handler reports load failures through the same prompt as the other
                ' handlers.
                Try

                    ' A non-Nothing result means a window with this name is already open, so it is
                    ' focused instead of creating a second copy.
                    Dim tmpfrm As Form = CheckOpenStatus("FrmOrders")

                    If tmpfrm IsNot Nothing Then
                        ' Select gives the child focus and BringToFront raises it above other MDI
                        ' children.
                        tmpfrm.Select()
                        tmpfrm.BringToFront()
                    Else
                        Dim frmChild As New FrmOrders
                        frmChild.MdiParent = Me
                        ' The name must match the string passed to CheckOpenStatus above, or the
                        ' duplicate check would not match this window.
                        frmChild.Name = "FrmOrders"
                        frmChild.Show()
                    End If

                    ' Resetting here covers the success path; without it the wait cursor would
                    ' stay after the window opens.
                    Cursor = Cursors.Default

                Catch ex As Exception
                    ' Failures while opening the orders window restore the cursor and are passed
                    ' on to the "Unable To Load Orders" prompt.
                    Cursor = Cursors.Default
                    Throw
                End Try

            Catch ex As Exception
                Cursor = Cursors.Default
                ' The message is the load label, two line breaks and the exception text.
                ShowTouchPrompt("Unable To Load Orders " & Environment.NewLine & Environment.NewLine & "Technical Description: " & ex.Message, "ElroNix", True, "OK", "", False, 0, True)
            End Try

        Catch ex As Exception
            Cursor = Cursors.Default
            ' Reached when TestConnection throws, or when something escapes the inner handlers.
            ShowTouchPrompt("Unable To Establish Connection to Database" & Environment.NewLine & Environment.NewLine & "Technical Description: " & ex.Message, "ElroNix", True, "OK", "", False, 0, True)
        End Try

    End Sub

    Private Sub BarButtonItemAck_ItemClick(sender As Object, e As ItemClickEventArgs)

    End Sub

    ''' <summary>
    ''' Opens the order grid with the same connection check and reuse-or-create steps, using two Try
    ''' levels instead of three.
    ''' </summary>
    Private Sub BarButtonItemGrid_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGrid.ItemClick

        Try

            da.TestConnection()

            Try

                Cursor = Cursors.WaitCursor

                ' Lookup and creation share the name "FrmOrderGridView"; changing one without the
                ' other breaks reuse of an open grid.
                Dim tmpfrm As Form = CheckOpenStatus("FrmOrderGridView")

                If tmpfrm IsNot Nothing Then
                    tmpfrm.Select()
                    tmpfrm.BringToFront()
                Else
                    Dim frmChild As New FrmOrderGridView
                    frmChild.MdiParent = Me
                    frmChild.Name = "FrmOrderGridView"
                    ' iMethod is assigned before Show, so the value is already set when the grid's
                    ' load and shown handlers run.
                    frmChild.iMethod = 1
                    frmChild.Show()
                End If

                ' The default cursor is restored on both the reuse and create paths.
                Cursor = Cursors.Default

            Catch ex As Exception
                Cursor = Cursors.Default
                ShowTouchPrompt("Unable To Load Deliveries" & Environment.NewLine & Environment.NewLine & "Technical Description: " & ex.Message, "ElroNix", True, "OK", "", False, 0, True)
            End Try

        Catch ex As Exception
            Cursor = Cursors.Default
            ShowTouchPrompt("Unable To Establish Connection to Database" & Environment.NewLine & Environment.NewLine & "Technical Description: " & ex.Message, "ElroNix", True, "OK", "", False, 0, True)
        End Try

    End Sub

    ''' <summary>
    ''' Analytics follows the same pattern: test connection, wait cursor, reuse or create under a
    ''' fixed name.
    ''' </summary>
    Private Sub BarButtonItemAnalytics_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAnalytics.ItemClick


        Try
            da.TestConnection()

            Try

                Cursor = Cursors.WaitCursor

                ' If a window named "FrmAnalyticsSnapIn" exists it is only raised, and no new
                ' instance is built.
                Dim tmpfrm As Form = CheckOpenStatus("FrmAnalyticsSnapIn")

                If tmpfrm IsNot Nothing Then
                    tmpfrm.Select()
                    tmpfrm.BringToFront()
                Else
                    Dim frmChild As New FrmAnalyticsSnapIn
                    frmChild.MdiParent = Me
                    frmChild.Name = "FrmAnalyticsSnapIn"
                    frmChild.Show()
                End If

                Cursor = Cursors.Default

            Catch ex As Exception
                Cursor = Cursors.Default
                ShowTouchPrompt("Unable To Load Analytics" & Environment.NewLine & Environment.NewLine & "Technical Description: " & ex.Message, "ElroNix", True, "OK", "", False, 0, True)
            End Try

        Catch ex As Exception
            Cursor = Cursors.Default
            ShowTouchPrompt("Unable To Establish Connection to Database" & Environment.NewLine & Environment.NewLine & "Technical Description: " & ex.Message, "ElroNix", True, "OK", "", False, 0, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the audio configuration window after the connection check, reusing an open one when
    ''' found.
    ''' </summary>
    Private Sub BarButtonItemAudio_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAudio.ItemClick

        Try

            da.TestConnection()

            Try

                Cursor = Cursors.WaitCursor

                ' The lookup name matches the Name assigned on creation below, which keeps a
                ' single audio window open.
                Dim tmpfrm As Form = CheckOpenStatus("FrmAudioCfg")

                If tmpfrm IsNot Nothing Then
                    tmpfrm.Select()
                    tmpfrm.BringToFront()
                Else
                    Dim frmChild As New FrmAudioCfg
                    frmChild.MdiParent = Me
                    frmChild.Name = "FrmAudioCfg"
                    frmChild.Show()
                End If

                Cursor = Cursors.Default

            Catch ex As Exception
                Cursor = Cursors.Default
                ShowTouchPrompt("Unable To Load Analytics" & Environment.NewLine & Environment.NewLine & "Technical Description: " & ex.Message, "ElroNix", True, "OK", "", False, 0, True)
            End Try

        Catch ex As Exception
            Cursor = Cursors.Default
            ShowTouchPrompt("Unable To Establish Connection to Database" & Environment.NewLine & Environment.NewLine & "Technical Description: " & ex.Message, "ElroNix", True, "OK", "", False, 0, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the events window with the same connection check and reuse-or-create logic.
    ''' </summary>
    Private Sub BarButtonItemEvent_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemEvent.ItemClick

        Try

            da.TestConnection()

            Try

                Cursor = Cursors.WaitCursor

                ' An existing events window is raised rather than duplicated.
                Dim tmpfrm As Form = CheckOpenStatus("FrmEvents")

                If tmpfrm IsNot Nothing Then
                    tmpfrm.Select()
                    tmpfrm.BringToFront()
                Else
                    Dim frmChild As New FrmEvents
                    frmChild.MdiParent = Me
                    frmChild.Name = "FrmEvents"
                    frmChild.Show()
                End If

                Cursor = Cursors.Default

            Catch ex As Exception
                Cursor = Cursors.Default
                ShowTouchPrompt("Unable To Load Events" & Environment.NewLine & Environment.NewLine & "Technical Description: " & ex.Message, "ElroNix", True, "OK", "", False, 0, True)
            End Try

        Catch ex As Exception
            ' Only connection failures, or exceptions from the inner prompt, arrive here.
            Cursor = Cursors.Default
            ShowTouchPrompt("Unable To Establish Connection to Database" & Environment.NewLine & Environment.NewLine & "Technical Description: " & ex.Message, "ElroNix", True, "OK", "", False, 0, True)
        End Try


    End Sub

    ''' <summary>
    ''' Settings opens without a connection test and without setting a wait cursor, so a database
    ''' outage does not block it.
    ''' </summary>
    Private Sub BarButtonItemSettings_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSettings.ItemClick

        Try

            ' The lookup name matches the Name given to a new settings window, so repeated clicks
            ' raise the open one.
            Dim tmpfrm As Form = CheckOpenStatus("FrmSettings")

            If tmpfrm IsNot Nothing Then
                tmpfrm.Select()
                tmpfrm.BringToFront()
            Else
                Dim frmChild As New FrmSettings
                frmChild.MdiParent = Me
                frmChild.Name = "FrmSettings"
                frmChild.Show()
            End If

            ' The cursor is reset even though this handler never sets a wait cursor.
            Cursor = Cursors.Default

        Catch ex As Exception
            Cursor = Cursors.Default
            ' Any failure while finding or creating the settings window is reported with the
            ' exception message.
            ShowTouchPrompt("Unable To Load Settings" & Environment.NewLine & Environment.NewLine & "Technical Description: " & ex.Message, "ElroNix", True, "OK", "", False, 0, True)
        End Try


    End Sub

End Class
