''' <summary>
''' Companies and settings: the application style, the setup guide and the main window's views, and
''' the dialogs that refresh when a dialog opened from them ends.
''' </summary>
Public Class SettingsTests

    <Fact>
    Public Sub FirstRunStyleDialogOpensOnceTheSplashIsGoneAndTheChoiceIsSavedAndApplied()
        Run(Sub()
                FreshDatabase()
                ' The stored hash is MD5 of "pass", the same text typed into txtPassword below, so
                ' the login at the click succeeds as the user 'clerk'.
                ExecuteSQL("INSERT INTO users(Username,PWD_Hash,Permission,PWD_Length,PWD_Date,LastLogin,IsAdmin,IsActive) VALUES ('clerk','" & MD5("pass") & "','01','4','','N/A',1,1)")
                IsFirstRun = True
                F.MainForm = Nothing
                SplashAction = 2
                Dim splash As New SplashScreen
                splash.Show()
                splash.txtUsername.Text = "clerk"
                splash.txtPassword.Text = "pass"
                Dim splashGone As Boolean
                Dim guideShown As Boolean
                ' Both handlers are registered before btnLogin is clicked, because each dialog
                ' opens during that click. splashGone records whether the splash was already
                ' disposed when the style dialog appeared, which is checked afterwards.
                WhenShown(Of DialogStyle)(Sub(d)
                                              splashGone = splash.IsDisposed
                                              d.chkStyleOffice2007.Checked = True ' Light Blue
                                              d.btnContinue.PerformClick()
                                          End Sub)
                WhenShown(Of DialogSetup)(Sub(s)
                                              guideShown = True
                                              s.btnOK.PerformClick()
                                          End Sub)
                ' The guide opens only after the style dialog ends, so waiting on guideShown also
                ' covers the style choice being saved.
                splash.btnLogin.PerformClick()
                WaitFor(Function() guideShown)

                Assert.True(splashGone)
                ' Checking chkStyleOffice2007 is expected to store "1" under the "style" registry
                ' value.
                Assert.Equal("1", GetRegVar("style", 0).ToString)
                F.MainForm.loadData() ' as the splash loads the main window at the next start
                Assert.Equal(DevComponents.DotNetBar.eDotNetBarStyle.Office2007, F.MainForm.NavPane.Style)
                Assert.Equal(DevComponents.DotNetBar.eDotNetBarStyle.Office2007, F.MainForm.DotNetBarManager.Style)
            End Sub)
    End Sub

    ''' <summary>Colours of the navigation pane's buttons and of the toolbar, as they are drawn.</summary>
    Private Function Look(ByVal Main As MainForm) As String
        ' One pixel from each control is sampled, 3 pixels in from the left and 3 up from the
        ' bottom, and its ARGB value is added as an integer.
        Dim colours As New List(Of Integer)
        ' Only the first ToolStrip inside ToolBar is sampled; First throws if the toolbar holds
        ' none.
        For Each c As Control In {Main.NavPane, Main.ToolBar.Controls.OfType(Of ToolStrip)().First()}
            Using b As New Bitmap(c.Width, c.Height)
                c.DrawToBitmap(b, New Rectangle(0, 0, c.Width, c.Height))
                colours.Add(b.GetPixel(3, c.Height - 3).ToArgb())
            End Using
        Next
        ' The result is two numbers joined by a space, so a change in either control's colour
        ' changes the string.
        Return String.Join(" ", colours)
    End Function

    <Fact>
    Public Sub LightBlueStyleDrawsTheMainWindowInOtherColoursThanTheDefault()
        Run(Sub()
                FreshDatabase()
                ' The default look is captured first, so the assertion compares the same two
                ' pixels before and after the style switch.
                SetAppStyle(0)
                Dim defaultLook As String = Look(F.MainForm)
                SetAppStyle(1)
                Assert.NotEqual(defaultLook, Look(F.MainForm))
            End Sub)
    End Sub

    <Fact>
    Public Sub DepartmentMadeFromTheEmployeeDialogIsListedAtOnceAndGivenToTheEmployee()
        Run(Sub()
                FreshDatabase()
                SetRegVar("accountWarning", 0)
                ' The department handler is registered inside the employee handler, because
                ' DialogNewDepartment is opened from the employee dialog's own button.
                WhenShown(Of DialogNewEmployee)(Sub(e)
                                                    WhenShown(Of DialogNewDepartment)(Sub(d)
                                                                                          d.txtName.Text = "Stores"
                                                                                          d.btnAdd.PerformClick()
                                                                                      End Sub)
                                                    e.btnNewDepartment.PerformClick()
                                                    ' DoEvents lets the employee dialog process the end
                                                    ' of the department dialog, so "Stores" is already
                                                    ' among the combo's items before it is typed.
                                                    Application.DoEvents()
                                                    e.comboDepartment.Text = "Stores"
                                                    e.txtFirstName.Text = "Ann"
                                                    e.txtLastName.Text = "Lee"
                                                    ' The answer is queued before Save is clicked, since
                                                    ' a message box shown by the save would otherwise
                                                    ' block the test.
                                                    AnswerMessageBox(DialogResult.OK)
                                                    e.btnSave.PerformClick()
                                                End Sub)
                ClickTool(F.MainForm, "btnNewEmployee_Click")
                ' Comparing the two ids checks that the employee got the new department's id, not
                ' merely a department with the same name.
                Assert.Equal(Scalar("SELECT id FROM departments WHERE name = 'Stores'"), Scalar("SELECT DepartmentID FROM employees WHERE FirstName = 'Ann'"))
            End Sub)
    End Sub

    <Fact>
    Public Sub NewItemFormKeepsItsBottomRowBelowTheRowsAbove()
        Run(Sub()
                FreshDatabase()
                Dim d As DialogNewItem = Nothing
                WhenShown(Of DialogNewItem)(Sub(f)
                                                ' The dialog is kept and hidden rather than closed,
                                                ' so its controls can still be measured after
                                                ' ClickTool returns.
                                                d = f
                                                f.Hide()
                                            End Sub)
                ClickTool(F.MainForm, "btnNewItem_Click")
                ' The message gives both coordinates, so a failure shows how far the rows overlap.
                Assert.True(d.InputMinStockLevel.Top >= d.InputExpireDate.Bottom, d.InputMinStockLevel.Top & " < " & d.InputExpireDate.Bottom)
                Assert.True(d.chkProduct.Top >= d.ComboTax.Bottom, d.chkProduct.Top & " < " & d.ComboTax.Bottom)
            End Sub)
    End Sub

    ''' <summary>Clicks Tile of the setup guide; True when it opened a T that passes Check.</summary>
    Private Function Opens(Of T As Form)(ByVal Setup As DialogSetup, ByVal Tile As String, Optional ByVal Check As Func(Of T, Boolean) = Nothing) As Boolean
        ' ok stays False when no T is shown during the click, so a tile that opens nothing, or
        ' opens another form, counts as a failure.
        Dim ok As Boolean
        WhenShown(Of T)(Sub(form)
                            ' With no Check the form only has to appear. Closing it lets the next
                            ' tile be clicked in the same guide.
                            ok = Check Is Nothing OrElse Check(form)
                            form.Close()
                        End Sub)
        ' The handler is found by name, so the tile "UIDatabase" is clicked through
        ' "UIDatabase_Click".
        ClickTool(Setup, Tile & "_Click")
        Return ok
    End Function

    <Fact>
    Public Sub EachSetupGuideTileOpensItsPaneOrDialog()
        Run(Sub()
                FreshDatabase()
                Dim opened As New List(Of Boolean)
                WhenShown(Of DialogSetup)(Sub(s)
                                              ' All twelve tiles are clicked while the guide is
                                              ' open, and the guide is closed with OK only
                                              ' afterwards.
                                              opened.Add(Opens(Of DialogOptions)(s, "UIDatabase", Function(o) o.PanelDB.Visible))
                                              opened.Add(Opens(Of DialogOptions)(s, "UICompanyInfo", Function(o) o.PanelCompanyInfo.Visible))
                                              opened.Add(Opens(Of DialogOptions)(s, "UIPaymentMethods", Function(o) o.PanelPaymentMethods.Visible))
                                              opened.Add(Opens(Of DialogOptions)(s, "UIWarehouses", Function(o) o.PanelWarehouses.Visible))
                                              opened.Add(Opens(Of DialogOptions)(s, "UICategories", Function(o) o.PanelCategories.Visible))
                                              opened.Add(Opens(Of DialogOptions)(s, "UITaxes", Function(o) o.PanelTaxes.Visible))
                                              opened.Add(Opens(Of DialogNewItem)(s, "UIItems"))
                                              opened.Add(Opens(Of DialogNewCustomer)(s, "UICustomers"))
                                              opened.Add(Opens(Of DialogNewVendor)(s, "UIVendors"))
                                              opened.Add(Opens(Of DialogNewEmployee)(s, "UIEmployees"))
                                              opened.Add(Opens(Of DialogNewUser)(s, "UIAccounts"))
                                              opened.Add(Opens(Of FrmItemGroups)(s, "UIGroupItems"))
                                              s.btnOK.PerformClick()
                                          End Sub)
                ClickTool(F.MainForm, "MenuSetup_Click")
                ' The list is compared in order, so a single False points to the tile at that
                ' position.
                Assert.Equal(Enumerable.Repeat(True, 12), opened)
            End Sub)
    End Sub

    ''' <summary>The grid the main window shows, with the View menu entry and navigation button that are checked.</summary>
    Private Function View(ByVal Main As MainForm) As String
        Dim shown As New List(Of String)
        ' Visible grids are listed first, then checked buttons, each group in the fixed order of
        ' these arrays, giving for example "GridVendors menuViewVendors btnVendors".
        For Each c As Control In {Main.GridSalesInvoices, Main.GridCustomers, Main.GridVendors, Main.GridItems, Main.GridEmployees}
            If c.Visible Then shown.Add(c.Name)
        Next
        For Each b As DevComponents.DotNetBar.ButtonItem In {Main.menuViewSalesInvoices, Main.menuViewCustomers, Main.menuViewVendors, Main.menuViewItems, Main.menuViewEmployees,
                                                               Main.btnSalesInv, Main.btnCustomers, Main.btnVendors, Main.btnInventory, Main.btnEmployees}
            If b.Checked Then shown.Add(b.Name)
        Next
        Return String.Join(" ", shown)
    End Function

    <Fact>
    Public Sub NavigationButtonsAndViewMenuSwitchTheMainList()
        Run(Sub()
                FreshDatabase()
                Dim main As MainForm = F.MainForm
                ' The window is shown because a control's Visible stays False while its parent
                ' form is hidden.
                main.Show()
                ' A click on a navigation button checks it; the sales one also raises Click.
                main.btnVendors.Checked = True
                ' Setting only Checked on the vendors button is expected to change the grid and
                ' check the matching View entry.
                Assert.Equal("GridVendors menuViewVendors btnVendors", View(main))
                main.btnInventory.Checked = True
                Assert.Equal("GridItems menuViewItems btnInventory", View(main))
                main.btnSalesInv.Checked = True
                ClickTool(main, "btnSalesInv_Click")
                Assert.Equal("GridSalesInvoices menuViewSalesInvoices btnSalesInv", View(main))
                ' A click on a View entry is expected to check the matching navigation button as
                ' well.
                ClickTool(main, "menuViewCustomers_Click")
                Assert.Equal("GridCustomers menuViewCustomers btnCustomers", View(main))
                ClickTool(main, "menuViewEmployees_Click")
                Assert.Equal("GridEmployees menuViewEmployees btnEmployees", View(main))
            End Sub)
    End Sub
End Class
