' Stand-in for Microsoft.VisualBasic.PowerPacks, written for this program because the
' PowerPacks library is not available here. It has only the members the program calls.

Namespace Global.Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' A shape drawn by its ShapeContainer. Location and Size are in the coordinates of the
    ''' container's parent, so the container can shrink to fit its shapes.
    ''' </summary>
    Public MustInherit Class Shape
        Private _parent As ShapeContainer
        Private _fillColor As System.Drawing.Color = System.Drawing.Color.Transparent
        Private _fillStyle As Global.Microsoft.VisualBasic.PowerPacks.FillStyle = Global.Microsoft.VisualBasic.PowerPacks.FillStyle.Transparent
        Private _location As System.Drawing.Point = System.Drawing.Point.Empty
        Private _size As System.Drawing.Size = New System.Drawing.Size(75, 23)
        Private _visible As Boolean = True

        Public Property Parent As ShapeContainer
            Get
                Return _parent
            End Get
            Set(value As ShapeContainer)
                If value Is _parent Then Exit Property
                If _parent IsNot Nothing Then _parent.RemoveShape(Me)
                _parent = value
                If _parent IsNot Nothing Then _parent.AddShape(Me)
            End Set
        End Property

        Public Property FillColor As System.Drawing.Color
            Get
                Return _fillColor
            End Get
            Set(value As System.Drawing.Color)
                _fillColor = value
                Changed()
            End Set
        End Property

        Public Property FillStyle As Global.Microsoft.VisualBasic.PowerPacks.FillStyle
            Get
                Return _fillStyle
            End Get
            Set(value As Global.Microsoft.VisualBasic.PowerPacks.FillStyle)
                _fillStyle = value
                Changed()
            End Set
        End Property

        Public Property Location As System.Drawing.Point
            Get
                Return _location
            End Get
            Set(value As System.Drawing.Point)
                _location = value
                Changed()
            End Set
        End Property

        Public Property Size As System.Drawing.Size
            Get
                Return _size
            End Get
            Set(value As System.Drawing.Size)
                _size = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Changed()
            End Set
        End Property

        ''' <summary>The shape's area in the parent panel's coordinates.</summary>
        Friend ReadOnly Property Bounds As System.Drawing.Rectangle
            Get
                Return New System.Drawing.Rectangle(_location, _size)
            End Get
        End Property

        Private Sub Changed()
            If _parent IsNot Nothing Then _parent.ShapeChanged()
        End Sub

        ''' <summary>Paints the shape into area, given in the container's own coordinates.</summary>
        Friend Sub PaintShape(g As System.Drawing.Graphics, area As System.Drawing.Rectangle)
            If area.Width <= 0 OrElse area.Height <= 0 Then Exit Sub
            ' Only one of fill and outline is drawn, so a solid-filled shape has no border in this
            ' stub, unlike PowerPacks, which draws the border from BorderStyle, BorderWidth and
            ' BorderColor whatever the fill style.
            If _fillStyle = Global.Microsoft.VisualBasic.PowerPacks.FillStyle.Solid Then
                Using b As New System.Drawing.SolidBrush(_fillColor)
                    FillArea(g, b, area)
                End Using
            Else
                ' An unfilled shape still shows its outline, kept inside its area.
                Using p As New System.Drawing.Pen(System.Drawing.SystemColors.WindowText)
                    OutlineArea(g, p, New System.Drawing.Rectangle(area.X, area.Y, area.Width - 1, area.Height - 1))
                End Using
            End If
        End Sub

        Protected MustOverride Sub FillArea(g As System.Drawing.Graphics, b As System.Drawing.Brush, area As System.Drawing.Rectangle)
        Protected MustOverride Sub OutlineArea(g As System.Drawing.Graphics, p As System.Drawing.Pen, area As System.Drawing.Rectangle)
    End Class

    Public Class RectangleShape
        Inherits Shape

        Protected Overrides Sub FillArea(g As System.Drawing.Graphics, b As System.Drawing.Brush, area As System.Drawing.Rectangle)
            g.FillRectangle(b, area)
        End Sub

        Protected Overrides Sub OutlineArea(g As System.Drawing.Graphics, p As System.Drawing.Pen, area As System.Drawing.Rectangle)
            g.DrawRectangle(p, area)
        End Sub
    End Class

    Public Class OvalShape
        Inherits Shape

        Protected Overrides Sub FillArea(g As System.Drawing.Graphics, b As System.Drawing.Brush, area As System.Drawing.Rectangle)
            g.FillEllipse(b, area)
        End Sub

        Protected Overrides Sub OutlineArea(g As System.Drawing.Graphics, p As System.Drawing.Pen, area As System.Drawing.Rectangle)
            g.DrawEllipse(p, area)
        End Sub
    End Class

End Namespace
