' Stand-in for Microsoft.VisualBasic.PowerPacks (not served on any registry here): only the
' members that Form1's designer code sets and that Form1 uses. A ShapeContainer draws the borders
' of its visible shapes and raises a shape's Click when that shape is clicked.
Namespace Global.Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Private _visible As Boolean = True
        Friend Parent As ShapeContainer

        Public Property Name As String
        Public Property Tag As Object
        Public Property BorderColor As Color = SystemColors.WindowText
        Public Property BorderWidth As Integer = 1
        Public Property Location As Point
        Public Property Size As Size

        Public Event Click As EventHandler

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                If Parent IsNot Nothing Then Parent.Invalidate()
            End Set
        End Property

        Friend ReadOnly Property Bounds As Rectangle
            Get
                Return New Rectangle(Location, Size)
            End Get
        End Property

        Friend Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class RectangleShape
        Inherits Shape
    End Class

    Public Class ShapeCollection
        Inherits Collections.ObjectModel.Collection(Of Shape)
        Private ReadOnly _owner As ShapeContainer

        Friend Sub New(ByVal owner As ShapeContainer)
            _owner = owner
        End Sub

        Public Sub AddRange(ByVal shapes As Shape())
            For Each item As Shape In shapes
                Add(item)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Shape)
            item.Parent = _owner
            MyBase.InsertItem(index, item)
            _owner.Invalidate()
        End Sub
    End Class

    Public Class ShapeContainer
        Inherits UserControl

        Public ReadOnly Property Shapes As ShapeCollection

        Public Sub New()
            Shapes = New ShapeCollection(Me)
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            BackColor = Color.Transparent
        End Sub

        ''' <summary>
        ''' Only the outline of each visible shape is drawn, in its border color and width. The
        ''' library's RectangleShape also paints its fill and honours its fill and border styles,
        ''' which this stub does not.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each item As Shape In Shapes
                If item.Visible Then
                    Using pen As New Pen(item.BorderColor, item.BorderWidth)
                        e.Graphics.DrawRectangle(pen, item.Bounds)
                    End Using
                End If
            Next
        End Sub

        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            For Each item As Shape In Shapes
                If item.Visible AndAlso item.Bounds.Contains(e.Location) Then item.RaiseClick()
            Next
        End Sub
    End Class

End Namespace
