Imports System.Management
Imports Microsoft.Win32

''' <summary>
''' Licence state of the running copy and the online activation used by FrmActivate. The licence
''' record is kept in the registry beside the program settings (RegistryLocation + LicenseKey) and
''' every answer comes from the vendor's activation service through HttpPost: nothing here makes a
''' copy registered without the service's reply.
''' </summary>
Module ModLicense

    ''' <summary>
    ''' Edition codes; the numbers are the licence type codes of the activation service, kept in
    ''' LicType and converted with CType.
    ''' </summary>
    Public Enum LicStatusEnum
        TrialVersion = 0
        StandardEdition = 1
        PremiumEdition = 2
    End Enum

    Public Const LicenseKey As String = "License"
    Public Const ActivationURL As String = "http://www.velrotro.example/inventory/activation.php"

    Public licenseStatus As LicStatusEnum = LicStatusEnum.TrialVersion
    Public IsRegistered As Boolean = False

    Public LicActivationCode As String
    Public LicUsername As String
    Public LicPassword As String
    ''' <summary>
    ''' Start and expiry as GetDateValue numbers in text, e.g. "20240131".
    ''' </summary>
    Public LicStartDate As String
    Public LicExpireDate As String
    Public LicHash As String
    Public LicType As Integer
    Public licGH As String

    ''' <summary>
    ''' Set when a silent reauthorization fails, so FrmActivate's Next retries it.
    ''' </summary>
    Public ReauthorizationMode As Boolean = False
    ''' <summary>
    ''' Date text of the next online reauthorization (the licence expiry), shown in About.
    ''' </summary>
    Public ReauthorizationDate As String
    ''' <summary>
    ''' Set when the service reports the activation deactivated.
    ''' </summary>
    Public IsDisabled As Boolean = False

    Private Function LicenseRegKey() As RegistryKey
        Return Registry.LocalMachine.CreateSubKey(RegistryLocation + LicenseKey)
    End Function

    ''' <summary>
    ''' Posts Action, ActivationCode and the given parameters to the activation service and returns
    ''' its reply keyword; Nothing when the service cannot be reached.
    ''' </summary>
    Public Function SendRequest(ByVal Action As String, ByVal ActivationCode As String, ByVal Parameters As String) As String
        Dim strData As String = "Action=" & Uri.EscapeDataString(Action) & "&ActivationCode=" & Uri.EscapeDataString(If(ActivationCode, ""))
        If Len(Parameters) > 0 Then strData = strData & "&" & Parameters
        Return HttpPost(ActivationURL, strData)
    End Function

    ''' <summary>
    ''' Activates the code for the account online. A reply "Activated|start|expire|type" (dates as
    ''' GetDateValue numbers) stores the licence and registers the copy; any other reply fails and
    ''' is shown on FrmActivate's failed panel. Silent is the reauthorization mode: no wizard step
    ''' on success, and on failure Next retries.
    ''' </summary>
    Public Function ActivateProduct(ByVal ActivationCode As String, ByVal Username As String, ByVal Password As String, ByVal Silent As Boolean) As Boolean
        Dim mResult As String = SendRequest("activate", ActivationCode, "Username=" & Uri.EscapeDataString(If(Username, "")) & "&Password=" & Uri.EscapeDataString(If(Password, "")) & "&ProcessorID=" & Uri.EscapeDataString(GetProcessorId()))
        Dim mFields() As String = Split(If(mResult, ""), "|")

        FrmActivate.LblValidatingAccount.Visible = False
        FrmActivate.LblCreatingAccount.Visible = False
        IsDisabled = (mResult = "Deactivated")

        If mFields.Length = 4 AndAlso mFields(0) = "Activated" AndAlso IsNumeric(mFields(1)) AndAlso IsNumeric(mFields(2)) AndAlso IsNumeric(mFields(3)) Then
            LicActivationCode = ActivationCode
            LicUsername = Username
            LicPassword = Password
            LicStartDate = mFields(1)
            LicExpireDate = mFields(2)
            LicType = CInt(mFields(3))
            LicHash = GetGH()
            SetLicense(LicStartDate, LicExpireDate, LicHash, LicActivationCode, LicUsername, LicPassword, LicType)
            SetCurrentActivationUses(0)
            LoadLicenseData()
            licGH = LicHash
            IsRegistered = True
            licenseStatus = CType(LicType, LicStatusEnum)
            ReauthorizationMode = False
            If Not Silent Then FrmActivate.ChangeWizardStep(4)
            Return True
        End If

        Dim strMsg As String
        Select Case mResult
            Case "!"
                strMsg = strActMsgInvalid
            Case "Deactivated"
                strMsg = strActMsgDeactivated
            Case "UniqueCodeRequired"
                strMsg = strActMsgUnicodeRequired
            Case "AllLicensesInUse"
                strMsg = strActMsgAllLicensesInUse
            Case "NOTPaidLicense"
                strMsg = strActMsgLicenseNotPaid
            Case Else
                strMsg = strActErrorTryLater
        End Select

        FrmActivate.HidePanels()
        If Silent Then
            ReauthorizationMode = True
            FrmActivate.LblErrTitle.Text = "Re-authorization Failed"
            FrmActivate.LblReauthorizing.Visible = True
        Else
            FrmActivate.LblErrTitle.Text = "Activation Failed"
            FrmActivate.LblReauthorizing.Visible = False
        End If
        FrmActivate.LblErrMsg.Text = strMsg
        FrmActivate.PanelFailed.Visible = True
        Return False
    End Function

    ''' <summary>
    ''' ProcessorId of the first processor (WMI); empty when it cannot be read.
    ''' </summary>
    Public Function GetProcessorId() As String
        Try
            Dim mSearcher As New ManagementObjectSearcher("SELECT ProcessorId FROM Win32_Processor")
            For Each mObj As ManagementObject In mSearcher.Get()
                Return CStr(mObj("ProcessorId")).Trim
            Next
        Catch ex As Exception
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Hash of this machine and the licence fields, which a stored licence must match.
    ''' </summary>
    Public Function GetGH() As String
        Return MD5(GetProcessorId() & "|" & LicActivationCode & "|" & LicUsername & "|" & LicStartDate & "|" & LicExpireDate & "|" & LicType)
    End Function

    Public Sub SetLicense(ByVal StartDate As String, ByVal ExpireDate As String, ByVal Hash As String, ByVal ActivationCode As String, ByVal Username As String, ByVal Password As String, ByVal Type As Integer)
        Try
            Dim mKey As RegistryKey = LicenseRegKey()
            mKey.SetValue("StartDate", If(StartDate, ""), RegistryValueKind.String)
            mKey.SetValue("ExpireDate", If(ExpireDate, ""), RegistryValueKind.String)
            mKey.SetValue("Hash", If(Hash, ""), RegistryValueKind.String)
            mKey.SetValue("ActivationCode", If(ActivationCode, ""), RegistryValueKind.String)
            mKey.SetValue("Username", If(Username, ""), RegistryValueKind.String)
            mKey.SetValue("Password", If(Password, ""), RegistryValueKind.String)
            mKey.SetValue("Type", CStr(Type), RegistryValueKind.String)
            mKey.Close()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub RemoveLicense()
        Try
            Registry.LocalMachine.DeleteSubKeyTree(RegistryLocation + LicenseKey)
        Catch ex As Exception
        End Try
        LicActivationCode = Nothing
        LicUsername = Nothing
        LicPassword = Nothing
        LicStartDate = Nothing
        LicExpireDate = Nothing
        LicHash = Nothing
        LicType = 0
        ReauthorizationDate = Nothing
        IsRegistered = False
        licenseStatus = LicStatusEnum.TrialVersion
    End Sub

    Public Sub LoadLicenseData()
        Try
            Dim mKey As RegistryKey = LicenseRegKey()
            LicActivationCode = mKey.GetValue("ActivationCode", Nothing)
            LicUsername = mKey.GetValue("Username", Nothing)
            LicPassword = mKey.GetValue("Password", Nothing)
            LicStartDate = mKey.GetValue("StartDate", Nothing)
            LicExpireDate = mKey.GetValue("ExpireDate", Nothing)
            LicHash = mKey.GetValue("Hash", Nothing)
            LicType = Val(mKey.GetValue("Type", "0"))
            mKey.Close()
        Catch ex As Exception
        End Try
        ' The expiry number yyyymmdd is shown as a date.
        If Len(LicExpireDate) = 8 AndAlso IsNumeric(LicExpireDate) Then
            ReauthorizationDate = DateSerial(CInt(LicExpireDate.Substring(0, 4)), CInt(LicExpireDate.Substring(4, 2)), CInt(LicExpireDate.Substring(6, 2))).ToShortDateString
        Else
            ReauthorizationDate = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Launches counted since the last activation; Nothing when no count is stored.
    ''' </summary>
    Public Function GetCurrentActivationUses() As String
        Try
            Return LicenseRegKey().GetValue("ActivationUses", Nothing)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Sub SetCurrentActivationUses(ByVal Count As Integer)
        Try
            LicenseRegKey().SetValue("ActivationUses", CStr(Count), RegistryValueKind.String)
        Catch ex As Exception
        End Try
    End Sub

End Module
