' Stand-in for Microsoft.VisualBasic.PowerPacks (not to be had here): only the members that
' Form1 uses. A ShapeContainer control holds its OvalShapes and paints each one as an ellipse
' filled with its FillColor; setting FillColor repaints the shape.
Namespace Global.Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' AddRange gives each shape its Parent and repaints the container; only shapes with a Parent
    ''' trigger a repaint when FillColor changes, and each ellipse is outlined in black.
    ''' </summary>
    Public Class ShapeContainer
        Inherits System.Windows.Forms.UserControl

        Public ReadOnly Shapes As New ShapeCollection(Me)

        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            For Each shape As OvalShape In Shapes
                Using brush As New SolidBrush(shape.FillColor)
                    e.Graphics.FillEllipse(brush, shape.Bounds)
                End Using
                e.Graphics.DrawEllipse(Pens.Black, shape.Bounds)
            Next
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits List(Of OvalShape)

        Private ReadOnly Owner As ShapeContainer

        Public Sub New(ByVal owner As ShapeContainer)
            Me.Owner = owner
        End Sub

        Public Overloads Sub AddRange(ByVal shapes() As OvalShape)
            For Each shape As OvalShape In shapes
                shape.Parent = Owner
                Add(shape)
            Next
            Owner.Invalidate()
        End Sub
    End Class

    Public Class OvalShape
        Friend Parent As ShapeContainer
        Private Fill As Color = Color.Transparent

        Public Property Location As Point
        Public Property Size As Size

        Public ReadOnly Property Bounds As Rectangle
            Get
                Return New Rectangle(Location, Size)
            End Get
        End Property

        Public Property FillColor As Color
            Get
                Return Fill
            End Get
            Set(ByVal value As Color)
                Fill = value
                If Parent IsNot Nothing Then Parent.Invalidate()
            End Set
        End Property
    End Class

End Namespace
