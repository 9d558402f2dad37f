' Stand-in for Microsoft.VisualBasic.PowerPacks, which no package serves: ShapeContainer draws the
' rectangles and lines that the forms' designers place on it. Only the members they set exist.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks

    Public Enum BackStyle
        Transparent = 0
        Opaque = 1
    End Enum

    ''' <summary>
    ''' Shapes here only paint themselves, while the real PowerPacks shapes also raise mouse and
    ''' click events.
    ''' </summary>
    Public MustInherit Class Shape
        Public Property Name As String
        Public Property BorderColor As Color = SystemColors.WindowText
        Friend MustOverride Sub Draw(g As Graphics)
    End Class

    Public Class LineShape
        Inherits Shape
        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer

        Friend Overrides Sub Draw(g As Graphics)
            Using p As New Pen(BorderColor)
                g.DrawLine(p, X1, Y1, X2, Y2)
            End Using
        End Sub
    End Class

    Public Class RectangleShape
        Inherits Shape
        Public Property BackColor As Color = SystemColors.Control
        Public Property BackStyle As BackStyle = BackStyle.Transparent
        Public Property CornerRadius As Integer
        Public Property Location As Point
        Public Property Size As Size

        Friend Overrides Sub Draw(g As Graphics)
            Dim r As New Rectangle(Location, Size)
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Using path As New GraphicsPath()
                Dim d As Integer = Math.Min(CornerRadius * 2, Math.Min(r.Width, r.Height))
                If d > 0 Then
                    path.AddArc(r.X, r.Y, d, d, 180, 90)
                    path.AddArc(r.Right - d, r.Y, d, d, 270, 90)
                    path.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
                    path.AddArc(r.X, r.Bottom - d, d, d, 90, 90)
                    path.CloseFigure()
                Else
                    path.AddRectangle(r)
                End If
                If BackStyle = BackStyle.Opaque Then
                    Using b As New SolidBrush(BackColor)
                        g.FillPath(b, path)
                    End Using
                End If
                Using p As New Pen(BorderColor)
                    g.DrawPath(p, path)
                End Using
            End Using
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits List(Of Shape)
        Private ReadOnly mOwner As Control

        Friend Sub New(owner As Control)
            mOwner = owner
        End Sub

        Public Overloads Sub AddRange(shapes As Shape())
            MyBase.AddRange(shapes)
            mOwner.Invalidate()
        End Sub
    End Class

    ''' <summary>The control the shapes live on; the first shape in the collection is drawn on top.</summary>
    Public Class ShapeContainer
        Inherits UserControl

        Public ReadOnly Property Shapes As ShapeCollection

        Public Sub New()
            Shapes = New ShapeCollection(Me)
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            For i As Integer = Shapes.Count - 1 To 0 Step -1
                Shapes(i).Draw(e.Graphics)
            Next
        End Sub
    End Class
End Namespace
