' Builds and starts the toolbox's main window. The constructor picks the UI culture from a saved
' language setting before any controls exist. The Load handler then restores the game folder, the
' chosen mod and the work folders from the registry, checks which mods are installed, and enables
' the matching controls. Load keeps AppIsStarting set while it runs and clears it on both its
' normal and its error exit. The menu handlers close the form, show the info window, or switch to
' the browser tab, open a website and play a sound, logging any error to tbDebug with the newest
' entry on top.
Imports Microsoft.Win32
Imports System.Security.Permissions
Partial Public Class frmMain
    Private WithEvents ScriptWindow As HtmlWindow
    ''' <summary>
    ''' Falls back to DORVALIN when no mod is stored; Load overwrites it from the registry and turns
    ''' it into a radio button choice.
    ''' </summary>
    Public DefaultMod As String = "DORVALIN"
    Dim ProzessTimes As Integer = 0

    Public ServerMapList As New ListViewItem
    Public ServerMapList1 As New ListViewItem

    Public Sub New()
        On Error GoTo T

        Dim Langi As String = "en-US"

        ' A missing key or an empty value fails this comparison, so the UI falls back to English.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PrileVik\DORVALIN\Toolbox\Language", "Settings", "") > Nothing Then
            Langi = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PrileVik\DORVALIN\Toolbox\Language", "Settings", "")
            ' Only the first two characters are used, so a stored "de-DE" becomes "de".
            My.Application.ChangeUICulture(Langi.Substring(0, 2))
            InitializeComponent()
        Else
            My.Application.ChangeUICulture("en")
            InitializeComponent()
        End If
T:
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Stays True through all the control changes below until one of the two exit paths resets
        ' it.
        AppIsStarting = True
        SuppressScriptErrorsOnly()
        ' The language button is shown only when the ChangeLang helper exists in the Lang folder
        ' next to the program.
        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\Lang\ChangeLang.exe") = True Then
            Me.btLang.Enabled = True
            Me.btLang.Visible = True
        Else
            Me.btLang.Enabled = False
            Me.btLang.Visible = False
        End If
        ' The program id "41", language "multi" and id "1" passed here are the same values
        ' tsmiInfo_Click gives frmInfo. On success, the updater's version is stored and the online
        ' update menu is shown.
        If CheckUpdater.CheckUpdater(My.Application.Info.Title, "41", My.Application.Info.Version.ToString, "multi", "1", My.Application.Info.DirectoryPath, My.Application.Info.AssemblyName) = True Then
            IOUVersion = CShort(CheckUpdater.IOUVersion)
            Me.tsmiOnlineUpdate.Enabled = True
            Me.tsmiOnlineUpdate.Visible = True
        Else
            Me.tsmiOnlineUpdate.Enabled = False
            Me.tsmiOnlineUpdate.Visible = False
        End If
        frmAktiveStatus.Show()
        If frmSplash1.Visible = True Then
            FormSplash1Close(True)
        End If
        ' Without a network, the server panel is disabled and the version file is not fetched into
        ' wbDebug.
        If My.Computer.Network.IsAvailable = True Then
            wbDebug.Navigate("http://" & My.Settings.FileServer & "/toolbox/version.txt")
        Else
            MsgBox(My.Resources.Language.strMsgBox0, MsgBoxStyle.Exclamation, My.Application.Info.Title)
            pnServer.Enabled = False
        End If
        ' With a saved game folder, the mod choice is restored and the installed list is
        ' refreshed. Without one, the game's own install key is tried, and failing that tab 1 is
        ' opened so the user can pick a folder.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\PrileVik\DORVALIN\Toolbox", "GAMEDIR", "") > Nothing Then
            Me.tbBFFolder.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\PrileVik\DORVALIN\Toolbox", "GAMEDIR", "")
            If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\PrileVik\DORVALIN\Toolbox", "DefaultMod", "") > Nothing Then
                DefaultMod = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\PrileVik\DORVALIN\Toolbox", "DefaultMod", "")
                If DefaultMod = "DORVALIN" Then
                    rbDORVALIN.Checked = True
                Else
                    ' Any stored value other than "DORVALIN" or "FH" selects FHSW.
                    If DefaultMod = "FH" Then
                        rbFH.Checked = True
                    Else
                        rbFHSW.Checked = True
                    End If
                End If
            End If
            ' Called directly with pnRefreshFolder as sender, as though the refresh button had
            ' been pressed.
            btRefreshInstalled_Click(Me.pnRefreshFolder, e)
        Else
            MsgBox(My.Resources.Language.strMsgBox1, MsgBoxStyle.Information, My.Application.Info.Title)
            If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\EA GAMES\Battlefield 1942", "GAMEDIR", "") > Nothing Then
                Me.tbBFFolder.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\EA GAMES\Battlefield 1942", "GAMEDIR", "")
            Else
                Me.tcToolbox.SelectTab(1)
            End If
        End If
        ' From here the mod buttons follow what exists under the mods directory of the folder
        ' found above, whatever was saved.
        If My.Computer.FileSystem.DirectoryExists(Me.tbBFFolder.Text & "\mods\FH") = True Then
            Me.rbFH.Enabled = True
            ' The FH install counts as complete only when telemark.rfa is present. Without it,
            ' DORVALIN and single maps stay off.
            If My.Computer.FileSystem.FileExists(Me.tbBFFolder.Text & "\mods\FH\archives\bf1942\levels\telemark.rfa") = True Then
                NotFullyInstalled = False
                Me.rbDORVALIN.Enabled = True
                Me.cbSingleMaps.Enabled = True
            Else
                MsgBox(My.Resources.Language.strMsgBox2, MsgBoxStyle.Exclamation, My.Application.Info.Title)
                NotFullyInstalled = True
                Me.rbDORVALIN.Enabled = False
                Me.cbSingleMaps.Enabled = False
            End If
        Else
            Me.rbFH.Enabled = False
            Me.rbDORVALIN.Enabled = False
            Me.cbSingleMaps.Enabled = False
        End If
        If My.Computer.FileSystem.DirectoryExists(Me.tbBFFolder.Text & "\mods\FHSW") = True Then
            Me.rbFHSW.Enabled = True
        Else
            Me.rbFHSW.Enabled = False
        End If
        ' The selection goes to the first enabled mod in the order DORVALIN, FH, FHSW, unless a
        ' saved FH or FHSW is enabled.
        If rbDORVALIN.Enabled = True And Not ((rbFH.Checked And rbFH.Enabled) Or (rbFHSW.Checked And rbFHSW.Enabled)) Then
            rbDORVALIN.Checked = True
        Else
            If rbFH.Enabled = True And Not (rbFHSW.Checked And rbFHSW.Enabled) Then
                Me.rbFH.Checked = True
                Me.cbMappacks.Checked = True
                ' This is reached when FH was saved or exists without telemark.rfa. In the latter
                ' case DORVALIN is enabled again but left unchecked. Map packs are checked.
                If NotFullyInstalled = True Then
                    Me.rbDORVALIN.Enabled = True
                    Me.cbSingleMaps.Enabled = True
                End If
            Else
                If rbFHSW.Enabled = True Then
                    Me.rbFHSW.Checked = True
                Else
                    ' No mod folder exists, so every choice is cleared, including one restored
                    ' from the registry.
                    Me.rbFHSW.Checked = False
                    Me.rbFH.Checked = False
                    Me.rbDORVALIN.Checked = False
                End If
            End If
        End If
        ' Each saved folder is used only if it still exists; otherwise its text box falls back to
        ' the Desktop.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\PrileVik\DORVALIN\Toolbox", "DECOMDIR", "") > Nothing Then
            If My.Computer.FileSystem.DirectoryExists(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\PrileVik\DORVALIN\Toolbox", "DECOMDIR", "")) = True Then
                Me.tbDecompressed.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\PrileVik\DORVALIN\Toolbox", "DECOMDIR", "")
            Else
                Me.tbDecompressed.Text = My.Computer.FileSystem.SpecialDirectories.Desktop
            End If
        Else
            Me.tbDecompressed.Text = My.Computer.FileSystem.SpecialDirectories.Desktop
        End If
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\PrileVik\DORVALIN\Toolbox", "DOWNDIR", "") > Nothing Then
            If My.Computer.FileSystem.DirectoryExists(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\PrileVik\DORVALIN\Toolbox", "DOWNDIR", "")) = True Then
                Me.tbDownload.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\PrileVik\DORVALIN\Toolbox", "DOWNDIR", "")
            Else
                Me.tbDownload.Text = My.Computer.FileSystem.SpecialDirectories.Desktop
            End If
        Else
            Me.tbDownload.Text = My.Computer.FileSystem.SpecialDirectories.Desktop
        End If
        Refresh_MapFolder()
        ' From here any error jumps to JC, which logs it and still clears AppIsStarting.
        On Error GoTo JC
        wbToolbox.Navigate("about:blank")
        If Err.Number <> 0 Then
            ' Log entries are prepended, so tbDebug shows the newest error first.
            Me.tbDebug.Text = "Error: " & Err.Description & vbNewLine & Me.tbDebug.Text
        End If
        AppIsStarting = False
        Exit Sub
JC:
        Me.tbDebug.Text = "Error: " & Err.Description & vbNewLine & Me.tbDebug.Text
        AppIsStarting = False
    End Sub

    Private Sub tsmiEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEnd.Click
        Me.Close()
    End Sub

    Private Sub tsmiInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiInfo.Click
        With frmInfo
            ' These fields are set before Show and carry the same ids sent to the update check in
            ' Load.
            .LID = "1"
            .Lang = "multi"
            .ProgID = "41"
            .Show()
        End With
    End Sub

    Private Sub tsmiShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiShow.Click
        ' Tab index 4 holds the wbToolbox browser that the website entries below also use.
        Me.tcToolbox.SelectTab(4)
    End Sub

    Private Sub tsmiTalreRix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiTalreRix.Click
        ' Any failure in switching tabs, navigating or playing the sound is written to tbDebug
        ' instead of being raised. The two handlers after this one follow the same pattern.
        On Error GoTo BC
        Me.tcToolbox.SelectTab(4)
        Me.wbToolbox.Navigate("http://www.clan-site.example")
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\sound\dorvalin-website.wav")
        If Err.Number <> 0 Then
            Me.tbDebug.Text = "Error: " & Err.Description & vbNewLine & Me.tbDebug.Text
        End If
        Exit Sub
BC:
        Me.tbDebug.Text = "Error: " & Err.Description & vbNewLine & Me.tbDebug.Text
    End Sub

    Private Sub tsmiPrileVik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPrileVik.Click
        On Error GoTo BC
        Me.tcToolbox.SelectTab(4)
        Me.wbToolbox.Navigate("http://www.maker-site.example")
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\sound\calrivo-website.wav")
        If Err.Number <> 0 Then
            Me.tbDebug.Text = "Error: " & Err.Description & vbNewLine & Me.tbDebug.Text
        End If
        Exit Sub
BC:
        Me.tbDebug.Text = "Error: " & Err.Description & vbNewLine & Me.tbDebug.Text
    End Sub

    Private Sub tsmiPixelFighter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPixelFighter.Click
        On Error GoTo BC
        Me.tcToolbox.SelectTab(4)
        Me.wbToolbox.Navigate("http://www.pixelfighter.example")
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\sound\pixelfighter-website.wav")
        If Err.Number <> 0 Then
            Me.tbDebug.Text = "Error: " & Err.Description & vbNewLine & Me.tbDebug.Text
        End If
        Exit Sub
BC:
        Me.tbDebug.Text = "Error: " & Err.Description & vbNewLine & Me.tbDebug.Text
    End Sub
End Class
