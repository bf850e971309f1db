' Stand-in for the diagram-canvas library (namespace Lassalle.Flow) that no registry serves: its
' data model, written from what Tallerex calls. The canvas control itself is in AddFlow.vb.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace Lassalle.Flow

    Public Enum ShapeStyle
        NoShape = 0
        HalfEllipse = 1
        Rectangle = 2
        TriangleTop = 3
        TextBox = 4
    End Enum

    Public Enum ShadowStyle
        None = 0
        RightBottom = 1
    End Enum

    Public Enum Jump
        None = 0
        Arc = 1
        Quadrant = 2
    End Enum

    Public Enum GridStyle
        Dots = 0
        Lines = 1
    End Enum

    ''' <summary>The draw mode sets the value 1, which acts as Default.</summary>
    Public Enum MouseAction
        [Default] = 0
        [Select] = 2
        ZoomCrop = 5
    End Enum

    Public Enum Alignment
        Middle = 0
        SoftlyInside = 1
    End Enum

    Public Enum AttachmentStyle
        Center = 0
    End Enum

    Public Enum ConnectionStyle
        Inside = 0
    End Enum

    Public Enum LinkSelectionAreaWidth
        Enabled = 1
    End Enum

    ''' <summary>A part of an item (shape, shadow, line, arrow); a change to it is a change to its item.</summary>
    Public MustInherit Class Part
        Friend Owner As Item

        Protected Sub Touch()
            If Owner IsNot Nothing Then Owner.Touch()
        End Sub
    End Class

    Public Class Shape
        Inherits Part
        Private m_Style As ShapeStyle = ShapeStyle.Rectangle

        Public Property Style() As ShapeStyle
            Get
                Return m_Style
            End Get
            Set(ByVal value As ShapeStyle)
                If Not Equals(m_Style, value) Then m_Style = value : Touch()
            End Set
        End Property
    End Class

    Public Class Shadow
        Inherits Part
        Private m_Style As ShadowStyle = ShadowStyle.None
        Private m_Color As Color = Color.Gray

        Public Property Style() As ShadowStyle
            Get
                Return m_Style
            End Get
            Set(ByVal value As ShadowStyle)
                If Not Equals(m_Style, value) Then m_Style = value : Touch()
            End Set
        End Property

        Public Property Color() As Color
            Get
                Return m_Color
            End Get
            Set(ByVal value As Color)
                If Not Equals(m_Color, value) Then m_Color = value : Touch()
            End Set
        End Property
    End Class

    Public Class Line
        Inherits Part
        Private m_RoundedCorner As Boolean
        Private m_OrthogonalDynamic As Boolean

        Public Property RoundedCorner() As Boolean
            Get
                Return m_RoundedCorner
            End Get
            Set(ByVal value As Boolean)
                If Not Equals(m_RoundedCorner, value) Then m_RoundedCorner = value : Touch()
            End Set
        End Property

        Public Property OrthogonalDynamic() As Boolean
            Get
                Return m_OrthogonalDynamic
            End Get
            Set(ByVal value As Boolean)
                If Not Equals(m_OrthogonalDynamic, value) Then m_OrthogonalDynamic = value : Touch()
            End Set
        End Property
    End Class

    Public Class Arrow
        Inherits Part
        Private m_Filled As Boolean

        Public Property Filled() As Boolean
            Get
                Return m_Filled
            End Get
            Set(ByVal value As Boolean)
                If Not Equals(m_Filled, value) Then m_Filled = value : Touch()
            End Set
        End Property
    End Class

    ''' <summary>What nodes and links share. A change marks the owning canvas changed and repaints it.</summary>
    Public MustInherit Class Item
        Friend Flow As AddFlow
        Private m_Selectable As Boolean = True
        Private m_Hidden As Boolean
        Private m_DrawColor As Color = Color.Black
        Private m_TextColor As Color = Color.Black
        Private m_DrawWidth As Integer = 1
        Private m_DashStyle As DashStyle = DashStyle.Solid
        Private m_Font As Font = Control.DefaultFont
        Private m_Text As String = ""

        Friend Sub Touch()
            If Flow IsNot Nothing Then Flow.Touch()
        End Sub

        ''' <summary>Only a selectable item on a canvas can be selected.</summary>
        Public Property Selected() As Boolean
            Get
                Return Flow IsNot Nothing AndAlso Flow.Selection.Contains(Me)
            End Get
            Set(ByVal value As Boolean)
                If Flow IsNot Nothing Then Flow.SetSelected(Me, value)
            End Set
        End Property

        Public Property Selectable() As Boolean
            Get
                Return m_Selectable
            End Get
            Set(ByVal value As Boolean)
                If Not Equals(m_Selectable, value) Then m_Selectable = value : Touch()
            End Set
        End Property

        Public Property Hidden() As Boolean
            Get
                Return m_Hidden
            End Get
            Set(ByVal value As Boolean)
                If Not Equals(m_Hidden, value) Then m_Hidden = value : Touch()
            End Set
        End Property

        ''' <summary>The place in the drawing order: 0 lies beneath everything else.</summary>
        Public Property ZOrder() As Integer
            Get
                If Flow Is Nothing Then Return 0
                Return Flow.Layers.IndexOf(Me)
            End Get
            Set(ByVal value As Integer)
                If Flow Is Nothing Then Return
                Flow.Layers.Remove(Me)
                Flow.Layers.Insert(Math.Max(0, Math.Min(value, Flow.Layers.Count)), Me)
                Touch()
            End Set
        End Property

        Public Property DrawColor() As Color
            Get
                Return m_DrawColor
            End Get
            Set(ByVal value As Color)
                If Not Equals(m_DrawColor, value) Then m_DrawColor = value : Touch()
            End Set
        End Property

        Public Property TextColor() As Color
            Get
                Return m_TextColor
            End Get
            Set(ByVal value As Color)
                If Not Equals(m_TextColor, value) Then m_TextColor = value : Touch()
            End Set
        End Property

        Public Property DrawWidth() As Integer
            Get
                Return m_DrawWidth
            End Get
            Set(ByVal value As Integer)
                If Not Equals(m_DrawWidth, value) Then m_DrawWidth = value : Touch()
            End Set
        End Property

        Public Property DashStyle() As DashStyle
            Get
                Return m_DashStyle
            End Get
            Set(ByVal value As DashStyle)
                If Not Equals(m_DashStyle, value) Then m_DashStyle = value : Touch()
            End Set
        End Property

        Public Property Font() As Font
            Get
                Return m_Font
            End Get
            Set(ByVal value As Font)
                If Not Equals(m_Font, value) Then m_Font = value : Touch()
            End Set
        End Property

        Public Property Text() As String
            Get
                Return m_Text
            End Get
            Set(ByVal value As String)
                If m_Text <> If(value, "") Then m_Text = If(value, "") : Touch()
            End Set
        End Property
    End Class

    Public Class Node
        Inherits Item
        Private m_Rect As RectangleF
        Private m_FillColor As Color = Color.White
        Private m_Alignment As Alignment = Alignment.Middle
        Private m_ImageIndex As Integer = -1
        Private m_InteriorIndex As Integer = -1
        Private m_InLinkable As Boolean = True
        Private m_OutLinkable As Boolean = True
        Private m_LabelEdit As Boolean
        Private m_XSizeable As Boolean = True
        Private m_YSizeable As Boolean = True
        Private m_Parent As Link
        Private m_AttachmentStyle As AttachmentStyle
        Private ReadOnly m_Shape As New Shape
        Private ReadOnly m_Shadow As New Shadow

        Public Sub New()
            m_Shape.Owner = Me
            m_Shadow.Owner = Me
        End Sub

        Public ReadOnly Property Shape() As Shape
            Get
                Return m_Shape
            End Get
        End Property

        Public ReadOnly Property Shadow() As Shadow
            Get
                Return m_Shadow
            End Get
        End Property

        Public Property Rect() As RectangleF
            Get
                Return m_Rect
            End Get
            Set(ByVal value As RectangleF)
                If Not Equals(m_Rect, value) Then m_Rect = value : Touch()
            End Set
        End Property

        Public Property Location() As PointF
            Get
                Return m_Rect.Location
            End Get
            Set(ByVal value As PointF)
                Rect = New RectangleF(value, m_Rect.Size)
            End Set
        End Property

        Public Property Size() As SizeF
            Get
                Return m_Rect.Size
            End Get
            Set(ByVal value As SizeF)
                Rect = New RectangleF(m_Rect.Location, value)
            End Set
        End Property

        Public Property FillColor() As Color
            Get
                Return m_FillColor
            End Get
            Set(ByVal value As Color)
                If Not Equals(m_FillColor, value) Then m_FillColor = value : Touch()
            End Set
        End Property

        Public Property Alignment() As Alignment
            Get
                Return m_Alignment
            End Get
            Set(ByVal value As Alignment)
                If Not Equals(m_Alignment, value) Then m_Alignment = value : Touch()
            End Set
        End Property

        Public Property ImageIndex() As Integer
            Get
                Return m_ImageIndex
            End Get
            Set(ByVal value As Integer)
                If Not Equals(m_ImageIndex, value) Then m_ImageIndex = value : Touch()
            End Set
        End Property

        ''' <summary>-1 draws the text whole; otherwise its parts fill the bands of that Interior.</summary>
        Public Property InteriorIndex() As Integer
            Get
                Return m_InteriorIndex
            End Get
            Set(ByVal value As Integer)
                If Not Equals(m_InteriorIndex, value) Then m_InteriorIndex = value : Touch()
            End Set
        End Property

        Public Property InLinkable() As Boolean
            Get
                Return m_InLinkable
            End Get
            Set(ByVal value As Boolean)
                If Not Equals(m_InLinkable, value) Then m_InLinkable = value : Touch()
            End Set
        End Property

        Public Property OutLinkable() As Boolean
            Get
                Return m_OutLinkable
            End Get
            Set(ByVal value As Boolean)
                If Not Equals(m_OutLinkable, value) Then m_OutLinkable = value : Touch()
            End Set
        End Property

        Public Property LabelEdit() As Boolean
            Get
                Return m_LabelEdit
            End Get
            Set(ByVal value As Boolean)
                If Not Equals(m_LabelEdit, value) Then m_LabelEdit = value : Touch()
            End Set
        End Property

        Public Property XSizeable() As Boolean
            Get
                Return m_XSizeable
            End Get
            Set(ByVal value As Boolean)
                If Not Equals(m_XSizeable, value) Then m_XSizeable = value : Touch()
            End Set
        End Property

        Public Property YSizeable() As Boolean
            Get
                Return m_YSizeable
            End Get
            Set(ByVal value As Boolean)
                If Not Equals(m_YSizeable, value) Then m_YSizeable = value : Touch()
            End Set
        End Property

        Public Property AttachmentStyle() As AttachmentStyle
            Get
                Return m_AttachmentStyle
            End Get
            Set(ByVal value As AttachmentStyle)
                If Not Equals(m_AttachmentStyle, value) Then m_AttachmentStyle = value : Touch()
            End Set
        End Property

        ''' <summary>Attaching a node to a link makes it the link's next child, a label that moves with it.</summary>
        Public Property Parent() As Link
            Get
                Return m_Parent
            End Get
            Set(ByVal value As Link)
                If m_Parent IsNot Nothing Then m_Parent.Children.Remove(Me)
                m_Parent = value
                If value IsNot Nothing Then value.Children.Add(Me)
                Touch()
            End Set
        End Property

        Public ReadOnly Property InLinks() As List(Of Link)
            Get
                Return Links(Function(l) l.Dst Is Me)
            End Get
        End Property

        Public ReadOnly Property OutLinks() As List(Of Link)
            Get
                Return Links(Function(l) l.Org Is Me)
            End Get
        End Property

        Private Function Links(ByVal match As Predicate(Of Link)) As List(Of Link)
            Dim result As New List(Of Link)
            If Flow Is Nothing Then Return result
            For Each itm As Item In Flow.ItemList
                Dim lnk As Link = TryCast(itm, Link)
                If lnk IsNot Nothing AndAlso match(lnk) Then result.Add(lnk)
            Next
            Return result
        End Function

        Friend ReadOnly Property Center() As PointF
            Get
                Return New PointF(m_Rect.X + m_Rect.Width / 2, m_Rect.Y + m_Rect.Height / 2)
            End Get
        End Property
    End Class

    Public Class Link
        Inherits Item
        Private m_Org As Node
        Private m_Dst As Node
        Private m_Jump As Jump = Jump.None
        Private ReadOnly m_Line As New Line
        Private ReadOnly m_ArrowDst As New Arrow
        Private ReadOnly m_Children As New List(Of Node)

        Public Sub New()
            m_Line.Owner = Me
            m_ArrowDst.Owner = Me
        End Sub

        Public Property Org() As Node
            Get
                Return m_Org
            End Get
            Set(ByVal value As Node)
                If Not Equals(m_Org, value) Then m_Org = value : Touch()
            End Set
        End Property

        Public Property Dst() As Node
            Get
                Return m_Dst
            End Get
            Set(ByVal value As Node)
                If Not Equals(m_Dst, value) Then m_Dst = value : Touch()
            End Set
        End Property

        Public Property Jump() As Jump
            Get
                Return m_Jump
            End Get
            Set(ByVal value As Jump)
                If Not Equals(m_Jump, value) Then m_Jump = value : Touch()
            End Set
        End Property

        Public ReadOnly Property Line() As Line
            Get
                Return m_Line
            End Get
        End Property

        Public ReadOnly Property ArrowDst() As Arrow
            Get
                Return m_ArrowDst
            End Get
        End Property

        ''' <summary>The label nodes attached to this link, in the order they were attached.</summary>
        Public ReadOnly Property Children() As List(Of Node)
            Get
                Return m_Children
            End Get
        End Property

        ''' <summary>From the border of Org to the border of Dst, on the line joining their centres.</summary>
        Public ReadOnly Property Points() As PointF()
            Get
                Dim a As PointF = m_Org.Center, b As PointF = m_Dst.Center
                Return New PointF() {Border(m_Org, b), Border(m_Dst, a)}
            End Get
        End Property

        Private Shared Function Border(ByVal nd As Node, ByVal toward As PointF) As PointF
            Dim c As PointF = nd.Center
            Dim dx As Single = toward.X - c.X, dy As Single = toward.Y - c.Y
            If dx = 0 AndAlso dy = 0 Then Return c
            Dim t As Single = Math.Min(If(dx = 0, Single.MaxValue, nd.Rect.Width / 2 / Math.Abs(dx)),
                                       If(dy = 0, Single.MaxValue, nd.Rect.Height / 2 / Math.Abs(dy)))
            t = Math.Min(t, 1)
            Return New PointF(c.X + dx * t, c.Y + dy * t)
        End Function

        Friend ReadOnly Property Middle() As PointF
            Get
                Dim p As PointF() = Points
                Return New PointF((p(0).X + p(1).X) / 2, (p(0).Y + p(1).Y) / 2)
            End Get
        End Property

        Public Sub Reverse()
            Dim n As Node = m_Org
            m_Org = m_Dst
            Dst = n
        End Sub
    End Class

    ''' <summary>The settings Nodes.Add gives a new node.</summary>
    Public Class DefNode
        Public Property Shape As New Shape
        Public Property Shadow As New Shadow
        Public Property FillColor As Color = Color.White
        Public Property DrawColor As Color = Color.Black
        Public Property TextColor As Color = Color.Black
        Public Property DrawWidth As Integer = 1
        Public Property DashStyle As DashStyle = DashStyle.Solid
        Public Property Font As Font = Control.DefaultFont
        Public Property LabelEdit As Boolean

        Public Function Clone() As DefNode
            Dim c As DefNode = CType(MemberwiseClone(), DefNode)
            c.Shape = New Shape With {.Style = Shape.Style}
            c.Shadow = New Shadow With {.Style = Shadow.Style, .Color = Shadow.Color}
            Return c
        End Function

        Friend Sub ApplyTo(ByVal nd As Node)
            nd.Shape.Style = Shape.Style
            nd.Shadow.Style = Shadow.Style
            nd.Shadow.Color = Shadow.Color
            nd.FillColor = FillColor
            nd.DrawColor = DrawColor
            nd.TextColor = TextColor
            nd.DrawWidth = DrawWidth
            nd.DashStyle = DashStyle
            nd.Font = Font
            nd.LabelEdit = LabelEdit
        End Sub
    End Class

    ''' <summary>The settings CreateLink and a drawn link take.</summary>
    Public Class DefLink
        Public Property Line As New Line
        Public Property ArrowDst As New Arrow
        Public Property Jump As Jump = Jump.None
        Public Property DrawColor As Color = Color.Black
        Public Property TextColor As Color = Color.Black
        Public Property DrawWidth As Integer = 1
        Public Property DashStyle As DashStyle = DashStyle.Solid
        Public Property Font As Font = Control.DefaultFont
        Public Property AdjustOrg As Boolean
        Public Property AdjustDst As Boolean
        Public Property ConnectionStyleOrg As ConnectionStyle
        Public Property ConnectionStyleDst As ConnectionStyle

        Public Function Clone() As DefLink
            Dim c As DefLink = CType(MemberwiseClone(), DefLink)
            c.Line = New Line With {.RoundedCorner = Line.RoundedCorner, .OrthogonalDynamic = Line.OrthogonalDynamic}
            c.ArrowDst = New Arrow With {.Filled = ArrowDst.Filled}
            Return c
        End Function

        Friend Sub ApplyTo(ByVal lnk As Link)
            lnk.Line.RoundedCorner = Line.RoundedCorner
            lnk.Line.OrthogonalDynamic = Line.OrthogonalDynamic
            lnk.ArrowDst.Filled = ArrowDst.Filled
            lnk.Jump = Jump
            lnk.DrawColor = DrawColor
            lnk.TextColor = TextColor
            lnk.DrawWidth = DrawWidth
            lnk.DashStyle = DashStyle
            lnk.Font = Font
        End Sub
    End Class

    Public Class Grid
        Public Property Draw As Boolean
        Public Property Snap As Boolean
        Public Property Color As Color = Color.Silver
        Public Property Size As Size = New Size(16, 16)
        Public Property Style As GridStyle = GridStyle.Dots

        Public Function Clone() As Object
            Return MemberwiseClone()
        End Function
    End Class

    Public Class Zoom
        Public ReadOnly Property X As Single
        Public ReadOnly Property Y As Single

        Public Sub New(ByVal x As Single, ByVal y As Single)
            Me.X = x
            Me.Y = y
        End Sub
    End Class

    ''' <summary>A band of a node's interior; the Boolean draws a line under it.</summary>
    Public Class Area
        Public Property Line As Boolean
        Public Property TextColor As Color
        Public Property Alignment As Alignment

        Public Sub New(ByVal line As Boolean, ByVal textColor As Color, ByVal alignment As Alignment)
            Me.Line = line
            Me.TextColor = textColor
            Me.Alignment = alignment
        End Sub
    End Class

    Public Class Interior
        Inherits Collection(Of Area)
    End Class

    Public Class Interiors
        Inherits Collection(Of Interior)
    End Class

    Public Class BeforeAddNodeEventArgs
        Inherits EventArgs
        Public ReadOnly Property Cancel As New CancelEventArgs
        Public ReadOnly Property Location As Point

        Public Sub New(ByVal location As Point)
            Me.Location = location
        End Sub
    End Class

    Public Class BeforeAddLinkEventArgs
        Inherits EventArgs
        Public ReadOnly Property Cancel As New CancelEventArgs
        Public ReadOnly Property Org As Node
        Public ReadOnly Property Dst As Node

        Public Sub New(ByVal org As Node, ByVal dst As Node)
            Me.Org = org
            Me.Dst = dst
        End Sub
    End Class

    Public Class BeforeChangeOrgEventArgs
        Inherits EventArgs
        Public ReadOnly Property Cancel As New CancelEventArgs
        Public ReadOnly Property Link As Link
        Public ReadOnly Property Org As Node

        Public Sub New(ByVal link As Link, ByVal org As Node)
            Me.Link = link
            Me.Org = org
        End Sub
    End Class

    Public Class BeforeChangeDstEventArgs
        Inherits EventArgs
        Public ReadOnly Property Cancel As New CancelEventArgs
        Public ReadOnly Property Link As Link
        Public ReadOnly Property Dst As Node

        Public Sub New(ByVal link As Link, ByVal dst As Node)
            Me.Link = link
            Me.Dst = dst
        End Sub
    End Class

End Namespace
