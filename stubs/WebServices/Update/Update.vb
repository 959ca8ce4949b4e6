' Stands in for update.exe, the vendor's updater that MainForm's Live Update button starts from the
' program's folder (Application.StartupPath & "\update.exe"). No update server exists here, so it
' reports the version of QualeTix.exe beside it and that no update is available.
Module Update

    Sub Main()
        Dim strVersion As String = ""
        Try
            Dim strExe As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "QualeTix.exe")
            strVersion = " " & Reflection.AssemblyName.GetAssemblyName(strExe).Version.ToString
        Catch ex As Exception
        End Try
        MessageBox.Show("Your copy of QualeTix" & strVersion & " is up to date." & vbCrLf & "No update is available.", "Live Update", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Module
