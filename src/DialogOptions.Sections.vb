Imports DevComponents.DotNetBar
Partial Public Class DialogOptions
    Inherits System.Windows.Forms.Form

#Region "Load Default Options"

#End Region

    ''' <summary>
    ''' Rebuilds ListTaxes from the taxes table. Each row becomes an item whose text is TaxName,
    ''' with Percentage as its one subitem. EditTax and btnDeleteTax_Click later take that TaxName
    ''' text as their key. The list is cleared first, so calling this again never duplicates
    ''' entries.
    ''' </summary>
    Sub UpdateTaxes()
        ListTaxes.Items.Clear()
        SQLQuery2("SELECT * FROM taxes", "taxes")
        ' The rows are read back from DS2's "taxes" table, the table name passed to SQLQuery2.
        ' With no rows the list stays empty.
        Dim countTaxes As Single = RecordCount2("taxes")

        If countTaxes > 0 Then
            ' With three rows, Nx runs 0, 1, 2, reading Rows(0) through Rows(2).
            For Nx As Double = 0 To countTaxes - 1
                Dim NewTax As New ListViewItem(DS2.Tables("taxes").Rows(Nx).Item("TaxName").ToString)
                NewTax.SubItems.Add(DS2.Tables("taxes").Rows(Nx).Item("Percentage").ToString)
                ListTaxes.Items.Add(NewTax)
                ' Lets the form repaint and handle input between rows while a long table fills.
                Application.DoEvents()
            Next
        End If
    End Sub

#Region "Details"

    ''' <summary>
    ''' With nothing selected, SelectedItems.Item(0) throws and the empty Catch makes this a no-op.
    ''' The selected item's name is then passed as the record key. IsWarehouseCreator is set to
    ''' False first, so the shared dialog edits a category rather than a warehouse.
    ''' </summary>
    Private Sub EditCategory()
        Try
            Dim index As Integer = ListCategories.SelectedItems.Item(0).Index
            If index >= 0 Then
                DialogNewWarehouseOrCategory.IsWarehouseCreator = False
                Dim recordID As String = ListCategories.SelectedItems(0).SubItems(0).Text
                DialogNewWarehouseOrCategory.EditRecord(recordID)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This mirrors EditCategory but sets IsWarehouseCreator to True, so the shared dialog treats
    ''' the name as a warehouse. The flag must be set before EditRecord is called.
    ''' </summary>
    Private Sub EditWarehouse()
        Try
            Dim index As Integer = ListWarehouses.SelectedItems.Item(0).Index
            If index >= 0 Then
                DialogNewWarehouseOrCategory.IsWarehouseCreator = True
                Dim recordID As String = ListWarehouses.SelectedItems(0).SubItems(0).Text
                DialogNewWarehouseOrCategory.EditRecord(recordID)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' OptionsMode is set to True before EditRecord, as btnNewDepartment_Click also does. A
    ''' selection-less call throws inside the Try and does nothing.
    ''' </summary>
    Private Sub EditDepartment()
        Try
            Dim index As Integer = ListDepartments.SelectedItems.Item(0).Index
            If index >= 0 Then
                DialogNewDepartment.OptionsMode = True
                Dim recordID As String = ListDepartments.SelectedItems(0).SubItems(0).Text
                DialogNewDepartment.EditRecord(recordID)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' DialogNewTax only handles taxes, so no mode flag is set. The selected TaxName is the record
    ''' key.
    ''' </summary>
    Private Sub EditTax()
        Try
            Dim index As Integer = ListTaxes.SelectedItems.Item(0).Index
            If index >= 0 Then
                Dim recordID As String = ListTaxes.SelectedItems(0).SubItems(0).Text
                DialogNewTax.EditRecord(recordID)
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region


    ''' <summary>
    ''' The flag is reset to False here because EditWarehouse or the warehouse page may have left it
    ''' True on the shared dialog.
    ''' </summary>
    Private Sub btnNewCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewCategory.Click
        DialogNewWarehouseOrCategory.IsWarehouseCreator = False
        DialogNewWarehouseOrCategory.ShowDialog()
    End Sub

    Private Sub btnEditCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditCategory.Click
        EditCategory()
    End Sub

    ''' <summary>
    ''' Deletion runs in this order: read the selected name, look the name up to get the numeric id,
    ''' ask for confirmation, delete by id, then remove the list item. Any failed step before
    ''' confirmation leaves the table and the list untouched.
    ''' </summary>
    Private Sub btnDeleteCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteCategory.Click
        Dim result As DialogResult
        Dim ID As Single
        Dim selectedCategory As String

        Try
            ' With no selection, indexing SelectedItems throws and the click is silently ignored.
            selectedCategory = ListCategories.SelectedItems(0).SubItems(0).Text
        Catch ex As Exception
            Exit Sub
        End Try

        ' Single quotes are doubled so the name stays inside the SQL literal. For example, O'Brien
        ' becomes 'O''Brien'.
        SQLQuery("SELECT * FROM categories WHERE Category = '" & selectedCategory.Replace("'", "''") & "'", "categories")
        ' If the name no longer matches any row, an error is shown and nothing is deleted.
        If RecordCount("categories") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If

        ' From here on, the id rather than the name matches rows, in both DELETE statements.
        ID = CSng(RecordData("id", "categories"))


        result = ShowMsg("Are you sure you want to delete the Category?" & vbCrLf & "Category name: " & selectedCategory, "", MessageBoxIcon.Question, MessageBoxButtons.OKCancel, "", False, Nothing, False)
        If result = Windows.Forms.DialogResult.OK Then

            ExecuteSQL("DELETE FROM categories WHERE id = " & ID)
            ' Subcategories carrying this CategoryID are removed as well, so none are left
            ' pointing at the deleted category.
            ExecuteSQL("DELETE FROM subcategories WHERE CategoryID = " & ID)
            ' The list is updated in place, not requeried, by removing the still-selected item.
            ListCategories.Items.RemoveAt(ListCategories.SelectedItems.Item(0).Index)

        End If
    End Sub

    Private Sub ListCategories_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListCategories.DoubleClick
        EditCategory()
    End Sub

    Private Sub ListCategories_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListCategories.SelectedIndexChanged
        CategoryButtons()
    End Sub

    ''' <summary>
    ''' Enables the edit and delete buttons when a category is selected. With no selection, Item(0)
    ''' throws and On Error jumps to ErrHandler, which disables both. The Enabled properties are
    ''' only written when at least one button is in the wrong state.
    ''' </summary>
    Private Sub CategoryButtons()
        On Error GoTo ErrHandler
        Dim index As Integer = ListCategories.SelectedItems.Item(0).Index
        If index >= 0 Then
            ' If either button is disabled, both are enabled together, so they never end up split.
            If btnEditCategory.Enabled = False Or btnDeleteCategory.Enabled = False Then
                btnEditCategory.Enabled = True
                btnDeleteCategory.Enabled = True
            End If
        End If
        Exit Sub
ErrHandler:
        If btnEditCategory.Enabled Or btnDeleteCategory.Enabled Then
            btnEditCategory.Enabled = False
            btnDeleteCategory.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same selection rule as CategoryButtons, applied to the warehouse list and its edit and
    ''' delete buttons.
    ''' </summary>
    Private Sub WarehousesButtons()
        On Error GoTo ErrHandler
        Dim index As Integer = ListWarehouses.SelectedItems.Item(0).Index
        If index >= 0 Then
            If btnEditWarehouse.Enabled = False Or btnDeleteWarehouse.Enabled = False Then
                btnEditWarehouse.Enabled = True
                btnDeleteWarehouse.Enabled = True
            End If
        End If
        Exit Sub
ErrHandler:
        If btnEditWarehouse.Enabled Or btnDeleteWarehouse.Enabled Then
            btnEditWarehouse.Enabled = False
            btnDeleteWarehouse.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same selection rule, applied to the department list and its update and delete buttons.
    ''' </summary>
    Private Sub DepartmentsButtons()
        On Error GoTo ErrHandler
        Dim index As Integer = ListDepartments.SelectedItems.Item(0).Index
        If index >= 0 Then
            If btnUpdateDepartment.Enabled = False Or btnDeleteDepartment.Enabled = False Then
                btnUpdateDepartment.Enabled = True
                btnDeleteDepartment.Enabled = True
            End If
        End If
        Exit Sub
ErrHandler:
        If btnUpdateDepartment.Enabled Or btnDeleteDepartment.Enabled Then
            btnUpdateDepartment.Enabled = False
            btnDeleteDepartment.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same selection rule, but with the single remove button of the payment-method list.
    ''' </summary>
    Private Sub PaymentMethodsButtons()
        On Error GoTo ErrHandler
        Dim index As Integer = ListPaymentMethods.SelectedItems.Item(0).Index
        If index >= 0 Then
            If btnRemovePaymentMethod.Enabled = False Then
                btnRemovePaymentMethod.Enabled = True
            End If
        End If
        Exit Sub
ErrHandler:
        If btnRemovePaymentMethod.Enabled Then
            btnRemovePaymentMethod.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same selection rule, applied to the tax list. ListTaxes_SelectedIndexChanged calls it on
    ''' every selection change.
    ''' </summary>
    Private Sub TaxesButtons()
        On Error GoTo ErrHandler
        Dim index As Integer = ListTaxes.SelectedItems.Item(0).Index
        If index >= 0 Then
            If btnEditTax.Enabled = False Or btnDeleteTax.Enabled = False Then
                btnEditTax.Enabled = True
                btnDeleteTax.Enabled = True
            End If
        End If
        Exit Sub
ErrHandler:
        If btnEditTax.Enabled Or btnDeleteTax.Enabled Then
            btnEditTax.Enabled = False
            btnDeleteTax.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The same UpdatePercent call runs when the field gains focus and when it loses focus.
    ''' </summary>
    Private Sub txtSecTaxPercent_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSecTaxPercentage.GotFocus
        UpdatePercent(txtSecTaxPercentage)
    End Sub

    Private Sub txtSecTaxPercent_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSecTaxPercentage.LostFocus
        UpdatePercent(txtSecTaxPercentage)
    End Sub

    ''' <summary>
    ''' Unchecking only disables the secondary-tax controls. It does not clear their name,
    ''' percentage or apply state, so SaveTaxes still writes whatever they hold.
    ''' </summary>
    Private Sub chkEnableSecTax_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnableSecTax.CheckedChanged
        If chkEnableSecTax.Checked = True Then
            chkApplySecTax.Enabled = True
            txtSecTaxName.Enabled = True
            txtSecTaxPercentage.Enabled = True
            LblSecTax1.Enabled = True
            LblSecTax2.Enabled = True
        Else
            chkApplySecTax.Enabled = False
            txtSecTaxName.Enabled = False
            txtSecTaxPercentage.Enabled = False
            LblSecTax1.Enabled = False
            LblSecTax2.Enabled = False
        End If
    End Sub

    Private Sub btnNewTax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewTax.Click
        DialogNewTax.ShowDialog()
    End Sub

    Private Sub ListTaxes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListTaxes.DoubleClick
        EditTax()
    End Sub

    Private Sub ListTaxes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListTaxes.SelectedIndexChanged
        TaxesButtons()
    End Sub

    Private Sub btnEditTax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditTax.Click
        EditTax()
    End Sub

    ''' <summary>
    ''' Follows the same lookup, confirm and delete-by-id order as btnDeleteCategory_Click, matching
    ''' on TaxName. No other table is touched.
    ''' </summary>
    Private Sub btnDeleteTax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteTax.Click
        Dim result As DialogResult
        Dim ID As Single
        Dim selectedTax As String

        Try
            selectedTax = ListTaxes.SelectedItems(0).SubItems(0).Text
        Catch ex As Exception
            Exit Sub
        End Try

        ' Quotes are doubled the same way as for categories before the name goes into the literal.
        SQLQuery("SELECT * FROM taxes WHERE TaxName = '" & selectedTax.Replace("'", "''") & "'", "taxes")
        If RecordCount("taxes") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If

        ID = CSng(RecordData("id", "taxes"))


        result = ShowMsg("Are you sure you want to delete the Tax Rate?" & vbCrLf & "Tax Name: " & selectedTax, "", MessageBoxIcon.Question, MessageBoxButtons.OKCancel, "", False, Nothing, False)
        If result = Windows.Forms.DialogResult.OK Then

            ExecuteSQL("DELETE FROM taxes WHERE id = " & ID)
            ListTaxes.Items.RemoveAt(ListTaxes.SelectedItems.Item(0).Index)

        End If
    End Sub

    ''' <summary>
    ''' Index 0 enables the Access panel. Any higher index enables the SQL Server panel and moves
    ''' focus to txtServer. An index of -1 (nothing selected) also takes the Else branch and enables
    ''' Access.
    ''' </summary>
    Private Sub ComboDBType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboDBType.SelectedIndexChanged
        If Me.ComboDBType.SelectedIndex > 0 Then
            Me.PanelMSAccessConfig.Enabled = False
            Me.PanelSQLServerConfig.Enabled = True
            Me.txtServer.Focus()
        Else
            Me.PanelSQLServerConfig.Enabled = False
            Me.PanelMSAccessConfig.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Stores the four secondary-tax settings. The checkbox states go through CStr of CheckValue,
    ''' and the percentage is stored as the raw text of its box.
    ''' </summary>
    Private Sub SaveTaxes()
        SaveSetting("EnableSecTax", CStr(chkEnableSecTax.CheckValue))
        SaveSetting("ApplySecTax", CStr(chkApplySecTax.CheckValue))
        SaveSetting("SecTaxName", txtSecTaxName.Text)
        SaveSetting("SecTaxPercentage", txtSecTaxPercentage.Text)

    End Sub

    ''' <summary>
    ''' Follows the same page-switch order as the other page buttons: clear all checks and hide all
    ''' panels, then check this button and show its panel.
    ''' </summary>
    Private Sub btnCompanyInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompanyInfo.Click
        UnCheckAll()
        HideAll()
        btnCompanyInfo.Checked = True
        PanelCompanyInfo.Visible = True
    End Sub

#Region "Update DB"

    ''' <summary>
    ''' ShowDialog is modal, so this call returns only after the dialog closes. UpdateDBMode and the
    ''' disabled sidebar are set first so they are in place while it is open.
    ''' </summary>
    Sub UpdateDB()
        Me.SideBarOptions.Enabled = False
        Me.UpdateDBMode = True
        Me.ShowDialog()
    End Sub

#End Region

#Region "Jump To Option"

    ''' <summary>
    ''' Each value maps in JumpToOption to one page button and panel. Departments and custom fields
    ''' have no value here, so they cannot be jumped to.
    ''' </summary>
    Public Enum AvailableOptions
        DatabaseConfiguration
        CompanyInfo
        PaymentMethods
        ApplicationStyle
        ItemWarehouses
        ItemCategories
        Taxes
    End Enum

    ''' <summary>
    ''' Opens the dialog already on the requested page. The last three cases also expand
    ''' SideBarPanelConfig so the checked button shows. An unmatched value leaves every page hidden
    ''' and unchecked.
    ''' </summary>
    Sub JumpToOption(ByVal optionID As AvailableOptions)
        HideAll()
        UnCheckAll()

        Select Case optionID
            Case AvailableOptions.DatabaseConfiguration
                Me.btnDB.Checked = True
                Me.PanelDB.Show()
            Case AvailableOptions.CompanyInfo
                Me.btnCompanyInfo.Checked = True
                Me.PanelCompanyInfo.Show()
            Case AvailableOptions.PaymentMethods
                Me.btnPaymentMethods.Checked = True
                Me.PanelPaymentMethods.Show()
            Case AvailableOptions.ApplicationStyle
                Me.btnStyle.Checked = True
                Me.PanelStyle.Show()
            Case AvailableOptions.ItemWarehouses
                Me.SideBarOptions.ExpandedPanel = Me.SideBarPanelConfig
                Me.btnWareHouses.Checked = True
                Me.PanelWarehouses.Show()
            Case AvailableOptions.ItemCategories
                Me.SideBarOptions.ExpandedPanel = Me.SideBarPanelConfig
                Me.btnCategories.Checked = True
                Me.PanelCategories.Show()
            Case AvailableOptions.Taxes
                Me.SideBarOptions.ExpandedPanel = Me.SideBarPanelConfig
                Me.btnTaxes.Checked = True
                Me.PanelTaxes.Show()
        End Select
        ' This is set before ShowDialog, because ShowDialog blocks until the dialog closes and
        ' anything after it would run too late.
        isJumped = True

        Me.ShowDialog()
    End Sub

#End Region

#Region "Company Info"

    ''' <summary>
    ''' If the file dialog is cancelled, FileName stays empty and nothing changes. The bytes are
    ''' read before the image is loaded, so a failing Image.FromFile can leave loadedLogoBytes
    ''' replaced while isLogoChanged stays unset. The empty Catch hides that failure.
    ''' </summary>
    Private Sub lnkChangeLogo_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkChangeLogo.LinkClicked
        Try
            Dim browseFiles As New OpenFileDialog
            browseFiles.Title = "Choose Logo..."
            ' The first filter entry combines all five extensions, and each entry after it covers
            ' one format.
            browseFiles.Filter = "Image|*.jpg;*.jpeg;*.bmp;*.gif;*.png|JPEG (*.JPG;*.JPEG)|*.jpg;*.jpeg|BMP (*.BMP)|*.bmp|GIF (*.gif)|*.gif|PNG (*.png)|*.png"
            browseFiles.ShowDialog()


            If browseFiles.FileName.Length > 0 Then
                loadedLogoBytes = LoadFileBytes(browseFiles.FileName)
                picLogo.BackgroundImage = Image.FromFile(browseFiles.FileName)
                isLogoChanged = True
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Style"

    Private Sub btnStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStyle.Click
        UnCheckAll()
        HideAll()
        btnStyle.Checked = True
        PanelStyle.Visible = True
    End Sub

    ''' <summary>
    ''' Each handler passes its own fixed style value, 0 from the 2003 box and 1 from the 2007 box.
    ''' It runs on every change of its box, whether checked or unchecked.
    ''' </summary>
    Private Sub chkStyleOffice2003_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStyleOffice2003.CheckedChanged
        If isActive Then
            SetAppStyle(0)
        End If
    End Sub

    Private Sub chkStyleOffice2007_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStyleOffice2007.CheckedChanged
        If isActive Then
            SetAppStyle(1)
        End If
    End Sub

    ''' <summary>
    ''' Clicking a preview picture checks its box. That fires CheckedChanged, so the style is
    ''' applied only if isActive is True.
    ''' </summary>
    Private Sub picStyle2003_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picStyle2003.Click
        Me.chkStyleOffice2003.Checked = True
        Me.chkStyleOffice2003.Focus()
    End Sub

    Private Sub picStyle2007_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picStyle2007.Click
        Me.chkStyleOffice2007.Checked = True
        Me.chkStyleOffice2007.Focus()
    End Sub

#End Region

#Region "Departments"
    ''' <summary>
    ''' Follows the same page-switch order as the other page buttons.
    ''' </summary>
    Private Sub btnDepartments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDepartments.Click
        UnCheckAll()
        HideAll()
        btnDepartments.Checked = True
        PanelDepartments.Visible = True
    End Sub


    ''' <summary>
    ''' OptionsMode is set to True before ShowDialog, matching EditDepartment.
    ''' </summary>
    Private Sub btnNewDepartment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewDepartment.Click
        DialogNewDepartment.OptionsMode = True
        DialogNewDepartment.ShowDialog()
    End Sub

    ''' <summary>
    ''' Follows the same lookup, confirm and delete-by-id order as the category delete, matching on
    ''' the name column. No dependent rows are deleted.
    ''' </summary>
    Private Sub btnDeleteDepartment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteDepartment.Click
        Dim result As DialogResult
        Dim ID As Single
        Dim selectedDepartment As String

        Try
            selectedDepartment = ListDepartments.SelectedItems(0).SubItems(0).Text
        Catch ex As Exception
            Exit Sub
        End Try

        ' Quotes are doubled before the name is placed in the literal.
        SQLQuery("SELECT * FROM departments WHERE name = '" & selectedDepartment.Replace("'", "''") & "'", "departments")
        If RecordCount("departments") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If

        ID = CSng(RecordData("id", "departments"))


        result = ShowMsg("Are you sure you want to delete the department?" & vbCrLf & "Department name: " & selectedDepartment, "", MessageBoxIcon.Question, MessageBoxButtons.OKCancel, "", False, Nothing, False)
        If result = Windows.Forms.DialogResult.OK Then

            ExecuteSQL("DELETE FROM departments WHERE id = " & ID)
            ListDepartments.Items.RemoveAt(ListDepartments.SelectedItems.Item(0).Index)
            ' Runs only after a confirmed delete, so MainForm's employee view is refreshed after
            ' the department row is gone.
            MainForm.UpdateEmployees()
        End If

    End Sub

    Private Sub ListDepartments_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListDepartments.DoubleClick
        EditDepartment()
    End Sub

    Private Sub ListDepartments_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListDepartments.SelectedIndexChanged
        DepartmentsButtons()
    End Sub

    Private Sub btnUpdateDepartment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateDepartment.Click
        EditDepartment()
    End Sub

#End Region

#Region "Custom Fields"

    ''' <summary>
    ''' Follows the same page-switch order as the other page buttons.
    ''' </summary>
    Private Sub btnCustomFields_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomFields.Click
        UnCheckAll()
        HideAll()
        btnCustomFields.Checked = True
        PanelCustomFields.Visible = True
    End Sub

#End Region

    Private Sub PanelDB_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelDB.Paint

    End Sub
End Class
