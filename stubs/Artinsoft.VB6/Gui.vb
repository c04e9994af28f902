' Stand-in for the Gui and enum parts of Artinsoft.VB6 (VB6 migration support, not served by any
' registry): only the members that the project's designers call.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace Artinsoft.VB6
    ''' <summary>VB6 BackStyle of a shape.</summary>
    Public Enum FillType
        Transparent = 0
        Filled = 1
    End Enum

    ''' <summary>VB6 FillStyle of a shape.</summary>
    Public Enum FillStyleEnum
        FillSolid = 0
        FillTransparent = 1
    End Enum
End Namespace

Namespace Artinsoft.VB6.Gui
    ''' <summary>
    ''' The VB6 Shape control: draws its shape from the properties the designer sets.
    ''' </summary>
    Public Class ShapeHelper
        Inherits Control

        Public Enum Shapes
            Rectangle = 0
            Square = 1
            Oval = 2
            Circle = 3
            RoundedRectangle = 4
            RoundedSquare = 5
        End Enum

        Private _shape As Shapes = Shapes.Rectangle
        Private _backStyle As FillType = FillType.Transparent
        Private _fillStyle As FillStyleEnum = FillStyleEnum.FillTransparent
        Private _fillColor As Color = Color.Black
        Private _borderColor As Color = Color.Black
        Private _borderStyle As DashStyle = DashStyle.Solid
        Private _borderWidth As Integer = 1
        Private _roundPercent As Integer = 15

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public Property Shape As Shapes
            Get
                Return _shape
            End Get
            Set(value As Shapes)
                _shape = value : Invalidate()
            End Set
        End Property

        Public Property BackStyle As FillType
            Get
                Return _backStyle
            End Get
            Set(value As FillType)
                _backStyle = value : Invalidate()
            End Set
        End Property

        Public Property FillStyle As FillStyleEnum
            Get
                Return _fillStyle
            End Get
            Set(value As FillStyleEnum)
                _fillStyle = value : Invalidate()
            End Set
        End Property

        Public Property FillColor As Color
            Get
                Return _fillColor
            End Get
            Set(value As Color)
                _fillColor = value : Invalidate()
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return _borderColor
            End Get
            Set(value As Color)
                _borderColor = value : Invalidate()
            End Set
        End Property

        Public Property BorderStyle As DashStyle
            Get
                Return _borderStyle
            End Get
            Set(value As DashStyle)
                _borderStyle = value : Invalidate()
            End Set
        End Property

        Public Property BorderWidth As Integer
            Get
                Return _borderWidth
            End Get
            Set(value As Integer)
                _borderWidth = value : Invalidate()
            End Set
        End Property

        ''' <summary>Corner radius of the rounded shapes, in percent of the shorter side.</summary>
        Public Property RoundPercent As Integer
            Get
                Return _roundPercent
            End Get
            Set(value As Integer)
                _roundPercent = value : Invalidate()
            End Set
        End Property

        Private Function Outline() As GraphicsPath
            Dim w As Integer = Math.Max(1, Width - _borderWidth), h As Integer = Math.Max(1, Height - _borderWidth)
            Dim side As Integer = Math.Min(w, h)
            Dim r As New Rectangle(_borderWidth \ 2, _borderWidth \ 2, w, h)
            If _shape = Shapes.Square OrElse _shape = Shapes.Circle OrElse _shape = Shapes.RoundedSquare Then
                r = New Rectangle(r.X + (w - side) \ 2, r.Y + (h - side) \ 2, side, side)
            End If
            Dim path As New GraphicsPath()
            Select Case _shape
                Case Shapes.Oval, Shapes.Circle
                    path.AddEllipse(r)
                Case Shapes.RoundedRectangle, Shapes.RoundedSquare
                    Dim d As Integer = Math.Max(2, Math.Min(r.Width, r.Height) * _roundPercent \ 50)
                    d = Math.Min(d, Math.Min(r.Width, r.Height))
                    path.AddArc(r.X, r.Y, d, d, 180, 90)
                    path.AddArc(r.Right - d, r.Y, d, d, 270, 90)
                    path.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
                    path.AddArc(r.X, r.Bottom - d, d, d, 90, 90)
                    path.CloseFigure()
                Case Else
                    path.AddRectangle(r)
            End Select
            Return path
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            Using path As GraphicsPath = Outline()
                If _backStyle = FillType.Filled Then
                    Using b As New SolidBrush(BackColor)
                        e.Graphics.FillPath(b, path)
                    End Using
                End If
                If _fillStyle = FillStyleEnum.FillSolid Then
                    Using b As New SolidBrush(_fillColor)
                        e.Graphics.FillPath(b, path)
                    End Using
                End If
                If _borderWidth > 0 Then
                    Using p As New Pen(_borderColor, _borderWidth)
                        p.DashStyle = _borderStyle
                        e.Graphics.DrawPath(p, path)
                    End Using
                End If
            End Using
        End Sub

        ''' <summary>
        ''' VB6 drew shapes straight on their container: the area around the shape takes the colour of
        ''' the control behind it, or of the container.
        ''' </summary>
        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            If Parent Is Nothing Then Return
            Dim behind As Color = Parent.BackColor
            Dim centre As New Point(Left + Width \ 2, Top + Height \ 2)
            For i As Integer = Parent.Controls.GetChildIndex(Me) + 1 To Parent.Controls.Count - 1
                Dim other As Control = Parent.Controls(i)
                If other.Visible AndAlso other.Bounds.Contains(centre) AndAlso other.Width * other.Height > Width * Height Then
                    behind = other.BackColor
                    Exit For
                End If
            Next
            Using b As New SolidBrush(behind)
                e.Graphics.FillRectangle(b, ClientRectangle)
            End Using
        End Sub
    End Class

    ''' <summary>Keeps the VB6 ItemData arrays of list and combo boxes.</summary>
    Public Class ListControlHelper
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly itemData As New Dictionary(Of Control, Integer())

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub SetItemData(control As Control, data As Integer())
            itemData(control) = data
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Keeps the VB6 selection mode of list boxes and applies it.</summary>
    Public Class ListBoxHelper
        Inherits Component

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub SetSelectionMode(list As ListBox, mode As SelectionMode)
            list.SelectionMode = mode
        End Sub
    End Class
End Namespace
