''' <summary>
''' Turns the typed coordinates into an adb input tap line, or a swipe line ending with its duration
''' field, and inserts it through InsertLine.
''' </summary>
Public Class TouchSimuCtl

    Private Sub TapBtn_Click(sender As Object, e As EventArgs) Handles TapBtn.Click
        InsertLine("adb shell input tap " & TapX.Text & " " & TapY.Text)
    End Sub

    Private Sub SwipeBtn_Click(sender As Object, e As EventArgs) Handles SwipeBtn.Click
        InsertLine("adb shell input swipe " & SwipeX1.Text & " " & SwipeY1.Text & " " & SwipeX2.Text & " " & SwipeY2.Text & " " & SwipeMs.Text)
    End Sub
End Class
