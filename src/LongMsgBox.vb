Public Class LongMsgBox
    ' Shows the text a caller puts in LoadData; InfoApk_Click fills it with the app's details.
End Class
