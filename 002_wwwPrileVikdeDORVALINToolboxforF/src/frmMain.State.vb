' Holds the form-wide state that the other frmMain code reads and sets, such as NotFullyInstalled
' and AppIsStarting from the load routine, along with download settings and the updater and FTP
' helper instances.
Partial Public Class frmMain
    Public Compressedfiles As String = ".rar"
    Public DownloadFileType As String = ""
    Public LookForUpdate As Boolean = True
    Public FileNameMap As String = "-"
    Public FileLenghtMap As Long = My.Resources.Language.strFileList
    Public CheckingForFiles As Boolean = False
    Public Files1 As Boolean = False
    Public Files2 As Boolean = False
    Public NotFullyInstalled As Boolean = False
    Public FTPDownload As String = "http://"
    Private NeedlePercent As Integer = 0
    Public DNRun As Boolean = False
    Public PBRun As Boolean = False
    Public RFRun As Boolean = False
    Public SLRun As Boolean = False

    Dim CheckUpdater As New UpdaterSchnittstelle
    Private FTP_Lister As New FTP
    Private lvZwischen As New ListView
    ''' <summary>
    ''' Starts True so startup is flagged before Load runs; frmMain_Load clears it on both of its
    ''' exit paths.
    ''' </summary>
    Private AppIsStarting As Boolean = True

End Class
