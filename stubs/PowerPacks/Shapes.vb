' Stand-in for Microsoft.VisualBasic.PowerPacks (not to be had here): the ShapeContainer, Shape and
' LineShape members that the program's forms call. The container paints its lines.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' A container paints its lines in collection order, and changing a line's colour or width
    ''' repaints it.
    ''' </summary>
    Public MustInherit Class Shape
        Private _BorderColor As Color = SystemColors.WindowText
        Private _BorderWidth As Integer = 1

        Public Property Name As String
        Public Property Parent As ShapeContainer

        Public Property BorderColor As Color
            Get
                Return _BorderColor
            End Get
            Set(value As Color)
                _BorderColor = value
                If Parent IsNot Nothing Then Parent.Invalidate()
            End Set
        End Property

        Public Property BorderWidth As Integer
            Get
                Return _BorderWidth
            End Get
            Set(value As Integer)
                _BorderWidth = value
                If Parent IsNot Nothing Then Parent.Invalidate()
            End Set
        End Property

        Protected Friend MustOverride Sub Draw(g As Graphics)
    End Class

    Public Class LineShape
        Inherits Shape

        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer

        Protected Friend Overrides Sub Draw(g As Graphics)
            Using pen As New Pen(BorderColor, BorderWidth)
                g.DrawLine(pen, X1, Y1, X2, Y2)
            End Using
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits List(Of Shape)

        Private ReadOnly Owner As ShapeContainer

        Friend Sub New(owner As ShapeContainer)
            Me.Owner = owner
        End Sub

        Public Overloads Sub AddRange(shapes As Shape())
            For Each s As Shape In shapes
                s.Parent = Owner
                ' Only AddRange sets Parent and repaints here; the inherited Add does neither,
                ' unlike PowerPacks, whose collection parents each added shape.
                Add(s)
            Next
            Owner.Invalidate()
        End Sub
    End Class

    Public Class ShapeContainer
        Inherits Control

        Public ReadOnly Property Shapes As ShapeCollection

        Public Sub New()
            Shapes = New ShapeCollection(Me)
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer, True)
            BackColor = Color.Transparent
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each s As Shape In Shapes
                s.Draw(e.Graphics)
            Next
        End Sub
    End Class

End Namespace
