''' <summary>
''' Waiting form that joins three localized resource strings with carriage returns into one label on
''' load. It stops any playing system audio when closed.
''' </summary>
Public Class frmWait

    Private Sub frmWait_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lbOne.Text = My.Resources.Language.strWait1 & Chr(13) & My.Resources.Language.strWait2 & Chr(13) & My.Resources.Language.strWait3


    End Sub

    Private Sub frmWait_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        My.Computer.Audio.Stop()
    End Sub
End Class
