' Stand-in for the Visual Basic PowerPacks line and shape controls, which are not to be had here.
' It holds only the members that frmAzimuth and its designer use. The container stays hidden and
' draws its shapes on the parent form's own surface, so the form keeps its mouse events.
Namespace Global.Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' Only two fill styles exist in this stub, unlike PowerPacks, whose FillStyle also has many
    ''' hatch patterns.
    ''' </summary>
    Public Enum FillStyle
        Transparent
        Solid
    End Enum

    Public MustInherit Class Shape
        Inherits System.ComponentModel.Component

        Friend Owner As ShapeContainer
        Private mVisible As Boolean = True
        Private mBorderColor As Color = Color.Black
        Private mBorderWidth As Integer = 1

        Public Property Name As String
        ''' <summary>
        ''' Cursor and Enabled are only stored in this stub. In PowerPacks a shape shows its cursor
        ''' while the mouse is over it, and a disabled shape does not respond to the user.
        ''' </summary>
        Public Property Cursor As Cursor
        Public Property Enabled As Boolean = True

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                Invalidate()
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return mBorderColor
            End Get
            Set(value As Color)
                mBorderColor = value
                Invalidate()
            End Set
        End Property

        Public Property BorderWidth As Integer
            Get
                Return mBorderWidth
            End Get
            Set(value As Integer)
                mBorderWidth = value
                Invalidate()
            End Set
        End Property

        Protected Sub Invalidate()
            If Owner IsNot Nothing AndAlso Owner.Parent IsNot Nothing Then Owner.Parent.Invalidate()
        End Sub

        Friend MustOverride Sub Draw(g As Graphics)
    End Class

    Public Class LineShape
        Inherits Shape

        Private mX1, mY1, mX2, mY2 As Integer
        Private mBorderStyle As Drawing2D.DashStyle = Drawing2D.DashStyle.Solid

        Public Property X1 As Integer
            Get
                Return mX1
            End Get
            Set(value As Integer)
                mX1 = value
                Invalidate()
            End Set
        End Property

        Public Property Y1 As Integer
            Get
                Return mY1
            End Get
            Set(value As Integer)
                mY1 = value
                Invalidate()
            End Set
        End Property

        Public Property X2 As Integer
            Get
                Return mX2
            End Get
            Set(value As Integer)
                mX2 = value
                Invalidate()
            End Set
        End Property

        Public Property Y2 As Integer
            Get
                Return mY2
            End Get
            Set(value As Integer)
                mY2 = value
                Invalidate()
            End Set
        End Property

        Public Property BorderStyle As Drawing2D.DashStyle
            Get
                Return mBorderStyle
            End Get
            Set(value As Drawing2D.DashStyle)
                mBorderStyle = value
                Invalidate()
            End Set
        End Property

        Friend Overrides Sub Draw(g As Graphics)
            Using LinePen As New Pen(BorderColor, BorderWidth) With {.DashStyle = BorderStyle}
                g.DrawLine(LinePen, X1, Y1, X2, Y2)
            End Using
        End Sub
    End Class

    Public Class OvalShape
        Inherits Shape

        Private mBounds As New Rectangle(0, 0, 75, 75)
        Private mFillColor As Color = Color.Black
        Private mFillStyle As FillStyle = FillStyle.Transparent
        Private mBackgroundImage As Image

        ''' <summary>
        ''' Raised after the oval is drawn, with the graphics of the form it is drawn on.
        ''' </summary>
        Public Event Paint As PaintEventHandler

        ''' <summary>
        ''' BackColor, BackgroundImageLayout and FillGradientColor are stored but never used in
        ''' drawing in this stub. In PowerPacks they colour an opaque shape, place the background
        ''' image and blend a gradient fill. Here the background image is always stretched to the
        ''' oval's bounds.
        ''' </summary>
        Public Property BackColor As Color
        Public Property BackgroundImageLayout As ImageLayout
        Public Property FillGradientColor As Color

        Public Property FillColor As Color
            Get
                Return mFillColor
            End Get
            Set(value As Color)
                mFillColor = value
                Invalidate()
            End Set
        End Property

        Public Property FillStyle As FillStyle
            Get
                Return mFillStyle
            End Get
            Set(value As FillStyle)
                mFillStyle = value
                Invalidate()
            End Set
        End Property

        Public Property BackgroundImage As Image
            Get
                Return mBackgroundImage
            End Get
            Set(value As Image)
                mBackgroundImage = value
                Invalidate()
            End Set
        End Property

        Public Property Location As Point
            Get
                Return mBounds.Location
            End Get
            Set(value As Point)
                mBounds.Location = value
                Invalidate()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return mBounds.Size
            End Get
            Set(value As Size)
                mBounds.Size = value
                Invalidate()
            End Set
        End Property

        Public Property Left As Integer
            Get
                Return mBounds.X
            End Get
            Set(value As Integer)
                Location = New Point(value, mBounds.Y)
            End Set
        End Property

        Public Property Top As Integer
            Get
                Return mBounds.Y
            End Get
            Set(value As Integer)
                Location = New Point(mBounds.X, value)
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return mBounds.Width
            End Get
            Set(value As Integer)
                Size = New Size(value, mBounds.Height)
            End Set
        End Property

        Public Property Height As Integer
            Get
                Return mBounds.Height
            End Get
            Set(value As Integer)
                Size = New Size(mBounds.Width, value)
            End Set
        End Property

        Friend Overrides Sub Draw(g As Graphics)
            If BackgroundImage IsNot Nothing Then
                Using Oval As New Drawing2D.GraphicsPath()
                    Oval.AddEllipse(mBounds)
                    Dim OldClip As Region = g.Clip
                    g.SetClip(Oval)
                    g.DrawImage(BackgroundImage, mBounds)
                    g.Clip = OldClip
                End Using
            End If
            If FillStyle = FillStyle.Solid Then
                Using Fill As New SolidBrush(FillColor)
                    g.FillEllipse(Fill, mBounds)
                End Using
            End If
            Using Border As New Pen(BorderColor, BorderWidth)
                g.DrawEllipse(Border, mBounds)
            End Using
        End Sub

        Friend Sub RaisePaint(e As PaintEventArgs)
            RaiseEvent Paint(Me, e)
        End Sub
    End Class

    Public Class ShapeCollection
        Friend ReadOnly Items As New List(Of Shape)
        Private ReadOnly Owner As ShapeContainer

        Friend Sub New(owner As ShapeContainer)
            Me.Owner = owner
        End Sub

        Public Sub AddRange(shapes As Shape())
            For Each Item As Shape In shapes
                Item.Owner = Owner
                Items.Add(Item)
            Next
            If Owner.Parent IsNot Nothing Then Owner.Parent.Invalidate()
        End Sub
    End Class

    Public Class ShapeContainer
        Inherits Control

        Public ReadOnly Property Shapes As ShapeCollection
        Private PaintedParent As Control

        Public Sub New()
            Shapes = New ShapeCollection(Me)
            Visible = False
        End Sub

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            If PaintedParent IsNot Nothing Then RemoveHandler PaintedParent.Paint, AddressOf ParentPaint
            PaintedParent = Parent
            If PaintedParent IsNot Nothing Then AddHandler PaintedParent.Paint, AddressOf ParentPaint
            MyBase.OnParentChanged(e)
        End Sub

        ''' <summary>
        ''' The first shape in Shapes is drawn last, so it lies on top.
        ''' </summary>
        Private Sub ParentPaint(sender As Object, e As PaintEventArgs)
            e.Graphics.TranslateTransform(Left, Top)
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            For Index As Integer = Shapes.Items.Count - 1 To 0 Step -1
                Dim Item As Shape = Shapes.Items(Index)
                If Not Item.Visible Then Continue For
                Item.Draw(e.Graphics)
                If TypeOf Item Is OvalShape Then DirectCast(Item, OvalShape).RaisePaint(e)
            Next
        End Sub
    End Class
End Namespace
