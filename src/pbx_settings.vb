''' <summary>
''' Mirrors the SIP extension and server between text boxes and application settings, filling the
''' boxes on load and saving them on update.
''' </summary>
Public Class pbx_settings
    Private Sub pbx_settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txt_sip_extension.Text = My.Settings.sip_extension
        txt_sip_server.Text = My.Settings.sip_server
    End Sub

    Private Sub btn_update_Click(sender As Object, e As EventArgs) Handles btn_update.Click
        My.Settings.sip_extension = txt_sip_extension.Text
        My.Settings.sip_server = txt_sip_server.Text

        My.Settings.Save()

        Me.Hide()
        main_form.Show()

    End Sub

    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        ' Unsaved edits stay in the boxes, because Load does not refill them when this hidden form
        ' is shown again.
        Me.Hide()
        main_form.Show()
    End Sub
End Class
