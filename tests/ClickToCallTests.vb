<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives the program's own forms under Xvfb, with the phone stand-in (stubs/phone) listening on
' loopback. The forms are the program's default instances, shared by every test, as in the program.
Public Class ClickToCallTests
    Implements IClassFixture(Of Phone)

    ''' <summary>
    ''' The one fixture instance that xUnit shares across this class; its Actions list keeps growing
    ''' from test to test, so each test notes its count before acting and compares only what comes
    ''' after.
    ''' </summary>
    Private ReadOnly phone As Phone

    Public Sub New(phone As Phone)
        Me.phone = phone
    End Sub

    Private Shared ReadOnly Property Settings As Click_2_call.My.MySettings
        Get
            Return Click_2_call.My.MySettings.Default
        End Get
    End Property

    ' The main window as the program shows it; its Load sends the first request of the run.
    Private Function MainForm() As Click_2_call.main_form
        ' The same default instance on every call: the first Show runs Load, which sends MUTE, and
        ' later calls reuse the window already shown.
        Dim form = Click_2_call.My.MyProject.Forms.main_form
        If Not form.Visible Then form.Show()
        Pump(Function() form.Visible)
        Return form
    End Function

    ''' <summary>
    ''' Runs the message loop until the condition holds or 5 seconds pass, and returns quietly
    ''' either way, so a timeout shows up only when the caller's next assertion fails.
    ''' </summary>
    Private Shared Sub Pump(done As Func(Of Boolean))
        Dim watch = Stopwatch.StartNew()
        Do Until done() OrElse watch.ElapsedMilliseconds > 5000
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ' The next action that the phone prints after the first `seen` of them.
    Private Function ActionAfter(seen As Integer) As String
        ' For example, with seen = 3 and four actions printed, this returns Actions(3); if none
        ' arrives in time it returns "nothing", so the assertion names what is missing.
        Pump(Function() phone.Actions.Count > seen)
        Return If(phone.Actions.Count > seen, phone.Actions(seen), "nothing")
    End Function

    Private Shared Sub Xdotool(args As String)
        ' Waits for xdotool to exit so the key event has reached the X server before the test
        ' pumps messages.
        Process.Start("xdotool", args).WaitForExit()
    End Sub

    <Fact>
    Public Sub Start_shows_the_menus_and_sends_mute()
        Dim form = MainForm()
        Assert.Equal("Action|Configuration|Help|Exit",
                     String.Join("|", From item As ToolStripItem In form.MenuStrip1.Items Select item.Text))
        Assert.Equal("Call", form.btn_call.Text)
        ' Index 0 is the first action of the whole run, which is the Load's MUTE whichever test
        ' shows the window first.
        Assert.Equal("key=MUTE", ActionAfter(0))
    End Sub

    <Fact>
    Public Sub Call_sends_the_typed_number_with_extension_at_server()
        Dim form = MainForm()
        Dim seen = phone.Actions.Count
        form.txt_number.Text = "035550199"
        form.btn_call.PerformClick()
        ' The part after the number is the fixture's sip_extension and sip_server joined by "@".
        Assert.Equal("key=number=035550199&outgoing_uri=101@pbx.example", ActionAfter(seen))
    End Sub

    <Fact>
    Public Sub X_button_sends_X()
        Dim form = MainForm()
        Dim seen = phone.Actions.Count
        form.btn_x.PerformClick()
        Assert.Equal("key=X", ActionAfter(seen))
    End Sub

    <Fact>
    Public Sub Reconnect_sends_mute_and_returns_to_the_number_box()
        Dim form = MainForm()
        Dim seen = phone.Actions.Count
        ' Focus starts on a button so that the check below shows Reconnect moving it back to the
        ' number box.
        form.btn_call.Select()
        form.ReconnectToolStripMenuItem.PerformClick()
        Assert.Equal("key=MUTE", ActionAfter(seen))
        Assert.Same(form.txt_number, form.ActiveControl)
    End Sub

    <Fact>
    Public Sub F8_dials_the_clipboard_in_local_form_and_clears_it()
        Dim form = MainForm()
        Dim seen = phone.Actions.Count
        ' Mono's SendKeys sends F8's Ctrl+C to this window's focused control, where the number box
        ' would copy its own text over the clipboard: the focus is on a button, with nothing to copy.
        form.btn_x.Select()
        Clipboard.SetText("+972-3-555-1234")
        ' The key is held while messages are pumped until the number box shows the local form, and
        ' only then released.
        Xdotool("keydown F8")
        Pump(Function() form.txt_number.Text = "035551234")
        Xdotool("keyup F8")
        Assert.Equal("key=number=035551234&outgoing_uri=101@pbx.example", ActionAfter(seen))
        Assert.Equal("035551234", form.txt_number.Text)
        ' After dialling, the clipboard is left empty.
        Assert.False(Clipboard.ContainsText())
    End Sub

    <Fact>
    Public Sub F9_sends_X()
        MainForm()
        Dim seen = phone.Actions.Count
        Xdotool("keydown F9")
        Pump(Function() phone.Actions.Count > seen)
        Xdotool("keyup F9")
        Assert.Equal("key=X", ActionAfter(seen))
    End Sub

    <Fact>
    Public Sub Phone_settings_update_stores_and_saves_close_leaves_them()
        ' The dialog's default instance is taken first so that Pump can watch it become visible.
        Dim form = Click_2_call.My.MyProject.Forms.phone_settings
        MainForm().PhoneSettingsToolStripMenuItem.PerformClick()
        Pump(Function() form.Visible)
        form.txt_username.Text = "someone"
        form.btn_close.PerformClick()
        ' Close discards the typed "someone", so the stored username stays the fixture's "admin".
        Assert.Equal("admin", Settings.phone_username)
        Assert.True(MainForm().Visible)

        MainForm().PhoneSettingsToolStripMenuItem.PerformClick()
        form.txt_username.Text = "admin"
        ' The in-memory values are overwritten, and Reload below reads back what was saved, so the
        ' assertion passes only if Update both copied the form's fields into the settings and
        ' saved them.
        Settings.phone_ip = "unsaved"
        Settings.phone_username = "unsaved"
        Settings.phone_password = "unsaved"
        form.btn_update.PerformClick()
        Settings.Reload()
        Assert.Equal(phone.Address & "|admin|secret", Settings.phone_ip & "|" & Settings.phone_username & "|" & Settings.phone_password)
        Assert.False(form.Visible)
    End Sub

    <Fact>
    Public Sub Pbx_setting_update_stores_and_saves_close_leaves_them()
        Dim form = Click_2_call.My.MyProject.Forms.pbx_settings
        MainForm().PBXSettingToolStripMenuItem.PerformClick()
        Pump(Function() form.Visible)
        Assert.Equal("pbx.example", form.txt_sip_server.Text)
        form.txt_sip_extension.Text = "999"
        form.btn_close.PerformClick()
        Assert.Equal("101", Settings.sip_extension)

        MainForm().PBXSettingToolStripMenuItem.PerformClick()
        form.txt_sip_extension.Text = "101"
        ' As with the phone settings, Reload shows whether Update saved the form's values over
        ' these.
        Settings.sip_extension = "unsaved"
        Settings.sip_server = "unsaved"
        form.btn_update.PerformClick()
        Settings.Reload()
        Assert.Equal("101@pbx.example", Settings.sip_extension & "@" & Settings.sip_server)
        Assert.True(MainForm().Visible)
    End Sub

    <Fact>
    Public Sub Minimising_hides_to_the_tray_and_double_click_restores()
        Dim form = MainForm()
        form.WindowState = FormWindowState.Minimized
        Pump(Function() Not form.Visible)
        Assert.False(form.Visible)
        Assert.True(form.nfi.Visible)

        ' The tray icon raises its MouseDoubleClick event, as a double-click on it does.
        GetType(NotifyIcon).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(form.nfi, {New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
        Pump(Function() form.Visible)
        Assert.True(form.Visible)
        Assert.Equal(FormWindowState.Normal, form.WindowState)
        Assert.False(form.nfi.Visible)
    End Sub
End Class

' Starts the phone stand-in on a free loopback port and points the program's settings at it.
Public Class Phone
    Implements IDisposable

    Public ReadOnly Actions As New List(Of String)
    Public ReadOnly Address As String
    Private ReadOnly process As Process

    Public Sub New()
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Address = "127.0.0.1:" & port
        Dim start As New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "phone.exe") & """ 127.0.0.1 " & port & " admin secret")
        start.UseShellExecute = False
        start.RedirectStandardOutput = True
        process = Process.Start(start)
        AddHandler process.OutputDataReceived, Sub(sender, e)
                                                   If e.Data IsNot Nothing Then SyncLock Actions : Actions.Add(e.Data) : End SyncLock
                                               End Sub
        process.BeginOutputReadLine()
        ' Waits up to 10 seconds for the "phone listening" line, then clears it so that Actions
        ' holds only refused and servlet lines.
        Threading.SpinWait.SpinUntil(Function() Actions.Count > 0, 10000)
        Actions.Clear()

        ' Set in memory only; nothing here saves them.
        Dim settings = Click_2_call.My.MySettings.Default
        settings.phone_ip = Address
        settings.phone_username = "admin"
        settings.phone_password = "secret"
        settings.sip_extension = "101"
        settings.sip_server = "pbx.example"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        process.Kill()
    End Sub
End Class
