<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogOptions
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnCustomFields As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PanelCustomFields As System.Windows.Forms.Panel
    Friend WithEvents chkShowCustomField4 As DevComponents.DotNetBar.Controls.CheckBoxX
    ''' <summary>
    ''' Each custom field pairs a plain TextBox with a CheckBoxX of the same number, from 1 to 4;
    ''' the pairing rests on the numbering alone.
    ''' </summary>
    Friend WithEvents txtCustomField4 As System.Windows.Forms.TextBox
    Friend WithEvents chkShowCustomField3 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtCustomField3 As System.Windows.Forms.TextBox
    Friend WithEvents chkShowCustomField2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtCustomField2 As System.Windows.Forms.TextBox
    Friend WithEvents chkShowCustomField1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtCustomField1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelX22 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX24 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ReflectionImage5 As DevComponents.DotNetBar.Controls.ReflectionImage

    ''' <summary>
    ''' These fields are Private and not WithEvents, so they are ordinary state rather than
    ''' controls; each Boolean starts as False.
    ''' </summary>
    Private UpdateDBMode As Boolean
    Private isLogoChanged As Boolean
    Private isActive As Boolean
    Private isJumped As Boolean
    ''' <summary>
    ''' The array starts as Nothing, so any code that reads it before it is assigned must expect
    ''' Nothing rather than an empty array.
    ''' </summary>
    Private loadedLogoBytes() As Byte
    ''' <summary>
    ''' The Integer starts at 0 until assigned.
    ''' </summary>
    Private CurrentDBType As Integer

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor; its only work is the
    ''' InitializeComponent call, and no control field can be used before something assigns it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base class's Dispose still runs even if disposing the
        ' components container throws.
        Try
            ' disposing is False when the call comes from the finalizer, and then no managed
            ' object may be touched; components is also Nothing when nothing was ever placed in
            ' it, so both checks are needed before disposing it.
            If disposing AndAlso components IsNot Nothing Then
                ' This disposes only the components registered in the container; controls on the
                ' form are not in this container and are disposed by the base class through its
                ' Controls collection.
                components.Dispose()
            End If
        Finally
            ' The base Form disposes its child controls and releases the window handle; because it
            ' sits in Finally, this happens for both the True and False values of disposing.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
