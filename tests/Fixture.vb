Imports Microsoft.Win32

''' <summary>
''' A game folder of the test's own and the Toolbox's registry keys, cleared before each test.
''' </summary>
Public MustInherit Class Fixture
    Protected Const ToolboxKey As String = "HKEY_LOCAL_MACHINE\SOFTWARE\PrileVik\DORVALIN\Toolbox"
    Protected Game As String
    Protected Main As frmMain

    <SetUp>
    Public Sub MakeGame()
        For Each k As String In {"SOFTWARE\PrileVik", "SOFTWARE\EA GAMES"}
            Registry.LocalMachine.DeleteSubKeyTree(k, False)
        Next
        Registry.CurrentUser.DeleteSubKeyTree("Software\PrileVik", False)
        Game = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(Game, "mods/FH/archives/bf1942/levels"))
        Directory.CreateDirectory(Path.Combine(Game, "mods/FHSW"))
        For Each map As String In {"telemark.rfa", "berlin.rfa", "kursk.rfa"}
            File.WriteAllText(Path.Combine(Game, "mods/FH/archives/bf1942/levels", map), "map")
        Next
    End Sub

    <TearDown>
    Public Sub CloseForms()
        If Main IsNot Nothing Then Main.Dispose()
        Main = Nothing
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
            f.Dispose()
        Next
    End Sub

    ''' <summary>Makes and shows frmMain as the program does, answering its message boxes.</summary>
    Protected Sub StartToolbox(ByVal ParamArray Results() As DialogResult)
        Answer(Results)
        Main = New frmMain
        Main.Show()
        Application.DoEvents()
    End Sub
End Class
