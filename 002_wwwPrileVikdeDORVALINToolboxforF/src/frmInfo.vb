''' <summary>
''' An about dialog that shows assembly details and also sends user feedback and error reports. Each
''' report is sent by pointing the embedded browser control at a web script, with the report data in
''' the query string. The constructor chooses the UI culture from a registry setting before it
''' builds the controls. The rating radio buttons fill the shared Feed field, which the feedback
''' send handler reads. ProgID, LID and Lang are never assigned here, but their values go into the
''' error report.
''' </summary>
Public Class frmInfo
    Friend ProgID As Integer
    Friend LID As Integer
    Friend Lang As String

    Public Sub New()

        Dim s As String
        ' If any later step fails, control jumps to the Out label and the rest of the constructor
        ' is skipped.
        On Error GoTo out
        s = "en-US"

        ' The branch runs only when the registry value exists and is not empty; otherwise the
        ' dialog falls back to English.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PrileVik\DORVALIN\Toolbox\Language", "Settings", "") > Nothing Then
            s = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PrileVik\DORVALIN\Toolbox\Language", "Settings", "")
            ' Only the language part is kept, so "de-DE" becomes "de". This needs a value of at
            ' least two characters.
            My.Application.ChangeUICulture(s.Substring(0, 2))
            ' InitializeComponent must come after the culture change so the localized resources
            ' load for the chosen language.
            Me.InitializeComponent()
        Else
            My.Application.ChangeUICulture("en")
            Me.InitializeComponent()
        End If


Out:

    End Sub
    Private Sub btOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOK.Click
        Me.Close()
    End Sub

    Private Sub frmInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Initialisieren Sie den Text des About-Dialogfelds dynamisch anhand der Titelinformation der aktuellen Assembly.
        LabelProductName.Text = My.Application.Info.ProductName
        LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        LabelCopyright.Text = My.Application.Info.Copyright
        TextBoxDescription.Text = My.Application.Info.Description
        ' Each link covers the whole label text and carries its target as LinkData, which the
        ' click handler passes to Process.Start.
        Me.LinkLabel1.Links.Add(0, Me.LinkLabel1.Text.Length, "http://www.vendor.example")
        Me.LinkLabel2.Links.Add(0, Me.LinkLabel2.Text.Length, "http://www.clan.example")
        Me.LinkLabel3.Links.Add(0, Me.LinkLabel3.Text.Length, "http://www.clan.example")
    End Sub


    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start(e.Link.LinkData.ToString())

    End Sub

    Private Sub lbTitel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbTitel.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Left Then
            lbTitel.Capture = False
            ' &HA1 is WM_NCLBUTTONDOWN and 2 is HTCAPTION. Releasing the capture and sending this
            ' message makes a drag on the title label move the window like its caption bar.
            Dim m As System.Windows.Forms.Message = System.Windows.Forms.Message.Create(Me.Handle, &HA1, 2, 0)
            Me.WndProc(m)
        End If
    End Sub

    Private Sub btSendFeedback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSendFeedback.Click
        ' Feed holds the rating set by the radio handler. Only the free text goes through
        ' EscapeDataString.
        wbSend.Navigate(New Uri("http://vendor.example/sendfeedback.php?Name=" & My.Application.Info.Title & "&Note=" & Feed & "&Text=" & Uri.EscapeDataString(Me.tbFeedback.Text)))
        MsgBox("Feedback abgeschickt..." & vbCrLf & "Feedback have been send...", vbInformation, "Feedback...")
    End Sub

    ''' <summary>
    ''' One handler serves all six radio buttons. The Else branch covers the case where none is
    ''' checked, which turns the send button off again.
    ''' </summary>
    Private Sub rbFeedBack1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFeedBack1.CheckedChanged, rbFeedback2.CheckedChanged, rbFeedback3.CheckedChanged, rbFeedback4.CheckedChanged, rbFeedback5.CheckedChanged, rbFeedback6.CheckedChanged
        If Me.rbFeedBack1.Checked = True Then
            Feed = "Sehr Gut"
            btSendFeedback.Enabled = True
        ElseIf Me.rbFeedback2.Checked = True Then
            Feed = "Gut"
            btSendFeedback.Enabled = True
        ElseIf Me.rbFeedback3.Checked = True Then
            Feed = "Befriedigend"
            btSendFeedback.Enabled = True
        ElseIf Me.rbFeedback4.Checked = True Then
            Feed = "Ausreichend"
            btSendFeedback.Enabled = True
        ElseIf Me.rbFeedback5.Checked = True Then
            Feed = "Schlecht"
            btSendFeedback.Enabled = True
        ElseIf Me.rbFeedback6.Checked = True Then
            Feed = "Sehr Schlecht"
            btSendFeedback.Enabled = True
        Else
            Feed = "Sehr Gut"
            btSendFeedback.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Feed is Nothing until a rating button changes, and the feedback button stays disabled until
    ''' then.
    ''' </summary>
    Dim Feed As String
    Private Sub btSendFehler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSendFehler.Click

        ' cbFehlerAdmin.Checked is turned into "True" or "False" when it is joined into the query
        ' string.
        wbSend.Navigate(New Uri("http://vendor.example/senderror.php?ID=" & ProgID & "&LID=" & LID & "&L=" & Lang & "&V=" & My.Application.Info.Version.ToString & "&A=" & cbFehlerAdmin.Checked & "&OS=" & My.Computer.Info.OSFullName & "&OSP=" & My.Computer.Info.OSPlatform & "&OSV=" & My.Computer.Info.OSVersion.ToString & "&E=" & Uri.EscapeDataString(tbEMail.Text) & "&Text=" & Uri.EscapeDataString(tbFehlerBeschreibung.Text)))

        MsgBox("Fehlermeldung abgeschickt..." & vbCrLf & "Errormessage have been send...", vbInformation, "Fehlermeldung/ Errormessage...")
    End Sub

    Private Sub tbFehlerBeschreibung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFehlerBeschreibung.TextChanged
        ' A description of 10 characters keeps the button disabled, while 11 characters enables
        ' it.
        If tbFehlerBeschreibung.TextLength > 10 Then
            btSendFehler.Enabled = True
        Else
            btSendFehler.Enabled = False
        End If
    End Sub
End Class
