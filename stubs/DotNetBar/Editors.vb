' Stands in for the outside DevComponents DotNetBar library: the input editors (IntegerInput, DateTimeInput with its
' MonthCalendarItem settings) and the AdvTree Node, built on Windows Forms TextBox / MonthCalendar.
Imports DevComponents.DotNetBar

Namespace DevComponents.Editors

    ' Base of the editors: a bordered box holding a TextBox; focus given to the editor goes to the TextBox and the
    ' TextBox's GotFocus / LostFocus are the editor's.
    Public MustInherit Class InputBoxBase
        Inherits Control
        Implements ISupportInitialize

        Friend ReadOnly Box As New TextBox()
        Private ReadOnly _background As New ElementStyle()
        Friend Initializing As Boolean

        Friend Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
            SetStyle(ControlStyles.Selectable, False)
            Box.BorderStyle = BorderStyle.None
            Box.BackColor = SystemColors.Window
            AddHandler Box.GotFocus, Sub(s, e) MyBase.OnGotFocus(e)
            AddHandler Box.LostFocus, Sub(s, e) MyBase.OnLostFocus(e)
            Controls.Add(Box)
        End Sub

        Public ReadOnly Property BackgroundStyle As ElementStyle
            Get
                Return _background
            End Get
        End Property

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
            Initializing = True
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
            Initializing = False
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            If Box.CanFocus Then Box.Focus() Else MyBase.OnGotFocus(e)
        End Sub

        Protected Overrides Sub OnLostFocus(e As EventArgs)
        End Sub

        ' Width taken by parts on the left / right of the TextBox.
        Friend Overridable Function LeftPart() As Integer
            Return 0
        End Function

        Friend Overridable Function RightPart() As Integer
            Return 0
        End Function

        Friend Sub LayoutParts()
            If Box Is Nothing Then Return
            Dim inner As Rectangle = Rectangle.Inflate(ClientRectangle, -2, -2)
            Dim h As Integer = Box.PreferredHeight
            Box.Bounds = New Rectangle(inner.Left + LeftPart() + 1, inner.Top + Math.Max(0, (inner.Height - h) \ 2),
                                       Math.Max(0, inner.Width - LeftPart() - RightPart() - 1), Math.Min(h, inner.Height))
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            LayoutParts()
        End Sub

        ' Parts shown while the window was still hidden count as hidden until then: they take their room once it shows.
        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            LayoutParts()
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            If Box Is Nothing Then Return
            Box.Font = Font
            LayoutParts()
        End Sub

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r As Rectangle = ClientRectangle
            If r.Width <= 1 OrElse r.Height <= 1 Then Return
            Using b As New SolidBrush(If(Enabled, SystemColors.Window, SystemColors.Control))
                e.Graphics.FillRectangle(b, r)
            End Using
            _background.Paint(e.Graphics, r)
            Using p As New Pen(Color.FromArgb(127, 157, 185))
                e.Graphics.DrawRectangle(p, 0, 0, r.Width - 1, r.Height - 1)
            End Using
        End Sub
    End Class

    ' Two stacked arrow buttons: Stepped(+1) for the upper half, Stepped(-1) for the lower.
    Friend Class SpinButtons
        Inherits Control

        Friend Stepped As Action(Of Integer)
        Private _down As Integer
        Private WithEvents _repeat As New Timer() With {.Interval = 400}

        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim half As Integer = Height \ 2
            If Width <= 0 OrElse half <= 0 Then Return
            Dim st As ButtonState = If(Enabled, ButtonState.Normal, ButtonState.Inactive)
            ControlPaint.DrawScrollButton(e.Graphics, 0, 0, Width, half, ScrollButton.Up, If(_down = 1, ButtonState.Pushed, st))
            ControlPaint.DrawScrollButton(e.Graphics, 0, half, Width, Height - half, ScrollButton.Down, If(_down = -1, ButtonState.Pushed, st))
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button <> MouseButtons.Left Then Return
            _down = If(e.Y < Height \ 2, 1, -1)
            Invalidate()
            If Stepped IsNot Nothing Then Stepped(_down)
            _repeat.Interval = 400
            _repeat.Start()
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            _repeat.Stop()
            _down = 0
            Invalidate()
        End Sub

        Private Sub Repeat_Tick(sender As Object, e As EventArgs) Handles _repeat.Tick
            _repeat.Interval = 60
            If _down <> 0 AndAlso Stepped IsNot Nothing Then Stepped(_down)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _repeat.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ' A whole number kept within MinValue..MaxValue; may be empty when AllowEmptyState.
    Public Class IntegerInput
        Inherits InputBoxBase

        Private _value As Integer
        Private _min As Integer = Integer.MinValue
        Private _max As Integer = Integer.MaxValue
        Private _empty As Boolean
        Private _align As eHorizontalAlignment = eHorizontalAlignment.Left
        Private _spin As SpinButtons
        Private _updating As Boolean

        Public Event ValueChanged As EventHandler

        Public Sub New()
            AddHandler Box.TextChanged, AddressOf Box_TextChanged
            AddHandler Box.KeyPress, AddressOf Box_KeyPress
            AddHandler Box.KeyDown, AddressOf Box_KeyDown
            AddHandler Box.Leave, Sub() Commit()
            ShowText()
        End Sub

        Public Property AllowEmptyState As Boolean = True

        Public Property MinValue As Integer
            Get
                Return _min
            End Get
            Set(value As Integer)
                _min = value
                If _max < _min Then _max = _min
                If Not _empty Then SetValue(_value)
            End Set
        End Property

        Public Property MaxValue As Integer
            Get
                Return _max
            End Get
            Set(value As Integer)
                _max = value
                If _min > _max Then _min = _max
                If Not _empty Then SetValue(_value)
            End Set
        End Property

        Public Property Value As Integer
            Get
                Return If(_empty, 0, _value)
            End Get
            Set(value As Integer)
                SetValue(value)
            End Set
        End Property

        Public ReadOnly Property IsEmpty As Boolean
            Get
                Return _empty
            End Get
        End Property

        Public Property InputHorizontalAlignment As eHorizontalAlignment
            Get
                Return _align
            End Get
            Set(value As eHorizontalAlignment)
                _align = value
                Box.TextAlign = CType(CInt(value), HorizontalAlignment)
            End Set
        End Property

        Public Property ShowUpDown As Boolean
            Get
                Return _spin IsNot Nothing AndAlso _spin.Visible
            End Get
            Set(value As Boolean)
                If value AndAlso _spin Is Nothing Then
                    _spin = New SpinButtons() With {.Stepped = AddressOf StepBy}
                    Controls.Add(_spin)
                End If
                If _spin IsNot Nothing Then _spin.Visible = value
                PerformLayout()
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return Box.Text
            End Get
            Set(value As String)
                If String.IsNullOrEmpty(value) Then
                    If AllowEmptyState Then SetEmpty() Else ShowText()
                Else
                    Dim n As Integer
                    If Integer.TryParse(value.Trim(), n) Then SetValue(n) Else ShowText()
                End If
            End Set
        End Property

        Friend Overrides Function RightPart() As Integer
            Return If(ShowUpDown, 16, 0)
        End Function

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If _spin IsNot Nothing Then _spin.Bounds = New Rectangle(Width - 2 - 15, 2, 15, Math.Max(0, Height - 4))
        End Sub

        Private Sub SetValue(v As Integer)
            v = Math.Min(_max, Math.Max(_min, v))
            Dim changed As Boolean = _empty OrElse v <> _value
            _value = v
            _empty = False
            ShowText()
            If changed Then RaiseValueChanged()
        End Sub

        Private Sub SetEmpty()
            Dim changed As Boolean = Not _empty
            _empty = True
            ShowText()
            If changed Then RaiseValueChanged()
        End Sub

        Private Sub RaiseValueChanged()
            If Not Initializing Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub ShowText()
            _updating = True
            Box.Text = If(_empty, "", _value.ToString())
            _updating = False
        End Sub

        Private Sub StepBy(delta As Integer)
            If Not Enabled Then Return
            Commit()
            Dim v As Long = If(_empty, Math.Max(0L, _min), CLng(_value) + delta)
            SetValue(CInt(Math.Min(_max, Math.Max(_min, v))))
            Box.SelectionStart = Box.TextLength
        End Sub

        ' Takes over what the user typed (as far as it is a number in range).
        Private Sub Box_TextChanged(sender As Object, e As EventArgs)
            If _updating Then Return
            Dim t As String = Box.Text.Trim()
            Dim n As Long
            If t.Length = 0 Then
                If Not _empty Then _empty = True : RaiseValueChanged()
            ElseIf Long.TryParse(t, n) AndAlso n >= _min AndAlso n <= _max Then
                If _empty OrElse n <> _value Then
                    _empty = False
                    _value = CInt(n)
                    RaiseValueChanged()
                End If
            End If
            OnTextChanged(EventArgs.Empty)
        End Sub

        ' On leaving: empty text where empty is not allowed, or text out of range, is put right.
        Private Sub Commit()
            Dim t As String = Box.Text.Trim()
            Dim n As Long
            If t.Length = 0 Then
                If AllowEmptyState Then SetEmpty() Else SetValue(_value)
            ElseIf Long.TryParse(t, n) Then
                SetValue(CInt(Math.Min(Integer.MaxValue, Math.Max(Integer.MinValue, n))))
            Else
                ShowText()
            End If
        End Sub

        Private Sub Box_KeyPress(sender As Object, e As KeyPressEventArgs)
            If Char.IsControl(e.KeyChar) OrElse Char.IsDigit(e.KeyChar) Then Return
            If e.KeyChar = "-"c AndAlso _min < 0 Then Return
            e.Handled = True
        End Sub

        Private Sub Box_KeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode = Keys.Up Then StepBy(1) : e.Handled = True
            If e.KeyCode = Keys.Down Then StepBy(-1) : e.Handled = True
        End Sub
    End Class

    Namespace DateTimeAdv

        ' Settings of the drop-down calendar of a DateTimeInput.
        Public Class MonthCalendarItem
            Private ReadOnly _commands As New ElementStyle()
            Private ReadOnly _navigation As New ElementStyle()

            Public ReadOnly Property CommandsBackgroundStyle As ElementStyle
                Get
                    Return _commands
                End Get
            End Property

            Public ReadOnly Property NavigationBackgroundStyle As ElementStyle
                Get
                    Return _navigation
                End Get
            End Property

            Public Property AnnuallyMarkedDates As Date() = New Date() {}
            Public Property MonthlyMarkedDates As Date() = New Date() {}
            Public Property MarkedDates As Date() = New Date() {}
            Public Property ClearButtonVisible As Boolean
            Public Property TodayButtonVisible As Boolean
            Public Property DisplayMonth As Date = Date.Today
            Public Property FirstDayOfWeek As DayOfWeek = DayOfWeek.Sunday
        End Class

        ' The drop-down month view of a DateTimeInput: month navigation, day grid (marked dates bold), Today / Clear.
        Friend Class CalendarGrid
            Inherits Control

            Friend Picked As Action(Of Date)
            Private ReadOnly _item As MonthCalendarItem
            Private ReadOnly _selected As Date
            Private ReadOnly _hasSelection As Boolean
            Private ReadOnly _canClear As Boolean
            Private _month As Date
            Private Const CellW As Integer = 26, CellH As Integer = 19, HeadH As Integer = 24, NamesH As Integer = 18, CmdH As Integer = 28

            Friend Sub New(item As MonthCalendarItem, shown As Date, empty As Boolean, allowEmpty As Boolean)
                SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)
                _item = item
                _selected = shown.Date
                _hasSelection = Not empty
                _canClear = allowEmpty AndAlso item.ClearButtonVisible
                _month = New Date(shown.Year, shown.Month, 1)
                BackColor = SystemColors.Window
                Size = New Size(CellW * 7 + 2, HeadH + NamesH + CellH * 6 + If(HasCommands, CmdH, 0) + 2)
            End Sub

            Private ReadOnly Property HasCommands As Boolean
                Get
                    Return _item.TodayButtonVisible OrElse _canClear
                End Get
            End Property

            Private Function FirstCell() As Date
                Dim offset As Integer = (CInt(_month.DayOfWeek) - CInt(_item.FirstDayOfWeek) + 7) Mod 7
                Return _month.AddDays(-offset)
            End Function

            Private Function CellRect(i As Integer) As Rectangle
                Return New Rectangle(1 + (i Mod 7) * CellW, 1 + HeadH + NamesH + (i \ 7) * CellH, CellW, CellH)
            End Function

            Private Function TodayRect() As Rectangle
                Return New Rectangle(6, Height - CmdH + 3, 64, CmdH - 7)
            End Function

            Private Function ClearRect() As Rectangle
                Return New Rectangle(Width - 70, Height - CmdH + 3, 64, CmdH - 7)
            End Function

            Private Shared Function AnyDate(dates As Date(), d As Date, compare As Func(Of Date, Date, Boolean)) As Boolean
                If dates Is Nothing Then Return False
                For Each m As Date In dates
                    If compare(m, d) Then Return True
                Next
                Return False
            End Function

            Private Function IsMarked(d As Date) As Boolean
                Return AnyDate(_item.MarkedDates, d, Function(m, x) m.Date = x) OrElse
                       AnyDate(_item.AnnuallyMarkedDates, d, Function(m, x) m.Month = x.Month AndAlso m.Day = x.Day) OrElse
                       AnyDate(_item.MonthlyMarkedDates, d, Function(m, x) m.Day = x.Day)
            End Function

            Protected Overrides Sub OnPaint(e As PaintEventArgs)
                Dim g As Graphics = e.Graphics
                g.Clear(BackColor)
                Dim head As New Rectangle(1, 1, Width - 2, HeadH)
                If _item.NavigationBackgroundStyle.HasBackground Then
                    _item.NavigationBackgroundStyle.Paint(g, head)
                Else
                    Using b As New SolidBrush(Color.FromArgb(221, 236, 254))
                        g.FillRectangle(b, head)
                    End Using
                End If
                Dim center As TextFormatFlags = TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPadding
                Using bold As New Font(Font, FontStyle.Bold)
                    TextRenderer.DrawText(g, _month.ToString("MMMM yyyy"), bold, head, ForeColor, center)
                    TextRenderer.DrawText(g, "<", bold, New Rectangle(1, 1, CellW, HeadH), ForeColor, center)
                    TextRenderer.DrawText(g, ">", bold, New Rectangle(Width - 1 - CellW, 1, CellW, HeadH), ForeColor, center)
                    Dim names() As String = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.AbbreviatedDayNames
                    For i As Integer = 0 To 6
                        Dim r As New Rectangle(1 + i * CellW, 1 + HeadH, CellW, NamesH)
                        TextRenderer.DrawText(g, names((CInt(_item.FirstDayOfWeek) + i) Mod 7), Font, r, SystemColors.GrayText, center)
                    Next
                    g.DrawLine(SystemPens.ControlDark, 4, HeadH + NamesH, Width - 5, HeadH + NamesH)
                    Dim d As Date = FirstCell()
                    For i As Integer = 0 To 41
                        Dim r As Rectangle = CellRect(i)
                        If _hasSelection AndAlso d = _selected Then
                            Using b As New SolidBrush(Color.FromArgb(255, 213, 140))
                                g.FillRectangle(b, Rectangle.Inflate(r, -1, -1))
                            End Using
                        End If
                        If d = Date.Today Then g.DrawRectangle(Pens.DarkOrange, r.X + 1, r.Y + 1, r.Width - 3, r.Height - 3)
                        Dim fore As Color = If(d.Month = _month.Month, ForeColor, SystemColors.GrayText)
                        TextRenderer.DrawText(g, d.Day.ToString(), If(IsMarked(d), bold, Font), r, fore, center)
                        d = d.AddDays(1)
                    Next
                End Using
                If HasCommands Then
                    Dim cmd As New Rectangle(1, Height - 1 - CmdH, Width - 2, CmdH)
                    _item.CommandsBackgroundStyle.Paint(g, cmd)
                    If _item.TodayButtonVisible Then ButtonRect(g, TodayRect(), "Today")
                    If _canClear Then ButtonRect(g, ClearRect(), "Clear")
                End If
                g.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
            End Sub

            Private Sub ButtonRect(g As Graphics, r As Rectangle, text As String)
                ControlPaint.DrawButton(g, r, ButtonState.Normal)
                TextRenderer.DrawText(g, text, Font, r, SystemColors.ControlText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            End Sub

            Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
                MyBase.OnMouseDown(e)
                If e.Y <= HeadH Then
                    If e.X < CellW Then _month = _month.AddMonths(-1) : Invalidate()
                    If e.X > Width - CellW Then _month = _month.AddMonths(1) : Invalidate()
                    Return
                End If
                If HasCommands AndAlso e.Y >= Height - CmdH Then
                    If _item.TodayButtonVisible AndAlso TodayRect().Contains(e.Location) Then Pick(Date.Today)
                    If _canClear AndAlso ClearRect().Contains(e.Location) Then Pick(Date.MinValue)
                    Return
                End If
                For i As Integer = 0 To 41
                    If CellRect(i).Contains(e.Location) Then Pick(FirstCell().AddDays(i)) : Return
                Next
            End Sub

            Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
                Return keyData = Keys.PageUp OrElse keyData = Keys.PageDown OrElse MyBase.IsInputKey(keyData)
            End Function

            Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
                MyBase.OnKeyDown(e)
                If e.KeyCode = Keys.PageUp Then _month = _month.AddMonths(-1) : Invalidate()
                If e.KeyCode = Keys.PageDown Then _month = _month.AddMonths(1) : Invalidate()
            End Sub

            Private Sub Pick(d As Date)
                If Picked IsNot Nothing Then Picked(d)
            End Sub
        End Class

        ' The drop-down that holds the calendar. Mono sends the keyboard to a shown drop-down until a click
        ' outside it or an item click lets it go; closed by a picked date it lets the keyboard go as well.
        Friend Class CalendarDropDown
            Inherits ToolStripDropDown

            Protected Overrides Sub OnClosed(e As ToolStripDropDownClosedEventArgs)
                MyBase.OnClosed(e)
                OnItemClicked(New ToolStripItemClickedEventArgs(Nothing))
            End Sub
        End Class

        ' Holds and edits a date: typed in, or picked from a drop-down calendar. Empty while no date is set.
        Public Class DateTimeInput
            Inherits InputBoxBase

            Private _value As Date = Date.MinValue
            Private _empty As Boolean = True
            Private ReadOnly _calendar As New MonthCalendarItem()
            Private ReadOnly _buttonDropDown As New InputButtonSettings()
            Private ReadOnly _drop As New Button()
            Private _check As CheckBox
            Private _popup As ToolStripDropDown

            Public Sub New()
                _drop.FlatStyle = FlatStyle.Flat
                _drop.FlatAppearance.BorderSize = 0
                _drop.TabStop = False
                _drop.Visible = False
                AddHandler _drop.Paint, AddressOf PaintDropArrow
                AddHandler _drop.Click, Sub() ShowCalendar()
                Controls.Add(_drop)
                _buttonDropDown.Changed = Sub()
                                              _drop.Visible = _buttonDropDown.Visible
                                              _drop.Image = _buttonDropDown.Image
                                              PerformLayout()
                                          End Sub
                AddHandler Box.Leave, Sub() Commit()
                AddHandler Box.KeyDown, AddressOf Box_KeyDown
            End Sub

            Public ReadOnly Property MonthCalendar As MonthCalendarItem
                Get
                    Return _calendar
                End Get
            End Property

            Public ReadOnly Property ButtonDropDown As InputButtonSettings
                Get
                    Return _buttonDropDown
                End Get
            End Property

            Public Property AllowEmptyState As Boolean = True

            ' Raised when the date or the empty state changes, not while the designer initialises the editor.
            Public Event ValueChanged As EventHandler

            Public Property Value As Date
                Get
                    Return _value
                End Get
                Set(value As Date)
                    Dim changed As Boolean = (value <> _value)
                    _value = value
                    _empty = (value = Date.MinValue)
                    ShowText()
                    If changed AndAlso Not Initializing Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
                End Set
            End Property

            Public ReadOnly Property IsEmpty As Boolean
                Get
                    Return _empty
                End Get
            End Property

            Public Property ShowCheckBox As Boolean
                Get
                    Return _check IsNot Nothing AndAlso _check.Visible
                End Get
                Set(value As Boolean)
                    If value AndAlso _check Is Nothing Then
                        _check = New CheckBox() With {.AutoSize = False, .TabStop = True, .BackColor = SystemColors.Window}
                        _check.Checked = _locked
                        AddHandler _check.CheckedChanged, Sub() LockUpdateChecked = _check.Checked
                        Controls.Add(_check)
                    End If
                    If _check IsNot Nothing Then _check.Visible = value
                    UpdateLock()
                    PerformLayout()
                End Set
            End Property

            Private _locked As Boolean

            ' The state of the check box; while it is off (and the box shown) the date cannot be edited.
            Public Property LockUpdateChecked As Boolean
                Get
                    Return _locked
                End Get
                Set(value As Boolean)
                    _locked = value
                    If _check IsNot Nothing AndAlso _check.Checked <> value Then _check.Checked = value
                    UpdateLock()
                End Set
            End Property

            Private Sub UpdateLock()
                Dim editable As Boolean = Not ShowCheckBox OrElse _locked
                Box.Enabled = editable
                _drop.Enabled = editable
            End Sub

            Friend Overrides Function LeftPart() As Integer
                Return If(ShowCheckBox, 16, 0)
            End Function

            Friend Overrides Function RightPart() As Integer
                Return If(_drop IsNot Nothing AndAlso _drop.Visible, 18, 0)
            End Function

            Protected Overrides Sub OnLayout(e As LayoutEventArgs)
                MyBase.OnLayout(e)
                If _drop Is Nothing Then Return
                Dim h As Integer = Math.Max(0, Height - 4)
                _drop.Bounds = New Rectangle(Width - 2 - 17, 2, 17, h)
                If _check IsNot Nothing Then _check.Bounds = New Rectangle(3, 2, 14, h)
            End Sub

            Private Sub PaintDropArrow(sender As Object, e As PaintEventArgs)
                If _drop.Image IsNot Nothing Then Return
                Dim cx As Integer = _drop.Width \ 2, cy As Integer = _drop.Height \ 2
                e.Graphics.FillPolygon(If(_drop.Enabled, Brushes.Black, SystemBrushes.GrayText),
                                       New Point() {New Point(cx - 4, cy - 2), New Point(cx + 4, cy - 2), New Point(cx, cy + 2)})
            End Sub

            Private Sub ShowText()
                Box.Text = If(_empty, "", _value.ToShortDateString())
            End Sub

            ' Takes over a typed date; empty text empties the value where that is allowed.
            Private Sub Commit()
                Dim t As String = Box.Text.Trim()
                Dim d As Date
                If t.Length = 0 Then
                    If AllowEmptyState Then Value = Date.MinValue Else ShowText()
                ElseIf Date.TryParse(t, d) Then
                    Value = d
                Else
                    ShowText()
                End If
            End Sub

            Private Sub Box_KeyDown(sender As Object, e As KeyEventArgs)
                If e.KeyCode = Keys.Enter Then
                    Commit()
                ElseIf e.KeyCode = Keys.Down AndAlso e.Alt OrElse e.KeyCode = Keys.F4 Then
                    ShowCalendar()
                    e.Handled = True
                End If
            End Sub

            Private Sub ShowCalendar()
                If Not Box.Enabled Then Return
                Commit()
                Dim grid As New CalendarGrid(_calendar, If(_empty, Date.Today, _value), _empty, AllowEmptyState)
                grid.Picked = AddressOf PickDate
                Dim host As New ToolStripControlHost(grid) With {.AutoSize = False, .Size = grid.Size, .Margin = Padding.Empty, .Padding = Padding.Empty}
                _popup = New CalendarDropDown() With {.Padding = Padding.Empty}
                _popup.Items.Add(host)
                host.Font = Font
                grid.Font = Font
                AddHandler _popup.Closed, Sub(s, ce)
                                              Dim p As ToolStripDropDown = DirectCast(s, ToolStripDropDown)
                                              BeginInvoke(New MethodInvoker(Sub() p.Dispose()))
                                          End Sub
                _popup.Show(Me, New Point(0, Height))
                grid.Focus()
            End Sub

            Private Sub PickDate(d As Date)
                Value = d
                If _popup IsNot Nothing Then _popup.Close()
                _popup = Nothing
                Box.Focus()
                Box.SelectAll()
            End Sub
        End Class

    End Namespace

End Namespace

Namespace DevComponents.AdvTree

    ' A tree node that hosts a control.
    Public Class Node
        Inherits Component

        ''' <summary>
        ''' Only HostedControl, Name and Text exist on this stub Node, so it has no child Nodes or
        ''' Cells collections of its own, unlike the AdvTree Node, which has both.
        ''' </summary>
        Public Property HostedControl As Control
        Public Property Name As String = ""
        Public Property Text As String = ""
    End Class

End Namespace
