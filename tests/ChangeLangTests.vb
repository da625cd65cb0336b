''' <summary>
''' Tests how the language is chosen and kept. ChangeLang's window is loaded and driven in this
''' process. Jobs that end with End run in a child process through RunAlone and Driver. Started then
''' looks in /proc for a process launched from a given program file, which shows that the Toolbox or
''' ChangeLang was restarted, and kills it.
''' </summary>
<TestFixture>
Public Class ChangeLangTests
    Inherits Fixture
    ''' <summary>
    ''' Fixture deletes Software\PrileVik under the current user before each test, so this value
    ''' exists only when a test writes it.
    ''' </summary>
    Private Const LanguageKey As String = "HKEY_CURRENT_USER\Software\PrileVik\DORVALIN\Toolbox\Language"
    Private ReadOnly Toolbox As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DORVALIN Toolbox for Forgotten Hope.exe")

    ''' <summary>Runs a job in a process of its own (see Driver); gives its exit code, 0 after End.</summary>
    Private Function RunAlone(ByVal Args As String) As Integer
        Dim job As Process = Process.Start(New ProcessStartInfo("mono", "Tests.exe " & Args) With {.UseShellExecute = False, .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory})
        job.WaitForExit()
        Return job.ExitCode
    End Function

    ''' <summary>Whether a process was started from this program file; ends it.</summary>
    Private Function Started(ByVal Program As String) As Boolean
        Dim found As Boolean = False
        WaitFor(Function()
                    For Each p As String In Directory.GetDirectories("/proc")
                        ' Each /proc/<pid>/cmdline lists the arguments separated by NUL
                        ' characters. Under mono the program file is an argument rather than the
                        ' command, so the whole list is searched for an exact match.
                        If File.Exists(p & "/cmdline") AndAlso File.ReadAllText(p & "/cmdline").Split(ChrW(0)).Contains(Program) Then
                            ' Killing the match keeps the restarted program from outliving the
                            ' test. Once found is True, WaitFor ends after this pass; with no
                            ' match it gives up after 10 seconds.
                            Process.GetProcessById(CInt(Path.GetFileName(p))).Kill()
                            found = True
                        End If
                    Next
                    Return found
                End Function, 10)
        Return found
    End Function

    <Test>
    Public Sub ListsTheLanguageFoldersAndAsksForAChoice()
        ' An extra "de" folder beside the tests makes ChangeLang offer German beside English, each
        ' shown as "code ~ name".
        Directory.CreateDirectory(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "de"))
        Answer()
        Dim window As Form = OpenChangeLang()
        Dim languages As ComboBox = window.Controls("cbLang")
        Assert.AreEqual({"de ~ Deutsch", "en ~ English"}, languages.Items.Cast(Of String).ToArray())
        Assert.AreEqual(Threading.Thread.CurrentThread.CurrentUICulture.Name, window.Controls("lbCurrent").Text)
        DirectCast(window.Controls("btSetLang"), Button).PerformClick()
        Assert.That(WasShown("You must choose a language!") And window.Visible)
        window.Dispose()
    End Sub

    <Test>
    Public Sub ToolboxTakesTheStoredLanguage()
        My.Computer.Registry.SetValue(LanguageKey, "Settings", "de ~ Deutsch")
        StartToolbox()
        Assert.AreEqual("de", Threading.Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName)
    End Sub

    <Test>
    Public Sub LanguageButtonStartsChangeLangAndEnds()
        Assert.AreEqual(0, RunAlone("Language"))
        Assert.That(Started(ChangeLangFile))
    End Sub

    <Test>
    Public Sub SetLanguageStoresItAndRestartsTheToolbox()
        Assert.AreEqual(0, RunAlone("Set ""de ~ Deutsch"""))
        Assert.That(Started(Toolbox))
        Assert.AreEqual("de ~ Deutsch", My.Computer.Registry.GetValue(LanguageKey, "Settings", ""))
    End Sub

    <Test>
    Public Sub KeepingTheStoredLanguageRestartsTheToolbox()
        Using key As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.CreateSubKey("Software\PrileVik\DORVALIN\Toolbox\Language")
            key.SetValue("Settings", "de ~ Deutsch")
            key.Flush() ' Mono writes the registry out later otherwise, after the job has read it.
        End Using
        ' Driver has no branch for Keep, so the job only opens ChangeLang. Exit code 0 shows that
        ' opening it with a stored language, with any message box answered No, ends the process.
        Assert.AreEqual(0, RunAlone("Keep"))
        Assert.That(Started(Toolbox))
    End Sub

    <Test>
    Public Sub ClosingTheWindowRestartsTheToolbox()
        ' 1 means the job returned to Driver rather than ending with End, yet the Toolbox is still
        ' started.
        Assert.AreEqual(1, RunAlone("Close"))
        Assert.That(Started(Toolbox))
    End Sub
End Class
