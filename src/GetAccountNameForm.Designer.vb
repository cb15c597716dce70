<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GetAccountNameForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Info_lbl As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Info_lbl = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Info_lbl
        '
        Me.Info_lbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Info_lbl.Padding = New System.Windows.Forms.Padding(12)
        Me.Info_lbl.Text = "Gib als Steam Username den Namen aus der Adresse deines Steam-Profils ein: " &
    "steamcommunity.com/id/NAME"
        '
        'GetAccountNameForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 80)
        Me.Controls.Add(Me.Info_lbl)
        Me.Name = "GetAccountNameForm"
        Me.Text = "Info"
        Me.ResumeLayout(False)

    End Sub
End Class
