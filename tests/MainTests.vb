<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class MainTests

    <Fact>
    Public Sub MainWindowOpensWithMenuAndFiveButtons()
        ' Tests share the default form instances and one config file, which is why the assembly
        ' attribute runs them one at a time.
        Dim MainForm = TelteFen.My.MyProject.Forms.Main
        MainForm.Show()
        Assert.True(MainForm.Visible)
        Assert.Equal("VelmeRa For PC", MainForm.Text)
        Assert.Equal("&Settings", MainForm.SettingsToolStripMenuItem.Text)
        Assert.Equal("E&xit", MainForm.ExitToolStripMenuItem.Text)
        Dim Buttons = {MainForm.buttonShipping, MainForm.buttonReceiving, MainForm.buttonCount, MainForm.buttonTransfer, MainForm.buttonToProject}
        Assert.All(Buttons, Sub(b) Assert.True(b.Visible And b.Enabled))
        Assert.Equal({"&Shipping", "&Receiving", "&Count", "&Transfer", "To &Project"}, Array.ConvertAll(Buttons, Function(b) b.Text))
    End Sub

    <Fact>
    Public Sub SettingsShowsStoredValuesAndSaveWritesThem()
        Dim ConfigPath = IO.Path.Combine(Application.StartupPath, "VelmeRa.config")
        ' With no config file, Settings shows an empty URL, "name" and "password".
        IO.File.Delete(ConfigPath)
        Dim MainForm = TelteFen.My.MyProject.Forms.Main
        MainForm.Show()

        MainForm.SettingsToolStripMenuItem.PerformClick()
        Dim SettingsForm = TelteFen.My.MyProject.Forms.Settings
        Assert.True(SettingsForm.Visible)
        Assert.Equal("", SettingsForm.textboxVelmeRaServiceURL.Text)
        Assert.Equal("name", SettingsForm.textboxUsername.Text)
        Assert.Equal("password", SettingsForm.textboxPassword.Text)

        SettingsForm.textboxVelmeRaServiceURL.Text = "http://localhost:8080/velmera.asmx"
        SettingsForm.textboxUsername.Text = "clerk"
        SettingsForm.textboxPassword.Text = "s3cret"
        SettingsForm.buttonSave.PerformClick()
        Assert.False(SettingsForm.Visible)
        ' Save writes one Key=value line per box, in the order URL, username, password.
        Assert.Equal({"VelmeRaServiceURL=http://localhost:8080/velmera.asmx", "Username=clerk", "Password=s3cret"}, IO.File.ReadAllLines(ConfigPath))

        ' Text typed without Save is dropped: reopening Settings refills the boxes from the file
        ' just written.
        SettingsForm.textboxUsername.Text = "not saved"
        MainForm.SettingsToolStripMenuItem.PerformClick()
        Assert.Equal("http://localhost:8080/velmera.asmx", SettingsForm.textboxVelmeRaServiceURL.Text)
        Assert.Equal("clerk", SettingsForm.textboxUsername.Text)
        Assert.Equal("s3cret", SettingsForm.textboxPassword.Text)
        SettingsForm.Hide()
    End Sub

    <Fact>
    Public Sub ExitClosesOpenForms()
        Dim MainForm = TelteFen.My.MyProject.Forms.Main
        MainForm.Show()
        MainForm.SettingsToolStripMenuItem.PerformClick()
        Dim SettingsForm = TelteFen.My.MyProject.Forms.Settings
        Assert.True(SettingsForm.Visible)

        ' Exit disposes every open form, Settings included, and leaves Application.OpenForms
        ' empty.
        MainForm.ExitToolStripMenuItem.PerformClick()
        Assert.True(MainForm.IsDisposed)
        Assert.True(SettingsForm.IsDisposed)
        Assert.Equal(0, Application.OpenForms.Count)
        ' The message loop takes the quit message that Exit leaves; here DoEvents does, so that
        ' later message boxes are not ended by it.
        Application.DoEvents()
    End Sub

End Class
