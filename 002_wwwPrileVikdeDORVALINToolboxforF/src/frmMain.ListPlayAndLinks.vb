' Mirrors web-page load progress into a progress bar and a needle image, builds the server map
' list, launches the game through a generated batch file, opens web pages in the embedded browser,
' and swaps button images on mouse events. Map data flows from the raw rows in lvZwischen through
' AddFilesToList into lvServer, and is then cross-marked against lvInstalled. AddFilesToList also
' ends a check run: it resets form-level state (CheckingForFiles, SLRun, tmRun, the panels) and
' closes frmWait, so it is expected to run once the listing is complete. Form-level fields such as
' FileNameMap, lvItem and BelegterSpeicher hold intermediate values between these steps.
Imports System.Convert
Imports System.ComponentModel
Imports System.Drawing.Color
Imports System.IO.Directory
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by three browsers, which all write to the same bar and status form, so the most
    ''' recent event from any of them sets the display.
    ''' </summary>
    Private Sub wbToolbox_ProgressChanged(ByVal sender As Object, ByVal EventArgs As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles wbToolbox.ProgressChanged, WebBrowser1.ProgressChanged, WebBrowser2.ProgressChanged
        pbServer.Style = ProgressBarStyle.Continuous
        Dim CurrentValue As Integer = EventArgs.CurrentProgress
        Dim MaximumValue As Integer = EventArgs.MaximumProgress

        ' From here on, any failing statement, such as an out-of-range bar value or a missing
        ' image, is passed over and the next statement runs.
        On Error Resume Next
        ' A current value of -1 resets the display to zero and leaves before any division happens.
        If CurrentValue = -1 Then
            pbServer.Value = 0
            frmAktiveStatus.lbProzent.Text = "0%"
            frmAktiveStatus.pbStatus.BackgroundImage = My.Resources.Nadel_0
            Exit Sub
        End If
        ' A zero maximum would divide by zero below, so it is treated like the reset case.
        If MaximumValue = 0 Then
            pbServer.Value = 0
            frmAktiveStatus.lbProzent.Text = "0%"
            frmAktiveStatus.pbStatus.BackgroundImage = My.Resources.Nadel_0
            Exit Sub
        End If

        Dim Prozent As Integer
        ' The Double quotient is rounded when stored in the Integer, e.g. 1 of 3 gives 33.33 and
        ' stores 33, while 2 of 3 gives 66.67 and stores 67.
        Prozent = 100 * CurrentValue / MaximumValue

        ' Caps the value at 100, so the bar and the needle file name never go past 100.
        If Prozent > 100 Then Prozent = 100

        pbServer.Value = Prozent
        frmAktiveStatus.lbProzent.Text = CStr(Prozent) & "%"

        On Error Resume Next
        ' The needle image is picked by file name, e.g. 45 percent loads grafix\Nadel-45.png under
        ' the application folder; if that file cannot be loaded, the error is passed over and the
        ' previous image stays.
        frmAktiveStatus.pbStatus.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath + "\grafix\Nadel-" & CStr(Prozent) & ".png")
    End Sub
    ''' <summary>
    ''' Declared without a return type, so it returns Object, and the only return value is True.
    ''' Rows whose text starts with a lowercase "d" are skipped. Every other row whose file name
    ''' ends with Compressedfiles becomes a lvServer row with name, size, folder and id columns.
    ''' </summary>
    Private Function AddFilesToList()
        lvServer.Items.Clear()
        For Each item As ListViewItem In lvZwischen.Items
            If Not item.Text.StartsWith("d") Then
                lvItem = New ListViewItem
                FileLenghtMap = My.Resources.Language.strFileList

                ' The row layout depends on its column count: with 10 columns the name is in
                ' column 9, with 12 in column 11, and otherwise in column 8.
                If item.SubItems.Count = 10 Then
                    FileNameMap = item.SubItems(9).Text
                ElseIf item.SubItems.Count = 12 Then
                    FileNameMap = item.SubItems(11).Text
                Else
                    FileNameMap = item.SubItems(8).Text
                End If

                ' EndsWith is a case-sensitive, culture-aware comparison, so a name whose suffix
                ' differs only in case is left out.
                If FileNameMap.EndsWith(Compressedfiles) Then
                    lvItem.Text = FileNameMap

                    If item.SubItems.Count = 10 Then
                        ' With 10 or 12 columns the size is read from column 5, otherwise from
                        ' column 4. The text is converted and truncated by Int, and a value above
                        ' 2147483647 cannot be passed to the Integer parameter of GetFileSize,
                        ' which raises an overflow.
                        lvItem.SubItems.Add(GetFileSize(Int(item.SubItems(5).Text))) 'Size
                    ElseIf item.SubItems.Count = 12 Then
                        lvItem.SubItems.Add(GetFileSize(Int(item.SubItems(5).Text))) 'Size
                    Else
                        lvItem.SubItems.Add(GetFileSize(Int(item.SubItems(4).Text))) 'Size
                    End If



                    lvItem.SubItems.Add(MapRoot) 'Folder

                    ' The id is the 1-based position in lvZwischen, counting skipped rows too, so
                    ' the third source row gets "3" even if the first two were skipped.
                    lvItem.SubItems.Add(CStr(item.Index + 1)) ' Id

                    If Not lvServer.Items.Contains(lvItem) Then
                        lvServer.Items.Add(lvItem)
                    End If
                End If
            End If
        Next item
        ' The marking loops below read lvInstalled as it stands after this call, so this call has
        ' to come first.
        Refresh_MapFolder() 'Update Server and Installed listview

        ' Or evaluates both checkboxes, and marking runs if either one is checked.
        If cbSingleMaps.Checked Or cbFHPack.Checked Then
            ' Each server row is first marked as not found (image 0), and the loop below upgrades
            ' only the rows that match.
            For Each item As ListViewItem In lvServer.Items
                item.ImageIndex = 0
                item.ToolTipText = My.Resources.Language.strNotFoundFile
            Next item

            ' Each installed row starts as having no server file (image 5) and is compared against
            ' every server row, so the work grows with the product of both counts.
            For Each item As ListViewItem In lvInstalled.Items
                item.ImageIndex = 5
                item.ToolTipText = My.Resources.Language.strNoServerFile
                For Each item2 As ListViewItem In lvServer.Items
                    ' An installed name maps to a server name by replacing ".rfa" with ".rar",
                    ' e.g. map1.rfa matches map1.rar. Replace is case-sensitive, so map1.RFA would
                    ' not match.
                    If item2.Text = item.Text.Replace(".rfa", ".rar") Then
                        item2.ImageIndex = 2
                        item2.ToolTipText = My.Resources.Language.strFoundFile

                        item.ImageIndex = 4
                        item.ToolTipText = My.Resources.Language.strServerFoundFile
                    End If
                Next item2
            Next item
        End If
        If lvServer.Items.Count > 0 Then
            lvServer.BackgroundImage = My.Resources.ENcrypted_links
        Else
            lvServer.BackgroundImage = My.Resources.crypted_links
        End If
        ' A width of -1 sizes each column to its longest item.
        For x As Integer = 0 To lvServer.Columns.Count - 1
            lvServer.Columns(x).Width = -1
        Next
        For x As Integer = 0 To lvInstalled.Columns.Count - 1
            lvInstalled.Columns(x).Width = -1
        Next
        ' The rest of the method resets the check-run state and the controls so that another run
        ' can start.
        CheckingForFiles = False

        pnServer.Enabled = True

        frmWait.Close()
        frmAktiveStatus.lbProzent.Text = "0%"
        tmRun.Enabled = False
        frmAktiveStatus.pbStatus.BackgroundImage = My.Resources.Nadel_0
        pnServer.Enabled = True
        pnUpdatePunktBuster.Enabled = True
        pnDownload.Enabled = False
        pnRefreshFolder.Enabled = True
        pbSchalter.BackgroundImage = My.Resources.regler_off
        SLRun = False
        ' The group box title shows the row count, e.g. twelve server rows show the title text
        ' followed by " (12)".
        gbServer.Text = My.Resources.Language.strGBServer & " (" & lvServer.Items.Count & ")"
        Return True
    End Function
    ''' <summary>
    ''' Picks the largest binary unit the magnitude exceeds and divides by that power of 1024, e.g.
    ''' 1536 passes the KiB test, divides to 1.5 and formats as "1.5 KiB". The negative branches
    ''' mirror the positive ones with the signs reversed, and zero falls through to the final Byte
    ''' branch. Because the parameter is an Integer, the GiB branch never sees more than about 2
    ''' GiB.
    ''' </summary>
    Private Function GetFileSize(ByVal Bytes As Integer) As String
        BelegterSpeicher = Bytes
        If BelegterSpeicher > 1073741823.99 = True Then 'GB
            BelegterSpeicher = BelegterSpeicher / (1024 * 1024 * 1024)
            GetFileSize = Format(BelegterSpeicher, "#.##") & " GiB"
        ElseIf BelegterSpeicher > 1048575.99 = True Then 'MB
            BelegterSpeicher = BelegterSpeicher / (1024 * 1024)
            GetFileSize = Format(BelegterSpeicher, "#.##") & " MiB"
        ElseIf BelegterSpeicher > 1023.99 = True Then 'KB
            BelegterSpeicher = BelegterSpeicher / (1024)
            GetFileSize = Format(BelegterSpeicher, "#.##") & " KiB"
        ElseIf BelegterSpeicher > 0 = True Then 'Bytes
            GetFileSize = Format(BelegterSpeicher, "#") & " Byte"
        ElseIf BelegterSpeicher < -1073741823.99 = True Then 'GB
            BelegterSpeicher = BelegterSpeicher / (1024 * 1024 * 1024)
            GetFileSize = Format(BelegterSpeicher, "#.##") & " GiB"
        ElseIf BelegterSpeicher < -1048575.99 = True Then 'MB
            BelegterSpeicher = BelegterSpeicher / (1024 * 1024)
            GetFileSize = Format(BelegterSpeicher, "#.##") & " MiB"
        ElseIf BelegterSpeicher < -1023.99 = True Then 'KB
            BelegterSpeicher = BelegterSpeicher / (1024)
            GetFileSize = Format(BelegterSpeicher, "#.##") & " KiB"
        Else
            GetFileSize = Format(BelegterSpeicher, "#") & " Byte"
        End If
    End Function

    ''' <summary>
    ''' Re-enables both panels whenever the worker finishes, whether it succeeded, failed or was
    ''' cancelled, since e is not inspected.
    ''' </summary>
    Private Sub bwDownloading_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwDownloading.RunWorkerCompleted
        pnRefreshFolder.Enabled = True
        pnServer.Enabled = True
    End Sub

    ''' <summary>
    ''' The game executable and the mod folder must both exist, or a message box explains which one
    ''' is missing. The method then writes a batch file into the game folder, overwriting any
    ''' earlier one, runs it, and waits for it to end. Any error jumps to error_, which shows the
    ''' description and prepends it to tbDebug.
    ''' </summary>
    Private Sub btPlayBF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPlayBF.Click
        On Error GoTo error_
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\sound\play-battlefield.wav")
        Dim addrestart, RunBF As String
        Dim fsO As New Scripting.FileSystemObject()

        addrestart = " +restart 1"

        If My.Computer.FileSystem.FileExists(tbBFFolder.Text + "\BF1942.exe") Then
            If My.Computer.FileSystem.DirectoryExists(tbBFFolder.Text + "\mods\" + tbModFolder.Text) Then

                ' Both windows are minimized while the game runs and restored after the batch file
                ' returns.
                WindowState = FormWindowState.Minimized
                frmAktiveStatus.WindowState = FormWindowState.Minimized

                Dim intDiskFilePortion As Integer
                ' Finds the first backslash from position 2 and keeps everything up to and
                ' including it, e.g. "C:\Games\BF" gives position 3 and the text "C:\".
                intDiskFilePortion = InStr(2, tbBFFolder.Text, "\")
                RunBF = tbBFFolder.Text.Substring(0, intDiskFilePortion)

                Dim outfile As Scripting.TextStream = fsO.CreateTextFile(fsO.BuildPath(tbBFFolder.Text, "bf1942-dorvalin.bat"), True)
                outfile.WriteLine(":ItemA")
                outfile.WriteLine("CLS()")
                outfile.WriteLine("ECHO Loading... " + lbMod.Text)
                outfile.WriteLine(RunBF)
                outfile.WriteLine("cd /d """ + tbBFFolder.Text + """")
                ' The mod name is lowercased and passed with +game, followed by a fixed
                ' +joinServer target and the +restart 1 option.
                outfile.WriteLine("start /wait bf1942.exe +game " + tbModFolder.Text.ToLower() + " " + "+joinServer 203.0.113.56:14567" + addrestart)
                outfile.WriteLine("GOTO Again")
                outfile.Close()
                ' Wait is True, so the UI thread blocks here until the batch process exits, and
                ' only then are the windows restored.
                Shell(tbBFFolder.Text + "\bf1942-dorvalin.bat", AppWinStyle.NormalFocus, True)
                WindowState = FormWindowState.Normal
                frmAktiveStatus.WindowState = FormWindowState.Normal
            Else
                MsgBox(tbModFolder.Text & My.Resources.Language.strMsgBox17 & lbMod.Text & My.Resources.Language.strMsgBox18, MsgBoxStyle.Exclamation, My.Application.Info.Title)
            End If
        Else
            MsgBox(My.Resources.Language.strMsgBox16, MsgBoxStyle.Exclamation, My.Application.Info.Title)
        End If
        Exit Sub
error_:
        MsgBox("Error: " + Chr(13) + Err.Description, MsgBoxStyle.Critical, My.Application.Info.Title)
        tbDebug.Text = "Error: " & Err.Description & vbCrLf & tbDebug.Text
    End Sub

    Private Sub tsmiPlay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPlay.Click
        ' The tab is selected before PerformClick, which raises Click only when the button is
        ' visible and enabled.
        tcToolbox.SelectTab(2)
        btPlayBF.PerformClick()
    End Sub

    ''' <summary>
    ''' Switches to tab 4, opens the news page in the embedded browser and plays a sound. Any error
    ''' is prepended to tbDebug rather than shown in a message box.
    ''' </summary>
    Private Sub tsmiFH_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiFH.Click
        On Error GoTo error_
        tcToolbox.SelectTab(4)
        wbToolbox.Navigate("http://mod-news.example/main.php?mod=FH&module=news&lang=german")
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\sound\fh-website.wav")
        If Err.Number <> 0 Then tbDebug.Text = "Error: " & Err.Description & vbCrLf & tbDebug.Text
        Exit Sub
error_:
        tbDebug.Text = "Error: " & Err.Description & vbCrLf & tbDebug.Text
    End Sub

    ''' <summary>
    ''' Rejects a folder equal to the level folder or whose path contains the game folder text, e.g.
    ''' C:\Games\BF\temp is refused when the game folder is C:\Games\BF. The test is case-sensitive,
    ''' and Or evaluates both sides.
    ''' </summary>
    Private Sub btChooseDecompressFolder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btChooseDecompressFolder.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\sound\options-knoepfe.wav")
        Dim Ergebnis As DialogResult = fbd3.ShowDialog
        If Ergebnis = DialogResult.OK Then
            If fbd3.SelectedPath = tsslLevelFolder.Text Or fbd3.SelectedPath.Contains(tbBFFolder.Text) Then
                MsgBox("Error! You must choose another folder then your levelfolder!", MsgBoxStyle.Critical, My.Application.Info.Title)
            Else
                tbDecompressed.Text = fbd3.SelectedPath
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the same folder rule as the decompress picker, but fills tbDownload.
    ''' </summary>
    Private Sub btDownFolder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btDownFolder.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\sound\options-knoepfe.wav")
        Dim Ergebnis As DialogResult = fdbI.ShowDialog
        If Ergebnis = DialogResult.OK Then
            If fdbI.SelectedPath = tsslLevelFolder.Text Or fdbI.SelectedPath.Contains(tbBFFolder.Text) Then
                MsgBox("Error! You must choose another folder then your levelfolder!", MsgBoxStyle.Critical, My.Application.Info.Title)
            Else
                tbDownload.Text = fdbI.SelectedPath
            End If
        End If
    End Sub
    ''' <summary>
    ''' Serves two picture boxes with the same navigation as the news menu item.
    ''' </summary>
    Private Sub pbFH_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbFH.Click, pbFH2.Click
        On Error GoTo error_
        tcToolbox.SelectTab(4)
        wbToolbox.Navigate("http://mod-news.example/main.php?mod=FH&module=news&lang=german")
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\sound\fh-website.wav")
        If Err.Number <> 0 Then tbDebug.Text = "Error: " & Err.Description & vbCrLf & tbDebug.Text
        Exit Sub
error_:
        tbDebug.Text = "Error: " & Err.Description & vbCrLf & tbDebug.Text
    End Sub
    ''' <summary>
    ''' Follows the same tab, navigate and sound pattern as the news links, with its own page and
    ''' sound.
    ''' </summary>
    Private Sub pbDORVALIN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbDORVALIN.Click
        On Error GoTo error_
        tcToolbox.SelectTab(4)
        wbToolbox.Navigate("http://www.clan-site.example")
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\sound\dorvalin-website.wav")
        If Err.Number <> 0 Then tbDebug.Text = "Error: " & Err.Description & vbCrLf & tbDebug.Text
        Exit Sub
error_:
        tbDebug.Text = "Error: " & Err.Description & vbCrLf & tbDebug.Text
    End Sub

    ''' <summary>
    ''' All three picture boxes share this handler and open the same page.
    ''' </summary>
    Private Sub pbCALRIVO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbCALRIVO3.Click, pbCALRIVO2.Click, pbCALRIVO.Click
        On Error GoTo error_
        tcToolbox.SelectTab(4)
        wbToolbox.Navigate("http://www.maker-site.example")
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\sound\pdh-website.wav")
        If Err.Number <> 0 Then tbDebug.Text = "Error: " & Err.Description & vbCrLf & tbDebug.Text
        Exit Sub
error_:
        tbDebug.Text = "Error: " & Err.Description & vbCrLf & tbDebug.Text
    End Sub

    ''' <summary>
    ''' The language changer is started without waiting, and End then stops this application at
    ''' once, without raising form closing events.
    ''' </summary>
    Private Sub btLang_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btLang.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\sound\options-knoepfe.wav")

        Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "Lang", "ChangeLang.exe"), AppWinStyle.NormalFocus, False)
        End
    End Sub

    ''' <summary>
    ''' Three handlers give the play button its pressed, hovered and normal looks; MouseDown keeps
    ''' the normal image and only greys the text.
    ''' </summary>
    Private Sub btPlayBF_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btPlayBF.MouseDown
        btPlayBF.BackgroundImage = My.Resources.play_button_normal
        btPlayBF.ForeColor = DimGray
    End Sub
    Private Sub btPlayBF_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btPlayBF.MouseHover
        btPlayBF.BackgroundImage = My.Resources.play_button_over
        btPlayBF.ForeColor = DarkOrange
    End Sub
    Private Sub btPlayBF_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btPlayBF.MouseLeave
        btPlayBF.BackgroundImage = My.Resources.play_button_normal
        btPlayBF.ForeColor = Black
    End Sub
    ''' <summary>
    ''' Each refresh and download button swaps among its down, over and normal images on press,
    ''' hover and leave.
    ''' </summary>
    Private Sub btRefreshServer_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btRefreshServer.MouseDown
        btRefreshServer.BackgroundImage = My.Resources.buttton_down
    End Sub
    Private Sub btRefreshServer_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btRefreshServer.MouseHover
        btRefreshServer.BackgroundImage = My.Resources.buttton_over
    End Sub
    Private Sub btRefreshServer_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btRefreshServer.MouseLeave
        btRefreshServer.BackgroundImage = My.Resources.buttton_normal
    End Sub
    Private Sub btRefreshInstalled_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btRefreshInstalled.MouseDown
        btRefreshInstalled.BackgroundImage = My.Resources.buttton_down
    End Sub
    Private Sub btRefreshInstalled_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btRefreshInstalled.MouseHover
        btRefreshInstalled.BackgroundImage = My.Resources.buttton_over
    End Sub
    Private Sub btRefreshInstalled_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btRefreshInstalled.MouseLeave
        btRefreshInstalled.BackgroundImage = My.Resources.buttton_normal
    End Sub
    Private Sub btDownloadMaps_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btDownloadMaps.MouseDown
        btDownloadMaps.BackgroundImage = My.Resources.buttton_down
    End Sub
    Private Sub btDownloadMaps_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btDownloadMaps.MouseHover
        btDownloadMaps.BackgroundImage = My.Resources.buttton_over
    End Sub
    Private Sub btDownloadMaps_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btDownloadMaps.MouseLeave
        btDownloadMaps.BackgroundImage = My.Resources.buttton_normal
    End Sub
    ''' <summary>
    ''' This button's images are reversed from the other buttons: pressing shows the over image,
    ''' while hovering shows the normal image with gold text.
    ''' </summary>
    Private Sub btChooseBFAuto_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btChooseBFAuto.MouseDown
        btChooseBFAuto.BackgroundImage = My.Resources.buttton_over
        btChooseBFAuto.ForeColor = White
    End Sub
    Private Sub btChooseBFAuto_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btChooseBFAuto.MouseHover
        btChooseBFAuto.BackgroundImage = My.Resources.buttton_normal
        btChooseBFAuto.ForeColor = Gold
    End Sub
    Private Sub btChooseBFAuto_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btChooseBFAuto.MouseLeave
        btChooseBFAuto.BackgroundImage = My.Resources.buttton_normal
        btChooseBFAuto.ForeColor = White
    End Sub
    ''' <summary>
    ''' The save and language buttons use the buttton_2 images, with white text at rest and on press
    ''' and gold text on hover.
    ''' </summary>
    Private Sub btSaveOptions_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btSaveOptions.MouseDown
        btSaveOptions.BackgroundImage = My.Resources.buttton_2_over

        btSaveOptions.ForeColor = White
    End Sub
    Private Sub btSaveOptions_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btSaveOptions.MouseHover
        btSaveOptions.BackgroundImage = My.Resources.buttton_2_normal
        btSaveOptions.ForeColor = Gold
    End Sub
    Private Sub btSaveOptions_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btSaveOptions.MouseLeave
        btSaveOptions.BackgroundImage = My.Resources.buttton_2_normal
        btSaveOptions.ForeColor = White
    End Sub
    Private Sub btLang_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btLang.MouseDown
        btLang.BackgroundImage = My.Resources.buttton_2_over

        btLang.ForeColor = White
    End Sub
    Private Sub btLang_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btLang.MouseHover
        btLang.BackgroundImage = My.Resources.buttton_2_normal
        btLang.ForeColor = Gold
    End Sub
    Private Sub btLang_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btLang.MouseLeave
        btLang.BackgroundImage = My.Resources.buttton_2_normal
        btLang.ForeColor = White
    End Sub
    ''' <summary>
    ''' Pressing shows the normal image and hovering shows the over image, with gold text in both
    ''' cases.
    ''' </summary>
    Private Sub btChooseBF_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btChooseBF.MouseDown
        btChooseBF.BackgroundImage = My.Resources.buttton_3_normal
        btChooseBF.ForeColor = Gold
    End Sub
    Private Sub btChooseBF_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btChooseBF.MouseHover
        btChooseBF.BackgroundImage = My.Resources.buttton_3_over
        btChooseBF.ForeColor = Gold
    End Sub
End Class
