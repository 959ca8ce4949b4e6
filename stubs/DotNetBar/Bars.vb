' Stands in for the outside DevComponents DotNetBar library: Bar (a menu bar or toolbar built
' on a Windows Forms MenuStrip/ToolStrip), the Bars collection, DockSite and
' DocumentDockContainer.
Namespace DevComponents.DotNetBar

    ''' <summary>
    ''' A menu bar (MenuBar = True or BarType = MenuBar) or a toolbar. Its items are shown by a
    ''' MenuStrip or ToolStrip that fills the bar; ButtonItems become menu items or tool buttons,
    ''' sub-items become drop-downs.
    ''' </summary>
    <ToolboxItem(False)>
    Public Class Bar
        Inherits Control
        Implements ISupportInitialize, IItemHost

        Private ReadOnly mItems As SubItemsCollection
        Private mStrip As ToolStrip
        Private mMenuBar As Boolean
        Private mBarType As eBarType
        Private mStyle As eDotNetBarStyle = eDotNetBarStyle.Office2003
        Private mStretch As Boolean
        Private mDockSide As eDockSide
        Private mDockLine As Integer
        Private mGrabHandleStyle As eGrabHandleStyle
        Private mWantVisible As Boolean = True
        Private mInit As Boolean

        Public Sub New()
            mItems = New SubItemsCollection(CType(Me, IItemHost))
            CreateStrip()
        End Sub

        Public ReadOnly Property Items() As SubItemsCollection
            Get
                Return mItems
            End Get
        End Property

        Public Property MenuBar() As Boolean
            Get
                Return mMenuBar
            End Get
            Set(ByVal value As Boolean)
                If mMenuBar = value Then Exit Property
                mMenuBar = value
                CreateStrip()
            End Set
        End Property

        Public Property BarType() As eBarType
            Get
                Return mBarType
            End Get
            Set(ByVal value As eBarType)
                mBarType = value
                If value = eBarType.MenuBar Then MenuBar = True
            End Set
        End Property

        Public Property Style() As eDotNetBarStyle
            Get
                Return mStyle
            End Get
            Set(ByVal value As eDotNetBarStyle)
                mStyle = value
                ApplyRenderMode()
            End Set
        End Property

        ''' <summary>
        ''' In DotNetBar, Stretch and GrabHandleStyle govern whether a bar stretches and how its
        ''' grab handle looks. In this stub they only store their values: a bar always spans its
        ''' dock site, and the strip's grip stays hidden.
        ''' </summary>
        Public Property Stretch() As Boolean
            Get
                Return mStretch
            End Get
            Set(ByVal value As Boolean)
                mStretch = value
            End Set
        End Property

        Public Property DockSide() As eDockSide
            Get
                Return mDockSide
            End Get
            Set(ByVal value As eDockSide)
                mDockSide = value
            End Set
        End Property

        ''' <summary>Row of the bar inside its dock site (lower rows first).</summary>
        Public Property DockLine() As Integer
            Get
                Return mDockLine
            End Get
            Set(ByVal value As Integer)
                mDockLine = value
                If Parent IsNot Nothing Then Parent.PerformLayout()
            End Set
        End Property

        Public Property GrabHandleStyle() As eGrabHandleStyle
            Get
                Return mGrabHandleStyle
            End Get
            Set(ByVal value As eGrabHandleStyle)
                mGrabHandleStyle = value
            End Set
        End Property

        ''' <summary>The visibility asked for, whether or not the form is shown yet.</summary>
        Friend ReadOnly Property WantVisible() As Boolean
            Get
                Return mWantVisible
            End Get
        End Property

        ''' <summary>Height the bar needs for its strip.</summary>
        Friend ReadOnly Property StripHeight() As Integer
            Get
                Dim h As Integer = 0
                For Each ti As ToolStripItem In mStrip.Items
                    If ti.Available OrElse (ti.Tag IsNot Nothing AndAlso DirectCast(ti.Tag, BaseItem).Visible) Then
                        h = Math.Max(h, ti.GetPreferredSize(Size.Empty).Height + ti.Margin.Vertical)
                    End If
                Next
                Return Math.Max(h + mStrip.Padding.Vertical + 2, mStrip.GetPreferredSize(New Size(Math.Max(Width, 1), 0)).Height)
            End Get
        End Property

        Friend ReadOnly Property IsMenu() As Boolean
            Get
                Return mMenuBar
            End Get
        End Property

        ''' <summary>The manager whose dock site holds this bar, if any.</summary>
        Friend ReadOnly Property Manager() As DotNetBarManager
            Get
                Dim site As DockSite = TryCast(Parent, DockSite)
                If site Is Nothing Then Return Nothing
                Return site.Owner
            End Get
        End Property

        Protected Overrides Sub SetVisibleCore(ByVal value As Boolean)
            mWantVisible = value
            MyBase.SetVisibleCore(value)
            If Parent IsNot Nothing Then Parent.PerformLayout()
        End Sub

        Protected Overrides ReadOnly Property DefaultSize() As Size
            Get
                Return New Size(200, 25)
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInit = False
            Rebuild()
        End Sub

        Private Sub CreateStrip()
            If mStrip IsNot Nothing Then
                Controls.Remove(mStrip)
                mStrip.Dispose()
            End If
            If mMenuBar Then
                mStrip = New MenuStrip()
            Else
                mStrip = New ToolStrip()
                ' The grip is hidden whatever GrabHandleStyle says, so a bar here cannot be
                ' dragged to another place or floated. DotNetBar bars can be moved and floated by
                ' their grab handle.
                mStrip.GripStyle = ToolStripGripStyle.Hidden
            End If
            mStrip.Dock = DockStyle.Fill
            mStrip.TabStop = False
            Controls.Add(mStrip)
            ApplyRenderMode()
            Rebuild()
        End Sub

        Private Sub ApplyRenderMode()
            If mStrip Is Nothing Then Exit Sub
            If mStyle = eDotNetBarStyle.Office2000 Then
                mStrip.RenderMode = ToolStripRenderMode.System
            Else
                mStrip.Renderer = New ToolStripProfessionalRenderer(New SchemeColorTable(mStyle))
            End If
        End Sub

        ''' <summary>The bar's background and border in the colour scheme of its style.</summary>
        Private Class SchemeColorTable
            Inherits ProfessionalColorTable

            Private ReadOnly mStyle As eDotNetBarStyle

            Public Sub New(ByVal style As eDotNetBarStyle)
                mStyle = style
            End Sub

            Public Overrides ReadOnly Property ToolStripGradientBegin() As Color
                Get
                    Return SchemeColors.GetColor(eColorSchemePart.BarBackground, mStyle)
                End Get
            End Property

            Public Overrides ReadOnly Property ToolStripGradientMiddle() As Color
                Get
                    Return SchemeColors.GetColor(eColorSchemePart.BarBackground, mStyle)
                End Get
            End Property

            Public Overrides ReadOnly Property ToolStripGradientEnd() As Color
                Get
                    Return SchemeColors.GetColor(eColorSchemePart.BarBackground2, mStyle)
                End Get
            End Property

            Public Overrides ReadOnly Property MenuStripGradientBegin() As Color
                Get
                    Return SchemeColors.GetColor(eColorSchemePart.CommandBarBackground, mStyle)
                End Get
            End Property

            Public Overrides ReadOnly Property MenuStripGradientEnd() As Color
                Get
                    Return SchemeColors.GetColor(eColorSchemePart.CommandBarBackground, mStyle)
                End Get
            End Property

            Public Overrides ReadOnly Property ToolStripBorder() As Color
                Get
                    Return SchemeColors.GetColor(eColorSchemePart.BarDockedBorder, mStyle)
                End Get
            End Property
        End Class

        ''' <summary>Recreates every tool strip item from the bar's items.</summary>
        Private Sub Rebuild()
            If mInit Then Exit Sub
            mStrip.SuspendLayout()
            mStrip.Items.Clear()
            For Each it As BaseItem In mItems
                AddView(mStrip.Items, it, True)
            Next
            mStrip.ResumeLayout(True)
            If Parent IsNot Nothing Then Parent.PerformLayout()
        End Sub

        Private Sub AddView(ByVal target As ToolStripItemCollection, ByVal it As BaseItem, ByVal topLevel As Boolean)
            Dim b As ButtonItem = TryCast(it, ButtonItem)
            it.SeparatorView = Nothing
            If b IsNot Nothing AndAlso b.BeginGroup AndAlso target.Count > 0 AndAlso Not (topLevel AndAlso mMenuBar) Then
                it.SeparatorView = New ToolStripSeparator()
                target.Add(it.SeparatorView)
            End If

            Dim view As ToolStripItem
            If TypeOf it Is CustomizeItem Then
                view = MakeCustomizeView(DirectCast(it, CustomizeItem))
            ElseIf mMenuBar OrElse Not topLevel Then
                Dim mi As New BarMenuItem(it)
                AddHandler mi.Click, AddressOf View_Click
                view = mi
            ElseIf it.SubItems.Count > 0 Then
                If b IsNot Nothing AndAlso b.AutoExpandOnClick Then
                    view = New ToolStripDropDownButton()
                Else
                    Dim sb As New ToolStripSplitButton()
                    AddHandler sb.ButtonClick, AddressOf View_Click
                    view = sb
                End If
            Else
                Dim tb As New ToolStripButton()
                AddHandler tb.Click, AddressOf View_Click
                view = tb
            End If
            view.Tag = it
            it.StripView = view
            ' State (shortcut keys included) is applied before the item joins its strip, so that
            ' the shortcut gets registered with the tool strip manager.
            ApplyView(it)
            target.Add(view)

            Dim dd As ToolStripDropDownItem = TryCast(view, ToolStripDropDownItem)
            If dd IsNot Nothing AndAlso Not TypeOf it Is CustomizeItem Then
                For Each child As BaseItem In it.SubItems
                    AddView(dd.DropDownItems, child, False)
                Next
            End If
        End Sub

        Private Function MakeCustomizeView(ByVal ci As CustomizeItem) As ToolStripItem
            Dim dd As New ToolStripDropDownButton()
            dd.Alignment = ToolStripItemAlignment.Right
            dd.DisplayStyle = ToolStripItemDisplayStyle.None
            dd.ShowDropDownArrow = True
            Dim mi As New ToolStripMenuItem()
            mi.Tag = ci
            AddHandler mi.Click, AddressOf Customize_Click
            dd.DropDownItems.Add(mi)
            Return dd
        End Function

        Private Sub Customize_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim ci As CustomizeItem = DirectCast(DirectCast(sender, ToolStripItem).Tag, CustomizeItem)
            ci.PerformClick()
            Dim mgr As DotNetBarManager = Manager
            If mgr IsNot Nothing Then
                mgr.ShowCustomizeDialog(FindForm())
            Else
                DotNetBarManager.ShowCustomizeDialog(New Bar() {Me}, FindForm(), Nothing)
            End If
        End Sub

        Private Sub View_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim it As BaseItem = TryCast(DirectCast(sender, ToolStripItem).Tag, BaseItem)
            If it IsNot Nothing Then it.PerformClick()
        End Sub

        ''' <summary>Copies the item's state onto its tool strip item.</summary>
        Private Sub ApplyView(ByVal it As BaseItem)
            Dim view As ToolStripItem = it.StripView
            If view Is Nothing Then Exit Sub
            view.Visible = it.Visible
            view.Enabled = it.Enabled
            If it.SeparatorView IsNot Nothing Then it.SeparatorView.Visible = it.Visible

            Dim ci As CustomizeItem = TryCast(it, CustomizeItem)
            If ci IsNot Nothing Then
                view.ToolTipText = ci.Tooltip
                DirectCast(view, ToolStripDropDownButton).DropDownItems(0).Text = ci.Text
                Exit Sub
            End If

            view.Text = it.Text
            Dim b As ButtonItem = TryCast(it, ButtonItem)
            If b Is Nothing Then Exit Sub
            view.Image = b.Image
            If Not b.ForeColor.IsEmpty Then view.ForeColor = b.ForeColor
            If b.FontBold Then
                If Not view.Font.Bold Then view.Font = New Font(view.Font, FontStyle.Bold)
            End If

            Dim mi As ToolStripMenuItem = TryCast(view, ToolStripMenuItem)
            If mi IsNot Nothing Then
                mi.Checked = b.Checked
                Dim k As Keys = b.Shortcuts.FirstKeys
                If k <> Keys.None AndAlso mi.ShortcutKeys <> k Then
                    ' A strip registers an item's shortcut when the item is added to it, so an
                    ' item already on a strip is taken off and put back.
                    Dim owner As ToolStrip = mi.Owner
                    Dim index As Integer = -1
                    If owner IsNot Nothing Then
                        index = owner.Items.IndexOf(mi)
                        If index >= 0 Then owner.Items.RemoveAt(index)
                    End If
                    Try
                        mi.ShortcutKeys = k
                    Catch ex As ComponentModel.InvalidEnumArgumentException
                        mi.ShortcutKeyDisplayString = k.ToString()
                    End Try
                    If index >= 0 Then owner.Items.Insert(index, mi)
                End If
            Else
                Dim tb As ToolStripButton = TryCast(view, ToolStripButton)
                If tb IsNot Nothing Then tb.Checked = b.Checked
                ' Toolbar buttons show their text with the image only for ImageAndText.
                If b.Image Is Nothing Then
                    view.DisplayStyle = ToolStripItemDisplayStyle.Text
                ElseIf b.ButtonStyle = eButtonStyle.ImageAndText Then
                    view.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                    view.ImageScaling = ToolStripItemImageScaling.None
                Else
                    view.DisplayStyle = ToolStripItemDisplayStyle.Image
                    view.ImageScaling = ToolStripItemImageScaling.None
                End If
                view.ToolTipText = view.Text.Replace("&&", ChrW(1)).Replace("&", "").Replace(ChrW(1), "&")
            End If
        End Sub

        Private Sub ItemChanged(ByVal item As BaseItem) Implements IItemHost.ItemChanged
            If mInit Then Exit Sub
            ApplyView(item)
            If Parent IsNot Nothing Then Parent.PerformLayout()
        End Sub

        Private Sub ItemsChanged() Implements IItemHost.ItemsChanged
            Rebuild()
        End Sub

        ''' <summary>
        ''' A menu item of a bar. Its shortcut is left to the focused text box when the manager
        ''' lists the key in AutoDispatchShortcuts (cut, copy, paste... while typing).
        ''' </summary>
        Private Class BarMenuItem
            Inherits ToolStripMenuItem

            Public Sub New(ByVal item As BaseItem)
                Tag = item
            End Sub

            Protected Overrides Function ProcessCmdKey(ByRef m As Message, ByVal keyData As Keys) As Boolean
                If ShortcutKeys <> Keys.None AndAlso keyData = ShortcutKeys Then
                    Dim it As BaseItem = TryCast(Tag, BaseItem)
                    Dim focused As Control = Control.FromHandle(m.HWnd)
                    If it IsNot Nothing AndAlso IsTextInput(focused) Then
                        Dim bar As Bar = TryCast(it.OwnerHost(), Bar)
                        Dim mgr As DotNetBarManager = If(bar IsNot Nothing, bar.Manager, Nothing)
                        If mgr IsNot Nothing AndAlso mgr.AutoDispatchShortcuts.Contains(keyData) Then Return False
                    End If
                    If it IsNot Nothing AndAlso Not (it.Enabled AndAlso it.Visible) Then Return False
                End If
                Return MyBase.ProcessCmdKey(m, keyData)
            End Function

            Private Shared Function IsTextInput(ByVal c As Control) As Boolean
                If c Is Nothing Then Return False
                If TypeOf c Is TextBoxBase Then Return True
                Dim cb As ComboBox = TryCast(c, ComboBox)
                Return cb IsNot Nothing AndAlso cb.DropDownStyle <> ComboBoxStyle.DropDownList
            End Function
        End Class
    End Class

    ''' <summary>The bars of a DotNetBarManager.</summary>
    Public Class Bars
        Inherits CollectionBase

        Default Public ReadOnly Property Item(ByVal index As Integer) As Bar
            Get
                Return DirectCast(InnerList(index), Bar)
            End Get
        End Property

        Friend Sub SetBars(ByVal bars As IEnumerable(Of Bar))
            InnerList.Clear()
            For Each b As Bar In bars
                InnerList.Add(b)
            Next
        End Sub
    End Class

    ''' <summary>
    ''' An edge of the form that holds bars. The bars are stacked in DockLine order and the site
    ''' takes the height they need (none when all are hidden).
    ''' </summary>
    <ToolboxItem(False)>
    Public Class DockSite
        Inherits Control

        Private mDocumentDockContainer As DocumentDockContainer
        Private mInLayout As Boolean
        Friend Owner As DotNetBarManager

        Public Property DocumentDockContainer() As DocumentDockContainer
            Get
                Return mDocumentDockContainer
            End Get
            Set(ByVal value As DocumentDockContainer)
                mDocumentDockContainer = value
            End Set
        End Property

        Friend Function GetBars() As List(Of Bar)
            Dim l As New List(Of Bar)
            For Each c As Control In Controls
                Dim b As Bar = TryCast(c, Bar)
                If b IsNot Nothing Then l.Add(b)
            Next
            ' Stable sort by DockLine keeps the order the bars were added in within a line.
            Dim ordered As New List(Of Bar)
            For Each b As Bar In l
                Dim i As Integer = ordered.Count
                While i > 0 AndAlso ordered(i - 1).DockLine > b.DockLine
                    i -= 1
                End While
                ordered.Insert(i, b)
            Next
            Return ordered
        End Function

        Protected Overrides Sub OnLayout(ByVal levent As LayoutEventArgs)
            If mInLayout Then Exit Sub
            mInLayout = True
            Try
                Dim vertical As Boolean = (Dock = DockStyle.Left OrElse Dock = DockStyle.Right)
                Dim pos As Integer = 0
                ' Each shown bar gets a row of its own, or a column on a left or right site. Bars
                ' with the same DockLine are therefore stacked one after another, not placed side
                ' by side on a shared dock line as DotNetBar does.
                For Each b As Bar In GetBars()
                    If Not b.WantVisible Then Continue For
                    If vertical Then
                        Dim w As Integer = b.Width
                        b.SetBounds(pos, 0, w, ClientSize.Height)
                        pos += w
                    Else
                        Dim h As Integer = b.StripHeight
                        b.SetBounds(0, pos, ClientSize.Width, h)
                        pos += h
                    End If
                Next
                If vertical Then
                    If Width <> pos Then Width = pos
                ElseIf Dock = DockStyle.Top OrElse Dock = DockStyle.Bottom Then
                    If Height <> pos Then Height = pos
                End If
            Finally
                mInLayout = False
            End Try
            MyBase.OnLayout(levent)
        End Sub

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            PerformLayout()
        End Sub

        Protected Overrides Sub OnControlRemoved(ByVal e As ControlEventArgs)
            MyBase.OnControlRemoved(e)
            PerformLayout()
        End Sub
    End Class

    ''' <summary>Holder of documents docked in a DockSite (the program docks none).</summary>
    Public Class DocumentDockContainer
    End Class

End Namespace
