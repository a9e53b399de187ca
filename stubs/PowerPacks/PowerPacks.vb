' Stand-in for Microsoft.VisualBasic.PowerPacks (not on this machine): the line shapes the
' forms' designers declare, drawn by their ShapeContainer.

Namespace Global.Microsoft.VisualBasic.PowerPacks

    ''' <summary>A shape that a ShapeContainer draws.</summary>
    Public MustInherit Class Shape
        Public Property Name As String = ""
        Public Property BorderColor As Color = SystemColors.WindowText
        Friend MustOverride Sub Draw(g As Graphics)
    End Class

    ''' <summary>A straight line from (X1, Y1) to (X2, Y2) in its container's coordinates.</summary>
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

    ''' <summary>A transparent control over its parent that draws its shapes.</summary>
    Public Class ShapeContainer
        Inherits Control

        Public ReadOnly Property Shapes As New ShapeCollection(Me)

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            BackColor = Color.Transparent
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each s In Shapes
                s.Draw(e.Graphics)
            Next
        End Sub
    End Class

    ''' <summary>The shapes of one container; adding repaints it.</summary>
    Public Class ShapeCollection
        Inherits List(Of Shape)
        Private ReadOnly Owner As ShapeContainer

        Friend Sub New(owner As ShapeContainer)
            Me.Owner = owner
        End Sub

        Public Overloads Sub AddRange(items As Shape())
            MyBase.AddRange(items)
            Owner.Invalidate()
        End Sub
    End Class

End Namespace
