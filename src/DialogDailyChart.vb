Imports System.Windows.Forms
Imports DevComponents.DotNetBar.Controls

''' <summary>
''' Builds a daily chart report for one chosen month and year. CreateReport records which report was
''' asked for, sets the header text and shows the form modally. Load fills the month and year lists.
''' Generate checks the input and reads that month's sales rows. It sums each row's GrandTotal,
''' TotalPurchase and TotalProfit into a bucket for its day of the month and into month totals. It
''' then replaces the contents of chart_monthly with one row per day, sets the shared report totals,
''' and asks FrmNewReport for the chart that matches ReportType.
''' </summary>
Public Class DialogDailyChart
    Enum AvailableReports
        DailySales
        DailyCosts
        DailyProfit
    End Enum
    ''' <summary>
    ''' Set only by CreateReport; if the form is shown another way it keeps the first enum value,
    ''' DailySales.
    ''' </summary>
    Private ReportType As AvailableReports
    Private Sub DialogDailyChart_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub
    Private Sub DialogDailyChart_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        ComboMonth.Items.Clear()
        ComboMonth.Items.Add("January")
        ComboMonth.Items.Add("February")
        ComboMonth.Items.Add("March")
        ComboMonth.Items.Add("April")
        ComboMonth.Items.Add("May")
        ComboMonth.Items.Add("June")
        ComboMonth.Items.Add("July")
        ComboMonth.Items.Add("August")
        ComboMonth.Items.Add("September")
        ComboMonth.Items.Add("October")
        ComboMonth.Items.Add("November")
        ComboMonth.Items.Add("December")

        ComboYear.Items.Clear()

        ' Lists 81 years, from 40 before to 40 after the current year.
        For i = Now.Date.Year - 40 To Now.Date.Year + 40
            ComboYear.Items.Add(i)
            Application.DoEvents()
        Next

        ' ComboYear keeps its default drop-down style, so the user can also type a year; Generate
        ' checks that the text is numeric.
        ComboYear.Text = Now.Date.Year
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        Dim RecordsCount As Single
        Dim Purchase As Double
        Dim Profit As Double
        Dim TotalPurchase As Double
        Dim TotalPost As Double
        Dim TotalProfit As Double
        Dim LastDay As Integer
        Dim FirstDate As Date
        Dim GrandTotal As Double
        Dim LastMonth As Integer
        Dim a As Double
        Dim i As Integer

        'ERROR CHECKING
        If Len(ComboMonth.Text) < 1 Then MissingMonth.Flash() : Exit Sub
        If Len(ComboYear.Text) < 1 Then MissingYear.Flash() : Exit Sub
        If IsNumeric(ComboYear.Text) = False Then ShowMsg(strEnterValidYear, "", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing, False) : MissingYear.Flash() : Exit Sub

        ' ComboMonth only allows picking from its list, so non-empty text means an item is
        ' selected: index 0 (January) gives month 1, matching InvDateMonth.
        LastMonth = ComboMonth.SelectedIndex + 1

        'get the data
        SQLQuery4("SELECT * FROM sales WHERE InvDateMonth = " & LastMonth & " AND InvDateYear = " & CInt(ComboYear.Text), "sales")
        ' An empty month stops here with a message, before chart_monthly is touched.
        RecordsCount = RecordCount4("sales")
        If RecordsCount < 1 Then ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False) : Exit Sub

        ' An upper bound of 30 gives 31 slots indexed by day minus one; an invoice on the 15th
        ' adds into slot 14, and the 31st into slot 30.
        Dim TotalMonthSales(30) As Double
        Dim TotalMonthPurchase(30) As Double
        Dim TotalMonthProfit(30) As Double

        TotalPost = 0
        TotalPurchase = 0
        TotalProfit = 0

        'Group Sales by day of the month
        For a = 0 To RecordsCount - 1
            ' The day comes from InvDate itself, while the query filtered on the separate
            ' InvDateMonth and InvDateYear columns.
            FirstDate = CDate(DS4.Tables("sales").Rows(a).Item("InvDate"))
            LastDay = FirstDate.Day
            GrandTotal = CDbl(DS4.Tables("sales").Rows(a).Item("GrandTotal"))
            Purchase = CDbl(DS4.Tables("sales").Rows(a).Item("TotalPurchase"))
            Profit = CDbl(DS4.Tables("sales").Rows(a).Item("TotalProfit"))
            TotalMonthSales((LastDay - 1)) += GrandTotal
            TotalMonthPurchase((LastDay - 1)) += Purchase
            TotalMonthProfit((LastDay - 1)) += Profit
            TotalPost += GrandTotal
            TotalPurchase += Purchase
            TotalProfit += Profit
            Application.DoEvents()
        Next

        'check if there are summery data from previews report
        ExecuteSQL("DELETE FROM chart_monthly")

        'insert in DB
        For i = 0 To 30
            ' Writes all 31 slots, so days with no sales, and days past the month's end, appear as
            ' zero rows; MonthName holds the day number 1 to 31 as text.
            ExecuteSQL("INSERT INTO chart_monthly(MonthName,TotalSales,TotalPurchase,TotalProfit) VALUES ('" & (i + 1) & "'," & TotalMonthSales(i) & "," & TotalMonthPurchase(i) & "," & TotalMonthProfit(i) & ")")
        Next

        'Set the Report Variables
        ReportTotalSales = TotalPost
        ' These shared values carry the month totals and the chosen period to the report.
        ReportTotalPurchase = TotalPurchase
        ReportTotalProfit = TotalProfit
        ReportMonth = ComboMonth.Text
        ReportYear = CInt(ComboYear.Text)

        'unload this form
        Me.Dispose()

        'Generate the report
        Select Case ReportType
            ' All three reports read the same chart_monthly rows; only the report name differs.
            Case AvailableReports.DailySales : FrmNewReport.GenerateReport("DailySalesChart", "SELECT * FROM chart_monthly", "chart_monthly")
            Case AvailableReports.DailyCosts : FrmNewReport.GenerateReport("DailyCostsChart", "SELECT * FROM chart_monthly", "chart_monthly")
            Case AvailableReports.DailyProfit : FrmNewReport.GenerateReport("DailyProfitChart", "SELECT * FROM chart_monthly", "chart_monthly")
        End Select

    End Sub

    ''' <summary>
    ''' The entry point for callers: ReportType must be stored before ShowDialog, because Generate
    ''' reads it while the form is open.
    ''' </summary>
    Public Sub CreateReport(ByVal RepType As AvailableReports)

        Select Case RepType
            Case AvailableReports.DailySales : LblTitle.Text = "Daily Sales" : LblDescription.Text = "Daily Sales Chart"
            Case AvailableReports.DailyCosts : LblTitle.Text = "Daily Costs" : LblDescription.Text = "Daily Costs Chart"
            Case AvailableReports.DailyProfit : LblTitle.Text = "Daily Profit" : LblDescription.Text = "Daily Profit Chart"
        End Select
        ReportType = RepType
        Me.Text = LblTitle.Text
        Me.ShowDialog()
    End Sub

End Class
