' Stand-in for Microsoft.VisualBasic.PowerPacks (the Visual Basic Power Packs shapes) for the
' ITDepartment project: the real library can't be had here. It holds only what src/ uses:
' ShapeContainer, a control that holds shapes and draws them; Shape and OvalShape, drawn as the
' designers set them (Location, Size, BackColor with BackStyle, BorderColor); the BackStyle enum;
' ShapeCollection.AddRange. As in the real library, the shapes in the collection are drawn last to
' first, so the first one is on top, and a shape's FillColor paints only under a FillStyle other than
' Transparent, the default, which no form changes: FillColor is kept but not drawn.
Imports System
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks

    Public Enum BackStyle
        Transparent = 0
        Opaque = 1
    End Enum

    ' Its settings are read when its container paints (no form changes them once it is built).
    Public MustInherit Class Shape
        Public Property Name As String = ""
        Public Property Location As Point
        Public Property Size As New Size(75, 75)
        Public Property BackColor As Color = SystemColors.Control
        Public Property BackStyle As BackStyle = BackStyle.Transparent
        Public Property BorderColor As Color = SystemColors.WindowText
        Public Property FillColor As Color = Color.Black

        ' The shape's bounds inside its container, one pixel less each way so that the border shows.
        Friend ReadOnly Property Bounds As Rectangle
            Get
                Return New Rectangle(Location.X, Location.Y, Math.Max(Size.Width - 1, 0), Math.Max(Size.Height - 1, 0))
            End Get
        End Property

        Friend MustOverride Sub Draw(ByVal g As Graphics)
    End Class

    Public Class OvalShape
        Inherits Shape

        Friend Overrides Sub Draw(ByVal g As Graphics)
            If BackStyle = PowerPacks.BackStyle.Opaque Then
                Using b As New SolidBrush(BackColor)
                    g.FillEllipse(b, Bounds)
                End Using
            End If
            Using p As New Pen(BorderColor)
                g.DrawEllipse(p, Bounds)
            End Using
        End Sub
    End Class

    Public Class ShapeCollection
        Private ReadOnly Owner As ShapeContainer
        Friend ReadOnly Items As New List(Of Shape)

        Friend Sub New(ByVal owner As ShapeContainer)
            Me.Owner = owner
        End Sub

        Public Sub AddRange(ByVal shapes As Shape())
            Items.AddRange(shapes)
            Owner.Invalidate()
        End Sub
    End Class

    ' Sits behind the other controls of its parent, shows the parent's background and draws its shapes.
    Public Class ShapeContainer
        Inherits Control

        Private ReadOnly _shapes As ShapeCollection

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
            BackColor = Color.Transparent
            _shapes = New ShapeCollection(Me)
        End Sub

        Public ReadOnly Property Shapes As ShapeCollection
            Get
                Return _shapes
            End Get
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            For i As Integer = _shapes.Items.Count - 1 To 0 Step -1
                _shapes.Items(i).Draw(e.Graphics)
            Next
        End Sub
    End Class

End Namespace
