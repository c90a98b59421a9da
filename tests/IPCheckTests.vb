Public Class IPCheckTests
    Inherits FormTest

    <Fact>
    Public Sub CheckShowsAddressAndHostNameAndCopyPutsTheHostNameOnTheClipboard()
        Assert.Equal("127.0.0.1", Main.TextBox1.Text)
        Assert.Equal("localhost", Main.TextBox4.Text)

        Main.TextBox1.Text = ""
        Main.Button1.PerformClick()
        Assert.Equal("127.0.0.1", Main.TextBox1.Text)

        Clipboard.SetText("-")
        Main.Button4.PerformClick()
        Assert.Equal("localhost", Clipboard.GetText())
        Clipboard.SetText("-")
        Main.GlobalHostCopyToolStripMenuItem.PerformClick()
        Assert.Equal("localhost", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub WithDisableGlobalHostNoLookupIsMade()
        My.Settings.DisableGlobalHost = True
        Start()
        Assert.Equal("127.0.0.1", Main.TextBox1.Text)
        Assert.Equal("", Main.TextBox4.Text)
    End Sub

    <Fact>
    Public Sub WithTheServiceDownTheMessageShows()
        My.Settings("IPCheckServer") = "http://127.0.0.1:48081/"
        Main.Button1.PerformClick()
        Assert.Equal("取得できませんでした。", Main.TextBox1.Text)
        Assert.Equal("", Main.TextBox4.Text)
    End Sub

    <Fact>
    Public Sub ChangedAddressOnTickBringsTheWindowBackOnlyWithWindowActive()
        For Each Active In {False, True}
            My.Settings.WindowActive = Active
            Main.WindowState = FormWindowState.Minimized
            Pump(Function() Main.WindowState = FormWindowState.Minimized)
            Main.TextBox1.Text = "0.0.0.0"
            Main.Timer1.Interval = 10
            Main.Timer1.Enabled = True
            Pump(Function() Main.TextBox1.Text = "127.0.0.1")
            Main.Timer1.Enabled = False
            Pump(Function() Main.WindowState <> FormWindowState.Minimized)
            Assert.Equal(If(Active, FormWindowState.Normal, FormWindowState.Minimized), Main.WindowState)
        Next
    End Sub

End Class
