' Stand-in for the diagram-canvas control of the library that no registry serves (namespace
' Lassalle.Flow), written from what Tallerex calls and reads: it holds the nodes and links, draws
' them and answers the mouse. Links are drawn straight; Jump and OrthogonalDynamic are kept, not drawn.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace Lassalle.Flow

    Public Class NodeCollection
        Implements IEnumerable(Of Node)
        Private ReadOnly m_Flow As AddFlow

        Friend Sub New(ByVal flow As AddFlow)
            m_Flow = flow
        End Sub

        ''' <summary>Adds a node with the canvas's DefNodeProp settings.</summary>
        Public Function Add(ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single) As Node
            Dim nd As New Node
            m_Flow.DefNodeProp.ApplyTo(nd)
            nd.Rect = New RectangleF(x, y, width, height)
            m_Flow.AddItem(nd)
            Return nd
        End Function

        ''' <summary>Removes every node, and with them every link.</summary>
        Public Sub Clear()
            m_Flow.ItemList.Clear()
            m_Flow.Layers.Clear()
            m_Flow.Selection.Clear()
            m_Flow.SelectedItem = Nothing
            m_Flow.Touch()
        End Sub

        Private Function List() As List(Of Node)
            Dim result As New List(Of Node)
            For Each itm As Item In m_Flow.ItemList
                If TypeOf itm Is Node Then result.Add(CType(itm, Node))
            Next
            Return result
        End Function

        Public Function GetEnumerator() As IEnumerator(Of Node) Implements IEnumerable(Of Node).GetEnumerator
            Return List().GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class AddFlow
        Inherits ScrollableControl

        Private Enum Drag
            None
            Move
            Resize
            NewLink
            LinkOrg
            LinkDst
            Frame
            AddNode
        End Enum

        Private Const HandleSize As Single = 6

        Friend ReadOnly ItemList As New List(Of Item)
        ''' <summary>The items in drawing order, bottom first; ZOrder is the place here.</summary>
        Friend ReadOnly Layers As New List(Of Item)
        Friend ReadOnly Selection As New List(Of Item)
        Private m_SelectedItem As Item
        Private m_IsChanged As Boolean
        Private m_Grid As New Grid
        Private m_Zoom As New Zoom(1, 1)
        Private m_Nodes As NodeCollection

        Private m_Drag As Drag = Drag.None
        Private m_DragStart As PointF
        Private m_DragLast As PointF
        Private m_DragNode As Node
        Private m_DragLink As Link
        Private m_Corner As Integer
        Private m_Moved As Boolean
        Private m_Editor As TextBox

        Public Event BeforeAddNode(ByVal sender As Object, ByVal e As BeforeAddNodeEventArgs)
        Public Event BeforeAddLink(ByVal sender As Object, ByVal e As BeforeAddLinkEventArgs)
        Public Event BeforeChangeOrg(ByVal sender As Object, ByVal e As BeforeChangeOrgEventArgs)
        Public Event BeforeChangeDst(ByVal sender As Object, ByVal e As BeforeChangeDstEventArgs)
        Public Event AfterSelect As EventHandler
        Public Event AfterMove As EventHandler
        Public Event AfterResize As EventHandler

        Public Sub New()
            m_Nodes = New NodeCollection(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            BackColor = SystemColors.Window
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property DefNodeProp As New DefNode
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property DefLinkProp As New DefLink
        Public ReadOnly Property PageGrid As New Grid
        Public ReadOnly Property Interiors As New Interiors
        Public Property MouseAction As MouseAction = MouseAction.Default
        Public Property CanDrawNode As Boolean = True
        Public Property CanDrawLink As Boolean = True
        Public Property CanSizeNode As Boolean = True
        Public Property CanMultiLink As Boolean = True
        Public Property CanReflexLink As Boolean = True
        ''' <summary>
        ''' Only stored: this stub keeps no undo history and offers no undo or redo, unlike AddFlow,
        ''' which records changes for undo and redo while this is set.
        ''' </summary>
        Public Property CanUndoRedo As Boolean = True
        Public Property LinkSelectionAreaWidth As LinkSelectionAreaWidth
        Public Property PageUnit As GraphicsUnit = GraphicsUnit.Pixel

        Public Property Grid() As Grid
            Get
                Return m_Grid
            End Get
            Set(ByVal value As Grid)
                m_Grid = value
                Invalidate()
            End Set
        End Property

        Public Property Zoom() As Zoom
            Get
                Return m_Zoom
            End Get
            Set(ByVal value As Zoom)
                m_Zoom = value
                UpdateExtent()
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property Nodes() As NodeCollection
            Get
                Return m_Nodes
            End Get
        End Property

        ''' <summary>Nodes and links in drawing order, as a copy that may be changed while it is walked.</summary>
        Public ReadOnly Property Items() As List(Of Item)
            Get
                Return New List(Of Item)(ItemList)
            End Get
        End Property

        Public ReadOnly Property SelectedItems() As List(Of Item)
            Get
                Return New List(Of Item)(Selection)
            End Get
        End Property

        ''' <summary>The item last clicked; setting it makes it the only selected item.</summary>
        Public Property SelectedItem() As Item
            Get
                Return m_SelectedItem
            End Get
            Set(ByVal value As Item)
                Selection.Clear()
                m_SelectedItem = Nothing
                If value IsNot Nothing Then SetSelected(value, True)
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property IsChanged() As Boolean
            Get
                Return m_IsChanged
            End Get
        End Property

        Public Sub SetChangedFlag(ByVal changed As Boolean)
            m_IsChanged = changed
        End Sub

        Friend Sub Touch()
            m_IsChanged = True
            UpdateExtent()
            Invalidate()
        End Sub

        Friend Sub AddItem(ByVal itm As Item)
            itm.Flow = Me
            ItemList.Add(itm)
            Layers.Add(itm)
            Touch()
        End Sub

        Friend Sub SetSelected(ByVal itm As Item, ByVal value As Boolean)
            If value Then
                If Not itm.Selectable OrElse Selection.Contains(itm) Then Return
                Selection.Add(itm)
                If m_SelectedItem Is Nothing Then m_SelectedItem = itm
            Else
                Selection.Remove(itm)
                If m_SelectedItem Is itm Then m_SelectedItem = If(Selection.Count > 0, Selection(Selection.Count - 1), Nothing)
            End If
            Invalidate()
        End Sub

        Public Function CreateLink(ByVal org As Node, ByVal dst As Node) As Link
            Dim lnk As New Link
            DefLinkProp.ApplyTo(lnk)
            lnk.Org = org
            lnk.Dst = dst
            AddItem(lnk)
            Return lnk
        End Function

        ''' <summary>Removes the selection, the links of removed nodes and the labels of removed links.</summary>
        Public Sub DeleteSel()
            For Each itm As Item In SelectedItems
                Remove(itm)
            Next
            SelectedItem = Nothing
        End Sub

        Private Sub Remove(ByVal itm As Item)
            If Not ItemList.Remove(itm) Then Return
            Layers.Remove(itm)
            Selection.Remove(itm)
            Dim nd As Node = TryCast(itm, Node)
            If nd IsNot Nothing Then
                For Each lnk As Link In nd.InLinks
                    Remove(lnk)
                Next
                For Each lnk As Link In nd.OutLinks
                    Remove(lnk)
                Next
                If nd.Parent IsNot Nothing Then nd.Parent = Nothing
            Else
                For Each child As Node In New List(Of Node)(CType(itm, Link).Children)
                    Remove(child)
                Next
            End If
            itm.Flow = Nothing
            Touch()
        End Sub

        Private Sub UpdateExtent()
            Dim w As Single = 0, h As Single = 0
            For Each itm As Item In ItemList
                Dim nd As Node = TryCast(itm, Node)
                If nd IsNot Nothing Then
                    w = Math.Max(w, nd.Rect.Right)
                    h = Math.Max(h, nd.Rect.Bottom)
                End If
            Next
            Dim need As New Size(CInt((w + 32) * m_Zoom.X), CInt((h + 32) * m_Zoom.Y))
            If need.Width > AutoScrollMinSize.Width OrElse need.Height > AutoScrollMinSize.Height Then
                AutoScrollMinSize = New Size(Math.Max(need.Width, AutoScrollMinSize.Width), Math.Max(need.Height, AutoScrollMinSize.Height))
            End If
        End Sub

#Region " Painting "

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.TranslateTransform(AutoScrollPosition.X, AutoScrollPosition.Y)
            g.ScaleTransform(m_Zoom.X, m_Zoom.Y)
            Dim view As New RectangleF(-AutoScrollPosition.X / m_Zoom.X, -AutoScrollPosition.Y / m_Zoom.Y, ClientSize.Width / m_Zoom.X, ClientSize.Height / m_Zoom.Y)
            If m_Grid.Draw Then DrawGrid(g, m_Grid, view)
            If PageGrid.Draw AndAlso PageGrid.Size.Width > 0 AndAlso PageGrid.Size.Height > 0 Then DrawGrid(g, PageGrid, view)
            g.SmoothingMode = SmoothingMode.AntiAlias
            DrawItems(g)
            DrawSelection(g)
            Using pen As New Pen(Color.Gray) With {.DashStyle = DashStyle.Dot}
                Select Case m_Drag
                    Case Drag.NewLink, Drag.LinkOrg, Drag.LinkDst
                        Dim from As PointF = If(m_Drag = Drag.LinkOrg, m_DragLink.Dst.Center, If(m_Drag = Drag.LinkDst, m_DragLink.Org.Center, m_DragNode.Center))
                        g.DrawLine(pen, from, m_DragLast)
                    Case Drag.Frame
                        Dim r As RectangleF = Frame()
                        g.DrawRectangle(pen, r.X, r.Y, r.Width, r.Height)
                End Select
            End Using
        End Sub

        Private Shared Sub DrawGrid(ByVal g As Graphics, ByVal grid As Grid, ByVal view As RectangleF)
            Dim sx As Integer = Math.Max(grid.Size.Width, 2), sy As Integer = Math.Max(grid.Size.Height, 2)
            Dim x0 As Single = CSng(Math.Floor(view.Left / sx) * sx), y0 As Single = CSng(Math.Floor(view.Top / sy) * sy)
            Using pen As New Pen(grid.Color), brush As New SolidBrush(grid.Color)
                If grid.Style = GridStyle.Lines Then
                    For x As Single = x0 To view.Right Step sx
                        g.DrawLine(pen, x, view.Top, x, view.Bottom)
                    Next
                    For y As Single = y0 To view.Bottom Step sy
                        g.DrawLine(pen, view.Left, y, view.Right, y)
                    Next
                Else
                    For x As Single = x0 To view.Right Step sx
                        For y As Single = y0 To view.Bottom Step sy
                            g.FillRectangle(brush, x, y, 1, 1)
                        Next
                    Next
                End If
            End Using
        End Sub

        ''' <summary>Draws every item that is not hidden, in drawing order; printing uses it too.</summary>
        Friend Sub DrawItems(ByVal g As Graphics)
            For Each itm As Item In Layers
                If itm.Hidden Then Continue For
                If TypeOf itm Is Node Then DrawNode(g, CType(itm, Node)) Else DrawLink(g, CType(itm, Link))
            Next
        End Sub

        Private Shared Function MakePen(ByVal itm As Item) As Pen
            Dim pen As New Pen(itm.DrawColor, itm.DrawWidth)
            If itm.DashStyle <> DashStyle.Custom Then pen.DashStyle = itm.DashStyle
            Return pen
        End Function

        Private Shared Function Outline(ByVal nd As Node, ByVal r As RectangleF) As GraphicsPath
            Dim path As New GraphicsPath
            Select Case nd.Shape.Style
                Case ShapeStyle.NoShape
                Case ShapeStyle.HalfEllipse
                    Dim d As Single = Math.Max(2, Math.Min(r.Width, r.Height) / 2)
                    path.AddArc(r.X, r.Y, d, d, 180, 90)
                    path.AddArc(r.Right - d, r.Y, d, d, 270, 90)
                    path.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
                    path.AddArc(r.X, r.Bottom - d, d, d, 90, 90)
                    path.CloseFigure()
                Case ShapeStyle.TriangleTop
                    path.AddPolygon(New PointF() {New PointF(r.X + r.Width / 2, r.Y), New PointF(r.Right, r.Bottom), New PointF(r.X, r.Bottom)})
                ' Each shape style not named above, an ellipse or a diamond for one, is drawn as a
                ' plain rectangle in this stub, unlike AddFlow, which draws each style's own
                ' outline.
                Case Else
                    path.AddRectangle(r)
            End Select
            Return path
        End Function

        Private Sub DrawNode(ByVal g As Graphics, ByVal nd As Node)
            Dim r As RectangleF = nd.Rect
            Using path As GraphicsPath = Outline(nd, r)
                ' Every other shadow style draws no shadow at all in this stub, unlike AddFlow,
                ' which offsets the shadow toward the corner its style names.
                If nd.Shadow.Style = ShadowStyle.RightBottom Then
                    Using shadow As GraphicsPath = Outline(nd, New RectangleF(r.X + 4, r.Y + 4, r.Width, r.Height)), brush As New SolidBrush(nd.Shadow.Color)
                        g.FillPath(brush, shadow)
                    End Using
                End If
                Using brush As New SolidBrush(nd.FillColor), pen As Pen = MakePen(nd)
                    g.FillPath(brush, path)
                    g.DrawPath(pen, path)
                End Using
            End Using
            ' No picture is drawn for a node here, whatever its ImageIndex, unlike AddFlow, which
            ' draws the image from its image list inside the node.
            If nd.InteriorIndex < 0 OrElse nd.InteriorIndex >= Interiors.Count Then
                DrawText(g, nd.Text, nd.Font, nd.TextColor, r, nd.Alignment)
                Return
            End If
            ' The text's parts, separated by a blank line, fill the interior's bands from the top;
            ' each band but the last is as high as its text.
            Dim areas As Interior = Interiors(nd.InteriorIndex)
            Dim parts As String() = nd.Text.Split(New String() {vbCrLf & vbCrLf}, StringSplitOptions.None)
            Dim top As Single = r.Y
            For i As Integer = 0 To areas.Count - 1
                Dim part As String = If(i < parts.Length, parts(i), "")
                Dim h As Single = r.Bottom - top
                If i < areas.Count - 1 Then h = Math.Min(h, g.MeasureString(If(part = "", " ", part), nd.Font, New SizeF(r.Width - 2 * TextInset(areas(i).Alignment), r.Height)).Height + 6)
                DrawText(g, part, nd.Font, areas(i).TextColor, New RectangleF(r.X, top, r.Width, h), areas(i).Alignment)
                top += h
                If areas(i).Line AndAlso i < areas.Count - 1 Then
                    Using pen As Pen = MakePen(nd)
                        g.DrawLine(pen, r.X, top, r.Right, top)
                    End Using
                End If
            Next
        End Sub

        Private Shared Sub DrawText(ByVal g As Graphics, ByVal text As String, ByVal font As Font, ByVal color As Color, ByVal r As RectangleF, ByVal alignment As Alignment)
            If text = "" Then Return
            Using format As New StringFormat, brush As New SolidBrush(color)
                format.Alignment = StringAlignment.Center
                format.LineAlignment = If(alignment = Alignment.Middle, StringAlignment.Center, StringAlignment.Near)
                r.Inflate(-TextInset(alignment), -TextInset(alignment))
                g.DrawString(text, font, brush, r, format)
            End Using
        End Sub

        ''' <summary>How far inside its area on each side a text is drawn, and so measured.</summary>
        Private Shared Function TextInset(ByVal alignment As Alignment) As Single
            Return If(alignment = Alignment.SoftlyInside, 3, 0)
        End Function

        Private Shared Sub DrawLink(ByVal g As Graphics, ByVal lnk As Link)
            Dim p As PointF() = lnk.Points
            Using pen As Pen = MakePen(lnk), brush As New SolidBrush(lnk.DrawColor)
                g.DrawLine(pen, p(0), p(1))
                Dim dx As Double = p(1).X - p(0).X, dy As Double = p(1).Y - p(0).Y
                Dim length As Double = Math.Sqrt(dx * dx + dy * dy)
                If length < 1 Then Return
                dx /= length : dy /= length
                ' Only the destination head is drawn, always this same small head and on every
                ' link, whatever its arrow style; AddFlow also draws the origin arrow, leaves out
                ' a head whose style is none, and shapes and sizes each head from its arrow
                ' settings.
                Dim head As PointF() = {p(1),
                    New PointF(CSng(p(1).X - 10 * dx - 4 * dy), CSng(p(1).Y - 10 * dy + 4 * dx)),
                    New PointF(CSng(p(1).X - 10 * dx + 4 * dy), CSng(p(1).Y - 10 * dy - 4 * dx))}
                If lnk.ArrowDst.Filled Then
                    g.FillPolygon(brush, head)
                Else
                    g.DrawLines(pen, {head(1), head(0), head(2)})
                End If
            End Using
        End Sub

        Private Sub DrawSelection(ByVal g As Graphics)
            For Each itm As Item In Selection
                If itm.Hidden Then Continue For
                For Each h As RectangleF In Grips(itm)
                    g.FillRectangle(Brushes.Black, h)
                Next
            Next
        End Sub

        ''' <summary>The grips of a selected item: a node's corners, a link's two ends.</summary>
        Private Shared Function Grips(ByVal itm As Item) As List(Of RectangleF)
            Dim points As New List(Of PointF)
            Dim nd As Node = TryCast(itm, Node)
            If nd Is Nothing Then
                points.AddRange(CType(itm, Link).Points)
            Else
                Dim r As RectangleF = nd.Rect
                points.AddRange({r.Location, New PointF(r.Right, r.Y), New PointF(r.Right, r.Bottom), New PointF(r.X, r.Bottom)})
            End If
            Return points.ConvertAll(Function(p) New RectangleF(p.X - HandleSize / 2, p.Y - HandleSize / 2, HandleSize, HandleSize))
        End Function

#End Region

#Region " Mouse "

        Private Function ToModel(ByVal p As Point) As PointF
            Return New PointF((p.X - AutoScrollPosition.X) / m_Zoom.X, (p.Y - AutoScrollPosition.Y) / m_Zoom.Y)
        End Function

        ''' <summary>The topmost selectable item under the point; a hidden node can be hit, a hidden link not.</summary>
        Private Function HitTest(ByVal p As PointF) As Item
            For i As Integer = Layers.Count - 1 To 0 Step -1
                Dim itm As Item = Layers(i)
                If (itm.Hidden AndAlso TypeOf itm Is Link) OrElse Not itm.Selectable Then Continue For
                Dim nd As Node = TryCast(itm, Node)
                If nd IsNot Nothing Then
                    If nd.Rect.Contains(p) Then Return nd
                ElseIf Distance(p, CType(itm, Link).Points) <= 4 + itm.DrawWidth Then
                    Return itm
                End If
            Next
            Return Nothing
        End Function

        Private Function NodeAt(ByVal p As PointF) As Node
            Return TryCast(HitTest(p), Node)
        End Function

        Private Shared Function Distance(ByVal p As PointF, ByVal seg As PointF()) As Double
            Dim dx As Double = seg(1).X - seg(0).X, dy As Double = seg(1).Y - seg(0).Y
            Dim t As Double = 0
            If dx <> 0 OrElse dy <> 0 Then t = Math.Max(0, Math.Min(1, ((p.X - seg(0).X) * dx + (p.Y - seg(0).Y) * dy) / (dx * dx + dy * dy)))
            Dim x As Double = seg(0).X + t * dx - p.X, y As Double = seg(0).Y + t * dy - p.Y
            Return Math.Sqrt(x * x + y * y)
        End Function

        Private Function Frame() As RectangleF
            Return RectangleF.FromLTRB(Math.Min(m_DragStart.X, m_DragLast.X), Math.Min(m_DragStart.Y, m_DragLast.Y),
                                       Math.Max(m_DragStart.X, m_DragLast.X), Math.Max(m_DragStart.Y, m_DragLast.Y))
        End Function

        ''' <summary>A click selects what lies under it before the MouseDown event is raised.</summary>
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            EndEdit(True)
            Focus()
            Dim p As PointF = ToModel(e.Location)
            m_DragStart = p
            m_DragLast = p
            m_Moved = False
            m_Drag = Drag.None
            Dim hit As Item = HitTest(p)
            If e.Button = MouseButtons.Left AndAlso StartGrip(p) Then
            ElseIf e.Button = MouseButtons.Left AndAlso (MouseAction = MouseAction.Select OrElse MouseAction = MouseAction.ZoomCrop) Then
                m_Drag = Drag.Frame
            Else
                If hit Is Nothing Then
                    SelectedItem = Nothing
                ElseIf hit.Selected Then
                    m_SelectedItem = hit
                Else
                    SelectedItem = hit
                End If
                RaiseEvent AfterSelect(Me, EventArgs.Empty)
                If e.Button = MouseButtons.Left Then
                    If hit Is Nothing Then
                        m_Drag = If(CanDrawNode, Drag.AddNode, Drag.Frame)
                    ElseIf CanDrawLink AndAlso TypeOf hit Is Node AndAlso CType(hit, Node).OutLinkable Then
                        m_Drag = Drag.NewLink
                        m_DragNode = CType(hit, Node)
                    Else
                        m_Drag = Drag.Move
                    End If
                End If
            End If
            If m_Drag <> Drag.None Then Capture = True
            MyBase.OnMouseDown(e)
        End Sub

        ''' <summary>Starts a resize from a corner of a selected node, or moves an end of a selected link.</summary>
        Private Function StartGrip(ByVal p As PointF) As Boolean
            For Each itm As Item In Selection
                If itm.Hidden Then Continue For
                Dim corners As List(Of RectangleF) = Grips(itm)
                For i As Integer = 0 To corners.Count - 1
                    Dim r As RectangleF = corners(i)
                    r.Inflate(2, 2)
                    If Not r.Contains(p) Then Continue For
                    If TypeOf itm Is Link Then
                        m_DragLink = CType(itm, Link)
                        m_Drag = If(i = 0, Drag.LinkOrg, Drag.LinkDst)
                        Return True
                    End If
                    Dim nd As Node = CType(itm, Node)
                    If CanSizeNode AndAlso (nd.XSizeable OrElse nd.YSizeable) Then
                        m_DragNode = nd
                        m_Corner = i
                        m_Drag = Drag.Resize
                        Return True
                    End If
                Next
            Next
            Return False
        End Function

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If m_Drag = Drag.None Then Return
            Dim p As PointF = ToModel(e.Location)
            Dim dx As Single = p.X - m_DragLast.X, dy As Single = p.Y - m_DragLast.Y
            If Math.Abs(p.X - m_DragStart.X) + Math.Abs(p.Y - m_DragStart.Y) > 2 Then m_Moved = True
            Select Case m_Drag
                Case Drag.Move
                    MoveSelection(dx, dy)
                Case Drag.Resize
                    Dim r As RectangleF = m_DragNode.Rect
                    Dim left As Single = r.Left, top As Single = r.Top, right As Single = r.Right, bottom As Single = r.Bottom
                    If m_DragNode.XSizeable Then
                        If m_Corner = 0 OrElse m_Corner = 3 Then left = Math.Min(p.X, right - 1) Else right = Math.Max(p.X, left + 1)
                    End If
                    If m_DragNode.YSizeable Then
                        If m_Corner < 2 Then top = Math.Min(p.Y, bottom - 1) Else bottom = Math.Max(p.Y, top + 1)
                    End If
                    m_DragNode.Rect = RectangleF.FromLTRB(left, top, right, bottom)
            End Select
            m_DragLast = p
            Invalidate()
        End Sub

        ''' <summary>Moves the selected nodes; the labels of links whose middle moves go along.</summary>
        Private Sub MoveSelection(ByVal dx As Single, ByVal dy As Single)
            Dim links As New List(Of Link), middles As New List(Of PointF)
            For Each itm As Item In ItemList
                If TypeOf itm Is Link Then
                    links.Add(CType(itm, Link))
                    middles.Add(CType(itm, Link).Middle)
                End If
            Next
            For Each itm As Item In Selection
                If TypeOf itm Is Node Then CType(itm, Node).Location = New PointF(CType(itm, Node).Location.X + dx, CType(itm, Node).Location.Y + dy)
            Next
            For i As Integer = 0 To links.Count - 1
                Dim m As PointF = links(i).Middle
                For Each child As Node In links(i).Children
                    If Not child.Selected Then child.Location = New PointF(child.Location.X + m.X - middles(i).X, child.Location.Y + m.Y - middles(i).Y)
                Next
            Next
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            Dim p As PointF = ToModel(e.Location)
            Dim kind As Drag = m_Drag
            m_Drag = Drag.None
            Capture = False
            Invalidate()
            Select Case kind
                Case Drag.Move
                    If m_Moved Then RaiseEvent AfterMove(Me, EventArgs.Empty)
                Case Drag.Resize
                    If m_Moved Then RaiseEvent AfterResize(Me, EventArgs.Empty)
                Case Drag.NewLink
                    AddLinkTo(m_DragNode, NodeAt(p))
                Case Drag.LinkOrg, Drag.LinkDst
                    ChangeEnd(kind = Drag.LinkOrg, NodeAt(p))
                Case Drag.Frame
                    If m_Moved Then FrameDone(Frame())
                Case Drag.AddNode
                    Dim args As New BeforeAddNodeEventArgs(Point.Round(p))
                    RaiseEvent BeforeAddNode(Me, args)
                    If Not args.Cancel.Cancel Then
                        SelectedItem = Nodes.Add(p.X, p.Y, 64, 48)
                    End If
            End Select
            MyBase.OnMouseUp(e)
        End Sub

        Private Sub AddLinkTo(ByVal org As Node, ByVal dst As Node)
            If dst Is Nothing OrElse Not dst.InLinkable Then Return
            If dst Is org AndAlso Not CanReflexLink Then Return
            If Not CanMultiLink AndAlso org.OutLinks.Exists(Function(l) l.Dst Is dst) Then Return
            Dim args As New BeforeAddLinkEventArgs(org, dst)
            RaiseEvent BeforeAddLink(Me, args)
            If Not args.Cancel.Cancel Then SelectedItem = CreateLink(org, dst)
        End Sub

        Private Sub ChangeEnd(ByVal isOrg As Boolean, ByVal target As Node)
            Dim lnk As Link = m_DragLink
            If target Is Nothing Then Return
            If target Is If(isOrg, lnk.Org, lnk.Dst) Then Return
            If target Is If(isOrg, lnk.Dst, lnk.Org) AndAlso Not CanReflexLink Then Return
            If isOrg Then
                If Not target.OutLinkable Then Return
                Dim args As New BeforeChangeOrgEventArgs(lnk, target)
                RaiseEvent BeforeChangeOrg(Me, args)
                If Not args.Cancel.Cancel Then lnk.Org = target
            Else
                If Not target.InLinkable Then Return
                Dim args As New BeforeChangeDstEventArgs(lnk, target)
                RaiseEvent BeforeChangeDst(Me, args)
                If Not args.Cancel.Cancel Then lnk.Dst = target
            End If
        End Sub

        ''' <summary>In ZoomCrop mode the frame fills the canvas; otherwise it selects what it covers.</summary>
        Private Sub FrameDone(ByVal r As RectangleF)
            If MouseAction = MouseAction.ZoomCrop Then
                If r.Width < 4 OrElse r.Height < 4 Then Return
                Dim z As Single = Math.Min(ClientSize.Width / r.Width, ClientSize.Height / r.Height)
                Zoom = New Zoom(z, z)
                AutoScrollPosition = New Point(CInt(r.X * z), CInt(r.Y * z))
                Return
            End If
            SelectedItem = Nothing
            For Each itm As Item In ItemList
                Dim nd As Node = TryCast(itm, Node)
                Dim inside As Boolean
                If nd IsNot Nothing Then
                    inside = r.Contains(nd.Rect)
                Else
                    inside = r.Contains(CType(itm, Link).Points(0)) AndAlso r.Contains(CType(itm, Link).Points(1))
                End If
                If inside AndAlso Not itm.Hidden Then itm.Selected = True
            Next
            RaiseEvent AfterSelect(Me, EventArgs.Empty)
        End Sub

        ''' <summary>A double-click on a node whose LabelEdit is set edits its text in place.</summary>
        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            Dim nd As Node = TryCast(m_SelectedItem, Node)
            If nd IsNot Nothing AndAlso nd.LabelEdit Then
                m_Editor = New TextBox With {.Multiline = True, .Text = nd.Text, .Font = nd.Font, .Tag = nd,
                    .Bounds = Rectangle.Round(New RectangleF(nd.Rect.X * m_Zoom.X + AutoScrollPosition.X, nd.Rect.Y * m_Zoom.Y + AutoScrollPosition.Y, nd.Rect.Width * m_Zoom.X, nd.Rect.Height * m_Zoom.Y))}
                AddHandler m_Editor.Leave, Sub() EndEdit(True)
                AddHandler m_Editor.KeyDown, AddressOf EditorKeyDown
                Controls.Add(m_Editor)
                m_Editor.Focus()
                m_Editor.SelectAll()
            End If
            MyBase.OnDoubleClick(e)
        End Sub

        Private Sub EditorKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.Escape Then EndEdit(False)
            If e.KeyCode = Keys.Enter AndAlso Not e.Shift Then
                e.SuppressKeyPress = True
                EndEdit(True)
            End If
        End Sub

        Private Sub EndEdit(ByVal keep As Boolean)
            Dim editor As TextBox = m_Editor
            If editor Is Nothing Then Return
            m_Editor = Nothing
            If keep Then CType(editor.Tag, Node).Text = editor.Text
            Controls.Remove(editor)
            editor.Dispose()
        End Sub

        Protected Overrides Sub OnScroll(ByVal se As ScrollEventArgs)
            MyBase.OnScroll(se)
            Invalidate()
        End Sub

#End Region

    End Class

End Namespace
