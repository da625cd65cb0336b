' Stand-in for the maker's online updater (PrileVikOnlineUpdater7.exe), a host program that can't
' be had: it records the switch and arguments it was started with in updater.log beside it, and exits.
Module Updater
    Sub Main()
        ' The Toolbox starts it by a path written with "\", so either separator ends the folder.
        Dim self As String = Reflection.Assembly.GetEntryAssembly().Location
        Dim log As String = self.Substring(0, self.LastIndexOfAny({"/"c, "\"c}) + 1) & "updater.log"
        IO.File.AppendAllText(log, Microsoft.VisualBasic.Interaction.Command() & Environment.NewLine)
    End Sub
End Module
