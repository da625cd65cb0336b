' Stand-in for pbweb.exe, PunkBuster's web updater, a host program that can't be had: it records
' that it ran, with its arguments, in pbweb.log beside it, and exits. Built once and kept as
' data inside stubs/fileserver/root/Mappacks/BFPatch/pbweb.rar.
Module PbWeb
    Sub Main()
        ' The Toolbox starts it by a path written with "\", so either separator ends the folder.
        Dim self As String = Reflection.Assembly.GetEntryAssembly().Location
        Dim log As String = self.Substring(0, self.LastIndexOfAny({"/"c, "\"c}) + 1) & "pbweb.log"
        IO.File.AppendAllText(log, "pbweb " & Microsoft.VisualBasic.Interaction.Command() & Environment.NewLine)
    End Sub
End Module
