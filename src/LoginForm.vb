Imports System.IO
Imports System.Net

Public Class LoginForm
    Private Sub OK_btn_Click(sender As Object, e As EventArgs) Handles OK_btn.Click

        User.SteamName = UsernameTextBox.Text
        Using w As New WebClient
            ConvertSteamID.SteamADVWebString = w.DownloadString("http://steamcommunity.com/id/" & User.SteamName & "/?xml=1")
            User.SteamID = ConvertSteamID.XMLToData("steamID64", False)
            User.MemberSince = ConvertSteamID.XMLToData("memberSince", False)
            User.OnlineState = ConvertSteamID.XMLToData("onlineState", False)

            If User.SteamID IsNot "" Then
                ConvertSteamID.SteamSMPWebString = w.DownloadString("http://api.steampowered.com/ISteamUser/GetPlayerSummaries/v0002/?key=YOUR_STEAM_API_KEY&steamids=" & User.SteamID & "&format=xml")
                User.RealName = ConvertSteamID.XMLToData("realname", True)
                User.AvatarPath = ConvertSteamID.XMLToData("avatarfull", True)

                MainForm.OnlineState_txt.Text = User.OnlineState
                MainForm.SteamID_txt.Text = User.SteamID
                MainForm.RealName_txt.Text = "Hallo " + User.RealName + " viel Spaß beim Spielen"
                MainForm.SteamName_txt.Text = User.SteamName
                MainForm.MemberSince_txt.Text = User.MemberSince
                MainForm.AvatarPic.ImageLocation = User.AvatarPath

                ' Showing then hiding creates MainForm's window while keeping it out of sight
                ' during the page download.
                MainForm.Show()
                MainForm.Hide()

                Dim request As WebRequest = WebRequest.Create("http://steamcommunity.com/id/" + User.SteamName)
                Using response As WebResponse = request.GetResponse()
                    Using reader As StreamReader = New StreamReader(response.GetResponseStream)
                        Dim pageHTML As String = reader.ReadToEnd
                        '<div class="profile_header_actions">
                        Dim actionsTag As String = "<div class=""profile_header_actions"">"
                        Dim actionsAt As Integer = pageHTML.IndexOf(actionsTag)

                        '<div class="profile_header_badgeinfo_badge_area">
                        Dim badgeAreaTag As String = "<div class=""profile_header_badgeinfo_badge_area"">"

                        ' Inserts just after the opening actions tag: a tag found at 100 is 36
                        ' characters long, so the resource goes in at 136. A page without the
                        ' actions div is left as it is.
                        If actionsAt >= 0 Then pageHTML = pageHTML.Insert(actionsAt + actionsTag.Length, My.Resources.ProfileHeaderActions)

                        ' Removes from the start of the badge area up to the position where the
                        ' actions div began. actionsAt still holds after the insert because the
                        ' insert lies after it. This is skipped unless the badge area comes
                        ' before the actions div.
                        Dim badgeAreaAt As Integer = pageHTML.IndexOf(badgeAreaTag)
                        If badgeAreaAt >= 0 AndAlso badgeAreaAt < actionsAt Then pageHTML = pageHTML.Remove(badgeAreaAt, actionsAt - badgeAreaAt)

                        ' The relative path resolves against the working directory and is
                        ' overwritten on every login.
                        IO.File.WriteAllText("test.html", pageHTML)
                    End Using
                End Using
                MainForm.Show()
                MainForm.Timer_10Sec.Enabled = True
                Me.Close()

            Else
                MsgBox("Benutzername existiert nicht")
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Esc also triggers this, because Info_btn is the form's CancelButton.
    ''' </summary>
    Private Sub Info_btn_Click(sender As Object, e As EventArgs) Handles Info_btn.Click
        GetAccountNameForm.Show()
    End Sub
End Class
