''' <summary>
''' Modeless "loading report" window shown by FrmReport.GenerateReport when progress is asked for.
''' FrmReport builds the report on the UI thread and then waits in ShowReport, pumping messages,
''' until ReportLoaded or ReportCancelled is True. The timer first ticks inside that wait (or
''' earlier, which only shortens it), so it marks the report loaded and disposes the window; Cancel,
''' or closing the window any other way before that, marks the report cancelled. The timer and
''' Cancel dispose the window rather than close it: Mono ignores Close on a modeless form while
''' another form (the invoice window) is modal and active.
''' </summary>
Public Class DialogLoadingReport

    Private Sub TimerLoaded_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLoaded.Tick
        TimerLoaded.Stop()
        ReportLoaded = True
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ReportCancelled = True
        Me.Dispose()
    End Sub

    Private Sub DialogLoadingReport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If ReportLoaded = False Then ReportCancelled = True
        Me.Dispose()
    End Sub
End Class
