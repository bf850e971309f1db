' Stand-in for the diagram library's XML serializer (namespace Lassalle.XMLFlow) that no registry
' serves: it writes every node and link of a canvas with the properties Tallerex sets, and reads them back.
Imports System.Drawing.Drawing2D
Imports System.Globalization
Imports System.Xml
Imports Lassalle.Flow

Namespace Lassalle.XMLFlow

    Public Class Serial

        ''' <summary>Writes the items in drawing order; a link names its labels in the order they were attached.</summary>
        Public Shared Sub FlowToXML(ByVal writer As XmlTextWriter, ByVal flow As AddFlow)
            writer.Formatting = Formatting.Indented
            writer.WriteStartDocument()
            writer.WriteStartElement("AddFlow")
            Dim ids As List(Of Item) = flow.Items
            For Each itm As Item In ids
                Dim nd As Node = TryCast(itm, Node)
                writer.WriteStartElement(If(nd Is Nothing, "Link", "Node"))
                If nd IsNot Nothing Then
                    Write(writer, "Rect", String.Join(" ", Number(nd.Rect.X), Number(nd.Rect.Y), Number(nd.Rect.Width), Number(nd.Rect.Height)))
                    Write(writer, "Shape", CInt(nd.Shape.Style))
                    Write(writer, "FillColor", ColorText(nd.FillColor))
                    Write(writer, "ShadowStyle", CInt(nd.Shadow.Style))
                    Write(writer, "ShadowColor", ColorText(nd.Shadow.Color))
                    Write(writer, "Alignment", CInt(nd.Alignment))
                    Write(writer, "InLinkable", nd.InLinkable)
                    Write(writer, "OutLinkable", nd.OutLinkable)
                    Write(writer, "LabelEdit", nd.LabelEdit)
                    Write(writer, "XSizeable", nd.XSizeable)
                    Write(writer, "YSizeable", nd.YSizeable)
                    Write(writer, "ImageIndex", nd.ImageIndex)
                    Write(writer, "InteriorIndex", nd.InteriorIndex)
                    Write(writer, "AttachmentStyle", CInt(nd.AttachmentStyle))
                Else
                    Dim lnk As Link = CType(itm, Link)
                    Write(writer, "Org", ids.IndexOf(lnk.Org))
                    Write(writer, "Dst", ids.IndexOf(lnk.Dst))
                    Write(writer, "Children", String.Join(" ", lnk.Children.ConvertAll(Function(c) ids.IndexOf(c).ToString(CultureInfo.InvariantCulture))))
                    Write(writer, "Jump", CInt(lnk.Jump))
                    Write(writer, "RoundedCorner", lnk.Line.RoundedCorner)
                    Write(writer, "OrthogonalDynamic", lnk.Line.OrthogonalDynamic)
                    Write(writer, "ArrowDstFilled", lnk.ArrowDst.Filled)
                End If
                Write(writer, "DrawColor", ColorText(itm.DrawColor))
                Write(writer, "TextColor", ColorText(itm.TextColor))
                Write(writer, "DrawWidth", itm.DrawWidth)
                Write(writer, "DashStyle", CInt(itm.DashStyle))
                Write(writer, "FontName", itm.Font.Name)
                Write(writer, "FontSize", Number(itm.Font.Size))
                Write(writer, "FontStyle", CInt(itm.Font.Style))
                Write(writer, "Hidden", itm.Hidden)
                Write(writer, "Selectable", itm.Selectable)
                Write(writer, "ZOrder", itm.ZOrder)
                writer.WriteElementString("Text", itm.Text)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
            writer.WriteEndDocument()
            writer.Flush()
        End Sub

        ''' <summary>Adds the file's items to the canvas in their order, joins links to their nodes and labels.</summary>
        Public Shared Sub XMLToFlow(ByVal reader As XmlTextReader, ByVal flow As AddFlow)
            Dim doc As New XmlDocument
            doc.Load(reader)
            Dim elements As New List(Of XmlElement)
            For Each child As XmlNode In doc.DocumentElement.ChildNodes
                If TypeOf child Is XmlElement Then elements.Add(CType(child, XmlElement))
            Next
            Dim items As New List(Of Item)
            For Each el As XmlElement In elements
                Dim itm As Item
                If el.Name = "Node" Then
                    Dim nd As New Node
                    Dim r As String() = el.GetAttribute("Rect").Split(" "c)
                    nd.Rect = New RectangleF(Number(r(0)), Number(r(1)), Number(r(2)), Number(r(3)))
                    nd.Shape.Style = CType(Int(el, "Shape"), ShapeStyle)
                    nd.FillColor = ColorOf(el, "FillColor")
                    nd.Shadow.Style = CType(Int(el, "ShadowStyle"), ShadowStyle)
                    nd.Shadow.Color = ColorOf(el, "ShadowColor")
                    nd.Alignment = CType(Int(el, "Alignment"), Alignment)
                    nd.InLinkable = Bool(el, "InLinkable")
                    nd.OutLinkable = Bool(el, "OutLinkable")
                    nd.LabelEdit = Bool(el, "LabelEdit")
                    nd.XSizeable = Bool(el, "XSizeable")
                    nd.YSizeable = Bool(el, "YSizeable")
                    nd.ImageIndex = Int(el, "ImageIndex")
                    nd.InteriorIndex = Int(el, "InteriorIndex")
                    nd.AttachmentStyle = CType(Int(el, "AttachmentStyle"), AttachmentStyle)
                    itm = nd
                Else
                    Dim lnk As New Link
                    lnk.Jump = CType(Int(el, "Jump"), Jump)
                    lnk.Line.RoundedCorner = Bool(el, "RoundedCorner")
                    lnk.Line.OrthogonalDynamic = Bool(el, "OrthogonalDynamic")
                    lnk.ArrowDst.Filled = Bool(el, "ArrowDstFilled")
                    itm = lnk
                End If
                itm.DrawColor = ColorOf(el, "DrawColor")
                itm.TextColor = ColorOf(el, "TextColor")
                itm.DrawWidth = Int(el, "DrawWidth")
                itm.DashStyle = CType(Int(el, "DashStyle"), DashStyle)
                itm.Font = New Font(el.GetAttribute("FontName"), Number(el.GetAttribute("FontSize")), CType(Int(el, "FontStyle"), FontStyle))
                itm.Hidden = Bool(el, "Hidden")
                itm.Selectable = Bool(el, "Selectable")
                itm.Text = el.Item("Text").InnerText
                items.Add(itm)
            Next
            For i As Integer = 0 To items.Count - 1
                Dim lnk As Link = TryCast(items(i), Link)
                If lnk Is Nothing Then Continue For
                lnk.Org = CType(items(Int(elements(i), "Org")), Node)
                lnk.Dst = CType(items(Int(elements(i), "Dst")), Node)
                For Each id As String In elements(i).GetAttribute("Children").Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                    CType(items(CInt(id)), Node).Parent = lnk
                Next
            Next
            For Each itm As Item In items
                flow.AddItem(itm)
            Next
            Dim layers As New List(Of Item)(items)
            layers.Sort(Function(a, b) Int(elements(items.IndexOf(a)), "ZOrder").CompareTo(Int(elements(items.IndexOf(b)), "ZOrder")))
            flow.Layers.RemoveRange(flow.Layers.Count - layers.Count, layers.Count)
            flow.Layers.AddRange(layers)
        End Sub

        Private Shared Sub Write(ByVal writer As XmlTextWriter, ByVal name As String, ByVal value As Object)
            writer.WriteAttributeString(name, Convert.ToString(value, CultureInfo.InvariantCulture))
        End Sub

        Private Shared Function Number(ByVal value As Single) As String
            Return value.ToString("R", CultureInfo.InvariantCulture)
        End Function

        Private Shared Function Number(ByVal text As String) As Single
            Return Single.Parse(text, CultureInfo.InvariantCulture)
        End Function

        Private Shared Function Int(ByVal el As XmlElement, ByVal name As String) As Integer
            Return Integer.Parse(el.GetAttribute(name), CultureInfo.InvariantCulture)
        End Function

        Private Shared Function Bool(ByVal el As XmlElement, ByVal name As String) As Boolean
            Return Boolean.Parse(el.GetAttribute(name))
        End Function

        Private Shared Function ColorText(ByVal c As Color) As String
            Return If(c.IsEmpty, "Empty", c.ToArgb().ToString(CultureInfo.InvariantCulture))
        End Function

        Private Shared Function ColorOf(ByVal el As XmlElement, ByVal name As String) As Color
            Dim text As String = el.GetAttribute(name)
            Return If(text = "Empty", Color.Empty, Color.FromArgb(Integer.Parse(text, CultureInfo.InvariantCulture)))
        End Function
    End Class

End Namespace
