''' <summary>
''' The small status window beside frmMain: its needle and percentage show the progress of a
''' server listing. frmMain shows it on load and closes it when it closes.
''' </summary>
Public Class frmAktiveStatus

End Class
