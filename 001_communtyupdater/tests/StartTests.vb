<Collection("updater")>
Public Class StartTests
    <Fact>
    Public Sub SplashFillsTheToolsWindowFromTheDepot()
        Dim splash As New Splash
        splash.Show()
        Dim tools As tools = Global.communty_updater.My.Forms.tools
        Assert.True(tools.Visible)
        Assert.Equal("Community Tools Updater", tools.Text)
        Assert.Equal("Manifest updated", tools.DepotToolStripMenuItem.Text)
        Assert.Equal("0-5-1-2-0", tools.l_depot_deKey.Text)
        Assert.Equal("Install", tools.cb_dekey.Text)
        Assert.True(tools.cb_dekey.Enabled)
        Assert.Equal("not available", tools.l_depot_SetVersion.Text)
        Assert.False(tools.cb_setVersion.Enabled)
        tools.Close()
    End Sub
End Class
