' Stand-in for the Visual Basic PowerPacks shapes (ShapeContainer, RectangleShape, OvalShape),
' which cannot be had here. Only the members the program's forms use; the container paints its
' shapes and leaves the rest of its area to the controls beside it.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks

    Public Enum BackStyle
        Transparent = 0
        Opaque = 1
    End Enum

    ''' <summary>
    ''' This stub defines only Transparent and Solid, whereas the PowerPacks FillStyle also offers
    ''' hatch patterns such as Cross and Horizontal.
    ''' </summary>
    Public Enum FillStyle
        Transparent = 0
        Solid = 1
    End Enum

    Public Class ShapeCollection
        Inherits System.Collections.ObjectModel.Collection(Of Shape)

        Private ReadOnly owner As ShapeContainer

        Friend Sub New(container As ShapeContainer)
            owner = container
        End Sub

        Public Sub AddRange(shapes As Shape())
            For Each s As Shape In shapes
                Add(s)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Shape)
            MyBase.InsertItem(index, item)
            item.Parent = owner
        End Sub
    End Class

    ''' <summary>A control that paints its shapes; it lies behind the controls added before it.</summary>
    Public Class ShapeContainer
        Inherits UserControl

        Public ReadOnly Property Shapes As ShapeCollection

        Public Sub New()
            Shapes = New ShapeCollection(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint, True)
        End Sub

        ''' <summary>The form's automatic scaling moves and sizes the shapes with their container.</summary>
        Protected Overrides Sub ScaleControl(factor As SizeF, specified As BoundsSpecified)
            MyBase.ScaleControl(factor, specified)
            For Each s As Shape In Shapes
                If (specified And BoundsSpecified.Location) <> 0 Then s.Location = New Point(CInt(s.Location.X * factor.Width), CInt(s.Location.Y * factor.Height))
                If (specified And BoundsSpecified.Size) <> 0 Then s.Size = New Size(CInt(s.Size.Width * factor.Width), CInt(s.Size.Height * factor.Height))
            Next
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            For Each s As Shape In Shapes
                s.Draw(e.Graphics)
            Next
        End Sub
    End Class

    ''' <summary>
    ''' Shapes in this stub raise no mouse or click events and have no Visible or Enabled property,
    ''' unlike the PowerPacks Shape, which has them.
    ''' </summary>
    Public MustInherit Class Shape
        Private _parent As ShapeContainer
        Private _location As Point
        Private _size As Size
        Private _backColor As Color = SystemColors.Control
        Private _backStyle As BackStyle = BackStyle.Transparent
        Private _borderColor As Color = SystemColors.WindowText
        Private _borderStyle As DashStyle = DashStyle.Solid
        Private _borderWidth As Integer = 1
        Private _fillColor As Color = Color.Black
        Private _fillStyle As FillStyle = FillStyle.Transparent

        Public Property Name As String

        Public Property Parent As ShapeContainer
            Get
                Return _parent
            End Get
            Set(value As ShapeContainer)
                _parent = value
                If value IsNot Nothing AndAlso Not value.Shapes.Contains(Me) Then value.Shapes.Add(Me)
                Changed()
            End Set
        End Property

        Public Property Location As Point
            Get
                Return _location
            End Get
            Set(value As Point)
                _location = value
                Changed()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return _size
            End Get
            Set(value As Size)
                _size = value
                Changed()
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                Changed()
            End Set
        End Property

        Public Property BackStyle As BackStyle
            Get
                Return _backStyle
            End Get
            Set(value As BackStyle)
                _backStyle = value
                Changed()
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return _borderColor
            End Get
            Set(value As Color)
                _borderColor = value
                Changed()
            End Set
        End Property

        ''' <summary>DashStyle.Custom draws no border.</summary>
        Public Property BorderStyle As DashStyle
            Get
                Return _borderStyle
            End Get
            Set(value As DashStyle)
                _borderStyle = value
                Changed()
            End Set
        End Property

        Public Property BorderWidth As Integer
            Get
                Return _borderWidth
            End Get
            Set(value As Integer)
                _borderWidth = value
                Changed()
            End Set
        End Property

        Public Property FillColor As Color
            Get
                Return _fillColor
            End Get
            Set(value As Color)
                _fillColor = value
                Changed()
            End Set
        End Property

        Public Property FillStyle As FillStyle
            Get
                Return _fillStyle
            End Get
            Set(value As FillStyle)
                _fillStyle = value
                Changed()
            End Set
        End Property

        Private Sub Changed()
            If _parent IsNot Nothing Then _parent.Invalidate()
        End Sub

        Protected MustOverride Function Outline(bounds As Rectangle) As GraphicsPath

        Friend Sub Draw(g As Graphics)
            Dim half As Integer = BorderWidth \ 2
            Dim bounds As New Rectangle(Location.X + half, Location.Y + half, Size.Width - BorderWidth, Size.Height - BorderWidth)
            Using path As GraphicsPath = Outline(bounds)
                If BackStyle = BackStyle.Opaque Then
                    Using b As New SolidBrush(BackColor)
                        g.FillPath(b, path)
                    End Using
                End If
                If FillStyle = FillStyle.Solid Then
                    Using b As New SolidBrush(FillColor)
                        g.FillPath(b, path)
                    End Using
                End If
                If BorderStyle <> DashStyle.Custom AndAlso BorderWidth > 0 Then
                    Using p As New Pen(BorderColor, BorderWidth)
                        p.DashStyle = BorderStyle
                        g.DrawPath(p, path)
                    End Using
                End If
            End Using
        End Sub
    End Class

    Public Class RectangleShape
        Inherits Shape

        Public Property CornerRadius As Integer

        Protected Overrides Function Outline(bounds As Rectangle) As GraphicsPath
            Dim path As New GraphicsPath()
            Dim d As Integer = Math.Min(CornerRadius * 2, Math.Min(bounds.Width, bounds.Height))
            If d <= 0 Then
                path.AddRectangle(bounds)
            Else
                path.AddArc(bounds.X, bounds.Y, d, d, 180, 90)
                path.AddArc(bounds.Right - d, bounds.Y, d, d, 270, 90)
                path.AddArc(bounds.Right - d, bounds.Bottom - d, d, d, 0, 90)
                path.AddArc(bounds.X, bounds.Bottom - d, d, d, 90, 90)
                path.CloseFigure()
            End If
            Return path
        End Function
    End Class

    Public Class OvalShape
        Inherits Shape

        Protected Overrides Function Outline(bounds As Rectangle) As GraphicsPath
            Dim path As New GraphicsPath()
            path.AddEllipse(bounds)
            Return path
        End Function
    End Class

End Namespace
