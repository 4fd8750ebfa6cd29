' Drives a desk phone through its web servlet by pointing the embedded WebBrowser at URLs built
' from My.Settings, with the username and password placed before the phone address. A 100 ms
' timer, started on load, polls F8 and F9 across the whole system. F8 copies the current
' selection, cleans it into a number and places a call through the configured SIP extension and
' server, while F9 sends the X key. Minimizing moves the form to the tray icon, and every exit
' path ends the whole process.
Imports Microsoft.Win32
Imports System.Windows

Public Class main_form

    ''' <summary>
    ''' Win32 call polled by Timer_Tick; VB's If treats any nonzero result as the key being pressed.
    ''' </summary>
    Public Declare Function GetAsyncKeyState Lib "user32" (ByVal vKey As Integer) As Integer

    Private Sub main_form_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Only minimizing sends the window to the tray; other resizes leave it as it is.
        If WindowState = FormWindowState.Minimized Then
            nfi.Visible = True
            nfi.BalloonTipTitle = "Click 2 Call"
            nfi.BalloonTipText = "Program is still running in tray"
            nfi.ShowBalloonTip(500)
            Me.Hide()
            Me.ShowInTaskbar = False
        End If
    End Sub

    ''' <summary>
    ''' End stops the whole program at once, so the timer and any open settings form go with it.
    ''' </summary>
    Private Sub main_form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        End
    End Sub

    Private Sub main_form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'do a reconnect
        Timer.Interval = 100
        Timer.Start()
        ' The MUTE request on load uses the same credential URL form as every other command.
        WebBrowser.Navigate("http://" & My.Settings.phone_username & ":" & My.Settings.phone_password & "@" & My.Settings.phone_ip & "/servlet?key=MUTE")
        WebBrowser.ScriptErrorsSuppressed = True
    End Sub

    Private Sub ReconnectToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReconnectToolStripMenuItem.Click
        'do a reconnect
        Try
            ' Any exception from Navigate is swallowed, so a bad settings value leaves the form
            ' open.
            WebBrowser.Navigate("http://" & My.Settings.phone_username & ":" & My.Settings.phone_password & "@" & My.Settings.phone_ip & "/servlet?key=MUTE")
        Catch ex As Exception

        End Try

        ' Focus goes back to the number box, so a number can be typed straight after reconnecting.
        txt_number.Select()

    End Sub

    'Show phone settings screen
    Private Sub PhoneSettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PhoneSettingsToolStripMenuItem.Click
        ' The main form is hidden while the phone settings form is shown.
        Me.Hide()
        phone_settings.Show()
    End Sub

    'Show pbx settings screen
    Private Sub PBXSettingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PBXSettingToolStripMenuItem.Click
        Me.Hide()
        pbx_settings.Show()
    End Sub

    'Create email
    Private Sub ContactUsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ContactUsToolStripMenuItem.Click
        System.Diagnostics.Process.Start("mailto:support@company.example?subject=ClickToCall")
    End Sub

    'Show about box
    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        MsgBox("Click to call" & vbCr & "Copyright © Example Company (2016)" & vbCr & "Version 1.1" & vbCr & "For more information please call to 035550100")
    End Sub

    'This sub called every 100ms, check if key pressed
    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer.Tick
        Try
            ' F8 sends Ctrl+C to the foreground window and then reads the clipboard, with the
            ' short sleeps letting the copy land before it is read.
            If GetAsyncKeyState(Keys.F8) Then
                System.Threading.Thread.Sleep(5)
                SendKeys.SendWait("^c")
                System.Threading.Thread.Sleep(5)
                txt_number.Text = My.Computer.Clipboard.GetText

                ' The prefix variants are replaced with 0 before separators are stripped; for
                ' example "+972 (12) 345-67" becomes "0(12)345-67" and then "01234567".
                txt_number.Text = txt_number.Text.Replace("+972 ", "0")
                txt_number.Text = txt_number.Text.Replace("+972-", "0")
                txt_number.Text = txt_number.Text.Replace("+972 -", "0")
                txt_number.Text = txt_number.Text.Replace("+972- ", "0")
                txt_number.Text = txt_number.Text.Replace("+972 - ", "0")
                ' After the prefix step, dashes, plus signs, brackets and spaces are removed, so
                ' only the remaining characters reach the URL.
                txt_number.Text = txt_number.Text.Replace("-", "")
                txt_number.Text = txt_number.Text.Replace("+", "")
                txt_number.Text = txt_number.Text.Replace("(", "")
                txt_number.Text = txt_number.Text.Replace(")", "")
                txt_number.Text = txt_number.Text.Replace(" ", "")
                ' The call URL carries the cleaned number and an outgoing URI joined from the SIP
                ' extension and server settings.
                WebBrowser.Navigate("http://" & My.Settings.phone_username & ":" & My.Settings.phone_password & "@" & My.Settings.phone_ip & "/servlet?key=number=" & txt_number.Text & "&outgoing_uri=" & My.Settings.sip_extension & "@" & My.Settings.sip_server)

                ' The copied text is cleared once the call is sent, so it does not stay on the
                ' clipboard.
                Clipboard.Clear()
            End If
            ' F9 sends the phone's X key, the same request as btn_x.
            If GetAsyncKeyState(Keys.F9) Then
                WebBrowser.Navigate("http://" & My.Settings.phone_username & ":" & My.Settings.phone_password & "@" & My.Settings.phone_ip & "/servlet?key=X")
            End If
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' The menu exit ends the process directly, the same as closing the form.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    'Manually press call button
    Private Sub btn_call_Click(sender As Object, e As EventArgs) Handles btn_call.Click
        ' Sends txt_number as typed, without the cleanup that F8 applies.
        WebBrowser.Navigate("http://" & My.Settings.phone_username & ":" & My.Settings.phone_password & "@" & My.Settings.phone_ip & "/servlet?key=number=" & txt_number.Text & "&outgoing_uri=" & My.Settings.sip_extension & "@" & My.Settings.sip_server)
    End Sub

    ''' <summary>
    ''' Reverses each step taken in main_form_Resize to bring the form back from the tray.
    ''' </summary>
    Private Sub nfi_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles nfi.MouseDoubleClick
        nfi.Visible = False
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Me.ShowInTaskbar = True
    End Sub

    ''' <summary>
    ''' Repeats the tray double-click restore steps.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(sender As Object, e As EventArgs)
        nfi.Visible = False
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Me.ShowInTaskbar = True
    End Sub

    ''' <summary>
    ''' Shows phone settings without hiding this form, unlike the main menu item.
    ''' </summary>
    Private Sub SettingToolStripMenuItem_Click(sender As Object, e As EventArgs)
        phone_settings.Show()
    End Sub

    ''' <summary>
    ''' Ends the process, like the other exit item.
    ''' </summary>
    Private Sub ExitToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem1.Click
        End
    End Sub

    Private Sub btn_x_Click(sender As Object, e As EventArgs) Handles btn_x.Click
        WebBrowser.Navigate("http://" & My.Settings.phone_username & ":" & My.Settings.phone_password & "@" & My.Settings.phone_ip & "/servlet?key=X")
    End Sub
End Class
