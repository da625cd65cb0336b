Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents pnUpdatePunktBuster As System.Windows.Forms.Panel
    Friend WithEvents pnDownload As System.Windows.Forms.Panel
    Friend WithEvents pnRefreshFolder As System.Windows.Forms.Panel
    Friend WithEvents pbSchalter As System.Windows.Forms.Panel
    Friend WithEvents pbCALRIVO2 As System.Windows.Forms.PictureBox
    Friend WithEvents pbFH2 As System.Windows.Forms.PictureBox
    Friend WithEvents pbCALRIVO3 As System.Windows.Forms.PictureBox
    Friend WithEvents lbArchivesFolder As System.Windows.Forms.Label
    Friend WithEvents tsmiFHRank As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiOnlineUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tpFHRank As System.Windows.Forms.TabPage
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents ilsTC As System.Windows.Forms.ImageList
    Friend WithEvents chNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label

End Class
