<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChangeLang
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChangeLang))
        Me.btSetLang = New System.Windows.Forms.Button
        Me.cbLang = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbCurrent = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btSetLang
        '
        Me.btSetLang.AccessibleDescription = Nothing
        Me.btSetLang.AccessibleName = Nothing
        resources.ApplyResources(Me.btSetLang, "btSetLang")
        Me.btSetLang.BackgroundImage = Nothing
        Me.btSetLang.Font = Nothing
        Me.btSetLang.Name = "btSetLang"
        Me.btSetLang.UseVisualStyleBackColor = True
        '
        'cbLang
        '
        Me.cbLang.AccessibleDescription = Nothing
        Me.cbLang.AccessibleName = Nothing
        resources.ApplyResources(Me.cbLang, "cbLang")
        Me.cbLang.BackgroundImage = Nothing
        Me.cbLang.Font = Nothing
        Me.cbLang.FormattingEnabled = True
        Me.cbLang.Name = "cbLang"
        Me.cbLang.Sorted = True
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        '
        'lbCurrent
        '
        Me.lbCurrent.AccessibleDescription = Nothing
        Me.lbCurrent.AccessibleName = Nothing
        resources.ApplyResources(Me.lbCurrent, "lbCurrent")
        Me.lbCurrent.Name = "lbCurrent"
        '
        'frmChangeLang
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.lbCurrent)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbLang)
        Me.Controls.Add(Me.btSetLang)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmChangeLang"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btSetLang As System.Windows.Forms.Button
    Friend WithEvents cbLang As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbCurrent As System.Windows.Forms.Label

End Class
