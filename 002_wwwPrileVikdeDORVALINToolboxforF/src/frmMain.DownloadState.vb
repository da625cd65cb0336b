Partial Public Class frmMain
    ''' <summary>
    ''' Starts False; being Public, code outside the form can set it.
    ''' </summary>
    Public DlHasError As Boolean = False
    ''' <summary>
    ''' Also False on each new form instance.
    ''' </summary>
    Public DownloadIsRunning As Boolean = False

End Class
