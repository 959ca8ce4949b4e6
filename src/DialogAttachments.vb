Public Class DialogAttachments
    ''' <summary>
    ''' Stays False until Load has filled the list. The Resize handler checks it, so the Height and
    ''' Width assignments in the constructor do not write the size back to the registry.
    ''' </summary>
    Private loadSuccess As Boolean

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Height = GetRegVar("attachmentWindowHeight", Me.Height)
        ' The saved size is applied before the form is shown. Each GetRegVar call gets the
        ' designer size as its second argument.
        Width = GetRegVar("attachmentWindowWidth", Me.Width)
    End Sub

    ''' <summary>
    ''' Runs for every close reason but refreshes the caller's count only when the user closes the
    ''' window. The form is disposed here, so an instance cannot be shown again after it closes.
    ''' </summary>
    Private Sub DialogAttachments_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            updateAttachmentsCount()
        End If
        Me.Dispose()
    End Sub

    Public Enum DocTypeEnum
        ItemDoc
        InvoiceDoc
    End Enum

    Private CDocType As DocTypeEnum

    ''' <summary>
    ''' Writes the number of listed attachments into the ToolAttachments text of the calling form's
    ''' default instance. For example, three rows give "Attachments (3)" and an empty list gives
    ''' plain "Attachments". Any type other than InvoiceDoc goes to DialogNewItem.
    ''' </summary>
    Private Sub updateAttachmentsCount()
        If ListAttachments.Items.Count > 0 Then
            If CDocType = DocTypeEnum.InvoiceDoc Then
                FrmSalesInvoice.ToolAttachments.Text = "Attachments (" & ListAttachments.Items.Count & ")"
            Else
                DialogNewItem.ToolAttachments.Text = "Attachments (" & ListAttachments.Items.Count & ")"
            End If
        Else
            If CDocType = DocTypeEnum.InvoiceDoc Then
                FrmSalesInvoice.ToolAttachments.Text = "Attachments"
            Else
                DialogNewItem.ToolAttachments.Text = "Attachments"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each list row is added in collection order, so row index i always matches Attachments index
    ''' i. The remove and open code depend on that match. An empty collection leaves the list empty.
    ''' </summary>
    Private Sub DialogAttachments_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ListAttachments.Items.Clear()
        Dim i, attachCount As Integer
        If CDocType = DocTypeEnum.InvoiceDoc Then
            If FrmSalesInvoice.Attachments.Count > 0 Then
                attachCount = FrmSalesInvoice.Attachments.Count - 1
                For i = 0 To attachCount
                    Dim attach = FrmSalesInvoice.Attachments.Item(i)
                    ListAttachments.Items.Add(attach.Name)
                    Application.DoEvents()
                Next
            End If
        Else
            If DialogNewItem.Attachments.Count > 0 Then
                attachCount = DialogNewItem.Attachments.Count - 1
                For i = 0 To attachCount
                    Dim attach = DialogNewItem.Attachments.Item(i)
                    ListAttachments.Items.Add(attach.Name)
                    Application.DoEvents()
                Next
            End If
        End If
        Me.loadSuccess = True
    End Sub

    ''' <summary>
    ''' Files are read one at a time. Each one goes into the collection and the list in the same
    ''' step, which keeps the indexes aligned.
    ''' </summary>
    Private Sub btnAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddItem.Click
        Dim op As OpenFileDialog = New OpenFileDialog
        op.Title = "Add attachment"
        op.Filter = "All files (*.*)|*.*"
        op.Multiselect = True
        Dim countBefore As Integer = ListAttachments.Items.Count
        op.ShowDialog()
        If op.FileNames.Length > 0 Then
            Dim attach As Attachment = New Attachment
            Dim i As Integer
            For i = 0 To op.FileNames.Length - 1
                attach = New Attachment
                Dim fi As System.IO.FileInfo = New System.IO.FileInfo(op.FileNames(i))
                ' A file over maxAttachmentFileSize (10 MB) only raises a warning, and the loop goes on to
                ' the next file.
                If fi.Length <= maxAttachmentFileSize Then
                    attach.Name = getFileName(op.FileNames(i))
                    attach.Contents = LoadFileBytes(op.FileNames(i))
                    If CDocType = DocTypeEnum.InvoiceDoc Then
                        FrmSalesInvoice.Attachments.Add(attach)
                    Else
                        DialogNewItem.Attachments.Add(attach)
                    End If
                    ListAttachments.Items.Add(attach.Name)
                Else
                    ShowMsg("The file '" & op.FileNames(i) & "' is too large and can't be added as attachment.", "", MessageBoxIcon.Warning, MessageBoxButtons.OK, "", False, Nothing, False)
                End If
                Application.DoEvents()
            Next
        End If
        ' The changed flag is set only when at least one file was added to the list.
        If ListAttachments.Items.Count > countBefore Then
            If CDocType = DocTypeEnum.InvoiceDoc Then
                FrmSalesInvoice.isAttachmentsChanged = True
            Else
                DialogNewItem.isAttachmentsChanged = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the part after the last backslash, so "C:\Docs\a.pdf" gives "a.pdf". A path with no
    ''' backslash comes back unchanged.
    ''' </summary>
    Private Function getFileName(ByVal strPath As String) As String
        Dim tmp() As String = strPath.Split("\"c, "/"c)
        Return tmp(tmp.Length - 1)
    End Function

    ''' <summary>
    ''' btnOK is also the form's CancelButton, so pressing Escape runs this same count update.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        updateAttachmentsCount()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The Delete button is enabled only when a row is selected, and MultiSelect is off, so
    ''' SelectedItems(0) is the one selected row. The collection entry is removed by that row's
    ''' index before the row itself is removed.
    ''' </summary>
    Private Sub btnRemoveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveItem.Click
        If CDocType = DocTypeEnum.InvoiceDoc Then
            FrmSalesInvoice.Attachments.RemoveAt(ListAttachments.SelectedItems(0).Index)
            FrmSalesInvoice.isAttachmentsChanged = True
        Else
            DialogNewItem.Attachments.RemoveAt(ListAttachments.SelectedItems(0).Index)
            DialogNewItem.isAttachmentsChanged = True
        End If
        ListAttachments.SelectedItems(0).Remove()
    End Sub

    ''' <summary>
    ''' A double-click opens the attachment only when a row is selected.
    ''' </summary>
    Private Sub ListAttachments_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListAttachments.DoubleClick
        If ListAttachments.SelectedItems.Count > 0 Then btnOpen_Click(sender, e)
    End Sub

    Private Sub ListAttachments_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListAttachments.SelectedIndexChanged
        ' The same selection test enables both buttons, so Delete and Open are on only while a row
        ' is selected.
        Dim IsEnabled As Boolean = IIf(ListAttachments.SelectedItems.Count > 0, True, False)
        btnRemoveItem.Enabled = IsEnabled
        btnOpen.Enabled = IsEnabled
    End Sub

    ''' <summary>
    ''' Turns the selected row index into the matching attachment from the caller's collection.
    ''' Returns Nothing when no row is selected.
    ''' </summary>
    Private Function SelectedAttachment() As Attachment
        If ListAttachments.SelectedItems.Count < 1 Then
            Return Nothing
        Else
            If CDocType = DocTypeEnum.InvoiceDoc Then
                Return FrmSalesInvoice.Attachments.Item(ListAttachments.SelectedItems(0).Index)
            Else
                Return DialogNewItem.Attachments.Item(ListAttachments.SelectedItems(0).Index)
            End If
        End If
    End Function
    ''' <summary>
    ''' Writes the selected attachment into the Data\tmp folder under the startup path. It then lets
    ''' the shell open the file with its associated program. Any exception is caught and shown to
    ''' the user as a message.
    ''' </summary>
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        Try
            If ListAttachments.SelectedItems.Count > 0 Then
                If Not System.IO.Directory.Exists(Application.StartupPath & "\Data\tmp") Then
                    MkDir(Application.StartupPath & "\Data\tmp")
                End If

                Dim tfile As String = Application.StartupPath & "\Data\tmp\" & SelectedAttachment.Name
                ' The target path is built first. DeleteFile then gets the *.* pattern for the
                ' folder, and only after that is the new file written, so it is not caught by the
                ' clearing.
                DeleteFile(Application.StartupPath & "\Data\tmp\*.*")

                Dim writer As System.IO.BinaryWriter
                Dim stream As System.IO.FileStream = New System.IO.FileStream(tfile, System.IO.FileMode.Create, System.IO.FileAccess.Write)
                Try
                    writer = New System.IO.BinaryWriter(stream)
                    writer.Write(SelectedAttachment.Contents)
                    writer.Close()
                Finally
                    stream.Close()
                End Try

                OpenAddress(tfile)
            End If
        Catch ex As Exception
            ShowMsg("The attachment could not be opened: " & ex.Message, "", MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the current size only after Load has finished, so the next constructor call can
    ''' restore it.
    ''' </summary>
    Private Sub DialogAttachments_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If Me.loadSuccess Then
            SetRegVar("attachmentWindowHeight", Me.Height)
            SetRegVar("attachmentWindowWidth", Me.Width)
        End If
    End Sub

    ''' <summary>
    ''' CDocType must be set before ShowDialog, because Load and every button handler read it.
    ''' ShowDialog keeps the dialog modal until it closes.
    ''' </summary>
    Public Sub Begin(ByVal docType As DocTypeEnum)
        Select Case docType
            Case DocTypeEnum.InvoiceDoc
                LblDescription.Text = "View attached resources for the current invoice."
            Case DocTypeEnum.ItemDoc
                LblDescription.Text = "View attached resources for the current item."
        End Select
        Me.CDocType = docType
        Me.ShowDialog()
    End Sub
End Class
