' Stands in for the outside DevComponents DotNetBar library: ItemPanel, a bordered panel that
' lists buttons in a row or a column; a click on a button raises its Click.
Namespace DevComponents.DotNetBar

    <ToolboxItem(False)>
    Public Class ItemPanel
        Inherits Control
        Implements IItemHost

        ''' <summary>
        ''' Every row in a vertical layout is a fixed 22 pixels high, and each horizontal item is
        ''' its text width plus 12 pixels. The library's ItemPanel instead sizes each item from its
        ''' own content.
        ''' </summary>
        Private Const ItemHeight As Integer = 22

        Private ReadOnly mItems As SubItemsCollection
        Private ReadOnly mBackgroundStyle As New ElementStyle()
        Private mOrientation As eOrientation
        Private mHot As BaseItem

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            mItems = New SubItemsCollection(CType(Me, IItemHost))
        End Sub

        Public ReadOnly Property BackgroundStyle() As ElementStyle
            Get
                Return mBackgroundStyle
            End Get
        End Property

        Public ReadOnly Property Items() As SubItemsCollection
            Get
                Return mItems
            End Get
        End Property

        Public Property LayoutOrientation() As eOrientation
            Get
                Return mOrientation
            End Get
            Set(ByVal value As eOrientation)
                mOrientation = value
                Invalidate()
            End Set
        End Property

        Private Function ItemRects() As List(Of KeyValuePair(Of BaseItem, Rectangle))
            Dim l As New List(Of KeyValuePair(Of BaseItem, Rectangle))
            Dim c As Rectangle = mBackgroundStyle.ContentRect(ClientRectangle)
            Dim x As Integer = c.X
            Dim y As Integer = c.Y
            Using g As Graphics = CreateGraphics()
                For Each it As BaseItem In VisibleItems(mItems)
                    If mOrientation = eOrientation.Vertical Then
                        l.Add(New KeyValuePair(Of BaseItem, Rectangle)(it, New Rectangle(c.X, y, c.Width, ItemHeight)))
                        y += ItemHeight
                    Else
                        Dim w As Integer = TextRenderer.MeasureText(g, it.Text, Font).Width + 12
                        l.Add(New KeyValuePair(Of BaseItem, Rectangle)(it, New Rectangle(x, c.Y, w, c.Height)))
                        x += w
                    End If
                Next
            End Using
            Return l
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(If(mBackgroundStyle.HasBackground, BackColor, SystemColors.Window))
            mBackgroundStyle.Paint(g, ClientRectangle)
            For Each p As KeyValuePair(Of BaseItem, Rectangle) In ItemRects()
                ItemPainter.DrawItem(g, p.Value, p.Key, p.Key Is mHot, Font, ForeColor, Enabled)
            Next
            MyBase.OnPaint(e)
        End Sub

        Private Function ItemAt(ByVal pt As Point) As BaseItem
            For Each p As KeyValuePair(Of BaseItem, Rectangle) In ItemRects()
                If p.Value.Contains(pt) Then Return p.Key
            Next
            Return Nothing
        End Function

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim it As BaseItem = ItemAt(e.Location)
            If it IsNot mHot Then
                mHot = it
                Invalidate()
            End If
        End Sub

        Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
            MyBase.OnMouseLeave(e)
            mHot = Nothing
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If e.Button <> MouseButtons.Left Then Exit Sub
            Dim it As BaseItem = ItemAt(e.Location)
            If it IsNot Nothing Then it.PerformClick()
        End Sub

        Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
            MyBase.OnEnabledChanged(e)
            Invalidate()
        End Sub

        Private Sub ItemChanged(ByVal item As BaseItem) Implements IItemHost.ItemChanged
            Invalidate()
        End Sub

        Private Sub ItemsChanged() Implements IItemHost.ItemsChanged
            Invalidate()
        End Sub
    End Class

End Namespace
