Imports MySql.Data.MySqlClient

<Assembly: Apartment(Threading.ApartmentState.STA)>

''' <summary>
''' The test database (gartavan_test on the start command's server, loaded fresh by
''' scripts/test.sh) and the store's one on 3307.
''' </summary>
Public Module TestDb
    Public ReadOnly DbName As String = If(Environment.GetEnvironmentVariable("GARTAVAN_TEST_DB"), "gartavan_test")
    Public ReadOnly ConnString As String = "Server=127.0.0.1;Port=3306;Uid=root;Pwd=YOUR_DB_PASSWORD;Database=" & DbName & ";Convert Zero Datetime=True"
    Public ReadOnly StoreConnString As String = "Server=127.0.0.1;Port=3307;Uid=root;Pwd=<password>;Database=" & DbName & ";Convert Zero Datetime=True"

    ''' <summary>Points the program's settings and globals at the test database.</summary>
    Public Sub UseTestDatabase(Optional port As String = "3306")
        Dim s = GartaVan.My.MySettings.Default
        s.HostIP = "127.0.0.1" : s.Port = port : s.Dbase = DbName
        GartaVan.ModGlobals.myConnString = ConnString
        GartaVan.ModGlobals.InitializeDataAccess(ConnString)
    End Sub

    ''' <summary>Runs sql, its values bound to @p0, @p1, ...; returns the first cell.</summary>
    Public Function Exec(sql As String, Optional conn As String = Nothing, Optional values As Object() = Nothing) As Object
        Using c As New MySqlConnection(If(conn, ConnString))
            c.Open()
            Dim cmd As New MySqlCommand(sql, c)
            For i = 0 To If(values?.Length, 0) - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>Clicks the ribbon button with this caption as a person would: its tab first.</summary>
    Public Sub ClickRibbon(f As Form, caption As String)
        Dim b = AllControls(f).OfType(Of Button).First(Function(c) c.Text = caption)
        Dim tab = b.Parent
        Do Until TypeOf tab Is TabPage
            tab = tab.Parent
        Loop
        DirectCast(tab.Parent, TabControl).SelectedTab = DirectCast(tab, TabPage)
        Pump(2)
        b.PerformClick()
        Pump()
    End Sub

    Public Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    ''' <summary>A silent 8 kHz mono 8-bit .wav of that many samples in the temp folder; returns its path.</summary>
    Public Function WriteWav(name As String, samples As Integer) As String
        Dim wav = IO.Path.Combine(IO.Path.GetTempPath(), name)
        Using w As New IO.BinaryWriter(IO.File.Create(wav))
            w.Write("RIFF".ToCharArray()) : w.Write(36 + samples) : w.Write("WAVEfmt ".ToCharArray()) : w.Write(16)
            w.Write(CShort(1)) : w.Write(CShort(1)) : w.Write(8000) : w.Write(8000) : w.Write(CShort(1)) : w.Write(CShort(8))
            w.Write("data".ToCharArray()) : w.Write(samples) : w.Write(New Byte(samples - 1) {})
        End Using
        Return wav
    End Function

    ''' <summary>Lets shown forms run their pending events.</summary>
    Public Sub Pump(Optional times As Integer = 20)
        For i = 1 To times
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Next
    End Sub
End Module

''' <summary>
''' Answers modal dialogs while a test runs: each modal form seen is handed to the action (by
''' default its prompt text is kept and it is closed).
''' </summary>
Public Class DialogAnswerer
    Implements IDisposable
    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly answer As Action(Of Form)
    Private WithEvents timer As New Timer With {.Interval = 50}

    Public Sub New(Optional answer As Action(Of Form) = Nothing)
        Me.answer = If(answer, Sub(f) f.Close())
        timer.Start()
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs) Handles timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal AndAlso f.Visible AndAlso Not f.IsDisposed Then
                Dim p = TryCast(f, FrmTouchPrompts)
                Seen.Add(If(p IsNot Nothing, p.Lbl.Text, f.Name))
                answer(f)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Stop()
    End Sub
End Class
