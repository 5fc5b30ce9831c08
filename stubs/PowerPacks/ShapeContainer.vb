' Stand-in for Microsoft.VisualBasic.PowerPacks, written for this program because the
' PowerPacks library is not available here. It has only the members the program calls.

Namespace Global.Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' A control that draws its shapes. Its bounds are kept to the union of its visible
    ''' shapes, so it never covers the other controls on its parent panel.
    ''' </summary>
    Public Class ShapeContainer
        Inherits System.Windows.Forms.Control

        Private ReadOnly shapeList As New System.Collections.Generic.List(Of Shape)

        Public Sub New()
            SetStyle(System.Windows.Forms.ControlStyles.SupportsTransparentBackColor Or
                     System.Windows.Forms.ControlStyles.UserPaint Or
                     System.Windows.Forms.ControlStyles.AllPaintingInWmPaint Or
                     System.Windows.Forms.ControlStyles.OptimizedDoubleBuffer, True)
            BackColor = System.Drawing.Color.Transparent
            Bounds = System.Drawing.Rectangle.Empty
        End Sub

        Friend Sub AddShape(s As Shape)
            If Not shapeList.Contains(s) Then shapeList.Add(s)
            ShapeChanged()
        End Sub

        Friend Sub RemoveShape(s As Shape)
            shapeList.Remove(s)
            ShapeChanged()
        End Sub

        ''' <summary>Fits the container to its visible shapes and repaints it.</summary>
        Friend Sub ShapeChanged()
            Dim area As System.Drawing.Rectangle = System.Drawing.Rectangle.Empty
            Dim first As Boolean = True
            For Each s As Shape In shapeList
                If s.Visible Then
                    If first Then
                        area = s.Bounds
                        first = False
                    Else
                        area = System.Drawing.Rectangle.Union(area, s.Bounds)
                    End If
                End If
            Next
            Bounds = area
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
            For Each s As Shape In shapeList
                If s.Visible Then
                    ' Shape positions are in the parent's coordinates; move them into ours.
                    Dim r As System.Drawing.Rectangle = s.Bounds
                    r.Offset(-Left, -Top)
                    s.PaintShape(e.Graphics, r)
                End If
            Next
        End Sub
    End Class

End Namespace
