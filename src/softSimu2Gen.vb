''' <summary>
''' Inserts an adb shell line that launches, force-stops or clears the typed package, the clicked
''' button choosing which.
''' </summary>
Public Class softSimu2Gen

    Private Sub Soft_Click(sender As Object, e As EventArgs) Handles OpenBtn.Click, StopBtn.Click, ClearBtn.Click
        Dim cmd As New Dictionary(Of Object, String) From {{OpenBtn, "monkey -p " & Pkg.Text & " -c android.intent.category.LAUNCHER 1"},
            {StopBtn, "am force-stop " & Pkg.Text}, {ClearBtn, "pm clear " & Pkg.Text}}
        InsertLine("adb shell " & cmd(sender))
    End Sub
End Class
