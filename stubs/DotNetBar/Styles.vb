' Stands in for the outside DevComponents DotNetBar library: style objects (ElementStyle, ItemStyle, ColorEx,
' InputButtonSettings, colour blends) and PanelEx. Style objects keep what is set on them; controls paint from them.
Imports System.Drawing.Drawing2D

Namespace DevComponents.DotNetBar

    ' Colours behind eColorSchemePart values: a blue scheme, and a light blue one for the Office 2007 style.
    Friend Module SchemeColors
        ''' <summary>
        ''' Only these parts have fixed colours here, and every other part gives Color.Empty, which
        ''' FillBack skips, so such a part paints nothing in this stub. DotNetBar instead resolves
        ''' every part from its active colour scheme.
        ''' </summary>
        Friend Function GetColor(part As eColorSchemePart, Optional style As eDotNetBarStyle = eDotNetBarStyle.Office2003) As Color
            If style = eDotNetBarStyle.Office2007 Then
                Select Case part
                    Case eColorSchemePart.BarBackground : Return Color.FromArgb(239, 245, 253)
                    Case eColorSchemePart.BarBackground2 : Return Color.FromArgb(208, 225, 247)
                    Case eColorSchemePart.BarDockedBorder, eColorSchemePart.PanelBorder : Return Color.FromArgb(141, 178, 227)
                    Case eColorSchemePart.PanelBackground : Return Color.FromArgb(250, 252, 255)
                    Case eColorSchemePart.PanelBackground2 : Return Color.FromArgb(218, 232, 250)
                    Case eColorSchemePart.CommandBarBackground : Return Color.FromArgb(223, 235, 251)
                End Select
            End If
            Select Case part
                Case eColorSchemePart.BarBackground : Return Color.FromArgb(221, 236, 254)
                Case eColorSchemePart.BarBackground2 : Return Color.FromArgb(129, 169, 226)
                Case eColorSchemePart.BarDockedBorder : Return Color.FromArgb(59, 97, 156)
                Case eColorSchemePart.PanelBackground : Return Color.FromArgb(227, 239, 255)
                Case eColorSchemePart.PanelBackground2 : Return Color.FromArgb(175, 210, 255)
                Case eColorSchemePart.PanelBorder : Return Color.FromArgb(101, 147, 207)
                Case eColorSchemePart.PanelText : Return Color.FromArgb(21, 66, 139)
                Case eColorSchemePart.ItemText : Return Color.Black
                Case eColorSchemePart.ItemPressedBackground : Return Color.FromArgb(254, 128, 62)
                Case eColorSchemePart.ItemPressedBackground2 : Return Color.FromArgb(255, 223, 154)
                Case eColorSchemePart.CommandBarBackground : Return Color.FromArgb(196, 218, 250)
            End Select
            Return Color.Empty
        End Function

        ' Fills r with c1 (or a c1..c2 gradient at the given angle); does nothing for an empty c1.
        Friend Sub FillBack(g As Graphics, r As Rectangle, c1 As Color, c2 As Color, angle As Integer)
            If c1.IsEmpty OrElse r.Width <= 0 OrElse r.Height <= 0 Then Return
            If c2.IsEmpty OrElse c2 = c1 Then
                Using b As New SolidBrush(c1)
                    g.FillRectangle(b, r)
                End Using
            Else
                Using b As New LinearGradientBrush(r, c1, c2, CSng(angle))
                    g.FillRectangle(b, r)
                End Using
            End If
        End Sub
    End Module

    Public Class ColorEx
        Private _color As Color = Color.Empty
        Private _part As eColorSchemePart

        Public Property Color As Color
            Get
                Return _color
            End Get
            Set(value As Color)
                _color = value
                _part = 0
            End Set
        End Property

        Public Property ColorSchemePart As eColorSchemePart
            Get
                Return _part
            End Get
            Set(value As eColorSchemePart)
                _part = value
            End Set
        End Property

        ' The colour to paint with: the scheme part's colour (in the scheme of style) when one is set, else Color.
        Friend Function GetColor(Optional style As eDotNetBarStyle = eDotNetBarStyle.Office2003) As Color
            If _part <> 0 Then Return SchemeColors.GetColor(_part, style)
            Return _color
        End Function
    End Class

    Public Class BackgroundColorBlend
        Friend ReadOnly Color As Color
        Friend ReadOnly Position As Single

        Public Sub New(color As Color, position As Single)
            Me.Color = color
            Me.Position = position
        End Sub
    End Class

    Public Class BackgroundColorBlendCollection
        Inherits CollectionBase

        Public Sub AddRange(blends As BackgroundColorBlend())
            For Each b As BackgroundColorBlend In blends
                List.Add(b)
            Next
        End Sub

        Friend Function ToArray() As BackgroundColorBlend()
            Dim a(List.Count - 1) As BackgroundColorBlend
            List.CopyTo(a, 0)
            Return a
        End Function
    End Class

    Public Class InputButtonSettings
        Private _visible As Boolean
        Private _image As Image
        Friend Changed As Action

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Changed IsNot Nothing Then Changed()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                If Changed IsNot Nothing Then Changed()
            End Set
        End Property
    End Class

    ' Background, borders and padding of a control's element.
    Public Class ElementStyle
        Inherits Component

        ''' <summary>
        ''' Class is stored but never read in this stub, so naming a style class adds no settings.
        ''' In DotNetBar the name pulls in the settings of that predefined style.
        ''' </summary>
        Public Property [Class] As String = ""
        Public Property BackColor As Color = Color.Empty
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorGradientAngle As Integer
        ''' <summary>
        ''' TextAlignment is kept but has no effect, because this stub's Paint draws background and
        ''' borders only and never draws text.
        ''' </summary>
        Public Property TextAlignment As eStyleTextAlignment
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderTop As eStyleBorderType
        Public Property BorderTopWidth As Integer
        Public Property BorderTopColorSchemePart As eColorSchemePart
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderLeftWidth As Integer
        Public Property BorderRight As eStyleBorderType
        Public Property BorderRightWidth As Integer
        Public Property PaddingTop As Integer
        Public Property PaddingBottom As Integer
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer

        Private Function Back1() As Color
            If BackColorSchemePart <> 0 Then Return SchemeColors.GetColor(BackColorSchemePart)
            Return BackColor
        End Function

        Private Function Back2() As Color
            If BackColor2SchemePart <> 0 Then Return SchemeColors.GetColor(BackColor2SchemePart)
            Return Color.Empty
        End Function

        Private Function SideWidth(kind As eStyleBorderType, width As Integer) As Integer
            If kind = 0 Then Return 0
            Return Math.Max(1, width)
        End Function

        ' True when the style gives a background of its own.
        Friend ReadOnly Property HasBackground As Boolean
            Get
                Return Not Back1().IsEmpty
            End Get
        End Property

        ' Paints background and borders into r.
        Friend Sub Paint(g As Graphics, r As Rectangle)
            SchemeColors.FillBack(g, r, Back1(), Back2(), BackColorGradientAngle)
            Dim bc As Color = BorderColor
            If bc.IsEmpty Then bc = Color.FromArgb(127, 157, 185)
            Dim topColor As Color = If(BorderTopColorSchemePart <> 0, SchemeColors.GetColor(BorderTopColorSchemePart), bc)
            DrawSide(g, topColor, SideWidth(BorderTop, BorderTopWidth), New Rectangle(r.Left, r.Top, r.Width, 0))
            DrawSide(g, bc, SideWidth(BorderBottom, BorderBottomWidth), New Rectangle(r.Left, r.Bottom, r.Width, 0))
            DrawSide(g, bc, SideWidth(BorderLeft, BorderLeftWidth), New Rectangle(r.Left, r.Top, 0, r.Height))
            DrawSide(g, bc, SideWidth(BorderRight, BorderRightWidth), New Rectangle(r.Right, r.Top, 0, r.Height))
        End Sub

        Private Sub DrawSide(g As Graphics, c As Color, w As Integer, edge As Rectangle)
            If w <= 0 Then Return
            Using b As New SolidBrush(c)
                If edge.Height = 0 Then
                    Dim y As Integer = If(edge.Top > 0, edge.Top - w, edge.Top)
                    g.FillRectangle(b, edge.Left, y, edge.Width, w)
                Else
                    Dim x As Integer = If(edge.Left > 0, edge.Left - w, edge.Left)
                    g.FillRectangle(b, x, edge.Top, w, edge.Height)
                End If
            End Using
        End Sub

        ' The part of r left inside borders and padding.
        Friend Function ContentRect(r As Rectangle) As Rectangle
            Dim l As Integer = SideWidth(BorderLeft, BorderLeftWidth) + PaddingLeft
            Dim t As Integer = SideWidth(BorderTop, BorderTopWidth) + PaddingTop
            Dim rr As Integer = SideWidth(BorderRight, BorderRightWidth) + PaddingRight
            Dim b As Integer = SideWidth(BorderBottom, BorderBottomWidth) + PaddingBottom
            Return New Rectangle(r.Left + l, r.Top + t, Math.Max(0, r.Width - l - rr), Math.Max(0, r.Height - t - b))
        End Function
    End Class

    ' Look of a panel, header or tab area.
    Public Class ItemStyle
        Private ReadOnly _back1 As New ColorEx()
        Private ReadOnly _back2 As New ColorEx()
        Private ReadOnly _borderCol As New ColorEx()
        Private ReadOnly _fore As New ColorEx()

        Public ReadOnly Property BackColor1 As ColorEx
            Get
                Return _back1
            End Get
        End Property

        Public ReadOnly Property BackColor2 As ColorEx
            Get
                Return _back2
            End Get
        End Property

        Public ReadOnly Property BorderColor As ColorEx
            Get
                Return _borderCol
            End Get
        End Property

        Public ReadOnly Property ForeColor As ColorEx
            Get
                Return _fore
            End Get
        End Property

        Public Property GradientAngle As Integer
        Public Property Border As eBorderType
        Public Property BorderSide As eBorderSide = eBorderSide.Left Or eBorderSide.Right Or eBorderSide.Top Or eBorderSide.Bottom
        Public Property Alignment As StringAlignment
        Public Property Font As Font
        Public Property MarginLeft As Integer

        ' Paints background, border and (when given) text into r.
        Friend Sub Paint(g As Graphics, r As Rectangle, text As String, font As Font, defaultFore As Color, Optional style As eDotNetBarStyle = eDotNetBarStyle.Office2003)
            SchemeColors.FillBack(g, r, _back1.GetColor(style), _back2.GetColor(style), GradientAngle)
            If Border = eBorderType.SingleLine Then
                Dim c As Color = _borderCol.GetColor(style)
                If c.IsEmpty Then c = SystemColors.ControlDark
                Using p As New Pen(c)
                    If (BorderSide And eBorderSide.Left) <> 0 Then g.DrawLine(p, r.Left, r.Top, r.Left, r.Bottom - 1)
                    If (BorderSide And eBorderSide.Right) <> 0 Then g.DrawLine(p, r.Right - 1, r.Top, r.Right - 1, r.Bottom - 1)
                    If (BorderSide And eBorderSide.Top) <> 0 Then g.DrawLine(p, r.Left, r.Top, r.Right - 1, r.Top)
                    If (BorderSide And eBorderSide.Bottom) <> 0 Then g.DrawLine(p, r.Left, r.Bottom - 1, r.Right - 1, r.Bottom - 1)
                End Using
            End If
            If String.IsNullOrEmpty(text) Then Return
            Dim fc As Color = _fore.GetColor(style)
            If fc.IsEmpty Then fc = defaultFore
            Dim tr As New Rectangle(r.Left + 2 + MarginLeft, r.Top + 1, Math.Max(0, r.Width - 4 - MarginLeft), Math.Max(0, r.Height - 2))
            Using sf As New StringFormat()
                sf.Alignment = Alignment
                sf.LineAlignment = StringAlignment.Center
                Using b As New SolidBrush(fc)
                    g.DrawString(text, If(Me.Font, font), b, tr, sf)
                End Using
            End Using
        End Sub
    End Class

    ' A panel that paints its Style (gradient background, border, text).
    Public Class PanelEx
        Inherits ScrollableControl

        Private ReadOnly _style As New ItemStyle()

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public ReadOnly Property Style As ItemStyle
            Get
                Return _style
            End Get
        End Property

        ''' <summary>
        ''' CanvasColor is stored but never painted in this stub. DotNetBar's PanelEx uses it for
        ''' the area behind the styled panel.
        ''' </summary>
        Public Property CanvasColor As Color = SystemColors.Control
        Public Property ColorSchemeStyle As eDotNetBarStyle = eDotNetBarStyle.Office2003

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            _style.Paint(e.Graphics, ClientRectangle, Text, Font, ForeColor, ColorSchemeStyle)
            MyBase.OnPaint(e)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub
    End Class

End Namespace
