Imports System.ComponentModel

Public Class cReportSalesInvoice
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "cReportSalesInvoice.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "QualeTix.cReportSalesInvoice.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ' Layout: stands in for the designed cReportSalesInvoice.rpt (sections, named objects, database tables).
    Protected Overrides Sub DefineLayout()
        AddSection("Section1")
        AddText("txtCompanyName", "", 16, True) : NewLine()
        AddText("txtCompanyAddress1") : NewLine()
        AddText("txtCompanyAddress2") : NewLine()
        AddText("txtCompanyCityZIP") : NewLine()
        AddText("txtCompanyPhone") : NewLine()
        AddText("txtInvoice", "INVOICE", 16, True) : NewLine()
        AddText("txtStrDate", "Date:")
        AddText("txtInvDate", "", 9, True)
        AddText("txtStrInvNum", "Invoice No.:")
        AddText("txtInvNum", "", 9, True)
        AddSection("Section2")
        AddBox("boxDetails")
        AddText("Text1", "Bill To:") : NewLine()
        AddText("txtBillingAddress1") : NewLine()
        AddText("txtBillingAddress2") : NewLine()
        AddText("txtBillingCityState") : NewLine()
        AddText("txtBillingZIP") : NewLine()
        AddText("txtBillingCountry") : NewLine()
        AddText("Text2", "Ship To:") : NewLine()
        AddText("txtShippingAddress1") : NewLine()
        AddText("txtShippingAddress2") : NewLine()
        AddText("txtShippingCityState") : NewLine()
        AddText("txtShippingZIP") : NewLine()
        AddText("txtShippingCountry") : NewLine()
        AddSection("Section3", True)
        AddText("ColoredText1") : AddField("ColoredField1") : AddLine("boldLine1")
        AddSection("Section4")
        AddText("Text3", "Sub Total:")
        AddText("txtSubTotal", "", 9, True) : NewLine()
        AddText("Text4", "Tax:")
        AddText("txtTaxTotal", "", 9, True) : NewLine()
        AddText("Text5", "Shipping:")
        AddText("txtShippingTotal", "", 9, True) : NewLine()
        AddText("Text6", "Grand Total:")
        AddText("txtGrandTotal", "", 9, True) : NewLine()
        AddText("Text7", "Payment Method:")
        AddText("txtPaymentMethod", "", 9, True) : NewLine()
        AddText("Text8", "Notes:")
        AddText("txtNotes", "", 9, True)
        AddSection("Section5")
        AddText("txtFooterText", "Thank you for your business.")
        AddTable("report_sales_items", "settings")
    End Sub

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
End Class

<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedcReportSalesInvoice
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
        End Set
    End Property

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As cReportSalesInvoice = New cReportSalesInvoice()
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return key
        ' if key is nothing, the key will be auto generated by the system
    End Function
End Class
