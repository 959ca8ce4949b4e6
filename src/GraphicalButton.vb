''' <summary>
''' The tile button of the setup and report pages: a picture at the left, a bold Title beside it
''' and a Description under the title. DescriptionFullRow puts the title at the top and lets the
''' description use all the height left under it; otherwise title and description are centred
''' together vertically. The tile is highlighted while the mouse is over it and raises the
''' ordinary Click.
''' </summary>
Public Class GraphicalButton
    Inherits System.Windows.Forms.UserControl

    Const Gap As Integer = 6

    Private _title As String = ""
    Private _description As String = ""
    Private _descriptionFullRow As Boolean = True
    Private _picture As Image
    Private _pictureLayout As ImageLayout = ImageLayout.None

    ''' <summary>
    ''' These states only choose the highlight colours in OnPaint; the Click itself comes from the
    ''' base control.
    ''' </summary>
    Private IsHot As Boolean
    Private IsPressed As Boolean

    Public Sub New()
        ' UserPaint with AllPaintingInWmPaint and OptimizedDoubleBuffer lets OnPaint draw every
        ' frame on a buffer. ResizeRedraw repaints on any size change, because the picture scale,
        ' text width and vertical centring all depend on Width and Height.
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Each property setter only stores the value and invalidates, so the whole layout is
    ''' recomputed in OnPaint and no measurement is kept between paints.
    ''' </summary>
    Public Property Title() As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            _title = value
            Invalidate()
        End Set
    End Property

    Public Property Description() As String
        Get
            Return _description
        End Get
        Set(ByVal value As String)
            _description = value
            Invalidate()
        End Set
    End Property

    Public Property DescriptionFullRow() As Boolean
        Get
            Return _descriptionFullRow
        End Get
        Set(ByVal value As Boolean)
            _descriptionFullRow = value
            Invalidate()
        End Set
    End Property

    Public Property Picture() As Image
        Get
            Return _picture
        End Get
        Set(ByVal value As Image)
            _picture = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' None draws the picture at its own size; any other layout fits it into a square as high as
    ''' the tile allows.
    ''' </summary>
    Public Property PictureLayout() As ImageLayout
        Get
            Return _pictureLayout
        End Get
        Set(ByVal value As ImageLayout)
            _pictureLayout = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnMouseEnter(ByVal e As System.EventArgs)
        IsHot = True
        Invalidate()
        MyBase.OnMouseEnter(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As System.EventArgs)
        IsHot = False
        ' Leaving also clears the pressed state, so the darker shade is not left showing once the
        ' pointer is outside.
        IsPressed = False
        Invalidate()
        MyBase.OnMouseLeave(e)
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Both statements after Then are conditional, so only the left button repaints the tile as
        ' pressed.
        If e.Button = MouseButtons.Left Then IsPressed = True : Invalidate()
        MyBase.OnMouseDown(e)
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As System.Windows.Forms.MouseEventArgs)
        IsPressed = False
        Invalidate()
        MyBase.OnMouseUp(e)
    End Sub

    Protected Overrides Sub OnEnabledChanged(ByVal e As System.EventArgs)
        ' Clearing both states here matters because OnPaint tests IsHot only together with
        ' Enabled, and a stale hover would reappear when the tile is enabled again.
        If Not Enabled Then IsHot = False : IsPressed = False
        Invalidate()
        MyBase.OnEnabledChanged(e)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        ' Highlight: a soft blue rounded box while hovered, a little darker while pressed.
        If IsHot And Enabled Then
            ' One pixel is taken off the width and height so the pen's right and bottom edges fall
            ' inside the client area.
            Dim box As New Rectangle(0, 0, Width - 1, Height - 1)
            Using path As Drawing2D.GraphicsPath = RoundedBox(box, 4)
                Dim top As Color = IIf(IsPressed, Color.FromArgb(200, 222, 246), Color.FromArgb(234, 243, 253))
                Dim bottom As Color = IIf(IsPressed, Color.FromArgb(170, 204, 240), Color.FromArgb(208, 227, 250))
                Using fill As New Drawing2D.LinearGradientBrush(box, top, bottom, Drawing2D.LinearGradientMode.Vertical)
                    g.FillPath(fill, path)
                End Using
                Using border As New Pen(Color.FromArgb(125, 162, 206))
                    g.DrawPath(border, path)
                End Using
            End Using
        End If

        ' Picture at the left, centred vertically.
        Dim textLeft As Integer = Gap
        If _picture IsNot Nothing Then
            Dim picSize As Size
            If _pictureLayout = ImageLayout.None Then
                picSize = _picture.Size
            Else
                ' Example: Height 48 gives side 36. A 64x32 picture gets scale min(36/64, 36/32) =
                ' 0.5625 and is drawn 36x18.
                Dim side As Integer = Math.Max(1, Height - 2 * Gap)
                Dim scale As Double = Math.Min(side / _picture.Width, side / _picture.Height)
                picSize = New Size(CInt(_picture.Width * scale), CInt(_picture.Height * scale))
            End If
            ' Continuing the example, its top is (48 - 18) \ 2 = 15.
            Dim picRect As New Rectangle(Gap, (Height - picSize.Height) \ 2, picSize.Width, picSize.Height)
            If Enabled Then
                g.DrawImage(_picture, picRect)
            Else
                ' DrawImageDisabled draws an image at its own size, so a copy resized to picSize
                ' is made first to match the enabled drawing.
                Using sized As New Bitmap(_picture, picSize)
                    ControlPaint.DrawImageDisabled(g, sized, picRect.X, picRect.Y, Color.Transparent)
                End Using
            End If
            ' With Gap 6 and a 36-wide picture, the text starts at 6 + 36 + 6 = 48.
            textLeft = picRect.Right + Gap
        End If

        ' The width is clamped to at least 1, so a narrow tile still gives measuring and drawing a
        ' positive width.
        Dim textWidth As Integer = Math.Max(1, Width - textLeft - Gap)
        Dim foreTitle As Color = IIf(Enabled, Color.FromArgb(21, 66, 139), SystemColors.GrayText)
        Dim foreDesc As Color = IIf(Enabled, ForeColor, SystemColors.GrayText)

        Using titleFont As New Font(Font, FontStyle.Bold)
            ' A fixed sample with ascender and descender gives one line height that does not
            ' depend on the title, even an empty one.
            Dim titleHeight As Integer = TextRenderer.MeasureText(g, "Ag", titleFont).Height
            Dim descFlags As TextFormatFlags = TextFormatFlags.Left Or TextFormatFlags.Top Or TextFormatFlags.WordBreak Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix
            Dim descHeight As Integer = 0
            If Len(_description) > 0 Then
                ' The description is measured with word break at the text width, so descHeight is
                ' the height of the wrapped block.
                descHeight = TextRenderer.MeasureText(g, _description, Font, New Size(textWidth, Height), descFlags).Height
            End If

            ' A full-row description starts under a title at the top and may use all the height
            ' left; otherwise title and description form one block centred vertically.
            Dim titleTop As Integer
            If _descriptionFullRow Then
                titleTop = Gap
            Else
                ' Example: Height 48, title 16 and description 15 give a top of (48 - 31) \ 2 = 8.
                ' A block taller than the tile is clamped to start at 0.
                titleTop = Math.Max(0, (Height - titleHeight - descHeight) \ 2)
            End If

            TextRenderer.DrawText(g, _title, titleFont, New Rectangle(textLeft, titleTop, textWidth, titleHeight), foreTitle, _
                TextFormatFlags.Left Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix)

            If descHeight > 0 Then
                Dim descTop As Integer = titleTop + titleHeight
                ' The description box runs to 2 pixels above the bottom, and EndEllipsis cuts off
                ' whatever does not fit.
                TextRenderer.DrawText(g, _description, Font, New Rectangle(textLeft, descTop, textWidth, Math.Max(1, Height - descTop - 2)), foreDesc, descFlags)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Four quarter arcs of diameter 2 × radius run clockwise from the top-left corner, and
    ''' CloseFigure adds the joining edges. The caller owns and disposes the path.
    ''' </summary>
    Private Function RoundedBox(ByVal r As Rectangle, ByVal radius As Integer) As Drawing2D.GraphicsPath
        Dim path As New Drawing2D.GraphicsPath
        Dim d As Integer = radius * 2
        path.AddArc(r.X, r.Y, d, d, 180, 90)
        path.AddArc(r.Right - d, r.Y, d, d, 270, 90)
        path.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
        path.AddArc(r.X, r.Bottom - d, d, d, 90, 90)
        path.CloseFigure()
        Return path
    End Function
End Class
