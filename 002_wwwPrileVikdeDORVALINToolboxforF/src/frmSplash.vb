Public Class frmSplash

    ''' <summary>
    ''' Started here, so the 10-second interval set in the designer counts from load.
    ''' </summary>
    Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lbCopyright.Text = My.Application.Info.Copyright
        lbVersion.Text = "Version: " & My.Application.Info.Version.ToString
        ' Drops the "PrileVik " prefix from the title wherever it occurs.
        lbName.Text = My.Application.Info.Title.Replace("PrileVik ", "")
        Timer1.Enabled = True

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Closes on the first tick.
        Me.Close()
    End Sub
End Class
