Public Class OptionTests
    Inherits FormTest

    <Fact>
    Public Sub OkTurnsMonitoringOnAndTheDialogShowsItAgain()
        Dim dialog = My.MyProject.Forms.Form5
        WithDialog(Main.OptionToolStripMenuItem, dialog, Sub()
                                                              dialog.CheckBox1.Checked = True
                                                              dialog.ComboBox1.Text = "10秒"
                                                              dialog.Button1.PerformClick()
                                                          End Sub)

        Assert.True(Main.Timer1.Enabled)
        Assert.Equal(10000, Main.Timer1.Interval)
        Assert.True(My.Settings.AutoUpdate)
        Assert.Equal(10000, My.Settings.AutoUpdateTime)

        WithDialog(Main.OptionToolStripMenuItem, dialog, Sub()
                                                              Assert.True(dialog.CheckBox1.Checked)
                                                              Assert.Equal("10秒", dialog.ComboBox1.Text)
                                                              Assert.False(dialog.Button3.Enabled)
                                                              dialog.Button2.PerformClick()
                                                          End Sub)
    End Sub

    <Fact>
    Public Sub ApplyGreysItselfAndCancelSavesNothingMore()
        Dim dialog = My.MyProject.Forms.Form5
        WithDialog(Main.OptionToolStripMenuItem, dialog, Sub()
                                                              dialog.CheckBox5.Checked = True
                                                              Assert.True(dialog.Button3.Enabled)
                                                              dialog.Button3.PerformClick()
                                                              Assert.False(dialog.Button3.Enabled)
                                                              Assert.False(Main.TextBox4.Enabled)
                                                              dialog.CheckBox3.Checked = True
                                                              dialog.Button2.PerformClick()
                                                          End Sub)

        Assert.True(My.Settings.DisableGlobalHost)
        Assert.False(My.Settings.WindowMinimized)
    End Sub

    <Fact>
    Public Sub UnknownStoredTimesShowTheFallbacks()
        My.Settings.AutoUpdateTime = 12345
        My.Settings.PowerResume = 12345
        Dim dialog = My.MyProject.Forms.Form5
        WithDialog(Main.OptionToolStripMenuItem, dialog, Sub()
                                                              Assert.Equal("1分", dialog.ComboBox1.Text)
                                                              Assert.Equal("10秒", dialog.ComboBox2.Text)
                                                              dialog.Button2.PerformClick()
                                                          End Sub)
    End Sub

End Class
