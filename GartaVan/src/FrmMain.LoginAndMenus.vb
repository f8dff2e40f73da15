' Startup, login and menu handling for the main ribbon window, which hosts every other screen as
' an MDI child. On load it fills in missing connection settings, builds the shared MySQL
' connection string and calls Login, which prepares shared data access, loads the single record
' held in cr, opens the analytics child form and then sets the activation caption on the ribbon.
' The menu handlers each open one child window, or bring an existing one forward when it is found
' by Name (and, for the delivery grids, by caption). The globals myConnString, da and cr must be
' set in that order before any handler that reads them runs. Most failures are swallowed after the
' cursor is reset, while connection failures show a touch prompt.
Imports System
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports BusinessObjects
Imports MySql.Data.MySqlClient

Partial Public Class FrmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' WithEvents lets a Handles clause bind to this ribbon button's events.
    ''' </summary>
    Public WithEvents BarButtonItemLockDB As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Scans MdiChildren and returns the first child whose Name equals iForm, or Nothing if none
    ''' matches. Callers create a window only on Nothing. A new child must be given the same Name
    ''' string that is looked up, or every click opens another copy.
    ''' </summary>
    Private Function CheckOpenStatus(ByVal iForm As String) As System.Windows.Forms.Form
        Try
            For Each form As System.Windows.Forms.Form In Me.MdiChildren
                If form.Name = iForm Then
                    Return form
                End If
            Next
            Return Nothing
        Catch ex As System.Exception
            Throw ex
        End Try
    End Function
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call


    End Sub

    ''' <summary>
    ''' Field initializers run before the constructor body and before FrmMain_Load builds
    ''' myConnString, so this connection uses whatever myConnString held at that moment.
    ''' InspectActivation later replaces it with one built on the current string.
    ''' </summary>
    Private conn As New MySqlConnection(myConnString)

    'Required by the Windows Form Designer


    Private Function CreateUserControl(ByVal text As String) As DevExpress.XtraEditors.XtraUserControl

        ' Builds a placeholder control whose Name is the lower-cased text plus "UserControl". For
        ' example, "Orders" gives "ordersUserControl".
        Dim xtraUserControl1 As New DevExpress.XtraEditors.XtraUserControl()
        xtraUserControl1.Name = text.ToLower() & "UserControl"
        xtraUserControl1.Text = text

        Dim label1 As New DevExpress.XtraEditors.LabelControl()
        ' Setting Parent adds the label to the control's Controls collection, so it is shown
        ' without an explicit Controls.Add call.
        label1.Parent = xtraUserControl1
        label1.Appearance.Font = New Font("Tahoma", 25.25F)
        label1.Appearance.ForeColor = Color.Gray
        ' The label fills the whole control and centres its text both ways, so the caption sits in
        ' the middle at any size.
        label1.Dock = DockStyle.Fill
        label1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        label1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        label1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        label1.Text = text

        Return xtraUserControl1
    End Function
    ''' <summary>
    ''' -1 is outside the 0 to 59 range that InspectActivation treats as a grace countdown. While it
    ''' stays -1, the caption is decided by cr.crOS alone.
    ''' </summary>
    Dim graceDays As Integer = -1
    Dim graceclose As Boolean = False
    ''' <summary>
    ''' Each setting that is an empty string gets a default: host localhost, port 3306 and database
    ''' gartavan. The settings are saved after each check.
    ''' </summary>
    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If settings.HostIP = "" Then
                settings.HostIP = "localhost"
            End If
            settings.Save()
            If settings.Port = "" Then
                settings.Port = "3306"
            End If
            settings.Save()
            If settings.Dbase = "" Then
                settings.Dbase = "gartavan"
            End If
            settings.Save()
            ' The string is built from the three settings. Convert Zero Datetime=True makes MySQL
            ' Connector/NET return zero dates as DateTime.MinValue instead of throwing when they
            ' are read.
            myConnString = "Server=" & settings.HostIP & ";" & "Port=" & settings.Port & ";Uid=root;Pwd=YOUR_DB_PASSWORD;Database=" & settings.Dbase & ";Convert Zero Datetime=True"
            activedb = settings.Dbase
        Catch ex As Exception
        End Try
        ' Login sits outside the Try, so its failures go through its own handlers rather than the
        ' empty catch above.
        Login()
    End Sub
    Private Sub Login()
        Try
            ' Data access must be initialised with the string from FrmMain_Load before
            ' TestConnection. The outer Try catches only MySqlException, which skips
            ' InspectActivation. Other exception types from these lines or from InspectActivation
            ' leave this method.
            ModGlobals.InitializeDataAccess(ModGlobals.myConnString)
            da.TestConnection()
            cr = New ClsCR(myConnString)
            ' GetSingleItem returns the record to use, and cr is replaced with that result.
            cr = cr.GetSingleItem
            Try
                Dim runO As Boolean = True
                ' An empty crLastOCheck is skipped because CDate cannot convert it. runO becomes
                ' False only when the stored value parses to today's date.
                If cr.crLastOCheck <> "" Then
                    If CDate(cr.crLastOCheck).Date = Now.Date Then
                        runO = False
                    End If
                End If
                Dim chkActive As System.Windows.Forms.Form
                ' Reuses an analytics window that is already open, so a second login does not add
                ' a duplicate.
                chkActive = CheckOpenStatus("FrmAnalyticsSnapIn")
                If chkActive IsNot Nothing Then
                    chkActive.Select()
                    chkActive.BringToFront()
                Else
                    Dim AnalyticsSnapIn As New FrmAnalyticsSnapIn
                    AnalyticsSnapIn.MdiParent = Me
                    AnalyticsSnapIn.Name = "FrmAnalyticsSnapIn"
                    With AnalyticsSnapIn
                        .Show()
                    End With
                End If
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                ' The inner catch reports the error but does not leave the method, so
                ' InspectActivation below still runs after a failure here.
                ShowTouchPrompt("ElroNixSQL Server Connection was Established but a Login Error Has Occured" & System.Environment.NewLine & System.Environment.NewLine & "Technical Description: " & ex.Message, "System Login Failure", True, "OK", "", False, 0, True)
                Me.Show()
            End Try
            InspectActivation()
        Catch ex2 As MySqlException
            Me.Cursor = Cursors.Default
            ShowTouchPrompt("Unable To Establish Connection to Database" & System.Environment.NewLine & System.Environment.NewLine & "Technical Description: " & ex2.Message, "ElroNix", True, "OK", "", False, 0, True)
            Me.Show()
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Tests the connection again, replaces conn and reloads cr before choosing the RegMessage
    ''' caption.
    ''' </summary>
    Private Sub InspectActivation()
        Try
            da.TestConnection()
            conn = New MySqlConnection(myConnString)
            Try
                cr = New ClsCR(myConnString)
                cr = cr.GetSingleItem
                ' For graceDays from 0 to 59 the caption is a bold dark-red countdown. At 0 it
                ' says the period ends today, at 1 it uses the singular DAY, and for 12 it reads
                ' "YOU HAVE 12 DAYS".
                If graceDays >= 0 And graceDays < 60 Then
                    RegMessage.ItemAppearance.Normal.Font = New Font("Arial", 9, FontStyle.Bold)
                    RegMessage.ItemAppearance.Normal.ForeColor = Color.DarkRed
                    If graceDays = 0 Then
                        RegMessage.Caption = "ELRONIX REQUIRES PRODUCT ACTIVATION IN ORDER TO KEEP RUNNING: YOUR GRACE PERIOD ENDS TODAY. CONTACT YOUR ELRONIX REPRESENTATIVE TO OBTAIN AN ACTIVATION CODE."
                    ElseIf graceDays = 1 Then
                        RegMessage.Caption = "ELRONIX REQUIRES PRODUCT ACTIVATION IN ORDER TO KEEP RUNNING: YOU HAVE " & graceDays.ToString & " DAY TO CONTACT YOUR ELRONIX REPRESENTATIVE TO OBTAIN AN ACTIVATION CODE."
                    Else
                        RegMessage.Caption = "ELRONIX REQUIRES PRODUCT ACTIVATION IN ORDER TO KEEP RUNNING: YOU HAVE " & graceDays.ToString & " DAYS TO CONTACT YOUR ELRONIX REPRESENTATIVE TO OBTAIN AN ACTIVATION CODE."
                    End If
                Else
                    ' Outside the countdown, only crOS equal to "A" shows the plain black "Product
                    ' Activated". Any other value, including empty, shows the dark-red notice.
                    If cr.crOS = "A" Then
                        RegMessage.ItemAppearance.Normal.Font = New Font("Arial", 9, FontStyle.Regular)
                        RegMessage.ItemAppearance.Normal.ForeColor = Color.Black
                        RegMessage.Caption = "Product Activated"
                    Else
                        RegMessage.ItemAppearance.Normal.Font = New Font("Arial", 9, FontStyle.Bold)
                        RegMessage.ItemAppearance.Normal.ForeColor = Color.DarkRed
                        RegMessage.Caption = "PRODUCT ACTIVATION REQUIRED"
                    End If
                End If
                ' The bar item is made visible only after its caption is set. An exception earlier
                ' in the inner Try leaves its visibility unchanged and shows no prompt.
                RegMessage.Visibility = BarItemVisibility.Always
            Catch ex As Exception
                Me.Cursor = Cursors.Default
            End Try
        Catch ex2 As Exception
            Me.Cursor = Cursors.Default
            ShowTouchPrompt("Unable To Establish Connection to Database" & System.Environment.NewLine & System.Environment.NewLine & "Technical Description: " & ex2.Message, "ElroNix", True, "OK", "", False, 0, True)
        End Try
    End Sub
    Private Sub BarButtonItemBackup_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemBackup.ItemClick
        Try
            Dim chkActive As System.Windows.Forms.Form
            chkActive = CheckOpenStatus("FrmFileMdiDBK")
            If chkActive IsNot Nothing Then
                chkActive.Select()
                chkActive.BringToFront()
            Else
                Dim window As New FrmFileMdiDBK
                window.MdiParent = Me
                window.Name = "FrmFileMdiDBK"
                With window
                    ' res is set before Show, so it is already in place when the form's Load runs.
                    .res = False
                    .Show()
                End With
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub BarButtonItemDC_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDC.ItemClick
        Try
            da.TestConnection()
            Try
                Me.Cursor = Cursors.WaitCursor
                ' The record is reloaded so the company name in the verification window is
                ' current. A failure here shows the failure window below.
                cr = New ClsCR(myConnString)
                cr = cr.GetSingleItem()
                Dim lblVerify As String = "Data Connection Verified"
                Dim lblCo As String = cr.crNameEdit
                Dim lblDatabase As String = "Database: " & settings.Dbase
                Dim lblServer As String = "Server: " & settings.HostIP
                ' The label strings are built before the lookup. If the window is already open
                ' they are discarded, and the existing window keeps the labels from when it was
                ' created.
                Try
                    Dim chkActive As System.Windows.Forms.Form
                    chkActive = CheckOpenStatus("FrmFileMdiDC")
                    If chkActive IsNot Nothing Then
                        chkActive.Select()
                        chkActive.BringToFront()
                    Else
                        Dim window As New FrmFileMdiDC
                        window.MdiParent = Me
                        window.Name = "FrmFileMdiDC"
                        With window
                            .lblVerify.Text = lblVerify
                            .lblCo.Text = lblCo
                            .lblDatabase.Text = lblDatabase
                            .lblServer.Text = lblServer
                            .PanelVerify.Visible = True
                            .Show()
                        End With
                    End If
                    Me.Cursor = Cursors.Default
                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                End Try
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                ShowTouchPrompt("Unable To Verify Connection" & System.Environment.NewLine & System.Environment.NewLine & "Technical Description: " & ex.Message, "ElroNix", True, "OK", "", False, 0, True)
                ' This window is given no Name, so a later lookup for FrmFileMdiDC does not find
                ' it, and the next successful check opens its own window. Its lblCo label is left
                ' as designed.
                Dim window1 As New FrmFileMdiDC
                window1.lblVerify.Text = "Unable To Verify Connection"
                window1.lblDatabase.Text = "Check Network Connection"
                window1.lblServer.Text = "Check Connection to the ElroNixSQL server"
                window1.PanelVerify.Visible = True
                window1.MdiParent = Me
                window1.Show()
            End Try
        Catch ex2 As Exception
            Me.Cursor = Cursors.Default
            ShowTouchPrompt("Unable To Establish Connection to Database" & System.Environment.NewLine & System.Environment.NewLine & "Technical Description: " & ex2.Message, "ElroNix", True, "OK", "", False, 0, True)
        End Try
    End Sub
    Private Sub BarButtonItemEml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemEml.ItemClick
        Try
            Dim chkActive As System.Windows.Forms.Form
            ' The lookup string must match the Name set below exactly, including the lower-case
            ' first letter.
            chkActive = CheckOpenStatus("frmEml")
            If chkActive IsNot Nothing Then
                chkActive.Select()
                chkActive.BringToFront()
            Else
                Dim window As New FrmEml
                window.MdiParent = Me
                window.Name = "frmEml"
                With window
                    .Show()
                End With
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default

        End Try
    End Sub
    Private Sub BarButtonItemSupport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSupport.ItemClick
        Try
            Dim chkActive As System.Windows.Forms.Form
            ' As with the e-mail window, the lookup and the assigned Name must stay the same
            ' string, "frmTS".
            chkActive = CheckOpenStatus("frmTS")
            If chkActive IsNot Nothing Then
                chkActive.Select()
                chkActive.BringToFront()
            Else
                Dim window As New FrmTS
                window.MdiParent = Me
                window.Name = "frmTS"
                With window
                    .Show()
                End With
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default

        End Try
    End Sub
    Private Sub BarButtonItemExit_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemExit.ItemClick
        ' Closing the main window closes its MDI children. Application.Exit then ends the message
        ' loop for any other open forms.
        Me.Close()
        Application.Exit()
    End Sub
    Private Sub BBIDashOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BBIDashOpen.ItemClick
        Try
            Dim chkActive As System.Windows.Forms.Form
            ' All four delivery grids share the Name "FrmOrderGridView" and are told apart only by
            ' their caption, so the lookup asks for both: a grid of another kind opened earlier
            ' does not hide this one.
            chkActive = MdiChildren.FirstOrDefault(Function(f) f.Name = "FrmOrderGridView" And f.Text = "Delivery Monitoring: Grid View - Open Deliveries")
            If chkActive IsNot Nothing Then
                If chkActive.Text = "Delivery Monitoring: Grid View - Open Deliveries" Then
                    chkActive.Select()
                    chkActive.BringToFront()
                Else
                    Dim window As New FrmOrderGridView
                    window.MdiParent = Me
                    window.Name = "FrmOrderGridView"
                    With window
                        ' iMethod selects which deliveries the grid loads. The four handlers pair
                        ' 1 with Open, 2 with Cancelled, 3 with Closed and 4 with Flagged, and
                        ' each sets a matching caption.
                        .iMethod = 1
                        .Text = "Delivery Monitoring: Grid View - Open Deliveries"
                        .Show()
                    End With
                End If
            Else
                ' iMethod and Text are set before Show, so the grid's Load sees both. The caption
                ' must stay identical to the lookup string above, or reopening creates duplicates.
                Dim window As New FrmOrderGridView
                window.MdiParent = Me
                window.Name = "FrmOrderGridView"
                With window
                    .iMethod = 1
                    .Text = "Delivery Monitoring: Grid View - Open Deliveries"
                    .Show()
                End With
            End If
            ' The cursor is reset on success and on failure, because the catch below swallows the
            ' exception.
            Me.Cursor = Cursors.Default
        Catch ex2 As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub BBIDashCancel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BBIDashCancel.ItemClick
        Try
            Dim chkActive As System.Windows.Forms.Form
            ' Matches on Name and the Cancelled caption, so an open Open, Closed or Flagged grid
            ' does not stop a Cancelled grid from opening.
            chkActive = MdiChildren.FirstOrDefault(Function(f) f.Name = "FrmOrderGridView" And f.Text = "Delivery Monitoring: Grid View - Cancelled Deliveries")
            If chkActive IsNot Nothing Then
                If chkActive.Text = "Delivery Monitoring: Grid View - Cancelled Deliveries" Then
                    chkActive.Select()
                    chkActive.BringToFront()
                Else
                    Dim window As New FrmOrderGridView
                    window.MdiParent = Me
                    window.Name = "FrmOrderGridView"
                    With window
                        .iMethod = 2
                        .Text = "Delivery Monitoring: Grid View - Cancelled Deliveries"
                        .Show()
                    End With
                End If
            Else
                ' Creates the Cancelled grid with iMethod 2. The caption set here is what the
                ' lookup above looks for on the next click.
                Dim window As New FrmOrderGridView
                window.MdiParent = Me
                window.Name = "FrmOrderGridView"
                With window
                    .iMethod = 2
                    .Text = "Delivery Monitoring: Grid View - Cancelled Deliveries"
                    .Show()
                End With
            End If
            Me.Cursor = Cursors.Default
        Catch ex2 As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub BBIDashClosed_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BBIDashClosed.ItemClick
        Try
            Dim chkActive As System.Windows.Forms.Form
            ' Matches on Name and the Closed caption, keeping one Closed grid while the other
            ' delivery grids can be open as well.
            chkActive = MdiChildren.FirstOrDefault(Function(f) f.Name = "FrmOrderGridView" And f.Text = "Delivery Monitoring: Grid View - Closed Deliveries")
            If chkActive IsNot Nothing Then
                If chkActive.Text = "Delivery Monitoring: Grid View - Closed Deliveries" Then
                    chkActive.Select()
                    chkActive.BringToFront()
                Else
                    Dim window As New FrmOrderGridView
                    window.MdiParent = Me
                    window.Name = "FrmOrderGridView"
                    With window
                        .iMethod = 3
                        .Text = "Delivery Monitoring: Grid View - Closed Deliveries"
                        .Show()
                    End With
                End If
            Else
                ' Creates the Closed grid with iMethod 3. The caption set here is what the lookup
                ' above looks for on the next click.
                Dim window As New FrmOrderGridView
                window.MdiParent = Me
                window.Name = "FrmOrderGridView"
                With window
                    .iMethod = 3
                    .Text = "Delivery Monitoring: Grid View - Closed Deliveries"
                    .Show()
                End With
            End If
            Me.Cursor = Cursors.Default
        Catch ex2 As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub BBIDashFlag_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BBIDashFlag.ItemClick
        Try
            Dim chkActive As System.Windows.Forms.Form
            ' Matches on Name and the Flagged caption, keeping one Flagged grid while the other
            ' delivery grids can be open as well.
            chkActive = MdiChildren.FirstOrDefault(Function(f) f.Name = "FrmOrderGridView" And f.Text = "Delivery Monitoring: Grid View - Flagged Deliveries")
            If chkActive IsNot Nothing Then
                If chkActive.Text = "Delivery Monitoring: Grid View - Flagged Deliveries" Then
                    chkActive.Select()
                    chkActive.BringToFront()
                Else
                    Dim window As New FrmOrderGridView
                    window.MdiParent = Me
                    window.Name = "FrmOrderGridView"
                    With window
                        .iMethod = 4
                        .Text = "Delivery Monitoring: Grid View - Flagged Deliveries"
                        .Show()
                    End With
                End If
            Else
                ' Creates the Flagged grid with iMethod 4. Its caption must match the lookup
                ' string exactly for reuse to work.
                Dim window As New FrmOrderGridView
                window.MdiParent = Me
                window.Name = "FrmOrderGridView"
                With window
                    .iMethod = 4
                    .Text = "Delivery Monitoring: Grid View - Flagged Deliveries"
                    .Show()
                End With
            End If
            ' The cursor is reset on both paths, and any error from opening the grid is swallowed
            ' without a prompt.
            Me.Cursor = Cursors.Default
        Catch ex2 As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
