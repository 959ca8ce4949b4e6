' Shared helpers and session state for an inventory and sales application. Connection settings and
' a first-run flag live in the registry. Key/value variables and a one-row settings table live in
' the database. The module also covers message and input dialogs, currency and percent text
' formatting, per-item stock bookkeeping by warehouse and location, sales-invoice printing, and
' small web and shell helpers. Public fields hold the logged-in user, permissions, company details
' and report parameters that every form reads. loadSettings has to run before any database work,
' because it fills the connection fields. The numbered query helpers keep one result table per
' slot, and each call replaces it, so the order of queries inside a method matters.
Imports System.Management
Imports System.Security.Cryptography
Imports System.Text
Imports DevComponents.DotNetBar
Imports Microsoft.Win32
Imports System.Threading
Imports System.Reflection
Imports System.Net
Imports System.IO
Imports Microsoft.VisualBasic.DateAndTime
Module ModMain

    ''' <summary>
    ''' The two subkeys under HKEY_LOCAL_MACHINE are this path plus DatabaseKey (connection values)
    ''' or plus SettingsKey (values used by GetRegVar and SetRegVar). The trailing backslash lets a
    ''' key name be appended directly.
    ''' </summary>
    Public Const RegistryLocation As String = "Software\Velrotro\Inventory\"
    Public Const DatabaseKey As String = "Database"
    Public Const SettingsKey As String = "Settings"

    ''' <summary>
    ''' File-dialog filter made of description|pattern pairs. The first pair joins every pattern, so
    ''' all supported image types show by default.
    ''' </summary>
    Public Const ImageFilter As String = "Image|*.jpg;*.jpeg;*.bmp;*.gif;*.png|JPEG (*.JPG;*.JPEG)|*.jpg;*.jpeg|BMP (*.BMP)|*.bmp|GIF (*.gif)|*.gif|PNG (*.png)|*.png"

    ''' <summary>
    ''' 10 * 1024 * 1024 = 10,485,760 bytes.
    ''' </summary>
    Public Const maxAttachmentFileSize As Integer = 10 * 1024 * 1024 '10 MB

    ''' <summary>
    ''' One Boolean per screen, action, report or chart. A New instance starts with every flag
    ''' False.
    ''' </summary>
    Public Structure StructPermission
        Public SalesInv As Boolean
        Public Items As Boolean
        Public Customers As Boolean
        Public Vendors As Boolean
        Public Employees As Boolean

        Public AddInvoices As Boolean
        Public UpdateInvoices As Boolean
        Public DeleteInvoices As Boolean
        Public FindInvoices As Boolean

        Public AddCustomers As Boolean
        Public UpdateCustomers As Boolean
        Public DeleteCustomers As Boolean
        Public FindCustomers As Boolean

        Public AddVendors As Boolean
        Public UpdateVendors As Boolean
        Public DeleteVendors As Boolean
        Public FindVendors As Boolean

        Public AddEmployees As Boolean
        Public UpdateEmployees As Boolean
        Public DeleteEmployees As Boolean
        Public FindEmployees As Boolean

        Public AddItems As Boolean
        Public UpdateItems As Boolean
        Public DeleteItems As Boolean
        Public FindItems As Boolean

        Public ItemGroupsAdd As Boolean
        Public ItemGroupsUpdate As Boolean
        Public ItemGroupsDelete As Boolean
        Public ItemGroupsAddToInv As Boolean

        Public RecentSalesInv As Boolean
        Public RecentAddedCustomers As Boolean
        Public RecentAddedVendors As Boolean

        Public LogEvents As Boolean
        Public StockLevelWarning As Boolean
        Public DBConnectionSettings As Boolean
        Public UpdateCompanyInfo As Boolean
        Public UpdatePaymentMethods As Boolean
        Public EmployeeDepartments As Boolean
        Public ItemWarehouses As Boolean
        Public ItemCategories As Boolean
        Public ItemTaxes As Boolean

        Public Report1 As Boolean
        Public Report2 As Boolean
        Public Report3 As Boolean
        Public Report4 As Boolean
        Public Report5 As Boolean
        Public Report6 As Boolean
        Public Report7 As Boolean
        Public Report8 As Boolean
        Public Report9 As Boolean
        Public Report10 As Boolean
        Public Report11 As Boolean
        Public Report12 As Boolean
        Public Report13 As Boolean
        Public Report14 As Boolean
        Public Report15 As Boolean
        Public Report16 As Boolean
        Public Report17 As Boolean
        Public Report18 As Boolean

        Public Chart1 As Boolean
        Public Chart2 As Boolean
        Public Chart3 As Boolean
        Public Chart4 As Boolean
        Public Chart5 As Boolean
        Public Chart6 As Boolean
        Public Chart7 As Boolean
        Public Chart8 As Boolean
        Public Chart9 As Boolean
        Public Chart10 As Boolean
        Public Chart11 As Boolean
        Public Chart12 As Boolean
    End Structure


    Public Structure StructCompanyInfo
        Public CompanyName As String
        Public Address1 As String
        Public Address2 As String
        Public City As String
        Public State As String
        Public Country As String
        Public Phone As String
        Public Fax As String
        Public ZIP As String


    End Structure

    ''' <summary>
    ''' Module-level instances shared by every form. SaveSetting keeps CompanyInfo in step with the
    ''' settings table, and LoadCompanyInfo refills it.
    ''' </summary>
    Public Permission As New StructPermission
    Public CompanyInfo As New StructCompanyInfo

    ''' <summary>
    ''' loadSettings, GetRegVar, SetRegVar and SaveDBSettings each reassign this key. It therefore
    ''' points at whichever subkey was opened last, so don't hold on to it across those calls.
    ''' </summary>
    Public RegistryKey As RegistryKey
    Public PasswordHash As String
    Public CurrentDomain As AppDomain = AppDomain.CurrentDomain

    ''' <summary>
    ''' Stays -1 until a login sets it. AddLogEvent writes it as a quoted value into the log table.
    ''' </summary>
    Public LoginUserID As Single = -1
    Public LoginUsername As String
    Public LoginPassword As String
    Public LoginUserPerm() As String
    Public LastLogin As String
    Public LoginIsAdmin As Boolean

    Public CDBType As Integer = -1


    Public ReportInvID As Single
    Public IsInvoiceDeleted As Boolean
    Public ReportDateFromValue As Integer
    Public ReportDateToValue As Integer
    Public ReportDateFrom As String
    Public ReportDateTo As String
    Public ReportMonth As String
    Public ReportYear As Integer
    Public ReportDetails As String
    Public ReportItemName As String
    Public ReportCustomerName As String
    Public ReportEmployeeName As String
    Public ReportWarehouse As String
    Public ReportLocation As String
    Public ReportActivityOn As String
    Public ReportLastLogin As String
    Public ReportTotalSales As Double
    Public ReportTotalPurchase As Double
    Public ReportTotalProfit As Double
    Public ReportTotalQty As Double

    Public MsgAction As Integer
    Public SplashAction As Integer
    Public IsAppLoaded As Boolean
    Public IsLoaded As Boolean
    Public IsFirstRun As Boolean
    Public NeverShowMsg As Boolean
    Public boolCancelled As Boolean
    Public appStyle As Integer
    Public TmpPermission As String
    'Report:
    Public ReportLoaded As Boolean
    Public ReportCancelled As Boolean

    Public ReportStyleProperties() As String = New String() {"LinesColor", "boxHeaderColor", "boxDetailsColor", "boxDetailsBorderColor", "boxDataColor", "FooterColor", "FooterBorderColor", "TitleTextColor", _
      "SummaryBoxColor", "SummaryBoxBorderColor", "PrintDateTextColor", "PageNumTextColor", "InvCompanyNameTextColor", "InvCompanyInfoColor", "InvTextColor", "InvNotesTextColor", "InvPaymentMethodTextColor", "InvFooterText", "InvFooterTextColor"}

    ''' <summary>
    ''' The numeric values are stored in log.IconIndex and are also used as the ListView image index
    ''' in AddLogEvent.
    ''' </summary>
    Public Enum LogIcon
        Information = 0
        Alert = 1
        ErrorIcon = 2
    End Enum



    Public Const permissionsCount As Short = 84

    ''' <summary>
    ''' Any failure is swallowed, including a missing file, a locked file or a bad path, so the
    ''' caller gets no sign of whether the file was removed.
    ''' </summary>
    Public Sub DeleteFile(ByVal FileLocation As String)
        Try
            Kill(FileLocation)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a '...' SQL literal; for example, it's
    ''' becomes it''s. Only quoted string values go through this; numbers are concatenated into
    ''' statements directly.
    ''' </summary>
    Private Function SQLText(ByVal strValue As String) As String
        Return Replace(strValue, "'", "''")
    End Function

    ''' <summary>
    ''' Reads the six connection values from the Database subkey, falling back to defaults when a
    ''' value is absent. dbType goes through Val, so a missing or non-numeric value gives 0.
    ''' </summary>
    Public Sub loadSettings()
        RegistryKey = Registry.LocalMachine.CreateSubKey(RegistryLocation + DatabaseKey)
        RegistryKey.OpenSubKey(RegistryLocation + DatabaseKey)
        dbType = Val(RegistryKey.GetValue("dbType", 0))
        dbPath = RegistryKey.GetValue("dbPath", Application.StartupPath & "\Data\db.mdb")
        dbServer = RegistryKey.GetValue("dbServer", "127.0.0.1")
        dbUsername = RegistryKey.GetValue("dbUsername", "sa")
        dbPassword = RegistryKey.GetValue("dbPassword", "")
        dbName = RegistryKey.GetValue("dbName", "InventoryDefault")

        ' firstRun defaults to 1 when absent, so the first call sees 1, stores "0" and sets
        ' IsFirstRun. Later calls read "0" and get False. If GetRegVar fails it returns Nothing,
        ' which compares as 0, so IsFirstRun is False.
        If GetRegVar("firstRun", 1) = 1 Then
            SetRegVar("firstRun", 0)
            IsFirstRun = True
        Else
            IsFirstRun = False
        End If


    End Sub

    ''' <summary>
    ''' Returns the value from the Settings subkey, or DefaultVar when the value is absent. On any
    ''' exception it returns Nothing rather than DefaultVar, so callers comparing against the
    ''' default must allow for both.
    ''' </summary>
    Public Function GetRegVar(ByVal strVariable As String, Optional ByVal DefaultVar As String = Nothing) As String
        Try
            RegistryKey = Registry.LocalMachine.CreateSubKey(RegistryLocation + SettingsKey)
            RegistryKey.OpenSubKey(RegistryLocation + SettingsKey)
            Return RegistryKey.GetValue(strVariable, DefaultVar)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Always stores the value as a string (REG_SZ). Returns False instead of throwing on failure,
    ''' for example when writing to HKEY_LOCAL_MACHINE is denied.
    ''' </summary>
    Public Function SetRegVar(ByVal strVariable As String, ByVal Value As String) As Boolean
        Try
            RegistryKey = Registry.LocalMachine.CreateSubKey(RegistryLocation + SettingsKey)
            RegistryKey.OpenSubKey(RegistryLocation + SettingsKey)
            RegistryKey.SetValue(strVariable, Value, RegistryValueKind.String)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes the same six values that loadSettings reads, all as strings. dbType is stored as its
    ''' CStr text and turned back into a number by Val on load. Nothing is caught here, so registry
    ''' errors reach the caller.
    ''' </summary>
    Public Sub SaveDBSettings()
        RegistryKey = Registry.LocalMachine.CreateSubKey(RegistryLocation + DatabaseKey)
        RegistryKey.OpenSubKey(RegistryLocation + DatabaseKey)
        RegistryKey.SetValue("dbType", CStr(dbType), RegistryValueKind.String)
        RegistryKey.SetValue("dbPath", dbPath, RegistryValueKind.String)
        RegistryKey.SetValue("dbServer", dbServer, RegistryValueKind.String)
        RegistryKey.SetValue("dbUsername", dbUsername, RegistryValueKind.String)
        RegistryKey.SetValue("dbPassword", dbPassword, RegistryValueKind.String)
        RegistryKey.SetValue("dbName", dbName, RegistryValueKind.String)
    End Sub

    ''' <summary>
    ''' Upserts a row in the variables table: it looks the name up, then updates when any row
    ''' matches and inserts otherwise. The lookup uses query slot 5, so anything a caller had loaded
    ''' there under "variables" is replaced. Any exception gives False.
    ''' </summary>
    Public Function SetDBVar(ByVal Name As String, ByVal Value As String) As Boolean
        Try
            SQLQuery5("SELECT * FROM variables WHERE varname = '" & SQLText(Name) & "'", "variables")
            If RecordCount5("variables") > 0 Then
                ExecuteSQL("UPDATE variables SET varvalue = '" & SQLText(Value) & "' WHERE varname = '" & SQLText(Name) & "'")
            Else
                ExecuteSQL("INSERT INTO variables(varname,varvalue) VALUES ('" & SQLText(Name) & "','" & SQLText(Value) & "')")
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns varvalue from the row found through query slot 5, or DefaultValue when no row
    ''' matches. Unlike SetDBVar, database errors are not caught here.
    ''' </summary>
    Public Function GetDBVar(ByVal Name As String, Optional ByVal DefaultValue As Object = "") As Object
        SQLQuery5("SELECT * FROM variables WHERE varname = '" & SQLText(Name) & "'", "variables")
        If RecordCount5("variables") > 0 Then
            Return RecordData5("varvalue", "variables")
        End If
        Return DefaultValue
    End Function
    ''' <summary>
    ''' Builds a DialogMsg, hides all four icons, then shows the one that matches Icon and plays the
    ''' matching system sound. The enum pairs share values, so Asterisk and Information land in the
    ''' same branch. None shows no icon and plays no sound. Returns the dialog's result after it
    ''' closes modally.
    ''' </summary>
    Public Function ShowMsg(ByVal Text As String, Optional ByVal Title As String = "", Optional ByVal Icon As MessageBoxIcon = MessageBoxIcon.Asterisk, Optional ByVal Buttons As MessageBoxButtons = MessageBoxButtons.OK, Optional ByVal ErrorDescription As String = "", Optional ByVal ShowActionList As Boolean = False, Optional ByRef ActionList() As String = Nothing, Optional ByVal NeverShowCheckBox As Boolean = False) As DialogResult
        Dim Msg As New DialogMsg
        Msg.IconInfo.Visible = False
        Msg.IconAlert.Visible = False
        Msg.IconError.Visible = False
        Msg.IconQuestion.Visible = False

        Select Case Icon
            Case MessageBoxIcon.Information, MessageBoxIcon.Asterisk
                Msg.IconInfo.Visible = True
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Asterisk)
            Case MessageBoxIcon.Error, MessageBoxIcon.Error
                Msg.IconError.Visible = True
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Hand)
            Case MessageBoxIcon.Warning, MessageBoxIcon.Exclamation
                Msg.IconAlert.Visible = True
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
            Case MessageBoxIcon.Question, MessageBoxIcon.Question
                Msg.IconQuestion.Visible = True
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Question)
        End Select
        ' OK alone moves the OK button into the Cancel slot. OKCancel shifts it left to make room.
        ' Any other button set keeps the designer layout.
        Select Case Buttons
            Case MessageBoxButtons.OK
                Msg.OK_Button.Left = 330
                Msg.Cancel_Button.Visible = False
            Case MessageBoxButtons.OKCancel
                Msg.OK_Button.Left = 257
                Msg.Cancel_Button.Visible = True
        End Select

        If Len(Title) > 0 Then
            Msg.Text = Title
        End If
        Msg.LblMsg.Text = Text

        ' Len is used as a Boolean here, so any non-empty description shows the extra label.
        If Len(ErrorDescription) Then
            Msg.LblErrorDescription.Text = "Error; " & ErrorDescription
            Msg.LblErrorDescription.Width = 312
            Msg.LblErrorDescription.Visible = True
        End If

        ' ActionList must not be Nothing when ShowActionList is True, because its Length is read.
        ' Empty entries are skipped, and only entry 0 becomes the preselected text. For {"",
        ' "Retry"}, the list holds "Retry" but nothing is preselected.
        If ShowActionList Then
            Msg.ListAction.Items.Clear()
            For I As Integer = 0 To ActionList.Length - 1
                If Len(ActionList(I)) > 0 Then
                    Msg.ListAction.Items.Add(ActionList(I))
                    If I = 0 Then
                        Msg.ListAction.Text = ActionList(I)
                    End If
                End If
                Application.DoEvents()
            Next
            Msg.LblAction.Visible = True
            Msg.ListAction.Visible = True
        End If

        ' Cleared before each dialog, so any True value seen after the call was set while this
        ' dialog was open.
        NeverShowMsg = False
        If NeverShowCheckBox Then
            Msg.chkDoNotShowMsg.Visible = True
        Else
            Msg.chkDoNotShowMsg.Visible = False
        End If

        Msg.ShowDialog()

        Return Msg.DialogResult
    End Function

    ''' <summary>
    ''' Returns the entered text only when the dialog closes with OK and the text is non-empty;
    ''' otherwise it returns "". Callers therefore cannot tell a cancel from an empty entry.
    ''' </summary>
    Public Function ShowInput(ByVal Text As String, ByVal Title As String, Optional ByVal DefaultText As String = Nothing, Optional ByVal AcceptNumberOnly As Boolean = False) As String
        Dim Input As New DialogInput
        Input.LblMsg.Text = Text
        Input.Text = Title
        If Len(DefaultText) > 0 Then
            Input.Input_Text.Text = DefaultText
        End If
        Input.NumberOnly = AcceptNumberOnly
        Input.ShowDialog()
        If Input.DialogResult = DialogResult.OK And Len(Input.InputResult) > 0 Then
            Return Input.InputResult
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Encodes the text as ASCII, so characters outside ASCII become '?' before hashing. Each of
    ''' the 16 hash bytes is then written as two lowercase hex digits (0x0A gives "0a"), giving a
    ''' 32-character string.
    ''' </summary>
    Public Function MD5(ByVal SourceText As String) As String
        ' Create an MD5 
        Dim md5Obj As New MD5CryptoServiceProvider()

        ' Convert the input string to a byte[] 
        Dim bytesToHash() As Byte = Encoding.ASCII.GetBytes(SourceText)

        ' Compute the hash 
        bytesToHash = md5Obj.ComputeHash(bytesToHash)

        ' Convert the encoded bytes to a string 
        Dim Result As String = ""
        For Each b As Byte In bytesToHash
            Result += b.ToString("x2")
        Next
        Return Result
    End Function

    ''' <summary>
    ''' Fades the form in steps of 0.1 with Delay milliseconds between them, so a full fade at the
    ''' default 50 ms takes about half a second. DoEvents lets the form repaint between steps.
    ''' Form.Opacity is clamped to 0..1, which is what ends both loops. maxOpacity must therefore
    ''' not exceed 1, or the fade-in loop never finishes.
    ''' </summary>
    Public Sub DialogEffect(ByVal Dialog As Form, Optional ByVal DoHide As Boolean = True, Optional ByVal Delay As Integer = 50, Optional ByVal maxOpacity As Double = 1)
        If DoHide = True Then
            Do While Dialog.Opacity > 0
                Dialog.Opacity -= 0.1
                Thread.Sleep(Delay)
                Application.DoEvents()
            Loop
        Else
            Dialog.Opacity = 0

            Do While Dialog.Opacity < maxOpacity
                Dialog.Opacity += 0.1
                Thread.Sleep(Delay)
                Application.DoEvents()
            Loop
        End If

    End Sub

    ''' <summary>
    ''' Inserts a log row holding the icon's numeric value (ErrorIcon gives 2), the current time as
    ''' text, the user id, the escaped event text and a yyyymmdd DateValue. It then puts the event
    ''' at the top of the main form's log list, so the newest entry is first. Because of On Error
    ''' Resume Next, a failed insert still adds the list entry.
    ''' </summary>
    Public Sub AddLogEvent(ByVal strEvent As String, ByVal Icon As LogIcon)
        On Error Resume Next
        ExecuteSQL("INSERT INTO log(IconIndex,DT,UserID,Event,DateValue) VALUES (" & Icon & ",'" & Now() & "','" & LoginUserID & "','" & SQLText(strEvent) & "'," & GetDateValue(Now().Date) & ")")
        Dim Item As New ListViewItem(strEvent, Icon)
        Item.SubItems.Add(LoginUsername)
        Item.SubItems.Add(Now())
        MainForm.ListLogEvents.Items.Insert(0, Item)
    End Sub

    ''' <summary>
    ''' Late-bound: objText needs Text and Focused. While the box has focus, the % sign is stripped
    ''' so the user edits a bare number. When focus is elsewhere, non-numeric text becomes 0 and a %
    ''' is appended; for example, "7" becomes "7%" and "abc" becomes "0%".
    ''' </summary>
    Public Sub UpdatePercent(ByRef objText As Object)
        If objText.Focused = True Then
            If Len(objText.Text) > 0 Then
                objText.Text = CDec(objText.Text.Replace("%", ""))
            End If
        Else
            If Not IsNumeric(objText.Text) Then
                objText.Text = 0
            End If
            objText.Text = objText.Text.Replace("%", "")
            objText.Text = CDec(objText.Text) & "%"
        End If
    End Sub

    ''' <summary>
    ''' Normalizes a text box in place. FormatNumber with -1 uses the regional default digits and
    ''' grouping. Val reads only up to the first grouping comma, but any positive leading part
    ''' passes. Whole numbers are stored through CLng without grouping, so "1234" stays "1234".
    ''' Fractions keep the formatted text, so "1234.5" becomes "1,234.50" in a US-style locale.
    ''' Values that are zero or less are cleared, and on an exception the text is left unchanged.
    ''' </summary>
    Public Sub CurrencyValue(ByRef objText As Object)
        Try
            If Len(objText.Text) Then
                If Val(FormatNumber(objText.Text, -1)) > 0 Then
                    If IsFloat(objText.Text) = True Then
                        objText.Text = FormatNumber(objText.Text, -1)
                    Else
                        objText.Text = CLng(FormatNumber(objText.Text, -1))
                    End If
                Else
                    objText.Text = ""
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Applies the same rules as CurrencyValue without touching the control, and returns 0 for
    ''' empty, non-positive or unparsable text.
    ''' </summary>
    Public Function GetCurrencyValue(ByVal objText As Object) As String
        Try
            If Len(objText.Text) Then
                If Val(FormatNumber(objText.Text, -1)) > 0 Then
                    If IsFloat(objText.Text) = True Then
                        Return FormatNumber(objText.Text, -1)
                    Else
                        Return CLng(FormatNumber(objText.Text, -1))
                    End If
                Else
                    Return 0
                End If
            End If
            Return 0
        Catch ex As Exception
            Return 0
        End Try


    End Function

    ''' <summary>
    ''' String overload. The formatted text, such as "1,234.50", is converted back to a Double
    ''' (1234.5) in the current culture. Callers passing a String bind here rather than to the
    ''' Object overload.
    ''' </summary>
    Public Function GetCurrencyValue(ByVal cVal As String) As Double
        Try
            If Len(cVal) Then
                If Val(FormatNumber(cVal, -1)) > 0 Then
                    If IsFloat(cVal) = True Then
                        Return FormatNumber(cVal, -1)
                    Else
                        Return CLng(FormatNumber(cVal, -1))
                    End If
                Else
                    Return 0
                End If
            End If
            Return 0
        Catch ex As Exception
            Return 0
        End Try


    End Function


    ''' <summary>
    ''' Formats with the current culture's currency pattern, for example "12.5" becomes "$12.50"
    ''' under en-US. Unparsable input yields the currency form of zero.
    ''' </summary>
    Public Function ConvertToCurrency(ByVal cVal As String) As String
        Try
            Return String.Format("{0:c}", CDec(cVal))
        Catch ex As Exception
            Return String.Format("{0:c}", 0)
        End Try
    End Function

    ''' <summary>
    ''' Same conversion as ConvertToCurrency, but written back into the control's Text.
    ''' </summary>
    Public Sub ToCurrency(ByRef objText As Object)
        Try
            objText.Text = String.Format("{0:c}", CDec(objText.Text))
        Catch ex As Exception
            objText.Text = String.Format("{0:c}", 0)
        End Try
    End Sub

    ''' <summary>
    ''' True only for numeric values that change under CLng. "2.5" gives CLng 2, which differs from
    ''' 2.5, so True. "3" gives False. For non-numeric text, And still evaluates CLng, which throws,
    ''' and the error jump returns False.
    ''' </summary>
    Private Function IsFloat(ByVal TestValue) As Object
        Dim Test As Boolean = False
        On Error GoTo Err
        If IsNumeric(TestValue) And Not (CLng(TestValue) = TestValue) Then
            Test = True
        End If
Err:
        Return Test
    End Function

    ''' <summary>
    ''' Linear, case-sensitive exact match on the text of sub-item FindInCol (0 is the item's own
    ''' text). Returns the first matching index, or -1 when nothing matches or the list is empty.
    ''' </summary>
    Public Function FindListItem(ByVal FindStr As String, ByVal FindInCol As Integer, ByVal objList As Object) As Integer
        If objList.Items.Count > 0 Then
            For I As Integer = 0 To objList.Items.Count - 1
                If objList.Items(I).SubItems(FindInCol).Text = FindStr Then
                    Return I
                End If
            Next
            Return -1
        Else
            Return -1
        End If
    End Function
    ''' <summary>
    ''' Both columns must match on the same row. The first such row's index is returned, otherwise
    ''' -1.
    ''' </summary>
    Public Function FindListMultiItems(ByVal FindStr1 As String, ByVal FindInCol1 As Integer, ByVal FindStr2 As String, ByVal FindInCol2 As Integer, ByVal objList As Object) As Integer
        If objList.Items.Count > 0 Then
            For I As Integer = 0 To objList.Items.Count - 1
                If objList.Items(I).SubItems(FindInCol1).Text = FindStr1 Then
                    With objList
                        If .Items(I).SubItems(FindInCol2).Text = FindStr2 Then
                            Return I
                        End If
                    End With

                End If

            Next
            Return -1
        Else
            Return -1
        End If

    End Function

    ''' <summary>
    ''' Each GetSetting call re-runs the settings query, so this makes eight round trips. Every
    ''' named column must exist in the settings table, or the lookup throws.
    ''' </summary>
    Public Sub LoadCompanyInfo()
        With CompanyInfo
            .CompanyName = GetSetting("BusinessName")
            .Address1 = GetSetting("Address1")
            .Address2 = GetSetting("Address2")
            .City = GetSetting("City")
            .State = GetSetting("State")
            .ZIP = GetSetting("ZIP")
            .Phone = GetSetting("Phone")
            .Fax = GetSetting("Fax")
        End With

    End Sub

    ''' <summary>
    ''' Returns normalized "n%" text without changing the control. Empty, non-numeric or negative
    ''' input becomes "0%", so "-5%" becomes "0%" and "12" becomes "12%".
    ''' </summary>
    Public Function ToPercentage(ByRef objText As Object) As String
        Dim Percentage As String = objText.Text.Replace("%", "")
        If Not IsNumeric(Percentage) Or Len(Percentage) < 1 Or Val(Percentage) < 0 Then
            Percentage = 0
        End If

        Percentage += "%"

        Return Percentage
    End Function

    ''' <summary>
    ''' Val stops at the first character it can't read, so "15.5%" gives 15.5 and "abc" gives 0.
    ''' </summary>
    Public Function PercentValue(ByVal strPercent As String) As Double
        Return Val(strPercent.Replace("%", ""))
    End Function

    ''' <summary>
    ''' Treats settings as a one-row table and reads column strVar from row 0. An empty value or
    ''' DBNull (whose ToString is empty) returns "", and so does a table with no rows. A fresh
    ''' DataSet is filled on each call, so the result is never cached.
    ''' </summary>
    Public Function GetSetting(ByVal strVar As String) As Object
        Dim TmpDataSet As New DataSet
        Command.CommandText = "SELECT * FROM settings"
        DA.Fill(TmpDataSet, "settings")
        If TmpDataSet.Tables("settings").Rows.Count > 0 Then
            Dim X = TmpDataSet.Tables("settings").Rows(0).Item(strVar)
            If X.ToString.Length > 0 Then
                Return TmpDataSet.Tables("settings").Rows(0).Item(strVar)
            Else
                Return ""
            End If
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Known company fields are mirrored into CompanyInfo first, so the in-memory copy matches
    ''' without a reload. strVar is placed into the SQL as a column name, so it must be an existing
    ''' settings column chosen by code. An empty table gets an insert; otherwise the UPDATE has no
    ''' WHERE clause and sets that column on every row.
    ''' </summary>
    Public Sub SaveSetting(ByVal strVar As String, ByVal Value As String)
        Select Case strVar
            Case "BusinessName"
                CompanyInfo.CompanyName = Value
            Case "Address1"
                CompanyInfo.Address1 = Value
            Case "Address2"
                CompanyInfo.Address2 = Value
            Case "City"
                CompanyInfo.City = Value
            Case "State"
                CompanyInfo.State = Value
            Case "ZIP"
                CompanyInfo.ZIP = Value
            Case "Phone"
                CompanyInfo.Phone = Value
            Case "Fax"
                CompanyInfo.Fax = Value
        End Select

        Dim TmpDS As New DataSet
        Command.CommandText = "SELECT * FROM settings"
        DA.SelectCommand = Command
        DA.Fill(TmpDS, "settings")

        If TmpDS.Tables("settings").Rows.Count < 1 Then
            Command.CommandText = "INSERT INTO settings(" & strVar & ") VALUES ('" & SQLText(Value) & "')"
        Else
            Command.CommandText = "UPDATE settings SET " & strVar & " = '" & SQLText(Value) & "'"
        End If
        Command.ExecuteNonQuery()
        TmpDS = Nothing

    End Sub

    ''' <summary>
    ''' Reads the item's TaxID, then that tax row's Percentage, all through query slot 5, which
    ''' replaces its "items" and "taxes" tables. A TaxID of 0 or less, or a missing tax row, yields
    ''' 0. The string TaxID is compared numerically with 0.
    ''' </summary>
    Public Function GetItemTaxPercentage(ByVal ItemID As Single) As String
        SQLQuery5("SELECT * FROM items WHERE id = " & ItemID, "items")
        Dim TaxID As String = RecordData5("TaxID", "items")
        If TaxID > 0 Then
            SQLQuery5("SELECT * FROM taxes WHERE id = " & TaxID, "taxes")
            If RecordCount5("taxes") > 0 Then
                Return RecordData5("Percentage", "taxes")
            End If
            Return 0
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Same lookup by item name. The name is escaped because it is compared as a quoted literal.
    ''' </summary>
    Public Function GetItemTaxPercentage(ByVal ItemName As String) As String
        SQLQuery5("SELECT * FROM items WHERE ItemName = '" & SQLText(ItemName) & "'", "items")
        Dim TaxID As String = RecordData5("TaxID", "items")
        If TaxID > 0 Then
            SQLQuery5("SELECT * FROM taxes WHERE id = " & TaxID, "taxes")
            If RecordCount5("taxes") > 0 Then
                Return RecordData5("Percentage", "taxes")
            End If
            Return 0
        End If
        Return 0
    End Function

    ''' <summary>
    ''' For each invoice line of a non-service item, subtracts the quantity from the stock row at
    ''' the invoice's warehouse and location, or adds it back when UNPostInv is set. Stock 10 with
    ''' quantity 3 gives 7 when posting and 13 when unposting. With no stock row, posting creates
    ''' one at -3. Rows left with OpenQty and Qty both 0 are then deleted.
    ''' </summary>
    Public Sub PostSalesInv(ByVal InvID As Single, Optional ByVal UNPostInv As Boolean = False)
        SQLQuery3("SELECT * FROM sales WHERE id = " & InvID, "sales")
        If RecordCount3("sales") < 1 Then Exit Sub
        ' Warehouse and location are copied out now because slot 3 is reused for items and
        ' items_qty inside the loop. Slot 4 holds the lines being iterated, so nothing in the loop
        ' may query slot 4; UpdateStockLevel, for instance, does.
        Dim WarehouseID As String = RecordData3("WarehouseID", "sales")
        Dim LocationID As String = RecordData3("LocationID", "sales")
        SQLQuery4("SELECT * FROM sales_items WHERE InvID = " & InvID, "sales_items")
        If RecordCount4("sales_items") < 1 Then Exit Sub
        For I As Integer = 0 To RecordCount4("sales_items") - 1
            Dim ItemIDtmp As Single = DS4.Tables("sales_items").Rows(I).Item("ItemID")
            Dim QtyTmp As Double = DS4.Tables("sales_items").Rows(I).Item("Qty")
            SQLQuery3("SELECT * FROM items WHERE id = " & ItemIDtmp, "items")
            If RecordCount3("items") > 0 Then
                If RecordData3("IsService", "items") = 0 Then

                    Dim TotalInStockBefore As Double
                    Dim NewTotalInStock As Double
                    SQLQuery3("SELECT * FROM items_qty WHERE ItemID = " & ItemIDtmp & " AND WarehouseID = " & WarehouseID & " AND LocationID = " & LocationID, "items_qty")
                    If RecordCount3("items_qty") > 0 Then
                        TotalInStockBefore = RecordData3("Qty", "items_qty")
                        If UNPostInv = False Then
                            NewTotalInStock = TotalInStockBefore - QtyTmp
                        Else
                            NewTotalInStock = TotalInStockBefore + QtyTmp
                        End If

                        ExecuteSQL("UPDATE items_qty SET Qty = " & NewTotalInStock & " WHERE ItemID = " & ItemIDtmp & " AND WarehouseID = " & WarehouseID & " AND LocationID = " & LocationID)
                    Else
                        If UNPostInv = False Then
                            NewTotalInStock = "-" & QtyTmp
                        Else
                            NewTotalInStock = QtyTmp
                        End If
                        ExecuteSQL("INSERT INTO items_qty(ItemID,WarehouseID,LocationID,OpenQty,Qty) VALUES (" & ItemIDtmp & "," & WarehouseID & "," & LocationID & ",0," & NewTotalInStock & ")")
                    End If
                End If

            End If
            Application.DoEvents()
        Next
        ExecuteSQL("DELETE FROM items_qty WHERE OpenQty = 0 AND Qty = 0")
    End Sub

    ''' <summary>
    ''' Adds Qty to or removes it from one item's stock row at a warehouse and location, creating
    ''' the row when absent. Services are not skipped here. The return value is the new quantity
    ''' even if the cleanup then deletes that row; for example, stock 5 minus 5 returns 0 and the
    ''' row is removed when OpenQty is 0. Uses query slot 4.
    ''' </summary>
    Public Function UpdateStockLevel(ByVal ItemID As Single, ByVal WarehouseID As Single, ByVal LocationID As Single, ByVal Qty As Double, Optional ByVal AddToStock As Boolean = True) As Double
        SQLQuery4("SELECT * FROM items WHERE id = " & ItemID, "items")
        If RecordCount4("items") < 1 Then Return 0

        Dim TotalInStockBefore As Double
        Dim NewTotalInStock As Double
        SQLQuery4("SELECT * FROM items_qty WHERE ItemID = " & ItemID & " AND WarehouseID = " & WarehouseID & " AND LocationID = " & LocationID, "items_qty")
        If RecordCount4("items_qty") > 0 Then
            TotalInStockBefore = RecordData4("Qty", "items_qty")
            If AddToStock = True Then
                NewTotalInStock = TotalInStockBefore + Qty
            Else
                NewTotalInStock = TotalInStockBefore - Qty
            End If

            ExecuteSQL("UPDATE items_qty SET Qty = " & NewTotalInStock & " WHERE ItemID = " & ItemID & " AND WarehouseID = " & WarehouseID & " AND LocationID = " & LocationID)
        Else
            If AddToStock = True Then
                NewTotalInStock = Qty
            Else
                NewTotalInStock = "-" & Qty
            End If
            ExecuteSQL("INSERT INTO items_qty(ItemID,WarehouseID,LocationID,Qty,OpenQty) VALUES (" & ItemID & "," & WarehouseID & "," & LocationID & "," & NewTotalInStock & ",0)")
        End If

        ExecuteSQL("DELETE FROM items_qty WHERE OpenQty = 0 AND Qty = 0")
        Return NewTotalInStock
    End Function

    ''' <summary>
    ''' The result is whatever IsInvoiceDeleted holds after the dialog form's DeleteInvoice returns.
    ''' </summary>
    Public Function DeleteSalesInvoice(ByVal DelInvNum As String, Optional ByVal RemoveSelected As Boolean = True) As Boolean
        DialogDelSalesInv.DeleteInvoice(DelInvNum, RemoveSelected)
        Return IsInvoiceDeleted
    End Function

    ''' <summary>
    ''' Shows an error and returns False when the name isn't found. After the user confirms, it
    ''' deletes the item, all its stock rows and its attachments with DocType 0. Cancelling returns
    ''' False and changes nothing.
    ''' </summary>
    Public Function DeleteItem(ByVal ItemName As String)
        SQLQuery("SELECT * FROM items WHERE ItemName = '" & SQLText(ItemName) & "'", "items")
        If RecordCount("items") < 1 Then
            ShowMsg(ModLanguage.strNOTFoundRecord, ModLanguage.strError, MessageBoxIcon.Error)
            Return False
        End If
        Dim itemID As Single = RecordData("id", "items")
        Dim Result As DialogResult = ShowMsg("Are you sure you want to delete the item: " & RecordData("ItemName", "items") & "?", "Delete Item", MessageBoxIcon.Question, MessageBoxButtons.OKCancel)
        If Result = DialogResult.OK Then
            ExecuteSQL("DELETE FROM items WHERE id = " & itemID)
            ExecuteSQL("DELETE FROM items_qty WHERE ItemID = " & itemID)
            ExecuteSQL("DELETE FROM attachments WHERE DocID = " & itemID & " AND DocType = 0")
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns "-" for a service item. Otherwise it returns the sum of Qty across all warehouse and
    ''' location rows, or "0" when the item or its stock rows are missing. The String += Double
    ''' performs numeric addition, so rows of 4 and 6.5 give "10.5".
    ''' </summary>
    Public Function GetTotalInStock(ByVal ItemName As String) As String
        Dim TotalInStock As String = 0
        SQLQuery4("SELECT * FROM items WHERE ItemName = '" & SQLText(ItemName) & "'", "items")
        If RecordCount4("items") > 0 Then
            If RecordData4("IsService", "items") = 1 Then
                TotalInStock = "-"
            Else
                Dim ItemID As Single = RecordData4("id", "items")
                SQLQuery4("SELECT * FROM items_qty WHERE ItemID = " & ItemID, "items_qty")
                If RecordCount4("items_qty") > 0 Then
                    For I As Single = 0 To RecordCount4("items_qty") - 1
                        TotalInStock += DS4.Tables("items_qty").Rows(I).Item("Qty")
                        Application.DoEvents()
                    Next
                Else
                    TotalInStock = 0
                End If
            End If
        End If

        Return TotalInStock
    End Function


    ''' <summary>
    ''' Builds year, month and day as zero-padded digits and converts them to an integer, so day 5
    ''' of month 3 becomes the four-digit year followed by 0305. Later dates always give larger
    ''' numbers, so date ranges compare as plain integers.
    ''' </summary>
    Public Function GetDateValue(ByVal vDate As Date) As Integer
        Return vDate.Year.ToString("0000") & vDate.Month.ToString("00") & vDate.Day.ToString("00")
    End Function


    ''' <summary>
    ''' On Error Resume Next lets each shutdown step run even when an earlier one fails, for example
    ''' when a form was already disposed.
    ''' </summary>
    Public Sub ExitApp()
        On Error Resume Next
        Cnn.Close()
        Cnn = Nothing
        DS = Nothing
        ds2 = Nothing
        ds3 = Nothing
        ds4 = Nothing
        SplashScreen.Dispose()
        MainForm.Dispose()
        MainForm = Nothing
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Empties report_sales_items and refills it with the invoice's lines. Item ids are resolved to
    ''' names, and prices and totals are stored as formatted currency text. ReportInvID is set
    ''' before the report is generated. IsReport chooses FrmNewReport or FrmReport. An invoice with
    ''' no lines only shows a message.
    ''' </summary>
    Public Sub PrintSalesInvoice(ByVal InvoiceID As Single, Optional ByVal IsReport As Boolean = False)
        SQLQuery4("SELECT * FROM sales_items WHERE InvID = " & InvoiceID, "sales_items")
        If RecordCount4("sales_items") < 1 Then
            ShowMsg(ModLanguage.strNoResult)
            Exit Sub
        End If

        ExecuteSQL("DELETE FROM report_sales_items")
        Dim X As Single = RecordCount4("sales_items")
        For I As Single = 0 To X - 1
            Dim Qty As String = DS4.Tables("sales_items").Rows(I).Item("Qty")
            Dim ItemName As String = ItemIDToName(DS4.Tables("sales_items").Rows(I).Item("ItemID").ToString)
            Dim Price As String = ConvertToCurrency(DS4.Tables("sales_items").Rows(I).Item("Price").ToString)
            Dim TaxRate As String = DS4.Tables("sales_items").Rows(I).Item("TaxRate")
            Dim Total As String = ConvertToCurrency(DS4.Tables("sales_items").Rows(I).Item("Total"))

            ExecuteSQL("INSERT INTO report_sales_items(Qty,ItemName,Price,TaxRate,Total) VALUES (" & Qty & ",'" & SQLText(ItemName) & "','" & Price & "','" & TaxRate & "','" & Total & "')")
            Application.DoEvents()
        Next
        ReportInvID = InvoiceID
        If IsReport = True Then
            FrmNewReport.GenerateReport("SalesInvoice", "SELECT * FROM report_sales_items", "report_sales_items")
        Else
            FrmReport.GenerateReport("SalesInvoice", "SELECT * FROM report_sales_items", "report_sales_items", True)
        End If
    End Sub

    ''' <summary>
    ''' A Permission value of "01" or "02" shows the administrator or full-access warning and stops.
    ''' So does a row with IsAdmin = 1, with wording that depends on whether it is the logged-in
    ''' user. Only other accounts reach the permission dialog.
    ''' </summary>
    Public Sub UpdateUserPermission(ByVal strUsername As String)
        SQLQuery("SELECT * FROM users WHERE Username = '" & SQLText(strUsername) & "'", "users")
        If RecordData("Permission", "users") = "01" Then
            ShowMsg("You must change the account type to user account instead of administrator to modify the account permission.", , MessageBoxIcon.Warning)
            Exit Sub
        ElseIf RecordData("Permission", "users") = "02" Then
            ShowMsg("You must change the account type to user account instead of full access to modify the account permission.", , MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim TmpPerm As String = RecordData("Permission", "users")
        If RecordData("IsAdmin", "users") = 1 Then
            If LoginUsername = RecordData("Username", "users") Then
                ShowMsg("You can't modify the main administrator account permission.", , MessageBoxIcon.Warning)
            Else
                ShowMsg("You can't modify the main administrator account permission." & vbNewLine & "To perform this action, first change the account type to user account instead of administrator.", , MessageBoxIcon.Warning)
            End If
            Exit Sub
        End If
        DialogUserPermission.StartDirectUpdate(strUsername)

    End Sub

    ''' <summary>
    ''' Reads the whole file in one ReadBytes call sized by the stream length. Closing the
    ''' BinaryReader also closes the FileStream beneath it. Open and read errors reach the caller.
    ''' </summary>
    Public Function LoadFileBytes(ByVal FileLocation As String) As Byte()
        Dim fs As FileStream = New FileStream(FileLocation, FileMode.Open, FileAccess.Read)
        Dim br As BinaryReader = New BinaryReader(fs)
        Dim Buffer As Byte() = br.ReadBytes(fs.Length)
        'Everything is now in the buffer,flush stream
        fs.Flush()
        'Close file reader
        br.Close()
        br = Nothing
        fs = Nothing
        Return Buffer
    End Function

    ''' <summary>
    ''' Fills the fixed result-count choices, with "Customize..." last and the first entry selected.
    ''' </summary>
    Public Sub FillList_ShowResults(ByVal objList As Object)
        objList.Items.Clear()
        objList.Items.Add("All Result")
        objList.Items.Add("Top 10")
        objList.Items.Add("Top 20")
        objList.Items.Add("Top 50")
        objList.Items.Add("Top 100")
        objList.Items.Add("Top 200")
        objList.Items.Add("Top 500")
        objList.Items.Add("Top 1000")
        objList.Items.Add("Customize...")
        objList.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Runs only when "Customize..." is chosen. An empty reply, which InputBox also returns on
    ''' Cancel, goes back to the first entry. Non-numeric input or values below 1 re-prompt through
    ''' TryAgain. An existing "Top N" entry is simply selected. A new one is added by removing and
    ''' re-adding "Customize...", so that entry stays last; entering 75 appends "Top 75" after "Top
    ''' 1000".
    ''' </summary>
    Public Sub showResultDropDown(ByRef objDropDown As Object)
        If objDropDown.Text.ToLower = "customize..." Then
TryAgain:
            Dim InputNum As String = InputBox("Number of results :")
            If InputNum.Length < 1 Then
                objDropDown.SelectedIndex = 0
                Exit Sub
            End If
            If Not IsNumeric(InputNum) Then
                ShowMsg("Please enter a valid number.", , MessageBoxIcon.Warning)
                GoTo TryAgain
            End If
            If InputNum < 1 Then
                ShowMsg("Please enter a number greater than zero.", , MessageBoxIcon.Warning)
                GoTo TryAgain
            End If
            Dim Index As Integer = objDropDown.Items.IndexOf("Top " & InputNum)
            If Index < 0 Then
                objDropDown.Items.Remove("Customize...")
                objDropDown.Items.Add("Top " & InputNum)
                objDropDown.Items.Add("Customize...")
                objDropDown.Text = "Top " & InputNum
            Else
                objDropDown.SelectedIndex = Index
                Exit Sub
            End If

        End If
    End Sub


    ''' <summary>
    ''' Downloads the response body as a string with a GET request, and returns Nothing on any
    ''' failure.
    ''' </summary>
    Public Function HTTPRequest(ByVal strURL As String) As String
        Try
            Dim WC As New WebClient
            Dim strResponse As String = WC.DownloadString(strURL)
            Return strResponse
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Routes unhandled exceptions to the two handlers below, and stores 2.2 as AppVersion when the
    ''' registry holds anything else. A missing value reads as Nothing, which compares as 0, so it
    ''' is written.
    ''' </summary>
    Public Sub ApplicationLoad()
        AddHandler CurrentDomain.UnhandledException, AddressOf UnhandledError
        AddHandler Application.ThreadException, AddressOf ThreadUnhandledError

        If GetRegVar("AppVersion", Nothing) <> 2.2 Then
            SetRegVar("AppVersion", 2.2)
        End If


    End Sub

    ''' <summary>
    ''' True only when the hard-coded key under HKEY_LOCAL_MACHINE\Software opens. A missing key or
    ''' an access error gives False.
    ''' </summary>
    Public Function IsCRRuntimeInstalled() As Boolean
        Try
            Dim Key As Microsoft.Win32.RegistryKey
            Key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Business Objects")
            If Key IsNot Nothing Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 0 picks one style and every other value picks the other, always setting the bar manager and
    ''' the navigation pane together so they match.
    ''' </summary>
    Public Sub SetAppStyle(ByVal styleId As Integer)
        If styleId = 0 Then
            MainForm.DotNetBarManager.Style = eDotNetBarStyle.Office2003
            MainForm.NavPane.Style = eDotNetBarStyle.Office2003
        Else
            MainForm.DotNetBarManager.Style = eDotNetBarStyle.Office2007
            MainForm.NavPane.Style = eDotNetBarStyle.Office2007
        End If
    End Sub
    Public Sub setStatus(ByVal strStatus As String)
        MainForm.Statusbar.Items(0).Text = strStatus
    End Sub
    ''' <summary>
    ''' Finds a public property by exact, case-sensitive name. Only writable properties are
    ''' considered, so a read-only property yields Nothing, as does any exception.
    ''' </summary>
    Public Function getProperty(ByVal control As UserControl, ByVal propertyName As String) As Object
        Try
            Dim properties As PropertyInfo() = control.GetType().GetProperties()
            For Each propertyInfo As PropertyInfo In control.GetType().GetProperties()
                If propertyInfo.CanWrite AndAlso propertyInfo.Name = propertyName Then
                    Return propertyInfo.GetValue(control, Nothing)
                End If
            Next
            Return Nothing
        Catch ex As Exception
            Return Nothing

        End Try
    End Function
    ''' <summary>
    ''' Sets every writable public property with that name. A value of the wrong type throws inside
    ''' SetValue, and the exception is swallowed without notice.
    ''' </summary>
    Public Sub setProperty(ByVal control As UserControl, ByVal propertyName As String, ByVal value As Object)
        Try
            Dim properties As PropertyInfo() = control.GetType().GetProperties()
            For Each propertyInfo As PropertyInfo In control.GetType().GetProperties()
                If propertyInfo.CanWrite AndAlso propertyInfo.Name = propertyName Then
                    propertyInfo.SetValue(control, value, Nothing)
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub
    Private Sub UnhandledError(ByVal sender As Object, ByVal e As UnhandledExceptionEventArgs)
    End Sub

    ''' <summary>
    ''' With Application.ThreadException handled, UI-thread exceptions show this error dialog and
    ''' the application keeps running instead of showing the default dialog.
    ''' </summary>
    Private Sub ThreadUnhandledError(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        ShowMsg(e.Exception.Message, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
    End Sub

    ''' <summary>
    ''' Appends the application version and IsRegistered to the order address. Extra parameters,
    ''' when given, are joined with a leading '&amp;'.
    ''' </summary>
    Public Sub BuyNow(Optional ByVal strParameters As String = "")
        OpenAddress("http://www.shop.example/inventory/order.php?app_version=" & 2.2 & "&upgrade_standard=" & IsRegistered & IIf(strParameters.Length > 0, "&" & strParameters, Nothing))
    End Sub
    Public Sub TechnicalSupport()
        OpenAddress("http://www.shop.example/contact.php")
    End Sub
    ''' <summary>
    ''' Opens Address (a web address or a file) with its program. Mono's shell execute finds xdg-open
    ''' but does not start it, so under Mono xdg-open (package xdg-utils) is started with the address
    ''' itself, a file's path with '/' between its folders.
    ''' </summary>
    Public Sub OpenAddress(ByVal Address As String)
        ' The address is wrapped in double quotes so a path containing spaces reaches xdg-open as
        ' one argument.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            System.Diagnostics.Process.Start("xdg-open", """" & Address.Replace("\", "/") & """")
        Else
            System.Diagnostics.Process.Start(Address)
        End If
    End Sub
    ''' <summary>
    ''' Sends Parameters as an ASCII form-urlencoded POST body, so the values must already be
    ''' URL-encoded. ContentLength is set before the request stream is opened. Returns the trimmed
    ''' response body. Any failure, including the WebException that GetResponse throws for an error
    ''' status, gives Nothing.
    ''' </summary>
    Public Function HttpPost(ByVal URI As String, ByVal Parameters As String) As String
        Try
            Dim req As System.Net.WebRequest = System.Net.WebRequest.Create(URI)
            req.ContentType = "application/x-www-form-urlencoded"
            req.Method = "POST"
            'syntax for parameter var: &param1=test&param2=test'

            'encode the parameters as form data:
            Dim formData() As Byte = Encoding.ASCII.GetBytes(Parameters)
            req.ContentLength = formData.Length

            ' Send the request:
            Dim post As Stream = req.GetRequestStream()
            post.Write(formData, 0, formData.Length)
            post.Close()

            ' Pick up the response:
            Dim resp As System.Net.WebResponse = req.GetResponse()
            If resp Is Nothing Then
                Return Nothing
            End If
            ' Closed after reading: an open response keeps its connection, and with two of them
            ' taken the next request waits until it times out.
            Using sr As System.IO.StreamReader = New System.IO.StreamReader(resp.GetResponseStream())
                Return sr.ReadToEnd().Trim()
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
End Module
