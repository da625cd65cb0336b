Imports System.Reflection
Imports www.PrileVik.de_DORVALIN_Toolbox_for_Forgotten_Hope_0._7.My.Resources

<TestFixture>
Public Class WindowTests
    Inherits Fixture

    ''' <summary>
    ''' Calls frmMain's non-public instance method Update through reflection, passing the running
    ''' version and the offered version, and converts the Object it returns to Boolean.
    ''' </summary>
    Private Function Update(ByVal Current As String, ByVal Offered As String) As Boolean
        Return GetType(frmMain).GetMethod("Update", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main, {Current, Offered})
    End Function

    <Test>
    Public Sub UpdateOffersOnlyANewerVersion()
        StartToolbox()
        ' No is registered before the first comparison because the newer-version case shows
        ' strMsgBox5.
        Answer(DialogResult.No)
        Assert.That(Update("0.7.0.0", "0.7.0.1"))
        Assert.That(WasShown(Language.strMsgBox5))
        Assert.That(Update("0.7.0.0", "0.8"))
        Assert.That(Not Update("0.7.0.0", "0.7.0.0"))
        Assert.That(Not Update("0.7.2.0", "0.7.1.9"))
        Assert.That(Not Update("0.7.0.0", "Not Found"))
    End Sub

    <Test>
    Public Sub PixelFighterItemShowsTheBrowserTab()
        StartToolbox()
        ' The item sits in tsmiWebbrowser's drop-down, not in the top menu, and clicking it
        ' selects tab index 4.
        Assert.That(Main.tsmiWebbrowser.DropDownItems.Contains(Main.tsmiPixelFighter))
        Main.tsmiPixelFighter.PerformClick()
        Assert.AreEqual(4, Main.tcToolbox.SelectedIndex)
    End Sub

    <Test>
    Public Sub PlayMenuWritesTheBatchFile()
        ' An empty BF1942.exe is enough for the play menu to go ahead, because only the contents
        ' of the written batch file are checked.
        File.WriteAllText(Path.Combine(Game, "BF1942.exe"), "")
        My.Computer.Registry.SetValue(ToolboxKey, "GAMEDIR", Game)
        StartToolbox()
        Main.tsmiPlay.PerformClick()
        Dim batch() As String = File.ReadAllLines(Path.Combine(Game, "bf1942-dorvalin.bat"))
        ' Assert.Contains against the line array matches whole lines, so the cd line must quote
        ' Game exactly and the start line must carry its arguments verbatim.
        Assert.Contains("cd /d """ & Game & """", batch)
        Assert.Contains("start /wait bf1942.exe +game fh +joinServer 203.0.113.56:14567 +restart 1", batch)
    End Sub

    <Test>
    Public Sub PlayWithoutTheGameSaysSo()
        My.Computer.Registry.SetValue(ToolboxKey, "GAMEDIR", Game)
        StartToolbox()
        Main.tcToolbox.SelectTab(2)
        ' The first click comes before BF1942.exe exists and shows strMsgBox16. The second has the
        ' exe but rbFHSW selected with its mods folder removed, and shows strMsgBox17.
        Main.btPlayBF.PerformClick()
        Assert.That(WasShown(Language.strMsgBox16))
        File.WriteAllText(Path.Combine(Game, "BF1942.exe"), "")
        Main.rbFHSW.Checked = True
        Directory.Delete(Path.Combine(Game, "mods/FHSW"))
        Main.btPlayBF.PerformClick()
        Assert.That(WasShown(Language.strMsgBox17))
    End Sub

    <Test>
    Public Sub SavedOptionsAreReadOnTheNextStart()
        My.Computer.Registry.SetValue(ToolboxKey, "GAMEDIR", Game)
        StartToolbox()
        Main.rbFHSW.Checked = True
        Main.tbDownload.Text = Game
        ' The decompress folder is set to a path that does not exist and comes back as the desktop
        ' after a restart, while the existing download folder is kept.
        Main.tbDecompressed.Text = Path.Combine(Game, "gone")
        Main.tcToolbox.SelectTab(1)
        Main.btSaveOptions.PerformClick()
        Assert.AreEqual("FHSW", My.Computer.Registry.GetValue(ToolboxKey, "DefaultMod", ""))
        ' Disposing the form and starting again makes the checks read values loaded from the
        ' registry rather than those still in the live controls.
        Main.Dispose()
        StartToolbox()
        Assert.That(Main.rbFHSW.Checked)
        Assert.AreEqual(Game, Main.tbBFFolder.Text)
        Assert.AreEqual(Game, Main.tbDownload.Text)
        Assert.AreEqual(My.Computer.FileSystem.SpecialDirectories.Desktop, Main.tbDecompressed.Text)
    End Sub

    <Test>
    Public Sub FindGameFolderFromTheGamesKey()
        My.Computer.Registry.SetValue(ToolboxKey, "GAMEDIR", Game)
        StartToolbox()
        Answer()
        Main.tcToolbox.SelectTab(1)
        ' The first automatic search finds no GAMEDIR under the game's machine-wide key and shows
        ' strMsgBox3. Once that value is written, the next click copies it into tbBFFolder.
        Main.btChooseBFAuto.PerformClick()
        Assert.That(WasShown(Language.strMsgBox3))
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\EA GAMES\Battlefield 1942", "GAMEDIR", "/games/bf")
        Main.btChooseBFAuto.PerformClick()
        Assert.AreEqual("/games/bf", Main.tbBFFolder.Text)
    End Sub

    <Test>
    Public Sub FolderDialogsTakeOnlyFittingFolders()
        My.Computer.Registry.SetValue(ToolboxKey, "GAMEDIR", Game)
        StartToolbox()
        Main.tcToolbox.SelectTab(1)
        ' A fresh empty temporary folder serves as a folder unrelated to the game.
        Dim other As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(other)
        Answer()
        Main.fbd.SelectedPath = other
        ' A folder that is not a game folder shows strMsgBox4 and leaves tbBFFolder at Game.
        Main.btChooseBF.PerformClick()
        Assert.That(WasShown(Language.strMsgBox4))
        Assert.AreEqual(Game, Main.tbBFFolder.Text)
        Main.fbd3.SelectedPath = Path.Combine(Game, "mods")
        ' The decompress target may not be the game's mods folder.
        Main.btChooseDecompressFolder.PerformClick()
        Assert.That(WasShown("You must choose another folder"))
        Main.fdbI.SelectedPath = other
        ' The download folder accepts any folder and takes the dialog's selection as is.
        Main.btDownFolder.PerformClick()
        Assert.AreEqual(Main.fdbI.SelectedPath, Main.tbDownload.Text)
    End Sub

    <Test>
    Public Sub InfoDialogEnablesSendingAndCloses()
        StartToolbox()
        Main.tsmiInfo.PerformClick()
        ' Single finds the dialog among the open forms and also fails if more than one info form
        ' is open.
        Dim info As frmInfo = Application.OpenForms.OfType(Of frmInfo)().Single()
        Assert.AreEqual("Version " & GetType(frmMain).Assembly.GetName().Version.ToString, info.LabelVersion.Text)
        Assert.That(Not info.btSendFeedback.Enabled And Not info.btSendFehler.Enabled)
        info.rbFeedback3.Checked = True
        info.tbFehlerBeschreibung.Text = "It stops at once."
        ' Both send buttons start disabled and are enabled once a feedback option is chosen and an
        ' error description is entered.
        Assert.That(info.btSendFeedback.Enabled And info.btSendFehler.Enabled)
        info.btOK.PerformClick()
        ' OK disposes the dialog rather than only hiding it.
        Assert.That(info.IsDisposed)
    End Sub
End Class
