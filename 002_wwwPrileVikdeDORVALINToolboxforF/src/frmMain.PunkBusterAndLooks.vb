Imports PrileVik_Controls
Imports System.Management
Imports System.Net.Sockets
Imports System.Security
Imports System.Security.Cryptography
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Events
    '------------------
    Private Sub btChooseBF_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btChooseBF.MouseLeave

        ' Each file button here has three looks: the over image with gold text on hover, the
        ' normal image with gold text while pressed, and the normal image with white text after
        ' the mouse leaves. Only the leave handler brings the text back to white.
        btChooseBF.BackgroundImage = My.Resources.buttton_3_normal
        btChooseBF.ForeColor = System.Drawing.Color.White

    End Sub
    ''' <summary>
    ''' Pressing swaps back to the normal image but keeps the gold text, so a press looks different
    ''' from both hover and rest.
    ''' </summary>
    Private Sub btDownFolder_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btDownFolder.MouseDown

        btDownFolder.BackgroundImage = My.Resources.buttton_3_normal
        btDownFolder.ForeColor = System.Drawing.Color.Gold

    End Sub
    Private Sub btDownFolder_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDownFolder.MouseHover

        btDownFolder.BackgroundImage = My.Resources.buttton_3_over
        btDownFolder.ForeColor = System.Drawing.Color.Gold

    End Sub
    Private Sub btDownFolder_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDownFolder.MouseLeave

        btDownFolder.BackgroundImage = My.Resources.buttton_3_normal
        btDownFolder.ForeColor = System.Drawing.Color.White

    End Sub
    Private Sub btChooseDecompressFolder_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btChooseDecompressFolder.MouseDown

        btChooseDecompressFolder.BackgroundImage = My.Resources.buttton_3_normal
        btChooseDecompressFolder.ForeColor = System.Drawing.Color.Gold

    End Sub
    Private Sub btChooseDecompressFolder_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btChooseDecompressFolder.MouseHover

        btChooseDecompressFolder.BackgroundImage = My.Resources.buttton_3_over
        btChooseDecompressFolder.ForeColor = System.Drawing.Color.Gold

    End Sub
    Private Sub btChooseDecompressFolder_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btChooseDecompressFolder.MouseLeave

        btChooseDecompressFolder.BackgroundImage = My.Resources.buttton_3_normal
        btChooseDecompressFolder.ForeColor = System.Drawing.Color.White

    End Sub
    ''' <summary>
    ''' Serves both the button and the PunkBuster panel. Setting PBRun first makes Pns_MouseLeave
    ''' keep the indicator on the PunkBuster image for the whole update, whichever panel the mouse
    ''' leaves.
    ''' </summary>
    Private Sub btUpdatePB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btUpdatePB.Click, pnUpdatePunktBuster.Click

        PBRun = True
        pbSchalter.BackgroundImage = My.Resources.regler_pb

        ' From here on any runtime error jumps to L2, which deletes a partial archive, logs the
        ' error and restores the panels. The two statements above are not covered by it.
        On Error GoTo L2
        'Hinweis Punktbuster
        pnServer.Enabled = False
        pnUpdatePunktBuster.Enabled = False
        pnDownload.Enabled = False
        pnRefreshFolder.Enabled = False
        ' The message box blocks until it is closed, so the download starts only after the user
        ' has read the note.
        MsgBox("PunkBuster Update:" & Chr(13) & My.Resources.Language.strPBUpdate, MsgBoxStyle.Information, My.Application.Info.Title)

        ' A new download form is made for each update, and its FileDownloadComplete and HasCanceld
        ' flags are polled below.
        Dim Download As New frmDownload
        Download.Show()

        ' The archive comes from the Mappacks/BFPatch folder on the configured file server and is
        ' saved as pbweb.rar in the download folder. tbDownload_TextChanged keeps that folder free
        ' of a trailing backslash, so the joined path has a single separator.
        Download.FileDownload("ftp://" & My.Settings.FileServer & "/Mappacks/BFPatch/pbweb.rar", tbDownload.Text & "\pbweb.rar", True, True)

        ' DoEvents keeps both this window and the download form handling messages while this
        ' handler waits for the download to finish.
        While Download.FileDownloadComplete = False
            Application.DoEvents()
            ' A cancel leaves the loop early with DlHasError set. The If below is then skipped and
            ' control falls through into L2 without any runtime error.
            If Download.HasCanceld = True Then
                DownloadIsRunning = False
                DlHasError = True
                Exit While
            End If
        End While

        ' The flag is read again from the form, so this value alone decides between the normal
        ' path and the fall-through into L2.
        DlHasError = Download.HasCanceld
        If DlHasError = False Then
            ' GetFileInfo does not check that the file exists. Reading Length of a missing file
            ' raises an error, which goes to L2 before the FileExists test below is reached.
            DownloadedFile = My.Computer.FileSystem.GetFileInfo(tbDownload.Text & "\pbweb.rar")
            DateiGroesse = DownloadedFile.Length
            ' A zero-byte file is treated as a missing file on the server. The Else branch deletes
            ' it and reports the error.
            If DateiGroesse > 0 Then

                If My.Computer.FileSystem.FileExists(tbDownload.Text & "\pbweb.rar") = True Then


                    ' Shell's third argument makes each call wait for its process to exit. So the
                    ' archive is fully extracted before it is deleted, and the updater in the
                    ' game's pb folder runs only after that. Chr(34) quotes each path so that
                    ' folders with spaces pass as one argument. The e command extracts the files
                    ' without the archive's folder paths.
                    Shell(My.Application.Info.DirectoryPath & "\unrar.exe e " & Chr(34) & tbDownload.Text & "\pbweb.rar" & Chr(34) & " " & Chr(34) & tbBFFolder.Text & "\pb" & Chr(34), AppWinStyle.NormalFocus, True)
                    My.Computer.FileSystem.DeleteFile(tbDownload.Text & "\pbweb.rar")
                    Shell(tbBFFolder.Text & "\pb\pbweb.exe", AppWinStyle.NormalFocus, True)
                    MsgBox("PunkBuster Update:" & Chr(13) & My.Resources.Language.strPBEndUpdate, MsgBoxStyle.Information, My.Application.Info.Title)
                Else
                    MsgBox("Error:" & Chr(13) & My.Resources.Language.strPBErrorUpdate & vbNewLine & "Download canceled?", MsgBoxStyle.Exclamation, My.Application.Info.Title)
                    tbDebug.Text = "Error: " & My.Resources.Language.strPBErrorUpdate & vbNewLine & tbDebug.Text
                End If
            Else
                ' The empty download is removed so that it is not left in the download folder.
                My.Computer.FileSystem.DeleteFile(tbDownload.Text & "\pbweb.rar")
                MsgBox("Error:" & Chr(13) & My.Resources.Language.strPBErrorUpdate & vbNewLine & "Download canceled?", MsgBoxStyle.Exclamation, "Punkbuster UpdateFile not found on Server...")
                tbDebug.Text = "Error: " & My.Resources.Language.strPBErrorUpdate & vbNewLine & tbDebug.Text & "| " & "Punkbuster UpdateFile not found on Server..."
            End If

            ' This is the normal exit for both the success branch and the server-side error
            ' branch. Like L2, it leaves pnDownload disabled and resets the indicator and PBRun.
            pnServer.Enabled = True
            pnUpdatePunktBuster.Enabled = True
            pnDownload.Enabled = False
            pnRefreshFolder.Enabled = True
            pbSchalter.BackgroundImage = My.Resources.regler_off
            PBRun = False

            ' Without this Exit Sub, a finished update would run on into L2 and report an error
            ' after succeeding.
            Exit Sub
        End If
' Reached on any runtime error after On Error GoTo L2, and also after a cancel. Both cases get the
' same cleanup and message.
L2:
        If My.Computer.FileSystem.FileExists(tbDownload.Text & "\pbweb.rar") = True Then
            My.Computer.FileSystem.DeleteFile(tbDownload.Text & "\pbweb.rar")
        End If
        MsgBox("Error:" & Chr(13) & My.Resources.Language.strPBErrorUpdate & vbNewLine & "Download canceled?", MsgBoxStyle.Exclamation, My.Application.Info.Title)
        tbDebug.Text = "Error: " & My.Resources.Language.strPBErrorUpdate & vbNewLine & tbDebug.Text & vbNewLine & "Download canceled?"
            pnServer.Enabled = True
            pnUpdatePunktBuster.Enabled = True
            pnDownload.Enabled = False
            pnRefreshFolder.Enabled = True
        pbSchalter.BackgroundImage = My.Resources.regler_off
        PBRun = False
    End Sub
    ''' <summary>
    ''' The menu items share one colour scheme: dark blue on old lace while hovered and white on
    ''' black after leaving. tsmiPlay returns to yellow instead.
    ''' </summary>
    Private Sub tsmiPlay_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPlay.MouseHover

        tsmiPlay.BackColor = System.Drawing.Color.OldLace
        tsmiPlay.ForeColor = System.Drawing.Color.DarkBlue

    End Sub
    Private Sub tsmiHelpMenue_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiHelpMenue.MouseHover

        tsmiHelpMenue.ForeColor = System.Drawing.Color.DarkBlue
        tsmiHelpMenue.BackColor = System.Drawing.Color.OldLace

    End Sub
    Private Sub tsmiInfo_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiInfo.MouseHover

        tsmiInfo.ForeColor = System.Drawing.Color.DarkBlue
        tsmiInfo.BackColor = System.Drawing.Color.OldLace

    End Sub
    Private Sub tsmiWebbrowser_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiWebbrowser.MouseHover

        tsmiWebbrowser.ForeColor = System.Drawing.Color.DarkBlue
        tsmiWebbrowser.BackColor = System.Drawing.Color.OldLace

    End Sub
    Private Sub tsmiProgramm_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiProgramm.MouseHover

        tsmiProgramm.ForeColor = System.Drawing.Color.DarkBlue
        tsmiProgramm.BackColor = System.Drawing.Color.OldLace

    End Sub
    Private Sub tsmiEnd_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEnd.MouseHover

        tsmiEnd.ForeColor = System.Drawing.Color.DarkBlue
        tsmiEnd.BackColor = System.Drawing.Color.OldLace

    End Sub
    Private Sub tsmiShow_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiShow.MouseHover

        tsmiShow.ForeColor = System.Drawing.Color.DarkBlue
        tsmiShow.BackColor = System.Drawing.Color.OldLace

    End Sub
    Private Sub tsmiTalreRix_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiTalreRix.MouseHover

        tsmiTalreRix.ForeColor = System.Drawing.Color.DarkBlue
        tsmiTalreRix.BackColor = System.Drawing.Color.OldLace

    End Sub
    Private Sub tsmiPrileVik_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPrileVik.MouseHover

        tsmiPrileVik.ForeColor = System.Drawing.Color.DarkBlue
        tsmiPrileVik.BackColor = System.Drawing.Color.OldLace

    End Sub
    Private Sub tsmiFH_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiFH.MouseHover

        tsmiFH.ForeColor = System.Drawing.Color.DarkBlue
        tsmiFH.BackColor = System.Drawing.Color.OldLace

    End Sub
    Private Sub tsmiProgramm_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiProgramm.MouseLeave

        tsmiProgramm.ForeColor = System.Drawing.Color.White
        tsmiProgramm.BackColor = System.Drawing.Color.Black

    End Sub
    Private Sub tsmiEnd_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEnd.MouseLeave

        tsmiEnd.ForeColor = System.Drawing.Color.White
        tsmiEnd.BackColor = System.Drawing.Color.Black

    End Sub
    Private Sub tsmiWebbrowser_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiWebbrowser.MouseLeave

        tsmiWebbrowser.ForeColor = System.Drawing.Color.White
        tsmiWebbrowser.BackColor = System.Drawing.Color.Black

    End Sub
    Private Sub tsmiShow_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiShow.MouseLeave

        tsmiShow.ForeColor = System.Drawing.Color.White
        tsmiShow.BackColor = System.Drawing.Color.Black

    End Sub
    Private Sub tsmiTalreRix_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiTalreRix.MouseLeave

        tsmiTalreRix.ForeColor = System.Drawing.Color.White
        tsmiTalreRix.BackColor = System.Drawing.Color.Black

    End Sub
    Private Sub tsmiPixelFighter_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPixelFighter.MouseHover

        tsmiPixelFighter.ForeColor = System.Drawing.Color.DarkBlue
        tsmiPixelFighter.BackColor = System.Drawing.Color.OldLace

    End Sub
    Private Sub tsmiPixelFighter_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPixelFighter.MouseLeave

        tsmiPixelFighter.ForeColor = System.Drawing.Color.White
        tsmiPixelFighter.BackColor = System.Drawing.Color.Black

    End Sub
    Private Sub tsmiPrileVik_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPrileVik.MouseLeave

        tsmiPrileVik.ForeColor = System.Drawing.Color.White
        tsmiPrileVik.BackColor = System.Drawing.Color.Black

    End Sub
    Private Sub tsmiFH_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiFH.MouseLeave

        tsmiFH.ForeColor = System.Drawing.Color.White
        tsmiFH.BackColor = System.Drawing.Color.Black

    End Sub
    Private Sub tsmiHelpMenue_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiHelpMenue.MouseLeave

        tsmiHelpMenue.ForeColor = System.Drawing.Color.White
        tsmiHelpMenue.BackColor = System.Drawing.Color.Black

    End Sub
    Private Sub tsmiInfo_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiInfo.MouseLeave

        tsmiInfo.ForeColor = System.Drawing.Color.White
        tsmiInfo.BackColor = System.Drawing.Color.Black

    End Sub
    Private Sub tsmiPlay_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPlay.MouseLeave

        ' Yellow rather than white keeps the Play item set apart from the other menu items once
        ' the mouse has left.
        tsmiPlay.ForeColor = System.Drawing.Color.Yellow
        tsmiPlay.BackColor = System.Drawing.Color.Black

    End Sub
    ''' <summary>
    ''' Both drop-down events apply the hover colours, so the Programm item stays highlighted while
    ''' its menu opens and is shown.
    ''' </summary>
    Private Sub tsmiProgramm_DropDownOpened(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiProgramm.DropDownOpened

        tsmiProgramm.ForeColor = System.Drawing.Color.DarkBlue
        tsmiProgramm.BackColor = System.Drawing.Color.OldLace

    End Sub
    Private Sub tsmiProgramm_DropDownOpening(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiProgramm.DropDownOpening

        tsmiProgramm.ForeColor = System.Drawing.Color.DarkBlue
        tsmiProgramm.BackColor = System.Drawing.Color.OldLace

    End Sub
    ''' <summary>
    ''' This button has its own set of three images, and its text colour stays the same in every
    ''' state.
    ''' </summary>
    Private Sub btUpdatePB_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btUpdatePB.MouseDown

        btUpdatePB.BackgroundImage = My.Resources.buttton_down

    End Sub
    Private Sub btUpdatePB_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btUpdatePB.MouseHover


        btUpdatePB.BackgroundImage = My.Resources.buttton_over

    End Sub
    Private Sub btUpdatePB_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btUpdatePB.MouseLeave

        btUpdatePB.BackgroundImage = My.Resources.buttton_normal

    End Sub

    ''' <summary>
    ''' One handler serves all five browsers. URL holds the address of whichever browser navigated
    ''' last, and no navigation is cancelled here.
    ''' </summary>
    Private Sub WebBrowser1_Navigating(ByVal eventsender As System.Object, ByVal eventargs As System.Windows.Forms.WebBrowserNavigatingEventArgs) _
Handles WebBrowser1.Navigating, WebBrowser2.Navigating, wbDebug.Navigating, wbDebug2.Navigating, wbToolbox.Navigating

        On Error GoTo FEHLER

        ' Only this assignment can fail. An error jumps to FEHLER and is put at the top of
        ' tbDebug.
        URL = eventargs.Url

        If Err.Number <> 0 Then
            tbDebug.Text = "Error: " & Err.Description & vbNewLine & tbDebug.Text
        End If
        Exit Sub
FEHLER:
        tbDebug.Text = "Error: " & Err.Description & vbNewLine & tbDebug.Text

    End Sub
    ''' <summary>
    ''' Instead of the browser-wide flag, script errors are silenced page by page through each
    ''' document window's Error event. Only wbToolbox and WebBrowser1 are wired. frmMain_Load calls
    ''' this once, and a second call would attach the DocumentCompleted handler twice.
    ''' </summary>
    Private Sub SuppressScriptErrorsOnly()

        ' Setting True would hide all of the control's dialog boxes, not only script errors.
        ' Leaving it False lets the per-window handler deal with script errors alone.
        wbToolbox.ScriptErrorsSuppressed = False
        WebBrowser1.ScriptErrorsSuppressed = False

        ' Wire up DocumentCompleted to get straight at the Document when it's ready
        AddHandler wbToolbox.DocumentCompleted, _
            New WebBrowserDocumentCompletedEventHandler(AddressOf wbToolbox_DocumentCompleted)


        AddHandler WebBrowser1.DocumentCompleted, _
    New WebBrowserDocumentCompletedEventHandler(AddressOf wbToolbox_DocumentCompleted)
    End Sub
    Private Sub ScriptWindow_Error( _
    ByVal sender As Object, _
    ByVal e As HtmlElementErrorEventArgs)
        ' Marking the error as handled stops the browser from showing its script error dialog for
        ' it.
        e.Handled = True ' Suppress script errors
    End Sub
    ''' <summary>
    ''' Runs for both browsers wired above, and the sender tells which one. Each finished load hooks
    ''' ScriptWindow_Error to the window of the page that has just loaded.
    ''' </summary>
    Private Sub wbToolbox_DocumentCompleted( _
    ByVal sender As Object, _
    ByVal e As WebBrowserDocumentCompletedEventArgs)
        AddHandler DirectCast( _
        sender, WebBrowser).Document.Window.Error, _
        New HtmlElementErrorEventHandler(AddressOf ScriptWindow_Error)
    End Sub
    ''' <summary>
    ''' Selecting one of the three web tabs loads its page again each time, while tabs 0 and 1 load
    ''' nothing. Menu items that call SelectTab(4) also trigger this when the tab actually changes.
    ''' In that case wbToolbox first starts on the clan site and is then sent to the menu item's
    ''' address by its own Navigate.
    ''' </summary>
    Private Sub tcToolbox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcToolbox.SelectedIndexChanged
        If tcToolbox.SelectedIndex = 2 Then
            WebBrowser1.Navigate("http://www.toolbox-home.example/DORVALIN/Toolbox/index.php")
        ElseIf tcToolbox.SelectedIndex = 3 Then
            WebBrowser2.Navigate("http://forgottenhope1.com/index.php")
        ElseIf tcToolbox.SelectedIndex = 4 Then
            wbToolbox.Navigate("http://www.clan-site.example")
        End If
    End Sub
    ''' <summary>
    ''' The four rotary panels follow one pattern. MouseDown plays the switch sound, shows the
    ''' panel's hover image and turns the shared pbSchalter indicator to that panel's action. Hover
    ''' shows the hover image, and leave restores the normal one. Audio.Play returns at once and
    ''' plays the sound in the background.
    ''' </summary>
    Private Sub pnServer_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnServer.MouseDown

        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\sound\dreh-schalter.wav")
        pnServer.BackgroundImage = My.Resources.regler_connect_hover
        pbSchalter.BackgroundImage = My.Resources.regler_connect
    End Sub
    Private Sub pnServer_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnServer.MouseHover

        pnServer.BackgroundImage = My.Resources.regler_connect_hover
    End Sub
    ''' <summary>
    ''' Shared by all four panels, so the indicator that MouseDown turned to the pressed panel is
    ''' corrected on leave. With no action running it shows off. Otherwise it shows the running
    ''' action, checked in the order server, PunkBuster, download, refresh. Example: with only DNRun
    ''' set, leaving any enabled panel shows regler_download, even right after another panel was
    ''' pressed.
    ''' </summary>
    Private Sub Pns_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnServer.MouseLeave, pnUpdatePunktBuster.MouseLeave, pnRefreshFolder.MouseLeave, pnDownload.MouseLeave
        If SLRun = False And DNRun = False And PBRun = False And RFRun = False Then
            If pbSchalter.BackgroundImage IsNot My.Resources.regler_off Then
                pbSchalter.BackgroundImage = My.Resources.regler_off
            End If
        End If
        If SLRun = True Then
            pbSchalter.BackgroundImage = My.Resources.regler_connect
        ElseIf PBRun = True Then
            pbSchalter.BackgroundImage = My.Resources.regler_pb
        ElseIf DNRun = True Then
            pbSchalter.BackgroundImage = My.Resources.regler_download
        ElseIf RFRun = True Then
            pbSchalter.BackgroundImage = My.Resources.regler_refresh
        End If
    End Sub
    ''' <summary>
    ''' Runs on the same event as Pns_MouseLeave. This handler resets only the panel's own image,
    ''' and the other one sets the indicator. The other three panels work the same way.
    ''' </summary>
    Private Sub pnServer_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnServer.MouseLeave
        pnServer.BackgroundImage = My.Resources.regler_connect_normal
    End Sub
    Private Sub pnRefreshFolder_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnRefreshFolder.MouseLeave
        pnRefreshFolder.BackgroundImage = My.Resources.regler_refresh_normal
    End Sub
    Private Sub pnDownload_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnDownload.MouseLeave
        pnDownload.BackgroundImage = My.Resources.regler_download_normal

    End Sub
    Private Sub pnUpdatePunktBuster_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnUpdatePunktBuster.MouseLeave
        pnUpdatePunktBuster.BackgroundImage = My.Resources.regler_pb_normal

    End Sub
    Private Sub pnRefreshFolder_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnRefreshFolder.MouseDown

        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\sound\dreh-schalter.wav")

        pnRefreshFolder.BackgroundImage = My.Resources.regler_refresh_hover
        pbSchalter.BackgroundImage = My.Resources.regler_refresh

    End Sub

    Private Sub pnRefreshFolder_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnRefreshFolder.MouseHover

        pnRefreshFolder.BackgroundImage = My.Resources.regler_refresh_hover

    End Sub
    Private Sub pnDownload_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnDownload.MouseDown

        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\sound\dreh-schalter.wav")

        pnDownload.BackgroundImage = My.Resources.regler_download_hover
        pbSchalter.BackgroundImage = My.Resources.regler_download
    End Sub
    Private Sub pnDownload_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnDownload.MouseHover

        pnDownload.BackgroundImage = My.Resources.regler_download_hover

    End Sub
    Private Sub pnUpdatePunktBuster_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnUpdatePunktBuster.MouseDown

        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\sound\dreh-schalter.wav")

        pnUpdatePunktBuster.BackgroundImage = My.Resources.regler_pb_hover
        pbSchalter.BackgroundImage = My.Resources.regler_pb

    End Sub
    Private Sub pnUpdatePunktBuster_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnUpdatePunktBuster.MouseHover

        pnUpdatePunktBuster.BackgroundImage = My.Resources.regler_pb_hover
    End Sub
    ''' <summary>
    ''' Each tick adds one percent and shows the matching Nadel image from the grafix folder. At 100
    ''' the value drops back to 90, so once running the needle keeps sweeping between 90 and 100.
    ''' Trace: 99 becomes 100, showing "100%" and Nadel-100. The next tick sets 90 and Nadel-90 but
    ''' leaves the label at "100%". The tick after that shows "91%".
    ''' </summary>
    Private Sub tmRun_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmRun.Tick
        On Error GoTo FEHLER
        If NeedlePercent = 100 Then
            NeedlePercent = 90
            frmAktiveStatus.pbStatus.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "\grafix\Nadel-90.png")
        Else
            NeedlePercent = NeedlePercent + 1
            frmAktiveStatus.lbProzent.Text = NeedlePercent & "%"
            ' Only around this one load, a missing frame image is skipped and the previous image
            ' stays. The handler is switched back afterwards, so a failed load of Nadel-90.png in
            ' the branch above is still logged.
            On Error Resume Next
            frmAktiveStatus.pbStatus.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "\grafix\Nadel-" & NeedlePercent & ".png")
            On Error GoTo FEHLER
        End If
        Exit Sub
FEHLER:
        tbDebug.Text = "Error: " & Err.Description & vbNewLine & tbDebug.Text

    End Sub

    ''' <summary>
    ''' SelectTab(4) can make tcToolbox_SelectedIndexChanged start the clan site first, and the
    ''' Navigate below then replaces it with this item's address.
    ''' </summary>
    Private Sub tsmiFHRank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiFHRank.Click

        On Error GoTo FEHLER
        tcToolbox.SelectTab(4)
        wbToolbox.Navigate("http://www.forgottenhope1.com")
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\sound\dorvalin-website.wav")
        If Err.Number <> 0 Then
            tbDebug.Text = "Error: " & Err.Description & vbNewLine & tbDebug.Text
        End If
        Exit Sub
FEHLER:
        tbDebug.Text = "Error: " & Err.Description & vbNewLine & tbDebug.Text
    End Sub
    Private Sub tsmiFHRank_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiFHRank.MouseHover

        tsmiFHRank.ForeColor = System.Drawing.Color.DarkBlue
        tsmiFHRank.BackColor = System.Drawing.Color.OldLace

    End Sub
    Private Sub tsmiFHRank_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiFHRank.MouseLeave

        tsmiFHRank.ForeColor = System.Drawing.Color.White
        tsmiFHRank.BackColor = System.Drawing.Color.Black

    End Sub
    ''' <summary>
    ''' Reachable only when the update check in frmMain_Load succeeded, since the item is hidden
    ''' otherwise. IOUVersion is the value stored by that check and is passed on with the same
    ''' identifiers.
    ''' </summary>
    Private Sub tsmiOnlineUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiOnlineUpdate.Click
        CheckUpdater.RunUpdate(My.Application.Info.Title, "41", My.Application.Info.Version.ToString, "multi", "1", My.Application.Info.DirectoryPath, My.Application.Info.AssemblyName, IOUVersion)
    End Sub
    Private Sub tsmiOnlineUpdate_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiOnlineUpdate.MouseHover

        tsmiOnlineUpdate.ForeColor = System.Drawing.Color.DarkBlue
        tsmiOnlineUpdate.BackColor = System.Drawing.Color.OldLace

    End Sub
    Private Sub tsmiOnlineUpdate_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiOnlineUpdate.MouseLeave

        tsmiOnlineUpdate.ForeColor = System.Drawing.Color.White
        tsmiOnlineUpdate.BackColor = System.Drawing.Color.Black

    End Sub
    ''' <summary>
    ''' One handler serves six filter controls. While AppIsStarting is True, frmMain_Load can set
    ''' cbMappacks without this refreshing the server list. After startup, lvZwischen is emptied
    ''' before Refresh_Server is called. If the two radio buttons share a container, switching
    ''' between them raises CheckedChanged on both, and Refresh_Server runs twice.
    ''' </summary>
    Private Sub cbSingleMaps_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSingleMaps.CheckedChanged, cbMappacks.CheckedChanged, cbFHPack.CheckedChanged, cbFH_FHSW.CheckedChanged, rbSoundpacks.CheckedChanged, rbEAPatch.CheckedChanged
        If AppIsStarting = False Then
            lvZwischen.Items.Clear()
            Call Refresh_Server()
        End If
    End Sub

    ''' <summary>
    ''' A trailing backslash is cut so that paths built as folder &amp; "\file" get one separator.
    ''' Setting Text raises this event again, so several backslashes are removed one per pass:
    ''' "C:\dl\\" becomes "C:\dl\" and then "C:\dl". A drive root "C:\" becomes "C:", which a join
    ''' still turns into "C:\pbweb.rar".
    ''' </summary>
    Private Sub tbDownload_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDownload.TextChanged
        If tbDownload.Text.EndsWith("\") = True Then
            tbDownload.Text = tbDownload.Text.Substring(0, tbDownload.TextLength - 1)
        End If
    End Sub

    ''' <summary>
    ''' Same trimming for the decompress folder box, with the same one-per-pass behaviour.
    ''' </summary>
    Private Sub tbDecompressed_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDecompressed.TextChanged
        If tbDecompressed.Text.EndsWith("\") = True Then
            tbDecompressed.Text = tbDecompressed.Text.Substring(0, tbDecompressed.TextLength - 1)
        End If
    End Sub

End Class
