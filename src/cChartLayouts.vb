' Layouts of the chart report classes whose generated .Designer.vb files came without their .rpt files:
' each partial declares, for the Crystal Reports stand-in, the objects and table FrmReport uses.

Partial Public Class cChartMonthlyProfit
    ' Layout: stands in for the designed cChartMonthlyProfit.rpt (sections, named objects, database tables).
    Protected Overrides Sub DefineLayout()
        AddSection("Section1")
        AddText("Text1", "Monthly Profit", 16, True) : NewLine()
        AddText("Text2", "Year:")
        AddText("txtChartYear", "", 9, True)
        AddSection("Section2", True)
        AddText("ColoredText1") : AddField("ColoredField1") : AddLine("boldLine1")
        AddSection("Section3")
        AddText("Text3", "Total Profit:")
        AddText("txtTotalProfit", "", 9, True)
        AddTable("chart_monthly")
    End Sub
End Class

Partial Public Class cChartMonthlyCosts
    ' Layout: stands in for the designed cChartMonthlyCosts.rpt (sections, named objects, database tables).
    Protected Overrides Sub DefineLayout()
        AddSection("Section1")
        AddText("Text1", "Monthly Costs", 16, True) : NewLine()
        AddText("Text2", "Year:")
        AddText("txtChartYear", "", 9, True)
        AddSection("Section2", True)
        AddText("ColoredText1") : AddField("ColoredField1") : AddLine("boldLine1")
        AddSection("Section3")
        AddText("Text3", "Total Costs:")
        AddText("txtTotalCosts", "", 9, True)
        AddTable("chart_monthly")
    End Sub
End Class

Partial Public Class cChartDailySales
    ' Layout: stands in for the designed cChartDailySales.rpt (sections, named objects, database tables).
    Protected Overrides Sub DefineLayout()
        AddSection("Section1")
        AddText("Text1", "Daily Sales", 16, True) : NewLine()
        AddText("Text2", "Month:")
        AddText("txtChartMonth", "", 9, True)
        AddText("Text3", "Year:")
        AddText("txtChartYear", "", 9, True)
        AddSection("Section2", True)
        AddText("ColoredText1") : AddField("ColoredField1") : AddLine("boldLine1")
        AddSection("Section3")
        AddText("Text4", "Total Sales:")
        AddText("txtTotalSales", "", 9, True)
        AddTable("chart_monthly")
    End Sub
End Class

Partial Public Class cChartDailyCosts
    ' Layout: stands in for the designed cChartDailyCosts.rpt (sections, named objects, database tables).
    Protected Overrides Sub DefineLayout()
        AddSection("Section1")
        AddText("Text1", "Daily Costs", 16, True) : NewLine()
        AddText("Text2", "Month:")
        AddText("txtChartMonth", "", 9, True)
        AddText("Text3", "Year:")
        AddText("txtChartYear", "", 9, True)
        AddSection("Section2", True)
        AddText("ColoredText1") : AddField("ColoredField1") : AddLine("boldLine1")
        AddSection("Section3")
        AddText("Text4", "Total Costs:")
        AddText("txtTotalCosts", "", 9, True)
        AddTable("chart_monthly")
    End Sub
End Class

Partial Public Class cChartDailyProfit
    ' Layout: stands in for the designed cChartDailyProfit.rpt (sections, named objects, database tables).
    Protected Overrides Sub DefineLayout()
        AddSection("Section1")
        AddText("Text1", "Daily Profit", 16, True) : NewLine()
        AddText("Text2", "Month:")
        AddText("txtChartMonth", "", 9, True)
        AddText("Text3", "Year:")
        AddText("txtChartYear", "", 9, True)
        AddSection("Section2", True)
        AddText("ColoredText1") : AddField("ColoredField1") : AddLine("boldLine1")
        AddSection("Section3")
        AddText("Text4", "Total Profit:")
        AddText("txtTotalProfit", "", 9, True)
        AddTable("chart_monthly")
    End Sub
End Class
