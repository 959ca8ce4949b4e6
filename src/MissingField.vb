''' <summary>
''' The small warning mark placed at the right end of an input. Designers add it hidden; Flash
''' shows it and blinks it for a moment so the eye finds the field, and it stays shown afterwards
''' until the caller hides it again.
''' </summary>
Public Class MissingField
    Inherits System.Windows.Forms.Control

    ''' <summary>
    ''' Each tick swaps the mark between drawn and blank; an even count ends on drawn.
    ''' </summary>
    Const BlinkTicks As Integer = 8

    Private WithEvents BlinkTimer As New System.Windows.Forms.Timer
    Private TicksLeft As Integer
    ''' <summary>
    ''' False while a blink phase leaves the mark blank.
    ''' </summary>
    Private IsLit As Boolean = True

    Public Sub New()
        ' Transparent must be allowed before the designer sets BackColor = Transparent.
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.Selectable, False)
        TabStop = False
        BackColor = Color.Transparent
        Size = New Size(17, 20)
        Visible = False
        BlinkTimer.Interval = 120
    End Sub

    ''' <summary>
    ''' Shows the mark and blinks it; a second call while blinking starts the blink again.
    ''' </summary>
    Public Sub Flash()
        BlinkTimer.Stop()
        IsLit = True
        Visible = True
        BringToFront()
        TicksLeft = BlinkTicks
        Invalidate()
        BlinkTimer.Start()
    End Sub

    Private Sub BlinkTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles BlinkTimer.Tick
        TicksLeft -= 1
        If TicksLeft <= 0 Then
            BlinkTimer.Stop()
            IsLit = True
        Else
            IsLit = Not IsLit
        End If
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        If Not IsLit Then Exit Sub

        Dim g As Graphics = e.Graphics
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        ' A red disc as large as the control allows, centred, with a white exclamation mark.
        Dim d As Single = Math.Min(ClientSize.Width, ClientSize.Height) - 2
        If d < 6 Then Exit Sub
        Dim x As Single = (ClientSize.Width - d) / 2
        Dim y As Single = (ClientSize.Height - d) / 2

        Using fill As New Drawing2D.LinearGradientBrush(New RectangleF(x, y, d, d), Color.FromArgb(240, 80, 70), Color.FromArgb(190, 20, 20), Drawing2D.LinearGradientMode.Vertical)
            g.FillEllipse(fill, x, y, d, d)
        End Using
        Using rim As New Pen(Color.FromArgb(150, 10, 10))
            g.DrawEllipse(rim, x, y, d, d)
        End Using

        Dim cx As Single = x + d / 2
        Dim barWidth As Single = Math.Max(2.0F, d / 7)
        Using mark As New SolidBrush(Color.White)
            g.FillRectangle(mark, cx - barWidth / 2, y + d * 0.2F, barWidth, d * 0.4F)
            g.FillEllipse(mark, cx - barWidth / 2, y + d * 0.68F, barWidth, barWidth)
        End Using
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then BlinkTimer.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
