''' <summary>
''' Mirrors the phone's IP, username and password between text boxes and application settings,
''' filling the boxes on load and saving them on update.
''' </summary>
Public Class phone_settings
    Private Sub phone_settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txt_ip.Text = My.Settings.phone_ip
        txt_username.Text = My.Settings.phone_username
        txt_password.Text = My.Settings.phone_password
    End Sub

    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        ' Unsaved edits stay in the boxes, because Load does not refill them when this hidden form
        ' is shown again.
        Me.Hide()
        main_form.Show()
    End Sub

    Private Sub btn_update_Click(sender As Object, e As EventArgs) Handles btn_update.Click
        My.Settings.phone_ip = txt_ip.Text
        My.Settings.phone_username = txt_username.Text
        My.Settings.phone_password = txt_password.Text
        ' Save persists the assigned values so that later runs load them.
        My.Settings.Save()

        Me.Hide()
        main_form.Show()
    End Sub

End Class
