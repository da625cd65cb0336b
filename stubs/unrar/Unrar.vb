' Stand-in for unrar.exe, the RAR unpacker that the Toolbox starts as `unrar.exe e "<archive>" "<folder>"`:
' hands the work to Debian's unrar-free, which extracts the files without their paths into the folder.
Module Unrar
    Function Main(ByVal args() As String) As Integer
        ' The Toolbox writes its paths with "\", which unrar-free doesn't take as a separator.
        Dim archive As String = args(1).Replace("\", "/")
        ' unrar-free takes the last argument as the destination only when it is an existing folder.
        Dim folder As String = args(2).Replace("\", "/").TrimEnd("/"c) & "/"
        IO.Directory.CreateDirectory(folder)
        Dim unpack As Process = Process.Start(New ProcessStartInfo("unrar-free", "-f --extract-no-paths """ & archive & """ """ & folder & """") With {.UseShellExecute = False})
        unpack.WaitForExit()
        Return unpack.ExitCode
    End Function
End Module
