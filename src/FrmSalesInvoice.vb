Imports DevComponents.DotNetBar
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports DevComponents.Editors.DateTimeAdv

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmSalesInvoice
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LabelX27 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtShipping_Address1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX28 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtInvNumber As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX29 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX30 As DevComponents.DotNetBar.LabelX
    Friend WithEvents InputInvDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents InputShippedDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX31 As DevComponents.DotNetBar.LabelX
    Friend WithEvents InvalidBarcode As MissingField
    Friend WithEvents LblOwning As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX32 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPaid As QualeTix.CurrencyText.CurrencyText
    Friend WithEvents txtShipping As QualeTix.CurrencyText.CurrencyText
    Friend WithEvents LblGrandTotal As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblSecTax As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblTotal As DevComponents.DotNetBar.LabelX
    Friend WithEvents ToolClose As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread and only while Enabled is True, so its
    ''' handler can touch the form's controls directly without marshalling.
    ''' </summary>
    Friend WithEvents TimerNoItems As System.Windows.Forms.Timer
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComboWarehouse As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboLocation As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX33 As DevComponents.DotNetBar.LabelX
    Friend WithEvents MissingWarehouse As MissingField
    Friend WithEvents MissingLocation As MissingField
    Friend WithEvents MissingInvNum As MissingField
    Friend WithEvents ToolPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolAttachments As DevComponents.DotNetBar.ButtonItem

    ''' <summary>
    ''' Dim at class level declares Private fields; these flags, IDs and values keep state between
    ''' event handlers for the life of one form instance and start from the defaults given here.
    ''' </summary>
    Dim EditMode As Boolean = False
    Dim IsFormLoaded As Boolean = False
    ''' <summary>
    ''' As a Single, this holds whole numbers exactly only up to 16,777,216; above that,
    ''' neighbouring values round together, for example 16,777,217 is stored as 16,777,216.
    ''' </summary>
    Dim EditInvID As Single = 0
    Dim SavedInvID As Single = 0
    ''' <summary>
    ''' Unlike the string-free fields around it, this has no initializer, so it is Nothing until
    ''' some code assigns it.
    ''' </summary>
    Dim EditInvNum As String

    Dim NoItemsFlashCount As Integer

    ''' <summary>
    ''' Starts at 0, so any amount multiplied by it gives 0 until it is assigned; at 7.5, an amount
    ''' of 200 would give 15 if multiplied and divided by 100.
    ''' </summary>
    Dim SecTaxPercentage As Double = 0

    ''' <summary>
    ''' Public, so code outside the form can read or set it directly; it is 0 until assigned and,
    ''' being a Single, shares the exact-whole-number limit noted for the invoice IDs.
    ''' </summary>
    Public InvCustomerID As Long = 0

    ''' <summary>
    ''' Created with New at declaration, so it is never Nothing unless something reassigns this
    ''' Public field; an ArrayList stores every element as Object, so readers must cast each item
    ''' back to its real type.
    ''' </summary>
    Public Attachments As New ArrayList
    ''' <summary>
    ''' Public and False by default; nothing in this class sets it, so its value comes only from
    ''' code that assigns it.
    ''' </summary>
    Public isAttachmentsChanged As Boolean

    ''' <summary>
    ''' InitializeComponent must run before anything touches the control fields, because until it
    ''' does every one of them is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block guarantees MyBase.Dispose runs even if disposing the component
        ' container throws, so the form's own window handle and resources are still released.
        Try
            ' disposing is False on the finalizer path, where other managed objects may already be
            ' collected and must not be touched; components can also be Nothing when no designer
            ' component needed the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing the same disposing flag lets the base Form tell an explicit Dispose call
            ' apart from finalization and release only what is appropriate for that path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
