Module ModFillFromDB
    ''' <summary>
    ''' Shared by every FillList method in this module. Each query replaces it, so its tables hold
    ''' only the rows of the latest FillDS call. The two-step lookups therefore copy the first
    ''' result into a local before running the second query.
    ''' </summary>
    Dim DS_FillList As New DataSet
    ''' <summary>
    ''' Runs a query through the module's Command and DA objects and loads the result into a fresh
    ''' DataSet under TableName. Callers then use that same name to read the rows back.
    ''' </summary>
    Private Sub FillDS(ByVal SQLStatement As String, ByVal TableName As String)
        Command.CommandText = SQLStatement
        DA.SelectCommand = Command
        DS_FillList = Nothing
        ' A new DataSet for each call means every query starts from an empty set of tables, not
        ' from rows a previous query left behind.
        DS_FillList = New DataSet
        DA.Fill(DS_FillList, TableName)
    End Sub
    ''' <summary>
    ''' Fill a list with all vendors
    ''' </summary>
    ''' <param name="objList">List Object (combobox) to fill</param>
    ''' <param name="AddNA">if true, add N/A value to the list and select it by default</param>
    Public Sub FillList_Vendors(ByRef objList As Object, Optional ByVal AddNA As Boolean = True, Optional ByVal ClearExistedItems As Boolean = True)
        ' Passing False keeps the items already in the list, so vendors are appended to entries
        ' the caller added.
        If ClearExistedItems Then objList.Items.Clear()
        ' N/A is added and selected before the query runs, so the list holds one selectable entry
        ' even when there are no vendor rows.
        If AddNA Then
            objList.Items.Add("N/A")
            objList.SelectedIndex = 0
        End If
        ' The query has no ORDER BY, so vendors appear in whatever order the database returns
        ' them.
        FillDS("SELECT * FROM vendors", "vendors")
        Dim VendorsCount As Single = DS_FillList.Tables("vendors").Rows.Count
        If VendorsCount > 0 Then
            ' Indexes run from 0 to count minus one, so with three vendors the rows read are 0, 1
            ' and 2.
            For i As Double = 0 To VendorsCount - 1
                objList.Items.add(DS_FillList.Tables("vendors").Rows(i)("BusinessName"))
                ' Lets the form process pending window messages after each added item, so it keeps
                ' repainting while a long list loads.
                Application.DoEvents()
            Next i
        End If
    End Sub
    ''' <summary>
    ''' Fill list with all customers
    ''' </summary>
    ''' <param name="AddNA">If true, add N/A value to the list and select it by default</param>
    Public Sub FillList_Customers(ByRef objList As Object, Optional ByVal AddNA As Boolean = True, Optional ByVal ClearList As Boolean = True)
        If ClearList Then objList.Items.Clear()
        If AddNA Then
            objList.Items.Add("N/A")
            objList.SelectedIndex = 0
        End If
        FillDS("SELECT * FROM customers", "customers")
        Dim CustomersCount As Single = DS_FillList.Tables("customers").Rows.Count
        If CustomersCount > 0 Then
            For i As Double = 0 To CustomersCount - 1
                ' Each customer appears as first name, one space, last name, so "Ann" and "Lee"
                ' become "Ann Lee".
                objList.Items.add(DS_FillList.Tables("customers").Rows(i)("FirstName") & Space(1) & DS_FillList.Tables("customers").Rows(i)("LastName"))
                Application.DoEvents()
            Next i
        End If
    End Sub
    ''' <summary>
    ''' Fill list with all Payment Methods
    ''' </summary>
    Public Sub FillList_PaymentMethod(ByRef objList As Object)
        ' Unlike the other lists, this one is always cleared, gets no N/A entry and has no item
        ' selected by this method.
        objList.Items.Clear()
        FillDS("SELECT * FROM paymentmethods", "paymentmethods")
        Dim PaymentMethodsCount As Single = DS_FillList.Tables("paymentmethods").Rows.Count
        If PaymentMethodsCount > 0 Then
            For i As Double = 0 To PaymentMethodsCount - 1
                objList.Items.add(DS_FillList.Tables("paymentmethods").Rows(i)("PaymentMethod"))
                Application.DoEvents()
            Next i
        End If
    End Sub
    ''' <summary>
    ''' Fill a list with taxes 
    ''' </summary>
    ''' <param name="objList">objject to fill</param>
    ''' <param name="AddNA">If True, Add N/A to the list and select it by default </param>
    Public Sub FillList_Taxes(ByRef objList As Object, Optional ByVal AddNA As Boolean = True)
        objList.Items.Clear()
        ' N/A is added first so it sits at index 0, but it is only selected after all taxes are
        ' loaded.
        If AddNA Then objList.Items.Add("N/A")
        FillDS("SELECT * FROM taxes", "taxes")
        Dim TaxesCount As Single = DS_FillList.Tables("taxes").Rows.Count
        If TaxesCount > 0 Then
            For i As Double = 0 To TaxesCount - 1
                objList.Items.add(DS_FillList.Tables("taxes").Rows(i)("TaxName"))
                Application.DoEvents()
            Next i
        End If
        ' Index 0 is the N/A entry, because the list was cleared just before it was added.
        If AddNA Then objList.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Fill list with all Departments
    ''' </summary>
    Public Sub FillList_Departments(ByRef objList As Object, Optional ByVal ClearList As Boolean = True)
        ' Any exception while clearing, querying or adding is caught and ignored, which leaves the
        ' list with whatever items were added up to that point.
        Try
            ' The current text is saved before the list is cleared so it can be put back after the
            ' reload.
            Dim Text As String = objList.Text
            If ClearList Then objList.Items.Clear()
            FillDS("SELECT * FROM departments", "departments")
            Dim DepartmentCount As Integer = DS_FillList.Tables("departments").Rows.Count
            If DepartmentCount > 0 Then

                For i As Integer = 0 To DepartmentCount - 1
                    ' ToString turns a database null into an empty string, so a department without
                    ' a name shows as a blank item.
                    objList.Items.Add(DS_FillList.Tables("departments").Rows(i)("name").ToString)
                    Application.DoEvents()
                Next
                ' The saved text is put back only when it was not empty and at least one
                ' department row was loaded.
                If Text.Length > 0 Then objList.Text = Text
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Fill a list with all users
    ''' </summary>
    ''' <param name="objList">List Object (combobox) to fill</param>
    Public Sub FillList_Users(ByRef objList As Object)

        ' Uses the same save-and-restore of the current text as the departments list, but without
        ' the error handling or the option to keep existing items.
        Dim Text As String = objList.Text
        objList.Items.Clear()
        FillDS("SELECT * FROM users", "users")
        Dim UserCount As Integer = DS_FillList.Tables("users").Rows.Count
        If UserCount > 0 Then

            For i As Integer = 0 To UserCount - 1
                objList.Items.Add(DS_FillList.Tables("users").Rows(i)("Username").ToString)
                Application.DoEvents()
            Next
            If Text.Length > 0 Then objList.Text = Text
        End If

    End Sub
    ''' <summary>
    ''' Fill a list with employees
    ''' </summary>
    ''' <param name="objList">List Object (combobox) to fill</param>
    Public Sub FillList_Employees(ByRef objList As Object)

        Dim Text As String = objList.Text
        objList.Items.Clear()
        FillDS("SELECT * FROM employees", "employees")
        Dim UserCount As Integer = DS_FillList.Tables("employees").Rows.Count
        If UserCount > 0 Then

            For i As Integer = 0 To UserCount - 1
                ' ToString on each part means a missing last name gives the first name followed by
                ' a trailing space, for example "Ann ".
                objList.Items.Add(DS_FillList.Tables("employees").Rows(i)("FirstName").ToString & Space(1) & DS_FillList.Tables("employees").Rows(i)("LastName").ToString)
                Application.DoEvents()
            Next
            If Text.Length > 0 Then objList.Text = Text
        End If

    End Sub
    ''' <summary>
    ''' Fill a list with all categories
    ''' </summary>
    ''' <param name="objList">objject to fill</param>
    ''' <param name="AddNA">If True, add N/A to the list and select it by default</param>
    Public Sub FillList_Category(ByRef objList As Object, Optional ByVal AddNA As Boolean = True, Optional ByVal ClearExistedItems As Boolean = True)
        ' Follows the same pattern as the vendor list, reading the Category column of every row in
        ' categories.
        If ClearExistedItems Then objList.Items.Clear()
        If AddNA Then
            objList.Items.Add("N/A")
            objList.SelectedIndex = 0
        End If
        FillDS("SELECT * FROM categories", "categories")
        Dim CategoriesCount As Single = DS_FillList.Tables("categories").Rows.Count
        If CategoriesCount > 0 Then
            For i As Double = 0 To CategoriesCount - 1
                objList.Items.Add(DS_FillList.Tables("categories").Rows(i)("Category"))
                Application.DoEvents()
            Next i
        End If
    End Sub
    ''' <summary>
    ''' Fill a list with all sub categories
    ''' </summary>
    ''' <param name="objList">objject to fill</param>
    ''' <param name="AddNA">If True, add N/A to the list and select it by default</param>
    Public Sub FillList_SubCategory(ByRef objList As Object, ByVal CategoryName As String, Optional ByVal AddNA As Boolean = True, Optional ByVal ClearExistedItems As Boolean = True)
        If ClearExistedItems Then objList.Items.Clear()
        If AddNA Then
            objList.Items.Add("N/A")
            objList.SelectedIndex = 0
        End If
        ' The category row is found by name. Single quotes in the name are doubled to stay inside
        ' the SQL string literal, so "Kid's" is sent as 'Kid''s'.
        FillDS("SELECT * FROM categories WHERE Category = '" & Replace(CategoryName, "'", "''") & "'", "categories")
        ' If no category has that name, the method stops, leaving only the N/A entry or the items
        ' kept from before.
        If DS_FillList.Tables("categories").Rows.Count < 1 Then Exit Sub
        ' Only the first matching row's id is used, so with duplicate category names only the
        ' first one's subcategories load. The id is copied out because the next FillDS replaces
        ' the DataSet.
        Dim CatID As Single = DS_FillList.Tables("categories").Rows(0)("id")
        FillDS("SELECT * FROM subcategories WHERE CategoryID = " & CatID, "subcategories")
        If DS_FillList.Tables("subcategories").Rows.Count < 1 Then Exit Sub
        Dim SubCategoriesCount As Single = DS_FillList.Tables("subcategories").Rows.Count
        If SubCategoriesCount > 0 Then
            For i As Double = 0 To SubCategoriesCount - 1
                objList.Items.Add(DS_FillList.Tables("subcategories").Rows(i)("SubCategory"))
                Application.DoEvents()
            Next i
        End If
    End Sub
    ''' <summary>
    ''' Fill list with all Warehouses
    ''' </summary>
    Public Sub FillList_Warehouse(ByRef objList As Object, Optional ByVal AddNA As Boolean = True, Optional ByVal ClearList As Boolean = True)
        ' Follows the same pattern as the vendor list, reading the WarehouseName column.
        If ClearList Then objList.Items.Clear()
        If AddNA Then
            objList.Items.Add("N/A")
            objList.SelectedIndex = 0
        End If
        FillDS("SELECT * FROM warehouses", "warehouses")
        Dim WarehousesCount As Single = DS_FillList.Tables("warehouses").Rows.Count
        If WarehousesCount > 0 Then
            For i As Double = 0 To WarehousesCount - 1
                objList.Items.add(DS_FillList.Tables("warehouses").Rows(i)("WarehouseName"))
                Application.DoEvents()
            Next i
        End If
    End Sub
    ''' <summary>
    ''' Fill list with all locations from a given warehouse
    ''' </summary>
    ''' <param name="objList">Locations list</param>
    ''' <param name="WarehouseName">Warehouse name</param>
    Public Sub FillList_Locations(ByRef objList As Object, ByVal WarehouseName As String, Optional ByVal AddNA As Boolean = True)
        ' The list is always cleared here, whatever AddNA is.
        objList.Items.Clear()
        If AddNA Then
            objList.Items.Add("N/A")
            objList.SelectedIndex = 0
        End If
        ' Uses the same two-step lookup as the subcategory list: the warehouse is found by name,
        ' with single quotes doubled, and its id then selects the locations.
        FillDS("SELECT * FROM warehouses WHERE WarehouseName = '" & Replace(WarehouseName, "'", "''") & "'", "warehouses")
        If DS_FillList.Tables("warehouses").Rows.Count < 1 Then Exit Sub
        ' The first matching warehouse's id is kept in a local because the next query replaces the
        ' shared DataSet.
        Dim WarehouseID As Single = DS_FillList.Tables("warehouses").Rows(0)("id")
        FillDS("SELECT * FROM warehouse_locations WHERE WarehouseID = " & WarehouseID, "warehouse_locations")
        ' If the warehouse is found but has no locations, the list keeps only the N/A entry when
        ' AddNA is True.
        If DS_FillList.Tables("warehouse_locations").Rows.Count < 1 Then Exit Sub
        Dim LocationsCount As Single = DS_FillList.Tables("warehouse_locations").Rows.Count
        If LocationsCount > 0 Then
            For i As Double = 0 To LocationsCount - 1
                objList.Items.Add(DS_FillList.Tables("warehouse_locations").Rows(i)("Location"))
                Application.DoEvents()
            Next i
        End If

    End Sub

End Module
