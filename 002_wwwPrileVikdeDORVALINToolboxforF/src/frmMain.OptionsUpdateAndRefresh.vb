Option Explicit On

Imports PrileVik_Functions
Imports System.Threading
Imports System.IO
Imports System.IO.Packaging

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gathers the game folder, mod choice and other paths the rest of the form uses, saves them to
    ''' the registry, and checks for a newer toolbox release. The game folder and mod subfolder are
    ''' joined into the level and archive paths shown in the status strip and label;
    ''' Refresh_MapFolder reads the level path back from the status strip. When the debug browser
    ''' finishes loading while LookForUpdate is set, its text goes to Update as a version string.
    ''' Refresh_Server fills lvServer from an FTP listing and Refresh_MapFolder fills lvInstalled
    ''' from disk; both disable the action panels while they work and set a running flag (SLRun or
    ''' RFRun).
    ''' </summary>
    Private Sub btChooseBFAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btChooseBFAuto.Click
        On Error GoTo Error1
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\sound\options-knoepfe.wav")
        ' If the registry key is missing GetValue returns Nothing, and if the value is missing it
        ' returns the "" default; VB treats "" and Nothing as equal for strings, so both cases
        ' fall through to the error message.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\EA GAMES\Battlefield 1942", "GAMEDIR", "") <> Nothing Then
            tbBFFolder.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\EA GAMES\Battlefield 1942", "GAMEDIR", "")
        Else
            ' Reuses the error label, so a missing registry entry and a runtime error show the
            ' same message.
            GoTo Error1
        End If
        Exit Sub
Error1:
        MsgBox(My.Resources.Language.strMsgBox3, MsgBoxStyle.Exclamation, My.Application.Info.Title)
        tbDebug.Text = "Error: " & My.Resources.Language.strMsgBox3 & vbNewLine & tbDebug.Text
    End Sub

    Private Sub btChooseBF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btChooseBF.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\sound\options-knoepfe.wav")
        Dim FolderDia As DialogResult = fbd.ShowDialog()
        If FolderDia = DialogResult.OK Then
            ' A chosen folder is accepted only if Bf1942.exe sits directly in it; otherwise the
            ' text box keeps its old value.
            If My.Computer.FileSystem.FileExists(fbd.SelectedPath & "\Bf1942.exe") Then
                tbBFFolder.Text = fbd.SelectedPath
            Else
                MsgBox(My.Resources.Language.strMsgBox4, MsgBoxStyle.Exclamation, My.Application.Info.Title)
            End If
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all three radio buttons; the DORVALIN choice shares the "FH" mod folder
    ''' and differs only in its label and the DefaultMod value saved by btSaveOptions_Click.
    ''' </summary>
    Private Sub rbDORVALIN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDORVALIN.CheckedChanged, rbFHSW.CheckedChanged, rbFH.CheckedChanged
        If rbDORVALIN.Checked = True Then
            tbModFolder.Text = "FH"
            lbMod.Text = "Sample-Squad.example Mappack"
            DefaultMod = "DORVALIN"
        ElseIf rbFHSW.Checked = True Then
            tbModFolder.Text = "FHSW"
            lbMod.Text = "Forgotten Hope Secret Weapons"
            DefaultMod = "FHSW"
        Else
            tbModFolder.Text = "FH"
            lbMod.Text = "Forgotten Hope"
            DefaultMod = "FH"
        End If
        ' Same path formula as in tbBFFolder_TextChanged; both must change together, because
        ' Refresh_MapFolder scans whatever tsslLevelFolder holds.
        tsslLevelFolder.Text = tbBFFolder.Text & "\mods\" & tbModFolder.Text & "\archives\bf1942\levels"
        lbArchivesFolder.Text = tbBFFolder.Text & "\mods\" & tbModFolder.Text & "\archives"
    End Sub

    Private Sub tbBFFolder_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBFFolder.TextChanged
        tsslLevelFolder.Text = tbBFFolder.Text & "\mods\" & tbModFolder.Text & "\archives\bf1942\levels"
        lbArchivesFolder.Text = tbBFFolder.Text & "\mods\" & tbModFolder.Text & "\archives"
        ' A string compared with "" is greater for any non-empty text, so the play button is
        ' enabled whenever a folder is entered, whether or not it exists.
        If tbBFFolder.Text > "" Then
            btPlayBF.Enabled = True
        Else
            btPlayBF.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Closing the main form hands control back to the splash form rather than leaving no visible
    ''' window.
    ''' </summary>
    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        frmAktiveStatus.Close()
        frmSplash.Show()
    End Sub

    ''' <summary>
    ''' Hides the secondary splash only when asked; it returns True normally and False only if
    ''' hiding raises an error.
    ''' </summary>
    Private Function FormSplash1Close(ByVal CloseFenster As Boolean)
        On Error GoTo cke
        If CloseFenster = True Then
            frmSplash1.Hide()
        End If
        Return True
cke:
        Return False
    End Function

    ''' <summary>
    ''' Returns True only when UpdateVersion is newer than AktuelleVersion and the user was offered
    ''' the update; equal, older or unparsable input (such as page text that is not a version) lands
    ''' on keinRelease and returns False.
    ''' </summary>
    Private Function Update(ByVal AktuelleVersion As String, ByVal UpdateVersion As String)
        On Error GoTo keinRelease
        Dim Punkte As Integer = 0
        Dim Punkte1 As Integer = 0
        Dim Buchstabe As String
        For Each Buchstabe In UpdateVersion
            If Buchstabe = "." Then
                Punkte1 = Punkte1 + 1
            End If
        Next
        For Each Buchstabe In AktuelleVersion
            If Buchstabe = "." Then
                Punkte = Punkte + 1
            End If
        Next
        If Punkte = 2 Then
            AktuelleVersion = AktuelleVersion & ".0"
        ElseIf Punkte = 1 Then
            AktuelleVersion = AktuelleVersion & ".0.0"
        ElseIf Punkte = 0 Then
            AktuelleVersion = AktuelleVersion & ".0.0.0"
        End If
        If Punkte1 = 2 Then
            UpdateVersion = UpdateVersion & ".0"
        ElseIf Punkte1 = 1 Then
            UpdateVersion = UpdateVersion & ".0.0"
        ElseIf Punkte1 = 0 Then
            UpdateVersion = UpdateVersion & ".0.0.0"
        End If
        OldVersionPosition = AktuelleVersion.LastIndexOf(".") 'Version Position
        OldVersion = CInt(AktuelleVersion.Substring(OldVersionPosition + 1))
        OldVersionStr = CStr(OldVersion)
        OldVersionPosition1 = AktuelleVersion.IndexOf(".") 'Version Position
        ' Cutting everything after the first dot leaves "1.", which CInt reads as 1; removing
        ' through that dot leaves "2.3.4" for the middle parts.
        OldVersion1 = CInt(AktuelleVersion.Remove(OldVersionPosition1 + 1, AktuelleVersion.Length - (OldVersionPosition1 + 1))) '+1 ist der punkt
        OldVersionStr2 = AktuelleVersion.Remove(0, OldVersionPosition1 + 1) '+1 ist der punkt
        OldVersionPosition2 = OldVersionStr2.LastIndexOf(".") 'Version Position
        ' Removes the last dot and the fourth part, using the length of its number text, so
        ' "2.3.4" becomes "2.3"; the third part 3 is taken after its dot and the second part 2
        ' before it.
        OldVersionStr2 = OldVersionStr2.Remove(OldVersionPosition2, OldVersionStr.Length + 1)
        OldVersionStr3 = OldVersionStr2
        OldVersionPosition3 = OldVersionStr3.IndexOf(".") 'Version Position
        OldVersion3 = CInt(OldVersionStr3.Substring(OldVersionPosition3 + 1))
        OldVersionStr3 = CStr(OldVersion3)
        OldVersionPosition2 = OldVersionStr2.IndexOf(".") 'Version Position
        ' The same steps are repeated below for UpdateVersion, filling the New* fields.
        OldVersion2 = CInt(OldVersionStr2.Remove(OldVersionPosition2, OldVersionStr3.Length + 1)) ' +1 ist der punkt
        NewVersionPosition = UpdateVersion.LastIndexOf(".") 'Version Position
        NewVersion = CInt(UpdateVersion.Substring(NewVersionPosition + 1))
        NewVersionStr = CStr(NewVersion)
        NewVersionPosition1 = UpdateVersion.IndexOf(".") 'Version Position
        NewVersion1 = CInt(UpdateVersion.Remove(NewVersionPosition1 + 1, UpdateVersion.Length - (NewVersionPosition1 + 1))) '+1 ist der punkt
        NewVersionStr2 = UpdateVersion.Remove(0, NewVersionPosition1 + 1) '+1 ist der punkt
        NewVersionPosition2 = NewVersionStr2.LastIndexOf(".") 'Version Position
        NewVersionStr2 = NewVersionStr2.Remove(NewVersionPosition2, NewVersionStr.Length + 1)
        NewVersionStr3 = NewVersionStr2
        NewVersionPosition3 = NewVersionStr3.IndexOf(".") 'Version Position
        NewVersion3 = CInt(NewVersionStr3.Substring(NewVersionPosition3 + 1))
        NewVersionStr3 = CStr(NewVersion3)
        NewVersionPosition2 = NewVersionStr2.IndexOf(".") 'Version Position
        NewVersion2 = CInt(NewVersionStr2.Remove(NewVersionPosition2, NewVersionStr3.Length + 1)) ' +1 ist der punkt

        If OldVersion1 < NewVersion1 Then
            GoTo ToolboxAktualisiert
        ElseIf OldVersion1 = NewVersion1 Then
            If OldVersion2 < NewVersion2 Then
                GoTo ToolboxAktualisiert
            ElseIf OldVersion2 = NewVersion2 Then
                If OldVersion3 < NewVersion3 Then
                    GoTo ToolboxAktualisiert
                ElseIf OldVersion3 = NewVersion3 Then
                    If OldVersion < NewVersion Then
                        GoTo ToolboxAktualisiert
                    Else
                        GoTo keinRelease
                    End If
                Else
                    GoTo keinRelease
                End If
            Else
                GoTo keinRelease
            End If
        Else
            GoTo keinRelease
        End If

' Reached only for a newer release; the user can still decline at either question, and the
' function returns True either way.
ToolboxAktualisiert:
        If MsgBox(My.Resources.Language.strMsgBox5, MsgBoxStyle.YesNo, My.Application.Info.Title) = MsgBoxResult.Yes Then
            Dim FolderDia As DialogResult = fdb2.ShowDialog()
            If FolderDia = DialogResult.OK Then
                ' Arguments after the paths: empty user name and password, a progress dialog, a
                ' 6000 ms timeout, and overwriting any existing installer file.
                My.Computer.Network.DownloadFile("http://" & My.Settings.FileServer & "/toolbox/DORVALIN_Toolbox_setup.msi", fdb2.SelectedPath & "\DORVALIN_Toolbox_setup.msi", "", "", True, 6000, True)
            End If
            ' The installer is started only if a folder was chosen in the earlier dialog; End then
            ' stops the whole application so the installer can replace its files.
            If MsgBox(My.Resources.Language.strMsgBox6, MsgBoxStyle.YesNo, My.Application.Info.Title) = MsgBoxResult.Yes And FolderDia = DialogResult.OK Then
                Shell("msiexec.exe /i " & """" & fdb2.SelectedPath & "\DORVALIN_Toolbox_setup.msi" & """", AppWinStyle.NormalFocus)
                End
            End If
        End If
        ' Without this return, control would fall into keinRelease and report False after an
        ' offered update.
        Return True
keinRelease:
        Return False
    End Function

    ''' <summary>
    ''' Writes the current folder, mod and directory fields under one HKLM key, where
    ''' btChooseBFAuto_Click reads nothing back; the mod comes from DefaultMod, not from a control.
    ''' </summary>
    Private Sub btSaveOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSaveOptions.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\sound\options-knoepfe.wav")
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\PrileVik\DORVALIN\Toolbox", "GAMEDIR", tbBFFolder.Text)
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\PrileVik\DORVALIN\Toolbox", "DefaultMod", DefaultMod)
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\PrileVik\DORVALIN\Toolbox", "DECOMDIR", tbDecompressed.Text)
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\PrileVik\DORVALIN\Toolbox", "DOWNDIR", tbDownload.Text)
        MsgBox("Options saved!", MsgBoxStyle.Information, My.Application.Info.Title)
        tbDebug.Text = "Options Saved!" & vbNewLine & tbDebug.Text
    End Sub

    Private Sub wbDebug_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles wbDebug.DocumentCompleted
        ' A page whose text contains "Error" or "Fehler" is skipped without clearing
        ' LookForUpdate, so the next completed page is still checked.
        If wbDebug.Document.Body.InnerText.Contains("Error") = False And wbDebug.Document.Body.InnerText.Contains("Fehler") = False Then
            If LookForUpdate = True Then
                Call Update(My.Application.Info.Version.ToString, wbDebug.Document.Body.InnerText)
                ' Clearing the flag after the call limits the version check to one run per
                ' request.
                LookForUpdate = False
            End If
        End If
    End Sub

    Private Sub btRefreshServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRefreshServer.Click, pnServer.Click
        Call Refresh_Server()
    End Sub

    ''' <summary>
    ''' The busy state (looping sound, switch image, timer, wait form, disabled panels) is set
    ''' before error handling starts; on success this method leaves it in place after
    ''' AddFilesToList.
    ''' </summary>
    Private Sub Refresh_Server()
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\sound\morse.wav", AudioPlayMode.BackgroundLoop)
        SLRun = True
        pbSchalter.BackgroundImage = My.Resources.regler_connect
        frmAktiveStatus.lbProzent.Text = "0%"
        tmRun.Enabled = True
        frmAktiveStatus.pbStatus.BackgroundImage = My.Resources.Nadel_0
        NeedlePercent = 0
        frmWait.Show()
        CheckingForFiles = True
        pbServer.Style = ProgressBarStyle.Continuous
        pnServer.Enabled = False
        pnUpdatePunktBuster.Enabled = False
        pnDownload.Enabled = False
        pnRefreshFolder.Enabled = False

        ' From here on, any failure goes to the failing block, which closes the wait form and puts
        ' the panels and timer back.
        On Error GoTo failing
        lvServer.Items.Clear()
        ' Check boxes are tested in this order and the first checked one wins; if none is checked,
        ' MapRoot keeps its previous value.
        If cbSingleMaps.Checked = True Then
            MapRoot = "DORVALIN-MAPS"
        ElseIf cbMappacks.Checked = True Then
            MapRoot = "Mappacks"
        ElseIf cbFHPack.Checked = True Then
            MapRoot = "Filefront-Maps"
        ElseIf cbFH_FHSW.Checked = True Then
            MapRoot = "Mods"
        ElseIf rbSoundpacks.Checked = True Then
            MapRoot = "SouTexPacks"
        ElseIf rbEAPatch.Checked = True Then
            MapRoot = "BFPatch"
        End If

        lvZwischen = New ListView
        lvZwischen.Items.Clear()
        ' Mappacks are listed from the top folder itself; every other category is a subfolder of
        ' /Mappacks named after MapRoot.
        If MapRoot = "Mappacks" Then
            lvZwischen = FTP_Lister.List("ftp://" & My.Settings.FileServer & "/Mappacks")
        Else
            lvZwischen = FTP_Lister.List("ftp://" & My.Settings.FileServer & "/Mappacks/" & MapRoot)
        End If

        ' lvZwischen must hold the FTP listing before AddFilesToList runs.
        Call AddFilesToList()
        Exit Sub

' The download panel stays disabled after a failure, while the server, PunkBuster and refresh
' panels are enabled again.
failing:
        frmWait.Close()
        MsgBox("Error" & vbNewLine & Err.Description, MsgBoxStyle.Critical, My.Application.Info.Title)
        tbDebug.Text = "Error: " & Err.Description & vbNewLine & tbDebug.Text
        pnServer.Enabled = True
        pbServer.Style = ProgressBarStyle.Continuous
        frmAktiveStatus.lbProzent.Text = "0%"
        tmRun.Enabled = False
        frmAktiveStatus.pbStatus.BackgroundImage = My.Resources.Nadel_0
        pnServer.Enabled = True
        pnUpdatePunktBuster.Enabled = True
        pnDownload.Enabled = False
        pnRefreshFolder.Enabled = True
        pbSchalter.BackgroundImage = My.Resources.regler_off
        SLRun = False
    End Sub

    Private Sub btRefreshInstalled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRefreshInstalled.Click, pnRefreshFolder.Click
        Call Refresh_MapFolder()
    End Sub

    ''' <summary>
    ''' Lists the .rfa archives in the level folder and, when server entries exist, marks which maps
    ''' are on both sides by image index and tooltip.
    ''' </summary>
    Private Sub Refresh_MapFolder()
        Dim Mapname, DLFile As String
        Dim fi As ListViewItem

        ' Without an existing level folder nothing is scanned or disabled; only the message is
        ' shown, and column sizing still runs below.
        If My.Computer.FileSystem.DirectoryExists(tsslLevelFolder.Text) Then
            RFRun = True
            pbSchalter.BackgroundImage = My.Resources.regler_refresh
            pnServer.Enabled = False
            pnUpdatePunktBuster.Enabled = False
            pnDownload.Enabled = False
            pnRefreshFolder.Enabled = False

            On Error GoTo failing
            lvInstalled.Items.Clear()
            ' Only the top level is searched; archives in subfolders are not counted.
            For Each DLFile In My.Computer.FileSystem.GetFiles(tsslLevelFolder.Text, FileIO.SearchOption.SearchTopLevelOnly, "*.rfa")
                Mapname = My.Computer.FileSystem.GetFileInfo(DLFile).Name    'Dateiname
                lvInstalled.Items.Add(Mapname)
            Next
            ' The group box caption carries the count, e.g. 12 archives give "<caption> (12)".
            gbLocal.Text = My.Resources.Language.strGBLocal & " (" & CStr(lvInstalled.Items.Count) & ")"


            If lvInstalled.Items.Count > 0 Then
                lvInstalled.BackgroundImage = My.Resources.ENcrypted_rechts
            Else
                lvInstalled.BackgroundImage = My.Resources.crypted_rechts
            End If

            ' Matching runs only when both lists have items and the single-map or FH-pack category
            ' is selected; other categories keep their default icons.
            If lvInstalled.Items.Count > 0 And lvServer.Items.Count > 0 Then
                If cbSingleMaps.Checked = True Or cbFHPack.Checked = True Then
                    For Each ServerMapList1 In lvServer.Items
                        Mapname = ServerMapList1.Text
                        Dim Mapname1 As String = ServerMapList1.Text
                        ' Server archives are .rar and installed ones .rfa, so "map1.rar" is
                        ' looked up as "map1.rfa"; FindItemWithText matches by prefix, so a
                        ' shorter name can match a longer item.
                        Mapname = Mapname.Replace(".rar", ".rfa")
                        fi = lvInstalled.FindItemWithText(Mapname)
                        If fi IsNot Nothing Then
                            lvServer.FindItemWithText(Mapname1).ImageIndex = 2
                            lvServer.FindItemWithText(Mapname1).ToolTipText = My.Resources.Language.strFoundFile
                            lvInstalled.FindItemWithText(Mapname).ImageIndex = 4
                            lvInstalled.FindItemWithText(Mapname).ToolTipText = My.Resources.Language.strServerFoundFile
                        Else
                            lvServer.FindItemWithText(Mapname1).ImageIndex = 0
                            lvServer.FindItemWithText(Mapname1).ToolTipText = My.Resources.Language.strNotFoundFile
                        End If
                    Next
                    ' The second pass starts from the local side, so installed maps with no server
                    ' entry are marked too.
                    For Each ServerMapList1 In lvInstalled.Items
                        Mapname = ServerMapList1.Text
                        Dim Mapname1 As String = ServerMapList1.Text
                        Mapname = Mapname.Replace(".rfa", ".rar")
                        fi = lvServer.FindItemWithText(Mapname)
                        If fi IsNot Nothing Then
                            lvServer.FindItemWithText(Mapname).ImageIndex = 2
                            lvServer.FindItemWithText(Mapname).ToolTipText = My.Resources.Language.strFoundFile
                            lvInstalled.FindItemWithText(Mapname1).ImageIndex = 4
                            lvInstalled.FindItemWithText(Mapname1).ToolTipText = My.Resources.Language.strServerFoundFile

                        Else
                            ' When the server has no matching .rar, FindItemWithText returns
                            ' Nothing and these two lines would raise; Resume Next skips them and
                            ' the handler is restored straight after.
                            On Error Resume Next
                            lvServer.FindItemWithText(Mapname).ImageIndex = 0
                            lvServer.FindItemWithText(Mapname).ToolTipText = My.Resources.Language.strNotFoundFile
                            On Error GoTo failing
                            ' Image 5 marks a local map with no server copy, e.g. "old.rfa" found
                            ' only on disk; matched pairs get 2 on the server and 4 locally.
                            lvInstalled.FindItemWithText(Mapname1).ImageIndex = 5
                            lvInstalled.FindItemWithText(Mapname1).ToolTipText = My.Resources.Language.strNoServerFile
                        End If
                    Next
                End If
            End If
            pnServer.Enabled = True
            pnUpdatePunktBuster.Enabled = True
            pnDownload.Enabled = False
            pnRefreshFolder.Enabled = True
            pbSchalter.BackgroundImage = My.Resources.regler_off
            RFRun = False
        Else
            MsgBox(My.Resources.Language.strMsgBox7, MsgBoxStyle.Critical, My.Application.Info.Title)
            tbDebug.Text = "Error: " & My.Resources.Language.strMsgBox7 & vbNewLine & tbDebug.Text
        End If
        Dim Spalte As Integer
        ' A width of -1 sizes each column to its longest item.
        For Spalte = 0 To lvInstalled.Columns.Count - 1
            lvInstalled.Columns(Spalte).Width = -1
        Next
        Exit Sub
' The failure message reuses the missing-folder text, so scan errors and a missing folder look the
' same to the user.
failing:
        MsgBox(My.Resources.Language.strMsgBox7, MsgBoxStyle.Critical, My.Application.Info.Title)
        tbDebug.Text = "Error: " & My.Resources.Language.strMsgBox7 & vbNewLine & tbDebug.Text
        pnServer.Enabled = True
        pnUpdatePunktBuster.Enabled = True
        pnDownload.Enabled = False
        pnRefreshFolder.Enabled = True
        pbSchalter.BackgroundImage = My.Resources.regler_off
        RFRun = False
    End Sub

End Class
