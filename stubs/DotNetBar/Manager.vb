' Stands in for the outside DevComponents DotNetBar library: DotNetBarManager, which owns the
' dock sites of a form and their bars, saves/loads their layout as XML and lets the user show or
' hide toolbar buttons (customize).
Imports System.Xml

Namespace DevComponents.DotNetBar

    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class DotNetBarManager
        Inherits Component

        Private ReadOnly mAutoDispatch As New ShortcutsCollection(Nothing)
        Private ReadOnly mBars As New Bars()
        Private mStyle As eDotNetBarStyle = eDotNetBarStyle.Office2003
        Private mDefinitionName As String = ""
        Private mEnableFullSizeDock As Boolean = True
        Private mParentForm As Form
        Private mTop, mBottom, mLeft, mRight As DockSite
        Private mToolbarTop, mToolbarBottom, mToolbarLeft, mToolbarRight As DockSite

        ''' <summary>Raised after the user changed which buttons the toolbars show.</summary>
        Public Event UserCustomize As EventHandler

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>Shortcuts left to a focused text box instead of running a menu command.</summary>
        Public ReadOnly Property AutoDispatchShortcuts() As ShortcutsCollection
            Get
                Return mAutoDispatch
            End Get
        End Property

        ''' <summary>The bars in the manager's dock sites.</summary>
        Public ReadOnly Property Bars() As Bars
            Get
                Dim l As New List(Of Bar)
                For Each site As DockSite In Sites()
                    For Each b As Bar In site.GetBars()
                        If Not l.Contains(b) Then l.Add(b)
                    Next
                Next
                mBars.SetBars(l)
                Return mBars
            End Get
        End Property

        Public Property Style() As eDotNetBarStyle
            Get
                Return mStyle
            End Get
            Set(ByVal value As eDotNetBarStyle)
                mStyle = value
                For Each b As Bar In Bars
                    b.Style = value
                Next
            End Set
        End Property

        Public Property DefinitionName() As String
            Get
                Return mDefinitionName
            End Get
            Set(ByVal value As String)
                mDefinitionName = If(value, "")
            End Set
        End Property

        Public Property EnableFullSizeDock() As Boolean
            Get
                Return mEnableFullSizeDock
            End Get
            Set(ByVal value As Boolean)
                mEnableFullSizeDock = value
            End Set
        End Property

        Public Property ParentForm() As Form
            Get
                Return mParentForm
            End Get
            Set(ByVal value As Form)
                mParentForm = value
            End Set
        End Property

        Public Property TopDockSite() As DockSite
            Get
                Return mTop
            End Get
            Set(ByVal value As DockSite)
                mTop = Claim(value)
            End Set
        End Property

        Public Property BottomDockSite() As DockSite
            Get
                Return mBottom
            End Get
            Set(ByVal value As DockSite)
                mBottom = Claim(value)
            End Set
        End Property

        Public Property LeftDockSite() As DockSite
            Get
                Return mLeft
            End Get
            Set(ByVal value As DockSite)
                mLeft = Claim(value)
            End Set
        End Property

        Public Property RightDockSite() As DockSite
            Get
                Return mRight
            End Get
            Set(ByVal value As DockSite)
                mRight = Claim(value)
            End Set
        End Property

        Public Property ToolbarTopDockSite() As DockSite
            Get
                Return mToolbarTop
            End Get
            Set(ByVal value As DockSite)
                mToolbarTop = Claim(value)
            End Set
        End Property

        Public Property ToolbarBottomDockSite() As DockSite
            Get
                Return mToolbarBottom
            End Get
            Set(ByVal value As DockSite)
                mToolbarBottom = Claim(value)
            End Set
        End Property

        Public Property ToolbarLeftDockSite() As DockSite
            Get
                Return mToolbarLeft
            End Get
            Set(ByVal value As DockSite)
                mToolbarLeft = Claim(value)
            End Set
        End Property

        Public Property ToolbarRightDockSite() As DockSite
            Get
                Return mToolbarRight
            End Get
            Set(ByVal value As DockSite)
                mToolbarRight = Claim(value)
            End Set
        End Property

        Private Function Claim(ByVal site As DockSite) As DockSite
            If site IsNot Nothing Then site.Owner = Me
            Return site
        End Function

        Private Function Sites() As List(Of DockSite)
            Dim l As New List(Of DockSite)
            For Each s As DockSite In New DockSite() {mToolbarTop, mToolbarBottom, mToolbarLeft, mToolbarRight, mTop, mBottom, mLeft, mRight}
                If s IsNot Nothing AndAlso Not l.Contains(s) Then l.Add(s)
            Next
            Return l
        End Function

#Region "Layout"
        ''' <summary>
        ''' Writes the bars and the visibility of each of their (sub-)items to an XML file:
        ''' &lt;layout&gt;&lt;bar name visible&gt;&lt;item name visible&gt;...
        ''' </summary>
        Public Sub SaveLayout(ByVal fileName As String)
            ' Only the bar names and the visibility of bars and items are written, in a format of
            ' the stub's own. DotNetBar's SaveLayout also records where each bar is docked and its
            ' position, but nothing about docking or position is kept here.
            Dim doc As New XmlDocument()
            doc.AppendChild(doc.CreateXmlDeclaration("1.0", "utf-8", Nothing))
            Dim root As XmlElement = doc.CreateElement("layout")
            doc.AppendChild(root)
            For Each b As Bar In Bars
                Dim be As XmlElement = doc.CreateElement("bar")
                be.SetAttribute("name", b.Name)
                be.SetAttribute("visible", XmlConvert.ToString(b.WantVisible))
                root.AppendChild(be)
                SaveItems(doc, be, b.Items)
            Next
            Using fs As New IO.FileStream(fileName, IO.FileMode.Create, IO.FileAccess.Write)
                doc.Save(fs)
            End Using
        End Sub

        Private Sub SaveItems(ByVal doc As XmlDocument, ByVal parent As XmlElement, ByVal items As SubItemsCollection)
            For Each it As BaseItem In items
                Dim ie As XmlElement = doc.CreateElement("item")
                ie.SetAttribute("name", it.Name)
                ie.SetAttribute("visible", XmlConvert.ToString(it.Visible))
                parent.AppendChild(ie)
                SaveItems(doc, ie, it.SubItems)
            Next
        End Sub

        ''' <summary>Reads a file written by SaveLayout and applies the visibility it holds.</summary>
        Public Sub LoadLayout(ByVal fileName As String)
            ' Only visibility is restored here, matched by bar and item name. DotNetBar's
            ' LoadLayout also puts each bar back where it was docked.
            Dim doc As New XmlDocument()
            Using fs As New IO.FileStream(fileName, IO.FileMode.Open, IO.FileAccess.Read)
                doc.Load(fs)
            End Using
            Dim barList As Bars = Bars
            For Each be As XmlElement In doc.DocumentElement.SelectNodes("bar")
                For Each b As Bar In barList
                    If b.Name = be.GetAttribute("name") Then
                        LoadItems(be, b.Items)
                        b.Visible = XmlConvert.ToBoolean(be.GetAttribute("visible"))
                    End If
                Next
            Next
        End Sub

        Private Sub LoadItems(ByVal parent As XmlElement, ByVal items As SubItemsCollection)
            For Each ie As XmlElement In parent.SelectNodes("item")
                For Each it As BaseItem In items
                    If it.Name <> "" AndAlso it.Name = ie.GetAttribute("name") Then
                        it.Visible = XmlConvert.ToBoolean(ie.GetAttribute("visible"))
                        LoadItems(ie, it.SubItems)
                    End If
                Next
            Next
        End Sub
#End Region

#Region "Customize"
        ''' <summary>Opens the customize dialog for the manager's toolbars.</summary>
        Friend Sub ShowCustomizeDialog(ByVal owner As Form)
            Dim toolbars As New List(Of Bar)
            For Each b As Bar In Bars
                If Not b.IsMenu Then toolbars.Add(b)
            Next
            ShowCustomizeDialog(toolbars.ToArray(), If(owner, mParentForm), Me)
        End Sub

        ''' <summary>
        ''' A dialog with one check list per toolbar: checked items are shown. On OK the visibility
        ''' is applied and, with a manager, UserCustomize is raised.
        ''' </summary>
        Friend Shared Sub ShowCustomizeDialog(ByVal toolbars As Bar(), ByVal owner As Form, ByVal manager As DotNetBarManager)
            ' A plain form of check lists, built here, takes the place of DotNetBar's own
            ' customize dialog. It lists only the top-level ButtonItems whose CanCustomize is set,
            ' and the only thing it can change is their visibility.
            Using dlg As New Form()
                dlg.Text = "Customize"
                dlg.FormBorderStyle = FormBorderStyle.FixedDialog
                dlg.MinimizeBox = False
                dlg.MaximizeBox = False
                dlg.ShowInTaskbar = False
                dlg.StartPosition = FormStartPosition.CenterParent
                dlg.ClientSize = New Size(300, 100)

                Dim lists As New List(Of KeyValuePair(Of CheckedListBox, List(Of BaseItem)))
                Dim y As Integer = 8
                For Each b As Bar In toolbars
                    Dim items As New List(Of BaseItem)
                    For Each it As BaseItem In b.Items
                        Dim bi As ButtonItem = TryCast(it, ButtonItem)
                        If bi IsNot Nothing AndAlso bi.CanCustomize Then items.Add(bi)
                    Next
                    If items.Count = 0 Then Continue For

                    Dim lbl As New Label()
                    lbl.AutoSize = True
                    lbl.Text = If(b.Text <> "", b.Text, b.Name)
                    lbl.Location = New Point(10, y)
                    dlg.Controls.Add(lbl)
                    y += 20

                    Dim clb As New CheckedListBox()
                    clb.CheckOnClick = True
                    clb.IntegralHeight = False
                    clb.Location = New Point(10, y)
                    For Each it As BaseItem In items
                        clb.Items.Add(it.Text.Replace("&&", ChrW(1)).Replace("&", "").Replace(ChrW(1), "&"), it.Visible)
                    Next
                    clb.Size = New Size(280, Math.Min(items.Count, 14) * clb.ItemHeight + 6)
                    dlg.Controls.Add(clb)
                    lists.Add(New KeyValuePair(Of CheckedListBox, List(Of BaseItem))(clb, items))
                    y += clb.Height + 10
                Next

                Dim ok As New Button()
                ok.Text = "OK"
                ok.DialogResult = DialogResult.OK
                ok.Location = New Point(134, y)
                ok.Size = New Size(75, 23)
                Dim cancel As New Button()
                cancel.Text = "Cancel"
                cancel.DialogResult = DialogResult.Cancel
                cancel.Location = New Point(215, y)
                cancel.Size = New Size(75, 23)
                dlg.Controls.Add(ok)
                dlg.Controls.Add(cancel)
                dlg.AcceptButton = ok
                dlg.CancelButton = cancel
                dlg.ClientSize = New Size(300, y + 33)

                If dlg.ShowDialog(owner) <> DialogResult.OK Then Exit Sub
                For Each pair As KeyValuePair(Of CheckedListBox, List(Of BaseItem)) In lists
                    For i As Integer = 0 To pair.Value.Count - 1
                        pair.Value(i).Visible = pair.Key.GetItemChecked(i)
                    Next
                Next
            End Using
            If manager IsNot Nothing Then manager.OnUserCustomize()
        End Sub

        Private Sub OnUserCustomize()
            RaiseEvent UserCustomize(Me, EventArgs.Empty)
        End Sub
#End Region

    End Class

End Namespace
