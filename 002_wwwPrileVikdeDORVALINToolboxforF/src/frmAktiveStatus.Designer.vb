<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAktiveStatus
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pbStatus = New System.Windows.Forms.PictureBox
        Me.lbProzent = New System.Windows.Forms.Label
        CType(Me.pbStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbStatus
        '
        Me.pbStatus.BackColor = System.Drawing.Color.Transparent
        Me.pbStatus.BackgroundImage = Global.www.PrileVik.de_DORVALIN_Toolbox_for_Forgotten_Hope_0._7.My.Resources.Resources.Nadel_0
        Me.pbStatus.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbStatus.Location = New System.Drawing.Point(10, 10)
        Me.pbStatus.Name = "pbStatus"
        Me.pbStatus.Size = New System.Drawing.Size(100, 100)
        Me.pbStatus.TabIndex = 0
        Me.pbStatus.TabStop = False
        '
        'lbProzent
        '
        Me.lbProzent.BackColor = System.Drawing.Color.Transparent
        Me.lbProzent.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbProzent.ForeColor = System.Drawing.Color.White
        Me.lbProzent.Location = New System.Drawing.Point(10, 112)
        Me.lbProzent.Name = "lbProzent"
        Me.lbProzent.Size = New System.Drawing.Size(100, 18)
        Me.lbProzent.TabIndex = 1
        Me.lbProzent.Text = "0%"
        Me.lbProzent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmAktiveStatus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = Global.www.PrileVik.de_DORVALIN_Toolbox_for_Forgotten_Hope_0._7.My.Resources.Resources.active_status
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(120, 136)
        Me.Controls.Add(Me.lbProzent)
        Me.Controls.Add(Me.pbStatus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAktiveStatus"
        Me.ShowInTaskbar = False
        Me.Text = "Status"
        CType(Me.pbStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbStatus As System.Windows.Forms.PictureBox
    Friend WithEvents lbProzent As System.Windows.Forms.Label
End Class
