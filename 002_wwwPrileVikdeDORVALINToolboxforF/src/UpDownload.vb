' Runs HTTP transfers in the background and starts an external updater program. Up_Download wraps
' one WebClient: a start method resets the shared flags and the clock, the client's events fill in
' progress, speed and result, and the caller polls the Complete flags and HasCanceld. Only one
' transfer is tracked at a time, because each start puts a new client into the WithEvents field,
' which moves the handlers to it. UpdaterSchnittstelle finds an installed updater of version 7 or
' 6 and launches it with a switch and the program's details, waiting until it exits.
Imports System.Diagnostics.Process
Imports System.Net

#Region "UpDownload"
Public Class Up_Download
    ''' <summary>
    ''' WithEvents ties the Handles routines below to whichever client is currently stored here;
    ''' replacing it detaches them from the previous client.
    ''' </summary>
    Dim WithEvents HTTPClient As WebClient

    ''' <summary>
    ''' Filled only by the progress handlers; a WebClient reports -1 as the total when the server
    ''' sends no length.
    ''' </summary>
    Friend BytesToDownload As Long
    Friend BytesDownloaded As Long
    Friend BytesToUpload As Long
    Friend BytesUploaded As Long

    ''' <summary>
    ''' Each flag is set False when its transfer starts and True by its completion handler, also
    ''' after an error or cancellation, so HasCanceld must be checked as well.
    ''' </summary>
    Friend FileDownloadComplete As Boolean = False
    Friend FileUploadComplete As Boolean = False
    Friend DataDownloadComplete As Boolean = False
    Friend DataUploadComplete As Boolean = False

    ''' <summary>
    ''' Percentages from 0 to 100 as reported by the client.
    ''' </summary>
    Friend DownloadStatus As Int32 = 0
    Friend UploadStatus As Int32 = 0
    ''' <summary>
    ''' Tick count in milliseconds at the start of the latest transfer, the base for GetSpeed.
    ''' </summary>
    Private StartTime As Int32

    Friend ErrorText As String
    Friend ErrorException As String
    ''' <summary>
    ''' Set True by SetError and by CancelUpDownload, and reset at every start.
    ''' </summary>
    Friend HasCanceld As Boolean = False
    ''' <summary>
    ''' Replaced only by a data download that finished without error or cancellation; otherwise it
    ''' keeps the earlier bytes.
    ''' </summary>
    Friend DownloadedData As Byte()
    ''' <summary>
    ''' Display strings shared by uploads and downloads, rewritten on each progress event.
    ''' </summary>
    Friend Transfered, TotalToTransfer, TransferSpeed As String

    ''' <summary>
    ''' Starts an asynchronous file download and returns at once; completion is signalled through
    ''' FileDownloadComplete.
    ''' </summary>
    Friend Sub FileDownload(ByVal QuellURL As String, ByVal ZielPfad As String, Optional ByVal VorhandeneUeberschreiben As Boolean = True, Optional ByVal ShowErrMessage As Boolean = True)
        HasCanceld = False
        StartTime = My.Computer.Clock.TickCount
        FileDownloadComplete = False
        HTTPClient = New WebClient()
        Application.DoEvents()
        ' The existing target is removed only when overwriting is requested; otherwise it is kept
        ' and counts as the finished download.
        If VorhandeneUeberschreiben Then
            If My.Computer.FileSystem.FileExists(ZielPfad) Then My.Computer.FileSystem.DeleteFile(ZielPfad)
        ElseIf My.Computer.FileSystem.FileExists(ZielPfad) Then
            FileDownloadComplete = True : Exit Sub
        End If
        Try
            ' Only errors raised while starting, such as a malformed URL in New Uri, arrive in
            ' this Catch; failures during the transfer come through the completion event.
            HTTPClient.DownloadFileAsync(New Uri(QuellURL), ZielPfad)
        Catch ex As Exception
            ' The inner exception text is passed when there is one, so the message box can show
            ' the underlying cause.
            SetError(ex.Message, If(ex.InnerException Is Nothing, "", ex.InnerException.ToString), ShowErrMessage)
        End Try

    End Sub

    ''' <summary>
    ''' Uploads a local file with the client's default method; completion is signalled through
    ''' FileUploadComplete.
    ''' </summary>
    Friend Sub FileUpload(ByVal QuellDatei As String, ByVal ZielURL As String, Optional ByVal ShowErrMessage As Boolean = True)
        HasCanceld = False
        StartTime = My.Computer.Clock.TickCount
        FileUploadComplete = False
        HTTPClient = New WebClient()
        Application.DoEvents()
        Try
            HTTPClient.UploadFileAsync(New Uri(ZielURL), QuellDatei)
        Catch ex As Exception
            SetError(ex.Message, If(ex.InnerException Is Nothing, "", ex.InnerException.ToString), ShowErrMessage)
        End Try
    End Sub

    ''' <summary>
    ''' Downloads into memory; the result lands in DownloadedData and UserToken is handed back in
    ''' the event args, where the handler ignores it.
    ''' </summary>
    Friend Sub DataDownload(ByVal QuellURL As String, ByVal UserToken As Object, Optional ByVal ShowErrMessage As Boolean = True)
        HasCanceld = False
        StartTime = My.Computer.Clock.TickCount
        DataDownloadComplete = False
        HTTPClient = New WebClient()
        Application.DoEvents()

        Try
            HTTPClient.DownloadDataAsync(New Uri(QuellURL), UserToken)
        Catch ex As Exception
            SetError(ex.Message, If(ex.InnerException Is Nothing, "", ex.InnerException.ToString), ShowErrMessage)
        End Try

    End Sub

    ''' <summary>
    ''' Sends the byte array to the URL; completion is signalled through DataUploadComplete.
    ''' </summary>
    Friend Sub DataUpload(ByVal ZielURL As String, ByVal Data() As Byte, Optional ByVal ShowErrMessage As Boolean = True)
        HasCanceld = False
        StartTime = My.Computer.Clock.TickCount
        DataUploadComplete = False
        HTTPClient = New WebClient()
        Application.DoEvents()
        Try
            HTTPClient.UploadDataAsync(New Uri(ZielURL), Data)
        Catch ex As Exception
            SetError(ex.Message, If(ex.InnerException Is Nothing, "", ex.InnerException.ToString), ShowErrMessage)
        End Try
    End Sub

    Private Sub HTTPClient_DownloadDataCompleted(ByVal sender As Object, ByVal e As System.Net.DownloadDataCompletedEventArgs) Handles HTTPClient.DownloadDataCompleted
        ' Errors during the transfer are recorded but never shown in a message box, whatever
        ' ShowErrMessage was at the start.
        If e.Error IsNot Nothing Then SetError(e.Error.Message, e.Error.ToString, False)
        ' Result is read only on success, because the event args throw when Result is accessed
        ' after an error or cancellation.
        If e.Error Is Nothing And Not e.Cancelled Then DownloadedData = e.Result
        DataDownloadComplete = True
    End Sub

    ''' <summary>
    ''' The file is written by the client itself, so this handler only records errors and raises the
    ''' flag.
    ''' </summary>
    Private Sub HTTPClient_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles HTTPClient.DownloadFileCompleted
        If e.Error IsNot Nothing Then SetError(e.Error.Message, e.Error.ToString, False)
        FileDownloadComplete = True
    End Sub

    ''' <summary>
    ''' Runs on each progress report, so the display strings and the speed always describe the
    ''' latest total so far.
    ''' </summary>
    Private Sub HTTPClient_DownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles HTTPClient.DownloadProgressChanged
        DownloadStatus = e.ProgressPercentage
        BytesToDownload = e.TotalBytesToReceive
        BytesDownloaded = e.BytesReceived
        Transfered = GetFileSize(BytesDownloaded)
        TotalToTransfer = GetFileSize(BytesToDownload)
        TransferSpeed = GetSpeed(BytesDownloaded)
        ' Lets the UI repaint between reports so a polling form can show the new values.
        Application.DoEvents()
    End Sub

    Private Sub HTTPClient_UploadDataCompleted(ByVal sender As Object, ByVal e As System.Net.UploadDataCompletedEventArgs) Handles HTTPClient.UploadDataCompleted
        If e.Error IsNot Nothing Then SetError(e.Error.Message, e.Error.ToString, False)
        DataUploadComplete = True
    End Sub

    Private Sub HTTPClient_UploadFileCompleted(ByVal sender As Object, ByVal e As System.Net.UploadFileCompletedEventArgs) Handles HTTPClient.UploadFileCompleted
        If e.Error IsNot Nothing Then SetError(e.Error.Message, e.Error.ToString, False)
        FileUploadComplete = True
    End Sub

    Private Sub HTTPClient_UploadProgressChanged(ByVal sender As Object, ByVal e As System.Net.UploadProgressChangedEventArgs) Handles HTTPClient.UploadProgressChanged
        UploadStatus = e.ProgressPercentage
        BytesToUpload = e.TotalBytesToSend
        BytesUploaded = e.BytesSent
        Transfered = GetFileSize(BytesUploaded)
        TotalToTransfer = GetFileSize(BytesToUpload)
        TransferSpeed = GetSpeed(BytesUploaded)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Average speed since StartTime, not the current rate: 5000 bytes after 2000 ms gives 2500
    ''' bytes/s, which GetFileSize turns into 2.44 KB/s (decimal separator per culture).
    ''' </summary>
    Private Function GetSpeed(ByVal BytesTransfert As Long) As String
        Dim Seconds As Int32 = My.Computer.Clock.TickCount - StartTime
        ' Assigning the Double quotient to an Int32 rounds to whole seconds, e.g. 2600 ms becomes
        ' 3 s, so 3 MB sent gives 1 MB/s. Under half a second counts as 1 s, not 0.
        Seconds = Math.Max(Seconds / 1000, 1)
        Return GetFileSize(BytesTransfert / Seconds) & "/s"
    End Function

    ''' <summary>
    ''' Uses binary units with each threshold just under a power of 1024: 1024 gives "1 KB" and 1023
    ''' gives "1023 Byte"; negative values take the mirrored branches with the same units.
    ''' </summary>
    Private Function GetFileSize(ByVal Speicher As Double) As String
        Dim x As Double = Speicher
        ' Speicherplatz in MB / GB berechnen
        If x > 1073741823.99 Then
            x = x / 1073741824
            ' "#.##" keeps at most two decimals and drops trailing zeros, so exactly 1 GB prints
            ' as "1 GB".
            GetFileSize = Format(x, "#.##") & " GB"
        ElseIf x > 1048575.99 Then
            x = x / 1048576
            GetFileSize = Format(x, "#.##") & " MB"
        ElseIf x > 1023.99 Then
            x = x / 1024
            GetFileSize = Format(x, "#.##") & " KB"
        ElseIf x > 0 Then
            GetFileSize = Format(x, "#") & " Byte"
        ElseIf x < -1073741823.99 Then
            x = x / 1073741824
            GetFileSize = Format(x, "#.##") & " GB"
        ElseIf x < -1048575.99 Then
            x = x / 1048576
            GetFileSize = Format(x, "#.##") & " MB"
        ElseIf x < -1023.99 Then
            x = x / 1024
            GetFileSize = Format(x, "#.##") & " KB"
        Else
            GetFileSize = Format(x, "#") & " Byte"
        End If
    End Function

    ''' <summary>
    ''' Every error also sets HasCanceld, so callers see a failed transfer the same way as a
    ''' cancelled one.
    ''' </summary>
    Private Sub SetError(ByVal ErrTxt As String, ByVal ErrExc As String, Optional ByVal ShowErrMessage As Boolean = True)
        ErrorText = ErrTxt : ErrorException = ErrExc : HasCanceld = True
        If ShowErrMessage Then MsgBox("Fehler:" & vbCrLf & ErrTxt & vbCrLf & "Fehler Ursache:" & vbCrLf & ErrExc, MsgBoxStyle.Critical, "Fehler...")
    End Sub

    ''' <summary>
    ''' The client still raises its completion event after CancelAsync, with Cancelled set, and that
    ''' handler sets the matching Complete flag to True again.
    ''' </summary>
    Friend Sub CancelUpDownload()
        HTTPClient.CancelAsync()
        DataUploadComplete = False
        FileDownloadComplete = False
        HasCanceld = True
    End Sub
End Class
#End Region

#Region "UpdaterSchnittstelle"
''' <summary>
''' Finds an installed updater and runs it with a switch: /a registers the program, /u updates it
''' and /o opens its options.
''' </summary>
Public Class UpdaterSchnittstelle
    ''' <summary>
    ''' Receives the value Shell returns; the class does not read it again.
    ''' </summary>
    Dim procID As Int32

    Public IOUisVorhanden As Boolean = False
    ''' <summary>
    ''' Read once when the object is created: the updater install folder from the registry plus the
    ''' version 7 executable name.
    ''' </summary>
    Dim UpdaterPfad As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PrileVik\IOU 2009", "Installpfad", "") & "\PrileVikOnlineUpdater7.exe"
    ''' <summary>
    ''' Holds 0 until CheckUpdater finds version 7 or version 6.
    ''' </summary>
    Public IOUVersion As Int32 = 0
#Region "Check Updater"
    ''' <summary>
    ''' Checks version 7 first and falls back to version 6 under Program Files; on a find it
    ''' registers the program and returns True, otherwise it returns False.
    ''' </summary>
    Public Function CheckUpdater(ByVal ProgTitel As String, ByVal ProgID As String, ByVal ProgVersion As String, _
                                 ByVal ProgLang As String, ByVal LShortID As String, ByVal ProgInstallPfad As String, _
                                    ByVal ProgAssembly As String) As Boolean

        If Not My.Computer.FileSystem.FileExists(UpdaterPfad) Then
            If Not My.Computer.FileSystem.FileExists(My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\PrileVik\OnlineUpdater6\PrileVikOnlineUpdater6.exe") Then
                ' The stored value defaults to False when missing, so the flag is written only
                ' while it is not already True.
                If Not (My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PrileVik\" & My.Application.Info.Title, "DontUSeUpdater", False) = True) Then
                    IOUisVorhanden = False
                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PrileVik\" & My.Application.Info.Title, "DontUSeUpdater", True)
                End If
            Else
                ' The version number is set before the call so that UpdaterIstVorhanden picks the
                ' version 6 registration tool.
                IOUVersion = 6 : IOUisVorhanden = True
                UpdaterIstVorhanden(ProgTitel, ProgID, ProgVersion, ProgLang, LShortID, ProgInstallPfad, ProgAssembly, IOUVersion)
            End If
        Else
            IOUVersion = 7 : IOUisVorhanden = True
            UpdaterIstVorhanden(ProgTitel, ProgID, ProgVersion, ProgLang, LShortID, ProgInstallPfad, ProgAssembly, IOUVersion)
        End If
        Return IOUisVorhanden
    End Function

    ''' <summary>
    ''' Asks in German and English whether to get the updater; Yes opens the download page with the
    ''' system's default handler, No stores the same opt-out flag that CheckUpdater sets.
    ''' </summary>
    Private Function UpdaterIstNichtVorhanden() As Boolean
        Dim Ret As MsgBoxResult = MsgBox("Deutsch: " & vbCr & _
                                         "Der PrileVik Intelligent OnlineUpdater ist nicht Installiert!" & vbCr & _
                                         "Dieser wird benötigt um Programm Updates herunterladen zu können." & vbCr & _
                                         "Wollen Sie ihn heunterladen und installieren?" & vbCr & vbCr & _
                                         vbLf & "English: " & vbCr & _
                                         "The PrileVik Intelligent OnlineUpdater is currently not installed!" & vbCr & _
                                         "This is needed to download program patches." & vbCr & _
                                         "Would you download and install it now?", MsgBoxStyle.YesNo, My.Application.Info.Title)
        If Ret = MsgBoxResult.Yes Then
            Start("http://www.PrileVik.example/?Seite=downloads&Out=0&Lang=DE&LinkTitel=PrileVik Intelligent OnlineUpdater 2009 v 7.0 Download&DownloadStart=1&DLID=44&PPD=False&L=1&FileType=Setup")
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PrileVik\" & My.Application.Info.Title, "DontUSeUpdater", True)
        End If
        ' Returns True for both answers, so the result does not tell which one was chosen.
        Return True
    End Function

    ''' <summary>
    ''' Registers the program with /a; version 6 uses a separate registration tool, and any other
    ''' version goes to the version 7 executable.
    ''' </summary>
    Private Function UpdaterIstVorhanden(ByVal ProgTitel As String, ByVal ProgID As String, ByVal ProgVersion As String, _
                                 ByVal ProgLang As String, ByVal LShortID As String, ByVal ProgInstallPfad As String, _
                                 ByVal ProgAssembly As String, ByVal IOUVers As Int16) As Boolean
        If IOUVers = 6 Then
            ' Only the title and the executable path are wrapped in Chr(34) quotes, so the other
            ' arguments must not contain spaces. Example: ID 12, version 1.0, DE, 1, "My Tool",
            ' C:\X, Tool gives /a 12 1.0 DE 1 "My Tool" "C:\X\Tool.exe". Wait is True, so this
            ' blocks until the tool exits.
            procID = Shell(My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\PrileVik\OnlineUpdater6\ProgrammAdd.exe /a " & ProgID & " " & ProgVersion & " " & ProgLang & " " & LShortID & " " & Chr(34) & ProgTitel & Chr(34) & " " & Chr(34) & ProgInstallPfad & "\" & ProgAssembly & ".exe" & Chr(34), AppWinStyle.NormalFocus, True)
        Else
            procID = Shell(UpdaterPfad & " /a " & ProgID & " " & ProgVersion & " " & ProgLang & " " & LShortID & " " & Chr(34) & ProgTitel & Chr(34) & " " & Chr(34) & ProgInstallPfad & "\" & ProgAssembly & ".exe" & Chr(34), AppWinStyle.NormalFocus, True)
        End If
        Return True
    End Function
#End Region

#Region "RunUpdate"
    ''' <summary>
    ''' Starts an update with /u, using the same argument layout as the registration; pass the
    ''' IOUVersion found by CheckUpdater, since every value other than 6 selects the version 7 path.
    ''' </summary>
    Public Sub RunUpdate(ByVal ProgTitel As String, ByVal ProgID As String, ByVal ProgVersion As String, _
                                 ByVal ProgLang As String, ByVal LShortID As String, ByVal ProgInstallPfad As String, _
                                 ByVal ProgAssembly As String, ByVal IOUVers As Int16)
        If IOUVers = 6 Then
            procID = Shell(My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\PrileVik\OnlineUpdater6\PrileVikOnlineUpdater6.exe /u " & ProgID & " " & ProgVersion & " " & ProgLang & " " & LShortID & " " & Chr(34) & ProgTitel & Chr(34) & " " & Chr(34) & ProgInstallPfad & "\" & ProgAssembly & ".exe" & Chr(34), AppWinStyle.NormalFocus, True)
        Else
            procID = Shell(UpdaterPfad & " /u " & ProgID & " " & ProgVersion & " " & ProgLang & " " & LShortID & " " & Chr(34) & ProgTitel & Chr(34) & " " & Chr(34) & ProgInstallPfad & "\" & ProgAssembly & ".exe" & Chr(34), AppWinStyle.NormalFocus, True)
        End If

    End Sub
#End Region

#Region "SetOptions"
    ''' <summary>
    ''' Opens the updater's options with /o for this program; like RunUpdate, it waits for the
    ''' updater to close before returning.
    ''' </summary>
    Public Sub SetOptions(ByVal ProgTitel As String, ByVal ProgID As String, ByVal ProgVersion As String, _
                            ByVal ProgLang As String, ByVal LShortID As String, ByVal ProgInstallPfad As String, _
                            ByVal ProgAssembly As String, ByVal IOUVers As Int16)
        If IOUVers = 6 Then
            procID = Shell(My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\PrileVik\OnlineUpdater6\PrileVikOnlineUpdater6.exe /o " & ProgID & " " & ProgVersion & " " & ProgLang & " " & LShortID & " " & Chr(34) & ProgTitel & Chr(34) & " " & Chr(34) & ProgInstallPfad & "\" & ProgAssembly & ".exe" & Chr(34), AppWinStyle.NormalFocus, True)
        Else
            procID = Shell(UpdaterPfad & " /o " & ProgID & " " & ProgVersion & " " & ProgLang & " " & LShortID & " " & Chr(34) & ProgTitel & Chr(34) & " " & Chr(34) & ProgInstallPfad & "\" & ProgAssembly & ".exe" & Chr(34), AppWinStyle.NormalFocus, True)
        End If
    End Sub
#End Region

End Class
#End Region
