' Stands in for the outside DevComponents DotNetBar library: SideBar (panels with a header each;
' the expanded panel lists its buttons, a click on another header expands that one) and
' SideBarPanelItem.
Namespace DevComponents.DotNetBar

    <ToolboxItem(False)>
    Public Class SideBar
        Inherits Control
        Implements IItemHost

        Private Const HeaderHeight As Integer = 26
        Private Const ItemHeight As Integer = 28

        Private ReadOnly mPanels As SubItemsCollection
        Private mExpanded As SideBarPanelItem
        Private mAppearance As eSideBarAppearance
        Private mBorderStyle As eBorderType
        Private mStyle As eDotNetBarStyle
        Private mUsingSystemColors As Boolean
        Private mHot As BaseItem

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            mPanels = New SubItemsCollection(CType(Me, IItemHost))
        End Sub

        Public ReadOnly Property Panels() As SubItemsCollection
            Get
                Return mPanels
            End Get
        End Property

        ''' <summary>The panel whose buttons are listed.</summary>
        Public Property ExpandedPanel() As SideBarPanelItem
            Get
                Return mExpanded
            End Get
            Set(ByVal value As SideBarPanelItem)
                mExpanded = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Appearance, Style and UsingSystemColors are only stored, and painting ignores them. It
        ''' always clears to the window colour and draws with the panel item styles. In DotNetBar
        ''' these properties choose how the side bar is drawn.
        ''' </summary>
        Public Property Appearance() As eSideBarAppearance
            Get
                Return mAppearance
            End Get
            Set(ByVal value As eSideBarAppearance)
                mAppearance = value
            End Set
        End Property

        Public Property BorderStyle() As eBorderType
            Get
                Return mBorderStyle
            End Get
            Set(ByVal value As eBorderType)
                mBorderStyle = value
                Invalidate()
            End Set
        End Property

        Public Property Style() As eDotNetBarStyle
            Get
                Return mStyle
            End Get
            Set(ByVal value As eDotNetBarStyle)
                mStyle = value
            End Set
        End Property

        Public Property UsingSystemColors() As Boolean
            Get
                Return mUsingSystemColors
            End Get
            Set(ByVal value As Boolean)
                mUsingSystemColors = value
            End Set
        End Property

        ''' <summary>
        ''' Rectangles of every header and of the expanded panel's buttons: headers up to the
        ''' expanded one at the top, its buttons below, the later headers at the bottom.
        ''' </summary>
        Private Function Hits(ByRef contentRect As Rectangle) As List(Of KeyValuePair(Of BaseItem, Rectangle))
            Dim l As New List(Of KeyValuePair(Of BaseItem, Rectangle))
            Dim panels As List(Of BaseItem) = VisibleItems(mPanels)
            Dim exp As Integer = panels.IndexOf(mExpanded)
            Dim w As Integer = ClientSize.Width
            Dim y As Integer = 0
            For i As Integer = 0 To panels.Count - 1
                If i <= exp OrElse exp < 0 Then
                    l.Add(New KeyValuePair(Of BaseItem, Rectangle)(panels(i), New Rectangle(0, y, w, HeaderHeight)))
                    y += HeaderHeight
                End If
            Next
            Dim bottom As Integer = ClientSize.Height - If(exp < 0, 0, (panels.Count - 1 - exp) * HeaderHeight)
            contentRect = New Rectangle(0, y, w, Math.Max(0, bottom - y))
            If exp >= 0 Then
                Dim iy As Integer = y + 2
                For Each it As BaseItem In VisibleItems(panels(exp).SubItems)
                    l.Add(New KeyValuePair(Of BaseItem, Rectangle)(it, New Rectangle(2, iy, w - 4, ItemHeight)))
                    iy += ItemHeight
                Next
                Dim hy As Integer = bottom
                For i As Integer = exp + 1 To panels.Count - 1
                    l.Add(New KeyValuePair(Of BaseItem, Rectangle)(panels(i), New Rectangle(0, hy, w, HeaderHeight)))
                    hy += HeaderHeight
                Next
            End If
            Return l
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(SystemColors.Window)
            Dim content As Rectangle
            Dim rows As List(Of KeyValuePair(Of BaseItem, Rectangle)) = Hits(content)
            If mExpanded IsNot Nothing Then mExpanded.BackgroundStyle.Paint(g, content, Nothing, Font, ForeColor)
            For Each h As KeyValuePair(Of BaseItem, Rectangle) In rows
                Dim panel As SideBarPanelItem = TryCast(h.Key, SideBarPanelItem)
                If panel IsNot Nothing Then
                    Dim st As ItemStyle = If(h.Key Is mHot, panel.HeaderHotStyle, panel.HeaderStyle)
                    st.Paint(g, h.Value, Nothing, Font, ForeColor)
                    Dim f As Font = If(panel.HeaderStyle.Font, Font)
                    Using bold As New Font(f, FontStyle.Bold)
                        ItemPainter.DrawItem(g, h.Value, panel, False, bold, ForeColor, Enabled)
                    End Using
                Else
                    ItemPainter.DrawItem(g, h.Value, h.Key, h.Key Is mHot, Font, ForeColor, Enabled)
                End If
            Next
            If mBorderStyle = eBorderType.SingleLine Then
                g.DrawRectangle(SystemPens.ControlDark, 0, 0, ClientSize.Width - 1, ClientSize.Height - 1)
            End If
            MyBase.OnPaint(e)
        End Sub

        Private Function ItemAt(ByVal p As Point) As BaseItem
            Dim content As Rectangle
            For Each h As KeyValuePair(Of BaseItem, Rectangle) In Hits(content)
                If h.Value.Contains(p) Then Return h.Key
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
            If it Is Nothing Then Exit Sub
            Dim panel As SideBarPanelItem = TryCast(it, SideBarPanelItem)
            If panel IsNot Nothing Then
                ExpandedPanel = panel
            Else
                it.PerformClick()
            End If
        End Sub

        Private Sub ItemChanged(ByVal item As BaseItem) Implements IItemHost.ItemChanged
            Invalidate()
        End Sub

        Private Sub ItemsChanged() Implements IItemHost.ItemsChanged
            Invalidate()
        End Sub
    End Class

    ''' <summary>A panel of a SideBar: a header and, while expanded, its buttons.</summary>
    Public Class SideBarPanelItem
        Inherits BaseItem

        Private ReadOnly mHeaderStyle As New ItemStyle()
        Private ReadOnly mHeaderHotStyle As New ItemStyle()
        Private ReadOnly mHeaderSideStyle As New ItemStyle()
        Private ReadOnly mHeaderSideHotStyle As New ItemStyle()
        Private ReadOnly mBackgroundStyle As New ItemStyle()
        Private mImage As Image

        Public ReadOnly Property HeaderStyle() As ItemStyle
            Get
                Return mHeaderStyle
            End Get
        End Property

        Public ReadOnly Property HeaderHotStyle() As ItemStyle
            Get
                Return mHeaderHotStyle
            End Get
        End Property

        Public ReadOnly Property HeaderSideStyle() As ItemStyle
            Get
                Return mHeaderSideStyle
            End Get
        End Property

        Public ReadOnly Property HeaderSideHotStyle() As ItemStyle
            Get
                Return mHeaderSideHotStyle
            End Get
        End Property

        Public ReadOnly Property BackgroundStyle() As ItemStyle
            Get
                Return mBackgroundStyle
            End Get
        End Property

        Public Property Image() As Image
            Get
                Return mImage
            End Get
            Set(ByVal value As Image)
                mImage = value
                NotifyChanged()
            End Set
        End Property
    End Class

End Namespace
