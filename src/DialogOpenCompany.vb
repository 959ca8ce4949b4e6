Imports System.IO

''' <summary>
''' Lets the user switch the open company database or delete the current one. Either action saves
''' the database settings, disposes the main form and reloads the program through SplashScreen.
''' </summary>
Public Class DialogOpenCompany
    ''' <summary>
    ''' Holds the trimmed name of the company whose database is open, or "default" when none
    ''' matched. It is compared case-insensitively against the selection to enable Open and to allow
    ''' Delete.
    ''' </summary>
    Dim CurrentCompany As String = "default"


    ''' <summary>
    ''' Re-enables the main form that Load disabled, so it is usable again however the dialog
    ''' closes.
    ''' </summary>
    Private Sub DialogOpenCompany_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        CurrentCompany = Nothing
        MainForm.Enabled = True
        Me.Dispose()
    End Sub

    Private Sub DialogOpenCompany_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        MainForm.Enabled = False

        ' "Default" always sits at index 0 and is never written to the list file, so the file line
        ' at position i becomes list index i+1.
        ListCompany.Items.Add("Default")
        ListCompany.SelectedIndex = 0

        Dim sQueryText As String
        Dim sCompanyLoc As String

        ' Access and server providers keep separate company list files.
        If DBProvider() = DatabaseProvider.MS_ACCESS Then
            sCompanyLoc = COMPANIES_LIST_ACCESS
        Else
            sCompanyLoc = COMPANIES_LIST
        End If

        ' OpenOrCreate makes an empty list file on first run, so the read returns an empty string
        ' and only Default is listed.
        Dim fs As New FileStream(sCompanyLoc, FileMode.OpenOrCreate)
        Dim sr As New StreamReader(fs)
        sQueryText = sr.ReadToEnd
        sr.Close()
        fs.Close()

        sr = Nothing
        fs = Nothing

        If Len(sQueryText) > 0 Then
            ' Lines are split on Cr only, so for "Acme" CrLf "Beta" CrLf the pieces are "Acme",
            ' Lf+"Beta" and Lf. The last one trims to empty and is skipped. The Trim calls below
            ' remove the leading Lf for matching.
            Dim sArray() As String = sQueryText.Split(ControlChars.Cr)
            Dim i As Integer
            Dim sFile As String
            If sArray.Length > 0 Then
                For i = 0 To sArray.Length - 1
                    If Len(sArray(i).Trim) > 0 Then
                        ListCompany.Items.Add(sArray(i))
                        If DBProvider() = DatabaseProvider.MS_ACCESS Then
                            ' An Access company maps to Data\<name>.mdb under the startup folder.
                            ' It is matched against the open dbPath to preselect it.
                            sFile = Application.StartupPath & "\Data\" & sArray(i).Trim & ".mdb"
                            If dbPath = sFile Then
                                ListCompany.SelectedIndex = i + 1 ' +1 to exclude Default item
                                CurrentCompany = sArray(i).Trim
                            End If
                        Else ' MySQL or SqlServer
                            If dbName = sArray(i).Trim Then
                                ListCompany.SelectedIndex = i + 1 ' +1 to exclude Default item
                                CurrentCompany = sArray(i).Trim
                            End If
                        End If
                    End If
                    ' Keeps the UI responsive while the list file is processed.
                    Application.DoEvents()
                Next
            End If
        End If

        ' Setting SelectedIndex above raises SelectedIndexChanged before CurrentCompany is
        ' updated, which can enable Open. Disabling it here makes the open company start
        ' unselectable.
        btnOpen.Enabled = False
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        If DBProvider() = DatabaseProvider.MS_ACCESS Then
            Dim dbSelected As String
            If ListCompany.SelectedIndex = 0 Then
                ' The Default entry maps to db.mdb, not Default.mdb.
                dbSelected = Application.StartupPath & "\Data\db.mdb"
            Else
                dbSelected = Application.StartupPath & "\Data\" & ListCompany.Text.Trim & ".mdb"
            End If

            ' Dir returns an empty string when the file is missing, so the dialog reports the
            ' error and stays open.
            If Len(Dir(dbSelected.Trim)) < 1 Then
                ShowMsg(strUnableToLoadCompany, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
                Return
            End If

            ' If the selection is the already open file (compared case-insensitively), the dialog
            ' just closes without restarting.
            If dbPath.Trim.ToLower <> dbSelected.Trim.ToLower Then
                dbPath = dbSelected.Trim
            Else
                MainForm.Enabled = True
                Me.Dispose()
                Return
            End If
        Else
            If ListCompany.Text.Trim.ToLower = dbName.ToLower Then
                MainForm.Enabled = True
                Me.Dispose()
                Return
            Else
                Dim sSelectedDb As String
                If ListCompany.SelectedIndex = 0 Then
                    ' For server providers, Default maps to the InventoryDefault database.
                    sSelectedDb = "InventoryDefault"
                Else
                    sSelectedDb = ListCompany.Text.Trim
                End If
                If IsDBExisted(sSelectedDb) = False Then
                    ShowMsg(strUnableToLoadCompany, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
                    Return
                End If
                dbName = sSelectedDb
            End If
        End If

        ' Settings must be saved before the main form is disposed and the program reloads with the
        ' new database.
        SaveDBSettings()
        Me.Dispose()
        SplashScreen.Reload()
        MainForm.Dispose() ' After the splash is up, so the program never has no window open
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        MainForm.Enabled = True
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Delete is enabled for any row except Default. Open is enabled only when the selection
    ''' differs from CurrentCompany, ignoring case and surrounding spaces, so " acme" against "Acme"
    ''' keeps Open disabled.
    ''' </summary>
    Private Sub ListCompany_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListCompany.SelectedIndexChanged
        If ListCompany.SelectedIndex > 0 Then
            btnDelete.Enabled = True
        Else
            btnDelete.Enabled = False
        End If

        If ListCompany.Text.ToLower.Trim <> CurrentCompany.ToLower.Trim Then
            btnOpen.Enabled = True
        Else
            btnOpen.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Deletes and rewrites the list file from items 1 onward, each followed by CrLf. On Error
    ''' Resume Next lets a failed Kill pass. If only Default remains, no file is written, and Load
    ''' later recreates an empty one.
    ''' </summary>
    Private Sub UpdateListFile(ByVal FileLocation As String)
        On Error Resume Next

        Kill(FileLocation)

        Dim sQueryText As String = ""
        Dim i As Integer

        If ListCompany.Items.Count > 1 Then
            For i = 1 To ListCompany.Items.Count - 1
                sQueryText &= ListCompany.Items.Item(i).ToString & ControlChars.CrLf
                Application.DoEvents()
            Next
        End If

        If Len(sQueryText) > 0 Then
            Dim fs As New FileStream(FileLocation, FileMode.Create, FileAccess.Write)
            Dim sw As New StreamWriter(fs)
            sw.Write(sQueryText)
            sw.Close()
            fs.Close()
            sw = Nothing
            fs = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Accepts only non-empty names made of letters, digits, "_" and "$". For example, "Acme_2"
    ''' passes and "Acme Co" fails on the space. The name is checked because it is concatenated into
    ''' the DROP DATABASE text.
    ''' </summary>
    Private Function IsSafeDbName(ByVal sName As String) As Boolean
        If Len(sName) < 1 Then Return False
        For Each c As Char In sName
            If Not (Char.IsLetterOrDigit(c) Or c = "_"c Or c = "$"c) Then Return False
        Next
        Return True
    End Function

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Only the company that is currently open can be deleted, and never Default.
        If ListCompany.Text.Trim.ToLower = "default" Or Len(ListCompany.Text.Trim) < 1 Then
            MsgBox("Can't delete the default company.", MsgBoxStyle.Critical, "Delete Company")
            Return
        ElseIf ListCompany.Text.Trim.ToLower <> CurrentCompany.Trim.ToLower Then
            MsgBox("You must open this company first to perform this action.", MsgBoxStyle.Exclamation, "Delete Company")
            Return
        End If

        If LoginIsAdmin = True Then ' Proceed only if the user is admin, because this action is dangerous
            Dim result As DialogResult = ShowMsg("All the data will be deleted." & ControlChars.CrLf & "Are you sure?", "Delete Company", MessageBoxIcon.Warning, MessageBoxButtons.OKCancel, "", False, Nothing, False)
            If result = Windows.Forms.DialogResult.OK Then
                ' Locks the list because the steps below read ListCompany.Text and SelectedIndex.
                ListCompany.Enabled = False
                If DBProvider() = DatabaseProvider.MS_ACCESS Then
                    ' The connection is closed before the .mdb file is deleted. A failed Kill is
                    ' ignored, and the entry is still removed from the list.
                    CNN.Close()
                    Try
                        Dim sLocation As String
                        sLocation = Application.StartupPath & "\Data\" & ListCompany.Text.Trim & ".mdb"
                        Kill(sLocation)
                    Catch ex As Exception

                    End Try

                    ' After deletion, the program falls back to the default Access database.
                    dbPath = Application.StartupPath & "\Data\db.mdb"
                    ListCompany.Items.RemoveAt(ListCompany.SelectedIndex)
                    Call UpdateListFile(COMPANIES_LIST_ACCESS)
                Else ' MySQL or SqlServer
                    If Not IsSafeDbName(ListCompany.Text.Trim) Then
                        ListCompany.Enabled = True
                        MsgBox("Invalid company name.", MsgBoxStyle.Critical, "Delete Company")
                        Return
                    End If
                    ' Reconnects before issuing the drop, then falls back to InventoryDefault.
                    CNN.Close()
                    ConnectToDB(False, False)
                    ExecuteSQL("DROP DATABASE " & ListCompany.Text.Trim)
                    ListCompany.Items.RemoveAt(ListCompany.SelectedIndex)
                    Call UpdateListFile(COMPANIES_LIST)
                    dbName = "InventoryDefault"
                End If
                ' Uses the same save, dispose and reload sequence as Open, so the program restarts
                ' on the fallback database.
                SaveDBSettings()
                Me.Dispose()
                SplashScreen.Reload() ' Run the application
                MainForm.Dispose()
            End If
        Else
            MsgBox(strAdminOnly, MsgBoxStyle.Critical, "Delete Company")
        End If
    End Sub
End Class
