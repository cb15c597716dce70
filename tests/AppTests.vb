Imports Counter_Strike_App
Imports Counter_Strike_App.My
Imports Xunit

Public Class AppTests
    ''' <summary>
    ''' Subclass of the generated application object that exposes its protected main-form creation
    ''' and shutdown style to the tests.
    ''' </summary>
    Private Class Startup
        Inherits MyApplication

        ''' <summary>
        ''' Runs the generated main-form creation and returns the form it assigned to MainForm.
        ''' </summary>
        Function StartupForm() As Windows.Forms.Form
            OnCreateMainForm()
            Return MainForm
        End Function

        ReadOnly Property ShutdownWhen As ApplicationServices.ShutdownMode = ShutdownStyle
    End Class

    <Fact>
    Public Sub StartOpensLoginFormWithItsResources()
        Dim app As New Startup
        Assert.Equal(ApplicationServices.ShutdownMode.AfterAllFormsClose, app.ShutdownWhen)
        Dim form = app.StartupForm()
        Assert.Same(MyProject.Forms.LoginForm, form)
        form.Show()
        Assert.NotNull(MyProject.Forms.LoginForm.LogoPictureBox.Image)
    End Sub

    <Fact>
    Public Sub InfoOpensGetAccountNameForm()
        MyProject.Forms.LoginForm.Show()
        MyProject.Forms.LoginForm.Info_btn.PerformClick()
        Assert.True(MyProject.Forms.GetAccountNameForm.Visible)
    End Sub

    <Fact>
    Public Sub XMLToDataReadsTheStringTheFlagNamesAndEmptyForMissingTag()
        ConvertSteamID.SteamADVWebString = "<profile><steamID64>1</steamID64></profile>"
        ConvertSteamID.SteamSMPWebString = "<response><realname><![CDATA[Max]]></realname></response>"
        Assert.Equal("1", ConvertSteamID.XMLToData("steamID64", False))
        Assert.Equal("Max", ConvertSteamID.XMLToData("realname", True))
        ' steamID64 occurs only in the profile string, so reading the summaries string covers the
        ' missing-tag case.
        Assert.Equal("", ConvertSteamID.XMLToData("steamID64", True))
    End Sub

    <Fact>
    Public Sub LoginFillsMainFormAndSavesTheReworkedPage()
        ' Port 0 lets the system choose a free port, and the background thread ends with the test
        ' process.
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Call New Threading.Thread(Sub() SteamStub.Serve(listener)) With {.IsBackground = True}.Start()
        ' Every web request goes to the stub as a proxy, so the request line carries the absolute
        ' Steam URL that Serve parses.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", CType(listener.LocalEndpoint, Net.IPEndPoint).Port)
        ' Makes the avatar download finish inside the click, before the asserts run.
        MyProject.Forms.MainForm.AvatarPic.WaitOnLoad = True
        Dim login = MyProject.Forms.LoginForm
        login.Show()
        login.UsernameTextBox.Text = "maxmuster"
        login.OK_btn.PerformClick()
        Assert.True(login.IsDisposed)
        With MyProject.Forms.MainForm
            ' These values depend on the maxmuster line of the stub's profiles.txt, with the real
            ' name inside a greeting.
            Assert.Equal({"online", "76561198000000001", "Hallo Max Mustermann viel Spaß beim Spielen", "maxmuster", "March 3, 2012"},
                         { .OnlineState_txt.Text, .SteamID_txt.Text, .RealName_txt.Text, .SteamName_txt.Text, .MemberSince_txt.Text})
            Assert.Equal("http://avatars.steamstatic.com/76561198000000001_full.png", .AvatarPic.ImageLocation)
            Assert.True(.Visible And .Timer_10Sec.Enabled)
        End With
        ' The login must save the fetched profile page to test.html, with the badge area replaced
        ' by the resource.
        Dim page = IO.File.ReadAllText("test.html")
        Assert.Contains(Resources.ProfileHeaderActions, page)
        Assert.DoesNotContain("profile_header_badgeinfo_badge_area", page)
        ' The first login disposed LoginForm, so the default-instance property gives a new form
        ' here.
        login = MyProject.Forms.LoginForm
        login.Show()
        login.UsernameTextBox.Text = "erika"
        login.OK_btn.PerformClick()
        Assert.DoesNotContain(Resources.ProfileHeaderActions, IO.File.ReadAllText("test.html"))
    End Sub
End Class
