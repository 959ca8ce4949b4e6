' Stands in for the outside DevComponents DotNetBar library: LabelX, ButtonX, ColorPickerButton and the
' DevComponents.DotNetBar.Controls controls, built on the Windows Forms controls they extend.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Text.RegularExpressions

Namespace DevComponents.DotNetBar

    ' A label whose text may carry simple markup: <b>, <i>, <u>, <font color="...">, <br/>.
    Public Class LabelX
        Inherits Label

        Private _alignment As StringAlignment = StringAlignment.Near

        Public Sub New()
            TextAlign = ContentAlignment.MiddleLeft
        End Sub

        Public Property Style As eDotNetBarStyle = eDotNetBarStyle.Office2007

        Public Property TextAlignment As StringAlignment
            Get
                Return _alignment
            End Get
            Set(value As StringAlignment)
                _alignment = value
                Select Case value
                    Case StringAlignment.Center : TextAlign = ContentAlignment.MiddleCenter
                    Case StringAlignment.Far : TextAlign = ContentAlignment.MiddleRight
                    Case Else : TextAlign = ContentAlignment.MiddleLeft
                End Select
            End Set
        End Property

        ''' <summary>
        ''' The pattern recognises only b, i, u, font and br, so any other DotNetBar markup tag,
        ''' such as a hyperlink &lt;a&gt;, &lt;div&gt; or &lt;span&gt;, is drawn as literal text in
        ''' this stub, whereas DotNetBar renders it as markup.
        ''' </summary>
        Private Shared ReadOnly TagPattern As New Regex("<(/?)(b|i|u|font|br)\b([^>]*)>", RegexOptions.IgnoreCase)

        Private Shared Function Decode(s As String) As String
            Return s.Replace("&lt;", "<").Replace("&gt;", ">").Replace("&quot;", """").Replace("&amp;", "&")
        End Function

        Private Class Run
            Public Text As String
            Public Font As Font
            Public Color As Color
            Public Width As Integer
        End Class

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If Text Is Nothing OrElse Not TagPattern.IsMatch(Text) Then
                MyBase.OnPaint(e)
                Return
            End If
            ' Split the markup into lines of styled runs.
            Dim lines As New List(Of List(Of Run)) From {New List(Of Run)}
            Dim styles As New Stack(Of FontStyle)
            Dim colors As New Stack(Of Color)
            Dim curStyle As FontStyle = Font.Style
            Dim curColor As Color = If(Enabled, ForeColor, SystemColors.GrayText)
            Dim fonts As New List(Of Font)
            Dim pos As Integer = 0
            Dim addRun = Sub(s As String)
                             If s.Length = 0 Then Return
                             Dim f As New Font(Font, curStyle)
                             fonts.Add(f)
                             lines(lines.Count - 1).Add(New Run With {.Text = Decode(s), .Font = f, .Color = curColor})
                         End Sub
            For Each m As Match In TagPattern.Matches(Text)
                addRun(Text.Substring(pos, m.Index - pos))
                pos = m.Index + m.Length
                Dim closing As Boolean = m.Groups(1).Value = "/"
                Select Case m.Groups(2).Value.ToLowerInvariant()
                    Case "br"
                        lines.Add(New List(Of Run))
                    Case "font"
                        If closing Then
                            If colors.Count > 0 Then curColor = colors.Pop()
                        Else
                            colors.Push(curColor)
                            ' Only the color attribute is read; a size attribute on <font> is
                            ' ignored in this stub, unlike DotNetBar markup, which changes the
                            ' font size for the run.
                            Dim cm As Match = Regex.Match(m.Groups(3).Value, "color\s*=\s*[""']?([#\w]+)", RegexOptions.IgnoreCase)
                            If cm.Success Then
                                Try
                                    curColor = ColorTranslator.FromHtml(cm.Groups(1).Value)
                                Catch ex As Exception
                                End Try
                            End If
                        End If
                    Case Else
                        Dim bit As FontStyle = If(m.Groups(2).Value.ToLowerInvariant() = "b", FontStyle.Bold,
                                                  If(m.Groups(2).Value.ToLowerInvariant() = "i", FontStyle.Italic, FontStyle.Underline))
                        If closing Then
                            If styles.Count > 0 Then curStyle = styles.Pop()
                        Else
                            styles.Push(curStyle)
                            curStyle = curStyle Or bit
                        End If
                End Select
            Next
            addRun(Text.Substring(pos))
            ' Measure and draw, aligned as TextAlign says.
            Dim sf As StringFormat = CType(StringFormat.GenericTypographic.Clone(), StringFormat)
            sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces Or StringFormatFlags.NoWrap
            Dim lineH As Integer = Font.Height
            Dim totalH As Integer = lineH * lines.Count
            Dim y As Integer
            Select Case TextAlign
                Case ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight : y = Padding.Top
                Case ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight : y = Height - Padding.Bottom - totalH
                Case Else : y = (Height - totalH) \ 2
            End Select
            e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit
            For Each line As List(Of Run) In lines
                Dim w As Integer = 0
                For Each r As Run In line
                    r.Width = CInt(Math.Ceiling(e.Graphics.MeasureString(r.Text, r.Font, PointF.Empty, sf).Width))
                    w += r.Width
                Next
                Dim x As Integer
                Select Case TextAlign
                    Case ContentAlignment.TopCenter, ContentAlignment.MiddleCenter, ContentAlignment.BottomCenter : x = (Width - w) \ 2
                    Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight : x = Width - Padding.Right - w
                    Case Else : x = Padding.Left
                End Select
                For Each r As Run In line
                    Using b As New SolidBrush(r.Color)
                        e.Graphics.DrawString(r.Text, r.Font, b, x, y, sf)
                    End Using
                    x += r.Width
                Next
                y += lineH
            Next
            sf.Dispose()
            For Each f As Font In fonts
                f.Dispose()
            Next
        End Sub
    End Class

    ' A push button painted in the colour scheme its ColorTable names.
    Public Class ButtonX
        Inherits Button

        Private _hot, _pressed As Boolean
        Private _colorTable As eButtonColor

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property ColorTable As eButtonColor
            Get
                Return _colorTable
            End Get
            Set(value As eButtonColor)
                _colorTable = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Style is stored but never read, and painting follows ColorTable alone, whereas
        ''' DotNetBar's ButtonX uses Style to choose its rendering look.
        ''' </summary>
        Public Property Style As eDotNetBarStyle = eDotNetBarStyle.Office2007

        ''' <summary>
        ''' ButtonX itself never reads this flag; in this stub only ColorPickerButton uses it, to
        ''' decide whether a click opens the colour dialog.
        ''' </summary>
        Public Property AutoExpandOnClick As Boolean

        Private Function SchemeColors() As Color()
            Select Case _colorTable
                Case eButtonColor.BlueWithBackground
                    Return {Color.FromArgb(227, 239, 255), Color.FromArgb(153, 189, 240), Color.FromArgb(59, 97, 156)}
                Case eButtonColor.OrangeWithBackground
                    Return {Color.FromArgb(255, 245, 214), Color.FromArgb(255, 205, 130), Color.FromArgb(194, 139, 60)}
                Case eButtonColor.Office2007WithBackground
                    Return {Color.FromArgb(252, 252, 252), Color.FromArgb(221, 228, 238), Color.FromArgb(141, 161, 190)}
                Case eButtonColor.Magenta
                    Return {Color.FromArgb(255, 230, 255), Color.FromArgb(228, 160, 228), Color.FromArgb(140, 60, 140)}
            End Select
            Return {ControlPaint.LightLight(SystemColors.Control), SystemColors.Control, SystemColors.ControlDark}
        End Function

        Private Shared Function Blend(c As Color, toward As Color, amount As Single) As Color
            Return Color.FromArgb(CInt(c.R + (CInt(toward.R) - c.R) * amount), CInt(c.G + (CInt(toward.G) - c.G) * amount),
                                  CInt(c.B + (CInt(toward.B) - c.B) * amount))
        End Function

        ' Where the image is drawn (Rectangle.Empty without an image).
        Friend Function ImageBounds() As Rectangle
            If Image Is Nothing Then Return Rectangle.Empty
            Dim sz As Size = Image.Size
            Dim x As Integer = If(String.IsNullOrEmpty(Text), (Width - sz.Width) \ 2, 4)
            Return New Rectangle(x, (Height - sz.Height) \ 2, sz.Width, sz.Height)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            If Parent IsNot Nothing Then
                InvokePaintBackground(Me, e)
            End If
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim c() As Color = SchemeColors()
            Dim top As Color = c(0), bottom As Color = c(1)
            If Not Enabled Then
                top = Blend(top, SystemColors.Control, 0.6F) : bottom = Blend(bottom, SystemColors.Control, 0.6F)
            ElseIf _pressed Then
                top = Blend(bottom, Color.Black, 0.1F) : bottom = c(0)
            ElseIf _hot Then
                top = Blend(top, Color.White, 0.5F) : bottom = Blend(bottom, Color.White, 0.3F)
            End If
            Dim r As New Rectangle(0, 0, Width - 1, Height - 1)
            If r.Width > 0 AndAlso r.Height > 0 Then
                Using path As GraphicsPath = RoundRect(r, 3)
                    Using b As New LinearGradientBrush(New Rectangle(0, 0, Width, Height), top, bottom, 90.0F)
                        g.FillPath(b, path)
                    End Using
                    Using p As New Pen(If(Enabled, c(2), SystemColors.ControlDark))
                        g.DrawPath(p, path)
                    End Using
                End Using
            End If
            g.SmoothingMode = SmoothingMode.Default
            Dim ib As Rectangle = ImageBounds()
            If Image IsNot Nothing Then
                If Enabled Then
                    g.DrawImage(Image, ib)
                Else
                    ControlPaint.DrawImageDisabled(g, Image, ib.X, ib.Y, Color.Transparent)
                End If
            End If
            If Not String.IsNullOrEmpty(Text) Then
                Dim tr As Rectangle = ClientRectangle
                If Image IsNot Nothing Then tr = New Rectangle(ib.Right + 2, 0, Math.Max(0, Width - ib.Right - 4), Height)
                TextRenderer.DrawText(g, Text, Font, tr, If(Enabled, ForeColor, SystemColors.GrayText),
                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
            End If
            If Focused AndAlso ShowFocusCues AndAlso Width > 6 AndAlso Height > 6 Then
                ControlPaint.DrawFocusRectangle(g, New Rectangle(3, 3, Width - 6, Height - 6))
            End If
        End Sub

        Private Shared Function RoundRect(r As Rectangle, radius As Integer) As GraphicsPath
            Dim p As New GraphicsPath()
            Dim d As Integer = radius * 2
            If r.Width <= d OrElse r.Height <= d Then
                p.AddRectangle(r)
                Return p
            End If
            p.AddArc(r.X, r.Y, d, d, 180, 90)
            p.AddArc(r.Right - d, r.Y, d, d, 270, 90)
            p.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
            p.AddArc(r.X, r.Bottom - d, d, d, 90, 90)
            p.CloseFigure()
            Return p
        End Function

        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            _hot = True : Invalidate()
            MyBase.OnMouseEnter(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            _hot = False : _pressed = False : Invalidate()
            MyBase.OnMouseLeave(e)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If e.Button = MouseButtons.Left Then _pressed = True : Invalidate()
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            _pressed = False : Invalidate()
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            _hot = False : _pressed = False
            MyBase.OnEnabledChanged(e)
            Invalidate()
        End Sub
    End Class

    ' A button that lets the user pick a colour (ColorDialog) and shows it over its image.
    Public Class ColorPickerButton
        Inherits ButtonX

        Private _selected As Color = Color.Empty

        Public Event SelectedColorChanged As EventHandler

        Public Property SelectedColorImageRectangle As Rectangle

        Public Property SelectedColor As Color
            Get
                Return _selected
            End Get
            Set(value As Color)
                If value = _selected Then Return
                _selected = value
                Invalidate()
                RaiseEvent SelectedColorChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            If Not AutoExpandOnClick Then Return
            ' This stub opens the standard Windows Forms ColorDialog, unlike DotNetBar's
            ' ColorPickerButton, which drops down its own colour palette popup.
            Using dlg As New ColorDialog()
                dlg.FullOpen = True
                If Not _selected.IsEmpty Then dlg.Color = _selected
                If dlg.ShowDialog(FindForm()) = DialogResult.OK Then SelectedColor = dlg.Color
            End Using
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _selected.IsEmpty OrElse SelectedColorImageRectangle.IsEmpty Then Return
            Dim origin As Point = ImageBounds().Location
            If Image Is Nothing Then origin = New Point((Width - SelectedColorImageRectangle.Right) \ 2, (Height - SelectedColorImageRectangle.Bottom) \ 2)
            Dim r As Rectangle = SelectedColorImageRectangle
            r.Offset(origin)
            Using b As New SolidBrush(If(Enabled, _selected, Color.FromArgb(96, _selected)))
                e.Graphics.FillRectangle(b, r)
            End Using
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    ' A check box that acts as a radio button when CheckBoxStyle is RadioButton: a checked radio unchecks the
    ' radios beside it in the same parent. CheckValue follows CheckValueChecked / CheckValueUnchecked.
    Public Class CheckBoxX
        Inherits CheckBox

        Private _style As eCheckBoxStyle

        Public Property CheckValueChecked As Object = "Y"
        Public Property CheckValueUnchecked As Object = "N"

        Public Property CheckBoxStyle As eCheckBoxStyle
            Get
                Return _style
            End Get
            Set(value As eCheckBoxStyle)
                _style = value
                AutoCheck = value <> eCheckBoxStyle.RadioButton
                Invalidate()
            End Set
        End Property

        Public Property CheckValue As Object
            Get
                Select Case CheckState
                    Case CheckState.Checked : Return CheckValueChecked
                    Case CheckState.Unchecked : Return CheckValueUnchecked
                End Select
                Return Nothing
            End Get
            Set(value As Object)
                Checked = SameValue(value, CheckValueChecked)
            End Set
        End Property

        Private Shared Function SameValue(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse TypeOf a Is DBNull Then Return b Is Nothing
            If b Is Nothing Then Return False
            Return String.Equals(a.ToString(), b.ToString(), StringComparison.OrdinalIgnoreCase)
        End Function

        Private ReadOnly Property IsRadio As Boolean
            Get
                Return _style = eCheckBoxStyle.RadioButton
            End Get
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            If IsRadio AndAlso Not Checked Then Checked = True
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If IsRadio AndAlso Checked AndAlso Parent IsNot Nothing Then
                For Each c As Control In Parent.Controls
                    Dim other As CheckBoxX = TryCast(c, CheckBoxX)
                    If other IsNot Nothing AndAlso other IsNot Me AndAlso other.IsRadio AndAlso other.Checked Then other.Checked = False
                Next
            End If
            MyBase.OnCheckedChanged(e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If Not IsRadio Then
                MyBase.OnPaint(e)
                Return
            End If
            InvokePaintBackground(Me, e)
            Dim box As Integer = 13
            Dim glyph As New Rectangle(1, (Height - box) \ 2, box, box)
            Dim state As ButtonState = If(Checked, ButtonState.Checked, ButtonState.Normal)
            If Not Enabled Then state = state Or ButtonState.Inactive
            ControlPaint.DrawRadioButton(e.Graphics, glyph, state)
            Dim tr As New Rectangle(glyph.Right + 3, 0, Math.Max(0, Width - glyph.Right - 3), Height)
            TextRenderer.DrawText(e.Graphics, Text, Font, tr, If(Enabled, ForeColor, SystemColors.GrayText),
                                  TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
            If Focused AndAlso ShowFocusCues Then ControlPaint.DrawFocusRectangle(e.Graphics, tr)
        End Sub
    End Class

    ' A combo box that paints its own items (the program sets DrawMode OwnerDrawFixed).
    Public Class ComboBoxEx
        Inherits ComboBox

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < Items.Count Then
                Dim fore As Color = If((e.State And DrawItemState.Selected) <> 0, SystemColors.HighlightText, ForeColor)
                If Not Enabled Then fore = SystemColors.GrayText
                TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds, fore,
                                      TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.NoPrefix)
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    Public Class DataGridViewX
        Inherits DataGridView

        ' Mono binds the data source again when the grid's window is made, which rebuilds the generated columns and
        ' loses the header texts, widths, formats and hidden columns set before the form was shown; Windows keeps them.
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            Dim kept As New List(Of DataGridViewColumn)
            For Each c As DataGridViewColumn In Columns
                If c.DataPropertyName.Length > 0 Then kept.Add(c)
            Next
            MyBase.OnHandleCreated(e)
            For Each c As DataGridViewColumn In kept
                If Columns.Contains(c.Name) AndAlso Columns(c.Name) IsNot c Then
                    Dim n As DataGridViewColumn = Columns(c.Name)
                    n.HeaderText = c.HeaderText : n.Width = c.Width : n.Visible = c.Visible
                    n.DefaultCellStyle = c.DefaultCellStyle
                End If
            Next
        End Sub
    End Class

    Public Class ListViewEx
        Inherits ListView

        ''' <summary>
        ''' The border style is only held for callers to set and is never applied to drawing here,
        ''' whereas DotNetBar's ListViewEx paints its border from it.
        ''' </summary>
        Private ReadOnly _border As New ElementStyle()

        Public ReadOnly Property Border As ElementStyle
            Get
                Return _border
            End Get
        End Property
    End Class

    ' A progress bar; Value is kept within Minimum..Maximum, ColorTable colours the bar.
    Public Class ProgressBarX
        Inherits Control

        Private _min As Integer = 0
        Private _max As Integer = 100
        Private _value As Integer = 0
        Private _colorTable As eProgressBarItemColor

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw, True)
            SetStyle(ControlStyles.Selectable, False)
        End Sub

        Public Property Minimum As Integer
            Get
                Return _min
            End Get
            Set(value As Integer)
                _min = value
                If _max < _min Then _max = _min
                Me.Value = _value
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return _max
            End Get
            Set(value As Integer)
                _max = value
                If _min > _max Then _min = _max
                Me.Value = _value
            End Set
        End Property

        Public Property Value As Integer
            Get
                Return _value
            End Get
            Set(value As Integer)
                _value = Math.Min(_max, Math.Max(_min, value))
                Invalidate()
            End Set
        End Property

        Public Property ColorTable As eProgressBarItemColor
            Get
                Return _colorTable
            End Get
            Set(value As eProgressBarItemColor)
                _colorTable = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim r As New Rectangle(0, 0, Width - 1, Height - 1)
            g.Clear(Color.FromArgb(235, 238, 242))
            If _max > _min AndAlso r.Width > 2 AndAlso r.Height > 2 Then
                Dim w As Integer = CInt(CLng(r.Width - 1) * (_value - _min) \ (CLng(_max) - _min))
                If w > 0 Then
                    Dim c1, c2 As Color
                    Select Case _colorTable
                        Case eProgressBarItemColor.Error : c1 = Color.FromArgb(255, 140, 130) : c2 = Color.FromArgb(212, 40, 30)
                        Case eProgressBarItemColor.Paused : c1 = Color.FromArgb(255, 240, 150) : c2 = Color.FromArgb(214, 180, 20)
                        Case Else : c1 = Color.FromArgb(160, 235, 140) : c2 = Color.FromArgb(40, 170, 40)
                    End Select
                    Dim bar As New Rectangle(1, 1, w, r.Height - 1)
                    Using b As New LinearGradientBrush(New Rectangle(0, 0, Width, Height), c1, c2, 90.0F)
                        g.FillRectangle(b, bar)
                    End Using
                End If
            End If
            Using p As New Pen(Color.FromArgb(140, 150, 165))
                g.DrawRectangle(p, r)
            End Using
            If Not String.IsNullOrEmpty(Text) Then
                TextRenderer.DrawText(g, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            End If
        End Sub
    End Class

    ' Shows an Image (scaled down to fit) with an optional faded mirror image below it.
    Public Class ReflectionImage
        Inherits Control

        Private ReadOnly _background As New ElementStyle()
        Private _image As Image
        Private _reflection As Boolean = True

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public ReadOnly Property BackgroundStyle As ElementStyle
            Get
                Return _background
            End Get
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                Invalidate()
            End Set
        End Property

        Public Property ReflectionEnabled As Boolean
            Get
                Return _reflection
            End Get
            Set(value As Boolean)
                _reflection = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            _background.Paint(e.Graphics, ClientRectangle)
            If _image Is Nothing Then Return
            Dim area As Rectangle = _background.ContentRect(ClientRectangle)
            Dim room As Integer = If(_reflection, area.Height * 2 \ 3, area.Height)
            If area.Width <= 0 OrElse room <= 0 Then Return
            Dim scale As Double = Math.Min(1.0, Math.Min(area.Width / _image.Width, room / _image.Height))
            Dim w As Integer = Math.Max(1, CInt(_image.Width * scale))
            Dim h As Integer = Math.Max(1, CInt(_image.Height * scale))
            Dim x As Integer = area.Left + (area.Width - w) \ 2
            Dim y As Integer = If(_reflection, area.Top + (room - h), area.Top + (area.Height - h) \ 2)
            e.Graphics.InterpolationMode = InterpolationMode.HighQualityBicubic
            e.Graphics.DrawImage(_image, New Rectangle(x, y, w, h))
            If Not _reflection Then Return
            Dim rh As Integer = Math.Min(h, area.Bottom - (y + h))
            If rh <= 0 Then Return
            Using cm As New ImageAttributes()
                cm.SetColorMatrix(New ColorMatrix() With {.Matrix33 = 0.25F})
                Dim srcH As Single = CSng(_image.Height * rh / h)
                e.Graphics.DrawImage(_image, New PointF() {New PointF(x, y + h + rh), New PointF(x + w, y + h + rh), New PointF(x, y + h)},
                                     New RectangleF(0, _image.Height - srcH, _image.Width, srcH), GraphicsUnit.Pixel, cm)
            End Using
        End Sub
    End Class

    ' A text box with a watermark (shown while empty and unfocused) and an optional custom button.
    Public Class TextBoxX
        Inherits TextBox

        ''' <summary>
        ''' As with ListViewEx, Border is never applied to painting in this stub, unlike DotNetBar's
        ''' TextBoxX, which draws its border from this style.
        ''' </summary>
        Private ReadOnly _border As New ElementStyle()
        Private ReadOnly _buttonCustom As New InputButtonSettings()
        Private ReadOnly _watermark As New Label()
        Private _button As Button
        Private _watermarkText As String = ""

        Public Event ButtonCustomClick As EventHandler

        Public Sub New()
            _watermark.AutoSize = False
            _watermark.Visible = False
            _watermark.Cursor = Cursors.IBeam
            _watermark.ForeColor = SystemColors.GrayText
            _watermark.BackColor = SystemColors.Window
            _watermark.UseMnemonic = False
            AddHandler _watermark.MouseDown, Sub() Focus()
            Controls.Add(_watermark)
            _buttonCustom.Changed = AddressOf UpdateButton
        End Sub

        Public ReadOnly Property Border As ElementStyle
            Get
                Return _border
            End Get
        End Property

        Public ReadOnly Property ButtonCustom As InputButtonSettings
            Get
                Return _buttonCustom
            End Get
        End Property

        Public Property WatermarkText As String
            Get
                Return _watermarkText
            End Get
            Set(value As String)
                _watermarkText = If(value, "")
                _watermark.Text = _watermarkText
                UpdateWatermark()
            End Set
        End Property

        Public Property WatermarkColor As Color
            Get
                Return _watermark.ForeColor
            End Get
            Set(value As Color)
                _watermark.ForeColor = value
            End Set
        End Property

        Private Sub UpdateButton()
            If _buttonCustom.Visible AndAlso _button Is Nothing Then
                _button = New Button() With {.FlatStyle = FlatStyle.Flat, .TabStop = False, .Cursor = Cursors.Default, .BackColor = SystemColors.Control}
                _button.FlatAppearance.BorderColor = SystemColors.ControlDark
                AddHandler _button.Click, Sub() OnButtonCustomClick()
                AddHandler _button.Paint, AddressOf PaintButtonFace
                Controls.Add(_button)
            End If
            If _button IsNot Nothing Then
                _button.Visible = _buttonCustom.Visible
                _button.Invalidate()
                LayoutParts()
            End If
        End Sub

        ' The custom button shows its image, or three dots without one.
        Private Sub PaintButtonFace(sender As Object, e As PaintEventArgs)
            Dim r As Rectangle = _button.ClientRectangle
            Dim img As Image = _buttonCustom.Image
            If img IsNot Nothing Then
                Dim w As Integer = Math.Min(img.Width, r.Width - 2), h As Integer = Math.Min(img.Height, r.Height - 2)
                e.Graphics.DrawImage(img, New Rectangle((r.Width - w) \ 2, (r.Height - h) \ 2, w, h))
            Else
                Dim y As Integer = r.Height \ 2 + 2
                For i As Integer = -1 To 1
                    e.Graphics.FillRectangle(If(Enabled, Brushes.Black, SystemBrushes.GrayText), r.Width \ 2 + i * 4 - 1, y, 2, 2)
                Next
            End If
        End Sub

        Private Sub OnButtonCustomClick()
            RaiseEvent ButtonCustomClick(Me, EventArgs.Empty)
        End Sub

        Private Sub LayoutParts()
            If _watermark Is Nothing Then Return
            Dim inner As Size = ClientSize
            Dim right As Integer = 0
            If _button IsNot Nothing Then
                Dim bw As Integer = Math.Min(Math.Max(16, inner.Height), inner.Width)
                _button.Bounds = New Rectangle(inner.Width - bw, 0, bw, inner.Height)
                If _button.Visible Then right = bw
            End If
            Dim h As Integer = If(Multiline, inner.Height, Math.Min(inner.Height, Font.Height + 2))
            _watermark.Font = Font
            _watermark.TextAlign = If(TextAlign = HorizontalAlignment.Right, ContentAlignment.TopRight,
                                      If(TextAlign = HorizontalAlignment.Center, ContentAlignment.TopCenter, ContentAlignment.TopLeft))
            _watermark.Bounds = New Rectangle(1, 0, Math.Max(0, inner.Width - right - 2), Math.Max(0, h))
        End Sub

        Private Sub UpdateWatermark()
            If _watermark Is Nothing Then Return
            _watermark.BackColor = BackColor
            _watermark.Visible = _watermarkText.Length > 0 AndAlso TextLength = 0 AndAlso Not Focused
            If _watermark.Visible Then LayoutParts()
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            UpdateWatermark()
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            If _watermark IsNot Nothing Then _watermark.Visible = False
            MyBase.OnGotFocus(e)
        End Sub

        Protected Overrides Sub OnLostFocus(e As EventArgs)
            MyBase.OnLostFocus(e)
            UpdateWatermark()
        End Sub

        ' Enter clicks the form's AcceptButton with the focus left in the box, as on Windows (Mono's form
        ' first moves the focus to the button, which raises this box's LostFocus).
        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            Dim f As Form = FindForm()
            If keyData = Keys.Enter AndAlso f IsNot Nothing AndAlso f.AcceptButton IsNot Nothing Then
                f.AcceptButton.PerformClick()
                Return True
            End If
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        Protected Overrides Sub OnBackColorChanged(e As EventArgs)
            MyBase.OnBackColorChanged(e)
            If _watermark IsNot Nothing Then _watermark.BackColor = BackColor
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            LayoutParts()
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            LayoutParts()
        End Sub
    End Class

End Namespace
