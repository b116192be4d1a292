' Stand-in for Microsoft.VisualBasic.PowerPacks, which can't be had here: only what the program's
' designers call. A ShapeContainer is a control that holds line shapes and draws them.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Public Property Name As String
        Friend MustOverride Sub Draw(ByVal g As Graphics)
    End Class

    Public Class LineShape
        Inherits Shape
        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer
        Friend Overrides Sub Draw(ByVal g As Graphics)
            ' Always draws with a fixed black one-pixel pen, while the PowerPacks LineShape draws
            ' with its own BorderColor and BorderWidth.
            g.DrawLine(Pens.Black, X1, Y1, X2, Y2)
        End Sub
    End Class

    Public Class ShapeCollection
        Private ReadOnly owner As ShapeContainer
        Private ReadOnly items As New List(Of Shape)
        Friend Sub New(ByVal container As ShapeContainer)
            owner = container
        End Sub
        Public Sub AddRange(ByVal shapes() As Shape)
            items.AddRange(shapes)
            owner.Invalidate()
        End Sub
        Friend ReadOnly Property All As IEnumerable(Of Shape)
            Get
                Return items
            End Get
        End Property
    End Class

    Public Class ShapeContainer
        Inherits Control
        Public ReadOnly Property Shapes As ShapeCollection
        Public Sub New()
            Shapes = New ShapeCollection(Me)
        End Sub
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each s As Shape In Shapes.All
                s.Draw(e.Graphics)
            Next
        End Sub
    End Class

End Namespace
