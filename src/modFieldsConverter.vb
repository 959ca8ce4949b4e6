' Converts between display names and numeric ids for users, vendors, customers, categories,
' sub-categories, taxes, warehouses, locations, items and departments. Every lookup runs SQLQuery0
' and then reads the first row through RecordData0, using this module's own ConverterDS rather
' than the shared DS. "N/A" and id 0 map to each other for most entity types. A missing match
' returns "", or 0 for users and departments. Sub-category and location names are looked up inside
' their parent, which is resolved by name first.
Option Explicit On

Module ModFieldsConverter
    ''' <summary>
    ''' Replaced on every query, so each lookup sees only its own result.
    ''' </summary>
    Private ConverterDS As New DataSet
    ''' <summary>
    ''' Returns False on any exception and leaves an empty table under TableName, so RecordCount0
    ''' then gives 0 instead of failing.
    ''' </summary>
    Private Function SQLQuery0(ByVal StrSQL As String, ByVal TableName As String) As Boolean
        Try
            Command.CommandText = StrSQL
            ' The statement runs twice: once here and again when Fill executes the select command.
            Command.ExecuteNonQuery()
            ConverterDS = Nothing
            ConverterDS = New DataSet
            DA.SelectCommand = Command
            DA.Fill(ConverterDS, TableName)
            Return True
        Catch ex As Exception
            ConverterDS = New DataSet
            ConverterDS.Tables.Add(TableName)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Reads the first row only; a missing row or field leaves the result Nothing because of On
    ''' Error Resume Next.
    ''' </summary>
    Private Function RecordData0(ByVal FieldName As String, ByVal TableName As String) As String
        On Error Resume Next
        RecordData0 = ConverterDS.Tables(TableName).Rows(0)(FieldName)
    End Function
    Private Function RecordCount0(ByVal TableName As String) As Single
        Return ConverterDS.Tables(TableName).Rows.Count
    End Function
    ''' <summary>
    ''' Returns 0 when no user matches; the id read as a String is converted to Single.
    ''' </summary>
    Public Function UsernameToID(ByVal Username As String) As Single
        SQLQuery0("SELECT * FROM users WHERE Username = '" & Replace(Username, "'", "''") & "'", "users")
        If RecordCount0("users") > 0 Then
            UsernameToID = RecordData0("id", "users")
        Else
            Return 0
        End If
    End Function
    Public Function VendorNameToID(ByVal BusinessName As String) As String
        ' The 0 becomes the string "0", so callers can tell "N/A" ("0") apart from not found ("").
        If BusinessName = "N/A" Then Return 0
        SQLQuery0("SELECT * FROM vendors WHERE BusinessName = '" & Replace(BusinessName, "'", "''") & "'", "vendors")
        If RecordCount0("vendors") > 0 Then
            VendorNameToID = RecordData0("id", "vendors")
        Else
            Return ""
        End If
    End Function
    Public Function CustomerNameToID(ByVal CustomerName As String) As String
        If CustomerName = "N/A" Then Return 0
        SQLQuery0("SELECT * FROM customers WHERE CustomerName = '" & Replace(CustomerName, "'", "''") & "'", "customers")
        If RecordCount0("customers") > 0 Then
            CustomerNameToID = RecordData0("id", "customers")
        Else
            Return ""
        End If
    End Function
    Public Function CategoryNameToID(ByVal CategoryName As String) As String
        If CategoryName = "N/A" Then Return 0
        SQLQuery0("SELECT * FROM categories WHERE Category = '" & Replace(CategoryName, "'", "''") & "'", "categories")
        If RecordCount0("categories") > 0 Then
            CategoryNameToID = RecordData0("id", "categories")
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' The sub-category must belong to the named category; an unknown category returns "" without
    ''' querying sub-categories.
    ''' </summary>
    Public Function SubCategoryNameToID(ByVal SubCategoryName As String, ByVal CategoryName As String) As String
        If SubCategoryName = "N/A" Then Return 0
        Dim CategoryID As String = CategoryNameToID(CategoryName)
        If CategoryID = "" Then Return ""
        ' CategoryID comes from the database and is appended unquoted as a number.
        SQLQuery0("SELECT * FROM subcategories WHERE SubCategory = '" & Replace(SubCategoryName, "'", "''") & "' AND CategoryID = " & CategoryID, "subcategories")
        If RecordCount0("subcategories") > 0 Then
            SubCategoryNameToID = RecordData0("id", "subcategories")
        Else
            Return ""
        End If
    End Function
    Public Function TaxNameToID(ByVal TaxName As String) As String
        If TaxName = "N/A" Then Return 0
        SQLQuery0("SELECT * FROM taxes WHERE TaxName = '" & Replace(TaxName, "'", "''") & "'", "taxes")
        If RecordCount0("taxes") > 0 Then
            TaxNameToID = RecordData0("id", "taxes")
        Else
            Return ""
        End If
    End Function
    Public Function WarehouseNameToID(ByVal WarehouseName As String) As String
        If WarehouseName = "N/A" Then Return 0
        SQLQuery0("SELECT * FROM warehouses WHERE WarehouseName = '" & Replace(WarehouseName, "'", "''") & "'", "warehouses")
        If RecordCount0("warehouses") > 0 Then
            WarehouseNameToID = RecordData0("id", "warehouses")
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' The location must belong to the named warehouse; an unknown warehouse returns "".
    ''' </summary>
    Public Function LocationNameToID(ByVal LocationName As String, ByVal WarehouseName As String) As String
        If LocationName = "N/A" Then Return 0
        Dim WarehouseID As String = WarehouseNameToID(WarehouseName)
        If WarehouseID = "" Then Return ""
        SQLQuery0("SELECT * FROM warehouse_locations WHERE Location = '" & Replace(LocationName, "'", "''") & "' " & "AND WarehouseID = " & WarehouseID, "warehouse_locations")
        If RecordCount0("warehouse_locations") > 0 Then
            LocationNameToID = RecordData0("id", "warehouse_locations")
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Has no "N/A" case, so that text is looked up like any other item name.
    ''' </summary>
    Public Function ItemNameToID(ByVal ItemName As String) As String
        SQLQuery0("SELECT * FROM items WHERE ItemName = '" & Replace(ItemName, "'", "''") & "'", "items")
        If RecordCount0("items") > 0 Then
            ItemNameToID = RecordData0("id", "items")
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' 0 maps to "Administrator" and -1 to "-" without a query.
    ''' </summary>
    Public Function UserIDToUsername(ByVal UserID As Single) As String
        If UserID = 0 Then Return "Administrator"
        If UserID = "-1" Then Return "-"
        SQLQuery0("SELECT * FROM users WHERE id = " & UserID, "users")
        If RecordCount0("users") > 0 Then
            UserIDToUsername = RecordData0("Username", "users")
        Else
            Return ""
        End If
    End Function
    Public Function VendorIDToName(ByVal VendorID As String) As String
        ' Val turns empty or non-numeric text into 0, which maps to "N/A".
        If Val(VendorID) = 0 Then Return "N/A"
        SQLQuery0("SELECT * FROM vendors WHERE id = " & VendorID, "vendors")
        If RecordCount0("vendors") > 0 Then
            VendorIDToName = RecordData0("BusinessName", "vendors")
        Else
            Return ""
        End If
    End Function
    Public Function SubCategoryIDToName(ByVal SubCategoryID As String) As String
        ' The string is converted to a number for this comparison, so it must be numeric, unlike
        ' VendorIDToName, which uses Val.
        If SubCategoryID = 0 Then Return "N/A"
        SQLQuery0("SELECT * FROM subcategories WHERE id = " & SubCategoryID, "subcategories")
        If RecordCount0("subcategories") > 0 Then
            SubCategoryIDToName = RecordData0("SubCategory", "subcategories")
        Else
            Return ""
        End If
    End Function
    Public Function CategoryIDToName(ByVal CategoryID As String) As String
        If CategoryID = 0 Then Return "N/A"
        SQLQuery0("SELECT * FROM categories WHERE id = " & CategoryID, "categories")
        If RecordCount0("categories") > 0 Then
            CategoryIDToName = RecordData0("Category", "categories")
        Else
            Return ""
        End If
    End Function
    Public Function TaxIDToName(ByVal TaxID As String) As String
        If TaxID = 0 Then Return "N/A"
        SQLQuery0("SELECT * FROM taxes WHERE id = " & TaxID, "taxes")
        If RecordCount0("taxes") > 0 Then
            TaxIDToName = RecordData0("TaxName", "taxes")
        Else
            Return ""
        End If
    End Function
    Public Function WarehouseIDToName(ByVal WarehouseID As String) As String
        If WarehouseID = 0 Then Return "N/A"
        SQLQuery0("SELECT * FROM warehouses WHERE id = " & WarehouseID, "warehouses")
        If RecordCount0("warehouses") > 0 Then
            WarehouseIDToName = RecordData0("WarehouseName", "warehouses")
        Else
            Return ""
        End If
    End Function
    Public Function LocationIDToName(ByVal LocationID As String) As String
        If LocationID = 0 Then Return "N/A"
        SQLQuery0("SELECT * FROM warehouse_locations WHERE id = " & LocationID, "warehouse_locations")
        If RecordCount0("warehouse_locations") > 0 Then
            LocationIDToName = RecordData0("Location", "warehouse_locations")
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Has no id 0 case; the id is placed in the query as given.
    ''' </summary>
    Public Function ItemIDToName(ByVal ItemID As String) As String
        SQLQuery0("SELECT * FROM items WHERE id = " & ItemID, "items")
        If RecordCount0("items") > 0 Then
            ItemIDToName = RecordData0("ItemName", "items")
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Returns the item's Barcode field, or "" when no item has this id.
    ''' </summary>
    Public Function GetItemBarcode(ByVal ItemID As String) As String
        SQLQuery0("SELECT * FROM items WHERE id = " & ItemID, "items")
        If RecordCount0("items") > 0 Then
            GetItemBarcode = RecordData0("Barcode", "items")
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' A blank or all-space name returns 0 without running a query.
    ''' </summary>
    Public Function getDepartmentID(ByVal strName As String) As Single
        If strName.Trim.Length < 1 Then Return 0
        SQLQuery0("SELECT * FROM departments WHERE name = '" & Replace(strName, "'", "''") & "'", "departments")
        If RecordCount0("departments") > 0 Then
            getDepartmentID = RecordData0("id", "departments")
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Returns Nothing, not "", when no department has this id.
    ''' </summary>
    Public Function getDepartmentName(ByVal departmentID As Single) As String
        SQLQuery0("SELECT * FROM departments WHERE id = " & departmentID, "departments")
        If RecordCount0("departments") > 0 Then
            getDepartmentName = RecordData0("name", "departments")
        Else
            Return Nothing
        End If
    End Function
End Module
