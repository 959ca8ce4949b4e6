Imports System.IO
Imports DevComponents.DotNetBar

Partial Public Class DialogOptions
    Inherits System.Windows.Forms.Form

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The connection fields go into the shared db* variables before SaveDBSettings, because
        ' SaveDBSettings takes no arguments and persists whatever those variables hold.
        Dim runningDBType As Integer = dbType
        dbType = ComboDBType.SelectedIndex
        dbPath = txtDatabasePath.Text
        dbServer = txtServer.Text
        dbUsername = txtUsername.Text
        dbPassword = txtPassword.Text
        SaveDBSettings()
        ' A type change does not switch the running session. For example, if the session runs on
        ' MS Access (index 0) and MS SQL Server (index 1) is chosen, CDBType becomes 1 and dbType
        ' goes back to 0. Load then preselects 1 the next time the dialog opens.
        If dbType <> runningDBType Then
            CDBType = dbType
            dbType = runningDBType
        Else
            If CDBType <> -1 Then dbType = ComboDBType.SelectedIndex
        End If
        ' In UpdateDBMode, Load never fills the company, tax or custom field controls. Returning
        ' here, before the else branch runs, keeps their empty controls from being saved over the
        ' stored values.
        If UpdateDBMode Then
            ' Cleared first: under Mono, Dispose raises FormClosing as a user close, which would end the program.
            UpdateDBMode = False
            Me.Dispose()
            SplashScreen.UseWaitCursor = True
            SplashScreen.ConnectToDatabase()
            Exit Sub
        Else
            SaveTaxes()
            ' appStyle records the committed style. FormClosing compares the checkbox against it
            ' to decide whether a previewed style must be reverted.
            SetRegVar("style", chkStyleOffice2007.CheckState)
            appStyle = chkStyleOffice2007.CheckState
            SaveSetting("BusinessName", txtBusinessName.Text)
            SaveSetting("Address1", txtAddress1.Text)
            SaveSetting("Address2", txtAddress2.Text)
            SaveSetting("City", txtCity.Text)
            SaveSetting("State", txtState.Text)
            SaveSetting("Country", txtCountry.Text)
            SaveSetting("ZIP", txtZIP.Text)
            SaveSetting("Phone", txtPhone.Text)
            SaveSetting("Fax", txtFax.Text)
            SetDBVar("customField1Text", txtCustomField1.Text)
            SetDBVar("customField2Text", txtCustomField2.Text)
            SetDBVar("customField3Text", txtCustomField3.Text)
            SetDBVar("customField4Text", txtCustomField4.Text)
            SetDBVar("customField1Visible", chkShowCustomField1.CheckState)
            SetDBVar("customField2Visible", chkShowCustomField2.CheckState)
            SetDBVar("customField3Visible", chkShowCustomField3.CheckState)
            SetDBVar("customField4Visible", chkShowCustomField4.CheckState)
            ' The logo bytes are written only when isLogoChanged is set, so an unchanged logo
            ' costs no database write. The parameter list is cleared first so that the one
            ' positional "?" placeholder binds to the logo alone. The UPDATE has no WHERE clause,
            ' so every row in settings gets the logo.
            If isLogoChanged Then
                Command.Parameters.Clear()
                Command.Parameters.AddWithValue("CompanyLogo", loadedLogoBytes)
                ExecuteSQL("UPDATE settings SET CompanyLogo = ?")
            End If
            ' The comparison uses the combo rather than dbType, because dbType was already reset
            ' to CurrentDBType above when the type changed.
            If ComboDBType.SelectedIndex <> CurrentDBType Then
                ShowMsg("Configuration has been successfully saved. Please restart the application to take effect.", "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)
            End If
            AddLogEvent("Configuration Updated", LogIcon.Information)
            Me.Dispose()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' In UpdateDBMode, cancelling leaves no usable connection, so the splash screen is
        ' disposed and the application told to exit.
        If UpdateDBMode Then
            Me.Dispose()
            SplashScreen.Dispose()
            Application.Exit()
        End If
        ' Without a database connection the main form cannot work, so cancelling shuts down the
        ' whole application instead of just closing this dialog.
        If IsDatabaseConnected = True Then
            Me.Dispose()
        Else
            SplashScreen.Dispose()
            MainForm.Dispose()
            Application.Exit()
        End If
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim dialog As New OpenFileDialog
        With dialog
            .Filter = "MS Access Database (*.mdb)|*.mdb"
            .Title = "MS Access Database"
            ' FileName is preset to the current path and copied back whatever ShowDialog returns,
            ' so cancelling the picker leaves the text box with its earlier path.
            .FileName = txtDatabasePath.Text
            .ShowDialog()
            txtDatabasePath.Text = .FileName
        End With
    End Sub

    ''' <summary>
    ''' Runs on every activation, for example after returning from the new-warehouse dialog, so the
    ''' list buttons' enabled states match the current selections.
    ''' </summary>
    Private Sub DialogOptions_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        PaymentMethodsButtons()
        DepartmentsButtons()
        WarehousesButtons()
        CategoryButtons()
        isActive = True
    End Sub

    Private Sub DialogOptions_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only a user close (such as the title-bar button) takes this branch. In UpdateDBMode that
        ' close means no connection was set up, so the application exits.
        If e.CloseReason = CloseReason.UserClosing Then
            If UpdateDBMode Then
                Me.Dispose()
                SplashScreen.Dispose()
                Application.Exit()
            End If
        End If
        ' Reverts a style that was previewed but not saved. If OK already set appStyle to the
        ' checkbox value, nothing changes.
        If chkStyleOffice2007.CheckState <> appStyle Then
            SetAppStyle(appStyle)
        End If
        ' Clearing UpdateDBMode means the next opening shows the full dialog, not the
        ' connection-only mode.
        UpdateDBMode = False
        isActive = False
        Me.Dispose()
    End Sub

    Private Sub DialogOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The items must exist before loadDBDetails sets SelectedIndex. Their order defines the
        ' stored type: 0 is MS Access and 1 is MS SQL Server.
        With ComboDBType.Items
            .Clear()
            .Add("MS Access")
            .Add("MS SQL Server")
        End With
        loadDBDetails()
        ' A CDBType of -1 means no type change is pending, so the running type is shown. Otherwise
        ' the pending choice from an earlier OK is shown and treated as current.
        If CDBType = -1 Then
            CurrentDBType = dbType
        Else
            CurrentDBType = CDBType
            ComboDBType.SelectedIndex = CDBType
        End If
        If UpdateDBMode = False Then
            UpdatePaymentMethods()
            UpdateDepartments()
            UpdateWarehouses()
            UpdateCategories()
            UpdateTaxes()
            loadCompanyInfo()
            txtCustomField1.Text = GetDBVar("customField1Text", "")
            txtCustomField2.Text = GetDBVar("customField2Text", "")
            txtCustomField3.Text = GetDBVar("customField3Text", "")
            txtCustomField4.Text = GetDBVar("customField4Text", "")
            ' Val turns a missing or empty value into 0 (Unchecked), and "1" into 1 (Checked),
            ' matching the CheckState values that OK stored.
            chkShowCustomField1.CheckState = Val(GetDBVar("customField1Visible", ""))
            chkShowCustomField2.CheckState = Val(GetDBVar("customField2Visible", ""))
            chkShowCustomField3.CheckState = Val(GetDBVar("customField3Visible", ""))
            chkShowCustomField4.CheckState = Val(GetDBVar("customField4Visible", ""))
            chkEnableSecTax.CheckValue = GetSetting("EnableSecTax")
            chkApplySecTax.CheckValue = GetSetting("ApplySecTax")
            txtSecTaxName.Text = GetSetting("SecTaxName")
            txtSecTaxPercentage.Text = GetSetting("SecTaxPercentage")
            Dim imgSource As Object = GetSetting("CompanyLogo")
            ' ToString gives an empty string for an empty or missing setting, which skips the
            ' conversion. A stored byte array is converted implicitly to Byte() and decoded into
            ' the picture box.
            If imgSource.ToString.Length > 0 Then
                Dim buffer() As Byte = imgSource
                Dim stream As New MemoryStream(buffer)
                picLogo.BackgroundImage = System.Drawing.Image.FromStream(stream)
            End If
        End If
        ' The registry value defaults to 0, so a machine with no saved style starts on the Office
        ' 2003 style. Any nonzero value selects Office 2007.
        Dim savedStyle As Integer = GetRegVar("style", 0)
        If savedStyle = 0 Then
            chkStyleOffice2003.Checked = True
        Else
            chkStyleOffice2007.Checked = True
        End If

        ' Not binds tighter than And, so the connection section is disabled only when the
        ' permission is missing and LoginUserID is above 0. With a LoginUserID of 0 or less it
        ' stays enabled. The custom field and style sections are never gated.
        If Not Permission.DBConnectionSettings And LoginUserID > 0 Then btnDB.Enabled = False
        btnCompanyInfo.Enabled = Permission.UpdateCompanyInfo
        btnPaymentMethods.Enabled = Permission.UpdatePaymentMethods
        btnDepartments.Enabled = Permission.EmployeeDepartments
        btnWareHouses.Enabled = Permission.ItemWarehouses
        btnCategories.Enabled = Permission.ItemCategories
        btnTaxes.Enabled = Permission.ItemTaxes

        ' Unless isJumped is set, the dialog opens on the first permitted section in this fixed
        ' order. If no permission is granted, the panel visibility from the designer is left as it
        ' is.
        If isJumped = False Then
            If Permission.DBConnectionSettings Then
                UnCheckAll()
                HideAll()
                btnDB.Checked = True
                PanelDB.Visible = True
            ElseIf Permission.UpdateCompanyInfo Then
                UnCheckAll()
                HideAll()
                btnCompanyInfo.Checked = True
                PanelCompanyInfo.Visible = True
            ElseIf Permission.UpdatePaymentMethods Then
                UnCheckAll()
                HideAll()
                btnPaymentMethods.Checked = True
                PanelPaymentMethods.Visible = True
            ElseIf Permission.EmployeeDepartments Then
                UnCheckAll()
                HideAll()
                btnDepartments.Checked = True
                PanelDepartments.Visible = True
            ElseIf Permission.ItemWarehouses Then
                UnCheckAll()
                HideAll()
                btnWareHouses.Checked = True
                PanelWarehouses.Visible = True
            ElseIf Permission.ItemCategories Then
                UnCheckAll()
                HideAll()
                btnCategories.Checked = True
                PanelCategories.Visible = True
            ElseIf Permission.ItemTaxes Then
                UnCheckAll()
                HideAll()
                btnTaxes.Checked = True
                PanelTaxes.Visible = True
            End If
        End If
    End Sub

    Private Sub loadDBDetails()
        ComboDBType.SelectedIndex = dbType
        txtDatabasePath.Text = dbPath
        txtServer.Text = dbServer
        txtUsername.Text = dbUsername
        txtPassword.Text = dbPassword
    End Sub

    Private Sub loadCompanyInfo()
        txtBusinessName.Text = GetSetting("BusinessName")
        txtAddress1.Text = GetSetting("Address1")
        txtAddress2.Text = GetSetting("Address2")
        txtCity.Text = GetSetting("City")
        txtState.Text = GetSetting("State")
        txtCountry.Text = GetSetting("Country")
        txtZIP.Text = GetSetting("ZIP")
        txtPhone.Text = GetSetting("Phone")
        txtFax.Text = GetSetting("Fax")
    End Sub

    ''' <summary>
    ''' Works with HideAll to keep the section selection exclusive. A new section needs its button
    ''' added here and its panel added to HideAll, or two sections could show at once.
    ''' </summary>
    Private Sub UnCheckAll()
        btnDB.Checked = False
        btnPaymentMethods.Checked = False
        btnCompanyInfo.Checked = False
        btnCustomFields.Checked = False
        btnStyle.Checked = False
        btnDepartments.Checked = False
        btnWareHouses.Checked = False
        btnCategories.Checked = False
        btnTaxes.Checked = False
    End Sub

    Private Sub HideAll()
        PanelDB.Visible = False
        PanelPaymentMethods.Visible = False
        PanelCompanyInfo.Visible = False
        PanelCustomFields.Visible = False
        PanelStyle.Visible = False
        PanelDepartments.Visible = False
        PanelWarehouses.Visible = False
        PanelCategories.Visible = False
        PanelTaxes.Visible = False
    End Sub

    Private Sub btnDB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDB.Click
        UnCheckAll()
        HideAll()
        btnDB.Checked = True
        PanelDB.Visible = True
    End Sub

    Private Sub btnPaymentMethods_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPaymentMethods.Click
        UnCheckAll()
        HideAll()
        btnPaymentMethods.Checked = True
        PanelPaymentMethods.Visible = True
    End Sub

    Private Sub btnWareHouses_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWareHouses.Click
        UnCheckAll()
        HideAll()
        btnWareHouses.Checked = True
        PanelWarehouses.Visible = True
    End Sub

    Private Sub btnCategories_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCategories.Click
        UnCheckAll()
        HideAll()
        btnCategories.Checked = True
        PanelCategories.Visible = True
    End Sub

    Private Sub btnTaxes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTaxes.Click
        UnCheckAll()
        HideAll()
        btnTaxes.Checked = True
        PanelTaxes.Visible = True
    End Sub

    Private Sub btnNewWarehouse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewWarehouse.Click
        DialogNewWarehouseOrCategory.IsWarehouseCreator = True
        DialogNewWarehouseOrCategory.ShowDialog()
    End Sub

    Private Sub btnEditWarehouse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEditWarehouse.Click
        EditWarehouse()
    End Sub

    Private Sub btnDeleteWarehouse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteWarehouse.Click
        ' SelectedItems(0) throws when nothing is selected, and the Catch turns that into a silent
        ' return. result keeps the looked-up id for both DELETE statements.
        Dim response As DialogResult, result As Single
        Dim str1 As String
        Try
            str1 = ListWarehouses.SelectedItems(0).SubItems(0).Text
        Catch ex As Exception
            Exit Sub
        End Try
        ' The warehouse is found by its displayed name. Single quotes are doubled to stay inside
        ' the literal, so O'Neil becomes O''Neil.
        SQLQuery("SELECT * FROM warehouses WHERE WarehouseName = '" & Replace(str1, "'", "''") & "'", "warehouses")
        If RecordCount("warehouses") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
        Else
            result = RecordData("id", "warehouses")
            response = ShowMsg("Are you sure you want to delete the Warehouse?" & vbCrLf & "Warehouse name: " & str1, "", MessageBoxIcon.Question, MessageBoxButtons.OKCancel, "", False, Nothing, False)
            If response = DialogResult.OK Then
                ' The warehouse's location rows are deleted together with it, by the same id. The
                ' list item is then removed locally instead of reloading from the database.
                ExecuteSQL("DELETE FROM warehouses WHERE id = " & result)
                ExecuteSQL("DELETE FROM warehouse_locations WHERE WarehouseID = " & result)
                ListWarehouses.Items.RemoveAt(ListWarehouses.SelectedItems(0).Index)
            End If
        End If
    End Sub

    Private Sub ListWarehouses_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListWarehouses.DoubleClick
        EditWarehouse()
    End Sub

    Private Sub ListWarehouses_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListWarehouses.SelectedIndexChanged
        WarehousesButtons()
    End Sub

    Private Sub btnNewPaymentMethod_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewPaymentMethod.Click
        Dim result As String = ShowInput("Payment Method:", "New Payment Method", Nothing, False)
        ' An empty input, which includes a cancelled prompt, has Len 0, so nothing is inserted.
        ' The new entry is added to the list directly instead of reloading.
        If Len(result) > 0 Then
            ExecuteSQL("INSERT INTO paymentmethods(PaymentMethod) VALUES ('" & Replace(result, "'", "''") & "')")
            ListPaymentMethods.Items.Add(result)
        End If
    End Sub

    Private Sub ListPaymentMethods_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListPaymentMethods.SelectedIndexChanged
        PaymentMethodsButtons()
    End Sub

    Private Sub btnRemovePaymentMethod_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemovePaymentMethod.Click
        ' response holds the looked-up record id, not a dialog answer. Unlike the warehouse
        ' delete, this one asks for no confirmation.
        Dim str As String, response As Single
        Try
            str = ListPaymentMethods.SelectedItems(0).SubItems(0).Text
        Catch ex As Exception
            Exit Sub
        End Try
        SQLQuery("SELECT * FROM paymentmethods WHERE PaymentMethod = '" & Replace(str, "'", "''") & "'", "paymentmethods")
        If RecordCount("paymentmethods") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
        Else
            response = RecordData("id", "paymentmethods")
            ' A positive id is deleted by key. An id of 0 or less falls back to deleting every row
            ' whose name matches.
            If response > 0 Then
                ExecuteSQL("DELETE FROM paymentmethods WHERE id = " & response)
            Else
                ExecuteSQL("DELETE FROM paymentmethods WHERE PaymentMethod = '" & Replace(str, "'", "''") & "'")
            End If
            ListPaymentMethods.Items.RemoveAt(ListPaymentMethods.SelectedItems(0).Index)
        End If
    End Sub

    ''' <summary>
    ''' All four Update methods follow one pattern: clear the list, load the table through SQLQuery2
    ''' into Ds2, then add one item per row from a single column. Clearing first keeps repeated
    ''' calls from duplicating entries.
    ''' </summary>
    Public Sub UpdateWarehouses()
        Dim i As Double
        ListWarehouses.Items.Clear()
        SQLQuery2("SELECT * FROM warehouses", "warehouses")
        Dim ds As Single = RecordCount2("warehouses")
        If ds > 0 Then
            ' The loop runs from 0 to count minus 1, so 3 rows give indices 0, 1 and 2. With 0
            ' rows the If skips the loop.
            For i = 0 To ds - 1
                Dim lvwItem As New ListViewItem(Ds2.Tables("warehouses").Rows(i)("WarehouseName").ToString)
                ListWarehouses.Items.Add(lvwItem)
                ' DoEvents keeps the window responsive during the fill, but it also lets other
                ' queued events run before the list is complete.
                System.Windows.Forms.Application.DoEvents()
            Next
        End If
    End Sub

    Public Sub UpdateCategories()
        Dim i As Double
        ListCategories.Items.Clear()
        SQLQuery2("SELECT * FROM categories", "categories")
        Dim ds As Single = RecordCount2("categories")
        If ds > 0 Then
            For i = 0 To ds - 1
                Dim lvwItem As New ListViewItem(Ds2.Tables("categories").Rows(i)("Category").ToString)
                ListCategories.Items.Add(lvwItem)
                System.Windows.Forms.Application.DoEvents()
            Next
        End If
    End Sub

    Public Sub UpdateDepartments()
        Dim i As Double
        ListDepartments.Items.Clear()
        SQLQuery2("SELECT * FROM departments", "departments")
        Dim ds As Single = RecordCount2("departments")
        If ds > 0 Then
            For i = 0 To ds - 1
                ' Departments show the "name" column, while the other lists use WarehouseName,
                ' Category and PaymentMethod.
                Dim lvwItem As New ListViewItem(Ds2.Tables("departments").Rows(i)("name").ToString)
                ListDepartments.Items.Add(lvwItem)
                System.Windows.Forms.Application.DoEvents()
            Next
        End If
    End Sub

    Public Sub UpdatePaymentMethods()
        Dim i As Double
        ListPaymentMethods.Items.Clear()
        SQLQuery2("SELECT * FROM paymentmethods", "paymentmethods")
        Dim ds As Single = RecordCount2("paymentmethods")
        If ds > 0 Then
            For i = 0 To ds - 1
                Dim lvwItem As New ListViewItem(Ds2.Tables("paymentmethods").Rows(i)("PaymentMethod").ToString)
                ListPaymentMethods.Items.Add(lvwItem)
                System.Windows.Forms.Application.DoEvents()
            Next
        End If
    End Sub

End Class
