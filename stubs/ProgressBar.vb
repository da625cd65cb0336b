' Stand-in for the maker's control library PrileVik_Controls, which can't be had: only the members
' that frmDownload sets and calls. It draws Value of Maximum as a bar filled from FillColorFrom to FillColorTo.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace PrileVik_Controls
    Public Class ProgressBar
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public Enum PG_GlasrohrTyp
            Glasrohr
            UltraGlasrohr
        End Enum

        Public Enum PG_Graphics
            PG_Signaltonnen
        End Enum

        Private _Value As Integer
        Private _Maximum As Integer = 100

        Public Property Border As Boolean
        Public Property BorderColor As Color = Color.Black
        Public Property FillColorFrom As Color = Color.Yellow
        Public Property FillColorTo As Color = Color.YellowGreen
        Public Property Glasrohr As Boolean
        Public Property GlasrohrTyp As PG_GlasrohrTyp
        Public Property ProgressBarImageValues As PG_Graphics
        Public Property ShowPercentage As Boolean
        Public Property UseProgressImage As Boolean

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
        End Sub

        Public Property Maximum As Integer
            Get
                Return _Maximum
            End Get
            Set(ByVal value As Integer)
                _Maximum = Math.Max(1, value)
                Invalidate()
            End Set
        End Property

        Public Property Value As Integer
            Get
                Return _Value
            End Get
            Set(ByVal value As Integer)
                _Value = Math.Max(0, Math.Min(value, _Maximum))
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim filled As Integer = CInt(ClientSize.Width * CDbl(_Value) / _Maximum)
            If filled > 0 AndAlso ClientSize.Height > 0 Then
                Using brush As New LinearGradientBrush(New Rectangle(0, 0, filled, ClientSize.Height), FillColorFrom, FillColorTo, LinearGradientMode.Horizontal)
                    e.Graphics.FillRectangle(brush, 0, 0, filled, ClientSize.Height)
                End Using
            End If
            If Border Then
                Using pen As New Pen(BorderColor)
                    e.Graphics.DrawRectangle(pen, 0, 0, ClientSize.Width - 1, ClientSize.Height - 1)
                End Using
            End If
            If ShowPercentage Then
                TextRenderer.DrawText(e.Graphics, CInt(100.0 * _Value / _Maximum) & " %", Font, ClientRectangle, ForeColor)
            End If
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            Invalidate()
        End Sub
    End Class
End Namespace
