''' <summary>
''' Runs a job whose code ends with End in a process of its own, as `mono Tests.exe Job [Item]`,
''' answering the message boxes with No. Returns 1 when the job did not end the process.
''' </summary>
Public Module Driver
    Function Main(ByVal Args() As String) As Integer
        Answer(DialogResult.No)
        If Args(0) = "Language" Then
            Dim toolbox As New frmMain
            toolbox.Show()
            toolbox.tcToolbox.SelectTab(1)
            toolbox.btLang.PerformClick()
        Else
            Dim window As Form = OpenChangeLang()
            If Args(0) = "Set" Then
                DirectCast(window.Controls("cbLang"), ComboBox).SelectedItem = Args(1)
                DirectCast(window.Controls("btSetLang"), Button).PerformClick()
            ElseIf Args(0) = "Close" Then
                window.Close()
            End If
        End If
        Return 1
    End Function

    ''' <summary>ChangeLang as the Toolbox starts it, from the Lang folder beside the Toolbox.</summary>
    Public ReadOnly ChangeLangFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Lang", "ChangeLang.exe")

    Public Function OpenChangeLang() As Form
        Dim program As Reflection.Assembly = Reflection.Assembly.LoadFrom(ChangeLangFile)
        Dim window As Form = Activator.CreateInstance(program.GetType("www.PrileVik.de_ChangeLang.frmChangeLang"))
        window.Show()
        Return window
    End Function
End Module
