Module ModLanguage
	' user management
	Public strUsersManagement As String = "Users Management"
	''' <summary>
	''' These texts are public module fields rather than constants. Any code in the namespace can
	''' read them without qualification and can also reassign them at run time.
	''' </summary>
	Public strNOTFoundRecord As String = "Can't find recordset!"
	Public strError As String = "Error"
	Public strNoResult As String = "No results found!"
	Public strTotal As String = "Total"
	Public strNoItems As String = "You must add at least one item."

	''' <summary>
	''' The doubled quote marks inside the literal become real quote marks, so the message shows the
	''' word Search in quotes.
	''' </summary>
	Public SearchDescription As String = "Select search type and enter keyword then press on ""Search"" button."

    Public strMissingDBNull As String = "Unable to locate the file 'db_null', please reinstall the application or use another database type."
    Public strUnableToCopyDB As String = "Unable to create new company, please try again later."
    Public strUnableToLoadCompany As String = "Unable to load the company, Database does not exists."

    Public strAdminOnly As String = "You must login with the main administrator account to perform this action"
    Public strEnterValidYear As String = "Please enter a valid year."
	Public strMsgBackupSuccessful As String = "Backup has been created successfully."
	Public strMsgBackupInvalidPassword As String = "Invalid Password. Please try again."
 
	Public strTV As String = "Trial Version"
    Public strActivation As String = "Activation"
    Public strActMsgDeactivated As String = "Your license has been deactivated, Please contact customer service or buy new license."
	Public strActMsgUnicodeRequired As String = "Please contact customer service to validate your license."
	Public strActMsgInvalid As String = "You have entered invalid activation code."

    Public strActErrorTryLater As String = "Unable to activate QualeTix, Please contact customer service or try again later."
    ''' <summary>
    ''' vbNewLine splits this message and the next one into two lines when they are displayed.
    ''' </summary>
    Public strActMsgAllLicensesInUse As String = "The license is used by the maximum allowed computers." & vbNewLine & "If you would like to use the license with this computer, please upgrade your license or buy a new one."
    Public strActMsgLicenseNotPaid As String = "This license has not been paid yet." & vbNewLine & "If you have already placed a order, please contact us."
End Module
