' Stands in for the outside DevComponents DotNetBar library: NavigationPane (a title, the panel
' of the checked button, and a column of buttons at the bottom to switch between panels) and
' NavigationPanePanel.
Namespace DevComponents.DotNetBar

    <ToolboxItem(False)>
    Public Class NavigationPane
        Inherits Control
        Implements IItemHost

        Private Const ButtonHeight As Integer = 32

        Private ReadOnly mTitle As PanelEx
        Private ReadOnly mItems As SubItemsCollection
        Private mStyle As eDotNetBarStyle = eDotNetBarStyle.Office2003
        Private mItemPaddingTop As Integer
        Private mItemPaddingBottom As Integer
        Private mNavigationBarHeight As Integer
        Private mHot As BaseItem
        Private mLastArea As Integer

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            mItems = New SubItemsCollection(CType(Me, IItemHost))
            mTitle = New PanelEx()
            mTitle.Dock = DockStyle.Top
            mTitle.Height = 24
            Controls.Add(mTitle)
        End Sub

        ''' <summary>Shows the text of the checked button above its panel.</summary>
        Public ReadOnly Property TitlePanel() As PanelEx
            Get
                Return mTitle
            End Get
        End Property

        Public ReadOnly Property Items() As SubItemsCollection
            Get
                Return mItems
            End Get
        End Property

        Public Property Style() As eDotNetBarStyle
            Get
                Return mStyle
            End Get
            Set(ByVal value As eDotNetBarStyle)
                mStyle = value
                ' The title and the panels paint in the colour scheme of the pane's style.
                For Each p As PanelEx In Controls.OfType(Of PanelEx)()
                    p.ColorSchemeStyle = value
                Next
                Invalidate(True)
            End Set
        End Property

        ''' <summary>
        ''' ItemPaddingTop, ItemPaddingBottom and NavigationBarHeight are only stored and nothing
        ''' reads them. Each button is a fixed 32 pixels tall, and the button column grows with the
        ''' count of visible buttons. In DotNetBar these properties set the padding of the buttons
        ''' and the height of the navigation bar.
        ''' </summary>
        Public Property ItemPaddingTop() As Integer
            Get
                Return mItemPaddingTop
            End Get
            Set(ByVal value As Integer)
                mItemPaddingTop = value
            End Set
        End Property

        Public Property ItemPaddingBottom() As Integer
            Get
                Return mItemPaddingBottom
            End Get
            Set(ByVal value As Integer)
                mItemPaddingBottom = value
            End Set
        End Property

        Public Property NavigationBarHeight() As Integer
            Get
                Return mNavigationBarHeight
            End Get
            Set(ByVal value As Integer)
                mNavigationBarHeight = value
            End Set
        End Property

        ''' <summary>Height of the button column at the bottom.</summary>
        Private Function ButtonAreaHeight() As Integer
            Dim n As Integer = VisibleItems(mItems).Count
            If n = 0 Then Return 0
            Return n * ButtonHeight + 1
        End Function

        ''' <summary>Docked children (title and panels) use the space above the buttons.</summary>
        Public Overrides ReadOnly Property DisplayRectangle() As Rectangle
            Get
                Dim r As Rectangle = ClientRectangle
                r.Height = Math.Max(0, r.Height - ButtonAreaHeight())
                Return r
            End Get
        End Property

        Private Function ButtonRect(ByVal index As Integer) As Rectangle
            Dim top As Integer = ClientSize.Height - ButtonAreaHeight() + 1
            Return New Rectangle(Padding.Left, top + index * ButtonHeight, Math.Max(0, ClientSize.Width - Padding.Horizontal), ButtonHeight)
        End Function

        Private Function ItemAt(ByVal p As Point) As BaseItem
            Dim vis As List(Of BaseItem) = VisibleItems(mItems)
            For i As Integer = 0 To vis.Count - 1
                If ButtonRect(i).Contains(p) Then Return vis(i)
            Next
            Return Nothing
        End Function

        ''' <summary>The checked button (the one whose panel is shown).</summary>
        Private Function SelectedItem() As ButtonItem
            For Each it As BaseItem In mItems
                Dim b As ButtonItem = TryCast(it, ButtonItem)
                If b IsNot Nothing AndAlso b.Checked Then Return b
            Next
            Return Nothing
        End Function

        ''' <summary>Shows the panel of the checked button, hides the others, sets the title.</summary>
        Friend Sub UpdatePanels()
            Dim sel As ButtonItem = SelectedItem()
            For Each c As Control In Controls
                Dim p As NavigationPanePanel = TryCast(c, NavigationPanePanel)
                If p Is Nothing Then Continue For
                Dim show As Boolean = sel IsNot Nothing AndAlso p.ParentItem Is sel
                p.Visible = show
            Next
            Dim t As String = If(sel IsNot Nothing, sel.Text.Replace("&&", ChrW(1)).Replace("&", "").Replace(ChrW(1), "&"), "")
            If mTitle.Text <> t Then mTitle.Text = t
        End Sub

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            ' The title is docked before the panels so that it stays above them.
            If e.Control IsNot mTitle Then Controls.SetChildIndex(mTitle, Controls.Count - 1)
            UpdatePanels()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(SchemeColors.GetColor(eColorSchemePart.BarBackground, mStyle))
            Dim area As Integer = ButtonAreaHeight()
            If area > 0 Then
                Dim r As New Rectangle(0, ClientSize.Height - area, ClientSize.Width, area)
                Using p As New Pen(SchemeColors.GetColor(eColorSchemePart.PanelBorder, mStyle))
                    g.DrawLine(p, r.Left, r.Top, r.Right, r.Top)
                End Using
                Dim vis As List(Of BaseItem) = VisibleItems(mItems)
                Using bold As New Font(Font, FontStyle.Bold)
                    For i As Integer = 0 To vis.Count - 1
                        Dim br As Rectangle = ButtonRect(i)
                        ItemPainter.FillGradient(g, br, SchemeColors.GetColor(eColorSchemePart.PanelBackground, mStyle), SchemeColors.GetColor(eColorSchemePart.PanelBackground2, mStyle))
                        ItemPainter.DrawItem(g, br, vis(i), vis(i) Is mHot, bold, SchemeColors.GetColor(eColorSchemePart.PanelText, mStyle), Enabled)
                        Using p As New Pen(SchemeColors.GetColor(eColorSchemePart.PanelBorder, mStyle))
                            g.DrawLine(p, br.Left, br.Bottom - 1, br.Right, br.Bottom - 1)
                        End Using
                    Next
                End Using
            End If
            Using p As New Pen(SchemeColors.GetColor(eColorSchemePart.PanelBorder, mStyle))
                g.DrawRectangle(p, 0, 0, ClientSize.Width - 1, ClientSize.Height - 1)
            End Using
            MyBase.OnPaint(e)
        End Sub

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
            If it Is Nothing OrElse Not it.Enabled Then Exit Sub
            Dim b As ButtonItem = TryCast(it, ButtonItem)
            ' A navigation button is a page switch: clicking it checks it.
            If b IsNot Nothing Then b.Checked = True
            it.PerformClick()
        End Sub

        Private Sub ItemChanged(ByVal item As BaseItem) Implements IItemHost.ItemChanged
            UpdatePanels()
            ' A button shown or hidden changes the room left for the panels.
            If ButtonAreaHeight() <> mLastArea Then
                mLastArea = ButtonAreaHeight()
                PerformLayout()
            End If
            Invalidate()
        End Sub

        Private Sub ItemsChanged() Implements IItemHost.ItemsChanged
            UpdatePanels()
            mLastArea = ButtonAreaHeight()
            PerformLayout()
            Invalidate()
        End Sub
    End Class

    ''' <summary>A page of a NavigationPane, shown while its ParentItem button is checked.</summary>
    <ToolboxItem(False)>
    Public Class NavigationPanePanel
        Inherits PanelEx

        Private mParentItem As ButtonItem

        Public Property ParentItem() As ButtonItem
            Get
                Return mParentItem
            End Get
            Set(ByVal value As ButtonItem)
                mParentItem = value
                Dim pane As NavigationPane = TryCast(Parent, NavigationPane)
                If pane IsNot Nothing Then pane.UpdatePanels()
            End Set
        End Property
    End Class

End Namespace
