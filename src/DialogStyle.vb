''' <summary>
''' Offers two themes as radio options with preview pictures: Load checks the option matching the
''' stored appStyle, each option's change handler applies its theme through SetAppStyle once the
''' form is activated, and picture clicks check their option. Continue stores the choice in appStyle
''' and saves it under "style"; closing then opens DialogSetup modally.
''' </summary>
Public Class DialogStyle
  ''' <summary>
  ''' Stays False until the first Activated event, so checks set by the designer or by Load apply no
  ''' theme.
  ''' </summary>
  Dim isActive As Boolean

  Private Sub DialogStyle_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    isActive = True
  End Sub

  Private Sub DialogStyle_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    ' Queued: under Mono a dialog shown while this one is still closing closes at once.
    MainForm.BeginInvoke(Sub() My.Forms.DialogSetup.ShowDialog())
  End Sub

  Private Sub DialogStyle_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    ' Stops check changes during teardown from applying a theme.
    isActive = False
    Dispose()
  End Sub

  Private Sub DialogStyle_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    If appStyle = 0 Then
      chkStyleOffice2003.Checked = True
    Else
      chkStyleOffice2007.Checked = True
    End If
    DialogEffect(Me, False, 50, 0.9)
  End Sub

  Private Sub chkStyleOffice2003_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkStyleOffice2003.CheckedChanged
    If isActive Then SetAppStyle(0)
  End Sub

  Private Sub chkStyleOffice2007_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkStyleOffice2007.CheckedChanged
    If isActive Then SetAppStyle(1)
  End Sub

  Private Sub picStyleOffice2003_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picStyleOffice2003.Click
    ' Checking raises CheckedChanged, which applies the theme.
    chkStyleOffice2003.Checked = True
    chkStyleOffice2003.Focus()
  End Sub

  Private Sub picStyleOffice2007_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picStyleOffice2007.Click
    chkStyleOffice2007.Checked = True
    chkStyleOffice2007.Focus()
  End Sub

  Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click
    ' CheckState is 1 when checked and 0 otherwise, matching each option's SetAppStyle argument;
    ' Light Blue selected gives 1, saved as "1".
    appStyle = chkStyleOffice2007.CheckState
    SetRegVar("style", CStr(appStyle))
    Close()
  End Sub
End Class
