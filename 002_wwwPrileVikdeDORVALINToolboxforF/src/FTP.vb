' Fetches a detailed FTP directory listing and turns each returned line into a row of a shared
' nine-column ListView. The constructor builds the columns once, and List clears and refills that
' same control on each call before returning it.
Imports System.Net
Imports System.Collections
Imports System.IO

Public Class FTP

    Dim arList As New ArrayList()
    Dim strURl, strBack As String
    Friend lvFiles As New ListView

    ''' <summary>
    ''' Creates nine left-aligned columns, each 60 pixels wide and named ch1 to ch9, to hold the
    ''' fields of each listing line.
    ''' </summary>
    Friend Sub New()
        lvFiles = New ListView

        For i As Integer = 1 To 9 Step 1
            lvFiles.Columns.Add("ch" & i.ToString, 60, HorizontalAlignment.Left)
        Next

    End Sub

    Friend Function List(ByVal listUrl As String) As ListView

        lvFiles.Items.Clear()
        Dim reader As StreamReader = Nothing
        Try
            Dim listRequest As FtpWebRequest = CType(WebRequest.Create(listUrl), FtpWebRequest)
            listRequest.Method = System.Net.WebRequestMethods.Ftp.ListDirectoryDetails
            Dim listResponse As FtpWebResponse = CType(listRequest.GetResponse(), FtpWebResponse)
            reader = New StreamReader(listResponse.GetResponseStream)

            Dim strline As String
            Do
                arList = New ArrayList()
                strline = reader.ReadLine
                If strline IsNot Nothing Then
                    ' The line is split on single spaces, so runs of spaces yield empty tokens;
                    ' the length checks below drop these, and "a  b" gives two fields.
                    arList.AddRange(strline.Split(New Char() {" "c}))

                    Dim lvi As New ListViewItem()

                    For Each Value As String In arList
                        ' The first token becomes the row text; when it does not start with d, it
                        ' is also added as a subitem, so those rows carry one extra leading
                        ' column.
                        If Value Is arList(0) And Value.Length > 0 Then
                            lvi.Text = Value
                            If Not Value.StartsWith("d") Then
                                If Value.Length > 0 Then lvi.SubItems.Add(Value)
                            End If
                        Else
                            If Value.Length > 0 Then lvi.SubItems.Add(Value)
                        End If
                    Next
                    lvFiles.Items.Add(lvi)
                End If
            Loop Until strline Is Nothing
            
        Catch ex As UriFormatException
            ' URL and server errors are shown in a message box, and the cleared or partly filled
            ' list is still returned.
            MsgBox(ex.Message)
        Catch ex As WebException
            MsgBox(ex.Message)
        Finally
            If reader IsNot Nothing Then reader.Close()
        End Try

        Return lvFiles

    End Function


End Class
