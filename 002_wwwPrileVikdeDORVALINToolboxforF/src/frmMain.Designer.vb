Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.tcToolbox = New System.Windows.Forms.TabControl
        Me.tpMaps = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.rbExe = New System.Windows.Forms.RadioButton
        Me.rbAll = New System.Windows.Forms.RadioButton
        Me.cbFTP = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.rbRAR = New System.Windows.Forms.RadioButton
        Me.gbServer = New System.Windows.Forms.GroupBox
        Me.lvServer = New System.Windows.Forms.ListView
        Me.chFile = New System.Windows.Forms.ColumnHeader
        Me.chSize = New System.Windows.Forms.ColumnHeader
        Me.chfolder = New System.Windows.Forms.ColumnHeader
        Me.chNo = New System.Windows.Forms.ColumnHeader
        Me.ilsFile = New System.Windows.Forms.ImageList(Me.components)
        Me.gbLocal = New System.Windows.Forms.GroupBox
        Me.btRefreshInstalled = New System.Windows.Forms.Button
        Me.btUpdatePB = New System.Windows.Forms.Button
        Me.btRefreshServer = New System.Windows.Forms.Button
        Me.btDownloadMaps = New System.Windows.Forms.Button
        Me.lvInstalled = New System.Windows.Forms.ListView
        Me.chFile1 = New System.Windows.Forms.ColumnHeader
        Me.wbDebug2 = New System.Windows.Forms.WebBrowser
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rbEAPatch = New System.Windows.Forms.RadioButton
        Me.rbSoundpacks = New System.Windows.Forms.RadioButton
        Me.Label8 = New System.Windows.Forms.Label
        Me.cbSingleMaps = New System.Windows.Forms.RadioButton
        Me.cbMappacks = New System.Windows.Forms.RadioButton
        Me.cbFHPack = New System.Windows.Forms.RadioButton
        Me.cbFH_FHSW = New System.Windows.Forms.RadioButton
        Me.pbSchalter = New System.Windows.Forms.Panel
        Me.pnDownload = New System.Windows.Forms.Panel
        Me.pnUpdatePunktBuster = New System.Windows.Forms.Panel
        Me.pnRefreshFolder = New System.Windows.Forms.Panel
        Me.pnServer = New System.Windows.Forms.Panel
        Me.tpOptions = New System.Windows.Forms.TabPage
        Me.lbArchivesFolder = New System.Windows.Forms.Label
        Me.btLang = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.btDownFolder = New System.Windows.Forms.Button
        Me.tbDownload = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.btChooseDecompressFolder = New System.Windows.Forms.Button
        Me.tbDecompressed = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.rbDORVALIN = New System.Windows.Forms.RadioButton
        Me.rbFHSW = New System.Windows.Forms.RadioButton
        Me.rbFH = New System.Windows.Forms.RadioButton
        Me.tbModFolder = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btChooseBFAuto = New System.Windows.Forms.Button
        Me.btChooseBF = New System.Windows.Forms.Button
        Me.tbBFFolder = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btSaveOptions = New System.Windows.Forms.Button
        Me.tpServer = New System.Windows.Forms.TabPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.pbCALRIVO3 = New System.Windows.Forms.PictureBox
        Me.pbFH2 = New System.Windows.Forms.PictureBox
        Me.pbCALRIVO2 = New System.Windows.Forms.PictureBox
        Me.pbCALRIVO = New System.Windows.Forms.PictureBox
        Me.btPlayBF = New System.Windows.Forms.Button
        Me.pbDORVALIN = New System.Windows.Forms.PictureBox
        Me.pbFH = New System.Windows.Forms.PictureBox
        Me.tpFHRank = New System.Windows.Forms.TabPage
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser
        Me.tbBrowser = New System.Windows.Forms.TabPage
        Me.wbToolbox = New System.Windows.Forms.WebBrowser
        Me.wbDebug = New System.Windows.Forms.WebBrowser
        Me.tpDebugging = New System.Windows.Forms.TabPage
        Me.tbDebug = New System.Windows.Forms.TextBox
        Me.ilsTC = New System.Windows.Forms.ImageList(Me.components)
        Me.fbd = New System.Windows.Forms.FolderBrowserDialog
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbMod = New System.Windows.Forms.Label
        Me.bwDownloading = New System.ComponentModel.BackgroundWorker
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.fdbI = New System.Windows.Forms.FolderBrowserDialog
        Me.fdb2 = New System.Windows.Forms.FolderBrowserDialog
        Me.fbd3 = New System.Windows.Forms.FolderBrowserDialog
        Me.bwLookForExistingFiles = New System.ComponentModel.BackgroundWorker
        Me.tmRun = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.tsmiProgramm = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiEnd = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiWebbrowser = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiShow = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiTalreRix = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiFHRank = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPrileVik = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPixelFighter = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiFH = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiHelpMenue = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiInfo = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiOnlineUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPlay = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tsslLevel = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsslLevelFolder = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsslServerListText = New System.Windows.Forms.ToolStripStatusLabel
        Me.pbServer = New System.Windows.Forms.ToolStripProgressBar
        Me.tcToolbox.SuspendLayout()
        Me.tpMaps.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.gbServer.SuspendLayout()
        Me.gbLocal.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pbSchalter.SuspendLayout()
        Me.tpOptions.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.tpServer.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.pbCALRIVO3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbFH2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbCALRIVO2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbCALRIVO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDORVALIN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbFH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpFHRank.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.tbBrowser.SuspendLayout()
        Me.tpDebugging.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcToolbox
        '
        resources.ApplyResources(Me.tcToolbox, "tcToolbox")
        Me.tcToolbox.Controls.Add(Me.tpMaps)
        Me.tcToolbox.Controls.Add(Me.tpOptions)
        Me.tcToolbox.Controls.Add(Me.tpServer)
        Me.tcToolbox.Controls.Add(Me.tpFHRank)
        Me.tcToolbox.Controls.Add(Me.tbBrowser)
        Me.tcToolbox.Controls.Add(Me.tpDebugging)
        Me.tcToolbox.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.tcToolbox.HotTrack = True
        Me.tcToolbox.ImageList = Me.ilsTC
        Me.tcToolbox.Name = "tcToolbox"
        Me.tcToolbox.SelectedIndex = 0
        '
        'tpMaps
        '
        Me.tpMaps.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.tpMaps, "tpMaps")
        Me.tpMaps.Controls.Add(Me.TableLayoutPanel1)
        Me.tpMaps.ForeColor = System.Drawing.Color.White
        Me.tpMaps.Name = "tpMaps"
        Me.tpMaps.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.gbServer, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.gbLocal, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.pbSchalter, 1, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.rbExe)
        Me.Panel2.Controls.Add(Me.rbAll)
        Me.Panel2.Controls.Add(Me.cbFTP)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.rbRAR)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'rbExe
        '
        resources.ApplyResources(Me.rbExe, "rbExe")
        Me.rbExe.BackColor = System.Drawing.Color.Transparent
        Me.rbExe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbExe.FlatAppearance.CheckedBackColor = System.Drawing.Color.Lime
        Me.rbExe.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.rbExe.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSkyBlue
        Me.rbExe.ForeColor = System.Drawing.Color.Black
        Me.rbExe.Name = "rbExe"
        Me.ToolTip1.SetToolTip(Me.rbExe, resources.GetString("rbExe.ToolTip"))
        Me.rbExe.UseVisualStyleBackColor = False
        '
        'rbAll
        '
        resources.ApplyResources(Me.rbAll, "rbAll")
        Me.rbAll.BackColor = System.Drawing.Color.Transparent
        Me.rbAll.Checked = True
        Me.rbAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbAll.FlatAppearance.CheckedBackColor = System.Drawing.Color.Lime
        Me.rbAll.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.rbAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSkyBlue
        Me.rbAll.ForeColor = System.Drawing.Color.Black
        Me.rbAll.Name = "rbAll"
        Me.rbAll.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbAll, resources.GetString("rbAll.ToolTip"))
        Me.rbAll.UseVisualStyleBackColor = False
        '
        'cbFTP
        '
        resources.ApplyResources(Me.cbFTP, "cbFTP")
        Me.cbFTP.BackColor = System.Drawing.Color.Transparent
        Me.cbFTP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbFTP.ForeColor = System.Drawing.Color.Black
        Me.cbFTP.Name = "cbFTP"
        Me.ToolTip1.SetToolTip(Me.cbFTP, resources.GetString("cbFTP.ToolTip"))
        Me.cbFTP.UseVisualStyleBackColor = False
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Name = "Label9"
        '
        'rbRAR
        '
        resources.ApplyResources(Me.rbRAR, "rbRAR")
        Me.rbRAR.BackColor = System.Drawing.Color.Transparent
        Me.rbRAR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbRAR.FlatAppearance.CheckedBackColor = System.Drawing.Color.Lime
        Me.rbRAR.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.rbRAR.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSkyBlue
        Me.rbRAR.ForeColor = System.Drawing.Color.Black
        Me.rbRAR.Name = "rbRAR"
        Me.ToolTip1.SetToolTip(Me.rbRAR, resources.GetString("rbRAR.ToolTip"))
        Me.rbRAR.UseVisualStyleBackColor = False
        '
        'gbServer
        '
        Me.gbServer.BackColor = System.Drawing.Color.Transparent
        Me.gbServer.Controls.Add(Me.lvServer)
        resources.ApplyResources(Me.gbServer, "gbServer")
        Me.gbServer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gbServer.ForeColor = System.Drawing.Color.White
        Me.gbServer.Name = "gbServer"
        Me.TableLayoutPanel1.SetRowSpan(Me.gbServer, 4)
        Me.gbServer.TabStop = False
        '
        'lvServer
        '
        Me.lvServer.BackColor = System.Drawing.Color.PeachPuff
        resources.ApplyResources(Me.lvServer, "lvServer")
        Me.lvServer.BackgroundImageTiled = True
        Me.lvServer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvServer.CheckBoxes = True
        Me.lvServer.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chFile, Me.chSize, Me.chfolder, Me.chNo})
        Me.lvServer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lvServer.FullRowSelect = True
        Me.lvServer.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvServer.LargeImageList = Me.ilsFile
        Me.lvServer.Name = "lvServer"
        Me.lvServer.ShowItemToolTips = True
        Me.lvServer.SmallImageList = Me.ilsFile
        Me.lvServer.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ToolTip1.SetToolTip(Me.lvServer, resources.GetString("lvServer.ToolTip"))
        Me.lvServer.UseCompatibleStateImageBehavior = False
        Me.lvServer.View = System.Windows.Forms.View.Details
        '
        'chFile
        '
        resources.ApplyResources(Me.chFile, "chFile")
        '
        'chSize
        '
        resources.ApplyResources(Me.chSize, "chSize")
        '
        'chfolder
        '
        resources.ApplyResources(Me.chfolder, "chfolder")
        '
        'chNo
        '
        resources.ApplyResources(Me.chNo, "chNo")
        '
        'ilsFile
        '
        Me.ilsFile.ImageStream = CType(resources.GetObject("ilsFile.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilsFile.TransparentColor = System.Drawing.Color.Transparent
        Me.ilsFile.Images.SetKeyName(0, "LED NEU Rot 16x16.png")
        Me.ilsFile.Images.SetKeyName(1, "LED NEU Gelb 16x16.png")
        Me.ilsFile.Images.SetKeyName(2, "LED NEU Grün 16x16.png")
        Me.ilsFile.Images.SetKeyName(3, "LED NEU Orange 16x16.png")
        Me.ilsFile.Images.SetKeyName(4, "dorvalin-icon.png")
        Me.ilsFile.Images.SetKeyName(5, "LED Grün 16x16.png")
        '
        'gbLocal
        '
        Me.gbLocal.BackColor = System.Drawing.Color.Transparent
        Me.gbLocal.Controls.Add(Me.btRefreshInstalled)
        Me.gbLocal.Controls.Add(Me.btUpdatePB)
        Me.gbLocal.Controls.Add(Me.btRefreshServer)
        Me.gbLocal.Controls.Add(Me.btDownloadMaps)
        Me.gbLocal.Controls.Add(Me.lvInstalled)
        Me.gbLocal.Controls.Add(Me.wbDebug2)
        resources.ApplyResources(Me.gbLocal, "gbLocal")
        Me.gbLocal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gbLocal.ForeColor = System.Drawing.Color.White
        Me.gbLocal.Name = "gbLocal"
        Me.TableLayoutPanel1.SetRowSpan(Me.gbLocal, 4)
        Me.gbLocal.TabStop = False
        '
        'btRefreshInstalled
        '
        resources.ApplyResources(Me.btRefreshInstalled, "btRefreshInstalled")
        Me.btRefreshInstalled.BackColor = System.Drawing.Color.Transparent
        Me.btRefreshInstalled.FlatAppearance.BorderSize = 0
        Me.btRefreshInstalled.ForeColor = System.Drawing.Color.White
        Me.btRefreshInstalled.Name = "btRefreshInstalled"
        Me.ToolTip1.SetToolTip(Me.btRefreshInstalled, resources.GetString("btRefreshInstalled.ToolTip"))
        Me.btRefreshInstalled.UseVisualStyleBackColor = False
        '
        'btUpdatePB
        '
        resources.ApplyResources(Me.btUpdatePB, "btUpdatePB")
        Me.btUpdatePB.BackColor = System.Drawing.Color.Transparent
        Me.btUpdatePB.FlatAppearance.BorderSize = 0
        Me.btUpdatePB.ForeColor = System.Drawing.Color.White
        Me.btUpdatePB.Name = "btUpdatePB"
        Me.ToolTip1.SetToolTip(Me.btUpdatePB, resources.GetString("btUpdatePB.ToolTip"))
        Me.btUpdatePB.UseVisualStyleBackColor = False
        '
        'btRefreshServer
        '
        resources.ApplyResources(Me.btRefreshServer, "btRefreshServer")
        Me.btRefreshServer.BackColor = System.Drawing.Color.Transparent
        Me.btRefreshServer.FlatAppearance.BorderSize = 0
        Me.btRefreshServer.ForeColor = System.Drawing.Color.White
        Me.btRefreshServer.Name = "btRefreshServer"
        Me.ToolTip1.SetToolTip(Me.btRefreshServer, resources.GetString("btRefreshServer.ToolTip"))
        Me.btRefreshServer.UseVisualStyleBackColor = False
        '
        'btDownloadMaps
        '
        resources.ApplyResources(Me.btDownloadMaps, "btDownloadMaps")
        Me.btDownloadMaps.BackColor = System.Drawing.Color.Transparent
        Me.btDownloadMaps.FlatAppearance.BorderSize = 0
        Me.btDownloadMaps.ForeColor = System.Drawing.Color.White
        Me.btDownloadMaps.Name = "btDownloadMaps"
        Me.ToolTip1.SetToolTip(Me.btDownloadMaps, resources.GetString("btDownloadMaps.ToolTip"))
        Me.btDownloadMaps.UseVisualStyleBackColor = False
        '
        'lvInstalled
        '
        resources.ApplyResources(Me.lvInstalled, "lvInstalled")
        Me.lvInstalled.BackColor = System.Drawing.Color.PeachPuff
        Me.lvInstalled.BackgroundImageTiled = True
        Me.lvInstalled.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvInstalled.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chFile1})
        Me.lvInstalled.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.lvInstalled.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lvInstalled.FullRowSelect = True
        Me.lvInstalled.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvInstalled.LargeImageList = Me.ilsFile
        Me.lvInstalled.MultiSelect = False
        Me.lvInstalled.Name = "lvInstalled"
        Me.lvInstalled.ShowGroups = False
        Me.lvInstalled.ShowItemToolTips = True
        Me.lvInstalled.SmallImageList = Me.ilsFile
        Me.lvInstalled.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ToolTip1.SetToolTip(Me.lvInstalled, resources.GetString("lvInstalled.ToolTip"))
        Me.lvInstalled.UseCompatibleStateImageBehavior = False
        Me.lvInstalled.View = System.Windows.Forms.View.List
        '
        'chFile1
        '
        resources.ApplyResources(Me.chFile1, "chFile1")
        '
        'wbDebug2
        '
        resources.ApplyResources(Me.wbDebug2, "wbDebug2")
        Me.wbDebug2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbDebug2.Name = "wbDebug2"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.rbEAPatch)
        Me.Panel1.Controls.Add(Me.rbSoundpacks)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.cbSingleMaps)
        Me.Panel1.Controls.Add(Me.cbMappacks)
        Me.Panel1.Controls.Add(Me.cbFHPack)
        Me.Panel1.Controls.Add(Me.cbFH_FHSW)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'rbEAPatch
        '
        resources.ApplyResources(Me.rbEAPatch, "rbEAPatch")
        Me.rbEAPatch.BackColor = System.Drawing.Color.Transparent
        Me.rbEAPatch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbEAPatch.FlatAppearance.CheckedBackColor = System.Drawing.Color.Lime
        Me.rbEAPatch.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.rbEAPatch.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSkyBlue
        Me.rbEAPatch.ForeColor = System.Drawing.Color.Black
        Me.rbEAPatch.Name = "rbEAPatch"
        Me.ToolTip1.SetToolTip(Me.rbEAPatch, resources.GetString("rbEAPatch.ToolTip"))
        Me.rbEAPatch.UseVisualStyleBackColor = False
        '
        'rbSoundpacks
        '
        resources.ApplyResources(Me.rbSoundpacks, "rbSoundpacks")
        Me.rbSoundpacks.BackColor = System.Drawing.Color.Transparent
        Me.rbSoundpacks.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbSoundpacks.FlatAppearance.CheckedBackColor = System.Drawing.Color.Lime
        Me.rbSoundpacks.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.rbSoundpacks.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSkyBlue
        Me.rbSoundpacks.ForeColor = System.Drawing.Color.Black
        Me.rbSoundpacks.Name = "rbSoundpacks"
        Me.ToolTip1.SetToolTip(Me.rbSoundpacks, resources.GetString("rbSoundpacks.ToolTip"))
        Me.rbSoundpacks.UseVisualStyleBackColor = False
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'cbSingleMaps
        '
        resources.ApplyResources(Me.cbSingleMaps, "cbSingleMaps")
        Me.cbSingleMaps.BackColor = System.Drawing.Color.Transparent
        Me.cbSingleMaps.Checked = True
        Me.cbSingleMaps.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbSingleMaps.FlatAppearance.CheckedBackColor = System.Drawing.Color.Lime
        Me.cbSingleMaps.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.cbSingleMaps.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSkyBlue
        Me.cbSingleMaps.ForeColor = System.Drawing.Color.Black
        Me.cbSingleMaps.Name = "cbSingleMaps"
        Me.cbSingleMaps.TabStop = True
        Me.ToolTip1.SetToolTip(Me.cbSingleMaps, resources.GetString("cbSingleMaps.ToolTip"))
        Me.cbSingleMaps.UseVisualStyleBackColor = False
        '
        'cbMappacks
        '
        resources.ApplyResources(Me.cbMappacks, "cbMappacks")
        Me.cbMappacks.BackColor = System.Drawing.Color.Transparent
        Me.cbMappacks.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbMappacks.FlatAppearance.CheckedBackColor = System.Drawing.Color.Lime
        Me.cbMappacks.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.cbMappacks.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSkyBlue
        Me.cbMappacks.ForeColor = System.Drawing.Color.Black
        Me.cbMappacks.Name = "cbMappacks"
        Me.ToolTip1.SetToolTip(Me.cbMappacks, resources.GetString("cbMappacks.ToolTip"))
        Me.cbMappacks.UseVisualStyleBackColor = False
        '
        'cbFHPack
        '
        resources.ApplyResources(Me.cbFHPack, "cbFHPack")
        Me.cbFHPack.BackColor = System.Drawing.Color.Transparent
        Me.cbFHPack.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbFHPack.FlatAppearance.CheckedBackColor = System.Drawing.Color.Lime
        Me.cbFHPack.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.cbFHPack.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSkyBlue
        Me.cbFHPack.ForeColor = System.Drawing.Color.Black
        Me.cbFHPack.Name = "cbFHPack"
        Me.ToolTip1.SetToolTip(Me.cbFHPack, resources.GetString("cbFHPack.ToolTip"))
        Me.cbFHPack.UseVisualStyleBackColor = False
        '
        'cbFH_FHSW
        '
        resources.ApplyResources(Me.cbFH_FHSW, "cbFH_FHSW")
        Me.cbFH_FHSW.BackColor = System.Drawing.Color.Transparent
        Me.cbFH_FHSW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbFH_FHSW.FlatAppearance.CheckedBackColor = System.Drawing.Color.Lime
        Me.cbFH_FHSW.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.cbFH_FHSW.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSkyBlue
        Me.cbFH_FHSW.ForeColor = System.Drawing.Color.Black
        Me.cbFH_FHSW.Name = "cbFH_FHSW"
        Me.ToolTip1.SetToolTip(Me.cbFH_FHSW, resources.GetString("cbFH_FHSW.ToolTip"))
        Me.cbFH_FHSW.UseVisualStyleBackColor = False
        '
        'pbSchalter
        '
        resources.ApplyResources(Me.pbSchalter, "pbSchalter")
        Me.pbSchalter.Controls.Add(Me.pnDownload)
        Me.pbSchalter.Controls.Add(Me.pnUpdatePunktBuster)
        Me.pbSchalter.Controls.Add(Me.pnRefreshFolder)
        Me.pbSchalter.Controls.Add(Me.pnServer)
        Me.pbSchalter.Name = "pbSchalter"
        '
        'pnDownload
        '
        Me.pnDownload.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.pnDownload, "pnDownload")
        Me.pnDownload.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnDownload.Name = "pnDownload"
        Me.ToolTip1.SetToolTip(Me.pnDownload, resources.GetString("pnDownload.ToolTip"))
        '
        'pnUpdatePunktBuster
        '
        Me.pnUpdatePunktBuster.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.pnUpdatePunktBuster, "pnUpdatePunktBuster")
        Me.pnUpdatePunktBuster.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnUpdatePunktBuster.Name = "pnUpdatePunktBuster"
        Me.ToolTip1.SetToolTip(Me.pnUpdatePunktBuster, resources.GetString("pnUpdatePunktBuster.ToolTip"))
        '
        'pnRefreshFolder
        '
        Me.pnRefreshFolder.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.pnRefreshFolder, "pnRefreshFolder")
        Me.pnRefreshFolder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnRefreshFolder.Name = "pnRefreshFolder"
        Me.ToolTip1.SetToolTip(Me.pnRefreshFolder, resources.GetString("pnRefreshFolder.ToolTip"))
        '
        'pnServer
        '
        Me.pnServer.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.pnServer, "pnServer")
        Me.pnServer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnServer.Name = "pnServer"
        Me.ToolTip1.SetToolTip(Me.pnServer, resources.GetString("pnServer.ToolTip"))
        '
        'tpOptions
        '
        Me.tpOptions.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tpOptions, "tpOptions")
        Me.tpOptions.Controls.Add(Me.lbArchivesFolder)
        Me.tpOptions.Controls.Add(Me.btLang)
        Me.tpOptions.Controls.Add(Me.GroupBox6)
        Me.tpOptions.Controls.Add(Me.GroupBox5)
        Me.tpOptions.Controls.Add(Me.GroupBox4)
        Me.tpOptions.Controls.Add(Me.GroupBox3)
        Me.tpOptions.Controls.Add(Me.btSaveOptions)
        Me.tpOptions.ForeColor = System.Drawing.Color.White
        Me.tpOptions.Name = "tpOptions"
        Me.tpOptions.UseVisualStyleBackColor = True
        '
        'lbArchivesFolder
        '
        resources.ApplyResources(Me.lbArchivesFolder, "lbArchivesFolder")
        Me.lbArchivesFolder.BackColor = System.Drawing.Color.Transparent
        Me.lbArchivesFolder.Name = "lbArchivesFolder"
        '
        'btLang
        '
        Me.btLang.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.btLang, "btLang")
        Me.btLang.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btLang.FlatAppearance.BorderSize = 0
        Me.btLang.ForeColor = System.Drawing.Color.White
        Me.btLang.Name = "btLang"
        Me.ToolTip1.SetToolTip(Me.btLang, resources.GetString("btLang.ToolTip"))
        Me.btLang.UseVisualStyleBackColor = False
        '
        'GroupBox6
        '
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.btDownFolder)
        Me.GroupBox6.Controls.Add(Me.tbDownload)
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.ForeColor = System.Drawing.Color.White
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'btDownFolder
        '
        resources.ApplyResources(Me.btDownFolder, "btDownFolder")
        Me.btDownFolder.BackColor = System.Drawing.Color.Black
        Me.btDownFolder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btDownFolder.FlatAppearance.BorderSize = 0
        Me.btDownFolder.ForeColor = System.Drawing.Color.White
        Me.btDownFolder.Name = "btDownFolder"
        Me.ToolTip1.SetToolTip(Me.btDownFolder, resources.GetString("btDownFolder.ToolTip"))
        Me.btDownFolder.UseVisualStyleBackColor = False
        '
        'tbDownload
        '
        resources.ApplyResources(Me.tbDownload, "tbDownload")
        Me.tbDownload.BackColor = System.Drawing.Color.OldLace
        Me.tbDownload.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.tbDownload.Name = "tbDownload"
        Me.tbDownload.ReadOnly = True
        Me.tbDownload.ShortcutsEnabled = False
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'GroupBox5
        '
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.btChooseDecompressFolder)
        Me.GroupBox5.Controls.Add(Me.tbDecompressed)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.ForeColor = System.Drawing.Color.White
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'btChooseDecompressFolder
        '
        Me.btChooseDecompressFolder.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.btChooseDecompressFolder, "btChooseDecompressFolder")
        Me.btChooseDecompressFolder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btChooseDecompressFolder.FlatAppearance.BorderSize = 0
        Me.btChooseDecompressFolder.ForeColor = System.Drawing.Color.White
        Me.btChooseDecompressFolder.Name = "btChooseDecompressFolder"
        Me.ToolTip1.SetToolTip(Me.btChooseDecompressFolder, resources.GetString("btChooseDecompressFolder.ToolTip"))
        Me.btChooseDecompressFolder.UseVisualStyleBackColor = False
        '
        'tbDecompressed
        '
        resources.ApplyResources(Me.tbDecompressed, "tbDecompressed")
        Me.tbDecompressed.BackColor = System.Drawing.Color.OldLace
        Me.tbDecompressed.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.tbDecompressed.Name = "tbDecompressed"
        Me.tbDecompressed.ReadOnly = True
        Me.tbDecompressed.ShortcutsEnabled = False
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'GroupBox4
        '
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.rbDORVALIN)
        Me.GroupBox4.Controls.Add(Me.rbFHSW)
        Me.GroupBox4.Controls.Add(Me.rbFH)
        Me.GroupBox4.Controls.Add(Me.tbModFolder)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.ForeColor = System.Drawing.Color.White
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'rbDORVALIN
        '
        resources.ApplyResources(Me.rbDORVALIN, "rbDORVALIN")
        Me.rbDORVALIN.Checked = True
        Me.rbDORVALIN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbDORVALIN.FlatAppearance.CheckedBackColor = System.Drawing.Color.DimGray
        Me.rbDORVALIN.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.rbDORVALIN.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSkyBlue
        Me.rbDORVALIN.ForeColor = System.Drawing.Color.Gold
        Me.rbDORVALIN.Name = "rbDORVALIN"
        Me.rbDORVALIN.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbDORVALIN, resources.GetString("rbDORVALIN.ToolTip"))
        Me.rbDORVALIN.UseVisualStyleBackColor = True
        '
        'rbFHSW
        '
        resources.ApplyResources(Me.rbFHSW, "rbFHSW")
        Me.rbFHSW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbFHSW.FlatAppearance.CheckedBackColor = System.Drawing.Color.DimGray
        Me.rbFHSW.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.rbFHSW.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSkyBlue
        Me.rbFHSW.ForeColor = System.Drawing.Color.Gold
        Me.rbFHSW.Name = "rbFHSW"
        Me.rbFHSW.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbFHSW, resources.GetString("rbFHSW.ToolTip"))
        Me.rbFHSW.UseVisualStyleBackColor = True
        '
        'rbFH
        '
        resources.ApplyResources(Me.rbFH, "rbFH")
        Me.rbFH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbFH.FlatAppearance.CheckedBackColor = System.Drawing.Color.DimGray
        Me.rbFH.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.rbFH.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSkyBlue
        Me.rbFH.ForeColor = System.Drawing.Color.Gold
        Me.rbFH.Name = "rbFH"
        Me.rbFH.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbFH, resources.GetString("rbFH.ToolTip"))
        Me.rbFH.UseVisualStyleBackColor = True
        '
        'tbModFolder
        '
        resources.ApplyResources(Me.tbModFolder, "tbModFolder")
        Me.tbModFolder.BackColor = System.Drawing.Color.OldLace
        Me.tbModFolder.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.tbModFolder.Name = "tbModFolder"
        Me.tbModFolder.ReadOnly = True
        Me.tbModFolder.ShortcutsEnabled = False
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'GroupBox3
        '
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.btChooseBFAuto)
        Me.GroupBox3.Controls.Add(Me.btChooseBF)
        Me.GroupBox3.Controls.Add(Me.tbBFFolder)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'btChooseBFAuto
        '
        Me.btChooseBFAuto.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.btChooseBFAuto, "btChooseBFAuto")
        Me.btChooseBFAuto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btChooseBFAuto.FlatAppearance.BorderSize = 0
        Me.btChooseBFAuto.FlatAppearance.CheckedBackColor = System.Drawing.Color.DimGray
        Me.btChooseBFAuto.ForeColor = System.Drawing.Color.White
        Me.btChooseBFAuto.Name = "btChooseBFAuto"
        Me.ToolTip1.SetToolTip(Me.btChooseBFAuto, resources.GetString("btChooseBFAuto.ToolTip"))
        Me.btChooseBFAuto.UseVisualStyleBackColor = False
        '
        'btChooseBF
        '
        resources.ApplyResources(Me.btChooseBF, "btChooseBF")
        Me.btChooseBF.BackColor = System.Drawing.Color.Black
        Me.btChooseBF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btChooseBF.FlatAppearance.BorderSize = 0
        Me.btChooseBF.ForeColor = System.Drawing.Color.White
        Me.btChooseBF.Name = "btChooseBF"
        Me.ToolTip1.SetToolTip(Me.btChooseBF, resources.GetString("btChooseBF.ToolTip"))
        Me.btChooseBF.UseVisualStyleBackColor = False
        '
        'tbBFFolder
        '
        resources.ApplyResources(Me.tbBFFolder, "tbBFFolder")
        Me.tbBFFolder.BackColor = System.Drawing.Color.OldLace
        Me.tbBFFolder.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.tbBFFolder.Name = "tbBFFolder"
        Me.tbBFFolder.ReadOnly = True
        Me.tbBFFolder.ShortcutsEnabled = False
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'btSaveOptions
        '
        Me.btSaveOptions.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.btSaveOptions, "btSaveOptions")
        Me.btSaveOptions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btSaveOptions.FlatAppearance.BorderSize = 0
        Me.btSaveOptions.ForeColor = System.Drawing.Color.White
        Me.btSaveOptions.Name = "btSaveOptions"
        Me.ToolTip1.SetToolTip(Me.btSaveOptions, resources.GetString("btSaveOptions.ToolTip"))
        Me.btSaveOptions.UseVisualStyleBackColor = False
        '
        'tpServer
        '
        Me.tpServer.BackColor = System.Drawing.Color.Black
        Me.tpServer.Controls.Add(Me.Panel3)
        Me.tpServer.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tpServer, "tpServer")
        Me.tpServer.Name = "tpServer"
        Me.tpServer.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Controls.Add(Me.WebBrowser1)
        Me.Panel3.Controls.Add(Me.pbCALRIVO3)
        Me.Panel3.Controls.Add(Me.pbFH2)
        Me.Panel3.Controls.Add(Me.pbCALRIVO2)
        Me.Panel3.Controls.Add(Me.pbCALRIVO)
        Me.Panel3.Controls.Add(Me.btPlayBF)
        Me.Panel3.Controls.Add(Me.pbDORVALIN)
        Me.Panel3.Controls.Add(Me.pbFH)
        Me.Panel3.Name = "Panel3"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.AllowWebBrowserDrop = False
        resources.ApplyResources(Me.WebBrowser1, "WebBrowser1")
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        '
        'pbCALRIVO3
        '
        Me.pbCALRIVO3.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.pbCALRIVO3, "pbCALRIVO3")
        Me.pbCALRIVO3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbCALRIVO3.Name = "pbCALRIVO3"
        Me.pbCALRIVO3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pbCALRIVO3, resources.GetString("pbCALRIVO3.ToolTip"))
        '
        'pbFH2
        '
        Me.pbFH2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.pbFH2, "pbFH2")
        Me.pbFH2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbFH2.Name = "pbFH2"
        Me.pbFH2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pbFH2, resources.GetString("pbFH2.ToolTip"))
        '
        'pbCALRIVO2
        '
        Me.pbCALRIVO2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.pbCALRIVO2, "pbCALRIVO2")
        Me.pbCALRIVO2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbCALRIVO2.Name = "pbCALRIVO2"
        Me.pbCALRIVO2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pbCALRIVO2, resources.GetString("pbCALRIVO2.ToolTip"))
        '
        'pbCALRIVO
        '
        Me.pbCALRIVO.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.pbCALRIVO, "pbCALRIVO")
        Me.pbCALRIVO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbCALRIVO.Name = "pbCALRIVO"
        Me.pbCALRIVO.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pbCALRIVO, resources.GetString("pbCALRIVO.ToolTip"))
        '
        'btPlayBF
        '
        Me.btPlayBF.BackColor = System.Drawing.Color.Lime
        resources.ApplyResources(Me.btPlayBF, "btPlayBF")
        Me.btPlayBF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btPlayBF.FlatAppearance.BorderSize = 0
        Me.btPlayBF.ForeColor = System.Drawing.Color.Black
        Me.btPlayBF.Name = "btPlayBF"
        Me.ToolTip1.SetToolTip(Me.btPlayBF, resources.GetString("btPlayBF.ToolTip"))
        Me.btPlayBF.UseVisualStyleBackColor = False
        '
        'pbDORVALIN
        '
        Me.pbDORVALIN.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.pbDORVALIN, "pbDORVALIN")
        Me.pbDORVALIN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbDORVALIN.Name = "pbDORVALIN"
        Me.pbDORVALIN.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pbDORVALIN, resources.GetString("pbDORVALIN.ToolTip"))
        '
        'pbFH
        '
        Me.pbFH.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.pbFH, "pbFH")
        Me.pbFH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbFH.Name = "pbFH"
        Me.pbFH.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pbFH, resources.GetString("pbFH.ToolTip"))
        '
        'tpFHRank
        '
        Me.tpFHRank.Controls.Add(Me.Panel4)
        resources.ApplyResources(Me.tpFHRank, "tpFHRank")
        Me.tpFHRank.Name = "tpFHRank"
        Me.tpFHRank.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Controls.Add(Me.WebBrowser2)
        Me.Panel4.Name = "Panel4"
        '
        'WebBrowser2
        '
        Me.WebBrowser2.AllowWebBrowserDrop = False
        resources.ApplyResources(Me.WebBrowser2, "WebBrowser2")
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.ScriptErrorsSuppressed = True
        '
        'tbBrowser
        '
        Me.tbBrowser.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tbBrowser, "tbBrowser")
        Me.tbBrowser.Controls.Add(Me.wbToolbox)
        Me.tbBrowser.Controls.Add(Me.wbDebug)
        Me.tbBrowser.ForeColor = System.Drawing.Color.Black
        Me.tbBrowser.Name = "tbBrowser"
        Me.tbBrowser.UseVisualStyleBackColor = True
        '
        'wbToolbox
        '
        Me.wbToolbox.AllowWebBrowserDrop = False
        resources.ApplyResources(Me.wbToolbox, "wbToolbox")
        Me.wbToolbox.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbToolbox.Name = "wbToolbox"
        Me.wbToolbox.ScriptErrorsSuppressed = True
        '
        'wbDebug
        '
        resources.ApplyResources(Me.wbDebug, "wbDebug")
        Me.wbDebug.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbDebug.Name = "wbDebug"
        Me.wbDebug.Url = New System.Uri("http://203.0.113.10/toolbox/version.txt", System.UriKind.Absolute)
        '
        'tpDebugging
        '
        Me.tpDebugging.BackColor = System.Drawing.Color.Black
        Me.tpDebugging.Controls.Add(Me.tbDebug)
        Me.tpDebugging.Cursor = System.Windows.Forms.Cursors.No
        resources.ApplyResources(Me.tpDebugging, "tpDebugging")
        Me.tpDebugging.Name = "tpDebugging"
        Me.tpDebugging.UseVisualStyleBackColor = True
        '
        'tbDebug
        '
        Me.tbDebug.BackColor = System.Drawing.Color.Peru
        resources.ApplyResources(Me.tbDebug, "tbDebug")
        Me.tbDebug.ForeColor = System.Drawing.Color.Red
        Me.tbDebug.Name = "tbDebug"
        Me.tbDebug.ReadOnly = True
        '
        'ilsTC
        '
        Me.ilsTC.ImageStream = CType(resources.GetObject("ilsTC.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilsTC.TransparentColor = System.Drawing.Color.Transparent
        Me.ilsTC.Images.SetKeyName(0, "TOOLBOX-V50-Webbowser-24x24.png")
        Me.ilsTC.Images.SetKeyName(1, "TOOLBOX-V50-CustomMaps2-24x24.png")
        Me.ilsTC.Images.SetKeyName(2, "TOOLBOX-V50-CustomMaps-24x24.png")
        Me.ilsTC.Images.SetKeyName(3, "TOOLBOX-V50-Forgottenhoe1.com-24x24-2.png")
        Me.ilsTC.Images.SetKeyName(4, "TOOLBOX-V50-Forgottenhoe1.com-24x24-ok.png")
        Me.ilsTC.Images.SetKeyName(5, "TOOLBOX-V50-LiveViewer2-24x24.png")
        Me.ilsTC.Images.SetKeyName(6, "TOOLBOX-V50-LiveViewer-24x24.png")
        Me.ilsTC.Images.SetKeyName(7, "TOOLBOX-V50-Option-24x24.png")
        '
        'fbd
        '
        resources.ApplyResources(Me.fbd, "fbd")
        Me.fbd.RootFolder = System.Environment.SpecialFolder.MyComputer
        Me.fbd.ShowNewFolderButton = False
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.Peru
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Name = "Label3"
        '
        'lbMod
        '
        resources.ApplyResources(Me.lbMod, "lbMod")
        Me.lbMod.BackColor = System.Drawing.Color.Peru
        Me.lbMod.ForeColor = System.Drawing.Color.White
        Me.lbMod.Name = "lbMod"
        '
        'ToolTip1
        '
        Me.ToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ToolTip1.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.ToolTip1.IsBalloon = True
        '
        'fdbI
        '
        resources.ApplyResources(Me.fdbI, "fdbI")
        Me.fdbI.ShowNewFolderButton = False
        '
        'fdb2
        '
        resources.ApplyResources(Me.fdb2, "fdb2")
        Me.fdb2.ShowNewFolderButton = False
        '
        'fbd3
        '
        resources.ApplyResources(Me.fbd3, "fbd3")
        '
        'tmRun
        '
        Me.tmRun.Interval = 62
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiProgramm, Me.tsmiWebbrowser, Me.tsmiHelpMenue, Me.tsmiPlay})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        '
        'tsmiProgramm
        '
        Me.tsmiProgramm.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiEnd})
        Me.tsmiProgramm.ForeColor = System.Drawing.Color.White
        Me.tsmiProgramm.Name = "tsmiProgramm"
        resources.ApplyResources(Me.tsmiProgramm, "tsmiProgramm")
        '
        'tsmiEnd
        '
        Me.tsmiEnd.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tsmiEnd, "tsmiEnd")
        Me.tsmiEnd.ForeColor = System.Drawing.Color.White
        Me.tsmiEnd.Name = "tsmiEnd"
        '
        'tsmiWebbrowser
        '
        Me.tsmiWebbrowser.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiShow, Me.tsmiTalreRix, Me.tsmiFHRank, Me.tsmiPrileVik, Me.tsmiPixelFighter, Me.tsmiFH})
        Me.tsmiWebbrowser.ForeColor = System.Drawing.Color.White
        Me.tsmiWebbrowser.Name = "tsmiWebbrowser"
        resources.ApplyResources(Me.tsmiWebbrowser, "tsmiWebbrowser")
        '
        'tsmiShow
        '
        Me.tsmiShow.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tsmiShow, "tsmiShow")
        Me.tsmiShow.ForeColor = System.Drawing.Color.White
        Me.tsmiShow.Name = "tsmiShow"
        '
        'tsmiTalreRix
        '
        Me.tsmiTalreRix.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tsmiTalreRix, "tsmiTalreRix")
        Me.tsmiTalreRix.ForeColor = System.Drawing.Color.White
        Me.tsmiTalreRix.Name = "tsmiTalreRix"
        '
        'tsmiFHRank
        '
        Me.tsmiFHRank.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tsmiFHRank, "tsmiFHRank")
        Me.tsmiFHRank.ForeColor = System.Drawing.Color.White
        Me.tsmiFHRank.Name = "tsmiFHRank"
        '
        'tsmiPrileVik
        '
        Me.tsmiPrileVik.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tsmiPrileVik, "tsmiPrileVik")
        Me.tsmiPrileVik.ForeColor = System.Drawing.Color.White
        Me.tsmiPrileVik.Name = "tsmiPrileVik"
        '
        'tsmiPixelFighter
        '
        Me.tsmiPixelFighter.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tsmiPixelFighter, "tsmiPixelFighter")
        Me.tsmiPixelFighter.ForeColor = System.Drawing.Color.White
        Me.tsmiPixelFighter.Name = "tsmiPixelFighter"
        '
        'tsmiFH
        '
        Me.tsmiFH.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tsmiFH, "tsmiFH")
        Me.tsmiFH.ForeColor = System.Drawing.Color.White
        Me.tsmiFH.Name = "tsmiFH"
        '
        'tsmiHelpMenue
        '
        Me.tsmiHelpMenue.BackColor = System.Drawing.Color.Black
        Me.tsmiHelpMenue.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiInfo, Me.tsmiOnlineUpdate})
        Me.tsmiHelpMenue.ForeColor = System.Drawing.Color.White
        Me.tsmiHelpMenue.Name = "tsmiHelpMenue"
        resources.ApplyResources(Me.tsmiHelpMenue, "tsmiHelpMenue")
        '
        'tsmiInfo
        '
        Me.tsmiInfo.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tsmiInfo, "tsmiInfo")
        Me.tsmiInfo.ForeColor = System.Drawing.Color.White
        Me.tsmiInfo.Name = "tsmiInfo"
        '
        'tsmiOnlineUpdate
        '
        Me.tsmiOnlineUpdate.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tsmiOnlineUpdate, "tsmiOnlineUpdate")
        Me.tsmiOnlineUpdate.ForeColor = System.Drawing.Color.White
        Me.tsmiOnlineUpdate.Name = "tsmiOnlineUpdate"
        '
        'tsmiPlay
        '
        Me.tsmiPlay.ForeColor = System.Drawing.Color.Yellow
        resources.ApplyResources(Me.tsmiPlay, "tsmiPlay")
        Me.tsmiPlay.Name = "tsmiPlay"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslLevel, Me.tsslLevelFolder, Me.tsslServerListText, Me.pbServer})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.ShowItemToolTips = True
        Me.StatusStrip1.SizingGrip = False
        '
        'tsslLevel
        '
        Me.tsslLevel.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.tsslLevel, "tsslLevel")
        Me.tsslLevel.ForeColor = System.Drawing.Color.White
        Me.tsslLevel.Name = "tsslLevel"
        '
        'tsslLevelFolder
        '
        Me.tsslLevelFolder.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.tsslLevelFolder, "tsslLevelFolder")
        Me.tsslLevelFolder.ForeColor = System.Drawing.Color.White
        Me.tsslLevelFolder.Name = "tsslLevelFolder"
        Me.tsslLevelFolder.Spring = True
        '
        'tsslServerListText
        '
        Me.tsslServerListText.BackColor = System.Drawing.Color.Transparent
        Me.tsslServerListText.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.tsslServerListText, "tsslServerListText")
        Me.tsslServerListText.ForeColor = System.Drawing.Color.White
        Me.tsslServerListText.Name = "tsslServerListText"
        '
        'pbServer
        '
        Me.pbServer.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.pbServer.ForeColor = System.Drawing.Color.Red
        Me.pbServer.Name = "pbServer"
        resources.ApplyResources(Me.pbServer, "pbServer")
        Me.pbServer.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'frmMain
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.lbMod)
        Me.Controls.Add(Me.tcToolbox)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.tcToolbox.ResumeLayout(False)
        Me.tpMaps.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.gbServer.ResumeLayout(False)
        Me.gbLocal.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pbSchalter.ResumeLayout(False)
        Me.tpOptions.ResumeLayout(False)
        Me.tpOptions.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.tpServer.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.pbCALRIVO3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbFH2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbCALRIVO2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbCALRIVO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDORVALIN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbFH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpFHRank.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.tbBrowser.ResumeLayout(False)
        Me.tpDebugging.ResumeLayout(False)
        Me.tpDebugging.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
