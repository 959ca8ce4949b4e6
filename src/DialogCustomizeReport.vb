<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DialogCustomizeReport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every WithEvents field declared below starts as Nothing, so any code that reads a colour
    ''' picker or txtInvFooter must run after InitializeComponent returns. Assigning a WithEvents
    ''' field also attaches its Handles-clause handlers, so events are wired up during this call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Dispose still runs, and the window handle and child
        ' controls are still released, even if disposing the component container throws.
        Try
            ' When disposing is False, the call comes from the finalizer, and other managed
            ' objects must not be touched. The components container may also be Nothing, so both
            ' checks are needed before calling Dispose on it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs on both paths, finalizer and explicit Dispose, so the base Form always
            ' gets to free its own resources, whatever happened above.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The footer text colour picker sits next to txtInvFooter in purpose: one holds the footer
    ''' wording, the other its colour.
    ''' </summary>
    Friend WithEvents ColorPickerInv_FooterTextColor As DevComponents.DotNetBar.ColorPickerButton

    ''' <summary>
    ''' In Visual Basic, a field initializer runs after the base constructor and before the rest of
    ''' New. That means _template already exists when InitializeComponent runs. Each dialog instance
    ''' creates its own Template, and because the field is Private, only members of this class can
    ''' reach it.
    ''' </summary>
    Private _template As New Template

End Class
