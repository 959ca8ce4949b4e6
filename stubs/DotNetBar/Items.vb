' Stands in for the outside DevComponents DotNetBar library: the items shown by bars, menus,
' navigation panes, side bars and item panels (BaseItem, PopupItem, ButtonItem, CustomizeItem)
' and their collections (SubItemsCollection, ShortcutsCollection).
Namespace DevComponents.DotNetBar

    ''' <summary>A container that shows items and must redraw when one of them changes.</summary>
    Friend Interface IItemHost
        ''' <summary>A property of an item (text, visibility, check state...) changed.</summary>
        Sub ItemChanged(ByVal item As BaseItem)
        ''' <summary>Items were added somewhere below this host.</summary>
        Sub ItemsChanged()
    End Interface

    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class BaseItem
        Inherits Component

        Private mName As String = ""
        Private mText As String = ""
        Private mVisible As Boolean = True
        Private mEnabled As Boolean = True
        Private ReadOnly mSubItems As SubItemsCollection

        ''' <summary>Item whose SubItems hold this one (Nothing for top-level items).</summary>
        Friend ParentItem As BaseItem
        ''' <summary>Container whose item collection holds this one directly.</summary>
        Friend Host As IItemHost
        ''' <summary>Collection that holds this item (used for option groups).</summary>
        Friend OwnerCollection As SubItemsCollection
        ''' <summary>Tool strip item showing this item when it sits in a Bar.</summary>
        Friend StripView As ToolStripItem
        ''' <summary>Separator placed before StripView for BeginGroup items.</summary>
        Friend SeparatorView As ToolStripSeparator

        Public Event Click As EventHandler
        Public Event EnabledChanged As EventHandler

        Public Sub New()
            mSubItems = New SubItemsCollection(Me)
        End Sub

        Public Property Name() As String
            Get
                Return mName
            End Get
            Set(ByVal value As String)
                mName = If(value, "")
            End Set
        End Property

        Public Property Text() As String
            Get
                Return mText
            End Get
            Set(ByVal value As String)
                mText = If(value, "")
                NotifyChanged()
            End Set
        End Property

        Public Property Visible() As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                If mVisible = value Then Exit Property
                mVisible = value
                NotifyChanged()
            End Set
        End Property

        Public Property Enabled() As Boolean
            Get
                Return mEnabled
            End Get
            Set(ByVal value As Boolean)
                If mEnabled = value Then Exit Property
                mEnabled = value
                NotifyChanged()
                RaiseEvent EnabledChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public ReadOnly Property SubItems() As SubItemsCollection
            Get
                Return mSubItems
            End Get
        End Property

        ''' <summary>The container that shows this item, found through the parent items.</summary>
        Friend Function OwnerHost() As IItemHost
            Dim it As BaseItem = Me
            While it IsNot Nothing
                If it.Host IsNot Nothing Then Return it.Host
                it = it.ParentItem
            End While
            Return Nothing
        End Function

        Friend Sub NotifyChanged()
            Dim h As IItemHost = OwnerHost()
            If h IsNot Nothing Then h.ItemChanged(Me)
        End Sub

        ''' <summary>What a user click on the item does.</summary>
        Friend Overridable Sub PerformClick()
            If Not mEnabled Then Exit Sub
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class PopupItem
        Inherits BaseItem
    End Class

    Public Class ButtonItem
        Inherits PopupItem

        Private mChecked As Boolean
        Private mImage As Image
        Private mBeginGroup As Boolean
        Private mOptionGroup As String = ""
        Private mButtonStyle As eButtonStyle
        Private mImagePaddingHorizontal As Integer = 8
        Private mAutoExpandOnClick As Boolean
        Private mCanCustomize As Boolean = True
        Private mColorTable As eButtonColor
        Private mFontBold As Boolean
        Private mForeColor As Color = Color.Empty
        Private mHotForeColor As Color = Color.Empty
        Private ReadOnly mShortcuts As ShortcutsCollection

        Public Event CheckedChanged As EventHandler

        Public Sub New()
            MyBase.New()
            mShortcuts = New ShortcutsCollection(Me)
        End Sub

        Public Property Checked() As Boolean
            Get
                Return mChecked
            End Get
            Set(ByVal value As Boolean)
                If mChecked = value Then Exit Property
                ' Within an option group only one item is checked: the others are cleared first.
                If value AndAlso mOptionGroup <> "" AndAlso OwnerCollection IsNot Nothing Then
                    For Each other As BaseItem In OwnerCollection.ToArray()
                        Dim b As ButtonItem = TryCast(other, ButtonItem)
                        If b IsNot Nothing AndAlso b IsNot Me AndAlso b.mOptionGroup = mOptionGroup Then b.Checked = False
                    Next
                End If
                mChecked = value
                NotifyChanged()
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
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

        Public Property BeginGroup() As Boolean
            Get
                Return mBeginGroup
            End Get
            Set(ByVal value As Boolean)
                mBeginGroup = value
                Dim h As IItemHost = OwnerHost()
                If h IsNot Nothing Then h.ItemsChanged()
            End Set
        End Property

        Public Property OptionGroup() As String
            Get
                Return mOptionGroup
            End Get
            Set(ByVal value As String)
                mOptionGroup = If(value, "")
            End Set
        End Property

        Public Property ButtonStyle() As eButtonStyle
            Get
                Return mButtonStyle
            End Get
            Set(ByVal value As eButtonStyle)
                mButtonStyle = value
                NotifyChanged()
            End Set
        End Property

        Public Property ImagePaddingHorizontal() As Integer
            Get
                Return mImagePaddingHorizontal
            End Get
            Set(ByVal value As Integer)
                mImagePaddingHorizontal = value
            End Set
        End Property

        ''' <summary>Whether a click on the button opens its sub-items instead of acting as a split button.</summary>
        Public Property AutoExpandOnClick() As Boolean
            Get
                Return mAutoExpandOnClick
            End Get
            Set(ByVal value As Boolean)
                mAutoExpandOnClick = value
                Dim h As IItemHost = OwnerHost()
                If h IsNot Nothing Then h.ItemsChanged()
            End Set
        End Property

        ''' <summary>Whether the customize dialog lists this item.</summary>
        Public Property CanCustomize() As Boolean
            Get
                Return mCanCustomize
            End Get
            Set(ByVal value As Boolean)
                mCanCustomize = value
            End Set
        End Property

        Public Property ColorTable() As eButtonColor
            Get
                Return mColorTable
            End Get
            Set(ByVal value As eButtonColor)
                mColorTable = value
            End Set
        End Property

        Public Property FontBold() As Boolean
            Get
                Return mFontBold
            End Get
            Set(ByVal value As Boolean)
                mFontBold = value
                NotifyChanged()
            End Set
        End Property

        Public Property ForeColor() As Color
            Get
                Return mForeColor
            End Get
            Set(ByVal value As Color)
                mForeColor = value
                NotifyChanged()
            End Set
        End Property

        Public Property HotForeColor() As Color
            Get
                Return mHotForeColor
            End Get
            Set(ByVal value As Color)
                mHotForeColor = value
            End Set
        End Property

        Public ReadOnly Property Shortcuts() As ShortcutsCollection
            Get
                Return mShortcuts
            End Get
        End Property

        ''' <summary>A click on an option-group item checks it before Click is raised.</summary>
        Friend Overrides Sub PerformClick()
            If Not Enabled Then Exit Sub
            If mOptionGroup <> "" Then Checked = True
            MyBase.PerformClick()
        End Sub
    End Class

    ''' <summary>
    ''' The bar's "Add or Remove Buttons" entry: it opens a dialog in which the items of the
    ''' toolbars can be shown or hidden.
    ''' </summary>
    Public Class CustomizeItem
        Inherits PopupItem

        Private mTooltip As String = ""

        Public Property Tooltip() As String
            Get
                Return mTooltip
            End Get
            Set(ByVal value As String)
                mTooltip = If(value, "")
                NotifyChanged()
            End Set
        End Property
    End Class

    Public Class SubItemsCollection
        Inherits CollectionBase

        Private ReadOnly mOwnerItem As BaseItem
        Private ReadOnly mOwnerHost As IItemHost

        Friend Sub New(ByVal owner As BaseItem)
            mOwnerItem = owner
        End Sub

        Friend Sub New(ByVal host As IItemHost)
            mOwnerHost = host
        End Sub

        ''' <summary>
        ''' Unlike the DotNetBar SubItemsCollection, which also has a public Add for a single item,
        ''' this stub offers only AddRange. Only AddRange asks the host to redraw: items inserted
        ''' any other way get their parent links from OnInsertComplete, but no ItemsChanged call is
        ''' made.
        ''' </summary>
        Public Sub AddRange(ByVal items As BaseItem())
            For Each it As BaseItem In items
                List.Add(it)
            Next
            Dim h As IItemHost = If(mOwnerHost, If(mOwnerItem IsNot Nothing, mOwnerItem.OwnerHost(), Nothing))
            If h IsNot Nothing Then h.ItemsChanged()
        End Sub

        Protected Overrides Sub OnValidate(ByVal value As Object)
            If Not TypeOf value Is BaseItem Then Throw New ArgumentException("Only items can be added.")
        End Sub

        Protected Overrides Sub OnInsertComplete(ByVal index As Integer, ByVal value As Object)
            Dim it As BaseItem = DirectCast(value, BaseItem)
            it.ParentItem = mOwnerItem
            it.Host = mOwnerHost
            it.OwnerCollection = Me
        End Sub

        Friend Function ToArray() As BaseItem()
            Dim a(InnerList.Count - 1) As BaseItem
            InnerList.CopyTo(a)
            Return a
        End Function
    End Class

    Public Class ShortcutsCollection
        Inherits CollectionBase

        Private ReadOnly mOwner As BaseItem

        Friend Sub New(ByVal owner As BaseItem)
            mOwner = owner
        End Sub

        Public Sub Add(ByVal shortcut As eShortcut)
            List.Add(shortcut)
            If mOwner IsNot Nothing Then mOwner.NotifyChanged()
        End Sub

        Friend Function Contains(ByVal keys As Keys) As Boolean
            For Each s As eShortcut In InnerList
                If CType(s, Keys) = keys Then Return True
            Next
            Return False
        End Function

        Friend ReadOnly Property FirstKeys() As Keys
            Get
                If InnerList.Count = 0 Then Return Keys.None
                Return CType(CType(InnerList(0), eShortcut), Keys)
            End Get
        End Property
    End Class

    ''' <summary>Drawing of item rows for the containers that paint their own items.</summary>
    Friend Module ItemPainter

        Friend ReadOnly CheckedBack1 As Color = Color.FromArgb(255, 213, 140)
        Friend ReadOnly CheckedBack2 As Color = Color.FromArgb(255, 173, 85)
        Friend ReadOnly HotBack1 As Color = Color.FromArgb(255, 244, 204)
        Friend ReadOnly HotBack2 As Color = Color.FromArgb(255, 208, 145)

        ''' <summary>Paints one item row: highlight for checked/hot, image, then text.</summary>
        Friend Sub DrawItem(ByVal g As Graphics, ByVal r As Rectangle, ByVal item As BaseItem, ByVal hot As Boolean, ByVal font As Font, ByVal foreColor As Color, ByVal hostEnabled As Boolean)
            Dim b As ButtonItem = TryCast(item, ButtonItem)
            Dim enabled As Boolean = hostEnabled AndAlso item.Enabled
            If b IsNot Nothing AndAlso b.Checked Then
                FillGradient(g, r, CheckedBack1, CheckedBack2)
                g.DrawRectangle(Pens.DarkGoldenrod, r.X, r.Y, r.Width - 1, r.Height - 1)
            ElseIf hot AndAlso enabled Then
                FillGradient(g, r, HotBack1, HotBack2)
                g.DrawRectangle(Pens.Goldenrod, r.X, r.Y, r.Width - 1, r.Height - 1)
            End If

            Dim x As Integer = r.X + 4
            Dim img As Image = Nothing
            If b IsNot Nothing Then img = b.Image
            Dim sp As SideBarPanelItem = TryCast(item, SideBarPanelItem)
            If sp IsNot Nothing Then img = sp.Image
            If img IsNot Nothing Then
                Dim s As Integer = Math.Min(r.Height - 4, Math.Max(16, Math.Min(img.Height, 32)))
                Dim ir As New Rectangle(x, r.Y + (r.Height - s) \ 2, s, s)
                If enabled Then
                    g.DrawImage(img, ir)
                Else
                    ControlPaint.DrawImageDisabled(g, img, ir.X, ir.Y, Color.Transparent)
                End If
                x += s + 6
            End If

            Dim fc As Color = foreColor
            If b IsNot Nothing AndAlso Not b.ForeColor.IsEmpty Then fc = b.ForeColor
            If Not enabled Then fc = SystemColors.GrayText
            Dim f As Font = font
            Dim ownFont As Boolean = False
            If b IsNot Nothing AndAlso b.FontBold AndAlso Not font.Bold Then
                f = New Font(font, FontStyle.Bold)
                ownFont = True
            End If
            Dim tr As New Rectangle(x, r.Y, Math.Max(0, r.Right - x - 2), r.Height)
            TextRenderer.DrawText(g, item.Text, f, tr, fc, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.SingleLine)
            If ownFont Then f.Dispose()
        End Sub

        Friend Sub FillGradient(ByVal g As Graphics, ByVal r As Rectangle, ByVal c1 As Color, ByVal c2 As Color)
            If r.Width <= 0 OrElse r.Height <= 0 Then Exit Sub
            Using br As New Drawing2D.LinearGradientBrush(r, c1, c2, Drawing2D.LinearGradientMode.Vertical)
                g.FillRectangle(br, r)
            End Using
        End Sub

        ''' <summary>The visible items of a collection, in order.</summary>
        Friend Function VisibleItems(ByVal items As SubItemsCollection) As List(Of BaseItem)
            Dim l As New List(Of BaseItem)
            For Each it As BaseItem In items
                If it.Visible Then l.Add(it)
            Next
            Return l
        End Function
    End Module

End Namespace
