<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDownload
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDownload))
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbQuelle = New System.Windows.Forms.Label
        Me.lbZiel = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lbDownloaded = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btCancel = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbToDownload = New System.Windows.Forms.Label
        Me.lbGeschwindigkeit = New System.Windows.Forms.Label
        Me.pbStatus = New PrileVik_Controls.ProgressBar
        CType(Me.pbStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Download from:"
        '
        'lbQuelle
        '
        Me.lbQuelle.AutoSize = True
        Me.lbQuelle.BackColor = System.Drawing.Color.Transparent
        Me.lbQuelle.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbQuelle.ForeColor = System.Drawing.Color.White
        Me.lbQuelle.Location = New System.Drawing.Point(29, 24)
        Me.lbQuelle.Name = "lbQuelle"
        Me.lbQuelle.Size = New System.Drawing.Size(28, 14)
        Me.lbQuelle.TabIndex = 1
        Me.lbQuelle.Text = "..."
        '
        'lbZiel
        '
        Me.lbZiel.AutoSize = True
        Me.lbZiel.BackColor = System.Drawing.Color.Transparent
        Me.lbZiel.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbZiel.ForeColor = System.Drawing.Color.White
        Me.lbZiel.Location = New System.Drawing.Point(29, 62)
        Me.lbZiel.Name = "lbZiel"
        Me.lbZiel.Size = New System.Drawing.Size(28, 14)
        Me.lbZiel.TabIndex = 4
        Me.lbZiel.Text = "..."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(12, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 14)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Download to:"
        '
        'lbDownloaded
        '
        Me.lbDownloaded.BackColor = System.Drawing.Color.Transparent
        Me.lbDownloaded.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDownloaded.ForeColor = System.Drawing.Color.White
        Me.lbDownloaded.Location = New System.Drawing.Point(29, 99)
        Me.lbDownloaded.Name = "lbDownloaded"
        Me.lbDownloaded.Size = New System.Drawing.Size(80, 14)
        Me.lbDownloaded.TabIndex = 6
        Me.lbDownloaded.Text = "0 Byte"
        Me.lbDownloaded.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(12, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(119, 14)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Allready loaded:"
        '
        'btCancel
        '
        Me.btCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btCancel.BackColor = System.Drawing.Color.Transparent
        Me.btCancel.BackgroundImage = My.Resources.ENcrypted_links
        Me.btCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btCancel.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btCancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.btCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.btCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btCancel.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btCancel.ForeColor = System.Drawing.Color.Black
        Me.btCancel.Location = New System.Drawing.Point(298, 126)
        Me.btCancel.Name = "btCancel"
        Me.btCancel.Size = New System.Drawing.Size(87, 25)
        Me.btCancel.TabIndex = 7
        Me.btCancel.Text = "Cancel"
        Me.btCancel.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(115, 99)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 14)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "/"
        '
        'lbToDownload
        '
        Me.lbToDownload.BackColor = System.Drawing.Color.Transparent
        Me.lbToDownload.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbToDownload.ForeColor = System.Drawing.Color.White
        Me.lbToDownload.Location = New System.Drawing.Point(133, 99)
        Me.lbToDownload.Name = "lbToDownload"
        Me.lbToDownload.Size = New System.Drawing.Size(80, 14)
        Me.lbToDownload.TabIndex = 10
        Me.lbToDownload.Text = "????"
        Me.lbToDownload.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbGeschwindigkeit
        '
        Me.lbGeschwindigkeit.BackColor = System.Drawing.Color.Transparent
        Me.lbGeschwindigkeit.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbGeschwindigkeit.ForeColor = System.Drawing.Color.White
        Me.lbGeschwindigkeit.Location = New System.Drawing.Point(219, 99)
        Me.lbGeschwindigkeit.Name = "lbGeschwindigkeit"
        Me.lbGeschwindigkeit.Size = New System.Drawing.Size(131, 14)
        Me.lbGeschwindigkeit.TabIndex = 11
        Me.lbGeschwindigkeit.Text = "loading..."
        Me.lbGeschwindigkeit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbStatus
        '
        Me.pbStatus.BackColor = System.Drawing.Color.Transparent
        Me.pbStatus.Border = False
        Me.pbStatus.BorderColor = System.Drawing.Color.Black
        Me.pbStatus.FillColorFrom = System.Drawing.Color.Yellow
        Me.pbStatus.FillColorTo = System.Drawing.Color.YellowGreen
        Me.pbStatus.Glasrohr = True
        Me.pbStatus.GlasrohrTyp = PrileVik_Controls.ProgressBar.PG_GlasrohrTyp.UltraGlasrohr
        Me.pbStatus.Location = New System.Drawing.Point(12, 126)
        Me.pbStatus.Maximum = 100
        Me.pbStatus.Name = "pbStatus"
        Me.pbStatus.ProgressBarImageValues = PrileVik_Controls.ProgressBar.PG_Graphics.PG_Signaltonnen
        Me.pbStatus.ShowPercentage = False
        Me.pbStatus.Size = New System.Drawing.Size(277, 25)
        Me.pbStatus.TabIndex = 12
        Me.pbStatus.TabStop = False
        Me.pbStatus.UseProgressImage = True
        Me.pbStatus.Value = 0
        '
        'frmDownload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(397, 164)
        Me.ControlBox = False
        Me.Controls.Add(Me.pbStatus)
        Me.Controls.Add(Me.lbGeschwindigkeit)
        Me.Controls.Add(Me.lbToDownload)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btCancel)
        Me.Controls.Add(Me.lbDownloaded)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbZiel)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lbQuelle)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDownload"
        Me.ShowIcon = False
        Me.Text = "Download is running..."
        CType(Me.pbStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbQuelle As System.Windows.Forms.Label
    Friend WithEvents lbZiel As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbDownloaded As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btCancel As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbToDownload As System.Windows.Forms.Label
    Friend WithEvents lbGeschwindigkeit As System.Windows.Forms.Label
    Friend WithEvents pbStatus As PrileVik_Controls.ProgressBar
End Class
