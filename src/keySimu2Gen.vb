Public Class keySimu2Gen

    ' The key codes are the ones Main's own key buttons send.
    Private Sub Key_Click(sender As Object, e As EventArgs) Handles HomeBtn.Click, BackBtn.Click, MulBtn.Click, LSBtn.Click, MuteBtn.Click, VolPBtn.Click, VolMBtn.Click
        Dim code As New Dictionary(Of Object, Integer) From {{HomeBtn, 3}, {BackBtn, 4}, {MulBtn, 187}, {LSBtn, 26}, {MuteBtn, 164}, {VolPBtn, 24}, {VolMBtn, 25}}
        InsertLine("adb shell input keyevent " & code(sender))
    End Sub
End Class
