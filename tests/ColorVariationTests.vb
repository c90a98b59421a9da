Public Class ColorVariationTests
    Inherits FormTest

    <Fact>
    Public Sub PickingLightBlueColoursWindowAndMenusAndSavesIt()
        Dim dialog = My.MyProject.Forms.Form4
        WithDialog(Main.ColorVariationToolStripMenuItem, dialog, Sub()
                                                                      dialog.ListBox1.Text = "ライトブルー"
                                                                      dialog.Button1.PerformClick()
                                                                  End Sub)

        Assert.Equal(Color.FromArgb(&HED, &HF0, &HF5).ToArgb(), Main.BackColor.ToArgb())
        Assert.Equal(128S, R1(4))
        Dim table = DirectCast(ToolStripManager.Renderer, ToolStripProfessionalRenderer).ColorTable
        Assert.IsType(Of CustomProfessionalRenderer)(table)
        Assert.Equal(Color.FromArgb(R1(8), G1(8), B1(8)), table.MenuItemBorder)
        Assert.Equal(1, My.Settings.ColorVariation)

        WithDialog(Main.ColorVariationToolStripMenuItem, dialog, Sub()
                                                                      dialog.ListBox1.Text = "Windows の設定"
                                                                      dialog.Button1.PerformClick()
                                                                  End Sub)
        Assert.Equal(SystemColors.Control.ToArgb(), Main.BackColor.ToArgb())
        Assert.Equal(ToolStripManagerRenderMode.Professional, ToolStripManager.RenderMode)
    End Sub

    <Fact>
    Public Sub SavedThemeColoursTheWindowAtStartAndTheDialogKeepsIt()
        My.Settings.ColorVariation = 11
        My.Settings.Save()
        Start()
        Assert.Equal(Color.FromArgb(&HF5, &HF5, &HF5).ToArgb(), Main.BackColor.ToArgb())

        Dim dialog = My.MyProject.Forms.Form4
        WithDialog(Main.ColorVariationToolStripMenuItem, dialog, Sub()
                                                                      Assert.Equal("ライトシルバー", dialog.ListBox1.Text)
                                                                      dialog.Button1.PerformClick()
                                                                  End Sub)
        Assert.Equal(11, My.Settings.ColorVariation)
    End Sub

End Class
