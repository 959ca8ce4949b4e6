' Stands in for the outside DevComponents DotNetBar library: TabControl (a strip of tabs above or
' below the panel of the selected tab), TabControlPanel, TabItem, TabsCollection, TabColorScheme
' and TabStripTabChangedEventArgs.
Namespace DevComponents.DotNetBar

    <ToolboxItem(False)>
    Public Class TabControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly mTabs As TabsCollection
        Private ReadOnly mColorScheme As New TabColorScheme()
        Private mSelectedIndex As Integer = 0
        Private mSelectedTabFont As Font
        Private mStyle As eTabStripStyle
        Private mLayoutType As eTabLayoutType
        Private mAlignment As eTabStripAlignment
        Private mCanReorderTabs As Boolean
        Private mHot As TabItem
        Private mInit As Boolean

        Public Event SelectedTabChanged(ByVal sender As Object, ByVal e As TabStripTabChangedEventArgs)

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            mTabs = New TabsCollection(Me)
        End Sub

        Public ReadOnly Property Tabs() As TabsCollection
            Get
                Return mTabs
            End Get
        End Property

        Public ReadOnly Property ColorScheme() As TabColorScheme
            Get
                Return mColorScheme
            End Get
        End Property

        Public Property SelectedTabIndex() As Integer
            Get
                Return mSelectedIndex
            End Get
            Set(ByVal value As Integer)
                If value = mSelectedIndex Then Exit Property
                Dim old As TabItem = SelectedTab
                mSelectedIndex = value
                ApplySelection()
                Dim nw As TabItem = SelectedTab
                If nw IsNot old AndAlso Not mInit Then RaiseEvent SelectedTabChanged(Me, New TabStripTabChangedEventArgs(old, nw))
            End Set
        End Property

        ''' <summary>The selected tab (Nothing before any tab is added).</summary>
        Public ReadOnly Property SelectedTab() As TabItem
            Get
                If mSelectedIndex >= 0 AndAlso mSelectedIndex < mTabs.Count Then Return mTabs(mSelectedIndex)
                Return Nothing
            End Get
        End Property

        Public Property SelectedTabFont() As Font
            Get
                Return mSelectedTabFont
            End Get
            Set(ByVal value As Font)
                mSelectedTabFont = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Style only triggers a repaint; OnPaint never reads mStyle, so every style paints the
        ''' same gradient tabs here. DotNetBar draws each tab strip style with its own shapes and
        ''' colours.
        ''' </summary>
        Public Property Style() As eTabStripStyle
            Get
                Return mStyle
            End Get
            Set(ByVal value As eTabStripStyle)
                mStyle = value
                Invalidate()
            End Set
        End Property

        Public Property TabLayoutType() As eTabLayoutType
            Get
                Return mLayoutType
            End Get
            Set(ByVal value As eTabLayoutType)
                mLayoutType = value
                Invalidate()
            End Set
        End Property

        Public Property TabAlignment() As eTabStripAlignment
            Get
                Return mAlignment
            End Get
            Set(ByVal value As eTabStripAlignment)
                mAlignment = value
                PerformLayout()
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' The flag is stored but no dragging is implemented in this stub, so tabs stay in
        ''' insertion order. In DotNetBar, True lets the user drag tabs to reorder them.
        ''' </summary>
        Public Property CanReorderTabs() As Boolean
            Get
                Return mCanReorderTabs
            End Get
            Set(ByVal value As Boolean)
                mCanReorderTabs = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInit = False
            ApplySelection()
        End Sub

        Private ReadOnly Property StripHeight() As Integer
            Get
                Dim f As Font = If(mSelectedTabFont, Font)
                Return Math.Max(f.Height, Font.Height) + 10
            End Get
        End Property

        Private ReadOnly Property AtBottom() As Boolean
            Get
                ' Only Bottom is told apart, so Left and Right lay the strip out as Top in this
                ' stub. DotNetBar places the strip along the left or right edge for those values.
                Return mAlignment = eTabStripAlignment.Bottom
            End Get
        End Property

        ''' <summary>The tab panels (docked to fill) use the area beside the tab strip.</summary>
        Public Overrides ReadOnly Property DisplayRectangle() As Rectangle
            Get
                Dim r As Rectangle = ClientRectangle
                Dim h As Integer = StripHeight
                r.Height = Math.Max(0, r.Height - h)
                If Not AtBottom Then r.Y += h
                Return r
            End Get
        End Property

        ''' <summary>Shows the selected tab's panel and hides the other tabs' panels.</summary>
        Friend Sub ApplySelection()
            Dim sel As TabItem = SelectedTab
            If sel IsNot Nothing AndAlso Not sel.Visible Then
                ' The selected tab was hidden: move to the first visible one.
                For i As Integer = 0 To mTabs.Count - 1
                    If mTabs(i).Visible Then
                        SelectedTabIndex = i
                        Exit Sub
                    End If
                Next
            End If
            For Each t As TabItem In mTabs
                If t.AttachedControl IsNot Nothing Then t.AttachedControl.Visible = (t Is sel)
            Next
            If sel IsNot Nothing AndAlso sel.AttachedControl IsNot Nothing Then sel.AttachedControl.BringToFront()
            Invalidate()
        End Sub

        Private Function TabRects(ByVal g As Graphics) As List(Of KeyValuePair(Of TabItem, Rectangle))
            Dim l As New List(Of KeyValuePair(Of TabItem, Rectangle))
            Dim vis As New List(Of TabItem)
            For Each t As TabItem In mTabs
                If t.Visible Then vis.Add(t)
            Next
            If vis.Count = 0 Then Return l
            Dim h As Integer = StripHeight
            Dim y As Integer = If(AtBottom, ClientSize.Height - h, 0)
            Dim x As Integer = 2
            Dim bold As Font = If(mSelectedTabFont, Font)
            Dim fitWidth As Integer = (ClientSize.Width - 4) \ vis.Count
            For Each t As TabItem In vis
                Dim w As Integer
                If mLayoutType = eTabLayoutType.FitContainer Then
                    w = fitWidth
                Else
                    w = TextRenderer.MeasureText(g, t.Text, bold).Width + 16
                End If
                l.Add(New KeyValuePair(Of TabItem, Rectangle)(t, New Rectangle(x, y, w, h)))
                x += w
            Next
            Return l
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim back As Color = If(mColorScheme.TabBackground.IsEmpty, BackColor, mColorScheme.TabBackground)
            g.Clear(back)
            Dim sel As TabItem = SelectedTab
            Dim selBack As Color = If(mColorScheme.TabPanelBackground2.IsEmpty, Color.White, mColorScheme.TabPanelBackground2)
            Dim back1 As Color = If(mColorScheme.TabItemBackground2.IsEmpty, Color.FromArgb(215, 229, 247), mColorScheme.TabItemBackground2)
            Dim back2 As Color = If(mColorScheme.TabItemBackground.IsEmpty, Color.FromArgb(146, 165, 199), mColorScheme.TabItemBackground)
            Dim border As Color = Color.FromArgb(0, 0, 128)
            For Each p As KeyValuePair(Of TabItem, Rectangle) In TabRects(g)
                Dim r As Rectangle = p.Value
                Dim isSel As Boolean = p.Key Is sel
                If isSel Then
                    Using b As New SolidBrush(selBack)
                        g.FillRectangle(b, r)
                    End Using
                ElseIf p.Key Is mHot Then
                    ItemPainter.FillGradient(g, r, ItemPainter.HotBack1, ItemPainter.HotBack2)
                Else
                    ItemPainter.FillGradient(g, r, back1, back2)
                End If
                Using pen As New Pen(border)
                    g.DrawRectangle(pen, r.X, r.Y, r.Width - 1, r.Height - 1)
                End Using
                Dim f As Font = If(isSel AndAlso mSelectedTabFont IsNot Nothing, mSelectedTabFont, Font)
                Dim fc As Color = If(p.Key.TextColor.IsEmpty, ForeColor, p.Key.TextColor)
                TextRenderer.DrawText(g, p.Key.Text, f, r, fc, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis)
            Next
            MyBase.OnPaint(e)
        End Sub

        Private Function TabAt(ByVal pt As Point) As TabItem
            Using g As Graphics = CreateGraphics()
                For Each p As KeyValuePair(Of TabItem, Rectangle) In TabRects(g)
                    If p.Value.Contains(pt) Then Return p.Key
                Next
            End Using
            Return Nothing
        End Function

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button <> MouseButtons.Left Then Exit Sub
            Dim t As TabItem = TabAt(e.Location)
            If t IsNot Nothing Then SelectedTabIndex = mTabs.IndexOf(t)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim t As TabItem = TabAt(e.Location)
            If t IsNot mHot Then
                mHot = t
                Invalidate()
            End If
        End Sub

        Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
            MyBase.OnMouseLeave(e)
            mHot = Nothing
            Invalidate()
        End Sub

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If Not mInit Then ApplySelection()
        End Sub

        Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
            MyBase.OnFontChanged(e)
            PerformLayout()
        End Sub
    End Class

    ''' <summary>The page shown while its TabItem is selected.</summary>
    <ToolboxItem(False)>
    Public Class TabControlPanel
        Inherits PanelEx

        Private mTabItem As TabItem

        Public Property TabItem() As TabItem
            Get
                Return mTabItem
            End Get
            Set(ByVal value As TabItem)
                mTabItem = value
                If value IsNot Nothing AndAlso value.AttachedControl Is Nothing Then value.AttachedControl = Me
            End Set
        End Property
    End Class

    ''' <summary>A tab of a TabControl.</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class TabItem
        Inherits Component

        Private mName As String = ""
        Private mText As String = ""
        Private mVisible As Boolean = True
        Private mTextColor As Color = Color.Empty
        Private mAttached As TabControlPanel
        Friend Owner As TabControl

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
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
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property

        Public Property Visible() As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                If mVisible = value Then Exit Property
                mVisible = value
                If Owner IsNot Nothing Then Owner.ApplySelection()
            End Set
        End Property

        Public Property TextColor() As Color
            Get
                Return mTextColor
            End Get
            Set(ByVal value As Color)
                mTextColor = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property

        Public Property AttachedControl() As TabControlPanel
            Get
                Return mAttached
            End Get
            Set(ByVal value As TabControlPanel)
                mAttached = value
                If Owner IsNot Nothing Then Owner.ApplySelection()
            End Set
        End Property
    End Class

    Public Class TabsCollection
        Inherits CollectionBase

        Private ReadOnly mOwner As TabControl

        Friend Sub New(ByVal owner As TabControl)
            mOwner = owner
        End Sub

        Public Sub Add(ByVal tab As TabItem)
            List.Add(tab)
            tab.Owner = mOwner
            mOwner.ApplySelection()
        End Sub

        ''' <summary>
        ''' Item and IndexOf are Friend in this stub, so code outside this assembly cannot index
        ''' tabs or look one up. DotNetBar's collection exposes both publicly.
        ''' </summary>
        Friend Default ReadOnly Property Item(ByVal index As Integer) As TabItem
            Get
                Return DirectCast(InnerList(index), TabItem)
            End Get
        End Property

        Friend Function IndexOf(ByVal tab As TabItem) As Integer
            Return InnerList.IndexOf(tab)
        End Function
    End Class

    ''' <summary>Colours of a TabControl's strip and tabs.</summary>
    Public Class TabColorScheme
        Private ReadOnly mItemBlend As New BackgroundColorBlendCollection()
        Private ReadOnly mItemHotBlend As New BackgroundColorBlendCollection()
        Private ReadOnly mItemSelectedBlend As New BackgroundColorBlendCollection()
        Private mTabBackground As Color = Color.Empty
        ''' <summary>
        ''' TabBackground2 and TabItemBorderLight are stored but never read by this stub's painting.
        ''' DotNetBar uses them for the strip gradient and the tab border highlight.
        ''' </summary>
        Private mTabBackground2 As Color = Color.Empty
        Private mTabItemBackground As Color = Color.Empty
        Private mTabItemBackground2 As Color = Color.Empty
        Private mTabItemBorderLight As Color = Color.Empty
        Private mTabPanelBackground2 As Color = Color.Empty

        Public Property TabBackground() As Color
            Get
                Return mTabBackground
            End Get
            Set(ByVal value As Color)
                mTabBackground = value
            End Set
        End Property

        Public Property TabBackground2() As Color
            Get
                Return mTabBackground2
            End Get
            Set(ByVal value As Color)
                mTabBackground2 = value
            End Set
        End Property

        Public Property TabItemBackground() As Color
            Get
                Return mTabItemBackground
            End Get
            Set(ByVal value As Color)
                mTabItemBackground = value
            End Set
        End Property

        Public Property TabItemBackground2() As Color
            Get
                Return mTabItemBackground2
            End Get
            Set(ByVal value As Color)
                mTabItemBackground2 = value
            End Set
        End Property

        Public Property TabItemBorderLight() As Color
            Get
                Return mTabItemBorderLight
            End Get
            Set(ByVal value As Color)
                mTabItemBorderLight = value
            End Set
        End Property

        Public Property TabPanelBackground2() As Color
            Get
                Return mTabPanelBackground2
            End Get
            Set(ByVal value As Color)
                mTabPanelBackground2 = value
            End Set
        End Property

        ''' <summary>
        ''' None of the three blend collections is read by OnPaint in this stub. DotNetBar paints
        ''' tab backgrounds from these blends when they hold entries.
        ''' </summary>
        Public ReadOnly Property TabItemBackgroundColorBlend() As BackgroundColorBlendCollection
            Get
                Return mItemBlend
            End Get
        End Property

        Public ReadOnly Property TabItemHotBackgroundColorBlend() As BackgroundColorBlendCollection
            Get
                Return mItemHotBlend
            End Get
        End Property

        Public ReadOnly Property TabItemSelectedBackgroundColorBlend() As BackgroundColorBlendCollection
            Get
                Return mItemSelectedBlend
            End Get
        End Property
    End Class

    ''' <summary>Data of TabControl.SelectedTabChanged.</summary>
    Public Class TabStripTabChangedEventArgs
        Inherits EventArgs

        ''' <summary>
        ''' OldTab and NewTab are Friend here, so a handler outside this assembly cannot read them.
        ''' DotNetBar exposes both to event handlers.
        ''' </summary>
        Friend ReadOnly OldTab As TabItem
        Friend ReadOnly NewTab As TabItem

        Friend Sub New(ByVal oldTab As TabItem, ByVal newTab As TabItem)
            Me.OldTab = oldTab
            Me.NewTab = newTab
        End Sub
    End Class

End Namespace
