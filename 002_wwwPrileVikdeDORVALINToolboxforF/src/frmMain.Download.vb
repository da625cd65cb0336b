Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Download"
    'Get selected Maps and Downloading them
    Private Sub btDownloadMaps_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDownloadMaps.Click, pnDownload.Click
        ' Downloads every checked server entry one after another on the UI thread. For each file
        ' it opens a frmDownload and waits until that form reports completion. It then handles
        ' errors, optionally extracts .rar archives, deletes empty files and unchecks the entry.
        ' DNRun and the switch image mark the run as active until the end.
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\sound\morse.wav", AudioPlayMode.Background)
        DNRun = True
        pbSchalter.BackgroundImage = My.Resources.regler_download

        ' The URL for each file is built as this scheme, then My.Settings.FileServer, the folder
        ' and the file name, joined by slashes.
        If cbFTP.Checked = True Then
            FTPDownload = "ftp://"
        Else
            FTPDownload = "http://"
        End If

        pbServer.Style = ProgressBarStyle.Continuous

        pnDownload.Enabled = False

        pnRefreshFolder.Enabled = False
        pnServer.Enabled = False
        pnUpdatePunktBuster.Enabled = False

        ' Each finished entry advances the bar by an equal share of 100; for example, 4 checked
        ' entries add 25 each. The count is taken before the loop unchecks anything.
        ProzessTimes = lvServer.CheckedItems.Count
        ProzessTimes = 100 / ProzessTimes

        For Each ServerMapList In lvServer.CheckedItems
            ' DownloadIsNowRunning is a guard shared with bwDownloading_DoWork. Each path through
            ' this branch that reaches its end clears it again, so only an entry met while the
            ' worker holds the guard falls to the Else branch.
            If DownloadIsNowRunning = False Then
                DownloadIsNowRunning = True
                MapFile = ServerMapList.Text
                ' A name with a path separator or other invalid file name character is logged and
                ' skipped. This keeps the joined target path directly inside the chosen folder.
                If Not IsPlainFileName(MapFile) Then
                    tbDebug.Text = "Error: " & MapFile & " <- Invalid file name..." & vbCrLf & tbDebug.Text
                    DownloadIsNowRunning = False
                    Continue For
                End If
                ' Column 2 holds the folder value that AddFilesToList stored for the entry.
                MapFolder = ServerMapList.SubItems(2).Text
                ' .rfa files are written straight to the level folder. Other types go to the
                ' folder in tbDownload, which the extraction and size checks below also read.
                If MapFile.EndsWith(".rfa") = False Then
                    DownloadFileType = tbDownload.Text
                End If
                ' This reads as (MapFolder = "Mappacks") = False. For example, "Single" becomes
                ' "Mappacks/Single", while "Mappacks" itself stays unprefixed.
                If MapFolder = "Mappacks" = False Then
                    MapFolder = "Mappacks/" & MapFolder
                End If

                pnDownload.Enabled = False
                pnRefreshFolder.Enabled = False
                pnServer.Enabled = False
                pnUpdatePunktBuster.Enabled = False

                ' A separate frmDownload instance is created for each file and polled below for
                ' its flags.
                Dim Download As New frmDownload
                Download.Show()
                If MapFile.EndsWith(".rfa") Then
                    If My.Computer.FileSystem.FileExists(tsslLevelFolder.Text & "/" & MapFile) = False Then
                        Download.FileDownload(FTPDownload & My.Settings.FileServer & "/" & MapFolder & "/" & MapFile, tsslLevelFolder.Text & "\" & MapFile, True, True)
                    Else
                        Dim Mb As MsgBoxResult

                        Mb = MsgBox(My.Resources.Language.strMsgBox10 & MapFile & My.Resources.Language.strMsgBox11, MsgBoxStyle.YesNo, My.Application.Info.Title)
                        ' No keeps the existing file, which then counts as the finished download.
                        Download.FileDownload(FTPDownload & My.Settings.FileServer & "/" & MapFolder & "/" & MapFile, tsslLevelFolder.Text & "\" & MapFile, Mb = MsgBoxResult.Yes, True)
                    End If
                Else
                    Download.FileDownload(FTPDownload & My.Settings.FileServer & "/" & MapFolder & "/" & MapFile, DownloadFileType & "\" & MapFile, True, True)
                End If

                ' DoEvents keeps the window responsive during the wait. The loop ends only on
                ' FileDownloadComplete; a set HasCanceld adds a log line but does not end the
                ' wait.
                Do Until Download.FileDownloadComplete = True
                    System.Windows.Forms.Application.DoEvents()
                    If Download.HasCanceld = True Then
                        DlHasError = True
                        tbDebug.Text = FTPDownload & My.Settings.FileServer & "/" & MapFolder & "/" & MapFile & " <- Was canceled..." & vbCrLf & tbDebug.Text
                    End If
                Loop

                ' The flag is read again after the wait, so its state at completion decides
                ' between the error path and the success path.
                DlHasError = Download.HasCanceld
                If DlHasError = True Then
                    MsgBox("Error" & vbCr & Download.ErrorText, MsgBoxStyle.Critical, My.Application.Info.Title)
                    'Error-Punkt
                    tbDebug.Text = "Error: " & Download.ErrorText & vbCrLf & tbDebug.Text
                    ' DNFehler restores the panels, but the For Each still goes on with the next
                    ' checked entry.
                    DNFehler()
                Else
                    ' Only .rar files are offered for extraction. When a map type is checked, Yes
                    ' to the second question extracts into the level folder and No into
                    ' tbDecompressed. With Soundpacks, Yes extracts into the archives folder. Any
                    ' other choice extracts into tbDecompressed without asking.
                    If MapFile.EndsWith(".rar") = True Then
                        Dim Mb As MsgBoxResult

                        Mb = MsgBox(My.Resources.Language.strMsgBox12 & vbCr & MapFile, MsgBoxStyle.YesNo, My.Application.Info.Title)
                        If Mb = MsgBoxResult.Yes Then
                            If cbSingleMaps.Checked Or cbFHPack.Checked Or cbMappacks.Checked Then
                                Mb = MsgBox(My.Resources.Language.strMsgBox13, MsgBoxStyle.YesNo, My.Application.Info.Title)
                                If Mb = MsgBoxResult.Yes Then
                                    ' The e command of unrar extracts without stored paths. Wait
                                    ' with a timeout of -1 blocks until unrar exits, so the
                                    ' message that follows appears only after extraction.
                                    Shell(My.Application.Info.DirectoryPath & "\unrar.exe e " & Chr(34) & DownloadFileType & "\" & MapFile & Chr(34) & " " & Chr(34) & tsslLevelFolder.Text & Chr(34), AppWinStyle.NormalFocus, True, -1)
                                    MsgBox(My.Resources.Language.strMsgBox10 & vbCr & MapFile & vbCr & My.Resources.Language.strMsgBox14, MsgBoxStyle.Information, My.Application.Info.Title)
                                Else
                                    Shell(My.Application.Info.DirectoryPath & "\unrar.exe e " & Chr(34) & DownloadFileType & "\" & MapFile & Chr(34) & " " & Chr(34) & tbDecompressed.Text & Chr(34), AppWinStyle.NormalFocus, True, -1)
                                    MsgBox(My.Resources.Language.strMsgBox10 & vbCr & MapFile & vbCr & My.Resources.Language.strMsgBox15 & tbDecompressed.Text, MsgBoxStyle.Information, My.Application.Info.Title)
                                End If
                            ElseIf rbSoundpacks.Checked = True Then
                                Mb = MsgBox(My.Resources.Language.strMsgBox13, MsgBoxStyle.YesNo, My.Application.Info.Title)
                                If Mb = MsgBoxResult.Yes Then
                                    Shell(My.Application.Info.DirectoryPath & "\unrar.exe e " & Chr(34) & DownloadFileType & "\" & MapFile & Chr(34) & " " & Chr(34) & lbArchivesFolder.Text & Chr(34), AppWinStyle.NormalFocus, True, -1)
                                    MsgBox(My.Resources.Language.strMsgBox10 & vbCr & MapFile & vbCr & My.Resources.Language.strMsgBox14, MsgBoxStyle.Information, My.Application.Info.Title)
                                Else
                                    Shell(My.Application.Info.DirectoryPath & "\unrar.exe e " & Chr(34) & DownloadFileType & "\" & MapFile & Chr(34) & " " & Chr(34) & tbDecompressed.Text & Chr(34), AppWinStyle.NormalFocus, True, -1)
                                    MsgBox(My.Resources.Language.strMsgBox10 & vbCr & MapFile & vbCr & My.Resources.Language.strMsgBox15 & tbDecompressed.Text, MsgBoxStyle.Information, My.Application.Info.Title)
                                End If
                            Else
                                Shell(My.Application.Info.DirectoryPath & "\unrar.exe e " & Chr(34) & DownloadFileType & "\" & MapFile & Chr(34) & " " & Chr(34) & tbDecompressed.Text & Chr(34), AppWinStyle.NormalFocus, True, -1)
                                MsgBox(My.Resources.Language.strMsgBox10 & vbCr & MapFile & vbCr & My.Resources.Language.strMsgBox15 & tbDecompressed.Text, MsgBoxStyle.Information, My.Application.Info.Title)
                            End If
                        End If
                    End If
                End If
                DownloadIsRunning = False
                'Erste Überprüfung der Dateigröße
                If Not My.Computer.FileSystem.FileExists(If(MapFile.EndsWith(".rfa"), tsslLevelFolder.Text, DownloadFileType) & "\" & MapFile) Then
                    ' A canceled or failed download that left no file has nothing to check.
                ElseIf MapFile.EndsWith(".rfa") = False Then
                    DownloadedFile = My.Computer.FileSystem.GetFileInfo(DownloadFileType & "\" & MapFile)
                    DateiGroesse = DownloadedFile.Length
                    ' Only the length is tested, so any file longer than zero counts as a good
                    ' download. An empty file is deleted and reported with strMsgBox8.
                    If DateiGroesse <= 0 Then
                        My.Computer.FileSystem.DeleteFile(DownloadFileType & "\" & MapFile)
                        MsgBox(MapFile & My.Resources.Language.strMsgBox8)
                    End If
                Else
                    ' .rfa files are checked in the level folder, the same place they were
                    ' written.
                    DownloadedFile = My.Computer.FileSystem.GetFileInfo(tsslLevelFolder.Text & "\" & MapFile)
                    DateiGroesse = DownloadedFile.Length
                    If DateiGroesse <= 0 Then
                        My.Computer.FileSystem.DeleteFile(tsslLevelFolder.Text & "\" & MapFile)
                        MsgBox(MapFile & My.Resources.Language.strMsgBox8)
                    End If
                End If

                'Häct der Datei im Download-Manager (Listview) den Haken Weg
                lvServer.FindItemWithText(MapFile).Checked = False
                ' Clearing the guard lets the next checked entry start. The unchecking just above
                ' also fires lvServer_ItemChecked, which disables the download panel once nothing
                ' is checked.
                DownloadIsNowRunning = False
                ' Math.Min keeps the bar at or below its Maximum when the rounded shares add up
                ' past it.
                pbServer.Value = Math.Min(pbServer.Value + ProzessTimes, pbServer.Maximum)
            Else
                ' An entry skipped while the guard is held still advances the bar.
                pbServer.Value = pbServer.Value + ProzessTimes
                MsgBox(MapFile & My.Resources.Language.strMsgBox8)
            End If
        Next 'lvServer.CheckedItems
        ' This message is shown once after the whole batch, whether or not single files failed.
        MsgBox(My.Resources.Language.strMsgBox9, MsgBoxStyle.Information, My.Application.Info.Title)

        pbServer.Value = 0
        pbSchalter.BackgroundImage = My.Resources.regler_off
        DNRun = False

        ' Calling the refresh handler directly rebuilds the installed list so newly written files
        ' appear, with pnRefreshFolder passed as the sender.
        btRefreshInstalled_Click(pnRefreshFolder, e)
    End Sub

    Private Sub bwDownloading_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwDownloading.DoWork
        ' This handler reads MapFile, MapFolder, FTPDownload and DownloadFileType from the form's
        ' shared fields, so these must be set before the worker starts. Any error in the body
        ' jumps to DNError.
        On Error GoTo DNError
        If Not IsPlainFileName(MapFile) Then
            ' Raising an error sends an invalid name through the same DNError handler as a failed
            ' download.
            Err.Raise(5, , "Invalid file name: " & MapFile)
        End If
        If MapFile.EndsWith(".rfa") Then
            If My.Computer.FileSystem.FileExists(tsslLevelFolder.Text & "/" & MapFile) = False Then
                ' The call passes an empty user name and password, showUI True, a connection
                ' timeout of 60000 ms (60 s) and overwrite True. It blocks until the file is
                ' written or the download fails.
                My.Computer.Network.DownloadFile(FTPDownload & My.Settings.FileServer & "/" & MapFolder & "/" & MapFile, tsslLevelFolder.Text & "\" & MapFile, "", "", True, 60000, True)
            Else
                Dim Mb As MsgBoxResult

                Mb = MsgBox(My.Resources.Language.strMsgBox10 & MapFile & My.Resources.Language.strMsgBox11, MsgBoxStyle.YesNo, My.Application.Info.Title)
                ' Answering No leaves the existing file in place and downloads nothing.
                If Mb = MsgBoxResult.Yes Then
                    My.Computer.Network.DownloadFile(FTPDownload & My.Settings.FileServer & "/" & MapFolder & "/" & MapFile, tsslLevelFolder.Text & "\" & MapFile, "", "", True, 60000, True)
                End If
            End If
        Else
            My.Computer.Network.DownloadFile(FTPDownload & My.Settings.FileServer & "/" & MapFolder & "/" & MapFile, DownloadFileType & "\" & MapFile, "", "", True, 60000, True)

            ' Extraction follows the same choices as in btDownloadMaps_Click. This sits in the
            ' non-.rfa branch, so .rfa files are never extracted here.
            If MapFile.EndsWith(".rar") Then
                Dim Mb As MsgBoxResult

                Mb = MsgBox(My.Resources.Language.strMsgBox12 & vbCr & MapFile, MsgBoxStyle.YesNo, My.Application.Info.Title)
                If Mb = MsgBoxResult.Yes Then
                    If cbSingleMaps.Checked Or cbFHPack.Checked Or cbMappacks.Checked Then
                        Mb = MsgBox(My.Resources.Language.strMsgBox13, MsgBoxStyle.YesNo, My.Application.Info.Title)
                        If Mb = MsgBoxResult.Yes Then
                            Shell(My.Application.Info.DirectoryPath & "\unrar.exe e " & Chr(34) & DownloadFileType & "\" & MapFile & Chr(34) & " " & Chr(34) & tsslLevelFolder.Text & Chr(34), AppWinStyle.NormalFocus, True, -1)
                            MsgBox(My.Resources.Language.strMsgBox10 & vbCr & MapFile & vbCr & My.Resources.Language.strMsgBox14, MsgBoxStyle.Information, My.Application.Info.Title)
                        Else
                            Shell(My.Application.Info.DirectoryPath & "\unrar.exe e " & Chr(34) & DownloadFileType & "\" & MapFile & Chr(34) & " " & Chr(34) & tbDecompressed.Text & Chr(34), AppWinStyle.NormalFocus, True, -1)
                            MsgBox(My.Resources.Language.strMsgBox10 & vbCr & MapFile & vbCr & My.Resources.Language.strMsgBox15 & tbDecompressed.Text, MsgBoxStyle.Information, My.Application.Info.Title)
                        End If
                    ElseIf rbSoundpacks.Checked Then
                        Mb = MsgBox(My.Resources.Language.strMsgBox13, MsgBoxStyle.YesNo, My.Application.Info.Title)
                        If Mb = MsgBoxResult.Yes Then
                            Shell(My.Application.Info.DirectoryPath & "\unrar.exe e " & Chr(34) & DownloadFileType & "\" & MapFile & Chr(34) & " " & Chr(34) & lbArchivesFolder.Text & Chr(34), AppWinStyle.NormalFocus, True, -1)
                            MsgBox(My.Resources.Language.strMsgBox10 & vbCr & MapFile & vbCr & My.Resources.Language.strMsgBox14, MsgBoxStyle.Information, My.Application.Info.Title)
                        Else
                            Shell(My.Application.Info.DirectoryPath & "\unrar.exe e " & Chr(34) & DownloadFileType & "\" & MapFile & Chr(34) & " " & Chr(34) & tbDecompressed.Text & Chr(34), AppWinStyle.NormalFocus, True, -1)
                            MsgBox(My.Resources.Language.strMsgBox10 & vbCr & MapFile & vbCr & My.Resources.Language.strMsgBox15 & tbDecompressed.Text, MsgBoxStyle.Information, My.Application.Info.Title)
                        End If
                    Else
                        Shell(My.Application.Info.DirectoryPath & "\unrar.exe e " & Chr(34) & DownloadFileType & "\" & MapFile & Chr(34) & " " & Chr(34) & tbDecompressed.Text & Chr(34), AppWinStyle.NormalFocus, True, -1)
                        MsgBox(My.Resources.Language.strMsgBox10 & vbCr & MapFile & vbCr & My.Resources.Language.strMsgBox15 & tbDecompressed.Text, MsgBoxStyle.Information, My.Application.Info.Title)
                    End If
                End If
            End If
        End If
        ' Clearing the guard lets btDownloadMaps_Click process entries again. Exit Sub keeps the
        ' success path from running into the handler below.
        DownloadIsNowRunning = False
        Exit Sub
DNError:
        ' The handler reports the error, resets the panels through DNFehler and clears the guard.
        MsgBox("Error" & vbCr & Err.Description, MsgBoxStyle.Critical, My.Application.Info.Title)
        'Error-Punkt
        tbDebug.Text = "Error: " & Err.Description & vbCrLf & tbDebug.Text
        DNFehler()
        DownloadIsNowRunning = False
    End Sub

    Private Function IsPlainFileName(ByVal name As String) As Boolean
        ' Null, empty, "." and ".." are rejected before the character test, because they hold no
        ' invalid character. For example, "a.rfa" passes, while "maps\a.rfa" fails on the
        ' backslash.
        If String.IsNullOrEmpty(name) OrElse name = "." OrElse name = ".." Then Return False
        Return name.IndexOfAny(IO.Path.GetInvalidFileNameChars()) < 0
    End Function

    Private Sub DNFehler()
        ' Audio.Stop runs before On Error Resume Next, so only the steps below it are covered.
        My.Computer.Audio.Stop()
        On Error Resume Next

        pnServer.Enabled = True
        pnUpdatePunktBuster.Enabled = True
        ' The download panel stays disabled until lvServer_ItemChecked sees a check change while
        ' any entry is checked.
        pnDownload.Enabled = False
        pnRefreshFolder.Enabled = True
        pbSchalter.BackgroundImage = My.Resources.regler_off
        DNRun = False
    End Sub

    Private Sub rbRAR_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbRAR.CheckedChanged, rbAll.CheckedChanged, rbExe.CheckedChanged
        ' Compressedfiles is the name suffix that AddFilesToList keeps. With rbAll, the Else
        ' branch sets an empty suffix, which EndsWith accepts for every name.
        If rbRAR.Checked = True Then
            Compressedfiles = ".rar"
        ElseIf rbExe.Checked = True Then
            Compressedfiles = ".exe"
        Else
            Compressedfiles = ""
        End If

        ' The list is rebuilt only when raw listing rows exist. CheckedChanged fires for the
        ' button losing its check as well as for the one gaining it, so one switch runs this
        ' handler twice.
        If lvZwischen.Items.Count > 0 Then
            AddFilesToList()
        End If
    End Sub

    Private Sub lvServer_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lvServer.ItemChecked
        ' The download panel is usable only while at least one server entry is checked.
        If lvServer.CheckedItems.Count > 0 Then
            pnDownload.Enabled = True
        Else
            pnDownload.Enabled = False
        End If
    End Sub

#End Region
End Class
