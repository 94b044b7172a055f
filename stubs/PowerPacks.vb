' Stand-in for Microsoft.VisualBasic.PowerPacks, which this machine cannot have: only the members
' that frmSettings uses. The container fills its parent and draws its lines.
Namespace Global.Microsoft.VisualBasic.PowerPacks

    Public Class ShapeContainer
        Inherits System.Windows.Forms.Control

        ''' <summary>
        ''' Every LineShape given this container as Parent is appended here and drawn in list order
        ''' by OnPaint. The real ShapeContainer keeps its shapes in a public Shapes collection,
        ''' which this stub does not have.
        ''' </summary>
        Friend ReadOnly Lines As New List(Of LineShape)

        Public Sub New()
            Dock = DockStyle.Fill
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each line As LineShape In Lines
                Using pen As New Pen(line.BorderColor)
                    e.Graphics.DrawLine(pen, line.StartPoint, line.EndPoint)
                End Using
            Next
        End Sub
    End Class

    Public Class LineShape
        Private container As ShapeContainer

        Public Property BorderColor As Color = Color.Black
        Public Property StartPoint As Point
        Public Property EndPoint As Point

        Public Property Parent As ShapeContainer
            Get
                Return container
            End Get
            Set(ByVal value As ShapeContainer)
                container = value
                container.Lines.Add(Me)
                container.Invalidate()
            End Set
        End Property
    End Class

End Namespace
