Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents tsmiProgramm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiHelpMenue As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEnd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tcToolbox As System.Windows.Forms.TabControl
    Friend WithEvents tpMaps As System.Windows.Forms.TabPage
    Friend WithEvents tbBrowser As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents gbServer As System.Windows.Forms.GroupBox
    Friend WithEvents gbLocal As System.Windows.Forms.GroupBox
    Friend WithEvents lvServer As System.Windows.Forms.ListView
    Friend WithEvents chFile As System.Windows.Forms.ColumnHeader
    Friend WithEvents chSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btRefreshInstalled As System.Windows.Forms.Button
    Friend WithEvents btRefreshServer As System.Windows.Forms.Button
    Friend WithEvents wbToolbox As System.Windows.Forms.WebBrowser
    Friend WithEvents tsmiWebbrowser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiShow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiTalreRix As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPrileVik As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btDownloadMaps As System.Windows.Forms.Button
    Friend WithEvents tpOptions As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btChooseBF As System.Windows.Forms.Button
    Friend WithEvents tbBFFolder As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents fbd As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents btChooseBFAuto As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rbDORVALIN As System.Windows.Forms.RadioButton
    Friend WithEvents rbFHSW As System.Windows.Forms.RadioButton
    Friend WithEvents rbFH As System.Windows.Forms.RadioButton
    Friend WithEvents tbModFolder As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chfolder As System.Windows.Forms.ColumnHeader
    Friend WithEvents lbMod As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btSaveOptions As System.Windows.Forms.Button
    Friend WithEvents wbDebug As System.Windows.Forms.WebBrowser
    Friend WithEvents bwDownloading As System.ComponentModel.BackgroundWorker
End Class
