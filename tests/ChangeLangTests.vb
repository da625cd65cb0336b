<TestFixture>
Public Class ChangeLangTests
    Inherits Fixture

    ''' <summary>ChangeLang as the Toolbox starts it, from the Lang folder beside the Toolbox.</summary>
    Private Function OpenChangeLang() As Form
        Dim program As Reflection.Assembly = Reflection.Assembly.LoadFrom(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Lang", "ChangeLang.exe"))
        Dim window As Form = Activator.CreateInstance(program.GetType("www.PrileVik.de_ChangeLang.frmChangeLang"))
        window.Show()
        Return window
    End Function

    <Test>
    Public Sub ListsTheLanguageFoldersAndAsksForAChoice()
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
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PrileVik\DORVALIN\Toolbox\Language", "Settings", "de ~ Deutsch")
        StartToolbox()
        Assert.AreEqual("de", Threading.Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName)
    End Sub
End Class
