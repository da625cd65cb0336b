''' <summary>
''' Form class that declares no members or event handlers here.
''' </summary>
Public Class frmSplash1

End Class
