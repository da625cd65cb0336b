Imports System.Reflection

''' <summary>
''' Answers the message boxes and dialogs that the code under test shows, in order, and keeps
''' the texts of the message boxes. A timer ticks inside each modal loop.
''' </summary>
Public Module Dialogs
    Public Shown As New List(Of String)
    Private Answers As New Queue(Of DialogResult)
    Private WithEvents Ticker As New Timer With {.Interval = 100}

    Public Sub Answer(ByVal ParamArray Results() As DialogResult)
        Shown.Clear()
        Answers = New Queue(Of DialogResult)(Results)
        Ticker.Start()
    End Sub

    Private Sub Ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Ticker.Tick
        For Each f As Form In Application.OpenForms
            If f.Modal Then
                Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                If text IsNot Nothing Then Shown.Add(CStr(text.GetValue(f)))
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>Whether a shown message box contains the text.</summary>
    Public Function WasShown(ByVal Text As String) As Boolean
        Return Shown.Exists(Function(s) s.Contains(Text))
    End Function

    ''' <summary>Runs the message loop until the condition holds or the seconds pass.</summary>
    Public Sub WaitFor(ByVal Condition As Func(Of Boolean), Optional ByVal Seconds As Integer = 20)
        Dim until As Date = Now.AddSeconds(Seconds)
        Do Until Condition() OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub
End Module
