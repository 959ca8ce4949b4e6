''' <summary>
''' Builds a monthly chart report for one chosen year. CreateReport records which chart was asked
''' for, sets the header text and shows the form modally. Load fills the year list. Generate checks
''' the year and reads that year's sales rows. It sums each row's GrandTotal, TotalPurchase and
''' TotalProfit into a bucket for its month and into year totals. It then replaces the contents of
''' chart_monthly with one row per month, sets the shared report totals, and asks FrmNewReport for
''' the chart that matches ReportType.
''' </summary>
Public Class DialogMonthlyChart
    Enum AvailableReports
        MonthlyProfit
        MonthlySales
        MonthlyCosts
    End Enum
    ''' <summary>
    ''' Set only by CreateReport; if the form is shown another way it keeps the first enum value,
    ''' MonthlyProfit.
    ''' </summary>
    Private ReportType As AvailableReports

    ''' <summary>
    ''' Month names written into chart_monthly.MonthName, January first.
    ''' </summary>
    Private ReadOnly MonthNames() As String = {"January", "February", "March", "April", "May", "June", _
                                               "July", "August", "September", "October", "November", "December"}

    Private Sub DialogMonthlyChart_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub

    Private Sub DialogMonthlyChart_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        ComboYear.Items.Clear()

        ' Lists 81 years, from 40 before to 40 after the current year.
        For i = Now.Date.Year - 40 To Now.Date.Year + 40
            ComboYear.Items.Add(i)
        Next

        ' The year can also be typed; Generate checks that the text is numeric.
        ComboYear.Text = Now.Date.Year
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        Dim RecordsCount As Single
        Dim GrandTotal As Double
        Dim Purchase As Double
        Dim Profit As Double
        Dim TotalPost As Double
        Dim TotalPurchase As Double
        Dim TotalProfit As Double
        Dim InvMonth As Integer
        Dim a As Double
        Dim i As Integer

        'ERROR CHECKING
        If Len(ComboYear.Text) < 1 Then MissingYear.Flash() : Exit Sub
        If IsNumeric(ComboYear.Text) = False Then ShowMsg(strEnterValidYear, "", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing, False) : MissingYear.Flash() : Exit Sub

        'get the data
        Command.Parameters.Clear()
        Command.Parameters.AddWithValue("?", CInt(ComboYear.Text))
        SQLQuery4("SELECT * FROM sales WHERE InvDateYear = ?", "sales")
        Command.Parameters.Clear()

        ' An empty year stops here with a message, before chart_monthly is touched.
        RecordsCount = RecordCount4("sales")
        If RecordsCount < 1 Then ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False) : Exit Sub

        ' Slot 0 is January and slot 11 is December.
        Dim TotalMonthSales(11) As Double
        Dim TotalMonthPurchase(11) As Double
        Dim TotalMonthProfit(11) As Double

        TotalPost = 0
        TotalPurchase = 0
        TotalProfit = 0

        'Group Sales by month
        For a = 0 To RecordsCount - 1
            InvMonth = CInt(DS4.Tables("sales").Rows(a).Item("InvDateMonth"))
            GrandTotal = Val(DS4.Tables("sales").Rows(a).Item("GrandTotal").ToString)
            Purchase = Val(DS4.Tables("sales").Rows(a).Item("TotalPurchase").ToString)
            Profit = Val(DS4.Tables("sales").Rows(a).Item("TotalProfit").ToString)
            If InvMonth >= 1 And InvMonth <= 12 Then
                TotalMonthSales(InvMonth - 1) += GrandTotal
                TotalMonthPurchase(InvMonth - 1) += Purchase
                TotalMonthProfit(InvMonth - 1) += Profit
            End If
            TotalPost += GrandTotal
            TotalPurchase += Purchase
            TotalProfit += Profit
            Application.DoEvents()
        Next

        'remove the data of the previous chart
        ExecuteSQL("DELETE FROM chart_monthly")

        'insert in DB, one row per month, months without sales as zero rows
        For i = 0 To 11
            Command.Parameters.Clear()
            Command.Parameters.AddWithValue("?", MonthNames(i))
            Command.Parameters.AddWithValue("?", TotalMonthSales(i))
            Command.Parameters.AddWithValue("?", TotalMonthPurchase(i))
            Command.Parameters.AddWithValue("?", TotalMonthProfit(i))
            ExecuteSQL("INSERT INTO chart_monthly(MonthName,TotalSales,TotalPurchase,TotalProfit) VALUES (?,?,?,?)")
        Next
        Command.Parameters.Clear()

        'Set the Report Variables
        ReportTotalSales = TotalPost
        ReportTotalPurchase = TotalPurchase
        ReportTotalProfit = TotalProfit
        ReportYear = CInt(ComboYear.Text)

        'unload this form
        Me.Dispose()

        'Generate the report
        Select Case ReportType
            Case AvailableReports.MonthlyProfit : FrmNewReport.GenerateReport("MonthlyProfitChart", "SELECT * FROM chart_monthly", "chart_monthly")
            Case AvailableReports.MonthlySales : FrmNewReport.GenerateReport("MonthlySalesChart", "SELECT * FROM chart_monthly", "chart_monthly")
            Case AvailableReports.MonthlyCosts : FrmNewReport.GenerateReport("MonthlyCostsChart", "SELECT * FROM chart_monthly", "chart_monthly")
        End Select

    End Sub

    ''' <summary>
    ''' The entry point for callers: ReportType must be stored before ShowDialog, because Generate
    ''' reads it while the form is open.
    ''' </summary>
    Public Sub CreateReport(ByVal RepType As AvailableReports)

        Select Case RepType
            Case AvailableReports.MonthlyProfit : LblTitle.Text = "Monthly Profit" : LblDescription.Text = "Monthly Profit Chart"
            Case AvailableReports.MonthlySales : LblTitle.Text = "Monthly Sales" : LblDescription.Text = "Monthly Sales Chart"
            Case AvailableReports.MonthlyCosts : LblTitle.Text = "Monthly Costs" : LblDescription.Text = "Monthly Costs Chart"
        End Select
        ReportType = RepType
        Me.Text = LblTitle.Text
        Me.ShowDialog()
    End Sub

End Class
