Imports www.PrileVik.de_DORVALIN_Toolbox_for_Forgotten_Hope_0._7.My.Resources
Imports Settings = www.PrileVik.de_DORVALIN_Toolbox_for_Forgotten_Hope_0._7.My.MySettings

''' <summary>
''' The file server's jobs against the stand-in server (stubs/fileserver/serve) on 127.0.0.1.
''' </summary>
<TestFixture>
Public Class ServerTests
    Inherits Fixture
    ''' <summary>
    ''' Folders inside the test's own game folder; the Toolbox learns them from the registry values
    ''' written below.
    ''' </summary>
    Private Downloads, Unpacked, Levels As String

    <SetUp>
    Public Sub UseLocalServer()
        Settings.Default("FileServer") = "127.0.0.1"
        Downloads = Path.Combine(Game, "downloads")
        Unpacked = Path.Combine(Game, "unpacked")
        Levels = Path.Combine(Game, "mods/FH/archives/bf1942/levels")
        Directory.CreateDirectory(Downloads)
        Directory.CreateDirectory(Unpacked)
        ' Written before StartToolbox makes frmMain, so the new form can find the game, download
        ' and unpack folders.
        My.Computer.Registry.SetValue(ToolboxKey, "GAMEDIR", Game)
        My.Computer.Registry.SetValue(ToolboxKey, "DOWNDIR", Downloads)
        My.Computer.Registry.SetValue(ToolboxKey, "DECOMDIR", Unpacked)
        StartToolbox()
        Main.tcToolbox.SelectTab(0)
    End Sub

    ''' <summary>The server list's rows as "name|size|folder|id|image".</summary>
    Private Function Rows() As String()
        ' The first subitem repeats the item's text, and an image of -1 means the row has none,
        ' e.g. "sample_mod.exe|21 Byte|Mods|1|-1".
        Return Main.lvServer.Items.Cast(Of ListViewItem).Select(Function(r) String.Join("|", r.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text)) & "|" & r.ImageIndex).ToArray()
    End Function

    ''' <summary>Checks the named server files and downloads them, answering the message boxes.</summary>
    Private Sub Download(ByVal Files() As String, ByVal ParamArray Results() As DialogResult)
        For Each f As String In Files
            ' FindItemWithText matches the start of an item's text and gives Nothing when no item
            ' matches, which fails the test here.
            Main.lvServer.FindItemWithText(f).Checked = True
        Next
        ' Queued before the click, because the click runs the whole download, its modal boxes
        ' included, and the ticker answers them in order.
        Answer(Results)
        Main.btDownloadMaps.PerformClick()
    End Sub

    <Test>
    Public Sub ListsEachCategoryWithItsFilter()
        Main.btRefreshServer.PerformClick()
        ' telemark.rar shows image 2 while the Fixture's levels folder already holds telemark.rfa;
        ' ardennes and normandy, not installed, show 0.
        CollectionAssert.AreEqual({"ardennes.rar|91 Byte|DORVALIN-MAPS|1|0", "normandy.rfa|20 Byte|DORVALIN-MAPS|2|0", "telemark.rar|91 Byte|DORVALIN-MAPS|3|2"}, Rows())
        Assert.AreEqual(Language.strGBServer & " (3)", Main.gbServer.Text)
        ' In the installed list, telemark.rfa, which is also on the server, gets image 4, and
        ' kursk.rfa, which is not, gets image 5.
        Assert.AreEqual(4, Main.lvInstalled.FindItemWithText("telemark.rfa").ImageIndex)
        Assert.AreEqual(5, Main.lvInstalled.FindItemWithText("kursk.rfa").ImageIndex)
        Main.rbRAR.Checked = True
        CollectionAssert.AreEqual({"ardennes.rar", "telemark.rar"}, Main.lvServer.Items.Cast(Of ListViewItem).Select(Function(r) r.Text))
        ' cbFHPack switches to the Filefront-Maps category, where berlin.rar shows image 2 because
        ' berlin.rfa is installed.
        Main.cbFHPack.Checked = True
        CollectionAssert.AreEqual({"berlin.rar|87 Byte|Filefront-Maps|1|2", "stalingrad.rar|95 Byte|Filefront-Maps|2|0"}, Rows())
        Main.cbMappacks.Checked = True
        CollectionAssert.AreEqual({"sample_pack_1.rar|151 Byte|Mappacks|6|-1"}, Rows())
        Main.rbSoundpacks.Checked = True
        Assert.AreEqual("sample_sounds.rar", Main.lvServer.Items(0).Text)
        Main.rbEAPatch.Checked = True
        Assert.AreEqual("pbweb.rar", Main.lvServer.Items(0).Text)
        Main.cbFH_FHSW.Checked = True
        Assert.AreEqual(0, Main.lvServer.Items.Count)
        Main.rbExe.Checked = True
        CollectionAssert.AreEqual({"sample_mod.exe|21 Byte|Mods|1|-1"}, Rows())
        ' After refreshing and filtering with nothing checked, the server panel is usable and the
        ' download panel disabled.
        Assert.That(Main.pnServer.Enabled And Not Main.pnDownload.Enabled)
    End Sub

    <Test>
    Public Sub DownloadsAMapOverHttpIntoTheLevels()
        Main.btRefreshServer.PerformClick()
        Download({"normandy.rfa"})
        Assert.AreEqual("sample map normandy" & vbLf, File.ReadAllText(Path.Combine(Levels, "normandy.rfa")))
        Assert.That(WasShown(Language.strMsgBox9))
        ' A finished download is unchecked in the server list and appears in the installed list.
        Assert.That(Not Main.lvServer.FindItemWithText("normandy.rfa").Checked)
        Assert.IsNotNull(Main.lvInstalled.FindItemWithText("normandy.rfa"))
        Assert.That(Not WasShown(Language.strMsgBox7))
    End Sub

    <Test>
    Public Sub DownloadsOverFtpAskingBeforeItOverwrites()
        File.WriteAllText(Path.Combine(Levels, "normandy.rfa"), "old")
        Main.btRefreshServer.PerformClick()
        Main.cbFTP.Checked = True
        ' Ends a download loop that would wait for ever, so that the test fails instead of hanging.
        Dim rescue As New Timer With {.Interval = 5000}
        AddHandler rescue.Tick, Sub()
                                    rescue.Stop()
                                    ' Setting the flag is what lets the window's wait loop finish.
                                    Application.OpenForms.OfType(Of frmDownload).First().FileDownloadComplete = True
                                End Sub
        rescue.Start()
        ' No to the overwrite question keeps the old file and closes the download window; Yes on
        ' the second try replaces it.
        Download({"normandy.rfa"}, DialogResult.No)
        rescue.Stop()
        Assert.That(WasShown(Language.strMsgBox9) And Not Application.OpenForms.OfType(Of frmDownload).Any())
        Assert.AreEqual("old", File.ReadAllText(Path.Combine(Levels, "normandy.rfa")))
        Download({"normandy.rfa"}, DialogResult.Yes)
        Assert.That(WasShown(Language.strMsgBox11))
        Assert.AreEqual("sample map normandy" & vbLf, File.ReadAllText(Path.Combine(Levels, "normandy.rfa")))
    End Sub

    <Test>
    Public Sub UnpacksArchivesIntoTheChosenFolders()
        Main.btRefreshServer.PerformClick()
        ' The answers are taken in the order the dialogs appear. With these, ardennes.rfa is
        ' unpacked into the levels, telemark.rfa stays in the unpack folder, and telemark.rar is
        ' kept in the downloads.
        Download({"ardennes.rar", "telemark.rar"}, DialogResult.Yes, DialogResult.Yes, DialogResult.OK, DialogResult.Yes, DialogResult.No)
        Assert.AreEqual("sample map ardennes" & vbLf, File.ReadAllText(Path.Combine(Levels, "ardennes.rfa")))
        Assert.That(File.Exists(Path.Combine(Unpacked, "telemark.rfa")))
        Assert.That(File.Exists(Path.Combine(Downloads, "telemark.rar")))
        Main.rbSoundpacks.Checked = True
        Download({"sample_sounds.rar"}, DialogResult.Yes, DialogResult.Yes)
        Assert.That(File.Exists(Path.Combine(Game, "mods/FH/archives/sample_sounds.rfa")))
        Main.rbEAPatch.Checked = True
        Download({"pbweb.rar"}, DialogResult.Yes)
        ' unrar extracts without paths, so pbweb.exe lies directly in the unpack folder.
        Assert.That(File.Exists(Path.Combine(Unpacked, "pbweb.exe")))
    End Sub

    <Test>
    Public Sub UpdatesPunkBuster()
        Answer()
        Main.btUpdatePB.PerformClick()
        Assert.That(File.Exists(Path.Combine(Game, "pb/pbweb.log")))
        Assert.That(Not File.Exists(Path.Combine(Downloads, "pbweb.rar")))
        Assert.That(WasShown(Language.strPBEndUpdate))
    End Sub

    <Test>
    Public Sub UnreachableServerSaysSoAndLeavesThePanelsUsable()
        Settings.Default("FileServer") = "127.0.0.2"
        Answer()
        Main.btRefreshServer.PerformClick()
        Assert.AreEqual(1, Shown.Count)
        Assert.AreEqual(0, Main.lvServer.Items.Count)
        Assert.That(Main.pnServer.Enabled And Main.pnRefreshFolder.Enabled And Main.pnUpdatePunktBuster.Enabled)
    End Sub

    <Test>
    Public Sub CancelInTheDownloadWindowEndsInTheErrorPath()
        Main.btRefreshServer.PerformClick()
        ' Port 0 takes any free port. The listener accepts connections but never answers, so the
        ' download hangs until the timer clicks Cancel.
        Dim silent As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        silent.Start()
        Settings.Default("FileServer") = "127.0.0.1:" & CType(silent.LocalEndpoint, Net.IPEndPoint).Port
        Dim cancel As New Timer With {.Interval = 500}
        AddHandler cancel.Tick, Sub()
                                    Dim window As frmDownload = Application.OpenForms.OfType(Of frmDownload).FirstOrDefault()
                                    ' The timer keeps ticking until a download window is open,
                                    ' then clicks its Cancel once.
                                    If window Is Nothing Then Return
                                    cancel.Stop()
                                    window.btCancel.PerformClick()
                                End Sub
        cancel.Start()
        Try
            Download({"normandy.rfa"})
            ' Cancelling is reported as an error, both in the first message box and at the start
            ' of the debug text box.
            Assert.That(Shown(0).StartsWith("Error"))
            Assert.That(Main.tbDebug.Text.StartsWith("Error: "))
            Assert.That(Main.pnServer.Enabled And Main.pnRefreshFolder.Enabled And Not Main.pnDownload.Enabled)
            Assert.That(Not File.Exists(Path.Combine(Levels, "normandy.rfa")))
            Answer()
            ' Restarted for the PunkBuster update, which also opens a download window against the
            ' silent server.
            cancel.Start()
            Main.btUpdatePB.PerformClick()
            Assert.That(WasShown(Language.strPBErrorUpdate))
            Assert.That(Main.pnServer.Enabled And Main.pnUpdatePunktBuster.Enabled And Main.pnRefreshFolder.Enabled)
        Finally
            silent.Stop()
        End Try
    End Sub

    <Test>
    Public Sub DownloadIntoAMissingFolderSaysSo()
        Main.btRefreshServer.PerformClick()
        Main.tbDownload.Text = Path.Combine(Game, "gone")
        Download({"ardennes.rar"})
        Assert.That(Shown(0).StartsWith("Error") And Not WasShown(Language.strMsgBox12))
        Assert.That(Main.pnServer.Enabled And Main.pnRefreshFolder.Enabled)
    End Sub

    <Test>
    Public Sub DataTransfersDeliverTheirBytesAndReportFailures()
        ' The server's file on disk, to compare with the bytes that arrive.
        Dim version As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../stubs/fileserver/root/toolbox/version.txt")
        Dim window As New frmDownload
        window.Show()
        ' The transfer runs in the background; WaitFor pumps the message loop until the completion
        ' flag is set.
        window.DataDownload("http://127.0.0.1/toolbox/version.txt", "version")
        WaitFor(Function() window.DataDownloadComplete)
        Assert.AreEqual(File.ReadAllBytes(version), window.DownloadedData)
        window = New frmDownload
        window.Show()
        window.DataUpload("http://127.0.0.1/toolbox/", {1})
        WaitFor(Function() window.DataUploadComplete)
        Assert.That(window.HasCanceld And window.ErrorText.Contains("501"))
        Dim transfer As New Up_Download
        Dim kept As String = Path.Combine(Downloads, "version.txt")
        File.WriteAllText(kept, "kept")
        ' With False and an existing target, the file must still read "kept" after a wait of at
        ' most two seconds.
        transfer.FileDownload("http://127.0.0.1/toolbox/version.txt", kept, False)
        WaitFor(Function() transfer.FileDownloadComplete, 2)
        Assert.AreEqual("kept", File.ReadAllText(kept))
        transfer.DataDownload("http://127.0.0.1/toolbox/version.txt", "version")
        WaitFor(Function() transfer.DataDownloadComplete)
        Assert.AreEqual(File.ReadAllBytes(version), transfer.DownloadedData)
        transfer.FileUpload(kept, "http://127.0.0.1/toolbox/")
        WaitFor(Function() transfer.FileUploadComplete)
        Assert.That(transfer.HasCanceld And transfer.ErrorText.Contains("501"))
    End Sub

    <Test>
    Public Sub RemovesAnEmptyDownload()
        ' A zero-byte file is added to the server's Mods folder for this test only; Finally
        ' removes it so other tests never list it.
        Dim empty As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../stubs/fileserver/root/Mappacks/Mods/empty.exe")
        File.WriteAllText(empty, "")
        Try
            Main.cbFH_FHSW.Checked = True
            Download({"empty.exe"})
        Finally
            File.Delete(empty)
        End Try
        ' The message is the file name followed by strMsgBox8, and the empty download is deleted.
        Assert.That(WasShown("empty.exe" & Language.strMsgBox8))
        Assert.That(Not File.Exists(Path.Combine(Downloads, "empty.exe")))
    End Sub
End Class
