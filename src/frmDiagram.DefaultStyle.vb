' Resets the look of every selected, selectable item on the AddFlow1 diagram to fixed defaults.
' Nodes are matched by shape, and for half ellipses also by DiaType, XSizeable and ImageIndex.
' Links are matched by DiaType alone. Each matching block first writes its defaults into the
' form-level style fields and then copies those fields onto the item, so the fields act as shared
' staging state. Some blocks also push the text colour into fixed entries of AddFlow1.Interiors.
' Items that match no block keep their current look.
Option Strict Off
Option Explicit On

Imports System.Drawing
Imports System.Drawing.Brushes
Imports System.Drawing.Drawing2D
Imports Lassalle.Flow
Imports Lassalle.PrnFlow
Imports System.Math
Imports System.Int32
Imports System.Array
Imports System.String
Imports VB = Microsoft.VisualBasic
Imports System.ComponentModel.Component
Imports System.Windows.Forms.Control
Imports Lassalle.XMLFlow

Partial Public Class frmDiagram
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets every selected, selectable shape and connector to a fixed default look chosen by its
    ''' shape and by DiaType. The values are written to the form-level fields dashstyle, drawwidth,
    ''' fillcolor, textcolor, fontname, bold and the rest before being applied, so after this runs
    ''' those fields hold the defaults of the last item styled. Any code that reads them as the
    ''' current user choice sees these values instead.
    ''' </summary>
    Sub ResetDefaultStyle()
        Dim s As String = ""
        ' Item walks the selection. Node and Link hold the current item cast to its concrete type,
        ' so the node and link blocks can reach shape-specific and link-specific members.
        Dim Item As Item
        Dim Link As Link
        Dim Node As Node
        Dim s2 As String = ""

        ' With an empty selection the loop body never runs, so no item changes and the style
        ' fields keep whatever values they held before.
        For Each Item In AddFlow1.SelectedItems
            ' Selected items that are not Selectable are skipped here and in the link branch
            ' below, so a selection can include items that this method leaves untouched.
            If Item.Selectable And TypeOf Item Is Node Then
                ' The cast cannot fail, because the TypeOf test on the line above already matched
                ' Node.
                Node = CType(Item, Node)
                ' The three node blocks are separate Ifs, not ElseIf, but at most one can match a
                ' node. A Rectangle is not a HalfEllipse, and the two HalfEllipse blocks need
                ' different DiaType values. And is used rather than AndAlso, so every operand is
                ' evaluated even when an earlier one is False.
                If Node.Shape.Style = ShapeStyle.HalfEllipse And (DiaType = "cd" Or DiaType = "fd") And Node.XSizeable = True And Node.ImageIndex > -5 Then
                    ' shadowstyle is RightBottom in this block and None in the other two, so entities in
                    ' fd and cd diagrams are the only nodes here given a shadow.
                    dashstyle = Drawing2D.DashStyle.Solid : drawwidth = 1 : shadowstyle = Lassalle.Flow.ShadowStyle.RightBottom : fillcolor = -2894893
                    ' drawcolor, textcolor and shadowcolor are packed ARGB integers. All three
                    ' node blocks use the same values for them, so only fillcolor and shadowstyle
                    ' differ between the blocks.
                    drawcolor = -16777216 : textcolor = -16777216 : shadowcolor = -8355712
                    ' The font name and size set here feed the New Font calls below. Every node
                    ' block and every link block uses the same name and size.
                    fontname = "Arial" : fontsize = 9
                    ' All four flags are set to False just before the font lines. As a result, of
                    ' the sixteen font Ifs in this block, only the FontStyle.Regular one can
                    ' match.
                    bold = False : italic = False : strikeout = False : underline = False
                    ' The fields are converted with CInt before assignment. With Option Strict
                    ' Off, a field of another numeric type still converts, so DashStyle.Solid
                    ' arrives as its integer value 0 and drawwidth 1 arrives as 1.
                    Node.DashStyle = CInt(dashstyle) : Node.DrawWidth = CInt(drawwidth)
                    ' shadowstyle is converted back to the ShadowStyle enum. Whatever numeric
                    ' value the field holds must therefore be a valid ShadowStyle member for the
                    ' result to make sense.
                    Node.Shadow.Style = CType(shadowstyle, ShadowStyle)
                    ' Color.FromArgb with one Int32 reads alpha from the top byte and red, green
                    ' and blue from the lower three. The negative literals carry a nonzero alpha
                    ' in that top byte.
                    Node.FillColor = Color.FromArgb(CInt(fillcolor))
                    Node.DrawColor = Color.FromArgb(CInt(drawcolor))
                    Node.TextColor = Color.FromArgb(CInt(textcolor))
                    ' Fixed template entries 0 and 1 of Interiors group 0 get the same text colour
                    ' as the node. This indexing assumes group 0 exists and has at least two
                    ' entries.
                    AddFlow1.Interiors.Item(0).Item(0).TextColor = Color.FromArgb(CInt(textcolor))
                    AddFlow1.Interiors.Item(0).Item(1).TextColor = Color.FromArgb(CInt(textcolor))
                    ' The shadow colour is applied after the template updates, but it is
                    ' independent of them. Only the shadow style set above differs between the
                    ' node blocks.
                    Node.Shadow.Color = Color.FromArgb(CInt(shadowcolor))
                    ' The sixteen lines below cover each combination of the four flags exactly
                    ' once, so exactly one of them assigns a font. For example, bold True and
                    ' italic True with the other two False matches only the Bold Or Italic line.
                    If bold = False And italic = False And strikeout = False And underline = False Then Node.Font = New Font(fontname, fontsize, FontStyle.Regular)
                    If bold = True And italic = False And strikeout = False And underline = False Then Node.Font = New Font(fontname, fontsize, FontStyle.Bold)
                    If bold = False And italic = True And strikeout = False And underline = False Then Node.Font = New Font(fontname, fontsize, FontStyle.Italic)
                    If bold = False And italic = False And strikeout = True And underline = False Then Node.Font = New Font(fontname, fontsize, FontStyle.Strikeout)
                    If bold = False And italic = False And strikeout = False And underline = True Then Node.Font = New Font(fontname, fontsize, FontStyle.Underline)
                    If bold = True And italic = True And strikeout = False And underline = False Then Node.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic)
                    If bold = True And italic = False And strikeout = True And underline = False Then Node.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Strikeout)
                    If bold = True And italic = False And strikeout = False And underline = True Then Node.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Underline)
                    If bold = False And italic = True And strikeout = True And underline = False Then Node.Font = New Font(fontname, fontsize, FontStyle.Italic Or FontStyle.Strikeout)
                    If bold = False And italic = True And strikeout = False And underline = True Then Node.Font = New Font(fontname, fontsize, FontStyle.Italic Or FontStyle.Underline)
                    If bold = False And italic = False And strikeout = True And underline = True Then Node.Font = New Font(fontname, fontsize, FontStyle.Underline Or FontStyle.Strikeout)
                    If bold = True And italic = True And strikeout = True And underline = False Then Node.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Strikeout)
                    If bold = True And italic = True And strikeout = False And underline = True Then Node.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                    If bold = True And italic = False And strikeout = True And underline = True Then Node.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Underline Or FontStyle.Strikeout)
                    If bold = False And italic = True And strikeout = True And underline = True Then Node.Font = New Font(fontname, fontsize, FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)
                    ' This line is the single case with all four flags True. It combines every
                    ' FontStyle bit, Bold, Italic, Underline and Strikeout, with Or.
                    If bold = True And italic = True And strikeout = True And underline = True Then Node.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)
                End If
                ' Rectangles are reset whatever DiaType is, unlike the two HalfEllipse blocks,
                ' which depend on the diagram type.
                If Node.Shape.Style = ShapeStyle.Rectangle Then
                    ' Rectangles use the same pen, text and shadow values as the other node
                    ' blocks, but with their own fillcolor and no shadow.
                    dashstyle = Drawing2D.DashStyle.Solid : drawwidth = 1 : shadowstyle = Lassalle.Flow.ShadowStyle.None : fillcolor = -5570646
                    drawcolor = -16777216 : textcolor = -16777216 : shadowcolor = -8355712
                    fontname = "Arial" : fontsize = 9
                    bold = False : italic = False : strikeout = False : underline = False
                    ' The apply order matches the HalfEllipse block: pen first, then shadow style,
                    ' then the fill, draw and text colours, then the Interiors templates, shadow
                    ' colour and font.
                    Node.DashStyle = CInt(dashstyle) : Node.DrawWidth = CInt(drawwidth)
                    Node.Shadow.Style = CType(shadowstyle, ShadowStyle)
                    Node.FillColor = Color.FromArgb(CInt(fillcolor))
                    Node.DrawColor = Color.FromArgb(CInt(drawcolor))
                    Node.TextColor = Color.FromArgb(CInt(textcolor))
                    ' Rectangles share their templates across groups 1 and 2 of Interiors,
                    ' five entries in all, and each one gets the node's text colour.
                    AddFlow1.Interiors.Item(1).Item(0).TextColor = Color.FromArgb(CInt(textcolor))
                    AddFlow1.Interiors.Item(1).Item(1).TextColor = Color.FromArgb(CInt(textcolor))
                    AddFlow1.Interiors.Item(2).Item(0).TextColor = Color.FromArgb(CInt(textcolor))
                    AddFlow1.Interiors.Item(2).Item(1).TextColor = Color.FromArgb(CInt(textcolor))
                    AddFlow1.Interiors.Item(2).Item(2).TextColor = Color.FromArgb(CInt(textcolor))
                    ' The shadow colour is assigned here as well, even though this block sets the
                    ' shadow style to None.
                    Node.Shadow.Color = Color.FromArgb(CInt(shadowcolor))
                    ' As in the first block, the flags were just cleared, so only this Regular
                    ' line assigns a font. The other fifteen are evaluated and skipped.
                    If bold = False And italic = False And strikeout = False And underline = False Then Node.Font = New Font(fontname, fontsize, FontStyle.Regular)
                    If bold = True And italic = False And strikeout = False And underline = False Then Node.Font = New Font(fontname, fontsize, FontStyle.Bold)
                    If bold = False And italic = True And strikeout = False And underline = False Then Node.Font = New Font(fontname, fontsize, FontStyle.Italic)
                    If bold = False And italic = False And strikeout = True And underline = False Then Node.Font = New Font(fontname, fontsize, FontStyle.Strikeout)
                    If bold = False And italic = False And strikeout = False And underline = True Then Node.Font = New Font(fontname, fontsize, FontStyle.Underline)
                    If bold = True And italic = True And strikeout = False And underline = False Then Node.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic)
                    If bold = True And italic = False And strikeout = True And underline = False Then Node.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Strikeout)
                    If bold = True And italic = False And strikeout = False And underline = True Then Node.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Underline)
                    If bold = False And italic = True And strikeout = True And underline = False Then Node.Font = New Font(fontname, fontsize, FontStyle.Italic Or FontStyle.Strikeout)
                    If bold = False And italic = True And strikeout = False And underline = True Then Node.Font = New Font(fontname, fontsize, FontStyle.Italic Or FontStyle.Underline)
                    If bold = False And italic = False And strikeout = True And underline = True Then Node.Font = New Font(fontname, fontsize, FontStyle.Underline Or FontStyle.Strikeout)
                    If bold = True And italic = True And strikeout = True And underline = False Then Node.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Strikeout)
                    If bold = True And italic = True And strikeout = False And underline = True Then Node.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                    If bold = True And italic = False And strikeout = True And underline = True Then Node.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Underline Or FontStyle.Strikeout)
                    If bold = False And italic = True And strikeout = True And underline = True Then Node.Font = New Font(fontname, fontsize, FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)
                    If bold = True And italic = True And strikeout = True And underline = True Then Node.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)
                End If
                ' The same HalfEllipse test as the fd and cd block, but for sc diagrams. Only fillcolor
                ' and shadowstyle differ, and the templates updated are in group 3.
                If Node.Shape.Style = ShapeStyle.HalfEllipse And DiaType = "sc" And Node.XSizeable = True And Node.ImageIndex > -5 Then
                    ' The sc node defaults differ from the fd and cd ones only in fillcolor and in
                    ' having no shadow.
                    dashstyle = Drawing2D.DashStyle.Solid : drawwidth = 1 : shadowstyle = Lassalle.Flow.ShadowStyle.None : fillcolor = -5581313
                    drawcolor = -16777216 : textcolor = -16777216 : shadowcolor = -8355712
                    fontname = "Arial" : fontsize = 9
                    bold = False : italic = False : strikeout = False : underline = False
                    ' The staged fields are applied in the same order as in the other node blocks.
                    Node.DashStyle = CInt(dashstyle) : Node.DrawWidth = CInt(drawwidth)
                    Node.Shadow.Style = CType(shadowstyle, ShadowStyle)
                    Node.FillColor = Color.FromArgb(CInt(fillcolor))
                    Node.DrawColor = Color.FromArgb(CInt(drawcolor))
                    Node.TextColor = Color.FromArgb(CInt(textcolor))
                    ' Group 3 of Interiors holds the sc state templates, and its first two entries
                    ' are kept in step with the node's text colour.
                    AddFlow1.Interiors.Item(3).Item(0).TextColor = Color.FromArgb(CInt(textcolor))
                    AddFlow1.Interiors.Item(3).Item(1).TextColor = Color.FromArgb(CInt(textcolor))
                    ' The shadow colour is written after the group 3 template entries, matching
                    ' the order used by the other node blocks.
                    Node.Shadow.Color = Color.FromArgb(CInt(shadowcolor))
                    ' Only this Regular line can match, because all four flags were cleared a few
                    ' lines above.
                    If bold = False And italic = False And strikeout = False And underline = False Then Node.Font = New Font(fontname, fontsize, FontStyle.Regular)
                    If bold = True And italic = False And strikeout = False And underline = False Then Node.Font = New Font(fontname, fontsize, FontStyle.Bold)
                    If bold = False And italic = True And strikeout = False And underline = False Then Node.Font = New Font(fontname, fontsize, FontStyle.Italic)
                    If bold = False And italic = False And strikeout = True And underline = False Then Node.Font = New Font(fontname, fontsize, FontStyle.Strikeout)
                    If bold = False And italic = False And strikeout = False And underline = True Then Node.Font = New Font(fontname, fontsize, FontStyle.Underline)
                    If bold = True And italic = True And strikeout = False And underline = False Then Node.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic)
                    If bold = True And italic = False And strikeout = True And underline = False Then Node.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Strikeout)
                    If bold = True And italic = False And strikeout = False And underline = True Then Node.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Underline)
                    If bold = False And italic = True And strikeout = True And underline = False Then Node.Font = New Font(fontname, fontsize, FontStyle.Italic Or FontStyle.Strikeout)
                    If bold = False And italic = True And strikeout = False And underline = True Then Node.Font = New Font(fontname, fontsize, FontStyle.Italic Or FontStyle.Underline)
                    If bold = False And italic = False And strikeout = True And underline = True Then Node.Font = New Font(fontname, fontsize, FontStyle.Underline Or FontStyle.Strikeout)
                    If bold = True And italic = True And strikeout = True And underline = False Then Node.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Strikeout)
                    If bold = True And italic = True And strikeout = False And underline = True Then Node.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                    If bold = True And italic = False And strikeout = True And underline = True Then Node.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Underline Or FontStyle.Strikeout)
                    If bold = False And italic = True And strikeout = True And underline = True Then Node.Font = New Font(fontname, fontsize, FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)
                    ' This is the last of the sixteen combinations for sc nodes, with all four
                    ' style bits set.
                    If bold = True And italic = True And strikeout = True And underline = True Then Node.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)
                End If


            End If
            ' This is a separate If rather than an Else of the node test, so each item is tested
            ' against Link on its own. Items that are neither a Node nor a Link pass through the
            ' loop unchanged.
            If Item.Selectable And TypeOf Item Is Link Then
                ' The cast cannot fail, because TypeOf has just matched Link.
                Link = CType(Item, Link)
                ' Links in fd and cd diagrams get the same defaults. Links in any DiaType other
                ' than fd, cd or sc match neither this block nor the sc block, so they stay as
                ' they are.
                If DiaType = "fd" Or DiaType = "cd" Then
                    ' Only the link blocks write jump1 and roundedcorner, and only the node blocks
                    ' write shadowstyle, fillcolor and shadowcolor. After a mixed selection, such
                    ' as a rectangle followed by an sc link, fillcolor still holds the rectangle's
                    ' value while jump1 holds 2.
                    jump1 = 2 : roundedcorner = 1 : dashstyle = Drawing2D.DashStyle.Solid : drawwidth = 1
                    drawcolor = -16777216 : textcolor = -16777216
                    fontname = "Arial" : fontsize = 9
                    bold = False : italic = False : strikeout = False : underline = False
                    ' Val turns roundedcorner into a Double and CBool turns that into a Boolean. A
                    ' value of 1 gives 1.0 and then True, while 0 would give False.
                    Link.Jump = CInt(jump1) : Link.Line.RoundedCorner = CBool(Val(roundedcorner))
                    Link.DashStyle = CInt(dashstyle) : Link.DrawWidth = CInt(drawwidth)
                    ' Only the first child of the link gets the text colour. This assumes every fd
                    ' or cd link has at least one child.
                    Link.DrawColor = Color.FromArgb(CInt(drawcolor)) : Link.Children.Item(0).TextColor = Color.FromArgb(CInt(textcolor))

                    ' The link font goes on Children.Item(0) rather than on the link itself. As in
                    ' the node blocks, the flags were just cleared, so only this Regular line
                    ' assigns it.
                    If bold = False And italic = False And strikeout = False And underline = False Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Regular)
                    If bold = True And italic = False And strikeout = False And underline = False Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Bold)
                    If bold = False And italic = True And strikeout = False And underline = False Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Italic)
                    If bold = False And italic = False And strikeout = True And underline = False Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Strikeout)
                    If bold = False And italic = False And strikeout = False And underline = True Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Underline)
                    If bold = True And italic = True And strikeout = False And underline = False Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic)
                    If bold = True And italic = False And strikeout = True And underline = False Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Strikeout)
                    If bold = True And italic = False And strikeout = False And underline = True Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Underline)
                    If bold = False And italic = True And strikeout = True And underline = False Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Italic Or FontStyle.Strikeout)
                    If bold = False And italic = True And strikeout = False And underline = True Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Italic Or FontStyle.Underline)
                    If bold = False And italic = False And strikeout = True And underline = True Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Underline Or FontStyle.Strikeout)
                    If bold = True And italic = True And strikeout = True And underline = False Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Strikeout)
                    If bold = True And italic = True And strikeout = False And underline = True Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                    If bold = True And italic = False And strikeout = True And underline = True Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Underline Or FontStyle.Strikeout)
                    If bold = False And italic = True And strikeout = True And underline = True Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)
                    ' This is the last of the sixteen flag combinations for fd and cd links.
                    If bold = True And italic = True And strikeout = True And underline = True Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)
                End If
                ' sc links use the same pen and font defaults as fd and cd links. The difference
                ' is that two children are styled instead of one.
                If DiaType = "sc" Then
                    ' These values match the fd and cd link block exactly, so after either block
                    ' runs the staged link fields hold the same defaults.
                    jump1 = 2 : roundedcorner = 1 : dashstyle = Drawing2D.DashStyle.Solid : drawwidth = 1
                    drawcolor = -16777216 : textcolor = -16777216
                    fontname = "Arial" : fontsize = 9
                    bold = False : italic = False : strikeout = False : underline = False
                    Link.Jump = CInt(jump1) : Link.Line.RoundedCorner = CBool(Val(roundedcorner))
                    Link.DashStyle = CInt(dashstyle) : Link.DrawWidth = CInt(drawwidth)
                    ' Both Children.Item(0) and Children.Item(1) get the text colour. This assumes
                    ' every sc link has at least two children.
                    Link.DrawColor = Color.FromArgb(CInt(drawcolor)) : Link.Children.Item(0).TextColor = Color.FromArgb(CInt(textcolor)) : Link.Children.Item(1).TextColor = Color.FromArgb(CInt(textcolor))

                    ' Each of these lines assigns a font to both children, creating a separate
                    ' Font object for each. Since the flags were just cleared, only this Regular
                    ' line matches.
                    If bold = False And italic = False And strikeout = False And underline = False Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Regular) : Link.Children.Item(1).Font = New Font(fontname, fontsize, FontStyle.Regular)
                    If bold = True And italic = False And strikeout = False And underline = False Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Bold) : Link.Children.Item(1).Font = New Font(fontname, fontsize, FontStyle.Bold)
                    If bold = False And italic = True And strikeout = False And underline = False Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Italic) : Link.Children.Item(1).Font = New Font(fontname, fontsize, FontStyle.Italic)
                    If bold = False And italic = False And strikeout = True And underline = False Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Strikeout) : Link.Children.Item(1).Font = New Font(fontname, fontsize, FontStyle.Strikeout)
                    If bold = False And italic = False And strikeout = False And underline = True Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Strikeout) : Link.Children.Item(1).Font = New Font(fontname, fontsize, FontStyle.Underline)
                    If bold = True And italic = True And strikeout = False And underline = False Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic) : Link.Children.Item(1).Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic)
                    If bold = True And italic = False And strikeout = True And underline = False Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Strikeout) : Link.Children.Item(1).Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Strikeout)
                    If bold = True And italic = False And strikeout = False And underline = True Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Underline) : Link.Children.Item(1).Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Underline)
                    If bold = False And italic = True And strikeout = True And underline = False Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Italic Or FontStyle.Strikeout) : Link.Children.Item(1).Font = New Font(fontname, fontsize, FontStyle.Italic Or FontStyle.Strikeout)
                    If bold = False And italic = True And strikeout = False And underline = True Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Italic Or FontStyle.Underline) : Link.Children.Item(1).Font = New Font(fontname, fontsize, FontStyle.Italic Or FontStyle.Underline)
                    If bold = False And italic = False And strikeout = True And underline = True Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Underline Or FontStyle.Strikeout) : Link.Children.Item(1).Font = New Font(fontname, fontsize, FontStyle.Underline Or FontStyle.Strikeout)
                    If bold = True And italic = True And strikeout = True And underline = False Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Strikeout) : Link.Children.Item(1).Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Strikeout)
                    If bold = True And italic = True And strikeout = False And underline = True Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline) : Link.Children.Item(1).Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                    If bold = True And italic = False And strikeout = True And underline = True Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Underline Or FontStyle.Strikeout) : Link.Children.Item(1).Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Underline Or FontStyle.Strikeout)
                    If bold = False And italic = True And strikeout = True And underline = True Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout) : Link.Children.Item(1).Font = New Font(fontname, fontsize, FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)
                    ' This final combination sets all four style bits on both children of an sc
                    ' link.
                    If bold = True And italic = True And strikeout = True And underline = True Then Link.Children.Item(0).Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout) : Link.Children.Item(1).Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)
                End If
            End If
        Next Item
    End Sub

End Class
