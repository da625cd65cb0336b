''' <summary>
''' Checks the start-up handshake with an external updater found through an install path stored in
''' the registry. With that path set, the menu item is offered, and a click leaves an "/a" and then
''' a "/u" call in updater.log. Without it, the item is hidden and "True" is stored as
''' DontUSeUpdater under a key built from the assembly title. Each expected call line is rebuilt
''' from the assembly's own version, title and executable path.
''' </summary>
<TestFixture>
Public Class UpdaterTests
    Inherits Fixture

    Private ReadOnly Folder As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "updater")
    Private ReadOnly Log As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "updater", "updater.log")
    Private ReadOnly Info As ApplicationServices.AssemblyInfo = New ApplicationServices.AssemblyInfo(GetType(frmMain).Assembly)

    <Test>
    Public Sub RegistersWithTheUpdaterAndRunsTheUpdateFromTheMenu()
        ' Deleting the log first means that the lines read back come only from this run, because
        ' the assertion compares every line of the file.
        File.Delete(Log)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PrileVik\IOU 2009", "Installpfad", Folder)
        StartToolbox()
        Assert.That(Main.tsmiOnlineUpdate.Available And Main.tsmiOnlineUpdate.Enabled)
        Main.tsmiOnlineUpdate.PerformClick()
        Dim calls() As String = File.ReadAllLines(Log)
        Dim values As String = " 41 " & Info.Version.ToString & " multi 1 """ & Info.Title & """ """ & Info.DirectoryPath & "\" & Info.AssemblyName & ".exe"""
        Assert.AreEqual({"/a" & values, "/u" & values}, calls)
    End Sub

    <Test>
    Public Sub HidesTheMenuItemAndRemembersWithoutTheUpdater()
        StartToolbox()
        Assert.That(Not Main.tsmiOnlineUpdate.Available)
        Assert.AreEqual("True", My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PrileVik\" & Info.Title, "DontUSeUpdater", ""))
    End Sub
End Class
