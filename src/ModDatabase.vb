Imports System.Data.OleDb
Module ModDatabase
    ''' <summary>
    ''' Shared connection for every command and adapter in this module; ConnectToDB closes it and
    ''' reopens it with a new connection string each time it runs.
    ''' </summary>
    Public CNN As New OleDbConnection
    ''' <summary>
    ''' Single shared command: ExecuteSQL and every SQLQuery function overwrite its CommandText, and
    ''' any parameters added to it stay attached to whatever text runs next until they are cleared.
    ''' </summary>
    Public Command As New OleDbCommand
    ''' <summary>
    ''' Shared adapter; each SQLQuery function points its SelectCommand at Command just before
    ''' filling.
    ''' </summary>
    Public DA As New OleDbDataAdapter
    ''' <summary>
    ''' DS through DS5 are five separate result slots: SQLQuery fills DS, SQLQuery2 fills DS2 and so
    ''' on. A query into one slot leaves the others untouched, so callers can nest lookups by using
    ''' different slots.
    ''' </summary>
    Public DS As New DataSet
    Public DS2 As New DataSet
    Public DS3 As New DataSet
    Public DS4 As New DataSet
    Public DS5 As New DataSet

    ''' <summary>
    ''' Value written into db_version by InsertDefaultValues when a new database is populated.
    ''' </summary>
    Public dbVersion As Integer = 1

    ''' <summary>
    ''' Holds a DatabaseProvider value as an integer. ConnectToDB resets anything other than 0 or 1
    ''' to 0.
    ''' </summary>
    Public dbType As Integer
    Public dbTypeText As String
    Public dbPath As String
    Public dbServer As String
    Public dbUsername As String
    Public dbPassword As String

    Public Const AccessDBExtension = "mdb"
    Public Const DefaultDatabaseName As String = "InventoryDefault"

    ''' <summary>
    ''' Name of the SQL Server database. It is trimmed and used in USE and CREATE DATABASE, and is
    ''' not used for Access connections.
    ''' </summary>
    Public dbName As String
    ''' <summary>
    ''' Set True only after the connection opens and any database selection succeeds. Any exception
    ''' inside ConnectToDB sets it back to False.
    ''' </summary>
    Public IsDatabaseConnected As Boolean = False

    ''' <summary>
    ''' Message of the last exception caught by ConnectToDB. A later successful connection does not
    ''' clear it.
    ''' </summary>
    Public ErrorMessage As String

    ''' <summary>
    ''' Names that CheckTables looks for. The report_, chart and db_version tables built by
    ''' CreateTables are not listed, so their absence alone never triggers table creation.
    ''' </summary>
    Public dbTables() As String = {"users", "customers", "vendors", "warehouses", _
                "warehouse_locations", "paymentmethods", "categories", "subcategories", _
                "taxes", "settings", "items", "items_qty", "sales", "sales_items", _
                 "itemgroups", "itemgroups_items", "log", "employees", "departments", _
                 "attachments", "variables"}

    ''' <summary>
    ''' Member values match the integers stored in dbType.
    ''' </summary>
    Public Enum DatabaseProvider
        MS_ACCESS = 0
        SQL_SERVER = 1
    End Enum

    ''' <summary>
    ''' The LEFT JOIN keeps employees whose DepartmentID matches no department; their
    ''' departments.name column comes back null.
    ''' </summary>
    Public EmployeesQuery As String = "SELECT employees.id,employees.FirstName,employees.LastName,departments.name," & _
            "employees.Address1,employees.Address2,employees.City,employees.State,employees.ZIP," & _
            "employees.Phone,employees.Fax,employees.Email FROM employees LEFT JOIN departments ON employees.DepartmentID = departments.id"

    Public COMPANIES_LIST As String = Application.StartupPath & "\Data\companies.lst"
    Public COMPANIES_LIST_ACCESS As String = Application.StartupPath & "\Data\companies_access.lst"

    ''' <summary>
    ''' Builds a connection string from dbType, reopens CNN and, for SQL Server with SELECT_DB True,
    ''' switches to dbName, building the database first if the switch fails. Errors never escape:
    ''' failure stores the message and returns False. SELECT_DB False connects to the server without
    ''' choosing a database.
    ''' </summary>
    Public Function ConnectToDB(Optional ByVal SELECT_DB As Boolean = True, Optional ByVal boolCheckTables As Boolean = False) As Boolean
        Dim connStr As String = ""
        Try
            Select Case dbType
                Case ModDatabase.DatabaseProvider.MS_ACCESS
                    ' For Access, dbPath is the database file itself, so no server, user or
                    ' database name is involved.
                    connStr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dbPath
                    dbTypeText = "MS Access"
                Case ModDatabase.DatabaseProvider.SQL_SERVER
                    connStr = "Provider=SQLOLEDB;Server=" & dbServer & ";UID=" & dbUsername & ";Password=" & dbPassword & ";Integrated Security=SSPI;Timeout=10"
                    dbTypeText = "SQL Server"
                Case Else
                    ' An unknown provider falls back to Access and retries. Because MS_ACCESS is one of the
                    ' cases above, the recursion always ends after one extra call.
                    dbType = DatabaseProvider.MS_ACCESS
                    Return ConnectToDB(SELECT_DB, boolCheckTables)
            End Select

            ' OleDbConnection refuses a new ConnectionString while open, so it is closed first;
            ' closing an already closed connection does nothing.
            CNN.Close()
            CNN.ConnectionString = connStr
            CNN.Open()

            ' Binds the shared command to the newly opened connection so ExecuteSQL and the
            ' SQLQuery functions run against it.
            Command.Connection = CNN

            ' The Access file is already the database, so a database is selected only for SQL
            ' Server.
            If DBProvider() = ModDatabase.DatabaseProvider.SQL_SERVER And SELECT_DB = True Then
                Try
                    ' ExecuteSQL throws when dbName cannot be selected. The Catch treats any such
                    ' failure as a missing database: it creates it, switches to it, builds the
                    ' tables and inserts default rows. If CREATE DATABASE or the second USE
                    ' throws, the outer Catch makes ConnectToDB return False.
                    ExecuteSQL("USE " & dbName.Trim)
                Catch ex As Exception
                    Call CreateDatabase()
                    ExecuteSQL("USE " & dbName.Trim)
                    ' CreateTables swallows its own errors, so a partly failed build still reaches
                    ' InsertDefaultValues.
                    Call CreateTables()
                    Call InsertDefaultValues()
                End Try
            End If

            IsDatabaseConnected = True

            ' Optional pass that creates the tables if any name in dbTables is missing from the
            ' schema.
            If boolCheckTables = True Then CheckTables()

            Return True
        Catch ex As Exception
            IsDatabaseConnected = False
            ErrorMessage = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Throws to the caller on failure, which the Catch in ConnectToDB relies on.
    ''' </summary>
    Private Sub CreateDatabase()
        Call ExecuteSQL("CREATE DATABASE " & dbName.Trim)
    End Sub

    ''' <summary>
    ''' On Error Resume Next lets each CREATE TABLE that fails, for example because the table
    ''' already exists, be skipped while the rest still run. Rerunning it on a partly built database
    ''' therefore adds only the missing tables. The column types used, BIGINT IDENTITY and
    ''' varbinary(MAX), are SQL Server types.
    ''' </summary>
    Public Sub CreateTables()
        On Error Resume Next
        Call ExecuteSQL("CREATE TABLE users(ID BIGINT IDENTITY(1,1) PRIMARY KEY, Username varchar(500)," & _
                            "PWD_Hash varchar(255),Permission varchar(500),PWD_Length varchar(500),PWD_Date varchar(500)," & _
                            "LastLogin varchar(100),IsAdmin INT,IsActive INT)")

        ' Many price, discount and ID columns here and below are varchar(500), so those values are
        ' stored as text.
        Call ExecuteSQL("CREATE TABLE customers(ID BIGINT IDENTITY(1,1) PRIMARY KEY, CustomerName varchar(500),FirstName varchar(500)," & _
                            "LastName varchar(500),BusinessName varchar(500),Address1 varchar(500),Address2 varchar(500)," & _
                            "City varchar(500),State varchar(500),Country varchar(500),ZIP varchar(500)," & _
                            "Phone varchar(500),Fax varchar(500),Email varchar(500),Discount varchar(500)," & _
                            "Shipping_Address1 varchar(500),Shipping_Address2 varchar(500),Shipping_City varchar(500)," & _
                            "Shipping_Country varchar(500),Shipping_State varchar(500),Shipping_ZIP varchar(500)," & _
                            "Notes text,BillingEqShipping varchar(500))")

        Call ExecuteSQL("CREATE TABLE vendors(ID BIGINT IDENTITY(1,1) PRIMARY KEY, BusinessName varchar(500)," & _
                            "ContactName varchar(500),Address1 varchar(500),Address2 varchar(500),City varchar(500)," & _
                            "State varchar(500),Country varchar(500),ZIP varchar(500),Phone varchar(500)," & _
                            "Fax varchar(500),Email varchar(500),Notes text)")

        Call ExecuteSQL("CREATE TABLE log(ID BIGINT IDENTITY(1,1) PRIMARY KEY, IconIndex INT,DT varchar(500)," & _
                            "UserID varchar(500),Event text,DateValue INT,)")

        Call ExecuteSQL("CREATE TABLE warehouses(ID BIGINT IDENTITY(1,1) PRIMARY KEY, WarehouseName varchar(500))")

        Call ExecuteSQL("CREATE TABLE warehouse_locations(ID BIGINT IDENTITY(1,1) PRIMARY KEY, WarehouseID BIGINT," & _
                            "Location varchar(500))")

        Call ExecuteSQL("CREATE TABLE paymentmethods(ID BIGINT IDENTITY(1,1) PRIMARY KEY, PaymentMethod varchar(500))")

        Call ExecuteSQL("CREATE TABLE categories(ID BIGINT IDENTITY(1,1) PRIMARY KEY, Category varchar(500))")

        Call ExecuteSQL("CREATE TABLE subcategories(ID BIGINT IDENTITY(1,1) PRIMARY KEY, CategoryID BIGINT," & _
                            "SubCategory varchar(500))")

        Call ExecuteSQL("CREATE TABLE taxes(ID BIGINT IDENTITY(1,1) PRIMARY KEY, TaxName varchar(500)," & _
                            "Percentage varchar(500))")

        ' InsertDefaultValues puts the first row into this table, with NextSalesInvNum starting at
        ' 1.
        Call ExecuteSQL("CREATE TABLE settings(ID BIGINT IDENTITY(1,1) PRIMARY KEY, ShowSetupGuide INT," & _
                            "EnableSecTax INT,ApplySecTax INT,SecTaxName varchar(500),SecTaxPercentage varchar(500)," & _
                            "NextSalesInvNum BIGINT,BusinessName varchar(500),Address1 varchar(500),Address2 varchar(500)," & _
                            "City varchar(500),State varchar(500),ZIP varchar(500),Country varchar(500)," & _
                            "Phone varchar(500),Fax varchar(500),CompanyLogo varbinary(MAX))")

        Call ExecuteSQL("CREATE TABLE items(ID BIGINT IDENTITY(1,1) PRIMARY KEY, ItemName varchar(500)," & _
                            "Description varchar(500),Barcode varchar(500),SalesPrice varchar(500)," & _
                            "PurchasePrice varchar(500),TaxID varchar(500),CategoryID varchar(500)," & _
                            "SubCategoryID varchar(500),VendorID varchar(500),MinStockLevel BIGINT," & _
                            "WarrantyReturns BIGINT,IsService INT,ExpireDate varchar(500),Qty varchar(500)," & _
                            "IsActive varchar(500),ExpireDateValue INT,ItemPicture varbinary(MAX)," & _
                            "customfield1 varchar(500),customfield2 varchar(500)," & _
                            "customfield3 varchar(500),customfield4 varchar(500))")

        ' One row per item, warehouse and location combination, holding an opening quantity and a
        ' current quantity.
        Call ExecuteSQL("CREATE TABLE items_qty(ID BIGINT IDENTITY(1,1) PRIMARY KEY, ItemID BIGINT," & _
                            "WarehouseID BIGINT,LocationID BIGINT,OpenQty BIGINT,Qty BIGINT)")

        Call ExecuteSQL("CREATE TABLE sales(ID BIGINT IDENTITY(1,1) PRIMARY KEY, InvNum varchar(500)," & _
                            "InvDate varchar(500),ShippedDate varchar(500),CustomerName varchar(500)," & _
                            "FirstName varchar(500),LastName varchar(500),BusinessName varchar(500)," & _
                            "Country varchar(500),Address1 varchar(500),Address2 varchar(500),City varchar(500)," & _
                            "State varchar(500),ZIP varchar(500),Email varchar(500),Phone varchar(500)," & _
                            "Fax varchar(500),Discount varchar(500),Shipping_Address1 varchar(500)," & _
                            "Shipping_Address2 varchar(500),Shipping_City varchar(500),Shipping_State varchar(500)," & _
                            "Shipping_ZIP varchar(500),Shipping_Country varchar(500)," & _
                            "WarehouseID varchar(500),LocationID varchar(500),CustomerID varchar(500)," & _
                            "PaymentMethod varchar(500),Total varchar(500),Shipping varchar(500)," & _
                            "SecTax varchar(500),GrandTotal varchar(500),TotalPurchase varchar(500)," & _
                            "TotalProfit varchar(500),Paid varchar(500),Owning varchar(500)," & _
                            "Notes text,UserID INT,InvDateFilter INT,InvDateMonth INT,InvDateYear INT)")

        Call ExecuteSQL("CREATE TABLE sales_items(ID BIGINT IDENTITY(1,1) PRIMARY KEY, InvID BIGINT," & _
                            "ItemID BIGINT,Qty BIGINT,TaxRate varchar(500),Price varchar(500)," & _
                            "Total varchar(500),PurchasePrice varchar(500),Profit varchar(500)," & _
                            "DateValue INT)")

        Call ExecuteSQL("CREATE TABLE itemgroups(ID BIGINT IDENTITY(1,1) PRIMARY KEY," & _
                            " GroupName varchar(500),TotalPrice varchar(500))")

        Call ExecuteSQL("CREATE TABLE itemgroups_items(ID BIGINT IDENTITY(1,1) PRIMARY KEY," & _
                            " GroupID varchar(500),ItemID varchar(500),Qty varchar(500),Price varchar(500))")

        ' Holds the dbVersion value inserted by InsertDefaultValues.
        Call ExecuteSQL("CREATE TABLE db_version(Version INT)")

        ' The report_ and chart tables have no identity column or primary key, so nothing stops
        ' duplicate rows in them.
        Call ExecuteSQL("CREATE TABLE report_sales_items(Qty varchar(500)," & _
                            "ItemName varchar(500),TaxRate varchar(500),Price varchar(500),Total varchar(500))")

        Call ExecuteSQL("CREATE TABLE report_items_sales(Qty varchar(500),FirstName varchar(500)," & _
                            "LastName varchar(500),BusinessName varchar(500),TotalQty varchar(500),TotalPrice varchar(500))")

        Call ExecuteSQL("CREATE TABLE report_items_expiration(ItemName varchar(500)," & _
                            "Barcode varchar(500),Qty varchar(500),ExpireDate varchar(500))")

        Call ExecuteSQL("CREATE TABLE report_items_profit(Qty varchar(500),ItemName varchar(500)," & _
                            "Barcode varchar(500),SalesPrice varchar(500),PurchasePrice varchar(500)," & _
                            "Profit varchar(500))")

        Call ExecuteSQL("CREATE TABLE report_invoices_profit(InvNum varchar(500)," & _
                            "InvDate varchar(500),CustomerName varchar(500),TotalPurchase varchar(500)," & _
                            "TotalSales varchar(500),TotalProfit varchar(500))")

        Call ExecuteSQL("CREATE TABLE report_customer_sales(CustomerName varchar(500)," & _
                            "Qty varchar(500),ItemName varchar(500),Amount varchar(500)," & _
                            "TaxRate varchar(500),TotalPrice varchar(500))")

        Call ExecuteSQL("CREATE TABLE report_customer_statement(InvDate varchar(500)," & _
                            "InvNum varchar(500),Total varchar(500),Shipping varchar(500)," & _
                            "Paid varchar(500),GrandTotal varchar(500))")

        Call ExecuteSQL("CREATE TABLE report_stock_level(ItemName varchar(500)," & _
                            "Barcode varchar(500),Qty varchar(500),MinStockLevel varchar(500)," & _
                            "VendorName varchar(500))")

        Call ExecuteSQL("CREATE TABLE report_vendor_item(VendorName varchar(500)," & _
                            "ItemName varchar(500),Barcode varchar(500),Qty varchar(500)," & _
                            "PurchasePrice varchar(500))")

        Call ExecuteSQL("CREATE TABLE chart_monthly(MonthName varchar(100),TotalSales BIGINT," & _
                            "TotalPurchase BIGINT,TotalProfit BIGINT)")

        ' departments and employees use a lowercase id column, which EmployeesQuery joins on
        ' through employees.DepartmentID.
        Call ExecuteSQL("CREATE TABLE departments(id BIGINT IDENTITY(1,1) PRIMARY KEY," & _
                            "name varchar(500))")

        Call ExecuteSQL("CREATE TABLE employees(id BIGINT IDENTITY(1,1) PRIMARY KEY,FirstName varchar(500)," & _
                            "LastName varchar(500),DepartmentID BIGINT,UserID BIGINT,Address1 varchar(500),Address2 varchar(500)," & _
                            "City varchar(500),State varchar(500),ZIP varchar(500),Phone varchar(500),Fax varchar(500)," & _
                            "Email varchar(500),Notes varchar(500),PersonalPicture varbinary(MAX))")

        Call ExecuteSQL("CREATE TABLE attachments(id BIGINT IDENTITY(1,1) PRIMARY KEY,DocID BIGINT," & _
                            "DocType INT,name varchar(500),contents varbinary(MAX))")

        ' variables has no key, so the same varname can appear in several rows.
        Call ExecuteSQL("CREATE TABLE variables(varname varchar(500),varvalue varchar(500))")

        Call ExecuteSQL("CREATE TABLE report_items(Serial BIGINT,Qty BIGINT,ItemName varchar(500),Barcode varchar(500),Category varchar(500),SubCategory varchar(500),VendorName varchar(500))")

        Call ExecuteSQL("CREATE TABLE report_invoices(Serial BIGINT,InvNum varchar(500),InvDate varchar(500),CustomerName varchar(500),Total varchar(500),Shipping varchar(500),GrandTotal varchar(500))")

        Call ExecuteSQL("CREATE TABLE report_active_customers(Serial BIGINT,CustomerName varchar(500),NumberOfInvoices BIGINT,TotalSales varchar(500),TotalCosts varchar(500),TotalProfit varchar(500))")

        Call ExecuteSQL("CREATE TABLE report_active_employees(NumOfActivity BIGINT,FirstName varchar(500),LastName varchar(500),City varchar(500),State varchar(500),ZIP varchar(500),Phone varchar(500),Email varchar(500))")

        Call ExecuteSQL("CREATE TABLE charts(Name varchar(500),ChartValue BIGINT)")
    End Sub

    ''' <summary>
    ''' Inserts one settings row, with the setup guide shown, secondary tax disabled and invoice
    ''' numbering at 1, plus a db_version row. Nothing checks for existing rows, so a second call
    ''' adds duplicates. It has no error handling, so exceptions reach the caller.
    ''' </summary>
    Public Sub InsertDefaultValues()
        ExecuteSQL("INSERT INTO settings(ShowSetupGuide,EnableSecTax,ApplySecTax,NextSalesInvNum) VALUES (1,0,0,1)")
        ExecuteSQL("INSERT INTO db_version(Version) VALUES (" & dbVersion & ")")
    End Sub

    ''' <summary>
    ''' Returns dbType as the enum; values outside 0 and 1 pass through unchanged.
    ''' </summary>
    Public Function DBProvider() As DatabaseProvider
        Return dbType
    End Function

    ''' <summary>
    ''' Shows DialogOptions modally and returns only when it closes.
    ''' </summary>
    Public Sub DBConfig()
        DialogOptions.ShowDialog()
    End Sub

    ''' <summary>
    ''' Has no error handling, so exceptions reach the caller; ConnectToDB and IsDBExisted depend on
    ''' this to detect a failed USE. When it returns, the result is always True.
    ''' </summary>
    Public Function ExecuteSQL(ByVal StrSQL As String) As Boolean
        Command.CommandText = StrSQL
        Command.ExecuteNonQuery()
        Return True
    End Function

    ''' <summary>
    ''' Replaces DS with a fresh DataSet before filling, so tables from an earlier query do not
    ''' linger. If Fill fails, it returns False and DS is left empty. For example, SQLQuery("SELECT
    ''' * FROM items", "items") followed by RecordCount("items") gives the item row count.
    ''' </summary>
    Public Function SQLQuery(ByVal StrSQL As String, ByVal TableName As String) As Boolean
        Try
            Command.CommandText = StrSQL
            DS = Nothing
            DS = New DataSet
            DA.SelectCommand = Command
            DA.Fill(DS, TableName)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the named field of the first row of a DS table, converted to String. Under On Error
    ''' Resume Next, a missing table, zero rows or an unknown field makes the failing Return resume
    ''' at End Function, so the result is Nothing.
    ''' </summary>
    Public Function RecordData(ByVal FieldName As String, ByVal TableName As String) As String
        On Error Resume Next
        Return DS.Tables(TableName).Rows.Item(0).Item(FieldName)
    End Function

    ''' <summary>
    ''' Like RecordData but returns the raw value unconverted, which suits binary columns such as
    ''' pictures. It reads only from DS.
    ''' </summary>
    Public Function RecordDataObj(ByVal FieldName As String, ByVal TableName As String) As Object
        On Error Resume Next
        Return DS.Tables(TableName).Rows(0).Item(FieldName)
    End Function

    ''' <summary>
    ''' Has no error handler, so it throws when TableName is absent, as after a failed SQLQuery;
    ''' call it only after SQLQuery returns True. Three rows give 3.0, since the result is a Single.
    ''' </summary>
    Public Function RecordCount(ByVal TableName As String) As Single
        Return DS.Tables(TableName).Rows.Count
    End Function

    ''' <summary>
    ''' Same steps as SQLQuery, using DS2. IsExists also uses this slot, so calling it discards any
    ''' results a caller had in DS2.
    ''' </summary>
    Public Function SQLQuery2(ByVal StrSQL As String, ByVal TableName As String) As Boolean
        Try
            Command.CommandText = StrSQL
            DS2 = Nothing
            DS2 = New DataSet
            DA.SelectCommand = Command
            DA.Fill(DS2, TableName)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same lookup and Nothing-on-failure behaviour as RecordData, reading from DS2.
    ''' </summary>
    Public Function RecordData2(ByVal FieldName As String, ByVal TableName As String) As String
        On Error Resume Next
        Return DS2.Tables(TableName).Rows.Item(0).Item(FieldName)
    End Function

    ''' <summary>
    ''' Throws if TableName is absent from DS2.
    ''' </summary>
    Public Function RecordCount2(ByVal TableName As String) As Single
        Return DS2.Tables(TableName).Rows.Count
    End Function

    ''' <summary>
    ''' Same steps as SQLQuery, using DS3.
    ''' </summary>
    Public Function SQLQuery3(ByVal StrSQL As String, ByVal TableName As String) As Boolean
        Try
            Command.CommandText = StrSQL
            DS3 = Nothing
            DS3 = New DataSet
            DA.SelectCommand = Command
            DA.Fill(DS3, TableName)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads the first row from DS3; any failure yields Nothing.
    ''' </summary>
    Public Function RecordData3(ByVal FieldName As String, ByVal TableName As String) As String
        On Error Resume Next
        Return DS3.Tables(TableName).Rows.Item(0).Item(FieldName)
    End Function

    ''' <summary>
    ''' Throws if TableName is absent from DS3.
    ''' </summary>
    Public Function RecordCount3(ByVal TableName As String) As Single
        Return DS3.Tables(TableName).Rows.Count
    End Function

    ''' <summary>
    ''' Same steps as SQLQuery, using DS4.
    ''' </summary>
    Public Function SQLQuery4(ByVal StrSQL As String, ByVal TableName As String) As Boolean
        Try
            Command.CommandText = StrSQL
            DS4 = Nothing
            DS4 = New DataSet
            DA.SelectCommand = Command
            DA.Fill(DS4, TableName)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads the first row from DS4; any failure yields Nothing.
    ''' </summary>
    Public Function RecordData4(ByVal FieldName As String, ByVal TableName As String) As String
        On Error Resume Next
        Return DS4.Tables(TableName).Rows.Item(0).Item(FieldName)
    End Function

    ''' <summary>
    ''' Throws if TableName is absent from DS4.
    ''' </summary>
    Public Function RecordCount4(ByVal TableName As String) As Single
        Return DS4.Tables(TableName).Rows.Count
    End Function

    ''' <summary>
    ''' Same steps as SQLQuery, using DS5.
    ''' </summary>
    Public Function SQLQuery5(ByVal StrSQL As String, ByVal TableName As String) As Boolean
        Try
            Command.CommandText = StrSQL
            DS5 = Nothing
            DS5 = New DataSet
            DA.SelectCommand = Command
            DA.Fill(DS5, TableName)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads the first row from DS5; any failure yields Nothing.
    ''' </summary>
    Public Function RecordData5(ByVal FieldName As String, ByVal TableName As String) As String
        On Error Resume Next
        Return DS5.Tables(TableName).Rows.Item(0).Item(FieldName)
    End Function

    ''' <summary>
    ''' Throws if TableName is absent from DS5.
    ''' </summary>
    Public Function RecordCount5(ByVal TableName As String) As Single
        Return DS5.Tables(TableName).Rows.Count
    End Function


    Public Function IsExists(ByVal strValue As String, ByVal FieldName As String, ByVal TableName As String) As Boolean
        Command.Parameters.Clear()
        Command.Parameters.AddWithValue("@value", If(strValue, ""))
        Call SQLQuery2("SELECT * FROM " & TableName & " WHERE " & FieldName & " = ?", TableName)
        ' Clearing here keeps the parameter from riding along with the next command run on the
        ' shared Command object.
        Command.Parameters.Clear()
        ' If the query failed, DS2 has no such table and RecordCount2 throws to the caller.
        If RecordCount2(TableName) > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Switches to DatabaseName and then back to dbName; an exception from either USE returns
    ''' False. On success, dbName is left as the current database. The return type is Object holding
    ''' a Boolean.
    ''' </summary>
    Public Function IsDBExisted(ByVal DatabaseName As String)
        Try
            ExecuteSQL("USE " & DatabaseName.Trim)
            ExecuteSQL("USE " & dbName.Trim)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Queries INFORMATION_SCHEMA for each name in dbTables. At the first missing table it calls
    ''' CreateTables, which attempts every table, and stops checking. The query runs through
    ''' SQLQuery, so it replaces the caller's DS. If the schema query fails, RecordCount throws and
    ''' the empty Catch ends the check silently.
    ''' </summary>
    Public Sub CheckTables()
        Try
            For t = 0 To dbTables.Length - 1
                SQLQuery("SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = '" & dbTables(t) & "'", "INFORMATION_SCHEMA.TABLES")
                If RecordCount("INFORMATION_SCHEMA.TABLES") < 1 Then
                    CreateTables()
                    Return
                End If

                ' Lets the window process messages between queries so the UI keeps responding
                ' during the loop.
                Application.DoEvents()
            Next
        Catch ex As Exception
        End Try
    End Sub
End Module
