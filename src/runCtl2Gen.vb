''' <summary>
''' Inserts a timeout line that waits the typed seconds and ignores key presses, or a pause line,
''' through InsertLine.
''' </summary>
Public Class runCtl2Gen

    Private Sub DelayBtn_Click(sender As Object, e As EventArgs) Handles DelayBtn.Click
        InsertLine("timeout /t " & Secs.Text & " /nobreak")
    End Sub

    Private Sub PauseBtn_Click(sender As Object, e As EventArgs) Handles PauseBtn.Click
        InsertLine("pause")
    End Sub
End Class
