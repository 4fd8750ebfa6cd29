<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pbx_settings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pbx_settings))
        Me.lbl_sip_extension = New System.Windows.Forms.Label()
        Me.lbl_sip_server = New System.Windows.Forms.Label()
        Me.txt_sip_extension = New System.Windows.Forms.TextBox()
        Me.txt_sip_server = New System.Windows.Forms.TextBox()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.btn_update = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_sip_extension
        '
        Me.lbl_sip_extension.AutoSize = True
        Me.lbl_sip_extension.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lbl_sip_extension.Location = New System.Drawing.Point(3, 13)
        Me.lbl_sip_extension.Name = "lbl_sip_extension"
        Me.lbl_sip_extension.Size = New System.Drawing.Size(95, 16)
        Me.lbl_sip_extension.TabIndex = 0
        Me.lbl_sip_extension.Text = "SIP Username"
        '
        'lbl_sip_server
        '
        Me.lbl_sip_server.AutoSize = True
        Me.lbl_sip_server.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lbl_sip_server.Location = New System.Drawing.Point(3, 44)
        Me.lbl_sip_server.Name = "lbl_sip_server"
        Me.lbl_sip_server.Size = New System.Drawing.Size(72, 16)
        Me.lbl_sip_server.TabIndex = 1
        Me.lbl_sip_server.Text = "SIP Server"
        '
        'txt_sip_extension
        '
        Me.txt_sip_extension.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.txt_sip_extension.Location = New System.Drawing.Point(102, 10)
        Me.txt_sip_extension.Name = "txt_sip_extension"
        Me.txt_sip_extension.Size = New System.Drawing.Size(163, 22)
        Me.txt_sip_extension.TabIndex = 4
        '
        'txt_sip_server
        '
        Me.txt_sip_server.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.txt_sip_server.Location = New System.Drawing.Point(102, 41)
        Me.txt_sip_server.Name = "txt_sip_server"
        Me.txt_sip_server.Size = New System.Drawing.Size(163, 22)
        Me.txt_sip_server.TabIndex = 5
        '
        'btn_close
        '
        Me.btn_close.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_close.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btn_close.Location = New System.Drawing.Point(146, 83)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(119, 29)
        Me.btn_close.TabIndex = 9
        Me.btn_close.Text = "Close"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'btn_update
        '
        Me.btn_update.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btn_update.Location = New System.Drawing.Point(6, 83)
        Me.btn_update.Name = "btn_update"
        Me.btn_update.Size = New System.Drawing.Size(119, 29)
        Me.btn_update.TabIndex = 8
        Me.btn_update.Text = "Update settings"
        Me.btn_update.UseVisualStyleBackColor = True
        '
        'pbx_settings
        '
        Me.AcceptButton = Me.btn_update
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CancelButton = Me.btn_close
        Me.ClientSize = New System.Drawing.Size(274, 124)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.btn_update)
        Me.Controls.Add(Me.txt_sip_server)
        Me.Controls.Add(Me.txt_sip_extension)
        Me.Controls.Add(Me.lbl_sip_server)
        Me.Controls.Add(Me.lbl_sip_extension)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "pbx_settings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Click to call"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_sip_extension As System.Windows.Forms.Label
    Friend WithEvents lbl_sip_server As System.Windows.Forms.Label
    Friend WithEvents txt_sip_extension As System.Windows.Forms.TextBox
    Friend WithEvents txt_sip_server As System.Windows.Forms.TextBox
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents btn_update As System.Windows.Forms.Button
End Class
