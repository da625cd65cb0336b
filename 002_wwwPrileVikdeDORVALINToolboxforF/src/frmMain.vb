' Holds part of the main window form: it disposes the designer's component container and declares
' the form-level fields. The fields keep old and new version values, map file and folder paths,
' download state and sizes, HTML elements taken from a web page, a list view item and an
' Up_Download instance.
Imports System.Threading.Thread
Imports System.IO
Imports System.Security.Permissions
Imports PrileVik_Controls
Imports System.Diagnostics.FileVersionInfo

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base form's disposal run even if disposing the components throws.
        Try
            ' Components are released only on an explicit Dispose (disposing True), not on a
            ' finalizer call, and only when a container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tsmiPixelFighter As System.Windows.Forms.ToolStripMenuItem

#Region "Declarations"
    ''' <summary>
    ''' Four parallel groups (no suffix, 1, 2, 3), each holding an integer, a position and a string
    ''' for the old version.
    ''' </summary>
    Dim OldVersion As Integer
    Dim OldVersionPosition As Integer
    Dim OldVersionStr As String
    Dim OldVersion1 As Integer
    Dim OldVersionPosition1 As Integer
    Dim OldVersionStr1 As String
    Dim OldVersion2 As Integer
    Dim OldVersionPosition2 As Integer
    Dim OldVersionStr2 As String
    Dim OldVersion3 As Integer
    Dim OldVersionPosition3 As Integer
    Dim OldVersionStr3 As String

    ''' <summary>
    ''' Same four-group layout as the old version fields, here for the new version.
    ''' </summary>
    Dim NewVersion As Integer
    Dim NewVersionPosition As Integer
    Dim NewVersionStr As String
    Dim NewVersion1 As Integer
    Dim NewVersionPosition1 As Integer
    Dim NewVersionStr1 As String
    Dim NewVersion2 As Integer
    Dim NewVersionPosition2 As Integer
    Dim NewVersionStr2 As String
    Dim NewVersion3 As Integer
    Dim NewVersionPosition3 As Integer
    Dim NewVersionStr3 As String
    Dim MapFile As String
    Dim MapFolder As String

    Dim DownloadIsNowRunning As Boolean
    Dim chooseFileSize As Double
    Dim chooseFileFolder As String
    Dim MapRoot As String
    ''' <summary>
    ''' HtmlElementCollection and HtmlElement are the Windows Forms web browser document types.
    ''' </summary>
    Dim FoundLevelFiles As HtmlElementCollection
    Dim AvailableMapFiles As HtmlElement
    Dim FoundLevelFiles2 As HtmlElementCollection
    Dim AvailableMapFiles2 As HtmlElement

    Dim lvItem As ListViewItem

    Dim DownloadedFile As FileInfo
    Dim DateiGroesse As Double


    Dim handler As System.ComponentModel.CancelEventHandler

    ''' <summary>
    ''' Declared without a type, so URL is an Object and is late-bound.
    ''' </summary>
    Dim URL

    Dim IOUVersion As Short

    Dim BelegterSpeicher As Double

    Dim PrileVikDownload As Up_Download
#End Region


End Class
