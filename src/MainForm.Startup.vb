Imports System.Threading
Imports DevComponents.DotNetBar

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Invoices"

    ''' <summary>
    ''' Rebuilds the sales invoice grid. It reads which columns to show, builds a SELECT for just
    ''' those columns with a date filter taken from the checked button or the custom range, binds
    ''' the result, then labels the columns, sets edit and delete buttons, and formats the amount
    ''' columns as currency.
    ''' </summary>
    Public Sub UpdateSalesInvoices()
        Dim A As Integer
        Dim Column As String
        Dim ColumnData() As String
        Dim Columns As String
        Dim ColumnsData As String
        Dim PriceColumn As Integer
        Dim ShippingColumn As Integer
        Dim query As String
        Dim TodayNumber As Integer
        Dim GrandColumn As Integer

        ' Get Columns
        Columns = "InvNum,InvDate,CustomerName,Total,Shipping,GrandTotal"
        ColumnsData = "1,1,1,1,1,1"

        ' The stored setting is six comma-separated flags, one per name in Columns and in the same
        ' order; the default shows all six.
        ColumnsData = GetRegVar("SalesInvColumns", ColumnsData)
        If Len(Columns) < 1 Or Columns = Nothing Or ColumnsData = "0,0,0,0,0,0" Then
            Columns = "InvNum,InvDate,CustomerName,Total,Shipping,GrandTotal"
            ColumnsData = "1,1,1,1,1,1"
        End If

        ' Example: flags "1,0,1,1,0,1" build "InvNum,CustomerName,Total,GrandTotal", and
        ' "1,1,0,0,0,0" builds "InvNum,InvDate," whose trailing comma is cut off below.
        ColumnData = ColumnsData.Split(","c)
        If ColumnData.Length >= 6 Then
            Columns = ""
            If ColumnData(0) = 1 Then
                Columns = "InvNum,"
            End If
            If ColumnData(1) = 1 Then
                Columns = Columns & "InvDate,"
            End If
            If ColumnData(2) = 1 Then
                Columns = Columns & "CustomerName,"
            End If
            If ColumnData(3) = 1 Then
                Columns = Columns & "Total,"
            End If
            If ColumnData(4) = 1 Then
                Columns = Columns & "Shipping,"
            End If
            If ColumnData(5) = 1 Then
                Columns = Columns & "GrandTotal"
            End If
            If Mid(Columns, Len(Columns), 1) = "," Then
                Columns = Mid(Columns, 1, Len(Columns) - 1)
            End If
        Else
            ' With fewer than six flags, every flag is set to 1 and Columns keeps the full list,
            ' so the header loop below still matches the selected columns.
            ReDim ColumnData(5)
            ColumnData = "1,1,1,1,1,1".Split(","c)
        End If

        ' The presets count days back from today before turning the date into a number. For example,
        ' on 12/18, LastMonth matches 20261118 through 20261218, and on 3/1 Yesterday matches 20260228.
        TodayNumber = GetDateValue(Now.Date)
        query = " WHERE "
        If btnSales_All.Checked = True Then
            ' With All checked, query becomes Nothing, so the concatenation below adds no WHERE
            ' clause.
            query = Nothing
        ElseIf btnSales_Today.Checked = True Then
            query = query & "InvDateFilter = " & TodayNumber
        ElseIf btnSales_Yesterday.Checked = True Then
            query = query & "InvDateFilter = " & GetDateValue(Today.AddDays(-1))
        ElseIf btnSales_LastWeek.Checked = True Then
            query = query & "InvDateFilter >= " & GetDateValue(Today.AddDays(-7)) & " AND InvDateFilter <= " & TodayNumber
        ElseIf btnSales_LastMonth.Checked = True Then
            query = query & "InvDateFilter >= " & GetDateValue(Today.AddDays(-30)) & " AND InvDateFilter <= " & TodayNumber
        ElseIf (Len(FilterFrom) > 0 And Len(FilterTo) > 0) Then
            ' Formatting with the invariant culture keeps the numbers in the SQL text free of
            ' locale separators.
            query = query & "InvDateFilter >= " & Val(FilterFrom).ToString(Globalization.CultureInfo.InvariantCulture) & " AND InvDateFilter <= " & Val(FilterTo).ToString(Globalization.CultureInfo.InvariantCulture)
            FilterFrom = Nothing
            FilterTo = Nothing
        Else
            ' With no preset checked and no custom range set, the grid keeps its current contents.
            Return
        End If

        SQLQuery("SELECT " & Columns & " FROM sales" & query & " Order By ID DESC", "sales")
        GridSalesInvoices.DataSource = DS.Tables("sales")

        PriceColumn = -1
        ShippingColumn = -1
        GrandColumn = -1
        ' A advances once for each enabled flag, in SELECT order, so it tracks the grid column
        ' index. For example, flags 0,1,0,1,1,0 put Date at 0, Total at 1 (PriceColumn = 1) and
        ' Shipping at 2.
        If ColumnData(0) = 1 Then
            GridSalesInvoices.Columns(A).HeaderText = "Invoice #"
            GridSalesInvoices.Columns(A).Width = 120
            A = A + 1
        End If
        If ColumnData(1) = 1 Then
            GridSalesInvoices.Columns(A).HeaderText = "Date"
            GridSalesInvoices.Columns(A).Width = 120
            A = A + 1
        End If
        If ColumnData(2) = 1 Then
            GridSalesInvoices.Columns(A).HeaderText = "Customer Name"
            GridSalesInvoices.Columns(A).Width = 240
            A = A + 1
        End If
        If ColumnData(3) = 1 Then
            GridSalesInvoices.Columns(A).HeaderText = "Total"
            GridSalesInvoices.Columns(A).Width = 100
            PriceColumn = A
            A = A + 1
        End If
        If ColumnData(4) = 1 Then
            GridSalesInvoices.Columns(A).HeaderText = "Shipping"
            GridSalesInvoices.Columns(A).Width = 100
            ShippingColumn = A
            A = A + 1
        End If
        If ColumnData(5) = 1 Then
            GridSalesInvoices.Columns(A).HeaderText = "Grand Total"
            GridSalesInvoices.Columns(A).Width = 100
            GrandColumn = A
            A = A + 1
        End If

        ' Edit and delete are allowed only when rows exist, and even then only as far as the
        ' user's permissions grant.
        If RecordCount("sales") > 0 Then
            btnEditSalesInvoice.Enabled = Permission.UpdateInvoices
            btnDeleteSalesInvoice.Enabled = Permission.DeleteInvoices
        Else
            btnEditSalesInvoice.Enabled = False
            btnDeleteSalesInvoice.Enabled = False
        End If

        If GridSalesInvoices.Rows.Count > 0 Then
            ' Each shown amount cell is replaced with its currency text. A column index of -1
            ' marks a hidden column, which is skipped. DoEvents lets the window process messages
            ' while many rows are formatted.
            For K = 0 To GridSalesInvoices.Rows.Count - 1
                If PriceColumn >= 0 Then GridSalesInvoices.Rows(K).Cells(PriceColumn).Value = ConvertToCurrency(CType(GridSalesInvoices.Rows(K).Cells(PriceColumn).Value, String))
                If ShippingColumn >= 0 Then GridSalesInvoices.Rows(K).Cells(ShippingColumn).Value = ConvertToCurrency(CType(GridSalesInvoices.Rows(K).Cells(ShippingColumn).Value, String))
                If GrandColumn >= 0 Then GridSalesInvoices.Rows(K).Cells(GrandColumn).Value = ConvertToCurrency(CType(GridSalesInvoices.Rows(K).Cells(GrandColumn).Value, String))
                Application.DoEvents()
            Next
        End If
    End Sub

#End Region

#Region "Options"

    Private Sub ToolPreferences_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolPreferences.Click
        DialogOptions.ShowDialog()
    End Sub

#End Region


  ''' <summary>
  ''' The designer creates the window disabled. Mono's X11 driver turns that into a "takes no
  ''' keyboard input" window hint once, at creation, so a window manager never gave the window
  ''' focus back after a dialog: under Mono the window is created enabled; Enabled still holds input back.
  ''' </summary>
  Protected Overrides ReadOnly Property CreateParams() As CreateParams
    Get
      Dim cp As CreateParams = MyBase.CreateParams
      If Type.GetType("Mono.Runtime") IsNot Nothing Then cp.Style = cp.Style And Not &H8000000 ' WS_DISABLED
      Return cp
    End Get
  End Property

  ''' <summary>
  ''' IsLoaded is set on every Shown event. On the first one only, permissions are applied, and then
  ''' either the style dialog opens on first run or a trial copy checks for an offer.
  ''' </summary>
  Private Sub FrmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Mono raises Shown before Activated: show the bars and enable the form here first.
        MainForm_Activated(sender, e)
        IsLoaded = True
        If FirstActive = False Then
          FirstActive = True

          UpdateEditDeletePermissions()
          If IsFirstRun = True Then
            ' Queued: this runs inside MainForm.Show() while the splash is still on top of it.
            BeginInvoke(Sub() DialogStyle.ShowDialog())
          ElseIf licenseStatus = LicStatusEnum.TrialVersion Then
            ' The offer check runs on a separate thread, so the HTTP request does not block the
            ' window.
            Dim offerThread As Thread = New Thread(AddressOf checkOffer)
            offerThread.Start()
          End If
        End If
    End Sub

    ''' <summary>
    ''' Runs off the UI thread. Invoke hands showOffer to the form's own thread because dialogs must
    ''' be shown there. Any failure, including a network error, is swallowed, so nothing is shown.
    ''' </summary>
    Private Sub checkOffer()
        Try
            Dim response As String = HTTPRequest("http://www.vendor.example/inventory/offer.php?action=check")
            If response = "available" Or response = "1" Then
                Dim a As dlgOffer = New dlgOffer(AddressOf showOffer)
                Me.Invoke(a)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub showOffer()
        Try
            DialogOffer.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The first permission code picks the access level: "01" gets admin rights, "02" loses the
    ''' security tool and menu, and any other code gets the per-user access update. The status bar
    ''' is then filled in.
    ''' </summary>
    Public Sub Login()
        If LoginUserPerm(0) = "01" Then
            SetAdminPermission()
        ElseIf LoginUserPerm(0) = "02" Then
            ToolSecurity.Enabled = False
            MenuSecurity.Enabled = False
        Else
            UpdateAccessPermission()
        End If

        StatusUsername.Text = "Username: " & LoginUsername
        StatusTime.Text = Now
        StatusLastLogin.Text = "Last Login: " & LastLogin
    End Sub

End Class
