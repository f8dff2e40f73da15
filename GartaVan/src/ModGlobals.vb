' Holds process-wide state (user, connection string, data access objects, settings) and shared
' helpers for the forms. ShowTouchPrompt builds and sizes a FrmTouchPrompts dialog and returns its
' dialog result. InitializeDataAccess fills da, which callers need before using it. GetCardNO
' splits a card string into two digit runs.
Imports DataLayer
Imports BusinessObjects
Imports System.Data.SqlClient


Module ModGlobals
    Public Usr As String
    Public Sta As String
    Public LogID As String
    Public myConnString As String
    Public securityCode As Integer
    Public da As DataLayer.DataAccess
    Public da3 As DataLayer.DataAccess
    Public SystemLive As Boolean
    Public ReadOnly settings As My.MySettings = My.MySettings.Default
    Public Initalized As Boolean = False
    Public stid As String
    Public activedb As String

    Public RTCon As String


    ''' <summary>
    ''' Returns whatever ShowDialog returns, so callers compare it against DialogResult values; id
    ''' is passed to the form through pID.
    ''' </summary>
    Public Function ShowTouchPrompt(ByVal message As String, header As String, keyboard As Boolean, b1Text As String, b2Text As String, b2Enabled As Boolean, id As Integer, TechMsg As Boolean)
        Dim f As New FrmTouchPrompts
        f.Lbl.Text = message
        f.Text = header
        ' Every branch gives a 326-wide label and puts OK at x 94 and Cancel at x 172; keyboard
        ' mode uses 28-high buttons, otherwise 50, and TechMsg moves the buttons down to fit a
        ' taller label.
        If keyboard = True And TechMsg = False Then
            f.Height = 120
            f.Lbl.Size = New Size(378 - 52, 42)
            f.CmdOK.Location = New Size(146 - 52, 53)
            f.CmdOK.Size = New Size(75, 28)
            f.CmdCancel.Location = New Size(224 - 52, 53)
            f.CmdCancel.Size = New Size(75, 28)
        ElseIf keyboard = True And TechMsg = True Then
            f.Height = 196
            f.Lbl.Size = New Size(378 - 52, 120)
            f.CmdOK.Location = New Size(146 - 52, 130)
            f.CmdOK.Size = New Size(75, 28)
            f.CmdCancel.Location = New Size(224 - 52, 130)
            f.CmdCancel.Size = New Size(75, 28)
        ElseIf keyboard = False And TechMsg = False Then
            f.Height = 140
            f.Lbl.Size = New Size(378 - 52, 42)
            f.CmdOK.Location = New Size(146 - 52, 53)
            f.CmdOK.Size = New Size(75, 50)
            f.CmdCancel.Location = New Size(224 - 52, 53)
            f.CmdCancel.Size = New Size(75, 50)
        ElseIf keyboard = False And TechMsg = True Then
            f.Height = 196
            f.Lbl.Size = New Size(378 - 52, 100)
            f.CmdOK.Location = New Size(146 - 52, 110)
            f.CmdOK.Size = New Size(75, 50)
            f.CmdCancel.Location = New Size(224 - 52, 110)
            f.CmdCancel.Size = New Size(75, 50)
        End If
        ' With one button, OK moves to x 133 and Cancel is hidden.
        If b2Enabled = False Then
            f.CmdOK.Left = 133
        End If
        f.CmdOK.Text = b1Text
        f.CmdCancel.Text = b2Text
        f.pID = id
        f.CmdCancel.Visible = b2Enabled
        Return f.ShowDialog()
    End Function

    ''' <summary>
    ''' da is set only after ClsSC.InitializeConnection has run with connString; da3 is not assigned
    ''' here.
    ''' </summary>
    Public Sub InitializeDataAccess(connString As String)
        ClsSC.InitializeConnection(connString)
        da = ClsSC.RetrieveConnection
    End Sub


    ''' <summary>
    ''' Centers the form in the primary screen's working area without resizing it: a 1920x1040 area
    ''' and a 400x200 form give Left 760, Top 420.
    ''' </summary>
    Public Sub ExpandForm(ByVal frm As Form)
        Dim workingRectangle As Rectangle = Screen.PrimaryScreen.WorkingArea
        frm.Top = CInt(workingRectangle.Height / 2 - frm.Height / 2)
        frm.Left = CInt(workingRectangle.Width / 2 - frm.Width / 2)
    End Sub
    ''' <summary>
    ''' Needs at least one row, since it selects column 0 of the last row and then enters edit mode.
    ''' </summary>
    Private Sub RefreshDGV(ByVal dgv As DataGridView)
        dgv.CurrentCell = dgv(0, dgv.Rows.Count - 1) : dgv.BeginEdit(False)
    End Sub

    ''' <summary>
    ''' The first non-digit starts PN, the second switches to SN, the third is passed over and the
    ''' fourth stops the scan. Digits before the first non-digit are dropped; "%123=456?" gives
    ''' {"123","456"}.
    ''' </summary>
    Public Function GetCardNO(ByVal str As String) As String()
        Dim strOut(1) As String, PN As String = "", SN As String = ""
        Dim pnF As Boolean = False, snF As Boolean = False, Rendered As Boolean = False
        For Each i As Char In str
            If IsNumeric(i) Then
                If pnF Then
                    If snF Then
                        SN &= i
                    Else
                        PN &= i
                    End If

                End If
            Else
                If pnF Then
                    If snF Then
                        If Rendered = True Then
                            Exit For
                        Else
                            Rendered = True
                        End If
                    Else
                        snF = True
                    End If
                Else
                    pnF = True
                End If
            End If
        Next
        ' An empty run becomes "0", so both elements are always filled.
        If PN = "" Then
            strOut(0) = "0"
        Else
            strOut(0) = PN
        End If
        If SN = "" Then
            strOut(1) = "0"
        Else
            strOut(1) = SN
        End If
        Return strOut
    End Function

End Module
