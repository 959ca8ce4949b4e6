' Stands in for the outside Crystal Reports runtime (CrystalDecisions.Windows.Forms.CrystalReportViewer).
' Renders a report as one page: the sections before the details section are bands at the top, the
' ones after it bands at the bottom (text and field objects as labels, the band coloured by its first
' box), and the details section is a read-only grid of the first bound table's rows, coloured by the
' details section's first text (headings), field (cells), line (grid) and box (background) objects.
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits Control

        Private mReportSource As Object
        Private mBorderStyle As BorderStyle

        ''' <summary>
        ''' The real viewer uses DisplayGroupTree to show a group tree and SelectionFormula to limit
        ''' which records appear. In this stub these properties are only stored and never read, so
        ''' no group tree is shown and no formula filters the rows.
        ''' </summary>
        Public Property ActiveViewIndex As Integer
        Public Property DisplayGroupTree As Boolean
        Public Property ShowGroupTreeButton As Boolean
        Public Property SelectionFormula As String
        Public Property ViewTimeSelectionFormula As String

        Public Sub New()
            BackColor = Color.Gray
        End Sub

        Public Property BorderStyle() As BorderStyle
            Get
                Return mBorderStyle
            End Get
            Set(ByVal value As BorderStyle)
                mBorderStyle = value
                Invalidate()
            End Set
        End Property

        Public Property ReportSource() As Object
            Get
                Return mReportSource
            End Get
            Set(ByVal value As Object)
                mReportSource = value
                ' The real viewer also accepts a report file path as a string and loads it. Here a
                ' string fails the TryCast and leaves the viewer empty, and a ReportDocument is
                ' rendered at once on every assignment.
                Render(TryCast(value, ReportDocument))
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If mBorderStyle <> BorderStyle.None Then ControlPaint.DrawBorder(e.Graphics, ClientRectangle, Color.DimGray, ButtonBorderStyle.Solid)
        End Sub

        Private Sub Render(ByVal report As ReportDocument)
            Controls.Clear()
            If report Is Nothing Then Exit Sub
            Dim page As New Panel With {.Dock = DockStyle.Fill, .BackColor = Color.White}
            Dim sections As List(Of Section) = report.ReportDefinition.Sections.List
            Dim detailsAt As Integer = sections.FindIndex(Function(s) s.IsDetails)
            Dim table As DataTable = Nothing
            ' Only the first table that has been given data reaches the grid, and the details
            ' section is shown as one plain grid of its rows. The real viewer instead repeats the
            ' details section's designed fields for each record.
            For Each t As Table In report.Database.Tables.List
                If t.Data IsNot Nothing Then table = t.Data : Exit For
            Next
            ' Docking runs from the last control added to the first, so the grid goes first (fills
            ' what is left), top bands in reverse order, bottom bands in order.
            If detailsAt >= 0 Then page.Controls.Add(MakeGrid(sections(detailsAt), table))
            For i As Integer = If(detailsAt >= 0, detailsAt, sections.Count) - 1 To 0 Step -1
                page.Controls.Add(MakeBand(sections(i), DockStyle.Top))
            Next
            If detailsAt >= 0 Then
                For i As Integer = detailsAt + 1 To sections.Count - 1
                    page.Controls.Add(MakeBand(sections(i), DockStyle.Bottom))
                Next
            End If
            Dim margin As New Panel With {.Dock = DockStyle.Fill, .Padding = New Padding(12)}
            margin.Controls.Add(page)
            Controls.Add(margin)
        End Sub

        Private Shared Function First(Of T As ReportObject)(ByVal section As Section) As T
            For Each o As ReportObject In section.ReportObjects.List
                If TypeOf o Is T Then Return DirectCast(o, T)
            Next
            Return Nothing
        End Function

        Private Shared Function Pick(ByVal c As Color, ByVal fallback As Color) As Color
            Return If(c.IsEmpty, fallback, c)
        End Function

        Private Function MakeBand(ByVal section As Section, ByVal dock As DockStyle) As Control
            Dim band As New FlowLayoutPanel With {.Dock = dock, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, _
                .WrapContents = True, .Padding = New Padding(6), .BackColor = Color.White}
            Dim box As BoxObject = First(Of BoxObject)(section)
            If box IsNot Nothing Then
                band.BackColor = Pick(box.Border.BackgroundColor, Color.White)
                Dim edge As Color = Pick(box.Border.BorderColor, Color.Silver)
                AddHandler band.Paint, Sub(s, e) ControlPaint.DrawBorder(e.Graphics, band.ClientRectangle, edge, ButtonBorderStyle.Solid)
            End If
            Dim lastShown As Label = Nothing
            For Each o As ReportObject In section.ReportObjects.List
                Dim lbl As New Label With {.AutoSize = True, .Margin = New Padding(2, 2, 8, 2), .BackColor = Pick(o.Border.BackgroundColor, Color.Transparent)}
                If TypeOf o Is TextObject Then
                    Dim t As TextObject = DirectCast(o, TextObject)
                    lbl.Text = t.Text
                    lbl.Font = t.Font
                    lbl.ForeColor = Pick(t.Color, Color.Black)
                ElseIf TypeOf o Is FieldObject AndAlso DirectCast(o, FieldObject).Kind <> FieldKind.DataField Then
                    Dim f As FieldObject = DirectCast(o, FieldObject)
                    ' The real viewer splits a long report into pages and numbers them. Here every
                    ' field that is not a data field shows either today's date or the fixed text
                    ' "Page 1 of 1", because the report is always laid out as a single page.
                    lbl.Text = If(f.Kind = FieldKind.PrintDate, Date.Today.ToShortDateString, "Page 1 of 1")
                    lbl.ForeColor = Pick(f.Color, Color.Black)
                Else
                    Continue For
                End If
                ' An empty object is hidden; its line end moves to the last object shown.
                lbl.Visible = lbl.Text.Length > 0
                band.Controls.Add(lbl)
                If lbl.Visible Then lastShown = lbl
                If o.LineBreakAfter AndAlso lastShown IsNot Nothing Then band.SetFlowBreak(lastShown, True)
            Next
            Return band
        End Function

        Private Function MakeGrid(ByVal section As Section, ByVal table As DataTable) As Control
            Dim grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, _
                .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .EnableHeadersVisualStyles = False, _
                .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .BorderStyle = BorderStyle.None, _
                .ScrollBars = ScrollBars.Vertical}
            AddHandler grid.DataError, Sub(s, e) e.ThrowException = False
            Dim box As BoxObject = First(Of BoxObject)(section)
            Dim heading As TextObject = First(Of TextObject)(section)
            Dim cell As FieldObject = First(Of FieldObject)(section)
            Dim line As LineObject = First(Of LineObject)(section)
            grid.BackgroundColor = Pick(If(box Is Nothing, Color.Empty, box.Border.BackgroundColor), Color.White)
            grid.ColumnHeadersDefaultCellStyle.BackColor = Pick(If(heading Is Nothing, Color.Empty, heading.Border.BackgroundColor), Color.Gainsboro)
            grid.ColumnHeadersDefaultCellStyle.ForeColor = Pick(If(heading Is Nothing, Color.Empty, heading.Color), Color.Black)
            grid.DefaultCellStyle.BackColor = Pick(If(cell Is Nothing, Color.Empty, cell.Border.BackgroundColor), Color.White)
            grid.DefaultCellStyle.ForeColor = Pick(If(cell Is Nothing, Color.Empty, cell.Color), Color.Black)
            grid.GridColor = Pick(If(line Is Nothing, Color.Empty, line.Border.BorderColor), Color.Silver)
            grid.DataSource = table
            Return grid
        End Function

    End Class

End Namespace
