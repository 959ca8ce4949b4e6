' Drives the program's item, stock, item group, vendor, employee and department windows the way a
' user would, and then checks the resulting rows with Scalar queries; every test runs inside Run
' and first calls FreshDatabase. Controls are filled in, and buttons are pressed directly or their
' handlers are invoked by name through ClickTool. A window opened by the code under test is
' handled by a WhenShown callback, which is registered before the action that shows it. Message
' boxes are answered ahead of time with AnswerMsg or AnswerMessageBox. The three private helpers
' share that database: AddWarehouse seeds warehouses and locations, NewItem saves an item through
' the new-item dialog, and StockAt reads one stock quantity back. Reflection reaches private
' fields and framework internals where no public path to them exists.
Imports System.Reflection

''' <summary>
''' Items (custom fields, picture, quick search), stock, item groups, the low-stock tab, vendors
''' (recent ones too), employees and departments through the program's own dialogs, checked in the
''' database.
''' </summary>
Public Class ItemsTests

    ''' <summary>
    ''' Inserts the warehouse, reads its id back by name, and adds one warehouse_locations row per
    ''' extra argument under that id; with no locations given, only the warehouse row is written.
    ''' </summary>
    Private Sub AddWarehouse(ByVal Name As String, ByVal ParamArray Locations() As String)
        ExecuteSQL("INSERT INTO warehouses(WarehouseName) VALUES ('" & Name & "')")
        ' Scalar returns the id as text, so it is spliced into the next INSERT as a bare numeric
        ' literal.
        Dim id As String = Scalar("SELECT id FROM warehouses WHERE WarehouseName = '" & Name & "'")
        For Each l As String In Locations
            ExecuteSQL("INSERT INTO warehouse_locations(WarehouseID,Location) VALUES (" & id & ",'" & l & "')")
        Next
    End Sub

    ''' <summary>
    ''' Saves a named item at a sales price of 12.5 through DialogNewItem; the item group test
    ''' depends on that price, since two of each of two items gives 4 × 12.5 = 50.
    ''' </summary>
    Private Sub NewItem(ByVal Name As String, Optional ByVal Vendor As String = "N/A")
        Dim d As New DialogNewItem
        d.Show()
        d.txtItemName.Text = Name
        d.txtSalesPrice.Value = 12.5
        d.ComboVendor.Text = Vendor
        ' Queued before the save, so whatever message the save raises is answered with Cancel
        ' instead of blocking the test.
        AnswerMsg(DialogResult.Cancel)
        ClickTool(d, "ToolSave_Click")
        ' Lets pending window messages run before the caller queries the database.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Joins items_qty to items, warehouses and warehouse_locations by id and filters by the three
    ''' names, so a quantity is only found under the exact warehouse and location it was stored at.
    ''' </summary>
    Private Function StockAt(ByVal Item As String, ByVal Warehouse As String, ByVal Location As String) As String
        Return Scalar("SELECT q.Qty FROM items_qty q, items i, warehouses w, warehouse_locations l WHERE q.ItemID = i.id AND i.ItemName = '" & Item &
                      "' AND q.WarehouseID = w.id AND w.WarehouseName = '" & Warehouse & "' AND q.LocationID = l.id AND l.Location = '" & Location & "'")
    End Function

    ''' <summary>
    ''' Covers the whole item lifecycle. A save with no name must write nothing. A full save must
    ''' store the price, the custom field, the stock and an attachment. An edit must change the
    ''' price without touching stock, and a delete must remove the item's stock and attachment rows.
    ''' </summary>
    <Fact>
    Public Sub ItemIsCreatedWithQuantitiesEditedAndDeleted()
        Run(Sub()
                FreshDatabase()
                AddWarehouse("Main", "Shelf A")
                Dim d As New DialogNewItem
                d.Show()
                ClickTool(d, "ToolSave_Click")
                ' The first save ran with an empty name and no message answer queued, yet it must
                ' leave the items table empty.
                Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM items")))
                d.txtItemName.Text = "Widget"
                d.txtSalesPrice.Value = 12.5
                d.txtCustomField1.Text = "blue"
                ' A quantity row holds the warehouse, then the location, then two numbers; the
                ' stock check further down expects 4, so it is the last column that is written to
                ' Qty.
                Dim row As New ListViewItem("Main")
                row.SubItems.AddRange({"Shelf A", "5", "4"})
                d.ListQty.Items.Add(row)
                d.Attachments.Add(New Attachment("spec.txt", {1, 2, 3}))
                AnswerMsg(DialogResult.Cancel)
                ClickTool(d, "ToolSave_Click")
                Application.DoEvents()
                Assert.Equal("12.5", Scalar("SELECT SalesPrice FROM items WHERE ItemName = 'Widget'"))
                Assert.Equal("blue", Scalar("SELECT customfield1 FROM items WHERE ItemName = 'Widget'"))
                Assert.Equal("4", StockAt("Widget", "Main", "Shelf A"))
                ' The attachment saved with the new item is stored with DocType 0.
                Assert.Equal("spec.txt", Scalar("SELECT name FROM attachments WHERE DocType = 0"))

                ' Registered before EditRecord, because EditRecord shows the dialog and this
                ' callback does the editing and saving while it is open; the check on the location
                ' column confirms the stored stock was loaded back.
                WhenShown(Of DialogNewItem)(Sub(e)
                                                Assert.Equal("Shelf A", e.ListQty.Items(0).SubItems(1).Text)
                                                e.txtSalesPrice.Value = 15
                                                ClickTool(e, "ToolSave_Click")
                                            End Sub)
                Dim edit As New DialogNewItem
                edit.EditRecord("Widget")
                Assert.Equal("15", Scalar("SELECT SalesPrice FROM items WHERE ItemName = 'Widget'"))
                ' The quantity is still 4 after an edit that only changed the price, so saving an
                ' existing item keeps its stock rows.
                Assert.Equal("4", StockAt("Widget", "Main", "Shelf A"))

                ' Answers the confirmation that DeleteItem asks for.
                AnswerMsg()
                Assert.True(DeleteItem("Widget"))
                ' Both counts are non-negative, so their sum is zero only when no stock row and no
                ' attachment row are left.
                Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM items_qty")) + CInt(Scalar("SELECT COUNT(*) FROM attachments")))
            End Sub)
    End Sub

    ''' <summary>
    ''' Saves an item linked to a vendor, deletes every vendor, and then opens the item for editing
    ''' twice; the second pass shows that saving with the vendor gone still leaves an item that can
    ''' be edited.
    ''' </summary>
    <Fact>
    Public Sub ItemWhoseVendorWasDeletedCanBeEditedAgain()
        Run(Sub()
                FreshDatabase()
                ExecuteSQL("INSERT INTO vendors(BusinessName) VALUES ('Acme')")
                NewItem("Bolt", "Acme")
                ExecuteSQL("DELETE FROM vendors")
                For i As Integer = 1 To 2
                    ' Reset on each pass, so a pass where EditRecord does not show the dialog
                    ' leaves it False and fails the assertion.
                    Dim opened As Boolean = False
                    WhenShown(Of DialogNewItem)(Sub(e)
                                                    opened = True
                                                    ClickTool(e, "ToolSave_Click")
                                                End Sub)
                    Dim edit As New DialogNewItem
                    edit.EditRecord("Bolt")
                    Assert.True(opened)
                Next
            End Sub)
    End Sub

    ''' <summary>
    ''' Picks an expiry date through the date input's own calendar popup, posts a Tab key to its
    ''' text box, and then saves the item. The test checks two things: the key moved focus on, and
    ''' the stored expiry value matches the picked date.
    ''' </summary>
    <Fact>
    Public Sub ExpireDatePickedFromTheCalendarIsSavedAndTheNextKeyGoesOn()
        Run(Sub()
                FreshDatabase()
                ' The first day of the current month is a date that every month has.
                Dim picked As New Date(Today.Year, Today.Month, 1)
                Dim keyTaken As Boolean
                WhenShown(Of DialogNewItem)(Sub(d)
                                                d.txtItemName.Text = "Milk"
                                                ' The check box turns the date input on, and its
                                                ' button opens the calendar popup that is read next.
                                                d.InputExpireDate.Controls.OfType(Of CheckBox)().Single().Checked = True
                                                d.InputExpireDate.Controls.OfType(Of Button)().Single().PerformClick()
                                                ' A day clicked in the calendar that has opened (the grid hands it to Picked).
                                                Dim popup As ToolStripDropDown = d.InputExpireDate.GetType().GetField("_popup", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d.InputExpireDate)
                                                Dim grid As Control = DirectCast(popup.Items(0), ToolStripControlHost).Control
                                                ' Invokes the grid's private Picked delegate with
                                                ' the chosen date, which is the same call the grid
                                                ' makes when a day is clicked.
                                                DirectCast(grid.GetType().GetField("Picked", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(grid), Action(Of Date))(picked)
                                                ' The next key goes in as the dialog's message loop hands it over (SendKeys needs a
                                                ' window manager); then the item is saved.
                                                Dim box As TextBox = d.InputExpireDate.Controls.OfType(Of TextBox)().Single()
                                                ' Finds the static, non-public four-parameter
                                                ' PostMessage on the framework's cross-platform
                                                ' window layer, so that a key-down for Tab is queued
                                                ' for the text box's handle and handled through the
                                                ' real message loop.
                                                Dim post As MethodInfo = GetType(Control).Assembly.GetType("System.Windows.Forms.XplatUI").GetMethods(BindingFlags.NonPublic Or BindingFlags.Static).Single(Function(m) m.Name = "PostMessage" AndAlso m.GetParameters().Length = 4)
                                                ' The message parameter is an enum type on that
                                                ' method, so the key-down code &H100 is converted
                                                ' with Enum.ToObject to match it.
                                                post.Invoke(Nothing, {box.Handle, [Enum].ToObject(post.GetParameters()(1).ParameterType, &H100), New IntPtr(Keys.Tab), IntPtr.Zero})
                                                ' The half-second delay lets the dialog's message
                                                ' loop deliver the posted Tab before the save; the
                                                ' timer is disposed on its first tick, so it fires
                                                ' only once.
                                                Dim save As New Windows.Forms.Timer With {.Interval = 500}
                                                AddHandler save.Tick, Sub()
                                                                          save.Dispose()
                                                                          ' Focus leaving the box is the sign that the Tab key
                                                                          ' was taken.
                                                                          keyTaken = Not box.Focused
                                                                          AnswerMsg(DialogResult.Cancel)
                                                                          ClickTool(d, "ToolSave_Click")
                                                                      End Sub
                                                save.Start()
                                            End Sub)
                ' The main window's new-item handler shows the dialog, which runs the callback
                ' above, and returns only after the timed save has ended it.
                ClickTool(F.MainForm, "btnNewItem_Click")
                Assert.True(keyTaken)
                ' The stored ExpireDateValue must equal GetDateValue of the picked date, compared
                ' as text.
                Assert.Equal(GetDateValue(picked).ToString(), Scalar("SELECT ExpireDateValue FROM items WHERE ItemName = 'Milk'"))
            End Sub)
    End Sub

    ''' <summary>
    ''' Receives 10 and reduces 3 at Main/A, leaving 7, and then transfers 2 from A to B. That
    ''' leaves 5 at A and 2 at B, and the item's total stays 7 because a transfer only moves stock.
    ''' </summary>
    <Fact>
    Public Sub StockIsReceivedReducedAndTransferredPerLocation()
        Run(Sub()
                FreshDatabase()
                AddWarehouse("Main", "A", "B")
                NewItem("Nut")
                ' Receive and reduce differ only in the direction ReceiveStock/ReduceStock set before showing.
                Dim Change = Sub(Receive As Boolean, Qty As Integer)
                                 Dim s As New DialogStockLevel
                                 ' The receive/reduce direction is a private field, so it is set
                                 ' by reflection before Show, while the dialog has not yet read
                                 ' it.
                                 GetType(DialogStockLevel).GetField("boolReceiveStock", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(s, Receive)
                                 s.Show()
                                 s.txtItemName.Text = "Nut"
                                 ' The item is looked up first, so the warehouse, location and
                                 ' quantity apply to that item.
                                 s.btnSearch.PerformClick()
                                 s.ComboWarehouse.Text = "Main"
                                 s.ComboLocation.Text = "A"
                                 s.InputQty.Value = Qty
                                 s.btnUpdateStock.PerformClick()
                                 ' Each change uses its own dialog, which is disposed afterwards,
                                 ' so the second call starts without anything left over from the
                                 ' first.
                                 s.Dispose()
                             End Sub
                Change(True, 10)
                Change(False, 3)
                Assert.Equal("7", StockAt("Nut", "Main", "A"))

                Dim t As New DialogTransferStock
                t.Show()
                t.txtItemName.Text = "Nut"
                t.btnSearch.PerformClick()
                t.ComboFromWarehouse.Text = "Main"
                t.ComboFromLocation.Text = "A"
                t.ComboToWarehouse.Text = "Main"
                t.ComboToLocation.Text = "B"
                t.InputQty.Value = 2
                ' Answers the message the transfer raises, which would otherwise block the click.
                AnswerMsg()
                t.btnTransferStock.PerformClick()
                Application.DoEvents()
                t.Dispose()
                Assert.Equal("5", StockAt("Nut", "Main", "A"))
                Assert.Equal("2", StockAt("Nut", "Main", "B"))
                Assert.Equal("7", GetTotalInStock("Nut"))
            End Sub)
    End Sub

    ''' <summary>
    ''' A vendor save with an empty business name must show the "Enter Business Name" message. A
    ''' save with a name must write the vendor, and editing it by id must store a new phone number.
    ''' </summary>
    <Fact>
    Public Sub VendorNeedsANameAndIsSavedAndEdited()
        Run(Sub()
                FreshDatabase()
                Dim d As New DialogNewVendor
                d.Show()
                ' Queued so that the missing-name message is answered and then recorded in LastMsg
                ' for the assertion.
                AnswerMsg()
                d.btnSave.PerformClick()
                Application.DoEvents()
                Assert.Equal("Enter Business Name", LastMsg)
                d.txtBusinessName.Text = "Acme"
                d.btnSave.PerformClick()
                Dim id As String = Scalar("SELECT id FROM vendors WHERE BusinessName = 'Acme'")
                Assert.NotNull(id)

                WhenShown(Of DialogNewVendor)(Sub(e)
                                                  e.txtPhone.Text = "555"
                                                  e.btnSave.PerformClick()
                                              End Sub)
                Dim edit As New DialogNewVendor
                ' EditRecord takes a Single, so the id text is converted with CSng.
                edit.EditRecord(CSng(id))
                Assert.Equal("555", Scalar("SELECT Phone FROM vendors WHERE id = " & id))

            End Sub)
    End Sub

    ''' <summary>
    ''' An employee with only a first name must not be saved; once a last name is added, exactly one
    ''' matching row must be written.
    ''' </summary>
    <Fact>
    Public Sub EmployeeNeedsANameAndIsSaved()
        Run(Sub()
                FreshDatabase()
                ' The accountWarning setting is set to 0 before the dialog opens.
                SetRegVar("accountWarning", 0)
                Dim d As New DialogNewEmployee
                d.Show()
                d.txtFirstName.Text = "Ann"
                d.btnSave.PerformClick()
                Assert.Equal("0", Scalar("SELECT COUNT(*) FROM employees"))
                d.txtLastName.Text = "Lee"
                ' Answers the message box raised by the complete save; the first save had no
                ' answer queued and wrote nothing.
                AnswerMessageBox(DialogResult.OK)
                d.btnSave.PerformClick()
                Assert.Equal("1", Scalar("SELECT COUNT(*) FROM employees WHERE FirstName = 'Ann' AND LastName = 'Lee'"))
            End Sub)
    End Sub

    ''' <summary>
    ''' Builds an item group of two Nuts and two Bolts at 12.5 each (total 50), removes the Bolt
    ''' line (total 25, Nut only), and then deletes the group, which must empty both group tables
    ''' and the window's list.
    ''' </summary>
    <Fact>
    Public Sub ItemGroupIsSavedWithItsItemsEditedAndDeleted()
        Run(Sub()
                FreshDatabase()
                NewItem("Nut")
                NewItem("Bolt")
                ' All three item-group permissions are granted so that New, Edit and Delete act
                ' instead of being refused.
                Permission.ItemGroupsAdd = True
                Permission.ItemGroupsUpdate = True
                Permission.ItemGroupsDelete = True
                Dim groups As FrmItemGroups = QualeTix.My.MyProject.Forms.FrmItemGroups
                groups.Show()
                WhenShown(Of DialogNewItemGroup)(Sub(d)
                                                     d.txtGroupName.Text = "Kit"
                                                     For Each it As String In {"Nut", "Bolt"}
                                                         ' A new search-dialog callback is registered before
                                                         ' each Add Item click and carries that pass's item
                                                         ' name; it searches for the item, sets a quantity of
                                                         ' 2 and adds it to the group.
                                                         WhenShown(Of DialogInvItemSearch)(Sub(s)
                                                                                               s.txtItemName.Text = it
                                                                                               s.btnSearch.PerformClick()
                                                                                               s.InputQty.Value = 2
                                                                                               s.btnAdd.PerformClick()
                                                                                           End Sub)
                                                         d.btnAddItem.PerformClick()
                                                     Next
                                                     d.btnSave.PerformClick()
                                                 End Sub)
                groups.btnNew.PerformClick()
                Assert.Equal("50", Scalar("SELECT TotalPrice FROM itemgroups WHERE GroupName = 'Kit'"))
                Assert.Equal("2", Scalar("SELECT COUNT(*) FROM itemgroups_items"))

                groups.ListGroups.Items(0).Selected = True
                WhenShown(Of DialogNewItemGroup)(Sub(d)
                                                     ' Selects the second line, which is Bolt because it
                                                     ' was added after Nut, so removing it leaves only
                                                     ' Nut at 2 × 12.5 = 25.
                                                     d.ListItems.Items(1).Selected = True
                                                     d.btnRemoveItem.PerformClick()
                                                     d.btnSave.PerformClick()
                                                 End Sub)
                groups.btnEdit.PerformClick()
                Assert.Equal("25", Scalar("SELECT TotalPrice FROM itemgroups WHERE GroupName = 'Kit'"))
                Assert.Equal("Nut", Scalar("SELECT i.ItemName FROM itemgroups_items g, items i WHERE g.ItemID = i.id"))

                groups.ListGroups.Items(0).Selected = True
                ' Answers the delete confirmation.
                AnswerMsg()
                groups.btnDelete.PerformClick()
                ' The sum is zero only when neither the groups table nor the group items table has
                ' a row left.
                Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM itemgroups")) + CInt(Scalar("SELECT COUNT(*) FROM itemgroups_items")))
                Assert.Equal(0, groups.ListGroups.Items.Count)
            End Sub)
    End Sub

    ''' <summary>
    ''' Adds, renames and deletes a department through the preferences dialog, checking the
    ''' departments table and the dialog's list after each step.
    ''' </summary>
    <Fact>
    Public Sub DepartmentIsAddedRenamedAndDeletedInPreferences()
        Run(Sub()
                FreshDatabase()
                Dim o As DialogOptions = QualeTix.My.MyProject.Forms.DialogOptions
                o.Show()
                ' Calls the handler that brings up the departments part of the preferences before
                ' its buttons are used.
                ClickTool(o, "btnDepartments_Click")
                WhenShown(Of DialogNewDepartment)(Sub(d)
                                                      d.txtName.Text = "Sales"
                                                      d.btnAdd.PerformClick()
                                                  End Sub)
                o.btnNewDepartment.PerformClick()
                Assert.Equal("Sales", o.ListDepartments.Items(0).Text)

                ' Update and Delete act on the selected row, so the single department is selected
                ' before each of them.
                o.ListDepartments.Items(0).Selected = True
                WhenShown(Of DialogNewDepartment)(Sub(d)
                                                      d.txtName.Text = "Retail"
                                                      d.btnAdd.PerformClick()
                                                  End Sub)
                o.btnUpdateDepartment.PerformClick()
                Assert.Equal("Retail", Scalar("SELECT name FROM departments"))
                Assert.Equal("Retail", o.ListDepartments.Items(0).Text)

                o.ListDepartments.Items(0).Selected = True
                ' Answers the delete confirmation.
                AnswerMsg()
                o.btnDeleteDepartment.PerformClick()
                Assert.Equal("0", Scalar("SELECT COUNT(*) FROM departments"))
                Assert.Equal(0, o.ListDepartments.Items.Count)
            End Sub)
    End Sub

    ''' <summary>
    ''' Seeds Ann, who is linked to a user account, and Bob, who has none. Ann is edited to take
    ''' away her account and set her phone number, then found by that phone number, then deleted, so
    ''' only Bob must remain.
    ''' </summary>
    <Fact>
    Public Sub EmployeeIsEditedFoundAndDeletedFromTheMainWindow()
        Run(Sub()
                FreshDatabase()
                SetRegVar("accountWarning", 0)
                ' Seeds a user so that Ann's UserID of 1 points at an account, while Bob's UserID
                ' is 0.
                ExecuteSQL("INSERT INTO users(Username,IsAdmin,IsActive) VALUES ('ann',0,1)")
                For Each n As String In {"Ann|Lee|Springfield|1", "Bob|Ray|Shelbyville|0"}
                    Dim v() As String = n.Split("|"c)
                    ' Each seeded string is split on "|" into first name, last name, city and user
                    ' id, which are put in that order into the INSERT.
                    ExecuteSQL("INSERT INTO employees(FirstName,LastName,DepartmentID,UserID,City) VALUES ('" & v(0) & "','" & v(1) & "',0," & v(3) & ",'" & v(2) & "')")
                Next
                Permission.UpdateEmployees = True
                Permission.DeleteEmployees = True
                Dim main As MainForm = QualeTix.My.MyProject.Forms.MainForm
                main.UpdateEmployees()
                ' Row 0 of the grid is Ann, as the later assertions show.
                main.GridEmployees.Rows(0).Selected = True
                ' Her account is taken away, while Bob has none either.
                WhenShown(Of DialogNewEmployee)(Sub(e)
                                                    e.txtPhone.Text = "555"
                                                    ' Clearing the selection leaves no user account for
                                                    ' the employee.
                                                    e.comboUsers.SelectedIndex = -1
                                                    AnswerMessageBox(DialogResult.OK)
                                                    AnswerMsg()
                                                    e.btnSave.PerformClick()
                                                    ' If the save left the dialog open, Cancel closes it
                                                    ' so that the edit handler can return.
                                                    If Not e.IsDisposed Then e.btnCancel.PerformClick()
                                                End Sub)
                ClickTool(main, "btnEditEmployee_Click")
                ' The stored UserID of 0 shows that saving with no user selected stores 0, the
                ' same value Bob was seeded with. The || operator joins the three columns into a
                ' single text value.
                Assert.Equal("Ann|555|0", Scalar("SELECT FirstName || '|' || Phone || '|' || UserID FROM employees WHERE id = 1"))

                Dim d As DialogFindEmployee = QualeTix.My.MyProject.Forms.DialogFindEmployee
                d.Show()
                d.optPhone.Checked = True
                d.txtKeyword.Text = "555"
                d.btnSearch.PerformClick()
                Assert.Equal(1, d.GridResult.Rows.Count)
                ' The third cell holds the last name; Lee confirms that the phone search found the
                ' edited Ann.
                Assert.Equal("Lee", d.GridResult.Rows(0).Cells(2).Value.ToString)
                d.Dispose()

                main.GridEmployees.Rows(0).Selected = True
                ' Answers the delete confirmation.
                AnswerMsg()
                ClickTool(main, "btnDeleteEmployee_Click")
                Assert.Equal("Bob", Scalar("SELECT FirstName FROM employees"))
                Assert.Equal("1", Scalar("SELECT COUNT(*) FROM employees"))
            End Sub)
    End Sub

    ''' <summary>
    ''' Searching vendors by city must return only Globex, and deleting it from the result grid must
    ''' leave only Acme.
    ''' </summary>
    <Fact>
    Public Sub VendorIsFoundAndDeletedInTheAdvancedSearch()
        Run(Sub()
                FreshDatabase()
                ExecuteSQL("INSERT INTO vendors(BusinessName,City) VALUES ('Acme','Springfield')")
                ExecuteSQL("INSERT INTO vendors(BusinessName,City) VALUES ('Globex','Shelbyville')")
                ' Without the delete permission, the delete button would not remove the vendor.
                Permission.DeleteVendors = True
                Dim d As DialogFindVendor = QualeTix.My.MyProject.Forms.DialogFindVendor
                d.Show()
                d.optCity.Checked = True
                d.txtKeyword.Text = "Shelbyville"
                d.btnSearch.PerformClick()
                Assert.Equal(1, d.GridResult.Rows.Count)
                Assert.Equal("Globex", d.GridResult.Rows(0).Cells(1).Value.ToString)
                d.GridResult.Rows(0).Selected = True
                AnswerMsg()
                d.btnDeleteVendor.PerformClick()
                Assert.Equal("Acme", Scalar("SELECT BusinessName FROM vendors"))
                Assert.Equal("1", Scalar("SELECT COUNT(*) FROM vendors"))
                d.Dispose()
            End Sub)
    End Sub

    ''' <summary>
    ''' The low-stock list must contain only Low. Low's stock of 5 is at its minimum of 5, so it is
    ''' listed; Plenty has 9, above its minimum of 5. Service has 0, but it is a service. Unwatched
    ''' has 0, but its minimum is -1.
    ''' </summary>
    <Fact>
    Public Sub LowStockTabListsStockedItemsAtOrBelowTheirMinimumOnly()
        Run(Sub()
                FreshDatabase()
                ' Name, quantity in stock, MinStockLevel, IsService.
                For Each it As String In {"Low|5|5|0", "Plenty|9|5|0", "Service|0|5|1", "Unwatched|0|-1|0"}
                    Dim v() As String = it.Split("|"c)
                    ExecuteSQL("INSERT INTO items(ItemName,SalesPrice,MinStockLevel,IsService,IsActive) VALUES ('" & v(0) & "','1'," & v(2) & "," & v(3) & ",1)")
                    ' The quantity row of each item is looked up by the item's id, uses warehouse
                    ' and location 0, and sets opening and current quantity to the same value.
                    ExecuteSQL("INSERT INTO items_qty(ItemID,WarehouseID,LocationID,OpenQty,Qty) VALUES (" & Scalar("SELECT id FROM items WHERE ItemName = '" & v(0) & "'") & ",0,0," & v(1) & "," & v(1) & ")")
                Next
                Dim main As MainForm = QualeTix.My.MyProject.Forms.MainForm
                main.LogStockLevel()
                Assert.Equal({"Low"}, (From r As ListViewItem In main.ListStockWarning.Items Select r.Text).ToArray())
                ' The second column of the list shows the quantity in stock, which is 5 for Low.
                Assert.Equal("5", main.ListStockWarning.Items(0).SubItems(1).Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' Enter in any of the three search boxes must run the search. A partial name must also find
    ''' the item.
    ''' </summary>
    <Fact>
    Public Sub SearchBoxesOfTheInvoiceItemSearchPressSearchOnEnter()
        Run(Sub()
                FreshDatabase()
                ExecuteSQL("INSERT INTO items(ItemName,Description,Barcode,SalesPrice,TaxID,IsActive) VALUES ('Nut','steel','111','1',0,1)")
                ExecuteSQL("INSERT INTO items(ItemName,Description,Barcode,SalesPrice,TaxID,IsActive) VALUES ('Bolt','zinc','222','1',0,1)")
                Dim d As New DialogInvItemSearch
                d.Show()
                ' Typed into each box in turn (the description narrows the name), Enter finds Nut. The
                ' key goes in as the message loop hands it over (SendKeys needs a window manager).
                Dim typed() As String = {"Nut", "steel", "111"}
                ' On each pass the grid is cleared first, so a single row afterwards proves the
                ' Enter search ran. The name stays "Nut" for the name and description passes and
                ' is empty for the barcode pass, so barcode "111" alone must find Nut.
                For i As Integer = 0 To 2
                    Dim box As TextBox = {d.txtItemName, d.txtDescription, d.txtBarcode}(i)
                    d.GridResult.DataSource = Nothing
                    d.txtItemName.Text = If(i < 2, "Nut", "")
                    box.Text = typed(i)
                    box.Focus()
                    ' Sends the key-down for Enter through the box's pre-processing, the way the
                    ' message loop would hand it over.
                    box.PreProcessControlMessage(Message.Create(box.Handle, &H100, New IntPtr(Keys.Enter), IntPtr.Zero))
                    Assert.Equal(1, d.GridResult.Rows.Count)
                Next
                ' Part of a name finds the item.
                AnswerMsg()
                ' "ut" is part of "Nut" but not of "Bolt", so exactly one row is expected; the
                ' barcode is cleared so that the search does not still filter by "111".
                d.txtItemName.Text = "ut"
                d.txtBarcode.Text = ""
                d.btnSearch.PerformClick()
                Assert.Equal(1, d.GridResult.Rows.Count)
                Assert.Equal("Nut", d.GridResult.Rows(0).Cells(1).Value.ToString)
                d.Dispose()
            End Sub)
    End Sub

    ''' <summary>
    ''' The main window's quick search must find an item by barcode or by exact name; a name with no
    ''' exact match must bring back the full list and show the no-result message.
    ''' </summary>
    <Fact>
    Public Sub QuickSearchOfTheMainWindowFindsAnItemByBarcodeOrName()
        Run(Sub()
                FreshDatabase()
                For Each it As String In {"Nut|111", "Bolt|222"}
                    Dim v() As String = it.Split("|"c)
                    ExecuteSQL("INSERT INTO items(ItemName,Barcode,SalesPrice,IsActive) VALUES ('" & v(0) & "','" & v(1) & "','1',1)")
                Next
                Dim main As MainForm = QualeTix.My.MyProject.Forms.MainForm
                ' Sets the keyword, runs the search handler, and returns the second column of
                ' every grid row, which holds the item names in grid order.
                Dim Search = Function(Keyword As String) As String()
                                 main.txtKeyword_Items.Text = Keyword
                                 ClickTool(main, "btnSearch_Items_Click")
                                 Return (From r As DataGridViewRow In main.GridItems.Rows Select CStr(r.Cells(1).Value)).ToArray()
                             End Function
                Assert.Equal({"Bolt"}, Search("222")) ' Barcode is the option checked at start
                main.optTypeItemName.Checked = True
                Assert.Equal({"Nut"}, Search("Nut"))
                AnswerMsg()
                ' Nut was inserted before Bolt, and both come back in that order.
                Assert.Equal({"Nut", "Bolt"}, Search("Nu")) ' no exact match: the full list again, and a message
                Assert.Equal(strNoResult, LastMsg)
            End Sub)
    End Sub

    ''' <summary>
    ''' Turning on only the second custom field in the preferences must hide the first field and
    ''' show the second with its label. The second field must also take the first field's position,
    ''' and its value must be saved and loaded back on edit.
    ''' </summary>
    <Fact>
    Public Sub CustomFieldEnabledInPreferencesIsShownSavedAndLoadedWithTheItem()
        Run(Sub()
                FreshDatabase()
                Dim o As DialogOptions = QualeTix.My.MyProject.Forms.DialogOptions
                o.Show()
                ClickTool(o, "btnCustomFields_Click")
                o.txtCustomField2.Text = "Colour"
                o.chkShowCustomField2.Checked = True
                ' The preferences are saved before DialogNewItem is created, so the new dialog is
                ' built with them.
                o.OK_Button.PerformClick()

                Dim d As New DialogNewItem
                d.Show()
                Assert.False(d.txtCustomField1.Visible)
                Assert.True(d.txtCustomField2.Visible)
                ' The label is the configured name followed by " :".
                Assert.Equal("Colour :", d.LblCustomField2.Text)
                Assert.Equal(d.txtCustomField1.Location, d.txtCustomField2.Location) ' moved up into the first slot
                d.txtItemName.Text = "Widget"
                d.txtCustomField2.Text = "blue"
                AnswerMsg(DialogResult.Cancel)
                ClickTool(d, "ToolSave_Click")
                Assert.Equal("blue", Scalar("SELECT customfield2 FROM items WHERE ItemName = 'Widget'"))

                Dim shown As String = Nothing
                ' The callback reads the loaded value and closes the dialog, so that EditRecord
                ' returns without saving.
                WhenShown(Of DialogNewItem)(Sub(e)
                                                shown = e.txtCustomField2.Text
                                                e.Close()
                                            End Sub)
                Dim edit As New DialogNewItem
                edit.EditRecord("Widget")
                Assert.Equal("blue", shown)
            End Sub)
    End Sub

    ''' <summary>
    ''' A picture chosen for an item must be stored byte for byte, be shown again when the item is
    ''' edited, and stay unchanged after an edit that does not touch it.
    ''' </summary>
    <Fact>
    Public Sub PictureChosenForAnItemIsSavedAndShownAgainOnEdit()
        Run(Sub()
                ' FreshDatabase returns a folder path, which is used here to hold a small 4×4 PNG
                ' file.
                Dim file As String = IO.Path.Combine(FreshDatabase(), "nut.png")
                Using b As New Drawing.Bitmap(4, 4)
                    b.Save(file, Drawing.Imaging.ImageFormat.Png)
                End Using
                Dim d As New DialogNewItem
                d.Show()
                d.txtItemName.Text = "Nut"
                ' Queues the file as the answer to the file-open prompt that the Change link
                ' raises.
                ChooseFile(file)
                ' A click on the Change link, as the link label raises it.
                GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(d.lnkChangePicture, {New LinkLabelLinkClickedEventArgs(d.lnkChangePicture.Links(0))})
                AnswerMsg(DialogResult.Cancel)
                ClickTool(d, "ToolSave_Click")
                ' Re-reads the picture column through SQLQuery5 into table "t" of DS5; TryCast
                ' returns Nothing when the value is not a byte array, and then the comparison
                ' fails.
                Dim Saved = Function() As Byte()
                                SQLQuery5("SELECT ItemPicture FROM items WHERE ItemName = 'Nut'", "t")
                                Return TryCast(DS5.Tables("t").Rows(0)(0), Byte())
                            End Function
                Assert.Equal(IO.File.ReadAllBytes(file), Saved())

                Dim shown As Boolean
                WhenShown(Of DialogNewItem)(Sub(e)
                                                ' A picture is counted as shown only if it is loaded
                                                ' as the box's background and the delete link is
                                                ' enabled.
                                                shown = e.picItemPicture.BackgroundImage IsNot Nothing AndAlso e.lnkDeletePicture.Enabled
                                                ClickTool(e, "ToolSave_Click")
                                            End Sub)
                Dim edit As New DialogNewItem
                edit.EditRecord("Nut")
                Assert.True(shown)
                Assert.Equal(IO.File.ReadAllBytes(file), Saved()) ' an edit that leaves the picture keeps it
            End Sub)
    End Sub

    ''' <summary>
    ''' Double-clicking the newest vendor in the main window's recent list must open it for editing,
    ''' and a phone number entered there must be saved to that vendor.
    ''' </summary>
    <Fact>
    Public Sub RecentVendorOpensForEditingOnDoubleClick()
        Run(Sub()
                FreshDatabase()
                ExecuteSQL("INSERT INTO vendors(BusinessName) VALUES ('Acme')")
                ExecuteSQL("INSERT INTO vendors(BusinessName) VALUES ('Globex')")
                ' Grants the permission to update vendors, which the double-click editing relies
                ' on.
                Permission.UpdateVendors = True
                Dim main As MainForm = QualeTix.My.MyProject.Forms.MainForm
                ' Fills the recent vendor list from the two seeded vendors.
                main.LogVendors()
                Dim h As IntPtr = main.ListRecentVendors.Handle
                ' Globex was inserted last, so it is the first row of the recent list.
                main.ListRecentVendors.Items(0).Selected = True ' the newest first
                Dim shown As String = Nothing
                WhenShown(Of DialogNewVendor)(Sub(e)
                                                  shown = e.txtBusinessName.Text
                                                  e.txtPhone.Text = "555"
                                                  e.btnSave.PerformClick()
                                              End Sub)
                ClickTool(main, "ListRecentVendors_DoubleClick")
                Assert.Equal("Globex", shown)
                Assert.Equal("Globex", Scalar("SELECT BusinessName FROM vendors WHERE Phone = '555'"))
            End Sub)
    End Sub

    ''' <summary>
    ''' An empty search in the find-item dialog must be refused, with the no-result marker shown and
    ''' an empty grid. A name search for Saw must return only Saw, and a category search for Tools
    ''' must return only Hammer.
    ''' </summary>
    <Fact>
    Public Sub AdvancedItemSearchFindsByNameAndCategoryAndRefusesAnEmptyKeyword()
        Run(Sub()
                FreshDatabase()
                ExecuteSQL("INSERT INTO categories(Category) VALUES ('Tools')")
                ' Hammer gets the id of the Tools category, while Saw gets category 0, so only
                ' Hammer can match by category.
                ExecuteSQL("INSERT INTO items(ItemName,SalesPrice,CategoryID,IsActive) VALUES ('Hammer','10'," & Scalar("SELECT id FROM categories") & ",1)")
                ExecuteSQL("INSERT INTO items(ItemName,SalesPrice,CategoryID,IsActive) VALUES ('Saw','5',0,1)")
                Dim refused As Boolean, byName As String = Nothing, byCategory As String = Nothing
                WhenShown(Of DialogFindItem)(Sub(d)
                                                 d.btnSearch.PerformClick()
                                                 refused = d.NoResultFound.Visible AndAlso d.GridResult.Rows.Count = 0
                                                 ' Sets the keyword, runs the search, and joins the
                                                 ' names from the second column with "|", so more
                                                 ' than one match would fail the equality check.
                                                 Dim Found = Function(Keyword As String) As String
                                                                 d.txtKeyword.Text = Keyword
                                                                 d.btnSearch.PerformClick()
                                                                 Return String.Join("|", From r As DataGridViewRow In d.GridResult.Rows Select CStr(r.Cells(1).Value))
                                                             End Function
                                                 byName = Found("Saw")
                                                 d.optCategory.Checked = True
                                                 byCategory = Found("Tools")
                                                 ' Cancel closes the dialog, so the main window's
                                                 ' handler returns and the assertions run.
                                                 d.btnCancel.PerformClick()
                                             End Sub)
                ClickTool(QualeTix.My.MyProject.Forms.MainForm, "ItemSearch_Click") ' Inventory > Find Item
                Assert.True(refused)
                Assert.Equal("Saw", byName)
                Assert.Equal("Hammer", byCategory)
            End Sub)
    End Sub

    ''' <summary>
    ''' Two sales invoices scan the same barcode twice and then once, and the item's order history
    ''' must list both of them with their quantities. The totals must come to 3 sold for 3 × 10 =
    ''' 30, and they must fit inside the dialog window.
    ''' </summary>
    <Fact>
    Public Sub OrderHistoryOfAnItemListsItsSalesWithTotalsInsideTheWindow()
        Run(Sub()
                FreshDatabase()
                ExecuteSQL("INSERT INTO items(ItemName,Barcode,SalesPrice,PurchasePrice,TaxID,IsService,IsActive) VALUES ('Hammer','111','10','5','0',0,1)")
                ' Gives the item 9 in stock at warehouse 0 and location 0, which covers the three
                ' units sold.
                ExecuteSQL("INSERT INTO items_qty(ItemID,WarehouseID,LocationID,OpenQty,Qty) VALUES (1,0,0,9,9)")
                For Each scans As Integer In {2, 1}
                    Dim f As FrmSalesInvoice = QualeTix.My.MyProject.Forms.FrmSalesInvoice
                    f.Show()
                    f.txtFirstName.Text = "John"
                    ' Each pass scans the barcode as many times as its count, so the first invoice
                    ' is saved with 2 and the second with 1.
                    For i As Integer = 1 To scans
                        f.txtBarcode.Text = "111"
                        f.btnAddFromBarcode.PerformClick()
                    Next
                    ClickTool(f, "ToolSave_Click")
                Next
                Permission.UpdateItems = True
                Dim main As MainForm = QualeTix.My.MyProject.Forms.MainForm
                ' Permission is granted and the item grid refreshed before the first row is
                ' selected for editing.
                main.UpdateItems()
                main.GridItems.Rows(0).Selected = True
                Dim rows As String = Nothing, totals As String = Nothing, inside As Boolean
                WhenShown(Of DialogNewItem)(Sub(e)
                                                ClickTool(e, "ToolOrderHistory_Click")
                                                ' Each history row is read as its second and third
                                                ' cells joined by ":". The expected "1:2|2:1" is the
                                                ' first invoice with 2 units, then the second
                                                ' invoice with 1.
                                                rows = String.Join("|", From r As DataGridViewRow In e.GridOrderHistory.Rows Select r.Cells(1).Value & ":" & r.Cells(2).Value)
                                                totals = e.LblTotalSoldQty.Text & "|" & e.LblPriceGrandTotal.Text
                                                ' The label's Bottom is measured within the panel,
                                                ' so the panel's Top is added to it before comparing
                                                ' with the client height.
                                                inside = e.panelOrderHistory.Top + e.LblPriceGrandTotal.Bottom <= e.ClientSize.Height
                                                e.Close()
                                            End Sub)
                ClickTool(main, "btnEditItem_Click")
                Assert.Equal("1:2|2:1", rows)
                ' The grand total is formatted with ConvertToCurrency, so the expected text
                ' follows the same currency format.
                Assert.Equal("3|" & ConvertToCurrency(30), totals)
                Assert.True(inside) ' the totals at the foot of the panel are within the window
            End Sub)
    End Sub
End Class
