''' <summary>
''' Sales invoices and customers through the program's own forms, checked
''' in the database; with the rules they rest on (stock posting, invoice totals and taxes).
''' </summary>
Public Class SalesTests

    ''' <summary>The main window, as the program's default instance.</summary>
    Private ReadOnly Property Main As MainForm
        Get
            ' Forms reached through My.MyProject.Forms are default instances, so the test sees the
            ' same main window that the program's own code updates, such as the recent lists and
            ' the sales grid.
            Return QualeTix.My.MyProject.Forms.MainForm
        End Get
    End Property

    Private Function Stock(ByVal Name As String) As Integer
        ' Joins items_qty to items on ItemID and reads the quantity of the item with this exact
        ' name; the name goes inside a quoted SQL literal, and the scalar is converted with CInt.
        Return CInt(Scalar("SELECT q.Qty FROM items_qty q, items i WHERE q.ItemID = i.id AND i.ItemName = '" & Name & "'"))
    End Function

    ''' <summary>The invoice window as the program opens it (the items dialogs add to this instance).</summary>
    Private Function Invoice() As FrmSalesInvoice
        ' Uses the default instance rather than New, so WhenShown handlers and the dialogs opened
        ' from the form all act on the window that this method returns.
        Dim f As FrmSalesInvoice = QualeTix.My.MyProject.Forms.FrmSalesInvoice
        f.Show()
        Return f
    End Function

    Private Sub Scan(ByVal f As FrmSalesInvoice, ByVal Barcode As String)
        f.txtBarcode.Text = Barcode
        ' Each click adds one unit, and a repeated barcode raises the quantity of its existing
        ' line rather than adding a new line: two scans of 111 give one line with quantity 2.
        f.btnAddFromBarcode.PerformClick()
    End Sub

    ''' <summary>Saves a new invoice for First with one unit per barcode; returns its number.</summary>
    Private Function SavedInvoice(ByVal First As String, ByVal ParamArray Barcodes() As String) As String
        Dim f As FrmSalesInvoice = Invoice()
        f.txtFirstName.Text = First
        f.txtLastName.Text = "Smith"
        For Each b As String In Barcodes
            Scan(f, b)
        Next
        ' The number is read before saving because a successful save disposes the form; the first
        ' test asserts IsDisposed right after ToolSave_Click.
        Dim num As String = f.txtInvNumber.Text
        ClickTool(f, "ToolSave_Click")
        Return num
    End Function

    <Fact>
    Public Sub NewInvoiceWithScannedSearchedEditedRemovedAndGroupLinesIsSavedAndPostsStock()
        Run(Sub()
                FreshDatabase()
                ' Each item is created with a price of 10, 20 or 5 and a stock of 50, 30 or 9; the
                ' asserted totals and stock levels below follow from these values.
                StockItem("Widget", "111", 10, 50)
                StockItem("Gadget", "222", 20, 30)
                StockItem("Gizmo", "333", 5, 9)
                ExecuteSQL("INSERT INTO itemgroups(GroupName,TotalPrice) VALUES ('Kit','20')")
                ' Group 1 (Kit) holds item 3, which is Gizmo, the third item created: 2 units at a
                ' price of 5 each.
                ExecuteSQL("INSERT INTO itemgroups_items(GroupID,ItemID,Qty,Price) VALUES (1,3,2,'5')")
                Dim f As FrmSalesInvoice = Invoice()
                f.txtFirstName.Text = "John"
                f.txtLastName.Text = "Smith"
                Scan(f, "111")
                ' The second scan of 111 raises the Widget line to quantity 2.
                Scan(f, "111")
                ' The handler is set before the click that opens the search dialog; it adds Gadget
                ' with quantity 3 as a second line.
                WhenShown(Of DialogInvItemSearch)(Sub(d)
                                                      d.txtItemName.Text = "Gadget"
                                                      d.btnSearch.PerformClick()
                                                      d.InputQty.Value = 3
                                                      d.btnAdd.PerformClick()
                                                  End Sub)
                ClickTool(f, "btnAddItem_Click")
                f.ListItems.Items(0).Selected = True
                ' Changes the selected first line (Widget) from 2 to 4.
                WhenShown(Of DialogInvEditItem)(Sub(d)
                                                    d.InputQty.Value = 4
                                                    d.btnOK.PerformClick()
                                                End Sub)
                ClickTool(f, "btnEditItem_Click")
                WhenShown(Of DialogAddGroupItems)(Sub(d)
                                                      d.ListGroups.Items(0).Selected = True
                                                      d.btnAdd.PerformClick()
                                                  End Sub)
                ClickTool(f, "ToolAddGroupItems_Click")
                ' Widget 4, Gadget 3, and the group's Gizmo 2, in the order the lines were added.
                Assert.Equal({"4", "3", "2"}, (From r As ListViewItem In f.ListItems.Items Select r.Text).ToArray())
                f.ListItems.Items(1).Selected = True
                ' Removes the Gadget line, so Gadget stock is never touched and stays at 30.
                ClickTool(f, "btnRemoveItem_Click")
                ' Adds the attachment directly to the form's collection, bypassing the attachments
                ' dialog; it is saved under DocType 1, the type that sales invoices use in these
                ' tests.
                f.Attachments.Add(New Attachment("note.txt", {1, 2}))

                ' With an empty invoice number the save is refused, so the sales table is still
                ' empty afterwards.
                f.txtInvNumber.Text = ""
                ClickTool(f, "ToolSave_Click")
                Assert.Equal("0", Scalar("SELECT COUNT(*) FROM sales"))
                f.txtInvNumber.Text = "1"
                ClickTool(f, "ToolSave_Click")

                Assert.True(f.IsDisposed)
                ' The grand total is 4 Widgets at 10 plus 2 Gizmos at 5, which is 40 + 10 = 50.
                Assert.Equal("50", Scalar("SELECT GrandTotal FROM sales WHERE InvNum = '1'"))
                Assert.Equal("John Smith", Scalar("SELECT CustomerName FROM sales WHERE InvNum = '1'"))
                Assert.Equal("2", Scalar("SELECT COUNT(*) FROM sales_items"))
                Assert.Equal("note.txt", Scalar("SELECT name FROM attachments WHERE DocType = 1"))
                ' Only saved lines move stock: Widget 50 − 4 = 46, Gizmo 9 − 2 = 7, and Gadget
                ' stays at 30 because its line was removed.
                Assert.Equal(46, Stock("Widget"))
                Assert.Equal(30, Stock("Gadget"))
                Assert.Equal(7, Stock("Gizmo"))
                ' Saving invoice 1 advances the stored next number to 2.
                Assert.Equal("2", Scalar("SELECT varvalue FROM variables WHERE varname = 'NextSalesInvNum'"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ShippedDateOfTheInvoiceTakesAClickOnItsCheckBoxAndCalendarArrow()
        Run(Sub()
                FreshDatabase()
                ' The shipped-date input is a composite control; its check box and calendar button
                ' are child controls.
                Dim d As Control = Invoice().InputShippedDate
                For Each part As Control In {d.Controls.OfType(Of CheckBox)().Single(), d.Controls.OfType(Of Button)().Single()}
                    ' GetChildAtPoint takes coordinates in d's client area, the same space as
                    ' part.Left and part.Top, so each part must be the topmost child at its own
                    ' centre to receive a click there.
                    Assert.Same(part, d.GetChildAtPoint(New Point(part.Left + part.Width \ 2, part.Top + part.Height \ 2)))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub InvoiceRefusesMoreThanInStock()
        Run(Sub()
                FreshDatabase()
                ' Only 1 unit of Widget is in stock.
                StockItem("Widget", "111", 10, 1)
                Dim f As FrmSalesInvoice = Invoice()
                Scan(f, "111")
                ' Answers the stock warning that the second scan raises; the line then keeps
                ' quantity 1.
                AnswerMsg()
                Scan(f, "111")
                Assert.Equal("1", f.ListItems.Items(0).Text)
                ' The invoice is never saved, so it is disposed here to close it.
                f.Dispose()
            End Sub)
    End Sub

    <Fact>
    Public Sub EditedInvoiceMovesStockByTheDifference()
        Run(Sub()
                FreshDatabase()
                StockItem("Widget", "111", 10, 50)
                StockItem("Gadget", "222", 20, 30)
                ' After this save, stock is Widget 50 − 2 = 48 and Gadget 30 − 1 = 29.
                Dim num As String = SavedInvoice("John", "111", "111", "222")
                ' Editing through the recent list needs this permission, and LogSalesInv fills
                ' that list with the saved invoice.
                Permission.UpdateInvoices = True
                Main.LogSalesInv()
                ' Reading Handle makes the ListView create its native window before an item is
                ' selected in it.
                Dim h As IntPtr = Main.ListRecentSalesInv.Handle
                Main.ListRecentSalesInv.Items(0).Selected = True
                ' The edit window opens from the double-click below, so its handler has to be in
                ' place first.
                WhenShown(Of FrmSalesInvoice)(Sub(f)
                                                  Assert.Equal("2", f.ListItems.Items(0).Text)
                                                  ' Raises Widget from 2 to 3; row 1, the Gadget line,
                                                  ' is then removed.
                                                  Scan(f, "111")
                                                  f.ListItems.Items(1).Selected = True
                                                  ClickTool(f, "btnRemoveItem_Click")
                                                  ClickTool(f, "ToolSave_Click")
                                              End Sub)
                ClickTool(Main, "ListRecentSalesInv_DoubleClick")
                ' Saving an edit applies only the difference: Widget goes from 48 to 47 for one
                ' more unit, and Gadget goes from 29 back to 30.
                Assert.Equal(47, Stock("Widget"))
                Assert.Equal(30, Stock("Gadget"))
                ' The saved total is 3 Widgets at 10, which is 30, and one line is left in
                ' sales_items.
                Assert.Equal("30", Scalar("SELECT GrandTotal FROM sales WHERE InvNum = '" & num & "'"))
                Assert.Equal("1", Scalar("SELECT COUNT(*) FROM sales_items"))
            End Sub)
    End Sub

    <Fact>
    Public Sub DeletedInvoiceGivesItsStockBack()
        Run(Sub()
                FreshDatabase()
                StockItem("Widget", "111", 10, 50)
                Dim num As String = SavedInvoice("John", "111", "111")
                ' A sales attachment row for invoice id 1, so the delete can be checked to remove
                ' it as well.
                ExecuteSQL("INSERT INTO attachments(DocID,DocType,name) VALUES (1,1,'x')")
                Assert.Equal(48, Stock("Widget"))
                ' Confirms the delete prompt with OK.
                AnswerMsg(DialogResult.OK)
                QualeTix.My.MyProject.Forms.DialogDelSalesInv.DeleteInvoice(num, False)
                ' LastMsg is passed as the assert message, so a refused delete shows the text that
                ' the program displayed.
                Assert.True(IsInvoiceDeleted, LastMsg)
                ' Both deducted units return: 48 + 2 = 50.
                Assert.Equal(50, Stock("Widget"))
                Assert.Equal("0", Scalar("SELECT COUNT(*) FROM sales_items"))
                Assert.Equal("0", Scalar("SELECT COUNT(*) FROM attachments"))
                Assert.Equal("0", Scalar("SELECT COUNT(*) FROM sales"))
            End Sub)
    End Sub

    ''' <summary>The first column of each row of a grid: the invoice numbers of the sales lists.</summary>
    Private Function Listed(ByVal Grid As DataGridView) As String()
        ' Converts each row's first cell with CStr.
        Return (From r As DataGridViewRow In Grid.Rows Select CStr(r.Cells(0).Value)).ToArray()
    End Function

    <Fact>
    Public Sub InvoiceDeletedFromTheSalesListOrTheFindDialogLeavesBothLists()
        Run(Sub()
                FreshDatabase()
                StockItem("Widget", "111", 10, 50)
                For Each n As String In {"John", "Mary", "Ann", "Bob"}
                    ' Creates invoices 1 to 4 in this order, each for 1 Widget.
                    SavedInvoice(n, "111")
                Next
                ClickTool(Main, "btnSales_All_Click")
                ' The All list shows the newest first, 4, 3, 2, 1, so row 2 is invoice 2.
                Main.GridSalesInvoices.CurrentCell = Main.GridSalesInvoices.Rows(2).Cells(0)
                AnswerMsg(DialogResult.OK)
                ClickTool(Main, "btnDeleteSalesInvoice_Click")
                Assert.Equal({"4", "3", "1"}, Listed(Main.GridSalesInvoices))

                ' The invoice deleted in the dialog (4) is not the main list's current row.
                Dim d As New DialogFindSalesInvoice
                d.Show()
                d.optLastName.Checked = True
                d.txtKeyword.Text = "Smith"
                d.btnSearch.PerformClick()
                ' The search results run 1, 3, 4 in ascending order, so row 2 is invoice 4.
                d.GridResult.CurrentCell = d.GridResult.Rows(2).Cells(0)
                AnswerMsg(DialogResult.OK)
                ClickTool(d, "btnDeleteInvoice_Click")
                ' The dialog's result grid drops invoice 4, and the main list, which never had 4
                ' selected, loses it too and ends as 3, 1.
                Assert.Equal({"1", "3"}, Listed(d.GridResult))
                Assert.Equal({"3", "1"}, Listed(Main.GridSalesInvoices))
                d.Dispose()
            End Sub)
    End Sub

    <Fact>
    Public Sub TotalsTakeItemTaxDiscountShippingAndSecondaryTax()
        Run(Sub()
                FreshDatabase()
                ExecuteSQL("INSERT INTO taxes(TaxName,Percentage) VALUES ('VAT','10%')")
                ExecuteSQL("UPDATE settings SET EnableSecTax = 1, ApplySecTax = 1, SecTaxPercentage = '5%'")
                ' The fifth argument gives the item a tax; the assert on column 3 shows that it is
                ' the VAT row just inserted.
                StockItem("Widget", "111", 100, 50, 1)
                Dim f As FrmSalesInvoice = Invoice()
                f.txtFirstName.Text = "John"
                Scan(f, "111")
                Scan(f, "111")
                ' Column 3 of an invoice line shows the tax name followed by its percentage in
                ' parentheses.
                Assert.Equal("VAT (10%)", f.ListItems.Items(0).SubItems(3).Text)
                f.txtDiscount.Text = "10%"
                f.txtShipping.Value = 7
                ' 2 × (100 + 10% tax) = 220; secondary tax 5% = 11; discount 10% = 22; + shipping 7.
                ClickTool(f, "ToolSave_Click")
                ' Total holds the taxed item sum before the secondary tax, the discount and the
                ' shipping are applied.
                Assert.Equal("220", Scalar("SELECT Total FROM sales"))
                Assert.Equal("11", Scalar("SELECT SecTax FROM sales"))
                Assert.Equal("216", Scalar("SELECT GrandTotal FROM sales"))
                ' The discount is stored as the number without its percent sign, while the 22 it
                ' takes off appears only in GrandTotal.
                Assert.Equal("10", Scalar("SELECT Discount FROM sales"))
                Assert.Equal("VAT (10%)", Scalar("SELECT TaxRate FROM sales_items"))
            End Sub)
    End Sub

    ''' <summary>
    ''' Xlib entry points, called through the shared library by its file name.
    ''' </summary>
    Private Declare Function XOpenDisplay Lib "libX11.so.6" (ByVal Name As IntPtr) As IntPtr
    Private Declare Function XSetInputFocus Lib "libX11.so.6" (ByVal Display As IntPtr, ByVal Window As IntPtr, ByVal RevertTo As Integer, ByVal Time As IntPtr) As Integer
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (ByVal Display As IntPtr) As Integer

    ''' <summary>What a window manager does to activate a window: it gives the window the X input focus.</summary>
    Private Sub Activate(ByVal Window As Form)
        ' A zero name opens the display named by the DISPLAY environment variable; every call
        ' opens and then closes its own connection.
        Dim x As IntPtr = XOpenDisplay(IntPtr.Zero)
        ' The form's Handle is passed as the X window; RevertTo 1 is RevertToPointerRoot and a
        ' time of zero is CurrentTime in Xlib.
        XSetInputFocus(x, Window.Handle, 1, IntPtr.Zero)
        XCloseDisplay(x)
    End Sub

    <Fact>
    Public Sub PrintedInvoiceShowsItsSecondaryTaxAndTheLoadingWindowCloses()
        Run(Sub()
                FreshDatabase()
                ExecuteSQL("UPDATE settings SET EnableSecTax = 1, ApplySecTax = 1, SecTaxPercentage = '5%'")
                StockItem("Widget", "111", 100, 50)
                Dim tax As String = Nothing
                Dim loading As DialogLoadingReport = Nothing
                ' The menu below opens the invoice modally, so all work on it happens inside this
                ' handler, and the handler closes the invoice itself.
                WhenShown(Of FrmSalesInvoice)(Sub(f)
                                                  Scan(f, "111")
                                                  ' A window manager gives the focus back to the modal invoice window.
                                                  WhenShown(Of DialogLoadingReport)(Sub(l)
                                                                                        loading = l
                                                                                        Activate(f)
                                                                                    End Sub)
                                                  WhenShown(Of FrmReport)(Sub(r)
                                                                              Activate(r)
                                                                              Dim report As Object = r.ReportViewer.ReportSource
                                                                              ' The report object is reached through Object, so
                                                                              ' these member names are resolved at run time.
                                                                              tax = report.ReportDefinition.ReportObjects("txtTaxTotal").Text
                                                                              r.Close()
                                                                          End Sub)
                                                  ' Printing opens the loading window and then the
                                                  ' report, and the two nested handlers above react to
                                                  ' each in turn.
                                                  ClickTool(f, "ToolPrint_Click")
                                                  f.Close()
                                              End Sub)
                ClickTool(Main, "MenuSalesInv_Click")
                ' The secondary tax is 5% of one Widget at 100, which is 5, formatted as currency.
                Assert.Equal(ConvertToCurrency(5), tax)
                ' The loading window must be disposed once the report has been shown, even though
                ' the focus went back to the invoice while it was open.
                Assert.True(loading.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Public Sub FindInvoiceByKeywordDateAndSeveralFields()
        Run(Sub()
                FreshDatabase()
                StockItem("Widget", "111", 10, 50)
                SavedInvoice("John", "111")
                SavedInvoice("Mary", "111")
                ' Dates are stored as yyyymmdd numbers; Mary's invoice is moved to 5 January 2020.
                ExecuteSQL("UPDATE sales SET InvDateFilter = 20200105 WHERE FirstName = 'Mary'")
                Dim d As New DialogFindSalesInvoice
                d.Show()
                d.optFirstName.Checked = True
                d.txtKeyword.Text = "John"
                d.btnSearch.PerformClick()
                ' The first-name search matches only invoice 1.
                Assert.Equal("1", d.GridResult.Rows(0).Cells(0).Value.ToString)
                Assert.Equal(1, d.GridResult.Rows.Count)
                d.chkDateRange.Checked = True
                d.InputDateFrom.Value = #1/1/2020#
                d.InputDateTo.Value = #1/31/2020#
                ' Once the date range is set, the grid holds only invoice 2, the single invoice in
                ' January 2020, even though the keyword is still John.
                Assert.Equal("2", d.GridResult.Rows(0).Cells(0).Value.ToString)
                Assert.Equal(1, d.GridResult.Rows.Count)
                d.txtFirstName.Text = "John"
                d.txtLastName.Text = "Smith"
                ' The combined first-name and last-name search finds John Smith's invoice 1 again.
                ClickTool(d, "btnSearchMultipleKeywords_Click")
                Assert.Equal("1", d.GridResult.Rows(0).Cells(0).Value.ToString)
                d.Dispose()
            End Sub)
    End Sub

    <Fact>
    Public Sub SalesListFiltersByPeriodAndCustomDate()
        Run(Sub()
                FreshDatabase()
                StockItem("Widget", "111", 10, 50)
                SavedInvoice("John", "111")
                SavedInvoice("Mary", "111")
                SavedInvoice("Ann", "111")
                ExecuteSQL("UPDATE sales SET InvDateFilter = 20200105 WHERE FirstName = 'Mary'")
                ' The last day of the month before (or, on the 31st, the 1st): within the last 30 days.
                ExecuteSQL("UPDATE sales SET InvDateFilter = " & GetDateValue(Today.AddDays(-Math.Min(Today.Day, 30))) & " WHERE FirstName = 'Ann'")
                ' Today.Day is at least 1, so Ann's date always lies 1 to 30 days back and the
                ' Today filter shows only John's invoice.
                ClickTool(Main, "btnSales_Today_Click")
                Assert.Equal(1, Main.GridSalesInvoices.Rows.Count)
                ClickTool(Main, "btnSales_LastMonth_Click")
                ' The last-month list holds Ann's invoice 3 and John's invoice 1, newest first,
                ' but not Mary's from 2020.
                Assert.Equal({"3", "1"}, Listed(Main.GridSalesInvoices))
                WhenShown(Of DialogCustomDate)(Sub(c)
                                                   c.InputDateFrom.Value = #1/1/2020#
                                                   c.InputDateTo.Value = #1/10/2020#
                                                   c.OK_Button.PerformClick()
                                               End Sub)
                ' The range from 1 to 10 January 2020 holds only Mary's invoice 2.
                ClickTool(Main, "btnSales_CustomDate_Click")
                Assert.Equal(1, Main.GridSalesInvoices.Rows.Count)
                Assert.Equal("2", Main.GridSalesInvoices.Rows(0).Cells(0).Value.ToString)
                ClickTool(Main, "btnSales_All_Click")
                Assert.Equal(3, Main.GridSalesInvoices.Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub NextInvoiceNumberSetFromTheMenuIsUsed()
        Run(Sub()
                FreshDatabase()
                ' The value typed into the input dialog becomes the next invoice number.
                WhenShown(Of DialogInput)(Sub(d)
                                              d.Input_Text.Text = "500"
                                              d.OK_Button.PerformClick()
                                          End Sub)
                ClickTool(Main, "MenuSetNextInvNum_Click")
                Dim f As FrmSalesInvoice = Invoice()
                ' A new invoice starts with the number that was set.
                Assert.Equal("500", f.txtInvNumber.Text)
                f.Dispose()
            End Sub)
    End Sub

    <Fact>
    Public Sub CustomerIsCreatedEditedFoundAndDeleted()
        Run(Sub()
                FreshDatabase()
                Dim n As New DialogNewCustomer
                n.Show()
                ' Saving with no name writes no customer row.
                n.btnSave.PerformClick()
                Assert.Equal("0", Scalar("SELECT COUNT(*) FROM customers"))
                n.txtFirstName.Text = "Mary"
                n.txtLastName.Text = "Jones"
                n.txtCity.Text = "Springfield"
                ' With billing equal to shipping, the City typed in is also stored as
                ' Shipping_City.
                n.chkBillingEqShipping.Checked = True
                n.btnSave.PerformClick()
                Assert.Equal("Springfield", Scalar("SELECT Shipping_City FROM customers WHERE CustomerName = 'Mary Jones'"))

                Permission.UpdateCustomers = True
                Main.LogCustomers()
                ' Reading Handle creates the list's native window before selection, as in the
                ' invoice-edit test.
                Dim h As IntPtr = Main.ListRecentCustomers.Handle
                Main.ListRecentCustomers.Items(0).Selected = True
                ' Double-clicking a recent customer opens the same customer dialog filled with the
                ' stored values; saving updates the row rather than adding one.
                WhenShown(Of DialogNewCustomer)(Sub(e)
                                                    Assert.Equal("Mary", e.txtFirstName.Text)
                                                    e.txtPhone.Text = "555"
                                                    e.btnSave.PerformClick()
                                                End Sub)
                ClickTool(Main, "ListRecentCustomers_DoubleClick")
                ' Only one customer exists, so the query needs no filter.
                Assert.Equal("555", Scalar("SELECT Phone FROM customers"))

                Dim d As New DialogFindCustomer
                d.Show()
                d.optCity.Checked = True
                d.txtKeyword.Text = "Springfield"
                d.btnSearch.PerformClick()
                Assert.Equal(1, d.GridResult.Rows.Count)
                d.GridResult.Rows(0).Selected = True
                AnswerMsg(DialogResult.OK)
                ' Deletes the selected search result after the OK answer.
                ClickTool(d, "btnDeleteCustomer_Click")
                Assert.Equal("0", Scalar("SELECT COUNT(*) FROM customers"))
                d.Dispose()
            End Sub)
    End Sub

    ''' <summary>Finds Mary Jones in the advanced customer search, ready for its buttons.</summary>
    Private Function FindMary() As DialogFindCustomer
        ' The customer is inserted directly, so it gets id 1 in a fresh database, which the
        ' invoice tests below rely on.
        ExecuteSQL("INSERT INTO customers(CustomerName,FirstName,LastName,City,Discount) VALUES ('Mary Jones','Mary','Jones','Springfield','0')")
        ' The default instance is used, so the btnNewInvoice and btnViewInvoices clicks in the
        ' tests act on this search.
        Dim d As DialogFindCustomer = QualeTix.My.MyProject.Forms.DialogFindCustomer
        d.Show()
        d.optLastName.Checked = True
        d.txtKeyword.Text = "Jones"
        d.btnSearch.PerformClick()
        d.GridResult.Rows(0).Selected = True
        Return d
    End Function

    <Fact>
    Public Sub NewInvoiceForACustomerCarriesTheCustomer()
        Run(Sub()
                FreshDatabase()
                StockItem("Widget", "111", 10, 50)
                ' The invoice opened from the customer search starts with her details, such as the
                ' city.
                Dim d As DialogFindCustomer = FindMary()
                WhenShown(Of FrmSalesInvoice)(Sub(f)
                                                  Assert.Equal("Springfield", f.txtCity.Text)
                                                  Scan(f, "111")
                                                  ClickTool(f, "ToolSave_Click")
                                              End Sub)
                ClickTool(d, "btnNewInvoice_Click")
                ' The saved invoice points to customer id 1.
                Assert.Equal("1", Scalar("SELECT CustomerID FROM sales"))
                d.Dispose()

                ' From an open invoice, its Customer Search fills that invoice and goes back to it.
                Dim f2 As FrmSalesInvoice = Invoice()
                Dim err As Exception = Nothing
                ' Here the search is opened from the invoice, and btnNewInvoice fills that invoice
                ' instead of opening a new one.
                WhenShown(Of DialogFindCustomer)(Sub(c)
                                                     c.optLastName.Checked = True
                                                     c.txtKeyword.Text = "Jones"
                                                     c.btnSearch.PerformClick()
                                                     c.GridResult.Rows(0).Selected = True
                                                     ' An exception is kept and the dialog is disposed,
                                                     ' so the test goes on and reports the error through
                                                     ' the assert on err rather than leaving the dialog
                                                     ' open.
                                                     Try
                                                         c.btnNewInvoice.PerformClick()
                                                     Catch ex As Exception
                                                         err = ex
                                                         c.Dispose()
                                                     End Try
                                                 End Sub)
                ClickTool(f2, "ToolCustomerSearch_Click")
                Assert.Null(err)
                Assert.Equal("Jones", f2.txtLastName.Text)
                ' The invoice keeps the chosen customer's id as well as the name.
                Assert.Equal(1, f2.InvCustomerID)
                f2.Dispose()
            End Sub)
    End Sub

    <Fact>
    Public Sub CustomerInvoicesAreTotalledAndTheChosenOneIsPrinted()
        Run(Sub()
                FreshDatabase()
                StockItem("Widget", "111", 10, 50)
                StockItem("Gadget", "222", 20, 50)
                Dim d As DialogFindCustomer = FindMary()
                ' Numbers 2 then 1, so each invoice's number is the other one's id.
                For Each b As String In {"111", "222"}
                    ' Widget's invoice gets id 1 and number 2, and Gadget's gets id 2 and number
                    ' 1.
                    SetDBVar("NextSalesInvNum", If(b = "111", 2, 1))
                    WhenShown(Of FrmSalesInvoice)(Sub(f)
                                                      Scan(f, b)
                                                      ClickTool(f, "ToolSave_Click")
                                                  End Sub)
                    ClickTool(d, "btnNewInvoice_Click")
                Next
                Permission.Report1 = True
                WhenShown(Of DialogViewCustomerInvoices)(Sub(v)
                                                             Assert.Equal("2", v.LblInvCount.Text)
                                                             ' Both invoices are for Mary: 10 + 20 = 30.
                                                             Assert.Equal(ConvertToCurrency(30), v.LblTotalPaid.Text)
                                                             ' Newest first: invoice #1 (id 2) holds the Gadget.
                                                             v.GridSalesInvoices.Rows(0).Selected = True
                                                             WhenShown(Of FrmReport)(Sub(r) r.Close())
                                                             v.btnPrint.PerformClick()
                                                             v.Dispose()
                                                         End Sub)
                ClickTool(d, "btnViewInvoices_Click")
                ' The printed invoice is the one with id 2, the Gadget invoice whose number is 1.
                Assert.Equal(2, CInt(ReportInvID))
                ' The report rows are filled from the chosen invoice only.
                Assert.Equal("Gadget", Scalar("SELECT ItemName FROM report_sales_items"))
                d.Dispose()
            End Sub)
    End Sub

    <Fact>
    Public Sub MostSoldItemsChartCountsTheChosenWarehouseWithinTheDates()
        Run(Sub()
                FreshDatabase()
                ExecuteSQL("INSERT INTO warehouses(WarehouseName) VALUES ('North')")
                StockItem("Widget", "111", 10, 50)
                StockItem("Gadget", "222", 20, 50)
                SavedInvoice("John", "111", "111")
                SavedInvoice("Mary", "222", "222", "222")
                ' Only John's invoice, 2 Widgets, is moved to warehouse 1; Mary's 3 Gadgets stay
                ' elsewhere.
                ExecuteSQL("UPDATE sales SET WarehouseID = '1' WHERE FirstName = 'John'")
                ' The Reports window's chart button lets only the premium edition on to this dialog.
                QualeTix.My.MyProject.Forms.FrmNewReport.Show()
                WhenShown(Of DialogChartMostLowestSoldItems)(Sub(d)
                                                                 ' Both invoices are dated today, so only the
                                                                 ' warehouse choice separates them.
                                                                 d.ComboWarehouse.SelectedIndex = 1
                                                                 d.optDateRange.Checked = True
                                                                 d.InputDateFrom.Value = Today
                                                                 d.InputDateTo.Value = Today
                                                                 WhenShown(Of FrmReport)(Sub(r) r.Close())
                                                                 d.btnGenerate.PerformClick()
                                                             End Sub)
                ' Called on the default instance, which is the dialog that the handler above fills
                ' in and generates from.
                QualeTix.My.MyProject.Forms.DialogChartMostLowestSoldItems.NewReport(DialogChartMostLowestSoldItems.ReportTypeEnum.MostSoldItems)
                Assert.Equal("1", Scalar("SELECT COUNT(*) FROM charts"))
                ' A single chart row, Widget with 2, so Mary's Gadgets were left out.
                Assert.Equal("Widget", Scalar("SELECT Name FROM charts WHERE ChartValue = 2"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ChosenGridColumnsAreShownInTheSalesListAndKept()
        Run(Sub()
                FreshDatabase()
                StockItem("Widget", "111", 10, 50)
                SavedInvoice("John", "111")
                Dim kept As Boolean = True
                ' Each call expects the dialog to reopen with chkCol2 showing the previous choice,
                ' and records in kept whether it did.
                Dim Choose = Sub(ShowDateAndShipping As Boolean)
                                 WhenShown(Of DialogCustomizeGridFields)(Sub(d)
                                                                             ' The first call (False) expects chkCol2 to start
                                                                             ' checked, and the second (True) expects the False
                                                                             ' saved by the first call.
                                                                             kept = kept AndAlso d.chkCol2.Checked = Not ShowDateAndShipping
                                                                             d.chkCol2.Checked = ShowDateAndShipping
                                                                             d.chkCol5.Checked = ShowDateAndShipping
                                                                             d.OK_Button.PerformClick()
                                                                         End Sub)
                                 ClickTool(Main, "CMenuCustomizeGrid_Click")
                             End Sub
                Choose(False)
                ' With columns 2 and 5 off, four of the six columns are left.
                Assert.Equal({"Invoice #", "Customer Name", "Total", "Grand Total"}, (From c As DataGridViewColumn In Main.GridSalesInvoices.Columns Select c.HeaderText).ToArray())
                Assert.Equal("John Smith", Main.GridSalesInvoices.Rows(0).Cells(1).Value.ToString)
                Choose(True) ' the choice is read back when the dialog opens again
                Assert.True(kept)
                ' Turning the two columns back on restores all six.
                Assert.Equal(6, Main.GridSalesInvoices.Columns.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub AttachmentAddedToAnInvoiceIsSavedWithItAndLoadedOnEdit()
        Run(Sub()
                ' FreshDatabase returns a directory, which holds both the file and the fake
                ' xdg-open.
                Dim file As String = IO.Path.Combine(FreshDatabase(), "note.txt")
                IO.File.WriteAllBytes(file, {1, 2, 3})
                StockItem("Widget", "111", 10, 50)
                Dim f As FrmSalesInvoice = Invoice()
                f.txtFirstName.Text = "John"
                Scan(f, "111")
                ' Open hands the attachment to xdg-open: here a script first in PATH that copies what it is given.
                Dim opened As String = file & ".opened", path As String = Environment.GetEnvironmentVariable("PATH")
                ' The script copies its first argument to the .opened file, so the bytes that were
                ' opened can be compared.
                IO.File.WriteAllText(IO.Path.Combine(IO.Path.GetDirectoryName(file), "xdg-open"), "#!/bin/sh" & vbLf & "cp ""$1"" " & opened & vbLf)
                Process.Start("chmod", "+x " & IO.Path.Combine(IO.Path.GetDirectoryName(file), "xdg-open")).WaitForExit()
                ' Putting the directory first in PATH makes this script the xdg-open that is
                ' found.
                Environment.SetEnvironmentVariable("PATH", IO.Path.GetDirectoryName(file) & ":" & path)
                WhenShown(Of DialogAttachments)(Sub(a)
                                                    ChooseFile(file)
                                                    a.btnAddItem.PerformClick()
                                                    a.ListAttachments.Items(0).Selected = True
                                                    a.btnOpen.PerformClick()
                                                    a.btnOK.PerformClick()
                                                End Sub)
                ClickTool(f, "ToolAttachments_Click")
                ' Opening may finish after the dialog returns, so the test waits for the copy
                ' before reading it.
                WaitFor(Function() IO.File.Exists(opened))
                ' PATH is restored before the later checks run.
                Environment.SetEnvironmentVariable("PATH", path)
                Assert.Equal({CByte(1), CByte(2), CByte(3)}, IO.File.ReadAllBytes(opened))
                Dim num As String = f.txtInvNumber.Text
                ClickTool(f, "ToolSave_Click")
                ' The attachment is linked to the saved invoice through DocID = sales.id and
                ' DocType 1.
                Assert.Equal("note.txt", Scalar("SELECT a.name FROM attachments a, sales s WHERE a.DocType = 1 AND a.DocID = s.id"))

                Dim loaded As String = Nothing
                WhenShown(Of FrmSalesInvoice)(Sub(e)
                                                  Dim a As Attachment = DirectCast(e.Attachments(0), Attachment)
                                                  loaded = e.ToolAttachments.Text & "|" & a.Name & "|" & String.Join(",", a.Contents)
                                                  e.Close()
                                              End Sub)
                ' Loads the saved invoice into the default instance, which the handler above reads
                ' and then closes.
                QualeTix.My.MyProject.Forms.FrmSalesInvoice.EditRecord(num)
                ' The button text shows the count, and the loaded attachment keeps its name and
                ' its 3 bytes.
                Assert.Equal("Attachments (1)|note.txt|1,2,3", loaded)
            End Sub)
    End Sub
End Class
