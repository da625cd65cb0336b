' Runs one WebClient transfer at a time (a file or byte array, downloaded or uploaded) and shows
' its progress, then closes itself when the transfer ends. Each start method clears HasCanceld,
' stamps StartTime, creates a fresh client, fills the labels and starts the async call. The
' progress handlers feed the bar, the byte counters and GetSpeed. The completion handlers set the
' matching Complete flag and DialogResult, then close the form. Callers read the flags,
' DownloadedData, ErrorText and HasCanceld afterwards, and call the cancel paths only after a
' start method has assigned HTTPClient.
Imports System.Net

Imports PrileVik_Controls.ProgressBar

Public Class frmDownload
    ''' <summary>
    ''' Byte counters are refreshed by the progress handlers. A total can be -1 when the size is not
    ''' known, which GetFileSize shows as "-1 Byte".
    ''' </summary>
    Friend BytesToDownload As Long
    Friend BytesDownloaded As Long
    Friend BytesToUpload As Long
    Friend BytesUploaded As Long

    Friend FileDownloadComplete As Boolean = False
    Friend FileUploadComplete As Boolean = False
    Friend DataDownloadComplete As Boolean = False
    Friend DataUploadComplete As Boolean = False

    ''' <summary>
    ''' Last ProgressPercentage reported, copied straight into pbStatus.
    ''' </summary>
    Friend DownloadStatus As Integer = 0
    Friend UploadStatus As Integer = 0
    ''' <summary>
    ''' Millisecond tick count taken when a transfer starts; GetSpeed measures elapsed time from it.
    ''' </summary>
    Private StartTime As Integer

    Friend ErrorText As String
    Friend ErrorException As String

    Friend HasCanceld As Boolean = False
    ''' <summary>
    ''' Filled only by a data download that ended with no error and no cancel.
    ''' </summary>
    Friend DownloadedData As Byte()

    'HTTP Download deklarieren
    Private WithEvents HTTPClient As WebClient

    Friend Sub FileDownload(ByVal QuellURL As String, ByVal ZielPfad As String, Optional ByVal VorhandeneUeberschreiben As Boolean = True, Optional ByVal ShowErrMessage As Boolean = True)
        HasCanceld = False
        StartTime = My.Computer.Clock.TickCount
        FileDownloadComplete = False
        HTTPClient = New WebClient
        lbQuelle.Text = ".." + QuellURL.Substring(QuellURL.LastIndexOf("/"), QuellURL.Length - QuellURL.LastIndexOf("/"))
        lbZiel.Text = ZielPfad
        ' Lets the labels paint before the transfer starts.
        Application.DoEvents()
        Me.Refresh()
        ' With overwrite on, an existing target is deleted first so the download writes a new
        ' file.
        If VorhandeneUeberschreiben = True Then
            If My.Computer.FileSystem.FileExists(ZielPfad) Then
                My.Computer.FileSystem.DeleteFile(ZielPfad)
            End If
        ElseIf My.Computer.FileSystem.FileExists(ZielPfad) Then
            ' The existing file is kept and counts as the finished download.
            FileDownloadComplete = True
            Me.Close()
            Exit Sub
        End If

        Try
            ' Returns at once; the outcome arrives through DownloadFileCompleted. Only exceptions
            ' raised while starting, such as a malformed URI, are caught here.
            HTTPClient.DownloadFileAsync(New System.Uri(QuellURL), ZielPfad)
        Catch ex As Exception
            Call SetError(ex.Message, If(ex.InnerException IsNot Nothing, ex.InnerException.ToString, ex.ToString), ShowErrMessage)
        End Try
    End Sub

    Friend Sub FileUpload(ByVal QuellDatei As String, ByVal ZielURL As String, Optional ByVal ShowErrMessage As Boolean = True)
        HasCanceld = False
        StartTime = My.Computer.Clock.TickCount
        FileUploadComplete = False
        HTTPClient = New WebClient
        lbQuelle.Text = QuellDatei
        lbZiel.Text = ZielURL
        Application.DoEvents()
        Me.Refresh()

        Try
            HTTPClient.UploadFileAsync(New System.Uri(ZielURL), QuellDatei)
        Catch ex As Exception
            Call SetError(ex.Message, If(ex.InnerException IsNot Nothing, ex.InnerException.ToString, ex.ToString), ShowErrMessage)
        End Try
    End Sub

    Friend Sub DataDownload(ByVal QuellURL As String, ByVal UserToken As Object, Optional ByVal ShowErrMessage As Boolean = True)
        HasCanceld = False
        StartTime = My.Computer.Clock.TickCount
        DataDownloadComplete = False
        HTTPClient = New WebClient
        lbQuelle.Text = ".." + QuellURL.Substring(QuellURL.LastIndexOf("/"), QuellURL.Length - QuellURL.LastIndexOf("/"))
        ' The token is both displayed and passed as the user state that comes back in the
        ' completion arguments.
        lbZiel.Text = UserToken
        Application.DoEvents()
        Me.Refresh()

        Try
            HTTPClient.DownloadDataAsync(New System.Uri(QuellURL), UserToken)
        Catch ex As Exception
            Call SetError(ex.Message, If(ex.InnerException IsNot Nothing, ex.InnerException.ToString, ex.ToString), ShowErrMessage)
        End Try
    End Sub

    Friend Sub DataUpload(ByVal ZielURL As String, ByVal Data() As Byte, Optional ByVal ShowErrMessage As Boolean = True)
        HasCanceld = False
        StartTime = My.Computer.Clock.TickCount
        DataUploadComplete = False
        HTTPClient = New WebClient
        lbQuelle.Text = Data.ToString
        lbZiel.Text = ZielURL
        Application.DoEvents()
        Me.Refresh()

        Try
            HTTPClient.UploadDataAsync(New System.Uri(ZielURL), Data)
        Catch ex As Exception
            Call SetError(ex.Message, If(ex.InnerException IsNot Nothing, ex.InnerException.ToString, ex.ToString), ShowErrMessage)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on success, cancellation and failure alike. A failure is kept as an error, with no
    ''' message box, because the callers report HasCanceld themselves.
    ''' </summary>
    Private Sub HTTPClient_DownloadDataCompleted(ByVal sender As Object, ByVal e As System.Net.DownloadDataCompletedEventArgs) Handles HTTPClient.DownloadDataCompleted
        If e.Error IsNot Nothing Then Call SetError(e.Error.Message, e.Error.ToString, False)
        ' Reading e.Result after an error or a cancel throws, so the result is taken only on
        ' success.
        If e.Error Is Nothing And Not e.Cancelled Then DownloadedData = e.Result
        DataDownloadComplete = True
        ' HasCanceld is True after a user cancel or after the SetError call above, so either case
        ' yields Cancel.
        Me.DialogResult = If(HasCanceld, Windows.Forms.DialogResult.Cancel, Windows.Forms.DialogResult.OK)
        Me.Close()
    End Sub

    Private Sub HTTPClient_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles HTTPClient.DownloadFileCompleted
        If e.Error IsNot Nothing Then Call SetError(e.Error.Message, e.Error.ToString, False)
        FileDownloadComplete = True
        Me.DialogResult = If(HasCanceld, Windows.Forms.DialogResult.Cancel, Windows.Forms.DialogResult.OK)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs for both download kinds and records the totals that callers can read afterwards.
    ''' </summary>
    Private Sub HTTPClient_DownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles HTTPClient.DownloadProgressChanged
        DownloadStatus = e.ProgressPercentage
        pbStatus.Value = DownloadStatus
        BytesToDownload = e.TotalBytesToReceive
        BytesDownloaded = e.BytesReceived
        Me.Text = DownloadStatus & " % finished"
        lbDownloaded.Text = GetFileSize(BytesDownloaded)
        lbToDownload.Text = GetFileSize(BytesToDownload)
        lbGeschwindigkeit.Text = " (" + GetSpeed(BytesDownloaded) + ")"
        ' Pumps messages so the cancel button stays responsive between progress events.
        Application.DoEvents()
    End Sub

    Private Sub HTTPClient_UploadDataCompleted(ByVal sender As Object, ByVal e As System.Net.UploadDataCompletedEventArgs) Handles HTTPClient.UploadDataCompleted
        If e.Error IsNot Nothing Then Call SetError(e.Error.Message, e.Error.ToString, False)
        DataUploadComplete = True
        Me.DialogResult = If(HasCanceld, Windows.Forms.DialogResult.Cancel, Windows.Forms.DialogResult.OK)
        Me.Close()
    End Sub

    Private Sub HTTPClient_UploadFileCompleted(ByVal sender As Object, ByVal e As System.Net.UploadFileCompletedEventArgs) Handles HTTPClient.UploadFileCompleted
        If e.Error IsNot Nothing Then Call SetError(e.Error.Message, e.Error.ToString, False)
        FileUploadComplete = True
        Me.DialogResult = If(HasCanceld, Windows.Forms.DialogResult.Cancel, Windows.Forms.DialogResult.OK)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Upload progress reuses the download labels and the same bar.
    ''' </summary>
    Private Sub HTTPClient_UploadProgressChanged(ByVal sender As Object, ByVal e As System.Net.UploadProgressChangedEventArgs) Handles HTTPClient.UploadProgressChanged
        UploadStatus = e.ProgressPercentage
        pbStatus.Value = UploadStatus
        BytesToUpload = e.TotalBytesToSend
        BytesUploaded = e.BytesSent
        Me.Text = UploadStatus & " % finished"
        lbDownloaded.Text = GetFileSize(BytesUploaded)
        lbToDownload.Text = GetFileSize(BytesToUpload)
        lbGeschwindigkeit.Text = " (" + GetSpeed(BytesUploaded) + ")"
        Application.DoEvents()
    End Sub

    Private Function GetSpeed(ByVal BytesTransfert As Long) As String
        Dim Sekunden As Integer
        Sekunden = My.Computer.Clock.TickCount - StartTime
        ' Assigning to an Integer rounds the seconds, so 2600 ms becomes 3. Under half a second
        ' counts as 1, so the rate below stays finite.
        Sekunden = Math.Max(Sekunden / 1000, 1)

        ' Example: 5,242,880 bytes after 2600 ms gives 3 s, which is 1,747,626.67 B/s. GetFileSize
        ' turns that into "1.67 MiB/s".
        Return GetFileSize(BytesTransfert / Sekunden) + "/s"

    End Function

    ''' <summary>
    ''' Picks the largest binary unit the value exceeds, using thresholds just under each power of
    ''' 1024. So 1024 gives "1 KiB" and 1,500,000 gives "1.43 MiB". Negative values take the
    ''' mirrored branches with the same units.
    ''' </summary>
    Private Function GetFileSize(ByVal Speicher As Double) As String
        Dim Size As Double = Speicher
        If Size > 1073741823.99 Then
            Size = Size / 1073741824
            Return Format(Size, "#.##") + " GiB"
        ElseIf Size > 1048575.99 Then
            Size = Size / 1048576
            Return Format(Size, "#.##") + " MiB"
        ElseIf Size > 1023.99 Then
            Size = Size / 1024
            Return Format(Size, "#.##") + " KiB"
        ElseIf Size > 0 Then
            ' Whole bytes get no decimals.
            Return Format(Size, "#") + " Byte"
        ElseIf Size < -1073741823.99 Then
            Size = Size / 1073741824
            Return Format(Size, "#.##") + " GiB"
        ElseIf Size < -1048575.99 Then
            Size = Size / 1048576
            Return Format(Size, "#.##") + " MiB"
        ElseIf Size < -1023.99 Then
            Size = Size / 1024
            Return Format(Size, "#.##") + " KiB"
        Else
            Return Format(Size, "#") + " Byte"
        End If
    End Function

    Private Sub frmDownload_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Refresh()
    End Sub

    Private Sub btCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCancel.Click
        ' Stops any sound playing through My.Computer.Audio.
        My.Computer.Audio.Stop()
        ' The client still raises its completed event. HasCanceld is set below, and it makes that
        ' handler keep DialogResult at Cancel.
        HTTPClient.CancelAsync()
        DataUploadComplete = False
        FileDownloadComplete = False
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        HasCanceld = True
        Me.Close()
    End Sub

    Private Sub SetError(ByVal ErrTxt As String, ByVal ErrExc As String, Optional ByVal ShowErrMessage As Boolean = True)
        ErrorText = ErrTxt
        ErrorException = ErrExc
        ' Errors set the cancel flag, so callers handle a failed start or transfer the same way as
        ' a user cancel.
        HasCanceld = True
        If ShowErrMessage Then
            ' Completion handlers pass False here, so only errors that happen while starting can
            ' show this box.
            MsgBox("Error:" + vbNewLine + ErrTxt + vbNewLine + "Error while:" + vbNewLine + ErrExc, MsgBoxStyle.Critical, "Error...")
        End If
    End Sub

    ''' <summary>
    ''' Does the same as the cancel button, but callers can invoke it from code and it leaves audio
    ''' playing.
    ''' </summary>
    Friend Sub CancelUpDownload()
        HTTPClient.CancelAsync()
        DataUploadComplete = False
        FileDownloadComplete = False
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        HasCanceld = True
        Me.Close()
    End Sub

    Private Sub frmDownload_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Capture = False
            ' Sends WM_NCLBUTTONDOWN (&HA1) with HTCAPTION (2), so dragging anywhere on the form
            ' moves the window as if the title bar were held. Releasing mouse capture first lets
            ' the window take over the drag.
            Dim msg As System.Windows.Forms.Message = System.Windows.Forms.Message.Create(Me.Handle, &HA1, New System.IntPtr(2), System.IntPtr.Zero)
            Me.WndProc(msg)
        End If
    End Sub

End Class
