Imports www.PrileVik.de_DORVALIN_Toolbox_for_Forgotten_Hope_0._7.My.Resources

<TestFixture>
Public Class StartTests
    Inherits Fixture

    <Test>
    Public Sub StartsWithStoredGameFolderAndListsInstalledMaps()
        ' With GAMEDIR stored under the toolbox key before start, the game-dependent controls come
        ' up enabled; OpensOptionsWithoutAnyGameFolder omits this step and finds rbFH and rbFHSW
        ' disabled.
        My.Computer.Registry.SetValue(ToolboxKey, "GAMEDIR", Game)
        StartToolbox()
        Assert.That(Main.rbFH.Enabled And Main.rbFHSW.Enabled And Main.rbDORVALIN.Checked And Main.cbSingleMaps.Enabled)
        ' The list count and the "(3)" suffix of the group caption must agree, so both assertions
        ' change together if the maps under Game change.
        Assert.AreEqual(3, Main.lvInstalled.Items.Count)
        Assert.AreEqual(Language.strGBLocal & " (3)", Main.gbLocal.Text)
        Assert.AreEqual(6, Main.tcToolbox.TabPages.Count)
        Assert.AreEqual(New Drawing.Size(920, 640), Main.ClientSize)
        Assert.That(www.PrileVik.de_DORVALIN_Toolbox_for_Forgotten_Hope_0._7.My.MyProject.Forms.frmAktiveStatus.Visible)
    End Sub

    <Test>
    Public Sub WarnsWhenTelemarkIsMissing()
        ' Removing this one archive is the only difference from the first test, so the warning and
        ' the switch to rbFH with cbMappacks follow from it.
        File.Delete(Path.Combine(Game, "mods/FH/archives/bf1942/levels/telemark.rfa"))
        My.Computer.Registry.SetValue(ToolboxKey, "GAMEDIR", Game)
        StartToolbox()
        Assert.That(WasShown(Language.strMsgBox2))
        Assert.That(Main.rbFH.Checked And Main.cbMappacks.Checked And Not Main.rbDORVALIN.Checked)
    End Sub

    <Test>
    Public Sub OpensOptionsWithoutAnyGameFolder()
        StartToolbox()
        Assert.That(WasShown(Language.strMsgBox1))
        ' Index 1 is the options tab, the same one the options tests select before pressing its
        ' buttons.
        Assert.AreEqual(1, Main.tcToolbox.SelectedIndex)
        Assert.That(Not Main.rbFH.Enabled And Not Main.rbFHSW.Enabled)
    End Sub
End Class
