Imports Counter_Strike_App
Imports Counter_Strike_App.My
Imports Xunit

Public Class AppTests
    Private Class Startup
        Inherits MyApplication

        Function StartupForm() As Windows.Forms.Form
            OnCreateMainForm()
            Return MainForm
        End Function

        ReadOnly Property Shutdown As ApplicationServices.ShutdownMode = ShutdownStyle
    End Class

    <Fact>
    Public Sub StartOpensLoginFormWithItsResources()
        Dim app As New Startup
        Assert.Equal(ApplicationServices.ShutdownMode.AfterAllFormsClose, app.Shutdown)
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
        Assert.Equal("", ConvertSteamID.XMLToData("steamID64", True))
    End Sub
End Class
