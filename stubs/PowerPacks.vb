' Stand-in for Microsoft.VisualBasic.PowerPacks (not to be had under Mono): the shapes that the
' designer files and forms use, with only their called members. ShapeContainer really draws its
' shapes on itself, behind the form's other controls.
Namespace Global.Microsoft.VisualBasic.PowerPacks

    Public Enum BackStyle
        Transparent = 0
        Opaque = 1
    End Enum

    Public Class ShapeContainer
        Inherits System.Windows.Forms.Control

        Public ReadOnly Shapes As New ShapeCollection(Me)

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            BackColor = Color.Transparent
        End Sub

        ''' <summary>
        ''' Shapes here only paint; they get no mouse events or hit testing, unlike PowerPacks,
        ''' where each shape raises its own Click and mouse events.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each s As Shape In Shapes
                If s.Visible Then s.Draw(e.Graphics)
            Next
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits System.Collections.ObjectModel.Collection(Of Shape)
        Private ReadOnly owner As ShapeContainer

        Public Sub New(ByVal container As ShapeContainer)
            owner = container
        End Sub

        ''' <summary>
        ''' Only AddRange gives a shape its Parent here, so a shape added by the inherited Add
        ''' repaints nothing when changed, unlike PowerPacks, whose collection also sets the parent
        ''' on Add.
        ''' </summary>
        Public Sub AddRange(ByVal items As Shape())
            For Each s As Shape In items
                s.Parent = owner
                Add(s)
            Next
            owner.Invalidate()
        End Sub
    End Class

    Public MustInherit Class Shape
        Friend Parent As ShapeContainer
        Private _visible As Boolean = True
        Private _borderColor As Color = SystemColors.ControlText
        Private _borderWidth As Integer = 1
        Public Property Name As String

        Protected Sub Changed()
            If Parent IsNot Nothing Then Parent.Invalidate()
        End Sub

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value : Changed()
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return _borderColor
            End Get
            Set(ByVal value As Color)
                _borderColor = value : Changed()
            End Set
        End Property

        Public Property BorderWidth As Integer
            Get
                Return _borderWidth
            End Get
            Set(ByVal value As Integer)
                _borderWidth = value : Changed()
            End Set
        End Property

        Friend MustOverride Sub Draw(ByVal g As Graphics)
    End Class

    Public Class LineShape
        Inherits Shape
        Private p1, p2 As Point

        Public Property X1 As Integer
            Get
                Return p1.X
            End Get
            Set(ByVal value As Integer)
                p1.X = value : Changed()
            End Set
        End Property

        Public Property Y1 As Integer
            Get
                Return p1.Y
            End Get
            Set(ByVal value As Integer)
                p1.Y = value : Changed()
            End Set
        End Property

        Public Property X2 As Integer
            Get
                Return p2.X
            End Get
            Set(ByVal value As Integer)
                p2.X = value : Changed()
            End Set
        End Property

        Public Property Y2 As Integer
            Get
                Return p2.Y
            End Get
            Set(ByVal value As Integer)
                p2.Y = value : Changed()
            End Set
        End Property

        Friend Overrides Sub Draw(ByVal g As Graphics)
            Using pen As New Pen(BorderColor, BorderWidth)
                g.DrawLine(pen, p1, p2)
            End Using
        End Sub
    End Class

    ''' <summary>A shape with a bounding box, a fill (BackStyle Opaque: BackColor) and a border.</summary>
    Public MustInherit Class SimpleShape
        Inherits Shape
        Private box As Rectangle
        Private _backColor As Color = SystemColors.Control
        Private _backStyle As BackStyle = BackStyle.Transparent
        Public Property FillColor As Color

        Public Property Location As Point
            Get
                Return box.Location
            End Get
            Set(ByVal value As Point)
                box.Location = value : Changed()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return box.Size
            End Get
            Set(ByVal value As Size)
                box.Size = value : Changed()
            End Set
        End Property

        Public Property Left As Integer
            Get
                Return box.X
            End Get
            Set(ByVal value As Integer)
                box.X = value : Changed()
            End Set
        End Property

        Public Property Top As Integer
            Get
                Return box.Y
            End Get
            Set(ByVal value As Integer)
                box.Y = value : Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return box.Width
            End Get
            Set(ByVal value As Integer)
                box.Width = value : Changed()
            End Set
        End Property

        Public Property Height As Integer
            Get
                Return box.Height
            End Get
            Set(ByVal value As Integer)
                box.Height = value : Changed()
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(ByVal value As Color)
                _backColor = value : Changed()
            End Set
        End Property

        Public Property BackStyle As BackStyle
            Get
                Return _backStyle
            End Get
            Set(ByVal value As BackStyle)
                _backStyle = value : Changed()
            End Set
        End Property

        Protected MustOverride Sub Outline(ByVal g As Graphics, ByVal fill As Brush, ByVal pen As Pen, ByVal r As Rectangle)

        Friend Overrides Sub Draw(ByVal g As Graphics)
            Using pen As New Pen(BorderColor, BorderWidth), fill As New SolidBrush(BackColor)
                Outline(g, If(BackStyle = BackStyle.Opaque, fill, Nothing), pen, box)
            End Using
        End Sub
    End Class

    Public Class RectangleShape
        Inherits SimpleShape

        Protected Overrides Sub Outline(ByVal g As Graphics, ByVal fill As Brush, ByVal pen As Pen, ByVal r As Rectangle)
            If fill IsNot Nothing Then g.FillRectangle(fill, r)
            g.DrawRectangle(pen, r)
        End Sub
    End Class

    Public Class OvalShape
        Inherits SimpleShape

        Protected Overrides Sub Outline(ByVal g As Graphics, ByVal fill As Brush, ByVal pen As Pen, ByVal r As Rectangle)
            If fill IsNot Nothing Then g.FillEllipse(fill, r)
            g.DrawEllipse(pen, r)
        End Sub
    End Class
End Namespace
