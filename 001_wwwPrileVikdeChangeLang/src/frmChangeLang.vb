''' <summary>
''' Lets the user pick the toolbox's display language and starts the toolbox afterwards. On load it
''' offers a language only when its subfolder exists next to the program, and asks whether to change
''' a language that is already stored. A confirmed choice is written to the registry, after which
''' the toolbox executable is started and this process ends.
''' </summary>
Public Class frmChangeLang
    ''' <summary>
    ''' Drops the "\Lang" part so that a program run from a Lang subfolder looks in its parent
    ''' folder, for example C:\Tool\Lang becomes C:\Tool.
    ''' </summary>
    Dim Pfad As String = My.Application.Info.DirectoryPath.Replace(IO.Path.DirectorySeparatorChar & "Lang", "")

    Private Sub frmChangeLang_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Die vorhandenen Sprachen werden ermittelt
        If My.Computer.FileSystem.DirectoryExists(IO.Path.Combine(Pfad, "fr")) Then
            ' A language is offered only if its folder exists under Pfad, so the list matches what
            ' is installed.
            cbLang.Items.Add("fr ~ Francais")
        End If
        If My.Computer.FileSystem.DirectoryExists(IO.Path.Combine(Pfad, "de")) Then
            cbLang.Items.Add("de ~ Deutsch")
        End If
        If My.Computer.FileSystem.DirectoryExists(IO.Path.Combine(Pfad, "es")) Then
            cbLang.Items.Add("es ~ Espanol")
        End If
        If My.Computer.FileSystem.DirectoryExists(IO.Path.Combine(Pfad, "nl")) Then
            cbLang.Items.Add("nl ~ Nederlands")
        End If
        If My.Computer.FileSystem.DirectoryExists(IO.Path.Combine(Pfad, "no")) Then
            cbLang.Items.Add("no ~ Norsk")
        End If
        If My.Computer.FileSystem.DirectoryExists(IO.Path.Combine(Pfad, "it")) Then
            cbLang.Items.Add("it ~ Italiano")
        End If
        If My.Computer.FileSystem.DirectoryExists(IO.Path.Combine(Pfad, "fi")) Then
            cbLang.Items.Add("fi ~ Suomi (Finnish)")
        End If
        If My.Computer.FileSystem.DirectoryExists(IO.Path.Combine(Pfad, "sv")) Then
            cbLang.Items.Add("sv ~ Svenska (Swedish)")
        End If
        ' English is always added and comes last because it needs no folder.
        cbLang.Items.Add("en ~ English")
        ' checkup, if language is set
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PrileVik\DORVALIN\Toolbox\Language", "Settings", "") > Nothing Then
            Dim Erg1 As MsgBoxResult
            Erg1 = MsgBox("Es wurde eine Sprache festgelegt, wollen Sie diese ändern?" & Chr(13) & "A language is set, would you change it?", MsgBoxStyle.YesNo, "Choose language / Sprache auswählen...")
            ' No restarts the toolbox and quits without showing the form.
            If Erg1 = MsgBoxResult.No Then
                ' If the toolbox cannot be started, control jumps to endapp and the process still
                ' ends.
                On Error GoTo endapp
                Shell(Chr(34) & IO.Path.Combine(Pfad, "DORVALIN Toolbox for Forgotten Hope.exe") & Chr(34), AppWinStyle.NormalFocus)
                End
            End If
            lbCurrent.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PrileVik\DORVALIN\Toolbox\Language", "Settings", "")
        Else
            ' Without a stored setting, the label shows the current UI culture name, for example
            ' "de-DE".
            lbCurrent.Text = My.Application.UICulture.Name
        End If
        Exit Sub
endapp:
        End
    End Sub
    Private Sub btSetLang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSetLang.Click
        If cbLang.SelectedItem IsNot Nothing Then
            ' The full item text, such as "de ~ Deutsch", is stored, not just the two-letter code.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PrileVik\DORVALIN\Toolbox\Language", "Settings", cbLang.SelectedItem)
            MsgBox("Einstellungen gespeichert." & Chr(13) & "Options saved!", MsgBoxStyle.Information, "Choose language / Sprache auswählen...")
            On Error GoTo endapp
            Shell(Chr(34) & IO.Path.Combine(Pfad, "DORVALIN Toolbox for Forgotten Hope.exe") & Chr(34), AppWinStyle.NormalFocus)
            End
        Else
            MsgBox("Sie müssen eine Sprache auswählen!" & Chr(13) & "You must choose a language!", MsgBoxStyle.Exclamation, My.Application.Info.Title)
        End If
        Exit Sub
endapp:
        End
    End Sub

    Private Sub frmChangeLang_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The toolbox is started however the form is closed, and any launch error is ignored.
        On Error Resume Next
        Shell(Chr(34) & IO.Path.Combine(Pfad, "DORVALIN Toolbox for Forgotten Hope.exe") & Chr(34), AppWinStyle.NormalFocus)
    End Sub
End Class
