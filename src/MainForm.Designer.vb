<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
    Friend WithEvents AvatarPic As System.Windows.Forms.PictureBox
    Friend WithEvents SteamName_txt As System.Windows.Forms.TextBox
    Friend WithEvents RealName_txt As System.Windows.Forms.TextBox
    Friend WithEvents SteamID_txt As System.Windows.Forms.TextBox
    Friend WithEvents OnlineState_txt As System.Windows.Forms.TextBox
    Friend WithEvents MemberSince_txt As System.Windows.Forms.TextBox
    Friend WithEvents Timer_10Sec As System.Windows.Forms.Timer

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.AvatarPic = New System.Windows.Forms.PictureBox()
        Me.SteamName_txt = New System.Windows.Forms.TextBox()
        Me.RealName_txt = New System.Windows.Forms.TextBox()
        Me.SteamID_txt = New System.Windows.Forms.TextBox()
        Me.OnlineState_txt = New System.Windows.Forms.TextBox()
        Me.MemberSince_txt = New System.Windows.Forms.TextBox()
        Me.Timer_10Sec = New System.Windows.Forms.Timer(Me.components)
        CType(Me.AvatarPic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AvatarPic
        '
        Me.AvatarPic.Location = New System.Drawing.Point(12, 12)
        Me.AvatarPic.Size = New System.Drawing.Size(184, 184)
        Me.AvatarPic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'SteamName_txt
        '
        Me.SteamName_txt.Location = New System.Drawing.Point(208, 12)
        Me.SteamName_txt.Size = New System.Drawing.Size(300, 20)
        '
        'RealName_txt
        '
        Me.RealName_txt.Location = New System.Drawing.Point(208, 44)
        Me.RealName_txt.Size = New System.Drawing.Size(300, 20)
        '
        'SteamID_txt
        '
        Me.SteamID_txt.Location = New System.Drawing.Point(208, 76)
        Me.SteamID_txt.Size = New System.Drawing.Size(300, 20)
        '
        'OnlineState_txt
        '
        Me.OnlineState_txt.Location = New System.Drawing.Point(208, 108)
        Me.OnlineState_txt.Size = New System.Drawing.Size(300, 20)
        '
        'MemberSince_txt
        '
        Me.MemberSince_txt.Location = New System.Drawing.Point(208, 140)
        Me.MemberSince_txt.Size = New System.Drawing.Size(300, 20)
        '
        'Timer_10Sec
        '
        Me.Timer_10Sec.Interval = 10000
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 208)
        Me.Controls.Add(Me.MemberSince_txt)
        Me.Controls.Add(Me.OnlineState_txt)
        Me.Controls.Add(Me.SteamID_txt)
        Me.Controls.Add(Me.RealName_txt)
        Me.Controls.Add(Me.SteamName_txt)
        Me.Controls.Add(Me.AvatarPic)
        Me.Name = "MainForm"
        Me.Text = "Steam"
        CType(Me.AvatarPic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
