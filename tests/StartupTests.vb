Public Class StartupTests
    Inherits FormTest

    <Fact>
    Public Sub RestartTakesTheSavedOptions()
        My.Settings.AutoUpdate = True
        My.Settings.AutoUpdateTime = 10000
        My.Settings.DisableGlobalHost = True
        My.Settings.WindowMinimized = True
        My.Settings.Save()
        Start()

        Assert.True(Main.Timer1.Enabled)
        Assert.Equal(10000, Main.Timer1.Interval)
        Assert.False(Main.Label5.Enabled)
        Assert.False(Main.TextBox4.Enabled)
        Assert.Equal(SystemColors.Control, Main.TextBox4.BackColor)
        Assert.False(Main.Button4.Enabled)
        Assert.False(Main.GlobalHostCopyToolStripMenuItem.Enabled)
        Pump(Function() Main.WindowState = FormWindowState.Minimized)
        Assert.Equal(FormWindowState.Minimized, Main.WindowState)
    End Sub

    <Fact>
    Public Sub ResumeChecksAfterTheDelayOnlyWithPowerResumeEnable()
        My.Settings.PowerResume = 100
        For Each Enabled In {False, True}
            My.Settings.PowerResumeEnable = Enabled
            Main.TextBox1.Text = ""
            Main.SystemEvents_PowerModeChanged(Nothing, New Microsoft.Win32.PowerModeChangedEventArgs(Microsoft.Win32.PowerModes.Resume))
            Assert.Equal("", Main.TextBox1.Text)
            Pump(Function() Main.TextBox1.Text <> "")
            Assert.Equal(If(Enabled, "127.0.0.1", ""), Main.TextBox1.Text)
        Next
    End Sub

End Class
