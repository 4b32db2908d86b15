' Stand-in for Microsoft.VisualBasic.PowerPacks, which is not available here: only the members
' that frm_WelletraTool calls or sets through its resources. The container draws its rectangles.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Inherits Component
        Public Property Name As String
        Public Property Location As Point
        Public Property Size As Size
        Public Property BorderColor As Color = SystemColors.WindowText
    End Class

    Public Class RectangleShape
        Inherits Shape
    End Class

    Public Class ShapeCollection
        Inherits List(Of Shape)
    End Class

    Public Class ShapeContainer
        Inherits UserControl

        Public ReadOnly Property Shapes As New ShapeCollection

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each s As Shape In Shapes
                Using p As New Pen(s.BorderColor)
                    e.Graphics.DrawRectangle(p, New Rectangle(s.Location, s.Size))
                End Using
            Next
        End Sub
    End Class

End Namespace
